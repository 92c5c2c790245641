Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportResurseXLS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EchipamenteDataTable
        Inherits Global.System.Data.TypedTableBase(Of EchipamenteRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUM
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
        Public ReadOnly Property PretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataStr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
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
        Public ReadOnly Property ParametriiTeh_Func_CaietSarciniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametriiTeh_Func_CaietSarcini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecificatiiPerformanta_CaietSarciniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecificatiiPerformanta_CaietSarcini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiConformitate_CaietSarciniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiConformitate_CaietSarcini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiGarantii_CaietSarciniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiGarantii_CaietSarcini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlteConditii_CaietSarciniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlteConditii_CaietSarcini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParametriiTeh_Func_ProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametriiTeh_Func_Producator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecificatiiPerformanta_ProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecificatiiPerformanta_Producator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiConformitate_ProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiConformitate_Producator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConditiiGarantii_ProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConditiiGarantii_Producator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlteConditii_ProducatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlteConditii_Producator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeProducator_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeProducator_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeProducator_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeProducator_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeProducator_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeProducator_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeProducator_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeProducator_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeProducator_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeProducator_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EroareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEroare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MesajErrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesajErr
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EchipamenteRow
            Get
                Return CType(Me.Rows(index),EchipamenteRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEchipamenteRow(ByVal row As EchipamenteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEchipamenteRow( _
                    ByVal NumeSheet As String,  _
                    ByVal NumarLinie As Integer,  _
                    ByVal Cod As String,  _
                    ByVal Echipament As String,  _
                    ByVal UM As String,  _
                    ByVal Furnizor As String,  _
                    ByVal Pret As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal DataStr As String,  _
                    ByVal Data As Date,  _
                    ByVal FisaTehnica As String,  _
                    ByVal ParametriiTeh_Func_CaietSarcini As String,  _
                    ByVal SpecificatiiPerformanta_CaietSarcini As String,  _
                    ByVal ConditiiConformitate_CaietSarcini As String,  _
                    ByVal ConditiiGarantii_CaietSarcini As String,  _
                    ByVal AlteConditii_CaietSarcini As String,  _
                    ByVal ParametriiTeh_Func_Producator As String,  _
                    ByVal SpecificatiiPerformanta_Producator As String,  _
                    ByVal ConditiiConformitate_Producator As String,  _
                    ByVal ConditiiGarantii_Producator As String,  _
                    ByVal AlteConditii_Producator As String,  _
                    ByVal NumeProducator_1 As String,  _
                    ByVal NumeProducator_2 As String,  _
                    ByVal NumeProducator_3 As String,  _
                    ByVal NumeProducator_4 As String,  _
                    ByVal NumeProducator_5 As String,  _
                    ByVal Eroare As Boolean,  _
                    ByVal MesajErr As String) As EchipamenteRow
            Dim rowEchipamenteRow As EchipamenteRow = CType(Me.NewRow,EchipamenteRow)
            Dim columnValuesArray() As Object = New Object() {NumeSheet, NumarLinie, Cod, Echipament, UM, Furnizor, Pret, Moneda, DataStr, Data, FisaTehnica, ParametriiTeh_Func_CaietSarcini, SpecificatiiPerformanta_CaietSarcini, ConditiiConformitate_CaietSarcini, ConditiiGarantii_CaietSarcini, AlteConditii_CaietSarcini, ParametriiTeh_Func_Producator, SpecificatiiPerformanta_Producator, ConditiiConformitate_Producator, ConditiiGarantii_Producator, AlteConditii_Producator, NumeProducator_1, NumeProducator_2, NumeProducator_3, NumeProducator_4, NumeProducator_5, Eroare, MesajErr}
            rowEchipamenteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEchipamenteRow)
            Return rowEchipamenteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EchipamenteDataTable = CType(MyBase.Clone,EchipamenteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EchipamenteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNumeSheet = MyBase.Columns("NumeSheet")
            Me.columnNumarLinie = MyBase.Columns("NumarLinie")
            Me.columnCod = MyBase.Columns("Cod")
            Me.columnEchipament = MyBase.Columns("Echipament")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnFurnizor = MyBase.Columns("Furnizor")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnDataStr = MyBase.Columns("DataStr")
            Me.columnData = MyBase.Columns("Data")
            Me.columnFisaTehnica = MyBase.Columns("FisaTehnica")
            Me.columnParametriiTeh_Func_CaietSarcini = MyBase.Columns("ParametriiTeh_Func_CaietSarcini")
            Me.columnSpecificatiiPerformanta_CaietSarcini = MyBase.Columns("SpecificatiiPerformanta_CaietSarcini")
            Me.columnConditiiConformitate_CaietSarcini = MyBase.Columns("ConditiiConformitate_CaietSarcini")
            Me.columnConditiiGarantii_CaietSarcini = MyBase.Columns("ConditiiGarantii_CaietSarcini")
            Me.columnAlteConditii_CaietSarcini = MyBase.Columns("AlteConditii_CaietSarcini")
            Me.columnParametriiTeh_Func_Producator = MyBase.Columns("ParametriiTeh_Func_Producator")
            Me.columnSpecificatiiPerformanta_Producator = MyBase.Columns("SpecificatiiPerformanta_Producator")
            Me.columnConditiiConformitate_Producator = MyBase.Columns("ConditiiConformitate_Producator")
            Me.columnConditiiGarantii_Producator = MyBase.Columns("ConditiiGarantii_Producator")
            Me.columnAlteConditii_Producator = MyBase.Columns("AlteConditii_Producator")
            Me.columnNumeProducator_1 = MyBase.Columns("NumeProducator_1")
            Me.columnNumeProducator_2 = MyBase.Columns("NumeProducator_2")
            Me.columnNumeProducator_3 = MyBase.Columns("NumeProducator_3")
            Me.columnNumeProducator_4 = MyBase.Columns("NumeProducator_4")
            Me.columnNumeProducator_5 = MyBase.Columns("NumeProducator_5")
            Me.columnEroare = MyBase.Columns("Eroare")
            Me.columnMesajErr = MyBase.Columns("MesajErr")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNumeSheet = New Global.System.Data.DataColumn("NumeSheet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeSheet)
            Me.columnNumarLinie = New Global.System.Data.DataColumn("NumarLinie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumarLinie)
            Me.columnCod = New Global.System.Data.DataColumn("Cod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod)
            Me.columnEchipament = New Global.System.Data.DataColumn("Echipament", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEchipament)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnFurnizor = New Global.System.Data.DataColumn("Furnizor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurnizor)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnDataStr = New Global.System.Data.DataColumn("DataStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataStr)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnFisaTehnica = New Global.System.Data.DataColumn("FisaTehnica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFisaTehnica)
            Me.columnParametriiTeh_Func_CaietSarcini = New Global.System.Data.DataColumn("ParametriiTeh_Func_CaietSarcini", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParametriiTeh_Func_CaietSarcini)
            Me.columnSpecificatiiPerformanta_CaietSarcini = New Global.System.Data.DataColumn("SpecificatiiPerformanta_CaietSarcini", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecificatiiPerformanta_CaietSarcini)
            Me.columnConditiiConformitate_CaietSarcini = New Global.System.Data.DataColumn("ConditiiConformitate_CaietSarcini", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConditiiConformitate_CaietSarcini)
            Me.columnConditiiGarantii_CaietSarcini = New Global.System.Data.DataColumn("ConditiiGarantii_CaietSarcini", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConditiiGarantii_CaietSarcini)
            Me.columnAlteConditii_CaietSarcini = New Global.System.Data.DataColumn("AlteConditii_CaietSarcini", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteConditii_CaietSarcini)
            Me.columnParametriiTeh_Func_Producator = New Global.System.Data.DataColumn("ParametriiTeh_Func_Producator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParametriiTeh_Func_Producator)
            Me.columnSpecificatiiPerformanta_Producator = New Global.System.Data.DataColumn("SpecificatiiPerformanta_Producator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecificatiiPerformanta_Producator)
            Me.columnConditiiConformitate_Producator = New Global.System.Data.DataColumn("ConditiiConformitate_Producator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConditiiConformitate_Producator)
            Me.columnConditiiGarantii_Producator = New Global.System.Data.DataColumn("ConditiiGarantii_Producator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConditiiGarantii_Producator)
            Me.columnAlteConditii_Producator = New Global.System.Data.DataColumn("AlteConditii_Producator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteConditii_Producator)
            Me.columnNumeProducator_1 = New Global.System.Data.DataColumn("NumeProducator_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeProducator_1)
            Me.columnNumeProducator_2 = New Global.System.Data.DataColumn("NumeProducator_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeProducator_2)
            Me.columnNumeProducator_3 = New Global.System.Data.DataColumn("NumeProducator_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeProducator_3)
            Me.columnNumeProducator_4 = New Global.System.Data.DataColumn("NumeProducator_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeProducator_4)
            Me.columnNumeProducator_5 = New Global.System.Data.DataColumn("NumeProducator_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeProducator_5)
            Me.columnEroare = New Global.System.Data.DataColumn("Eroare", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEroare)
            Me.columnMesajErr = New Global.System.Data.DataColumn("MesajErr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMesajErr)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEchipamenteRow() As EchipamenteRow
            Return CType(Me.NewRow,EchipamenteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EchipamenteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EchipamenteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EchipamenteRowChangedEvent) Is Nothing) Then
                RaiseEvent EchipamenteRowChanged(Me, New EchipamenteRowChangeEvent(CType(e.Row,EchipamenteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EchipamenteRowChangingEvent) Is Nothing) Then
                RaiseEvent EchipamenteRowChanging(Me, New EchipamenteRowChangeEvent(CType(e.Row,EchipamenteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EchipamenteRowDeletedEvent) Is Nothing) Then
                RaiseEvent EchipamenteRowDeleted(Me, New EchipamenteRowChangeEvent(CType(e.Row,EchipamenteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EchipamenteRowDeletingEvent) Is Nothing) Then
                RaiseEvent EchipamenteRowDeleting(Me, New EchipamenteRowChangeEvent(CType(e.Row,EchipamenteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEchipamenteRow(ByVal row As EchipamenteRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsImportResurseXLS = New dsImportResurseXLS()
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
            attribute2.FixedValue = "EchipamenteDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MaterialOfertaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMaterialOferta As MaterialOfertaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaterialOferta = CType(Me.Table,MaterialOfertaDataTable)
        End Sub
        
    End Class
    
End Class
