<System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.Design.HelpKeyword("vs.data.DataSet")>  _
Partial Public Class dsImportExportRecapitulatie
    Inherits Global.System.Data.DataSet
    
    Private tableIndiciRecapitulatii As IndiciRecapitulatiiDataTable
    
    Private tableLink_Recapitulatii_IndiciRecapitulatii As Link_Recapitulatii_IndiciRecapitulatiiDataTable
    
    Private tableCategoriiIndici As CategoriiIndiciDataTable
    
    Private tableColectiiRecapitulatii As ColectiiRecapitulatiiDataTable
    
    Private tableRecapitulatii As RecapitulatiiDataTable
    
    Private tableXmlCompatibil As XmlCompatibilDataTable
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("IndiciRecapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New IndiciRecapitulatiiDataTable(ds.Tables("IndiciRecapitulatii")))
            End If
            If (Not (ds.Tables("Link_Recapitulatii_IndiciRecapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New Link_Recapitulatii_IndiciRecapitulatiiDataTable(ds.Tables("Link_Recapitulatii_IndiciRecapitulatii")))
            End If
            If (Not (ds.Tables("CategoriiIndici")) Is Nothing) Then
                MyBase.Tables.Add(New CategoriiIndiciDataTable(ds.Tables("CategoriiIndici")))
            End If
            If (Not (ds.Tables("ColectiiRecapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New ColectiiRecapitulatiiDataTable(ds.Tables("ColectiiRecapitulatii")))
            End If
            If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
                MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
            End If
            If (Not (ds.Tables("XmlCompatibil")) Is Nothing) Then
                MyBase.Tables.Add(New XmlCompatibilDataTable(ds.Tables("XmlCompatibil")))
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
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Global.DevizD.dsImportExportRecapitulatie = CType(MyBase.Clone,Global.DevizD.dsImportExportRecapitulatie)
        cln.InitVars
        Return cln
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        Me.Reset
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ds.ReadXml(reader)
        If (Not (ds.Tables("IndiciRecapitulatii")) Is Nothing) Then
            MyBase.Tables.Add(New IndiciRecapitulatiiDataTable(ds.Tables("IndiciRecapitulatii")))
        End If
        If (Not (ds.Tables("Link_Recapitulatii_IndiciRecapitulatii")) Is Nothing) Then
            MyBase.Tables.Add(New Link_Recapitulatii_IndiciRecapitulatiiDataTable(ds.Tables("Link_Recapitulatii_IndiciRecapitulatii")))
        End If
        If (Not (ds.Tables("CategoriiIndici")) Is Nothing) Then
            MyBase.Tables.Add(New CategoriiIndiciDataTable(ds.Tables("CategoriiIndici")))
        End If
        If (Not (ds.Tables("ColectiiRecapitulatii")) Is Nothing) Then
            MyBase.Tables.Add(New ColectiiRecapitulatiiDataTable(ds.Tables("ColectiiRecapitulatii")))
        End If
        If (Not (ds.Tables("Recapitulatii")) Is Nothing) Then
            MyBase.Tables.Add(New RecapitulatiiDataTable(ds.Tables("Recapitulatii")))
        End If
        If (Not (ds.Tables("XmlCompatibil")) Is Nothing) Then
            MyBase.Tables.Add(New XmlCompatibilDataTable(ds.Tables("XmlCompatibil")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableIndiciRecapitulatii = CType(MyBase.Tables("IndiciRecapitulatii"),IndiciRecapitulatiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndiciRecapitulatii) Is Nothing) Then
                Me.tableIndiciRecapitulatii.InitVars
            End If
        End If
        Me.tableLink_Recapitulatii_IndiciRecapitulatii = CType(MyBase.Tables("Link_Recapitulatii_IndiciRecapitulatii"),Link_Recapitulatii_IndiciRecapitulatiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Recapitulatii_IndiciRecapitulatii) Is Nothing) Then
                Me.tableLink_Recapitulatii_IndiciRecapitulatii.InitVars
            End If
        End If
        Me.tableCategoriiIndici = CType(MyBase.Tables("CategoriiIndici"),CategoriiIndiciDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCategoriiIndici) Is Nothing) Then
                Me.tableCategoriiIndici.InitVars
            End If
        End If
        Me.tableColectiiRecapitulatii = CType(MyBase.Tables("ColectiiRecapitulatii"),ColectiiRecapitulatiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColectiiRecapitulatii) Is Nothing) Then
                Me.tableColectiiRecapitulatii.InitVars
            End If
        End If
        Me.tableRecapitulatii = CType(MyBase.Tables("Recapitulatii"),RecapitulatiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatii) Is Nothing) Then
                Me.tableRecapitulatii.InitVars
            End If
        End If
        Me.tableXmlCompatibil = CType(MyBase.Tables("XmlCompatibil"),XmlCompatibilDataTable)
        If (initTable = true) Then
            If (Not (Me.tableXmlCompatibil) Is Nothing) Then
                Me.tableXmlCompatibil.InitVars
            End If
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsImportExportRecapitulatie"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/dsImportExportRecapitulatie.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableIndiciRecapitulatii = New IndiciRecapitulatiiDataTable()
        MyBase.Tables.Add(Me.tableIndiciRecapitulatii)
        Me.tableLink_Recapitulatii_IndiciRecapitulatii = New Link_Recapitulatii_IndiciRecapitulatiiDataTable()
        MyBase.Tables.Add(Me.tableLink_Recapitulatii_IndiciRecapitulatii)
        Me.tableCategoriiIndici = New CategoriiIndiciDataTable()
        MyBase.Tables.Add(Me.tableCategoriiIndici)
        Me.tableColectiiRecapitulatii = New ColectiiRecapitulatiiDataTable()
        MyBase.Tables.Add(Me.tableColectiiRecapitulatii)
        Me.tableRecapitulatii = New RecapitulatiiDataTable()
        MyBase.Tables.Add(Me.tableRecapitulatii)
        Me.tableXmlCompatibil = New XmlCompatibilDataTable()
        MyBase.Tables.Add(Me.tableXmlCompatibil)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIndiciRecapitulatii() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLink_Recapitulatii_IndiciRecapitulatii() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCategoriiIndici() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeColectiiRecapitulatii() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRecapitulatii() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeXmlCompatibil() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsImportExportRecapitulatie = New dsImportExportRecapitulatie()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub IndiciRecapitulatiiRowChangeEventHandler(ByVal sender As Object, ByVal e As IndiciRecapitulatiiRowChangeEvent)
    
    Public Delegate Sub Link_Recapitulatii_IndiciRecapitulatiiRowChangeEventHandler(ByVal sender As Object, ByVal e As Link_Recapitulatii_IndiciRecapitulatiiRowChangeEvent)
    
    Public Delegate Sub CategoriiIndiciRowChangeEventHandler(ByVal sender As Object, ByVal e As CategoriiIndiciRowChangeEvent)
    
    Public Delegate Sub ColectiiRecapitulatiiRowChangeEventHandler(ByVal sender As Object, ByVal e As ColectiiRecapitulatiiRowChangeEvent)
    
    Public Delegate Sub RecapitulatiiRowChangeEventHandler(ByVal sender As Object, ByVal e As RecapitulatiiRowChangeEvent)
    
    Public Delegate Sub XmlCompatibilRowChangeEventHandler(ByVal sender As Object, ByVal e As XmlCompatibilRowChangeEvent)
    
End Class
