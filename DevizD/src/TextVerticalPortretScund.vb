' Wraps the embedded _TextVerticalPortretScund.rpt layout in a typed report class and adds a cache
' adapter for it. The report class points at its layout through constant resource names and reads
' five sections from ReportDefinition by position on each access. Cached_TextVerticalPortretScund
' hands the cache a new report from every CreateReport call, with its own Site copied across.
' Every setting it reports is a constant.
Option Compare Text
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

Public Class _TextVerticalPortretScund
    Inherits ReportClass

    ''' <summary>
    ''' Constant short name of the embedded layout; writes are discarded.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "_TextVerticalPortretScund.rpt"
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

    ''' <summary>
    ''' Qualified manifest name; renaming or moving the .rpt requires updating this together with
    ''' ResourceName.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD._TextVerticalPortretScund.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Base constructor only; the sections read below come from the layout the base class loads.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region "Section Controls"
    ''' <summary>
    ''' Names follow index plus one: Section1 is position 0 and Section5 is position 4. A change to
    ''' section order in the .rpt changes what each property returns, with no error raised here.
    ''' </summary>
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section1 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section2 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section3 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section4 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section5 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Cache adapter for _TextVerticalPortretScund, returning cacheable true, shared logon false and
''' the default timeout regardless of what callers assign.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cached_TextVerticalPortretScund
    Inherits Component
    Implements ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A separate report on every call; the Site is copied so a sited component yields a sited
        ' report.
        Dim report As New _TextVerticalPortretScund
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Always Nothing, whatever the request holds, so no custom cache key is produced.
        Dim key As String = Nothing
        Return key
    End Function

End Class
