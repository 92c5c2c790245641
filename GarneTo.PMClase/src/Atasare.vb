' Abstract CSLA child base that adds a quantity. The setter calls MarkDirty only when the value
' actually changes, so assigning the same amount does not mark the object dirty.
Imports System
Imports CSLA
Imports CSLA.Data

<Serializable()> _
Public MustInherit Class Atasare
    Inherits BusinessBase

    Protected _cantitate As Decimal

    Public Property Cantitate() As Decimal
        Get
            Return _cantitate
        End Get
        Set(ByVal Value As Decimal)
            If _cantitate <> Value Then
                _cantitate = Value
                MarkDirty()
            End If
        End Set
    End Property

    Protected Sub New()
        ' Prevent direct creation
        MarkAsChild()
    End Sub

End Class
