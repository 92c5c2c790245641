''' <summary>
''' Report class bound to the embedded layout _NotaDeSubsolArticoleLandscape.rpt: the landscape
''' footnote subreport of the article lists (Cached_NotaDeSubsolArticoleLandscape).
''' </summary>
Public Class _NotaDeSubsolArticoleLandscape
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "_NotaDeSubsolArticoleLandscape.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD._NotaDeSubsolArticoleLandscape.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
