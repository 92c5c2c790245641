' Continues NewDataSet's typed week-day table, which has a required Long day type, a working flag,
' an auto-numbered WeekDay_Id key, and ids copied from week-days and work-week parent rows. NewRow
' goes through the NewRowFromBuilder override, so rows are WeekDayRow objects, and base row events
' are passed on as typed events after the base handlers run. InitClass sets the column fields for
' a fresh table, and InitVars sets them when the columns already exist, such as after Clone.
' WeekDay_Id is the value TimePeriodDataTable copies by position from a WeekDayRow parent.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WeekDayDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column accessor returns a field cached by InitClass or InitVars; the field is
        ''' Nothing if InitVars found no column of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayWorkingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayWorking
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeekDay_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekDay_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeekDays_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekDays_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkWeek_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkWeek_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted but not yet removed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Zero-based and cast to WeekDayRow; an index outside 0 to Count-1 throws from the Rows
        ''' collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WeekDayRow
            Get
                Return CType(Me.Rows(index),WeekDayRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWeekDayRow(ByVal row As WeekDayRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The array follows InitClass's column order, because ItemArray assigns by position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWeekDayRow(ByVal DayType As Long, ByVal DayWorking As Boolean, ByVal parentWeekDaysRowByWeekDays_WeekDay As WeekDaysRow, ByVal parentWorkWeekRowByWorkWeek_WeekDay As WorkWeekRow) As WeekDayRow
            Dim rowWeekDayRow As WeekDayRow = CType(Me.NewRow,WeekDayRow)
            ' Index 2, WeekDay_Id, is left Nothing so the auto-increment column numbers the row.
            ' With the default seed 0 and step 1, the first row gets 0 and the next gets 1. Index
            ' 3 takes position 0 of the WeekDaysRow and index 4 takes position 1 of the
            ' WorkWeekRow, so those tables' column order matters.
            Dim columnValuesArray() As Object = New Object() {DayType, DayWorking, Nothing, Nothing, Nothing}
            If (Not (parentWeekDaysRowByWeekDays_WeekDay) Is Nothing) Then
                columnValuesArray(3) = parentWeekDaysRowByWeekDays_WeekDay(0)
            End If
            If (Not (parentWorkWeekRowByWorkWeek_WeekDay) Is Nothing) Then
                columnValuesArray(4) = parentWorkWeekRowByWorkWeek_WeekDay(1)
            End If
            rowWeekDayRow.ItemArray = columnValuesArray
            ' Adding checks the constraints set in InitClass, then raises WeekDayRowChanging and
            ' WeekDayRowChanged with the action Add.
            Me.Rows.Add(rowWeekDayRow)
            Return rowWeekDayRow
        End Function
        
        ''' <summary>
        ''' Returns the Rows enumerator, so items arrive as Object and must be cast to WeekDayRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The cast holds because the base Clone builds the copy through CreateInstance. InitVars
        ''' then binds the clone's fields to its own columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WeekDayDataTable = CType(MyBase.Clone,WeekDayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WeekDayDataTable
        End Function
        
        ''' <summary>
        ''' Name lookups return Nothing for a missing column, so a renamed column leaves its field
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDayType = MyBase.Columns("DayType")
            Me.columnDayWorking = MyBase.Columns("DayWorking")
            Me.columnWeekDay_Id = MyBase.Columns("WeekDay_Id")
            Me.columnWeekDays_Id = MyBase.Columns("WeekDays_Id")
            Me.columnWorkWeek_Id = MyBase.Columns("WorkWeek_Id")
        End Sub
        
        ''' <summary>
        ''' Column order here fixes the positions AddWeekDayRow fills and that TimePeriodDataTable
        ''' reads, where WeekDay_Id sits at position 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDayType = New Global.System.Data.DataColumn("DayType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayType)
            Me.columnDayWorking = New Global.System.Data.DataColumn("DayWorking", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayWorking)
            Me.columnWeekDay_Id = New Global.System.Data.DataColumn("WeekDay_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWeekDay_Id)
            Me.columnWeekDays_Id = New Global.System.Data.DataColumn("WeekDays_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWeekDays_Id)
            Me.columnWorkWeek_Id = New Global.System.Data.DataColumn("WorkWeek_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWorkWeek_Id)
            ' The constraint is flagged as a primary key, so WeekDay_Id becomes the table's
            ' PrimaryKey, and a duplicate id makes the add or edit throw ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWeekDay_Id}, true))
            ' DayType rejects DBNull, while DayWorking and the two parent ids may stay empty.
            Me.columnDayType.AllowDBNull = false
            ' Auto-increment numbers rows 0, 1, 2 in insertion order under the default seed and
            ' step, which keeps the key unique without input from the caller.
            Me.columnWeekDay_Id.AutoIncrement = true
            Me.columnWeekDay_Id.AllowDBNull = false
            Me.columnWeekDay_Id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWeekDayRow() As WeekDayRow
            Return CType(Me.NewRow,WeekDayRow)
        End Function
        
        ''' <summary>
        ''' Returning WeekDayRow here is what lets Item, NewWeekDayRow and the event overrides cast
        ''' safely.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WeekDayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WeekDayRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs before the typed event, so untyped subscribers are notified first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent WeekDayRowChanged(Me, New WeekDayRowChangeEvent(CType(e.Row,WeekDayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent WeekDayRowChanging(Me, New WeekDayRowChangeEvent(CType(e.Row,WeekDayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent WeekDayRowDeleted(Me, New WeekDayRowChangeEvent(CType(e.Row,WeekDayRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent WeekDayRowDeleting(Me, New WeekDayRowChangeEvent(CType(e.Row,WeekDayRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Takes the row out of Rows at once instead of leaving it in the Deleted state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWeekDayRow(ByVal row As WeekDayRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same complex type as the time-period table, with a lax any-element sequence
        ''' and fixed namespace and tableTypeName attributes, here naming WeekDayDataTable.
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
            attribute2.FixedValue = "WeekDayDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Existing schemas under the data set's target namespace are serialized one at a time
            ' and compared with the data set's schema.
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
                        ' Only equal-length outputs are read pair by pair. Reaching the end of s1
                        ' ends the search and returns the type without adding the schema again.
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
                    ' Runs on every exit path, including the early return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when nothing matched, so the caller's set gains the data set's schema.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
