' Holds one shared version string constant, Versiune.
Option Explicit On 

Public Class constanteControale
    Public Const Versiune As String = "485"
End Class
