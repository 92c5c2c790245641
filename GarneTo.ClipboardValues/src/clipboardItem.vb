''' <summary>
''' One item of the shared clipboard: the object copied, and its position where it came from.
''' </summary>
Public Class clipboardItem

    ''' <summary>The copied object itself, such as a plan's task row.</summary>
    Public Property ObiectCopiat As Object

    ''' <summary>The position of the item in the window it was copied from.</summary>
    Public Property Pozitie As Long

End Class
