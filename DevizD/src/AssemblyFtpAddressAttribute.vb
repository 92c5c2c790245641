''' <summary>
''' Attribute holding one string that is set only by its constructor and returned unchanged by the
''' read-only FtpAddress property; nothing validates it.
''' </summary>
Public NotInheritable Class AssemblyFtpAddressAttribute
    Inherits Attribute

    Dim _ftp As String
    Public Sub New(ByVal p As String)
        _ftp = p
    End Sub
    Public ReadOnly Property FtpAddress() As String
        Get
            Return _ftp
        End Get
    End Property
End Class
