' Edits one grid row in a dialog: the constructor copies its cells into text boxes, a currency
' combo and a date picker, and Salveaza writes the edited values back into the same row and hides
' it. Cancelling disposes the form and leaves the row untouched.
Option Compare Text
Option Explicit On

Public Class frmEditErrImportEchip
    Private randEdit As DataGridViewRow
    Private idxErrCurent As String = ""

    ''' <summary>
    ''' The cells colErr, colMoneda, colUM and colData must hold values, because ToString is called
    ''' on them without a Nothing check.
    ''' </summary>
    Public Sub New(ByRef rand As DataGridViewRow)
        InitializeComponent()
        randEdit = rand
        txtErr.Text = rand.Cells("colErr").Value.ToString() 'TextBox
        ' Only lei or euro are looked up, ignoring case and surrounding spaces, so " EURO "
        ' matches; any other currency selects the first item.
        If rand.Cells("colMoneda").Value.ToString().Trim().ToLower.Equals("lei") OrElse rand.Cells("colMoneda").Value.ToString.Trim().ToLower.Equals("euro") Then
            cmbMoneda.SelectedIndex = cmbMoneda.FindStringExact(rand.Cells("colMoneda").Value.ToString().Trim()) 'TextBox
        Else
            cmbMoneda.SelectedIndex = 0
        End If
        If rand.Cells("colDenumire").Value IsNot Nothing Then
            txtDenumire.Text = rand.Cells("colDenumire").Value.ToString().Trim() 'TextBox
        End If
        txtUM.Text = rand.Cells("colUM").Value.ToString().Trim() 'TextBox
        Dim d As String = rand.Cells("colData").Value.ToString().Trim()
        Dim cDataOut As Date = Nothing
        ' A date that does not parse falls back to today.
        If Date.TryParse(d, cDataOut) Then
            dtpData.Value = Date.Parse(rand.Cells("colData").Value.ToString().Trim()) 'DateTimePicker
        Else
            dtpData.Value = Date.Today
        End If

        If rand.Cells("colPret").Value IsNot Nothing Then
            txtPret.Text = rand.Cells("colPret").Value.ToString() 'TextBox
        End If
        If rand.Cells("colFurnizor").Value IsNot Nothing Then
            txtFurnizor.Text = rand.Cells("colFurnizor").Value.ToString() 'TextBox
        End If
        txtErr.Select(0, 0)

    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Dispose()
    End Sub

    Private Sub Salveaza()
        randEdit.Cells("colMoneda").Value = cmbMoneda.SelectedItem 'TextBox
        randEdit.Cells("colDenumire").Value = txtDenumire.Text.Trim() 'TextBox
        randEdit.Cells("colUM").Value = txtUM.Text.Trim() 'TextBox
        ' The date is stored as a culture-dependent short date string, a form the constructor can
        ' parse back.
        randEdit.Cells("colData").Value = dtpData.Value.ToShortDateString() 'DateTimePicker
        randEdit.Cells("colPret").Value = txtPret.Text.Trim() 'TextBox
        randEdit.Cells("colFurnizor").Value = txtFurnizor.Text.Trim() 'TextBox
        randEdit.Visible = False
        randEdit.Cells("colErr").Value = txtErr.Text
        randEdit.Cells("colIdxErr").Value = idxErrCurent
    End Sub
End Class
