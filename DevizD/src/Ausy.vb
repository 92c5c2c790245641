' Wraps two compiled Crystal Reports definitions so they can be used from code and from the Visual
' Studio designer. crr6 is a strongly typed ReportClass. It names the embedded .rpt resource it is
' loaded from and exposes each report section as a read-only property, picked by a fixed position
' in ReportDefinition.Sections. Cachedcrr5 and Cachedcrr6 are toolbox components that implement
' ICachedReport. A holder of one calls CreateReport to get a new crr5 or crr6 document, which
' takes over the component's Site. Their cache settings are constants in the getters, and every
' setter discards its value, so changing cache behaviour means editing this code.
Imports System.ComponentModel

''' <summary>
''' The toolbox icon is the report.bmp resource, looked up in the assembly and namespace of the
''' CrystalDecisions.Shared ExportOptions type rather than in this project.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedcrr5
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Builds a new crr5 on each call rather than handing back a shared instance; any reuse of
    ''' documents is up to whatever consumes this ICachedReport. The result is typed as
    ''' ReportDocument, so callers see only the base report API unless they cast.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New crr5()

		' Copying Site gives the report the same container and design-time services as this
		' component; when the component is not sited, Site is Nothing and the new report is left
		' unsited as well.
		rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    ''' <summary>
    ''' Always returns False, and the empty setter drops any assignment, so setting this property to
    ''' True leaves the getter's answer unchanged.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
		Set(ByVal Value As Boolean)
		End Set
    End Property

    ''' <summary>
    ''' The timeout is the library's DEFAULT_TIMEOUT constant; because the setter ignores its value,
    ''' a different timeout can only come from changing this getter.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
		Set(ByVal Value As System.TimeSpan)
		End Set
    End Property

    ''' <summary>
    ''' Fixed at True, so anything that checks this property will treat documents from CreateReport
    ''' as eligible for caching; assignments are dropped like those of the other properties.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
		Set(ByVal Value As Boolean)
		End Set
    End Property

    ''' <summary>
    ''' The request argument is never read, so every request context produces the same result.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' Returning Nothing means this component supplies no customized cache key of its own.
		Dim key As String = Nothing

        Return key
    End Function
End Class

''' <summary>
''' Gives named, typed access to the crr6.rpt report; the inherited ReportClass does the loading and
''' rendering, while this class only fixes the resource names and maps sections to properties.
''' </summary>
Public Class crr6

    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Short file name of the report; the setter does nothing, so this name cannot be redirected at
    ''' run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "crr6.rpt"
        End Get
        Set 
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Reported as True whatever is assigned, since the setter ignores its value.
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
    ''' Manifest resource name of the embedded .rpt, made of the DevizD root namespace followed by
    ''' the file name; if the file is renamed or moved, or the root namespace changes, this string
    ''' has to be changed to match the new resource name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DevizD.crr6.rpt"
        End Get
        Set
            'do nothing
        End Set
    End Property

	#Region "Section Properties"
	''' <summary>
	''' Every section property below has the same shape: Browsable(False) keeps it out of the
	''' property grid, and DesignerSerializationVisibility.Hidden stops the designer from writing it
	''' into generated code, because the value is read from the loaded definition and never set.
	''' </summary>
	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Sections are addressed by position, not by name, so each index is only correct while
			' the section order inside crr6.rpt stays the same; inserting or deleting a section in
			' the report designer shifts every later index.
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property sectiunePozaStampilaTrial() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Index 1 is sectiunePozaStampilaTrial in crr7 as well, but most names do not line up
			' between the two reports: Section2 is index 0 here and index 5 in crr7.
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property identificator() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' identificator and identificatorPaginaSus take the adjacent indices 3 and 4.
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
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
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
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Digits in these names are not positions: Section1 maps to index 8, Section2 to 0 and
			' Section3 to 18.
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(9)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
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
	Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(12)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(13)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(14)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(15)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(16)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section25() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(17)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(18)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' The two detail sections sit next to each other at indices 19 and 20, so moving
			' either one in the designer changes both this mapping and DetailSection2's.
			Return Me.ReportDefinition.Sections(19)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(20)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Footer properties are not in numeric order either: ReportFooterSection1, 2, 5, 6, 7
			' and 4 take indices 21 through 26 in that order.
			Return Me.ReportDefinition.Sections(21)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(22)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(23)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(24)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(25)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(26)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section28() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(27)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection9() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(28)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(29)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section29() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(30)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(31)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property spatiuStampila() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' spatiuStampila is index 32 here but index 30 in crr7, so code shared between the two
			' reports must go through the property rather than a raw index.
			Return Me.ReportDefinition.Sections(32)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section30() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(33)
		End Get
	End Property

	<Browsable(False),  _
	DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property identificatorPaginaJos() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' The last index is 34, so this class assumes the definition has 35 sections, numbered
			' 0 to 34 with no gaps.
			Return Me.ReportDefinition.Sections(34)
		End Get
	End Property
	#End Region

End Class

#Region "Cached Report Source Class"
''' <summary>
''' Same fixed cache settings as Cachedcrr5, except that it builds crr6, the report class defined
''' above in this file.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedcrr6
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call returns a brand-new crr6, which the base class loads from the DevizD.crr6.rpt
        ' resource named in FullResourceName.
        Dim rptDoc As New crr6()

		' Passes this component's Site on to the new document, so a sited component yields a sited
		' report and an unsited one yields Nothing.
		rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Constant False; the empty setter below means assigning True has no effect.
            Return False
        End Get
		Set(ByVal Value As Boolean)
		End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Library default timeout; assignments are ignored.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
		Set(ByVal Value As System.TimeSpan)
		End Set
    End Property

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Constant True regardless of assignments.
            Return True
        End Get
		Set(ByVal Value As Boolean)
		End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' The request is not used, and Nothing is returned, so no custom key is supplied.
		Dim key As String = Nothing

        Return key
    End Function
End Class
#End Region
