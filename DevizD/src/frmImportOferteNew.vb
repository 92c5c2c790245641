''' <summary>
''' Lets the user pick an existing .zip or .isof file through a file dialog and puts its full path
''' into txtCauta; Cancel disposes the form.
''' </summary>
Public Class frmImportOferteNew
    Private Sub btnCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog()
        ofd.Title = "Selectati pachetul de fisiere sau arhiva tip isof"
        ofd.CheckPathExists = True
        ofd.CheckFileExists = True
        ofd.Filter = "Arhiva zip|*.zip|Arhiva GarneTo|*.isof"
        ' Any other dialog result leaves txtCauta with whatever text it already held.
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCauta.Text = ofd.FileName.ToString()
        End If
        ofd.Dispose()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub
End Class
