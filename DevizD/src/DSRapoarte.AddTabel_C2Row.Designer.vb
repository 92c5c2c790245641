Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_C2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C2Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C2RowChanging As Tabel_C2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C2RowChanged As Tabel_C2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C2RowDeleting As Tabel_C2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C2RowDeleted As Tabel_C2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTabel_C2Row(ByVal row As Tabel_C2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTabel_C2Row( _
                    ByVal Tip As String,  _
                    ByVal codParinte As Long,  _
                    ByVal codStructura As Long,  _
                    ByVal codDevizGeneral As Long,  _
                    ByVal NrCrt As String,  _
                    ByVal Denumire As String,  _
                    ByVal UltimulEchipament As Boolean,  _
                    ByVal Valoare As Decimal,  _
                    ByVal ValoareEuro As Decimal,  _
                    ByVal ValoareTVA As Decimal,  _
                    ByVal ValoareCM As Decimal,  _
                    ByVal ValoareEchip As Decimal,  _
                    ByVal ValoareContr As Decimal,  _
                    ByVal ValoareContrCM As Decimal,  _
                    ByVal ValoareContrEchip As Decimal,  _
                    ByVal ValoareSubcontr1 As Decimal,  _
                    ByVal ValoareSubcontr1CM As Decimal,  _
                    ByVal ValoareSubcontr1Echip As Decimal,  _
                    ByVal ValoareSubcontr2 As Decimal,  _
                    ByVal ValoareSubcontr2CM As Decimal,  _
                    ByVal ValoareSubcontr2Echip As Decimal,  _
                    ByVal ValoareSubcontr3 As Decimal,  _
                    ByVal ValoareSubcontr3CM As Decimal,  _
                    ByVal ValoareSubcontr3Echip As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal Comentariu As String,  _
                    ByVal Stil As String,  _
                    ByVal Surpressed As Boolean) As Tabel_C2Row
            Dim rowTabel_C2Row As Tabel_C2Row = CType(Me.NewRow,Tabel_C2Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Tip, codParinte, codStructura, codDevizGeneral, NrCrt, Denumire, UltimulEchipament, Valoare, ValoareEuro, ValoareTVA, ValoareCM, ValoareEchip, ValoareContr, ValoareContrCM, ValoareContrEchip, ValoareSubcontr1, ValoareSubcontr1CM, ValoareSubcontr1Echip, ValoareSubcontr2, ValoareSubcontr2CM, ValoareSubcontr2Echip, ValoareSubcontr3, ValoareSubcontr3CM, ValoareSubcontr3Echip, Moneda, Comentariu, Stil, Surpressed}
            rowTabel_C2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabel_C2Row)
            Return rowTabel_C2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tabel_C2DataTable = CType(MyBase.Clone,Tabel_C2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tabel_C2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodDevizGeneral = MyBase.Columns("codDevizGeneral")
            Me.columnNrCrt = MyBase.Columns("NrCrt")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnUltimulEchipament = MyBase.Columns("UltimulEchipament")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnValoareEuro = MyBase.Columns("ValoareEuro")
            Me.columnValoareTVA = MyBase.Columns("ValoareTVA")
            Me.columnValoareCM = MyBase.Columns("ValoareCM")
            Me.columnValoareEchip = MyBase.Columns("ValoareEchip")
            Me.columnValoareContr = MyBase.Columns("ValoareContr")
            Me.columnValoareContrCM = MyBase.Columns("ValoareContrCM")
            Me.columnValoareContrEchip = MyBase.Columns("ValoareContrEchip")
            Me.columnValoareSubcontr1 = MyBase.Columns("ValoareSubcontr1")
            Me.columnValoareSubcontr1CM = MyBase.Columns("ValoareSubcontr1CM")
            Me.columnValoareSubcontr1Echip = MyBase.Columns("ValoareSubcontr1Echip")
            Me.columnValoareSubcontr2 = MyBase.Columns("ValoareSubcontr2")
            Me.columnValoareSubcontr2CM = MyBase.Columns("ValoareSubcontr2CM")
            Me.columnValoareSubcontr2Echip = MyBase.Columns("ValoareSubcontr2Echip")
            Me.columnValoareSubcontr3 = MyBase.Columns("ValoareSubcontr3")
            Me.columnValoareSubcontr3CM = MyBase.Columns("ValoareSubcontr3CM")
            Me.columnValoareSubcontr3Echip = MyBase.Columns("ValoareSubcontr3Echip")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnComentariu = MyBase.Columns("Comentariu")
            Me.columnStil = MyBase.Columns("Stil")
            Me.columnSurpressed = MyBase.Columns("Surpressed")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAutoNr = New Global.System.Data.DataColumn("AutoNr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNr)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columncodParinte = New Global.System.Data.DataColumn("codParinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodParinte)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columncodDevizGeneral = New Global.System.Data.DataColumn("codDevizGeneral", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDevizGeneral)
            Me.columnNrCrt = New Global.System.Data.DataColumn("NrCrt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrCrt)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnUltimulEchipament = New Global.System.Data.DataColumn("UltimulEchipament", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUltimulEchipament)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnValoareEuro = New Global.System.Data.DataColumn("ValoareEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEuro)
            Me.columnValoareTVA = New Global.System.Data.DataColumn("ValoareTVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareTVA)
            Me.columnValoareCM = New Global.System.Data.DataColumn("ValoareCM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareCM)
            Me.columnValoareEchip = New Global.System.Data.DataColumn("ValoareEchip", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEchip)
            Me.columnValoareContr = New Global.System.Data.DataColumn("ValoareContr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareContr)
            Me.columnValoareContrCM = New Global.System.Data.DataColumn("ValoareContrCM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareContrCM)
            Me.columnValoareContrEchip = New Global.System.Data.DataColumn("ValoareContrEchip", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareContrEchip)
            Me.columnValoareSubcontr1 = New Global.System.Data.DataColumn("ValoareSubcontr1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr1)
            Me.columnValoareSubcontr1CM = New Global.System.Data.DataColumn("ValoareSubcontr1CM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr1CM)
            Me.columnValoareSubcontr1Echip = New Global.System.Data.DataColumn("ValoareSubcontr1Echip", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr1Echip)
            Me.columnValoareSubcontr2 = New Global.System.Data.DataColumn("ValoareSubcontr2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr2)
            Me.columnValoareSubcontr2CM = New Global.System.Data.DataColumn("ValoareSubcontr2CM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr2CM)
            Me.columnValoareSubcontr2Echip = New Global.System.Data.DataColumn("ValoareSubcontr2Echip", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr2Echip)
            Me.columnValoareSubcontr3 = New Global.System.Data.DataColumn("ValoareSubcontr3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr3)
            Me.columnValoareSubcontr3CM = New Global.System.Data.DataColumn("ValoareSubcontr3CM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr3CM)
            Me.columnValoareSubcontr3Echip = New Global.System.Data.DataColumn("ValoareSubcontr3Echip", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareSubcontr3Echip)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnComentariu = New Global.System.Data.DataColumn("Comentariu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComentariu)
            Me.columnStil = New Global.System.Data.DataColumn("Stil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStil)
            Me.columnSurpressed = New Global.System.Data.DataColumn("Surpressed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurpressed)
            Me.columnAutoNr.AutoIncrement = true
            Me.columnAutoNr.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTabel_C2Row() As Tabel_C2Row
            Return CType(Me.NewRow,Tabel_C2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Tabel_C2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tabel_C2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Tabel_C2RowChangedEvent) Is Nothing) Then
                RaiseEvent Tabel_C2RowChanged(Me, New Tabel_C2RowChangeEvent(CType(e.Row,Tabel_C2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Tabel_C2RowChangingEvent) Is Nothing) Then
                RaiseEvent Tabel_C2RowChanging(Me, New Tabel_C2RowChangeEvent(CType(e.Row,Tabel_C2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tabel_C2RowDeletedEvent) Is Nothing) Then
                RaiseEvent Tabel_C2RowDeleted(Me, New Tabel_C2RowChangeEvent(CType(e.Row,Tabel_C2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tabel_C2RowDeletingEvent) Is Nothing) Then
                RaiseEvent Tabel_C2RowDeleting(Me, New Tabel_C2RowChangeEvent(CType(e.Row,Tabel_C2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTabel_C2Row(ByVal row As Tabel_C2Row)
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
            attribute2.FixedValue = "Tabel_C2DataTable"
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
    Partial Public Class Tabel_C11DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C11Row)
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columnDenumireGrup As Global.System.Data.DataColumn
        
        Private columnPozitieLista As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnPretUnitar As Global.System.Data.DataColumn
        
        Private columnPretUnitarMonedaRap As Global.System.Data.DataColumn
        
        Private columnFurnizor As Global.System.Data.DataColumn
        
        Private columnFisaTehnica As Global.System.Data.DataColumn
        
        Private columnValoarePiese As Global.System.Data.DataColumn
        
        Private columnValoareTransport As Global.System.Data.DataColumn
        
        Private columnNotaDeSubsol As Global.System.Data.DataColumn
        
        Private columnNumarNotaDeSubsol As Global.System.Data.DataColumn
        
        Private columnTitluNotaDeSubsol As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tabel_C11"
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
        Public ReadOnly Property AutoNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codStructuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodStructura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireGrupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireGrup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PozitieListaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitieLista
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PozitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitie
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
        Public ReadOnly Property UMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUM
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
        Public ReadOnly Property PretUnitarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretUnitar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretUnitarMonedaRapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretUnitarMonedaRap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FurnizorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurnizor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FisaTehnicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFisaTehnica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoarePieseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoarePiese
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NotaDeSubsolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotaDeSubsol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumarNotaDeSubsolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumarNotaDeSubsol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TitluNotaDeSubsolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitluNotaDeSubsol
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tabel_C11Row
            Get
                Return CType(Me.Rows(index),Tabel_C11Row)
            End Get
        End Property
        
    End Class
    
End Class
