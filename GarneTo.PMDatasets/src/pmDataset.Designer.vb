Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("pmDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class pmDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableActivitate As ActivitateDataTable
    
    Private tableAtasata As AtasataDataTable
    
    Private tableCampuri As CampuriDataTable
    
    Private tablePrecedenta As PrecedentaDataTable
    
    Private tableProiect As ProiectDataTable
    
    Private tableResursa As ResursaDataTable
    
    Private tableSalvari As SalvariDataTable
    
    Private tableSimbolWBS As SimbolWBSDataTable
    
    Private tableWBS As WBSDataTable
    
    Private tableZile As ZileDataTable
    
    Private tableComasate As ComasateDataTable
    
    Private tableBugetComparativ As BugetComparativDataTable
    
    Private tableBuget As BugetDataTable
    
    Private tableListaResurse As ListaResurseDataTable
    
    Private tableIncarcare As IncarcareDataTable
    
    Private tableAlocare As AlocareDataTable
    
    Private tableCorespondentaAlocare As CorespondentaAlocareDataTable
    
    Private relationActivitateAtasata As Global.System.Data.DataRelation
    
    Private relationActivitatePrecedenta As Global.System.Data.DataRelation
    
    Private relationActivitatePrecedenta1 As Global.System.Data.DataRelation
    
    Private relationResursaAtasata As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Activitate")) Is Nothing) Then
                MyBase.Tables.Add(New ActivitateDataTable(ds.Tables("Activitate")))
            End If
            If (Not (ds.Tables("Atasata")) Is Nothing) Then
                MyBase.Tables.Add(New AtasataDataTable(ds.Tables("Atasata")))
            End If
            If (Not (ds.Tables("Campuri")) Is Nothing) Then
                MyBase.Tables.Add(New CampuriDataTable(ds.Tables("Campuri")))
            End If
            If (Not (ds.Tables("Precedenta")) Is Nothing) Then
                MyBase.Tables.Add(New PrecedentaDataTable(ds.Tables("Precedenta")))
            End If
            If (Not (ds.Tables("Proiect")) Is Nothing) Then
                MyBase.Tables.Add(New ProiectDataTable(ds.Tables("Proiect")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("Salvari")) Is Nothing) Then
                MyBase.Tables.Add(New SalvariDataTable(ds.Tables("Salvari")))
            End If
            If (Not (ds.Tables("SimbolWBS")) Is Nothing) Then
                MyBase.Tables.Add(New SimbolWBSDataTable(ds.Tables("SimbolWBS")))
            End If
            If (Not (ds.Tables("WBS")) Is Nothing) Then
                MyBase.Tables.Add(New WBSDataTable(ds.Tables("WBS")))
            End If
            If (Not (ds.Tables("Zile")) Is Nothing) Then
                MyBase.Tables.Add(New ZileDataTable(ds.Tables("Zile")))
            End If
            If (Not (ds.Tables("Comasate")) Is Nothing) Then
                MyBase.Tables.Add(New ComasateDataTable(ds.Tables("Comasate")))
            End If
            If (Not (ds.Tables("BugetComparativ")) Is Nothing) Then
                MyBase.Tables.Add(New BugetComparativDataTable(ds.Tables("BugetComparativ")))
            End If
            If (Not (ds.Tables("Buget")) Is Nothing) Then
                MyBase.Tables.Add(New BugetDataTable(ds.Tables("Buget")))
            End If
            If (Not (ds.Tables("ListaResurse")) Is Nothing) Then
                MyBase.Tables.Add(New ListaResurseDataTable(ds.Tables("ListaResurse")))
            End If
            If (Not (ds.Tables("Incarcare")) Is Nothing) Then
                MyBase.Tables.Add(New IncarcareDataTable(ds.Tables("Incarcare")))
            End If
            If (Not (ds.Tables("Alocare")) Is Nothing) Then
                MyBase.Tables.Add(New AlocareDataTable(ds.Tables("Alocare")))
            End If
            If (Not (ds.Tables("CorespondentaAlocare")) Is Nothing) Then
                MyBase.Tables.Add(New CorespondentaAlocareDataTable(ds.Tables("CorespondentaAlocare")))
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
    Public ReadOnly Property Activitate() As ActivitateDataTable
        Get
            Return Me.tableActivitate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Atasata() As AtasataDataTable
        Get
            Return Me.tableAtasata
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Campuri() As CampuriDataTable
        Get
            Return Me.tableCampuri
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Precedenta() As PrecedentaDataTable
        Get
            Return Me.tablePrecedenta
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Proiect() As ProiectDataTable
        Get
            Return Me.tableProiect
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
    Public ReadOnly Property Salvari() As SalvariDataTable
        Get
            Return Me.tableSalvari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SimbolWBS() As SimbolWBSDataTable
        Get
            Return Me.tableSimbolWBS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WBS() As WBSDataTable
        Get
            Return Me.tableWBS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Zile() As ZileDataTable
        Get
            Return Me.tableZile
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Comasate() As ComasateDataTable
        Get
            Return Me.tableComasate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BugetComparativ() As BugetComparativDataTable
        Get
            Return Me.tableBugetComparativ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Buget() As BugetDataTable
        Get
            Return Me.tableBuget
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListaResurse() As ListaResurseDataTable
        Get
            Return Me.tableListaResurse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Incarcare() As IncarcareDataTable
        Get
            Return Me.tableIncarcare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Alocare() As AlocareDataTable
        Get
            Return Me.tableAlocare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CorespondentaAlocare() As CorespondentaAlocareDataTable
        Get
            Return Me.tableCorespondentaAlocare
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
        Dim cln As pmDataSet = CType(MyBase.Clone,pmDataSet)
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
            If (Not (ds.Tables("Activitate")) Is Nothing) Then
                MyBase.Tables.Add(New ActivitateDataTable(ds.Tables("Activitate")))
            End If
            If (Not (ds.Tables("Atasata")) Is Nothing) Then
                MyBase.Tables.Add(New AtasataDataTable(ds.Tables("Atasata")))
            End If
            If (Not (ds.Tables("Campuri")) Is Nothing) Then
                MyBase.Tables.Add(New CampuriDataTable(ds.Tables("Campuri")))
            End If
            If (Not (ds.Tables("Precedenta")) Is Nothing) Then
                MyBase.Tables.Add(New PrecedentaDataTable(ds.Tables("Precedenta")))
            End If
            If (Not (ds.Tables("Proiect")) Is Nothing) Then
                MyBase.Tables.Add(New ProiectDataTable(ds.Tables("Proiect")))
            End If
            If (Not (ds.Tables("Resursa")) Is Nothing) Then
                MyBase.Tables.Add(New ResursaDataTable(ds.Tables("Resursa")))
            End If
            If (Not (ds.Tables("Salvari")) Is Nothing) Then
                MyBase.Tables.Add(New SalvariDataTable(ds.Tables("Salvari")))
            End If
            If (Not (ds.Tables("SimbolWBS")) Is Nothing) Then
                MyBase.Tables.Add(New SimbolWBSDataTable(ds.Tables("SimbolWBS")))
            End If
            If (Not (ds.Tables("WBS")) Is Nothing) Then
                MyBase.Tables.Add(New WBSDataTable(ds.Tables("WBS")))
            End If
            If (Not (ds.Tables("Zile")) Is Nothing) Then
                MyBase.Tables.Add(New ZileDataTable(ds.Tables("Zile")))
            End If
            If (Not (ds.Tables("Comasate")) Is Nothing) Then
                MyBase.Tables.Add(New ComasateDataTable(ds.Tables("Comasate")))
            End If
            If (Not (ds.Tables("BugetComparativ")) Is Nothing) Then
                MyBase.Tables.Add(New BugetComparativDataTable(ds.Tables("BugetComparativ")))
            End If
            If (Not (ds.Tables("Buget")) Is Nothing) Then
                MyBase.Tables.Add(New BugetDataTable(ds.Tables("Buget")))
            End If
            If (Not (ds.Tables("ListaResurse")) Is Nothing) Then
                MyBase.Tables.Add(New ListaResurseDataTable(ds.Tables("ListaResurse")))
            End If
            If (Not (ds.Tables("Incarcare")) Is Nothing) Then
                MyBase.Tables.Add(New IncarcareDataTable(ds.Tables("Incarcare")))
            End If
            If (Not (ds.Tables("Alocare")) Is Nothing) Then
                MyBase.Tables.Add(New AlocareDataTable(ds.Tables("Alocare")))
            End If
            If (Not (ds.Tables("CorespondentaAlocare")) Is Nothing) Then
                MyBase.Tables.Add(New CorespondentaAlocareDataTable(ds.Tables("CorespondentaAlocare")))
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
        Me.tableActivitate = CType(MyBase.Tables("Activitate"),ActivitateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableActivitate) Is Nothing) Then
                Me.tableActivitate.InitVars
            End If
        End If
        Me.tableAtasata = CType(MyBase.Tables("Atasata"),AtasataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAtasata) Is Nothing) Then
                Me.tableAtasata.InitVars
            End If
        End If
        Me.tableCampuri = CType(MyBase.Tables("Campuri"),CampuriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCampuri) Is Nothing) Then
                Me.tableCampuri.InitVars
            End If
        End If
        Me.tablePrecedenta = CType(MyBase.Tables("Precedenta"),PrecedentaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePrecedenta) Is Nothing) Then
                Me.tablePrecedenta.InitVars
            End If
        End If
        Me.tableProiect = CType(MyBase.Tables("Proiect"),ProiectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProiect) Is Nothing) Then
                Me.tableProiect.InitVars
            End If
        End If
        Me.tableResursa = CType(MyBase.Tables("Resursa"),ResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResursa) Is Nothing) Then
                Me.tableResursa.InitVars
            End If
        End If
        Me.tableSalvari = CType(MyBase.Tables("Salvari"),SalvariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSalvari) Is Nothing) Then
                Me.tableSalvari.InitVars
            End If
        End If
        Me.tableSimbolWBS = CType(MyBase.Tables("SimbolWBS"),SimbolWBSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSimbolWBS) Is Nothing) Then
                Me.tableSimbolWBS.InitVars
            End If
        End If
        Me.tableWBS = CType(MyBase.Tables("WBS"),WBSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWBS) Is Nothing) Then
                Me.tableWBS.InitVars
            End If
        End If
        Me.tableZile = CType(MyBase.Tables("Zile"),ZileDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZile) Is Nothing) Then
                Me.tableZile.InitVars
            End If
        End If
        Me.tableComasate = CType(MyBase.Tables("Comasate"),ComasateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComasate) Is Nothing) Then
                Me.tableComasate.InitVars
            End If
        End If
        Me.tableBugetComparativ = CType(MyBase.Tables("BugetComparativ"),BugetComparativDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBugetComparativ) Is Nothing) Then
                Me.tableBugetComparativ.InitVars
            End If
        End If
        Me.tableBuget = CType(MyBase.Tables("Buget"),BugetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBuget) Is Nothing) Then
                Me.tableBuget.InitVars
            End If
        End If
        Me.tableListaResurse = CType(MyBase.Tables("ListaResurse"),ListaResurseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListaResurse) Is Nothing) Then
                Me.tableListaResurse.InitVars
            End If
        End If
        Me.tableIncarcare = CType(MyBase.Tables("Incarcare"),IncarcareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIncarcare) Is Nothing) Then
                Me.tableIncarcare.InitVars
            End If
        End If
        Me.tableAlocare = CType(MyBase.Tables("Alocare"),AlocareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlocare) Is Nothing) Then
                Me.tableAlocare.InitVars
            End If
        End If
        Me.tableCorespondentaAlocare = CType(MyBase.Tables("CorespondentaAlocare"),CorespondentaAlocareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCorespondentaAlocare) Is Nothing) Then
                Me.tableCorespondentaAlocare.InitVars
            End If
        End If
        Me.relationActivitateAtasata = Me.Relations("ActivitateAtasata")
        Me.relationActivitatePrecedenta = Me.Relations("ActivitatePrecedenta")
        Me.relationActivitatePrecedenta1 = Me.Relations("ActivitatePrecedenta1")
        Me.relationResursaAtasata = Me.Relations("ResursaAtasata")
    End Sub
    
End Class
