' Connects the embedded _TextVerticalPortret.rpt layout to a typed report class and exposes that
' class to the Crystal Reports cache. _TextVerticalPortret names its layout through two constant
' resource properties and returns five sections by index. Cached_TextVerticalPortret creates a new
' report each time CreateReport is called and passes along its Site. It gives fixed cache settings
' whose setters have no effect.
Option Compare Text
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

Public Class _TextVerticalPortret
    Inherits ReportClass

    ''' <summary>
    ''' Resource file name returned as a constant; the setter cannot redirect the class to another
    ''' layout.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "_TextVerticalPortret.rpt"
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
    ''' Qualified manifest name of the same .rpt; it has to agree with ResourceName and with where
    ''' the file is embedded.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD._TextVerticalPortret.rpt"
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
    ''' Here the name tracks position plus one: Section1 reads index 0, Section3 reads index 2 and
    ''' Section5 reads index 4. That only holds while the .rpt keeps its sections in this order. The
    ''' attributes hide these properties from the property grid and from serialized designer code.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5 As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Cache adapter for _TextVerticalPortret; IsCacheable true, ShareDBLogonInfo false, CacheTimeOut
''' the library default, none settable.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cached_TextVerticalPortret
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
        ' Each call builds a fresh report and gives it this component's Site, which is Nothing
        ' when the component is not sited.
        Dim report As New _TextVerticalPortret
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The RequestContext is ignored and Nothing is returned, so no per-request key is
        ' contributed.
        Dim key As String = Nothing
        Return key
    End Function

End Class
