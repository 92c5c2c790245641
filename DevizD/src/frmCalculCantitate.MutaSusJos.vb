' Edits the rows of the dtSir table in dsSir, which is bound to the dgvSir grid. Rows can be moved
' up or down, deleted, cut, copied and pasted, and their type can be converted; the form also
' shows or hides side panels and hosts an embedded CAD import form. Copy and cut fill _copiate,
' and paste empties it; the Paste item is enabled only while _copiate holds rows. After each
' structural change the handlers call refacereIndecsi, calculSubTotaluri and usually calculTotal,
' in that order. Option Compare Text makes every string "=" in this file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp
Imports dalreNor

Partial Public Class frmCalculCantitate
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the selected cells whose column's DataPropertyName matches, ignoring surrounding
    ''' spaces and case; the list is empty when nothing matches.
    ''' </summary>
    Private Function getSelectedCellsByDataPropertyName(ByVal dgv As DataGridView, ByVal DataPropertyName As String) As List(Of DataGridViewCell)
        Dim lst As New List(Of DataGridViewCell)
        For Each cs As DataGridViewCell In dgv.SelectedCells
            If dgv.Columns(cs.ColumnIndex).DataPropertyName.Trim.ToLower = DataPropertyName.Trim.ToLower Then lst.Add(cs)
        Next
        Return lst
    End Function

    Private Sub rbtAfiseazaAscunde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtAfiseazaAscunde.CheckedChanged
        pnlPreluare.Visible = rbtAfiseazaAscunde.Checked
        ' IIf returns Object, hence CInt: the form grows by the panel's width when the panel is
        ' shown and shrinks when it is hidden, e.g. 800 becomes 1050 with a 250-wide panel.
        Me.Width += pnlPreluare.Width * CInt(IIf(pnlPreluare.Visible, 1, -1))
        ' Keeps the form no wider than the screen's working area.
        If Me.Width > My.Computer.Screen.WorkingArea.Width Then
            Me.Width = My.Computer.Screen.WorkingArea.Width
        End If
        ' Re-centres horizontally and keeps Y, e.g. a 1920 working area and a 1050 form give X =
        ' 435.
        Me.Location = New System.Drawing.Point(CInt((My.Computer.Screen.WorkingArea.Width - Me.Width) / 2), Me.Location.Y)
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        MutaJos()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        MutaSus()
    End Sub


    ''' <summary>
    ''' Moves the row of the first selected cell down one place by deleting its DataRow and
    ''' inserting a copy of its values at iR + 1. This relies on grid row indices matching positions
    ''' in dtSir.Rows.
    ''' </summary>
    Private Sub MutaJos()
        If dgvSir.SelectedCells.Count > 0 Then
            Dim iR As Integer = dgvSir.SelectedCells(0).RowIndex
            Dim iC As Integer = dgvSir.SelectedCells(0).ColumnIndex
            ' Uses a visible column instead, because the selection and CurrentCell set below must
            ' land on a displayed cell.
            If dgvSir.Columns(iC).Visible = False Then iC = dgvSir.FirstDisplayedCell.ColumnIndex
            ' The last row has nowhere to go, so nothing happens.
            If iR < dgvSir.Rows.Count - 1 Then
                Dim dgvR As DataGridViewRow = dgvSir.Rows(iR)
                ' Values are captured before RemoveAt, since the bound row leaves the table
                ' afterwards; the reinserted row is a new row in Added state.
                Dim raf() As Object = CType(dgvR.DataBoundItem, DataRowView).Row.ItemArray
                dsSir.Tables("dtSir").Rows.RemoveAt(iR)
                Dim dr As DataRow = dsSir.Tables("dtSir").NewRow
                dr.ItemArray = raf
                dsSir.Tables("dtSir").Rows.InsertAt(dr, iR + 1)
                dgvSir.Rows(iR + 1).Cells("Pozitie").Value = iR + 1
                dgvSir.ClearSelection()
                dgvSir.Rows(iR + 1).Cells(iC).Selected = True
                refacereIndecsi()
                calculSubTotaluri()
                SetareStilGrid()
                ' CurrentCell is set only after the recomputations and restyling, so focus ends on
                ' the moved row.
                dgvSir.CurrentCell = dgvSir.Rows(iR + 1).Cells(iC)
                dgvSir.Rows(iR + 1).Selected = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of MutaJos; row 0 cannot move up.
    ''' </summary>
    Private Sub MutaSus()
        If dgvSir.SelectedCells.Count > 0 Then
            Dim iR As Integer = dgvSir.SelectedCells(0).RowIndex
            Dim iC As Integer = dgvSir.SelectedCells(0).ColumnIndex
            If dgvSir.Columns(iC).Visible = False Then iC = dgvSir.FirstDisplayedCell.ColumnIndex
            If iR > 0 Then
                Dim dgvR As DataGridViewRow = dgvSir.Rows(iR)
                Dim raf() As Object = CType(dgvR.DataBoundItem, DataRowView).Row.ItemArray
                dsSir.Tables("dtSir").Rows.RemoveAt(iR)
                Dim dr As DataRow = dsSir.Tables("dtSir").NewRow
                dr.ItemArray = raf
                dsSir.Tables("dtSir").Rows.InsertAt(dr, iR - 1)
                dgvSir.Rows(iR - 1).Cells("Pozitie").Value = iR - 1
                dgvSir.ClearSelection()
                dgvSir.Rows(iR - 1).Cells(iC).Selected = True
                refacereIndecsi()
                calculSubTotaluri()
                SetareStilGrid()
                dgvSir.CurrentCell = dgvSir.Rows(iR - 1).Cells(iC)
                dgvSir.Rows(iR - 1).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears Selectat on every current row, then sets it on each row that owns at least one
    ''' selected cell.
    ''' </summary>
    Private Sub SetareColoanaSelectat()
        Dim dr As DataRow
        For Each dr In dsSir.Tables("dtSir").Select
            dr("Selectat") = False
        Next
        Dim dgvC As DataGridViewCell
        For Each dgvC In dgvSir.SelectedCells
            CType(dgvC.OwningRow.DataBoundItem, DataRowView).Row("Selectat") = True
        Next
    End Sub

    ''' <summary>
    ''' Rows whose Sir cell equals an empty string are removed at once without asking. Any other
    ''' selected row, including one whose Sir is DBNull, sets avertizati, and those rows go only
    ''' after a Yes in the prompt. Rows are collected by Pozitie, with duplicates skipped, so a row
    ''' with several selected cells is removed once.
    ''' </summary>
    Private Sub Stergere()
        Dim lst As New ArrayList
        Dim avertizati As Boolean = False
        Dim dgvC As DataGridViewCell
        For Each dgvC In dgvSir.SelectedCells
            If dgvSir.Rows(dgvC.RowIndex).Cells("Sir").Value.Equals(String.Empty) Then
                If Not lst.Contains(dgvSir.Rows(dgvC.RowIndex).Cells("Pozitie").Value) Then
                    lst.Add(dgvSir.Rows(dgvC.RowIndex).Cells("Pozitie").Value)
                End If
            Else
                avertizati = True
            End If
        Next
        Do While lst.Count > 0
            ' Takes the first row whose Pozitie matches, and assumes each collected value still
            ' matches a row.
            dsSir.Tables("dtSir").Rows.Remove(dsSir.Tables("dtSir").Select("Pozitie=" & CInt(lst(0)))(0))
            lst.RemoveAt(0)
        Loop
        If Not avertizati Then Exit Sub
        ' The checkbox state and stored result come from
        ' SetAplVolatile.CalculCantitateStergereLinie, so the prompt can be answered from the
        ' saved setting.
        Select Case MessageBoxCheckReference.Show(SetAplVolatile.CalculCantitateStergereLinie.bifat, SetAplVolatile.CalculCantitateStergereLinie.rezultat, "NU ma mai avertiza in aceasta privinta", "Stergeti linia sau liniile selectate ?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                lst.Clear()
                For Each dgvC In dgvSir.SelectedCells
                    If Not lst.Contains(dgvSir.Rows(dgvC.RowIndex).Cells("Pozitie").Value) Then
                        lst.Add(dgvSir.Rows(dgvC.RowIndex).Cells("Pozitie").Value)
                    End If
                Next
                ' Commits the table's pending changes before the confirmed removals.
                dsSir.Tables("dtSir").AcceptChanges()
                Do While lst.Count > 0
                    dsSir.Tables("dtSir").Rows.Remove(dsSir.Tables("dtSir").Select("Pozitie=" & CInt(lst(0)))(0))
                    lst.RemoveAt(0)
                Loop
        End Select
    End Sub

    Private Sub tsmiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click
        copyLinii(False)
    End Sub

    ''' <summary>
    ''' Stores the ItemArray of each row that has a selected cell in _copiate, once per row, in grid
    ''' order. Table rows are read by grid row index.
    ''' </summary>
    Private Sub copyLinii(ByRef stergereCopiate As Boolean)
        _copiate.Clear()
        Dim lst As New ArrayList
        Dim drw() As Object
        For Each dgvRow As DataGridViewRow In dgvSir.Rows
            For Each dgvc As DataGridViewCell In dgvRow.Cells
                drw = dsSir.Tables("dtSir").Rows(dgvc.RowIndex).ItemArray
                If dgvc.Selected AndAlso Not lst.Contains(dgvc.RowIndex) AndAlso ( _
                True Or CByte(dsSir.Tables("dtSir").Rows(dgvc.RowIndex)("Tip")) <> 2) Then
                    _copiate.Add(drw)
                    lst.Add(dgvc.RowIndex)
                End If
            Next
        Next
        If stergereCopiate Then
            ' Removing from the highest index down keeps lower indices valid, e.g. rows 1 and 3
            ' are removed as 3, then 1.
            lst.Sort()
            lst.Reverse()
            For Each x As Integer In lst
                dsSir.Tables("dtSir").Rows.RemoveAt(x)
            Next
        End If
        tsmiPaste.Enabled = (_copiate.Count <> 0)
    End Sub

    ''' <summary>
    ''' A cut is a copy that also removes the rows, followed by the usual index, subtotal and total
    ''' recomputation.
    ''' </summary>
    Private Sub tsmiCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCut.Click
        copyLinii(True)
        refacereIndecsi()
        calculSubTotaluri()
        calculTotal()
    End Sub

    ''' <summary>
    ''' The insert position comes from the last grid hit test. On a cell or row header, rows go at
    ''' the first selected cell's row. Elsewhere, RowCount + 1 exceeds the row count, so InsertAt
    ''' appends. When no hit test is stored, dri stays 0 and rows go to the top.
    ''' </summary>
    Private Sub tsmiPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPaste.Click
        Dim dri As Integer
        If Not (_pozitieLovitaInGrid Is Nothing) Then
            Select Case _pozitieLovitaInGrid.Type
                Case DataGridViewHitTestType.Cell, DataGridViewHitTestType.RowHeader
                    dri = dgvSir.SelectedCells(0).RowIndex
                Case Else
                    dri = dgvSir.RowCount + 1
            End Select
        End If
        Dim drw() As Object
        For Each drw In _copiate
            Dim dr As DataRow = dsSir.Tables("dtSir").NewRow
            ' Only the first six columns of each copied row are carried over.
            dr(0) = drw(0)
            dr(1) = drw(1)
            dr(2) = drw(2)
            dr(3) = drw(3)
            dr(4) = drw(4)
            dr(5) = drw(5)
            dsSir.Tables("dtSir").Rows.InsertAt(dr, dri)
            ' Consecutive positions keep the copied order, e.g. two rows pasted at 4 land at 4 and
            ' 5.
            dri += 1
        Next
        ' Emptying _copiate makes each copy good for one paste, and the Paste item is disabled
        ' below.
        _copiate.Clear()
        refacereIndecsi()
        calculSubTotaluri()
        calculTotal()
        SetareStilGrid()
        dgvSir.Refresh()
        tsmiPaste.Enabled = (_copiate.Count <> 0)
    End Sub

    Private Sub tsmiSterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSterge.Click
        ' Subtotals are corrected right after the deletion and before indices, subtotals and
        ' totals are rebuilt.
        Stergere()
        corectieSubTotaluri()
        refacereIndecsi()
        calculSubTotaluri()
        calculTotal()
    End Sub



    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub frmCalculCantitate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Re-syncs the Paste item each time the form is activated.
        tsmiPaste.Enabled = (_copiate.Count <> 0)
    End Sub






#Region " *** Bara optiuni [Calculator] *** "


    Private Sub pnlPreluare_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPreluare.VisibleChanged
        If pnlPreluare.Visible Then
            ' The tree is reloaded every time the panel becomes visible.
            IncarcaTree()
        End If
    End Sub

    Private Sub chkAscundeResurseFaraSirCalcul_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Shared by two checkboxes; a hidden panel is not reloaded, and showing it later reloads it
    ''' anyway.
    ''' </summary>
    Private Sub chkStructuraCompleta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStructuraCompleta.CheckedChanged, chkToateInvestitiile.CheckedChanged
        If pnlPreluare.Visible Then
            IncarcaTree()
        End If
    End Sub


#End Region


    Private Sub btnOptiuniRotunjire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptiuniRotunjire.Click
        Dim fr As New frmOptiuniRorunjire
        fr.ShowDialog()
        fr.Dispose()
        ' Totals are recomputed so any rounding option changed in the dialog takes effect.
        calculTotal()
    End Sub

    Private Sub chkCuSirCalcul_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCuSirCalcul.CheckedChanged
        ' Together with the next handler, this keeps at least one of the two boxes checked:
        ' unchecking the only checked box checks the other.
        If chkCuSirCalcul.Checked = False Then
            chkFaraSirCalcul.Checked = True
        End If
    End Sub

    Private Sub chkFaraSirCalcul_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFaraSirCalcul.CheckedChanged
        If chkFaraSirCalcul.Checked = False Then
            chkCuSirCalcul.Checked = True
        End If
    End Sub

    Private Sub tbROT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbROT.TextChanged

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            ' The keypad decimal key types the current culture's decimal separator, e.g. a comma.
            ' That character maps to a different key, so the handler does not fire again;
            ' returning True swallows the original key.
            Case Keys.Decimal
                SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

#Region " ******************* CAD ******************* "


    ''' <summary>
    ''' frmCadImport is created once over dsSir and embedded as a borderless child filling pnlACAD.
    ''' The panel takes the CAD form's width before docking. The current grid row, when there is
    ''' one, is handed to it on every call.
    ''' </summary>
    Private Sub afisareCAD()
        pnlACAD.Visible = True
        If IsNothing(frmCAD) Then
            frmCAD = New frmCadImport(dsSir)

            pnlACAD.Width = frmCAD.Width
            frmCAD.TopLevel = False
            frmCAD.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            frmCAD.Dock = DockStyle.Fill
        End If
        If Not IsNothing(dgvSir.CurrentRow) Then
            frmCAD.linieValoareCalculCantitate = CType(dgvSir.CurrentRow.DataBoundItem, DataRowView).Row
        End If
        ' The panel was just made visible, so this always adds its width. Returning to the
        ' calculation tab restores dimensiuneInitiala.
        Me.Width += pnlACAD.Width * CInt(IIf(pnlACAD.Visible, 1, -1))
        If Me.Width > My.Computer.Screen.WorkingArea.Width Then
            Me.Width = My.Computer.Screen.WorkingArea.Width
        End If
        Me.Location = New System.Drawing.Point(CInt((My.Computer.Screen.WorkingArea.Width - Me.Width) / 2), Me.Location.Y)
        pnlACAD.Controls.Add(frmCAD)
        frmCAD.Show()
        frmCAD.BringToFront()
    End Sub

    ''' <summary>
    ''' Searches from the bottom for the grid row bound to the added DataRow and selects the first
    ''' match.
    ''' </summary>
    Private Sub frmCAD_RandAdaugat(ByRef dr As System.Data.DataRow) Handles frmCAD.RandAdaugat
        For i As Integer = Me.dgvSir.Rows.Count - 1 To 0 Step -1
            Dim dgvr As DataGridViewRow = dgvSir.Rows(i)
            If CType(dgvr.DataBoundItem, DataRowView).Row Is dr Then
                utilControale.selectLinieInGrid(dgvSir, i)
                Exit For
            End If
        Next
    End Sub

#End Region

    Private Sub tbPagini_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPagini.SelectedIndexChanged

        ' Tab names compare case-insensitively under Option Compare Text.
        If tbPagini.SelectedTab.Name = Me.tbCalcul.Name Then
            Me.Width = dimensiuneInitiala
            calculTotalDinACAD()
        ElseIf tbPagini.SelectedTab.Name = Me.tbAcad.Name Then
            afisareCAD()
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates each row's Sir expression with mcCalc and stores the result in Cnt, then
    ''' rebuilds indices, subtotals and totals.
    ''' </summary>
    Private Sub calculTotalDinACAD()
        Dim Sir As String = String.Empty
        For Each dr As System.Data.DataRow In dsSir.Tables("dtSir").Select
            Sir = dr("Sir").ToString
            Dim test As String = Sir.Replace(","c, "."c)
            ' The "+-/" inside the class is a range from '+' to '/', so '+', ',', '-', '.' and '/'
            ' survive along with digits, parentheses, '*' and the quote character.
            Dim sirTest As String = System.Text.RegularExpressions.Regex.Replace(test, "[^0-9+-/()'*']", "")
            Dim m As New mcCalc
            Dim v As Double = m.evaluate(sirTest)
            If m.IsValid Then
                ' Any Tip other than 0 stores the negated value, e.g. 12.5 with Tip 1 gives
                ' "-12.5"; ToString uses the current culture.
                If CType(dr("Tip"), Byte) <> 0 Then
                    dr("Cnt") = (v * -1).ToString
                Else
                    dr("Cnt") = v.ToString
                End If
            Else
                ' For an invalid expression, the second column and Cnt are zeroed only when the
                ' third column holds 0 or 1.
                If CByte(dr(2)) = 0 OrElse CByte(dr(2)) = 1 Then
                    dr(1) = "0"
                    dr("Cnt") = "0"
                End If
            End If
        Next
        refacereIndecsi()
        calculSubTotaluri()
        calculTotal()
        dgvSir.Update()

    End Sub

    ''' <summary>
    ''' Only fully selected rows whose Tip is SUM, DIF or MEMO are converted; all other types are
    ''' left unchanged. Each changed row is accepted at once.
    ''' </summary>
    Private Sub ConvertesteLa(ByVal tip As TipCalcul)
        Dim listaIdxRanduriConvertite As New List(Of Integer)
        Dim dr As DataRow
        For Each dgvr As DataGridViewRow In dgvSir.SelectedRows
            dr = CType(dgvr.DataBoundItem, DataRowView).Row
            Select Case CType(dr("Tip"), Integer)
                Case TipCalcul.DIF, TipCalcul.MEMO, TipCalcul.SUM
                    dr("Tip") = tip
                    Select Case tip
                        Case TipCalcul.SUM
                            dr("TipExplicat") = "+"
                        Case TipCalcul.DIF
                            dr("TipExplicat") = "-"
                        Case TipCalcul.MEMO
                            dr("TipExplicat") = " "
                    End Select
                    dr.AcceptChanges()
                    listaIdxRanduriConvertite.Add(dgvr.Index)
            End Select
        Next
        ' Runs a begin/end edit on the Sir cell of each converted row, so the grid's end-edit
        ' processing runs for it.
        For Each idx As Integer In listaIdxRanduriConvertite
            dgvSir.CurrentCell = dgvSir.Rows(idx).Cells("Sir")
            dgvSir.BeginEdit(False)
            dgvSir.EndEdit()
        Next
    End Sub

    Private Sub tsmiConvertesteLiniiIn_Plus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiConvertesteLiniiIn_Plus.Click
        ConvertesteLa(TipCalcul.SUM)
    End Sub

    Private Sub tsmiConvertesteLiniiIn_Minus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiConvertesteLiniiIn_Minus.Click
        ConvertesteLa(TipCalcul.DIF)
    End Sub
    Private Sub tsmiConvertesteLiniiIn_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiConvertesteLiniiIn_Text.Click
        ConvertesteLa(TipCalcul.MEMO)
    End Sub

    ''' <summary>
    ''' Numeric values stored in the Tip column; ConvertesteLa maps SUM to "+", DIF to "-" and MEMO
    ''' to a space.
    ''' </summary>
    Public Enum TipCalcul As Integer
        SUM = 0
        DIF = 1
        SUBT = 2
        MEMO = 3
        ParamNC = 4
        NORMAL = 5
        DATA = 6
    End Enum

End Class
