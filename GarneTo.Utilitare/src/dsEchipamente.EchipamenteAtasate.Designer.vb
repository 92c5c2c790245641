Option Strict Off
Option Explicit On

Partial Public Class dsEchipamente
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EchipamenteAtasateDataTable
        Inherits Global.System.Data.TypedTableBase(Of EchipamenteAtasateRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columncodEchipament = New Global.System.Data.DataColumn("codEchipament", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodEchipament)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnOfertat = New Global.System.Data.DataColumn("Ofertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertat)
            Me.columnRealizatAnterior = New Global.System.Data.DataColumn("RealizatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnterior)
            Me.columnRealizat = New Global.System.Data.DataColumn("Realizat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat)
            Me.columnRenuntatAnterior = New Global.System.Data.DataColumn("RenuntatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnterior)
            Me.columnRenuntat = New Global.System.Data.DataColumn("Renuntat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat)
            Me.columnAdaugat = New Global.System.Data.DataColumn("Adaugat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdaugat)
            Me.columnRest = New Global.System.Data.DataColumn("Rest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRest)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnDataPret = New Global.System.Data.DataColumn("DataPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPret)
            Me.columncodPartener = New Global.System.Data.DataColumn("codPartener", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPartener)
            Me.columnDenumirePartener = New Global.System.Data.DataColumn("DenumirePartener", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumirePartener)
            Me.columnPiese = New Global.System.Data.DataColumn("Piese", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPiese)
            Me.columnTipValoarePiese = New Global.System.Data.DataColumn("TipValoarePiese", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipValoarePiese)
            Me.columnTransport = New Global.System.Data.DataColumn("Transport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransport)
            Me.columnTipValoareTransport = New Global.System.Data.DataColumn("TipValoareTransport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipValoareTransport)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaSubsol)
            Me.columnEchipamentBeneficiar = New Global.System.Data.DataColumn("EchipamentBeneficiar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEchipamentBeneficiar)
            Me.columnModificariLista = New Global.System.Data.DataColumn("ModificariLista", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificariLista)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnTotal_Direct_Expresie = New Global.System.Data.DataColumn("Total_Direct_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Direct_Expresie)
            Me.columnTotal_Piese_Expresie = New Global.System.Data.DataColumn("Total_Piese_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Piese_Expresie)
            Me.columnTotal_Transport_Expresie = New Global.System.Data.DataColumn("Total_Transport_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Transport_Expresie)
            Me.columnTotal_Valoare_Expresie = New Global.System.Data.DataColumn("Total_Valoare_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Valoare_Expresie)
            Me.columnRenuntat_Direct_Expresie = New Global.System.Data.DataColumn("Renuntat_Direct_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat_Direct_Expresie)
            Me.columnRenuntat_Piese_Expresie = New Global.System.Data.DataColumn("Renuntat_Piese_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat_Piese_Expresie)
            Me.columnRenuntat_Transport_Expresie = New Global.System.Data.DataColumn("Renuntat_Transport_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat_Transport_Expresie)
            Me.columnRenuntat_Valoare_Expresie = New Global.System.Data.DataColumn("Renuntat_Valoare_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat_Valoare_Expresie)
            Me.columnRealizat_Direct_Expresie = New Global.System.Data.DataColumn("Realizat_Direct_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat_Direct_Expresie)
            Me.columnRealizat_Piese_Expresie = New Global.System.Data.DataColumn("Realizat_Piese_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat_Piese_Expresie)
            Me.columnRealizat_Transport_Expresie = New Global.System.Data.DataColumn("Realizat_Transport_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat_Transport_Expresie)
            Me.columnRealizat_Valoare_Expresie = New Global.System.Data.DataColumn("Realizat_Valoare_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat_Valoare_Expresie)
            Me.columnSuplimentat_Direct_Expresie = New Global.System.Data.DataColumn("Suplimentat_Direct_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuplimentat_Direct_Expresie)
            Me.columnSuplimentat_Piese_Expresie = New Global.System.Data.DataColumn("Suplimentat_Piese_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuplimentat_Piese_Expresie)
            Me.columnSuplimentat_Transport_Expresie = New Global.System.Data.DataColumn("Suplimentat_Transport_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuplimentat_Transport_Expresie)
            Me.columnSuplimentat_Valoare_Expresie = New Global.System.Data.DataColumn("Suplimentat_Valoare_Expresie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuplimentat_Valoare_Expresie)
            Me.columnModificariLista.DefaultValue = CType(0,Short)
            Me.columnTotal_Direct_Expresie.ReadOnly = true
            Me.columnTotal_Direct_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnTotal_Piese_Expresie.ReadOnly = true
            Me.columnTotal_Piese_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnTotal_Transport_Expresie.ReadOnly = true
            Me.columnTotal_Transport_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnTotal_Valoare_Expresie.ReadOnly = true
            Me.columnTotal_Valoare_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRenuntat_Direct_Expresie.ReadOnly = true
            Me.columnRenuntat_Direct_Expresie.Caption = "Total_Direct_Expresie"
            Me.columnRenuntat_Direct_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRenuntat_Piese_Expresie.ReadOnly = true
            Me.columnRenuntat_Piese_Expresie.Caption = "Total_Piese_Expresie"
            Me.columnRenuntat_Piese_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRenuntat_Transport_Expresie.ReadOnly = true
            Me.columnRenuntat_Transport_Expresie.Caption = "Total_Transport_Expresie"
            Me.columnRenuntat_Transport_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRenuntat_Valoare_Expresie.ReadOnly = true
            Me.columnRenuntat_Valoare_Expresie.Caption = "Total_Valoare_Expresie"
            Me.columnRenuntat_Valoare_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRealizat_Direct_Expresie.ReadOnly = true
            Me.columnRealizat_Direct_Expresie.Caption = "Total_Direct_Expresie"
            Me.columnRealizat_Direct_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRealizat_Piese_Expresie.ReadOnly = true
            Me.columnRealizat_Piese_Expresie.Caption = "Total_Piese_Expresie"
            Me.columnRealizat_Piese_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRealizat_Transport_Expresie.ReadOnly = true
            Me.columnRealizat_Transport_Expresie.Caption = "Total_Transport_Expresie"
            Me.columnRealizat_Transport_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnRealizat_Valoare_Expresie.ReadOnly = true
            Me.columnRealizat_Valoare_Expresie.Caption = "Total_Valoare_Expresie"
            Me.columnRealizat_Valoare_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnSuplimentat_Direct_Expresie.ReadOnly = true
            Me.columnSuplimentat_Direct_Expresie.Caption = "Total_Direct_Expresie"
            Me.columnSuplimentat_Direct_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnSuplimentat_Piese_Expresie.ReadOnly = true
            Me.columnSuplimentat_Piese_Expresie.Caption = "Total_Piese_Expresie"
            Me.columnSuplimentat_Piese_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnSuplimentat_Transport_Expresie.ReadOnly = true
            Me.columnSuplimentat_Transport_Expresie.Caption = "Total_Transport_Expresie"
            Me.columnSuplimentat_Transport_Expresie.DefaultValue = CType(0,Decimal)
            Me.columnSuplimentat_Valoare_Expresie.ReadOnly = true
            Me.columnSuplimentat_Valoare_Expresie.Caption = "Total_Valoare_Expresie"
            Me.columnSuplimentat_Valoare_Expresie.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEchipamenteAtasateRow() As EchipamenteAtasateRow
            Return CType(Me.NewRow,EchipamenteAtasateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EchipamenteAtasateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EchipamenteAtasateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitExpressions()
            Me.Total_Direct_ExpresieColumn.Expression = "5+5"
            Me.Total_Piese_ExpresieColumn.Expression = "5+5"
            Me.Total_Transport_ExpresieColumn.Expression = "5+5"
            Me.Total_Valoare_ExpresieColumn.Expression = "5+5"
            Me.Renuntat_Direct_ExpresieColumn.Expression = "5+5"
            Me.Renuntat_Piese_ExpresieColumn.Expression = "5+5"
            Me.Renuntat_Transport_ExpresieColumn.Expression = "5+5"
            Me.Renuntat_Valoare_ExpresieColumn.Expression = "5+5"
            Me.Realizat_Direct_ExpresieColumn.Expression = "5+5"
            Me.Realizat_Piese_ExpresieColumn.Expression = "5+5"
            Me.Realizat_Transport_ExpresieColumn.Expression = "5+5"
            Me.Realizat_Valoare_ExpresieColumn.Expression = "5+5"
            Me.Suplimentat_Direct_ExpresieColumn.Expression = "5+5"
            Me.Suplimentat_Piese_ExpresieColumn.Expression = "5+5"
            Me.Suplimentat_Transport_ExpresieColumn.Expression = "5+5"
            Me.Suplimentat_Valoare_ExpresieColumn.Expression = "5+5"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EchipamenteAtasateRowChanged(Me, New EchipamenteAtasateRowChangeEvent(CType(e.Row,EchipamenteAtasateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EchipamenteAtasateRowChanging(Me, New EchipamenteAtasateRowChangeEvent(CType(e.Row,EchipamenteAtasateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EchipamenteAtasateRowDeleted(Me, New EchipamenteAtasateRowChangeEvent(CType(e.Row,EchipamenteAtasateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EchipamenteAtasateRowDeleting(Me, New EchipamenteAtasateRowChangeEvent(CType(e.Row,EchipamenteAtasateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEchipamenteAtasateRow(ByVal row As EchipamenteAtasateRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsEchipamente = New dsEchipamente()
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
            attribute2.FixedValue = "EchipamenteAtasateDataTable"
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
    Partial Public Class FurnizoriDataTable
        Inherits Global.System.Data.TypedTableBase(Of FurnizoriRow)
        
        Private columncodPartener As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Furnizori"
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
        Public ReadOnly Property codPartenerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodPartener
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FurnizoriRow
            Get
                Return CType(Me.Rows(index),FurnizoriRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FurnizoriRowChanging As FurnizoriRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FurnizoriRowChanged As FurnizoriRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FurnizoriRowDeleting As FurnizoriRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FurnizoriRowDeleted As FurnizoriRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddFurnizoriRow(ByVal row As FurnizoriRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddFurnizoriRow(ByVal codPartener As Long, ByVal Denumire As String) As FurnizoriRow
            Dim rowFurnizoriRow As FurnizoriRow = CType(Me.NewRow,FurnizoriRow)
            Dim columnValuesArray() As Object = New Object() {codPartener, Denumire}
            rowFurnizoriRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFurnizoriRow)
            Return rowFurnizoriRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FurnizoriDataTable = CType(MyBase.Clone,FurnizoriDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FurnizoriDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodPartener = MyBase.Columns("codPartener")
            Me.columnDenumire = MyBase.Columns("Denumire")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodPartener = New Global.System.Data.DataColumn("codPartener", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPartener)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewFurnizoriRow() As FurnizoriRow
            Return CType(Me.NewRow,FurnizoriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FurnizoriRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FurnizoriRow)
        End Function
        
    End Class
    
End Class
