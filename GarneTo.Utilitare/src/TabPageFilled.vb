''' <summary>
''' A tab page that remembers whether its content was loaded (Filled) and whether it was changed
''' since (Modificat), so a form loads a page only when it is first shown and saves only the
''' changed ones.
''' </summary>
Public Class TabPageFilled
    Inherits TabPage

    Private _filled As Boolean = False
    Private _modificat As Boolean = False

    Public Property Filled() As Boolean
        Get
            Return _filled
        End Get
        Set(ByVal value As Boolean)
            _filled = value
        End Set
    End Property

    Public Property Modificat() As Boolean
        Get
            Return _modificat
        End Get
        Set(ByVal value As Boolean)
            _modificat = value
        End Set
    End Property
End Class
