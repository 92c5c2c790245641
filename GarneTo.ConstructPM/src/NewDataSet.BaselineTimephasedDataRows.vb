' Strongly typed row wrappers over DataRow for three tables: baseline rows, time-phased data rows
' and resource rows, each reaching its columns through column objects on its owning typed table
' rather than by column name. Typed getters read the row indexer and cast to the property type,
' turning a failed cast on a DBNull cell into StrongTypingException. Setters write straight
' through the indexer, so the DataTable's type conversion, constraints and change events apply.
' Paired IsXNull and SetXNull methods test and clear nullable columns, and callers should test
' before reading because the getters throw on DBNull. Parent-row properties and
' GetTimephasedDataRows walk named DataRelations, linking a baseline to its task, resource and
' assignment rows and to its time-phased children.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BaselineRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Number is held as a Long, and DebuggerNonUserCode makes the debugger step over this
        ''' accessor. Reading it while the cell holds DBNull fails the cast, so callers check
        ''' IsNumberNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Number() As Long
            Get
                ' The Try wraps only the cast. A DBNull cell makes CType throw
                ' InvalidCastException, which is rethrown as StrongTypingException naming the
                ' column and table, with the original exception kept as InnerException.
                Try 
                    Return CType(Me(Me.tableBaseline.NumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Number' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer lets the DataTable convert the value to the column's
                ' DataType and raise its column-change events. A value that cannot be converted
                ' makes the indexer throw, and nothing is stored.
                Me(Me.tableBaseline.NumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Interim is a Boolean flag with the same DBNull rule; IsInterimNull tells an unset flag
        ''' apart from False, which this getter cannot do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Interim() As Boolean
            Get
                Try 
                    ' A stored False comes back as False; only DBNull reaches the Catch below.
                    Return CType(Me(Me.tableBaseline.InterimColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Interim' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.InterimColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start is a Date. It and Finish are stored as independent cells, and nothing in these
        ''' accessors relates one to the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start() As Date
            Get
                Try 
                    ' Even with Option Strict Off, the CType to Date is checked at run time. A
                    ' boxed Date unboxes, while DBNull throws and is caught below.
                    Return CType(Me(Me.tableBaseline.StartColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Start' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.StartColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Finish follows the same read and write pattern as Start; test IsFinishNull before
        ''' reading an unscheduled end.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Finish() As Date
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.FinishColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Finish' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.FinishColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Duration must be stored as a boxed TimeSpan for the cast to succeed. For example, a cell
        ''' holding TimeSpan.FromHours(8) reads back as 08:00:00, while DBNull surfaces as
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.DurationColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.DurationColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DurationFormat is a Long code, passed through without being interpreted here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DurationFormat() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.DurationFormatColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DurationFormat' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.DurationFormatColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EstimatedDuration is a Boolean; as with Interim, use IsEstimatedDurationNull to tell an
        ''' empty cell from False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EstimatedDuration() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.EstimatedDurationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedDuration' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.EstimatedDurationColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Work has the same TimeSpan shape as Duration, so the same boxing rule applies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Work() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.WorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Work' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.WorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cost is Decimal, while BCWS, BCWP and FixedCost are Single. In VB, Cost + FixedCost is
        ''' computed as Single, so combining them loses Decimal precision unless FixedCost is
        ''' converted to Decimal first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.CostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' BCWS is a Single; a Single carries about seven significant digits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.BCWSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCWS' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.BCWSColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' BCWP is a Single with the same DBNull handling as BCWS.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWP() As Single
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.BCWPColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCWP' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.BCWPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FixedCost is a Single even though Cost is Decimal; see the note on Cost before mixing
        ''' the two.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FixedCost() As Single
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.FixedCostColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FixedCost' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.FixedCostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other getters, this one has no Try, so a DBNull cell here raises
        ''' InvalidCastException directly rather than StrongTypingException. This class also has no
        ''' IsBaseline_IdNull or SetBaseline_IdNull pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Baseline_Id() As Integer
            Get
                Return CType(Me(Me.tableBaseline.Baseline_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableBaseline.Baseline_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Task_Id holds the raw key value as an Integer; TaskRow below resolves the linked row
        ''' through a relation instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Task_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.Task_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Task_Id' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.Task_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Resource_Id holds the raw key value; ResourceRow resolves the same link as a row object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.Resource_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resource_Id' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.Resource_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assignment_Id holds the raw key value; AssignmentRow resolves the linked row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Assignment_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBaseline.Assignment_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Assignment_Id' in table 'Baseline' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBaseline.Assignment_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The relation is looked up by name on every call. GetParentRow returns Nothing when no
        ''' row in the parent table matches this row's child key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskRow() As TaskRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Task_Baseline")),TaskRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's child columns for
                ' that relation, so assigning a TaskRow also rewrites those key cells.
                Me.SetParentRow(value, Me.Table.ParentRelations("Task_Baseline"))
            End Set
        End Property
        
        ''' <summary>
        ''' ResourceRow resolves its parent through the "Resource_Baseline" relation; it yields
        ''' Nothing when no resource row matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceRow() As ResourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resource_Baseline")),ResourceRow)
            End Get
            Set
                ' Assigning a resource row rewrites this row's child key columns for
                ' Resource_Baseline.
                Me.SetParentRow(value, Me.Table.ParentRelations("Resource_Baseline"))
            End Set
        End Property
        
        ''' <summary>
        ''' AssignmentRow resolves its parent through "Assignment_Baseline"; a baseline row can link
        ''' to a task, a resource and an assignment at the same time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssignmentRow() As AssignmentRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Assignment_Baseline")),AssignmentRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Assignment_Baseline"))
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when the cell holds DBNull; read Number only when this is False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumberNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.NumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumberNull()
            ' Convert.DBNull is the same object as DBNull.Value. Storing it empties the cell, so
            ' the Number getter throws until a real value is written again.
            Me(Me.tableBaseline.NumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterimNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.InterimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterimNull()
            Me(Me.tableBaseline.InterimColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Check this before reading Start, because a Date property cannot return an empty value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartNull()
            Me(Me.tableBaseline.StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinishNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinishNull()
            Me(Me.tableBaseline.FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True for an empty Duration cell; a zero TimeSpan is a stored value and returns
        ''' False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.DurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableBaseline.DurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationFormatNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.DurationFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationFormatNull()
            Me(Me.tableBaseline.DurationFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstimatedDurationNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.EstimatedDurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstimatedDurationNull()
            Me(Me.tableBaseline.EstimatedDurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkNull()
            Me(Me.tableBaseline.WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only for DBNull; a stored 0D returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.CostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostNull()
            Me(Me.tableBaseline.CostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCWSNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.BCWSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCWSNull()
            Me(Me.tableBaseline.BCWSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCWPNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.BCWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCWPNull()
            Me(Me.tableBaseline.BCWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFixedCostNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.FixedCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFixedCostNull()
            Me(Me.tableBaseline.FixedCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests only the raw Task_Id cell and does not look at any relation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTask_IdNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.Task_IdColumn)
        End Function
        
        ''' <summary>
        ''' Empties Task_Id directly, without going through a parent row as the TaskRow setter does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTask_IdNull()
            Me(Me.tableBaseline.Task_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResource_IdNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.Resource_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResource_IdNull()
            Me(Me.tableBaseline.Resource_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssignment_IdNull() As Boolean
            Return Me.IsNull(Me.tableBaseline.Assignment_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssignment_IdNull()
            Me(Me.tableBaseline.Assignment_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns the time-phased rows whose keys match this baseline through the
        ''' "Baseline_TimephasedData" relation. When that relation is absent it returns an empty
        ''' array, never Nothing, so callers can loop over the result without a Nothing check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTimephasedDataRows() As TimephasedDataRow()
            ' The relation is looked up by name here and again below; both lookups run on each
            ' call.
            If (Me.Table.ChildRelations("Baseline_TimephasedData") Is Nothing) Then
                ' An array declared with upper bound -1 has Length 0, so a For Each over it runs
                ' zero times.
                Return New TimephasedDataRow(-1) {}
            Else
                ' GetChildRows returns DataRow(). The CType to TimephasedDataRow() succeeds only
                ' when the returned array's run-time element type is TimephasedDataRow, because an
                ' array cast does not convert its elements one by one.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Baseline_TimephasedData")),TimephasedDataRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TimephasedDataRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table set once in the constructor; every accessor below reads its column objects
        ''' from this field instead of looking columns up by name.
        ''' </summary>
        Private tableTimephasedData As TimephasedDataDataTable
        
        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so rows are created by their
        ''' DataTable (for example through NewRow) rather than directly by outside code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the builder's table is not a
            ' TimephasedDataDataTable. Caching the result means the accessors do not repeat the
            ' cast.
            Me.tableTimephasedData = CType(Me.Table,TimephasedDataDataTable)
        End Sub
        
        ''' <summary>
        ''' Type is a Long code, passed through without being interpreted here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.TypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.TypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UID has no Try and no IsUIDNull or SetUIDNull pair, so a DBNull cell raises a bare
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UID() As Long
            Get
                Return CType(Me(Me.tableTimephasedData.UIDColumn),Long)
            End Get
            Set
                Me(Me.tableTimephasedData.UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start is read and written like BaselineRow.Start, but through this table's own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.StartColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Start' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.StartColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Finish is independent of Start here as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Finish() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.FinishColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Finish' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.FinishColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unit is a Long code passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.UnitColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.UnitColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Value is held as a String, so a caller that needs a number must convert it after testing
        ''' IsValueNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                ' Inside this setter, `value` names the implicit Set parameter, which shadows the
                ' Value property. The line therefore stores the incoming string rather than
                ' reading the property.
                Me(Me.tableTimephasedData.ValueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike BaselineRow.Baseline_Id, this getter wraps DBNull in StrongTypingException and
        ''' has IsBaseline_IdNull and SetBaseline_IdNull companions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Baseline_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.Baseline_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Baseline_Id' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.Baseline_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Task_Id is the raw key; TaskRow below follows the "Task_TimephasedData" relation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Task_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.Task_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Task_Id' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.Task_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.Resource_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resource_Id' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.Resource_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Assignment_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimephasedData.Assignment_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Assignment_Id' in table 'TimephasedData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimephasedData.Assignment_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property uses "Baseline_TimephasedData", the same relation that
        ''' BaselineRow.GetTimephasedDataRows walks from the parent side. A row returned there
        ''' therefore reports that same baseline here, as long as its key is unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaselineRow() As BaselineRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Baseline_TimephasedData")),BaselineRow)
            End Get
            Set
                ' SetParentRow rewrites this row's child key columns for that relation to match
                ' the assigned baseline.
                Me.SetParentRow(value, Me.Table.ParentRelations("Baseline_TimephasedData"))
            End Set
        End Property
        
        ''' <summary>
        ''' A time-phased row can hang off up to four parents at once (baseline, task, resource and
        ''' assignment), each resolved through its own named relation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskRow() As TaskRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Task_TimephasedData")),TaskRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Task_TimephasedData"))
            End Set
        End Property
        
        ''' <summary>
        ''' ResourceRow returns Nothing when no resource row matches the key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceRow() As ResourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resource_TimephasedData")),ResourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Resource_TimephasedData"))
            End Set
        End Property
        
        ''' <summary>
        ''' AssignmentRow goes through "Assignment_TimephasedData"; the setter rewrites that
        ''' relation's child key columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssignmentRow() As AssignmentRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Assignment_TimephasedData")),AssignmentRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Assignment_TimephasedData"))
            End Set
        End Property
        
        ''' <summary>
        ''' Check this before reading Type, whose getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTimephasedData.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartNull()
            Me(Me.tableTimephasedData.StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinishNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinishNull()
            Me(Me.tableTimephasedData.FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableTimephasedData.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only when the cell holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me.tableTimephasedData.ValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Test this before reading Baseline_Id or relying on BaselineRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseline_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.Baseline_IdColumn)
        End Function
        
        ''' <summary>
        ''' Empties the raw key cell directly, without going through a parent row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseline_IdNull()
            Me(Me.tableTimephasedData.Baseline_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTask_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.Task_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTask_IdNull()
            Me(Me.tableTimephasedData.Task_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResource_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.Resource_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResource_IdNull()
            Me(Me.tableTimephasedData.Resource_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssignment_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimephasedData.Assignment_IdColumn)
        End Function
        
        ''' <summary>
        ''' Empties Assignment_Id directly, like the other SetXNull methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssignment_IdNull()
            Me(Me.tableTimephasedData.Assignment_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResourcesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table cached by the constructor, following the same pattern as the other row
        ''' classes.
        ''' </summary>
        Private tableResources As ResourcesDataTable
        
        ''' <summary>
        ''' Friend constructor, so ResourcesRow instances are created by their table through a
        ''' DataRowBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the owning table is not a ResourcesDataTable.
            Me.tableResources = CType(Me.Table,ResourcesDataTable)
        End Sub
        
    End Class
    
End Class
