''' <summary>
''' Exposes three fixed parent codes as shared read-only properties, -999, 0 and -99, so callers
''' read them without creating an instance.
''' </summary>
Public Class CoduriParintiDevizGeneral
    ''' <summary>
    ''' Declared Int32, unlike the two Int64 codes below, so the property that returns it is Int32
    ''' as well.
    ''' </summary>
    Private Const _codParinteInvestitieDG As Int32 = -999

    Private Const _codParinteCapMari As Int64 = 0
    Private Const _codParinteCapInvizibil As Int64 = -99

    Public Shared ReadOnly Property codParinteCapInvizibil() As Int64
        Get
            Return _codParinteCapInvizibil
        End Get
    End Property

    Public Shared ReadOnly Property codParinteInvestitieDG() As Int32
        Get
            Return _codParinteInvestitieDG
        End Get
    End Property

    Public Shared ReadOnly Property codParinteCapMari() As Int64
        Get
            Return _codParinteCapMari
        End Get
    End Property
End Class
