Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportWinDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StructuraDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of StructuraDevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codArticolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodArticol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodRecapitulatie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitateDeviz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codProvenientaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodProvenienta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipUtilajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipUtilaj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codResursaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodResursa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codParinteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodParinte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NivelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNivel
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As StructuraDevizRow
            Get
                Return CType(Me.Rows(index),StructuraDevizRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraDevizRowChanging As StructuraDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraDevizRowChanged As StructuraDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraDevizRowDeleting As StructuraDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraDevizRowDeleted As StructuraDevizRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddStructuraDevizRow(ByVal row As StructuraDevizRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddStructuraDevizRow(ByVal AutoNrCorectat As Long, ByVal parentSheetsRowByFK_Sheets_StructuraDeviz As SheetsRow, ByVal Tip As String, ByVal Pozitie As String, ByVal PozitieGrup As String, ByVal Simbol As String, ByVal Denumire As String, ByVal CantitateArticol As String, ByVal CantitateinArticol As String, ByVal CantitateTotala As String, ByVal Um As String, ByVal Pret As String, ByVal PretMat As String, ByVal PretMan As String, ByVal PretUti As String, ByVal PretTr As String, ByVal SporMan As String, ByVal SporMat As String, ByVal SporUti As String, ByVal PretTotal As String, ByVal Moneda As String, ByVal NotaSubsol As String, ByVal Provenienta As String, ByVal CodPretAuto As String, ByVal Distanta As String, ByVal PretAuto As String, ByVal MonedaPretAuto As String, ByVal CursEuroDeviz As String, ByVal TipPret As String, ByVal Greutate As String, ByVal codArticol As String, ByVal codRecapitulatie As String, ByVal CantitateDeviz As String, ByVal codProvenienta As String, ByVal TipUtilaj As String, ByVal codResursa As Long, ByVal codParinte As Long, ByVal Nivel As Long) As StructuraDevizRow
            Dim rowStructuraDevizRow As StructuraDevizRow = CType(Me.NewRow,StructuraDevizRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, AutoNrCorectat, Nothing, Tip, Pozitie, PozitieGrup, Simbol, Denumire, CantitateArticol, CantitateinArticol, CantitateTotala, Um, Pret, PretMat, PretMan, PretUti, PretTr, SporMan, SporMat, SporUti, PretTotal, Moneda, NotaSubsol, Provenienta, CodPretAuto, Distanta, PretAuto, MonedaPretAuto, CursEuroDeviz, TipPret, Greutate, codArticol, codRecapitulatie, CantitateDeviz, codProvenienta, TipUtilaj, codResursa, codParinte, Nivel}
            If (Not (parentSheetsRowByFK_Sheets_StructuraDeviz) Is Nothing) Then
                columnValuesArray(2) = parentSheetsRowByFK_Sheets_StructuraDeviz(0)
            End If
            rowStructuraDevizRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStructuraDevizRow)
            Return rowStructuraDevizRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StructuraDevizDataTable = CType(MyBase.Clone,StructuraDevizDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StructuraDevizDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnAutoNrCorectat = MyBase.Columns("AutoNrCorectat")
            Me.columnSheetName = MyBase.Columns("SheetName")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnPozitieGrup = MyBase.Columns("PozitieGrup")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnCantitateArticol = MyBase.Columns("CantitateArticol")
            Me.columnCantitateinArticol = MyBase.Columns("CantitateinArticol")
            Me.columnCantitateTotala = MyBase.Columns("CantitateTotala")
            Me.columnUm = MyBase.Columns("Um")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnPretMat = MyBase.Columns("PretMat")
            Me.columnPretMan = MyBase.Columns("PretMan")
            Me.columnPretUti = MyBase.Columns("PretUti")
            Me.columnPretTr = MyBase.Columns("PretTr")
            Me.columnSporMan = MyBase.Columns("SporMan")
            Me.columnSporMat = MyBase.Columns("SporMat")
            Me.columnSporUti = MyBase.Columns("SporUti")
            Me.columnPretTotal = MyBase.Columns("PretTotal")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnNotaSubsol = MyBase.Columns("NotaSubsol")
            Me.columnProvenienta = MyBase.Columns("Provenienta")
            Me.columnCodPretAuto = MyBase.Columns("CodPretAuto")
            Me.columnDistanta = MyBase.Columns("Distanta")
            Me.columnPretAuto = MyBase.Columns("PretAuto")
            Me.columnMonedaPretAuto = MyBase.Columns("MonedaPretAuto")
            Me.columnCursEuroDeviz = MyBase.Columns("CursEuroDeviz")
            Me.columnTipPret = MyBase.Columns("TipPret")
            Me.columnGreutate = MyBase.Columns("Greutate")
            Me.columncodArticol = MyBase.Columns("codArticol")
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columnCantitateDeviz = MyBase.Columns("CantitateDeviz")
            Me.columncodProvenienta = MyBase.Columns("codProvenienta")
            Me.columnTipUtilaj = MyBase.Columns("TipUtilaj")
            Me.columncodResursa = MyBase.Columns("codResursa")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columnNivel = MyBase.Columns("Nivel")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAutoNr = New Global.System.Data.DataColumn("AutoNr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNr)
            Me.columnAutoNrCorectat = New Global.System.Data.DataColumn("AutoNrCorectat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNrCorectat)
            Me.columnSheetName = New Global.System.Data.DataColumn("SheetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSheetName)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnPozitieGrup = New Global.System.Data.DataColumn("PozitieGrup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieGrup)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnCantitateArticol = New Global.System.Data.DataColumn("CantitateArticol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateArticol)
            Me.columnCantitateinArticol = New Global.System.Data.DataColumn("CantitateinArticol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateinArticol)
            Me.columnCantitateTotala = New Global.System.Data.DataColumn("CantitateTotala", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateTotala)
            Me.columnUm = New Global.System.Data.DataColumn("Um", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUm)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnPretMat = New Global.System.Data.DataColumn("PretMat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretMat)
            Me.columnPretMan = New Global.System.Data.DataColumn("PretMan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretMan)
            Me.columnPretUti = New Global.System.Data.DataColumn("PretUti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUti)
            Me.columnPretTr = New Global.System.Data.DataColumn("PretTr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTr)
            Me.columnSporMan = New Global.System.Data.DataColumn("SporMan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMan)
            Me.columnSporMat = New Global.System.Data.DataColumn("SporMat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMat)
            Me.columnSporUti = New Global.System.Data.DataColumn("SporUti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporUti)
            Me.columnPretTotal = New Global.System.Data.DataColumn("PretTotal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaSubsol)
            Me.columnProvenienta = New Global.System.Data.DataColumn("Provenienta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvenienta)
            Me.columnCodPretAuto = New Global.System.Data.DataColumn("CodPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodPretAuto)
            Me.columnDistanta = New Global.System.Data.DataColumn("Distanta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistanta)
            Me.columnPretAuto = New Global.System.Data.DataColumn("PretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAuto)
            Me.columnMonedaPretAuto = New Global.System.Data.DataColumn("MonedaPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaPretAuto)
            Me.columnCursEuroDeviz = New Global.System.Data.DataColumn("CursEuroDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroDeviz)
            Me.columnTipPret = New Global.System.Data.DataColumn("TipPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipPret)
            Me.columnGreutate = New Global.System.Data.DataColumn("Greutate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutate)
            Me.columncodArticol = New Global.System.Data.DataColumn("codArticol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodArticol)
            Me.columncodRecapitulatie = New Global.System.Data.DataColumn("codRecapitulatie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatie)
            Me.columnCantitateDeviz = New Global.System.Data.DataColumn("CantitateDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateDeviz)
            Me.columncodProvenienta = New Global.System.Data.DataColumn("codProvenienta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodProvenienta)
            Me.columnTipUtilaj = New Global.System.Data.DataColumn("TipUtilaj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipUtilaj)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursa)
            Me.columncodParinte = New Global.System.Data.DataColumn("codParinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodParinte)
            Me.columnNivel = New Global.System.Data.DataColumn("Nivel", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivel)
            Me.columnAutoNr.AutoIncrement = true
            Me.columnAutoNr.AutoIncrementSeed = 1
            Me.columnCantitateArticol.DefaultValue = CType("0",String)
            Me.columnCantitateinArticol.DefaultValue = CType("0",String)
            Me.columnCantitateTotala.DefaultValue = CType("0",String)
            Me.columnPret.DefaultValue = CType("0",String)
            Me.columnPretMat.DefaultValue = CType("0",String)
            Me.columnPretMan.DefaultValue = CType("0",String)
            Me.columnPretUti.DefaultValue = CType("0",String)
            Me.columnPretTr.DefaultValue = CType("0",String)
            Me.columnSporMan.DefaultValue = CType("0",String)
            Me.columnSporMat.DefaultValue = CType("0",String)
            Me.columnSporUti.DefaultValue = CType("0",String)
            Me.columnPretTotal.DefaultValue = CType("0",String)
            Me.columnMoneda.DefaultValue = CType("lei",String)
            Me.columnDistanta.DefaultValue = CType("0",String)
            Me.columnPretAuto.DefaultValue = CType("0",String)
            Me.columnMonedaPretAuto.DefaultValue = CType("lei",String)
            Me.columnCursEuroDeviz.DefaultValue = CType("1",String)
            Me.columnGreutate.DefaultValue = CType("0",String)
            Me.columnCantitateDeviz.DefaultValue = CType("1",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewStructuraDevizRow() As StructuraDevizRow
            Return CType(Me.NewRow,StructuraDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StructuraDevizRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StructuraDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.StructuraDevizRowChangedEvent) Is Nothing) Then
                RaiseEvent StructuraDevizRowChanged(Me, New StructuraDevizRowChangeEvent(CType(e.Row,StructuraDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.StructuraDevizRowChangingEvent) Is Nothing) Then
                RaiseEvent StructuraDevizRowChanging(Me, New StructuraDevizRowChangeEvent(CType(e.Row,StructuraDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.StructuraDevizRowDeletedEvent) Is Nothing) Then
                RaiseEvent StructuraDevizRowDeleted(Me, New StructuraDevizRowChangeEvent(CType(e.Row,StructuraDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.StructuraDevizRowDeletingEvent) Is Nothing) Then
                RaiseEvent StructuraDevizRowDeleting(Me, New StructuraDevizRowChangeEvent(CType(e.Row,StructuraDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveStructuraDevizRow(ByVal row As StructuraDevizRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsImportWinDoc = New dsImportWinDoc()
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
            attribute2.FixedValue = "StructuraDevizDataTable"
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
    Partial Public Class SheetsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SheetsRow)
        
        Private columnSheetName As Global.System.Data.DataColumn
        
        Private columnNrLiniiDeviz As Global.System.Data.DataColumn
        
        Private columnNrLiniiEchipamente As Global.System.Data.DataColumn
        
        Private columncodStructuraInvestitie As Global.System.Data.DataColumn
        
        Private columncodStructuraObiect As Global.System.Data.DataColumn
        
        Private columncodStructuraDeviz As Global.System.Data.DataColumn
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        Private columncodStructuraEchipament As Global.System.Data.DataColumn
        
        Private columnDenumireInvestitie As Global.System.Data.DataColumn
        
        Private columnDenumireObiect As Global.System.Data.DataColumn
        
        Private columnDenumireDeviz As Global.System.Data.DataColumn
        
        Private columnDenumireListaEchipamente As Global.System.Data.DataColumn
        
        Private columnPozitieDevizInExcel As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnSimbolDeviz As Global.System.Data.DataColumn
        
        Private columnCursEuro As Global.System.Data.DataColumn
        
        Private columnCursEuroInvestitie As Global.System.Data.DataColumn
        
        Private columnTVA As Global.System.Data.DataColumn
        
        Private columnTVAInvestitie As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Sheets"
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
        
    End Class
    
End Class
