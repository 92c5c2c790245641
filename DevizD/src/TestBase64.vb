''' <summary>
''' Base64 coding of the user names and passwords kept in Utilizatori (Utilizatori.criptare and
''' decriptare): an encoder over the bytes of a text and a decoder back to them.
''' </summary>
Public Class TestBase64

    Public Class Base64Encoder
        Private ReadOnly _sursa() As Byte

        Public Sub New(ByVal sursa() As Byte)
            _sursa = sursa
        End Sub

        Public Function GetEncoded() As Char()
            Return Convert.ToBase64String(_sursa).ToCharArray()
        End Function
    End Class

    Public Class Base64Decoder
        Private ReadOnly _sursa() As Char

        Public Sub New(ByVal sursa() As Char)
            _sursa = sursa
        End Sub

        Public Function GetDecoded() As Byte()
            Return Convert.FromBase64CharArray(_sursa, 0, _sursa.Length)
        End Function
    End Class

End Class
