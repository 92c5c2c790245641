''' <summary>
''' Compares two ListView items by the text of column SortColumn, in the direction Order; numbers
''' and dates compare by value, anything else as text ignoring case. Order None keeps the items as
''' they are.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Private _sortColumn As Integer = 0
    Private _order As SortOrder = SortOrder.None

    Public Property SortColumn() As Integer
        Get
            Return _sortColumn
        End Get
        Set(ByVal value As Integer)
            _sortColumn = value
        End Set
    End Property

    Public Property Order() As SortOrder
        Get
            Return _order
        End Get
        Set(ByVal value As SortOrder)
            _order = value
        End Set
    End Property

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        If _order = SortOrder.None Then Return 0
        Dim textX As String = TextOf(CType(x, ListViewItem))
        Dim textY As String = TextOf(CType(y, ListViewItem))
        Dim rezultat As Integer
        Dim nrX, nrY As Decimal
        Dim dataX, dataY As Date
        If Decimal.TryParse(textX, nrX) AndAlso Decimal.TryParse(textY, nrY) Then
            rezultat = nrX.CompareTo(nrY)
        ElseIf Date.TryParse(textX, dataX) AndAlso Date.TryParse(textY, dataY) Then
            rezultat = dataX.CompareTo(dataY)
        Else
            rezultat = String.Compare(textX, textY, StringComparison.CurrentCultureIgnoreCase)
        End If
        If _order = SortOrder.Descending Then rezultat = -rezultat
        Return rezultat
    End Function

    Private Function TextOf(ByVal item As ListViewItem) As String
        If _sortColumn < item.SubItems.Count Then Return item.SubItems(_sortColumn).Text
        Return String.Empty
    End Function

End Class
