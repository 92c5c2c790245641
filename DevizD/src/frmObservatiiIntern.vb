' Modal dialog for a free-text observation: OK copies the text into Obs and closes with OK, while
' Cancel disposes the form and leaves Obs as Nothing.
Option Compare Text
Public Class frmObservatiiIntern
    Private str As String

    Public ReadOnly Property Obs() As String
        Get
            Obs = str
        End Get
    End Property

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        str = txtObservatii.Text.ToString
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub
End Class
