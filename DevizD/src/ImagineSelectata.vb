''' <summary>
''' Holds four values: a Long code and the strings Denumire, Descriere and Cale. They are set
''' through the properties or all at once through the four-argument constructor.
''' </summary>
Public Class ImagineSelectata

    Private _codImagine As Long
    Property CodImagine() As Long
        Get
            Return _codImagine
        End Get
        Set(ByVal Value As Long)
            _codImagine = Value
        End Set
    End Property


    Private _denumire As String
    Property Denumire() As String
        Get
            Return _denumire
        End Get
        Set(ByVal Value As String)
            _denumire = Value
        End Set
    End Property

   
    Private _descriere As String
    Property Descriere() As String
        Get
            Return _descriere
        End Get
        Set(ByVal Value As String)
            _descriere = Value
        End Set
    End Property

   
    Private _cale As String
    Property Cale() As String
        Get
            Return _cale
        End Get
        Set(ByVal Value As String)
            _cale = Value
        End Set
    End Property

    ''' <summary>
    ''' Leaves the code at 0 and the three strings at Nothing, so callers fill the properties
    ''' afterwards.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Writes the backing fields directly. This gives the same result as the setters, which only
    ''' assign.
    ''' </summary>
    Sub New(ByVal codImagine As Long, ByVal denumire As String, ByVal descriere As String, ByVal cale As String)
        _codImagine = codImagine
        _denumire = denumire
        _descriere = descriere
        _cale = cale
    End Sub

End Class
