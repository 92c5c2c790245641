Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MeniuListaResDataTable
        Inherits Global.System.Data.TypedTableBase(Of MeniuListaResRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NeactualizatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNeactualizat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ActualizatCAENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualizatCAEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ActualizatPolinomialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualizatPolinomial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ActualizatEuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualizatEuro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AchizitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAchizitie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VizibilConfigurareStandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizibilConfigurareStandard
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VizibilConfigurareUtilizatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizibilConfigurareUtilizator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PozitieConfigurareStandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitieConfigurareStandard
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PozitieConfigurareUtilizatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitieConfigurareUtilizator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SelectatGridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectatGrid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataColumn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn1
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MeniuListaResRow
            Get
                Return CType(Me.Rows(index),MeniuListaResRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeniuListaResRowChanging As MeniuListaResRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeniuListaResRowChanged As MeniuListaResRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeniuListaResRowDeleting As MeniuListaResRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MeniuListaResRowDeleted As MeniuListaResRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMeniuListaResRow(ByVal row As MeniuListaResRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMeniuListaResRow( _
                    ByVal Pozitie As Long,  _
                    ByVal DenumireColoana As String,  _
                    ByVal GrupColoane As String,  _
                    ByVal Agregare As String,  _
                    ByVal Salvare As String,  _
                    ByVal PozitieExpresie As Long,  _
                    ByVal ColoanaBazaDate As String,  _
                    ByVal DataPropertyName As String,  _
                    ByVal Format As String,  _
                    ByVal Text As String,  _
                    ByVal Oferta As String,  _
                    ByVal Neactualizat As String,  _
                    ByVal ActualizatCAEN As String,  _
                    ByVal ActualizatPolinomial As String,  _
                    ByVal ActualizatEuro As String,  _
                    ByVal Achizitie As String,  _
                    ByVal VizibilConfigurareStandard As Boolean,  _
                    ByVal VizibilConfigurareUtilizator As Boolean,  _
                    ByVal PozitieConfigurareStandard As Integer,  _
                    ByVal PozitieConfigurareUtilizator As Integer,  _
                    ByVal SelectatGrid As Boolean,  _
                    ByVal DataColumn1 As String) As MeniuListaResRow
            Dim rowMeniuListaResRow As MeniuListaResRow = CType(Me.NewRow,MeniuListaResRow)
            Dim columnValuesArray() As Object = New Object() {Pozitie, DenumireColoana, GrupColoane, Agregare, Salvare, PozitieExpresie, ColoanaBazaDate, DataPropertyName, Format, Text, Oferta, Neactualizat, ActualizatCAEN, ActualizatPolinomial, ActualizatEuro, Achizitie, VizibilConfigurareStandard, VizibilConfigurareUtilizator, PozitieConfigurareStandard, PozitieConfigurareUtilizator, SelectatGrid, DataColumn1}
            rowMeniuListaResRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMeniuListaResRow)
            Return rowMeniuListaResRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByDataPropertyName(ByVal DataPropertyName As String) As MeniuListaResRow
            Return CType(Me.Rows.Find(New Object() {DataPropertyName}),MeniuListaResRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MeniuListaResDataTable = CType(MyBase.Clone,MeniuListaResDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MeniuListaResDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnDenumireColoana = MyBase.Columns("DenumireColoana")
            Me.columnGrupColoane = MyBase.Columns("GrupColoane")
            Me.columnAgregare = MyBase.Columns("Agregare")
            Me.columnSalvare = MyBase.Columns("Salvare")
            Me.columnPozitieExpresie = MyBase.Columns("PozitieExpresie")
            Me.columnColoanaBazaDate = MyBase.Columns("ColoanaBazaDate")
            Me.columnDataPropertyName = MyBase.Columns("DataPropertyName")
            Me.columnFormat = MyBase.Columns("Format")
            Me.columnText = MyBase.Columns("Text")
            Me.columnOferta = MyBase.Columns("Oferta")
            Me.columnNeactualizat = MyBase.Columns("Neactualizat")
            Me.columnActualizatCAEN = MyBase.Columns("ActualizatCAEN")
            Me.columnActualizatPolinomial = MyBase.Columns("ActualizatPolinomial")
            Me.columnActualizatEuro = MyBase.Columns("ActualizatEuro")
            Me.columnAchizitie = MyBase.Columns("Achizitie")
            Me.columnVizibilConfigurareStandard = MyBase.Columns("VizibilConfigurareStandard")
            Me.columnVizibilConfigurareUtilizator = MyBase.Columns("VizibilConfigurareUtilizator")
            Me.columnPozitieConfigurareStandard = MyBase.Columns("PozitieConfigurareStandard")
            Me.columnPozitieConfigurareUtilizator = MyBase.Columns("PozitieConfigurareUtilizator")
            Me.columnSelectatGrid = MyBase.Columns("SelectatGrid")
            Me.columnDataColumn1 = MyBase.Columns("DataColumn1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnDenumireColoana = New Global.System.Data.DataColumn("DenumireColoana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireColoana)
            Me.columnGrupColoane = New Global.System.Data.DataColumn("GrupColoane", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupColoane)
            Me.columnAgregare = New Global.System.Data.DataColumn("Agregare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgregare)
            Me.columnSalvare = New Global.System.Data.DataColumn("Salvare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalvare)
            Me.columnPozitieExpresie = New Global.System.Data.DataColumn("PozitieExpresie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieExpresie)
            Me.columnColoanaBazaDate = New Global.System.Data.DataColumn("ColoanaBazaDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoanaBazaDate)
            Me.columnDataPropertyName = New Global.System.Data.DataColumn("DataPropertyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPropertyName)
            Me.columnFormat = New Global.System.Data.DataColumn("Format", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormat)
            Me.columnText = New Global.System.Data.DataColumn("Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnText)
            Me.columnOferta = New Global.System.Data.DataColumn("Oferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOferta)
            Me.columnNeactualizat = New Global.System.Data.DataColumn("Neactualizat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNeactualizat)
            Me.columnActualizatCAEN = New Global.System.Data.DataColumn("ActualizatCAEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualizatCAEN)
            Me.columnActualizatPolinomial = New Global.System.Data.DataColumn("ActualizatPolinomial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualizatPolinomial)
            Me.columnActualizatEuro = New Global.System.Data.DataColumn("ActualizatEuro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualizatEuro)
            Me.columnAchizitie = New Global.System.Data.DataColumn("Achizitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAchizitie)
            Me.columnVizibilConfigurareStandard = New Global.System.Data.DataColumn("VizibilConfigurareStandard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizibilConfigurareStandard)
            Me.columnVizibilConfigurareUtilizator = New Global.System.Data.DataColumn("VizibilConfigurareUtilizator", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizibilConfigurareUtilizator)
            Me.columnPozitieConfigurareStandard = New Global.System.Data.DataColumn("PozitieConfigurareStandard", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieConfigurareStandard)
            Me.columnPozitieConfigurareUtilizator = New Global.System.Data.DataColumn("PozitieConfigurareUtilizator", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieConfigurareUtilizator)
            Me.columnSelectatGrid = New Global.System.Data.DataColumn("SelectatGrid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectatGrid)
            Me.columnDataColumn1 = New Global.System.Data.DataColumn("DataColumn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataColumn1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDataPropertyName}, true))
            Me.columnDenumireColoana.AllowDBNull = false
            Me.columnDataPropertyName.AllowDBNull = false
            Me.columnDataPropertyName.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMeniuListaResRow() As MeniuListaResRow
            Return CType(Me.NewRow,MeniuListaResRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MeniuListaResRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MeniuListaResRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MeniuListaResRowChangedEvent) Is Nothing) Then
                RaiseEvent MeniuListaResRowChanged(Me, New MeniuListaResRowChangeEvent(CType(e.Row,MeniuListaResRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MeniuListaResRowChangingEvent) Is Nothing) Then
                RaiseEvent MeniuListaResRowChanging(Me, New MeniuListaResRowChangeEvent(CType(e.Row,MeniuListaResRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MeniuListaResRowDeletedEvent) Is Nothing) Then
                RaiseEvent MeniuListaResRowDeleted(Me, New MeniuListaResRowChangeEvent(CType(e.Row,MeniuListaResRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MeniuListaResRowDeletingEvent) Is Nothing) Then
                RaiseEvent MeniuListaResRowDeleting(Me, New MeniuListaResRowChangeEvent(CType(e.Row,MeniuListaResRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMeniuListaResRow(ByVal row As MeniuListaResRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsLista_2012 = New dsLista_2012()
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
            attribute2.FixedValue = "MeniuListaResDataTable"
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
    Partial Public Class ManoperaDataTable
        Inherits Global.System.Data.TypedTableBase(Of ManoperaRow)
        
        Private columnSelectat As Global.System.Data.DataColumn
        
        Private columnDeSters As Global.System.Data.DataColumn
        
        Private columnNumarResurse As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumireAlternativa As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnSemnificativ As Global.System.Data.DataColumn
        
        Private columnCantitateFaraSpor As Global.System.Data.DataColumn
        
        Private columnSporConsum As Global.System.Data.DataColumn
        
        Private columnCantitateCuSpor As Global.System.Data.DataColumn
        
        Private columnSursaPret As Global.System.Data.DataColumn
        
        Private columnDataPretManual As Global.System.Data.DataColumn
        
        Private columnDataSetarePret As Global.System.Data.DataColumn
        
        Private columnPret As Global.System.Data.DataColumn
        
        Private columnSporPret As Global.System.Data.DataColumn
        
        Private columnPretCuSpor As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnCursEuro As Global.System.Data.DataColumn
        
        Private columnDataPret As Global.System.Data.DataColumn
        
        Private columnPretUnitarIn As Global.System.Data.DataColumn
        
        Private columnPretUnitarIn_BP As Global.System.Data.DataColumn
        
        Private columnValoareIn As Global.System.Data.DataColumn
        
        Private columnPondere As Global.System.Data.DataColumn
        
        Private columnOfertare_TotalOfertat As Global.System.Data.DataColumn
        
        Private columnOfertare_Semnificativ As Global.System.Data.DataColumn
        
        Private columnOfertare_SursaPret As Global.System.Data.DataColumn
        
        Private columnOfertare_DataSetarePret As Global.System.Data.DataColumn
        
        Private columnOfertare_Pret As Global.System.Data.DataColumn
        
        Private columnOfertare_SporPret As Global.System.Data.DataColumn
        
        Private columnOfertare_PretCuSpor As Global.System.Data.DataColumn
        
        Private columnOfertare_Moneda As Global.System.Data.DataColumn
        
        Private columnOfertare_CursEuro As Global.System.Data.DataColumn
        
        Private columnOfertare_DataPret As Global.System.Data.DataColumn
        
        Private columnOfertare_PretUnitarIn As Global.System.Data.DataColumn
        
        Private columnOfertare_ValoareIn As Global.System.Data.DataColumn
        
        Private columnOfertare_Pondere As Global.System.Data.DataColumn
        
        Private columnTotalOfertat As Global.System.Data.DataColumn
        
        Private columnRenuntatAnterior As Global.System.Data.DataColumn
        
        Private columnRenuntat As Global.System.Data.DataColumn
        
        Private columnRealizatAnterior As Global.System.Data.DataColumn
        
        Private columnRealizat As Global.System.Data.DataColumn
        
        Private columnRest As Global.System.Data.DataColumn
        
        Private columnTotalAdaugat As Global.System.Data.DataColumn
        
        Private columnDecontare_DataSetarePret As Global.System.Data.DataColumn
        
        Private columnDecontare_PretOfertare As Global.System.Data.DataColumn
        
        Private columnDecontare_Pret As Global.System.Data.DataColumn
        
        Private columnDecontare_SporPret As Global.System.Data.DataColumn
        
        Private columnDecontare_PretCuSpor As Global.System.Data.DataColumn
        
        Private columnDecontare_Moneda As Global.System.Data.DataColumn
        
        Private columnDecontare_CursEuro As Global.System.Data.DataColumn
        
        Private columnDecontare_DataPret As Global.System.Data.DataColumn
        
        Private columnDecontare_PretUnitarIn As Global.System.Data.DataColumn
        
        Private columnDecontare_ValoareIn As Global.System.Data.DataColumn
        
        Private columnDecontare_Pondere As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceActualizare As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Manopera"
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
        Public ReadOnly Property SelectatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeStersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeSters
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumarResurseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumarResurse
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
        Public ReadOnly Property DenumireAlternativaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireAlternativa
            End Get
        End Property
        
    End Class
    
End Class
