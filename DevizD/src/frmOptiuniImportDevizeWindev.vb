''' <summary>
''' Dialog that closes with an OK result for its caller when the OK button is clicked.
''' </summary>
Public Class frmOptiuniImportDevizeWindev

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
