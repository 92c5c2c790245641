' This partial frmDeviz class handles the context-menu and toolbar actions of the estimate body
' grid dgvCorpDeviz. These cover opening a new estimate window, saving, adding article, material,
' labour, equipment and transport resources through wizard dialogs, opening partner wizards,
' importing an LCL Excel file, and cut, copy and paste. The resource paths open their own
' connection and transaction, insert at one past the grid's current maximum position, commit, and
' then reload the grid through fillCorpDeviz. Copy fills the shared ClipboardComponents object
' with only the shallowest selected rows, and paste dispatches to whichever paste mode is checked.
' Option Compare Text makes string tests such as Sursa = "SF" case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports Garneto.ClipboardValues
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.Constante
Imports GarneTo.Utilitare.Rapoarte
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.dsDeviz
Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws every row once through deseneazaLinie; while the flag stays True, later calls return
    ''' at once without redrawing.
    ''' </summary>
    Private Sub RedesenareLiniiGridCorpDeviz()
        If _RedesenatLiniiGridCorpDeviz Then Exit Sub

        For Each lig As DataGridViewRow In dgvCorpDeviz.Rows
            deseneazaLinie(lig.Index)
        Next
        ' The flag is set only after the loop, so an exception while drawing leaves it False and
        ' the next call retries the whole redraw.
        _RedesenatLiniiGridCorpDeviz = True
    End Sub

#Region "ContextMenu"

#Region "MenuItems"
    '____________________________START (Nou)________________________________'
    Private Sub tsmiNouDeviz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNouDeviz.Click
        ' Opens a separate frmDeviz in NewItem mode for codDevizInexistent and places it under the
        ' same MDI parent as this window.
        Dim newForm As frmDeviz = getInstance(codDevizInexistent, GarneTo.Utilitare.enum_TipEditor.NewItem, False)
        newForm.MdiParent = Me.MdiParent
        newForm.Show()
        newForm.BringToFront()
    End Sub
    '____________________________END (Nou)__________________________________'
    '____________________________START (Salvare)____________________________'
    Private Sub SalvareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvare.Click
        Salvare()
    End Sub
    '____________________________END (Salvare)______________________________'
    '____________________________START (Nou > Resursa > Articol)____________________________'
    Private Sub tsmiNouResursaArticol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNouResursaArticol.Click
        ' The command gets its own connection, and its timeout is taken from that connection's
        ' ConnectionTimeout.
        Dim myCmd As New SqlCommand
        myCmd.Connection = New SqlClient.SqlConnection(dataBaseConnectionString)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        Dim codGrupResursa, newPozitieInDeviz As Long
        Dim rowToEdit As dsDeviz.corpDevizRow
        Try
            myCmd.Connection.Open()
            myCmd.Transaction = myCmd.Connection.BeginTransaction()

            ' The new article goes one past the highest position in the grid, e.g. max 14 gives
            ' position 15, so it appears at the end.
            newPozitieInDeviz = getPozitieMaxGrid + 1
            ' Inserts the group inside the open transaction and returns its codGrupResursa, which
            ' is later needed to find the new row after the reload.
            codGrupResursa = clsAddInDeviz.adaugareGrupResursaNou(myCmd, _codDecont, _codDeviz, newPozitieInDeviz, "A", "Articol nou", "simbol", "buc", 1, True)

            ' The commit comes before the reload, because uncommitted rows would not be visible to
            ' readers on other connections.
            myCmd.Transaction.Commit()

            'Reincarcarea gridului
            fillCorpDeviz(False, "")

            ' Finds the new row by group code and position and takes the first match; if the
            ' reloaded table has no such row, index 0 throws, editing is skipped, and the Finally
            ' still runs.
            rowToEdit = _dtCorpDeviz.Select("codGrupResursa = " & codGrupResursa & " AND PozitieInDeviz = " & newPozitieInDeviz)(0)

            'Editarea articolului nou 
            EditareReteta(rowToEdit)
        Finally
            ' After a successful Commit, Rollback throws and the error is swallowed, so this only
            ' undoes work when a failure happened before Commit. If Open failed, Transaction is
            ' Nothing and that error is swallowed as well.
            Try
                myCmd.Transaction.Rollback()
            Catch : End Try
            ' Closing is wrapped separately so that a rollback failure cannot stop the connection
            ' from being closed.
            Try
                myCmd.Connection.Close()
            Catch : End Try
        End Try
    End Sub
    '____________________________START (Nou > Resursa > Material)____________________________'
    Private Sub mnuMaterialNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouResursaMaterial.Click
        ' The wizard is kept in the _frmMatNouNou field so that its AdaugatMaterial event reaches
        ' the handler below through Handles.
        _frmMatNouNou = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Adaugare material nou")
        _frmMatNouNou.chkAdaugIn.Visible = True
        _frmMatNouNou.chkAdaugIn.Text = "Adaugare in deviz"
        ' The box starts checked, so a new material is also placed in the estimate unless the user
        ' unchecks it.
        _frmMatNouNou.chkAdaugIn.Checked = True
        _frmMatNouNou.lblLista.Visible = True
        _frmMatNouNou.cboLista.Visible = True
        _frmMatNouNou.ShowDialog()
    End Sub
    Private Sub _frmMatNouNou_AdaugatMaterial() Handles _frmMatNouNou.AdaugatMaterial
        ' When the box is unchecked, the material stays only where the wizard saved it, and
        ' nothing is added to this estimate.
        If _frmMatNouNou.chkAdaugIn.Checked Then
            tratareEvenimentAdaugareRealizata(_frmMatNouNou.codResursa, _frmMatNouNou.txtCantitatea.Text, enum_TipResursaSelectat.Material, Me)
        End If
    End Sub
    ''' <summary>
    ''' Shared handler used by the material, labour, equipment and transport wizards. It inserts the
    ''' resource into frmDev's estimate at frmDev's max position + 1 and parses the quantity text
    ''' with getDecimalValue. It then reloads frmDev's grid.
    ''' </summary>
    Public Shared Sub tratareEvenimentAdaugareRealizata(ByVal codResursa As Long, ByVal cantitate As String, ByVal tip As enum_TipResursaSelectat, frmDev As frmDeviz)
        Dim localConnection As New SqlConnection(dataBaseConnectionString)
        ' Open is outside the Try, so a failed open propagates with no transaction to clean up.
        localConnection.Open()
        Dim localTrans As SqlTransaction = localConnection.BeginTransaction()
        Dim myCmd As New SqlCommand("", localConnection, localTrans)
        myCmd.CommandTimeout = localConnection.ConnectionTimeout
        Try
            ' Targets the decont and estimate codes that frmDev reports for adding, not its
            ' _codDeviz field directly.
            Dim codRepartizare As Long = clsAddInDeviz.AdaugareInDeviz(myCmd, frmDev.getcodDecontAdaugare, frmDev.getcodDevizAdaugare, codResursa, tip, frmDev.getPozitieMaxGrid + 1, 1, getDecimalValue(cantitate), 0, False)
            localTrans.Commit()
        Finally
            Try
                ' After a successful Commit this Rollback throws and is ignored; it only takes
                ' effect if AdaugareInDeviz failed.
                localTrans.Rollback()
            Catch : End Try
            localConnection.Close()
        End Try
        ' The reload runs after the Finally, so it happens only when the insert did not throw; on
        ' failure the exception propagates and the grid is left as it was.
        frmDev.fillCorpDeviz(False, "")
    End Sub
#End Region
#End Region

#Region "meniuDeviz"
    '____________________________START (Nou > Resursa > Manopera)___________________________'
    Private Sub MnuManoperaNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouResursaManopera.Click
        ' Labour, equipment and transport share the _frmResursaNoua field; each new dialog
        ' replaces the previous one, and only the events of the current instance are handled.
        _frmResursaNoua = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmanopera, "Adaugare manopera")
        _frmResursaNoua.ShowDialog()
    End Sub
    Private Sub _frmResursaNoua_AdaugatManopera() Handles _frmResursaNoua.AdaugatManopera
        ' The labour quantity is read from the wizard's txtRetetaMan text box.
        tratareEvenimentAdaugareRealizata(_frmResursaNoua.codResursa, _frmResursaNoua.txtRetetaMan.Text, enum_TipResursaSelectat.Manopera, Me)
    End Sub
    '____________________________END (Nou > Resursa > Manopera)_____________________________'
    '____________________________START (Nou > Resursa > Utilaj)____________________________'
    Private Sub mnuUtilajNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouResursaUtilaj.Click
        _frmResursaNoua = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilaj, "Adauga utilaj")
        _frmResursaNoua.ShowDialog()
    End Sub
    Private Sub _frmResursaNoua_AdaugatUtilaj() Handles _frmResursaNoua.AdaugatUtilaj
        ' The equipment quantity comes from txtRetetaUti.
        tratareEvenimentAdaugareRealizata(_frmResursaNoua.codResursa, _frmResursaNoua.txtRetetaUti.Text, enum_TipResursaSelectat.Utilaj, Me)
    End Sub
    '____________________________END (Nou > Resursa > Utilaj)______________________________'
    '____________________________START (Nou > Resursa > Transport)___________________________'
    Private Sub mnuTransportNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouResursaTransport.Click
        _frmResursaNoua = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addtransport, "Adauga transport")
        _frmResursaNoua.ShowDialog()
    End Sub
    Private Sub _frmResursaNoua_AdaugatTransport() Handles _frmResursaNoua.AdaugatTransport
        ' The transport quantity comes from txtRetetaTra.
        tratareEvenimentAdaugareRealizata(_frmResursaNoua.codResursa, _frmResursaNoua.txtRetetaTra.Text, enum_TipResursaSelectat.Transport, Me)
    End Sub
    '____________________________END (Nou > Resursa > Transport)____________________________'
    '____________________________START (Nou > Partener > Beneficiar)__________________________'
    Private Sub mnuBeneficiarNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouPartenerBeneficiar.Click
        ' The partner wizards in this region differ only in the one-letter kind code (B, E, P, F,
        ' A, S); this form refreshes nothing after the dialog closes.
        Dim tmpform As New WizAdaugModifPartener("adaugare", "B", 0)
        tmpform.ShowDialog()
    End Sub
    '____________________________END (Nou > Partener > Beneficiar)____________________________'
    '____________________________START (Nou > Partener > Executant)___________________________'
    Private Sub mnuExecutantNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouPartenerExecutant.Click
        Dim tmpform As New WizAdaugModifPartener("adaugare", "E", 0)
        tmpform.ShowDialog()
    End Sub
    '____________________________START (Nou > Partener > Proiectant)___________________________'
    Private Sub mnuProiectantNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouPartenerProiectant.Click
        Dim tmpform As New WizAdaugModifPartener("adaugare", "P", 0)
        tmpform.ShowDialog()
    End Sub
    '____________________________START (Nou > Partener > Furnizor)___________________________'
    Private Sub mnuFurnizorNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouPartenerFurnizor.Click
        Dim tmpform As New WizAdaugModifPartener("adaugare", "F", 0)
        tmpform.ShowDialog()
    End Sub
    '____________________________START (Nou > Partener > Asociat)___________________________'
    Private Sub mnuAsociatNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouPartenerAsociat.Click
        Dim tmpform As New WizAdaugModifPartener("adaugare", "A", 0)
        tmpform.ShowDialog()
    End Sub
    '____________________________START (Nou > Partener > Subcontractant)___________________________'
    Private Sub mnuSubcontractantNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouPartenerSubcontractant.Click
        Dim tmpform As New WizAdaugModifPartener("adaugare", "S", 0)
        tmpform.ShowDialog()
    End Sub
#End Region
#Region "Import LCL"
    ''' <summary>
    ''' Public so it can also be called from outside this form. The calculate handler runs both
    ''' before and after the import. Positions come from getPozitieMaxima, and the price base comes
    ''' from codBazaPret.
    ''' </summary>
    Public Sub ImportLCLExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        tsbtnCalcul_Click(sender, e)
        ' Uses _EdDevizDataBaseConnectionString, not dataBaseConnectionString as the other
        ' database paths in this file do.
        clsAddInDeviz.ImportLCLExcel(_EdDevizDataBaseConnectionString, _codDecont, _codDeviz, codBazaPret(), getPozitieMaxima())
        tsbtnCalcul_Click(sender, e)
    End Sub
    Private Sub ImportLCLInDevizToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImportLCLInDeviz.Click
        ImportLCLExcel(sender, e)
    End Sub
#End Region
#Region "Copy-Paste"
#Region "Copiere"
    ''' <summary>
    ''' Cut and copy both empty the clipboard first; they differ only in the TipCopiere value that
    ''' is stored.
    ''' </summary>
    Private Sub ctmCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmCut.Click, CutToolStripMenuItem.Click, tsb___Cut.Click
        'AddToClipboard_SelectedItems copie "cut"
        AddToClipboard_SelectedItems(True, ConstanteClipboardValues.TipCopiere.Cut)
    End Sub
    Private Sub ctmCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCopy.Click, CopyToolStripMenuItem.Click, tsb___Copy.Click
        'AddToClipboard_SelectedItems copie "copy"
        AddToClipboard_SelectedItems(True, ConstanteClipboardValues.TipCopiere.Copy)
    End Sub
    ''' <summary>
    ''' Fills the shared clipboard in two passes over the selection. The first pass finds the
    ''' shallowest level and the broadest content type; the second adds only the rows at that level,
    ''' so children of a selected parent are not added twice.
    ''' </summary>
    Private Sub AddToClipboard_SelectedItems(ByVal golireClipboard As Boolean, ByVal tipClipboard As Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere)
        Dim clipSpecialDeviz As ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim
        'Adds the Resources and the children of them if selected
        Dim clipboard As Garneto.ClipboardValues.ClipboardComponents = Garneto.ClipboardValues.ClipboardComponents.getClipboard
        If golireClipboard Then
            clipboard.clearClipboard()
        End If
        clipboard.TipCopiere = tipClipboard
        clipboard.SursaCopiere = 0
        ' Paste is disabled for every grid before the clipboard is refilled, and the form's
        ' Activated handler is called directly both here and at the end.
        Call clsCopyPaste.disableAllPaste() 'stergerea obiectelor copiate de pe celelalte grid-uri
        Call frmDeviz_Activated(New Object, New System.EventArgs)

        'If the grid is empty
        If Me.dgvCorpDeviz.Rows.Count = 0 Then Exit Sub

        'get the list of the selected corpDeviz rows
        Dim nivelMax As Long = getLongValue(_dtCorpDeviz.Compute("MAX(Nivel)", ""))
        For Each dRowGrid As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(True)
            If nivelMax > dRowGrid.Nivel Then nivelMax = dRowGrid.Nivel

            ' Raises clipSpecialDeviz from None to Articole for A, D, G, SF and T, and from None
            ' or Articole to Capitole for NC. R and L reset it to None, SCC leaves it unchanged,
            ' and any other Sursa shows its code in a message box and continues.
            Select Case dRowGrid.Sursa
                Case "R", "L"
                    clipSpecialDeviz = ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim.None
                Case "A", "D", "G", "SF", "T"
                    If clipSpecialDeviz = ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim.None Then clipSpecialDeviz = ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim.Articole
                Case "NC"
                    If clipSpecialDeviz = ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim.None Or clipSpecialDeviz = ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim.Articole Then clipSpecialDeviz = ConstanteClipboardValues.PasteSpecialDeviz.TipResurseCopiateMaxim.Capitole
                Case "SCC"
                Case Else
                    MessageBox.Show(dRowGrid.Sursa)
            End Select
        Next

        ' Passing True keeps a first-row SF line even when another SF line in the middle is
        ' unselected.
        For Each dRowGrid As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(True)
            If dRowGrid.Nivel = nivelMax Then
                'Adaugam articolul sau capitolul in clipboard

                Dim clbItem As ArticolDevizClipboardItem
                Dim itemType As Long = dRowGrid.Tip
                ' Tip 0 rows carry only their own codResursa, and Tip 8 rows are skipped. Other
                ' tips also carry parent codes from the CR_ columns two and one level up, e.g.
                ' Nivel 3 reads CR_1 and CR_2.
                If itemType = 0 Then
                    clbItem = New ArticolDevizClipboardItem(dRowGrid.codDeviz, dRowGrid.Tip, getLongValue(dRowGrid.Poz_0), dRowGrid.codResursa, getDecimalValue(dRowGrid.Item("Cantitate")), getDecimalValue(dRowGrid.Item("Greutate")), dRowGrid.Sursa)
                ElseIf itemType = 8 Then
                    Continue For
                Else
                    clbItem = New ArticolDevizClipboardItem(dRowGrid.codDeviz, dRowGrid.Tip, getLongValue(dRowGrid.Poz_0), getLongValue(dRowGrid.Item("CR_" & dRowGrid.Nivel - 2)), getLongValue(dRowGrid.Item("CR_" & dRowGrid.Nivel - 1)), dRowGrid.codResursa, getDecimalValue(dRowGrid.Item("Cantitate")), getDecimalValue(dRowGrid.Item("Greutate")), dRowGrid.Sursa)
                End If
                ' Paste is enabled once for each added item, so it stays disabled if every row at
                ' the shallowest level was Tip 8.
                clipboard.Add(clbItem)
                'enablePaste utilizatorului
                Call clsCopyPaste.enablePasteBySource(ConstanteClipboardValues.SursaResursaCopiata.DevizCurent)
            End If
        Next
        Call frmDeviz_Activated(New Object, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Maps the selected grid rows to their typed dataset rows through DataRowView.Row, keeping the
    ''' grid's order.
    ''' </summary>
    Private Function getSelectedCorpDevizRows(ByVal ReturneazaPrimaLinieDacaE_SF As Boolean) As List(Of dsDeviz.corpDevizRow)
        Dim ret As New List(Of dsDeviz.corpDevizRow)
        For Each dRow As DataGridViewRow In getSelectedCorpDevizGridRows(ReturneazaPrimaLinieDacaE_SF)
            ret.Add(DirectCast(DirectCast(dRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Returns the codSursa values of the selected rows of the given type as a comma-separated
    ''' string. It returns "" when no cell is selected or no row matches.
    ''' </summary>
    Private Function getSelectedCorpDevizRowsCoduriSurse(ByVal tipResursaLiniiReturneaza As enum_TipResursaSelectat) As String
        Dim ret As String = ""
        Dim listaArticoleSelectate As String = ""
        Dim listaResurseSelecatate As String = ""
        Dim cmdText As String = ""
        If dgvCorpDeviz.SelectedCells.Count = 0 Then Return ""

        'Selectie
        For Each dRowGrid As DataGridViewRow In getSelectedCorpDevizGridRows(False)
            Dim dRowDeviz As dsDeviz.corpDevizRow = DirectCast(DirectCast(dRowGrid.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            'Daca tipul resursei primite ca parametru nu este articol, articolii vor fi doar filtrati (prin selectia  dRowDeviz.Tip = tipResursaLiniiReturneaza.
            'Daca tipul resursei primite ca parametru este articol, se va adauga codul liniei articol codGrupResursa in lista de linii, iar mai jos se cauta codSursa 
            'pentru grup resursele selectate cu condizia Tip = articol
            Select Case tipResursaLiniiReturneaza
                Case enum_TipResursaSelectat.Articole
                    ' For articles, only Sursa "A" rows with Tip 0 count, and both their position
                    ' and their group code are collected.
                    If dRowDeviz.Sursa = "A" AndAlso dRowDeviz.Tip = 0 Then
                        listaArticoleSelectate &= ", " & dRowDeviz.Poz_0
                        listaResurseSelecatate &= ", " & getLongValue(dRowDeviz.Item("codGrupResursa"))
                    End If
                Case Else
                    ' Compares the row's numeric Tip with the enum value, so the enum values must
                    ' match the Tip codes stored in the table.
                    If dRowDeviz.Tip = tipResursaLiniiReturneaza Then
                        listaResurseSelecatate &= ", " & dRowDeviz.codResursa
                    End If
            End Select
        Next

        ' Each list is built with ", " before every item, so the leading separator has to go
        ' before the list is placed inside IN(...).
        stergeVirgulaInitiala(listaResurseSelecatate)

        If listaResurseSelecatate = "" Then
            Return ""
        End If

        If tipResursaLiniiReturneaza = enum_TipResursaSelectat.Articole Then
            stergeVirgulaInitiala(listaArticoleSelectate)
            ' The group codes and the positions are matched as two separate IN lists, not as
            ' pairs. Article rows are filtered by _codDeviz, while resources below use
            ' _codDevizSursa.
            cmdText = "SELECT codSursa FROM GrupResursa WHERE codGrupResursa IN(" & listaResurseSelecatate & ") AND codDeviz=" & _codDeviz & " AND Tip='A' AND PozitieInDeviz IN(" & listaArticoleSelectate & ")"
        Else
            cmdText = "SELECT codSursa FROM Resursa WHERE codResursa IN(" & listaResurseSelecatate & ") AND codDeviz=" & _codDevizSursa
        End If

        Dim localConn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim localDA As New SqlDataAdapter(cmdText, localConn)
        Dim localDT As New DataTable

        ' SqlDataAdapter.Fill opens the closed connection itself and closes it again afterwards.
        localDA.Fill(localDT)

        Dim dr As DataRow
        For Each dr In localDT.Select
            ' Builds the result string, e.g. codSursa values 12 and 40 become "12, 40" once the
            ' leading separator is removed.
            ret &= ", " & dr("codSursa").ToString
        Next
        stergeVirgulaInitiala(ret)
        getSelectedCorpDevizRowsCoduriSurse = ret
    End Function

    ''' <summary>
    ''' Return the corpDevizGrid rows that are selected. If one more cell is selected on a row the whole row is returned
    ''' </summary>
    Private Function getSelectedCorpDevizGridRows(ByVal ReturneazaPrimaLinieDacaE_SF As Boolean) As List(Of DataGridViewRow)
        ' Any selected cell counts its whole row, so a partly selected row is returned once in
        ' grid order.
        getSelectedCorpDevizGridRows = New List(Of DataGridViewRow)
        Dim rowIndexes As New List(Of Integer)
        For Each cell As DataGridViewCell In dgvCorpDeviz.SelectedCells
            rowIndexes.Add(cell.RowIndex)
        Next

        ' Row 0 is remembered if it is selected with Sursa "SF". Separately, the loop records
        ' whether some unselected row after the first has Sursa "SF".
        Dim dRowPrimaLinieSF As DataGridViewRow = Nothing
        Dim exista_SFInMijlocSelectet As Boolean = False
        For Each dRowBg As DataGridViewRow In Me.dgvCorpDeviz.Rows
            If dRowBg.Selected Or rowIndexes.Contains(dRowBg.Index) Then
                If dRowBg.Index = 0 Then
                    If DirectCast(DirectCast(dRowBg.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa = "SF" Then
                        dRowPrimaLinieSF = dRowBg
                    End If
                End If
                getSelectedCorpDevizGridRows.Add(dRowBg)
            Else
                If dRowBg.Index <> 0 Then
                    If DirectCast(DirectCast(dRowBg.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa = "SF" Then
                        exista_SFInMijlocSelectet = True
                    End If
                End If
            End If
        Next

        ' Drops the selected first-row SF line when another SF line is left unselected and the
        ' caller passed False. For example, selecting rows 0 to 3 while row 7 is an unselected SF
        ' returns only rows 1 to 3.
        If exista_SFInMijlocSelectet AndAlso Not (dRowPrimaLinieSF Is Nothing) AndAlso ReturneazaPrimaLinieDacaE_SF = False Then
            getSelectedCorpDevizGridRows.Remove(dRowPrimaLinieSF)
        End If
    End Function

#End Region

#Region "Paste"
    Private Sub ctmPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPaste.Click, PasteToolStripMenuItem.Click, tsb___Paste.Click
        ' Checks the paste modes in order and runs the first one that is checked. If none is
        ' checked, nothing happens and the context menu stays open.
        If tsmiPasteDeasupraPozitiei.Checked Then
            tsmiPasteDeasupraPozitiei_Click(sender, e)
            cmsDeviz.Close()
        ElseIf tsmiPasteUltimaPozitie.Checked Then
            tsmiPasteUltimaPozitie_Click(sender, e)
            cmsDeviz.Close()
        ElseIf tsmiPasteSubPozitie.Checked Then
            tsmiPasteSubPozitie_Click(sender, e)
            cmsDeviz.Close()
        ElseIf tsmiPasteInlocuire.Checked Then
            tsmiPasteInlocuire_Click(sender, e)
            cmsDeviz.Close()
        End If
    End Sub
#End Region

#End Region

#Region "_dtCorpDeviz"
#End Region

End Class
