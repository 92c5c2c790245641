' Exposes the crr8_rot report as a designer component that a Crystal Reports cache can query.
' CreateReport builds a new crr8_rot and hands it this component's Site. The fixed property
' getters report that the report is cacheable, that database logon info is not shared, and that
' entries use the library's default timeout. No instance state is kept and every setter discards
' its value, so none of these answers can be changed at run time.
Option Compare Text

Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

''' <summary>
''' The toolbox icon is looked up as the resource report.bmp through the ExportOptions type.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedcrr8_rot
    Inherits Component
    Implements ICachedReport

    ' Methods
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Each call yields a separate report object. Copying Site lets it use the same container
    ''' services as this component; when this component is unsited, the report is unsited too.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim document As New crr8_rot
        document.Site = Me.Site
        Return document
    End Function

    ''' <summary>
    ''' Always returns Nothing, so no request-specific text is offered for the cache key, and the
    ''' RequestContext argument is never read.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function


    ' Properties
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' The library constant is read on every call, and assigned values are dropped, so changing the
    ''' timeout means editing this getter.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing
        End Set
    End Property

End Class
