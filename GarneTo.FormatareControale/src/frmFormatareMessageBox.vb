''' <summary>
''' Error dialog of the protection checks: the message sits in a read-only box so the user can
''' copy it and send it to the technical service, the caption tells what failed.
''' </summary>
Public Class frmFormatareMessageBox

    Public Sub New(ByVal mesaj As String, ByVal caption As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = caption
        Me.lblTitlu.Text = caption
        Me.txtMesaj.Text = mesaj
        Me.txtMesaj.Select(0, 0)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCopiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiere.Click
        Clipboard.SetText(txtMesaj.Text)
    End Sub
End Class
