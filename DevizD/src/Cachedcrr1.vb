''' <summary>
''' Lets the Crystal Reports cache hold the crr1 report. Every ICachedReport property returns a
''' constant (cacheable, logon information not shared, default timeout) and ignores assignments, and
''' CreateReport gives the cache a new crr1 on each call. The ToolboxBitmap attribute takes
''' report.bmp from the assembly that defines ExportOptions and uses it as the component's toolbox
''' icon.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class Cachedcrr1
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
        Dim ReportDoc As crr1 = New crr1()
        ' The new crr1 takes this component's Site, or Nothing when the component is unsited,
        ' before it is returned as a plain ReportDocument.
        ReportDoc.Site = Me.Site

        Return ReportDoc
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        '
        ' The default cache key is produced internally by CrystalReportSource
        ' Note: Overriding this function lets you customize the cache key 
        '
        Dim key As String = Nothing

        ' No custom key is built from request, so caching of crr1 relies entirely on the default
        ' key.
        Return key
    End Function

End Class
