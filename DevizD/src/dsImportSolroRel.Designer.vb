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
 Global.System.Xml.Serialization.XmlRootAttribute("dsImportSolroRel"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Private tableINVEST As INVESTDataTable
    
    Private tableOBIECT As OBIECTDataTable
    
    Private tableDEVIZ As DEVIZDataTable
    
    Private tableSTLCR As STLCRDataTable
    
    Private tableCorpDeviz As CorpDevizDataTable
    
    Private tableCorpDecont As CorpDecontDataTable
    
    Private tableCATMAT As CATMATDataTable
    
    Private tableCOEFIX As COEFIXDataTable
    
    Private tableCATUTI As CATUTIDataTable
    
    Private tableCATMAN As CATMANDataTable
    
    Private relationINVEST_OBIECT As Global.System.Data.DataRelation
    
    Private relationOBIECT_DEVIZ As Global.System.Data.DataRelation
    
    Private relationDEVIZ_STLCR As Global.System.Data.DataRelation
    
    Private relationSTLCR_CorpDecont As Global.System.Data.DataRelation
    
    Private relationDEVIZ_CorpDeviz As Global.System.Data.DataRelation
    
    Private relationCOEFIX_DEVIZ As Global.System.Data.DataRelation
    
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
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("INVEST")) Is Nothing) Then
                MyBase.Tables.Add(New INVESTDataTable(ds.Tables("INVEST")))
            End If
            If (Not (ds.Tables("OBIECT")) Is Nothing) Then
                MyBase.Tables.Add(New OBIECTDataTable(ds.Tables("OBIECT")))
            End If
            If (Not (ds.Tables("DEVIZ")) Is Nothing) Then
                MyBase.Tables.Add(New DEVIZDataTable(ds.Tables("DEVIZ")))
            End If
            If (Not (ds.Tables("STLCR")) Is Nothing) Then
                MyBase.Tables.Add(New STLCRDataTable(ds.Tables("STLCR")))
            End If
            If (Not (ds.Tables("CorpDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New CorpDevizDataTable(ds.Tables("CorpDeviz")))
            End If
            If (Not (ds.Tables("CorpDecont")) Is Nothing) Then
                MyBase.Tables.Add(New CorpDecontDataTable(ds.Tables("CorpDecont")))
            End If
            If (Not (ds.Tables("CATMAT")) Is Nothing) Then
                MyBase.Tables.Add(New CATMATDataTable(ds.Tables("CATMAT")))
            End If
            If (Not (ds.Tables("COEFIX")) Is Nothing) Then
                MyBase.Tables.Add(New COEFIXDataTable(ds.Tables("COEFIX")))
            End If
            If (Not (ds.Tables("CATUTI")) Is Nothing) Then
                MyBase.Tables.Add(New CATUTIDataTable(ds.Tables("CATUTI")))
            End If
            If (Not (ds.Tables("CATMAN")) Is Nothing) Then
                MyBase.Tables.Add(New CATMANDataTable(ds.Tables("CATMAN")))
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
    Public ReadOnly Property INVEST() As INVESTDataTable
        Get
            Return Me.tableINVEST
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OBIECT() As OBIECTDataTable
        Get
            Return Me.tableOBIECT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DEVIZ() As DEVIZDataTable
        Get
            Return Me.tableDEVIZ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property STLCR() As STLCRDataTable
        Get
            Return Me.tableSTLCR
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CorpDeviz() As CorpDevizDataTable
        Get
            Return Me.tableCorpDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CorpDecont() As CorpDecontDataTable
        Get
            Return Me.tableCorpDecont
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CATMAT() As CATMATDataTable
        Get
            Return Me.tableCATMAT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property COEFIX() As COEFIXDataTable
        Get
            Return Me.tableCOEFIX
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CATUTI() As CATUTIDataTable
        Get
            Return Me.tableCATUTI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CATMAN() As CATMANDataTable
        Get
            Return Me.tableCATMAN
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
        Dim cln As dsImportSolroRel = CType(MyBase.Clone,dsImportSolroRel)
        cln.InitVars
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
            If (Not (ds.Tables("INVEST")) Is Nothing) Then
                MyBase.Tables.Add(New INVESTDataTable(ds.Tables("INVEST")))
            End If
            If (Not (ds.Tables("OBIECT")) Is Nothing) Then
                MyBase.Tables.Add(New OBIECTDataTable(ds.Tables("OBIECT")))
            End If
            If (Not (ds.Tables("DEVIZ")) Is Nothing) Then
                MyBase.Tables.Add(New DEVIZDataTable(ds.Tables("DEVIZ")))
            End If
            If (Not (ds.Tables("STLCR")) Is Nothing) Then
                MyBase.Tables.Add(New STLCRDataTable(ds.Tables("STLCR")))
            End If
            If (Not (ds.Tables("CorpDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New CorpDevizDataTable(ds.Tables("CorpDeviz")))
            End If
            If (Not (ds.Tables("CorpDecont")) Is Nothing) Then
                MyBase.Tables.Add(New CorpDecontDataTable(ds.Tables("CorpDecont")))
            End If
            If (Not (ds.Tables("CATMAT")) Is Nothing) Then
                MyBase.Tables.Add(New CATMATDataTable(ds.Tables("CATMAT")))
            End If
            If (Not (ds.Tables("COEFIX")) Is Nothing) Then
                MyBase.Tables.Add(New COEFIXDataTable(ds.Tables("COEFIX")))
            End If
            If (Not (ds.Tables("CATUTI")) Is Nothing) Then
                MyBase.Tables.Add(New CATUTIDataTable(ds.Tables("CATUTI")))
            End If
            If (Not (ds.Tables("CATMAN")) Is Nothing) Then
                MyBase.Tables.Add(New CATMANDataTable(ds.Tables("CATMAN")))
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
        Me.tableINVEST = CType(MyBase.Tables("INVEST"),INVESTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableINVEST) Is Nothing) Then
                Me.tableINVEST.InitVars
            End If
        End If
        Me.tableOBIECT = CType(MyBase.Tables("OBIECT"),OBIECTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOBIECT) Is Nothing) Then
                Me.tableOBIECT.InitVars
            End If
        End If
        Me.tableDEVIZ = CType(MyBase.Tables("DEVIZ"),DEVIZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDEVIZ) Is Nothing) Then
                Me.tableDEVIZ.InitVars
            End If
        End If
        Me.tableSTLCR = CType(MyBase.Tables("STLCR"),STLCRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSTLCR) Is Nothing) Then
                Me.tableSTLCR.InitVars
            End If
        End If
        Me.tableCorpDeviz = CType(MyBase.Tables("CorpDeviz"),CorpDevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCorpDeviz) Is Nothing) Then
                Me.tableCorpDeviz.InitVars
            End If
        End If
        Me.tableCorpDecont = CType(MyBase.Tables("CorpDecont"),CorpDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCorpDecont) Is Nothing) Then
                Me.tableCorpDecont.InitVars
            End If
        End If
        Me.tableCATMAT = CType(MyBase.Tables("CATMAT"),CATMATDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCATMAT) Is Nothing) Then
                Me.tableCATMAT.InitVars
            End If
        End If
        Me.tableCOEFIX = CType(MyBase.Tables("COEFIX"),COEFIXDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCOEFIX) Is Nothing) Then
                Me.tableCOEFIX.InitVars
            End If
        End If
        Me.tableCATUTI = CType(MyBase.Tables("CATUTI"),CATUTIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCATUTI) Is Nothing) Then
                Me.tableCATUTI.InitVars
            End If
        End If
        Me.tableCATMAN = CType(MyBase.Tables("CATMAN"),CATMANDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCATMAN) Is Nothing) Then
                Me.tableCATMAN.InitVars
            End If
        End If
        Me.relationINVEST_OBIECT = Me.Relations("INVEST_OBIECT")
        Me.relationOBIECT_DEVIZ = Me.Relations("OBIECT_DEVIZ")
        Me.relationDEVIZ_STLCR = Me.Relations("DEVIZ_STLCR")
        Me.relationSTLCR_CorpDecont = Me.Relations("STLCR_CorpDecont")
        Me.relationDEVIZ_CorpDeviz = Me.Relations("DEVIZ_CorpDeviz")
        Me.relationCOEFIX_DEVIZ = Me.Relations("COEFIX_DEVIZ")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsImportSolroRel"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsImportSolroRel.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableINVEST = New INVESTDataTable
        MyBase.Tables.Add(Me.tableINVEST)
        Me.tableOBIECT = New OBIECTDataTable
        MyBase.Tables.Add(Me.tableOBIECT)
        Me.tableDEVIZ = New DEVIZDataTable
        MyBase.Tables.Add(Me.tableDEVIZ)
        Me.tableSTLCR = New STLCRDataTable
        MyBase.Tables.Add(Me.tableSTLCR)
        Me.tableCorpDeviz = New CorpDevizDataTable
        MyBase.Tables.Add(Me.tableCorpDeviz)
        Me.tableCorpDecont = New CorpDecontDataTable
        MyBase.Tables.Add(Me.tableCorpDecont)
        Me.tableCATMAT = New CATMATDataTable
        MyBase.Tables.Add(Me.tableCATMAT)
        Me.tableCOEFIX = New COEFIXDataTable
        MyBase.Tables.Add(Me.tableCOEFIX)
        Me.tableCATUTI = New CATUTIDataTable
        MyBase.Tables.Add(Me.tableCATUTI)
        Me.tableCATMAN = New CATMANDataTable
        MyBase.Tables.Add(Me.tableCATMAN)
        Me.relationINVEST_OBIECT = New Global.System.Data.DataRelation("INVEST_OBIECT", New Global.System.Data.DataColumn() {Me.tableINVEST.DATAINTColumn}, New Global.System.Data.DataColumn() {Me.tableOBIECT.DATAINTIColumn}, false)
        Me.Relations.Add(Me.relationINVEST_OBIECT)
        Me.relationOBIECT_DEVIZ = New Global.System.Data.DataRelation("OBIECT_DEVIZ", New Global.System.Data.DataColumn() {Me.tableOBIECT.DATAINTIColumn, Me.tableOBIECT.DATAINTColumn}, New Global.System.Data.DataColumn() {Me.tableDEVIZ.DATAINTIColumn, Me.tableDEVIZ.DATAINTOColumn}, false)
        Me.Relations.Add(Me.relationOBIECT_DEVIZ)
        Me.relationDEVIZ_STLCR = New Global.System.Data.DataRelation("DEVIZ_STLCR", New Global.System.Data.DataColumn() {Me.tableDEVIZ.DATAINTIColumn, Me.tableDEVIZ.DATAINTOColumn, Me.tableDEVIZ.DATAINTColumn}, New Global.System.Data.DataColumn() {Me.tableSTLCR.DATAINTIColumn, Me.tableSTLCR.DATAINTOColumn, Me.tableSTLCR.DATAINTDColumn}, false)
        Me.Relations.Add(Me.relationDEVIZ_STLCR)
        Me.relationSTLCR_CorpDecont = New Global.System.Data.DataRelation("STLCR_CorpDecont", New Global.System.Data.DataColumn() {Me.tableSTLCR.DATAINTColumn}, New Global.System.Data.DataColumn() {Me.tableCorpDecont.DATAINTColumn}, false)
        Me.Relations.Add(Me.relationSTLCR_CorpDecont)
        Me.relationDEVIZ_CorpDeviz = New Global.System.Data.DataRelation("DEVIZ_CorpDeviz", New Global.System.Data.DataColumn() {Me.tableDEVIZ.DATAINTColumn}, New Global.System.Data.DataColumn() {Me.tableCorpDeviz.DATAINTColumn}, false)
        Me.Relations.Add(Me.relationDEVIZ_CorpDeviz)
        Me.relationCOEFIX_DEVIZ = New Global.System.Data.DataRelation("COEFIX_DEVIZ", New Global.System.Data.DataColumn() {Me.tableCOEFIX.CODColumn}, New Global.System.Data.DataColumn() {Me.tableDEVIZ.TIPPUColumn}, false)
        Me.Relations.Add(Me.relationCOEFIX_DEVIZ)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeINVEST() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOBIECT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDEVIZ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSTLCR() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCorpDeviz() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCorpDecont() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCATMAT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCOEFIX() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCATUTI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCATMAN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsImportSolroRel = New dsImportSolroRel
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
End Class
