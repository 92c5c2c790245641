Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_F1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_F1Row)
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columncodParinte As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columncodDevizGeneral As Global.System.Data.DataColumn
        
        Private columncodEchipament As Global.System.Data.DataColumn
        
        Private columnNrCrt As Global.System.Data.DataColumn
        
        Private columnNrCap As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnValoareLei As Global.System.Data.DataColumn
        
        Private columnValoareEuro As Global.System.Data.DataColumn
        
        Private columnValoareLeiCM As Global.System.Data.DataColumn
        
        Private columnValoareEuroCM As Global.System.Data.DataColumn
        
        Private columnIncludeInTotal As Global.System.Data.DataColumn
        
        Private columnStil As Global.System.Data.DataColumn
        
        Private columnSurpressed As Global.System.Data.DataColumn
        
        Private columnValoareMoneda As Global.System.Data.DataColumn
        
        Private columnValoareMonedaCM As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_F1RowChanged As Tabel_F1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_F1RowDeleting As Tabel_F1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_F1RowDeleted As Tabel_F1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTabel_F1Row(ByVal row As Tabel_F1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTabel_F1Row( _
                    ByVal Tip As String,  _
                    ByVal codParinte As Long,  _
                    ByVal codStructura As Long,  _
                    ByVal codDevizGeneral As Long,  _
                    ByVal codEchipament As Long,  _
                    ByVal NrCrt As String,  _
                    ByVal NrCap As String,  _
                    ByVal Denumire As String,  _
                    ByVal ValoareLei As Decimal,  _
                    ByVal ValoareEuro As Decimal,  _
                    ByVal ValoareLeiCM As Decimal,  _
                    ByVal ValoareEuroCM As Decimal,  _
                    ByVal IncludeInTotal As Boolean,  _
                    ByVal Stil As String,  _
                    ByVal Surpressed As Boolean,  _
                    ByVal ValoareMoneda As Decimal,  _
                    ByVal ValoareMonedaCM As Decimal) As Tabel_F1Row
            Dim rowTabel_F1Row As Tabel_F1Row = CType(Me.NewRow,Tabel_F1Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Tip, codParinte, codStructura, codDevizGeneral, codEchipament, NrCrt, NrCap, Denumire, ValoareLei, ValoareEuro, ValoareLeiCM, ValoareEuroCM, IncludeInTotal, Stil, Surpressed, ValoareMoneda, ValoareMonedaCM}
            rowTabel_F1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabel_F1Row)
            Return rowTabel_F1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tabel_F1DataTable = CType(MyBase.Clone,Tabel_F1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tabel_F1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodDevizGeneral = MyBase.Columns("codDevizGeneral")
            Me.columncodEchipament = MyBase.Columns("codEchipament")
            Me.columnNrCrt = MyBase.Columns("NrCrt")
            Me.columnNrCap = MyBase.Columns("NrCap")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnValoareLei = MyBase.Columns("ValoareLei")
            Me.columnValoareEuro = MyBase.Columns("ValoareEuro")
            Me.columnValoareLeiCM = MyBase.Columns("ValoareLeiCM")
            Me.columnValoareEuroCM = MyBase.Columns("ValoareEuroCM")
            Me.columnIncludeInTotal = MyBase.Columns("IncludeInTotal")
            Me.columnStil = MyBase.Columns("Stil")
            Me.columnSurpressed = MyBase.Columns("Surpressed")
            Me.columnValoareMoneda = MyBase.Columns("ValoareMoneda")
            Me.columnValoareMonedaCM = MyBase.Columns("ValoareMonedaCM")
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
            Me.columncodEchipament = New Global.System.Data.DataColumn("codEchipament", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodEchipament)
            Me.columnNrCrt = New Global.System.Data.DataColumn("NrCrt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrCrt)
            Me.columnNrCap = New Global.System.Data.DataColumn("NrCap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrCap)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnValoareLei = New Global.System.Data.DataColumn("ValoareLei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareLei)
            Me.columnValoareEuro = New Global.System.Data.DataColumn("ValoareEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEuro)
            Me.columnValoareLeiCM = New Global.System.Data.DataColumn("ValoareLeiCM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareLeiCM)
            Me.columnValoareEuroCM = New Global.System.Data.DataColumn("ValoareEuroCM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEuroCM)
            Me.columnIncludeInTotal = New Global.System.Data.DataColumn("IncludeInTotal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeInTotal)
            Me.columnStil = New Global.System.Data.DataColumn("Stil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStil)
            Me.columnSurpressed = New Global.System.Data.DataColumn("Surpressed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurpressed)
            Me.columnValoareMoneda = New Global.System.Data.DataColumn("ValoareMoneda", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMoneda)
            Me.columnValoareMonedaCM = New Global.System.Data.DataColumn("ValoareMonedaCM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMonedaCM)
            Me.columnAutoNr.AutoIncrement = true
            Me.columnAutoNr.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTabel_F1Row() As Tabel_F1Row
            Return CType(Me.NewRow,Tabel_F1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Tabel_F1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tabel_F1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Tabel_F1RowChangedEvent) Is Nothing) Then
                RaiseEvent Tabel_F1RowChanged(Me, New Tabel_F1RowChangeEvent(CType(e.Row,Tabel_F1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Tabel_F1RowChangingEvent) Is Nothing) Then
                RaiseEvent Tabel_F1RowChanging(Me, New Tabel_F1RowChangeEvent(CType(e.Row,Tabel_F1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Tabel_F1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Tabel_F1RowDeleted(Me, New Tabel_F1RowChangeEvent(CType(e.Row,Tabel_F1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Tabel_F1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Tabel_F1RowDeleting(Me, New Tabel_F1RowChangeEvent(CType(e.Row,Tabel_F1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTabel_F1Row(ByVal row As Tabel_F1Row)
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
            attribute2.FixedValue = "Tabel_F1DataTable"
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
    Partial Public Class Tabel_BCPDataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_BCPRow)
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnFontSizeIncrement As Global.System.Data.DataColumn
        
        Private columnBold As Global.System.Data.DataColumn
        
        Private columnNrCRT As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnDataAfisata As Global.System.Data.DataColumn
        
        Private columnValoareContract As Global.System.Data.DataColumn
        
        Private columnRenuntat As Global.System.Data.DataColumn
        
        Private columnDecontat As Global.System.Data.DataColumn
        
        Private columnSuplimentat As Global.System.Data.DataColumn
        
        Private columnExecutat As Global.System.Data.DataColumn
        
        Private columnRest As Global.System.Data.DataColumn
        
        Private columnValoareContract_Dec As Global.System.Data.DataColumn
        
        Private columnRenuntat_Dec As Global.System.Data.DataColumn
        
        Private columnDecontat_Dec As Global.System.Data.DataColumn
        
        Private columnSuplimentat_Dec As Global.System.Data.DataColumn
        
        Private columnExecutat_Dec As Global.System.Data.DataColumn
        
        Private columnRest_Dec As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tabel_BCP"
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
        Public ReadOnly Property FontSizeIncrementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontSizeIncrement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NrCRTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNrCRT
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
        Public ReadOnly Property DataAfisataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataAfisata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareContractColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareContract
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RenuntatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenuntat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DecontatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SuplimentatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuplimentat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExecutatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExecutat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareContract_DecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareContract_Dec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Renuntat_DecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenuntat_Dec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontat_DecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontat_Dec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Suplimentat_DecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuplimentat_Dec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Executat_DecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExecutat_Dec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Rest_DecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRest_Dec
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tabel_BCPRow
            Get
                Return CType(Me.Rows(index),Tabel_BCPRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_BCPRowChanging As Tabel_BCPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_BCPRowChanged As Tabel_BCPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_BCPRowDeleting As Tabel_BCPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_BCPRowDeleted As Tabel_BCPRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTabel_BCPRow(ByVal row As Tabel_BCPRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTabel_BCPRow( _
                    ByVal FontSizeIncrement As Long,  _
                    ByVal Bold As Boolean,  _
                    ByVal NrCRT As String,  _
                    ByVal Denumire As String,  _
                    ByVal DataAfisata As String,  _
                    ByVal ValoareContract As String,  _
                    ByVal Renuntat As String,  _
                    ByVal Decontat As String,  _
                    ByVal Suplimentat As String,  _
                    ByVal Executat As String,  _
                    ByVal Rest As String,  _
                    ByVal ValoareContract_Dec As Decimal,  _
                    ByVal Renuntat_Dec As Decimal,  _
                    ByVal Decontat_Dec As Decimal,  _
                    ByVal Suplimentat_Dec As Decimal,  _
                    ByVal Executat_Dec As Decimal,  _
                    ByVal Rest_Dec As Decimal) As Tabel_BCPRow
            Dim rowTabel_BCPRow As Tabel_BCPRow = CType(Me.NewRow,Tabel_BCPRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, FontSizeIncrement, Bold, NrCRT, Denumire, DataAfisata, ValoareContract, Renuntat, Decontat, Suplimentat, Executat, Rest, ValoareContract_Dec, Renuntat_Dec, Decontat_Dec, Suplimentat_Dec, Executat_Dec, Rest_Dec}
            rowTabel_BCPRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabel_BCPRow)
            Return rowTabel_BCPRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tabel_BCPDataTable = CType(MyBase.Clone,Tabel_BCPDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
