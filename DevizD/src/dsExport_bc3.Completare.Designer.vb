Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsExport_bc3
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DevizeRowChangeEventHandler(ByVal sender As Object, ByVal e As DevizeRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub EchivalenteSimboluriRowChangeEventHandler(ByVal sender As Object, ByVal e As EchivalenteSimboluriRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub RecapitulatieRowChangeEventHandler(ByVal sender As Object, ByVal e As RecapitulatieRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub IndiciRowChangeEventHandler(ByVal sender As Object, ByVal e As IndiciRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub NiveluriCoeficientiRowChangeEventHandler(ByVal sender As Object, ByVal e As NiveluriCoeficientiRowChangeEvent)
    
    Partial Public Class RecapitulatieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciGreutateMaterial_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciOreManopera_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciMaterial_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciMaterial_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciManopera_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciManopera_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciUtilaj_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciUtilaj_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_5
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RecapitulatieRow
            Get
                Return CType(Me.Rows(index),RecapitulatieRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieRowChanging As RecapitulatieRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieRowChanged As RecapitulatieRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieRowDeleting As RecapitulatieRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event RecapitulatieRowDeleted As RecapitulatieRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRecapitulatieRow(ByVal row As RecapitulatieRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRecapitulatieRow(ByVal codDeviz As Long, ByVal codRecapitulatie As Long, ByVal Denumire As String, ByVal TotalIndiciGreutateMaterial_0 As Double, ByVal TotalIndiciGreutateMaterial_1 As Double, ByVal TotalIndiciGreutateMaterial_2 As Double, ByVal TotalIndiciGreutateMaterial_3 As Double, ByVal TotalIndiciManopera_0 As Double, ByVal TotalIndiciManopera_1 As Double, ByVal TotalIndiciManopera_2 As Double, ByVal TotalIndiciManopera_3 As Double, ByVal TotalIndiciMaterial_0 As Double, ByVal TotalIndiciMaterial_1 As Double, ByVal TotalIndiciMaterial_2 As Double, ByVal TotalIndiciMaterial_3 As Double, ByVal TotalIndiciOreManopera_0 As Double, ByVal TotalIndiciOreManopera_1 As Double, ByVal TotalIndiciOreManopera_2 As Double, ByVal TotalIndiciOreManopera_3 As Double, ByVal TotalIndiciTransport_0 As Double, ByVal TotalIndiciTransport_1 As Double, ByVal TotalIndiciTransport_2 As Double, ByVal TotalIndiciTransport_3 As Double, ByVal TotalIndiciUtilaj_0 As Double, ByVal TotalIndiciUtilaj_1 As Double, ByVal TotalIndiciUtilaj_2 As Double, ByVal TotalIndiciUtilaj_3 As Double, ByVal TotalIndiciGreutateMaterial_4 As Double, ByVal TotalIndiciGreutateMaterial_5 As Double, ByVal TotalIndiciOreManopera_4 As Double, ByVal TotalIndiciOreManopera_5 As Double, ByVal TotalIndiciMaterial_4 As Double, ByVal TotalIndiciMaterial_5 As Double, ByVal TotalIndiciManopera_4 As Double, ByVal TotalIndiciManopera_5 As Double, ByVal TotalIndiciUtilaj_4 As Double, ByVal TotalIndiciUtilaj_5 As Double, ByVal TotalIndiciTransport_4 As Double, ByVal TotalIndiciTransport_5 As Double) As RecapitulatieRow
            Dim rowRecapitulatieRow As RecapitulatieRow = CType(Me.NewRow,RecapitulatieRow)
            Dim columnValuesArray() As Object = New Object() {codDeviz, codRecapitulatie, Denumire, TotalIndiciGreutateMaterial_0, TotalIndiciGreutateMaterial_1, TotalIndiciGreutateMaterial_2, TotalIndiciGreutateMaterial_3, TotalIndiciManopera_0, TotalIndiciManopera_1, TotalIndiciManopera_2, TotalIndiciManopera_3, TotalIndiciMaterial_0, TotalIndiciMaterial_1, TotalIndiciMaterial_2, TotalIndiciMaterial_3, TotalIndiciOreManopera_0, TotalIndiciOreManopera_1, TotalIndiciOreManopera_2, TotalIndiciOreManopera_3, TotalIndiciTransport_0, TotalIndiciTransport_1, TotalIndiciTransport_2, TotalIndiciTransport_3, TotalIndiciUtilaj_0, TotalIndiciUtilaj_1, TotalIndiciUtilaj_2, TotalIndiciUtilaj_3, TotalIndiciGreutateMaterial_4, TotalIndiciGreutateMaterial_5, TotalIndiciOreManopera_4, TotalIndiciOreManopera_5, TotalIndiciMaterial_4, TotalIndiciMaterial_5, TotalIndiciManopera_4, TotalIndiciManopera_5, TotalIndiciUtilaj_4, TotalIndiciUtilaj_5, TotalIndiciTransport_4, TotalIndiciTransport_5}
            rowRecapitulatieRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRecapitulatieRow)
            Return rowRecapitulatieRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodDeviz(ByVal codDeviz As Long) As RecapitulatieRow
            Return CType(Me.Rows.Find(New Object() {codDeviz}),RecapitulatieRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RecapitulatieDataTable = CType(MyBase.Clone,RecapitulatieDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RecapitulatieDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnTotalIndiciGreutateMaterial_0 = MyBase.Columns("TotalIndiciGreutateMaterial_0")
            Me.columnTotalIndiciGreutateMaterial_1 = MyBase.Columns("TotalIndiciGreutateMaterial_1")
            Me.columnTotalIndiciGreutateMaterial_2 = MyBase.Columns("TotalIndiciGreutateMaterial_2")
            Me.columnTotalIndiciGreutateMaterial_3 = MyBase.Columns("TotalIndiciGreutateMaterial_3")
            Me.columnTotalIndiciManopera_0 = MyBase.Columns("TotalIndiciManopera_0")
            Me.columnTotalIndiciManopera_1 = MyBase.Columns("TotalIndiciManopera_1")
            Me.columnTotalIndiciManopera_2 = MyBase.Columns("TotalIndiciManopera_2")
            Me.columnTotalIndiciManopera_3 = MyBase.Columns("TotalIndiciManopera_3")
            Me.columnTotalIndiciMaterial_0 = MyBase.Columns("TotalIndiciMaterial_0")
            Me.columnTotalIndiciMaterial_1 = MyBase.Columns("TotalIndiciMaterial_1")
            Me.columnTotalIndiciMaterial_2 = MyBase.Columns("TotalIndiciMaterial_2")
            Me.columnTotalIndiciMaterial_3 = MyBase.Columns("TotalIndiciMaterial_3")
            Me.columnTotalIndiciOreManopera_0 = MyBase.Columns("TotalIndiciOreManopera_0")
            Me.columnTotalIndiciOreManopera_1 = MyBase.Columns("TotalIndiciOreManopera_1")
            Me.columnTotalIndiciOreManopera_2 = MyBase.Columns("TotalIndiciOreManopera_2")
            Me.columnTotalIndiciOreManopera_3 = MyBase.Columns("TotalIndiciOreManopera_3")
            Me.columnTotalIndiciTransport_0 = MyBase.Columns("TotalIndiciTransport_0")
            Me.columnTotalIndiciTransport_1 = MyBase.Columns("TotalIndiciTransport_1")
            Me.columnTotalIndiciTransport_2 = MyBase.Columns("TotalIndiciTransport_2")
            Me.columnTotalIndiciTransport_3 = MyBase.Columns("TotalIndiciTransport_3")
            Me.columnTotalIndiciUtilaj_0 = MyBase.Columns("TotalIndiciUtilaj_0")
            Me.columnTotalIndiciUtilaj_1 = MyBase.Columns("TotalIndiciUtilaj_1")
            Me.columnTotalIndiciUtilaj_2 = MyBase.Columns("TotalIndiciUtilaj_2")
            Me.columnTotalIndiciUtilaj_3 = MyBase.Columns("TotalIndiciUtilaj_3")
            Me.columnTotalIndiciGreutateMaterial_4 = MyBase.Columns("TotalIndiciGreutateMaterial_4")
            Me.columnTotalIndiciGreutateMaterial_5 = MyBase.Columns("TotalIndiciGreutateMaterial_5")
            Me.columnTotalIndiciOreManopera_4 = MyBase.Columns("TotalIndiciOreManopera_4")
            Me.columnTotalIndiciOreManopera_5 = MyBase.Columns("TotalIndiciOreManopera_5")
            Me.columnTotalIndiciMaterial_4 = MyBase.Columns("TotalIndiciMaterial_4")
            Me.columnTotalIndiciMaterial_5 = MyBase.Columns("TotalIndiciMaterial_5")
            Me.columnTotalIndiciManopera_4 = MyBase.Columns("TotalIndiciManopera_4")
            Me.columnTotalIndiciManopera_5 = MyBase.Columns("TotalIndiciManopera_5")
            Me.columnTotalIndiciUtilaj_4 = MyBase.Columns("TotalIndiciUtilaj_4")
            Me.columnTotalIndiciUtilaj_5 = MyBase.Columns("TotalIndiciUtilaj_5")
            Me.columnTotalIndiciTransport_4 = MyBase.Columns("TotalIndiciTransport_4")
            Me.columnTotalIndiciTransport_5 = MyBase.Columns("TotalIndiciTransport_5")
        End Sub
    End Class
    
    Partial Public Class RecapitulatieRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_0() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_5' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_5' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_5' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciManopera_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_5' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciManopera_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_5' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_5' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodRecapitulatieNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.codRecapitulatieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodRecapitulatieNull()
            Me(Me.tableRecapitulatie.codRecapitulatieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableRecapitulatie.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_2Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_3Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_3Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_2Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_3Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_3Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_2Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_3Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_3Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_2Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_3Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_3Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_2Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_3Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_3Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_0Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_1Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_2Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_2Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_3Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_3Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class IndiciRow
        Inherits Global.System.Data.DataRow
        
        Private tableIndici As IndiciDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIndici = CType(Me.Table,IndiciDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableIndici.codDevizColumn),Long)
            End Get
            Set
                Me(Me.tableIndici.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codIndice() As Long
            Get
                Return CType(Me(Me.tableIndici.codIndiceColumn),Long)
            End Get
            Set
                Me(Me.tableIndici.codIndiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatie() As Long
            Get
                Return CType(Me(Me.tableIndici.codRecapitulatieColumn),Long)
            End Get
            Set
                Me(Me.tableIndici.codRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndici.PozitieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tableIndici.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndici.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndici.ValoareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipValoare() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndici.TipValoareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipValoare' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.TipValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicatMaterial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndici.AplicatMaterialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicatMaterial' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.AplicatMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicatGreutateMaterial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndici.AplicatGreutateMaterialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicatGreutateMaterial' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.AplicatGreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicatManopera() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndici.AplicatManoperaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicatManopera' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.AplicatManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicatOreManopera() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndici.AplicatOreManoperaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicatOreManopera' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.AplicatOreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicatUtilaj() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndici.AplicatUtilajColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicatUtilaj' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.AplicatUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicatTransport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndici.AplicatTransportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicatTransport' in table 'Indici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndici.AplicatTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tableIndici.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tableIndici.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNivelNull() As Boolean
            Return Me.IsNull(Me.tableIndici.NivelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNivelNull()
            Me(Me.tableIndici.NivelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableIndici.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableIndici.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareNull() As Boolean
            Return Me.IsNull(Me.tableIndici.ValoareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareNull()
            Me(Me.tableIndici.ValoareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipValoareNull() As Boolean
            Return Me.IsNull(Me.tableIndici.TipValoareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipValoareNull()
            Me(Me.tableIndici.TipValoareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatMaterialNull() As Boolean
            Return Me.IsNull(Me.tableIndici.AplicatMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatMaterialNull()
            Me(Me.tableIndici.AplicatMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatGreutateMaterialNull() As Boolean
            Return Me.IsNull(Me.tableIndici.AplicatGreutateMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatGreutateMaterialNull()
            Me(Me.tableIndici.AplicatGreutateMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatManoperaNull() As Boolean
            Return Me.IsNull(Me.tableIndici.AplicatManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatManoperaNull()
            Me(Me.tableIndici.AplicatManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatOreManoperaNull() As Boolean
            Return Me.IsNull(Me.tableIndici.AplicatOreManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatOreManoperaNull()
            Me(Me.tableIndici.AplicatOreManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatUtilajNull() As Boolean
            Return Me.IsNull(Me.tableIndici.AplicatUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatUtilajNull()
            Me(Me.tableIndici.AplicatUtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatTransportNull() As Boolean
            Return Me.IsNull(Me.tableIndici.AplicatTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatTransportNull()
            Me(Me.tableIndici.AplicatTransportColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class NiveluriCoeficientiRow
        Inherits Global.System.Data.DataRow
        
        Private tableNiveluriCoeficienti As NiveluriCoeficientiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNiveluriCoeficienti = CType(Me.Table,NiveluriCoeficientiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatie() As Long
            Get
                Return CType(Me(Me.tableNiveluriCoeficienti.codRecapitulatieColumn),Long)
            End Get
            Set
                Me(Me.tableNiveluriCoeficienti.codRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tableNiveluriCoeficienti.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'NiveluriCoeficienti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNiveluriCoeficienti.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Return CType(Me(Me.tableNiveluriCoeficienti.DenumireColumn),String)
            End Get
            Set
                Me(Me.tableNiveluriCoeficienti.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNivelNull() As Boolean
            Return Me.IsNull(Me.tableNiveluriCoeficienti.NivelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNivelNull()
            Me(Me.tableNiveluriCoeficienti.NivelColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class DevizeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DevizeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As DevizeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As DevizeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class EchivalenteSimboluriRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EchivalenteSimboluriRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As EchivalenteSimboluriRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As EchivalenteSimboluriRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class RecapitulatieRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RecapitulatieRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As RecapitulatieRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As RecapitulatieRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class IndiciRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As IndiciRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As IndiciRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As IndiciRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class NiveluriCoeficientiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NiveluriCoeficientiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As NiveluriCoeficientiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As NiveluriCoeficientiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
