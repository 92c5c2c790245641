''' <summary>
''' Shared constants: a version string and a Short identifier value.
''' </summary>
Public Class constantePM
    Public Const Versiune As String = "485"
    Public Const idSalvarePrincipal As Short = 99
End Class
