''' <summary>
''' Report class bound to the embedded layout crr5.rpt: the C4, C5 and F3 statements
''' (utilsRapoarte.getC5) and the empty report getRaport gives for codes 4, 5 and 33. The section
''' properties read fixed positions in ReportDefinition.Sections: the sections the code reaches by
''' name, 10 of them at positions 0 through 9.
''' </summary>
Public Class crr5
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Adds nothing to the base constructor; which layout this instance shows is decided only by
    ''' the resource properties overridden below.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The setter discards its value, so assigning a different name leaves the report on crr5.rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "crr5.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returning True makes the Crystal engine locate the layout by FullResourceName rather than by
    ''' ResourceName; the setter likewise ignores any value.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The root namespace DevizD prefixed to the file name gives the manifest name of the
            ' embedded crr5.rpt; renaming the file or the namespace without changing this string
            ' leaves the layout unfound when the report loads.
            Return "DevizD.crr5.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property sectiunePozaStampilaTrial() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Browsable(False) and Hidden keep these section properties out of the designer's
            ' property grid and out of designer-written code; the getter reads the collection on
            ' every call and stores nothing.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property identificatorPaginaSus() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section25() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are fetched purely by index, so reordering or inserting a section in
            ' crr5.rpt silently shifts every property from here on to a different section, and an
            ' index past the last section fails at run time.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection21() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection24() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property footerNotaSubsol() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' In this layout the notes footer sits at position 7, after the three detail sections;
            ' the other report classes have no property of this name.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property spatiuStampila() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The stamp space is at position 8 here but at 2 in the four-section layouts and 5 in
            ' the seven-section ones, so code shared across report classes must go through the
            ' property, not a hard-coded index.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property identificatorPaginaJos() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

End Class
