''' <summary>
''' Sends the open project by e-mail: the address, subject and message typed here go to the
''' user's mail program (a mailto: link), with the project file's path in the message so it can
''' be attached there.
''' </summary>
Public Class TrimiteMail
    Private _frm As frmActivitati

    Public Sub New(ByVal frm As frmActivitati)
        InitializeComponent()
        _frm = frm
        txtSubiect.Text = frm.Text
        txtMesaj.Text = "Proiect: " & frm.stringSalvareFisier
    End Sub

    Private Sub btnTrimite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrimite.Click
        If txtCatre.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti adresa destinatarului.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim link As String = "mailto:" & Uri.EscapeDataString(txtCatre.Text.Trim) & _
            "?subject=" & Uri.EscapeDataString(txtSubiect.Text) & "&body=" & Uri.EscapeDataString(txtMesaj.Text)
        Try
            Process.Start(link)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Nu s-a putut deschide programul de e-mail: " & ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
