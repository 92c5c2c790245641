'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsStructuraDevizGeneral"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsStructuraDevizGeneral
    Inherits Global.System.Data.DataSet
    
    Private tableDeviz As DevizDataTable
    
    Private tableSablonDevizGeneral As SablonDevizGeneralDataTable
    
    Private tableStructuraSablonDevizGeneral As StructuraSablonDevizGeneralDataTable
    
    Private tableResursa As ResursaDataTable
    
    Private tableGrupResursa As GrupResursaDataTable
    
    Private tableGrupResursaParinti As GrupResursaParintiDataTable
    
    Private tableLink_GrupResursa_Resursa As Link_GrupResursa_ResursaDataTable
    
    Private tableLink_Deviz_GrupResursa As Link_Deviz_GrupResursaDataTable
    
    Private tableRecapitulatii As RecapitulatiiDataTable
    
    Private tableDevize As DevizeDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("SablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New SablonDevizGeneralDataTable(ds.Tables("SablonDevizGeneral")))
            End If
            If (Not (ds.Tables("StructuraSablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraSablonDevizGeneralDataTable(ds.Tables("StructuraSablonDevizGeneral")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaDataTable(ds.Tables("GrupResursa")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("Devize")) Is Nothing) Then
                MyBase.Tables.Add(New DevizeDataTable(ds.Tables("Devize")))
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
    Public ReadOnly Property Deviz() As DevizDataTable
        Get
            Return Me.tableDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SablonDevizGeneral() As SablonDevizGeneralDataTable
        Get
            Return Me.tableSablonDevizGeneral
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property StructuraSablonDevizGeneral() As StructuraSablonDevizGeneralDataTable
        Get
            Return Me.tableStructuraSablonDevizGeneral
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Resursa() As ResursaDataTable
        Get
            Return Me.tableResursa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GrupResursa() As GrupResursaDataTable
        Get
            Return Me.tableGrupResursa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GrupResursaParinti() As GrupResursaParintiDataTable
        Get
            Return Me.tableGrupResursaParinti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_GrupResursa_Resursa() As Link_GrupResursa_ResursaDataTable
        Get
            Return Me.tableLink_GrupResursa_Resursa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Link_Deviz_GrupResursa() As Link_Deviz_GrupResursaDataTable
        Get
            Return Me.tableLink_Deviz_GrupResursa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Recapitulatii() As RecapitulatiiDataTable
        Get
            Return Me.tableRecapitulatii
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Devize() As DevizeDataTable
        Get
            Return Me.tableDevize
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
        Dim cln As dsStructuraDevizGeneral = CType(MyBase.Clone,dsStructuraDevizGeneral)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("SablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New SablonDevizGeneralDataTable(ds.Tables("SablonDevizGeneral")))
            End If
            If (Not (ds.Tables("StructuraSablonDevizGeneral")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraSablonDevizGeneralDataTable(ds.Tables("StructuraSablonDevizGeneral")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaDataTable(ds.Tables("GrupResursa")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("Devize")) Is Nothing) Then
                MyBase.Tables.Add(New DevizeDataTable(ds.Tables("Devize")))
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
        Me.tableDeviz = CType(MyBase.Tables("Deviz"),DevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeviz) Is Nothing) Then
                Me.tableDeviz.InitVars
            End If
        End If
        Me.tableSablonDevizGeneral = CType(MyBase.Tables("SablonDevizGeneral"),SablonDevizGeneralDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSablonDevizGeneral) Is Nothing) Then
                Me.tableSablonDevizGeneral.InitVars
            End If
        End If
        Me.tableStructuraSablonDevizGeneral = CType(MyBase.Tables("StructuraSablonDevizGeneral"),StructuraSablonDevizGeneralDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStructuraSablonDevizGeneral) Is Nothing) Then
                Me.tableStructuraSablonDevizGeneral.InitVars
            End If
        End If
        Me.tableResursa = CType(MyBase.Tables("Resursa"),ResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResursa) Is Nothing) Then
                Me.tableResursa.InitVars
            End If
        End If
        Me.tableGrupResursa = CType(MyBase.Tables("GrupResursa"),GrupResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursa) Is Nothing) Then
                Me.tableGrupResursa.InitVars
            End If
        End If
        Me.tableGrupResursaParinti = CType(MyBase.Tables("GrupResursaParinti"),GrupResursaParintiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursaParinti) Is Nothing) Then
                Me.tableGrupResursaParinti.InitVars
            End If
        End If
        Me.tableLink_GrupResursa_Resursa = CType(MyBase.Tables("Link_GrupResursa_Resursa"),Link_GrupResursa_ResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_GrupResursa_Resursa) Is Nothing) Then
                Me.tableLink_GrupResursa_Resursa.InitVars
            End If
        End If
        Me.tableLink_Deviz_GrupResursa = CType(MyBase.Tables("Link_Deviz_GrupResursa"),Link_Deviz_GrupResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Deviz_GrupResursa) Is Nothing) Then
                Me.tableLink_Deviz_GrupResursa.InitVars
            End If
        End If
        Me.tableRecapitulatii = CType(MyBase.Tables("Recapitulatii"),RecapitulatiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatii) Is Nothing) Then
                Me.tableRecapitulatii.InitVars
            End If
        End If
        Me.tableDevize = CType(MyBase.Tables("Devize"),DevizeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDevize) Is Nothing) Then
                Me.tableDevize.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsStructuraDevizGeneral"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsStructuraDevizGeneral.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDeviz = New DevizDataTable()
        MyBase.Tables.Add(Me.tableDeviz)
        Me.tableSablonDevizGeneral = New SablonDevizGeneralDataTable()
        MyBase.Tables.Add(Me.tableSablonDevizGeneral)
        Me.tableStructuraSablonDevizGeneral = New StructuraSablonDevizGeneralDataTable()
        MyBase.Tables.Add(Me.tableStructuraSablonDevizGeneral)
        Me.tableResursa = New ResursaDataTable()
        MyBase.Tables.Add(Me.tableResursa)
        Me.tableGrupResursa = New GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableGrupResursa)
        Me.tableGrupResursaParinti = New GrupResursaParintiDataTable()
        MyBase.Tables.Add(Me.tableGrupResursaParinti)
        Me.tableLink_GrupResursa_Resursa = New Link_GrupResursa_ResursaDataTable()
        MyBase.Tables.Add(Me.tableLink_GrupResursa_Resursa)
        Me.tableLink_Deviz_GrupResursa = New Link_Deviz_GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableLink_Deviz_GrupResursa)
        Me.tableRecapitulatii = New RecapitulatiiDataTable()
        MyBase.Tables.Add(Me.tableRecapitulatii)
        Me.tableDevize = New DevizeDataTable()
        MyBase.Tables.Add(Me.tableDevize)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDeviz() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSablonDevizGeneral() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeStructuraSablonDevizGeneral() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGrupResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGrupResursaParinti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_GrupResursa_Resursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLink_Deviz_GrupResursa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRecapitulatii() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDevize() As Boolean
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
        Dim ds As dsStructuraDevizGeneral = New dsStructuraDevizGeneral()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DevizDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnCheltDirManopera As Global.System.Data.DataColumn
        
        Private columnCheltDirMaterial As Global.System.Data.DataColumn
        
        Private columnCheltDirTransport As Global.System.Data.DataColumn
        
        Private columnCheltDirUtilaj As Global.System.Data.DataColumn
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        Private columncodDevizGeneral As Global.System.Data.DataColumn
        
        Private columncodPretInitial As Global.System.Data.DataColumn
        
        Private columncodRecapitulatie As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columnCorpDevizSalvat As Global.System.Data.DataColumn
        
        Private columnCuloareAfisata As Global.System.Data.DataColumn
        
        Private columnCursEuro As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnDataCalcul As Global.System.Data.DataColumn
        
        Private columnDataCurs As Global.System.Data.DataColumn
        
        Private columnDataInceput As Global.System.Data.DataColumn
        
        Private columnDataSfarsit As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnGreutateMateriale As Global.System.Data.DataColumn
        
        Private columnMaterialBeneficiar As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnOreManopera As Global.System.Data.DataColumn
        
        Private columnReadOnly As Global.System.Data.DataColumn
        
        Private columnReprezentativ As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnSporMan As Global.System.Data.DataColumn
        
        Private columnSporMat As Global.System.Data.DataColumn
        
        Private columnSporTra As Global.System.Data.DataColumn
        
        Private columnSporUti As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnValoareActuala As Global.System.Data.DataColumn
        
        Private columnValoareCalculata As Global.System.Data.DataColumn
        
        Private columnValoareEstimata As Global.System.Data.DataColumn
        
        Private columnValoareRecapitulatie As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowChanging As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowChanged As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowDeleting As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowDeleted As DevizRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Deviz"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
