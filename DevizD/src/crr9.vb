' Wraps the Crystal Reports layout embedded as DevizD.crr9.rpt in a typed report class, so callers
' get named Section objects instead of indexing the section collection by hand. The three
' overridden resource properties are fixed: their getters return constants and their setters
' ignore what is assigned, so the engine always finds the same embedded layout. Every section
' accessor is a read-only property that reads ReportDefinition.Sections at a hard-coded zero-based
' index on each call and keeps no copy in a field. The accessors cover indexes 0 through 33, one
' per index, and nothing here checks a returned section's name against the property name.
Option Compare Text

Imports System.ComponentModel

''' <summary>
''' crr9 follows the same pattern as crr8 with 34 sections, indexes 0 through 33, taken by position
''' from crr9.rpt. Reordering sections in that layout shifts these mappings without any build error.
''' </summary>
Public Class crr9
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The constructor adds no setup of its own, so any loading of the layout happens in the base
    ''' ReportClass through the resource names below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The setter discards assignments; change this string and the embedded file together.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' This short name must stay the file-name part of FullResourceName; if the two drift
            ' apart, they point at different resources.
            Return "crr9.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The getter returns True whatever is assigned, so setting this property to False has no
    ''' effect.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The embedded layout is looked up by this full name, DevizD plus the file name. It must
    ''' change with any rename of crr9.rpt or of the namespace.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' This is the string the base class resolves against the assembly's embedded
            ' resources, so it must match the manifest name exactly, including the dot-separated
            ' namespace prefix.
            Return "DevizD.crr9.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' These attributes keep section accessors out of the property grid and designer serialization;
    ''' the same pair repeats below.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section7 is index 0 here but 14 in crr8. Numbered names do not correspond between
            ' the two reports.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Index 1 sits between Section7 at 0 and the first page header at 2, so it is the second
    ''' section of the layout.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property sectiunePozaStampilaTrial() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' The four PageHeaderSection properties are in numeric order but spread out, at indexes 2, 9,
    ''' 12 and 14, with other sections between them.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Each getter below repeats the same lookup with no caching, so a property always reflects the
    ''' section currently at that index in ReportDefinition.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property identificator() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' identificator sits directly before identificatorPaginaSus. crr8 has no property of
            ' this name, so shared code must know which report it holds before reading it.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property identificatorPaginaSus() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 here versus 3 in crr8.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    ''' <summary>
    ''' Numbered names do not follow position: Section6 is at index 5 and Section5 at index 6, so
    ''' the lower number comes later in the layout.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Because sections are fetched by position, inserting one section anywhere before index 7
    ''' would make this property return what is now identificator's neighbour at 6, with no error
    ''' raised.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property spatiuTitlu() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 7 here versus 6 in crr8.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    ''' <summary>
    ''' Section11 at index 8 and Section10 at index 10 are again reversed relative to their numbers,
    ''' with PageHeaderSection2 between them.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    ''' <summary>
    ''' Section21 at 11 and Section22 at 13 bracket PageHeaderSection3 at 12, so these three read in
    ''' alternating order.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section21() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section22() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property

    ''' <summary>
    ''' Indexes 15 to 18 hold Section2, Section9, Section4 and Section8 in that order. Code that
    ''' loops over these names by number will not visit the sections in layout order.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(15)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(16)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(17)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(18)
        End Get
    End Property

    ''' <summary>
    ''' The three detail sections occupy one contiguous block, so any code that walks details by
    ''' index can use the range 19 to 21 without skipping other sections.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Unlike crr8, the detail sections here run in numeric order, DetailSection1 to
            ' DetailSection3 at indexes 19 to 21.
            Return Me.ReportDefinition.Sections(19)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(20)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(21)
        End Get
    End Property

    ''' <summary>
    ''' Section3 at index 22 is the only section between the last detail section and the first
    ''' footer-named section.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(22)
        End Get
    End Property

    ''' <summary>
    ''' The footer-named properties do not run in numeric order either: ReportFooterSection2, 4, 3
    ''' and 1 take indexes 23 to 26, then 6 at 28 and 5 at 30. For example, ReportFooterSection1 is
    ''' three places after ReportFooterSection2, not before it.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(23)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(24)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(25)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(26)
        End Get
    End Property

    ''' <summary>
    ''' Section28 at 27 and Section1 at 29 sit between footer-named sections. Removing any one of
    ''' them in the layout would shift every later accessor down by one, so ReportFooterSection6
    ''' would then return what Section1 returns now.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section28() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(27)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(28)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(29)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(30)
        End Get
    End Property

    ''' <summary>
    ''' The numbering gap between Section28 and Section29 is filled by other sections: Section29
    ''' comes two places after this one, at 32.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property spatiuStampila() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 31 here versus 47 in crr8.
            Return Me.ReportDefinition.Sections(31)
        End Get
    End Property

    ''' <summary>
    ''' Section29 at 32 is the last numbered Section property, one place before
    ''' identificatorPaginaJos.
    ''' </summary>
    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section29() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(32)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property identificatorPaginaJos() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Last section in both reports. Here it needs index 33, so the layout must hold at
            ' least 34 sections or this getter throws.
            Return Me.ReportDefinition.Sections(33)
        End Get
    End Property

End Class
