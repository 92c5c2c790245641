''' <summary>
''' Text shared by the error messages the applications build; newLine starts each new line of such
''' a message.
''' </summary>
Public Class clsErrorReporting
    Public Shared ReadOnly newLine As String = vbCrLf
End Class
