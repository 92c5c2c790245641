' Lets the crr2 report be cached by Crystal Reports. IsCacheable, ShareDBLogonInfo and
' CacheTimeOut always return True, False and the library default timeout, and they ignore any
' value assigned. CreateReport gives the cache a new crr2 sited in this component's container.
' GetCustomizedCacheKey adds nothing, so entries are keyed the library's default way.
Option Strict On

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class Cachedcrr2
	Inherits System.ComponentModel.Component
	Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' A subclass can override this Overridable property to return False and keep crr2 out
            ' of the cache.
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
        Dim ReportDoc As crr2 = New crr2()
        ' Site is copied before the report is returned, so the report and this component share one
        ' container.
        ReportDoc.Site = Me.Site

        Return ReportDoc
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        '
        ' The default cache key is produced internally by CrystalReportSource
        ' Note: Overriding this function lets you customize the cache key 
        '
        Dim key As String = Nothing

        Return key
    End Function

End Class
