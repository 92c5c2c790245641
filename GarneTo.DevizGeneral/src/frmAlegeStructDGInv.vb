''' <summary>
''' Closes the dialog with OK only if either radio button is checked; otherwise it marks GroupBox1
''' with an error and stays open.
''' </summary>
Public Class frmAlegeStructDGInv

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not Me.rbtnInvestitie.Checked And Not Me.rbtnSablon.Checked Then
            err.SetError(Me.GroupBox1, "Trebuie sa alegeti o metoda de atasare a unei structuri de deviz general!")
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
