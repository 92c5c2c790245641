' Wraps the compiled crr7 Crystal Reports definition and a toolbox component that hands out
' instances of it. crr7 extends ReportClass and fixes the embedded resource name its definition is
' loaded from. It exposes each of the 33 sections of that definition as a read-only property,
' indexed by position 0 through 32. Cachedcrr7 implements ICachedReport: CreateReport builds a
' fresh crr7 that shares the component's Site. The cache-related properties return constants and
' discard anything assigned to them, so callers cannot change caching through them.
Imports System.ComponentModel

''' <summary>
''' Typed wrapper around crr7.rpt; loading and rendering come from the inherited ReportClass, and
''' this class supplies only the resource names and named section accessors.
''' </summary>
Public Class crr7

    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' File name of the embedded report; the empty setter means it cannot be replaced at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "crr7.rpt"
        End Get
        Set 
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True, since the setter does nothing with the assigned value.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Must equal the manifest resource name of the embedded crr7.rpt, that is, the DevizD root
    ''' namespace plus the file name; renaming the file or the namespace without updating this
    ''' string breaks the match.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD.crr7.rpt"
        End Get
        Set
            'do nothing
        End Set
    End Property

	#Region "Section Properties"
	''' <summary>
	''' Browsable(False) hides these properties from the property grid, and
	''' DesignerSerializationVisibility.Hidden keeps the designer from serializing them, since each
	''' one only reads a section out of the loaded definition.
	''' </summary>
	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Lookup is by position in ReportDefinition.Sections, so adding, removing or
			' reordering sections in crr7.rpt silently moves every later property onto a different
			' section.
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property sectiunePozaStampilaTrial() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' This index matches crr6, but most do not: crr6 puts Section2 at 0, while here
			' Section4 is at 0 and Section2 at 5.
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property identificator() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property identificatorPaginaSus() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Numbers in names are not positions: Section9 is index 6 while Section3 is index 8.
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property spatiuTitlu() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(9)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Section10 happens to sit at index 10; the match is coincidental, as Section1 at 17
			' and Section6 at 18 show.
			Return Me.ReportDefinition.Sections(10)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section21() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(11)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section22() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(12)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(13)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(14)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section25() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(15)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Only one detail section exists here, at index 16, whereas crr6 has two at 19 and 20;
			' code written against crr6's DetailSection2 has no counterpart in this class.
			Return Me.ReportDefinition.Sections(16)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(17)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(18)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(19)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Footer numbering is scrambled by position: ReportFooterSection4, 2, 5, 3 and 1
			' occupy indices 20 through 24 in that order.
			Return Me.ReportDefinition.Sections(20)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(21)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(22)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(23)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' ReportFooterSection1 is index 24 here but index 21 in crr6, so the same property
			' name reaches different positions in the two reports.
			Return Me.ReportDefinition.Sections(24)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section28() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(25)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(26)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(27)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section29() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(28)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(29)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property spatiuStampila() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' spatiuStampila is index 30 here and 32 in crr6, so shared code needs to use the
			' property, not a hard-coded number.
			Return Me.ReportDefinition.Sections(30)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section30() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(31)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property identificatorPaginaJos() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Highest index, 32; the class therefore expects exactly 33 sections, numbered 0 to 32
			' with no gaps.
			Return Me.ReportDefinition.Sections(32)
		End Get
	End Property
	#End Region

End Class

#Region "Cached Report Source Class"
''' <summary>
''' Toolbox component whose icon is the report.bmp resource found through the ExportOptions type in
''' CrystalDecisions.Shared; it exposes crr7 through ICachedReport with hard-coded cache settings.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedcrr7
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Constructs a new crr7 per call, typed as the base ReportDocument; keeping or reusing the
    ''' returned document is left to the caller.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New crr7()

		' Gives the report this component's container and design-time services; if the component
		' is unsited, the report's Site becomes Nothing.
		rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    ''' <summary>
    ''' Always False, and the empty setter throws away any assigned value.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
		Set(ByVal Value As Boolean)
		End Set
    End Property

    ''' <summary>
    ''' Returns the library's DEFAULT_TIMEOUT, and since the setter discards its argument, only a
    ''' code change can alter the timeout.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
		Set(ByVal Value As System.TimeSpan)
		End Set
    End Property

    ''' <summary>
    ''' Constant True, so consumers checking it treat crr7 documents as cacheable; assignments have
    ''' no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
		Set(ByVal Value As Boolean)
		End Set
    End Property

    ''' <summary>
    ''' The request context is ignored, so the answer is the same for every request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' Nothing signals that this component provides no customized cache key.
		Dim key As String = Nothing

        Return key
    End Function
End Class
#End Region
