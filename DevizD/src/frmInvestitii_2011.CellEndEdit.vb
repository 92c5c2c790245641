' Finishes an edit in the investment structure grid in three steps. First, when the value entered
' equals the one captured before editing, it writes a different value and then the original back
' into the cell. Next, if the edited column is flagged as needing calculation, it resets the
' calculated state of the investment selected in the tree. Last, it applies rules for specific
' columns and rebuilds the properties grid. Option Compare Text makes the string tests here
' case-insensitive.
Option Compare Text

Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.Optim
Imports Utilitare = GarneTo.Utilitare
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDateGrid
Imports GarneTo.DataSourceComponents.DSDate

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "variabile, proprietati"

    'variabile/membrii

#End Region

#Region "5. DataGridView investitii- evenimente, functii, utilitare"

    Private Sub Handler_dgvInvestitiiStructura_CellEndEdit(ByVal e As DataGridViewCellEventArgs)

        ' The restore step runs only when a starting value was captured; Nothing skips it and goes
        ' straight to the recalculation check.
        If Not _ValoareInitialaEditare Is Nothing Then

            Dim ValoareNoua As Object = dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            ' The column type is looked up by column name in _dtGrupuriColoane and decides which
            ' conversion helper is used.
            Dim tipColoana As String = _dtGrupuriColoane.FindByDenumire(dgvInvestitiiStructura.Columns(e.ColumnIndex).Name).TipColoana

            If tipColoana = "Long" Then
                If getLongValue(_ValoareInitialaEditare) = getLongValue(ValoareNoua) Then
                    ' The cell passes through a different value before the original is written
                    ' back, so it is assigned twice. For example, 10 kept as 10 is first set to
                    ' 1595 and then to 10.
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getLongValue(ValoareNoua) + 1585
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getLongValue(ValoareNoua)
                End If
            ElseIf tipColoana = "Decimal" Then
                If getDecimalValue(_ValoareInitialaEditare) = getDecimalValue(ValoareNoua) Then
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getDecimalValue(ValoareNoua) + 1585
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getDecimalValue(ValoareNoua)
                End If
            ElseIf tipColoana = "Boolean" Then
                'nici nu se schimba valoarea. nu are sens sa pui valoarea initiala

            ElseIf tipColoana = "Date" Then
                If getDateValue(_ValoareInitialaEditare) = getDateValue(ValoareNoua) Then
                    ' Dates are shifted by ten years and then restored, for the same reason as the
                    ' numeric columns.
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getDateValue(ValoareNoua).AddYears(10)
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getDateValue(ValoareNoua)
                End If
            ElseIf tipColoana = "String" Then
                If getStringValue(_ValoareInitialaEditare) = getStringValue(ValoareNoua) Then
                    ' Strings get a ">>>>" prefix and then the original text is restored.
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ">>>>" & getStringValue(ValoareNoua)
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = getStringValue(ValoareNoua)
                End If
            Else
                ' An unknown type only shows a message; the cell is left as entered.
                MessageBox.Show("configurari investitii. tip necunoscut: " & _dtGrupuriColoane.FindByDenumire(dgvInvestitiiStructura.Columns(e.ColumnIndex).Name).TipColoana)
            End If
        End If

        Dim codInvestArb As Long
        If _dtGrupuriColoane.FindByDenumire(dgvInvestitiiStructura.Columns(e.ColumnIndex).Name).CalculNecesar = True Then
            ' The code comes from the node selected in the tree, not from the edited row.
            codInvestArb = getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod)
            SeteazaInvestitieCalculata(codInvestArb, False)
        End If

        Select Case e.ColumnIndex

            Case Me.dgcolMoneda.Index
                ' Any casing of "lei" or "euro" is accepted and stored lower-case. Any other text
                ' shows a message and resets the cell to "lei".
                If dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower = "lei" OrElse dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower = "euro" Then
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower
                Else
                    MessageBox.Show("Moneda poate fi 'lei' sau 'euro'")
                    dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "lei"
                End If

            Case Me.dgcolDenumire.Index
                Try
                    Dim row As DataGridViewRow = dgvInvestitiiStructura.Rows(e.RowIndex)
                    ' The grid row is followed through its bound DataRowView to the tree source
                    ' row, whose codNod locates the node to rename with the trimmed text. If any
                    ' step fails, the error is swallowed and the name is not copied.
                    Dim codNod As Long = CType(CType(row.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod
                    _dtTree.FindBycodNod(codNod).Denumire = dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim
                Catch
                End Try
            Case Me.dgcolCalculRotunjit.Index, Me.dgcolCalculRotunjitNC.Index, Me.dgcolCalculRotunjitExtrase.Index
                ' The warning appears only when the option is switched on, not when it is cleared.
                If Optim.getBoolValue(dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = True Then MessageBox.Show("Folosirea 'Calculului rotunjit' pe rapoarte este conditionata de cunoasterea conditiilor si implicatiilor acestei optiuni." & vbNewLine & "Acestea le puteti afla de la personalul GarneTo!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Select

        ' Runs after every edit, whatever column was changed.
        fillGridProprietati(enum_TipEditareGrid.Normal)

    End Sub

#End Region

End Class
