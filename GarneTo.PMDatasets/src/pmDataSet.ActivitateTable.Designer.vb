Option Strict Off
Option Explicit On

Partial Public Class pmDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ActivitateDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        <Global.System.ComponentModel.Browsable(false)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ActivitateRow
            Get
                Return CType(Me.Rows(index),ActivitateRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ActivitateRowChanging As ActivitateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ActivitateRowChanged As ActivitateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ActivitateRowDeleting As ActivitateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ActivitateRowDeleted As ActivitateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddActivitateRow(ByVal row As ActivitateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddActivitateRow( _
                    ByVal idActivitate As Integer,  _
                    ByVal idSalvare As Short,  _
                    ByVal indexInParent As Integer,  _
                    ByVal simbolActivitate As String,  _
                    ByVal codWindoc As Long,  _
                    ByVal denumire As String,  _
                    ByVal dataInceput As Date,  _
                    ByVal dataSfarsit As Date,  _
                    ByVal durata As Integer,  _
                    ByVal procentIncheiat As Short,  _
                    ByVal codObiect As Integer,  _
                    ByVal critica As Boolean,  _
                    ByVal note As String,  _
                    ByVal nrechipe As Integer,  _
                    ByVal numeric1 As Double,  _
                    ByVal numeric2 As Double,  _
                    ByVal numeric3 As Double,  _
                    ByVal numeric4 As Double,  _
                    ByVal numeric5 As Double,  _
                    ByVal text1 As String,  _
                    ByVal text2 As String,  _
                    ByVal text3 As String,  _
                    ByVal text4 As String,  _
                    ByVal text5 As String,  _
                    ByVal data1 As Date,  _
                    ByVal data2 As Date,  _
                    ByVal data3 As Date,  _
                    ByVal data4 As Date,  _
                    ByVal data5 As Date,  _
                    ByVal durataOre As Double,  _
                    ByVal procentRenuntat As Integer,  _
                    ByVal procentAdaugat As Integer,  _
                    ByVal constrangere As Integer,  _
                    ByVal TipCalcul As Integer,  _
                    ByVal nrMuncitori As Integer,  _
                    ByVal nrOreMan As Double,  _
                    ByVal indice As Double,  _
                    ByVal timp1 As String,  _
                    ByVal timp2 As String,  _
                    ByVal s1 As Short,  _
                    ByVal s2 As Short,  _
                    ByVal incheiata As Boolean,  _
                    ByVal afisata As Boolean,  _
                    ByVal cantitate As Double,  _
                    ByVal um As String,  _
                    ByVal DataFixa As Boolean) As ActivitateRow
            Dim rowActivitateRow As ActivitateRow = CType(Me.NewRow,ActivitateRow)
            Dim columnValuesArray() As Object = New Object() {idActivitate, idSalvare, indexInParent, simbolActivitate, codWindoc, denumire, dataInceput, dataSfarsit, durata, procentIncheiat, codObiect, critica, note, nrechipe, numeric1, numeric2, numeric3, numeric4, numeric5, text1, text2, text3, text4, text5, data1, data2, data3, data4, data5, durataOre, procentRenuntat, procentAdaugat, constrangere, TipCalcul, nrMuncitori, nrOreMan, indice, timp1, timp2, s1, s2, incheiata, afisata, cantitate, um, DataFixa}
            rowActivitateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowActivitateRow)
            Return rowActivitateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddActivitateRow( _
                    ByVal idActivitate As Integer,  _
                    ByVal idSalvare As Short,  _
                    ByVal indexInParent As Integer,  _
                    ByVal simbolActivitate As String,  _
                    ByVal codWindoc As Long,  _
                    ByVal denumire As String,  _
                    ByVal dataInceput As Date,  _
                    ByVal dataSfarsit As Date,  _
                    ByVal durata As Integer,  _
                    ByVal procentIncheiat As Short,  _
                    ByVal codObiect As Integer,  _
                    ByVal critica As Boolean,  _
                    ByVal note As String,  _
                    ByVal nrechipe As Integer,  _
                    ByVal numeric1 As Double,  _
                    ByVal numeric2 As Double,  _
                    ByVal numeric3 As Double,  _
                    ByVal numeric4 As Double,  _
                    ByVal numeric5 As Double,  _
                    ByVal text1 As String,  _
                    ByVal text2 As String,  _
                    ByVal text3 As String,  _
                    ByVal text4 As String,  _
                    ByVal text5 As String,  _
                    ByVal data1 As Date,  _
                    ByVal data2 As Date,  _
                    ByVal data3 As Date,  _
                    ByVal data4 As Date,  _
                    ByVal data5 As Date,  _
                    ByVal durataOre As Double,  _
                    ByVal procentRenuntat As Integer,  _
                    ByVal procentAdaugat As Integer,  _
                    ByVal constrangere As Integer,  _
                    ByVal TipCalcul As Integer,  _
                    ByVal nrMuncitori As Integer,  _
                    ByVal nrOreMan As Double,  _
                    ByVal indice As Double,  _
                    ByVal timp1 As String,  _
                    ByVal timp2 As String,  _
                    ByVal s1 As Short,  _
                    ByVal s2 As Short,  _
                    ByVal afisata As Boolean,  _
                    ByVal cantitate As Double,  _
                    ByVal um As String,  _
                    ByVal DataFixa As Boolean) As ActivitateRow
            Dim rowActivitateRow As ActivitateRow = CType(Me.NewRow,ActivitateRow)
            Dim columnValuesArray() As Object = New Object() {idActivitate, idSalvare, indexInParent, simbolActivitate, codWindoc, denumire, dataInceput, dataSfarsit, durata, procentIncheiat, codObiect, critica, note, nrechipe, numeric1, numeric2, numeric3, numeric4, numeric5, text1, text2, text3, text4, text5, data1, data2, data3, data4, data5, durataOre, procentRenuntat, procentAdaugat, constrangere, TipCalcul, nrMuncitori, nrOreMan, indice, timp1, timp2, s1, s2, Nothing, afisata, cantitate, um, DataFixa}
            rowActivitateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowActivitateRow)
            Return rowActivitateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByidActivitateidSalvare(ByVal idActivitate As Integer, ByVal idSalvare As Short) As ActivitateRow
            Return CType(Me.Rows.Find(New Object() {idActivitate, idSalvare}),ActivitateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ActivitateDataTable = CType(MyBase.Clone,ActivitateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ActivitateDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnidActivitate = MyBase.Columns("idActivitate")
            Me.columnidSalvare = MyBase.Columns("idSalvare")
            Me.columnindexInParent = MyBase.Columns("indexInParent")
            Me.columnsimbolActivitate = MyBase.Columns("simbolActivitate")
            Me.columncodWindoc = MyBase.Columns("codWindoc")
            Me.columndenumire = MyBase.Columns("denumire")
            Me.columndataInceput = MyBase.Columns("dataInceput")
            Me.columndataSfarsit = MyBase.Columns("dataSfarsit")
            Me.columndurata = MyBase.Columns("durata")
            Me.columnprocentIncheiat = MyBase.Columns("procentIncheiat")
            Me.columncodObiect = MyBase.Columns("codObiect")
            Me.columncritica = MyBase.Columns("critica")
            Me.columnnote = MyBase.Columns("note")
            Me.columnnrechipe = MyBase.Columns("nrechipe")
            Me.columnnumeric1 = MyBase.Columns("numeric1")
            Me.columnnumeric2 = MyBase.Columns("numeric2")
            Me.columnnumeric3 = MyBase.Columns("numeric3")
            Me.columnnumeric4 = MyBase.Columns("numeric4")
            Me.columnnumeric5 = MyBase.Columns("numeric5")
            Me.columntext1 = MyBase.Columns("text1")
            Me.columntext2 = MyBase.Columns("text2")
            Me.columntext3 = MyBase.Columns("text3")
            Me.columntext4 = MyBase.Columns("text4")
            Me.columntext5 = MyBase.Columns("text5")
            Me.columndata1 = MyBase.Columns("data1")
            Me.columndata2 = MyBase.Columns("data2")
            Me.columndata3 = MyBase.Columns("data3")
            Me.columndata4 = MyBase.Columns("data4")
            Me.columndata5 = MyBase.Columns("data5")
            Me.columndurataOre = MyBase.Columns("durataOre")
            Me.columnprocentRenuntat = MyBase.Columns("procentRenuntat")
            Me.columnprocentAdaugat = MyBase.Columns("procentAdaugat")
            Me.columnconstrangere = MyBase.Columns("constrangere")
            Me.columnTipCalcul = MyBase.Columns("TipCalcul")
            Me.columnnrMuncitori = MyBase.Columns("nrMuncitori")
            Me.columnnrOreMan = MyBase.Columns("nrOreMan")
            Me.columnindice = MyBase.Columns("indice")
            Me.columntimp1 = MyBase.Columns("timp1")
            Me.columntimp2 = MyBase.Columns("timp2")
            Me.columns1 = MyBase.Columns("s1")
            Me.columns2 = MyBase.Columns("s2")
            Me.columnincheiata = MyBase.Columns("incheiata")
            Me.columnafisata = MyBase.Columns("afisata")
            Me.columncantitate = MyBase.Columns("cantitate")
            Me.columnum = MyBase.Columns("um")
            Me.columnDataFixa = MyBase.Columns("DataFixa")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnidActivitate = New Global.System.Data.DataColumn("idActivitate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidActivitate)
            Me.columnidSalvare = New Global.System.Data.DataColumn("idSalvare", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidSalvare)
            Me.columnindexInParent = New Global.System.Data.DataColumn("indexInParent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindexInParent)
            Me.columnsimbolActivitate = New Global.System.Data.DataColumn("simbolActivitate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsimbolActivitate)
            Me.columncodWindoc = New Global.System.Data.DataColumn("codWindoc", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodWindoc)
            Me.columndenumire = New Global.System.Data.DataColumn("denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenumire)
            Me.columndataInceput = New Global.System.Data.DataColumn("dataInceput", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndataInceput)
            Me.columndataSfarsit = New Global.System.Data.DataColumn("dataSfarsit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndataSfarsit)
            Me.columndurata = New Global.System.Data.DataColumn("durata", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndurata)
            Me.columnprocentIncheiat = New Global.System.Data.DataColumn("procentIncheiat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprocentIncheiat)
            Me.columncodObiect = New Global.System.Data.DataColumn("codObiect", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodObiect)
            Me.columncritica = New Global.System.Data.DataColumn("critica", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncritica)
            Me.columnnote = New Global.System.Data.DataColumn("note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote)
            Me.columnnrechipe = New Global.System.Data.DataColumn("nrechipe", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrechipe)
            Me.columnnumeric1 = New Global.System.Data.DataColumn("numeric1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeric1)
            Me.columnnumeric2 = New Global.System.Data.DataColumn("numeric2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeric2)
            Me.columnnumeric3 = New Global.System.Data.DataColumn("numeric3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeric3)
            Me.columnnumeric4 = New Global.System.Data.DataColumn("numeric4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeric4)
            Me.columnnumeric5 = New Global.System.Data.DataColumn("numeric5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeric5)
            Me.columntext1 = New Global.System.Data.DataColumn("text1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext1)
            Me.columntext2 = New Global.System.Data.DataColumn("text2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext2)
            Me.columntext3 = New Global.System.Data.DataColumn("text3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext3)
            Me.columntext4 = New Global.System.Data.DataColumn("text4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext4)
            Me.columntext5 = New Global.System.Data.DataColumn("text5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext5)
            Me.columndata1 = New Global.System.Data.DataColumn("data1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata1)
            Me.columndata2 = New Global.System.Data.DataColumn("data2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata2)
            Me.columndata3 = New Global.System.Data.DataColumn("data3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata3)
            Me.columndata4 = New Global.System.Data.DataColumn("data4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata4)
            Me.columndata5 = New Global.System.Data.DataColumn("data5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata5)
            Me.columndurataOre = New Global.System.Data.DataColumn("durataOre", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndurataOre)
            Me.columnprocentRenuntat = New Global.System.Data.DataColumn("procentRenuntat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprocentRenuntat)
            Me.columnprocentAdaugat = New Global.System.Data.DataColumn("procentAdaugat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprocentAdaugat)
            Me.columnconstrangere = New Global.System.Data.DataColumn("constrangere", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconstrangere)
            Me.columnTipCalcul = New Global.System.Data.DataColumn("TipCalcul", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipCalcul)
            Me.columnnrMuncitori = New Global.System.Data.DataColumn("nrMuncitori", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrMuncitori)
            Me.columnnrOreMan = New Global.System.Data.DataColumn("nrOreMan", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrOreMan)
            Me.columnindice = New Global.System.Data.DataColumn("indice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindice)
            Me.columntimp1 = New Global.System.Data.DataColumn("timp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimp1)
            Me.columntimp2 = New Global.System.Data.DataColumn("timp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimp2)
            Me.columns1 = New Global.System.Data.DataColumn("s1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns1)
            Me.columns2 = New Global.System.Data.DataColumn("s2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns2)
            Me.columnincheiata = New Global.System.Data.DataColumn("incheiata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnincheiata)
            Me.columnafisata = New Global.System.Data.DataColumn("afisata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnafisata)
            Me.columncantitate = New Global.System.Data.DataColumn("cantitate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantitate)
            Me.columnum = New Global.System.Data.DataColumn("um", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnum)
            Me.columnDataFixa = New Global.System.Data.DataColumn("DataFixa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFixa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidActivitate, Me.columnidSalvare}, true))
            Me.columnidActivitate.AllowDBNull = false
            Me.columnidSalvare.AllowDBNull = false
            Me.columnsimbolActivitate.MaxLength = 10
            Me.columndenumire.MaxLength = 255
            Me.columnnote.MaxLength = 536870910
            Me.columntext1.MaxLength = 255
            Me.columntext2.MaxLength = 255
            Me.columntext3.MaxLength = 255
            Me.columntext4.MaxLength = 255
            Me.columntext5.MaxLength = 255
            Me.columnprocentRenuntat.DefaultValue = CType(0,Integer)
            Me.columnprocentAdaugat.DefaultValue = CType(0,Integer)
            Me.columntimp1.DefaultValue = CType("0",String)
            Me.columntimp2.DefaultValue = CType("0",String)
            Me.columnincheiata.ReadOnly = true
            Me.columnum.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewActivitateRow() As ActivitateRow
            Return CType(Me.NewRow,ActivitateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ActivitateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ActivitateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitExpressions()
            Me.incheiataColumn.Expression = "IIF(procentIncheiat=100, True, False)"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ActivitateRowChanged(Me, New ActivitateRowChangeEvent(CType(e.Row,ActivitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ActivitateRowChanging(Me, New ActivitateRowChangeEvent(CType(e.Row,ActivitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ActivitateRowDeleted(Me, New ActivitateRowChangeEvent(CType(e.Row,ActivitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ActivitateRowDeleting(Me, New ActivitateRowChangeEvent(CType(e.Row,ActivitateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveActivitateRow(ByVal row As ActivitateRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As pmDataSet = New pmDataSet()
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
            attribute2.FixedValue = "ActivitateDataTable"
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
    Partial Public Class AtasataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnidActivitate As Global.System.Data.DataColumn
        
        Private columnidResursa As Global.System.Data.DataColumn
        
        Private columncantitate As Global.System.Data.DataColumn
        
        Private columnidSalvare As Global.System.Data.DataColumn
        
        Private columnpret As Global.System.Data.DataColumn
        
        Private columntip As Global.System.Data.DataColumn
        
        Private columndenumireRes As Global.System.Data.DataColumn
        
        Private columnum As Global.System.Data.DataColumn
        
        Private columncodres As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "Atasata"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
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
