'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("dsUndoDeviz"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class dsUndoDeviz
    Inherits Global.System.Data.DataSet

    Private tableResursa As ResursaDataTable

    Private tableDeviz As DevizDataTable

    Private tableGrupResursa As GrupResursaDataTable

    Private tableLink_Deviz_GrupResursa As Link_Deviz_GrupResursaDataTable

    Private tableLink_GrupResursa_Resursa As Link_GrupResursa_ResursaDataTable

    Private tableGrupResursaParinti As GrupResursaParintiDataTable

    Private tableRecapitulatie As RecapitulatieDataTable

    Private tableIndici As IndiciDataTable

    Private tableParametriiNC_GrupResursa As ParametriiNC_GrupResursaDataTable

    Private tableValori_ParametriNC As Valori_ParametriNCDataTable

    Private relationFK_Deviz_Resursa As Global.System.Data.DataRelation

    Private relationFK_Deviz_GrupResursa As Global.System.Data.DataRelation

    Private relationFK_Deviz_Link_Deviz_GrupResursa As Global.System.Data.DataRelation

    Private relationFK_Link_Deviz_GrupResursa_GrupResursa As Global.System.Data.DataRelation

    Private relationFK_GrupResursa_Link_GrupResursa_Resursa As Global.System.Data.DataRelation

    Private relationFK_Resursa_Link_GrupResursa_Resursa As Global.System.Data.DataRelation

    Private relationFK_GrupResursa_GrupResursaParinti As Global.System.Data.DataRelation

    Private relationFK_Deviz_Recapitulatie As Global.System.Data.DataRelation

    Private relationFK_Recapitulatie_Indici As Global.System.Data.DataRelation

    Private relationFK_GrupResursa_ParametriiNC_GrupResursa As Global.System.Data.DataRelation

    Private relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC As Global.System.Data.DataRelation

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaDataTable(ds.Tables("GrupResursa")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("Recapitulatie")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDataTable(ds.Tables("Recapitulatie")))
            End If
            If (Not (ds.Tables("Indici")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciDataTable(ds.Tables("Indici")))
            End If
            If (Not (ds.Tables("ParametriiNC_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriiNC_GrupResursaDataTable(ds.Tables("ParametriiNC_GrupResursa")))
            End If
            If (Not (ds.Tables("Valori_ParametriNC")) Is Nothing) Then
                MyBase.Tables.Add(New Valori_ParametriNCDataTable(ds.Tables("Valori_ParametriNC")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Resursa() As ResursaDataTable
        Get
            Return Me.tableResursa
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Deviz() As DevizDataTable
        Get
            Return Me.tableDeviz
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property GrupResursa() As GrupResursaDataTable
        Get
            Return Me.tableGrupResursa
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Link_Deviz_GrupResursa() As Link_Deviz_GrupResursaDataTable
        Get
            Return Me.tableLink_Deviz_GrupResursa
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Link_GrupResursa_Resursa() As Link_GrupResursa_ResursaDataTable
        Get
            Return Me.tableLink_GrupResursa_Resursa
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property GrupResursaParinti() As GrupResursaParintiDataTable
        Get
            Return Me.tableGrupResursaParinti
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Recapitulatie() As RecapitulatieDataTable
        Get
            Return Me.tableRecapitulatie
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Indici() As IndiciDataTable
        Get
            Return Me.tableIndici
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ParametriiNC_GrupResursa() As ParametriiNC_GrupResursaDataTable
        Get
            Return Me.tableParametriiNC_GrupResursa
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Valori_ParametriNC() As Valori_ParametriNCDataTable
        Get
            Return Me.tableValori_ParametriNC
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsUndoDeviz = CType(MyBase.Clone, dsUndoDeviz)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("Deviz")) Is Nothing) Then
                MyBase.Tables.Add(New DevizDataTable(ds.Tables("Deviz")))
            End If
            If (Not (ds.Tables("GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaDataTable(ds.Tables("GrupResursa")))
            End If
            If (Not (ds.Tables("Link_Deviz_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Deviz_GrupResursaDataTable(ds.Tables("Link_Deviz_GrupResursa")))
            End If
            If (Not (ds.Tables("Link_GrupResursa_Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New Link_GrupResursa_ResursaDataTable(ds.Tables("Link_GrupResursa_Resursa")))
            End If
            If (Not (ds.Tables("GrupResursaParinti")) Is Nothing) Then
                MyBase.Tables.Add(New GrupResursaParintiDataTable(ds.Tables("GrupResursaParinti")))
            End If
            If (Not (ds.Tables("Recapitulatie")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatieDataTable(ds.Tables("Recapitulatie")))
            End If
            If (Not (ds.Tables("Indici")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciDataTable(ds.Tables("Indici")))
            End If
            If (Not (ds.Tables("ParametriiNC_GrupResursa")) Is Nothing) Then
                MyBase.Tables.Add(New ParametriiNC_GrupResursaDataTable(ds.Tables("ParametriiNC_GrupResursa")))
            End If
            If (Not (ds.Tables("Valori_ParametriNC")) Is Nothing) Then
                MyBase.Tables.Add(New Valori_ParametriNCDataTable(ds.Tables("Valori_ParametriNC")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableResursa = CType(MyBase.Tables("Resursa"), ResursaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableResursa) Is Nothing) Then
                Me.tableResursa.InitVars()
            End If
        End If
        Me.tableDeviz = CType(MyBase.Tables("Deviz"), DevizDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDeviz) Is Nothing) Then
                Me.tableDeviz.InitVars()
            End If
        End If
        Me.tableGrupResursa = CType(MyBase.Tables("GrupResursa"), GrupResursaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableGrupResursa) Is Nothing) Then
                Me.tableGrupResursa.InitVars()
            End If
        End If
        Me.tableLink_Deviz_GrupResursa = CType(MyBase.Tables("Link_Deviz_GrupResursa"), Link_Deviz_GrupResursaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableLink_Deviz_GrupResursa) Is Nothing) Then
                Me.tableLink_Deviz_GrupResursa.InitVars()
            End If
        End If
        Me.tableLink_GrupResursa_Resursa = CType(MyBase.Tables("Link_GrupResursa_Resursa"), Link_GrupResursa_ResursaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableLink_GrupResursa_Resursa) Is Nothing) Then
                Me.tableLink_GrupResursa_Resursa.InitVars()
            End If
        End If
        Me.tableGrupResursaParinti = CType(MyBase.Tables("GrupResursaParinti"), GrupResursaParintiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableGrupResursaParinti) Is Nothing) Then
                Me.tableGrupResursaParinti.InitVars()
            End If
        End If
        Me.tableRecapitulatie = CType(MyBase.Tables("Recapitulatie"), RecapitulatieDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRecapitulatie) Is Nothing) Then
                Me.tableRecapitulatie.InitVars()
            End If
        End If
        Me.tableIndici = CType(MyBase.Tables("Indici"), IndiciDataTable)
        If (initTable = True) Then
            If (Not (Me.tableIndici) Is Nothing) Then
                Me.tableIndici.InitVars()
            End If
        End If
        Me.tableParametriiNC_GrupResursa = CType(MyBase.Tables("ParametriiNC_GrupResursa"), ParametriiNC_GrupResursaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableParametriiNC_GrupResursa) Is Nothing) Then
                Me.tableParametriiNC_GrupResursa.InitVars()
            End If
        End If
        Me.tableValori_ParametriNC = CType(MyBase.Tables("Valori_ParametriNC"), Valori_ParametriNCDataTable)
        If (initTable = True) Then
            If (Not (Me.tableValori_ParametriNC) Is Nothing) Then
                Me.tableValori_ParametriNC.InitVars()
            End If
        End If
        Me.relationFK_Deviz_Resursa = Me.Relations("FK_Deviz_Resursa")
        Me.relationFK_Deviz_GrupResursa = Me.Relations("FK_Deviz_GrupResursa")
        Me.relationFK_Deviz_Link_Deviz_GrupResursa = Me.Relations("FK_Deviz_Link_Deviz_GrupResursa")
        Me.relationFK_Link_Deviz_GrupResursa_GrupResursa = Me.Relations("FK_Link_Deviz_GrupResursa_GrupResursa")
        Me.relationFK_GrupResursa_Link_GrupResursa_Resursa = Me.Relations("FK_GrupResursa_Link_GrupResursa_Resursa")
        Me.relationFK_Resursa_Link_GrupResursa_Resursa = Me.Relations("FK_Resursa_Link_GrupResursa_Resursa")
        Me.relationFK_GrupResursa_GrupResursaParinti = Me.Relations("FK_GrupResursa_GrupResursaParinti")
        Me.relationFK_Deviz_Recapitulatie = Me.Relations("FK_Deviz_Recapitulatie")
        Me.relationFK_Recapitulatie_Indici = Me.Relations("FK_Recapitulatie_Indici")
        Me.relationFK_GrupResursa_ParametriiNC_GrupResursa = Me.Relations("FK_GrupResursa_ParametriiNC_GrupResursa")
        Me.relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC = Me.Relations("FK_ParametriiNC_GrupResursa_Valori_ParametriNC")
    End Sub

End Class
