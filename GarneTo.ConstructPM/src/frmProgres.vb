''' <summary>
''' Shows progress for a BackgroundWorker it does not start, and its cancel button requests
''' cancellation of that worker and closes.
''' </summary>
Public Class frmProgres
    Private bgw As System.ComponentModel.BackgroundWorker

    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal cuCancel As Boolean)
        MyBase.New
        InitializeComponent()
        Me.bgw = bgw
        If cuCancel = False Then
            ' Without cancelling, the button is hidden and the form narrowed.
            Me.btnCancel.Visible = False
            Me.Width = 564
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCancel.Click
        If bgw.IsBusy Then bgw.CancelAsync()
        Me.Close()
    End Sub
End Class
