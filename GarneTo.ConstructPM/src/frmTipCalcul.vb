''' <summary>
''' Asks whether a norm-based activity may be changed by hand: Yes turns its calculation to
''' Neutru (the caller does it), No leaves the activity as it is.
''' </summary>
Public Class frmTipCalcul

    Private Sub btnDa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDa.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNu.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

End Class
