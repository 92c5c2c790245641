' Typed accessors for one row of the Assignment table in NewDataSet. Each column property reads or
' writes a single cell by passing a column object from the row's tableAssignment field to the
' DataRow indexer, so all state lives in the row's storage and its owning table. The string
' getters and the Assignments_Id getter cast the stored Object and turn the InvalidCastException
' that a DBNull cell produces into a StrongTypingException. Paired IsXNull and SetXNull methods
' test or clear nullable columns without any cast, and AssignmentsRow follows the
' Assignments_Assignment relation to the parent row. Option Strict Off lets CType apply Visual
' Basic conversion rules to the Object the indexer returns.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The attribute marks the accessor as non-user code, so a debugger with Just My Code
        ''' enabled steps over it. The same marking is on every member below and has no effect on
        ''' the values returned at run time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a1() As String
            Get
                ' The Try covers both the indexer lookup and the cast, but only
                ' InvalidCastException is caught. A DeletedRowInaccessibleException from reading a
                ' deleted row, or an ArgumentException from a column of another table, reaches the
                ' caller unchanged.
                Try 
                    ' Worked example: a cell holding "A" returns "A", and an empty string is an
                    ' ordinary value that comes back as "" with no exception. A cell holding
                    ' DBNull.Value fails the VB conversion to String, which is what lands in the
                    ' Catch.
                    Return CType(Me(Me.tableAssignment.f4040a1Column),String)
                Catch e As Global.System.InvalidCastException
                    ' The caught InvalidCastException becomes the InnerException, so its stack
                    ' trace and message stay available to code that catches the
                    ' StrongTypingException. Because StrongTypingException derives from
                    ' DataException, a handler for DataException also receives this case.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a1' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' The write goes through the DataRow indexer, so the table's ColumnChanging and
                ' ColumnChanged events fire and ReadOnly and MaxLength settings on the column are
                ' applied. An Unchanged row is marked Modified, immediately or at EndEdit if an
                ' edit was begun. The setter has no Try, so any failure propagates straight to the
                ' caller.
                Me(Me.tableAssignment.f4040a1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter and setter have the same shape as f4040a1 and differ only in the column
        ''' object they pass. Renaming or removing the matching Column member on the table class
        ''' therefore breaks this accessor at compile time, not at run time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a2() As String
            Get
                Try 
                    ' With Option Strict Off, CType on the Object from the indexer is a Visual
                    ' Basic conversion, not a plain cast. If the cell held a non-string value such
                    ' as the Integer 5, it would come back as "5" instead of throwing.
                    Return CType(Me(Me.tableAssignment.f4040a2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a2' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' If BeginEdit is active on the row, the new value goes into the Proposed version.
                ' Reads through any getter here see that proposed value until EndEdit makes it
                ' Current or CancelEdit discards it.
                Me(Me.tableAssignment.f4040a2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a3() As String
            Get
                Try 
                    ' On a row made by NewRow and not yet filled in, this cell holds the column's
                    ' DefaultValue. When that default is DBNull, the getter throws
                    ' StrongTypingException rather than returning Nothing.
                    Return CType(Me(Me.tableAssignment.f4040a3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a3' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040a3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a4() As String
            Get
                Try 
                    ' A row in the Deleted state has no Current version. The indexer therefore
                    ' throws DeletedRowInaccessibleException here, and the Catch below does not
                    ' intercept it.
                    Return CType(Me(Me.tableAssignment.f4040a4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a4' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes are tracked against the row's Original version. A later RejectChanges
                ' puts back the value these getters returned before the write, and AcceptChanges
                ' makes the new value the Original.
                Me(Me.tableAssignment.f4040a4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a5() As String
            Get
                Try 
                    ' The getter has no null-returning path. Code that must tolerate a missing
                    ' value has to test the cell with DataRow.IsNull on the same column before
                    ' reading this property.
                    Return CType(Me(Me.tableAssignment.f4040a5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a5' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040a5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a6() As String
            Get
                Try 
                    ' Values come back exactly as stored: no trimming, case change or length check
                    ' happens on read, so a string of spaces stays a string of spaces.
                    Return CType(Me(Me.tableAssignment.f4040a6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a6' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040a6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a7() As String
            Get
                Try 
                    ' A row that is still Detached, created but not yet added to the table,
                    ' accepts reads and writes through these accessors. Its RowState stays
                    ' Detached until it is added, so the change is not reported as Modified.
                    Return CType(Me(Me.tableAssignment.f4040a7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a7' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' ColumnChanged is raised after the value is stored, so a handler that reads this
                ' property from that event sees the new value. A handler of ColumnChanging that
                ' throws stops the write before it lands.
                Me(Me.tableAssignment.f4040a7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a8() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040a8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a8' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040a8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040a9() As String
            Get
                Try 
                    ' The column object is fetched through tableAssignment on every call. Each
                    ' accessor therefore depends on that field referring to the table this row
                    ' belongs to, and the indexer rejects a column from any other table with
                    ' ArgumentException.
                    Return CType(Me(Me.tableAssignment.f4040a9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040a9' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040a9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040aa() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040aaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040aa' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040aaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040ab() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040abColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040ab' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' Because the Catch throws a new exception, the frame that raised the
                ' InvalidCastException is visible only through InnerException, not in the outer
                ' stack trace.
                Me(Me.tableAssignment.f4040abColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040ac() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040acColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040ac' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040acColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040ad() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040adColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040ad' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040adColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040ae() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040aeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040ae' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter passes value through unchanged. Any length, format or uniqueness rule
                ' must come from the column or table definition, or from a ColumnChanging handler,
                ' since none is applied here.
                Me(Me.tableAssignment.f4040aeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040af() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040afColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040af' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040afColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b0() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b0' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b1' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Try is per property, so reading several columns in a row stops at the first
                ' DBNull cell. Earlier reads succeed and later ones are never attempted.
                Me(Me.tableAssignment.f4040b1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b2' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b3() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b3' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b4() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b4' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b5() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b5' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' The typed setter replaces whatever the cell held, including DBNull. After a
                ' write here, the getter for this column no longer throws, as long as the value
                ' stored is a String.
                Me(Me.tableAssignment.f4040b5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b6() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b6' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b7() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b7' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b8() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b8' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040b8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040b9() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040b9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040b9' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' Reads during an edit return the default version of the cell, which is Proposed
                ' while editing and Current otherwise. Two calls of the getter can therefore
                ' differ across BeginEdit and EndEdit without any write in between.
                Me(Me.tableAssignment.f4040b9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040ba() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040baColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040ba' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040baColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040bb() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040bbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040bb' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040bbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040bc() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040bcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040bc' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040bcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040bd() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040bdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040bd' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040bdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040be() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040beColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040be' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040beColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040bf() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040bfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040bf' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' After RejectChanges on an Added row, the row is removed from the table. A later
                ' read through this getter then fails on the indexer, not on the cast.
                Me(Me.tableAssignment.f4040bfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c0() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c0' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c1' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c2' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c3() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c3' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c4() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c4' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c5() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c5' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning the string again on a later call is another write through the indexer,
                ' so each call raises its own change events and keeps the row marked as changed.
                Me(Me.tableAssignment.f4040c5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c6() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c6' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c7() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c7' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f4040c7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4040c8() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f4040c8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4040c8' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                ' The last string column follows the same pattern: read via CType with DBNull
                ' wrapped into StrongTypingException, and written straight into the cell with no
                ' checks of its own.
                Me(Me.tableAssignment.f4040c8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Assignment_Id() As Integer
            Get
                ' Unlike the string accessors, this getter has no Try. A DBNull cell reaches the
                ' caller as the InvalidCastException raised by CType itself, not as
                ' StrongTypingException.
                Return CType(Me(Me.tableAssignment.Assignment_IdColumn),Integer)
            End Get
            Set
                ' The Integer is stored boxed in the row. Changing it goes through the same events
                ' and RowState tracking as the other setters, and nothing here checks it against
                ' other rows.
                Me(Me.tableAssignment.Assignment_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Assignments_Id() As Integer
            Get
                Try 
                    ' CType converts to Integer under Visual Basic rules: a stored 7 returns 7,
                    ' and a stored Long above Integer.MaxValue raises OverflowException. The Catch
                    ' does not handle that exception, so it escapes as is.
                    Return CType(Me(Me.tableAssignment.Assignments_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Assignments_Id' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.Assignments_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssignmentsRow() As AssignmentsRow
            Get
                ' The relation is looked up by name in the table's ParentRelations on every call.
                ' GetParentRow then finds the parent-table row whose key equals this row's
                ' foreign-key values and returns Nothing when none matches. For example, if this
                ' row's key value is 3 and the parent table holds a row with key 3, that row comes
                ' back cast to AssignmentsRow.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Assignments_Assignment")),AssignmentsRow)
            End Get
            Set
                ' SetParentRow links by value: it copies the key values of the given parent into
                ' this row's child columns of the relation rather than holding a reference. Those
                ' child-column writes raise the same change events as the typed setters.
                Me.SetParentRow(value, Me.Table.ParentRelations("Assignments_Assignment"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaskUIDNull() As Boolean
            ' IsNull tests the cell for DBNull without casting, so it never raises the
            ' StrongTypingException the casting getters do. It is the check to make before reading
            ' a nullable column through a typed cast.
            Return Me.IsNull(Me.tableAssignment.TaskUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaskUIDNull()
            ' Convert.DBNull is the same value as DBNull.Value. If the column's AllowDBNull is
            ' False, the assignment raises NoNullAllowedException; otherwise it goes through the
            ' same change events and RowState tracking as any write.
            Me(Me.tableAssignment.TaskUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResourceUIDNull() As Boolean
            ' Returns True only for DBNull. A stored value of any kind, including 0 or an empty
            ' string, gives False.
            Return Me.IsNull(Me.tableAssignment.ResourceUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResourceUIDNull()
            ' After this call, IsResourceUIDNull returns True until a non-null value is written to
            ' the same column.
            Me(Me.tableAssignment.ResourceUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPercentWorkCompleteNull() As Boolean
            ' A row whose cell was never set after NewRow holds the column's DefaultValue. This
            ' returns True when that default is DBNull and False when the table supplies another
            ' default.
            Return Me.IsNull(Me.tableAssignment.PercentWorkCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPercentWorkCompleteNull()
            Me(Me.tableAssignment.PercentWorkCompleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualCostNull() As Boolean
            ' For a row in the Deleted state, IsNull reads the Current version, which no longer
            ' exists. It throws DeletedRowInaccessibleException instead of returning a Boolean.
            Return Me.IsNull(Me.tableAssignment.ActualCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualCostNull()
            ' The cleared value stays recorded against the Original version until AcceptChanges,
            ' so RejectChanges restores the value that was there before this call.
            Me(Me.tableAssignment.ActualCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualFinishNull() As Boolean
            ' During BeginEdit this test looks at the Proposed value, so it already reflects a
            ' SetActualFinishNull made earlier in the same edit.
            Return Me.IsNull(Me.tableAssignment.ActualFinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualFinishNull()
            Me(Me.tableAssignment.ActualFinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeCostNull() As Boolean
            ' The result depends only on whether the cell is DBNull, never on its numeric size, so
            ' a cost of 0 reports False.
            Return Me.IsNull(Me.tableAssignment.ActualOvertimeCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeCostNull()
            Me(Me.tableAssignment.ActualOvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeWorkNull() As Boolean
            ' Like the other IsXNull methods, this takes no lock. A concurrent writer on the same
            ' row can change the answer between this test and a following read.
            Return Me.IsNull(Me.tableAssignment.ActualOvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeWorkNull()
            Me(Me.tableAssignment.ActualOvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualStartNull() As Boolean
            ' A True result means the cell holds DBNull in the version the indexer reads by
            ' default, which is Current, or Proposed while an edit is open.
            Return Me.IsNull(Me.tableAssignment.ActualStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualStartNull()
            ' Calling this on a cell that is already DBNull leaves it DBNull. Across this method
            ' and any typed setter for the same column, the last write wins.
            Me(Me.tableAssignment.ActualStartColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
