' Keeps the grid's bound _dtGridDeviz table normalised as cells change, sets the display styles of
' the grid's numeric columns, toggles XpnDB when that cell is clicked, and offers menu commands
' that bulk-fill RzDB or RtDB on the selected corpDeviz rows, or Realizat or Renuntat on the
' selected equipment rows. The active tab decides which table a command writes. Every bulk command
' raises _setareExternaCalculatSP while it writes, calls SeteazaCalculatSP(False) only if at least
' one row was written, then lowers the flag. Option Compare Text makes the string tests in the
' Select Case blocks case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

#Region "Solutia pentru Datagrid"

    ''' <summary>
    ''' Runs after a value is stored in the row, so e.Row.Item already holds the new value. Writing
    ''' a cell here fires this handler again, nested inside the current call; each nested pass ends
    ''' once the value is 0 or DBNull.
    ''' </summary>
    Private Sub dtGrid_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtGridDeviz.ColumnChanged
        Select Case e.Column.ColumnName
            ' A nonzero RtAnt/Rt/RzAnt/Rz value is refused when the row has no TotalOfertat: it is
            ' overwritten with 0, and that write re-enters the handler. For example, typing 5 into
            ' RzDB on such a row leaves 0, which the second Select Case in the nested call then
            ' turns into DBNull.
            Case _dtGridDeviz.RtAntDBColumn.ColumnName, _dtGridDeviz.RtDBColumn.ColumnName, _dtGridDeviz.RzAntDBColumn.ColumnName, _dtGridDeviz.RzDBColumn.ColumnName
                If e.Column.ColumnName <> _dtGridDeviz.AdDBColumn.ColumnName Then
                    ' And, not AndAlso, so getDecimalValue is called on the proposed value even
                    ' when it is DBNull.
                    If IsDBNull(e.Row("TotalOfertat")) And Not IsDBNull(e.ProposedValue) And Optim.getDecimalValue(e.ProposedValue) <> 0 Then
                        e.Row.Item(e.Column.ColumnName) = 0
                    End If
                End If

            Case Else
                ' Any Ad_ column change copies Adaugat into TotalAdaugat, and a null Adaugat gives
                ' a null TotalAdaugat, so the two stay equal.
                If e.Column.ColumnName.StartsWith("Ad_") Then
                    If CType(e.Row, dsDeviz.corpDevizRow).IsAdaugatNull Then
                        CType(e.Row, dsDeviz.corpDevizRow).SetTotalAdaugatNull()
                    Else
                        CType(e.Row, dsDeviz.corpDevizRow).TotalAdaugat = CType(e.Row, dsDeviz.corpDevizRow).Adaugat
                    End If
                End If
        End Select

        'datorita recursivitatii
        _modificareDinColumnChanged = True
        ' Drops the last two characters of the column name to get its prefix. For example,
        ' "RzAntDB" has 7 characters and Substring(0, 5) gives "RzAnt", and "CntDB" gives "Cnt".
        Select Case e.Column.ColumnName.Substring(0, e.Column.ColumnName.Length - 2).ToLower
            Case "Cnt".ToLower, "Ofe".ToLower, "RtAnt".ToLower _
                , "Rt".ToLower _
                               , "RzAnt".ToLower, "Rz".ToLower, "Ad".ToLower

                ' For these columns a stored value of 0 is replaced by DBNull, so zero quantities
                ' are kept as empty cells. The DBNull write re-enters the handler with a DBNull
                ' ProposedValue, which skips this branch and ends the recursion.
                If Not IsDBNull(e.ProposedValue) Then
                    If Optim.getDecimalValue(e.Row.Item(e.Column.ColumnName)) = 0 Then
                        e.Row.Item(e.Column.ColumnName) = DBNull.Value
                    End If
                End If
        End Select
        ' A nested call also resets the flag on exit, so it is only True while this second Select
        ' Case runs its own writes.
        _modificareDinColumnChanged = False
    End Sub

#End Region

    ''' <summary>
    ''' Builds the cell styles and assigns them to the corpDeviz columns. All of these columns use
    ''' the quantity decimal count from SetariFormatare, including Ofertat, Rest and Adaugat.
    ''' </summary>
    Private Sub formatComponenteNumberFormat()
        Dim dcsCantitate As String
        Dim dcsPret As String
        Dim dcsSuma As String

        dcsCantitate = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        dcsPret = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        dcsSuma = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal)

        ' Marks the columns the user types into: editable background, red text and right-aligned
        ' quantity format.
        Dim dcsEdit As New DataGridViewCellStyle
        dcsEdit.Alignment = DataGridViewContentAlignment.MiddleRight
        dcsEdit.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dcsEdit.ForeColor = Color.Red
        dcsEdit.SelectionBackColor = Color.Wheat
        dcsEdit.SelectionForeColor = Color.Maroon
        dcsEdit.Format = dcsCantitate

        Dim dcs As New DataGridViewCellStyle
        dcs.Alignment = DataGridViewContentAlignment.MiddleLeft
        dcs.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dcs.ForeColor = Color.Red
        dcs.SelectionBackColor = Color.Wheat
        dcs.SelectionForeColor = Color.Maroon

        Dim dcsCant As New DataGridViewCellStyle()
        dcsCant.Alignment = DataGridViewContentAlignment.MiddleRight
        dcsCant.Format = dcsCantitate

        Dim dcsPretUnitar As New DataGridViewCellStyle()
        dcsPretUnitar.Alignment = DataGridViewContentAlignment.MiddleRight
        dcsPretUnitar.Format = dcsPret

        Dim dcsSumaStyle As New DataGridViewCellStyle()
        dcsSumaStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dcsSumaStyle.Format = dcsSuma

        'dgvCorpDeviz
        dgvCD_col_RtAntDB.DefaultCellStyle = dcsCant
        ' RtDB and RzDB are the editable columns and get the highlighted style; the *AntDB columns
        ' and the totals are only right-aligned.
        dgvCD_col_RtDB.DefaultCellStyle = dcsEdit
        dgvCD_col_RzAntDB.DefaultCellStyle = dcsCant
        dgvCD_col_RzDB.DefaultCellStyle = dcsEdit
        dgvCD_col_Ofertat.DefaultCellStyle = dcsCant
        dgvCD_col_Rest.DefaultCellStyle = dcsCant
        dgvCD_col_Adaugat.DefaultCellStyle = dcsCant
    End Sub

    ''' <summary>
    ''' Toggles XpnDB on the bound row when its cell is clicked. Header clicks (RowIndex -1) are
    ''' ignored.
    ''' </summary>
    Private Sub dgvCorpDeviz_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCorpDeviz.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        ' Reads the row from CurrentRow through its DataRowView, not from e.RowIndex.
        Dim cntDevice As GarneTo.Utilitare.dsDeviz.corpDevizRow = CType(CType(CType(dgvCorpDeviz, DataGridView).CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.corpDevizRow)
        Dim enumTip As enum_TipResursaSelectat = cntDevice.Tip
        Dim nume As String = CType(dgvCorpDeviz, DataGridView).Columns(e.ColumnIndex).Name

        Select Case nume
            Case dgvCD_col_XPNDB.Name
                Select Case cntDevice.Tip
                    ' Title rows of levels 1 to 10 fall into this empty case, so XpnDB is toggled
                    ' only on other row types.
                    Case enum_TipResursaSelectat.titluNivel1, enum_TipResursaSelectat.titluNivel2, enum_TipResursaSelectat.titluNivel3, enum_TipResursaSelectat.titluNivel4, enum_TipResursaSelectat.titluNivel5, enum_TipResursaSelectat.titluNivel6, enum_TipResursaSelectat.titluNivel7, enum_TipResursaSelectat.titluNivel8, enum_TipResursaSelectat.titluNivel9, enum_TipResursaSelectat.titluNivel10
                    Case Else
                        cntDevice.XpnDB = Not cntDevice.XpnDB
                End Select
        End Select
    End Sub
#Region "Realizat si Renuntat"
    ''' <summary>
    ''' Sets RzDB, or Realizat on the equipment tab, to 0 on every selected row. In the deviz table
    ''' the 0 is then stored as DBNull by dtGrid_ColumnChanged.
    ''' </summary>
    Private Sub tsmiRealizatDeloc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRealizatDeloc.Click
        Dim devizeSetate As Boolean = False
        ' The flag stays raised for the whole loop so that the per-row writes are handled as one
        ' external change. The recalculation runs once afterwards through SeteazaCalculatSP.
        _setareExternaCalculatSP = True
        Select Case tcDevize.SelectedTab.Name
            Case tpDevize.Name
                ' The rows come from getSelectedRows_ColoanaDeviz for the given column. If it
                ' yields none, devizeSetate stays False and SeteazaCalculatSP is skipped.
                For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RzDB)
                    devizeSetate = True
                    rowDeviz.RzDB = 0
                Next
            Case tpEchipamente.Name
                For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Realizat)
                    devizeSetate = True
                    rowDeviz.Realizat = 0
                Next
        End Select
        ' Recalculation state is reset only when something was written, so an empty selection
        ' leaves it as it was.
        If devizeSetate Then
            SeteazaCalculatSP(False)
        End If
        _setareExternaCalculatSP = False
    End Sub

    ''' <summary>
    ''' Copies each selected row's Ofertat into RzDB, or into Realizat on the equipment tab.
    ''' </summary>
    Private Sub tsmiRealizatComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRealizatComplet.Click
        Dim devizeSetate As Boolean = False
        _setareExternaCalculatSP = True
        Select Case tcDevize.SelectedTab.Name
            Case tpDevize.Name
                For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RzDB)
                    devizeSetate = True
                    ' Uses the typed Ofertat property, unlike the percentage commands, which read
                    ' TotalOfertat for deviz rows.
                    rowDeviz.RzDB = rowDeviz.Ofertat
                Next
            Case tpEchipamente.Name
                For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Realizat)
                    devizeSetate = True
                    rowDeviz.Realizat = rowDeviz.Ofertat
                Next
        End Select
        If devizeSetate Then
            SeteazaCalculatSP(False)
        End If
        _setareExternaCalculatSP = False
    End Sub

    ''' <summary>
    ''' Adds Rest to the current value, reading both through getDecimalValue. For example, RzDB 3
    ''' and Rest 2 give RzDB 5.
    ''' </summary>
    Private Sub tsmiRealizatRest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRealizatRest.Click
        Dim devizeSetate As Boolean = False
        _setareExternaCalculatSP = True
        Select Case tcDevize.SelectedTab.Name
            Case tpDevize.Name
                For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RzDB)
                    devizeSetate = True
                    ' Reads by column name through getDecimalValue rather than the typed
                    ' properties, so a DBNull RzDB or Rest is passed to getDecimalValue instead of
                    ' the typed getter.
                    rowDeviz.RzDB = Optim.getDecimalValue(rowDeviz("RzDB")) + Optim.getDecimalValue(rowDeviz("Rest"))
                Next
            Case tpEchipamente.Name
                For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Realizat)
                    devizeSetate = True
                    rowDeviz.Realizat = Optim.getDecimalValue(rowDeviz("Realizat")) + Optim.getDecimalValue(rowDeviz("Rest"))
                Next
        End Select
        If devizeSetate Then
            SeteazaCalculatSP(False)
        End If
        _setareExternaCalculatSP = False
    End Sub

    ''' <summary>
    ''' Asks for a percentage and sets RzDB, or Realizat, to that share of the offered amount. For
    ''' example, TotalOfertat 250 at 40% gives 100. Cancelling the dialog writes nothing and never
    ''' raises the flag.
    ''' </summary>
    Private Sub tsmiRealizatProcentual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRealizatProcentual.Click
        ' The dialog here is given the bounds 0 and 100000, unlike the Renuntat percentage dialog.
        Dim msgPorcent As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.procent, "Procent", "Introduceti procentul", "%", 0, 100000)
        If msgPorcent.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim suma As Decimal = msgPorcent.Suma
            Dim devizeSetate As Boolean = False
            _setareExternaCalculatSP = True
            Select Case tcDevize.SelectedTab.Name
                Case tpDevize.Name
                    For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RzDB)
                        devizeSetate = True
                        ' Deviz rows take the percentage of TotalOfertat, while equipment rows
                        ' take it of Ofertat.
                        Dim Ofertat As Decimal = Optim.getDecimalValue(rowDeviz("TotalOfertat"))
                        rowDeviz.RzDB = Ofertat * suma / 100
                    Next
                Case tpEchipamente.Name
                    For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Realizat)
                        devizeSetate = True
                        Dim Ofertat As Decimal = Optim.getDecimalValue(rowDeviz("Ofertat"))
                        rowDeviz.Realizat = Ofertat * suma / 100
                    Next
            End Select
            If devizeSetate Then
                SeteazaCalculatSP(False)
            End If
            _setareExternaCalculatSP = False
        End If
    End Sub

    ''' <summary>
    ''' Asks for one quantity and writes that same value into RzDB, or Realizat, on every selected
    ''' row.
    ''' </summary>
    Private Sub tsmiRealizatPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRealizatPartial.Click
        Dim msgCantitate As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti Cantitatea", "")
        If msgCantitate.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim suma As Decimal = msgCantitate.Suma
            Dim devizeSetate As Boolean = False
            _setareExternaCalculatSP = True
            Select Case tcDevize.SelectedTab.Name
                Case tpDevize.Name
                    For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RzDB)
                        devizeSetate = True
                        ' Entering 0 clears the cell through dtGrid_ColumnChanged. A nonzero value
                        ' on a row without TotalOfertat is also reset by that handler.
                        rowDeviz.RzDB = suma
                    Next
                Case tpEchipamente.Name
                    For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Realizat)
                        devizeSetate = True
                        rowDeviz.Realizat = suma
                    Next
            End Select
            If devizeSetate Then
                SeteazaCalculatSP(False)
            End If
            _setareExternaCalculatSP = False
        End If
    End Sub

    ''' <summary>
    ''' Same as tsmiRealizatDeloc_Click, but for RtDB, or Renuntat on the equipment tab.
    ''' </summary>
    Private Sub tsmiRenuntDeloc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntDeloc.Click
        Dim devizeSetate As Boolean = False
        _setareExternaCalculatSP = True
        Select Case tcDevize.SelectedTab.Name
            Case tpDevize.Name
                For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RtDB)
                    devizeSetate = True
                    rowDeviz.RtDB = 0
                Next
            Case tpEchipamente.Name
                For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Renuntat)
                    devizeSetate = True
                    rowDeviz.Renuntat = 0
                Next
        End Select
        If devizeSetate Then
            SeteazaCalculatSP(False)
        End If
        _setareExternaCalculatSP = False
    End Sub

    ''' <summary>
    ''' Copies Ofertat into RtDB, or into Renuntat on the equipment tab.
    ''' </summary>
    Private Sub tsmiRenuntComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntComplet.Click
        Dim devizeSetate As Boolean = False
        _setareExternaCalculatSP = True
        Select Case tcDevize.SelectedTab.Name
            Case tpDevize.Name
                For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RtDB)
                    devizeSetate = True
                    rowDeviz.RtDB = rowDeviz.Ofertat
                Next
            Case tpEchipamente.Name
                For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Renuntat)
                    devizeSetate = True
                    rowDeviz.Renuntat = rowDeviz.Ofertat
                Next
        End Select
        If devizeSetate Then
            SeteazaCalculatSP(False)
        End If
        _setareExternaCalculatSP = False
    End Sub

    ''' <summary>
    ''' Adds Rest to RtDB, or to Renuntat on the equipment tab. For example, RtDB 1 and Rest 4 give
    ''' 5.
    ''' </summary>
    Private Sub tsmiRenuntRest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntRest.Click
        Dim devizeSetate As Boolean = False
        _setareExternaCalculatSP = True
        Select Case tcDevize.SelectedTab.Name
            Case tpDevize.Name
                For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RtDB)
                    devizeSetate = True
                    rowDeviz.RtDB = Optim.getDecimalValue(rowDeviz("RtDB")) + Optim.getDecimalValue(rowDeviz("Rest"))
                Next
            Case tpEchipamente.Name
                For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Renuntat)
                    devizeSetate = True
                    rowDeviz.Renuntat = Optim.getDecimalValue(rowDeviz("Renuntat")) + Optim.getDecimalValue(rowDeviz("Rest"))
                Next
        End Select
        If devizeSetate Then
            SeteazaCalculatSP(False)
        End If
        _setareExternaCalculatSP = False
    End Sub

    ''' <summary>
    ''' Sets RtDB, or Renuntat, to the entered percentage of TotalOfertat or Ofertat. For example,
    ''' Ofertat 80 at 25% gives 20.
    ''' </summary>
    Private Sub tsmiRenuntProcentual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntProcentual.Click
        ' The dialog is built without the bounds passed in tsmiRealizatProcentual_Click.
        Dim msgPorcent As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.procent, "Procent", "Introduceti procentul", "%")
        If msgPorcent.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim suma As Decimal = msgPorcent.Suma
            Dim devizeSetate As Boolean = False
            _setareExternaCalculatSP = True
            Select Case tcDevize.SelectedTab.Name
                Case tpDevize.Name
                    For Each rowDeviz As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RtDB)
                        devizeSetate = True
                        Dim Ofertat As Decimal = Optim.getDecimalValue(rowDeviz("TotalOfertat"))
                        rowDeviz.RtDB = Ofertat * suma / 100
                    Next
                Case tpEchipamente.Name
                    For Each rowDeviz As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Renuntat)
                        devizeSetate = True
                        Dim Ofertat As Decimal = Optim.getDecimalValue(rowDeviz("Ofertat"))
                        rowDeviz.Renuntat = Ofertat * suma / 100
                    Next
            End Select
            If devizeSetate Then
                SeteazaCalculatSP(False)
            End If
            _setareExternaCalculatSP = False
        End If
    End Sub
#End Region
End Class
