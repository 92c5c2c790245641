''' <summary>
''' Builds strings from clsGetIt.getId results for indexes 2, 3 and 4, and passes the marker "err"
''' through unchanged so callers test one value.
''' </summary>
Public Class clsArhiveP
    ''' <summary>
    ''' One instance shared by every property; each read calls getId again, with nothing cached.
    ''' </summary>
    Dim clsG As New clsGetIt

    ''' <summary>
    ''' Default property, so an instance is indexed directly; fetched "A" with "123" gives "A123".
    ''' </summary>
    Default Public ReadOnly Property arhivaCertificatDC(ByVal serieUSB As String) As String
        Get
            Dim d As String = clsG.getId(2)
            If d = "err" Then
                Return "err"
            Else
                Return d & serieUSB
            End If
        End Get
    End Property

    Public ReadOnly Property arhivaXmlOf As String
        Get
            Dim d As String = clsG.getId(3)
            If d = "err" Then
                Return "err"
            Else
                Return d
            End If
        End Get
    End Property

    Public ReadOnly Property passCriptareDC As String
        Get
            Dim d As String = clsG.getId(4)
            If d = "err" Then
                Return "err"
            Else
                Return d
            End If
        End Get
    End Property

End Class
