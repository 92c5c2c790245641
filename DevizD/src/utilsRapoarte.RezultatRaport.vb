' Groups a generated Crystal Reports document with its tab name and DSRapoarte dataset, and
' declares the enums used to choose report variants. The three properties only pass values to and
' from their backing fields without checks, so any of them can hold Nothing.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class utilsRapoarte

    Partial Public Class RezultatRaport

        Public Property Raport As ReportDocument
            Get
                Return _raport
            End Get
            Set(value As ReportDocument)
                _raport = value
            End Set
        End Property

        Public Property NumeTab As String
            Get
                Return _NumeTab
            End Get
            Set(value As String)
                _NumeTab = value
            End Set
        End Property

        Public Property DataSource As DSRapoarte
            Get
                Return _dataSource
            End Get
            Set(value As DSRapoarte)
                _dataSource = value
            End Set
        End Property
    End Class

    Friend Enum TipCentralizator
        Tip2002 = 0
        Tip2008 = 1
        Tip2016 = 2
        TipPersonalizat = 3
    End Enum

    Public Enum enum_tipID
        nuAfisez = 0
        Text = 1
        Imagine = 2
    End Enum

    ''' <summary>
    ''' The members have no explicit values, so they count from zero: C4 is 0, F3 is 2 and LA5 is 8.
    ''' Inserting a member shifts every number after it.
    ''' </summary>
    Public Enum tipRaportC5
        C4
        C5
        F3
        P5
        C4_Rot
        C5_Rot
        F3_Rot
        LA4
        LA5
    End Enum

    Public Enum tipRaportCL5
        CL4
        CL5
    End Enum

    ''' <summary>
    ''' Passed to getRaport as the start page, like enum_Devize.Deviz_General: an estimate report
    ''' starts on page 1, as the other callers pass.
    ''' </summary>
    Public Enum enum_categorieRaport
        Devize = 1
    End Enum
End Class
