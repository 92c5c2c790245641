' Handles menu and toolbar actions on the dgvCorpDeviz grid: bulk edits of index columns and the
' Explicitat flag on selected cells, reindexing positions, totalling weights to the clipboard, and
' opening editors according to a row's Sursa code. Every bulk edit follows the same order:
' SetCurrentRowLiniiSelectateGridPunctUndo, raise
' _ColumnChanging_dtCorpDeviz_modificareExternaGrid, write the cells, lower the flag in Finally,
' then addUndoPoint. Two helpers narrow the grid's selected visible cells to one column, either by
' column name or by data property name. Option Compare Text makes the string comparisons here,
' Sursa cases and column names included, case-insensitive.
Option Compare Text

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Variabile module"

#End Region

#Region "Meniu contextual grid"
    ''' <summary>
    ''' The dialog's Suma is written only into selected cells of dgvCD_col_IndexDB4; if the dialog
    ''' is cancelled no cell changes, but addUndoPoint still runs after Finally.
    ''' </summary>
    Private Sub tsmiSetareIndexTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetareIndexTransport.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        ' The flag stays raised for the whole dialog-and-write span and is cleared in Finally, so
        ' an exception in between cannot leave it set.
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            Using frm As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Index", "Introduceti valoarea noua pentru index", "%")
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB4.Name)
                    dgvCell.Value = frm.Suma
                Next
            End If
            End Using
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        addUndoPoint("Eliminare multipla spor pret: transport")
    End Sub

    ''' <summary>
    ''' Same flow as the transport handler, but the value goes into dgvCD_col_IndexDB7.
    ''' </summary>
    Private Sub tsmiSetareIndexSantier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetareIndexSantier.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            Using frm As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Index", "Introduceti valoarea noua pentru index", "%")
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB7.Name)
                    dgvCell.Value = frm.Suma
                Next
            End If
            End Using
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        addUndoPoint("Eliminare multipla spor pret: santier")
    End Sub

    ''' <summary>
    ''' Zeroes the selected cells of five index columns (IndexDB1, 2, 3, 4 and 7); each loop rescans
    ''' SelectedCells and touches only its own column, so unselected index cells on the same row
    ''' keep their values.
    ''' </summary>
    Private Sub tsmiResetareIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiResetareIndex.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB1.Name)
                dgvCell.Value = 0
            Next
            For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB2.Name)
                dgvCell.Value = 0
            Next
            For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB3.Name)
                dgvCell.Value = 0
            Next
            For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB4.Name)
                dgvCell.Value = 0
            Next
            For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_IndexDB7.Name)
                dgvCell.Value = 0
            Next
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        addUndoPoint("Eliminare multipla spor pret: toate")
    End Sub

    ''' <summary>
    ''' Only selected cells lying in the Explicitat column are set to True; other selected cells on
    ''' those rows are ignored.
    ''' </summary>
    Private Sub ctmExpliciteaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmExpliciteaza.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            For Each dgvCell As DataGridViewCell In getCeluleSelectateByColumnName(dgvCD_col_Explicitat.Name)
                dgvCell.Value = True
            Next
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        addUndoPoint("Explicitare multipla de articole")
    End Sub

    ''' <summary>
    ''' Keeps visible selected cells whose grid column Name matches numeColoana, in SelectedCells
    ''' order; with no matching selection the list is empty and callers' loops do nothing.
    ''' </summary>
    Private Function getCeluleSelectateByColumnName(ByVal numeColoana As String) As List(Of DataGridViewCell)
        Dim lst As New List(Of DataGridViewCell)
        Dim dgvCurrentCell As DataGridViewCell
        For Each dgvCurrentCell In dgvCorpDeviz.SelectedCells
            If dgvCurrentCell.Visible Then
                Dim colName As String = dgvCorpDeviz.Columns.Item(dgvCurrentCell.ColumnIndex).Name
                If colName = numeColoana Then
                    lst.Add(dgvCurrentCell)
                End If
            End If
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Matches on DataPropertyName instead of the grid column name and returns the bound
    ''' corpDevizRow, added once per matching cell; DirectCast throws if a cell's row is not bound
    ''' to a DataRowView.
    ''' </summary>
    Private Function getCeluleSelectateDataSourceName(ByVal numeColoanaSursaDate As String) As List(Of GarneTo.Utilitare.dsDeviz.corpDevizRow)
        Dim lst As New List(Of GarneTo.Utilitare.dsDeviz.corpDevizRow)
        Dim dgvCurrentCell As DataGridViewCell
        For Each dgvCurrentCell In dgvCorpDeviz.SelectedCells
            If dgvCurrentCell.Visible Then
                Dim colDataProperty As String = dgvCorpDeviz.Columns.Item(dgvCurrentCell.ColumnIndex).DataPropertyName
                If colDataProperty = numeColoanaSursaDate Then
                    lst.Add(DirectCast(dgvCurrentCell.OwningRow.DataBoundItem, DataRowView).Row)
                End If
            End If
        Next
        Return lst
    End Function

#End Region

    ''' <summary>
    ''' Copies the user's selection state into each row's LinieSelectata, but only for Selected
    ''' state changes and only while _SelectareLiniiDinCod is False; any exception reading the bound
    ''' row is swallowed and LinieSelectata is left as it was.
    ''' </summary>
    Private Sub dgvCorpDeviz_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs) Handles dgvCorpDeviz.RowStateChanged
        If Not _SelectareLiniiDinCod Then
            Select Case e.StateChanged
                Case DataGridViewElementStates.Selected
                    Try
                        Dim drv As DataRowView = e.Row.DataBoundItem
                        Dim drw As GarneTo.Utilitare.dsDeviz.corpDevizRow = drv.Row
                        drw.LinieSelectata = e.Row.Selected
                    Catch ex As Exception

                    End Try
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sums greutate × cantitate / 1000 over every item of every selected group; for example
    ''' greutate 250 and cantitate 8 add 2 to the total, which the message reports in tonnes.
    ''' </summary>
    Private Sub tsmiPreiaGreutate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreiaGreutate.Click
        Dim totalGreut As Decimal = 0
        Dim lstRows As List(Of Garneto.ClipboardValues.ArticolDevizClipboardItem)
        Dim item As Garneto.ClipboardValues.ArticolDevizClipboardItem
        For Each lstRows In getGrupuriArticoleSelectate(False)
            For Each item In lstRows
                totalGreut += item.greutate * item.cantitate / 1000
            Next
        Next
        ' The clipboard is cleared and then replaced with the total as text, so whatever was
        ' copied before is lost.
        Windows.Forms.Clipboard.Clear()
        Windows.Forms.Clipboard.SetText(totalGreut.ToString)
        ' The message box carries a "don't warn again" checkbox whose state and result are kept in
        ' SetAplVolatile.EdDevPreiaGreutate.
        GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.EdDevPreiaGreutate.bifat,
                                                          SetAplVolatile.EdDevPreiaGreutate.rezultat,
                                                          "NU ma mai avertiza in aceasta privinta", "Greutate totala resurse selectate: " & totalGreut.ToString & " tone")
    End Sub

    Private Sub tsmiEditareReteta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditareReteta.Click,
    EditareRetetaToolStripMenuItem.Click, tsbtnEditareReteta.Click
        ' Rows with Sursa A, NC, D, G, R or L are passed to EditareReteta; SCC rows and any other
        ' code are skipped.
        For Each drwrow As GarneTo.Utilitare.dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
            Select Case drwrow.Sursa
                Case "A", "NC", "D", "G", "R", "L", ""
                    EditareReteta(drwrow)
                    Continue For
                Case "SCC"
            End Select
        Next
    End Sub

    ''' <summary>
    ''' RowIndex -1 is a header double-click and is ignored; the row used afterwards is CurrentRow,
    ''' not e.RowIndex.
    ''' </summary>
    Private Sub dgvCorpDeviz_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvCorpDeviz.CellMouseDoubleClick
        If e.RowIndex = -1 Then Return
        Dim drv As DataGridViewRow = dgvCorpDeviz.CurrentRow
        Dim drwCD As GarneTo.Utilitare.dsDeviz.corpDevizRow
        drwCD = DirectCast(drv.DataBoundItem, DataRowView).Row
        ' A, D and NC rows open an editor except when tipEditor is deviz, where nothing happens; G
        ' and SCC rows reuse the incadrare and quantity-calculation menu handlers with a
        ' placeholder sender.
        Select Case drwCD.Sursa
            Case "A", "D", "NC"
                Select Case tipEditor
                    Case GarneTo.Utilitare.enum_TipEditor.deviz

                    Case Else
                        EditareReteta(drwCD)
                End Select
            Case "G"
                tsmiIncadrare_Click(New Object, New System.EventArgs)
            Case "SCC"
                tsmiCalculCantitate_Click(New Object, New System.EventArgs)
        End Select
    End Sub

    ''' <summary>
    ''' Only A/G rows (article editor) and NC rows (composed-norm editor) open a window, shown
    ''' modeless and titled with Simbol plus Denumire or DenumireAlternativa; R, L, D and SCC reach
    ''' this method but no branch for them does anything.
    ''' </summary>
    Private Sub EditareReteta(ByRef drwCD As GarneTo.Utilitare.dsDeviz.corpDevizRow)
        Select Case drwCD.Sursa
            Case "A", "G"
                Dim frmRetNou As frmRetetaArticol
                frmRetNou = frmRetetaArticol.getInstanceRetetaDeviz(drwCD, Me)
                frmRetNou.Text = "Editor articol: " & drwCD.Simbol & " - " & drwCD.Denumire
                frmRetNou.Show()
                frmRetNou.BringToFront()
            Case "NC"
                Dim frmEditNC As frmEditareNormaCompusa
                frmEditNC = frmEditareNormaCompusa.getInstance(drwCD, Me)
                frmEditNC.Text = "Editor norma compusa: " & drwCD.Simbol & " - " & drwCD.DenumireAlternativa
                frmEditNC.Show()
                frmEditNC.Activate()
                frmEditNC.BringToFront()
            Case "R", "L", ""
                Select Case drwCD.Tip
                    Case 1, 2, 3, 4, 5
                End Select
            Case "D"
            Case "SCC"
        End Select
    End Sub

    ''' <summary>
    ''' Recomputes positions in _dtCorpDeviz following dvwCorpDeviz's current sort, wrapped in the
    ''' same flag and undo-point order as the bulk cell edits; three controls share this handler.
    ''' </summary>
    Private Sub ctmReindexarePozitii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmReindexarePozitii.Click,
    tsmiReindexarePozitii.Click, tsbtnReindexare.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            GarneTo.Utilitare.utilEdDev.SetarePozitieInSF_CorpDeviz(_dtCorpDeviz, dvwCorpDeviz.Sort, "")
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        addUndoPoint("Recalculare pozitie in deviz")
    End Sub

End Class
