Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizeSituatiiPlataDataTable
        Inherits Global.System.Data.TypedTableBase(Of DevizeSituatiiPlataRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AltiParametriiDecontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltiParametriiDecont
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DevizeSituatiiPlataRow
            Get
                Return CType(Me.Rows(index),DevizeSituatiiPlataRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizeSituatiiPlataRowChanging As DevizeSituatiiPlataRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizeSituatiiPlataRowChanged As DevizeSituatiiPlataRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizeSituatiiPlataRowDeleting As DevizeSituatiiPlataRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizeSituatiiPlataRowDeleted As DevizeSituatiiPlataRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDevizeSituatiiPlataRow(ByVal row As DevizeSituatiiPlataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDevizeSituatiiPlataRow( _
                    ByVal codStructura As Long,  _
                    ByVal codParinte As Long,  _
                    ByVal NrCrt As Long,  _
                    ByVal Nivel As Long,  _
                    ByVal culoareFont As String,  _
                    ByVal DevizeOfertate As String,  _
                    ByVal AtasatDecont As Boolean,  _
                    ByVal RecapitulatiaDeviz As String,  _
                    ByVal TVADeviz As Decimal,  _
                    ByVal CursEuroDeviz As Decimal,  _
                    ByVal DataCursDeviz As Date,  _
                    ByVal SchimbatRecapitulatiaDecont As Boolean,  _
                    ByVal RecapitulatiaDecont As String,  _
                    ByVal TVADecont As Decimal,  _
                    ByVal CursEuroDecont As Decimal,  _
                    ByVal DataCursDecont As Date,  _
                    ByVal TipActualizare As String,  _
                    ByVal Ofertat As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal RestEstimat As Decimal,  _
                    ByVal RealizatActual As Decimal,  _
                    ByVal RealizatProcentual As Decimal,  _
                    ByVal RealizatRest As Boolean,  _
                    ByVal RealizatDeloc As Boolean,  _
                    ByVal TipDecont As Long,  _
                    ByVal codRecapitulatieDecont As Long,  _
                    ByVal codRecapitulatieDeviz As Long,  _
                    ByVal AltiParametriiDecont As String) As DevizeSituatiiPlataRow
            Dim rowDevizeSituatiiPlataRow As DevizeSituatiiPlataRow = CType(Me.NewRow,DevizeSituatiiPlataRow)
            Dim columnValuesArray() As Object = New Object() {codStructura, codParinte, NrCrt, Nivel, culoareFont, DevizeOfertate, AtasatDecont, RecapitulatiaDeviz, TVADeviz, CursEuroDeviz, DataCursDeviz, SchimbatRecapitulatiaDecont, RecapitulatiaDecont, TVADecont, CursEuroDecont, DataCursDecont, TipActualizare, Ofertat, Rest, RestEstimat, RealizatActual, RealizatProcentual, RealizatRest, RealizatDeloc, TipDecont, codRecapitulatieDecont, codRecapitulatieDeviz, AltiParametriiDecont}
            rowDevizeSituatiiPlataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDevizeSituatiiPlataRow)
            Return rowDevizeSituatiiPlataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodStructura(ByVal codStructura As Long) As DevizeSituatiiPlataRow
            Return CType(Me.Rows.Find(New Object() {codStructura}),DevizeSituatiiPlataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DevizeSituatiiPlataDataTable = CType(MyBase.Clone,DevizeSituatiiPlataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DevizeSituatiiPlataDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columnNrCrt = MyBase.Columns("NrCrt")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnculoareFont = MyBase.Columns("culoareFont")
            Me.columnDevizeOfertate = MyBase.Columns("DevizeOfertate")
            Me.columnAtasatDecont = MyBase.Columns("AtasatDecont")
            Me.columnRecapitulatiaDeviz = MyBase.Columns("RecapitulatiaDeviz")
            Me.columnTVADeviz = MyBase.Columns("TVADeviz")
            Me.columnCursEuroDeviz = MyBase.Columns("CursEuroDeviz")
            Me.columnDataCursDeviz = MyBase.Columns("DataCursDeviz")
            Me.columnSchimbatRecapitulatiaDecont = MyBase.Columns("SchimbatRecapitulatiaDecont")
            Me.columnRecapitulatiaDecont = MyBase.Columns("RecapitulatiaDecont")
            Me.columnTVADecont = MyBase.Columns("TVADecont")
            Me.columnCursEuroDecont = MyBase.Columns("CursEuroDecont")
            Me.columnDataCursDecont = MyBase.Columns("DataCursDecont")
            Me.columnTipActualizare = MyBase.Columns("TipActualizare")
            Me.columnOfertat = MyBase.Columns("Ofertat")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnRestEstimat = MyBase.Columns("RestEstimat")
            Me.columnRealizatActual = MyBase.Columns("RealizatActual")
            Me.columnRealizatProcentual = MyBase.Columns("RealizatProcentual")
            Me.columnRealizatRest = MyBase.Columns("RealizatRest")
            Me.columnRealizatDeloc = MyBase.Columns("RealizatDeloc")
            Me.columnTipDecont = MyBase.Columns("TipDecont")
            Me.columncodRecapitulatieDecont = MyBase.Columns("codRecapitulatieDecont")
            Me.columncodRecapitulatieDeviz = MyBase.Columns("codRecapitulatieDeviz")
            Me.columnAltiParametriiDecont = MyBase.Columns("AltiParametriiDecont")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columncodParinte = New Global.System.Data.DataColumn("codParinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodParinte)
            Me.columnNrCrt = New Global.System.Data.DataColumn("NrCrt", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrCrt)
            Me.columnNivel = New Global.System.Data.DataColumn("Nivel", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivel)
            Me.columnculoareFont = New Global.System.Data.DataColumn("culoareFont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnculoareFont)
            Me.columnDevizeOfertate = New Global.System.Data.DataColumn("DevizeOfertate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDevizeOfertate)
            Me.columnAtasatDecont = New Global.System.Data.DataColumn("AtasatDecont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtasatDecont)
            Me.columnRecapitulatiaDeviz = New Global.System.Data.DataColumn("RecapitulatiaDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitulatiaDeviz)
            Me.columnTVADeviz = New Global.System.Data.DataColumn("TVADeviz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVADeviz)
            Me.columnCursEuroDeviz = New Global.System.Data.DataColumn("CursEuroDeviz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroDeviz)
            Me.columnDataCursDeviz = New Global.System.Data.DataColumn("DataCursDeviz", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCursDeviz)
            Me.columnSchimbatRecapitulatiaDecont = New Global.System.Data.DataColumn("SchimbatRecapitulatiaDecont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchimbatRecapitulatiaDecont)
            Me.columnRecapitulatiaDecont = New Global.System.Data.DataColumn("RecapitulatiaDecont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitulatiaDecont)
            Me.columnTVADecont = New Global.System.Data.DataColumn("TVADecont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVADecont)
            Me.columnCursEuroDecont = New Global.System.Data.DataColumn("CursEuroDecont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroDecont)
            Me.columnDataCursDecont = New Global.System.Data.DataColumn("DataCursDecont", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCursDecont)
            Me.columnTipActualizare = New Global.System.Data.DataColumn("TipActualizare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipActualizare)
            Me.columnOfertat = New Global.System.Data.DataColumn("Ofertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertat)
            Me.columnRest = New Global.System.Data.DataColumn("Rest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRest)
            Me.columnRestEstimat = New Global.System.Data.DataColumn("RestEstimat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestEstimat)
            Me.columnRealizatActual = New Global.System.Data.DataColumn("RealizatActual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatActual)
            Me.columnRealizatProcentual = New Global.System.Data.DataColumn("RealizatProcentual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatProcentual)
            Me.columnRealizatRest = New Global.System.Data.DataColumn("RealizatRest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatRest)
            Me.columnRealizatDeloc = New Global.System.Data.DataColumn("RealizatDeloc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatDeloc)
            Me.columnTipDecont = New Global.System.Data.DataColumn("TipDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipDecont)
            Me.columncodRecapitulatieDecont = New Global.System.Data.DataColumn("codRecapitulatieDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatieDecont)
            Me.columncodRecapitulatieDeviz = New Global.System.Data.DataColumn("codRecapitulatieDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatieDeviz)
            Me.columnAltiParametriiDecont = New Global.System.Data.DataColumn("AltiParametriiDecont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltiParametriiDecont)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodStructura}, true))
            Me.columncodStructura.AllowDBNull = false
            Me.columncodStructura.Unique = true
            Me.columnAtasatDecont.Caption = ""
            Me.columnRecapitulatiaDeviz.Caption = "Recapitulatie Deviz"
            Me.columnTVADeviz.Caption = "TVA Deviz"
            Me.columnCursEuroDeviz.Caption = "Curs Euro Deviz"
            Me.columnDataCursDeviz.Caption = "Data Curs Deviz"
            Me.columnRecapitulatiaDecont.Caption = "Recapitulatia Decont"
            Me.columnTVADecont.Caption = "TVA Decont"
            Me.columnCursEuroDecont.Caption = "Curs Euro Decont"
            Me.columnDataCursDecont.Caption = "Data Curs Decont"
            Me.columnTipActualizare.Caption = "Tip Actualizare"
            Me.columnRealizatProcentual.Caption = "Realizat Procentual"
            Me.columnRealizatRest.Caption = "Realizat Rest"
            Me.columnRealizatDeloc.Caption = "Realizat Deloc"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDevizeSituatiiPlataRow() As DevizeSituatiiPlataRow
            Return CType(Me.NewRow,DevizeSituatiiPlataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DevizeSituatiiPlataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DevizeSituatiiPlataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DevizeSituatiiPlataRowChangedEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowChanged(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DevizeSituatiiPlataRowChangingEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowChanging(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DevizeSituatiiPlataRowDeletedEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowDeleted(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DevizeSituatiiPlataRowDeletingEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowDeleting(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDevizeSituatiiPlataRow(ByVal row As DevizeSituatiiPlataRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDeviz = New dsDeviz()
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
            attribute2.FixedValue = "DevizeSituatiiPlataDataTable"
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
    Partial Public Class CreareTransportDataTable
        Inherits Global.System.Data.TypedTableBase(Of CreareTransportRow)
        
        Private columnCreareTRA As Global.System.Data.DataColumn
        
        Private columnCreareFraht As Global.System.Data.DataColumn
        
        Private columnDenumireTransport As Global.System.Data.DataColumn
        
        Private columnDenumireGrupaMateriale As Global.System.Data.DataColumn
        
        Private columnGreutateTotala As Global.System.Data.DataColumn
        
        Private columnDistanta As Global.System.Data.DataColumn
        
        Private columnTarif As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumireTransportCreat As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CreareTransport"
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
        Public ReadOnly Property CreareTRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreareTRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreareFrahtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreareFraht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireGrupaMaterialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireGrupaMateriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateTotalaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutateTotala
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
        Public ReadOnly Property TarifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarif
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
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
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
        Public ReadOnly Property DenumireTransportCreatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireTransportCreat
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CreareTransportRow
            Get
                Return CType(Me.Rows(index),CreareTransportRow)
            End Get
        End Property
        
    End Class
    
End Class
