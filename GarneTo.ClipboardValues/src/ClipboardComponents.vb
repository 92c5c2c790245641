''' <summary>
''' The clipboard shared by every window of the program, for copying and pasting estimate lines,
''' resources, articles and plan activities between them. getClipboard gives the one instance.
''' </summary>
Public Class ClipboardComponents

    Private Shared ReadOnly _clipboard As New ClipboardComponents
    Private ReadOnly _items As New List(Of clipboardItem)

    Private Sub New()
    End Sub

    Public Shared Function getClipboard() As ClipboardComponents
        Return _clipboard
    End Function

    ''' <summary>How the items were taken: copy, cut, ...</summary>
    Public Property TipCopiere As ConstanteClipboardValues.TipCopiere

    ''' <summary>Where the items come from.</summary>
    Public Property SursaCopiere As ConstanteClipboardValues.SursaResursaCopiata

    ''' <summary>What the copying window leaves for the pasting one, such as itself on a cut.</summary>
    Public Property AdditionalInfo As Object

    Public ReadOnly Property items() As List(Of clipboardItem)
        Get
            Return _items
        End Get
    End Property

    Public ReadOnly Property item(ByVal index As Integer) As clipboardItem
        Get
            Return _items(index)
        End Get
    End Property

    Public Sub Add(ByVal item As clipboardItem)
        _items.Add(item)
    End Sub

    Public Sub Remove(ByVal item As clipboardItem)
        _items.Remove(item)
    End Sub

    ''' <summary>Empties the clipboard of its items and of what the copying window left.</summary>
    Public Sub clearClipboard()
        _items.Clear()
        AdditionalInfo = Nothing
    End Sub

End Class
