' Typed row classes for two tables of this dataset, giving strongly typed properties over each
' row's cells. Every getter reads a cell through the DataRow indexer, using a column object taken
' from the row's cached typed table, and converts the boxed value with CType. Every setter writes
' back through the same indexer. Most getters catch the InvalidCastException that converting a
' DBNull cell raises and rethrow it as StrongTypingException. ResourcesRow also walks the named
' relations to a parent ProjectRow and to child ResourceRow records, and ResourceRow's constructor
' caches the typed table that every property depends on. With Option Strict Off, CType on an
' Object cell runs Visual Basic's runtime conversions instead of a plain unbox.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResourcesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' This getter has no DBNull translation, so reading a DBNull cell surfaces as a plain
        ''' InvalidCastException rather than StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resources_Id() As Integer
            Get
                ' CType from Object converts any numeric cell, so a boxed Long 7 reads as 7. A
                ' value outside the Integer range raises OverflowException instead.
                Return CType(Me(Me.tableResources.Resources_IdColumn),Integer)
            End Get
            Set
                ' The write goes through the DataRow indexer. It converts the value to the
                ' column's DataType, applies ReadOnly and constraint checks and raises
                ' ColumnChanging and ColumnChanged. Inside BeginEdit the change stays proposed
                ' until EndEdit.
                Me(Me.tableResources.Resources_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a nullable column. Test IsProject_IdNull before reading, because the getter
        ''' throws on DBNull instead of returning a default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Id() As Integer
            Get
                Try 
                    ' A DBNull cell makes the runtime conversion throw InvalidCastException, which
                    ' the catch below turns into the typed-dataset exception.
                    Return CType(Me(Me.tableResources.Project_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The original exception is kept as InnerException. The catch takes every
                    ' InvalidCastException from the conversion, not only the DBNull case its
                    ' message names.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Id' in table 'Resources' is DBNull.", e)
                End Try
            End Get
            Set
                ' Integer cannot hold Nothing, so assigning Nothing here stores 0, not DBNull. Use
                ' SetProject_IdNull to clear the cell.
                Me(Me.tableResources.Project_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The parent row is reached through the relation named Project_Resources, not by looking
        ''' up Project_Id directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectRow() As ProjectRow
            Get
                ' The relation is looked up by name on every call. GetParentRow returns the parent
                ' whose key matches this row's child columns in that relation, or Nothing when no
                ' parent matches, as when the key is DBNull.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_Resources")),ProjectRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's child columns.
                ' Passing Nothing sets those columns to DBNull, which detaches the row from any
                ' project.
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_Resources"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IdNull() As Boolean
            ' True only when the cell holds DBNull. A stored 0 counts as a value.
            Return Me.IsNull(Me.tableResources.Project_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IdNull()
            ' Convert.DBNull is the DBNull.Value singleton. After this call the Project_Id getter
            ' throws StrongTypingException and ProjectRow returns Nothing.
            Me(Me.tableResources.Project_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Child rows come from the relation named Resources_Resource. Callers get an array in both
        ''' branches, never Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetResourceRows() As ResourceRow()
            ' Looking up a relation by a name the collection does not contain yields Nothing. The
            ' guard keeps Nothing from reaching GetChildRows.
            If (Me.Table.ChildRelations("Resources_Resource") Is Nothing) Then
                ' An upper bound of -1 makes a zero-length array, so For Each over the result runs
                ' zero times.
                Return New ResourceRow(-1) {}
            Else
                ' The relation is looked up by name a second time. The DataRow() result is cast as
                ' a whole array, so the cast succeeds only if the array object itself is typed
                ' ResourceRow(), not merely filled with ResourceRow elements.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resources_Resource")),ResourceRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResourceRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' A DataRowBuilder comes only from a DataTable creating a row, and the constructor is
        ''' Friend, so instances arise through the table's row creation, not through New in outside
        ''' code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor binds the row to its owning table, which makes Me.Table valid
            ' for the next line.
            MyBase.New(rb)
            ' Every property below reads its column objects from this cached table. The cast
            ' throws InvalidCastException if the owning table is not a ResourceDataTable.
            Me.tableResource = CType(Me.Table,ResourceDataTable)
        End Sub
        
        ''' <summary>
        ''' UID has no DBNull translation, so a DBNull cell raises InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UID() As Long
            Get
                ' A boxed Integer 42 in the cell converts to 42L, because CType on Object performs
                ' a widening runtime conversion.
                Return CType(Me(Me.tableResource.UIDColumn),Long)
            End Get
            Set
                ' The Long value is boxed, and the indexer converts it to whatever DataType the
                ' column declares. A value that does not fit raises an exception at this point.
                Me(Me.tableResource.UIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ID may be DBNull. The setter accepts only a Long, so these accessors alone cannot clear
        ''' it back to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    ' Converting DBNull to String throws rather than yielding Nothing, so a
                    ' missing name surfaces as StrongTypingException, not as a null string.
                    Return CType(Me(Me.tableResource.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning Nothing stores DBNull through the indexer, after which the getter
                ' above throws StrongTypingException.
                Me(Me.tableResource.NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The column is exposed as Long and passes through the same runtime conversion as the
        ''' other Long properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.TypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.TypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String properties such as this one are not length-checked here. Any limit comes from the
        ''' column's MaxLength when the indexer applies the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Initials() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.InitialsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Initials' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.InitialsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads follow the same DBNull rule as Name. Treat the exception, not Nothing, as the
        ''' signal for a missing value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Phonetics() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.PhoneticsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phonetics' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.PhoneticsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The account text is stored as given. No format check is made on read or write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NTAccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.NTAccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NTAccount' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.NTAccountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a plain string cell with the standard DBNull-to-StrongTypingException
        ''' translation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaterialLabel() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.MaterialLabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaterialLabel' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.MaterialLabelColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Code is not checked for uniqueness here. Duplicates are rejected only if the table
        ''' defines a unique constraint on the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets let the keyword Group serve as the property name. Callers still write
        ''' row.Group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property [Group]() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.GroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Group' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.GroupColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' WorkGroup is exposed as Long, so a boxed Integer cell such as 3 reads as 3L.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkGroup() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.WorkGroupColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkGroup' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.WorkGroupColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The address is kept as raw text, and neither accessor validates it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.EmailAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailAddress' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.EmailAddressColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hyperlink, HyperlinkAddress and HyperlinkSubAddress are independent columns. Setting one
        ''' leaves the other two unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hyperlink() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.HyperlinkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hyperlink' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.HyperlinkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HyperlinkAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.HyperlinkAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HyperlinkAddress' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.HyperlinkAddressColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other hyperlink parts, this cell can be DBNull while its siblings hold values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HyperlinkSubAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.HyperlinkSubAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HyperlinkSubAddress' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.HyperlinkSubAddressColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The runtime conversion narrows a Double cell to Single, so for example 0.1 reads back as
        ''' the nearest Single, not exactly 0.1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxUnits() As Single
            Get
                Try 
                    ' An out-of-range numeric cell does not raise InvalidCastException, so the
                    ' catch below does not apply to it.
                    Return CType(Me(Me.tableResource.MaxUnitsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxUnits' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.MaxUnitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' PeakUnits is written independently of MaxUnits, so this class accepts a peak above the
        ''' maximum.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeakUnits() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.PeakUnitsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeakUnits' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.PeakUnitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' OverAllocated is a stored flag. Nothing here recomputes it from PeakUnits and MaxUnits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OverAllocated() As Boolean
            Get
                Try 
                    ' Runtime Boolean conversion maps a numeric cell to True when it is nonzero,
                    ' so 0 reads as False and 1 as True.
                    Return CType(Me(Me.tableResource.OverAllocatedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverAllocated' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.OverAllocatedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DateTime cell returns unchanged. A string cell is parsed with the current culture's
        ''' date rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResource.AvailableFromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableFrom' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.AvailableFromColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' AvailableTo is not compared with AvailableFrom, so an end before the start is stored as
        ''' given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResource.AvailableToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableTo' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.AvailableToColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start and Finish are written independently, and neither setter moves the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResource.StartColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Start' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Finish() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResource.FinishColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Finish' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.FinishColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CanLevel uses the same Boolean runtime conversion as OverAllocated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CanLevel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResource.CanLevelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CanLevel' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CanLevelColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' AccrueAt is exposed as a raw Long with no range check beyond the column's own type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccrueAt() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.AccrueAtColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccrueAt' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.AccrueAtColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TimeSpan is not one of Visual Basic's intrinsic conversion types, so CType here is an
        ''' unbox. The cell must hold a TimeSpan exactly, and a numeric or string cell throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Work() As Global.System.TimeSpan
            Get
                Try 
                    ' A cell holding a different type fails this unbox with InvalidCastException,
                    ' and the catch then reports it as StrongTypingException.
                    Return CType(Me(Me.tableResource.WorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Work' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.WorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Work, RegularWork and OvertimeWork are separate cells. Setting one part does not update
        ''' the total.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegularWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.RegularWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegularWork' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.RegularWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OvertimeWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.OvertimeWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeWork' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.OvertimeWorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ActualWork and RemainingWork are not kept summing to Work. Each setter writes only its
        ''' own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActualWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualWork' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActualWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.RemainingWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingWork' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.RemainingWorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This follows the TimeSpan unbox rule, so a non-TimeSpan cell throws even if it holds a
        ''' number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualOvertimeWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActualOvertimeWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualOvertimeWork' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActualOvertimeWorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' RemainingOvertimeWork is independent of ActualOvertimeWork and OvertimeWork here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingOvertimeWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.RemainingOvertimeWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingOvertimeWork' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.RemainingOvertimeWorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is not clamped, so a setter call with 150 stores 150 unless a column
        ''' constraint rejects it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PercentWorkComplete() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.PercentWorkCompleteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentWorkComplete' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.PercentWorkCompleteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Runtime Decimal conversion turns a boxed Double 12.5 into 12.5D. A value beyond
        ''' Decimal's range raises OverflowException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StandardRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.StandardRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StandardRate' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.StandardRateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The format is a separate Long cell. Changing it does not alter StandardRate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StandardRateFormat() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.StandardRateFormatColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StandardRateFormat' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.StandardRateFormatColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cost is stored, not derived from the rates or work values in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' OvertimeRate is held apart from StandardRate, and setting one leaves the other
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OvertimeRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.OvertimeRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeRate' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.OvertimeRateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with StandardRateFormat, this is a plain Long cell with no link to the rate value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OvertimeRateFormat() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.OvertimeRateFormatColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeRateFormat' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.OvertimeRateFormatColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' OvertimeCost is not recomputed from OvertimeRate and OvertimeWork here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OvertimeCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.OvertimeCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeCost' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.OvertimeCostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CostPerUse reads through the same Decimal runtime conversion as the other money columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostPerUse() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.CostPerUseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostPerUse' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CostPerUseColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ActualCost is independent of Cost, so this class accepts an actual cost above the
        ''' planned one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActualCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualCost' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActualCostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last money column. A DBNull cell raises StrongTypingException, like every
        ''' nullable getter in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualOvertimeCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActualOvertimeCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualOvertimeCost' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActualOvertimeCostColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
