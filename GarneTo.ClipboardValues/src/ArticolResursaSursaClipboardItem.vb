''' <summary>
''' A resource or article copied from a catalogue (resources, lists, indicators): its type as in
''' enum_TipResursaSelectat, its code and the quantity to add.
''' </summary>
Public Class ArticolResursaSursaClipboardItem
    Inherits clipboardItem

    Public Property tipResursa As Long
    Public Property codResursa As Long
    Public Property cantitate As Decimal

    Public Sub New(ByVal tipResursa As Long, ByVal codResursa As Long, Optional ByVal cantitate As Decimal = 0)
        Me.tipResursa = tipResursa
        Me.codResursa = codResursa
        Me.cantitate = cantitate
    End Sub

End Class
