Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IndiciRecapitulatieCumulataC5DataTable
        Inherits Global.System.Data.TypedTableBase(Of IndiciRecapitulatieCumulataC5Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodDecont = New Global.System.Data.DataColumn("codDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDecont)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columnCodRecapitulatie = New Global.System.Data.DataColumn("CodRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecapitulatie)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnPozitieAfisare = New Global.System.Data.DataColumn("PozitieAfisare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieAfisare)
            Me.columnCodIndice = New Global.System.Data.DataColumn("CodIndice", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodIndice)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnAplicat = New Global.System.Data.DataColumn("Aplicat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicat)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnTipValoare = New Global.System.Data.DataColumn("TipValoare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipValoare)
            Me.columnIndDirMat = New Global.System.Data.DataColumn("IndDirMat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirMat)
            Me.columnIndDirMan = New Global.System.Data.DataColumn("IndDirMan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirMan)
            Me.columnIndDirUti = New Global.System.Data.DataColumn("IndDirUti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirUti)
            Me.columnIndDirTr = New Global.System.Data.DataColumn("IndDirTr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirTr)
            Me.columnCheltIndir = New Global.System.Data.DataColumn("CheltIndir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltIndir)
            Me.columnProfit = New Global.System.Data.DataColumn("Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfit)
            Me.columnTVA = New Global.System.Data.DataColumn("TVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVA)
            Me.columnValoareMateriale = New Global.System.Data.DataColumn("ValoareMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMateriale)
            Me.columnValoareManopera = New Global.System.Data.DataColumn("ValoareManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareManopera)
            Me.columnValoareUtilaj = New Global.System.Data.DataColumn("ValoareUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareUtilaj)
            Me.columnValoareTransport = New Global.System.Data.DataColumn("ValoareTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareTransport)
            Me.columnValoareRecapMateriale = New Global.System.Data.DataColumn("ValoareRecapMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapMateriale)
            Me.columnValoareRecapMaterialeGr = New Global.System.Data.DataColumn("ValoareRecapMaterialeGr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapMaterialeGr)
            Me.columnValoareRecapManopera = New Global.System.Data.DataColumn("ValoareRecapManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapManopera)
            Me.columnValoareRecapManoperaOre = New Global.System.Data.DataColumn("ValoareRecapManoperaOre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapManoperaOre)
            Me.columnValoareRecapUtilaje = New Global.System.Data.DataColumn("ValoareRecapUtilaje", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapUtilaje)
            Me.columnValoareRecapTransport = New Global.System.Data.DataColumn("ValoareRecapTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapTransport)
            Me.columnValoareRecap = New Global.System.Data.DataColumn("ValoareRecap", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecap)
            Me.columnGreutateMaterial = New Global.System.Data.DataColumn("GreutateMaterial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateMaterial)
            Me.columnOreManopera = New Global.System.Data.DataColumn("OreManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreManopera)
            Me.columnDenumireRecapitulatie = New Global.System.Data.DataColumn("DenumireRecapitulatie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireRecapitulatie)
            Me.columnGreutateSantier = New Global.System.Data.DataColumn("GreutateSantier", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateSantier)
            Me.columnValoareRecapManopera.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewIndiciRecapitulatieCumulataC5Row() As IndiciRecapitulatieCumulataC5Row
            Return CType(Me.NewRow,IndiciRecapitulatieCumulataC5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IndiciRecapitulatieCumulataC5Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IndiciRecapitulatieCumulataC5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IndiciRecapitulatieCumulataC5RowChangedEvent) Is Nothing) Then
                RaiseEvent IndiciRecapitulatieCumulataC5RowChanged(Me, New IndiciRecapitulatieCumulataC5RowChangeEvent(CType(e.Row,IndiciRecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IndiciRecapitulatieCumulataC5RowChangingEvent) Is Nothing) Then
                RaiseEvent IndiciRecapitulatieCumulataC5RowChanging(Me, New IndiciRecapitulatieCumulataC5RowChangeEvent(CType(e.Row,IndiciRecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IndiciRecapitulatieCumulataC5RowDeletedEvent) Is Nothing) Then
                RaiseEvent IndiciRecapitulatieCumulataC5RowDeleted(Me, New IndiciRecapitulatieCumulataC5RowChangeEvent(CType(e.Row,IndiciRecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IndiciRecapitulatieCumulataC5RowDeletingEvent) Is Nothing) Then
                RaiseEvent IndiciRecapitulatieCumulataC5RowDeleting(Me, New IndiciRecapitulatieCumulataC5RowChangeEvent(CType(e.Row,IndiciRecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveIndiciRecapitulatieCumulataC5Row(ByVal row As IndiciRecapitulatieCumulataC5Row)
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
            attribute2.FixedValue = "IndiciRecapitulatieCumulataC5DataTable"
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
    Partial Public Class RecapitulatieCumulataC5DataTable
        Inherits Global.System.Data.TypedTableBase(Of RecapitulatieCumulataC5Row)
        
        Private columncodRecapitulatie As Global.System.Data.DataColumn
        
        Private columncodDecont As Global.System.Data.DataColumn
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnTotalIndiciMaterial_0 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciGreutateMaterial_0 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciManopera_0 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciOreManopera_0 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciUtilaj_0 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciTransport_0 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciMaterial_1 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciGreutateMaterial_1 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciManopera_1 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciOreManopera_1 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciUtilaj_1 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciTransport_1 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciMaterial_2 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciGreutateMaterial_2 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciManopera_2 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciOreManopera_2 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciUtilaj_2 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciTransport_2 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciMaterial_3 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciGreutateMaterial_3 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciManopera_3 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciOreManopera_3 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciUtilaj_3 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciTransport_3 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciMaterial_4 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciGreutateMaterial_4 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciManopera_4 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciOreManopera_4 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciUtilaj_4 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciTransport_4 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciMaterial_5 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciGreutateMaterial_5 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciManopera_5 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciOreManopera_5 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciUtilaj_5 As Global.System.Data.DataColumn
        
        Private columnTotalIndiciTransport_5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RecapitulatieCumulataC5"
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
        Public ReadOnly Property codRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodRecapitulatie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDecontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDecont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDeviz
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
        Public ReadOnly Property TotalIndiciMaterial_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_4
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieCumulataC5RowChanging As RecapitulatieCumulataC5RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieCumulataC5RowChanged As RecapitulatieCumulataC5RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieCumulataC5RowDeleting As RecapitulatieCumulataC5RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieCumulataC5RowDeleted As RecapitulatieCumulataC5RowChangeEventHandler
        
    End Class
    
End Class
