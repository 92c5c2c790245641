Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsConfigurare"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Private tableRecapitulatie As RecapitulatieDataTable
    
    Private tableIndici As IndiciDataTable
    
    Private tableLink_Deviz_GrupResursa As Link_Deviz_GrupResursaDataTable
    
    Private tableUM As UMDataTable
    
    Private tableBazaPret As BazaPretDataTable
    
    Private tableParteneriStructura As ParteneriStructuraDataTable
    
    Private tableDictionar As DictionarDataTable
    
    Private tableParteneri As ParteneriDataTable
    
    Private tableResursa As ResursaDataTable
    
    Private tableDeviz As DevizDataTable
    
    Private tableStructura As StructuraDataTable
    
    Private tableJOIN_IndiciRecapitulatii_L_R_IR As JOIN_IndiciRecapitulatii_L_R_IRDataTable
    
    Private tableRecapitulatii As RecapitulatiiDataTable
    
    Private tableGrupResursaParinti As GrupResursaParintiDataTable
    
    Private tableLink_GrupResursa_Resursa As Link_GrupResursa_ResursaDataTable
    
    Private tableDevizGeneralStructura As DevizGeneralStructuraDataTable
    
    Private tableCentCat As CentCatDataTable
    
    Private tableCentSubCat As CentSubCatDataTable
    
    Private tableCentValCat As CentValCatDataTable
    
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
            If (Not (ds.Tables("Recapitulatie")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDataTable(ds.Tables("Recapitulatie")))
            End If
            If (Not (ds.Tables("Indici")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciDataTable(ds.Tables("Indici")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("UM")) Is Nothing) Then
                MyBase.Tables.Add(New UMDataTable(ds.Tables("UM")))
            End If
            If (Not (ds.Tables("BazaPret")) Is Nothing) Then
                MyBase.Tables.Add(New BazaPretDataTable(ds.Tables("BazaPret")))
            End If
            If (Not (ds.Tables("ParteneriStructura")) Is Nothing) Then
                MyBase.Tables.Add(New ParteneriStructuraDataTable(ds.Tables("ParteneriStructura")))
            End If
            If (Not (ds.Tables("Dictionar")) Is Nothing) Then
                MyBase.Tables.Add(New DictionarDataTable(ds.Tables("Dictionar")))
            End If
            If (Not (ds.Tables("Parteneri")) Is Nothing) Then
                MyBase.Tables.Add(New ParteneriDataTable(ds.Tables("Parteneri")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("Structura")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraDataTable(ds.Tables("Structura")))
            End If
            If (Not (ds.Tables("JOIN_IndiciRecapitulatii_L_R_IR")) Is Nothing) Then
                MyBase.Tables.Add(New JOIN_IndiciRecapitulatii_L_R_IRDataTable(ds.Tables("JOIN_IndiciRecapitulatii_L_R_IR")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("DevizGeneralStructura")) Is Nothing) Then
                MyBase.Tables.Add(New DevizGeneralStructuraDataTable(ds.Tables("DevizGeneralStructura")))
            End If
            If (Not (ds.Tables("CentCat")) Is Nothing) Then
                MyBase.Tables.Add(New CentCatDataTable(ds.Tables("CentCat")))
            End If
            If (Not (ds.Tables("CentSubCat")) Is Nothing) Then
                MyBase.Tables.Add(New CentSubCatDataTable(ds.Tables("CentSubCat")))
            End If
            If (Not (ds.Tables("CentValCat")) Is Nothing) Then
                MyBase.Tables.Add(New CentValCatDataTable(ds.Tables("CentValCat")))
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
    Public ReadOnly Property Recapitulatie() As RecapitulatieDataTable
        Get
            Return Me.tableRecapitulatie
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Indici() As IndiciDataTable
        Get
            Return Me.tableIndici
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
    Public ReadOnly Property UM() As UMDataTable
        Get
            Return Me.tableUM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BazaPret() As BazaPretDataTable
        Get
            Return Me.tableBazaPret
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ParteneriStructura() As ParteneriStructuraDataTable
        Get
            Return Me.tableParteneriStructura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Dictionar() As DictionarDataTable
        Get
            Return Me.tableDictionar
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Parteneri() As ParteneriDataTable
        Get
            Return Me.tableParteneri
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
    Public ReadOnly Property Deviz() As DevizDataTable
        Get
            Return Me.tableDeviz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Structura() As StructuraDataTable
        Get
            Return Me.tableStructura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JOIN_IndiciRecapitulatii_L_R_IR() As JOIN_IndiciRecapitulatii_L_R_IRDataTable
        Get
            Return Me.tableJOIN_IndiciRecapitulatii_L_R_IR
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
    Public ReadOnly Property DevizGeneralStructura() As DevizGeneralStructuraDataTable
        Get
            Return Me.tableDevizGeneralStructura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CentCat() As CentCatDataTable
        Get
            Return Me.tableCentCat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CentSubCat() As CentSubCatDataTable
        Get
            Return Me.tableCentSubCat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CentValCat() As CentValCatDataTable
        Get
            Return Me.tableCentValCat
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
        Dim cln As dsConfigurare = CType(MyBase.Clone,dsConfigurare)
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
            If (Not (ds.Tables("Recapitulatie")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDataTable(ds.Tables("Recapitulatie")))
            End If
            If (Not (ds.Tables("Indici")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciDataTable(ds.Tables("Indici")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("UM")) Is Nothing) Then
                MyBase.Tables.Add(New UMDataTable(ds.Tables("UM")))
            End If
            If (Not (ds.Tables("BazaPret")) Is Nothing) Then
                MyBase.Tables.Add(New BazaPretDataTable(ds.Tables("BazaPret")))
            End If
            If (Not (ds.Tables("ParteneriStructura")) Is Nothing) Then
                MyBase.Tables.Add(New ParteneriStructuraDataTable(ds.Tables("ParteneriStructura")))
            End If
            If (Not (ds.Tables("Dictionar")) Is Nothing) Then
                MyBase.Tables.Add(New DictionarDataTable(ds.Tables("Dictionar")))
            End If
            If (Not (ds.Tables("Parteneri")) Is Nothing) Then
                MyBase.Tables.Add(New ParteneriDataTable(ds.Tables("Parteneri")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("Structura")) Is Nothing) Then
                MyBase.Tables.Add(New StructuraDataTable(ds.Tables("Structura")))
            End If
            If (Not (ds.Tables("JOIN_IndiciRecapitulatii_L_R_IR")) Is Nothing) Then
                MyBase.Tables.Add(New JOIN_IndiciRecapitulatii_L_R_IRDataTable(ds.Tables("JOIN_IndiciRecapitulatii_L_R_IR")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("DevizGeneralStructura")) Is Nothing) Then
                MyBase.Tables.Add(New DevizGeneralStructuraDataTable(ds.Tables("DevizGeneralStructura")))
            End If
            If (Not (ds.Tables("CentCat")) Is Nothing) Then
                MyBase.Tables.Add(New CentCatDataTable(ds.Tables("CentCat")))
            End If
            If (Not (ds.Tables("CentSubCat")) Is Nothing) Then
                MyBase.Tables.Add(New CentSubCatDataTable(ds.Tables("CentSubCat")))
            End If
            If (Not (ds.Tables("CentValCat")) Is Nothing) Then
                MyBase.Tables.Add(New CentValCatDataTable(ds.Tables("CentValCat")))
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
        Me.tableRecapitulatie = CType(MyBase.Tables("Recapitulatie"),RecapitulatieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatie) Is Nothing) Then
                Me.tableRecapitulatie.InitVars
            End If
        End If
        Me.tableIndici = CType(MyBase.Tables("Indici"),IndiciDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndici) Is Nothing) Then
                Me.tableIndici.InitVars
            End If
        End If
        Me.tableLink_Deviz_GrupResursa = CType(MyBase.Tables("Link_Deviz_GrupResursa"),Link_Deviz_GrupResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Deviz_GrupResursa) Is Nothing) Then
                Me.tableLink_Deviz_GrupResursa.InitVars
            End If
        End If
        Me.tableUM = CType(MyBase.Tables("UM"),UMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUM) Is Nothing) Then
                Me.tableUM.InitVars
            End If
        End If
        Me.tableBazaPret = CType(MyBase.Tables("BazaPret"),BazaPretDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBazaPret) Is Nothing) Then
                Me.tableBazaPret.InitVars
            End If
        End If
        Me.tableParteneriStructura = CType(MyBase.Tables("ParteneriStructura"),ParteneriStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParteneriStructura) Is Nothing) Then
                Me.tableParteneriStructura.InitVars
            End If
        End If
        Me.tableDictionar = CType(MyBase.Tables("Dictionar"),DictionarDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDictionar) Is Nothing) Then
                Me.tableDictionar.InitVars
            End If
        End If
        Me.tableParteneri = CType(MyBase.Tables("Parteneri"),ParteneriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParteneri) Is Nothing) Then
                Me.tableParteneri.InitVars
            End If
        End If
        Me.tableResursa = CType(MyBase.Tables("Resursa"),ResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResursa) Is Nothing) Then
                Me.tableResursa.InitVars
            End If
        End If
        Me.tableDeviz = CType(MyBase.Tables("Deviz"),DevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeviz) Is Nothing) Then
                Me.tableDeviz.InitVars
            End If
        End If
        Me.tableStructura = CType(MyBase.Tables("Structura"),StructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStructura) Is Nothing) Then
                Me.tableStructura.InitVars
            End If
        End If
        Me.tableJOIN_IndiciRecapitulatii_L_R_IR = CType(MyBase.Tables("JOIN_IndiciRecapitulatii_L_R_IR"),JOIN_IndiciRecapitulatii_L_R_IRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJOIN_IndiciRecapitulatii_L_R_IR) Is Nothing) Then
                Me.tableJOIN_IndiciRecapitulatii_L_R_IR.InitVars
            End If
        End If
        Me.tableRecapitulatii = CType(MyBase.Tables("Recapitulatii"),RecapitulatiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatii) Is Nothing) Then
                Me.tableRecapitulatii.InitVars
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
        Me.tableDevizGeneralStructura = CType(MyBase.Tables("DevizGeneralStructura"),DevizGeneralStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDevizGeneralStructura) Is Nothing) Then
                Me.tableDevizGeneralStructura.InitVars
            End If
        End If
        Me.tableCentCat = CType(MyBase.Tables("CentCat"),CentCatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentCat) Is Nothing) Then
                Me.tableCentCat.InitVars
            End If
        End If
        Me.tableCentSubCat = CType(MyBase.Tables("CentSubCat"),CentSubCatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentSubCat) Is Nothing) Then
                Me.tableCentSubCat.InitVars
            End If
        End If
        Me.tableCentValCat = CType(MyBase.Tables("CentValCat"),CentValCatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentValCat) Is Nothing) Then
                Me.tableCentValCat.InitVars
            End If
        End If
    End Sub
    
End Class
