' Exposes crrDPU to the Crystal Reports cache through ICachedReport, with every setting
' hard-wired. The setters are empty, so IsCacheable reads True, ShareDBLogonInfo reads False and
' CacheTimeOut reads CachedReportConstants.DEFAULT_TIMEOUT no matter what is assigned, and
' CreateReport returns a fresh crrDPU on every call.
Option Compare Text
Imports CrystalDecisions.ReportSource

''' <summary>
''' report.bmp is taken as a bitmap resource next to the ExportOptions type for the toolbox icon.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrrDPU
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As crrDPU
        rptDoc = New crrDPU
        ' Copying Site ties the new crrDPU to this component's container; an unsited component
        ' hands on Nothing.
        rptDoc.Site = Site
        Return rptDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request, since request is never examined.
        Dim key As String = Nothing
        Return key
    End Function
End Class
