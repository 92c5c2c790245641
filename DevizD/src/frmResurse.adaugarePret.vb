' Adds new resources, and new prices for existing resources, to frmResurse, choosing the action
' from the type of the node selected in treeResurse. Two dispatchers, adaugareResursa and
' adaugarePret, compare treeResurse.GetTipNod with TipNodTree values and call one handler per
' group of node types; a node type that matches no branch does nothing. Most handlers open a modal
' dialog and, only when it returns OK, reload the matching data and call fillGrid when dgvResurse
' is still empty. Price handlers take their keys from cells of dgvResurse.CurrentRow. The
' utilaj-list handlers write Link_ListaResurse_Utilaj with direct SQL, appending each row at
' position count + 1, and set ListaResurse.Tip to Utilaj when it was Nu_Este_Lista. The price
' inserts take a new key from clsGetCod and call SalvareCod before running their stored procedure.
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare.Localizare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.PMClase

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "   Declaratii Globale "
#End Region

    ''' <summary>
    ''' Runs only for the three UtOferta node types. The wizard does the saving, and this method
    ''' rebuilds the tree and puts the selection back on the node that was selected before. Any
    ''' exception from the wizard or from the refresh is shown in a message box and not rethrown.
    ''' </summary>
    Private Sub adaugaUtilajOfertaNou()
        If treeResurse.GetTipNod = TipNodTree.UtOferta OrElse treeResurse.GetTipNod = TipNodTree.UtOfertaJudet OrElse treeResurse.GetTipNod = TipNodTree.UtOfertaParteneri Then
            Try
                Dim frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilajoferta, Me)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Both codes are read before fillTree rebuilds the tree, because after the
                    ' rebuild the current node is no longer the one the user had selected.
                    Dim codSel As Long = treeResurse.GetCodNod
                    Dim codParinte As Long = treeResurse.GetCodParinte

                    ' actualizari
                    fillTree()
                    ' Repopulates the offer-utilaj children, passing tipSortareMatOferta, and then
                    ' the partner children under the saved parent code.
                    addTreeCopiiUtOferta(tipSortareMatOferta)
                    addTreeCopiiUtOfertaParteneri(codParinte)
                    ' selectarea nodului initial
                    treeResurse.selectNod(codSel, True)

                    ' Reloads the grid data after the node has been selected again, so the grid
                    ' matches the restored node.
                    filltblUtOfertaJudet()

                    ' When the grid has no rows after the reload, fillGrid builds it; otherwise
                    ' the reloaded table is the only update. The other add handlers use the same
                    ' pattern.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Accepts all five MatOferta node types. The wizard stores the new offer material, and this
    ''' method only reloads the offer-material table and the grid.
    ''' </summary>
    Private Sub adaugaMaterialOfertaNou_CAEN_CPSA()
        Dim tip As TipNodTree = treeResurse.GetTipNod
        If tip = TipNodTree.MatOferta OrElse tip = TipNodTree.MatOfertaCAEN OrElse tip = TipNodTree.MatOfertaCPSA OrElse tip = TipNodTree.MatOfertaJudet OrElse tip = TipNodTree.MatOfertaParteneri Then
            Try
                Dim frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterialoferta, Me)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    filltblMatOferta()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Adds one or more utilaje to the selected list through a search dialog that reopens until it
    ''' is cancelled. For each chosen utilaj it asks the user for a unit ratio.
    ''' </summary>
    Private Sub adaugaUtilajLista()
        Dim codLista As Long
        ' ListaMateriale nodes use the material list code and every other node type uses the utilaj
        ' list code. The code is only used when the node is ListaMateriale or ListaUtilaje.
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
            codLista = codListaResurseMaterialReal
        Else
            codLista = codListaResurseUtilajReal
        End If


        ' Only list nodes get past this check, so the codLista chosen above is used only for
        ' ListaMateriale or ListaUtilaje.
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
            Dim comanda As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codLista

            Try
                ' A NULL Tip reads as zero through Optim.getDecimalValue. Only lists of type
                ' Utilaj or Nu_Este_Lista accept utilaje; any other type shows the message and
                ' returns before the search dialog opens.
                Dim tipLista As Integer = Optim.getDecimalValue(utilDB.executeScalar(comanda), Decimal.Zero)
                If tipLista <> TipListaResurse.Utilaj AndAlso tipLista <> TipListaResurse.Nu_Este_Lista Then
                    MsgBox("Nu puteti adauga un utilaj in aceasta lista!" & vbNewLine & "Lista selectata nu este o lista de utilaje!")
                    Exit Sub
                End If
                ' ----------------------------------------------------------------------


                ' adaugare utilajul
                Dim frm As New frmCautare(frmCautare.enum_SursaFindAdd.addutilajlista, "", "Adaugare utilaj la lista anexe", "Introduceti un criteriu de cautare!")
                ' Each pass handles every code in CoduriResurseAlese, then refreshes the grid and
                ' stops the timer. Only Cancel on the search dialog ends the loop.
                While frm.ShowDialog <> Windows.Forms.DialogResult.Cancel
                    For ii As Integer = 0 To frm.CoduriResurseAlese.Count - 1
                        ' Duplicate check for each code against this list; an existing pair is
                        ' reported and skipped.
                        comanda = "SELECT COUNT(*) FROM Link_ListaResurse_Utilaj " & vbNewLine & _
                                    "WHERE codListaResurse=" & codLista & _
                                    " AND codUtilaj = " & frm.CoduriResurseAlese.Item(ii)
                        Dim existaUtilaj As Integer = utilDB.executeScalar(comanda)
                        If existaUtilaj > 0 Then
                            MessageBox.Show("Utilajul exista deja in aceasta lista!")
                            ' Continue For skips only this code. The codes still unprocessed in
                            ' this selection are handled, and the grid refresh and stop-timing
                            ' below still run before the search dialog opens again.
                            Continue For
                        End If

                        ' UM and the name come from the list's own ListaResurse row, not from the
                        ' chosen utilaj. SUBSTRING from position 8 drops the first seven
                        ' characters of the name.
                        Dim umUtilaj As String = utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
                        Dim denUtilaj As String = utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)) FROM ListaResurse WHERE codListaResurse = " & codLista).ToString

                        ' adaugare raport
                        Dim frmRaport As New frmRaportUM("1" & " " & umUtilaj & " " & denUtilaj, frm.UMResurse(ii) & " " & frm.DenumireResurse(ii), "?,???")
                        ' The ratio dialog shows "1 UM name" of the list next to the UM and name
                        ' of the chosen resource. Cancel here jumps straight to the search dialog,
                        ' so the remaining codes of this pass, the grid refresh and the
                        ' stop-timing are all skipped.
                        If frmRaport.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                            Continue While
                        Else
                            ' Timing starts for each inserted code, and stops once per pass after
                            ' the loop.
                            frmWinDocBase.frmCronometru_startCronometrare()

                            Dim pozitie As Integer
                            ' The new row goes after the existing ones: with 3 rows already
                            ' linked, Pozitie becomes 4.
                            pozitie = utilDB.executeScalar("SELECT COUNT(*) FROM Link_ListaResurse_Utilaj WHERE codListaResurse=" & codLista)
                            pozitie += 1

                            Dim raportUM As Single
                            ' Inversat stores the reciprocal: a Raport of 4 is saved as 0.25. A
                            ' Raport of zero makes Decimal.Divide throw, and the outer Catch shows
                            ' the message and ends the method.
                            If frmRaport.Inversat Then
                                raportUM = Decimal.Divide(Decimal.One, frmRaport.Raport)
                            Else
                                raportUM = frmRaport.Raport
                            End If
                            ' The ratio is formatted with InvariantCulture, so the SQL text gets
                            ' 0.25 rather than 0,25 under a culture with a comma separator.
                            comanda = "INSERT INTO Link_ListaResurse_Utilaj (codListaResurse, codUtilaj, Raport, Pozitie) " & vbNewLine & _
                                        "VALUES(" & codLista & ", " & frm.CoduriResurseAlese.Item(ii) & ", " & raportUM.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & pozitie & ")"

                            utilDB.executeNonQuery(comanda)

                            ' tipLista is read once, before the loop. After the first insert the
                            ' list is already Utilaj, so each later insert repeats the same UPDATE
                            ' with the same result.
                            If tipLista = TipListaResurse.Nu_Este_Lista Then
                                comanda = "UPDATE ListaResurse SET Tip = " & TipListaResurse.Utilaj & " WHERE codListaResurse=" & codLista
                                utilDB.executeNonQuery(comanda)
                            End If

                        End If
                    Next
                    ' Rebuilds the grid when it is empty; otherwise reloads the list-annex table.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    Else
                        filltblResurseListeAnexe()
                    End If
                    frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Utilaj Lista")
                End While
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds one given utilaj with no dialog, at Raport 1. It returns False only for a duplicate,
    ''' and returns True also when the node is not a list, in which case nothing is inserted.
    ''' </summary>
    Private Function adaugaUtilajLista(ByVal codUtilaj As Int64) As Boolean
        If treeResurse.GetTipNod = TipNodTree.ListaMateriale OrElse treeResurse.GetTipNod = TipNodTree.ListaUtilaje Then
            Dim codLista As Long
            If treeResurse.GetTipNod = TipNodTree.ListaMateriale Then
                codLista = codListaResurseMaterialReal
            Else
                codLista = codListaResurseUtilajReal
            End If

            ' verific daca listei i s-a precizat tipul
            Dim comanda As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codLista
            ' Here Tip is read only to decide whether to mark the list as Utilaj afterwards; the
            ' list type is not used to refuse the insert.
            Dim tipLista As Integer = Optim.getDecimalValue(utilDB.executeScalar(comanda), Decimal.Zero)

            ' verificare daca utilajul este deja in lista
            comanda = "SELECT COUNT(*) FROM Link_ListaResurse_Utilaj WHERE codListaResurse=" & codLista & _
                      " AND codUtilaj=" & codUtilaj
            ' COUNT(*) comes back as an object, so CInt converts it before the comparison.
            If CInt(utilDB.executeScalar(comanda)) > 0 Then
                MessageBox.Show("Utilajul este deja in lista!" & vbNewLine & "Nu puteti adauga acelasi utilaj de doua ori!")
                Return False
            End If

            ' adaugarea utilajului
            frmWinDocBase.frmCronometru_startCronometrare()

            Dim pozitie As Integer
            ' Same numbering as the dialog version: existing count + 1.
            pozitie = utilDB.executeScalar("SELECT COUNT(*) FROM Link_ListaResurse_Utilaj WHERE codListaResurse=" & codLista)
            pozitie += 1

            ' Decimal.One concatenates as "1", so no culture formatting is involved.
            comanda = "INSERT INTO Link_ListaResurse_Utilaj( codListaResurse, codUtilaj, Pozitie, Raport) " & vbNewLine & _
                      " VALUES ( " & codLista & ", " & codUtilaj & ", " & pozitie & ", " & Decimal.One & ")"

            utilDB.executeNonQuery(comanda)

            ' The first utilaj added to an untyped list turns it into a Utilaj list.
            If tipLista = TipListaResurse.Nu_Este_Lista Then
                comanda = "UPDATE ListaResurse SET Tip = " & TipListaResurse.Utilaj & " WHERE codListaResurse = " & codLista
                utilDB.executeNonQuery(comanda)
            End If

            frmWinDocBase.frmCronometru_stopCronometrare("Adauga Utilaj la Lista Anexa")
        End If

        ' Reached both after a successful insert and when the node type is not a list.
        Return True
    End Function

    ''' <summary>
    ''' Only for FrahtGrupa nodes. There is no Try here, so exceptions from the wizard reach the
    ''' caller.
    ''' </summary>
    Private Sub adaugareMijlocTransport()
        If treeResurse.GetTipNod = TipNodTree.FrahtGrupa Then
            Dim frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmijloctransport, Me)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                filltblMijloaceTransport()
                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only for TransportGrupa nodes; follows the same wizard-then-refresh pattern as the
    ''' transport-means handler above.
    ''' </summary>
    Private Sub adaugareTransport()
        If treeResurse.GetTipNod = TipNodTree.TransportGrupa Then
            Dim frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addtransport, Me)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                filltblTransport()
                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the refresh, the selection moves to the last row of the grid.
    ''' </summary>
    Private Sub adaugaManopera_COR()
        Dim tip As TipNodTree = treeResurse.GetTipNod
        If tip = TipNodTree.Manopera OrElse tip = TipNodTree.ManoperaCOR OrElse tip = TipNodTree.ManoperaCOR2 Then
            Dim frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmanopera, Me)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                filltblManoperaCOR()
                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
                utilControale.selectLastLineInGrid(dgvResurse)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes the add command by node type. Node types not listed here do nothing.
    ''' </summary>
    Private Sub adaugareResursa()
        Dim tip As Long = treeResurse.GetTipNod
        If tip = TipNodTree.Echipamente OrElse tip = TipNodTree.EchipamenteParteneri Then
            adaugaEchipament()
        ElseIf tip = TipNodTree.ListaMateriale OrElse tip = TipNodTree.ListaUtilaje Then
            adaugaMaterialTehnologicLista()
        ElseIf tip = TipNodTree.MaterialeCAEN OrElse tip = TipNodTree.MaterialeCPSA OrElse tip = TipNodTree.Materiale Then
            adaugaMaterialTehnologicNou_CAEN_CPSA()
        ElseIf tip = TipNodTree.MatOferta OrElse tip = TipNodTree.MatOfertaCAEN OrElse tip = TipNodTree.MatOfertaCPSA OrElse tip = TipNodTree.MatOfertaJudet Then
            adaugaMaterialOfertaNou_CAEN_CPSA()
        ElseIf tip = TipNodTree.UtOferta OrElse tip = TipNodTree.UtOfertaJudet OrElse tip = TipNodTree.UtOfertaParteneri Then
            adaugaUtilajOfertaNou()
        ElseIf tip = TipNodTree.Manopera OrElse tip = TipNodTree.ManoperaCOR OrElse tip = TipNodTree.ManoperaCOR2 Then
            adaugaManopera_COR()
        ElseIf tip = TipNodTree.UtilajeGrupa Then
            adaugareUtilajNou()
        ElseIf tip = TipNodTree.FrahtGrupa Then
            adaugareMijlocTransport()
        ElseIf tip = TipNodTree.TransportGrupa Then
            adaugareTransport()
        End If
    End Sub


    ''' <summary>
    ''' Only the two list node types lead to the material-in-list wizard; any other node does
    ''' nothing.
    ''' </summary>
    Private Sub adaugareMaterialNouInLista()
        Dim tip As Long = treeResurse.GetTipNod
        If tip = TipNodTree.ListaMateriale OrElse tip = TipNodTree.ListaUtilaje Then
            adaugaMaterialTehnologicNouLista()
        End If
    End Sub

    ''' <summary>
    ''' The refresh is followed by moving the current cell to the Denumire cell of the last row.
    ''' </summary>
    Private Sub adaugareUtilajNou()
        If treeResurse.GetTipNod = TipNodTree.UtilajeGrupa OrElse treeResurse.GetTipNod = 5 Then
            Dim frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilaj, Me)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                filltblUtilaje()
                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
                ' Guards against a grid that is still empty after fillGrid, where indexing
                ' Rows.Count - 1 would fail.
                If dgvResurse.RowCount > 0 Then
                    dgvResurse.CurrentCell = dgvResurse.Rows.Item(dgvResurse.Rows.Count - 1).Cells("Denumire")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected grid row. Its codManopera cell is passed as Long to the price wizard, and
    ''' the manopera prices are reloaded only on OK.
    ''' </summary>
    Private Sub adaugaPretManopera_COR()
        If treeResurse.GetTipNod = TipNodTree.Manopera OrElse treeResurse.GetTipNod = TipNodTree.ManoperaCOR OrElse treeResurse.GetTipNod = TipNodTree.ManoperaCOR2 Then
            If (dgvResurse.CurrentRow IsNot Nothing) Then
                Dim frmAdaugaPretManopera As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addpretmanopera, "Adaugare pret manopera", CLng(dgvResurse.CurrentRow.Cells("codManopera").Value))
                If frmAdaugaPretManopera.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    fillPreturiManoperaCOR()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a new offer material, prefilled from the selected row's Denumire, UM and codEx.
    ''' Salvare returns its code, which is passed with the row's codMaterial and Decimal.One to
    ''' AdaugaLinkDacaNuEste. The method reads dgvResurse.CurrentRow without checking it.
    ''' </summary>
    Private Sub adaugarePretMaterial_CAEN_CPSA()
        If treeResurse.GetTipNod = TipNodTree.MaterialeCAEN OrElse treeResurse.GetTipNod = TipNodTree.MaterialeCPSA OrElse treeResurse.GetTipNod = TipNodTree.Materiale Then
            Dim frm As New frmEditMaterialOferta
            frm.tbDenMatOferta.Text = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString
            frm.cbUmMatOferta.Text = dgvResurse.CurrentRow.Cells("UM").Value.ToString
            frm.tbCodExMatOferta.Text = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim codMatOferta As Long
                codMatOferta = frm.Salvare()
                Link_MaterialTehnologic_MaterialOferta.AdaugaLinkDacaNuEste(dgvResurse.CurrentRow.Cells("codMaterial").Value, codMatOferta, Decimal.One)
                fillPreturiMaterialeCAEN()
            End If
        End If
    End Sub

    Private Sub adaugarePretMatOferta_CAEN_CPSA()
        Dim tip As TipNodTree = treeResurse.GetTipNod
        If tip = TipNodTree.MatOferta OrElse tip = TipNodTree.MatOfertaCAEN OrElse tip = TipNodTree.MatOfertaCPSA OrElse tip = TipNodTree.MatOfertaJudet OrElse tip = TipNodTree.MatOfertaParteneri Then
            ' The code is read once, so retries inside the loop stay on the same offer material.
            Dim codMaterialOferta As Long = dgvResurse.CurrentRow.Cells("codMaterialOferta").Value
            Dim frmAdaugaPret As New frmPretResursa("Adaugare pret", dgvResurse.CurrentRow.Cells("Denumire").Value.ToString, True)
            ' The same dialog instance is shown again after each Retry. The loop ends after a
            ' successful save, on Cancel in the warning, or when the price dialog is not
            ' confirmed.
            While frmAdaugaPret.ShowDialog = Windows.Forms.DialogResult.OK
                ' The date goes in as a parameter, and the check counts prices of this offer
                ' material on exactly that date.
                Dim comanda As String = "SELECT COUNT(*) FROM PretMaterialOferta WHERE codMaterialOferta = " & codMaterialOferta & " AND Data = @Data"
                Dim cmd As New SqlCommand(comanda, New SqlConnection(dataBaseConnectionString))
                ' The command timeout is set equal to the connection's ConnectionTimeout.
                cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
                cmd.Parameters.AddWithValue("@Data", frmAdaugaPret.Data)

                Dim existaPret As Boolean
                Try
                    cmd.Connection.Open()
                    existaPret = CInt(cmd.ExecuteScalar) > 0
                Finally

                    ' An error from Close is swallowed, so it cannot replace an exception thrown
                    ' by ExecuteScalar.
                    Try
                        cmd.Connection.Close()
                    Catch
                    End Try

                End Try

                ' With no price on that date, the price is saved, the table is reloaded and the
                ' loop ends.
                If Not existaPret Then
                    salveazaPretMaterialOfertaNou(codMaterialOferta, frmAdaugaPret.Pret, frmAdaugaPret.Moneda, frmAdaugaPret.Data, frmAdaugaPret.CuDataExpirare, frmAdaugaPret.DataExpirare)
                    filltblMatOferta()
                    Exit While
                Else
                    If MessageBox.Show("Exista deja un pret la data selectata. Reincercati?", "Atentie",
                                       MessageBoxButtons.RetryCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Cancel Then
                        Exit While
                    Else
                        ' On Retry, focus goes to the date picker so the user can pick another
                        ' date before the dialog reappears.
                        frmAdaugaPret.selectDtpData()
                    End If
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' Inserts one offer-material price through the adaugaPretMaterialOferta procedure. Errors are
    ''' shown and swallowed, so the caller reloads its table whether or not the insert succeeded.
    ''' </summary>
    Private Shared Sub salveazaPretMaterialOfertaNou(ByVal codMaterialOferta As Long, ByVal Pret As Decimal, ByVal Moneda As String,
                                                     ByVal data As Date, ByVal cuDataExpirare As Boolean,
                                                     ByVal dataExpirare As Date)
        Dim conn As New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conn.CreateCommand
        comanda.CommandType = CommandType.StoredProcedure
        comanda.CommandText = "adaugaPretMaterialOferta"

        comanda.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt).Value = codMaterialOferta
        ' The new key is taken from clsGetCod for table PretMaterialOferta, column
        ' codPretMaterialOferta, built with this same connection.
        comanda.Parameters.Add("@codPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", conn).getCod
        comanda.Parameters.Add("@Pret", SqlDbType.Float).Value = Pret
        comanda.Parameters.Add("@Data", SqlDbType.DateTime).Value = data
        ' Without an expiry date, DataMax is sent as DBNull, so the column stays NULL.
        comanda.Parameters.Add("@DataMax", SqlDbType.DateTime).Value = If(cuDataExpirare = True, dataExpirare, DBNull.Value)
        comanda.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = Moneda

        Try
            conn.Open()
            ' SalvareCod runs after the connection opens and before the insert executes.
            clsGetCod.SalvareCod()
            comanda.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads codUtilajOferta from the selected row both for the dialog and for the insert, then
    ''' passes the dialog's price, currency text and date to adaugaPretOfertaUtilaj.
    ''' </summary>
    Private Sub adaugarePretUtOferta()

        Dim tip As TipNodTree = treeResurse.GetTipNod
        If (tip = TipNodTree.UtOferta) OrElse tip = TipNodTree.UtOfertaJudet OrElse tip = TipNodTree.UtOfertaParteneri Then
            Dim frmPret As New frmAddModifOfertaUtilaj(dgvResurse.CurrentRow.Cells("codUtilajOferta").Value,
                                                       frmAddModifOfertaUtilaj.enum_TipOperatie.AdaugarePret)
            If frmPret.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim codPret As Long = adaugaPretOfertaUtilaj(dgvResurse.CurrentRow.Cells("codUtilajOferta").Value,
                                                             frmPret.txtPret.Valoare, frmPret.cmbMoneda.Text,
                                                             frmPret.dtpDataPret.Value)
                filltblUtOfertaJudet()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs AddPretUtilajOferta with a key from clsGetCod and returns the procedure's scalar result
    ''' as Long. The connection is opened before the Try, so a failed Open leaves nothing to close.
    ''' </summary>
    Private Function adaugaPretOfertaUtilaj(ByVal codUtilajOferta As Long, ByVal pret As Decimal, ByVal moneda As String, ByVal data As Date) As Long
        Dim comanda As New SqlCommand("", New SqlConnection(utilDB.dataBaseConnectionString))
        comanda.CommandType = CommandType.StoredProcedure
        comanda.CommandText = "AddPretUtilajOferta"
        comanda.Parameters.AddWithValue("@codUtilajOferta", codUtilajOferta)
        Dim clsGetCod As New clsGetCod("PretUtilajOferta", "codPretUtilajOferta")
        comanda.Parameters.AddWithValue("@codPretUtilajOferta", clsGetCod.getCod)
        comanda.Parameters.AddWithValue("@Pret", pret)
        comanda.Parameters.AddWithValue("@Moneda", moneda)
        comanda.Parameters.AddWithValue("@Data", data)
        comanda.Connection.Open()
        Try
            clsGetCod.SalvareCod()
            Return comanda.ExecuteScalar()
        Finally
            comanda.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Branches on the selected row's Tip cell, not on the tree node. Material rows get a new
    ''' linked offer material, Utilaj rows get a new linked offer utilaj, and any other Tip does
    ''' nothing. Both branches end by reloading the price grid.
    ''' </summary>
    Private Sub adaugaPretResursaLista()
        If dgvResurse.CurrentRow IsNot Nothing Then
            Dim tip As Int32 = dgvResurse.CurrentRow.Cells("Tip").Value
            Select Case tip
                Case TipListaResurse.Material
                    Dim frm As New frmEditMaterialOferta
                    frm.tbDenMatOferta.Text = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString
                    frm.cbUmMatOferta.Text = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                    frm.tbCodExMatOferta.Text = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim codMatOferta As Long
                        codMatOferta = frm.Salvare()
                        Link_MaterialTehnologic_MaterialOferta.AdaugaLinkDacaNuEste(dgvResurse.CurrentRow.Cells("codMaterial").Value, codMatOferta, Decimal.One)
                        fillgridPreturi()
                    End If
                Case TipListaResurse.Utilaj
                    Dim frm As New frmEditUtilajOferta
                    frm.tbDenUtOferta.Text = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString
                    frm.tbUmUtOferta.Text = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                    frm.tbCodExUtOferta.Text = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim codUtOferta As Long
                        codUtOferta = frm.Salvare()
                        Link_Utilaj_UtilajOferta.AdaugaLinkDacaNuEste(dgvResurse.CurrentRow.Cells("codUtilaj").Value, codUtOferta)
                        fillgridPreturi()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Checks only for a selected row; the node type is checked by adaugarePret. The equipment
    ''' prices are reloaded on OK.
    ''' </summary>
    Private Sub adaugaPretEchipament()
        If dgvResurse.CurrentRow IsNot Nothing Then
            Dim frmAdaugaPretEchipament As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addpretechipament, "Adaugare pret echipament", CLng(dgvResurse.CurrentRow.Cells("codEchipament").Value))
            If frmAdaugaPretEchipament.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                filltblPreturiEchipament()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a new offer utilaj prefilled from the selected row and links it to that row's
    ''' codUtilaj. It reads CurrentRow without a null check.
    ''' </summary>
    Private Sub adaugarePretUtilaj()
        Dim frm As New frmEditUtilajOferta
        frm.tbDenUtOferta.Text = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString
        frm.tbUmUtOferta.Text = dgvResurse.CurrentRow.Cells("UM").Value.ToString
        frm.tbCodExUtOferta.Text = dgvResurse.CurrentRow.Cells("codEx").Value.ToString

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim codUtOferta As Long
            codUtOferta = frm.Salvare()
            Link_Utilaj_UtilajOferta.AdaugaLinkDacaNuEste(dgvResurse.CurrentRow.Cells("codUtilaj").Value, codUtOferta)
            fillPreturiUtilaje()
        End If
    End Sub

    ''' <summary>
    ''' Needs a FrahtGrupa node and a selected row; the row's codAuto is the key passed to the price
    ''' wizard.
    ''' </summary>
    Private Sub adaugarePretMijlocTransport()
        If treeResurse.GetTipNod = TipNodTree.FrahtGrupa Then
            If (dgvResurse.CurrentRow IsNot Nothing) Then
                Dim frmAdaugaPretMijlocTransport As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addpretmijloctransport, "Adaugare pret mijloc transport", CLng(dgvResurse.CurrentRow.Cells("codAuto").Value))
                If frmAdaugaPretMijlocTransport.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    fillPreturiMijloaceTransport()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a TransportGrupa node and a selected row; the row's codTransport is the key passed to
    ''' the price wizard.
    ''' </summary>
    Private Sub adaugarePretTransport()
        If treeResurse.GetTipNod = TipNodTree.TransportGrupa Then
            If (dgvResurse.CurrentRow IsNot Nothing) Then
                Dim frmAdaugaPretTransport As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addprettransport, "Adagare pret transport", CLng(dgvResurse.CurrentRow.Cells("codTransport").Value))
                If frmAdaugaPretTransport.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    fillPreturiTransport()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes the add-price command with the same node groups that adaugareResursa uses. Node types
    ''' not listed do nothing.
    ''' </summary>
    Private Sub adaugarePret()
        Dim tip As Long = treeResurse.GetTipNod
        If tip = TipNodTree.ListaMateriale OrElse tip = TipNodTree.ListaUtilaje Then
            adaugaPretResursaLista()
        ElseIf tip = TipNodTree.Echipamente OrElse tip = TipNodTree.EchipamenteParteneri Then
            adaugaPretEchipament()
        ElseIf tip = TipNodTree.MaterialeCAEN OrElse tip = TipNodTree.MaterialeCPSA OrElse tip = TipNodTree.Materiale Then
            adaugarePretMaterial_CAEN_CPSA()
        ElseIf tip = TipNodTree.MatOferta OrElse tip = TipNodTree.MatOfertaCAEN OrElse tip = TipNodTree.MatOfertaCPSA OrElse tip = TipNodTree.MatOfertaJudet Then
            adaugarePretMatOferta_CAEN_CPSA()
        ElseIf tip = TipNodTree.UtOferta OrElse tip = TipNodTree.UtOfertaJudet OrElse tip = TipNodTree.UtOfertaParteneri Then
            adaugarePretUtOferta()
        ElseIf tip = TipNodTree.Manopera OrElse tip = TipNodTree.ManoperaCOR OrElse tip = TipNodTree.ManoperaCOR2 Then
            adaugaPretManopera_COR()
        ElseIf tip = TipNodTree.UtilajeGrupa Then
            adaugarePretUtilaj()
        ElseIf tip = TipNodTree.FrahtGrupa Then
            adaugarePretMijlocTransport()
        ElseIf tip = TipNodTree.TransportGrupa Then
            adaugarePretTransport()
        End If
    End Sub

End Class
