' Packages the crr11 Crystal Reports layout as a typed ReportClass, together with an ICachedReport
' component the report cache uses to create it. The component builds a new crr11 for each
' CreateReport call and gives the cache fixed answers: cacheable, no shared database logon, and
' the library's default timeout. crr11 loads its layout through the resource name overrides and
' maps 34 section properties onto positions 0 to 33 of ReportDefinition.Sections, so those
' positions must match the section order saved in crr11.rpt.
Imports System
Imports System.ComponentModel

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The icon is the report.bmp bitmap resource found in the assembly of ExportOptions. This
''' component is the cache-facing factory for crr11 and holds no state of its own.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class Cachedcrr11
	Inherits Component
	Implements ICachedReport

	''' <summary>
	''' Each call returns a separate crr11, so one caller's changes to a report object are not seen
	''' by another caller through this method.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		Dim document As New crr11()
		' Hands the wrapper's Site to the new report so both share one container; an unsited
		' wrapper passes Nothing.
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
	''' Constant True with a setter that does nothing, so code that assigns False still sees True on
	''' the next read.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property

	''' <summary>
	''' Always False regardless of assignment, so the cache keeps logon information separate for
	''' each report instance.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property

	''' <summary>
	''' Reads the library's default timeout constant each time; assigned values are thrown away, so
	''' only a change to this getter alters the timeout.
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
''' Typed report class for crr11. Every section property reads ReportDefinition.Sections at a
''' hard-coded position, 34 of them in order from 0 to 33. The number in a property's name is
''' unrelated to its position. For example, Section5 is position 0 while Section1 is position 28. If
''' sections are inserted, removed or moved in crr11.rpt, every index after the change must shift
''' with it.
''' </summary>
Public Class crr11
	Inherits ReportClass

#Region " DO NOT MODIFY CODE IN THIS REGION!  "

	''' <summary>
	''' Forwards to ReportClass without setup of its own; the layout is found through the
	''' ResourceName and FullResourceName overrides at the end of this class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' These properties are hidden from the property grid and from designer code serialization,
	''' since each is only a lookup into ReportDefinition and has no stored value to save.
	''' </summary>
	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section5() As Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property

	''' <summary>
	''' Position 1, right after Section5, so this section is second in the report's section order.
	''' </summary>
	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property sectiunePozaStampilaTrial() As Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property PageHeaderSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property identificator() As Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property identificatorPaginaSus() As Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section4() As Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property spatiuTitlu() As Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section3() As Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property PageHeaderSection2() As Section
		Get
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section8() As Section
		Get
			Return Me.ReportDefinition.Sections(9)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section21() As Section
		Get
			Return Me.ReportDefinition.Sections(10)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section22() As Section
		Get
			Return Me.ReportDefinition.Sections(11)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property PageHeaderSection3() As Section
		Get
			Return Me.ReportDefinition.Sections(12)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property PageHeaderSection4() As Section
		Get
			Return Me.ReportDefinition.Sections(13)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property PageHeaderSection5() As Section
		Get
			Return Me.ReportDefinition.Sections(14)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property PageHeaderSection6() As Section
		Get
			Return Me.ReportDefinition.Sections(15)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property GroupHeaderSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(16)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section6() As Section
		Get
			Return Me.ReportDefinition.Sections(17)
		End Get
	End Property

	''' <summary>
	''' Five detail sections follow one another at positions 18 to 22, DetailSection1 to
	''' DetailSection5, so a sixth one added in the layout would push GroupFooterSection1 and
	''' everything after it up by one.
	''' </summary>
	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property DetailSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(18)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property DetailSection2() As Section
		Get
			Return Me.ReportDefinition.Sections(19)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property DetailSection3() As Section
		Get
			Return Me.ReportDefinition.Sections(20)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property DetailSection4() As Section
		Get
			Return Me.ReportDefinition.Sections(21)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property DetailSection5() As Section
		Get
			Return Me.ReportDefinition.Sections(22)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property GroupFooterSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(23)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section15() As Section
		Get
			Return Me.ReportDefinition.Sections(24)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section12() As Section
		Get
			Return Me.ReportDefinition.Sections(25)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section14() As Section
		Get
			Return Me.ReportDefinition.Sections(26)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property ReportFooterSection2() As Section
		Get
			Return Me.ReportDefinition.Sections(27)
		End Get
	End Property

	''' <summary>
	''' Section1 sits near the end at position 28, between ReportFooterSection2 at 27 and Section13
	''' at 29, which shows that the numbered names follow no positional order.
	''' </summary>
	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section1() As Section
		Get
			Return Me.ReportDefinition.Sections(28)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section13() As Section
		Get
			Return Me.ReportDefinition.Sections(29)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property ReportFooterSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(30)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property spatiuStampila() As Section
		Get
			Return Me.ReportDefinition.Sections(31)
		End Get
	End Property

	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property Section29() As Section
		Get
			Return Me.ReportDefinition.Sections(32)
		End Get
	End Property

	''' <summary>
	''' Position 33 is the highest index used, so crr11.rpt must contain at least 34 sections or
	''' reading this property fails.
	''' </summary>
	<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden), Browsable(False)> _
	Public ReadOnly Property identificatorPaginaJos() As Section
		Get
			Return Me.ReportDefinition.Sections(33)
		End Get
	End Property

	''' <summary>
	''' Short file name of the embedded layout; assignments are ignored, so it always reads
	''' crr11.rpt.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "crr11.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property

    ''' <summary>
    ''' Constant True with a setter that discards its value, so no caller can switch this report to
    ''' False.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Must equal the manifest name of the embedded layout, the root namespace DevizD followed by
    ''' crr11.rpt. Renaming the file or the project's root namespace without changing this string
    ''' stops the report from finding its layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD.crr11.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property
#End Region

End Class
