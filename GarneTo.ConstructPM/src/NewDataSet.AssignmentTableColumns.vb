' Gives AssignmentDataTable, the DataTable nested in the DataSet subclass NewDataSet, one
' read-only property per field, returning the DataColumn held in the matching columnX field. Every
' getter is a single field read with no check, conversion or side effect, so the only state
' involved is those field references, shared with the rest of the table. Callers use the returned
' objects to read and write row values, to build keys, relations and constraints, or to change
' column settings, and any such change acts on the table itself. Nothing here creates, adds or
' orders columns.
Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each property below returns the DataColumn object this table holds for one field.
        ''' Callers can index rows by that object instead of by name. The order of the property
        ''' declarations has no effect on the order of the table's Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SummaryColumn() As Global.System.Data.DataColumn
            Get
                ' This returns Nothing until columnSummary is assigned, because an unset reference
                ' field defaults to Nothing. Using it as a row index before then fails.
                Return Me.columnSummary
            End Get
        End Property
        
        ''' <summary>
        ''' With Just My Code on, the debugger steps over getters marked non-user and shows them as
        ''' external code in the call stack, so a breakpoint set inside one is not hit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SVColumn() As Global.System.Data.DataColumn
            Get
                ' ReadOnly only stops callers replacing the reference. The object returned is the
                ' table's own column, so changing its ColumnName, DefaultValue or other settings
                ' changes the table for every user of it.
                Return Me.columnSV
            End Get
        End Property
        
        ''' <summary>
        ''' row(UnitsColumn) returns Object. If the column holds a value type, each read boxes it,
        ''' so convert with CType or DirectCast before doing arithmetic on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                ' A row's value for this column can be DBNull.Value. Test it with
                ' row.IsNull(UnitsColumn) before converting, or the cast throws
                ' InvalidCastException.
                Return Me.columnUnits
            End Get
        End Property
        
        ''' <summary>
        ''' If AllowDBNull is False on this column, storing DBNull.Value in it throws
        ''' NoNullAllowedException, either at assignment or when a detached row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdateNeededColumn() As Global.System.Data.DataColumn
            Get
                ' A DataColumn belongs to exactly one table. Passing this column to a row of a
                ' different DataTable throws ArgumentException, so each AssignmentDataTable
                ' instance must supply its own column.
                Return Me.columnUpdateNeeded
            End Get
        End Property
        
        ''' <summary>
        ''' Setting this column's DataType once any row holds a value throws ArgumentException, so a
        ''' type change has to happen while the table is still empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VACColumn() As Global.System.Data.DataColumn
            Get
                ' The getter takes no lock. DataTable is only safe for concurrent reads, so code
                ' that writes to this column or its rows needs its own synchronization.
                Return Me.columnVAC
            End Get
        End Property
        
        ''' <summary>
        ''' The column's Ordinal is its position in Columns. It shifts when an earlier column is
        ''' removed or SetOrdinal is called, while this accessor still returns the same object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkColumn() As Global.System.Data.DataColumn
            Get
                ' Indexing a row by this object skips the name lookup that indexing by a string
                ' needs. It also keeps working if the column's ColumnName is changed later.
                Return Me.columnWork
            End Get
        End Property
        
        ''' <summary>
        ''' Rows.Add(Object()) and LoadDataRow take values in Ordinal order. Passing values
        ''' positionally therefore depends on where this column sits in Columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkContourColumn() As Global.System.Data.DataColumn
            Get
                ' DataTable.Clone and Copy build new column objects, so a column taken from this
                ' table will not index rows of the copy. Read the column from the copy itself.
                Return Me.columnWorkContour
            End Get
        End Property
        
        ''' <summary>
        ''' Global. starts the lookup at the root namespace, so a type or namespace named System
        ''' declared under GarneTo.ConstructPM cannot capture these references.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCWSColumn() As Global.System.Data.DataColumn
            Get
                ' Caption equals ColumnName until it is set, so any display that reads Caption
                ' shows the bare name unless a caption is assigned.
                Return Me.columnBCWS
            End Get
        End Property
        
        ''' <summary>
        ''' Setting Unique to True on this column adds a UniqueConstraint. A duplicate value then
        ''' throws ConstraintException, unless EnforceConstraints on the DataSet is False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCWPColumn() As Global.System.Data.DataColumn
            Get
                ' Clear() removes rows but leaves the columns in place, so a column reference
                ' fetched earlier still indexes rows added afterwards.
                Return Me.columnBCWP
            End Get
        End Property
        
        ''' <summary>
        ''' Columns.Remove throws ArgumentException while this column takes part in a constraint, a
        ''' relation or another column's expression. DataColumnCollection.CanRemove reports that
        ''' case without throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BookingTypeColumn() As Global.System.Data.DataColumn
            Get
                ' If this column is removed from Columns, its Table becomes Nothing. This getter
                ' keeps returning that detached object until the field is reassigned.
                Return Me.columnBookingType
            End Get
        End Property
        
        ''' <summary>
        ''' Setting DataColumn.ReadOnly to True stops this column's value from changing once a row
        ''' has been added to the table. That setting is separate from the ReadOnly keyword on the
        ''' property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualWorkProtectedColumn() As Global.System.Data.DataColumn
            Get
                ' In ColumnChanging or ColumnChanged handlers, compare e.Column with this property
                ' using Is. That is a reference test and matches only this table's instance, not a
                ' same-named column elsewhere.
                Return Me.columnActualWorkProtected
            End Get
        End Property
        
        ''' <summary>
        ''' MaxLength limits only text columns and is ignored for others. Storing a longer string
        ''' throws ArgumentException, and the default of -1 means no limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualOvertimeWorkProtectedColumn() As Global.System.Data.DataColumn
            Get
                ' DataSet.Merge matches columns by ColumnName, not by these objects, so renaming a
                ' column changes which incoming values merge into it.
                Return Me.columnActualOvertimeWorkProtected
            End Get
        End Property
        
        ''' <summary>
        ''' For a DateTime column, DateTimeMode decides whether values keep Local, Utc or
        ''' Unspecified kind when the DataSet is serialized. Once rows exist, it can only switch
        ''' between Unspecified and UnspecifiedLocal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreationDateColumn() As Global.System.Data.DataColumn
            Get
                ' The LINQ to DataSet overload row.Field(Of T)(CreationDateColumn) accepts this
                ' object. With a Nullable T, it yields Nothing for a DBNull value.
                Return Me.columnCreationDate
            End Get
        End Property
        
        ''' <summary>
        ''' Columns(name) falls back to a case-insensitive match, so a lookup whose case differs
        ''' still finds this column, unless another column differs from it only by case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssnOwnerColumn() As Global.System.Data.DataColumn
            Get
                ' DataView RowFilter and Sort strings, and DataTable.Compute, refer to columns by
                ' name. Renaming a column breaks those strings even though this accessor keeps
                ' working.
                Return Me.columnAssnOwner
            End Get
        End Property
        
        ''' <summary>
        ''' Adding a second column with the same ColumnName to this table throws
        ''' DuplicateNameException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssnOwnerGuidColumn() As Global.System.Data.DataColumn
            Get
                ' Including this column in the array assigned to DataTable.PrimaryKey sets its
                ' Unique to True and its AllowDBNull to False.
                Return Me.columnAssnOwnerGuid
            End Get
        End Property
        
        ''' <summary>
        ''' RejectChanges puts this column's value back to its Original version on modified rows,
        ''' and removes rows that were only added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BudgetCostColumn() As Global.System.Data.DataColumn
            Get
                ' row(BudgetCostColumn, DataRowVersion.Original) reads the value as of the last
                ' AcceptChanges. A row that was added and never accepted has no Original version,
                ' so that read throws VersionNotFoundException.
                Return Me.columnBudgetCost
            End Get
        End Property
        
        ''' <summary>
        ''' Between BeginEdit and EndEdit, a write to this column is held as the Proposed version.
        ''' CancelEdit discards it, and EndEdit makes it Current.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BudgetWorkColumn() As Global.System.Data.DataColumn
            Get
                ' Reading a Deleted row through this column with the default version throws
                ' DeletedRowInaccessibleException. Pass DataRowVersion.Original to read the value
                ' it had.
                Return Me.columnBudgetWork
            End Get
        End Property
        
        ''' <summary>
        ''' These accessors are public and are found by name. Renaming one breaks every caller that
        ''' names it. The field each returns must stay the matching one, because nothing checks that
        ''' pairing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404000Column() As Global.System.Data.DataColumn
            Get
                ' The getter only reads a field and allocates nothing, so there is no need to
                ' cache its result in a loop.
                Return Me.columnf404000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404001Column() As Global.System.Data.DataColumn
            Get
                ' Setting Expression on this column makes it computed. Rows stop holding their own
                ' values for it, and any write to it throws ReadOnlyException.
                Return Me.columnf404001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404002Column() As Global.System.Data.DataColumn
            Get
                ' DefaultValue fills this column in rows made by NewRow. The value has to convert
                ' to the column's DataType, or setting it throws.
                Return Me.columnf404002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404003Column() As Global.System.Data.DataColumn
            Get
                ' Setting AutoIncrement coerces a non-integral DataType to Int32, then numbers new
                ' rows from AutoIncrementSeed by AutoIncrementStep. For example, seed 1 and step 1
                ' give 1, 2, 3.
                Return Me.columnf404003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404004Column() As Global.System.Data.DataColumn
            Get
                ' With ColumnMapping set to Attribute, WriteXml writes this column as an XML
                ' attribute. Hidden leaves it out of the XML entirely.
                Return Me.columnf404004
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404005Column() As Global.System.Data.DataColumn
            Get
                ' WriteXml writes no element for a DBNull value, so reading that XML back leaves
                ' this column DBNull for the row.
                Return Me.columnf404005
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404006Column() As Global.System.Data.DataColumn
            Get
                ' ReadXml into this table matches XML content to columns by ColumnName and
                ' Namespace, not by these objects.
                Return Me.columnf404006
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404007Column() As Global.System.Data.DataColumn
            Get
                ' ExtendedProperties on this column hold custom key and value pairs, which
                ' WriteXmlSchema writes along with the schema.
                Return Me.columnf404007
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404008Column() As Global.System.Data.DataColumn
            Get
                ' DataColumn.ToString returns the Expression when one is set and the ColumnName
                ' otherwise. For a computed column, read ColumnName when the name itself is
                ' wanted.
                Return Me.columnf404008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404009Column() As Global.System.Data.DataColumn
            Get
                ' A DataRelation between this column and one in another table needs both to have
                ' the same DataType, or its constructor throws InvalidConstraintException.
                Return Me.columnf404009
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40400aColumn() As Global.System.Data.DataColumn
            Get
                ' Rows.Find searches only the PrimaryKey columns. Finding rows by this column
                ' otherwise needs a loop or Select.
                Return Me.columnf40400a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40400bColumn() As Global.System.Data.DataColumn
            Get
                ' This object's Table property refers back to its table, so a long-lived reference
                ' to it keeps the whole table from being collected.
                Return Me.columnf40400b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40400cColumn() As Global.System.Data.DataColumn
            Get
                ' DataTable.CaseSensitive, False by default, decides whether string comparisons on
                ' this column in Select, Find and unique checks ignore case.
                Return Me.columnf40400c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40400dColumn() As Global.System.Data.DataColumn
            Get
                ' DataTable.Locale sets the culture for those string comparisons and for sorting
                ' this column in a DataView.
                Return Me.columnf40400d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40400eColumn() As Global.System.Data.DataColumn
            Get
                ' Between BeginLoadData and EndLoadData, constraint checks and index upkeep are
                ' suspended for this column, and violations surface at EndLoadData.
                Return Me.columnf40400e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40400fColumn() As Global.System.Data.DataColumn
            Get
                ' row.SetColumnError(f40400fColumn, text) attaches a message to this cell and sets
                ' the row's HasErrors. ClearErrors removes it again.
                Return Me.columnf40400f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404010Column() As Global.System.Data.DataColumn
            Get
                ' row.GetColumnError returns an empty string, not Nothing, when this cell has no
                ' error set.
                Return Me.columnf404010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404011Column() As Global.System.Data.DataColumn
            Get
                ' DbDataAdapter.Fill maps each source column to a DataColumn by name, through
                ' TableMappings when they are set. A query alias must equal this column's
                ' ColumnName for its values to land here.
                Return Me.columnf404011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404012Column() As Global.System.Data.DataColumn
            Get
                ' Under MissingSchemaAction.Add, the default, Fill adds a new column for a source
                ' name that matches no existing one, instead of filling this column.
                Return Me.columnf404012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404013Column() As Global.System.Data.DataColumn
            Get
                ' DbDataAdapter.Update reads each parameter's value from the row column named by
                ' that parameter's SourceColumn, so the name is what links a command to this
                ' column.
                Return Me.columnf404013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404014Column() As Global.System.Data.DataColumn
            Get
                ' ImportRow copies a row from another table into this one, matching values to
                ' columns by ColumnName.
                Return Me.columnf404014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404015Column() As Global.System.Data.DataColumn
            Get
                ' DataView.ToTable builds a new table whose columns are new objects, even when a
                ' column has the same name as this one.
                Return Me.columnf404015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404016Column() As Global.System.Data.DataColumn
            Get
                ' The LINQ to DataSet call row.SetField(f404016Column, Nothing) stores
                ' DBNull.Value in this column for that row.
                Return Me.columnf404016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404017Column() As Global.System.Data.DataColumn
            Get
                ' row(f404017Column, DataRowVersion.Proposed) reads only if that version exists.
                ' row.HasVersion(DataRowVersion.Proposed) tests for it without throwing.
                Return Me.columnf404017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404018Column() As Global.System.Data.DataColumn
            Get
                ' Writing this column on an Unchanged row that is in the table sets its RowState
                ' to Modified. AcceptChanges turns it back to Unchanged and makes the new value
                ' the Original.
                Return Me.columnf404018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404019Column() As Global.System.Data.DataColumn
            Get
                ' Several writes to this and other columns inside one BeginEdit and EndEdit raise
                ' RowChanging and RowChanged once, at EndEdit, instead of once per write.
                Return Me.columnf404019
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40401aColumn() As Global.System.Data.DataColumn
            Get
                ' Constraint checks on this column are likewise put off until EndEdit when the
                ' write happens inside BeginEdit.
                Return Me.columnf40401a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40401bColumn() As Global.System.Data.DataColumn
            Get
                ' A grid cell bound through a DataRowView edits the row inside BeginEdit. The new
                ' value stays Proposed until the grid ends the edit.
                Return Me.columnf40401b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40401cColumn() As Global.System.Data.DataColumn
            Get
                ' A value written to this column is converted to its DataType. Text that cannot
                ' convert throws ArgumentException, and the row keeps its previous value.
                Return Me.columnf40401c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40401dColumn() As Global.System.Data.DataColumn
            Get
                ' Columns.IndexOf(f40401dColumn) returns -1 once the column is no longer in this
                ' table's Columns.
                Return Me.columnf40401d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40401eColumn() As Global.System.Data.DataColumn
            Get
                ' SetOrdinal moves this column within Columns. ItemArray and positional Rows.Add
                ' values follow the new position, and this accessor is unaffected.
                Return Me.columnf40401e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40401fColumn() As Global.System.Data.DataColumn
            Get
                ' ItemArray lists a row's values by Ordinal, so reading this column through
                ' ItemArray needs its current Ordinal as the index.
                Return Me.columnf40401f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404020Column() As Global.System.Data.DataColumn
            Get
                ' DataColumn does not override Equals or GetHashCode, so a Dictionary keyed by
                ' these objects compares them by reference.
                Return Me.columnf404020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404021Column() As Global.System.Data.DataColumn
            Get
                ' A DataSet that passes through serialization comes back with new column objects,
                ' so references taken before do not index its rows.
                Return Me.columnf404021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404022Column() As Global.System.Data.DataColumn
            Get
                ' Columns.CollectionChanged fires when a column such as this one is added or
                ' removed, which lets code holding references notice the change.
                Return Me.columnf404022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404023Column() As Global.System.Data.DataColumn
            Get
                ' Namespace and Prefix on this column set the XML namespace its values are written
                ' under by WriteXml and WriteXmlSchema.
                Return Me.columnf404023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404024Column() As Global.System.Data.DataColumn
            Get
                ' An Expression can reach related tables with Parent.Name or Child.Name.
                ' Aggregates such as Sum(Child.Name) need a DataRelation to exist first.
                Return Me.columnf404024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404025Column() As Global.System.Data.DataColumn
            Get
                ' Setting an Expression that refers back to this column through other computed
                ' columns throws, because of the circular reference.
                Return Me.columnf404025
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404026Column() As Global.System.Data.DataColumn
            Get
                ' A DataColumn made with no type given defaults to DataType String. Check DataType
                ' before assuming what a row's value holds.
                Return Me.columnf404026
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404027Column() As Global.System.Data.DataColumn
            Get
                ' A column of DataType Object stores each value as given, without converting it.
                Return Me.columnf404027
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404028Column() As Global.System.Data.DataColumn
            Get
                ' Rows.Add of a row from NewRow checks this column's AllowDBNull, Unique and
                ' MaxLength at that point. A failure throws and the row is not added.
                Return Me.columnf404028
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404029Column() As Global.System.Data.DataColumn
            Get
                ' DataSet.HasChanges becomes True as soon as this column is written on any row of
                ' the table.
                Return Me.columnf404029
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40402aColumn() As Global.System.Data.DataColumn
            Get
                ' A ForeignKeyConstraint on this column applies its UpdateRule and DeleteRule,
                ' both Cascade by default, to matching child rows.
                Return Me.columnf40402a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40402bColumn() As Global.System.Data.DataColumn
            Get
                ' With EnforceConstraints False on the DataSet, unique and foreign key checks on
                ' this column stop. Setting it back to True throws ConstraintException if
                ' violations remain.
                Return Me.columnf40402b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40402cColumn() As Global.System.Data.DataColumn
            Get
                ' A DataRelation created with createConstraints True adds a UniqueConstraint on
                ' the parent column and a ForeignKeyConstraint on the child column.
                Return Me.columnf40402c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40402dColumn() As Global.System.Data.DataColumn
            Get
                ' Indexing rows by this property turns a misspelt column into a compile error. A
                ' misspelt name string only fails at run time, with ArgumentException.
                Return Me.columnf40402d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40402eColumn() As Global.System.Data.DataColumn
            Get
                ' A ColumnChanging handler can replace e.ProposedValue to change what gets stored
                ' in this column, or throw to reject the write.
                Return Me.columnf40402e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40402fColumn() As Global.System.Data.DataColumn
            Get
                ' Writing this same column from its own ColumnChanged handler raises the events
                ' again, so such a handler has to stop itself from recursing.
                Return Me.columnf40402f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404030Column() As Global.System.Data.DataColumn
            Get
                ' AcceptChanges copies this column's Current value into Original for each row, so
                ' a later RejectChanges returns to that value.
                Return Me.columnf404030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404031Column() As Global.System.Data.DataColumn
            Get
                ' Merge with preserveChanges True keeps this table's Current values for changed
                ' rows and takes only Original values from the incoming data.
                Return Me.columnf404031
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404032Column() As Global.System.Data.DataColumn
            Get
                ' DataTable.Load with LoadOption.OverwriteChanges replaces both the Current and
                ' Original values of this column for matching rows.
                Return Me.columnf404032
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404033Column() As Global.System.Data.DataColumn
            Get
                ' LoadOption.PreserveChanges keeps this column's Current value and updates only
                ' Original, so the row can stay Modified after the load.
                Return Me.columnf404033
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404034Column() As Global.System.Data.DataColumn
            Get
                ' LoadOption.Upsert updates only Current, so a row whose value changes becomes
                ' Modified.
                Return Me.columnf404034
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404035Column() As Global.System.Data.DataColumn
            Get
                ' WriteXml with XmlWriteMode.DiffGram writes this column's Original values beside
                ' the Current ones, and ReadXml of that DiffGram restores both.
                Return Me.columnf404035
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404036Column() As Global.System.Data.DataColumn
            Get
                ' A computed column's Expression result is converted to the column's DataType, so
                ' an integer column rounds or fails on fractional results.
                Return Me.columnf404036
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404037Column() As Global.System.Data.DataColumn
            Get
                ' Expression text can use IIF, ISNULL, Convert, Len, Trim and SUBSTRING. For
                ' example, ISNULL(Name, 0) yields 0 wherever Name is DBNull.
                Return Me.columnf404037
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404038Column() As Global.System.Data.DataColumn
            Get
                ' An aggregate Expression without Child, such as Sum(Name), gives the same value
                ' on every row, computed over the whole table.
                Return Me.columnf404038
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404039Column() As Global.System.Data.DataColumn
            Get
                ' A computed column is always ReadOnly, and setting AutoIncrement on it throws
                ' ArgumentException.
                Return Me.columnf404039
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40403aColumn() As Global.System.Data.DataColumn
            Get
                ' A negative seed and step, such as -1 and -1, number new rows -1, -2, -3 and keep
                ' them apart from positive values already stored.
                Return Me.columnf40403a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40403bColumn() As Global.System.Data.DataColumn
            Get
                ' AutoIncrement only counts forward. Deleting rows does not make their numbers
                ' available again for new rows.
                Return Me.columnf40403b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40403cColumn() As Global.System.Data.DataColumn
            Get
                ' AllowDBNull is True by default, so this column accepts DBNull unless it was
                ' turned off or the column is in the primary key.
                Return Me.columnf40403c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40403dColumn() As Global.System.Data.DataColumn
            Get
                ' Unique and DataColumn.ReadOnly both default to False, and DefaultValue defaults
                ' to DBNull.Value.
                Return Me.columnf40403d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40403eColumn() As Global.System.Data.DataColumn
            Get
                ' A DBNull value is not Nothing, so an Is Nothing test on row(f40403eColumn) is
                ' False for an empty cell. Use IsNull or Convert.IsDBNull instead.
                Return Me.columnf40403e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40403fColumn() As Global.System.Data.DataColumn
            Get
                ' DBNull.Value.ToString returns an empty string, so displaying an empty cell of
                ' this column shows blank text rather than failing.
                Return Me.columnf40403f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404040Column() As Global.System.Data.DataColumn
            Get
                ' CStr applied to a DBNull value throws InvalidCastException, unlike ToString.
                Return Me.columnf404040
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404041Column() As Global.System.Data.DataColumn
            Get
                ' Writing to a Deleted row through this column throws
                ' DeletedRowInaccessibleException, just as reading its Current value does.
                Return Me.columnf404041
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404042Column() As Global.System.Data.DataColumn
            Get
                ' Delete on a row that is only Added removes it at once, so this column's value
                ' cannot be read from it afterwards.
                Return Me.columnf404042
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404043Column() As Global.System.Data.DataColumn
            Get
                ' A detached row from NewRow can be written through this column before Rows.Add,
                ' and constraint checks wait until it is added.
                Return Me.columnf404043
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404044Column() As Global.System.Data.DataColumn
            Get
                ' DataTable.Reset removes all columns as well as rows, leaving this accessor
                ' returning a column detached from the table.
                Return Me.columnf404044
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404045Column() As Global.System.Data.DataColumn
            Get
                ' DataSet.Clear and DataTable.Clear remove rows only, so this column stays
                ' attached and its settings are kept.
                Return Me.columnf404045
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404046Column() As Global.System.Data.DataColumn
            Get
                ' BindingSource.Filter and Sort and DataGridView DataPropertyName refer to this
                ' column by its name text, not by this object.
                Return Me.columnf404046
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404047Column() As Global.System.Data.DataColumn
            Get
                ' Binding a control with DataBindings.Add also names the column by text, so the
                ' ColumnName is what links it to this field.
                Return Me.columnf404047
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404048Column() As Global.System.Data.DataColumn
            Get
                ' DataView.FindRows needs the view's Sort to start with this column before it can
                ' search on it.
                Return Me.columnf404048
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404049Column() As Global.System.Data.DataColumn
            Get
                ' A DataView keeps an index on its Sort columns, so writing this column on a
                ' sorted row moves the row within the view.
                Return Me.columnf404049
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40404aColumn() As Global.System.Data.DataColumn
            Get
                ' The DataView raises ListChanged when this column changes on one of its rows,
                ' which is how bound grids refresh.
                Return Me.columnf40404a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40404bColumn() As Global.System.Data.DataColumn
            Get
                ' RowStateFilter on a DataView, such as ModifiedOriginal, chooses which version of
                ' this column the view shows.
                Return Me.columnf40404b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40404cColumn() As Global.System.Data.DataColumn
            Get
                ' DataTable.Select with a DataViewRowState chooses rows by state, for example only
                ' Added rows, before the filter on this column applies.
                Return Me.columnf40404c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40404dColumn() As Global.System.Data.DataColumn
            Get
                ' CreateDataReader returns a reader whose fields follow Ordinal. GetOrdinal with
                ' this column's name finds its position there.
                Return Me.columnf40404d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40404eColumn() As Global.System.Data.DataColumn
            Get
                ' A DataSet with RemotingFormat set to Binary serializes this column's values in
                ' binary form instead of XML.
                Return Me.columnf40404e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40404fColumn() As Global.System.Data.DataColumn
            Get
                ' A Decimal column holds up to 28 or 29 significant digits, and a larger value
                ' written to it throws.
                Return Me.columnf40404f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404050Column() As Global.System.Data.DataColumn
            Get
                ' An Int32 column rejects values outside Int32 range with ArgumentException. For
                ' example, 3000000000 does not fit.
                Return Me.columnf404050
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404051Column() As Global.System.Data.DataColumn
            Get
                ' TableNewRow fires when NewRow creates a row, before DefaultValue has any effect
                ' beyond the initial fill of this column.
                Return Me.columnf404051
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404052Column() As Global.System.Data.DataColumn
            Get
                ' Writing a value equal to the one already stored still raises ColumnChanging and
                ' ColumnChanged for this column.
                Return Me.columnf404052
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404053Column() As Global.System.Data.DataColumn
            Get
                ' Expression date literals go between # signs, for example #1/2/2000#, and string
                ' literals between single quotes.
                Return Me.columnf404053
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404054Column() As Global.System.Data.DataColumn
            Get
                ' A constraint that names this column stays in the table's Constraints until it is
                ' removed there, even if the column's settings change.
                Return Me.columnf404054
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404055Column() As Global.System.Data.DataColumn
            Get
                ' Columns.Contains tests by name, so it can report True for a column of that name
                ' that is a different object from this one.
                Return Me.columnf404055
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404056Column() As Global.System.Data.DataColumn
            Get
                ' An Expression on another column that names this one blocks Columns.Remove for
                ' it.
                Return Me.columnf404056
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404057Column() As Global.System.Data.DataColumn
            Get
                ' Changing ColumnName raises PropertyChanging and PropertyChanged on the column
                ' and updates any Expression that refers to it.
                Return Me.columnf404057
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404058Column() As Global.System.Data.DataColumn
            Get
                ' A DataRow holds only values, so the same row can be read through this column
                ' only while both belong to the same table.
                Return Me.columnf404058
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404059Column() As Global.System.Data.DataColumn
            Get
                ' Assigning a row value through row(name) and through row(f404059Column) writes
                ' the same cell when the name matches this column.
                Return Me.columnf404059
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40405aColumn() As Global.System.Data.DataColumn
            Get
                ' WriteXmlSchema records this column's DataType, AllowDBNull and MaxLength, so
                ' ReadXmlSchema into a fresh DataSet can recreate them.
                Return Me.columnf40405a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40405bColumn() As Global.System.Data.DataColumn
            Get
                ' With XmlReadMode.InferSchema, ReadXml types new columns as String, whatever this
                ' column's own type is.
                Return Me.columnf40405b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40405cColumn() As Global.System.Data.DataColumn
            Get
                ' Typed values from row.Field(Of T)(f40405cColumn) throw InvalidCastException when
                ' T does not match the stored type.
                Return Me.columnf40405c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40405dColumn() As Global.System.Data.DataColumn
            Get
                ' DataRowVersion.Default reads Proposed while a row is being edited and Current
                ' otherwise.
                Return Me.columnf40405d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40405eColumn() As Global.System.Data.DataColumn
            Get
                ' Reading row(f40405eColumn, DataRowVersion.Original) on a Modified row gives the
                ' value before the change. For example, 5 written over 3 reads back as 3.
                Return Me.columnf40405e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40405fColumn() As Global.System.Data.DataColumn
            Get
                ' GetChanges(DataRowState.Modified) returns a new table of only the modified rows,
                ' with column objects of its own.
                Return Me.columnf40405f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404060Column() As Global.System.Data.DataColumn
            Get
                ' DataTable.Compute with a filter counts or sums rows by name, so it can check
                ' this column without a loop.
                Return Me.columnf404060
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404061Column() As Global.System.Data.DataColumn
            Get
                ' A UniqueConstraint on more than one column, this one included, allows repeats in
                ' each single column as long as the combination is unique.
                Return Me.columnf404061
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404062Column() As Global.System.Data.DataColumn
            Get
                ' Columns.Add(name, type, expression) makes a computed column from three
                ' arguments, and the expression can name this column.
                Return Me.columnf404062
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404063Column() As Global.System.Data.DataColumn
            Get
                ' Setting Expression back to an empty string turns a computed column into an
                ' ordinary stored one again.
                Return Me.columnf404063
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404064Column() As Global.System.Data.DataColumn
            Get
                ' Reading Expression on an ordinary column returns an empty string, not Nothing.
                Return Me.columnf404064
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404065Column() As Global.System.Data.DataColumn
            Get
                ' DataColumn.Table returns Nothing for a column that belongs to no table, which is
                ' how code can test for a detached reference.
                Return Me.columnf404065
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404066Column() As Global.System.Data.DataColumn
            Get
                ' A column whose DataType is String holds values of any length unless MaxLength is
                ' set.
                Return Me.columnf404066
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404067Column() As Global.System.Data.DataColumn
            Get
                ' The XML element written for this column's values uses its ColumnName, so names
                ' that are not valid XML are encoded on write.
                Return Me.columnf404067
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404068Column() As Global.System.Data.DataColumn
            Get
                ' RowChanged on the table reports e.Action as Change for a write to this column
                ' outside an edit.
                Return Me.columnf404068
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404069Column() As Global.System.Data.DataColumn
            Get
                ' A ColumnChanging handler sees the old value in the row and the new one in
                ' e.ProposedValue, so it can compare them.
                Return Me.columnf404069
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40406aColumn() As Global.System.Data.DataColumn
            Get
                ' Writing this column inside a RowChanging handler for the same row raises the
                ' events again.
                Return Me.columnf40406a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40406bColumn() As Global.System.Data.DataColumn
            Get
                ' An Expression using Count(Child.Name) returns 0 for a parent row without
                ' children, while Sum gives DBNull.
                Return Me.columnf40406b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40406cColumn() As Global.System.Data.DataColumn
            Get
                ' Columns.Remove also discards every row's value for this column. Adding the
                ' column back starts it out as DBNull.
                Return Me.columnf40406c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40406dColumn() As Global.System.Data.DataColumn
            Get
                ' Setting DataType to Guid or TimeSpan makes the column store values of that
                ' structure, converting written text where it parses.
                Return Me.columnf40406d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40406eColumn() As Global.System.Data.DataColumn
            Get
                ' A row that fails a constraint check on this column during EndEdit stays in edit
                ' mode, with the exception carrying the message.
                Return Me.columnf40406e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40406fColumn() As Global.System.Data.DataColumn
            Get
                ' DataSet.AcceptChanges calls AcceptChanges on every table, so all columns of all
                ' rows take their Current values as Original.
                Return Me.columnf40406f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404070Column() As Global.System.Data.DataColumn
            Get
                ' Unique on a text column follows CaseSensitive. With the default False, "ab" and
                ' "AB" count as a duplicate.
                Return Me.columnf404070
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404071Column() As Global.System.Data.DataColumn
            Get
                ' With CaseSensitive True, the same two strings count as different and both can be
                ' stored.
                Return Me.columnf404071
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404072Column() As Global.System.Data.DataColumn
            Get
                ' Sorting this column in a DataView puts DBNull values before all others in
                ' ascending order.
                Return Me.columnf404072
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404073Column() As Global.System.Data.DataColumn
            Get
                ' An Expression comparison with a DBNull value yields False, so a filter on this
                ' column never keeps DBNull rows unless it uses IsNull.
                Return Me.columnf404073
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404074Column() As Global.System.Data.DataColumn
            Get
                ' Rows.Add(Object()) stores Nothing in a position as DBNull, or as DefaultValue
                ' where the column has one.
                Return Me.columnf404074
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404075Column() As Global.System.Data.DataColumn
            Get
                ' LoadDataRow with fAcceptChanges True marks the loaded row Unchanged, so its
                ' values in this column count as Original.
                Return Me.columnf404075
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404076Column() As Global.System.Data.DataColumn
            Get
                ' LoadDataRow updates an existing row found by PrimaryKey instead of adding one,
                ' when the table has a key.
                Return Me.columnf404076
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404077Column() As Global.System.Data.DataColumn
            Get
                ' A Merge in which this column's incoming type differs from its own throws
                ' DataException, unless the schema action ignores the mismatch.
                Return Me.columnf404077
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404078Column() As Global.System.Data.DataColumn
            Get
                ' MissingSchemaAction.Ignore on Merge drops incoming columns with no match here,
                ' so their values are lost.
                Return Me.columnf404078
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404079Column() As Global.System.Data.DataColumn
            Get
                ' DataTable.Copy carries the values in this column along with the schema, while
                ' Clone carries only the schema.
                Return Me.columnf404079
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40407aColumn() As Global.System.Data.DataColumn
            Get
                ' DataRow.Item(column) with a column of another table throws ArgumentException
                ' even if the names match.
                Return Me.columnf40407a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40407bColumn() As Global.System.Data.DataColumn
            Get
                ' Setting DataType to a type the stored values cannot hold is rejected while rows
                ' exist, so the values stay as they were.
                Return Me.columnf40407b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40407cColumn() As Global.System.Data.DataColumn
            Get
                ' Caption is written to the schema as msdata:Caption, so a caption set on this
                ' column survives a schema round trip.
                Return Me.columnf40407c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40407dColumn() As Global.System.Data.DataColumn
            Get
                ' AutoIncrementSeed and AutoIncrementStep can be changed later. New rows then
                ' continue from the new seed.
                Return Me.columnf40407d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40407eColumn() As Global.System.Data.DataColumn
            Get
                ' A step of 0 is rejected with ArgumentException, because it would give the same
                ' number to every new row.
                Return Me.columnf40407e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40407fColumn() As Global.System.Data.DataColumn
            Get
                ' DataColumn.ReadOnly does not block writes to a row that is still detached, so
                ' values can be set before Rows.Add.
                Return Me.columnf40407f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404080Column() As Global.System.Data.DataColumn
            Get
                ' A computed column using Parent.Name recomputes when the parent row's value
                ' changes, without writes to this table.
                Return Me.columnf404080
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404081Column() As Global.System.Data.DataColumn
            Get
                ' Select on a text value compares in the table's Locale. For example, a culture
                ' with different collation can order or match accented text differently.
                Return Me.columnf404081
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404082Column() As Global.System.Data.DataColumn
            Get
                ' DataView.RowFilter replaces the whole filter each time it is set, so filters on
                ' several columns go into one expression.
                Return Me.columnf404082
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404083Column() As Global.System.Data.DataColumn
            Get
                ' Setting DataView.Sort with a name that matches no column throws
                ' IndexOutOfRangeException, so a renamed column surfaces there.
                Return Me.columnf404083
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404084Column() As Global.System.Data.DataColumn
            Get
                ' Reading through DataRowView(name) names the column, while
                ' DataRowView.Row(f404084Column) uses this object.
                Return Me.columnf404084
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404085Column() As Global.System.Data.DataColumn
            Get
                ' The ReadOnly keyword here means a caller can only read this reference. It cannot
                ' swap in another DataColumn for this field.
                Return Me.columnf404085
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404086Column() As Global.System.Data.DataColumn
            Get
                ' A ForeignKeyConstraint with DeleteRule None leaves child rows in place and
                ' throws when a parent row is deleted.
                Return Me.columnf404086
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404087Column() As Global.System.Data.DataColumn
            Get
                ' SetNull as an UpdateRule or DeleteRule writes DBNull into the child column when
                ' its parent key changes or goes away.
                Return Me.columnf404087
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404088Column() As Global.System.Data.DataColumn
            Get
                ' SetDefault writes the child column's DefaultValue in that case instead.
                Return Me.columnf404088
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404089Column() As Global.System.Data.DataColumn
            Get
                ' AcceptRejectRule Cascade on a foreign key spreads AcceptChanges and
                ' RejectChanges from parent rows to child rows.
                Return Me.columnf404089
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40408aColumn() As Global.System.Data.DataColumn
            Get
                ' Writing a value that matches no parent key throws InvalidConstraintException
                ' while a foreign key checks this column.
                Return Me.columnf40408a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40408bColumn() As Global.System.Data.DataColumn
            Get
                ' DataRelation.Nested True writes child rows inside their parent element in
                ' WriteXml, changing the XML shape, not the values.
                Return Me.columnf40408b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40408cColumn() As Global.System.Data.DataColumn
            Get
                ' An Expression can refer to a relation by name, as in Child(RelName).Name, when
                ' there is more than one.
                Return Me.columnf40408c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40408dColumn() As Global.System.Data.DataColumn
            Get
                ' A computed column can be a DataRelation's parent column, but writes to it throw
                ' ReadOnlyException.
                Return Me.columnf40408d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40408eColumn() As Global.System.Data.DataColumn
            Get
                ' An empty ColumnName given to Columns.Add makes the table choose a default name
                ' such as Column1.
                Return Me.columnf40408e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40408fColumn() As Global.System.Data.DataColumn
            Get
                ' GetChildRows and GetParentRow follow a relation's columns, so they depend on
                ' this column's values matching between the two tables.
                Return Me.columnf40408f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404090Column() As Global.System.Data.DataColumn
            Get
                ' Reading row values inside a loop over Rows while another loop adds rows throws
                ' InvalidOperationException, because the collection changed.
                Return Me.columnf404090
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404091Column() As Global.System.Data.DataColumn
            Get
                ' A For Each over Rows that deletes Added rows changes the collection. Iterate
                ' over a copy or by index from the end.
                Return Me.columnf404091
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404092Column() As Global.System.Data.DataColumn
            Get
                ' Select returns an array snapshot, so rows found through this column can be
                ' changed or deleted while iterating that array.
                Return Me.columnf404092
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404093Column() As Global.System.Data.DataColumn
            Get
                ' A computed column that uses Convert(Name, 'System.Int32') fails with
                ' EvaluateException for text that does not parse.
                Return Me.columnf404093
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404094Column() As Global.System.Data.DataColumn
            Get
                ' An Expression can compare this column with LIKE and the * or % wildcard, for
                ' example Name LIKE 'ab*'.
                Return Me.columnf404094
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404095Column() As Global.System.Data.DataColumn
            Get
                ' In a filter, IN takes a list, as in Name IN (1, 2, 3), and matches any listed
                ' value.
                Return Me.columnf404095
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404096Column() As Global.System.Data.DataColumn
            Get
                ' A filter's AND, OR and NOT combine conditions on this column, with NOT applied
                ' first.
                Return Me.columnf404096
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404097Column() As Global.System.Data.DataColumn
            Get
                ' An Expression divides integers as real numbers, so 7 / 2 gives 3.5 before
                ' conversion to the column's type.
                Return Me.columnf404097
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404098Column() As Global.System.Data.DataColumn
            Get
                ' Modulus in an Expression uses %, as in Name % 2 = 0, which keeps even values.
                Return Me.columnf404098
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f404099Column() As Global.System.Data.DataColumn
            Get
                ' The result of Len on a DBNull value in an Expression is DBNull, not 0.
                Return Me.columnf404099
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40409aColumn() As Global.System.Data.DataColumn
            Get
                ' An ordinary column that becomes a primary key member refuses DBNull afterwards,
                ' and existing DBNull values make the change throw.
                Return Me.columnf40409a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40409bColumn() As Global.System.Data.DataColumn
            Get
                ' Setting PrimaryKey to a new array drops the old key's constraint but leaves
                ' AllowDBNull as it was.
                Return Me.columnf40409b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40409cColumn() As Global.System.Data.DataColumn
            Get
                ' A DataRelation to a column with no UniqueConstraint is allowed when
                ' createConstraints is False, and then no foreign key check runs.
                Return Me.columnf40409c
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40409dColumn() As Global.System.Data.DataColumn
            Get
                ' RowError on a row is separate from the error set with SetColumnError, and both
                ' count toward HasErrors.
                Return Me.columnf40409d
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40409eColumn() As Global.System.Data.DataColumn
            Get
                ' GetErrors returns only rows with HasErrors True, which includes rows carrying an
                ' error on this column.
                Return Me.columnf40409e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f40409fColumn() As Global.System.Data.DataColumn
            Get
                ' DataSet.GetXml returns the same text WriteXml would write, including this
                ' column's values.
                Return Me.columnf40409f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a0Column() As Global.System.Data.DataColumn
            Get
                ' A constraint violation found while EnforceConstraints is set back to True leaves
                ' the offending rows marked with RowError.
                Return Me.columnf4040a0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a1Column() As Global.System.Data.DataColumn
            Get
                ' Reading row(f4040a1Column) on a row removed with Rows.Remove throws, because the
                ' row is detached from the table.
                Return Me.columnf4040a1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a2Column() As Global.System.Data.DataColumn
            Get
                ' Rows.InsertAt places a row at a position in Rows, and this column's value moves
                ' with the row.
                Return Me.columnf4040a2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a3Column() As Global.System.Data.DataColumn
            Get
                ' DataRow.ItemArray assigned as a whole writes every column in one step, with one
                ' RowChanged event for the row.
                Return Me.columnf4040a3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a4Column() As Global.System.Data.DataColumn
            Get
                ' A Nothing entry in an ItemArray assignment leaves that column's value unchanged.
                Return Me.columnf4040a4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a5Column() As Global.System.Data.DataColumn
            Get
                ' BeginEdit on a row already in an edit has no further effect, so one EndEdit
                ' closes it.
                Return Me.columnf4040a5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a6Column() As Global.System.Data.DataColumn
            Get
                ' EndEdit on a row with no open edit returns without doing anything.
                Return Me.columnf4040a6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a7Column() As Global.System.Data.DataColumn
            Get
                ' A ColumnChanged handler sees this column's value already stored, so reading the
                ' row there gives the new value.
                Return Me.columnf4040a7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a8Column() As Global.System.Data.DataColumn
            Get
                ' RowDeleting and RowDeleted fire on Delete, and this column's Current value is no
                ' longer readable from RowDeleted on.
                Return Me.columnf4040a8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040a9Column() As Global.System.Data.DataColumn
            Get
                ' Values written by a DataAdapter during Fill raise no ColumnChanging events when
                ' BeginLoadData is in effect.
                Return Me.columnf4040a9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040aaColumn() As Global.System.Data.DataColumn
            Get
                ' Fill with AcceptChangesDuringFill True, the default, leaves loaded rows
                ' Unchanged, with Original equal to Current for this column.
                Return Me.columnf4040aa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040abColumn() As Global.System.Data.DataColumn
            Get
                ' With AcceptChangesDuringFill False, filled rows stay Added, and Update would
                ' insert them again.
                Return Me.columnf4040ab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040acColumn() As Global.System.Data.DataColumn
            Get
                ' DataAdapter.Update processes rows by RowState, so writing this column is what
                ' queues a row for an update command.
                Return Me.columnf4040ac
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040adColumn() As Global.System.Data.DataColumn
            Get
                ' An update that affects no rows raises DBConcurrencyException, unless
                ' ContinueUpdateOnError is set, when it records RowError instead.
                Return Me.columnf4040ad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040aeColumn() As Global.System.Data.DataColumn
            Get
                ' Update calls AcceptChanges on each row it saves, so this column's Original value
                ' then equals Current.
                Return Me.columnf4040ae
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040afColumn() As Global.System.Data.DataColumn
            Get
                ' An UpdatedRowSource setting on the command can write values returned by the
                ' database back into this column after an update.
                Return Me.columnf4040af
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b0Column() As Global.System.Data.DataColumn
            Get
                ' Merge matches rows by PrimaryKey. Without a key, merged rows are appended and
                ' this column's values are not combined.
                Return Me.columnf4040b0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b1Column() As Global.System.Data.DataColumn
            Get
                ' A string column compares values ordinally in a DataView only through its Locale
                ' rules, not by raw character codes.
                Return Me.columnf4040b1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b2Column() As Global.System.Data.DataColumn
            Get
                ' An Expression reading this column from a table with no rows yields DBNull for
                ' aggregates such as Max(Name).
                Return Me.columnf4040b2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b3Column() As Global.System.Data.DataColumn
            Get
                ' Getting this property before the table has been filled still returns the column,
                ' because the fields hold the schema, not data.
                Return Me.columnf4040b3
            End Get
        End Property
        
        ''' <summary>
        ''' A new field needs both a column field and an accessor like this one. An accessor whose
        ''' field is never assigned returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b4Column() As Global.System.Data.DataColumn
            Get
                ' Count of Rows is the number of values this column holds. For example, an empty
                ' table reads Rows.Count as 0, and no value can be read through the column.
                Return Me.columnf4040b4
            End Get
        End Property
        
    End Class
    
End Class
