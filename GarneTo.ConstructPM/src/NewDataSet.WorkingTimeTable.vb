' Typed ADO.NET tables nested in NewDataSet: WorkingTimes holds an auto-numbered key plus two
' integer links, WorkingTime holds a from/to date pair tied to a WorkingTimes row by that key, and
' Exceptions is keyed by its own id and a calendar id. Each table caches its DataColumn objects in
' fields, which InitClass fills when it builds the columns and InitVars refills by name after
' cloning or deserialization, so the column properties are valid only after one of them has run.
' The Add helpers build a value array in column order and copy link values out of parent rows by
' position. The row-event overrides re-raise the base events as typed events. GetTypedTableSchema
' describes each table to XML serialization and registers the data set schema in the caller's
' schema set at most once per identical copy.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkingTimesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Key column; AddWorkingTimesRow leaves its slot empty so that the table assigns the
        ''' value.
        ''' </summary>
        Private columnWorkingTimes_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Receives the value that AddWorkingTimesRow copies from a WeekDayRow; it stays Nothing
        ''' until InitClass or InitVars runs.
        ''' </summary>
        Private columnWeekDay_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Receives the value that AddWorkingTimesRow copies from an ExceptionRow.
        ''' </summary>
        Private columnException_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Returns the cached field rather than looking the column up, so it gives Nothing on a
        ''' table whose schema has no such column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeekDay_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekDay_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Exception_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnException_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Mirrors Rows.Count, which still counts rows marked Deleted until AcceptChanges.
        ''' Browsable(false) keeps it out of designers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast holds for rows that came from NewRow, because NewRowFromBuilder makes them
        ''' WorkingTimesRow instances. An index outside 0 to Count-1 throws from the Rows indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkingTimesRow
            Get
                Return CType(Me.Rows(index),WorkingTimesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These events are raised by the On* overrides below, after the base DataTable events, and
        ''' carry the row already cast to WorkingTimesRow.
        ''' </summary>
        Public Event WorkingTimesRowChanging As WorkingTimesRowChangeEventHandler
        
        Public Event WorkingTimesRowChanged As WorkingTimesRowChangeEventHandler
        
        Public Event WorkingTimesRowDeleting As WorkingTimesRowChangeEventHandler
        
        Public Event WorkingTimesRowDeleted As WorkingTimesRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a detached row, typically one from NewWorkingTimesRow. Rows.Add enforces the unique
        ''' key and throws if the row already belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkingTimesRow(ByVal row As WorkingTimesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Slot order in the value array must match the column order InitClass creates: 0 key, 1
        ''' WeekDay_Id, 2 Exception_Id.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkingTimesRow(ByVal parentWeekDayRowByWeekDay_WorkingTimes As WeekDayRow, ByVal parentExceptionRowByException_WorkingTimes As ExceptionRow) As WorkingTimesRow
            Dim rowWorkingTimesRow As WorkingTimesRow = CType(Me.NewRow,WorkingTimesRow)
            ' Leaving slot 0 as Nothing lets the auto-increment column keep the value it
            ' generated. The other two slots become DBNull when no parent is given.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing}
            If (Not (parentWeekDayRowByWeekDay_WorkingTimes) Is Nothing) Then
                ' Copies the parent's value by ordinal 2, not by name, so reordering the WeekDay
                ' table's columns changes what lands here. For example, a parent holding 4 at
                ' ordinal 2 yields WeekDay_Id 4.
                columnValuesArray(1) = parentWeekDayRowByWeekDay_WorkingTimes(2)
            End If
            If (Not (parentExceptionRowByException_WorkingTimes) Is Nothing) Then
                ' The value is likewise taken by ordinal, here ordinal 11 of the ExceptionRow.
                columnValuesArray(2) = parentExceptionRowByException_WorkingTimes(11)
            End If
            ' The values are set while the row is still detached, so the key's uniqueness is
            ' checked only once, when Rows.Add attaches it.
            rowWorkingTimesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkingTimesRow)
            Return rowWorkingTimesRow
        End Function
        
        ''' <summary>
        ''' Yields the rows as DataRow objects, so callers must cast each one to WorkingTimesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' MyBase.Clone copies only the schema. InitVars then points the cached fields at the
        ''' clone's own columns; without it they would stay Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkingTimesDataTable = CType(MyBase.Clone,WorkingTimesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base Clone and Copy call this, so their copies come back as this typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkingTimesDataTable
        End Function
        
        ''' <summary>
        ''' Rebinds the fields by column name. A name absent from Columns leaves the field Nothing
        ''' rather than throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWorkingTimes_Id = MyBase.Columns("WorkingTimes_Id")
            Me.columnWeekDay_Id = MyBase.Columns("WeekDay_Id")
            Me.columnException_Id = MyBase.Columns("Exception_Id")
        End Sub
        
        ''' <summary>
        ''' Creates the three Integer columns with Hidden mapping and makes the first one the key.
        ''' The key's ordinal 0 is what WorkingTimeDataTable.AddWorkingTimeRow relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWorkingTimes_Id = New Global.System.Data.DataColumn("WorkingTimes_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWorkingTimes_Id)
            Me.columnWeekDay_Id = New Global.System.Data.DataColumn("WeekDay_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWeekDay_Id)
            Me.columnException_Id = New Global.System.Data.DataColumn("Exception_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnException_Id)
            ' Passing true as isPrimaryKey also sets PrimaryKey, which enables Rows.Find on this
            ' column. A duplicate value makes Rows.Add throw a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWorkingTimes_Id}, true))
            ' With the default seed 0 and step 1, rows added in sequence get 0, 1, 2 and so on.
            Me.columnWorkingTimes_Id.AutoIncrement = true
            Me.columnWorkingTimes_Id.AllowDBNull = false
            Me.columnWorkingTimes_Id.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row; it joins the table only when passed to AddWorkingTimesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkingTimesRow() As WorkingTimesRow
            Return CType(Me.NewRow,WorkingTimesRow)
        End Function
        
        ''' <summary>
        ''' NewRow calls this, which is why NewRow's result can be cast to WorkingTimesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkingTimesRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table creates.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkingTimesRow)
        End Function
        
        ''' <summary>
        ''' The base call runs first, so untyped RowChanged handlers see the change before the typed
        ''' ones. The typed event is raised only when it has subscribers, which is what the backing
        ''' field shows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WorkingTimesRowChangedEvent) Is Nothing) Then
                RaiseEvent WorkingTimesRowChanged(Me, New WorkingTimesRowChangeEvent(CType(e.Row,WorkingTimesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the change is applied; a handler that throws stops the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WorkingTimesRowChangingEvent) Is Nothing) Then
                RaiseEvent WorkingTimesRowChanging(Me, New WorkingTimesRowChangeEvent(CType(e.Row,WorkingTimesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after deletion, when the row's values can no longer be read through the current
        ''' version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WorkingTimesRowDeletedEvent) Is Nothing) Then
                RaiseEvent WorkingTimesRowDeleted(Me, New WorkingTimesRowChangeEvent(CType(e.Row,WorkingTimesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before deletion; an exception from a handler stops the delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WorkingTimesRowDeletingEvent) Is Nothing) Then
                RaiseEvent WorkingTimesRowDeleting(Me, New WorkingTimesRowChangeEvent(CType(e.Row,WorkingTimesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove acts as Delete followed by AcceptChanges, so the row leaves no Deleted state
        ''' behind for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWorkingTimesRow(ByVal row As WorkingTimesRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Used as the XML schema provider, this returns a complex type that accepts any schema
        ''' element plus one diffgram element, and it ensures the data set schema is present in xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NewDataSet = New NewDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Zero to unbounded elements from the XSD namespace: Decimal.MaxValue is how MaxOccurs
            ' expresses "unbounded".
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Exactly one diffgram element is required, since MaxOccurs keeps its default of 1.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' These fixed attributes record the data set namespace and the table class name in the
            ' type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "WorkingTimesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs has no schema for the target namespace, the method goes straight to adding
            ' dsSchema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The candidate schema is written once into s1. s2 is cleared with
                    ' SetLength(0) and refilled for each existing schema in that namespace.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Serialized copies of different lengths cannot be equal, so only
                        ' candidates of equal length are compared byte by byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty. Each test of the condition reads one byte
                            ' from each stream and stops at the end of s1 or at the first unequal
                            ' pair.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' The candidate counts as already registered only when s1 has been
                            ' read to its end. For example, with two 5-byte streams that differ at
                            ' byte 2, the loop stops at position 2, and the search moves on to the
                            ' next schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams even when a match returns early from
                    ' inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This line is reached when no equal schema was found. Adding the schema here is what
            ' lets later callers, such as the sibling table's provider, find the match and skip
            ' the add.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class WorkingTimeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' These fields cache the table's three columns and are set by InitClass or InitVars.
        ''' </summary>
        Private columnFromTime As Global.System.Data.DataColumn
        
        Private columnToTime As Global.System.Data.DataColumn
        
        Private columnWorkingTimes_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The table name is set before InitClass. BeginInit and EndInit bracket the column setup
        ''' so that the table finishes initialization only once the columns exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WorkingTime"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies the settings of an existing table. table.DataSet must not be Nothing, because
        ''' each comparison reads from it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Each setting is copied only when it differs from the data set's value; otherwise the
            ' new table keeps its own default.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two culture objects with the same name
            ' count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their values.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores the columns from the serialized data, and InitVars then
        ''' rebinds the cached fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' This property and the next two return cached fields, which are Nothing until InitClass
        ''' or InitVars has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FromTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkingTimes_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkingTimes_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Mirrors Rows.Count, which includes rows still marked Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast relies on NewRowFromBuilder. An out-of-range index throws from the Rows
        ''' indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkingTimeRow
            Get
                Return CType(Me.Rows(index),WorkingTimeRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed events are raised by the On* overrides after the base DataTable events.
        ''' </summary>
        Public Event WorkingTimeRowChanging As WorkingTimeRowChangeEventHandler
        
        Public Event WorkingTimeRowChanged As WorkingTimeRowChangeEventHandler
        
        Public Event WorkingTimeRowDeleting As WorkingTimeRowChangeEventHandler
        
        Public Event WorkingTimeRowDeleted As WorkingTimeRowChangeEventHandler
        
        ''' <summary>
        ''' Rows.Add throws if the row is already attached to any table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkingTimeRow(ByVal row As WorkingTimeRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' For example, times 08:00 and 12:00 with a parent whose key is 7 produce the row {08:00,
        ''' 12:00, 7}. With no parent, the link stays DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkingTimeRow(ByVal FromTime As Date, ByVal ToTime As Date, ByVal parentWorkingTimesRowByWorkingTimes_WorkingTime As WorkingTimesRow) As WorkingTimeRow
            Dim rowWorkingTimeRow As WorkingTimeRow = CType(Me.NewRow,WorkingTimeRow)
            Dim columnValuesArray() As Object = New Object() {FromTime, ToTime, Nothing}
            If (Not (parentWorkingTimesRowByWorkingTimes_WorkingTime) Is Nothing) Then
                ' Ordinal 0 is the key column, because WorkingTimesDataTable.InitClass adds
                ' WorkingTimes_Id first. Reordering those columns would copy a different value.
                columnValuesArray(2) = parentWorkingTimesRowByWorkingTimes_WorkingTime(0)
            End If
            rowWorkingTimeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkingTimeRow)
            Return rowWorkingTimeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars binds the cached fields to the clone's columns after the base copies the
        ''' schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkingTimeDataTable = CType(MyBase.Clone,WorkingTimeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base Clone and Copy use this so that their copies are WorkingTimeDataTable
        ''' instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkingTimeDataTable
        End Function
        
        ''' <summary>
        ''' Looks up each column by name; a missing name leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFromTime = MyBase.Columns("FromTime")
            Me.columnToTime = MyBase.Columns("ToTime")
            Me.columnWorkingTimes_Id = MyBase.Columns("WorkingTimes_Id")
        End Sub
        
        ''' <summary>
        ''' No key or constraint is added here, so duplicate or empty WorkingTimes_Id values are
        ''' accepted. Nothing checks that FromTime comes before ToTime.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Element mapping writes the two dates as child elements in XML, while the link column
            ' uses Hidden mapping.
            Me.columnFromTime = New Global.System.Data.DataColumn("FromTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromTime)
            Me.columnToTime = New Global.System.Data.DataColumn("ToTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToTime)
            Me.columnWorkingTimes_Id = New Global.System.Data.DataColumn("WorkingTimes_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWorkingTimes_Id)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that must go through AddWorkingTimeRow to join the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkingTimeRow() As WorkingTimeRow
            Return CType(Me.NewRow,WorkingTimeRow)
        End Function
        
        ''' <summary>
        ''' NewRow calls this, so its result can be cast to WorkingTimeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkingTimeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkingTimeRow)
        End Function
        
        ''' <summary>
        ''' The base handlers run first. The typed event fires only when it has subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WorkingTimeRowChangedEvent) Is Nothing) Then
                RaiseEvent WorkingTimeRowChanged(Me, New WorkingTimeRowChangeEvent(CType(e.Row,WorkingTimeRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' A handler that throws here stops the pending change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WorkingTimeRowChangingEvent) Is Nothing) Then
                RaiseEvent WorkingTimeRowChanging(Me, New WorkingTimeRowChangeEvent(CType(e.Row,WorkingTimeRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires after the row has been marked Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WorkingTimeRowDeletedEvent) Is Nothing) Then
                RaiseEvent WorkingTimeRowDeleted(Me, New WorkingTimeRowChangeEvent(CType(e.Row,WorkingTimeRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before deletion; a handler exception cancels it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WorkingTimeRowDeletingEvent) Is Nothing) Then
                RaiseEvent WorkingTimeRowDeleting(Me, New WorkingTimeRowChangeEvent(CType(e.Row,WorkingTimeRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and accepts the change at once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWorkingTimeRow(ByVal row As WorkingTimeRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Follows the same steps as WorkingTimesDataTable.GetTypedTableSchema. Both add the same
        ''' data set schema, so whichever runs second finds the identical copy and returns without
        ''' adding it again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NewDataSet = New NewDataSet()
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
            ' This fixed value names this class, which is the only difference from the sibling
            ' table's type.
            attribute2.FixedValue = "WorkingTimeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The candidate is compared only with schemas that share its target namespace.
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
                        ' Only candidates of equal length are compared byte by byte.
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
                    ' The streams are closed even when the match returns early.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This line runs only when no byte-identical schema was already in xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ExceptionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Names the table "Exceptions" before building its columns between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Exceptions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies the case sensitivity, locale and namespace only where they differ from the
        ''' source's data set. The source table must belong to a data set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        ''' <summary>
        ''' After the base class restores the serialized columns, InitVars rebinds the cached
        ''' fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached column field instead of looking the column up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Exceptions_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExceptions_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Calendar_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalendar_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Counts rows marked Deleted as well, until AcceptChanges removes them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the positional row; an out-of-range index throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExceptionsRow
            Get
                Return CType(Me.Rows(index),ExceptionsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed counterparts of the base row events receive the row as an ExceptionsRow.
        ''' </summary>
        Public Event ExceptionsRowChanging As ExceptionsRowChangeEventHandler
        
        Public Event ExceptionsRowChanged As ExceptionsRowChangeEventHandler
        
        Public Event ExceptionsRowDeleting As ExceptionsRowChangeEventHandler
        
    End Class
    
End Class
