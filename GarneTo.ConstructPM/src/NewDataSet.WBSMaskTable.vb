' Defines three typed tables nested in the NewDataSet DataSet: WBSMasks, whose columns are defined
' here; WBSMask, whose rows point back to a WBSMasks row through WBSMasks_Id; and
' ExtendedAttributes, whose rows carry a Project_Id taken from a ProjectRow. Each table has two
' setup paths, and they must not be mixed. A brand-new table runs InitClass inside
' BeginInit/EndInit to create its columns. A cloned or deserialized table already has its columns,
' so it runs InitVars to rebind its column fields by name. The typed factories make every row a
' typed row, the row-event overrides re-raise base events with typed arguments, and
' GetTypedTableSchema gives XML serialization a schema type per table.
Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WBSMasksDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Looks each column up by name in the existing Columns collection and stores it in its
        ''' typed field, so the typed accessors reach the table's current columns. Because the
        ''' lookup is by name and the name indexer returns Nothing for an unknown name, a renamed or
        ''' absent column leaves its field Nothing rather than failing here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnVerifyUniqueCodes = MyBase.Columns("VerifyUniqueCodes")
            Me.columnGenerateCodes = MyBase.Columns("GenerateCodes")
            Me.columnPrefix = MyBase.Columns("Prefix")
            Me.columnWBSMasks_Id = MyBase.Columns("WBSMasks_Id")
            Me.columnProject_Id = MyBase.Columns("Project_Id")
        End Sub
        
        ''' <summary>
        ''' Creates the five columns in a fixed order, so their ordinals are 0 to 4:
        ''' VerifyUniqueCodes, GenerateCodes, Prefix, WBSMasks_Id, Project_Id. Other code indexes
        ''' rows by position, for example WBSMaskDataTable.AddWBSMaskRow reads parent(3) to get
        ''' WBSMasks_Id, so inserting or reordering columns here shifts those positions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Element mapping writes the value as a child element when the table is written as
            ' XML.
            Me.columnVerifyUniqueCodes = New Global.System.Data.DataColumn("VerifyUniqueCodes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerifyUniqueCodes)
            Me.columnGenerateCodes = New Global.System.Data.DataColumn("GenerateCodes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenerateCodes)
            Me.columnPrefix = New Global.System.Data.DataColumn("Prefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix)
            ' Both id columns use Hidden mapping, which keeps them out of the ordinary element and
            ' attribute layout of the XML.
            Me.columnWBSMasks_Id = New Global.System.Data.DataColumn("WBSMasks_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWBSMasks_Id)
            Me.columnProject_Id = New Global.System.Data.DataColumn("Project_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnProject_Id)
            ' The final True makes this constraint the table's primary key, so Rows.Add rejects a
            ' second row with the same WBSMasks_Id.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWBSMasks_Id}, true))
            ' With these defaults a new row starts with both flags False instead of DBNull.
            Me.columnVerifyUniqueCodes.DefaultValue = false
            Me.columnGenerateCodes.DefaultValue = false
            ' An assigned Prefix longer than 50 characters is rejected with an exception when it
            ' is set.
            Me.columnPrefix.MaxLength = 50
            ' Because Seed and Step are left unchanged, DataColumn's defaults of 0 and 1 apply, so
            ' three rows added without ids get 0, 1 and 2.
            Me.columnWBSMasks_Id.AutoIncrement = true
            Me.columnWBSMasks_Id.AllowDBNull = false
            Me.columnWBSMasks_Id.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with defaults applied. The caller must fill it and add it to
        ''' Rows; until then it is not part of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWBSMasksRow() As WBSMasksRow
            ' The cast succeeds because NewRow builds rows through NewRowFromBuilder below.
            Return CType(Me.NewRow,WBSMasksRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this for every row it creates, including rows loaded from data, which is
        ''' what lets every typed cast in this class succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WBSMasksRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base DataTable which row class to expect, so it matches the type built in
        ''' NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WBSMasksRow)
        End Function
        
        ''' <summary>
        ''' The base call runs first, so the untyped RowChanged event fires before the typed
        ''' WBSMasksRowChanged event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The typed event argument is only built when at least one handler is attached.
            If (Not (Me.WBSMasksRowChangedEvent) Is Nothing) Then
                RaiseEvent WBSMasksRowChanged(Me, New WBSMasksRowChangeEvent(CType(e.Row,WBSMasksRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a change is committed. Base handlers run first, then typed handlers, which
        ''' receive the proposed row and its action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WBSMasksRowChangingEvent) Is Nothing) Then
                RaiseEvent WBSMasksRowChanging(Me, New WBSMasksRowChangeEvent(CType(e.Row,WBSMasksRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Delete notifications follow the same order: base event first, then the typed event, only
        ''' when it has subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WBSMasksRowDeletedEvent) Is Nothing) Then
                RaiseEvent WBSMasksRowDeleted(Me, New WBSMasksRowChangeEvent(CType(e.Row,WBSMasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WBSMasksRowDeletingEvent) Is Nothing) Then
                RaiseEvent WBSMasksRowDeleting(Me, New WBSMasksRowChangeEvent(CType(e.Row,WBSMasksRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from Rows outright rather than marking it Deleted, so no deleted row
        ''' version is kept for later change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWBSMasksRow(ByVal row As WBSMasksRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type for this table and registers the whole dataset schema in xs
        ''' at most once. The XmlSchemaProviderAttribute on the table classes names this method for
        ''' XML serialization. It returns early when an identical schema is already present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The returned type holds no column definitions. It is a sequence that admits any
            ' XSD-namespace content plus one diffgram element, with two fixed attributes that
            ' identify the dataset namespace and the table class.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset instance is created only to read its namespace and serializable
            ' schema.
            Dim ds As NewDataSet = New NewDataSet()
            ' First wildcard: zero or more elements from the XML Schema namespace, checked only
            ' where a schema for them is available.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' Second wildcard: exactly one element from the diffgram namespace, since MinOccurs is
            ' 1 and MaxOccurs keeps its default of 1.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The namespace attribute is fixed to the dataset's namespace, so serialized data
            ' declaring another namespace does not match this type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "WBSMasksDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This is the schema of the whole dataset, not just this table, so every table's
            ' provider offers the same schema to xs.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs has no schema for the target namespace, the comparison is skipped and the
            ' schema is added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Writes the candidate schema once to s1. Each schema already in xs for the
                    ' same namespace is then written to s2 and compared with it.
                    dsSchema.Write(s1)
                    ' Several schemas may share one target namespace, so every one of them is
                    ' checked.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clears s2 so bytes from the previous schema in the loop cannot remain in
                        ' the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different length are never treated as the same schema, so the
                        ' byte walk only runs when the lengths match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The body is empty because the condition does the work. Each test
                            ' reads one byte from each stream and stops at the first differing
                            ' pair. AndAlso checks for the end of s1 first, so no read happens
                            ' past the end.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match. The schema is then already
                            ' registered, and the type is returned without adding a duplicate.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally runs on the early Return as well as after the loop or an
                    ' exception, so both memory streams are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no existing schema matched, including when xs had none for the
            ' namespace.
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
    Public Class WBSMaskDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The five column fields are filled by InitClass for new tables and by InitVars for cloned
        ''' or deserialized ones. Code should read them through the Column properties.
        ''' </summary>
        Private columnLevel As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnLength As Global.System.Data.DataColumn
        
        Private columnSeparator As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' WBSMasks_Id is the link to the parent WBSMasks row; AddWBSMaskRow copies it from the
        ''' parent.
        ''' </summary>
        Private columnWBSMasks_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the table name before building columns. BeginInit/EndInit brackets InitClass so the
        ''' column and constraint setup is treated as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WBSMask"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but adds no columns, so this table
        ''' has none until columns are added or InitVars can find them. Because table.DataSet is
        ''' read, the source table must belong to a dataset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when they differ from the
            ' source dataset's own settings, so a table that inherited them keeps inheriting.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two distinct objects naming the same
            ' culture count as equal and nothing is copied.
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
        ''' Deserialization restores the columns from the serialized data, so only InitVars runs.
        ''' Running InitClass here would try to add columns that already exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each Column property returns the field set by InitClass or InitVars. It is Nothing if
        ''' neither has run against a table containing that column name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeparatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeparator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WBSMasks_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWBSMasks_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from property browsers. It gives the same number as Rows.Count.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return MyBase.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes Rows by position. An out-of-range index throws from Rows, and the result is
        ''' typed because every row comes from NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WBSMaskRow
            Get
                Return CType(Me.Rows(index),WBSMaskRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the OnRow overrides below, after the base
        ''' DataTable's own event and only when a handler is attached.
        ''' </summary>
        Public Event WBSMaskRowChanging As WBSMaskRowChangeEventHandler
        
        Public Event WBSMaskRowChanged As WBSMaskRowChangeEventHandler
        
        Public Event WBSMaskRowDeleting As WBSMaskRowChangeEventHandler
        
        Public Event WBSMaskRowDeleted As WBSMaskRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that the caller built, usually from NewWBSMaskRow. It must belong to this
        ''' table and not already be in Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWBSMaskRow(ByVal row As WBSMaskRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. Values are placed by column ordinal in the order
        ''' InitClass creates the columns. The parent WBSMasks row supplies only the link id.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWBSMaskRow(ByVal Level As Long, ByVal Type As Long, ByVal Length As String, ByVal Separator As String, ByVal parentWBSMasksRowByWBSMasks_WBSMask As WBSMasksRow) As WBSMaskRow
            Dim rowWBSMaskRow As WBSMaskRow = CType(Me.NewRow,WBSMaskRow)
            ' A Nothing entry in ItemArray leaves that column at its default. Without a parent,
            ' WBSMasks_Id therefore stays DBNull.
            Dim columnValuesArray() As Object = New Object() {Level, Type, Length, Separator, Nothing}
            ' Slot 4 is WBSMasks_Id. Ordinal 3 of a WBSMasksRow is its own WBSMasks_Id, following
            ' the column order in the WBSMasksDataTable InitClass above.
            If (Not (parentWBSMasksRowByWBSMasks_WBSMask) Is Nothing) Then
                columnValuesArray(4) = parentWBSMasksRowByWBSMasks_WBSMask(3)
            End If
            ' Level, Type, Length and Separator disallow DBNull, so a Nothing Length or Separator
            ' leaves a null that Rows.Add then refuses.
            rowWBSMaskRow.ItemArray = columnValuesArray
            ' The row is added before it is returned, so the change events have already fired by
            ' the time the caller gets it.
            Me.Rows.Add(rowWBSMaskRow)
            Return rowWBSMaskRow
        End Function
        
        ''' <summary>
        ''' Enumerates untyped DataRow objects from Rows. Each item can be cast to WBSMaskRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone creates the copy through CreateInstance and copies the schema. InitVars
        ''' then points the copy's column fields at the copy's own columns rather than leaving them
        ''' unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WBSMaskDataTable = CType(MyBase.Clone,WBSMaskDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Base DataTable operations such as Clone use this to create an empty table of this typed
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WBSMaskDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds the five column fields by name. A column name that is not present leaves its
        ''' field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLevel = MyBase.Columns("Level")
            Me.columnType = MyBase.Columns("Type")
            Me.columnLength = MyBase.Columns("Length")
            Me.columnSeparator = MyBase.Columns("Separator")
            Me.columnWBSMasks_Id = MyBase.Columns("WBSMasks_Id")
        End Sub
        
        ''' <summary>
        ''' Creates the columns as Level, Type, Length, Separator, WBSMasks_Id, ordinals 0 to 4.
        ''' AddWBSMaskRow's value array depends on this order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLevel = New Global.System.Data.DataColumn("Level", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLevel)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnLength = New Global.System.Data.DataColumn("Length", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLength)
            Me.columnSeparator = New Global.System.Data.DataColumn("Separator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeparator)
            ' Unlike the WBSMasks table, this WBSMasks_Id column has no unique constraint or
            ' auto-increment. Many rows may share one parent id.
            Me.columnWBSMasks_Id = New Global.System.Data.DataColumn("WBSMasks_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnWBSMasks_Id)
            ' These four columns reject DBNull, so each must hold a value before the row is added.
            Me.columnLevel.AllowDBNull = false
            Me.columnType.AllowDBNull = false
            Me.columnLength.AllowDBNull = false
            Me.columnSeparator.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row. It must be filled and then passed to AddWBSMaskRow to join
        ''' the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWBSMaskRow() As WBSMaskRow
            Return CType(Me.NewRow,WBSMaskRow)
        End Function
        
        ''' <summary>
        ''' Every row the base table creates, including rows created while loading data, is a
        ''' WBSMaskRow, which keeps the typed casts valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WBSMaskRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports WBSMaskRow to the base table so it agrees with NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WBSMaskRow)
        End Function
        
        ''' <summary>
        ''' Typed change notification: the base event fires first, and the typed argument is built
        ''' only when a handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WBSMaskRowChangedEvent) Is Nothing) Then
                RaiseEvent WBSMaskRowChanged(Me, New WBSMaskRowChangeEvent(CType(e.Row,WBSMaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WBSMaskRowChangingEvent) Is Nothing) Then
                RaiseEvent WBSMaskRowChanging(Me, New WBSMaskRowChangeEvent(CType(e.Row,WBSMaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WBSMaskRowDeletedEvent) Is Nothing) Then
                RaiseEvent WBSMaskRowDeleted(Me, New WBSMaskRowChangeEvent(CType(e.Row,WBSMaskRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WBSMaskRowDeletingEvent) Is Nothing) Then
                RaiseEvent WBSMaskRowDeleting(Me, New WBSMaskRowChangeEvent(CType(e.Row,WBSMaskRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row outright instead of marking it Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWBSMaskRow(ByVal row As WBSMaskRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Works like the WBSMasks version except for the tableTypeName value. Both register the
        ''' same dataset schema in xs, at most once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' The new dataset is used only for its namespace and schema.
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
            attribute2.FixedValue = "WBSMaskDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The full dataset schema is compared byte by byte with every schema xs already has
            ' for its namespace.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs has nothing for this namespace, it falls straight through to xs.Add.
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
                        ' Only schemas of equal written length go on to the byte comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' If the walk reached the end of s1, the schema counts as already
                            ' present and nothing is added.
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
            ' Registers the dataset schema when no existing entry matched.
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
    Partial Public Class ExtendedAttributesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Fields are set by InitClass for a new table and by InitVars after cloning or
        ''' deserialization.
        ''' </summary>
        Private columnExtendedAttributes_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Project_Id holds the value copied from a ProjectRow in AddExtendedAttributesRow.
        ''' </summary>
        Private columnProject_Id As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Names the table, then builds its two columns and key constraint inside
        ''' BeginInit/EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ExtendedAttributes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies settings only where they differ from the source dataset, as in WBSMaskDataTable.
        ''' The source table must belong to a dataset because table.DataSet is read.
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
        ''' Columns come from the serialized data, so InitVars only rebinds the fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Both Column properties return whatever InitClass or InitVars last assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExtendedAttributes_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedAttributes_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return MyBase.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Positional typed access to Rows. It throws on an index outside 0 to Count - 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExtendedAttributesRow
            Get
                Return CType(Me.Rows(index),ExtendedAttributesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, one per change and delete stage.
        ''' </summary>
        Public Event ExtendedAttributesRowChanging As ExtendedAttributesRowChangeEventHandler
        
        Public Event ExtendedAttributesRowChanged As ExtendedAttributesRowChangeEventHandler
        
        Public Event ExtendedAttributesRowDeleting As ExtendedAttributesRowChangeEventHandler
        
        Public Event ExtendedAttributesRowDeleted As ExtendedAttributesRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a caller-built row; it must be new to this table's Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddExtendedAttributesRow(ByVal row As ExtendedAttributesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row whose only supplied value is the Project_Id copied from the given
        ''' ProjectRow. The key is generated by auto-increment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddExtendedAttributesRow(ByVal parentProjectRowByProject_ExtendedAttributes As ProjectRow) As ExtendedAttributesRow
            Dim rowExtendedAttributesRow As ExtendedAttributesRow = CType(Me.NewRow,ExtendedAttributesRow)
            ' Slot 0 stays Nothing so ExtendedAttributes_Id receives its next auto-increment value
            ' instead of a supplied one.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentProjectRowByProject_ExtendedAttributes) Is Nothing) Then
                ' Copies the parent row's value at column ordinal 63 into Project_Id. Without a
                ' parent, Project_Id stays DBNull.
                columnValuesArray(1) = parentProjectRowByProject_ExtendedAttributes(63)
            End If
            ' Assigning ItemArray applies both slots at once. Rows.Add then checks the unique key
            ' on ExtendedAttributes_Id.
            rowExtendedAttributesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowExtendedAttributesRow)
            Return rowExtendedAttributesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base Clone copies the schema, InitVars binds the copy's fields to its own
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ExtendedAttributesDataTable = CType(MyBase.Clone,ExtendedAttributesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Supplies an empty ExtendedAttributesDataTable whenever the base class needs a new
        ''' instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ExtendedAttributesDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds both column fields by name from the existing Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnExtendedAttributes_Id = MyBase.Columns("ExtendedAttributes_Id")
            Me.columnProject_Id = MyBase.Columns("Project_Id")
        End Sub
        
        ''' <summary>
        ''' Creates the two id columns, ordinals 0 and 1, both Hidden in XML, then makes
        ''' ExtendedAttributes_Id the auto-incrementing primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' ExtendedAttributes_Id is ordinal 0 and Project_Id ordinal 1, which matches the value
            ' array in AddExtendedAttributesRow.
            Me.columnExtendedAttributes_Id = New Global.System.Data.DataColumn("ExtendedAttributes_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnExtendedAttributes_Id)
            Me.columnProject_Id = New Global.System.Data.DataColumn("Project_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnProject_Id)
            ' The True flag makes Constraint1 the primary key. The name only needs to be unique
            ' within this table.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnExtendedAttributes_Id}, true))
            ' With the default seed of 0 and step of 1, successive added rows receive ids 0, 1, 2
            ' and so on.
            Me.columnExtendedAttributes_Id.AutoIncrement = true
            Me.columnExtendedAttributes_Id.AllowDBNull = false
            Me.columnExtendedAttributes_Id.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row that joins the table only when passed to
        ''' AddExtendedAttributesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewExtendedAttributesRow() As ExtendedAttributesRow
            Return CType(Me.NewRow,ExtendedAttributesRow)
        End Function
        
    End Class
    
End Class
