' Cache adapter for the crr1_fara_um_cant report, built the same way as the one for crr1. Its
' ICachedReport answers are fixed (cacheable, no shared logon information, library default
' timeout) and their setters do nothing. CreateReport returns a new crr1_fara_um_cant on each
' call. Option Strict On makes the compiler reject implicit narrowing conversions and late binding
' in this code.
Option Strict On

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class Cachedcrr1_fara_um_cant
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
            ' DEFAULT_TIMEOUT is a library constant, so cached copies expire on the Crystal
            ' Reports default, and this property cannot set the timeout per instance.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)
            '
            ' Do Nothing
            '
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim ReportDoc As crr1_fara_um_cant = New crr1_fara_um_cant()
        ' Each call yields a separate report object; only Site is carried over from this
        ' component.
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
