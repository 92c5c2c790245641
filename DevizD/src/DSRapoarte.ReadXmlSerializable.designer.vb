Option Strict Off

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_CSP() As Tabel_CSPDataTable
        Get
            Return Me.tableTabel_CSP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DPU_R() As Tabel_DPU_RDataTable
        Get
            Return Me.tableTabel_DPU_R
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DPU_Deviz() As Tabel_DPU_DevizDataTable
        Get
            Return Me.tableTabel_DPU_Deviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tabel_DPU_GR() As Tabel_DPU_GRDataTable
        Get
            Return Me.tableTabel_DPU_GR
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndiciRecapitulatieCumulataC5() As IndiciRecapitulatieCumulataC5DataTable
        Get
            Return Me.tableIndiciRecapitulatieCumulataC5
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RecapitulatieCumulataC5() As RecapitulatieCumulataC5DataTable
        Get
            Return Me.tableRecapitulatieCumulataC5
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSRapoarte = CType(MyBase.Clone,DSRapoarte)
        cln.InitVars
        cln.InitExpressions
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableReteteExplicitate = CType(MyBase.Tables("ReteteExplicitate"),ReteteExplicitateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReteteExplicitate) Is Nothing) Then
                Me.tableReteteExplicitate.InitVars
            End If
        End If
        Me.tableTabel_C1 = CType(MyBase.Tables("Tabel_C1"),Tabel_C1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C1) Is Nothing) Then
                Me.tableTabel_C1.InitVars
            End If
        End If
        Me.tableAntetRaport = CType(MyBase.Tables("AntetRaport"),AntetRaportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAntetRaport) Is Nothing) Then
                Me.tableAntetRaport.InitVars
            End If
        End If
        Me.tableTabel_C2 = CType(MyBase.Tables("Tabel_C2"),Tabel_C2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C2) Is Nothing) Then
                Me.tableTabel_C2.InitVars
            End If
        End If
        Me.tableTabel_C11 = CType(MyBase.Tables("Tabel_C11"),Tabel_C11DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C11) Is Nothing) Then
                Me.tableTabel_C11.InitVars
            End If
        End If
        Me.tableTabel_CProd = CType(MyBase.Tables("Tabel_CProd"),Tabel_CProdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_CProd) Is Nothing) Then
                Me.tableTabel_CProd.InitVars
            End If
        End If
        Me.tableFisaTehnica = CType(MyBase.Tables("FisaTehnica"),FisaTehnicaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFisaTehnica) Is Nothing) Then
                Me.tableFisaTehnica.InitVars
            End If
        End If
        Me.tableCuprins = CType(MyBase.Tables("Cuprins"),CuprinsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCuprins) Is Nothing) Then
                Me.tableCuprins.InitVars
            End If
        End If
        Me.tableNormeExplicitate = CType(MyBase.Tables("NormeExplicitate"),NormeExplicitateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNormeExplicitate) Is Nothing) Then
                Me.tableNormeExplicitate.InitVars
            End If
        End If
        Me.tableTabel_C6 = CType(MyBase.Tables("Tabel_C6"),Tabel_C6DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C6) Is Nothing) Then
                Me.tableTabel_C6.InitVars
            End If
        End If
        Me.tableTabel_C7 = CType(MyBase.Tables("Tabel_C7"),Tabel_C7DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C7) Is Nothing) Then
                Me.tableTabel_C7.InitVars
            End If
        End If
        Me.tableTabel_C8 = CType(MyBase.Tables("Tabel_C8"),Tabel_C8DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C8) Is Nothing) Then
                Me.tableTabel_C8.InitVars
            End If
        End If
        Me.tableTabel_C9 = CType(MyBase.Tables("Tabel_C9"),Tabel_C9DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_C9) Is Nothing) Then
                Me.tableTabel_C9.InitVars
            End If
        End If
        Me.tableImaginiInRapoarte = CType(MyBase.Tables("ImaginiInRapoarte"),ImaginiInRapoarteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImaginiInRapoarte) Is Nothing) Then
                Me.tableImaginiInRapoarte.InitVars
            End If
        End If
        Me.tableOptiuniRaportare = CType(MyBase.Tables("OptiuniRaportare"),OptiuniRaportareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOptiuniRaportare) Is Nothing) Then
                Me.tableOptiuniRaportare.InitVars
            End If
        End If
        Me.tableTabel_DG2002 = CType(MyBase.Tables("Tabel_DG2002"),Tabel_DG2002DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DG2002) Is Nothing) Then
                Me.tableTabel_DG2002.InitVars
            End If
        End If
        Me.tableTabel_DG2008 = CType(MyBase.Tables("Tabel_DG2008"),Tabel_DG2008DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DG2008) Is Nothing) Then
                Me.tableTabel_DG2008.InitVars
            End If
        End If
        Me.tableTabel_DO2002 = CType(MyBase.Tables("Tabel_DO2002"),Tabel_DO2002DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DO2002) Is Nothing) Then
                Me.tableTabel_DO2002.InitVars
            End If
        End If
        Me.tableTabel_DO2008 = CType(MyBase.Tables("Tabel_DO2008"),Tabel_DO2008DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DO2008) Is Nothing) Then
                Me.tableTabel_DO2008.InitVars
            End If
        End If
        Me.tableTabel_F2 = CType(MyBase.Tables("Tabel_F2"),Tabel_F2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_F2) Is Nothing) Then
                Me.tableTabel_F2.InitVars
            End If
        End If
        Me.tableTabel_F1 = CType(MyBase.Tables("Tabel_F1"),Tabel_F1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_F1) Is Nothing) Then
                Me.tableTabel_F1.InitVars
            End If
        End If
        Me.tableTabel_BCP = CType(MyBase.Tables("Tabel_BCP"),Tabel_BCPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_BCP) Is Nothing) Then
                Me.tableTabel_BCP.InitVars
            End If
        End If
        Me.tableSpecInd = CType(MyBase.Tables("SpecInd"),SpecIndDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpecInd) Is Nothing) Then
                Me.tableSpecInd.InitVars
            End If
        End If
        Me.tableSpecCap = CType(MyBase.Tables("SpecCap"),SpecCapDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpecCap) Is Nothing) Then
                Me.tableSpecCap.InitVars
            End If
        End If
        Me.tableSpecArt = CType(MyBase.Tables("SpecArt"),SpecArtDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpecArt) Is Nothing) Then
                Me.tableSpecArt.InitVars
            End If
        End If
        Me.tableraportAC = CType(MyBase.Tables("raportAC"),raportACDataTable)
        If (initTable = true) Then
            If (Not (Me.tableraportAC) Is Nothing) Then
                Me.tableraportAC.InitVars
            End If
        End If
        Me.tabletmpCorpDeviz = CType(MyBase.Tables("tmpCorpDeviz"),tmpCorpDevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletmpCorpDeviz) Is Nothing) Then
                Me.tabletmpCorpDeviz.InitVars
            End If
        End If
        Me.tableDeviz = CType(MyBase.Tables("Deviz"),DevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeviz) Is Nothing) Then
                Me.tableDeviz.InitVars
            End If
        End If
        Me.tableRecapitulatie = CType(MyBase.Tables("Recapitulatie"),RecapitulatieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatie) Is Nothing) Then
                Me.tableRecapitulatie.InitVars
            End If
        End If
        Me.tableParametriDecont = CType(MyBase.Tables("ParametriDecont"),ParametriDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametriDecont) Is Nothing) Then
                Me.tableParametriDecont.InitVars
            End If
        End If
        Me.tabletmpJoinLinkRecapitulatiiIndici = CType(MyBase.Tables("tmpJoinLinkRecapitulatiiIndici"),tmpJoinLinkRecapitulatiiIndiciDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletmpJoinLinkRecapitulatiiIndici) Is Nothing) Then
                Me.tabletmpJoinLinkRecapitulatiiIndici.InitVars
            End If
        End If
        Me.tableElementeAntetRaport = CType(MyBase.Tables("ElementeAntetRaport"),ElementeAntetRaportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElementeAntetRaport) Is Nothing) Then
                Me.tableElementeAntetRaport.InitVars
            End If
        End If
        Me.tableOptiuniRap = CType(MyBase.Tables("OptiuniRap"),OptiuniRapDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOptiuniRap) Is Nothing) Then
                Me.tableOptiuniRap.InitVars
            End If
        End If
        Me.tableTabel_CSP = CType(MyBase.Tables("Tabel_CSP"),Tabel_CSPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_CSP) Is Nothing) Then
                Me.tableTabel_CSP.InitVars
            End If
        End If
        Me.tableTabel_DPU_R = CType(MyBase.Tables("Tabel_DPU_R"),Tabel_DPU_RDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DPU_R) Is Nothing) Then
                Me.tableTabel_DPU_R.InitVars
            End If
        End If
        Me.tableTabel_DPU_Deviz = CType(MyBase.Tables("Tabel_DPU_Deviz"),Tabel_DPU_DevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DPU_Deviz) Is Nothing) Then
                Me.tableTabel_DPU_Deviz.InitVars
            End If
        End If
        Me.tableTabel_DPU_GR = CType(MyBase.Tables("Tabel_DPU_GR"),Tabel_DPU_GRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabel_DPU_GR) Is Nothing) Then
                Me.tableTabel_DPU_GR.InitVars
            End If
        End If
        Me.tableIndiciRecapitulatieCumulataC5 = CType(MyBase.Tables("IndiciRecapitulatieCumulataC5"),IndiciRecapitulatieCumulataC5DataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndiciRecapitulatieCumulataC5) Is Nothing) Then
                Me.tableIndiciRecapitulatieCumulataC5.InitVars
            End If
        End If
        Me.tableRecapitulatieCumulataC5 = CType(MyBase.Tables("RecapitulatieCumulataC5"),RecapitulatieCumulataC5DataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatieCumulataC5) Is Nothing) Then
                Me.tableRecapitulatieCumulataC5.InitVars
            End If
        End If
        Me.relationTabel_DPU_Deviz_Tabel_DPU_GR = Me.Relations("Tabel_DPU_Deviz_Tabel_DPU_GR")
        Me.relationTabel_DPU_GR_Tabel_DPU_R = Me.Relations("Tabel_DPU_GR_Tabel_DPU_R")
    End Sub
    
End Class
