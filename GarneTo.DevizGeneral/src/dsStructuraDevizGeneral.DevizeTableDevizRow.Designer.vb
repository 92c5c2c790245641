Option Strict Off
Option Explicit On

Partial Public Class dsStructuraDevizGeneral
    Inherits Global.System.Data.DataSet

    Partial Public Class DevizeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncodDeviz As Global.System.Data.DataColumn

        Private columncodStructura As Global.System.Data.DataColumn

        Private columnDenumire As Global.System.Data.DataColumn

        Private columnMaterial As Global.System.Data.DataColumn

        Private columnManopera As Global.System.Data.DataColumn

        Private columnUtilaj As Global.System.Data.DataColumn

        Private columnTransport As Global.System.Data.DataColumn

        Private columnRecapitulatie As Global.System.Data.DataColumn

        Private columncodParinte As Global.System.Data.DataColumn

        Private columncodRecapitulatie As Global.System.Data.DataColumn

        Private columnPozitie As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property codRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodRecapitulatie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PozitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DevizeRow
            Get
                Return CType(Me.Rows(index), DevizeRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DevizeRowChanging As DevizeRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DevizeRowChanged As DevizeRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DevizeRowDeleting As DevizeRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DevizeRowDeleted As DevizeRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddDevizeRow(ByVal row As DevizeRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddDevizeRow(ByVal codDeviz As Long, ByVal codStructura As Long, ByVal Denumire As String, ByVal Material As Decimal, ByVal Manopera As Decimal, ByVal Utilaj As Decimal, ByVal Transport As Decimal, ByVal Recapitulatie As String, ByVal codParinte As Long, ByVal codRecapitulatie As Long, ByVal Pozitie As Long) As DevizeRow
            Dim rowDevizeRow As DevizeRow = CType(Me.NewRow, DevizeRow)
            Dim columnValuesArray() As Object = New Object() {codDeviz, codStructura, Denumire, Material, Manopera, Utilaj, Transport, Recapitulatie, codParinte, codRecapitulatie, Pozitie}
            rowDevizeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDevizeRow)
            Return rowDevizeRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindBycodDeviz(ByVal codDeviz As Long) As DevizeRow
            Return CType(Me.Rows.Find(New Object() {codDeviz}), DevizeRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DevizeDataTable = CType(MyBase.Clone, DevizeDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DevizeDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnMaterial = MyBase.Columns("Material")
            Me.columnManopera = MyBase.Columns("Manopera")
            Me.columnUtilaj = MyBase.Columns("Utilaj")
            Me.columnTransport = MyBase.Columns("Transport")
            Me.columnRecapitulatie = MyBase.Columns("Recapitulatie")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columnPozitie = MyBase.Columns("Pozitie")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnMaterial = New Global.System.Data.DataColumn("Material", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterial)
            Me.columnManopera = New Global.System.Data.DataColumn("Manopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManopera)
            Me.columnUtilaj = New Global.System.Data.DataColumn("Utilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtilaj)
            Me.columnTransport = New Global.System.Data.DataColumn("Transport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransport)
            Me.columnRecapitulatie = New Global.System.Data.DataColumn("Recapitulatie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitulatie)
            Me.columncodParinte = New Global.System.Data.DataColumn("codParinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodParinte)
            Me.columncodRecapitulatie = New Global.System.Data.DataColumn("codRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatie)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodDeviz}, true))
            Me.columncodDeviz.AllowDBNull = False
            Me.columncodDeviz.Unique = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewDevizeRow() As DevizeRow
            Return CType(Me.NewRow, DevizeRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DevizeRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DevizeRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DevizeRowChangedEvent) Is Nothing) Then
                RaiseEvent DevizeRowChanged(Me, New DevizeRowChangeEvent(CType(e.Row, DevizeRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DevizeRowChangingEvent) Is Nothing) Then
                RaiseEvent DevizeRowChanging(Me, New DevizeRowChangeEvent(CType(e.Row, DevizeRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DevizeRowDeletedEvent) Is Nothing) Then
                RaiseEvent DevizeRowDeleted(Me, New DevizeRowChangeEvent(CType(e.Row, DevizeRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DevizeRowDeletingEvent) Is Nothing) Then
                RaiseEvent DevizeRowDeleting(Me, New DevizeRowChangeEvent(CType(e.Row, DevizeRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveDevizeRow(ByVal row As DevizeRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsStructuraDevizGeneral = New dsStructuraDevizGeneral()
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
            attribute2.FixedValue = "DevizeDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Partial Class DevizRow
        Inherits Global.System.Data.DataRow

        Private tableDeviz As DevizDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDeviz = CType(Me.Table, DevizDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Cantitate() As Double
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CantitateColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableDeviz.CantitateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CheltDirManopera() As Double
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CheltDirManoperaColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltDirManopera' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableDeviz.CheltDirManoperaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CheltDirMaterial() As Double
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CheltDirMaterialColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltDirMaterial' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableDeviz.CheltDirMaterialColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CheltDirTransport() As Double
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CheltDirTransportColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltDirTransport' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableDeviz.CheltDirTransportColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CheltDirUtilaj() As Double
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CheltDirUtilajColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltDirUtilaj' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableDeviz.CheltDirUtilajColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableDeviz.codDevizColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableDeviz.codDevizColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codDevizGeneral() As Long
            Get
                Try
                    Return CType(Me(Me.tableDeviz.codDevizGeneralColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDevizGeneral' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableDeviz.codDevizGeneralColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codPretInitial() As Long
            Get
                Try
                    Return CType(Me(Me.tableDeviz.codPretInitialColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPretInitial' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableDeviz.codPretInitialColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codRecapitulatie() As Long
            Get
                Try
                    Return CType(Me(Me.tableDeviz.codRecapitulatieColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codRecapitulatie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableDeviz.codRecapitulatieColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property codStructura() As Long
            Get
                Try
                    Return CType(Me(Me.tableDeviz.codStructuraColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codStructura' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableDeviz.codStructuraColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CorpDevizSalvat() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CorpDevizSalvatColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CorpDevizSalvat' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDeviz.CorpDevizSalvatColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CuloareAfisata() As String
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CuloareAfisataColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CuloareAfisata' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDeviz.CuloareAfisataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CursEuro() As Double
            Get
                Try
                    Return CType(Me(Me.tableDeviz.CursEuroColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuro' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableDeviz.CursEuroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Data() As Date
            Get
                Try
                    Return CType(Me(Me.tableDeviz.DataColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableDeviz.DataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DataCalcul() As Date
            Get
                Try
                    Return CType(Me(Me.tableDeviz.DataCalculColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCalcul' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableDeviz.DataCalculColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DataCurs() As Date
            Get
                Try
                    Return CType(Me(Me.tableDeviz.DataCursColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCurs' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableDeviz.DataCursColumn) = value
            End Set
        End Property

    End Class

End Class
