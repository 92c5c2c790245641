''' <summary>
''' Dialog for editing one row of an offer-import error grid: the constructor copies that row's
''' error text, currency, name, unit, price and supplier cells into the form's controls and keeps
''' the row reference.
''' </summary>
Public Class frmEditErrImportOferte

    Private randEdit As DataGridViewRow
    Private idxErrCurent As String = ""

    Public Sub New(ByRef rand As DataGridViewRow)

        InitializeComponent()

        randEdit = rand
        txtErr.Text = rand.Cells("colErr1").Value.ToString
        ' The currency counts as known only when, trimmed and lowercased, it is "lei" or "euro";
        ' any other value selects the first list entry.
        If rand.Cells("colMoneda1").Value.ToString.Trim.ToLower.Equals("lei") OrElse rand.Cells("colMoneda1").Value.ToString.Trim.ToLower.Equals("euro") Then
            cmbMoneda.SelectedIndex = cmbMoneda.FindStringExact(rand.Cells("colMoneda1").Value.ToString.Trim)
        Else
            cmbMoneda.SelectedIndex = 0
        End If
        ' Optional cells are copied only when non-null; name and unit are trimmed, price and
        ' supplier kept as stored.
        If Not rand.Cells("colMaterial").Value Is Nothing Then
            txtDenumire.Text = rand.Cells("colMaterial").Value.ToString.Trim
        End If
        If Not rand.Cells("colUM1").Value Is Nothing Then
            txtUM.Text = rand.Cells("colUM1").Value.ToString.Trim
        End If
        If Not rand.Cells("colPret1").Value Is Nothing Then
            txtPret.Text = rand.Cells("colPret1").Value.ToString
        End If
        If Not rand.Cells("colFurnizor1").Value Is Nothing Then
            txtFurnizor.Text = rand.Cells("colFurnizor1").Value.ToString
        End If
        ' Places the caret at the start of the error text with nothing selected.
        txtErr.Select(0, 0)

    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click

        Me.Dispose()

    End Sub

    Private Sub btnSalveaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalveaza.Click


    End Sub

End Class
