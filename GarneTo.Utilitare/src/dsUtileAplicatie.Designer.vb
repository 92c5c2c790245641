'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsUtileAplicatie"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsUtileAplicatie
    Inherits Global.System.Data.DataSet
    
    Private tableinformation_schema___columns As information_schema___columnsDataTable
    
    Private tableinformation_schema___columns_____toatecoloanele As information_schema___columns_____toatecoloaneleDataTable
    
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
            If (Not (ds.Tables("information_schema___columns")) Is Nothing) Then
                MyBase.Tables.Add(New information_schema___columnsDataTable(ds.Tables("information_schema___columns")))
            End If
            If (Not (ds.Tables("information_schema___columns_____toatecoloanele")) Is Nothing) Then
                MyBase.Tables.Add(New information_schema___columns_____toatecoloaneleDataTable(ds.Tables("information_schema___columns_____toatecoloanele")))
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
    Public ReadOnly Property information_schema___columns() As information_schema___columnsDataTable
        Get
            Return Me.tableinformation_schema___columns
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property information_schema___columns_____toatecoloanele() As information_schema___columns_____toatecoloaneleDataTable
        Get
            Return Me.tableinformation_schema___columns_____toatecoloanele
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
        Dim cln As dsUtileAplicatie = CType(MyBase.Clone,dsUtileAplicatie)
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
            If (Not (ds.Tables("information_schema___columns")) Is Nothing) Then
                MyBase.Tables.Add(New information_schema___columnsDataTable(ds.Tables("information_schema___columns")))
            End If
            If (Not (ds.Tables("information_schema___columns_____toatecoloanele")) Is Nothing) Then
                MyBase.Tables.Add(New information_schema___columns_____toatecoloaneleDataTable(ds.Tables("information_schema___columns_____toatecoloanele")))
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
        Me.tableinformation_schema___columns = CType(MyBase.Tables("information_schema___columns"),information_schema___columnsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinformation_schema___columns) Is Nothing) Then
                Me.tableinformation_schema___columns.InitVars
            End If
        End If
        Me.tableinformation_schema___columns_____toatecoloanele = CType(MyBase.Tables("information_schema___columns_____toatecoloanele"),information_schema___columns_____toatecoloaneleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinformation_schema___columns_____toatecoloanele) Is Nothing) Then
                Me.tableinformation_schema___columns_____toatecoloanele.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsUtileAplicatie"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsUtileAplicatie.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableinformation_schema___columns = New information_schema___columnsDataTable()
        MyBase.Tables.Add(Me.tableinformation_schema___columns)
        Me.tableinformation_schema___columns_____toatecoloanele = New information_schema___columns_____toatecoloaneleDataTable()
        MyBase.Tables.Add(Me.tableinformation_schema___columns_____toatecoloanele)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeinformation_schema___columns() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeinformation_schema___columns_____toatecoloanele() As Boolean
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
        Dim ds As dsUtileAplicatie = New dsUtileAplicatie()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub information_schema___columnsRowChangeEventHandler(ByVal sender As Object, ByVal e As information_schema___columnsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub information_schema___columns_____toatecoloaneleRowChangeEventHandler(ByVal sender As Object, ByVal e As information_schema___columns_____toatecoloaneleRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class information_schema___columnsDataTable
        Inherits Global.System.Data.TypedTableBase(Of information_schema___columnsRow)
        
        Private columnTABLE_NAME As Global.System.Data.DataColumn
        
        Private columnCOLUMN_NAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "information_schema___columns"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TABLE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTABLE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLUMN_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLUMN_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As information_schema___columnsRow
            Get
                Return CType(Me.Rows(index),information_schema___columnsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columnsRowChanging As information_schema___columnsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columnsRowChanged As information_schema___columnsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columnsRowDeleting As information_schema___columnsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columnsRowDeleted As information_schema___columnsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addinformation_schema___columnsRow(ByVal row As information_schema___columnsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addinformation_schema___columnsRow(ByVal TABLE_NAME As String, ByVal COLUMN_NAME As String) As information_schema___columnsRow
            Dim rowinformation_schema___columnsRow As information_schema___columnsRow = CType(Me.NewRow,information_schema___columnsRow)
            Dim columnValuesArray() As Object = New Object() {TABLE_NAME, COLUMN_NAME}
            rowinformation_schema___columnsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinformation_schema___columnsRow)
            Return rowinformation_schema___columnsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As information_schema___columnsDataTable = CType(MyBase.Clone,information_schema___columnsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New information_schema___columnsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTABLE_NAME = MyBase.Columns("TABLE_NAME")
            Me.columnCOLUMN_NAME = MyBase.Columns("COLUMN_NAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTABLE_NAME = New Global.System.Data.DataColumn("TABLE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTABLE_NAME)
            Me.columnCOLUMN_NAME = New Global.System.Data.DataColumn("COLUMN_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLUMN_NAME)
            Me.columnTABLE_NAME.AllowDBNull = false
            Me.columnTABLE_NAME.MaxLength = 128
            Me.columnCOLUMN_NAME.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newinformation_schema___columnsRow() As information_schema___columnsRow
            Return CType(Me.NewRow,information_schema___columnsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New information_schema___columnsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(information_schema___columnsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.information_schema___columnsRowChangedEvent) Is Nothing) Then
                RaiseEvent information_schema___columnsRowChanged(Me, New information_schema___columnsRowChangeEvent(CType(e.Row,information_schema___columnsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.information_schema___columnsRowChangingEvent) Is Nothing) Then
                RaiseEvent information_schema___columnsRowChanging(Me, New information_schema___columnsRowChangeEvent(CType(e.Row,information_schema___columnsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.information_schema___columnsRowDeletedEvent) Is Nothing) Then
                RaiseEvent information_schema___columnsRowDeleted(Me, New information_schema___columnsRowChangeEvent(CType(e.Row,information_schema___columnsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.information_schema___columnsRowDeletingEvent) Is Nothing) Then
                RaiseEvent information_schema___columnsRowDeleting(Me, New information_schema___columnsRowChangeEvent(CType(e.Row,information_schema___columnsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeinformation_schema___columnsRow(ByVal row As information_schema___columnsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsUtileAplicatie = New dsUtileAplicatie()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "information_schema___columnsDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class information_schema___columns_____toatecoloaneleDataTable
        Inherits Global.System.Data.TypedTableBase(Of information_schema___columns_____toatecoloaneleRow)
        
        Private columnTABLE_CATALOG As Global.System.Data.DataColumn
        
        Private columnTABLE_SCHEMA As Global.System.Data.DataColumn
        
        Private columnTABLE_NAME As Global.System.Data.DataColumn
        
        Private columnCOLUMN_NAME As Global.System.Data.DataColumn
        
        Private columnORDINAL_POSITION As Global.System.Data.DataColumn
        
        Private columnCOLUMN_DEFAULT As Global.System.Data.DataColumn
        
        Private columnIS_NULLABLE As Global.System.Data.DataColumn
        
        Private columnDATA_TYPE As Global.System.Data.DataColumn
        
        Private columnCHARACTER_MAXIMUM_LENGTH As Global.System.Data.DataColumn
        
        Private columnCHARACTER_OCTET_LENGTH As Global.System.Data.DataColumn
        
        Private columnNUMERIC_PRECISION As Global.System.Data.DataColumn
        
        Private columnNUMERIC_PRECISION_RADIX As Global.System.Data.DataColumn
        
        Private columnNUMERIC_SCALE As Global.System.Data.DataColumn
        
        Private columnDATETIME_PRECISION As Global.System.Data.DataColumn
        
        Private columnCHARACTER_SET_CATALOG As Global.System.Data.DataColumn
        
        Private columnCHARACTER_SET_SCHEMA As Global.System.Data.DataColumn
        
        Private columnCHARACTER_SET_NAME As Global.System.Data.DataColumn
        
        Private columnCOLLATION_CATALOG As Global.System.Data.DataColumn
        
        Private columnCOLLATION_SCHEMA As Global.System.Data.DataColumn
        
        Private columnCOLLATION_NAME As Global.System.Data.DataColumn
        
        Private columnDOMAIN_CATALOG As Global.System.Data.DataColumn
        
        Private columnDOMAIN_SCHEMA As Global.System.Data.DataColumn
        
        Private columnDOMAIN_NAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "information_schema___columns_____toatecoloanele"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TABLE_CATALOGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTABLE_CATALOG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TABLE_SCHEMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTABLE_SCHEMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TABLE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTABLE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLUMN_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLUMN_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ORDINAL_POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnORDINAL_POSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLUMN_DEFAULTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLUMN_DEFAULT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IS_NULLABLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_NULLABLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DATA_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATA_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHARACTER_MAXIMUM_LENGTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARACTER_MAXIMUM_LENGTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHARACTER_OCTET_LENGTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARACTER_OCTET_LENGTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMERIC_PRECISIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMERIC_PRECISION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMERIC_PRECISION_RADIXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMERIC_PRECISION_RADIX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NUMERIC_SCALEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMERIC_SCALE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DATETIME_PRECISIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATETIME_PRECISION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHARACTER_SET_CATALOGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARACTER_SET_CATALOG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHARACTER_SET_SCHEMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARACTER_SET_SCHEMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHARACTER_SET_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARACTER_SET_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLLATION_CATALOGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLATION_CATALOG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLLATION_SCHEMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLATION_SCHEMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLLATION_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLATION_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOMAIN_CATALOGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOMAIN_CATALOG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOMAIN_SCHEMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOMAIN_SCHEMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOMAIN_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOMAIN_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As information_schema___columns_____toatecoloaneleRow
            Get
                Return CType(Me.Rows(index),information_schema___columns_____toatecoloaneleRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columns_____toatecoloaneleRowChanging As information_schema___columns_____toatecoloaneleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columns_____toatecoloaneleRowChanged As information_schema___columns_____toatecoloaneleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columns_____toatecoloaneleRowDeleting As information_schema___columns_____toatecoloaneleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event information_schema___columns_____toatecoloaneleRowDeleted As information_schema___columns_____toatecoloaneleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addinformation_schema___columns_____toatecoloaneleRow(ByVal row As information_schema___columns_____toatecoloaneleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addinformation_schema___columns_____toatecoloaneleRow(ByVal TABLE_CATALOG As String, ByVal TABLE_SCHEMA As String, ByVal TABLE_NAME As String, ByVal COLUMN_NAME As String, ByVal ORDINAL_POSITION As Integer, ByVal COLUMN_DEFAULT As String, ByVal IS_NULLABLE As String, ByVal DATA_TYPE As String, ByVal CHARACTER_MAXIMUM_LENGTH As Integer, ByVal CHARACTER_OCTET_LENGTH As Integer, ByVal NUMERIC_PRECISION As Byte, ByVal NUMERIC_PRECISION_RADIX As Short, ByVal NUMERIC_SCALE As Integer, ByVal DATETIME_PRECISION As Short, ByVal CHARACTER_SET_CATALOG As String, ByVal CHARACTER_SET_SCHEMA As String, ByVal CHARACTER_SET_NAME As String, ByVal COLLATION_CATALOG As String, ByVal COLLATION_SCHEMA As String, ByVal COLLATION_NAME As String, ByVal DOMAIN_CATALOG As String, ByVal DOMAIN_SCHEMA As String, ByVal DOMAIN_NAME As String) As information_schema___columns_____toatecoloaneleRow
            Dim rowinformation_schema___columns_____toatecoloaneleRow As information_schema___columns_____toatecoloaneleRow = CType(Me.NewRow,information_schema___columns_____toatecoloaneleRow)
            Dim columnValuesArray() As Object = New Object() {TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION, COLUMN_DEFAULT, IS_NULLABLE, DATA_TYPE, CHARACTER_MAXIMUM_LENGTH, CHARACTER_OCTET_LENGTH, NUMERIC_PRECISION, NUMERIC_PRECISION_RADIX, NUMERIC_SCALE, DATETIME_PRECISION, CHARACTER_SET_CATALOG, CHARACTER_SET_SCHEMA, CHARACTER_SET_NAME, COLLATION_CATALOG, COLLATION_SCHEMA, COLLATION_NAME, DOMAIN_CATALOG, DOMAIN_SCHEMA, DOMAIN_NAME}
            rowinformation_schema___columns_____toatecoloaneleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinformation_schema___columns_____toatecoloaneleRow)
            Return rowinformation_schema___columns_____toatecoloaneleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As information_schema___columns_____toatecoloaneleDataTable = CType(MyBase.Clone,information_schema___columns_____toatecoloaneleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New information_schema___columns_____toatecoloaneleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTABLE_CATALOG = MyBase.Columns("TABLE_CATALOG")
            Me.columnTABLE_SCHEMA = MyBase.Columns("TABLE_SCHEMA")
            Me.columnTABLE_NAME = MyBase.Columns("TABLE_NAME")
            Me.columnCOLUMN_NAME = MyBase.Columns("COLUMN_NAME")
            Me.columnORDINAL_POSITION = MyBase.Columns("ORDINAL_POSITION")
            Me.columnCOLUMN_DEFAULT = MyBase.Columns("COLUMN_DEFAULT")
            Me.columnIS_NULLABLE = MyBase.Columns("IS_NULLABLE")
            Me.columnDATA_TYPE = MyBase.Columns("DATA_TYPE")
            Me.columnCHARACTER_MAXIMUM_LENGTH = MyBase.Columns("CHARACTER_MAXIMUM_LENGTH")
            Me.columnCHARACTER_OCTET_LENGTH = MyBase.Columns("CHARACTER_OCTET_LENGTH")
            Me.columnNUMERIC_PRECISION = MyBase.Columns("NUMERIC_PRECISION")
            Me.columnNUMERIC_PRECISION_RADIX = MyBase.Columns("NUMERIC_PRECISION_RADIX")
            Me.columnNUMERIC_SCALE = MyBase.Columns("NUMERIC_SCALE")
            Me.columnDATETIME_PRECISION = MyBase.Columns("DATETIME_PRECISION")
            Me.columnCHARACTER_SET_CATALOG = MyBase.Columns("CHARACTER_SET_CATALOG")
            Me.columnCHARACTER_SET_SCHEMA = MyBase.Columns("CHARACTER_SET_SCHEMA")
            Me.columnCHARACTER_SET_NAME = MyBase.Columns("CHARACTER_SET_NAME")
            Me.columnCOLLATION_CATALOG = MyBase.Columns("COLLATION_CATALOG")
            Me.columnCOLLATION_SCHEMA = MyBase.Columns("COLLATION_SCHEMA")
            Me.columnCOLLATION_NAME = MyBase.Columns("COLLATION_NAME")
            Me.columnDOMAIN_CATALOG = MyBase.Columns("DOMAIN_CATALOG")
            Me.columnDOMAIN_SCHEMA = MyBase.Columns("DOMAIN_SCHEMA")
            Me.columnDOMAIN_NAME = MyBase.Columns("DOMAIN_NAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTABLE_CATALOG = New Global.System.Data.DataColumn("TABLE_CATALOG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTABLE_CATALOG)
            Me.columnTABLE_SCHEMA = New Global.System.Data.DataColumn("TABLE_SCHEMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTABLE_SCHEMA)
            Me.columnTABLE_NAME = New Global.System.Data.DataColumn("TABLE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTABLE_NAME)
            Me.columnCOLUMN_NAME = New Global.System.Data.DataColumn("COLUMN_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLUMN_NAME)
            Me.columnORDINAL_POSITION = New Global.System.Data.DataColumn("ORDINAL_POSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORDINAL_POSITION)
            Me.columnCOLUMN_DEFAULT = New Global.System.Data.DataColumn("COLUMN_DEFAULT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLUMN_DEFAULT)
            Me.columnIS_NULLABLE = New Global.System.Data.DataColumn("IS_NULLABLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_NULLABLE)
            Me.columnDATA_TYPE = New Global.System.Data.DataColumn("DATA_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATA_TYPE)
            Me.columnCHARACTER_MAXIMUM_LENGTH = New Global.System.Data.DataColumn("CHARACTER_MAXIMUM_LENGTH", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHARACTER_MAXIMUM_LENGTH)
            Me.columnCHARACTER_OCTET_LENGTH = New Global.System.Data.DataColumn("CHARACTER_OCTET_LENGTH", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHARACTER_OCTET_LENGTH)
            Me.columnNUMERIC_PRECISION = New Global.System.Data.DataColumn("NUMERIC_PRECISION", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMERIC_PRECISION)
            Me.columnNUMERIC_PRECISION_RADIX = New Global.System.Data.DataColumn("NUMERIC_PRECISION_RADIX", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMERIC_PRECISION_RADIX)
            Me.columnNUMERIC_SCALE = New Global.System.Data.DataColumn("NUMERIC_SCALE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMERIC_SCALE)
            Me.columnDATETIME_PRECISION = New Global.System.Data.DataColumn("DATETIME_PRECISION", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATETIME_PRECISION)
            Me.columnCHARACTER_SET_CATALOG = New Global.System.Data.DataColumn("CHARACTER_SET_CATALOG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHARACTER_SET_CATALOG)
            Me.columnCHARACTER_SET_SCHEMA = New Global.System.Data.DataColumn("CHARACTER_SET_SCHEMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHARACTER_SET_SCHEMA)
            Me.columnCHARACTER_SET_NAME = New Global.System.Data.DataColumn("CHARACTER_SET_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHARACTER_SET_NAME)
            Me.columnCOLLATION_CATALOG = New Global.System.Data.DataColumn("COLLATION_CATALOG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLLATION_CATALOG)
            Me.columnCOLLATION_SCHEMA = New Global.System.Data.DataColumn("COLLATION_SCHEMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLLATION_SCHEMA)
            Me.columnCOLLATION_NAME = New Global.System.Data.DataColumn("COLLATION_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLLATION_NAME)
            Me.columnDOMAIN_CATALOG = New Global.System.Data.DataColumn("DOMAIN_CATALOG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOMAIN_CATALOG)
            Me.columnDOMAIN_SCHEMA = New Global.System.Data.DataColumn("DOMAIN_SCHEMA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOMAIN_SCHEMA)
            Me.columnDOMAIN_NAME = New Global.System.Data.DataColumn("DOMAIN_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOMAIN_NAME)
            Me.columnTABLE_CATALOG.ReadOnly = true
            Me.columnTABLE_CATALOG.MaxLength = 128
            Me.columnTABLE_SCHEMA.ReadOnly = true
            Me.columnTABLE_SCHEMA.MaxLength = 128
            Me.columnTABLE_NAME.AllowDBNull = false
            Me.columnTABLE_NAME.MaxLength = 128
            Me.columnCOLUMN_NAME.MaxLength = 128
            Me.columnORDINAL_POSITION.ReadOnly = true
            Me.columnCOLUMN_DEFAULT.ReadOnly = true
            Me.columnCOLUMN_DEFAULT.MaxLength = 4000
            Me.columnIS_NULLABLE.ReadOnly = true
            Me.columnIS_NULLABLE.MaxLength = 3
            Me.columnDATA_TYPE.ReadOnly = true
            Me.columnDATA_TYPE.MaxLength = 128
            Me.columnCHARACTER_MAXIMUM_LENGTH.ReadOnly = true
            Me.columnCHARACTER_OCTET_LENGTH.ReadOnly = true
            Me.columnNUMERIC_PRECISION.ReadOnly = true
            Me.columnNUMERIC_PRECISION_RADIX.ReadOnly = true
            Me.columnNUMERIC_SCALE.ReadOnly = true
            Me.columnDATETIME_PRECISION.ReadOnly = true
            Me.columnCHARACTER_SET_CATALOG.ReadOnly = true
            Me.columnCHARACTER_SET_CATALOG.MaxLength = 128
            Me.columnCHARACTER_SET_SCHEMA.ReadOnly = true
            Me.columnCHARACTER_SET_SCHEMA.MaxLength = 128
            Me.columnCHARACTER_SET_NAME.ReadOnly = true
            Me.columnCHARACTER_SET_NAME.MaxLength = 128
            Me.columnCOLLATION_CATALOG.ReadOnly = true
            Me.columnCOLLATION_CATALOG.MaxLength = 128
            Me.columnCOLLATION_SCHEMA.ReadOnly = true
            Me.columnCOLLATION_SCHEMA.MaxLength = 128
            Me.columnCOLLATION_NAME.ReadOnly = true
            Me.columnCOLLATION_NAME.MaxLength = 128
            Me.columnDOMAIN_CATALOG.ReadOnly = true
            Me.columnDOMAIN_CATALOG.MaxLength = 128
            Me.columnDOMAIN_SCHEMA.ReadOnly = true
            Me.columnDOMAIN_SCHEMA.MaxLength = 128
            Me.columnDOMAIN_NAME.ReadOnly = true
            Me.columnDOMAIN_NAME.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newinformation_schema___columns_____toatecoloaneleRow() As information_schema___columns_____toatecoloaneleRow
            Return CType(Me.NewRow,information_schema___columns_____toatecoloaneleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New information_schema___columns_____toatecoloaneleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(information_schema___columns_____toatecoloaneleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.information_schema___columns_____toatecoloaneleRowChangedEvent) Is Nothing) Then
                RaiseEvent information_schema___columns_____toatecoloaneleRowChanged(Me, New information_schema___columns_____toatecoloaneleRowChangeEvent(CType(e.Row,information_schema___columns_____toatecoloaneleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.information_schema___columns_____toatecoloaneleRowChangingEvent) Is Nothing) Then
                RaiseEvent information_schema___columns_____toatecoloaneleRowChanging(Me, New information_schema___columns_____toatecoloaneleRowChangeEvent(CType(e.Row,information_schema___columns_____toatecoloaneleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.information_schema___columns_____toatecoloaneleRowDeletedEvent) Is Nothing) Then
                RaiseEvent information_schema___columns_____toatecoloaneleRowDeleted(Me, New information_schema___columns_____toatecoloaneleRowChangeEvent(CType(e.Row,information_schema___columns_____toatecoloaneleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.information_schema___columns_____toatecoloaneleRowDeletingEvent) Is Nothing) Then
                RaiseEvent information_schema___columns_____toatecoloaneleRowDeleting(Me, New information_schema___columns_____toatecoloaneleRowChangeEvent(CType(e.Row,information_schema___columns_____toatecoloaneleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeinformation_schema___columns_____toatecoloaneleRow(ByVal row As information_schema___columns_____toatecoloaneleRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsUtileAplicatie = New dsUtileAplicatie()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "information_schema___columns_____toatecoloaneleDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class information_schema___columnsRow
        Inherits Global.System.Data.DataRow
        
        Private tableinformation_schema___columns As information_schema___columnsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinformation_schema___columns = CType(Me.Table,information_schema___columnsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TABLE_NAME() As String
            Get
                Return CType(Me(Me.tableinformation_schema___columns.TABLE_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableinformation_schema___columns.TABLE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLUMN_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns.COLUMN_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLUMN_NAME' in table 'information_schema___columns' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns.COLUMN_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLUMN_NAMENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns.COLUMN_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLUMN_NAMENull()
            Me(Me.tableinformation_schema___columns.COLUMN_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class information_schema___columns_____toatecoloaneleRow
        Inherits Global.System.Data.DataRow
        
        Private tableinformation_schema___columns_____toatecoloanele As information_schema___columns_____toatecoloaneleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinformation_schema___columns_____toatecoloanele = CType(Me.Table,information_schema___columns_____toatecoloaneleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TABLE_CATALOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_CATALOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TABLE_CATALOG' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_CATALOGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TABLE_SCHEMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_SCHEMAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TABLE_SCHEMA' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_SCHEMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TABLE_NAME() As String
            Get
                Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLUMN_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLUMN_NAME' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ORDINAL_POSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.ORDINAL_POSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ORDINAL_POSITION' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.ORDINAL_POSITIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLUMN_DEFAULT() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_DEFAULTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLUMN_DEFAULT' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_DEFAULTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IS_NULLABLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.IS_NULLABLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IS_NULLABLE' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.IS_NULLABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DATA_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.DATA_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DATA_TYPE' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.DATA_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARACTER_MAXIMUM_LENGTH() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_MAXIMUM_LENGTHColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARACTER_MAXIMUM_LENGTH' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_MAXIMUM_LENGTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARACTER_OCTET_LENGTH() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_OCTET_LENGTHColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARACTER_OCTET_LENGTH' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_OCTET_LENGTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMERIC_PRECISION() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISIONColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NUMERIC_PRECISION' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMERIC_PRECISION_RADIX() As Short
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISION_RADIXColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NUMERIC_PRECISION_RADIX' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISION_RADIXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NUMERIC_SCALE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_SCALEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NUMERIC_SCALE' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_SCALEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DATETIME_PRECISION() As Short
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.DATETIME_PRECISIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DATETIME_PRECISION' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.DATETIME_PRECISIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARACTER_SET_CATALOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_CATALOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARACTER_SET_CATALOG' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_CATALOGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARACTER_SET_SCHEMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_SCHEMAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARACTER_SET_SCHEMA' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_SCHEMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARACTER_SET_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARACTER_SET_NAME' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLATION_CATALOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_CATALOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLATION_CATALOG' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_CATALOGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLATION_SCHEMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_SCHEMAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLATION_SCHEMA' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_SCHEMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLATION_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLATION_NAME' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOMAIN_CATALOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_CATALOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOMAIN_CATALOG' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_CATALOGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOMAIN_SCHEMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_SCHEMAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOMAIN_SCHEMA' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_SCHEMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOMAIN_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOMAIN_NAME' in table 'information_schema___columns_____toatecoloanele' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTABLE_CATALOGNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_CATALOGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTABLE_CATALOGNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_CATALOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTABLE_SCHEMANull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_SCHEMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTABLE_SCHEMANull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.TABLE_SCHEMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLUMN_NAMENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLUMN_NAMENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsORDINAL_POSITIONNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.ORDINAL_POSITIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetORDINAL_POSITIONNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.ORDINAL_POSITIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLUMN_DEFAULTNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_DEFAULTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLUMN_DEFAULTNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.COLUMN_DEFAULTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIS_NULLABLENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.IS_NULLABLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIS_NULLABLENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.IS_NULLABLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDATA_TYPENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.DATA_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDATA_TYPENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.DATA_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHARACTER_MAXIMUM_LENGTHNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_MAXIMUM_LENGTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHARACTER_MAXIMUM_LENGTHNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_MAXIMUM_LENGTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHARACTER_OCTET_LENGTHNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_OCTET_LENGTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHARACTER_OCTET_LENGTHNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_OCTET_LENGTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNUMERIC_PRECISIONNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNUMERIC_PRECISIONNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNUMERIC_PRECISION_RADIXNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISION_RADIXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNUMERIC_PRECISION_RADIXNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_PRECISION_RADIXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNUMERIC_SCALENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_SCALEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNUMERIC_SCALENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.NUMERIC_SCALEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDATETIME_PRECISIONNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.DATETIME_PRECISIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDATETIME_PRECISIONNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.DATETIME_PRECISIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHARACTER_SET_CATALOGNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_CATALOGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHARACTER_SET_CATALOGNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_CATALOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHARACTER_SET_SCHEMANull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_SCHEMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHARACTER_SET_SCHEMANull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_SCHEMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHARACTER_SET_NAMENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHARACTER_SET_NAMENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.CHARACTER_SET_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLLATION_CATALOGNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_CATALOGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLLATION_CATALOGNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_CATALOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLLATION_SCHEMANull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_SCHEMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLLATION_SCHEMANull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_SCHEMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLLATION_NAMENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLLATION_NAMENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.COLLATION_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOMAIN_CATALOGNull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_CATALOGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOMAIN_CATALOGNull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_CATALOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOMAIN_SCHEMANull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_SCHEMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOMAIN_SCHEMANull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_SCHEMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOMAIN_NAMENull() As Boolean
            Return Me.IsNull(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOMAIN_NAMENull()
            Me(Me.tableinformation_schema___columns_____toatecoloanele.DOMAIN_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class information_schema___columnsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As information_schema___columnsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As information_schema___columnsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As information_schema___columnsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class information_schema___columns_____toatecoloaneleRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As information_schema___columns_____toatecoloaneleRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As information_schema___columns_____toatecoloaneleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As information_schema___columns_____toatecoloaneleRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
