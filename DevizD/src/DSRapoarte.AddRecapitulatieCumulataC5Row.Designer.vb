Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RecapitulatieCumulataC5DataTable
        Inherits Global.System.Data.TypedTableBase(Of RecapitulatieCumulataC5Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIndiciTransport_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciTransport_4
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
        Public ReadOnly Property TotalIndiciGreutateMaterial_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciGreutateMaterial_5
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
        Public ReadOnly Property TotalIndiciOreManopera_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIndiciOreManopera_5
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RecapitulatieCumulataC5Row
            Get
                Return CType(Me.Rows(index),RecapitulatieCumulataC5Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRecapitulatieCumulataC5Row(ByVal row As RecapitulatieCumulataC5Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRecapitulatieCumulataC5Row( _
                    ByVal codRecapitulatie As Long,  _
                    ByVal codDecont As Long,  _
                    ByVal codDeviz As Long,  _
                    ByVal Denumire As String,  _
                    ByVal TotalIndiciMaterial_0 As Decimal,  _
                    ByVal TotalIndiciGreutateMaterial_0 As Decimal,  _
                    ByVal TotalIndiciManopera_0 As Decimal,  _
                    ByVal TotalIndiciOreManopera_0 As Decimal,  _
                    ByVal TotalIndiciUtilaj_0 As Decimal,  _
                    ByVal TotalIndiciTransport_0 As Decimal,  _
                    ByVal TotalIndiciMaterial_1 As Decimal,  _
                    ByVal TotalIndiciGreutateMaterial_1 As Decimal,  _
                    ByVal TotalIndiciManopera_1 As Decimal,  _
                    ByVal TotalIndiciOreManopera_1 As Decimal,  _
                    ByVal TotalIndiciUtilaj_1 As Decimal,  _
                    ByVal TotalIndiciTransport_1 As Decimal,  _
                    ByVal TotalIndiciMaterial_2 As Decimal,  _
                    ByVal TotalIndiciGreutateMaterial_2 As Decimal,  _
                    ByVal TotalIndiciManopera_2 As Decimal,  _
                    ByVal TotalIndiciOreManopera_2 As Decimal,  _
                    ByVal TotalIndiciUtilaj_2 As Decimal,  _
                    ByVal TotalIndiciTransport_2 As Decimal,  _
                    ByVal TotalIndiciMaterial_3 As Decimal,  _
                    ByVal TotalIndiciGreutateMaterial_3 As Decimal,  _
                    ByVal TotalIndiciManopera_3 As Decimal,  _
                    ByVal TotalIndiciOreManopera_3 As Decimal,  _
                    ByVal TotalIndiciUtilaj_3 As Decimal,  _
                    ByVal TotalIndiciTransport_3 As Decimal,  _
                    ByVal TotalIndiciMaterial_4 As Decimal,  _
                    ByVal TotalIndiciGreutateMaterial_4 As Decimal,  _
                    ByVal TotalIndiciManopera_4 As Decimal,  _
                    ByVal TotalIndiciOreManopera_4 As Decimal,  _
                    ByVal TotalIndiciUtilaj_4 As Decimal,  _
                    ByVal TotalIndiciTransport_4 As Decimal,  _
                    ByVal TotalIndiciMaterial_5 As Decimal,  _
                    ByVal TotalIndiciGreutateMaterial_5 As Decimal,  _
                    ByVal TotalIndiciManopera_5 As Decimal,  _
                    ByVal TotalIndiciOreManopera_5 As Decimal,  _
                    ByVal TotalIndiciUtilaj_5 As Decimal,  _
                    ByVal TotalIndiciTransport_5 As Decimal) As RecapitulatieCumulataC5Row
            Dim rowRecapitulatieCumulataC5Row As RecapitulatieCumulataC5Row = CType(Me.NewRow,RecapitulatieCumulataC5Row)
            Dim columnValuesArray() As Object = New Object() {codRecapitulatie, codDecont, codDeviz, Denumire, TotalIndiciMaterial_0, TotalIndiciGreutateMaterial_0, TotalIndiciManopera_0, TotalIndiciOreManopera_0, TotalIndiciUtilaj_0, TotalIndiciTransport_0, TotalIndiciMaterial_1, TotalIndiciGreutateMaterial_1, TotalIndiciManopera_1, TotalIndiciOreManopera_1, TotalIndiciUtilaj_1, TotalIndiciTransport_1, TotalIndiciMaterial_2, TotalIndiciGreutateMaterial_2, TotalIndiciManopera_2, TotalIndiciOreManopera_2, TotalIndiciUtilaj_2, TotalIndiciTransport_2, TotalIndiciMaterial_3, TotalIndiciGreutateMaterial_3, TotalIndiciManopera_3, TotalIndiciOreManopera_3, TotalIndiciUtilaj_3, TotalIndiciTransport_3, TotalIndiciMaterial_4, TotalIndiciGreutateMaterial_4, TotalIndiciManopera_4, TotalIndiciOreManopera_4, TotalIndiciUtilaj_4, TotalIndiciTransport_4, TotalIndiciMaterial_5, TotalIndiciGreutateMaterial_5, TotalIndiciManopera_5, TotalIndiciOreManopera_5, TotalIndiciUtilaj_5, TotalIndiciTransport_5}
            rowRecapitulatieCumulataC5Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowRecapitulatieCumulataC5Row)
            Return rowRecapitulatieCumulataC5Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RecapitulatieCumulataC5DataTable = CType(MyBase.Clone,RecapitulatieCumulataC5DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RecapitulatieCumulataC5DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columncodDecont = MyBase.Columns("codDecont")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnTotalIndiciMaterial_0 = MyBase.Columns("TotalIndiciMaterial_0")
            Me.columnTotalIndiciGreutateMaterial_0 = MyBase.Columns("TotalIndiciGreutateMaterial_0")
            Me.columnTotalIndiciManopera_0 = MyBase.Columns("TotalIndiciManopera_0")
            Me.columnTotalIndiciOreManopera_0 = MyBase.Columns("TotalIndiciOreManopera_0")
            Me.columnTotalIndiciUtilaj_0 = MyBase.Columns("TotalIndiciUtilaj_0")
            Me.columnTotalIndiciTransport_0 = MyBase.Columns("TotalIndiciTransport_0")
            Me.columnTotalIndiciMaterial_1 = MyBase.Columns("TotalIndiciMaterial_1")
            Me.columnTotalIndiciGreutateMaterial_1 = MyBase.Columns("TotalIndiciGreutateMaterial_1")
            Me.columnTotalIndiciManopera_1 = MyBase.Columns("TotalIndiciManopera_1")
            Me.columnTotalIndiciOreManopera_1 = MyBase.Columns("TotalIndiciOreManopera_1")
            Me.columnTotalIndiciUtilaj_1 = MyBase.Columns("TotalIndiciUtilaj_1")
            Me.columnTotalIndiciTransport_1 = MyBase.Columns("TotalIndiciTransport_1")
            Me.columnTotalIndiciMaterial_2 = MyBase.Columns("TotalIndiciMaterial_2")
            Me.columnTotalIndiciGreutateMaterial_2 = MyBase.Columns("TotalIndiciGreutateMaterial_2")
            Me.columnTotalIndiciManopera_2 = MyBase.Columns("TotalIndiciManopera_2")
            Me.columnTotalIndiciOreManopera_2 = MyBase.Columns("TotalIndiciOreManopera_2")
            Me.columnTotalIndiciUtilaj_2 = MyBase.Columns("TotalIndiciUtilaj_2")
            Me.columnTotalIndiciTransport_2 = MyBase.Columns("TotalIndiciTransport_2")
            Me.columnTotalIndiciMaterial_3 = MyBase.Columns("TotalIndiciMaterial_3")
            Me.columnTotalIndiciGreutateMaterial_3 = MyBase.Columns("TotalIndiciGreutateMaterial_3")
            Me.columnTotalIndiciManopera_3 = MyBase.Columns("TotalIndiciManopera_3")
            Me.columnTotalIndiciOreManopera_3 = MyBase.Columns("TotalIndiciOreManopera_3")
            Me.columnTotalIndiciUtilaj_3 = MyBase.Columns("TotalIndiciUtilaj_3")
            Me.columnTotalIndiciTransport_3 = MyBase.Columns("TotalIndiciTransport_3")
            Me.columnTotalIndiciMaterial_4 = MyBase.Columns("TotalIndiciMaterial_4")
            Me.columnTotalIndiciGreutateMaterial_4 = MyBase.Columns("TotalIndiciGreutateMaterial_4")
            Me.columnTotalIndiciManopera_4 = MyBase.Columns("TotalIndiciManopera_4")
            Me.columnTotalIndiciOreManopera_4 = MyBase.Columns("TotalIndiciOreManopera_4")
            Me.columnTotalIndiciUtilaj_4 = MyBase.Columns("TotalIndiciUtilaj_4")
            Me.columnTotalIndiciTransport_4 = MyBase.Columns("TotalIndiciTransport_4")
            Me.columnTotalIndiciMaterial_5 = MyBase.Columns("TotalIndiciMaterial_5")
            Me.columnTotalIndiciGreutateMaterial_5 = MyBase.Columns("TotalIndiciGreutateMaterial_5")
            Me.columnTotalIndiciManopera_5 = MyBase.Columns("TotalIndiciManopera_5")
            Me.columnTotalIndiciOreManopera_5 = MyBase.Columns("TotalIndiciOreManopera_5")
            Me.columnTotalIndiciUtilaj_5 = MyBase.Columns("TotalIndiciUtilaj_5")
            Me.columnTotalIndiciTransport_5 = MyBase.Columns("TotalIndiciTransport_5")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodRecapitulatie = New Global.System.Data.DataColumn("codRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatie)
            Me.columncodDecont = New Global.System.Data.DataColumn("codDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDecont)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnTotalIndiciMaterial_0 = New Global.System.Data.DataColumn("TotalIndiciMaterial_0", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciMaterial_0)
            Me.columnTotalIndiciGreutateMaterial_0 = New Global.System.Data.DataColumn("TotalIndiciGreutateMaterial_0", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciGreutateMaterial_0)
            Me.columnTotalIndiciManopera_0 = New Global.System.Data.DataColumn("TotalIndiciManopera_0", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciManopera_0)
            Me.columnTotalIndiciOreManopera_0 = New Global.System.Data.DataColumn("TotalIndiciOreManopera_0", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciOreManopera_0)
            Me.columnTotalIndiciUtilaj_0 = New Global.System.Data.DataColumn("TotalIndiciUtilaj_0", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciUtilaj_0)
            Me.columnTotalIndiciTransport_0 = New Global.System.Data.DataColumn("TotalIndiciTransport_0", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciTransport_0)
            Me.columnTotalIndiciMaterial_1 = New Global.System.Data.DataColumn("TotalIndiciMaterial_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciMaterial_1)
            Me.columnTotalIndiciGreutateMaterial_1 = New Global.System.Data.DataColumn("TotalIndiciGreutateMaterial_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciGreutateMaterial_1)
            Me.columnTotalIndiciManopera_1 = New Global.System.Data.DataColumn("TotalIndiciManopera_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciManopera_1)
            Me.columnTotalIndiciOreManopera_1 = New Global.System.Data.DataColumn("TotalIndiciOreManopera_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciOreManopera_1)
            Me.columnTotalIndiciUtilaj_1 = New Global.System.Data.DataColumn("TotalIndiciUtilaj_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciUtilaj_1)
            Me.columnTotalIndiciTransport_1 = New Global.System.Data.DataColumn("TotalIndiciTransport_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciTransport_1)
            Me.columnTotalIndiciMaterial_2 = New Global.System.Data.DataColumn("TotalIndiciMaterial_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciMaterial_2)
            Me.columnTotalIndiciGreutateMaterial_2 = New Global.System.Data.DataColumn("TotalIndiciGreutateMaterial_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciGreutateMaterial_2)
            Me.columnTotalIndiciManopera_2 = New Global.System.Data.DataColumn("TotalIndiciManopera_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciManopera_2)
            Me.columnTotalIndiciOreManopera_2 = New Global.System.Data.DataColumn("TotalIndiciOreManopera_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciOreManopera_2)
            Me.columnTotalIndiciUtilaj_2 = New Global.System.Data.DataColumn("TotalIndiciUtilaj_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciUtilaj_2)
            Me.columnTotalIndiciTransport_2 = New Global.System.Data.DataColumn("TotalIndiciTransport_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciTransport_2)
            Me.columnTotalIndiciMaterial_3 = New Global.System.Data.DataColumn("TotalIndiciMaterial_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciMaterial_3)
            Me.columnTotalIndiciGreutateMaterial_3 = New Global.System.Data.DataColumn("TotalIndiciGreutateMaterial_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciGreutateMaterial_3)
            Me.columnTotalIndiciManopera_3 = New Global.System.Data.DataColumn("TotalIndiciManopera_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciManopera_3)
            Me.columnTotalIndiciOreManopera_3 = New Global.System.Data.DataColumn("TotalIndiciOreManopera_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciOreManopera_3)
            Me.columnTotalIndiciUtilaj_3 = New Global.System.Data.DataColumn("TotalIndiciUtilaj_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciUtilaj_3)
            Me.columnTotalIndiciTransport_3 = New Global.System.Data.DataColumn("TotalIndiciTransport_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciTransport_3)
            Me.columnTotalIndiciMaterial_4 = New Global.System.Data.DataColumn("TotalIndiciMaterial_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciMaterial_4)
            Me.columnTotalIndiciGreutateMaterial_4 = New Global.System.Data.DataColumn("TotalIndiciGreutateMaterial_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciGreutateMaterial_4)
            Me.columnTotalIndiciManopera_4 = New Global.System.Data.DataColumn("TotalIndiciManopera_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciManopera_4)
            Me.columnTotalIndiciOreManopera_4 = New Global.System.Data.DataColumn("TotalIndiciOreManopera_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciOreManopera_4)
            Me.columnTotalIndiciUtilaj_4 = New Global.System.Data.DataColumn("TotalIndiciUtilaj_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciUtilaj_4)
            Me.columnTotalIndiciTransport_4 = New Global.System.Data.DataColumn("TotalIndiciTransport_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciTransport_4)
            Me.columnTotalIndiciMaterial_5 = New Global.System.Data.DataColumn("TotalIndiciMaterial_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciMaterial_5)
            Me.columnTotalIndiciGreutateMaterial_5 = New Global.System.Data.DataColumn("TotalIndiciGreutateMaterial_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciGreutateMaterial_5)
            Me.columnTotalIndiciManopera_5 = New Global.System.Data.DataColumn("TotalIndiciManopera_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciManopera_5)
            Me.columnTotalIndiciOreManopera_5 = New Global.System.Data.DataColumn("TotalIndiciOreManopera_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciOreManopera_5)
            Me.columnTotalIndiciUtilaj_5 = New Global.System.Data.DataColumn("TotalIndiciUtilaj_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciUtilaj_5)
            Me.columnTotalIndiciTransport_5 = New Global.System.Data.DataColumn("TotalIndiciTransport_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIndiciTransport_5)
            Me.columncodDeviz.AllowDBNull = false
            Me.columnDenumire.MaxLength = 536870910
            Me.columnTotalIndiciMaterial_4.Caption = "TotalIndiciMaterial_2"
            Me.columnTotalIndiciGreutateMaterial_4.Caption = "TotalIndiciGreutateMaterial_2"
            Me.columnTotalIndiciManopera_4.Caption = "TotalIndiciManopera_2"
            Me.columnTotalIndiciOreManopera_4.Caption = "TotalIndiciOreManopera_2"
            Me.columnTotalIndiciUtilaj_4.Caption = "TotalIndiciUtilaj_2"
            Me.columnTotalIndiciTransport_4.Caption = "TotalIndiciTransport_2"
            Me.columnTotalIndiciMaterial_5.Caption = "TotalIndiciMaterial_3"
            Me.columnTotalIndiciGreutateMaterial_5.Caption = "TotalIndiciGreutateMaterial_3"
            Me.columnTotalIndiciManopera_5.Caption = "TotalIndiciManopera_3"
            Me.columnTotalIndiciOreManopera_5.Caption = "TotalIndiciOreManopera_3"
            Me.columnTotalIndiciUtilaj_5.Caption = "TotalIndiciUtilaj_3"
            Me.columnTotalIndiciTransport_5.Caption = "TotalIndiciTransport_3"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRecapitulatieCumulataC5Row() As RecapitulatieCumulataC5Row
            Return CType(Me.NewRow,RecapitulatieCumulataC5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RecapitulatieCumulataC5Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RecapitulatieCumulataC5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RecapitulatieCumulataC5RowChangedEvent) Is Nothing) Then
                RaiseEvent RecapitulatieCumulataC5RowChanged(Me, New RecapitulatieCumulataC5RowChangeEvent(CType(e.Row,RecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RecapitulatieCumulataC5RowChangingEvent) Is Nothing) Then
                RaiseEvent RecapitulatieCumulataC5RowChanging(Me, New RecapitulatieCumulataC5RowChangeEvent(CType(e.Row,RecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RecapitulatieCumulataC5RowDeletedEvent) Is Nothing) Then
                RaiseEvent RecapitulatieCumulataC5RowDeleted(Me, New RecapitulatieCumulataC5RowChangeEvent(CType(e.Row,RecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RecapitulatieCumulataC5RowDeletingEvent) Is Nothing) Then
                RaiseEvent RecapitulatieCumulataC5RowDeleting(Me, New RecapitulatieCumulataC5RowChangeEvent(CType(e.Row,RecapitulatieCumulataC5Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRecapitulatieCumulataC5Row(ByVal row As RecapitulatieCumulataC5Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
