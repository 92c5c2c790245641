Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_CProdDataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_CProdRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tabel_CProdDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnData = MyBase.Columns("Data")
            Me.columnValoareTotala = MyBase.Columns("ValoareTotala")
            Me.columnValoareMaterial = MyBase.Columns("ValoareMaterial")
            Me.columnValoareManopera = MyBase.Columns("ValoareManopera")
            Me.columnValoareUtilaj = MyBase.Columns("ValoareUtilaj")
            Me.columnValoareTransport = MyBase.Columns("ValoareTransport")
            Me.columnCheltDir = MyBase.Columns("CheltDir")
            Me.columnCheltIndir = MyBase.Columns("CheltIndir")
            Me.columnProfit = MyBase.Columns("Profit")
            Me.columnDenumireGrup1 = MyBase.Columns("DenumireGrup1")
            Me.columnDenumireGrup2 = MyBase.Columns("DenumireGrup2")
            Me.columnDenumireGrup3 = MyBase.Columns("DenumireGrup3")
            Me.columnDenumireGrup4 = MyBase.Columns("DenumireGrup4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAutoNr = New Global.System.Data.DataColumn("AutoNr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNr)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnValoareTotala = New Global.System.Data.DataColumn("ValoareTotala", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareTotala)
            Me.columnValoareMaterial = New Global.System.Data.DataColumn("ValoareMaterial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMaterial)
            Me.columnValoareManopera = New Global.System.Data.DataColumn("ValoareManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareManopera)
            Me.columnValoareUtilaj = New Global.System.Data.DataColumn("ValoareUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareUtilaj)
            Me.columnValoareTransport = New Global.System.Data.DataColumn("ValoareTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareTransport)
            Me.columnCheltDir = New Global.System.Data.DataColumn("CheltDir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDir)
            Me.columnCheltIndir = New Global.System.Data.DataColumn("CheltIndir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltIndir)
            Me.columnProfit = New Global.System.Data.DataColumn("Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfit)
            Me.columnDenumireGrup1 = New Global.System.Data.DataColumn("DenumireGrup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1)
            Me.columnDenumireGrup2 = New Global.System.Data.DataColumn("DenumireGrup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2)
            Me.columnDenumireGrup3 = New Global.System.Data.DataColumn("DenumireGrup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup3)
            Me.columnDenumireGrup4 = New Global.System.Data.DataColumn("DenumireGrup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup4)
            Me.columnAutoNr.AutoIncrement = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTabel_CProdRow() As Tabel_CProdRow
            Return CType(Me.NewRow,Tabel_CProdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Tabel_CProdRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tabel_CProdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Tabel_CProdRowChangedEvent) Is Nothing) Then
                RaiseEvent Tabel_CProdRowChanged(Me, New Tabel_CProdRowChangeEvent(CType(e.Row,Tabel_CProdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Tabel_CProdRowChangingEvent) Is Nothing) Then
                RaiseEvent Tabel_CProdRowChanging(Me, New Tabel_CProdRowChangeEvent(CType(e.Row,Tabel_CProdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tabel_CProdRowDeletedEvent) Is Nothing) Then
                RaiseEvent Tabel_CProdRowDeleted(Me, New Tabel_CProdRowChangeEvent(CType(e.Row,Tabel_CProdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tabel_CProdRowDeletingEvent) Is Nothing) Then
                RaiseEvent Tabel_CProdRowDeleting(Me, New Tabel_CProdRowChangeEvent(CType(e.Row,Tabel_CProdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTabel_CProdRow(ByVal row As Tabel_CProdRow)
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
            attribute2.FixedValue = "Tabel_CProdDataTable"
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
    Partial Public Class FisaTehnicaDataTable
        Inherits Global.System.Data.TypedTableBase(Of FisaTehnicaRow)
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnNumarFise As Global.System.Data.DataColumn
        
        Private columnDenumireListaEchipament As Global.System.Data.DataColumn
        
        Private columnAlte As Global.System.Data.DataColumn
        
        Private columncodFisaTehnica As Global.System.Data.DataColumn
        
        Private columnConditiiG As Global.System.Data.DataColumn
        
        Private columnConditiiS As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnParametrii As Global.System.Data.DataColumn
        
        Private columnSpecificatii As Global.System.Data.DataColumn
        
        Private columnConditiiGPr As Global.System.Data.DataColumn
        
        Private columnConditiiSPr As Global.System.Data.DataColumn
        
        Private columnParametriiPr As Global.System.Data.DataColumn
        
        Private columnSpecificatiiPr As Global.System.Data.DataColumn
        
        Private columnAltePr As Global.System.Data.DataColumn
        
        Private columnDennumireEchipament As Global.System.Data.DataColumn
        
        Private columnConditiiGProducator As Global.System.Data.DataColumn
        
        Private columnConditiiSProducator As Global.System.Data.DataColumn
        
        Private columnParametriiProducator As Global.System.Data.DataColumn
        
        Private columnSpecificatiiProducator As Global.System.Data.DataColumn
        
        Private columnAlteProducator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FisaTehnica"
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
        Public ReadOnly Property PozitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumarFiseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumarFise
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireListaEchipamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireListaEchipament
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codFisaTehnicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodFisaTehnica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiS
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
        Public ReadOnly Property ParametriiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametrii
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecificatiiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecificatii
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiGPrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiGPr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiSPrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiSPr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParametriiPrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametriiPr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecificatiiPrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecificatiiPr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AltePrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltePr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DennumireEchipamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDennumireEchipament
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiGProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiGProducator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiSProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiSProducator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParametriiProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametriiProducator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecificatiiProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecificatiiProducator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlteProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlteProducator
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FisaTehnicaRow
            Get
                Return CType(Me.Rows(index),FisaTehnicaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FisaTehnicaRowChanging As FisaTehnicaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FisaTehnicaRowChanged As FisaTehnicaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FisaTehnicaRowDeleting As FisaTehnicaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FisaTehnicaRowDeleted As FisaTehnicaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddFisaTehnicaRow(ByVal row As FisaTehnicaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddFisaTehnicaRow( _
                    ByVal Pozitie As Integer,  _
                    ByVal NumarFise As Integer,  _
                    ByVal DenumireListaEchipament As String,  _
                    ByVal Alte As String,  _
                    ByVal codFisaTehnica As Long,  _
                    ByVal ConditiiG As String,  _
                    ByVal ConditiiS As String,  _
                    ByVal Denumire As String,  _
                    ByVal Parametrii As String,  _
                    ByVal Specificatii As String,  _
                    ByVal ConditiiGPr As String,  _
                    ByVal ConditiiSPr As String,  _
                    ByVal ParametriiPr As String,  _
                    ByVal SpecificatiiPr As String,  _
                    ByVal AltePr As String,  _
                    ByVal DennumireEchipament As String,  _
                    ByVal ConditiiGProducator As String,  _
                    ByVal ConditiiSProducator As String,  _
                    ByVal ParametriiProducator As String,  _
                    ByVal SpecificatiiProducator As String,  _
                    ByVal AlteProducator As String) As FisaTehnicaRow
            Dim rowFisaTehnicaRow As FisaTehnicaRow = CType(Me.NewRow,FisaTehnicaRow)
            Dim columnValuesArray() As Object = New Object() {Pozitie, NumarFise, DenumireListaEchipament, Alte, codFisaTehnica, ConditiiG, ConditiiS, Denumire, Parametrii, Specificatii, ConditiiGPr, ConditiiSPr, ParametriiPr, SpecificatiiPr, AltePr, DennumireEchipament, ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator}
            rowFisaTehnicaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFisaTehnicaRow)
            Return rowFisaTehnicaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPozitie(ByVal Pozitie As Integer) As FisaTehnicaRow
            Return CType(Me.Rows.Find(New Object() {Pozitie}),FisaTehnicaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FisaTehnicaDataTable = CType(MyBase.Clone,FisaTehnicaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FisaTehnicaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnNumarFise = MyBase.Columns("NumarFise")
            Me.columnDenumireListaEchipament = MyBase.Columns("DenumireListaEchipament")
            Me.columnAlte = MyBase.Columns("Alte")
            Me.columncodFisaTehnica = MyBase.Columns("codFisaTehnica")
            Me.columnConditiiG = MyBase.Columns("ConditiiG")
            Me.columnConditiiS = MyBase.Columns("ConditiiS")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnParametrii = MyBase.Columns("Parametrii")
            Me.columnSpecificatii = MyBase.Columns("Specificatii")
            Me.columnConditiiGPr = MyBase.Columns("ConditiiGPr")
            Me.columnConditiiSPr = MyBase.Columns("ConditiiSPr")
            Me.columnParametriiPr = MyBase.Columns("ParametriiPr")
            Me.columnSpecificatiiPr = MyBase.Columns("SpecificatiiPr")
            Me.columnAltePr = MyBase.Columns("AltePr")
            Me.columnDennumireEchipament = MyBase.Columns("DennumireEchipament")
            Me.columnConditiiGProducator = MyBase.Columns("ConditiiGProducator")
            Me.columnConditiiSProducator = MyBase.Columns("ConditiiSProducator")
            Me.columnParametriiProducator = MyBase.Columns("ParametriiProducator")
            Me.columnSpecificatiiProducator = MyBase.Columns("SpecificatiiProducator")
            Me.columnAlteProducator = MyBase.Columns("AlteProducator")
        End Sub
        
    End Class
    
End Class
