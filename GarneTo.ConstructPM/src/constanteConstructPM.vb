' Holds the application version number as a shared string constant.
Imports System.Windows.Forms

Public Class constanteConstructPM
    Public Const Versiune As String = "485"
End Class
