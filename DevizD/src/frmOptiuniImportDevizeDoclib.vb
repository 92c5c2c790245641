''' <summary>
''' Dialog whose OK button closes it with DialogResult.OK for the caller to check.
''' </summary>
Public Class frmOptiuniImportDevizeDoclib

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
