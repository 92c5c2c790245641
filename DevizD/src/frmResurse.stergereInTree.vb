' Deletes resources and their prices for the resources form, first from the database and then from
' the form's cached DataTables. stergeResursa and stergereInTree choose a handler by the type of
' the current tree node. Most handlers collect the codes of the selected grid rows through
' getCoduriRanduriSelectate and build an SQL IN list from them. Some first count the rows that
' refer to those codes and add the counts to a Yes/No confirmation. After the DELETE they remove
' the matching rows from tables such as _tblUtilaje or _tblPreturiUtilaje, so the grids change
' without a reload, and some then call fillGrid or fillgridPreturi.
Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region " Variabile "

#End Region

    ''' <summary>
    ''' Deletes the equipment whose codes are given in coduriUtilaj, a list that is inserted as is
    ''' into SQL IN clauses and DataTable filters. When intreb is True the user is first told how
    ''' many variants, price bases, composite norms and annex lists refer to the equipment, and must
    ''' confirm. Nothing happens unless the current tree node is UtilajeGrupa.
    ''' </summary>
    Private Sub stergereUtilaj(coduriUtilaj As String, intreb As Boolean)
        Dim nrVariante, nrBazePret, nrNormeCompuse, nrListeAnexe As Long
        Dim sSql, message As String
        Dim varianteDR, bazapretDR As DataRow
        If treeResurse.GetTipNod = frmResurse.TipNodTree.UtilajeGrupa Then
            Try
                sSql = "SELECT COUNT(*) " & vbCrLf & _
                    "FROM Link_Variante_Utilaj  " & vbCrLf & _
                    "WHERE codUtilaj IN (" & coduriUtilaj & ")"
                ' COUNT(*) comes back as an Object and is converted with CInt before being stored
                ' in the Long counter. The same four-count pattern repeats for each link table.
                nrVariante = CInt(utilDB.executeScalar(sSql))
                sSql = "SELECT COUNT(*) " & vbCrLf & _
                    "FROM Link_BazaPret_Utilaj " & vbCrLf & _
                    "WHERE codUtilaj IN (" & coduriUtilaj & ")"
                nrBazePret = CInt(utilDB.executeScalar(sSql))
                sSql = "SELECT COUNT(*)  " & vbCrLf & _
                    "FROM Link_NormaCompusa_Utilaj  " & vbCrLf & _
                    "WHERE codUtilaj IN (" & coduriUtilaj & ")"
                nrNormeCompuse = CInt(utilDB.executeScalar(sSql))
                sSql = "SELECT COUNT(*) " & vbCrLf & _
                    "FROM  Link_ListaResurse_Utilaj " & vbCrLf & _
                    "WHERE codUtilaj IN (" & coduriUtilaj & ")"
                nrListeAnexe = CInt(utilDB.executeScalar(sSql))
                message = ""
                ' The usage sentence is only built when at least one of the four counts is
                ' positive. Otherwise the message holds just the confirmation question.
                If nrVariante > 0 OrElse nrBazePret > 0 OrElse nrNormeCompuse > 0 OrElse nrListeAnexe > 0 Then
                    message = "Utilajele ales apare "
                    message = message & CStr(IIf(nrVariante > 0, IIf(nrVariante = 1, " intr-o varianta,", "in " & nrVariante & " variante,"), ""))
                    message = message & CStr(IIf(nrBazePret > 0, IIf(nrBazePret = 1, " intr-o baza de pret,", "in " & nrBazePret & " baze de pret,"), ""))
                    message = message & CStr(IIf(nrNormeCompuse > 0, IIf(nrNormeCompuse = 1, " intr-o norma compusa,", "in " & nrNormeCompuse & " norme compuse,"), ""))
                    message = message & CStr(IIf(nrListeAnexe > 0, IIf(nrListeAnexe = 1, " intr-o lista anexe.", "in " & nrListeAnexe & " liste anexe."), ""))
                    ' Each fragment ends in a comma, or in a period for the last one, so the final
                    ' character is cut and replaced by a period. For example, with 2 variants and
                    ' 1 price base the text "Utilajele ales apare in 2 variante, intr-o baza de
                    ' pret," becomes "... intr-o baza de pret." followed by a line break.
                    message = message.Substring(0, message.Length - 1) & "." & vbCrLf
                End If
                message = message & "Sunteti sigur ca doriti sa stergeti utilajele alese?"
                ' OrElse short-circuits, so the dialog is shown only when intreb is True. With
                ' intreb False the delete runs at once.
                If intreb = False OrElse MessageBox.Show(message, "Stergere utilaj", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    sSql = "DELETE FROM Utilaj WHERE codUtilaj IN (" & coduriUtilaj & ")"
                    utilDB.executeNonQuery(sSql)
                    'sterg utilajele din pret si din grid
                    For Each bazapretDR In _tblPreturiUtilaje.Select("codUtilaj IN (" & coduriUtilaj & ")")
                        _tblPreturiUtilaje.Rows.Remove(bazapretDR)
                    Next
                    For Each varianteDR In _tblUtilaje.Select("codUtilaj IN (" & coduriUtilaj & ")")
                        _tblUtilaje.Rows.Remove(varianteDR)
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected transport vehicles (codAuto) when the current node is FrahtGrupa and
    ''' the grid has a current row. There is no reference count. The user confirms once, the rows go
    ''' from the database and both cached tables, and the grid is refilled.
    ''' </summary>
    Private Sub stergeMijlocTransport()
        If treeResurse.GetTipNod = TipNodTree.FrahtGrupa AndAlso dgvResurse.CurrentRow IsNot Nothing Then
            Dim coduriMijTr As String = getCoduriRanduriSelectate("codAuto")
            Dim sSql As String = "DELETE FROM ParcAuto WHERE codAuto IN (" & coduriMijTr & ")"
            Dim mijlocTransportDR, pretMijTrDR As DataRow
            Try
                If MessageBox.Show("Sunteti sigur ca doriti sa stergeti mijloacele de transport selectate?", "Stergere", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' The DELETE goes through executeScalar. Its return value is ignored, so the
                    ' call only serves to run the statement.
                    utilDB.executeScalar(sSql)
                    For Each pretMijTrDR In _tblPreturiMijloaceTransport.Select("codAuto IN (" & coduriMijTr & ")")
                        _tblPreturiMijloaceTransport.Rows.Remove(pretMijTrDR)
                    Next
                    For Each mijlocTransportDR In _tblMijloaceTransport.Select("codAuto IN (" & coduriMijTr & ")")
                        _tblMijloaceTransport.Rows.Remove(mijlocTransportDR)
                    Next
                    ' fillGrid runs only after a confirmed deletion, so the grid is rebuilt from
                    ' the already pruned _tblMijloaceTransport.
                    fillGrid()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected transport resources when the current node is TransportGrupa. The number
    ''' of price-base links is reported before the user confirms.
    ''' </summary>
    Private Sub stergeTransport()
        If treeResurse.GetTipNod = TipNodTree.TransportGrupa AndAlso dgvResurse.CurrentRow IsNot Nothing Then
            Dim coduriTransport As String = getCoduriRanduriSelectate("codTransport")
            Dim sSql As String = "SELECT COUNT(*) FROM Link_BazaPret_Transport WHERE codTransport IN (" & coduriTransport & ")"
            ' One connection object is created here and passed to both the count and the delete
            ' calls. This method has no Try block, so database errors reach its caller.
            Dim conExec As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            Dim nrBP As Long = 0
            nrBP = CInt(utilDB.executeScalar(sSql, conExec))
            ' The extra line about price bases is added only when nrBP is greater than 0. With
            ' nrBP = 3 the dialog reads "Stergeti resursele transport selectate?" followed by
            ' "Face parte din 3 baza de pret.".
            Dim mesaj As String = "Stergeti resursele transport selectate?" & CStr(IIf(nrBP > 0, vbCrLf & "Face parte din " & nrBP & " baza de pret.", ""))
            If MessageBox.Show(mesaj, "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                sSql = "DELETE FROM Transport WHERE codTransport IN (" & coduriTransport & ")"
                utilDB.executeNonQuery(sSql, conExec)
                Dim trensportDR, pretTRDR As DataRow
                For Each pretTRDR In _tblPreturiTransport.Select("codTransport IN (" & coduriTransport & ")")
                    _tblPreturiTransport.Rows.Remove(pretTRDR)
                Next
                For Each trensportDR In _tblTransport.Select("codTransport IN (" & coduriTransport & ")")
                    _tblTransport.Rows.Remove(trensportDR)
                Next
                ' The grid is refilled after the prices and transport rows are removed from their
                ' cached tables, so it reflects the deletion.
                fillGrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes a delete request to the handler for the resource type shown in the grid. For
    ''' materials, material offers and equipment offers, the index of the first selected row is
    ''' saved before the delete and selected again afterwards, so the cursor stays near the removed
    ''' rows. Types not listed here do nothing.
    ''' </summary>
    Private Sub stergeResursa(tipResursa As frmResurse.TipNodTree)
        Dim materialeID As String
        Dim index As Integer
        Dim coduri As String
        Dim codRandul As Integer
        Dim codeMatOfertaSt As String
        Dim utilajId As String
        Dim codManopera As String
        Dim codView As String
        Select Case tipResursa
            ' Annex-list entries go to stergeResursaListaAnexe, which takes no codes and gathers
            ' what it needs itself.
            Case frmResurse.TipNodTree.ListaMateriale, frmResurse.TipNodTree.ListaUtilaje
                stergeResursaListaAnexe()
            Case frmResurse.TipNodTree.EchipamenteJudet, frmResurse.TipNodTree.EchipamenteParteneri
                coduri = getCoduriRanduriSelectate("codEchipament")
                ' True makes stergeEchipament ask for confirmation, as intreb does in
                ' stergereUtilaj. Every call in this Select passes True.
                stergeEchipament(coduri, True)
            Case frmResurse.TipNodTree.Materiale, frmResurse.TipNodTree.MaterialeCAEN, frmResurse.TipNodTree.MaterialeCPSA
                index = utilControale.IndexPrimulRandCuSelectie(dgvResurse)
                materialeID = getCoduriRanduriSelectate("codMaterial")
                stergeMaterialTehnologic(materialeID, True)
                utilControale.selectLinieInGrid(dgvResurse, index)
            Case frmResurse.TipNodTree.MatOferta, frmResurse.TipNodTree.MatOfertaCAEN, frmResurse.TipNodTree.MatOfertaCPSA, frmResurse.TipNodTree.MatOfertaParteneri
                codRandul = utilControale.IndexPrimulRandCuSelectie(dgvResurse)
                ' codRandul holds a grid row index here, not a code, and it is reused for the same
                ' purpose in the next case.
                codeMatOfertaSt = getCoduriRanduriSelectate("codMaterialOferta")
                stergeMaterialOferta(codeMatOfertaSt, True)
                utilControale.selectLinieInGrid(dgvResurse, codRandul)
            Case frmResurse.TipNodTree.UtOferta, frmResurse.TipNodTree.UtOfertaJudet, frmResurse.TipNodTree.UtOfertaParteneri
                codRandul = utilControale.IndexPrimulRandCuSelectie(dgvResurse)
                utilajId = getCoduriRanduriSelectate("codUtilajOferta")
                stergeUtilajOferta(utilajId, True)
                utilControale.selectLinieInGrid(dgvResurse, codRandul)
            Case frmResurse.TipNodTree.Manopera, frmResurse.TipNodTree.ManoperaCOR, frmResurse.TipNodTree.ManoperaCOR2
                codManopera = getCoduriRanduriSelectate("codManopera")
                stergeManopera_COR(codManopera, True)
            Case frmResurse.TipNodTree.UtilajeGrupa
                codView = getCoduriRanduriSelectate("codUtilaj")
                stergereUtilaj(codView, True)
            ' The transport handlers take no arguments. They read the tree node and selection
            ' themselves and check the node type again.
            Case frmResurse.TipNodTree.FrahtGrupa
                stergeMijlocTransport()
            Case frmResurse.TipNodTree.TransportGrupa
                stergeTransport()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the tree node itself, meaning an annex list or a partner, rather than grid rows. It
    ''' acts only for those node types and ignores every other node.
    ''' </summary>
    Private Sub stergereInTree()
        Dim codNod As frmResurse.TipNodTree = treeResurse.GetTipNod
        Select Case codNod
            Case frmResurse.TipNodTree.ListaMateriale, frmResurse.TipNodTree.ListaUtilaje
                stergeListaAnexe()
            Case frmResurse.TipNodTree.MatOfertaParteneri, frmResurse.TipNodTree.UtOfertaParteneri
                stergePartener()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the selected price of the current annex-list resource. The handling depends on the
    ''' resource row's Tip column: material prices are unlinked from the material, while equipment
    ''' prices are deleted from PretUtilaj.
    ''' </summary>
    Private Sub stergePretResursaLista()
        If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
            Dim nrBazePret As Long
            Dim tip As Long = CInt(dgvResurse.CurrentRow.Cells("Tip").Value)
            Dim sSql As String
            Select Case tip
                Case TipListaResurse.Material
                    ' A price row whose codPartener is 10 is refused with the reference-price
                    ' message. The same test guards the other material and offer price deletes
                    ' below.
                    If CLng(dgvPreturi.CurrentRow.Cells("codPartener").Value) = 10 Then
                        MessageBox.Show("Nu se poate sterge un pret de referinta!")
                    ElseIf MessageBox.Show("Stergeti pretul selectat?", "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        sSql = "DELETE FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterial=" & CLng(dgvPreturi.CurrentRow.Cells("codMaterial").Value) & " and codMaterialOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value)
                        Try
                            utilDB.executeNonQuery(sSql)
                            ' Only the first cached row with this codMaterialOferta is removed. If
                            ' the Select finds no row, the indexing throws and the empty Catch
                            ' hides it.
                            _tblPreturiMaterialeListaAnexe.Rows.Remove(_tblPreturiMaterialeListaAnexe.Select("codMaterialOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value))(0))
                        Catch ex As Exception
                        End Try
                    End If
                Case TipListaResurse.Utilaj
                    ' For equipment the reference price is found by a non-zero IndexPretReferinta,
                    ' not by codPartener.
                    If CInt(dgvPreturi.CurrentRow.Cells("IndexPretReferinta").Value) <> 0 Then
                        MessageBox.Show("Nu poate fi sters un pret de referinta!")
                    Else
                        sSql = "SELECT COUNT(*) FROM Link_BazaPret_Utilaj WHERE codPretUtilaj=" & CLng(dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value)
                        nrBazePret = CInt(utilDB.executeScalar(sSql))
                        Dim mesajConfirm As String = ""
                        If nrBazePret > 0 Then
                            ' The confirmation warns that deleting the price also removes it from
                            ' the price bases counted above. With nrBazePret = 2 the text is
                            ' "Pretul selectat apare in 2 baze de pret. ...".
                            mesajConfirm = "Pretul selectat apare " & CStr(IIf(nrBazePret = 1, "intr-o baza de pret ", "in " & nrBazePret & " baze de pret")) & ". Stergerea pretului va determina si stergerea din baza de pret." & vbCrLf
                        End If
                        mesajConfirm = mesajConfirm & "Sunteti sigur ca vreti sa stergeti pretul selectat?"
                        If MessageBox.Show(mesajConfirm, "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                            sSql = "DELETE FROM PretUtilaj WHERE codPretUtilaj=" & CLng(dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value)
                            Try
                                utilDB.executeNonQuery(sSql)
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                            ' Prices are reloaded through fillgridPreturi here instead of removing
                            ' a cached row. It runs after a confirmed delete even if the DELETE
                            ' failed.
                            fillgridPreturi()
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Deletes one price of the current equipment when the node is UtilajeGrupa and both grids have
    ''' a current row. The warning about linked price bases and the reference-price refusal work the
    ''' same way as in the equipment branch of stergePretResursaLista.
    ''' </summary>
    Private Sub stergePretUtilaj()
        If treeResurse.GetTipNod = frmResurse.TipNodTree.UtilajeGrupa AndAlso dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
            If CInt(dgvPreturi.CurrentRow.Cells("IndexPretReferinta").Value) <> 0 Then
                MessageBox.Show("Nu poate fi sters un pret de referinta!")
                Exit Sub
            End If
            Dim nrBazePret As Long
            Dim sSql As String = "SELECT COUNT(*) FROM Link_BazaPret_Utilaj WHERE codPretUtilaj=" & CLng(dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value)
            nrBazePret = CInt(utilDB.executeScalar(sSql))
            Dim mesajConfirm As String = ""
            If nrBazePret > 0 Then
                mesajConfirm = "Pretul selectat apare " & CStr(IIf(nrBazePret = 1, "intr-o baza de pret ", "in " & nrBazePret & " baze de pret")) & ". Stergerea pretului va determina si stergerea din baza de pret." & vbCrLf
            End If
            mesajConfirm = mesajConfirm & "Sunteti sigur ca vreti sa stergeti pretul selectat?"
            If MessageBox.Show(mesajConfirm, "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                sSql = "DELETE FROM PretUtilaj WHERE codPretUtilaj=" & CLng(dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value)
                Try
                    utilDB.executeNonQuery(sSql)
                    ' The cached row is found by codPretUtilaj. If it is missing, indexing (0)
                    ' throws and the Catch shows that error after the database row is already
                    ' gone.
                    _tblPreturiUtilaje.Rows.Remove(_tblPreturiUtilaje.Select("codPretUtilaj=" & dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value.ToString)(0))
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlinks the selected offer price from the current technological material for the three
    ''' material node types. The cache update always goes to _tblPreturiMaterialeCAEN, whichever of
    ''' the three nodes is active.
    ''' </summary>
    Private Sub stergePretMaterial_CAEN_CPSA()
        If treeResurse.GetTipNod = TipNodTree.Materiale OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCAEN OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                If CLng(dgvPreturi.CurrentRow.Cells("codPartener").Value) = 10 Then
                    MessageBox.Show("Nu puteti sterge un pret de referinta!")
                ElseIf MessageBox.Show("Stergeti pretul selectat?", "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim sSql As String = "DELETE FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterial=" & CLng(dgvPreturi.CurrentRow.Cells("codMaterial").Value) & " and codMaterialOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value)
                    Try
                        utilDB.executeNonQuery(sSql)
                        _tblPreturiMaterialeCAEN.Rows.Remove(_tblPreturiMaterialeCAEN.Select("codMaterialOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value))(0))
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Deletes one price of an equipment offer under the UtOferta, UtOfertaJudet and
    ''' UtOfertaParteneri nodes, refusing reference prices and an offer's last price.
    ''' </summary>
    Private Sub stergePretUtilajOferta()
        If treeResurse.GetTipNod = TipNodTree.UtOferta OrElse treeResurse.GetTipNod = TipNodTree.UtOfertaJudet OrElse treeResurse.GetTipNod = TipNodTree.UtOfertaParteneri Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                If CLng(dgvPreturi.CurrentRow.Cells("codPartener").Value) = 10 Then
                    MessageBox.Show("Nu puteti sterge un pret de referinta!")
                Else
                    ' Delete is refused when exactly one PretUtilajOferta row belongs to this
                    ' equipment offer. Any other count goes on to the confirmation.
                    Dim sSql As String = "SELECT COUNT(*) FROM PretUtilajOferta WHERE codUtilajOferta=" & CLng(dgvResurse.CurrentRow.Cells("codUtilajOferta").Value)
                    ' The count uses the offer code from the resource grid, while the delete below
                    ' uses the price code from the price grid. For example, an offer with 3 prices
                    ' reaches the confirmation and keeps 2 after the delete.
                    Dim nrPr As Integer = CInt(utilDB.executeScalar(sSql))
                    If nrPr = 1 Then
                        MessageBox.Show("Nu se poate sterge acest pret!Oferta de utilaj trebuie sa aiba cel putin un pret!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf MessageBox.Show("Stergeti pretul selectat?", "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        sSql = "DELETE FROM PretUtilajOferta WHERE codPretUtilajOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codPretUtilajOferta").Value)
                        Try
                            utilDB.executeNonQuery(sSql)
                            ' For all three node types the cached price row is removed from
                            ' _tblPreturiUtOfertaJudet.
                            _tblPreturiUtOfertaJudet.Rows.Remove(_tblPreturiUtOfertaJudet.Select("codPretUtilajOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codPretUtilajOferta").Value))(0))
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes one price of a material offer under the four MatOferta node types, with the same
    ''' reference-price and last-price checks as the equipment-offer version.
    ''' </summary>
    Private Sub stergePretMatOferta_CAEN_CPSA()
        If treeResurse.GetTipNod = TipNodTree.MatOferta OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCAEN OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaCPSA OrElse treeResurse.GetTipNod = TipNodTree.MatOfertaParteneri Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                If CLng(dgvPreturi.CurrentRow.Cells("codPartener").Value) = 10 Then
                    MessageBox.Show("Nu puteti sterge un pret de referinta!")
                Else
                    ' Delete is refused when exactly one PretMaterialOferta row belongs to this
                    ' material offer.
                    Dim sSql As String = "SELECT COUNT(*) FROM PretMaterialOferta WHERE codMaterialOferta=" & CLng(dgvResurse.CurrentRow.Cells("codMaterialOferta").Value)
                    Dim nrPr As Integer = CInt(utilDB.executeScalar(sSql))
                    If nrPr = 1 Then
                        MessageBox.Show("Nu se poate sterge acest pret!Oferta de utilaj trebuie sa aiba cel putin un pret!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf MessageBox.Show("Stergeti pretul selectat?", "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        sSql = "DELETE FROM PretMaterialOferta WHERE codPretMaterialOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codPretMaterialOferta").Value)
                        Try
                            utilDB.executeNonQuery(sSql)
                            ' For all four node types the cached row is removed from
                            ' _tblPreturiMatOfertaCAEN. It is matched by codPretMaterialOferta,
                            ' and a missing row makes the indexing throw, which the Catch then
                            ' shows.
                            _tblPreturiMatOfertaCAEN.Rows.Remove(_tblPreturiMatOfertaCAEN.Select("codPretMaterialOferta=" & CLng(dgvPreturi.CurrentRow.Cells("codPretMaterialOferta").Value))(0))
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub

End Class
