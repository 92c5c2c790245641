' Validates edits to the attached-equipment table and recovers from grid data errors in the
' added-quantity column. The ColumnChanging handler turns zero entries into DBNull and keeps the
' renounced amount within what is left of the offered quantity. For the realised amount it asks
' msgTipDepasire how to treat an overrun, then recomputes the equipment totals and enables the
' calculate button. Setting _externalCode lets code write the table without these rules, and
' _externalDataError keeps the DataError handler from re-entering while it ends the edit.
Option Compare Text
#Region "Imports"
Imports ErrorReporting.MyErrorHandler
Imports DevizD.Modifica
Imports System.Drawing
Imports System.Drawing.Printing
Imports SpreadsheetGear
Imports SpreadsheetGear.Drawing
Imports System.Drawing.Imaging
Imports GarneTo.Utilitare
Imports System.String
Imports Microsoft.SqlServer.Management.Smo
Imports System.Windows.Forms
#End Region

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

    Private Sub _EchipamenteAtasate_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs) _
        Handles _dtEchipamenteAtasate.ColumnChanging
        If _externalCode Then Exit Sub
        Select Case e.Column.ColumnName
            Case _dtEchipamenteAtasate.RenuntatColumn.ColumnName
                ' A zero proposal is stored as DBNull, so a cleared or zeroed cell stays empty.
                If getDecimalValue(e.ProposedValue) = 0 _
                    Then e.ProposedValue = DBNull.Value

                ' When nothing was offered, the renounced amount is always cleared.
                If getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)) = 0 Then
                    e.ProposedValue = DBNull.Value
                ElseIf (getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)) - getDecimalValue(e.Row(_dtEchipamenteAtasate.RealizatColumn.ColumnName)) -
                    getDecimalValue(e.Row(_dtEchipamenteAtasate.RenuntatAnteriorColumn.ColumnName)) - getDecimalValue(e.Row(_dtEchipamenteAtasate.RealizatAnteriorColumn.ColumnName)) -
                    getDecimalValue(e.ProposedValue)) < 0 Then
                    ' If the remainder would go negative, the old value is kept. For example,
                    ' offered 10, realised 4 and previous amounts 3 and 2 with a proposal of 2
                    ' gives -1, so the edit is rejected.
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                End If
            Case _dtEchipamenteAtasate.RealizatColumn.ColumnName
                If getDecimalValue(e.ProposedValue) = 0 _
                    Then e.ProposedValue = DBNull.Value

                ' A proposal already turned into DBNull above reaches the dialog as 0.
                Select Case msgTipDepasire.Show(msgTipDepasire.enum_tipApelant.EditorSituatiePlata, "",
                                                e.Row(_dtEchipamenteAtasate.DenumireColumn.ColumnName).ToString,
                                                getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)),
                                                getDecimalValue(e.Row(_dtEchipamenteAtasate.RestColumn.ColumnName)),
                                                getDecimalValue(e.Row(_dtEchipamenteAtasate.RealizatColumn.ColumnName)),
                                                getDecimalValue(e.ProposedValue), True)
                    ' The previous value is restored and the handler exits before the totals are
                    ' recomputed or the calculate button is enabled.
                    Case msgTipDepasire.RezultatDepasire.Cancel, msgTipDepasire.RezultatDepasire.Ingor : e.ProposedValue = e.Row(e.Column.ColumnName) : Exit Sub
                    Case msgTipDepasire.RezultatDepasire.Adaugare
                        ' The part beyond Realizat plus Rest is moved into Adaugat. For example,
                        ' Realizat 2, Rest 3 and a proposal of 7 store 5 as realised and 2 as
                        ' added.
                        Dim restOrg = getDecimalValue(e.ProposedValue) - getDecimalValue(e.Row("Realizat")) - getDecimalValue(e.Row("Rest"))
                        e.ProposedValue = getDecimalValue(e.Row("Realizat")) + getDecimalValue(e.Row("Rest"))
                        e.Row("Adaugat") = restOrg
                    ' Complet caps the value at Realizat plus Rest and drops the excess, while
                    ' Depasire keeps the proposal unchanged.
                    Case msgTipDepasire.RezultatDepasire.Complet : e.ProposedValue = getDecimalValue(e.Row("Realizat")) + getDecimalValue(e.Row("Rest"))
                    Case msgTipDepasire.RezultatDepasire.Depasire
                End Select
            Case _dtEchipamenteAtasate.AdaugatColumn.ColumnName
                If getDecimalValue(e.ProposedValue) = 0 _
                    Then e.ProposedValue = DBNull.Value
        End Select
        ' Totals are recomputed for every handled change unless the handler exited early.
        SeteazaSumareEchipamente()
        tsbtnCalcul.Enabled = True
    End Sub

    ''' <summary>
    ''' Only errors from the Adaugat column are handled. AdDB is rescaled in proportion to the new
    ''' value. For example, a stored value of 4, an edited value of 6 and an old AdDB of 10 give 15.
    ''' </summary>
    Private Sub dgvCorpDeviz_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) _
        Handles dgvCorpDeviz.DataError
        If _externalDataError _
            OrElse e.ColumnIndex <> dgvCD_col_Adaugat.Index _
                Then Exit Sub

        ' Reprezinta eroarea in care se adauga o valoare in celula AD/UC
        _externalDataError = True
        Dim drDeviz As DataGridViewRow = dgvCorpDeviz.Rows(e.RowIndex)
        With CType(CType(drDeviz.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            Dim adDBVechi As Decimal = .AdDB
            Dim valNoua1 As Decimal = getDecimalValue(drDeviz.Cells(e.ColumnIndex).EditedFormattedValue)
            Dim valNoua2 As Decimal = getDecimalValue(drDeviz.Cells(e.ColumnIndex).Value)
            ' EndEdit can raise DataError again, and the flag set above makes that nested call
            ' exit at once.
            dgvCorpDeviz.EndEdit()
            ' A stored value of zero leaves AdDB unchanged and avoids division by zero.
            If valNoua2 <> 0 Then .AdDB = (valNoua1 / valNoua2) * adDBVechi
        End With
        _externalDataError = False
    End Sub

End Class
