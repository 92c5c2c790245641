' Pairs the embedded _TextVerticalLandscapeIngust.rpt layout with a typed report class and a cache
' adapter for it. The report class resolves its layout through two fixed resource names and reads
' five sections from ReportDefinition by position on every access.
' Cached_TextVerticalLandscapeIngust returns a new report from each CreateReport call, carrying
' over its own Site. It answers the cache's questions with constants.
Option Compare Text
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

Public Class _TextVerticalLandscapeIngust
    Inherits ReportClass

    ''' <summary>
    ''' Fixed file name of the embedded layout; assignments are dropped by the empty setter.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "_TextVerticalLandscapeIngust.rpt"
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
    ''' Full manifest name, DevizD plus the file name; renaming the .rpt means changing this and
    ''' ResourceName together.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD._TextVerticalLandscapeIngust.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Only runs the base constructor; no sections are set up here, and the properties below read
    ''' whatever the base class loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region "Section Controls"
    ''' <summary>
    ''' Positions 0 to 4 are named Section10, Section9, Section11, Section33 and Section35, so names
    ''' carry no ordering. Moving a section in the .rpt shifts which one each property returns. Each
    ''' read looks the section up again rather than keeping a reference.
    ''' </summary>
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section10 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section9 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section11 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section33 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Browsable(false)> _
    Public ReadOnly Property Section35 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Cache adapter for _TextVerticalLandscapeIngust: cacheable, no shared database logon and the
''' default timeout, all returned as constants whatever a caller assigns.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cached_TextVerticalLandscapeIngust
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
        ' A new report per call; copying Site keeps it in the same container as this component, or
        ' leaves it unsited when Site is Nothing.
        Dim report As New _TextVerticalLandscapeIngust
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request, so this class supplies no custom key.
        Dim key As String = Nothing
        Return key
    End Function

End Class
