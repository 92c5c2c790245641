Option Compare Text

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_C1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna01VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna01V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna02VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna02V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna03VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna03V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna04VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna04V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna05VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna05V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna06VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna06V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna07VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna07V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna08VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna08V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna09VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna09V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna10VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna10V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna11VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna11V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna12VColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna12V
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SurpressedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurpressed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna01StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna01Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna02StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna02Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna03StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna03Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna04StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna04Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna05StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna05Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna06StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna06Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna07StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna07Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna08StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna08Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna09StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna09Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna10StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna10Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna11StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna11Str
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Luna12StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLuna12Str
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tabel_C1Row
            Get
                Return CType(Me.Rows(index),Tabel_C1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C1RowChanging As Tabel_C1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C1RowChanged As Tabel_C1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C1RowDeleting As Tabel_C1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Tabel_C1RowDeleted As Tabel_C1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTabel_C1Row(ByVal row As Tabel_C1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTabel_C1Row( _
                    ByVal NumarGrup As Long,  _
                    ByVal NewPageBefore As Boolean,  _
                    ByVal codParinte As Long,  _
                    ByVal codStructura As Long,  _
                    ByVal AnExecutie As Long,  _
                    ByVal Tip As String,  _
                    ByVal NrCrt As Long,  _
                    ByVal Denumire As String,  _
                    ByVal UM As String,  _
                    ByVal DataInceput As Date,  _
                    ByVal DataSfarsit As Date,  _
                    ByVal LunaInceput As Long,  _
                    ByVal LunaSfarsit As Long,  _
                    ByVal DataInceputLinie As Date,  _
                    ByVal DataSfarsitLinie As Date,  _
                    ByVal CantitateTotal As Decimal,  _
                    ByVal ValoareTotal As Decimal,  _
                    ByVal NrLuniTotal As Long,  _
                    ByVal CantitateAnuala As Decimal,  _
                    ByVal ValoareAnuala As Decimal,  _
                    ByVal NrLuniAnCurent As Long,  _
                    ByVal Luna01 As Decimal,  _
                    ByVal Luna02 As Decimal,  _
                    ByVal Luna03 As Decimal,  _
                    ByVal Luna04 As Decimal,  _
                    ByVal Luna05 As Decimal,  _
                    ByVal Luna06 As Decimal,  _
                    ByVal Luna07 As Decimal,  _
                    ByVal Luna08 As Decimal,  _
                    ByVal Luna09 As Decimal,  _
                    ByVal Luna10 As Decimal,  _
                    ByVal Luna11 As Decimal,  _
                    ByVal Luna12 As Decimal,  _
                    ByVal Luna01V As Decimal,  _
                    ByVal Luna02V As Decimal,  _
                    ByVal Luna03V As Decimal,  _
                    ByVal Luna04V As Decimal,  _
                    ByVal Luna05V As Decimal,  _
                    ByVal Luna06V As Decimal,  _
                    ByVal Luna07V As Decimal,  _
                    ByVal Luna08V As Decimal,  _
                    ByVal Luna09V As Decimal,  _
                    ByVal Luna10V As Decimal,  _
                    ByVal Luna11V As Decimal,  _
                    ByVal Luna12V As Decimal,  _
                    ByVal Surpressed As Boolean,  _
                    ByVal Stil As String,  _
                    ByVal Luna01Str As String,  _
                    ByVal Luna02Str As String,  _
                    ByVal Luna03Str As String,  _
                    ByVal Luna04Str As String,  _
                    ByVal Luna05Str As String,  _
                    ByVal Luna06Str As String,  _
                    ByVal Luna07Str As String,  _
                    ByVal Luna08Str As String,  _
                    ByVal Luna09Str As String,  _
                    ByVal Luna10Str As String,  _
                    ByVal Luna11Str As String,  _
                    ByVal Luna12Str As String) As Tabel_C1Row
            Dim rowTabel_C1Row As Tabel_C1Row = CType(Me.NewRow,Tabel_C1Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, NumarGrup, NewPageBefore, codParinte, codStructura, AnExecutie, Tip, NrCrt, Denumire, UM, DataInceput, DataSfarsit, LunaInceput, LunaSfarsit, DataInceputLinie, DataSfarsitLinie, CantitateTotal, ValoareTotal, NrLuniTotal, CantitateAnuala, ValoareAnuala, NrLuniAnCurent, Luna01, Luna02, Luna03, Luna04, Luna05, Luna06, Luna07, Luna08, Luna09, Luna10, Luna11, Luna12, Luna01V, Luna02V, Luna03V, Luna04V, Luna05V, Luna06V, Luna07V, Luna08V, Luna09V, Luna10V, Luna11V, Luna12V, Surpressed, Stil, Luna01Str, Luna02Str, Luna03Str, Luna04Str, Luna05Str, Luna06Str, Luna07Str, Luna08Str, Luna09Str, Luna10Str, Luna11Str, Luna12Str}
            rowTabel_C1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowTabel_C1Row)
            Return rowTabel_C1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tabel_C1DataTable = CType(MyBase.Clone,Tabel_C1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tabel_C1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnNumarGrup = MyBase.Columns("NumarGrup")
            Me.columnNewPageBefore = MyBase.Columns("NewPageBefore")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columnAnExecutie = MyBase.Columns("AnExecutie")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnNrCrt = MyBase.Columns("NrCrt")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnDataInceput = MyBase.Columns("DataInceput")
            Me.columnDataSfarsit = MyBase.Columns("DataSfarsit")
            Me.columnLunaInceput = MyBase.Columns("LunaInceput")
            Me.columnLunaSfarsit = MyBase.Columns("LunaSfarsit")
            Me.columnDataInceputLinie = MyBase.Columns("DataInceputLinie")
            Me.columnDataSfarsitLinie = MyBase.Columns("DataSfarsitLinie")
            Me.columnCantitateTotal = MyBase.Columns("CantitateTotal")
            Me.columnValoareTotal = MyBase.Columns("ValoareTotal")
            Me.columnNrLuniTotal = MyBase.Columns("NrLuniTotal")
            Me.columnCantitateAnuala = MyBase.Columns("CantitateAnuala")
            Me.columnValoareAnuala = MyBase.Columns("ValoareAnuala")
            Me.columnNrLuniAnCurent = MyBase.Columns("NrLuniAnCurent")
            Me.columnLuna01 = MyBase.Columns("Luna01")
            Me.columnLuna02 = MyBase.Columns("Luna02")
            Me.columnLuna03 = MyBase.Columns("Luna03")
            Me.columnLuna04 = MyBase.Columns("Luna04")
            Me.columnLuna05 = MyBase.Columns("Luna05")
            Me.columnLuna06 = MyBase.Columns("Luna06")
            Me.columnLuna07 = MyBase.Columns("Luna07")
            Me.columnLuna08 = MyBase.Columns("Luna08")
            Me.columnLuna09 = MyBase.Columns("Luna09")
            Me.columnLuna10 = MyBase.Columns("Luna10")
            Me.columnLuna11 = MyBase.Columns("Luna11")
            Me.columnLuna12 = MyBase.Columns("Luna12")
            Me.columnLuna01V = MyBase.Columns("Luna01V")
            Me.columnLuna02V = MyBase.Columns("Luna02V")
            Me.columnLuna03V = MyBase.Columns("Luna03V")
            Me.columnLuna04V = MyBase.Columns("Luna04V")
            Me.columnLuna05V = MyBase.Columns("Luna05V")
            Me.columnLuna06V = MyBase.Columns("Luna06V")
            Me.columnLuna07V = MyBase.Columns("Luna07V")
            Me.columnLuna08V = MyBase.Columns("Luna08V")
            Me.columnLuna09V = MyBase.Columns("Luna09V")
            Me.columnLuna10V = MyBase.Columns("Luna10V")
            Me.columnLuna11V = MyBase.Columns("Luna11V")
            Me.columnLuna12V = MyBase.Columns("Luna12V")
            Me.columnSurpressed = MyBase.Columns("Surpressed")
            Me.columnStil = MyBase.Columns("Stil")
            Me.columnLuna01Str = MyBase.Columns("Luna01Str")
            Me.columnLuna02Str = MyBase.Columns("Luna02Str")
            Me.columnLuna03Str = MyBase.Columns("Luna03Str")
            Me.columnLuna04Str = MyBase.Columns("Luna04Str")
            Me.columnLuna05Str = MyBase.Columns("Luna05Str")
            Me.columnLuna06Str = MyBase.Columns("Luna06Str")
            Me.columnLuna07Str = MyBase.Columns("Luna07Str")
            Me.columnLuna08Str = MyBase.Columns("Luna08Str")
            Me.columnLuna09Str = MyBase.Columns("Luna09Str")
            Me.columnLuna10Str = MyBase.Columns("Luna10Str")
            Me.columnLuna11Str = MyBase.Columns("Luna11Str")
            Me.columnLuna12Str = MyBase.Columns("Luna12Str")
        End Sub
        
    End Class
    
End Class
