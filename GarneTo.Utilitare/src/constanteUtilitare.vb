''' <summary>
''' Exposes one shared string constant, Versiune, for callers to read.
''' </summary>
Public Class constanteUtilitare
    Public Const Versiune As String = "485"
End Class
