''' <summary>
''' Holds shared constants: a version string and a fixed increment value exposed read-only through a
''' property.
''' </summary>
Public Class constanteDevizGeneral
    Public Const Versiune As String = "485"
    ''' <summary>
    ''' Returns the private constant 100000000, so callers can read the increment but not change it.
    ''' </summary>
    Public Shared ReadOnly Property ValIncrementCodEchipament() As Long
        Get
            Return _valIncrementareCodEchipament
        End Get
    End Property
    Private Const _valIncrementareCodEchipament As Long = 100000000

End Class
