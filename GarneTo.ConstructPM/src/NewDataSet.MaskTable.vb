' Typed ADO.NET tables nested in NewDataSet, holding mask definitions (level, type, length,
' separator), the Masks rows that group them, and WBS mask settings tied to a project row. Rows
' are created through NewRow, which the NewRowFromBuilder overrides turn into the matching typed
' row, and the value-taking AddXRow overloads fill ItemArray by column position, copying a parent
' row's key by fixed index into the link column. Column fields are filled by InitClass when a
' table is built fresh, or looked up again by name in InitVars after cloning or deserialization.
' Base row events are passed on as typed events, and GetTypedTableSchema supplies the XML schema
' type while adding the owning data set's schema to the caller's set at most once.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel

Partial Public Class NewDataSet
    Inherits DataSet
    ''' <summary>
    ''' The XmlSchemaProvider attribute makes XML serialization call the shared GetTypedTableSchema
    ''' method for this type's schema; Serializable pairs with the protected SerializationInfo
    ''' constructor below.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class MaskDataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' The column fields are cached so the typed properties skip a name lookup; they stay
        ''' Nothing until InitClass or InitVars has run on this instance.
        ''' </summary>
        Private columnLevel As DataColumn

        Private columnType As DataColumn

        Private columnLength As DataColumn

        Private columnSeparator As DataColumn

        ''' <summary>
        ''' Link to the parent Masks row; its Hidden mapping keeps it from being written as an XML
        ''' element or attribute.
        ''' </summary>
        Private columnMasks_Id As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Mask"
            ' BeginInit/EndInit wrap InitClass so the columns are added as one initialisation
            ' batch rather than one by one.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' A setting is copied only when it differs from the source's DataSet, so a matching
            ' value is left to be taken from whatever DataSet this table later joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture-name text, so two CultureInfo objects for the
            ' same culture (for example both "en-US") count as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their value, with no comparison
            ' against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property LevelColumn() As DataColumn
            Get
                Return Me.columnLevel
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property TypeColumn() As DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property LengthColumn() As DataColumn
            Get
                Return Me.columnLength
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property SeparatorColumn() As DataColumn
            Get
                Return Me.columnSeparator
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Masks_IdColumn() As DataColumn
            Get
                Return Me.columnMasks_Id
            End Get
        End Property

        ''' <summary>
        ''' Hidden from designer property grids; counts every row in Rows, including ones still
        ''' present in the Deleted state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Default ReadOnly Property Item(ByVal index As Integer) As MaskRow
            Get
                Return CType(Me.Rows(index), MaskRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised from the On* overrides below, each after the base class
        ''' has handled the change.
        ''' </summary>
        Public Event MaskRowChanging As MaskRowChangeEventHandler

        Public Event MaskRowChanged As MaskRowChangeEventHandler

        Public Event MaskRowDeleting As MaskRowChangeEventHandler

        Public Event MaskRowDeleted As MaskRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overloads Sub AddMaskRow(ByVal row As MaskRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overloads Function AddMaskRow(ByVal Level As Long, ByVal Type As Long, ByVal Length As Long, ByVal Separator As String, ByVal parentMasksRowByMasks_Mask As MasksRow) As MaskRow
            Dim rowMaskRow As MaskRow = CType(Me.NewRow, MaskRow)
            Dim columnValuesArray() As Object = New Object() {Level, Type, Length, Separator, Nothing}
            ' With no parent row the last slot stays Nothing and the new row has no Masks link;
            ' otherwise the parent's first column is copied in, so a parent whose first column
            ' holds 7 gives a mask row with Masks_Id 7.
            If (Not (parentMasksRowByMasks_Mask) Is Nothing) Then
                columnValuesArray(4) = parentMasksRowByMasks_Mask(0)
            End If
            ' Setting ItemArray before Rows.Add fills the row while it is detached, so the added
            ' row reaches Rows.Add already complete.
            rowMaskRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaskRow)
            Return rowMaskRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Function Clone() As DataTable
            Dim cln As MaskDataTable = CType(MyBase.Clone, MaskDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function CreateInstance() As DataTable
            Return New MaskDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub InitVars()
            Me.columnLevel = MyBase.Columns("Level")
            Me.columnType = MyBase.Columns("Type")
            Me.columnLength = MyBase.Columns("Length")
            Me.columnSeparator = MyBase.Columns("Separator")
            Me.columnMasks_Id = MyBase.Columns("Masks_Id")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub InitClass()
            Me.columnLevel = New DataColumn("Level", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLevel)
            Me.columnType = New DataColumn("Type", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnLength = New DataColumn("Length", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLength)
            Me.columnSeparator = New DataColumn("Separator", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeparator)
            ' Stored as Integer, while the three numeric mask columns above are Long.
            Me.columnMasks_Id = New DataColumn("Masks_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnMasks_Id)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function NewMaskRow() As MaskRow
            Return CType(Me.NewRow, MaskRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New MaskRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(MaskRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event receives the same row and action
            ' wrapped as a MaskRow.
            MyBase.OnRowChanged(e)
            RaiseEvent MaskRowChanged(Me, New MaskRowChangeEvent(CType(e.Row, MaskRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Raised before the change is committed, using the same row and action the base
            ' handler received.
            MyBase.OnRowChanging(e)
            RaiseEvent MaskRowChanging(Me, New MaskRowChangeEvent(CType(e.Row, MaskRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Raised after a row has been marked deleted, carrying the row and its action.
            MyBase.OnRowDeleted(e)
            RaiseEvent MaskRowDeleted(Me, New MaskRowChangeEvent(CType(e.Row, MaskRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before a row is marked deleted, after the base handler has seen it.
            MyBase.OnRowDeleting(e)
            RaiseEvent MaskRowDeleting(Me, New MaskRowChangeEvent(CType(e.Row, MaskRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub RemoveMaskRow(ByVal row As MaskRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' A fresh NewDataSet is created only to read its Namespace and its serializable
            ' schema.
            Dim ds As NewDataSet = New NewDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded maximum, so the XSD part may repeat any
            ' number of times, including zero.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with MaxOccurs left at its default of 1 makes the diffgram part required
            ' exactly once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MaskDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for the target namespace, each one is compared byte
            ' for byte with this data set's schema before anything is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The data set's schema is written once into s1 and reused for every
                    ' comparison.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate so lengths and bytes from an earlier
                        ' candidate cannot carry over.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Serialized schemas of different lengths cannot be equal, so the byte
                        ' loop runs only when the lengths match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Steps through both streams together and stops at the end of s1 or at
                            ' the first pair of bytes that differ.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 ends the search and returns the type without
                            ' adding a second copy of the schema to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The memory streams are closed on every path out of the Try, including the
                    ' early return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the namespace or no candidate passed the
            ' comparison; the schema is then added and the type returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    Partial Public Class MasksDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable


        ''' <summary>
        ''' Raised from OnRowDeleting and OnRowDeleted below, after the base class handlers run.
        ''' </summary>
        Public Event MasksRowDeleting As MasksRowChangeEventHandler

        Public Event MasksRowDeleted As MasksRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddMasksRow(ByVal row As MasksRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddMasksRow(ByVal parentOutlineCodeRowByOutlineCode_Masks As OutlineCodeRow) As MasksRow
            Dim rowMasksRow As MasksRow = CType(Me.NewRow, MasksRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            ' Without a parent row OutlineCode_Id is left unset and the new row is linked to no
            ' outline code row.
            If (Not (parentOutlineCodeRowByOutlineCode_Masks) Is Nothing) Then
                columnValuesArray(1) = parentOutlineCodeRowByOutlineCode_Masks(11)
            End If
            rowMasksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMasksRow)
            Return rowMasksRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            ' InitVars rebinds the cached fields by name to the clone's columns after the base
            ' class has copied the schema.
            Dim cln As MasksDataTable = CType(MyBase.Clone, MasksDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New MasksDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Name-based lookup, used after cloning or deserialization; an absent name leaves the
            ' field Nothing.
            Me.columnMasks_Id = MyBase.Columns("Masks_Id")
            Me.columnOutlineCode_Id = MyBase.Columns("OutlineCode_Id")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnMasks_Id = New DataColumn("Masks_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnMasks_Id)
            Me.columnOutlineCode_Id = New DataColumn("OutlineCode_Id", GetType(Integer), Nothing, System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnOutlineCode_Id)
            ' The True argument makes this unique constraint the table's primary key on Masks_Id.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnMasks_Id}, True))
            ' With the default seed 0 and step 1, the first row added gets Masks_Id 0 and the next
            ' gets 1, so AddMasksRow never has to supply a key; AllowDBNull False and Unique back
            ' the primary key.
            Me.columnMasks_Id.AutoIncrement = True
            Me.columnMasks_Id.AllowDBNull = False
            Me.columnMasks_Id.Unique = True
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewMasksRow() As MasksRow
            Return CType(Me.NewRow, MasksRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New MasksRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(MasksRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first, then listeners get the typed row and action.
            MyBase.OnRowChanged(e)
            RaiseEvent MasksRowChanged(Me, New MasksRowChangeEvent(CType(e.Row, MasksRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Raised before a change is committed, once the base handler has seen it.
            MyBase.OnRowChanging(e)
            RaiseEvent MasksRowChanging(Me, New MasksRowChangeEvent(CType(e.Row, MasksRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Raised after a row has been marked deleted.
            MyBase.OnRowDeleted(e)
            RaiseEvent MasksRowDeleted(Me, New MasksRowChangeEvent(CType(e.Row, MasksRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before a row is marked deleted.
            MyBase.OnRowDeleting(e)
            RaiseEvent MasksRowDeleting(Me, New MasksRowChangeEvent(CType(e.Row, MasksRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveMasksRow(ByVal row As MasksRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' A new NewDataSet is created only for its Namespace and serializable schema.
            Dim ds As NewDataSet = New NewDataSet()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue means unbounded, so any number of XSD elements, including none, may
            ' appear.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram part is required exactly once, since MaxOccurs keeps its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MasksDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Existing schemas for the same target namespace are compared byte for byte with this
            ' one before anything is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' Written once into s1 and reused for every candidate comparison.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' Clears s2 so each candidate is written from an empty stream.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Byte comparison is tried only when both serialized schemas have the same
                        ' length.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads both streams in step until s1 ends or two bytes differ.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 returns the type without adding the schema
                            ' again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Closes both streams on every exit, including the early return from inside
                    ' the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Adds the schema when no candidate passed the comparison or the namespace was absent
            ' from xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class WBSMasksDataTable
        Inherits DataTable
        Implements IEnumerable


        ''' <summary>
        ''' Column fields are set by InitClass or InitVars and stay Nothing until one of them runs
        ''' on this instance.
        ''' </summary>
        Private columnVerifyUniqueCodes As DataColumn

        Private columnGenerateCodes As DataColumn

        Private columnPrefix As DataColumn

        Private columnWBSMasks_Id As DataColumn

        ''' <summary>
        ''' Holds the key copied from the parent project row by AddWBSMasksRow.
        ''' </summary>
        Private columnProject_Id As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "WBSMasks"
            ' BeginInit/EndInit group the column setup in InitClass into one initialisation batch.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture-name text, so equal cultures count as a match
            ' and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their value.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns from the serialized data, and InitVars
            ' then rebinds the cached fields to them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VerifyUniqueCodesColumn() As System.Data.DataColumn
            Get
                Return Me.columnVerifyUniqueCodes
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property GenerateCodesColumn() As System.Data.DataColumn
            Get
                Return Me.columnGenerateCodes
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PrefixColumn() As System.Data.DataColumn
            Get
                Return Me.columnPrefix
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property WBSMasks_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnWBSMasks_Id
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Project_IdColumn() As System.Data.DataColumn
            Get
                Return Me.columnProject_Id
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WBSMasksRow
            Get
                Return CType(Me.Rows(index), WBSMasksRow)
            End Get
        End Property

        ''' <summary>
        ''' The typed events wrap the table's row-change and row-delete notifications for WBS mask
        ''' rows.
        ''' </summary>
        Public Event WBSMasksRowChanging As WBSMasksRowChangeEventHandler

        Public Event WBSMasksRowChanged As WBSMasksRowChangeEventHandler

        Public Event WBSMasksRowDeleting As WBSMasksRowChangeEventHandler

        Public Event WBSMasksRowDeleted As WBSMasksRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddWBSMasksRow(ByVal row As WBSMasksRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddWBSMasksRow(ByVal VerifyUniqueCodes As Boolean, ByVal GenerateCodes As Boolean, ByVal Prefix As String, ByVal parentProjectRowByProject_WBSMasks As ProjectRow) As WBSMasksRow
            Dim rowWBSMasksRow As WBSMasksRow = CType(Me.NewRow, WBSMasksRow)
            Dim columnValuesArray() As Object = New Object() {VerifyUniqueCodes, GenerateCodes, Prefix, Nothing, Nothing}
            ' A parent row supplies its value at index 63 as Project_Id; with no parent the fifth
            ' slot stays Nothing and the row is linked to no project.
            If (Not (parentProjectRowByProject_WBSMasks) Is Nothing) Then
                columnValuesArray(4) = parentProjectRowByProject_WBSMasks(63)
            End If
            rowWBSMasksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWBSMasksRow)
            Return rowWBSMasksRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As System.Data.DataTable
            ' InitVars points the cached fields at the clone's own columns after the base class
            ' has copied the schema into it.
            Dim cln As WBSMasksDataTable = CType(MyBase.Clone, WBSMasksDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New WBSMasksDataTable()
        End Function

    End Class


End Class
