' Holds NewDataSet's typed time-period table: two date columns plus three integer id columns whose
' values are copied from week-day, exception and work-week parent rows. NewRow goes through the
' NewRowFromBuilder override, so rows are TimePeriodRow objects, and the casts in Item,
' NewTimePeriodRow and the event hooks depend on that. The five column fields are set by InitClass
' when a table is built from scratch. They are set by InitVars when the columns already exist,
' such as after deserialization or Clone. Base row events are passed on as typed events once the
' base handlers have run.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' XmlSchemaProviderAttribute makes XML serialization ask the shared GetTypedTableSchema
    ''' function below for this table's schema type.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TimePeriodDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references that match the Columns collection only because InitClass or
        ''' InitVars sets them, so a new column has to be added in both methods.
        ''' </summary>
        Private columnFromDate As Global.System.Data.DataColumn
        
        Private columnToDate As Global.System.Data.DataColumn
        
        Private columnWeekDay_Id As Global.System.Data.DataColumn
        
        Private columnException_Id As Global.System.Data.DataColumn
        
        Private columnWorkWeek_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table named TimePeriod, with InitClass running between BeginInit and
        ''' EndInit so the columns are added as one initialization step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TimePeriod"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Takes CaseSensitive, Locale and Namespace from the given table only where they differ
        ''' from its DataSet, so values the set supplies stay inherited. The table must belong to a
        ''' DataSet, because table.DataSet is dereferenced. Locale is compared by its culture name
        ''' string, and no columns or rows are copied.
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
        ''' The base constructor restores the columns from the serialized stream, so only InitVars
        ''' runs; calling InitClass here would try to add the same column names a second time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Gives callers the cached column without a name lookup; the value is Nothing if InitVars
        ''' found no column of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FromDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToDate
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkWeek_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkWeek_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows in the Deleted state that are still in the
        ''' collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at a zero-based position; an index outside 0 to Count-1 throws from the
        ''' Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TimePeriodRow
            Get
                Return CType(Me.Rows(index),TimePeriodRow)
            End Get
        End Property
        
        Public Event TimePeriodRowChanging As TimePeriodRowChangeEventHandler
        
        Public Event TimePeriodRowChanged As TimePeriodRowChangeEventHandler
        
        Public Event TimePeriodRowDeleting As TimePeriodRowChangeEventHandler
        
        Public Event TimePeriodRowDeleted As TimePeriodRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTimePeriodRow(ByVal row As TimePeriodRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. The array order FromDate, ToDate, WeekDay_Id,
        ''' Exception_Id, WorkWeek_Id must match the column order from InitClass, because ItemArray
        ''' assigns values by position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTimePeriodRow(ByVal FromDate As Date, ByVal ToDate As Date, ByVal parentWeekDayRowByWeekDay_TimePeriod As WeekDayRow, ByVal parentExceptionRowByException_TimePeriod As ExceptionRow, ByVal parentWorkWeekRowByWorkWeek_TimePeriod As WorkWeekRow) As TimePeriodRow
            Dim rowTimePeriodRow As TimePeriodRow = CType(Me.NewRow,TimePeriodRow)
            ' A Nothing entry leaves that column unspecified, so passing no parent leaves the
            ' matching id at its default instead of failing.
            Dim columnValuesArray() As Object = New Object() {FromDate, ToDate, Nothing, Nothing, Nothing}
            ' Parent values are read by column position, not by name. Position 2 of a WeekDayRow
            ' is WeekDay_Id in WeekDayDataTable's InitClass order, so a parent whose WeekDay_Id is
            ' 5 gives this row WeekDay_Id 5. Reordering a parent table's columns changes what gets
            ' copied.
            If (Not (parentWeekDayRowByWeekDay_TimePeriod) Is Nothing) Then
                columnValuesArray(2) = parentWeekDayRowByWeekDay_TimePeriod(2)
            End If
            If (Not (parentExceptionRowByException_TimePeriod) Is Nothing) Then
                columnValuesArray(3) = parentExceptionRowByException_TimePeriod(11)
            End If
            If (Not (parentWorkWeekRowByWorkWeek_TimePeriod) Is Nothing) Then
                columnValuesArray(4) = parentWorkWeekRowByWorkWeek_TimePeriod(1)
            End If
            rowTimePeriodRow.ItemArray = columnValuesArray
            ' Attaching the row raises TimePeriodRowChanging and TimePeriodRowChanged through the
            ' overrides below, with the action Add.
            Me.Rows.Add(rowTimePeriodRow)
            Return rowTimePeriodRow
        End Function
        
        ''' <summary>
        ''' Items come straight from Rows, typed as Object, and need a cast to TimePeriodRow;
        ''' changing Rows during enumeration invalidates the enumerator.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone creates the copy through CreateInstance, which is why the cast holds.
        ''' InitVars then rebinds the clone's fields by name to the columns the clone actually
        ''' holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TimePeriodDataTable = CType(MyBase.Clone,TimePeriodDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TimePeriodDataTable
        End Function
        
        ''' <summary>
        ''' Looks columns up by name. DataColumnCollection returns Nothing for an unknown name, so a
        ''' renamed column leaves its field Nothing instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFromDate = MyBase.Columns("FromDate")
            Me.columnToDate = MyBase.Columns("ToDate")
            Me.columnWeekDay_Id = MyBase.Columns("WeekDay_Id")
            Me.columnException_Id = MyBase.Columns("Exception_Id")
            Me.columnWorkWeek_Id = MyBase.Columns("WorkWeek_Id")
        End Sub
        
        ''' <summary>
        ''' Creates the five columns in the fixed order that AddTimePeriodRow relies on. The dates
        ''' map as XML elements and the ids as Hidden. No key, uniqueness or null rule is set, so
        ''' these columns accept DBNull and duplicate values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFromDate = New Global.System.Data.DataColumn("FromDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromDate)
            Me.columnToDate = New Global.System.Data.DataColumn("ToDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToDate)
            Me.columnWeekDay_Id = New Global.System.Data.DataColumn("WeekDay_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWeekDay_Id)
            Me.columnException_Id = New Global.System.Data.DataColumn("Exception_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnException_Id)
            Me.columnWorkWeek_Id = New Global.System.Data.DataColumn("WorkWeek_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWorkWeek_Id)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTimePeriodRow() As TimePeriodRow
            Return CType(Me.NewRow,TimePeriodRow)
        End Function
        
        ''' <summary>
        ''' NewRow calls this; returning TimePeriodRow is what lets the typed casts elsewhere in the
        ''' table succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TimePeriodRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TimePeriodRow)
        End Function
        
        ''' <summary>
        ''' Each event override runs the base handler first, so subscribers to the untyped event see
        ''' a change before subscribers to the typed one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TimePeriodRowChanged(Me, New TimePeriodRowChangeEvent(CType(e.Row,TimePeriodRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TimePeriodRowChanging(Me, New TimePeriodRowChangeEvent(CType(e.Row,TimePeriodRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TimePeriodRowDeleted(Me, New TimePeriodRowChangeEvent(CType(e.Row,TimePeriodRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TimePeriodRowDeleting(Me, New TimePeriodRowChangeEvent(CType(e.Row,TimePeriodRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of leaving it marked
        ''' Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTimePeriodRow(ByVal row As TimePeriodRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Returns a complex type whose sequence allows any number of XML Schema elements followed
        ''' by one diffgram element, both processed laxly. It also carries fixed attributes naming
        ''' the data set's namespace and this table type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As NewDataSet = New NewDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TimePeriodDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' If the caller's set already has schemas for this target namespace, each one is
            ' serialized and compared byte by byte with the data set's own schema.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only outputs of equal length are compared. The inner loop reads byte
                        ' pairs until s1 runs out or a pair differs, and reaching the end of s1
                        ' counts as a match, so the type is returned without adding the schema.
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
                    ' Both streams are closed whether the loop returns early, finishes or throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no stored schema matched or none shared the namespace, so the set gains
            ' this data set's schema before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
