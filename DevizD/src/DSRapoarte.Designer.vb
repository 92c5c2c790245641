Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSRapoarte"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Private tableReteteExplicitate As ReteteExplicitateDataTable
    
    Private tableTabel_C1 As Tabel_C1DataTable
    
    Private tableAntetRaport As AntetRaportDataTable
    
    Private tableTabel_C2 As Tabel_C2DataTable
    
    Private tableTabel_C11 As Tabel_C11DataTable
    
    Private tableTabel_CProd As Tabel_CProdDataTable
    
    Private tableFisaTehnica As FisaTehnicaDataTable
    
    Private tableCuprins As CuprinsDataTable
    
    Private tableNormeExplicitate As NormeExplicitateDataTable
    
    Private tableTabel_C6 As Tabel_C6DataTable
    
    Private tableTabel_C7 As Tabel_C7DataTable
    
    Private tableTabel_C8 As Tabel_C8DataTable
    
    Private tableTabel_C9 As Tabel_C9DataTable
    
    Private tableImaginiInRapoarte As ImaginiInRapoarteDataTable
    
    Private tableOptiuniRaportare As OptiuniRaportareDataTable
    
    Private tableTabel_DG2002 As Tabel_DG2002DataTable
    
    Private tableTabel_DG2008 As Tabel_DG2008DataTable
    
    Private tableTabel_DO2002 As Tabel_DO2002DataTable
    
    Private tableTabel_DO2008 As Tabel_DO2008DataTable
    
    Private tableTabel_F2 As Tabel_F2DataTable
    
    Private tableTabel_F1 As Tabel_F1DataTable
    
    Private tableTabel_BCP As Tabel_BCPDataTable
    
    Private tableSpecInd As SpecIndDataTable
    
    Private tableSpecCap As SpecCapDataTable
    
    Private tableSpecArt As SpecArtDataTable
    
    Private tableraportAC As raportACDataTable
    
    Private tabletmpCorpDeviz As tmpCorpDevizDataTable
    
    Private tableDeviz As DevizDataTable
    
    Private tableRecapitulatie As RecapitulatieDataTable
    
    Private tableParametriDecont As ParametriDecontDataTable
    
    Private tabletmpJoinLinkRecapitulatiiIndici As tmpJoinLinkRecapitulatiiIndiciDataTable
    
    Private tableElementeAntetRaport As ElementeAntetRaportDataTable
    
    Private tableOptiuniRap As OptiuniRapDataTable
    
    Private tableTabel_CSP As Tabel_CSPDataTable
    
    Private tableTabel_DPU_R As Tabel_DPU_RDataTable
    
    Private tableTabel_DPU_Deviz As Tabel_DPU_DevizDataTable
    
    Private tableTabel_DPU_GR As Tabel_DPU_GRDataTable
    
    Private tableIndiciRecapitulatieCumulataC5 As IndiciRecapitulatieCumulataC5DataTable
    
    Private tableRecapitulatieCumulataC5 As RecapitulatieCumulataC5DataTable
    
    Private relationTabel_DPU_Deviz_Tabel_DPU_GR As Global.System.Data.DataRelation
    
    Private relationTabel_DPU_GR_Tabel_DPU_R As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ReteteExplicitate")) Is Nothing) Then
                MyBase.Tables.Add(New ReteteExplicitateDataTable(ds.Tables("ReteteExplicitate")))
            End If
            If (Not (ds.Tables("Tabel_C1")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C1DataTable(ds.Tables("Tabel_C1")))
            End If
            If (Not (ds.Tables("AntetRaport")) Is Nothing) Then
                MyBase.Tables.Add(New AntetRaportDataTable(ds.Tables("AntetRaport")))
            End If
            If (Not (ds.Tables("Tabel_C2")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C2DataTable(ds.Tables("Tabel_C2")))
            End If
            If (Not (ds.Tables("Tabel_C11")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C11DataTable(ds.Tables("Tabel_C11")))
            End If
            If (Not (ds.Tables("Tabel_CProd")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_CProdDataTable(ds.Tables("Tabel_CProd")))
            End If
            If (Not (ds.Tables("FisaTehnica")) Is Nothing) Then
                MyBase.Tables.Add(New FisaTehnicaDataTable(ds.Tables("FisaTehnica")))
            End If
            If (Not (ds.Tables("Cuprins")) Is Nothing) Then
                MyBase.Tables.Add(New CuprinsDataTable(ds.Tables("Cuprins")))
            End If
            If (Not (ds.Tables("NormeExplicitate")) Is Nothing) Then
                MyBase.Tables.Add(New NormeExplicitateDataTable(ds.Tables("NormeExplicitate")))
            End If
            If (Not (ds.Tables("Tabel_C6")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C6DataTable(ds.Tables("Tabel_C6")))
            End If
            If (Not (ds.Tables("Tabel_C7")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C7DataTable(ds.Tables("Tabel_C7")))
            End If
            If (Not (ds.Tables("Tabel_C8")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C8DataTable(ds.Tables("Tabel_C8")))
            End If
            If (Not (ds.Tables("Tabel_C9")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_C9DataTable(ds.Tables("Tabel_C9")))
            End If
            If (Not (ds.Tables("ImaginiInRapoarte")) Is Nothing) Then
                MyBase.Tables.Add(New ImaginiInRapoarteDataTable(ds.Tables("ImaginiInRapoarte")))
            End If
            If (Not (ds.Tables("OptiuniRaportare")) Is Nothing) Then
                MyBase.Tables.Add(New OptiuniRaportareDataTable(ds.Tables("OptiuniRaportare")))
            End If
            If (Not (ds.Tables("Tabel_DG2002")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DG2002DataTable(ds.Tables("Tabel_DG2002")))
            End If
            If (Not (ds.Tables("Tabel_DG2008")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DG2008DataTable(ds.Tables("Tabel_DG2008")))
            End If
            If (Not (ds.Tables("Tabel_DO2002")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DO2002DataTable(ds.Tables("Tabel_DO2002")))
            End If
            If (Not (ds.Tables("Tabel_DO2008")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DO2008DataTable(ds.Tables("Tabel_DO2008")))
            End If
            If (Not (ds.Tables("Tabel_F2")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_F2DataTable(ds.Tables("Tabel_F2")))
            End If
            If (Not (ds.Tables("Tabel_F1")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_F1DataTable(ds.Tables("Tabel_F1")))
            End If
            If (Not (ds.Tables("Tabel_BCP")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_BCPDataTable(ds.Tables("Tabel_BCP")))
            End If
            If (Not (ds.Tables("SpecInd")) Is Nothing) Then
                MyBase.Tables.Add(New SpecIndDataTable(ds.Tables("SpecInd")))
            End If
            If (Not (ds.Tables("SpecCap")) Is Nothing) Then
                MyBase.Tables.Add(New SpecCapDataTable(ds.Tables("SpecCap")))
            End If
            If (Not (ds.Tables("SpecArt")) Is Nothing) Then
                MyBase.Tables.Add(New SpecArtDataTable(ds.Tables("SpecArt")))
            End If
            If (Not (ds.Tables("raportAC")) Is Nothing) Then
                MyBase.Tables.Add(New raportACDataTable(ds.Tables("raportAC")))
            End If
            If (Not (ds.Tables("tmpCorpDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New tmpCorpDevizDataTable(ds.Tables("tmpCorpDeviz")))
            End If
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("Recapitulatie")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDataTable(ds.Tables("Recapitulatie")))
            End If
            If (Not (ds.Tables("ParametriDecont")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriDecontDataTable(ds.Tables("ParametriDecont")))
            End If
            If (Not (ds.Tables("tmpJoinLinkRecapitulatiiIndici")) Is Nothing) Then
                MyBase.Tables.Add(New tmpJoinLinkRecapitulatiiIndiciDataTable(ds.Tables("tmpJoinLinkRecapitulatiiIndici")))
            End If
            If (Not (ds.Tables("ElementeAntetRaport")) Is Nothing) Then
                MyBase.Tables.Add(New ElementeAntetRaportDataTable(ds.Tables("ElementeAntetRaport")))
            End If
            If (Not (ds.Tables("OptiuniRap")) Is Nothing) Then
                MyBase.Tables.Add(New OptiuniRapDataTable(ds.Tables("OptiuniRap")))
            End If
            If (Not (ds.Tables("Tabel_CSP")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_CSPDataTable(ds.Tables("Tabel_CSP")))
            End If
            If (Not (ds.Tables("Tabel_DPU_R")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DPU_RDataTable(ds.Tables("Tabel_DPU_R")))
            End If
            If (Not (ds.Tables("Tabel_DPU_Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DPU_DevizDataTable(ds.Tables("Tabel_DPU_Deviz")))
            End If
            If (Not (ds.Tables("Tabel_DPU_GR")) Is Nothing) Then
                MyBase.Tables.Add(New Tabel_DPU_GRDataTable(ds.Tables("Tabel_DPU_GR")))
            End If
            If (Not (ds.Tables("IndiciRecapitulatieCumulataC5")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciRecapitulatieCumulataC5DataTable(ds.Tables("IndiciRecapitulatieCumulataC5")))
            End If
            If (Not (ds.Tables("RecapitulatieCumulataC5")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieCumulataC5DataTable(ds.Tables("RecapitulatieCumulataC5")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReteteExplicitate() As ReteteExplicitateDataTable
        Get
            Return Me.tableReteteExplicitate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C1() As Tabel_C1DataTable
        Get
            Return Me.tableTabel_C1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AntetRaport() As AntetRaportDataTable
        Get
            Return Me.tableAntetRaport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C2() As Tabel_C2DataTable
        Get
            Return Me.tableTabel_C2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C11() As Tabel_C11DataTable
        Get
            Return Me.tableTabel_C11
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_CProd() As Tabel_CProdDataTable
        Get
            Return Me.tableTabel_CProd
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FisaTehnica() As FisaTehnicaDataTable
        Get
            Return Me.tableFisaTehnica
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cuprins() As CuprinsDataTable
        Get
            Return Me.tableCuprins
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NormeExplicitate() As NormeExplicitateDataTable
        Get
            Return Me.tableNormeExplicitate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C6() As Tabel_C6DataTable
        Get
            Return Me.tableTabel_C6
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C7() As Tabel_C7DataTable
        Get
            Return Me.tableTabel_C7
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C8() As Tabel_C8DataTable
        Get
            Return Me.tableTabel_C8
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_C9() As Tabel_C9DataTable
        Get
            Return Me.tableTabel_C9
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImaginiInRapoarte() As ImaginiInRapoarteDataTable
        Get
            Return Me.tableImaginiInRapoarte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OptiuniRaportare() As OptiuniRaportareDataTable
        Get
            Return Me.tableOptiuniRaportare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DG2002() As Tabel_DG2002DataTable
        Get
            Return Me.tableTabel_DG2002
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DG2008() As Tabel_DG2008DataTable
        Get
            Return Me.tableTabel_DG2008
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DO2002() As Tabel_DO2002DataTable
        Get
            Return Me.tableTabel_DO2002
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DO2008() As Tabel_DO2008DataTable
        Get
            Return Me.tableTabel_DO2008
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_F2() As Tabel_F2DataTable
        Get
            Return Me.tableTabel_F2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_F1() As Tabel_F1DataTable
        Get
            Return Me.tableTabel_F1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_BCP() As Tabel_BCPDataTable
        Get
            Return Me.tableTabel_BCP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SpecInd() As SpecIndDataTable
        Get
            Return Me.tableSpecInd
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SpecCap() As SpecCapDataTable
        Get
            Return Me.tableSpecCap
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SpecArt() As SpecArtDataTable
        Get
            Return Me.tableSpecArt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property raportAC() As raportACDataTable
        Get
            Return Me.tableraportAC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tmpCorpDeviz() As tmpCorpDevizDataTable
        Get
            Return Me.tabletmpCorpDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Deviz() As DevizDataTable
        Get
            Return Me.tableDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Recapitulatie() As RecapitulatieDataTable
        Get
            Return Me.tableRecapitulatie
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ParametriDecont() As ParametriDecontDataTable
        Get
            Return Me.tableParametriDecont
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tmpJoinLinkRecapitulatiiIndici() As tmpJoinLinkRecapitulatiiIndiciDataTable
        Get
            Return Me.tabletmpJoinLinkRecapitulatiiIndici
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ElementeAntetRaport() As ElementeAntetRaportDataTable
        Get
            Return Me.tableElementeAntetRaport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OptiuniRap() As OptiuniRapDataTable
        Get
            Return Me.tableOptiuniRap
        End Get
    End Property
    
End Class
