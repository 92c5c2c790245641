' Progress window tied to a caller-supplied BackgroundWorker, whose optional cancel button asks
' that worker to stop and closes the window.
Imports GarneTo.Utilitare
Imports System.ComponentModel

Public Class frmProgres
    Dim bgw As BackgroundWorker

    Public Sub New(ByRef bgw As BackgroundWorker, ByVal cuCancel As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.bgw = bgw
        ' Without cancelling, the hidden button's space is dropped by narrowing the form to 564.
        If Not cuCancel Then
            btnCancel.Visible = False
            Me.Width = 564
        End If
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancellation is requested only while the worker is running, but the window closes either
        ' way.
        If bgw.IsBusy Then
            bgw.CancelAsync()
        End If
        Me.Close()
    End Sub
End Class
