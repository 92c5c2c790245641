Option Strict Off
Option Explicit On

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsListaPreturi"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Private tableMijlocTransport As MijlocTransportDataTable
    
    Private tableFurnizori As FurnizoriDataTable
    
    Private tableMaterialBeneficiar As MaterialBeneficiarDataTable
    
    Private tableTabelOrdonare As TabelOrdonareDataTable
    
    Private tableDiferentePretDeviz As DiferentePretDevizDataTable
    
    Private tablePropagarePretResursa As PropagarePretResursaDataTable
    
    Private tableUM As UMDataTable
    
    Private tableUtilizare As UtilizareDataTable
    
    Private tableResurseUtilizare As ResurseUtilizareDataTable
    
    Private tableMateriale As MaterialeDataTable
    
    Private tableManopera As ManoperaDataTable
    
    Private tableUtilaj As UtilajDataTable
    
    Private tableTransport As TransportDataTable
    
    Private tableConsultarePretSursaPretDestinatie As ConsultarePretSursaPretDestinatieDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("MijlocTransport")) Is Nothing) Then
                MyBase.Tables.Add(New MijlocTransportDataTable(ds.Tables("MijlocTransport")))
            End If
            If (Not (ds.Tables("Furnizori")) Is Nothing) Then
                MyBase.Tables.Add(New FurnizoriDataTable(ds.Tables("Furnizori")))
            End If
            If (Not (ds.Tables("MaterialBeneficiar")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialBeneficiarDataTable(ds.Tables("MaterialBeneficiar")))
            End If
            If (Not (ds.Tables("TabelOrdonare")) Is Nothing) Then
                MyBase.Tables.Add(New TabelOrdonareDataTable(ds.Tables("TabelOrdonare")))
            End If
            If (Not (ds.Tables("DiferentePretDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New DiferentePretDevizDataTable(ds.Tables("DiferentePretDeviz")))
            End If
            If (Not (ds.Tables("PropagarePretResursa")) Is Nothing) Then
                MyBase.Tables.Add(New PropagarePretResursaDataTable(ds.Tables("PropagarePretResursa")))
            End If
            If (Not (ds.Tables("UM")) Is Nothing) Then
                MyBase.Tables.Add(New UMDataTable(ds.Tables("UM")))
            End If
            If (Not (ds.Tables("Utilizare")) Is Nothing) Then
                MyBase.Tables.Add(New UtilizareDataTable(ds.Tables("Utilizare")))
            End If
            If (Not (ds.Tables("ResurseUtilizare")) Is Nothing) Then
                MyBase.Tables.Add(New ResurseUtilizareDataTable(ds.Tables("ResurseUtilizare")))
            End If
            If (Not (ds.Tables("Materiale")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialeDataTable(ds.Tables("Materiale")))
            End If
            If (Not (ds.Tables("Manopera")) Is Nothing) Then
                MyBase.Tables.Add(New ManoperaDataTable(ds.Tables("Manopera")))
            End If
            If (Not (ds.Tables("Utilaj")) Is Nothing) Then
                MyBase.Tables.Add(New UtilajDataTable(ds.Tables("Utilaj")))
            End If
            If (Not (ds.Tables("Transport")) Is Nothing) Then
                MyBase.Tables.Add(New TransportDataTable(ds.Tables("Transport")))
            End If
            If (Not (ds.Tables("ConsultarePretSursaPretDestinatie")) Is Nothing) Then
                MyBase.Tables.Add(New ConsultarePretSursaPretDestinatieDataTable(ds.Tables("ConsultarePretSursaPretDestinatie")))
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
    Public ReadOnly Property MijlocTransport() As MijlocTransportDataTable
        Get
            Return Me.tableMijlocTransport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Furnizori() As FurnizoriDataTable
        Get
            Return Me.tableFurnizori
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MaterialBeneficiar() As MaterialBeneficiarDataTable
        Get
            Return Me.tableMaterialBeneficiar
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabelOrdonare() As TabelOrdonareDataTable
        Get
            Return Me.tableTabelOrdonare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DiferentePretDeviz() As DiferentePretDevizDataTable
        Get
            Return Me.tableDiferentePretDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PropagarePretResursa() As PropagarePretResursaDataTable
        Get
            Return Me.tablePropagarePretResursa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UM() As UMDataTable
        Get
            Return Me.tableUM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Utilizare() As UtilizareDataTable
        Get
            Return Me.tableUtilizare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResurseUtilizare() As ResurseUtilizareDataTable
        Get
            Return Me.tableResurseUtilizare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Materiale() As MaterialeDataTable
        Get
            Return Me.tableMateriale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Manopera() As ManoperaDataTable
        Get
            Return Me.tableManopera
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Utilaj() As UtilajDataTable
        Get
            Return Me.tableUtilaj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transport() As TransportDataTable
        Get
            Return Me.tableTransport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConsultarePretSursaPretDestinatie() As ConsultarePretSursaPretDestinatieDataTable
        Get
            Return Me.tableConsultarePretSursaPretDestinatie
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
        Dim cln As dsListaPreturi = CType(MyBase.Clone,dsListaPreturi)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("MijlocTransport")) Is Nothing) Then
                MyBase.Tables.Add(New MijlocTransportDataTable(ds.Tables("MijlocTransport")))
            End If
            If (Not (ds.Tables("Furnizori")) Is Nothing) Then
                MyBase.Tables.Add(New FurnizoriDataTable(ds.Tables("Furnizori")))
            End If
            If (Not (ds.Tables("MaterialBeneficiar")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialBeneficiarDataTable(ds.Tables("MaterialBeneficiar")))
            End If
            If (Not (ds.Tables("TabelOrdonare")) Is Nothing) Then
                MyBase.Tables.Add(New TabelOrdonareDataTable(ds.Tables("TabelOrdonare")))
            End If
            If (Not (ds.Tables("DiferentePretDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New DiferentePretDevizDataTable(ds.Tables("DiferentePretDeviz")))
            End If
            If (Not (ds.Tables("PropagarePretResursa")) Is Nothing) Then
                MyBase.Tables.Add(New PropagarePretResursaDataTable(ds.Tables("PropagarePretResursa")))
            End If
            If (Not (ds.Tables("UM")) Is Nothing) Then
                MyBase.Tables.Add(New UMDataTable(ds.Tables("UM")))
            End If
            If (Not (ds.Tables("Utilizare")) Is Nothing) Then
                MyBase.Tables.Add(New UtilizareDataTable(ds.Tables("Utilizare")))
            End If
            If (Not (ds.Tables("ResurseUtilizare")) Is Nothing) Then
                MyBase.Tables.Add(New ResurseUtilizareDataTable(ds.Tables("ResurseUtilizare")))
            End If
            If (Not (ds.Tables("Materiale")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialeDataTable(ds.Tables("Materiale")))
            End If
            If (Not (ds.Tables("Manopera")) Is Nothing) Then
                MyBase.Tables.Add(New ManoperaDataTable(ds.Tables("Manopera")))
            End If
            If (Not (ds.Tables("Utilaj")) Is Nothing) Then
                MyBase.Tables.Add(New UtilajDataTable(ds.Tables("Utilaj")))
            End If
            If (Not (ds.Tables("Transport")) Is Nothing) Then
                MyBase.Tables.Add(New TransportDataTable(ds.Tables("Transport")))
            End If
            If (Not (ds.Tables("ConsultarePretSursaPretDestinatie")) Is Nothing) Then
                MyBase.Tables.Add(New ConsultarePretSursaPretDestinatieDataTable(ds.Tables("ConsultarePretSursaPretDestinatie")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tableMijlocTransport = CType(MyBase.Tables("MijlocTransport"),MijlocTransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMijlocTransport) Is Nothing) Then
                Me.tableMijlocTransport.InitVars
            End If
        End If
        Me.tableFurnizori = CType(MyBase.Tables("Furnizori"),FurnizoriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFurnizori) Is Nothing) Then
                Me.tableFurnizori.InitVars
            End If
        End If
        Me.tableMaterialBeneficiar = CType(MyBase.Tables("MaterialBeneficiar"),MaterialBeneficiarDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaterialBeneficiar) Is Nothing) Then
                Me.tableMaterialBeneficiar.InitVars
            End If
        End If
        Me.tableTabelOrdonare = CType(MyBase.Tables("TabelOrdonare"),TabelOrdonareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabelOrdonare) Is Nothing) Then
                Me.tableTabelOrdonare.InitVars
            End If
        End If
        Me.tableDiferentePretDeviz = CType(MyBase.Tables("DiferentePretDeviz"),DiferentePretDevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDiferentePretDeviz) Is Nothing) Then
                Me.tableDiferentePretDeviz.InitVars
            End If
        End If
        Me.tablePropagarePretResursa = CType(MyBase.Tables("PropagarePretResursa"),PropagarePretResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePropagarePretResursa) Is Nothing) Then
                Me.tablePropagarePretResursa.InitVars
            End If
        End If
        Me.tableUM = CType(MyBase.Tables("UM"),UMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUM) Is Nothing) Then
                Me.tableUM.InitVars
            End If
        End If
        Me.tableUtilizare = CType(MyBase.Tables("Utilizare"),UtilizareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtilizare) Is Nothing) Then
                Me.tableUtilizare.InitVars
            End If
        End If
        Me.tableResurseUtilizare = CType(MyBase.Tables("ResurseUtilizare"),ResurseUtilizareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResurseUtilizare) Is Nothing) Then
                Me.tableResurseUtilizare.InitVars
            End If
        End If
        Me.tableMateriale = CType(MyBase.Tables("Materiale"),MaterialeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMateriale) Is Nothing) Then
                Me.tableMateriale.InitVars
            End If
        End If
        Me.tableManopera = CType(MyBase.Tables("Manopera"),ManoperaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableManopera) Is Nothing) Then
                Me.tableManopera.InitVars
            End If
        End If
        Me.tableUtilaj = CType(MyBase.Tables("Utilaj"),UtilajDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtilaj) Is Nothing) Then
                Me.tableUtilaj.InitVars
            End If
        End If
        Me.tableTransport = CType(MyBase.Tables("Transport"),TransportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransport) Is Nothing) Then
                Me.tableTransport.InitVars
            End If
        End If
        Me.tableConsultarePretSursaPretDestinatie = CType(MyBase.Tables("ConsultarePretSursaPretDestinatie"),ConsultarePretSursaPretDestinatieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConsultarePretSursaPretDestinatie) Is Nothing) Then
                Me.tableConsultarePretSursaPretDestinatie.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsListaPreturi"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsListaPreturi.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMijlocTransport = New MijlocTransportDataTable()
        MyBase.Tables.Add(Me.tableMijlocTransport)
        Me.tableFurnizori = New FurnizoriDataTable()
        MyBase.Tables.Add(Me.tableFurnizori)
        Me.tableMaterialBeneficiar = New MaterialBeneficiarDataTable(false)
        MyBase.Tables.Add(Me.tableMaterialBeneficiar)
        Me.tableTabelOrdonare = New TabelOrdonareDataTable()
        MyBase.Tables.Add(Me.tableTabelOrdonare)
        Me.tableDiferentePretDeviz = New DiferentePretDevizDataTable()
        MyBase.Tables.Add(Me.tableDiferentePretDeviz)
        Me.tablePropagarePretResursa = New PropagarePretResursaDataTable()
        MyBase.Tables.Add(Me.tablePropagarePretResursa)
        Me.tableUM = New UMDataTable()
        MyBase.Tables.Add(Me.tableUM)
        Me.tableUtilizare = New UtilizareDataTable()
        MyBase.Tables.Add(Me.tableUtilizare)
        Me.tableResurseUtilizare = New ResurseUtilizareDataTable()
        MyBase.Tables.Add(Me.tableResurseUtilizare)
        Me.tableMateriale = New MaterialeDataTable()
        MyBase.Tables.Add(Me.tableMateriale)
        Me.tableManopera = New ManoperaDataTable()
        MyBase.Tables.Add(Me.tableManopera)
        Me.tableUtilaj = New UtilajDataTable()
        MyBase.Tables.Add(Me.tableUtilaj)
        Me.tableTransport = New TransportDataTable()
        MyBase.Tables.Add(Me.tableTransport)
        Me.tableConsultarePretSursaPretDestinatie = New ConsultarePretSursaPretDestinatieDataTable()
        MyBase.Tables.Add(Me.tableConsultarePretSursaPretDestinatie)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMijlocTransport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFurnizori() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMaterialBeneficiar() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTabelOrdonare() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDiferentePretDeviz() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePropagarePretResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUM() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUtilizare() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResurseUtilizare() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMateriale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeManopera() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUtilaj() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTransport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConsultarePretSursaPretDestinatie() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
