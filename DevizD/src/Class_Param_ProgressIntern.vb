''' <summary>
''' Holds the valMax, valPas and mesaj values given to the constructor. Each can still be changed
''' afterwards through its property.
''' </summary>
Public Class Class_Param_ProgressIntern
    Private _mesaj As String
    Private _valMax As Integer
    Private _valPas As Integer

    Public Property mesaj() As String
        Get
            Return Me._mesaj
        End Get
        Set(ByVal value As String)
            Me._mesaj = value
        End Set
    End Property

    Public Property valMax() As Integer
        Get
            Return Me._valMax
        End Get
        Set(ByVal value As Integer)
            Me._valMax = value
        End Set
    End Property

    Public Property valPas() As Integer
        Get
            Return Me._valPas
        End Get
        Set(ByVal value As Integer)
            Me._valPas = value
        End Set
    End Property


    ''' <summary>
    ''' The arguments are stored as given, with no range check between valPas and valMax.
    ''' </summary>
    Sub New(ByVal valMax As Integer, ByVal valPas As Integer, ByVal mesaj As String)
        Me._valMax = valMax
        Me._valPas = valPas
        Me._mesaj = mesaj
    End Sub

End Class
