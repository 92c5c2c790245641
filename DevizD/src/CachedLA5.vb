' Exposes the LA5 report to the Crystal Reports cache through ICachedReport, and every answer is
' fixed. Caching is allowed, database logon information is not shared, and entries expire after
' the library's default timeout. When the cache needs a report it calls CreateReport, which builds
' a new LA5 sited like this component. Every setter discards its value, so only an override in a
' subclass can change these answers.
Option Strict On

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedLA5
	Inherits System.ComponentModel.Component
	Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '
            ' Do Nothing
            '
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            '
            ' Do Nothing
            '
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)
            '
            ' Do Nothing
            '
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim ReportDoc As LA5 = New LA5()
        ' Copying Site puts the new report in the same container as this component, so it gets the
        ' same designer services; when this component has no site, Nothing is copied.
        ReportDoc.Site = Me.Site

        Return ReportDoc
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        '
        ' The default cache key is produced internally by CrystalReportSource
        ' Note: Overriding this function lets you customize the cache key 
        '
        Dim key As String = Nothing

        ' This always returns Nothing and never reads request, so each request gets the default
        ' key described above.
        Return key
    End Function

End Class
