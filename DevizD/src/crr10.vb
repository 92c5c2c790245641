' Wraps an embedded Crystal Reports layout as a typed report class, and adds a component that lets
' the Crystal Reports cache build and reuse that report. The cache calls Cachedcrr10.CreateReport
' to get fresh crr10 instances and reads IsCacheable, ShareDBLogonInfo and CacheTimeOut to decide
' its policy. Each of those getters returns a fixed value, and each setter throws away what it is
' given. crr10 finds its layout through its resource name overrides and exposes each section by a
' fixed position in ReportDefinition.Sections, so those positions must follow the section order
' saved in the .rpt.
Imports System
Imports System.ComponentModel

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The toolbox icon is the bitmap resource named report.bmp, looked up in the assembly that defines
''' ExportOptions. The class implements ICachedReport so that a Crystal Reports cache can create and
''' hold crr10 instances through it.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class Cachedcrr10
	Inherits Component
	Implements ICachedReport

	''' <summary>
	''' Builds a new crr10 on every call instead of handing back a shared instance, so any reuse
	''' across requests is up to the cache that calls this method.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		Dim document As New crr10()
		' Copies this component's Site so the report sits in the same container as its wrapper; if
		' the wrapper is not sited, Site is Nothing and the report gets Nothing as well.
		document.Site = Me.Site
		Return document
	End Function

	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		Dim key As String = Nothing
		'
		' The default is to return Nothing, which tells CR to use it's default
		' caching policy.  Add your own logic here (if necessary) to create a string
		' to use as a dictionary key. Return Nothing if the default is OK.
		'
		Return key
	End Function

	''' <summary>
	''' Always answers True, and the setter drops its value, so assigning False has no effect;
	''' caching can only be turned off by changing the getter.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property

	''' <summary>
	''' Fixed at False with an ignored setter, so the cache is always told not to share database
	''' logon information between instances of this report.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property

	''' <summary>
	''' Hands back the library's default timeout constant on every read; any value assigned is
	''' discarded, so a different timeout requires changing this getter.
	''' </summary>
	Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal value As TimeSpan)
		End Set
	End Property
End Class

''' <summary>
''' Typed report class for the crr10 layout. Its 28 section properties each read
''' ReportDefinition.Sections at a fixed position, covering indices 0 to 27 in order. The index
''' decides which section comes back, not the property name. If sections are added, removed or
''' reordered in the .rpt, these indices must be updated, or a property returns the wrong section or
''' fails on an out-of-range index.
''' </summary>
Public Class crr10
	Inherits ReportClass

#Region " DO NOT MODIFY CODE IN THIS REGION!  "

	''' <summary>
	''' Only forwards to ReportClass; the layout is located through the resource name overrides at
	''' the end of the class, not here.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Browsable(False) keeps these properties out of the property grid, and the Hidden setting
	''' stops the designer from writing them into generated code, because each one is read afresh
	''' from ReportDefinition every time.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section1() As Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property PageHeaderSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property identificatorPaginaSus() As Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property PageHeaderSection2() As Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property spatiuTitlu() As Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection2() As Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection3() As Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property

	''' <summary>
	''' Names do not follow index order: GroupHeaderSection16 is at position 8, between
	''' GroupHeaderSection3 at 7 and GroupHeaderSection4 at 9, so find a section by its property
	''' name, not by counting the number in the name.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection16() As Section
		Get
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection4() As Section
		Get
			Return Me.ReportDefinition.Sections(9)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection5() As Section
		Get
			Return Me.ReportDefinition.Sections(10)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection6() As Section
		Get
			Return Me.ReportDefinition.Sections(11)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection7() As Section
		Get
			Return Me.ReportDefinition.Sections(12)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection8() As Section
		Get
			Return Me.ReportDefinition.Sections(13)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection9() As Section
		Get
			Return Me.ReportDefinition.Sections(14)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection10() As Section
		Get
			Return Me.ReportDefinition.Sections(15)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection11() As Section
		Get
			Return Me.ReportDefinition.Sections(16)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection12() As Section
		Get
			Return Me.ReportDefinition.Sections(17)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection13() As Section
		Get
			Return Me.ReportDefinition.Sections(18)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection14() As Section
		Get
			Return Me.ReportDefinition.Sections(19)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection15() As Section
		Get
			Return Me.ReportDefinition.Sections(20)
		End Get
	End Property

	''' <summary>
	''' The numbered names jump here: Section14 is position 21 and Section28 is position 24, so the
	''' number in the name says nothing about where the section lies.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section14() As Section
		Get
			Return Me.ReportDefinition.Sections(21)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupFooterSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(22)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupFooterSection2() As Section
		Get
			Return Me.ReportDefinition.Sections(23)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section28() As Section
		Get
			Return Me.ReportDefinition.Sections(24)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property spatiuStampila() As Section
		Get
			Return Me.ReportDefinition.Sections(25)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section19() As Section
		Get
			Return Me.ReportDefinition.Sections(26)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property identificatorPaginaJos() As Section
		Get
			Return Me.ReportDefinition.Sections(27)
		End Get
	End Property

	''' <summary>
	''' Short file name of the layout; the setter ignores assignments, so the name stays crr10.rpt.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "crr10.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Must match the manifest name under which crr10.rpt is embedded, which is the root namespace
    ''' DevizD followed by the file name. Renaming the file or the root namespace without updating
    ''' this string leaves the report unable to find its layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD.crr10.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property
#End Region

End Class
