' Edits and deletes resources and their prices on the resources form, choosing what to do from the
' numeric node type returned by treeResurse.GetTipNod. modificareResursa and modificarePret are
' the dispatchers: each maps node types to one edit routine. Each routine checks the current rows
' of dgvResurse and, for prices, dgvPreturi, then opens WizAdaugModifResurse or frmModificaPret
' modally. Only when that dialog returns OK does it reload the matching table or price grid. The
' deletion routines run SQL DELETE statements first and then remove the matching rows from the
' in-memory tables, so the grids follow without a full reload.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only for node types 10, 101 and 1011 with a current resource row. The wizard receives
    ''' this form and no resource code. After OK the table is refilled, the grid is rebuilt, and the
    ''' row whose codUtilajOferta equals the wizard's codResursa is selected again.
    ''' </summary>
    Private Sub modificareUtOferta()
        Dim tipNod As Int64 = treeResurse.GetTipNod
        If tipNod = 10 OrElse tipNod = 101 OrElse tipNod = 1011 Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                Dim wizModifResursa As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifutilajoferta, Me)
                wizModifResursa.Modificare = True
                If wizModifResursa.ShowDialog = Windows.Forms.DialogResult.OK Then
                    filltblUtOfertaJudet()
                    fillGrid()
                    ' fillGrid rebuilds the rows, so the edited resource is looked up again by its
                    ' code to keep it as the current row after the refresh.
                    utilControale.selectLinieInGrid(dgvResurse, "codUtilajOferta", wizModifResursa.codResursa, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the offer-equipment edit but for node types 9, 91, 911 and 9111. Rows are matched
    ''' on codMaterialOferta when reselecting.
    ''' </summary>
    Private Sub modificareMatOferta_CAEN_CPSA()
        Dim tipNod As Int64 = treeResurse.GetTipNod
        If tipNod = 9 OrElse tipNod = 91 OrElse tipNod = 911 OrElse tipNod = 9111 Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                Dim wizModifResursa As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmaterialoferta, Me)
                wizModifResursa.Modificare = True
                If wizModifResursa.ShowDialog = Windows.Forms.DialogResult.OK Then
                    filltblMatOferta()
                    ' fillGrid runs only when the grid has no rows after the table refill.
                    ' Otherwise the existing grid stays and only the reselection follows.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    utilControale.selectLinieInGrid(dgvResurse, "codMaterialOferta", wizModifResursa.codResursa, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Before letting the user edit a labour resource, counts how many variants, price bases,
    ''' compound norms and annex lists reference it. If any count is positive, asks for
    ''' confirmation, because the edit affects all of them. Every step is inside one Try, so any
    ''' failure only shows the error text.
    ''' </summary>
    Private Sub modificareManopera_COR()
        Dim tipNod As Int64 = treeResurse.GetTipNod
        If tipNod = 4 OrElse tipNod = 41 OrElse tipNod = 411 Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                Try
                    ' The cell value is converted implicitly to Int64. A DBNull or non-numeric
                    ' value throws here, and the Catch below shows the error.
                    Dim codManopera As Int64 = dgvResurse.CurrentRow.Cells("codManopera").Value
                    Dim msg As String
                    Dim frmModifPretManopera As WizAdaugModifResurse
                    Dim sqlNrVariante, sqlNrBazaPret, sqlNrNorme, sqlNrListaAnexe As String

                    'verificam daca resursa apare in variante
                    sqlNrVariante = "SELECT COUNT(*) " & vbCrLf & _
                    "FROM Link_Variante_Manopera  " & vbCrLf & _
                    "WHERE codManopera=" & codManopera
                    ' The COUNT result is narrowed with CInt and then widened to Int64. The same
                    ' pattern repeats for the other three counts.
                    Dim nrVariante As Int64 = CInt(utilDB.executeScalar(sqlNrVariante))

                    'verificam daca resursa apare in baza de pret
                    sqlNrBazaPret = "SELECT COUNT(*) " & vbCrLf & _
                    "FROM Link_BazaPret_Manopera " & vbCrLf & _
                    "WHERE codManopera=" & codManopera
                    Dim nrBazaPret As Int64 = CInt(utilDB.executeScalar(sqlNrBazaPret))

                    'verificam daca resursa apare in norma compusa
                    sqlNrNorme = "SELECT COUNT(*)  " & vbCrLf & _
                    "FROM Link_NormaCompusa_Manopera  " & vbCrLf & _
                    "WHERE codManopera=" & codManopera
                    Dim nrNorme As Int64 = CInt(utilDB.executeScalar(sqlNrNorme))

                    'verificam daca resursa apare in lista anexe
                    sqlNrListaAnexe = "SELECT COUNT(*) " & vbCrLf & _
                    "FROM  Link_ListaResurse_Manopera " & vbCrLf & _
                    "WHERE codManopera=" & codManopera
                    Dim nrListaAnexe As Int64 = CInt(utilDB.executeScalar(sqlNrListaAnexe))

                    msg = ""
                    ' When all four counts are zero, msg stays empty and no confirmation is shown.
                    If nrVariante > 0 OrElse nrBazaPret > 0 OrElse nrNorme > 0 OrElse nrListaAnexe > 0 Then
                        msg = "Manopera aleasa apare "
                        ' Each fragment is appended only when its count is positive, in singular
                        ' wording for 1 and as "in N ..." otherwise. For example, nrVariante = 2
                        ' and nrNorme = 1 give "Manopera aleasa apare in 2 variante, intr-o norma
                        ' compusa,".
                        msg &= IIf(nrVariante > 0, IIf(nrVariante = 1, " intr-o varianta,", "in " & nrVariante & " variante,"), "")
                        msg &= IIf(nrBazaPret > 0, IIf(nrBazaPret = 1, " intr-o baza de pret,", "in " & nrBazaPret & " baze de pret,"), "")
                        msg &= IIf(nrNorme > 0, IIf(nrNorme = 1, " intr-o norma compusa,", "in " & nrNorme & " norme compuse,"), "")
                        msg &= IIf(nrListaAnexe > 0, IIf(nrListaAnexe = 1, " intr-o lista anexe.", "in " & nrListaAnexe & " liste anexe."), "")

                        ' Drops the last character of the built text, the comma or period closing
                        ' the last fragment, and appends a period and a line break. The example
                        ' above then ends in "intr-o norma compusa.".
                        msg = msg.Substring(0, msg.Length - 1) & "." & vbCrLf

                        msg &= "Modificarile facute asupra manoperei se vor rasfrange si asupra lor." & vbCrLf & "Continuati cu modificarea?"
                    End If

                    ' Editing goes ahead by default. Only a No answer to the prompt cancels it.
                    Dim modifica As Boolean = True

                    ' AndAlso short-circuits, so with an empty message no dialog is shown and
                    ' modifica stays True.
                    If msg <> "" AndAlso MessageBox.Show(msg, "Stergere manopera", MessageBoxButtons.YesNo) = DialogResult.No Then
                        modifica = False
                    End If

                    If modifica Then
                        frmModifPretManopera = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmanopera, Me)
                        frmModifPretManopera.Modificare = True

                        If frmModifPretManopera.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' After OK only the labour table is refilled. Unlike the material and
                            ' offer-equipment paths, the grid is not rebuilt and no row is
                            ' reselected.
                            filltblManoperaCOR()
                        End If
                    End If


                Catch ex As Exception
                    ' Errors from the count queries, the cell read or the wizard end up here, and
                    ' the edit is abandoned.
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only for node type 51. It does not check dgvResurse.CurrentRow itself. When reached
    ''' from modificareResursa, that method's SelectedCells test is the only selection guard.
    ''' </summary>
    Private Sub modificareUtilaj()
        If treeResurse.GetTipNod = 51 Then
            Dim wiz As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifutilaj, Me)
            wiz.Modificare = True
            If wiz.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' As in the offer-material path, fillGrid runs only if the refill leaves the grid
                ' empty.
                filltblUtilaje()
                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only for node type 71 with a current resource row. On OK only the means-of-transport
    ''' table is refilled.
    ''' </summary>
    Private Sub modificareMijlocTransport()
        If treeResurse.GetTipNod = 71 Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                Dim wiz As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmijloctransport, Me)
                wiz.Modificare = True
                If wiz.ShowDialog = Windows.Forms.DialogResult.OK Then
                    filltblMijloaceTransport()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only for node type 61 with a current resource row. On OK the transport table is
    ''' refilled.
    ''' </summary>
    Private Sub modificareTransport()
        If treeResurse.GetTipNod = 61 Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                Dim wizAdaugTransport As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modiftransport, Me)
                wizAdaugTransport.Modificare = True
                If wizAdaugTransport.ShowDialog = Windows.Forms.DialogResult.OK Then
                    filltblTransport()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entry point for editing the selected resource. It needs editor rights and at least one
    ''' selected cell, then dispatches on node type. Types not listed in the Select Case do nothing,
    ''' with no message.
    ''' </summary>
    Private Sub modificareResursa()
        ' The rights check comes before the selection check. A user without Editoare rights sees
        ' only the rights message, even with nothing selected.
        If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
            clsDrepturiAplicatie.AfiseazaMesajLipsaDreptFunctie()
            Return
        End If
        If dgvResurse.SelectedCells.Count > 0 Then
            Dim tipNod As Int64 = treeResurse.GetTipNod
            Select Case tipNod
                Case 11, 111
                    modificaEchipament()
                ' Node type 21 is routed to material editing together with 3, 31 and 311. In
                ' modificarePret, the same type goes to the list price path instead.
                Case 3, 31, 311, 21 'material
                    modificareMaterial_CAEN_CPSA()
                Case 9, 91, 911, 9111 'material oferta
                    modificareMatOferta_CAEN_CPSA()
                Case 10, 101, 1011 'utilaj oferta
                    modificareUtOferta()
                Case 4, 41, 411   'manopera
                    modificareManopera_COR()
                Case 51 'utilaje
                    modificareUtilaj()
                Case 71 'mijloace transport
                    modificareMijlocTransport()
                Case 61 'transport
                    modificareTransport()
            End Select
        Else
            ' Shown for any node type when no cell is selected.
            MessageBox.Show("Selectati o resursa din tabel.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Tree-level edit. Only node types 21 and 81 lead to modificareListaAnexe; every other type is
    ''' ignored.
    ''' </summary>
    Private Sub modificareInTree()
        Select Case treeResurse.GetTipNod
            Case 21, 81
                modificareListaAnexe()
        End Select
    End Sub

    ''' <summary>
    ''' Edits the price of one row in a list. The resource row's Tip chooses the dialog: 1 opens
    ''' frmModificaPret, 3 opens the equipment price wizard. Any other Tip, including 2, does
    ''' nothing. On OK from either dialog, the price grid is reloaded.
    ''' </summary>
    Private Sub modificarePretResursaLista()
        If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
            ' CInt throws on a DBNull or non-numeric Tip. There is no Try in this method, so that
            ' exception reaches the caller.
            Dim tipResursa As Int64 = CInt(dgvResurse.CurrentRow.Cells("Tip").Value)
            Select Case tipResursa
                Case 1 To 3
                    Select Case tipResursa
                        Case 1 'material
                            ' Uses the same mode string and argument order as the material price
                            ' path: price code, material code, then reference price index, all
                            ' taken from the price row.
                            Dim frmModificaPret As New frmModificaPret("modificarepretoferta",
                                                                       dgvPreturi.CurrentRow.Cells("codPretMaterialOferta").Value,
                                                                       dgvPreturi.CurrentRow.Cells("codMaterial").Value,
                                                                       dgvPreturi.CurrentRow.Cells("IndexPretReferinta").Value)
                            If frmModificaPret.ShowDialog = Windows.Forms.DialogResult.OK Then
                                fillgridPreturi()
                            End If
                        Case 2
                        Case 3
                            ' This wizard overload takes a title plus two codes. Here both the
                            ' equipment code and its price code come from dgvPreturi, not from the
                            ' resource row.
                            Dim frmModificaPretUtilajOferta As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifpretutilajlista,
                                                                           "Modificare pret utilaj",
                                                                           dgvPreturi.CurrentRow.Cells("codUtilaj").Value,
                                                                           dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value)
                            If frmModificaPretUtilajOferta.ShowDialog = Windows.Forms.DialogResult.OK Then
                                fillgridPreturi()
                            End If

                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Node type 51 only, with current rows in both grids. Both codes come from the price row. On
    ''' OK, only the equipment price list is reloaded.
    ''' </summary>
    Private Sub modificarePretUtilaj()
        If treeResurse.GetTipNod = 51 AndAlso dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
            Dim wiz As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifpretutilaj,
                                                "Modificare pret utilaj",
                                                dgvPreturi.CurrentRow.Cells("codUtilaj").Value,
                                                dgvPreturi.CurrentRow.Cells("codPretUtilaj").Value)
            If wiz.ShowDialog = Windows.Forms.DialogResult.OK Then
                fillPreturiUtilaje()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls the same dialog, with the same arguments, as the Tip 1 list path, but for node types
    ''' 3, 31 and 311. It reloads fillPreturiMaterialeCAEN instead of the list price grid.
    ''' </summary>
    Private Sub modificarePretMaterial_CAEN_CPSA()
        If treeResurse.GetTipNod = 3 OrElse treeResurse.GetTipNod = 31 OrElse treeResurse.GetTipNod = 311 Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                Dim frmModificaPret As New frmModificaPret("modificarepretoferta",
                                                           dgvPreturi.CurrentRow.Cells("codPretMaterialOferta").Value,
                                                           dgvPreturi.CurrentRow.Cells("codMaterial").Value,
                                                           dgvPreturi.CurrentRow.Cells("IndexPretReferinta").Value)
                If frmModificaPret.ShowDialog = Windows.Forms.DialogResult.OK Then
                    fillPreturiMaterialeCAEN()
                End If
            End If
        End If
    End Sub

    Private Sub modificarePretUtilajOferta()

    End Sub

    ''' <summary>
    ''' Differs from the material price path in two ways. It passes the price row's
    ''' codMaterialOferta as the second code, and it passes 0 where the reference price index goes.
    ''' </summary>
    Private Sub modificarePretMatOferta_CAEN_CPSA()
        If treeResurse.GetTipNod = 9 OrElse treeResurse.GetTipNod = 91 OrElse treeResurse.GetTipNod = 911 OrElse treeResurse.GetTipNod = 9111 Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                Dim frmModificaPret As New frmModificaPret("modificarepretoferta",
                                                           dgvPreturi.CurrentRow.Cells("codPretMaterialOferta").Value,
                                                           dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value,
                                                           0)
                If frmModificaPret.ShowDialog = Windows.Forms.DialogResult.OK Then
                    fillPreturiMatOfertaCAEN()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no node-type check of its own; modificarePret calls it for types 11 and 111. The
    ''' equipment code comes from the resource row and the price code from the price row, both
    ''' converted with CInt. The other price paths pass the cell values unconverted.
    ''' </summary>
    Private Sub modificaPretEchipament()
        If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
            Dim wiz As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifpretechipament,
                                                "Modificare pret echipament",
                                                CInt(dgvResurse.CurrentRow.Cells("codEchipament").Value), CInt(dgvPreturi.CurrentRow.Cells("codPretEchipament").Value))
            If wiz.ShowDialog = Windows.Forms.DialogResult.OK Then
                filltblPreturiEchipament()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Node types 4, 41 and 411 only. The labour code is read from the resource row and the price
    ''' code from the price row, and on OK the labour price grid is reloaded.
    ''' </summary>
    Private Sub modificaPretManopera_COR()
        If treeResurse.GetTipNod = 4 OrElse treeResurse.GetTipNod = 41 OrElse treeResurse.GetTipNod = 411 Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                Dim wizModifManopera As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifpretmanopera,
                                                                 "Modificare pret manopera",
                                                                 dgvResurse.CurrentRow.Cells("codManopera").Value,
                                                                 dgvPreturi.CurrentRow.Cells("codPretManopera").Value)
                If wizModifManopera.ShowDialog = Windows.Forms.DialogResult.OK Then
                    fillPreturiManoperaCOR()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Node type 71 only. The vehicle code comes from codAuto in the resource row and the price
    ''' code from codPretAuto in the price row.
    ''' </summary>
    Private Sub modificaPretMijlocTransport()
        If treeResurse.GetTipNod = 71 AndAlso dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
            Dim wizAdaugPretMijlocTransport As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifpretmijloctransport,
                                                                        "Modifica pret mijloc transport",
                                                                        dgvResurse.CurrentRow.Cells("codAuto").Value,
                                                                        dgvPreturi.CurrentRow.Cells("codPretAuto").Value)
            If wizAdaugPretMijlocTransport.ShowDialog = Windows.Forms.DialogResult.OK Then
                fillPreturiMijloaceTransport()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Node type 61 only. Both codes are first read into Int64 locals, so a DBNull cell throws
    ''' before the wizard is built.
    ''' </summary>
    Private Sub modificarePretTransport()
        If treeResurse.GetTipNod = 61 Then
            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                Dim codTransport As Int64 = dgvResurse.CurrentRow.Cells("codTransport").Value
                Dim codPretTransport As Int64 = dgvPreturi.CurrentRow.Cells("codPretTransport").Value
                Dim wizModifPretTransport As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifprettransport,
                                                                      "Modifica pret transport",
                                                                      codTransport,
                                                                      codPretTransport)
                If wizModifPretTransport.ShowDialog = Windows.Forms.DialogResult.OK Then
                    fillPreturiTransport()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entry point for editing the selected price. Unlike modificareResursa, it checks no rights
    ''' and shows no message when nothing is selected. Each routine it calls does its own
    ''' current-row checks.
    ''' </summary>
    Private Sub modificarePret()
        Select Case treeResurse.GetTipNod
            Case 21
                modificarePretResursaLista()
            Case 11, 111
                modificaPretEchipament()
            Case 3, 31, 311 'material
                modificarePretMaterial_CAEN_CPSA()
            Case 9, 91, 911, 9111 'material oferta
                modificarePretMatOferta_CAEN_CPSA()
            Case 10, 101, 1011 'utilaj oferta
                modificarePretUtilajOferta()
            Case 4, 41, 411   'manopera
                modificaPretManopera_COR()
            Case 51 'utilaje
                modificarePretUtilaj()
            Case 71 'mijloace transport
                modificaPretMijlocTransport()
            Case 61 'transport
                modificarePretTransport()
        End Select
    End Sub

    ''' <summary>
    ''' Edits the conversion ratio between a technological material and an offer material, stored in
    ''' Link_MaterialTehnologic_MaterialOferta. It applies to node types 3, 31, 311 and 21. The
    ''' dialog shows "1 &lt;price UM&gt; &lt;price name&gt;" against "&lt;resource UM&gt;
    ''' &lt;resource name&gt;" with the current ratio. It then updates the link row for that
    ''' material pair and reloads the price grid that fits the node type.
    ''' </summary>
    Private Sub modificareRaportMaterialTehnologic_MaterialOferta()
        If treeResurse.GetTipNod = 3 OrElse treeResurse.GetTipNod = 31 OrElse treeResurse.GetTipNod = 311 OrElse treeResurse.GetTipNod = 21 Then 'materialCAEN, lista anexe cu materialCAEN, lista anxe cu material

            If dgvResurse.CurrentRow IsNot Nothing AndAlso dgvPreturi.CurrentRow IsNot Nothing Then
                Dim codMaterialTehnologic As Int64 = dgvPreturi.CurrentRow.Cells("codMaterial").Value
                Dim codMaterialOferta As Int64 = dgvPreturi.CurrentRow.Cells("codMaterialOferta").Value
                Dim UMPreturi As String = dgvPreturi.CurrentRow.Cells("UM").Value.ToString
                Dim UMResurse As String = dgvResurse.CurrentRow.Cells("UM").Value.ToString
                Dim denumireResurse As String = dgvResurse.CurrentRow.Cells("Denumire").Value.ToString
                Dim denumirePreturi As String = dgvPreturi.CurrentRow.Cells("Denumire").Value.ToString
                ' The cell is turned into a string and then converted implicitly to Decimal. That
                ' conversion follows the current culture's number format.
                Dim raport As Decimal = dgvPreturi.CurrentRow.Cells("Raport").Value.ToString
                Dim frmRaportUM As New frmRaportUM("1 " & UMPreturi & " " & denumirePreturi,
                                                   UMResurse & " " & denumireResurse,
                                                   raport.ToString)
                If frmRaportUM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim raportNou As Decimal = frmRaportUM.Raport

                    ' When the dialog reports Inversat, the reciprocal is stored. An entered value
                    ' of 4 is saved as 0.25, so the stored ratio keeps the same direction either
                    ' way.
                    If frmRaportUM.Inversat Then raportNou = 1 / frmRaportUM.Raport

                    ' The new ratio goes through utilDB.VirgulaInPunctDec before it is
                    ' concatenated into the UPDATE. The row is matched on both codMaterial and
                    ' codMaterialOferta.
                    Dim sql As String = "UPDATE Link_MaterialTehnologic_MaterialOferta SET Raport = " & utilDB.VirgulaInPunctDec(raportNou) &
                    " WHERE codMaterial=" & codMaterialTehnologic & " AND codMaterialOferta=" & codMaterialOferta
                    Try
                        utilDB.executeNonQuery(sql)
                        ' Node type 21 reloads the list-annex prices. Every other allowed type
                        ' reloads the material prices.
                        If treeResurse.GetTipNod = 21 Then 'lista anexe
                            fillPreturiListaAnexe()
                        Else
                            fillPreturiMaterialeCAEN()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the equipment whose codes are in coduriEchipament, which is put unchanged into both
    ''' the SQL IN list and the DataTable.Select filters. It must therefore be a non-empty
    ''' comma-separated list that is valid in both syntaxes. When intreb is False, both
    ''' confirmations are skipped and deletion happens at once.
    ''' </summary>
    Private Sub stergeEchipament(ByVal coduriEchipament As String, ByVal intreb As Boolean)
        If treeResurse.GetTipNod = 11 OrElse treeResurse.GetTipNod = 111 Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                ' Counts link rows, not equipment. For example, one equipment with two prices,
                ' each on one list, counts 2, and the prompt then says "in 2 liste".
                Dim sqlNrListePret As String = "SELECT COUNT(*) FROM Echipamente E INNER JOIN PretEchipament PE ON " & vbCrLf & _
                "   E.codEchipament = PE.codEchipament INNER JOIN " & vbCrLf & _
                "   Link_ListaEchipamente_Echipamente LLEE ON PE.codPretEchipament=LLEE.codPretEchipament " & vbCrLf & _
                "WHERE E.codEchipament IN (" & coduriEchipament & ")"
                Try
                    Dim nrListePret As Int64
                    ' The scalar is converted implicitly to Int64. The count only chooses which
                    ' confirmation text is shown; both branches run the same deletion.
                    nrListePret = utilDB.executeScalar(sqlNrListePret)
                    Dim dr As DataRow
                    If nrListePret > 0 Then
                        If Not intreb OrElse MessageBox.Show("Echipamentele alese apar " & IIf(nrListePret = 1, "intr-o lista", "in " & nrListePret & " liste") & " de echipamente." & vbCrLf & _
                            "Doriti sa le stergeti?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' Only Echipamente is deleted in SQL. The price rows in memory are
                            ' removed by the loop below to match.
                            sqlNrListePret = "DELETE FROM Echipamente WHERE codEchipament IN (" & coduriEchipament & ")"
                            utilDB.executeNonQuery(sqlNrListePret)
                            ' DataTable.Select returns an array, so removing rows from the table
                            ' inside the loop does not disturb the iteration. Price rows are
                            ' removed before the equipment rows.
                            For Each dr In _tblPreturiEchipamente.Select("codEchipament IN (" & coduriEchipament & ")")
                                _tblPreturiEchipamente.Rows.Remove(dr)
                            Next
                            For Each dr In _tblEchipamente.Select("codEchipament IN (" & coduriEchipament & ")")
                                _tblEchipamente.Rows.Remove(dr)
                            Next
                        End If
                    Else
                        If Not intreb OrElse MessageBox.Show("Stergeti echipamentele alese?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            sqlNrListePret = "DELETE FROM Echipamente WHERE codEchipament IN (" & coduriEchipament & ")"
                            utilDB.executeNonQuery(sqlNrListePret)
                            For Each dr In _tblPreturiEchipamente.Select("codEchipament IN (" & coduriEchipament & ")")
                                _tblPreturiEchipamente.Rows.Remove(dr)
                            Next
                            For Each dr In _tblEchipamente.Select("codEchipament IN (" & coduriEchipament & ")")
                                _tblEchipamente.Rows.Remove(dr)
                            Next
                        End If
                    End If
                    ' Removing rows can leave the grid without a current row. The first row's
                    ' Denumire cell is then made current, if any rows remain.
                    If dgvResurse.CurrentRow Is Nothing AndAlso dgvResurse.Rows.Count > 0 Then dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
                    ' The timer is enabled on every path that reaches this line, even when the
                    ' user answered No, so the price grid refill happens later and not inline.
                    timerFillGridPreturi.Enabled = True
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the annex list behind the selected tree node. Node type 21 uses
    ''' codListaResurseMaterialReal and type 81 uses codListaResurseUtilajReal. The prompt names the
    ''' number of articles that use the list, and after deletion the node's row is removed from
    ''' _tblTreeResurse.
    ''' </summary>
    Private Sub stergeListaAnexe()
        If treeResurse.GetTipNod = 21 OrElse treeResurse.GetTipNod = 81 Then
            Dim codListaResurse As Int64
            If treeResurse.GetTipNod = 21 Then
                codListaResurse = codListaResurseMaterialReal
            Else
                codListaResurse = codListaResurseUtilajReal
            End If
            Dim sqlNrVar As String = "SELECT COUNT(*) FROM Link_Variante_ListaResurse WHERE codListaResurse = " & codListaResurse
            Try
                ' Each row in Link_Variante_ListaResurse for this list counts as one article in
                ' the prompt. A count of 1 gives "intr-un articol".
                Dim nrCazuri As Int64 = CInt(utilDB.executeScalar(sqlNrVar))
                If nrCazuri > 0 Then
                    If MessageBox.Show("Lista aleasa apare " & IIf(nrCazuri = 1, "intr-un articol", "in " & nrCazuri & " articole") & "." & vbCrLf & "Continuati cu stergerea ?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        sqlNrVar = "DELETE FROM ListaResurse WHERE codListaResurse = " & codListaResurse
                        utilDB.executeNonQuery(sqlNrVar)
                        ' Removes the first tree-table row whose codNod equals the current node's
                        ' code. If none matches, indexing with (0) throws after the SQL DELETE has
                        ' already run, and the Catch shows the error.
                        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & treeResurse.GetCodNod)(0))
                    End If
                Else
                    If MessageBox.Show("Stergeti lista selectata ?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        sqlNrVar = "DELETE FROM ListaResurse WHERE codListaResurse = " & codListaResurse
                        utilDB.executeNonQuery(sqlNrVar)
                        ' Same removal as in the branch above; the two branches differ only in the
                        ' confirmation text.
                        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & treeResurse.GetCodNod)(0))
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
