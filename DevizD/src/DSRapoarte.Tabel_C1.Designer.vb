Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Tabel_C1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C1Row)
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnNumarGrup As Global.System.Data.DataColumn
        
        Private columnNewPageBefore As Global.System.Data.DataColumn
        
        Private columncodParinte As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columnAnExecutie As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnNrCrt As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnDataInceput As Global.System.Data.DataColumn
        
        Private columnDataSfarsit As Global.System.Data.DataColumn
        
        Private columnLunaInceput As Global.System.Data.DataColumn
        
        Private columnLunaSfarsit As Global.System.Data.DataColumn
        
        Private columnDataInceputLinie As Global.System.Data.DataColumn
        
        Private columnDataSfarsitLinie As Global.System.Data.DataColumn
        
        Private columnCantitateTotal As Global.System.Data.DataColumn
        
        Private columnValoareTotal As Global.System.Data.DataColumn
        
        Private columnNrLuniTotal As Global.System.Data.DataColumn
        
        Private columnCantitateAnuala As Global.System.Data.DataColumn
        
        Private columnValoareAnuala As Global.System.Data.DataColumn
        
        Private columnNrLuniAnCurent As Global.System.Data.DataColumn
        
        Private columnLuna01 As Global.System.Data.DataColumn
        
        Private columnLuna02 As Global.System.Data.DataColumn
        
        Private columnLuna03 As Global.System.Data.DataColumn
        
        Private columnLuna04 As Global.System.Data.DataColumn
        
        Private columnLuna05 As Global.System.Data.DataColumn
        
        Private columnLuna06 As Global.System.Data.DataColumn
        
        Private columnLuna07 As Global.System.Data.DataColumn
        
        Private columnLuna08 As Global.System.Data.DataColumn
        
        Private columnLuna09 As Global.System.Data.DataColumn
        
        Private columnLuna10 As Global.System.Data.DataColumn
        
        Private columnLuna11 As Global.System.Data.DataColumn
        
        Private columnLuna12 As Global.System.Data.DataColumn
        
        Private columnLuna01V As Global.System.Data.DataColumn
        
        Private columnLuna02V As Global.System.Data.DataColumn
        
        Private columnLuna03V As Global.System.Data.DataColumn
        
        Private columnLuna04V As Global.System.Data.DataColumn
        
        Private columnLuna05V As Global.System.Data.DataColumn
        
        Private columnLuna06V As Global.System.Data.DataColumn
        
        Private columnLuna07V As Global.System.Data.DataColumn
        
        Private columnLuna08V As Global.System.Data.DataColumn
        
        Private columnLuna09V As Global.System.Data.DataColumn
        
        Private columnLuna10V As Global.System.Data.DataColumn
        
        Private columnLuna11V As Global.System.Data.DataColumn
        
        Private columnLuna12V As Global.System.Data.DataColumn
        
        Private columnSurpressed As Global.System.Data.DataColumn
        
        Private columnStil As Global.System.Data.DataColumn
        
        Private columnLuna01Str As Global.System.Data.DataColumn
        
        Private columnLuna02Str As Global.System.Data.DataColumn
        
        Private columnLuna03Str As Global.System.Data.DataColumn
        
        Private columnLuna04Str As Global.System.Data.DataColumn
        
        Private columnLuna05Str As Global.System.Data.DataColumn
        
        Private columnLuna06Str As Global.System.Data.DataColumn
        
        Private columnLuna07Str As Global.System.Data.DataColumn
        
        Private columnLuna08Str As Global.System.Data.DataColumn
        
        Private columnLuna09Str As Global.System.Data.DataColumn
        
        Private columnLuna10Str As Global.System.Data.DataColumn
        
        Private columnLuna11Str As Global.System.Data.DataColumn
        
        Private columnLuna12Str As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tabel_C1"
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
        Public ReadOnly Property NumarGrupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumarGrup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NewPageBeforeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewPageBefore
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
        Public ReadOnly Property codStructuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodStructura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AnExecutieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnExecutie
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NrCrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNrCrt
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
        Public ReadOnly Property DataInceputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInceput
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataSfarsitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSfarsit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LunaInceputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunaInceput
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LunaSfarsitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunaSfarsit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataInceputLinieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInceputLinie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataSfarsitLinieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSfarsitLinie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitateTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NrLuniTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNrLuniTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateAnualaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitateAnuala
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareAnualaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareAnuala
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NrLuniAnCurentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNrLuniAnCurent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna08
            End Get
        End Property
        
    End Class
    
    Partial Public Class ReteteExplicitateDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReteteExplicitateRow)
        
        Private columncodVarianta As Global.System.Data.DataColumn
        
        Private columnSimbolIndicator As Global.System.Data.DataColumn
        
        Private columnSimbolCapitol As Global.System.Data.DataColumn
        
        Private columnSimbolArticol As Global.System.Data.DataColumn
        
        Private columnSimbolVarianta As Global.System.Data.DataColumn
        
        Private columnIndicator As Global.System.Data.DataColumn
        
        Private columnCapitol As Global.System.Data.DataColumn
        
        Private columnArticol As Global.System.Data.DataColumn
        
        Private columnVarianta As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnUMArt As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columncod As Global.System.Data.DataColumn
        
        Private columnTipResursa As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReteteExplicitateRowChanged As ReteteExplicitateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReteteExplicitateRowDeleting As ReteteExplicitateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReteteExplicitateRowDeleted As ReteteExplicitateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReteteExplicitateRow(ByVal row As ReteteExplicitateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReteteExplicitateRow(ByVal codVarianta As Long, ByVal SimbolIndicator As String, ByVal SimbolCapitol As String, ByVal SimbolArticol As String, ByVal SimbolVarianta As String, ByVal Indicator As String, ByVal Capitol As String, ByVal Articol As String, ByVal Varianta As String, ByVal Simbol As String, ByVal UMArt As String, ByVal Pozitie As Long, ByVal cod As String, ByVal TipResursa As String, ByVal Denumire As String, ByVal Cantitate As Decimal, ByVal UM As String) As ReteteExplicitateRow
            Dim rowReteteExplicitateRow As ReteteExplicitateRow = CType(Me.NewRow,ReteteExplicitateRow)
            Dim columnValuesArray() As Object = New Object() {codVarianta, SimbolIndicator, SimbolCapitol, SimbolArticol, SimbolVarianta, Indicator, Capitol, Articol, Varianta, Simbol, UMArt, Pozitie, cod, TipResursa, Denumire, Cantitate, UM}
            rowReteteExplicitateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReteteExplicitateRow)
            Return rowReteteExplicitateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReteteExplicitateDataTable = CType(MyBase.Clone,ReteteExplicitateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReteteExplicitateDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodVarianta = MyBase.Columns("codVarianta")
            Me.columnSimbolIndicator = MyBase.Columns("SimbolIndicator")
            Me.columnSimbolCapitol = MyBase.Columns("SimbolCapitol")
            Me.columnSimbolArticol = MyBase.Columns("SimbolArticol")
            Me.columnSimbolVarianta = MyBase.Columns("SimbolVarianta")
            Me.columnIndicator = MyBase.Columns("Indicator")
            Me.columnCapitol = MyBase.Columns("Capitol")
            Me.columnArticol = MyBase.Columns("Articol")
            Me.columnVarianta = MyBase.Columns("Varianta")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnUMArt = MyBase.Columns("UMArt")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columncod = MyBase.Columns("cod")
            Me.columnTipResursa = MyBase.Columns("TipResursa")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnUM = MyBase.Columns("UM")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodVarianta = New Global.System.Data.DataColumn("codVarianta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodVarianta)
            Me.columnSimbolIndicator = New Global.System.Data.DataColumn("SimbolIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolIndicator)
            Me.columnSimbolCapitol = New Global.System.Data.DataColumn("SimbolCapitol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolCapitol)
            Me.columnSimbolArticol = New Global.System.Data.DataColumn("SimbolArticol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolArticol)
            Me.columnSimbolVarianta = New Global.System.Data.DataColumn("SimbolVarianta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolVarianta)
            Me.columnIndicator = New Global.System.Data.DataColumn("Indicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndicator)
            Me.columnCapitol = New Global.System.Data.DataColumn("Capitol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapitol)
            Me.columnArticol = New Global.System.Data.DataColumn("Articol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArticol)
            Me.columnVarianta = New Global.System.Data.DataColumn("Varianta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVarianta)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnUMArt = New Global.System.Data.DataColumn("UMArt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMArt)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columncod = New Global.System.Data.DataColumn("cod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod)
            Me.columnTipResursa = New Global.System.Data.DataColumn("TipResursa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipResursa)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columncodVarianta.AllowDBNull = false
            Me.columnArticol.MaxLength = 2147483647
            Me.columnSimbol.MaxLength = 510
            Me.columnUMArt.MaxLength = 255
            Me.columnPozitie.AllowDBNull = false
            Me.columncod.MaxLength = 255
            Me.columnTipResursa.AllowDBNull = false
            Me.columnTipResursa.MaxLength = 12
            Me.columnDenumire.MaxLength = 255
            Me.columnUM.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewReteteExplicitateRow() As ReteteExplicitateRow
            Return CType(Me.NewRow,ReteteExplicitateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReteteExplicitateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReteteExplicitateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReteteExplicitateRowChanged(Me, New ReteteExplicitateRowChangeEvent(CType(e.Row,ReteteExplicitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReteteExplicitateRowChanging(Me, New ReteteExplicitateRowChangeEvent(CType(e.Row,ReteteExplicitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReteteExplicitateRowDeleted(Me, New ReteteExplicitateRowChangeEvent(CType(e.Row,ReteteExplicitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReteteExplicitateRowDeleting(Me, New ReteteExplicitateRowChangeEvent(CType(e.Row,ReteteExplicitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveReteteExplicitateRow(ByVal row As ReteteExplicitateRow)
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
            attribute2.FixedValue = "ReteteExplicitateDataTable"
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
    
End Class
