' Builds the structure tree for this form and manages the grid of attached equipment rows for the
' selected node. Load only starts Timer1, and its single tick reads the top object-level node
' above the opened structure plus its filtered descendants, binds them to the tree and selects the
' opened node. Selecting a node stores its code in _codStructura and reloads the attached list.
' Grid edits, price changes and reindexing set SalvareEnabled to True, while changing node or
' closing the form asks to save when tsbSalvare is enabled. Context-menu items are enabled from
' single-list mode, node level, editor type and whether a current row exists, and a change to Pret
' can fill the price date and supplier from the formatting settings.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.MetodeComune
Imports GarneTo.Utilitare.utilCredenumireColoane
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilLocatiiFisiere
Imports GarneTo.Utilitare.utilLocalizare

Imports GarneTo.Utilitare.UtilInv

Imports System.Data.SqlClient


Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

#Region "Functii care apeleaza procedurile stocate"
    ''' <summary>
    ''' Inserts a new attached row built from linie: quantity-type columns are nulled, Adaugat
    ''' receives cantitate and Pozitie goes after the current maximum. Every other column is copied
    ''' by name, so linie must contain each of those column names or the indexer throws.
    ''' </summary>
    Private Sub AdaugareNotaAdaugareDinRealizat(ByVal linie As DataRow, ByVal cantitate As Decimal)
        Dim rand As dsEchipamente.EchipamenteAtasateRow
        ' Raised before the row is built and lowered only after AcceptChanges, so it is True
        ' during every event that the insert and the commit raise.
        _externalCode = True
        rand = _dtEchipamenteAtasate.NewEchipamenteAtasateRow
        For Each col As DataColumn In _dtEchipamenteAtasate.Columns
            Select Case col.ColumnName
                Case _dtEchipamenteAtasate.OfertatColumn.ColumnName, _
                     _dtEchipamenteAtasate.RealizatColumn.ColumnName, _
                     _dtEchipamenteAtasate.RealizatAnteriorColumn.ColumnName, _
                     _dtEchipamenteAtasate.RenuntatAnteriorColumn.ColumnName, _
                     _dtEchipamenteAtasate.RenuntatColumn.ColumnName, _
                     _dtEchipamenteAtasate.CantitateColumn.ColumnName

                    rand(col) = Convert.DBNull
                Case _dtEchipamenteAtasate.AdaugatColumn.ColumnName
                    rand(col) = cantitate
                Case _dtEchipamenteAtasate.PozitieColumn.ColumnName
                    ' With existing positions 1, 2 and 5, Max is 5 and the new row gets 6. On an
                    ' empty table Compute returns DBNull, so the first position depends on how
                    ' Optim.getDecimalValue converts DBNull.
                    rand(col) = Optim.getDecimalValue(_dtEchipamenteAtasate.Compute("Max(Pozitie)", "")) + 1
                Case Else
                    rand(col) = linie(col.ColumnName)
            End Select
        Next

        _dtEchipamenteAtasate.AddEchipamenteAtasateRow(rand)
        ' DataTable.AcceptChanges marks every row in the table as Unchanged, including rows edited
        ' before this call, not only the new row.
        _dtEchipamenteAtasate.AcceptChanges()
        _externalCode = False
    End Sub


    Private Sub AddEchipamentNouToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEchipamentNouToolStripMenuItem.Click
        adaugaEchipamentNou()
        SeteazaSumare(False)
    End Sub

    ''' <summary>
    ''' Computes each item's state just before the menu shows, so the result reflects the row that
    ''' the MouseDown handler has just made current.
    ''' </summary>
    Private Sub cmsEchipAtasate_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsEchipAtasate.Opening
        Dim rowSelected As Boolean = Not IsNothing(dgvEchipamenteAtasate.CurrentRow)
        Dim tipNod As enum_tipInvObiect
        Dim SelectatLucrare As Boolean
        Dim tipNodLucrare As Boolean

        ' tipNodLucrare is True only for ObiectDeviz and Deviz levels, and every item except the
        ' price-fetch one also requires single-list mode.
        tipNod = CType(DSTrvInvObDev.SelectedDataSourceNode.DataSource.Nivel, enum_tipInvObiect)
        Select Case tipNod
            Case enum_tipInvObiect.ObiectDeviz, enum_tipInvObiect.Deviz
                tipNodLucrare = True
            Case Else
                tipNodLucrare = False
        End Select
        ' Always True, so tsmiPreluarePreturi is shown whatever the node or row.
        SelectatLucrare = True


        ' Arguments map by position. Example: single list, Deviz node, editor not Comparatii, no
        ' current row gives add, new, lists, add-sheet and reindex enabled, but note edit, note
        ' choice, sheet edit, modify and delete disabled.
        configurareContextMeniu(_listaSingura And tipNodLucrare, _
                                _listaSingura And tipNodLucrare, _
                                _listaSingura And tipNodLucrare, _
                                _listaSingura And tipNodLucrare And rowSelected, _
                                _listaSingura And tipNodLucrare And rowSelected, _
                                _listaSingura And tipNodLucrare And _tipEditor <> enum_TipEditor.Comparatii, _
                                _listaSingura And tipNodLucrare And _tipEditor <> enum_TipEditor.Comparatii And rowSelected, _
                                _listaSingura And tipNodLucrare And rowSelected, _
                                _listaSingura And rowSelected, _
                                SelectatLucrare, _
                                _listaSingura)

    End Sub

    ''' <summary>
    ''' Applies the states in parameter order. tsmiPreluarePreturi is the one item whose visibility
    ''' is set instead of its enabled state.
    ''' </summary>
    Private Sub configurareContextMeniu(ByVal tsmiAdaugEchipament_Enabled As Boolean, _
                                 ByVal AddEchipamentNouToolStripMenuItem_Enabled As Boolean, _
                                 ByVal tsmiListeEchipamente_Enabled As Boolean, _
                                 ByVal tsmiEditNotaSubsol_Enabled As Boolean, _
                                 ByVal tsmiNotaDeSubsol_Enabled As Boolean, _
                                 ByVal AdaugareFisaTehnicaToolStripMenuItem_Enabled As Boolean, _
                                 ByVal EditareFisaTehnicaToolStripMenuItem_Enabled As Boolean, _
                                 ByVal tsmiModificareEchipament_Enaled As Boolean, _
                                 ByVal tsmiStergereAtasat_Enabled As Boolean, _
                                 ByVal tsmiPreluarePreturi_Visible As Boolean, _
                                 ByVal tsmiReindexarePozitii_Enabled As Boolean)

        tsmiAdaugEchipament.Enabled = tsmiAdaugEchipament_Enabled
        AddEchipamentNouToolStripMenuItem.Enabled = AddEchipamentNouToolStripMenuItem_Enabled
        tsmiListeEchipamente.Enabled = tsmiListeEchipamente_Enabled
        tsmiEditNotaSubsol.Enabled = tsmiEditNotaSubsol_Enabled
        tsmiNotaDeSubsol.Enabled = tsmiNotaDeSubsol_Enabled
        AdaugareFisaTehnicaToolStripMenuItem.Enabled = AdaugareFisaTehnicaToolStripMenuItem_Enabled
        EditareFisaTehnicaToolStripMenuItem.Enabled = EditareFisaTehnicaToolStripMenuItem_Enabled
        tsmiModificareEchipament.Enabled = tsmiModificareEchipament_Enaled
        tsmiStergereAtasat.Enabled = tsmiStergereAtasat_Enabled
        tsmiPreluarePreturi.Visible = tsmiPreluarePreturi_Visible
        tsmiReindexarePozitii.Enabled = tsmiReindexarePozitii_Enabled
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Switched off first, so the tree is loaded once per Load.
        Timer1.Enabled = False
        Dim daSelectaTreeView As SqlDataAdapter
        Dim codParinteTop As Long
        Dim codNodTop As Long

        Dim codNodOpened As Long

        Dim strSQLNodTop As String
        Dim strCoduriStructuriSuccesori As String

        codNodOpened = _codStructura
        ' In Comparatii mode _codStructura arrives holding a codDecont. It is replaced by that
        ' decont's structure code, and the opened node becomes the parent of that structure.
        If _tipEditor = enum_TipEditor.Comparatii Then
            _codStructura = CLng(utilDB.executeScalar("SELECT codStructura FROM Decont WHERE codDecont=" & _codStructura))
            codNodOpened = CLng(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura))
        End If

        strSQLNodTop = UtilInv.getCoduriStructuriParinte(codNodOpened.ToString, Nothing)

        ' Takes the Obiect-level node among the opened node and its ancestors as the root of the
        ' displayed tree. The ancestor list is spliced into the IN list ahead of codNodOpened.
        codNodTop = CLng(utilDB.executeScalar("SELECT codStructura FROM Structura WHERE codStructura IN (" & strSQLNodTop & ", " & codNodOpened & ") AND " & _
                                         "Nivel = " & enum_tipInvObiect.Obiect))

        codParinteTop = CLng(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura = " & codNodTop))
        ' The successor string is appended straight after codNodTop, so it must be empty or begin
        ' with a separator for the IN list to stay valid. The filter keeps levels up to
        ' ObiectAntemetal plus ObiectDeviz.
        strCoduriStructuriSuccesori = codNodTop & UtilInv.getCoduriSubStructuri(codNodTop.ToString, True, True, "       (Nivel<=" & CLng(enum_tipInvObiect.ObiectAntemetal).ToString & " OR Nivel=" & CLng(enum_tipInvObiect.ObiectDeviz).ToString & ")")

        Dim strSQLTreeView As String = "" & _
                                "   SELECT * " & vbNewLine & _
                                "   FROM (" & UtilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.invObDev, True, False) & ") Str " _
                                     & vbNewLine & _
                                "   WHERE Str.codNod IN(" & strCoduriStructuriSuccesori & ")"
        daSelectaTreeView = New SqlDataAdapter(strSQLTreeView, utilDB.dataBaseConnectionString)

        ' Fill appends to existing rows, so the table is emptied first to hold only this query's
        ' result.
        _dtTree.Clear()

        DSTrvInvObDev.AfiseazaWBS = SetariFormatare.Afiseaza_WBS

        ' Replays the matching menu click, so the stored 1–4 decimal setting checks its item and
        ' applies the grid formats. Any other value leaves the formats as designed.
        Select Case Optim.getLongValue(SetariFormatare.NumarZecimalePretTotal)
            Case 1
                tsmiZecimale_Click(tsmiZecimale1, Nothing)
            Case 2
                tsmiZecimale_Click(tsmiZecimale2, Nothing)
            Case 3
                tsmiZecimale_Click(tsmiZecimale3, Nothing)
            Case 4
                tsmiZecimale_Click(tsmiZecimale4, Nothing)
        End Select

        daSelectaTreeView.Fill(_dtTree)
        DSTrvInvObDev.codParinteTop = codParinteTop
        DSTrvInvObDev.DataSource = _dtTree
        ' Loading the tree is not an edit, so the save state is reset after binding.
        SalvareEnabled = False

        DSTrvInvObDev.ExpandAll()

        ' The opened node may have been dropped by the level filter, so it is selected only if it
        ' is present. Selecting it runs AfterSelect, which loads its equipment list.
        If _dtTree.FindBycodNod(codNodOpened) IsNot Nothing Then
            DSTrvInvObDev.selectNod(codNodOpened)
        End If

        MySetup()
    End Sub

    Private Sub frmAtasareEchipamente_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' AfterSelect overwrites _codStructura, so the code unlocked here is that of the last
        ' selected node.
        Utilizatori.DeblocareDeviz(_codStructura.ToString)

        _listaInstante.Remove(Me)
    End Sub


    Private Sub frmAtasareEchipamente_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Yes saves and lets the form close, No closes without saving, and Cancel keeps the form
        ' open.
        If tsbSalvare.Enabled Then
            Select Case MessageBox.Show("Salvati modificarile?", "Salvare...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    salvare()
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmAtasareEchipamente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tree is loaded in the timer tick rather than here.
        Timer1.Enabled = True
    End Sub
#End Region

#Region "Proceduri locale"
    Private Sub salvare()
        salvareLista()
        ' The summary is refreshed with True only after a save. Edits elsewhere pass False.
        SeteazaSumare(True)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbIesire.Click
        Me.Close()
    End Sub


    Private Sub dgvEchipamenteAtasate_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEchipamenteAtasate.CellValueChanged
        ' Lets code that writes cells programmatically suppress the propagation and change marking
        ' below.
        If interziceModificareCelula Then
            Return
        End If
        Dim numeCol As String
        Dim line As dsEchipamente.EchipamenteAtasateRow

        If e.RowIndex = -1 Then  'Pt antet nu se intra
            Return
        End If
        ' With several rows selected, the value just committed is copied into the same bound
        ' column of each selected row, including the edited one. Example: three rows selected and
        ' Cantitate set to 5 on one of them leaves all three at 5.
        CalculvaloriGrid(e.ColumnIndex, e.RowIndex)
        If getSelectedRows.Count > 1 Then
            For Each selRow As DataGridViewRow In getSelectedRows()
                line = DirectCast(DirectCast(selRow.DataBoundItem, DataRowView).Row, dsEchipamente.EchipamenteAtasateRow)
                numeCol = dgvEchipamenteAtasate.Columns(e.ColumnIndex).DataPropertyName
                line(numeCol) = dgvEchipamenteAtasate(e.ColumnIndex, e.RowIndex).Value
                CalculvaloriGrid(e.ColumnIndex, selRow.Index)
            Next
        End If

        SalvareEnabled = True
        SeteazaSumare(False)
    End Sub


    Private Sub CalculvaloriGrid(ByVal IndexColoana As Integer, ByVal IndexRand As Integer)

    End Sub

    Private Sub dgvEchipamenteAtasate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvEchipamenteAtasate.MouseDown
        ' Left clicks are left to the grid's own selection handling. Only other buttons move the
        ' current cell.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Return
        End If
        Dim colIndexFromMouseDown As Integer

        Dim hti As DataGridView.HitTestInfo
        hti = dgvEchipamenteAtasate.HitTest(e.X, e.Y)

        If hti.RowIndex > -1 Then
            colIndexFromMouseDown = hti.ColumnIndex

            ' A row-header click gives column -1, and a hidden cell cannot become the current
            ' cell, so the first visible column is used instead.
            If colIndexFromMouseDown = -1 OrElse Not dgvEchipamenteAtasate.Columns(colIndexFromMouseDown).Visible Then
                For Each col As DataGridViewColumn In dgvEchipamenteAtasate.Columns
                    If col.Visible Then
                        colIndexFromMouseDown = dgvEchipamenteAtasate.Columns.IndexOf(col)
                        Exit For
                    End If
                Next
            End If

            dgvEchipamenteAtasate.CurrentCell = dgvEchipamenteAtasate.Rows(hti.RowIndex).Cells(colIndexFromMouseDown)
            ' Also marks the row selected, so handlers that read SelectedRows, such as the note
            ' picker, see the right-clicked row.
            dgvEchipamenteAtasate.CurrentRow.Selected = True
        End If

        ' A click on a column header shows the header menu, and anything else shows the row menu.
        Select Case hti.Type
            Case DataGridViewHitTestType.ColumnHeader
                dgvEchipamenteAtasate.ContextMenuStrip = cmsAntetEchipAtasate
            Case Else
                dgvEchipamenteAtasate.ContextMenuStrip = cmsEchipAtasate
        End Select

    End Sub

    Private Sub btnSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveUp.Click
        modificaPozitie(enum_MutarePozitie.sus)
    End Sub

    Private Sub btnJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveDown.Click
        modificaPozitie(enum_MutarePozitie.jos)
    End Sub

    Private Sub tsmiAdaugEchipament_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugEchipament.Click
        adaugaEchipament()
        SeteazaSumare(False)
    End Sub

    Private Sub tsmiStergereAtasat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereAtasat.Click, tsb___Stergere.Click
        ' The Closing handler cancels closes caused by item clicks, so the menu is closed
        ' explicitly here.
        stergereEchipament()
        cmsEchipAtasate.Close()
    End Sub
    Private Sub tsmiNouEchipamentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        adaugaEchipamentNou()
    End Sub

    Private Sub tsmiNouPretToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        adaugaPretEchipamentNou()
    End Sub

    Private Sub tsmiModifEchipamentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        modificareEchipament()
    End Sub

    Private Sub tsmiModifPretToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        modificarePretEchipament()
    End Sub

    Private Sub tsmiConsultPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        consultareOfertaEchipament()
    End Sub

    Private Sub tsbCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Colapse.Click
        DSTrvInvObDev.CollapseAll()
    End Sub

    Private Sub tsbExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Expand.Click
        DSTrvInvObDev.ExpandAll()
    End Sub

    Private Sub DSTrvInvObDev_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles DSTrvInvObDev.AfterSelect

        ' The selected node's code becomes the current structure before the list is reloaded,
        ' because the reload and later saves use _codStructura.
        _codStructura = DSTrvInvObDev.SelectedDataSourceNode.codNod

        fillEchipamenteAtasate()
        formatareColoaneListeMultiple()
        EvidentieazaStructuriCuEchipamente()
        ' Reset after the reload so that filling and formatting the grid do not count as unsaved
        ' changes.
        SalvareEnabled = False

        ' Editing and moving rows are enabled only in single-list mode.
        tsbEditareEchipament.Enabled = _listaSingura
        tsb___MoveUp.Enabled = _listaSingura
        tsb___MoveDown.Enabled = _listaSingura

    End Sub


    Private Sub DSTrvInvObDev_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles DSTrvInvObDev.BeforeSelect
        If tsbSalvare.Enabled Then
            ' Runs while _codStructura still holds the node being left, so Yes saves that node's
            ' list. No clears the flag because AfterSelect reloads the grid, and Cancel keeps the
            ' current node selected.
            Select Case MessageBox.Show("Salvati modificarile efectuate pe lista curenta", "Intrebare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    salvare()
                Case Windows.Forms.DialogResult.No
                    SalvareEnabled = False
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub tsbColectiiNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiColectieDeNote.Click
        ' False opens the note collection for browsing, unlike the picker below, which passes
        ' True.
        Dim frmSelectieNoteSubsol As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.NoteSubsol, False)
        frmSelectieNoteSubsol.ShowDialog()
    End Sub

    Private Sub tsmiEditNotaSubsol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditNotaSubsol.Click
        Dim textNotaSubsol As String
        If Not IsNothing(dgvEchipamenteAtasate.CurrentRow) Then
            textNotaSubsol = dgvEchipamenteAtasate.CurrentRow.Cells("dgvtbc_NotaSubsol").Value.ToString
        Else
            textNotaSubsol = String.Empty
        End If
        Dim frmNota As New frmRichTextBox(textNotaSubsol, "Editare nota subsol")
        If frmNota.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Setting the cell value raises CellValueChanged, which marks the list changed and
            ' copies the note to any other selected rows.
            dgvEchipamenteAtasate.CurrentRow.Cells("dgvtbc_NotaSubsol").Value = frmNota.Continut
        End If
    End Sub

    Private Sub dgvEchipamenteAtasate_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvEchipamenteAtasate.SelectionChanged
        ' Cut and copy are available only while at least one row is selected.
        setEnabledCutCopy(dgvEchipamenteAtasate.SelectedRows.Count > 0)
        SeteazaSumare(False)
    End Sub

    Private Sub tsbAlegNota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNotaDeSubsol.Click
        Dim frmSelectieNoteSubsol As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.NoteSubsol, True)

        ' The picker returns Retry to signal that a note was chosen. It is written to the first
        ' selected row, and CellValueChanged then handles the other selected rows.
        If frmSelectieNoteSubsol.ShowDialog() = Windows.Forms.DialogResult.Retry Then
            dgvEchipamenteAtasate.SelectedRows(0).Cells(dgvtbc_NotaSubsol.Name).Value = frmSelectieNoteSubsol.DetaliiNotaSubsolSelectata
        End If
    End Sub

    Private Sub tsmiListeEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListeEchipamente.Click
        Dim frmListaEchipamenteExistente As frmEchipamenteExistente
        Dim pozitieMax As Long = 0
        Dim rowEchip As dsEchipamente.EchipamenteAtasateRow

        cmsEchipAtasate.Hide()
        frmWinDocBase.frmCronometru_startCronometrare()
        ' The current list is saved before the dialog opens, and the grid is refilled afterwards
        ' from the stored data.
        salvareLista()

        frmWinDocBase.frmCronometru_timpIntermediar("Add lista ech Salvare lista")

        ' Passes the highest Pozitie to the dialog, for example 7 for positions 3, 7 and 4, and 0
        ' for an empty list.
        For Each rowEchip In _dtEchipamenteAtasate.Rows
            If pozitieMax < rowEchip.Pozitie Then
                pozitieMax = rowEchip.Pozitie
            End If
        Next

        frmWinDocBase.frmCronometru_timpIntermediar("Add lista ech For each rand lista")

        frmListaEchipamenteExistente = New frmEchipamenteExistente(_codStructura, _tipEditor, pozitieMax)
        frmListaEchipamenteExistente.ShowDialog(Me)

        frmWinDocBase.frmCronometru_timpIntermediar("Add lst dupa showdialog")

        fillEchipamenteAtasate()
        frmWinDocBase.frmCronometru_timpIntermediar("Add lst fill ech atasate")

        ' After equipment has been attached, the node gets the font that marks structures with
        ' equipment.
        If dgvEchipamenteAtasate.RowCount > 0 AndAlso DSTrvInvObDev.SelectedNode IsNot Nothing Then
            DSTrvInvObDev.SelectedNode.NodeFont = fontNodCuEchipamente
        End If
        frmWinDocBase.frmCronometru_timpIntermediar("Add lst fill ech atasate fo0nt nod")

    End Sub

    Private Sub tsmiSalvareEchipamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEditareEchipament.Click, tsmiSalvareEchipamente.Click
        modificareEchipament()
    End Sub

    Private Sub tsmiSchimbarePret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSchimbarePret.Click, tsmiConsultarePreturi.Click
        Dim codEchipament As Long
        ' The selected equipment's name, unit and supplier are shown in the dialog. The cells are
        ' read with ToString, so a missing cell value throws.
        If dgvEchipamenteAtasate.CurrentRow Is Nothing Then
            Return
        End If
        Dim row As DataGridViewRow
        Dim denumire As String
        Dim um As String
        Dim denumirePartener As String
        row = dgvEchipamenteAtasate.CurrentRow
        codEchipament = CLng(row.Cells(dgvtbc_codEchipament.Name).Value)
        denumire = row.Cells(dgvtbc_Denumire.Name).Value.ToString
        um = row.Cells(dgvtbc_UM.Name).Value.ToString
        denumirePartener = row.Cells(dgvtbc_DenumirePartener.Name).Value.ToString
        Dim frmModifPret As New frmSchimbarePret(denumire, um, denumirePartener)
        If frmModifPret.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Select returns an array, and indexing it with (0) requires a row with the current
            ' structure and this codEchipament.
            Dim rowSursa As dsEchipamente.EchipamenteAtasateRow = DirectCast(_dtEchipamenteAtasate.Select("codStructura=" & _codStructura & " AND codEchipament=" & codEchipament)(0), dsEchipamente.EchipamenteAtasateRow)
            Dim rowDest As dsEchipamente.EchipamenteAtasateRow = DirectCast(DirectCast(dgvEchipamenteAtasate.CurrentRow.DataBoundItem, DataRowView).Row, dsEchipamente.EchipamenteAtasateRow)
            ' Pret is assigned before DataPret, so the date from the dialog always wins over the
            ' date the ColumnChanged handler on Pret takes from the settings. DenumirePartener is
            ' assigned last, so the supplier from the dialog always wins over the handler's
            ' supplier.
            rowDest.BeginEdit()
            rowDest.Pret = Optim.getDecimalValue(frmModifPret.Pret)
            rowDest.DataPret = frmModifPret.Data
            rowDest.Moneda = frmModifPret.Moneda
            rowDest.DenumirePartener = frmModifPret.DenumirePartener
            rowDest.EndEdit()
            ' Marked here because the edit goes through the DataRow rather than a grid cell edit.
            SalvareEnabled = True
        End If
    End Sub

    Private Sub tsmiReindexarePozitii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiReindexarePozitii.Click
        ' Positions change without a grid edit, so the list is marked changed explicitly
        ' afterwards.
        recalcularePozitie()
        MessageBox.Show("Recalculare terminata cu succes", "Recalculare", MessageBoxButtons.OK, MessageBoxIcon.Information)
        cmsEchipAtasate.Close()
        SalvareEnabled = True
    End Sub

    Private Sub cmsEchipAtasate_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsEchipAtasate.Closing, cmsAntetEchipAtasate.Closing
        ' Clicking an item leaves the menu open. Escape or a click outside closes it normally, and
        ' Close() calls are not canceled because their reason is CloseCalled.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    Private Sub tsmiZecimale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiZecimale1.Click, tsmiZecimale2.Click, tsmiZecimale3.Click, tsmiZecimale4.Click
        Dim tsmiSender As ToolStripMenuItem
        Dim newFormat As String
        ' Starts at 4, so a sender that is none of the four items is treated like tsmiZecimale4.
        Dim zecimale As Integer = 4

        tsmiSender = DirectCast(sender, ToolStripMenuItem)

        If tsmiSender.Equals(tsmiZecimale1) Then
            zecimale = 1
        ElseIf tsmiSender.Equals(tsmiZecimale2) Then
            zecimale = 2
        ElseIf tsmiSender.Equals(tsmiZecimale3) Then
            zecimale = 3
        ElseIf tsmiSender.Equals(tsmiZecimale4) Then
            zecimale = 4
        End If

        ' Exactly one item ends up checked when the sender is one of the four.
        tsmiZecimale1.Checked = tsmiSender.Equals(tsmiZecimale1)
        tsmiZecimale2.Checked = tsmiSender.Equals(tsmiZecimale2)
        tsmiZecimale3.Checked = tsmiSender.Equals(tsmiZecimale3)
        tsmiZecimale4.Checked = tsmiSender.Equals(tsmiZecimale4)

        FormateazaSumare(zecimale)

        ' Only totals follow the chosen count. For example, tsmiZecimale2 gives "N2", and 1234.5
        ' then shows with two decimals and group separators.
        newFormat = "N" & zecimale
        dgvtbc_Piese.DefaultCellStyle.Format = newFormat
        colValoare.DefaultCellStyle.Format = newFormat
        dgvtbc_Transport.DefaultCellStyle.Format = newFormat

        ' Quantity and unit price keep their own decimal settings whatever item was clicked.
        newFormat = "N" & SetariFormatare.NumarZecimaleCantitate
        dgvtbc_Cantitate.DefaultCellStyle.Format = newFormat

        newFormat = "N" & SetariFormatare.NumarZecimalePretUnitar
        dgvtbc_Pret.DefaultCellStyle.Format = newFormat


    End Sub

    Private Sub tsmiArataAscundeSumare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArataAscundeSumare.Click
        pnlSumare.Visible = Not pnlSumare.Visible
    End Sub

    Private Sub tsmiSalvareSetariColoane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvareSetariColoane.Click
        SalvareSetariColoane()
    End Sub
    ''' <summary>
    ''' Reacts only to Pret. Assigning DataPret and DenumirePartener here raises ColumnChanged for
    ''' those columns, which match no case, so there is no recursion.
    ''' </summary>
    Private Sub _dtEchipamenteAtasate_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtEchipamenteAtasate.ColumnChanged
        Dim rowEditat As dsEchipamente.EchipamenteAtasateRow
        Dim strSQL As String
        Select Case e.Column.ColumnName
            Case _dtEchipamenteAtasate.PretColumn.ColumnName
                rowEditat = DirectCast(e.Row, dsEchipamente.EchipamenteAtasateRow)

                ' When the setting allows it, the price date is set to today, to the latest date
                ' among the open lists, or to a fixed date from the settings.
                If SetariFormatare.PretManual_ModificareDataPretEchipamente Then
                    Select Case SetariFormatare.PretManual_tipSetDataPretEchipamente
                        Case SetariFormatare.TipSetarePret.obPretCurent
                            rowEditat.DataPret = Today
                        Case SetariFormatare.TipSetarePret.obPretMaxDataDecont
                            ' _coduriListeDeschise is spliced into the IN list. With no matching
                            ' row MAX yields NULL, and the date then depends on
                            ' Optim.getDateValue.
                            strSQL = "SELECT     MAX(Structura.Data) AS Data" & vbNewLine & _
                                        "FROM         Structura" & vbNewLine & _
                                        "WHERE     (codStructura IN (" & _coduriListeDeschise & "))"
                            rowEditat.DataPret = Optim.getDateValue(utilDB.executeScalar(strSQL))
                        Case SetariFormatare.TipSetarePret.Manual
                            rowEditat.DataPret = SetariFormatare.PretManual_DataPretEchipamente
                    End Select

                End If
                ' The supplier is replaced only when its own setting is on, independently of the
                ' date setting.
                If SetariFormatare.PretManual_ModificareFurnizorEchipamente Then
                    rowEditat.DenumirePartener = SetariFormatare.PretManual_FurnizorEchipamente
                End If
        End Select
    End Sub

#End Region

End Class
