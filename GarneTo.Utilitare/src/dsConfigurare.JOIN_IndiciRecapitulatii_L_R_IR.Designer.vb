Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JOIN_IndiciRecapitulatii_L_R_IRDataTable
        Inherits Global.System.Data.TypedTableBase(Of JOIN_IndiciRecapitulatii_L_R_IRRow)
        
        Private columnCodRecapitulatie As Global.System.Data.DataColumn
        
        Private columnCodIndice As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnNivel As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnTipValoare As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnAplicatMaterial As Global.System.Data.DataColumn
        
        Private columnAplicatManopera As Global.System.Data.DataColumn
        
        Private columnAplicatUtilaj As Global.System.Data.DataColumn
        
        Private columnAplicatTransport As Global.System.Data.DataColumn
        
        Private columnAplicatGreutateMaterial As Global.System.Data.DataColumn
        
        Private columnAplicatOreManopera As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AplicatGreutateMaterialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAplicatGreutateMaterial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AplicatOreManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAplicatOreManopera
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As JOIN_IndiciRecapitulatii_L_R_IRRow
            Get
                Return CType(Me.Rows(index),JOIN_IndiciRecapitulatii_L_R_IRRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOIN_IndiciRecapitulatii_L_R_IRRowChanging As JOIN_IndiciRecapitulatii_L_R_IRRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOIN_IndiciRecapitulatii_L_R_IRRowChanged As JOIN_IndiciRecapitulatii_L_R_IRRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOIN_IndiciRecapitulatii_L_R_IRRowDeleting As JOIN_IndiciRecapitulatii_L_R_IRRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOIN_IndiciRecapitulatii_L_R_IRRowDeleted As JOIN_IndiciRecapitulatii_L_R_IRRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddJOIN_IndiciRecapitulatii_L_R_IRRow(ByVal row As JOIN_IndiciRecapitulatii_L_R_IRRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddJOIN_IndiciRecapitulatii_L_R_IRRow( _
                    ByVal CodRecapitulatie As Long,  _
                    ByVal CodIndice As Long,  _
                    ByVal Denumire As String,  _
                    ByVal Nivel As String,  _
                    ByVal Pozitie As Long,  _
                    ByVal TipValoare As String,  _
                    ByVal Valoare As Double,  _
                    ByVal AplicatMaterial As Integer,  _
                    ByVal AplicatManopera As Integer,  _
                    ByVal AplicatUtilaj As Integer,  _
                    ByVal AplicatTransport As Integer,  _
                    ByVal AplicatGreutateMaterial As Integer,  _
                    ByVal AplicatOreManopera As Integer) As JOIN_IndiciRecapitulatii_L_R_IRRow
            Dim rowJOIN_IndiciRecapitulatii_L_R_IRRow As JOIN_IndiciRecapitulatii_L_R_IRRow = CType(Me.NewRow,JOIN_IndiciRecapitulatii_L_R_IRRow)
            Dim columnValuesArray() As Object = New Object() {CodRecapitulatie, CodIndice, Denumire, Nivel, Pozitie, TipValoare, Valoare, AplicatMaterial, AplicatManopera, AplicatUtilaj, AplicatTransport, AplicatGreutateMaterial, AplicatOreManopera}
            rowJOIN_IndiciRecapitulatii_L_R_IRRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJOIN_IndiciRecapitulatii_L_R_IRRow)
            Return rowJOIN_IndiciRecapitulatii_L_R_IRRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JOIN_IndiciRecapitulatii_L_R_IRDataTable = CType(MyBase.Clone,JOIN_IndiciRecapitulatii_L_R_IRDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JOIN_IndiciRecapitulatii_L_R_IRDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodRecapitulatie = MyBase.Columns("CodRecapitulatie")
            Me.columnCodIndice = MyBase.Columns("CodIndice")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnTipValoare = MyBase.Columns("TipValoare")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnAplicatMaterial = MyBase.Columns("AplicatMaterial")
            Me.columnAplicatManopera = MyBase.Columns("AplicatManopera")
            Me.columnAplicatUtilaj = MyBase.Columns("AplicatUtilaj")
            Me.columnAplicatTransport = MyBase.Columns("AplicatTransport")
            Me.columnAplicatGreutateMaterial = MyBase.Columns("AplicatGreutateMaterial")
            Me.columnAplicatOreManopera = MyBase.Columns("AplicatOreManopera")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodRecapitulatie = New Global.System.Data.DataColumn("CodRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecapitulatie)
            Me.columnCodIndice = New Global.System.Data.DataColumn("CodIndice", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodIndice)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnNivel = New Global.System.Data.DataColumn("Nivel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivel)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnTipValoare = New Global.System.Data.DataColumn("TipValoare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipValoare)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnAplicatMaterial = New Global.System.Data.DataColumn("AplicatMaterial", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatMaterial)
            Me.columnAplicatManopera = New Global.System.Data.DataColumn("AplicatManopera", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatManopera)
            Me.columnAplicatUtilaj = New Global.System.Data.DataColumn("AplicatUtilaj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatUtilaj)
            Me.columnAplicatTransport = New Global.System.Data.DataColumn("AplicatTransport", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatTransport)
            Me.columnAplicatGreutateMaterial = New Global.System.Data.DataColumn("AplicatGreutateMaterial", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatGreutateMaterial)
            Me.columnAplicatOreManopera = New Global.System.Data.DataColumn("AplicatOreManopera", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatOreManopera)
            Me.columnCodRecapitulatie.AllowDBNull = false
            Me.columnCodIndice.AllowDBNull = false
            Me.columnDenumire.MaxLength = 255
            Me.columnNivel.MaxLength = 255
            Me.columnTipValoare.MaxLength = 255
            Me.columnAplicatMaterial.ReadOnly = true
            Me.columnAplicatManopera.ReadOnly = true
            Me.columnAplicatUtilaj.ReadOnly = true
            Me.columnAplicatTransport.ReadOnly = true
            Me.columnAplicatGreutateMaterial.ReadOnly = true
            Me.columnAplicatOreManopera.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewJOIN_IndiciRecapitulatii_L_R_IRRow() As JOIN_IndiciRecapitulatii_L_R_IRRow
            Return CType(Me.NewRow,JOIN_IndiciRecapitulatii_L_R_IRRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JOIN_IndiciRecapitulatii_L_R_IRRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JOIN_IndiciRecapitulatii_L_R_IRRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.JOIN_IndiciRecapitulatii_L_R_IRRowChangedEvent) Is Nothing) Then
                RaiseEvent JOIN_IndiciRecapitulatii_L_R_IRRowChanged(Me, New JOIN_IndiciRecapitulatii_L_R_IRRowChangeEvent(CType(e.Row,JOIN_IndiciRecapitulatii_L_R_IRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.JOIN_IndiciRecapitulatii_L_R_IRRowChangingEvent) Is Nothing) Then
                RaiseEvent JOIN_IndiciRecapitulatii_L_R_IRRowChanging(Me, New JOIN_IndiciRecapitulatii_L_R_IRRowChangeEvent(CType(e.Row,JOIN_IndiciRecapitulatii_L_R_IRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JOIN_IndiciRecapitulatii_L_R_IRRowDeletedEvent) Is Nothing) Then
                RaiseEvent JOIN_IndiciRecapitulatii_L_R_IRRowDeleted(Me, New JOIN_IndiciRecapitulatii_L_R_IRRowChangeEvent(CType(e.Row,JOIN_IndiciRecapitulatii_L_R_IRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JOIN_IndiciRecapitulatii_L_R_IRRowDeletingEvent) Is Nothing) Then
                RaiseEvent JOIN_IndiciRecapitulatii_L_R_IRRowDeleting(Me, New JOIN_IndiciRecapitulatii_L_R_IRRowChangeEvent(CType(e.Row,JOIN_IndiciRecapitulatii_L_R_IRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveJOIN_IndiciRecapitulatii_L_R_IRRow(ByVal row As JOIN_IndiciRecapitulatii_L_R_IRRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsConfigurare = New dsConfigurare()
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
            attribute2.FixedValue = "JOIN_IndiciRecapitulatii_L_R_IRDataTable"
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
    Partial Public Class RecapitulatiiDataTable
        Inherits Global.System.Data.TypedTableBase(Of RecapitulatiiRow)
        
        Private columnCodRecapitulatie As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Recapitulatii"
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
        Public ReadOnly Property CodRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodRecapitulatie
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
        Public ReadOnly Property TipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTip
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RecapitulatiiRow
            Get
                Return CType(Me.Rows(index),RecapitulatiiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatiiRowChanging As RecapitulatiiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatiiRowChanged As RecapitulatiiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatiiRowDeleting As RecapitulatiiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatiiRowDeleted As RecapitulatiiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRecapitulatiiRow(ByVal row As RecapitulatiiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRecapitulatiiRow(ByVal CodRecapitulatie As Long, ByVal Denumire As String, ByVal Tip As Long) As RecapitulatiiRow
            Dim rowRecapitulatiiRow As RecapitulatiiRow = CType(Me.NewRow,RecapitulatiiRow)
            Dim columnValuesArray() As Object = New Object() {CodRecapitulatie, Denumire, Tip}
            rowRecapitulatiiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRecapitulatiiRow)
            Return rowRecapitulatiiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCodRecapitulatie(ByVal CodRecapitulatie As Long) As RecapitulatiiRow
            Return CType(Me.Rows.Find(New Object() {CodRecapitulatie}),RecapitulatiiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RecapitulatiiDataTable = CType(MyBase.Clone,RecapitulatiiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RecapitulatiiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodRecapitulatie = MyBase.Columns("CodRecapitulatie")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnTip = MyBase.Columns("Tip")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodRecapitulatie = New Global.System.Data.DataColumn("CodRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecapitulatie)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodRecapitulatie}, true))
            Me.columnCodRecapitulatie.AllowDBNull = false
            Me.columnCodRecapitulatie.Unique = true
            Me.columnDenumire.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRecapitulatiiRow() As RecapitulatiiRow
            Return CType(Me.NewRow,RecapitulatiiRow)
        End Function
        
    End Class
    
End Class
