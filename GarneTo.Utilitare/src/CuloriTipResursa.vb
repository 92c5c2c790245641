''' <summary>
''' Fixed font colours per kind. Several kinds share a colour, so a cell's colour alone does not
''' identify its kind. Green: Transport, ArticolGeneric, Varianta, Decont. Blue: Material,
''' Indicator, MaterialOferta, Investitie. Red: Manopera, Capitol, Parteneri, Obiect.
''' </summary>
Public Class CuloriTipResursa
    ''' <summary>
    ''' Comments: Used to set color font for cell cell
    ''' </summary>
    Public Shared ReadOnly Property Articol() As Color
        Get
            Return Color.Black
        End Get
    End Property

    ''' <summary>
    ''' Comments: Used to set color font for cell cell
    ''' </summary>
    Public Shared ReadOnly Property Material() As Color
        Get
            Return Color.Blue
        End Get
    End Property

    ''' <summary>
    ''' Comments: Used to set color font for cell cell
    ''' </summary>
    Public Shared ReadOnly Property Manopera() As Color
        Get
            Return Color.Red
        End Get
    End Property

    ''' <summary>
    ''' Comments: Used to set color font for cell cell
    ''' </summary>
    Public Shared ReadOnly Property Utilaj() As Color
        Get
            Return Color.Maroon
        End Get
    End Property

    ''' <summary>
    ''' Comments: Used to set color font for cell cell
    ''' </summary>
    Public Shared ReadOnly Property Transport() As Color
        Get
            Return Color.Green
        End Get
    End Property

    ''' <summary>
    ''' Comments: Used to set color font for cell cell
    ''' </summary>
    Public Shared ReadOnly Property Liste() As Color
        Get
            Return Color.Indigo
        End Get
    End Property


    ''' <summary>
    ''' Same Green as Transport, Varianta and Decont.
    ''' </summary>
    Public Shared ReadOnly Property ArticolGeneric() As Color
        Get
            Return Color.Green
        End Get
    End Property


    ''' <summary>
    ''' Same Black as Articol.
    ''' </summary>
    Public Shared ReadOnly Property StadiuFizic() As Color
        Get
            Return Color.Black
        End Get
    End Property

    Public Shared ReadOnly Property Indicator() As Color
        Get
            Return Color.Blue
        End Get
    End Property

    Public Shared ReadOnly Property Capitol() As Color
        Get
            Return Color.Red
        End Get
    End Property

    Public Shared ReadOnly Property Varianta() As Color
        Get
            Return Color.Green
        End Get
    End Property

    Public Shared ReadOnly Property CAEN() As Color
        Get
            Return Color.BlueViolet
        End Get
    End Property

    ''' <summary>
    ''' Shares Indigo with Liste. COR2 has its own DarkRed.
    ''' </summary>
    Public Shared ReadOnly Property COR() As Color
        Get
            Return Color.Indigo
        End Get
    End Property

    Public Shared ReadOnly Property COR2() As Color
        Get
            Return Color.DarkRed
        End Get
    End Property

    Public Shared ReadOnly Property Parteneri() As Color
        Get
            Return Color.Red
        End Get
    End Property

    Public Shared ReadOnly Property MaterialOferta() As Color
        Get
            Return Color.Blue
        End Get
    End Property

    Public Shared ReadOnly Property Investitie() As Color
        Get
            Return Color.Blue
        End Get
    End Property

    Public Shared ReadOnly Property Obiect() As Color
        Get
            Return Color.Red
        End Get
    End Property

    Public Shared ReadOnly Property Deviz() As Color
        Get
            Return Color.DarkGoldenrod
        End Get
    End Property


    Public Shared ReadOnly Property Decont() As Color
        Get
            Return Color.Green
        End Get
    End Property
End Class
