' Defines two typed tables nested in the pmDataSet DataSet. ComasateDataTable is keyed on the pair
' CodWindoc and parinte and holds a Double raport column. BugetComparativDataTable is keyed on
' IDActivitate and holds text, date, Decimal total and Integer columns. Each table builds its
' columns in InitClass and keeps them in private fields, so column order there fixes every row's
' ItemArray layout. ComasateDataTable creates rows as typed row objects and re-raises base row
' events with typed arguments; its GetTypedTableSchema registers the whole DataSet schema in a
' caller's XmlSchemaSet unless a byte-identical copy is already present. BugetComparativDataTable
' rebinds its column fields by name through InitVars after cloning or deserialization.
Option Strict Off
Option Explicit On

Partial Public Class pmDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ComasateDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Field set in InitClass. Together with parinte it forms the composite primary key, so
        ''' neither of the two accepts DBNull.
        ''' </summary>
        Private columnCodWindoc As Global.System.Data.DataColumn
        
        Private columnparinte As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' raport is the one column of this table left nullable, and it is stored as Double.
        ''' </summary>
        Private columnraport As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added in this order, which fixes their ItemArray positions: CodWindoc at
            ' 0, parinte at 1, raport at 2.
            Me.columnCodWindoc = New Global.System.Data.DataColumn("CodWindoc", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodWindoc)
            Me.columnparinte = New Global.System.Data.DataColumn("parinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnparinte)
            Me.columnraport = New Global.System.Data.DataColumn("raport", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnraport)
            ' The true argument makes this composite unique constraint the primary key, so keys
            ' compare on the pair: rows (5, 1) and (5, 2) may coexist, while adding a second (5,
            ' 1) throws a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodWindoc, Me.columnparinte}, true))
            ' A row left with DBNull in either key column fails when it is added to the table.
            Me.columnCodWindoc.AllowDBNull = false
            Me.columnparinte.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewComasateRow() As ComasateRow
            ' NewRow routes through NewRowFromBuilder below, so the cast to ComasateRow succeeds.
            ' The row is detached and belongs to no collection until it is added.
            Return CType(Me.NewRow,ComasateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Called by the base table whenever it builds a row. This is what lets the event
            ' overrides below cast every e.Row to ComasateRow.
            Return New ComasateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the typed row class to the base table, which uses it when it creates arrays
            ' of rows.
            Return GetType(ComasateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so handlers of the untyped RowChanged event see the change
            ' before typed subscribers do. ComasateRowChangedEvent is the hidden field Visual
            ' Basic creates for the event; it is Nothing when no handler is attached, and then no
            ' typed argument is built.
            MyBase.OnRowChanged(e)
            If (Not (Me.ComasateRowChangedEvent) Is Nothing) Then
                RaiseEvent ComasateRowChanged(Me, New ComasateRowChangeEvent(CType(e.Row,ComasateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order for the changing phase: if a handler of the base RowChanging event
            ' throws, the exception leaves here and the typed event is never raised.
            MyBase.OnRowChanging(e)
            If (Not (Me.ComasateRowChangingEvent) Is Nothing) Then
                RaiseEvent ComasateRowChanging(Me, New ComasateRowChangeEvent(CType(e.Row,ComasateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Deletion notifications follow the same order: the base RowDeleted event first, then
            ' the typed one, and the typed one only when someone subscribed.
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComasateRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComasateRowDeleted(Me, New ComasateRowChangeEvent(CType(e.Row,ComasateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' RowDeleting fires before the row's state changes, so typed subscribers here still
            ' see its current values.
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComasateRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComasateRowDeleting(Me, New ComasateRowChangeEvent(CType(e.Row,ComasateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveComasateRow(ByVal row As ComasateRow)
            ' Rows.Remove deletes the row and accepts that change at once. The removal therefore
            ' is not kept as a pending Deleted row for a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the type that describes this table for XML serialization. It allows any
            ' element from the XSD namespace zero or more times, followed by an element from the
            ' diffgram namespace.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As pmDataSet = New pmDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MaxOccurs of Decimal.MaxValue is how the schema object model expresses an unbounded
            ' count.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates matched elements when a schema for them is known and skips
            ' them otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Only MinOccurs is set here and MaxOccurs keeps its default of 1, so the diffgram
            ' element must appear exactly once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' A new pmDataSet is created only to read its Namespace and schema. The two fixed
            ' attributes record that namespace and the table class name with the type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ComasateDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' GetSchemaSerializable yields the schema of the whole DataSet, not only this table.
            ' That full schema is what gets compared and possibly added below.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for the same target namespace, each is compared byte
            ' for byte with the DataSet schema to avoid adding a duplicate. If the namespace is
            ' new, the comparison is skipped and the schema is added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once into s1. Each candidate is rewritten into
                    ' s2, whose length is reset to zero first so bytes from a longer earlier
                    ' candidate cannot linger.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different length are skipped without reading any bytes, for
                        ' example 1200 bytes against 1180.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step and stops at the end of s1 or at the
                            ' first read where the bytes differ. For equal 3-byte streams the loop
                            ' exits with Position 3, equal to Length. If the first bytes differ,
                            ' Position is 1 after that read, the check below fails, and the next
                            ' candidate is tried.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' A match returns the type without adding anything, so xs is left
                                ' unchanged.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams whether the method returns inside the
                    ' loop, finishes the loop, or an exception escapes from Write.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no candidate matched or xs had no schema for the namespace. After the
            ' add, later calls with the same set find an identical copy and return early.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BugetComparativDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Fields for the nineteen columns created in InitClass. Each unsuffixed total has a _b
        ''' column of the same Decimal type. The properties below return these fields directly, and
        ''' InitVars rebinds them by name after a clone or deserialization.
        ''' </summary>
        Private columnIDActivitate As Global.System.Data.DataColumn
        
        Private columnsimbol As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnDataInceput As Global.System.Data.DataColumn
        
        Private columnDataSfarsit As Global.System.Data.DataColumn
        
        Private columnTotalMateriale As Global.System.Data.DataColumn
        
        Private columnTotalManopera As Global.System.Data.DataColumn
        
        Private columnTotalUtilaje As Global.System.Data.DataColumn
        
        Private columnTotalTransport As Global.System.Data.DataColumn
        
        Private columnTotalEchipamente As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnTotalMateriale_b As Global.System.Data.DataColumn
        
        Private columnTotalManopera_b As Global.System.Data.DataColumn
        
        Private columnTotalUtilaje_b As Global.System.Data.DataColumn
        
        Private columnTotalTransport_b As Global.System.Data.DataColumn
        
        Private columnTotalEchipamente_b As Global.System.Data.DataColumn
        
        Private columnTotal_b As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' s1 and s2 are the two Integer columns. No constraint is placed on them in InitClass.
        ''' </summary>
        Private columns1 As Global.System.Data.DataColumn
        
        Private columns2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The parameterless form passes False, so InitExpressions is not called on this path.
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            ' The table is named before BeginInit, so InitClass adds its columns to a table
            ' already called BugetComparativ.
            Me.TableName = "BugetComparativ"
            ' BeginInit and EndInit bracket the setup. Column creation, and InitExpressions when
            ' requested, complete together as one initialization at EndInit.
            Me.BeginInit
            Me.InitClass
            ' This is the only place shown where InitExpressions is called. The parameterless
            ' constructor and CreateInstance both pass False.
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' Copies settings from an existing table. No columns are created on this path, so the
            ' column fields stay Nothing until InitVars runs.
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table differs
            ' from its DataSet, so a value merely inherited stays inherited. table.DataSet must
            ' not be Nothing here, or these comparisons throw a NullReferenceException.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is compared by its name string, not by object reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever the DataSet holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores columns and rows from the serialized data. InitClass
            ' is not called on this path, so InitVars binds the fields to the restored columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDActivitateColumn() As Global.System.Data.DataColumn
            Get
                ' Each Column property returns its cached field without a lookup. It is valid on a
                ' clone or a deserialized table only because InitVars ran there.
                Return Me.columnIDActivitate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property simbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsimbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataInceputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInceput
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataSfarsitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSfarsit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalMaterialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalMateriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalUtilajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalUtilaje
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalEchipamenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalEchipamente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalMateriale_bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalMateriale_b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalManopera_bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalManopera_b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalUtilaje_bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalUtilaje_b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalTransport_bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTransport_b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalEchipamente_bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalEchipamente_b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Total_bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property s2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Count reads Rows.Count on each call. Browsable(False) keeps it out of property
                ' grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BugetComparativRow
            Get
                ' Indexes Rows by position from 0 to Count - 1, and an index outside that range
                ' throws from the base collection. Rows marked Deleted still occupy positions
                ' until changes are accepted.
                Return CType(Me.Rows(index),BugetComparativRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BugetComparativRowChanging As BugetComparativRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BugetComparativRowChanged As BugetComparativRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BugetComparativRowDeleting As BugetComparativRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BugetComparativRowDeleted As BugetComparativRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddBugetComparativRow(ByVal row As BugetComparativRow)
            ' Takes a row built with NewRow. Rows.Add throws if the row already belongs to a table
            ' or if its IDActivitate repeats an existing key.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBugetComparativRow(ByVal IDActivitate As Long, ByVal simbol As String, ByVal Denumire As String, ByVal DataInceput As Date, ByVal DataSfarsit As Date, ByVal TotalMateriale As Decimal, ByVal TotalManopera As Decimal, ByVal TotalUtilaje As Decimal, ByVal TotalTransport As Decimal, ByVal TotalEchipamente As Decimal, ByVal Total As Decimal, ByVal TotalMateriale_b As Decimal, ByVal TotalManopera_b As Decimal, ByVal TotalUtilaje_b As Decimal, ByVal TotalTransport_b As Decimal, ByVal TotalEchipamente_b As Decimal, ByVal Total_b As Decimal, ByVal s1 As Integer, ByVal s2 As Integer) As BugetComparativRow
            ' Values must follow the column order of InitClass exactly, since ItemArray assigns by
            ' position: IDActivitate at 0 through s2 at 18.
            Dim rowBugetComparativRow As BugetComparativRow = CType(Me.NewRow,BugetComparativRow)
            Dim columnValuesArray() As Object = New Object() {IDActivitate, simbol, Denumire, DataInceput, DataSfarsit, TotalMateriale, TotalManopera, TotalUtilaje, TotalTransport, TotalEchipamente, Total, TotalMateriale_b, TotalManopera_b, TotalUtilaje_b, TotalTransport_b, TotalEchipamente_b, Total_b, s1, s2}
            ' Every value is set while the row is still detached, so constraints are checked once,
            ' at Rows.Add. If IDActivitate 7 is already present, a second 7 throws a
            ' ConstraintException there and the row is not added.
            rowBugetComparativRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBugetComparativRow)
            Return rowBugetComparativRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBugetComparativRow(ByVal IDActivitate As Long, ByVal simbol As String, ByVal Denumire As String, ByVal DataInceput As Date, ByVal DataSfarsit As Date, ByVal TotalMateriale As Decimal, ByVal TotalManopera As Decimal, ByVal TotalUtilaje As Decimal, ByVal TotalTransport As Decimal, ByVal TotalEchipamente As Decimal, ByVal TotalMateriale_b As Decimal, ByVal TotalManopera_b As Decimal, ByVal TotalUtilaje_b As Decimal, ByVal TotalTransport_b As Decimal, ByVal TotalEchipamente_b As Decimal, ByVal s1 As Integer, ByVal s2 As Integer) As BugetComparativRow
            Dim rowBugetComparativRow As BugetComparativRow = CType(Me.NewRow,BugetComparativRow)
            ' This overload has no Total or Total_b parameters and puts Nothing at positions 10
            ' and 16, the two columns InitClass marks read-only. The other seventeen values land
            ' as in the overload above.
            Dim columnValuesArray() As Object = New Object() {IDActivitate, simbol, Denumire, DataInceput, DataSfarsit, TotalMateriale, TotalManopera, TotalUtilaje, TotalTransport, TotalEchipamente, Nothing, TotalMateriale_b, TotalManopera_b, TotalUtilaje_b, TotalTransport_b, TotalEchipamente_b, Nothing, s1, s2}
            rowBugetComparativRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBugetComparativRow)
            Return rowBugetComparativRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIDActivitate(ByVal IDActivitate As Long) As BugetComparativRow
            ' Find searches the primary key, which InitClass sets to IDActivitate through
            ' ActivitateKey1. It returns Nothing when no row has the key.
            Return CType(Me.Rows.Find(New Object() {IDActivitate}),BugetComparativRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the Rows collection through the non-generic interface, so items arrive as
            ' Object and need a cast to BugetComparativRow for typed access.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance and copies the schema without
            ' rows. InitVars then points the copy's column fields at the copy's own columns.
            Dim cln As BugetComparativDataTable = CType(MyBase.Clone,BugetComparativDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Uses the parameterless constructor, so the new instance runs InitClass but not
            ' InitExpressions.
            Return New BugetComparativDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Columns are looked up by name. A name missing from the collection leaves its field
            ' Nothing, and the matching property then returns Nothing instead of failing, so these
            ' names must stay in step with InitClass.
            Me.columnIDActivitate = MyBase.Columns("IDActivitate")
            Me.columnsimbol = MyBase.Columns("simbol")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnDataInceput = MyBase.Columns("DataInceput")
            Me.columnDataSfarsit = MyBase.Columns("DataSfarsit")
            Me.columnTotalMateriale = MyBase.Columns("TotalMateriale")
            Me.columnTotalManopera = MyBase.Columns("TotalManopera")
            Me.columnTotalUtilaje = MyBase.Columns("TotalUtilaje")
            Me.columnTotalTransport = MyBase.Columns("TotalTransport")
            Me.columnTotalEchipamente = MyBase.Columns("TotalEchipamente")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnTotalMateriale_b = MyBase.Columns("TotalMateriale_b")
            Me.columnTotalManopera_b = MyBase.Columns("TotalManopera_b")
            Me.columnTotalUtilaje_b = MyBase.Columns("TotalUtilaje_b")
            Me.columnTotalTransport_b = MyBase.Columns("TotalTransport_b")
            Me.columnTotalEchipamente_b = MyBase.Columns("TotalEchipamente_b")
            Me.columnTotal_b = MyBase.Columns("Total_b")
            Me.columns1 = MyBase.Columns("s1")
            Me.columns2 = MyBase.Columns("s2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here defines the ItemArray positions that both AddBugetComparativRow
            ' overloads fill.
            Me.columnIDActivitate = New Global.System.Data.DataColumn("IDActivitate", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDActivitate)
            Me.columnsimbol = New Global.System.Data.DataColumn("simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsimbol)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnDataInceput = New Global.System.Data.DataColumn("DataInceput", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInceput)
            Me.columnDataSfarsit = New Global.System.Data.DataColumn("DataSfarsit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSfarsit)
            Me.columnTotalMateriale = New Global.System.Data.DataColumn("TotalMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalMateriale)
            Me.columnTotalManopera = New Global.System.Data.DataColumn("TotalManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalManopera)
            Me.columnTotalUtilaje = New Global.System.Data.DataColumn("TotalUtilaje", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalUtilaje)
            Me.columnTotalTransport = New Global.System.Data.DataColumn("TotalTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTransport)
            Me.columnTotalEchipamente = New Global.System.Data.DataColumn("TotalEchipamente", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalEchipamente)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnTotalMateriale_b = New Global.System.Data.DataColumn("TotalMateriale_b", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalMateriale_b)
            Me.columnTotalManopera_b = New Global.System.Data.DataColumn("TotalManopera_b", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalManopera_b)
            Me.columnTotalUtilaje_b = New Global.System.Data.DataColumn("TotalUtilaje_b", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalUtilaje_b)
            Me.columnTotalTransport_b = New Global.System.Data.DataColumn("TotalTransport_b", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTransport_b)
            Me.columnTotalEchipamente_b = New Global.System.Data.DataColumn("TotalEchipamente_b", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalEchipamente_b)
            Me.columnTotal_b = New Global.System.Data.DataColumn("Total_b", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_b)
            Me.columns1 = New Global.System.Data.DataColumn("s1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns1)
            Me.columns2 = New Global.System.Data.DataColumn("s2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns2)
            ' The true argument makes ActivitateKey1 the primary key that FindByIDActivitate
            ' relies on. AllowDBNull False and Unique True state the same rule again on the column
            ' itself.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("ActivitateKey1", New Global.System.Data.DataColumn() {Me.columnIDActivitate}, true))
            Me.columnIDActivitate.AllowDBNull = false
            Me.columnIDActivitate.Unique = true
            ' ReadOnly makes assignments to Total and Total_b throw once a row is in the table.
            ' This matches the Nothing that the shorter AddBugetComparativRow overload passes for
            ' them.
            Me.columnTotal.ReadOnly = true
            Me.columnTotal_b.ReadOnly = true
        End Sub
        
    End Class
    
End Class
