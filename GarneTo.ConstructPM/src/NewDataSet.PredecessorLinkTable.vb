' Declares typed DataTable classes nested in NewDataSet: extra members for the task table, the
' full predecessor-link table and part of the baseline table. Each table makes the DataTable
' machinery create its own row class, then forwards the base row notifications as typed events
' whose rows are already cast. Column fields are bound either by InitClass, which builds the
' columns in the parameterless constructor, or by InitVars, which looks existing columns up by
' name after deserialization or cloning. GetTypedTableSchema gives XML serialization a wrapper
' schema type and registers the dataset schema in the caller's set unless a byte-identical copy is
' already there. Option Strict Off lets Object values from row indexers be assigned without
' explicit casts.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits System.Data.DataSet

    Partial Public Class TaskDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' DataTable calls this factory whenever it creates a row, through NewRow or during
        ''' loading, so every row held by the task table is a TaskRow; the CType casts in the event
        ''' hooks below depend on that.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New TaskRow(builder)
        End Function

        ''' <summary>
        ''' Reports the row class to the base table; it must name the same type that
        ''' NewRowFromBuilder constructs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TaskRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so ordinary RowChanged subscribers are notified before the
        ''' typed TaskRowChanged subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' TaskRowChangedEvent is the hidden delegate field VB keeps for the TaskRowChanged
            ' event; it is Nothing while no handler is attached, so no event-args object is built
            ' in that case.
            If (Not (Me.TaskRowChangedEvent) Is Nothing) Then
                RaiseEvent TaskRowChanged(Me, New TaskRowChangeEvent(CType(e.Row, TaskRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same forwarding pattern as OnRowChanged, but for the notification raised before a change
        ''' is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TaskRowChangingEvent) Is Nothing) Then
                RaiseEvent TaskRowChanging(Me, New TaskRowChangeEvent(CType(e.Row, TaskRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the notification raised after a row has been deleted, with the row cast to
        ''' TaskRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TaskRowDeletedEvent) Is Nothing) Then
                RaiseEvent TaskRowDeleted(Me, New TaskRowChangeEvent(CType(e.Row, TaskRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the notification raised before a row is deleted, using the same null-subscriber
        ''' check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TaskRowDeletingEvent) Is Nothing) Then
                RaiseEvent TaskRowDeleting(Me, New TaskRowChangeEvent(CType(e.Row, TaskRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely instead of only marking it
        ''' Deleted with DataRow.Delete, so no pending deletion is kept for later change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveTaskRow(ByVal row As TaskRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Named by XmlSchemaProviderAttribute, so XML serialization calls it to describe the table
        ''' type. It builds a complex type whose content is any number of XML Schema elements
        ''' followed by exactly one diffgram element, plus two attributes with fixed values naming
        ''' the dataset namespace and the table class. As a side effect it puts the dataset schema
        ''' into xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            ' A fresh dataset is built only to read its Namespace and serializable schema, so each
            ' call pays for constructing the whole dataset.
            Dim ds As NewDataSet = New NewDataSet
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 together with MaxOccurs Decimal.MaxValue allows zero or unbounded
            ' repetitions of the schema element.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element
            ' after the schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' A fixed value means a reader may only accept this exact namespace string for the
            ' attribute.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TaskDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When no schema with this target namespace is registered yet, the comparison is
            ' skipped and the schema is added directly below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized once into s1; every candidate in the set is
                    ' then written into the reused s2, which SetLength(0) empties before each
                    ' write.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal length is checked first as a cheap filter; only candidates of the
                        ' same byte length are compared byte by byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Because the lengths are equal, the loop stops either at the first
                            ' differing byte or when s1 is exhausted. Example: for two 1200-byte
                            ' schemas that first differ at the 40th byte, the loop stops with
                            ' s1.Position at 40, which is not 1200, so the next candidate is
                            ' tried. Two empty streams count as equal.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 means every byte matched, so the identical
                            ' schema is already present and the type is returned without adding it
                            ' again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block closes both streams on the early return, on normal
                    ' completion and when Write throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no registered schema was byte-identical, so
            ' the dataset schema is added to the caller's set.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class PredecessorLinkDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references, returned by the column accessor properties; they are assigned
        ''' either in InitClass or, by name, in InitVars.
        ''' </summary>
        Private columnPredecessorUID As DataColumn

        Private columnType As DataColumn

        Private columnCrossProject As DataColumn

        Private columnCrossProjectName As DataColumn

        Private columnLinkLag As DataColumn

        Private columnLagFormat As DataColumn

        ''' <summary>
        ''' Task_Id is the only column created with Hidden mapping and is filled from a parent
        ''' TaskRow in AddPredecessorLinkRow.
        ''' </summary>
        Private columnTask_Id As DataColumn

        ''' <summary>
        ''' TableName is set before InitClass adds the columns, and BeginInit/EndInit bracket the
        ''' schema construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "PredecessorLink"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing table and creates no columns, so the
        ''' column fields stay Nothing here. table.DataSet is dereferenced, so the source table must
        ''' belong to a DataSet. CaseSensitive, Locale and Namespace are copied only when they
        ''' differ from the owning dataset's values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString culture names rather than by reference.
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
        ''' The base deserializing constructor restores the columns, and InitVars then rebinds the
        ''' cached fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PredecessorUIDColumn() As DataColumn
            Get
                Return Me.columnPredecessorUID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TypeColumn() As DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CrossProjectColumn() As DataColumn
            Get
                Return Me.columnCrossProject
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CrossProjectNameColumn() As DataColumn
            Get
                Return Me.columnCrossProjectName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LinkLagColumn() As DataColumn
            Get
                Return Me.columnLinkLag
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LagFormatColumn() As DataColumn
            Get
                Return Me.columnLagFormat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Task_IdColumn() As DataColumn
            Get
                Return Me.columnTask_Id
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) hides Count from design-time property grids; the value is simply the
        ''' number of rows in Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast cannot fail for rows made by this table because NewRowFromBuilder always builds
        ''' PredecessorLinkRow objects; an out-of-range index fails inside Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PredecessorLinkRow
            Get
                Return CType(Me.Rows(index), PredecessorLinkRow)
            End Get
        End Property

        ''' <summary>
        ''' These four typed events are raised only from the OnRow overrides below, and only when at
        ''' least one handler is attached.
        ''' </summary>
        Public Event PredecessorLinkRowChanging As PredecessorLinkRowChangeEventHandler

        Public Event PredecessorLinkRowChanged As PredecessorLinkRowChangeEventHandler

        Public Event PredecessorLinkRowDeleting As PredecessorLinkRowChangeEventHandler

        Public Event PredecessorLinkRowDeleted As PredecessorLinkRowChangeEventHandler

        ''' <summary>
        ''' Adds a row obtained from NewPredecessorLinkRow; DataRowCollection.Add rejects a row that
        ''' belongs to a different table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddPredecessorLinkRow(ByVal row As PredecessorLinkRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds and adds a row in one call. Values are placed by position, so the array order
        ''' must match the column order in InitClass: PredecessorUID, Type, CrossProject,
        ''' CrossProjectName, LinkLag, LagFormat, Task_Id.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddPredecessorLinkRow(ByVal PredecessorUID As Long, ByVal Type As Long, ByVal CrossProject As Boolean, ByVal CrossProjectName As String, ByVal LinkLag As Long, ByVal LagFormat As Long, ByVal parentTaskRowByTask_PredecessorLink As TaskRow) As PredecessorLinkRow
            Dim rowPredecessorLinkRow As PredecessorLinkRow = CType(Me.NewRow, PredecessorLinkRow)
            ' The seventh slot, Task_Id, stays Nothing unless a parent task row is supplied.
            Dim columnValuesArray() As Object = New Object() {PredecessorUID, Type, CrossProject, CrossProjectName, LinkLag, LagFormat, Nothing}
            If (Not (parentTaskRowByTask_PredecessorLink) Is Nothing) Then
                ' The parent's value is read by ordinal 91 rather than by column name, so this
                ' depends on the column order of the task table staying fixed.
                columnValuesArray(6) = parentTaskRowByTask_PredecessorLink(91)
            End If
            ' All values are assigned through ItemArray before Rows.Add, so the add sees a
            ' complete row and raises the changing and changed notifications once.
            rowPredecessorLinkRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPredecessorLinkRow)
            Return rowPredecessorLinkRow
        End Function

        ''' <summary>
        ''' Enumeration yields the rows as Object; For Each callers must cast them to
        ''' PredecessorLinkRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone produces the copy through CreateInstance, so the CType to
        ''' PredecessorLinkDataTable succeeds; InitVars then points the copy's cached fields at the
        ''' copy's own columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As PredecessorLinkDataTable = CType(MyBase.Clone, PredecessorLinkDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Factory the base class uses when it needs a new table of the same runtime type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New PredecessorLinkDataTable
        End Function

        ''' <summary>
        ''' Looks each column up by name; DataColumnCollection returns Nothing for a missing name,
        ''' so a table lacking a column leaves that field Nothing rather than throwing here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnPredecessorUID = MyBase.Columns("PredecessorUID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCrossProject = MyBase.Columns("CrossProject")
            Me.columnCrossProjectName = MyBase.Columns("CrossProjectName")
            Me.columnLinkLag = MyBase.Columns("LinkLag")
            Me.columnLagFormat = MyBase.Columns("LagFormat")
            Me.columnTask_Id = MyBase.Columns("Task_Id")
        End Sub

        ''' <summary>
        ''' The order of Columns.Add calls fixes each column's ordinal, which the positional
        ''' ItemArray in AddPredecessorLinkRow relies on. Every column except Task_Id uses Element
        ''' mapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnPredecessorUID = New DataColumn("PredecessorUID", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPredecessorUID)
            Me.columnType = New DataColumn("Type", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCrossProject = New DataColumn("CrossProject", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrossProject)
            Me.columnCrossProjectName = New DataColumn("CrossProjectName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrossProjectName)
            Me.columnLinkLag = New DataColumn("LinkLag", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinkLag)
            Me.columnLagFormat = New DataColumn("LagFormat", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLagFormat)
            ' Task_Id is Integer, while the numeric link columns are Long, and Hidden mapping
            ' keeps it out of the XML written for the row.
            Me.columnTask_Id = New DataColumn("Task_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnTask_Id)
        End Sub

        ''' <summary>
        ''' Returns a detached row with the table's schema; it joins the table only after
        ''' AddPredecessorLinkRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewPredecessorLinkRow() As PredecessorLinkRow
            Return CType(Me.NewRow, PredecessorLinkRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New PredecessorLinkRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(PredecessorLinkRow)
        End Function

        ''' <summary>
        ''' The base handler runs first; the typed event fires only when its hidden delegate field
        ''' is not Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PredecessorLinkRowChangedEvent) Is Nothing) Then
                RaiseEvent PredecessorLinkRowChanged(Me, New PredecessorLinkRowChangeEvent(CType(e.Row, PredecessorLinkRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the notification raised before a change is applied, cast to PredecessorLinkRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PredecessorLinkRowChangingEvent) Is Nothing) Then
                RaiseEvent PredecessorLinkRowChanging(Me, New PredecessorLinkRowChangeEvent(CType(e.Row, PredecessorLinkRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the notification raised after a row has been deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PredecessorLinkRowDeletedEvent) Is Nothing) Then
                RaiseEvent PredecessorLinkRowDeleted(Me, New PredecessorLinkRowChangeEvent(CType(e.Row, PredecessorLinkRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the notification raised before a row is deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PredecessorLinkRowDeletingEvent) Is Nothing) Then
                RaiseEvent PredecessorLinkRowDeleting(Me, New PredecessorLinkRowChangeEvent(CType(e.Row, PredecessorLinkRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovePredecessorLinkRow(ByVal row As PredecessorLinkRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Same schema routine as the task table; only the fixed tableTypeName value differs, and
        ''' it also adds the dataset schema to xs unless an identical copy is already registered.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim ds As NewDataSet = New NewDataSet
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' This fixed value names the class a reader should materialize for the table.
            attribute2.FixedValue = "PredecessorLinkDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class BaselineDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Creates the Baseline table and builds its columns inside a BeginInit/EndInit bracket.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Baseline"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table-level settings only; CaseSensitive, Locale and Namespace are taken over
        ''' only when they differ from the source table's DataSet, which therefore must not be
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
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
        ''' Deserializing constructor; InitVars rebinds the cached column fields by name after the
        ''' base restores the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Each accessor returns the cached column field as is, with no lookup, so it reflects
        ''' whatever InitClass or InitVars last assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NumberColumn() As DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property InterimColumn() As DataColumn
            Get
                Return Me.columnInterim
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property StartColumn() As DataColumn
            Get
                Return Me.columnStart
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishColumn() As DataColumn
            Get
                Return Me.columnFinish
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DurationColumn() As DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DurationFormatColumn() As DataColumn
            Get
                Return Me.columnDurationFormat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EstimatedDurationColumn() As DataColumn
            Get
                Return Me.columnEstimatedDuration
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property WorkColumn() As DataColumn
            Get
                Return Me.columnWork
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CostColumn() As DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BCWSColumn() As DataColumn
            Get
                Return Me.columnBCWS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BCWPColumn() As DataColumn
            Get
                Return Me.columnBCWP
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FixedCostColumn() As DataColumn
            Get
                Return Me.columnFixedCost
            End Get
        End Property

        ''' <summary>
        ''' Baseline_Id, Task_Id, Resource_Id and Assignment_Id are exposed the same way as the data
        ''' columns above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Baseline_IdColumn() As DataColumn
            Get
                Return Me.columnBaseline_Id
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Task_IdColumn() As DataColumn
            Get
                Return Me.columnTask_Id
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Resource_IdColumn() As DataColumn
            Get
                Return Me.columnResource_Id
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Assignment_IdColumn() As DataColumn
            Get
                Return Me.columnAssignment_Id
            End Get
        End Property

        ''' <summary>
        ''' Hidden from design-time property grids; counts every row in Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position to BaselineRow; an out-of-range index fails inside
        ''' Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BaselineRow
            Get
                Return CType(Me.Rows(index), BaselineRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base row events, for handlers that want BaselineRow arguments.
        ''' </summary>
        Public Event BaselineRowChanging As BaselineRowChangeEventHandler

        Public Event BaselineRowChanged As BaselineRowChangeEventHandler

        Public Event BaselineRowDeleting As BaselineRowChangeEventHandler

        Public Event BaselineRowDeleted As BaselineRowChangeEventHandler

        ''' <summary>
        ''' Adds an existing row; DataRowCollection.Add rejects a row that already belongs to
        ''' another table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBaselineRow(ByVal row As BaselineRow)
            Me.Rows.Add(row)
        End Sub

    End Class

End Class
