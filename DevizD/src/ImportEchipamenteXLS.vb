''' <summary>
''' Its constructor takes a BackgroundWorker by reference and a string, and stores neither.
''' </summary>
Public Class ImportEchipamenteXLS
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String)
    End Sub
End Class
