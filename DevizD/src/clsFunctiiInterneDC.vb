' Three StergerePreturi overloads each zero the two progress counters, hand them back through the
' ByRef parameters, and store the caller's BackgroundWorker. Each overload also records its own
' variant in stergerePret: 1 for partner only, 2 for partner and date, 3 for date only. Storing
' the worker in the WithEvents field binds bkwStergerePret_dowork to that worker's DoWork event.
' The overloads do not start the worker themselves.
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.ComponentModel
Public Class clsFunctiiInterneDC
    Private sql As String = ""
    Private cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    Private tran As SqlTransaction
    Private WithEvents bkw As BackgroundWorker
    ''' <summary>
    ''' Stays 0 until an overload runs, after which it holds 1, 2 or 3 according to the overload
    ''' called.
    ''' </summary>
    Private stergerePret As Integer = 0


    Private _procentMic As Integer
    Private _procentMare As Integer

    Public Sub StergerePreturi(ByVal codPartener As Long, ByRef background As BackgroundWorker, ByRef procentMic As Integer, ByRef procentMare As Integer)
        _procentMic = 0
        _procentMare = 0

        procentMic = _procentMic
        procentMare = _procentMare
        ' Assigning to a WithEvents field detaches the handler from any previous worker and
        ' attaches it to this one.
        bkw = background
        stergerePret = 1

    End Sub

    Public Sub StergerePreturi(ByVal codPartener As Long, ByVal Data As Date, ByRef background As BackgroundWorker, ByRef procentMic As Integer, ByRef procentMare As Integer, Optional ByVal dataexact As Boolean = False)
        _procentMic = 0
        _procentMare = 0

        procentMic = _procentMic
        procentMare = _procentMare
        bkw = background
        stergerePret = 2

    End Sub
    Public Sub StergerePreturi(ByVal datast As Date, ByRef background As BackgroundWorker, ByRef procentMic As Integer, ByRef procentMare As Integer, Optional ByVal dataexact As Boolean = False)
        _procentMic = 0
        _procentMare = 0

        procentMic = _procentMic
        procentMare = _procentMare
        bkw = background
        stergerePret = 3

    End Sub

    Private Sub bkwStergerePret_dowork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw.DoWork

    End Sub

End Class
