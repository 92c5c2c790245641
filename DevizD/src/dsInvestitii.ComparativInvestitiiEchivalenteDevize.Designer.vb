Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsInvestitii
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ComparativInvestitiiEchivalenteArticoleDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of ComparativInvestitiiEchivalenteArticoleDevizRow)
        
        Private columncodComparativ As Global.System.Data.DataColumn
        
        Private columnPozitieAfisare As Global.System.Data.DataColumn
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddComparativInvestitiiEchivalenteArticoleDevizRow(ByVal parentComparativInvestitiiRowByFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii As ComparativInvestitiiRow, ByVal PozitieAfisare As Long, ByVal codDeviz As Long) As ComparativInvestitiiEchivalenteArticoleDevizRow
            Dim rowComparativInvestitiiEchivalenteArticoleDevizRow As ComparativInvestitiiEchivalenteArticoleDevizRow = CType(Me.NewRow,ComparativInvestitiiEchivalenteArticoleDevizRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, PozitieAfisare, codDeviz}
            If (Not (parentComparativInvestitiiRowByFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii) Is Nothing) Then
                columnValuesArray(0) = parentComparativInvestitiiRowByFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii(0)
            End If
            rowComparativInvestitiiEchivalenteArticoleDevizRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComparativInvestitiiEchivalenteArticoleDevizRow)
            Return rowComparativInvestitiiEchivalenteArticoleDevizRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodComparativcodDevizPozitieAfisare(ByVal codComparativ As Long, ByVal codDeviz As Long, ByVal PozitieAfisare As Long) As ComparativInvestitiiEchivalenteArticoleDevizRow
            Return CType(Me.Rows.Find(New Object() {codComparativ, codDeviz, PozitieAfisare}),ComparativInvestitiiEchivalenteArticoleDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComparativInvestitiiEchivalenteArticoleDevizDataTable = CType(MyBase.Clone,ComparativInvestitiiEchivalenteArticoleDevizDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComparativInvestitiiEchivalenteArticoleDevizDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodComparativ = MyBase.Columns("codComparativ")
            Me.columnPozitieAfisare = MyBase.Columns("PozitieAfisare")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodComparativ = New Global.System.Data.DataColumn("codComparativ", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodComparativ)
            Me.columnPozitieAfisare = New Global.System.Data.DataColumn("PozitieAfisare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieAfisare)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodComparativ, Me.columncodDeviz, Me.columnPozitieAfisare}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columncodComparativ}, false))
            Me.columncodComparativ.AllowDBNull = false
            Me.columncodComparativ.Unique = false
            Me.columnPozitieAfisare.AllowDBNull = false
            Me.columncodDeviz.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewComparativInvestitiiEchivalenteArticoleDevizRow() As ComparativInvestitiiEchivalenteArticoleDevizRow
            Return CType(Me.NewRow,ComparativInvestitiiEchivalenteArticoleDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComparativInvestitiiEchivalenteArticoleDevizRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComparativInvestitiiEchivalenteArticoleDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComparativInvestitiiEchivalenteArticoleDevizRowChangedEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteArticoleDevizRowChanged(Me, New ComparativInvestitiiEchivalenteArticoleDevizRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteArticoleDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComparativInvestitiiEchivalenteArticoleDevizRowChangingEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteArticoleDevizRowChanging(Me, New ComparativInvestitiiEchivalenteArticoleDevizRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteArticoleDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComparativInvestitiiEchivalenteArticoleDevizRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteArticoleDevizRowDeleted(Me, New ComparativInvestitiiEchivalenteArticoleDevizRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteArticoleDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComparativInvestitiiEchivalenteArticoleDevizRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteArticoleDevizRowDeleting(Me, New ComparativInvestitiiEchivalenteArticoleDevizRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteArticoleDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveComparativInvestitiiEchivalenteArticoleDevizRow(ByVal row As ComparativInvestitiiEchivalenteArticoleDevizRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsInvestitii = New dsInvestitii()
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
            attribute2.FixedValue = "ComparativInvestitiiEchivalenteArticoleDevizDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ComparativInvestitiiEchivalenteDevizeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ComparativInvestitiiEchivalenteDevizeRow)
        
        Private columncodComparativ As Global.System.Data.DataColumn
        
        Private columnPozitieAfisare As Global.System.Data.DataColumn
        
        Private columncodInvestitie As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ComparativInvestitiiEchivalenteDevize"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codComparativColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodComparativ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PozitieAfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitieAfisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codInvestitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodInvestitie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ComparativInvestitiiEchivalenteDevizeRow
            Get
                Return CType(Me.Rows(index),ComparativInvestitiiEchivalenteDevizeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ComparativInvestitiiEchivalenteDevizeRowChanging As ComparativInvestitiiEchivalenteDevizeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ComparativInvestitiiEchivalenteDevizeRowChanged As ComparativInvestitiiEchivalenteDevizeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ComparativInvestitiiEchivalenteDevizeRowDeleting As ComparativInvestitiiEchivalenteDevizeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ComparativInvestitiiEchivalenteDevizeRowDeleted As ComparativInvestitiiEchivalenteDevizeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddComparativInvestitiiEchivalenteDevizeRow(ByVal row As ComparativInvestitiiEchivalenteDevizeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddComparativInvestitiiEchivalenteDevizeRow(ByVal parentComparativInvestitiiRowByFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii As ComparativInvestitiiRow, ByVal PozitieAfisare As Long, ByVal codInvestitie As Long) As ComparativInvestitiiEchivalenteDevizeRow
            Dim rowComparativInvestitiiEchivalenteDevizeRow As ComparativInvestitiiEchivalenteDevizeRow = CType(Me.NewRow,ComparativInvestitiiEchivalenteDevizeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, PozitieAfisare, codInvestitie}
            If (Not (parentComparativInvestitiiRowByFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii) Is Nothing) Then
                columnValuesArray(0) = parentComparativInvestitiiRowByFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii(0)
            End If
            rowComparativInvestitiiEchivalenteDevizeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComparativInvestitiiEchivalenteDevizeRow)
            Return rowComparativInvestitiiEchivalenteDevizeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodComparativcodInvestitiePozitieAfisare(ByVal codComparativ As Long, ByVal codInvestitie As Long, ByVal PozitieAfisare As Long) As ComparativInvestitiiEchivalenteDevizeRow
            Return CType(Me.Rows.Find(New Object() {codComparativ, codInvestitie, PozitieAfisare}),ComparativInvestitiiEchivalenteDevizeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComparativInvestitiiEchivalenteDevizeDataTable = CType(MyBase.Clone,ComparativInvestitiiEchivalenteDevizeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComparativInvestitiiEchivalenteDevizeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodComparativ = MyBase.Columns("codComparativ")
            Me.columnPozitieAfisare = MyBase.Columns("PozitieAfisare")
            Me.columncodInvestitie = MyBase.Columns("codInvestitie")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodComparativ = New Global.System.Data.DataColumn("codComparativ", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodComparativ)
            Me.columnPozitieAfisare = New Global.System.Data.DataColumn("PozitieAfisare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieAfisare)
            Me.columncodInvestitie = New Global.System.Data.DataColumn("codInvestitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodInvestitie)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodComparativ, Me.columncodInvestitie, Me.columnPozitieAfisare}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columncodComparativ}, false))
            Me.columncodComparativ.AllowDBNull = false
            Me.columncodComparativ.Unique = false
            Me.columnPozitieAfisare.AllowDBNull = false
            Me.columncodInvestitie.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewComparativInvestitiiEchivalenteDevizeRow() As ComparativInvestitiiEchivalenteDevizeRow
            Return CType(Me.NewRow,ComparativInvestitiiEchivalenteDevizeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComparativInvestitiiEchivalenteDevizeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComparativInvestitiiEchivalenteDevizeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComparativInvestitiiEchivalenteDevizeRowChangedEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteDevizeRowChanged(Me, New ComparativInvestitiiEchivalenteDevizeRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteDevizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComparativInvestitiiEchivalenteDevizeRowChangingEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteDevizeRowChanging(Me, New ComparativInvestitiiEchivalenteDevizeRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteDevizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComparativInvestitiiEchivalenteDevizeRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteDevizeRowDeleted(Me, New ComparativInvestitiiEchivalenteDevizeRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteDevizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComparativInvestitiiEchivalenteDevizeRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComparativInvestitiiEchivalenteDevizeRowDeleting(Me, New ComparativInvestitiiEchivalenteDevizeRowChangeEvent(CType(e.Row,ComparativInvestitiiEchivalenteDevizeRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
