Option Compare Text

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpecArtDataTable
        Inherits Global.System.Data.TypedTableBase(Of SpecArtRow)
        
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
            attribute2.FixedValue = "SpecArtDataTable"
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
    Public Class raportACDataTable
        Inherits Global.System.Data.TypedTableBase(Of raportACRow)
        
        Private columnPozitia As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnUm As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "raportAC"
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
        Public ReadOnly Property PozitiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitate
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
        Public ReadOnly Property DenumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUm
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As raportACRow
            Get
                Return CType(Me.Rows(index),raportACRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event raportACRowChanging As raportACRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event raportACRowChanged As raportACRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event raportACRowDeleting As raportACRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event raportACRowDeleted As raportACRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddraportACRow(ByVal row As raportACRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddraportACRow(ByVal Pozitia As Long, ByVal Cantitate As Decimal, ByVal Simbol As String, ByVal Denumire As String, ByVal Um As String) As raportACRow
            Dim rowraportACRow As raportACRow = CType(Me.NewRow,raportACRow)
            Dim columnValuesArray() As Object = New Object() {Pozitia, Cantitate, Simbol, Denumire, Um}
            rowraportACRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowraportACRow)
            Return rowraportACRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As raportACDataTable = CType(MyBase.Clone,raportACDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New raportACDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPozitia = MyBase.Columns("Pozitia")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnUm = MyBase.Columns("Um")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPozitia = New Global.System.Data.DataColumn("Pozitia", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitia)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnUm = New Global.System.Data.DataColumn("Um", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUm)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewraportACRow() As raportACRow
            Return CType(Me.NewRow,raportACRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New raportACRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(raportACRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.raportACRowChangedEvent) Is Nothing) Then
                RaiseEvent raportACRowChanged(Me, New raportACRowChangeEvent(CType(e.Row,raportACRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.raportACRowChangingEvent) Is Nothing) Then
                RaiseEvent raportACRowChanging(Me, New raportACRowChangeEvent(CType(e.Row,raportACRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.raportACRowDeletedEvent) Is Nothing) Then
                RaiseEvent raportACRowDeleted(Me, New raportACRowChangeEvent(CType(e.Row,raportACRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.raportACRowDeletingEvent) Is Nothing) Then
                RaiseEvent raportACRowDeleting(Me, New raportACRowChangeEvent(CType(e.Row,raportACRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveraportACRow(ByVal row As raportACRow)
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
            attribute2.FixedValue = "raportACDataTable"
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
    Partial Public Class tmpCorpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of tmpCorpDevizRow)
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnCntDB As Global.System.Data.DataColumn
        
        Private columnCantitateCuSpor As Global.System.Data.DataColumn
        
        Private columnCheltIndirUti As Global.System.Data.DataColumn
        
        Private columncodDecont As Global.System.Data.DataColumn
        
        Private columnCodDeviz As Global.System.Data.DataColumn
        
        Private columnCodNC As Global.System.Data.DataColumn
        
        Private columncodTermen As Global.System.Data.DataColumn
        
        Private columnPoz_SF As Global.System.Data.DataColumn
        
        Private columnPoz_0 As Global.System.Data.DataColumn
        
        Private columnPoz_1 As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnDenumireAlternativa As Global.System.Data.DataColumn
        
        Private columnExplicitat As Global.System.Data.DataColumn
        
        Private columnExpandat As Global.System.Data.DataColumn
        
        Private columnGreutateTotalaMateriale As Global.System.Data.DataColumn
        
        Private columnIndDirUti As Global.System.Data.DataColumn
        
        Private columnNotaSubsol As Global.System.Data.DataColumn
        
        Private columnnrNotaSubsol As Global.System.Data.DataColumn
        
        Private columnnrNotaSubsolNumeric As Global.System.Data.DataColumn
        
        Private columnPozitieRapoarte As Global.System.Data.DataColumn
        
        Private columnPretManoperaMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretMaterialeMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretTransportMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarManoperaMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarMaterialeMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarMaterialMaruntMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarTransportMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarUtilajMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUtilajMonedaLucru As Global.System.Data.DataColumn
        
        Private columnProfitUti As Global.System.Data.DataColumn
        
        Private columnProvenienta As Global.System.Data.DataColumn
        
        Private columnSimbolAfisat As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnSursa As Global.System.Data.DataColumn
        
        Private columnTermen As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnTipCorectat As Global.System.Data.DataColumn
        
        Private columnTipUtilaj As Global.System.Data.DataColumn
        
        Private columnTotalGreutateMaterialeArticol As Global.System.Data.DataColumn
        
        Private columnTotalGreutateMaterialeVagonabileArticol As Global.System.Data.DataColumn
        
        Private columnTotalOreManoperaArticol As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnCantitateFaraSpor As Global.System.Data.DataColumn
        
        Private columnOfertatFaraSpor As Global.System.Data.DataColumn
        
        Private columnRealizatAnteriorFaraSpor As Global.System.Data.DataColumn
        
        Private columnRealizatFaraSpor As Global.System.Data.DataColumn
        
        Private columnRenuntatAnteriorFaraSpor As Global.System.Data.DataColumn
        
        Private columnRenuntatFaraSpor As Global.System.Data.DataColumn
        
        Private columnAdaugatFaraSpor As Global.System.Data.DataColumn
        
        Private columnOfertatCuSpor As Global.System.Data.DataColumn
        
        Private columnRealizatAnteriorCuSpor As Global.System.Data.DataColumn
        
        Private columnRealizatCuSpor As Global.System.Data.DataColumn
        
        Private columnRenuntatAnteriorCuSpor As Global.System.Data.DataColumn
        
        Private columnRenuntatCuSpor As Global.System.Data.DataColumn
        
        Private columnAdaugatCuSpor As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnPret1Indexat As Global.System.Data.DataColumn
        
        Private columnPret2Indexat As Global.System.Data.DataColumn
        
        Private columnPret3Indexat As Global.System.Data.DataColumn
        
        Private columnPret4Indexat As Global.System.Data.DataColumn
        
        Private columnPret5Indexat As Global.System.Data.DataColumn
        
        Private columnPret6Indexat As Global.System.Data.DataColumn
        
        Private columnPret7Indexat As Global.System.Data.DataColumn
        
        Private columnPretUnitar As Global.System.Data.DataColumn
        
        Private columnPretTotal1 As Global.System.Data.DataColumn
        
        Private columnPretTotal3 As Global.System.Data.DataColumn
        
        Private columnPretTotal2 As Global.System.Data.DataColumn
        
        Private columnPretTotal4 As Global.System.Data.DataColumn
        
        Private columnPretTotal5 As Global.System.Data.DataColumn
        
        Private columnPretTotal6 As Global.System.Data.DataColumn
        
        Private columnPretTotal7 As Global.System.Data.DataColumn
        
        Private columnMonedaConvertit As Global.System.Data.DataColumn
        
        Private columnPretTotal As Global.System.Data.DataColumn
        
        Private columnIndex1Afisat As Global.System.Data.DataColumn
        
        Private columnIndex3Afisat As Global.System.Data.DataColumn
        
        Private columnIndex2Afisat As Global.System.Data.DataColumn
        
        Private columnIndex4Afisat As Global.System.Data.DataColumn
        
        Private columnIdxDB1 As Global.System.Data.DataColumn
        
        Private columnIdxDB3 As Global.System.Data.DataColumn
        
        Private columnIdxDB2 As Global.System.Data.DataColumn
        
        Private columnIdxDB4 As Global.System.Data.DataColumn
        
        Private columnIdxDB7 As Global.System.Data.DataColumn
        
        Private columnSpor1Afisat As Global.System.Data.DataColumn
        
        Private columnSpor2Afisat As Global.System.Data.DataColumn
        
        Private columnSpor3Afisat As Global.System.Data.DataColumn
        
        Private columnSpor4Afisat As Global.System.Data.DataColumn
        
        Private columnSporDB1 As Global.System.Data.DataColumn
        
        Private columnSporDB2 As Global.System.Data.DataColumn
        
        Private columnSporDB3 As Global.System.Data.DataColumn
        
        Private columnSporDB4 As Global.System.Data.DataColumn
        
        Private columnXpnDB As Global.System.Data.DataColumn
        
        Private columnTotalGreutateMateriale As Global.System.Data.DataColumn
        
        Private columnTotalGreutateMaterialeVagonagile As Global.System.Data.DataColumn
        
        Private columnTotalOreManopera As Global.System.Data.DataColumn
        
        Private columnTotalOreUtilaj As Global.System.Data.DataColumn
        
        Private columnGreutate As Global.System.Data.DataColumn
        
        Private columnOreManopera As Global.System.Data.DataColumn
        
        Private columnOreUtilaj As Global.System.Data.DataColumn
        
        Private columnNivel As Global.System.Data.DataColumn
        
        Private columnExpandatGridd As Global.System.Data.DataColumn
        
        Private columnExplicitatGridd As Global.System.Data.DataColumn
        
        Private columnConsumNivel1 As Global.System.Data.DataColumn
        
        Private columnConsumNivel2 As Global.System.Data.DataColumn
        
        Private columnConsumNivel3 As Global.System.Data.DataColumn
        
        Private columnCnt_0 As Global.System.Data.DataColumn
        
        Private columnCnt_1 As Global.System.Data.DataColumn
        
        Private columnCnt_2 As Global.System.Data.DataColumn
        
        Private columnRest As Global.System.Data.DataColumn
        
        Private columnNumeGrupLA5 As Global.System.Data.DataColumn
        
        Private columnGreutate_Reteta As Global.System.Data.DataColumn
        
        Private columnGreutate_Explicitat As Global.System.Data.DataColumn
        
        Private columnOreManopera_Reteta As Global.System.Data.DataColumn
        
        Private columnOreManopera_Explicitat As Global.System.Data.DataColumn
        
        Private columnOreUtilaj_Reteta As Global.System.Data.DataColumn
        
        Private columnOreUtilaj_Explicitat As Global.System.Data.DataColumn
        
        Private columnPret1 As Global.System.Data.DataColumn
        
        Private columnPret1_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret1_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnPret2 As Global.System.Data.DataColumn
        
        Private columnPret2_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret2_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnPret3 As Global.System.Data.DataColumn
        
        Private columnPret3_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret3_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnPret4 As Global.System.Data.DataColumn
        
        Private columnPret4_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret4_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnPret5 As Global.System.Data.DataColumn
        
        Private columnPret5_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret5_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnPret6 As Global.System.Data.DataColumn
        
        Private columnPret6_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret6_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnPret7 As Global.System.Data.DataColumn
        
        Private columnPret7_Reteta_Convertit As Global.System.Data.DataColumn
        
        Private columnPret7_Explicitat_Convertit As Global.System.Data.DataColumn
        
        Private columnNumarPuncte As Global.System.Data.DataColumn
        
        Private columnTotalNumarPuncte As Global.System.Data.DataColumn
        
        Private columnValoarePunct As Global.System.Data.DataColumn
        
        Private columnTotalValoarePuncte As Global.System.Data.DataColumn
        
        Private columnGreutateSantier As Global.System.Data.DataColumn
        
        Private columnObservatiiInterne As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "tmpCorpDeviz"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tmpCorpDevizRowChanging As tmpCorpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tmpCorpDevizRowChanged As tmpCorpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tmpCorpDevizRowDeleting As tmpCorpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tmpCorpDevizRowDeleted As tmpCorpDevizRowChangeEventHandler
        
    End Class
    
End Class
