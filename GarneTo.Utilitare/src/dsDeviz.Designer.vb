'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsDeviz"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet

    Private tablecorpDeviz As corpDevizDataTable

    Private tableRecapitulatii As RecapitulatiiDataTable

    Private tableDevizeAtasate As DevizeAtasateDataTable

    Private tableCautareResurse As CautareResurseDataTable

    Private tableResurseDinLIsta As ResurseDinLIstaDataTable

    Private tableListe As ListeDataTable

    Private tableTotaluriDecont As TotaluriDecontDataTable

    Private tableCautareArticoleInDeviz As CautareArticoleInDevizDataTable

    Private tableDevizeSituatiiPlata As DevizeSituatiiPlataDataTable

    Private tableCreareTransport As CreareTransportDataTable

    Private tableSelectareCalculAutomat As SelectareCalculAutomatDataTable

    Private tableCoduriPaste As CoduriPasteDataTable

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
        Me.InitExpressions()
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
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions()
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("corpDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New corpDevizDataTable(ds.Tables("corpDeviz")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("DevizeAtasate")) Is Nothing) Then
                MyBase.Tables.Add(New DevizeAtasateDataTable(ds.Tables("DevizeAtasate")))
            End If
            If (Not (ds.Tables("CautareResurse")) Is Nothing) Then
                MyBase.Tables.Add(New CautareResurseDataTable(ds.Tables("CautareResurse")))
            End If
            If (Not (ds.Tables("ResurseDinLIsta")) Is Nothing) Then
                MyBase.Tables.Add(New ResurseDinLIstaDataTable(ds.Tables("ResurseDinLIsta")))
            End If
            If (Not (ds.Tables("Liste")) Is Nothing) Then
                MyBase.Tables.Add(New ListeDataTable(ds.Tables("Liste")))
            End If
            If (Not (ds.Tables("TotaluriDecont")) Is Nothing) Then
                MyBase.Tables.Add(New TotaluriDecontDataTable(ds.Tables("TotaluriDecont")))
            End If
            If (Not (ds.Tables("CautareArticoleInDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New CautareArticoleInDevizDataTable(ds.Tables("CautareArticoleInDeviz")))
            End If
            If (Not (ds.Tables("DevizeSituatiiPlata")) Is Nothing) Then
                MyBase.Tables.Add(New DevizeSituatiiPlataDataTable(ds.Tables("DevizeSituatiiPlata")))
            End If
            If (Not (ds.Tables("CreareTransport")) Is Nothing) Then
                MyBase.Tables.Add(New CreareTransportDataTable(ds.Tables("CreareTransport")))
            End If
            If (Not (ds.Tables("SelectareCalculAutomat")) Is Nothing) Then
                MyBase.Tables.Add(New SelectareCalculAutomatDataTable(ds.Tables("SelectareCalculAutomat")))
            End If
            If (Not (ds.Tables("CoduriPaste")) Is Nothing) Then
                MyBase.Tables.Add(New CoduriPasteDataTable(ds.Tables("CoduriPaste")))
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
            Me.InitExpressions()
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
    Public ReadOnly Property corpDeviz() As corpDevizDataTable
        Get
            Return Me.tablecorpDeviz
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Recapitulatii() As RecapitulatiiDataTable
        Get
            Return Me.tableRecapitulatii
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DevizeAtasate() As DevizeAtasateDataTable
        Get
            Return Me.tableDevizeAtasate
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CautareResurse() As CautareResurseDataTable
        Get
            Return Me.tableCautareResurse
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ResurseDinLIsta() As ResurseDinLIstaDataTable
        Get
            Return Me.tableResurseDinLIsta
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Liste() As ListeDataTable
        Get
            Return Me.tableListe
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TotaluriDecont() As TotaluriDecontDataTable
        Get
            Return Me.tableTotaluriDecont
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CautareArticoleInDeviz() As CautareArticoleInDevizDataTable
        Get
            Return Me.tableCautareArticoleInDeviz
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DevizeSituatiiPlata() As DevizeSituatiiPlataDataTable
        Get
            Return Me.tableDevizeSituatiiPlata
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CreareTransport() As CreareTransportDataTable
        Get
            Return Me.tableCreareTransport
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SelectareCalculAutomat() As SelectareCalculAutomatDataTable
        Get
            Return Me.tableSelectareCalculAutomat
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CoduriPaste() As CoduriPasteDataTable
        Get
            Return Me.tableCoduriPaste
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
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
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
        Dim cln As dsDeviz = CType(MyBase.Clone, dsDeviz)
        cln.InitVars()
        cln.InitExpressions()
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
            If (Not (ds.Tables("corpDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New corpDevizDataTable(ds.Tables("corpDeviz")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("DevizeAtasate")) Is Nothing) Then
                MyBase.Tables.Add(New DevizeAtasateDataTable(ds.Tables("DevizeAtasate")))
            End If
            If (Not (ds.Tables("CautareResurse")) Is Nothing) Then
                MyBase.Tables.Add(New CautareResurseDataTable(ds.Tables("CautareResurse")))
            End If
            If (Not (ds.Tables("ResurseDinLIsta")) Is Nothing) Then
                MyBase.Tables.Add(New ResurseDinLIstaDataTable(ds.Tables("ResurseDinLIsta")))
            End If
            If (Not (ds.Tables("Liste")) Is Nothing) Then
                MyBase.Tables.Add(New ListeDataTable(ds.Tables("Liste")))
            End If
            If (Not (ds.Tables("TotaluriDecont")) Is Nothing) Then
                MyBase.Tables.Add(New TotaluriDecontDataTable(ds.Tables("TotaluriDecont")))
            End If
            If (Not (ds.Tables("CautareArticoleInDeviz")) Is Nothing) Then
                MyBase.Tables.Add(New CautareArticoleInDevizDataTable(ds.Tables("CautareArticoleInDeviz")))
            End If
            If (Not (ds.Tables("DevizeSituatiiPlata")) Is Nothing) Then
                MyBase.Tables.Add(New DevizeSituatiiPlataDataTable(ds.Tables("DevizeSituatiiPlata")))
            End If
            If (Not (ds.Tables("CreareTransport")) Is Nothing) Then
                MyBase.Tables.Add(New CreareTransportDataTable(ds.Tables("CreareTransport")))
            End If
            If (Not (ds.Tables("SelectareCalculAutomat")) Is Nothing) Then
                MyBase.Tables.Add(New SelectareCalculAutomatDataTable(ds.Tables("SelectareCalculAutomat")))
            End If
            If (Not (ds.Tables("CoduriPaste")) Is Nothing) Then
                MyBase.Tables.Add(New CoduriPasteDataTable(ds.Tables("CoduriPaste")))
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
        Me.tablecorpDeviz = CType(MyBase.Tables("corpDeviz"), corpDevizDataTable)
        If (initTable = True) Then
            If (Not (Me.tablecorpDeviz) Is Nothing) Then
                Me.tablecorpDeviz.InitVars()
            End If
        End If
        Me.tableRecapitulatii = CType(MyBase.Tables("Recapitulatii"), RecapitulatiiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRecapitulatii) Is Nothing) Then
                Me.tableRecapitulatii.InitVars()
            End If
        End If
        Me.tableDevizeAtasate = CType(MyBase.Tables("DevizeAtasate"), DevizeAtasateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDevizeAtasate) Is Nothing) Then
                Me.tableDevizeAtasate.InitVars()
            End If
        End If
        Me.tableCautareResurse = CType(MyBase.Tables("CautareResurse"), CautareResurseDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCautareResurse) Is Nothing) Then
                Me.tableCautareResurse.InitVars()
            End If
        End If
        Me.tableResurseDinLIsta = CType(MyBase.Tables("ResurseDinLIsta"), ResurseDinLIstaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableResurseDinLIsta) Is Nothing) Then
                Me.tableResurseDinLIsta.InitVars()
            End If
        End If
        Me.tableListe = CType(MyBase.Tables("Liste"), ListeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableListe) Is Nothing) Then
                Me.tableListe.InitVars()
            End If
        End If
        Me.tableTotaluriDecont = CType(MyBase.Tables("TotaluriDecont"), TotaluriDecontDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTotaluriDecont) Is Nothing) Then
                Me.tableTotaluriDecont.InitVars()
            End If
        End If
        Me.tableCautareArticoleInDeviz = CType(MyBase.Tables("CautareArticoleInDeviz"), CautareArticoleInDevizDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCautareArticoleInDeviz) Is Nothing) Then
                Me.tableCautareArticoleInDeviz.InitVars()
            End If
        End If
        Me.tableDevizeSituatiiPlata = CType(MyBase.Tables("DevizeSituatiiPlata"), DevizeSituatiiPlataDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDevizeSituatiiPlata) Is Nothing) Then
                Me.tableDevizeSituatiiPlata.InitVars()
            End If
        End If
        Me.tableCreareTransport = CType(MyBase.Tables("CreareTransport"), CreareTransportDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCreareTransport) Is Nothing) Then
                Me.tableCreareTransport.InitVars()
            End If
        End If
        Me.tableSelectareCalculAutomat = CType(MyBase.Tables("SelectareCalculAutomat"), SelectareCalculAutomatDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSelectareCalculAutomat) Is Nothing) Then
                Me.tableSelectareCalculAutomat.InitVars()
            End If
        End If
        Me.tableCoduriPaste = CType(MyBase.Tables("CoduriPaste"), CoduriPasteDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCoduriPaste) Is Nothing) Then
                Me.tableCoduriPaste.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "dsDeviz"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsDeviz.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablecorpDeviz = New corpDevizDataTable(False)
        MyBase.Tables.Add(Me.tablecorpDeviz)
        Me.tableRecapitulatii = New RecapitulatiiDataTable()
        MyBase.Tables.Add(Me.tableRecapitulatii)
        Me.tableDevizeAtasate = New DevizeAtasateDataTable()
        MyBase.Tables.Add(Me.tableDevizeAtasate)
        Me.tableCautareResurse = New CautareResurseDataTable()
        MyBase.Tables.Add(Me.tableCautareResurse)
        Me.tableResurseDinLIsta = New ResurseDinLIstaDataTable()
        MyBase.Tables.Add(Me.tableResurseDinLIsta)
        Me.tableListe = New ListeDataTable()
        MyBase.Tables.Add(Me.tableListe)
        Me.tableTotaluriDecont = New TotaluriDecontDataTable()
        MyBase.Tables.Add(Me.tableTotaluriDecont)
        Me.tableCautareArticoleInDeviz = New CautareArticoleInDevizDataTable()
        MyBase.Tables.Add(Me.tableCautareArticoleInDeviz)
        Me.tableDevizeSituatiiPlata = New DevizeSituatiiPlataDataTable()
        MyBase.Tables.Add(Me.tableDevizeSituatiiPlata)
        Me.tableCreareTransport = New CreareTransportDataTable()
        MyBase.Tables.Add(Me.tableCreareTransport)
        Me.tableSelectareCalculAutomat = New SelectareCalculAutomatDataTable()
        MyBase.Tables.Add(Me.tableSelectareCalculAutomat)
        Me.tableCoduriPaste = New CoduriPasteDataTable()
        MyBase.Tables.Add(Me.tableCoduriPaste)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializecorpDeviz() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeRecapitulatii() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeDevizeAtasate() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeCautareResurse() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeResurseDinLIsta() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeListe() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeTotaluriDecont() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeCautareArticoleInDeviz() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeDevizeSituatiiPlata() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeCreareTransport() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeSelectareCalculAutomat() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeCoduriPaste() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsDeviz = New dsDeviz()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
End Class
