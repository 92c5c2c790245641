Option Strict Off
Option Explicit On

Partial Public Class dsEchipamente
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EchipamenteAtasateDataTable
        Inherits Global.System.Data.TypedTableBase(Of EchipamenteAtasateRow)
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columncodEchipament As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnOfertat As Global.System.Data.DataColumn
        
        Private columnRealizatAnterior As Global.System.Data.DataColumn
        
        Private columnRealizat As Global.System.Data.DataColumn
        
        Private columnRenuntatAnterior As Global.System.Data.DataColumn
        
        Private columnRenuntat As Global.System.Data.DataColumn
        
        Private columnAdaugat As Global.System.Data.DataColumn
        
        Private columnRest As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnPret As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnDataPret As Global.System.Data.DataColumn
        
        Private columncodPartener As Global.System.Data.DataColumn
        
        Private columnDenumirePartener As Global.System.Data.DataColumn
        
        Private columnPiese As Global.System.Data.DataColumn
        
        Private columnTipValoarePiese As Global.System.Data.DataColumn
        
        Private columnTransport As Global.System.Data.DataColumn
        
        Private columnTipValoareTransport As Global.System.Data.DataColumn
        
        Private columnNotaSubsol As Global.System.Data.DataColumn
        
        Private columnEchipamentBeneficiar As Global.System.Data.DataColumn
        
        Private columnModificariLista As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnTotal_Direct_Expresie As Global.System.Data.DataColumn
        
        Private columnTotal_Piese_Expresie As Global.System.Data.DataColumn
        
        Private columnTotal_Transport_Expresie As Global.System.Data.DataColumn
        
        Private columnTotal_Valoare_Expresie As Global.System.Data.DataColumn
        
        Private columnRenuntat_Direct_Expresie As Global.System.Data.DataColumn
        
        Private columnRenuntat_Piese_Expresie As Global.System.Data.DataColumn
        
        Private columnRenuntat_Transport_Expresie As Global.System.Data.DataColumn
        
        Private columnRenuntat_Valoare_Expresie As Global.System.Data.DataColumn
        
        Private columnRealizat_Direct_Expresie As Global.System.Data.DataColumn
        
        Private columnRealizat_Piese_Expresie As Global.System.Data.DataColumn
        
        Private columnRealizat_Transport_Expresie As Global.System.Data.DataColumn
        
        Private columnRealizat_Valoare_Expresie As Global.System.Data.DataColumn
        
        Private columnSuplimentat_Direct_Expresie As Global.System.Data.DataColumn
        
        Private columnSuplimentat_Piese_Expresie As Global.System.Data.DataColumn
        
        Private columnSuplimentat_Transport_Expresie As Global.System.Data.DataColumn
        
        Private columnSuplimentat_Valoare_Expresie As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EchipamenteAtasateRowChanging As EchipamenteAtasateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EchipamenteAtasateRowChanged As EchipamenteAtasateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EchipamenteAtasateRowDeleting As EchipamenteAtasateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EchipamenteAtasateRowDeleted As EchipamenteAtasateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModificariListaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModificariLista
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Total_Direct_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Direct_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Total_Piese_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Piese_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Total_Transport_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Transport_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Total_Valoare_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Valoare_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Renuntat_Direct_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenuntat_Direct_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Renuntat_Piese_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenuntat_Piese_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Renuntat_Transport_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenuntat_Transport_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Renuntat_Valoare_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenuntat_Valoare_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Realizat_Direct_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealizat_Direct_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Realizat_Piese_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealizat_Piese_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Realizat_Transport_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealizat_Transport_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Realizat_Valoare_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealizat_Valoare_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Suplimentat_Direct_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuplimentat_Direct_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Suplimentat_Piese_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuplimentat_Piese_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Suplimentat_Transport_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuplimentat_Transport_Expresie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Suplimentat_Valoare_ExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuplimentat_Valoare_Expresie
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EchipamenteAtasateRow
            Get
                Return CType(Me.Rows(index),EchipamenteAtasateRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEchipamenteAtasateRow(ByVal row As EchipamenteAtasateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEchipamenteAtasateRow( _
                    ByVal codStructura As Long,  _
                    ByVal codEchipament As Long,  _
                    ByVal Pozitie As Long,  _
                    ByVal Simbol As String,  _
                    ByVal Denumire As String,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal Ofertat As Decimal,  _
                    ByVal RealizatAnterior As Decimal,  _
                    ByVal Realizat As Decimal,  _
                    ByVal RenuntatAnterior As Decimal,  _
                    ByVal Renuntat As Decimal,  _
                    ByVal Adaugat As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal UM As String,  _
                    ByVal Pret As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal DataPret As Date,  _
                    ByVal codPartener As Long,  _
                    ByVal DenumirePartener As String,  _
                    ByVal Piese As Decimal,  _
                    ByVal TipValoarePiese As String,  _
                    ByVal Transport As Decimal,  _
                    ByVal TipValoareTransport As String,  _
                    ByVal NotaSubsol As String,  _
                    ByVal EchipamentBeneficiar As Boolean,  _
                    ByVal ModificariLista As Short,  _
                    ByVal Valoare As Decimal,  _
                    ByVal Total_Direct_Expresie As Decimal,  _
                    ByVal Total_Piese_Expresie As Decimal,  _
                    ByVal Total_Transport_Expresie As Decimal,  _
                    ByVal Total_Valoare_Expresie As Decimal,  _
                    ByVal Renuntat_Direct_Expresie As Decimal,  _
                    ByVal Renuntat_Piese_Expresie As Decimal,  _
                    ByVal Renuntat_Transport_Expresie As Decimal,  _
                    ByVal Renuntat_Valoare_Expresie As Decimal,  _
                    ByVal Realizat_Direct_Expresie As Decimal,  _
                    ByVal Realizat_Piese_Expresie As Decimal,  _
                    ByVal Realizat_Transport_Expresie As Decimal,  _
                    ByVal Realizat_Valoare_Expresie As Decimal,  _
                    ByVal Suplimentat_Direct_Expresie As Decimal,  _
                    ByVal Suplimentat_Piese_Expresie As Decimal,  _
                    ByVal Suplimentat_Transport_Expresie As Decimal,  _
                    ByVal Suplimentat_Valoare_Expresie As Decimal) As EchipamenteAtasateRow
            Dim rowEchipamenteAtasateRow As EchipamenteAtasateRow = CType(Me.NewRow,EchipamenteAtasateRow)
            Dim columnValuesArray() As Object = New Object() {codStructura, codEchipament, Pozitie, Simbol, Denumire, Cantitate, Ofertat, RealizatAnterior, Realizat, RenuntatAnterior, Renuntat, Adaugat, Rest, UM, Pret, Moneda, DataPret, codPartener, DenumirePartener, Piese, TipValoarePiese, Transport, TipValoareTransport, NotaSubsol, EchipamentBeneficiar, ModificariLista, Valoare, Total_Direct_Expresie, Total_Piese_Expresie, Total_Transport_Expresie, Total_Valoare_Expresie, Renuntat_Direct_Expresie, Renuntat_Piese_Expresie, Renuntat_Transport_Expresie, Renuntat_Valoare_Expresie, Realizat_Direct_Expresie, Realizat_Piese_Expresie, Realizat_Transport_Expresie, Realizat_Valoare_Expresie, Suplimentat_Direct_Expresie, Suplimentat_Piese_Expresie, Suplimentat_Transport_Expresie, Suplimentat_Valoare_Expresie}
            rowEchipamenteAtasateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEchipamenteAtasateRow)
            Return rowEchipamenteAtasateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEchipamenteAtasateRow( _
                    ByVal codStructura As Long,  _
                    ByVal codEchipament As Long,  _
                    ByVal Pozitie As Long,  _
                    ByVal Simbol As String,  _
                    ByVal Denumire As String,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal Ofertat As Decimal,  _
                    ByVal RealizatAnterior As Decimal,  _
                    ByVal Realizat As Decimal,  _
                    ByVal RenuntatAnterior As Decimal,  _
                    ByVal Renuntat As Decimal,  _
                    ByVal Adaugat As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal UM As String,  _
                    ByVal Pret As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal DataPret As Date,  _
                    ByVal codPartener As Long,  _
                    ByVal DenumirePartener As String,  _
                    ByVal Piese As Decimal,  _
                    ByVal TipValoarePiese As String,  _
                    ByVal Transport As Decimal,  _
                    ByVal TipValoareTransport As String,  _
                    ByVal NotaSubsol As String,  _
                    ByVal EchipamentBeneficiar As Boolean,  _
                    ByVal ModificariLista As Short,  _
                    ByVal Valoare As Decimal) As EchipamenteAtasateRow
            Dim rowEchipamenteAtasateRow As EchipamenteAtasateRow = CType(Me.NewRow,EchipamenteAtasateRow)
            Dim columnValuesArray() As Object = New Object() {codStructura, codEchipament, Pozitie, Simbol, Denumire, Cantitate, Ofertat, RealizatAnterior, Realizat, RenuntatAnterior, Renuntat, Adaugat, Rest, UM, Pret, Moneda, DataPret, codPartener, DenumirePartener, Piese, TipValoarePiese, Transport, TipValoareTransport, NotaSubsol, EchipamentBeneficiar, ModificariLista, Valoare, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
            rowEchipamenteAtasateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEchipamenteAtasateRow)
            Return rowEchipamenteAtasateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EchipamenteAtasateDataTable = CType(MyBase.Clone,EchipamenteAtasateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EchipamenteAtasateDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodEchipament = MyBase.Columns("codEchipament")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnOfertat = MyBase.Columns("Ofertat")
            Me.columnRealizatAnterior = MyBase.Columns("RealizatAnterior")
            Me.columnRealizat = MyBase.Columns("Realizat")
            Me.columnRenuntatAnterior = MyBase.Columns("RenuntatAnterior")
            Me.columnRenuntat = MyBase.Columns("Renuntat")
            Me.columnAdaugat = MyBase.Columns("Adaugat")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnDataPret = MyBase.Columns("DataPret")
            Me.columncodPartener = MyBase.Columns("codPartener")
            Me.columnDenumirePartener = MyBase.Columns("DenumirePartener")
            Me.columnPiese = MyBase.Columns("Piese")
            Me.columnTipValoarePiese = MyBase.Columns("TipValoarePiese")
            Me.columnTransport = MyBase.Columns("Transport")
            Me.columnTipValoareTransport = MyBase.Columns("TipValoareTransport")
            Me.columnNotaSubsol = MyBase.Columns("NotaSubsol")
            Me.columnEchipamentBeneficiar = MyBase.Columns("EchipamentBeneficiar")
            Me.columnModificariLista = MyBase.Columns("ModificariLista")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnTotal_Direct_Expresie = MyBase.Columns("Total_Direct_Expresie")
            Me.columnTotal_Piese_Expresie = MyBase.Columns("Total_Piese_Expresie")
            Me.columnTotal_Transport_Expresie = MyBase.Columns("Total_Transport_Expresie")
            Me.columnTotal_Valoare_Expresie = MyBase.Columns("Total_Valoare_Expresie")
            Me.columnRenuntat_Direct_Expresie = MyBase.Columns("Renuntat_Direct_Expresie")
            Me.columnRenuntat_Piese_Expresie = MyBase.Columns("Renuntat_Piese_Expresie")
            Me.columnRenuntat_Transport_Expresie = MyBase.Columns("Renuntat_Transport_Expresie")
            Me.columnRenuntat_Valoare_Expresie = MyBase.Columns("Renuntat_Valoare_Expresie")
            Me.columnRealizat_Direct_Expresie = MyBase.Columns("Realizat_Direct_Expresie")
            Me.columnRealizat_Piese_Expresie = MyBase.Columns("Realizat_Piese_Expresie")
            Me.columnRealizat_Transport_Expresie = MyBase.Columns("Realizat_Transport_Expresie")
            Me.columnRealizat_Valoare_Expresie = MyBase.Columns("Realizat_Valoare_Expresie")
            Me.columnSuplimentat_Direct_Expresie = MyBase.Columns("Suplimentat_Direct_Expresie")
            Me.columnSuplimentat_Piese_Expresie = MyBase.Columns("Suplimentat_Piese_Expresie")
            Me.columnSuplimentat_Transport_Expresie = MyBase.Columns("Suplimentat_Transport_Expresie")
            Me.columnSuplimentat_Valoare_Expresie = MyBase.Columns("Suplimentat_Valoare_Expresie")
        End Sub
        
    End Class
    
End Class
