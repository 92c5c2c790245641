' Shows two progress bars, each capped at 100, driven by a BackgroundWorker whose work and
' completion handlers are empty here. On each progress report, the small bar and its label take
' the reported percentage. The large bar and its label take whatever valoareProcentMare holds at
' that moment.
Option Explicit On
Option Strict On

Public Class frmBgwIntern
    Private _valoareProcentMic As Integer
    Private _valoareProcentMare As Integer
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        baraMica.Maximum = 100
        baraMare.Maximum = 100


    End Sub



    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
    End Sub

    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
  Handles bgw.ProgressChanged
        lblProcentMic.Text = e.ProgressPercentage.ToString() + "%"
        ' Set valoareProcentMare before reporting progress, or the large bar keeps showing the
        ' previous value.
        lblProcentMare.Text = _valoareProcentMare.ToString() + "%"
        ' ProgressBar.Value throws outside 0 to Maximum (100), so both percentages must stay in
        ' that range.
        baraMica.Value = e.ProgressPercentage
        baraMare.Value = _valoareProcentMare
    End Sub

    Private Sub bgw_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
    End Sub

    Public Property valoareProcentMic() As Integer
        Get
            Return _valoareProcentMic
        End Get
        Set(ByVal value As Integer)
            _valoareProcentMic = value
        End Set
    End Property
    Public Property valoareProcentMare() As Integer
        Get
            Return _valoareProcentMare
        End Get
        Set(ByVal value As Integer)
            _valoareProcentMare = value
        End Set
    End Property
End Class
