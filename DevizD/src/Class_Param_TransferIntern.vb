''' <summary>
''' Holds the eRON flag and tipImpExp from the constructor. Only eRON can be read or changed
''' afterwards.
''' </summary>
Public Class Class_Param_TransferIntern
    Private _tipImpExp As Integer
    Private _eRON As Boolean

    Public Property eRON() As Boolean
        Get
            Return Me._eRON
        End Get
        Set(ByVal value As Boolean)
            Me._eRON = value
        End Set
    End Property


    Sub New(ByVal eRON As Boolean, ByVal tipImpExp As Integer)
        Me._tipImpExp = tipImpExp
        Me._eRON = eRON
    End Sub

End Class
