''' <summary>
''' Keeps a Boolean and an integer given to the constructor; only the Boolean is exposed, through a
''' read-write property.
''' </summary>
Public Class Class_Param_Transfer
    Dim _tipImpExp As Integer
    Dim _eRON As Boolean
    Public Sub New(ByVal eRON As Boolean, ByVal tipImpExp As Integer)
        _tipImpExp = tipImpExp
        _eRON = eRON
    End Sub

    Public Property eRON() As Boolean
        Get
            Return _eRON
        End Get
        Set(ByVal value As Boolean)
            _eRON = value
        End Set
    End Property
End Class
