Option Compare Text

Partial Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_C8DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C8Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C8RowDeleted As Tabel_C8RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTabel_C8Row(ByVal row As Tabel_C8Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTabel_C8Row( _
                    ByVal codUtilaj As Long,  _
                    ByVal codPretUtilaj As Long,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal codEx As String,  _
                    ByVal Denumire As String,  _
                    ByVal Termen As String,  _
                    ByVal codTermen As Long,  _
                    ByVal UM As String,  _
                    ByVal Moneda As String,  _
                    ByVal Pret As Decimal,  _
                    ByVal MonedaRaport As String,  _
                    ByVal PretMonedaRaport As Decimal,  _
                    ByVal Procent As Decimal,  _
                    ByVal PretTotal As Decimal,  _
                    ByVal Data As Date,  _
                    ByVal ConsumCarburant As Decimal,  _
                    ByVal TipUtilaj As String,  _
                    ByVal consum As Decimal,  _
                    ByVal pretMan As Decimal,  _
                    ByVal pretAlteChelt As Decimal,  _
                    ByVal pretCarburant As Decimal,  _
                    ByVal pretEnergie As Decimal,  _
                    ByVal pretManMonedaRaport As Decimal,  _
                    ByVal pretAlteCheltMonedaRaport As Decimal,  _
                    ByVal pretCarburantMonedaRaport As Decimal,  _
                    ByVal pretEnergieMonedaRaport As Decimal,  _
                    ByVal TipPret As Long,  _
                    ByVal CodRecapitulatie As Long,  _
                    ByVal PretUnitarCuSporDeviz As Decimal,  _
                    ByVal PretUnitarCuRecap As Decimal,  _
                    ByVal PretAlternativ As Decimal,  _
                    ByVal AlteUtilaje As Boolean) As Tabel_C8Row
            Dim rowTabel_C8Row As Tabel_C8Row = CType(Me.NewRow,Tabel_C8Row)
            Dim columnValuesArray() As Object = New Object() {codUtilaj, codPretUtilaj, Cantitate, codEx, Denumire, Termen, codTermen, UM, Moneda, Pret, MonedaRaport, PretMonedaRaport, Procent, PretTotal, Data, ConsumCarburant, TipUtilaj, consum, pretMan, pretAlteChelt, pretCarburant, pretEnergie, pretManMonedaRaport, pretAlteCheltMonedaRaport, pretCarburantMonedaRaport, pretEnergieMonedaRaport, TipPret, CodRecapitulatie, PretUnitarCuSporDeviz, PretUnitarCuRecap, PretAlternativ, AlteUtilaje}
            rowTabel_C8Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabel_C8Row)
            Return rowTabel_C8Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tabel_C8DataTable = CType(MyBase.Clone,Tabel_C8DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tabel_C8DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodUtilaj = MyBase.Columns("codUtilaj")
            Me.columncodPretUtilaj = MyBase.Columns("codPretUtilaj")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columncodEx = MyBase.Columns("codEx")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnTermen = MyBase.Columns("Termen")
            Me.columncodTermen = MyBase.Columns("codTermen")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnMonedaRaport = MyBase.Columns("MonedaRaport")
            Me.columnPretMonedaRaport = MyBase.Columns("PretMonedaRaport")
            Me.columnProcent = MyBase.Columns("Procent")
            Me.columnPretTotal = MyBase.Columns("PretTotal")
            Me.columnData = MyBase.Columns("Data")
            Me.columnConsumCarburant = MyBase.Columns("ConsumCarburant")
            Me.columnTipUtilaj = MyBase.Columns("TipUtilaj")
            Me.columnconsum = MyBase.Columns("consum")
            Me.columnpretMan = MyBase.Columns("pretMan")
            Me.columnpretAlteChelt = MyBase.Columns("pretAlteChelt")
            Me.columnpretCarburant = MyBase.Columns("pretCarburant")
            Me.columnpretEnergie = MyBase.Columns("pretEnergie")
            Me.columnpretManMonedaRaport = MyBase.Columns("pretManMonedaRaport")
            Me.columnpretAlteCheltMonedaRaport = MyBase.Columns("pretAlteCheltMonedaRaport")
            Me.columnpretCarburantMonedaRaport = MyBase.Columns("pretCarburantMonedaRaport")
            Me.columnpretEnergieMonedaRaport = MyBase.Columns("pretEnergieMonedaRaport")
            Me.columnTipPret = MyBase.Columns("TipPret")
            Me.columnCodRecapitulatie = MyBase.Columns("CodRecapitulatie")
            Me.columnPretUnitarCuSporDeviz = MyBase.Columns("PretUnitarCuSporDeviz")
            Me.columnPretUnitarCuRecap = MyBase.Columns("PretUnitarCuRecap")
            Me.columnPretAlternativ = MyBase.Columns("PretAlternativ")
            Me.columnAlteUtilaje = MyBase.Columns("AlteUtilaje")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodUtilaj = New Global.System.Data.DataColumn("codUtilaj", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columncodUtilaj)
            Me.columncodPretUtilaj = New Global.System.Data.DataColumn("codPretUtilaj", GetType(Long), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columncodPretUtilaj)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columncodEx = New Global.System.Data.DataColumn("codEx", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columncodEx)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnTermen = New Global.System.Data.DataColumn("Termen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTermen)
            Me.columncodTermen = New Global.System.Data.DataColumn("codTermen", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodTermen)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnMonedaRaport = New Global.System.Data.DataColumn("MonedaRaport", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnMonedaRaport)
            Me.columnPretMonedaRaport = New Global.System.Data.DataColumn("PretMonedaRaport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnPretMonedaRaport)
            Me.columnProcent = New Global.System.Data.DataColumn("Procent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcent)
            Me.columnPretTotal = New Global.System.Data.DataColumn("PretTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnPretTotal)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnConsumCarburant = New Global.System.Data.DataColumn("ConsumCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumCarburant)
            Me.columnTipUtilaj = New Global.System.Data.DataColumn("TipUtilaj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipUtilaj)
            Me.columnconsum = New Global.System.Data.DataColumn("consum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsum)
            Me.columnpretMan = New Global.System.Data.DataColumn("pretMan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretMan)
            Me.columnpretAlteChelt = New Global.System.Data.DataColumn("pretAlteChelt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretAlteChelt)
            Me.columnpretCarburant = New Global.System.Data.DataColumn("pretCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretCarburant)
            Me.columnpretEnergie = New Global.System.Data.DataColumn("pretEnergie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretEnergie)
            Me.columnpretManMonedaRaport = New Global.System.Data.DataColumn("pretManMonedaRaport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretManMonedaRaport)
            Me.columnpretAlteCheltMonedaRaport = New Global.System.Data.DataColumn("pretAlteCheltMonedaRaport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretAlteCheltMonedaRaport)
            Me.columnpretCarburantMonedaRaport = New Global.System.Data.DataColumn("pretCarburantMonedaRaport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretCarburantMonedaRaport)
            Me.columnpretEnergieMonedaRaport = New Global.System.Data.DataColumn("pretEnergieMonedaRaport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpretEnergieMonedaRaport)
            Me.columnTipPret = New Global.System.Data.DataColumn("TipPret", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipPret)
            Me.columnCodRecapitulatie = New Global.System.Data.DataColumn("CodRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecapitulatie)
            Me.columnPretUnitarCuSporDeviz = New Global.System.Data.DataColumn("PretUnitarCuSporDeviz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarCuSporDeviz)
            Me.columnPretUnitarCuRecap = New Global.System.Data.DataColumn("PretUnitarCuRecap", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarCuRecap)
            Me.columnPretAlternativ = New Global.System.Data.DataColumn("PretAlternativ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAlternativ)
            Me.columnAlteUtilaje = New Global.System.Data.DataColumn("AlteUtilaje", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteUtilaje)
            Me.columncodUtilaj.Namespace = ""
            Me.columncodPretUtilaj.Namespace = ""
            Me.columnCantitate.Namespace = ""
            Me.columncodEx.Namespace = ""
            Me.columnDenumire.Namespace = ""
            Me.columnUM.Namespace = ""
            Me.columnMoneda.Namespace = ""
            Me.columnPret.Namespace = ""
            Me.columnMonedaRaport.Namespace = ""
            Me.columnPretMonedaRaport.Namespace = ""
            Me.columnPretTotal.Namespace = ""
            Me.columnTipPret.DefaultValue = CType(1,Long)
            Me.columnCodRecapitulatie.DefaultValue = CType(0,Long)
            Me.columnAlteUtilaje.Caption = "AlteMateriale"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTabel_C8Row() As Tabel_C8Row
            Return CType(Me.NewRow,Tabel_C8Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Tabel_C8Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tabel_C8Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Tabel_C8RowChangedEvent) Is Nothing) Then
                RaiseEvent Tabel_C8RowChanged(Me, New Tabel_C8RowChangeEvent(CType(e.Row,Tabel_C8Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Tabel_C8RowChangingEvent) Is Nothing) Then
                RaiseEvent Tabel_C8RowChanging(Me, New Tabel_C8RowChangeEvent(CType(e.Row,Tabel_C8Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tabel_C8RowDeletedEvent) Is Nothing) Then
                RaiseEvent Tabel_C8RowDeleted(Me, New Tabel_C8RowChangeEvent(CType(e.Row,Tabel_C8Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tabel_C8RowDeletingEvent) Is Nothing) Then
                RaiseEvent Tabel_C8RowDeleting(Me, New Tabel_C8RowChangeEvent(CType(e.Row,Tabel_C8Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTabel_C8Row(ByVal row As Tabel_C8Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSRapoarte = New DSRapoarte()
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
            attribute2.FixedValue = "Tabel_C8DataTable"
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
    Partial Public Class Tabel_C9DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C9Row)
        
        Private columncodPretAuto As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnDistanta As Global.System.Data.DataColumn
        
        Private columnGreutate As Global.System.Data.DataColumn
        
        Private columnOreFunctionare As Global.System.Data.DataColumn
        
        Private columnTipTransport As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnPret As Global.System.Data.DataColumn
        
        Private columnMonedaRaport As Global.System.Data.DataColumn
        
        Private columnPretMonedaRaport As Global.System.Data.DataColumn
        
        Private columnPretTotal As Global.System.Data.DataColumn
        
        Private columnPretUnitarCuSporDeviz As Global.System.Data.DataColumn
        
        Private columnPretUnitarCuRecap As Global.System.Data.DataColumn
        
        Private columnCodRecapitulatie As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tabel_C9"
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
        Public ReadOnly Property codPretAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodPretAuto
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
        Public ReadOnly Property DistantaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistanta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreFunctionareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreFunctionare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SimbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonedaRaportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonedaRaport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretMonedaRaportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretMonedaRaport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretUnitarCuSporDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretUnitarCuSporDeviz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretUnitarCuRecapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretUnitarCuRecap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodRecapitulatie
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tabel_C9Row
            Get
                Return CType(Me.Rows(index),Tabel_C9Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C9RowChanging As Tabel_C9RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C9RowChanged As Tabel_C9RowChangeEventHandler
        
    End Class
    
End Class
