''' <summary>
''' Keeps two fixed strings in private fields and returns each one unchanged through a read-only
''' property, with no member that changes them.
''' </summary>
Public Class clsArhP

    Dim arhivaXmlOfDecriptata As String = "XML_ARCHIVE_PASSWORD_PLACEHOLDER"
    Dim bCrDecriptata As String = "CR_PASSWORD_PLACEHOLDER"

    Public ReadOnly Property arhivaXmlOf As String
        Get
            Return Me.arhivaXmlOfDecriptata
        End Get
    End Property

    Public ReadOnly Property bCr As String
        Get
            Return Me.bCrDecriptata
        End Get
    End Property

End Class
