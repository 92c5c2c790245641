' Binds the embedded _TextVerticalLandscape.rpt layout to a typed report class and wraps that
' class for the Crystal Reports cache. _TextVerticalLandscape loads its layout by resource name
' and exposes five sections by position. Cached_TextVerticalLandscape builds a new instance on
' each CreateReport call and copies its own Site onto it. Its cache settings are constants, and
' their setters ignore assignments.
Option Compare Text
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

Public Class _TextVerticalLandscape
    Inherits ReportClass

    ''' <summary>
    ''' Short resource name of the layout; the setter discards writes, so the class always loads the
    ''' same .rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "_TextVerticalLandscape.rpt"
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
    ''' Namespace-qualified manifest name; the DevizD prefix must match where the .rpt is embedded
    ''' in the assembly for the layout to be found, and it must stay in step with ResourceName.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD._TextVerticalLandscape.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

#Region "Section Controls"
    ''' <summary>
    ''' Each section property indexes ReportDefinition.Sections by position, 0 to 4 here, and the
    ''' number in a name does not match its index: Section10 is 0 and Section9 is 1. Reordering
    ''' sections in the .rpt therefore changes what each property returns without any error. The
    ''' attributes keep these properties out of the property grid and out of designer-generated
    ''' code.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section10 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section9 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section11 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section33 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section35 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Cache adapter for _TextVerticalLandscape. IsCacheable is always true, ShareDBLogonInfo is always
''' false, and CacheTimeOut is the library default; none of these can be changed through the
''' setters.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cached_TextVerticalLandscape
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
        ' Each call yields a separate report instance; the cache, not this class, decides how long
        ' it is kept.
        Dim report As New _TextVerticalLandscape
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing without reading the RequestContext, so no request-specific part is added
        ' to the cache key.
        Dim key As String = Nothing
        Return key
    End Function

End Class
