''' <summary>
''' Carries three values, an integer maximum, an integer step and a message string, set together by
''' the constructor and readable or replaceable afterwards through matching properties.
''' </summary>
Public Class Class_Param_Progress
    Private _mesaj As String
    Private _valMax As Integer
    Private _valPas As Integer

    ''' <summary>
    ''' Arguments are stored exactly as given: a zero or negative maximum or step, or a Nothing
    ''' message, is accepted unchanged.
    ''' </summary>
    Public Sub New(ByVal valMax As Integer, ByVal valPas As Integer, ByVal mesaj As String)
        _valMax = valMax
        _valPas = valPas
        _mesaj = mesaj
    End Sub

    Public Property mesaj() As String
        Get
            Return _mesaj
        End Get
        Set(ByVal value As String)
            _mesaj = value
        End Set
    End Property

    Public Property valMax() As Integer
        Get
            Return _valMax
        End Get
        Set(ByVal value As Integer)
            _valMax = value
        End Set
    End Property

    Public Property valPas() As Integer
        Get
            Return _valPas
        End Get
        Set(ByVal value As Integer)
            _valPas = value
        End Set
    End Property


End Class
