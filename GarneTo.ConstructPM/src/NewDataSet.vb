' Typed DataSet whose nested DataTable subclasses each keep a fixed set of named columns and hand
' out strongly typed rows. InitClass creates the columns and caches them in private fields, and
' InitVars rebinds those fields by column name after a clone or deserialization, so the column
' properties stay tied to the table's real columns. NewRow goes through NewRowFromBuilder, so rows
' come back as the table's own row class, and the Add…Row helpers fill a value array in column
' order, copying key values from parent rows. The base row events are re-raised as typed events
' only when a handler is attached. GetTypedTableSchema builds an XML schema type for a table and
' adds the dataset's schema to the caller's set, unless a byte comparison matches one already
' there.
Partial Public Class NewDataSet
    Inherits System.Data.DataSet
    
    Partial Public Class ValuesDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Returns the field set by InitClass or InitVars; after InitVars it is Nothing if the
        ''' table has no column with this name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Values_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnValues_Id
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutlineCode_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnOutlineCode_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) keeps this count out of designer property grids; the value is simply
        ''' the number of rows in Rows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast throws InvalidCastException if a row in Rows is not a ValuesRow, and an index
        ''' outside 0 to Count - 1 fails in Rows itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ValuesRow
            Get
                Return CType(Me.Rows(index),ValuesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row must be detached, for example from NewValuesRow; a row that already belongs to a
        ''' table is rejected by Rows.Add.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddValuesRow(ByVal row As ValuesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds the row value by value in column order: slot 0 is Values_Id and slot 1 is
        ''' OutlineCode_Id.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddValuesRow(ByVal parentOutlineCodeRowByOutlineCode_Values As OutlineCodeRow) As ValuesRow
            Dim rowValuesRow As ValuesRow = CType(Me.NewRow,ValuesRow)
            ' Leaving slot 0 as Nothing makes the ItemArray assignment skip Values_Id, so its
            ' auto-increment value is kept rather than overwritten.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentOutlineCodeRowByOutlineCode_Values) Is Nothing) Then
                ' Copies the parent's value at position 11 into OutlineCode_Id, so reordering the
                ' parent table's columns changes what gets copied. With no parent the column stays
                ' DBNull.
                columnValuesArray(1) = parentOutlineCodeRowByOutlineCode_Values(11)
            End If
            rowValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowValuesRow)
            Return rowValuesRow
        End Function
        
        ''' <summary>
        ''' Yields the rows from Rows as plain objects, so For Each code must cast each one to
        ''' ValuesRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the structure into the instance from CreateInstance, and InitVars
        ''' then points the column fields at the clone's own columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As ValuesDataTable = CType(MyBase.Clone,ValuesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base Clone and Copy produce a ValuesDataTable instead of a plain DataTable,
        ''' which the cast in Clone depends on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New ValuesDataTable()
        End Function
        
        ''' <summary>
        ''' Looks columns up by name, so a renamed column leaves its field Nothing rather than
        ''' raising an error.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnValues_Id = MyBase.Columns("Values_Id")
            Me.columnOutlineCode_Id = MyBase.Columns("OutlineCode_Id")
        End Sub
        
        ''' <summary>
        ''' Both columns use Hidden mapping, which keeps them from being written as ordinary
        ''' elements or attributes in XML output.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnValues_Id = New System.Data.DataColumn("Values_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnValues_Id)
            Me.columnOutlineCode_Id = New System.Data.DataColumn("OutlineCode_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnOutlineCode_Id)
            ' The last argument makes Constraint1 the primary key on Values_Id, so Rows.Find and
            ' relations from other tables can key on it.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnValues_Id}, true))
            Me.columnValues_Id.AutoIncrement = true
            Me.columnValues_Id.AllowDBNull = false
            Me.columnValues_Id.Unique = true
        End Sub
        
        ''' <summary>
        ''' The returned row is detached and is only part of the table after AddValuesRow or
        ''' Rows.Add.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewValuesRow() As ValuesRow
            Return CType(Me.NewRow,ValuesRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow; it is why the ValuesRow casts in Item and NewValuesRow
        ''' succeed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New ValuesRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ValuesRow as the row class to the base DataTable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ValuesRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers are notified before the
        ''' typed event. Checking the event's backing field skips building the wrapper when nobody
        ''' listens.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent ValuesRowChanged(Me, New ValuesRowChangeEvent(CType(e.Row,ValuesRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent ValuesRowChanging(Me, New ValuesRowChangeEvent(CType(e.Row,ValuesRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ValuesRowDeleted(Me, New ValuesRowChangeEvent(CType(e.Row,ValuesRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ValuesRowDeleting(Me, New ValuesRowChangeEvent(CType(e.Row,ValuesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out at once, so it is not kept as a pending deletion for a
        ''' later update of a data source.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveValuesRow(ByVal row As ValuesRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Returns a complex type whose sequence allows any number of XML Schema elements followed
        ''' by exactly one diffgram element, both validated laxly. Two fixed attributes name the
        ''' dataset namespace and this table's type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' The temporary dataset is only used to read its namespace and its serializable
            ' schema.
            Dim ds As NewDataSet = New NewDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded maximum occurrence of schema elements.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1, with MaxOccurs left at its default, requires exactly one diffgram
            ' element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ValuesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When schemas already exist for the dataset's target namespace, each is written out
            ' and compared with the dataset schema, so an equal copy is not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' Clears s2 before each candidate, so bytes left from a longer earlier
                        ' schema do not affect the next comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A difference in length skips the byte walk entirely. With equal lengths,
                        ' both streams are rewound so the comparison starts at the first byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                        
                            ' Reads one byte from each stream per pass. The loop ends at the end
                            ' of s1 or at the first comparison that fails.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match; the existing schema is
                            ' reused and the set is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both streams whether the method returns from inside the loop or
                    ' leaves through an exception.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched, so the dataset schema
            ' joins the set before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ValueDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields shared by the column properties, InitVars and InitClass; they must point
        ''' at the columns currently in Columns.
        ''' </summary>
        Private columnValueID As System.Data.DataColumn
        
        Private columnFieldGUID As System.Data.DataColumn
        
        Private columnType As System.Data.DataColumn
        
        Private columnParentValueID As System.Data.DataColumn
        
        Private columnValue As System.Data.DataColumn
        
        Private columnDescription As System.Data.DataColumn
        
        ''' <summary>
        ''' Both key fields are Integer columns with Hidden mapping, and AddValueRow fills them from
        ''' parent rows.
        ''' </summary>
        Private columnValues_Id As System.Data.DataColumn
        
        Private columnValueList_Id As System.Data.DataColumn
        
        ''' <summary>
        ''' BeginInit and EndInit bracket InitClass, so column and constraint setup completes as one
        ''' initialisation before the table is used.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Value"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only the settings where the source table differs from its DataSet, so values it
        ''' inherits are left to come from whatever dataset holds this table. The source must belong
        ''' to a DataSet, or reading table.DataSet fails. This path builds no columns and leaves the
        ''' column fields Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names through ToString.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data, and InitVars
        ''' then binds the fields to them, since InitClass does not run here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Like the other column properties below, this returns the cached field, which is Nothing
        ''' if InitVars found no matching column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnValueID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FieldGUIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnFieldGUID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentValueIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnParentValueID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueColumn() As System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Values_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnValues_Id
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueList_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnValueList_Id
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ValueRow
            Get
                Return CType(Me.Rows(index),ValueRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the OnRow overrides below, after the base
        ''' DataTable events for the same change.
        ''' </summary>
        Public Event ValueRowChanging As ValueRowChangeEventHandler
        
        Public Event ValueRowChanged As ValueRowChangeEventHandler
        
        Public Event ValueRowDeleting As ValueRowChangeEventHandler
        
        Public Event ValueRowDeleted As ValueRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddValueRow(ByVal row As ValueRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Arguments fill slots 0 to 5 in column order. FieldGUID and Type disallow DBNull, so
        ''' passing Nothing for FieldGUID leaves it DBNull and Rows.Add rejects the row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddValueRow(ByVal ValueID As Long, ByVal FieldGUID As String, ByVal Type As Long, ByVal ParentValueID As Long, ByVal Value As String, ByVal Description As String, ByVal parentValuesRowByValues_Value As ValuesRow, ByVal parentValueListRowByValueList_Value As ValueListRow) As ValueRow
            Dim rowValueRow As ValueRow = CType(Me.NewRow,ValueRow)
            Dim columnValuesArray() As Object = New Object() {ValueID, FieldGUID, Type, ParentValueID, Value, Description, Nothing, Nothing}
            If (Not (parentValuesRowByValues_Value) Is Nothing) Then
                ' Copies the parent Values row's first column, its Values_Id, into this row's
                ' Values_Id. The value at position 0 of the ValueList row goes into ValueList_Id
                ' the same way. A missing parent leaves the key DBNull.
                columnValuesArray(6) = parentValuesRowByValues_Value(0)
            End If
            If (Not (parentValueListRowByValueList_Value) Is Nothing) Then
                columnValuesArray(7) = parentValueListRowByValueList_Value(0)
            End If
            rowValueRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowValueRow)
            Return rowValueRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Rebinding after the base clone keeps ValueIDColumn and the other properties pointing at
        ''' the clone's columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As ValueDataTable = CType(MyBase.Clone,ValueDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New ValueDataTable()
        End Function
        
        ''' <summary>
        ''' Column lookups are by name, so each field depends on the exact column names set in
        ''' InitClass.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnValueID = MyBase.Columns("ValueID")
            Me.columnFieldGUID = MyBase.Columns("FieldGUID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnParentValueID = MyBase.Columns("ParentValueID")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnValues_Id = MyBase.Columns("Values_Id")
            Me.columnValueList_Id = MyBase.Columns("ValueList_Id")
        End Sub
        
        ''' <summary>
        ''' The six element columns come first and the two Hidden key columns last, matching the
        ''' value order AddValueRow uses. Only FieldGUID and Type are set to reject DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnValueID = New System.Data.DataColumn("ValueID", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueID)
            Me.columnFieldGUID = New System.Data.DataColumn("FieldGUID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldGUID)
            Me.columnType = New System.Data.DataColumn("Type", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnParentValueID = New System.Data.DataColumn("ParentValueID", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentValueID)
            Me.columnValue = New System.Data.DataColumn("Value", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnDescription = New System.Data.DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnValues_Id = New System.Data.DataColumn("Values_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnValues_Id)
            Me.columnValueList_Id = New System.Data.DataColumn("ValueList_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnValueList_Id)
            Me.columnFieldGUID.AllowDBNull = false
            Me.columnType.AllowDBNull = false
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewValueRow() As ValueRow
            Return CType(Me.NewRow,ValueRow)
        End Function
        
        ''' <summary>
        ''' Lets NewRow and NewValueRow return ValueRow instances.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New ValueRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ValueRow)
        End Function
        
        ''' <summary>
        ''' The typed event wraps the base event's row and action, so handlers see the same change
        ''' as RowChanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ValueRowChangedEvent) Is Nothing) Then
                RaiseEvent ValueRowChanged(Me, New ValueRowChangeEvent(CType(e.Row,ValueRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ValueRowChangingEvent) Is Nothing) Then
                RaiseEvent ValueRowChanging(Me, New ValueRowChangeEvent(CType(e.Row,ValueRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ValueRowDeletedEvent) Is Nothing) Then
                RaiseEvent ValueRowDeleted(Me, New ValueRowChangeEvent(CType(e.Row,ValueRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ValueRowDeletingEvent) Is Nothing) Then
                RaiseEvent ValueRowDeleting(Me, New ValueRowChangeEvent(CType(e.Row,ValueRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' As with RemoveValuesRow, the row leaves Rows without a pending deletion.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveValueRow(ByVal row As ValueRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same schema type as ValuesDataTable's version, but with the fixed
        ''' tableTypeName ValueDataTable; the same byte comparison decides whether the dataset
        ''' schema is added to xs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NewDataSet = New NewDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ValueDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once into s1, and every candidate is written
                    ' into s2 for comparison.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                        
                            ' A mismatch stops the walk with s1 left before its end, unless the
                            ' bytes differ only at the last position.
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
            ' Adding the schema here means later calls for the same namespace can take the match
            ' path above.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MasksDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Fields behind Masks_IdColumn and OutlineCode_IdColumn, set at construction and rebound
        ''' by InitVars.
        ''' </summary>
        Private columnMasks_Id As System.Data.DataColumn
        
        Private columnOutlineCode_Id As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass, so the columns are created on a table
            ' already called Masks.
            Me.TableName = "Masks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' As in ValueDataTable, only settings that differ from the source's DataSet are copied,
        ''' and no columns are built.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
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
        
        ''' <summary>
        ''' Deserialized columns are bound to the fields by InitVars instead of being recreated.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Masks_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnMasks_Id
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutlineCode_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnOutlineCode_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from designer property grids; it counts the rows in Rows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts to MasksRow, so a row of any other class in Rows raises InvalidCastException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MasksRow
            Get
                Return CType(Me.Rows(index),MasksRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed events for changes to MasksRow rows, taking a MasksRowChangeEventHandler.
        ''' </summary>
        Public Event MasksRowChanging As MasksRowChangeEventHandler
        
        Public Event MasksRowChanged As MasksRowChangeEventHandler
        
    End Class
    
End Class
