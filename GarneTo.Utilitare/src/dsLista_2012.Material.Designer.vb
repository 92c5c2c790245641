Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialDataTable
        Inherits Global.System.Data.TypedTableBase(Of MaterialRow)
        
        Private columnSelectat As Global.System.Data.DataColumn
        
        Private columnDeSters As Global.System.Data.DataColumn
        
        Private columnNumarResurse As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumireAlternativa As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnDenumireGrup1Oferta As Global.System.Data.DataColumn
        
        Private columnResursaTransportataSantier As Global.System.Data.DataColumn
        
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
        
        Private columnDenumirePartener As Global.System.Data.DataColumn
        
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
        
        Private columnOfertare_DenumirePartener As Global.System.Data.DataColumn
        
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
        
        Private columnDecontare_codGrup1 As Global.System.Data.DataColumn
        
        Private columnDecontare_DenumireGrup1 As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceTotalOferta As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceCAENOferta As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceTotalDecont As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceCAENDecont As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceActualizareCAEN As Global.System.Data.DataColumn
        
        Private columnDecontare_DenumirePartener As Global.System.Data.DataColumn
        
        Private columnDecontare_PretUnitarIn As Global.System.Data.DataColumn
        
        Private columnDecontare_ValoareIn As Global.System.Data.DataColumn
        
        Private columnDecontare_Pondere As Global.System.Data.DataColumn
        
        Private columnDecontare_IndiceActualizare As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalAdaugatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalAdaugat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_DataSetarePretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_DataSetarePret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_PretOfertareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_PretOfertare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_PretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_Pret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_SporPretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_SporPret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_PretCuSporColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_PretCuSpor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_Moneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_CursEuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_CursEuro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_DataPretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_DataPret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_codGrup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_codGrup1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_DenumireGrup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_DenumireGrup1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_IndiceTotalOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_IndiceTotalOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_IndiceCAENOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_IndiceCAENOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_IndiceTotalDecontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_IndiceTotalDecont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_IndiceCAENDecontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_IndiceCAENDecont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_IndiceActualizareCAENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_IndiceActualizareCAEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_DenumirePartenerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_DenumirePartener
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_PretUnitarInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_PretUnitarIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_ValoareInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_ValoareIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_PondereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_Pondere
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Decontare_IndiceActualizareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecontare_IndiceActualizare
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MaterialRow
            Get
                Return CType(Me.Rows(index),MaterialRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MaterialRowChanging As MaterialRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MaterialRowChanged As MaterialRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MaterialRowDeleting As MaterialRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MaterialRowDeleted As MaterialRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMaterialRow(ByVal row As MaterialRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMaterialRow( _
                    ByVal Selectat As Boolean,  _
                    ByVal DeSters As Boolean,  _
                    ByVal NumarResurse As Long,  _
                    ByVal Simbol As String,  _
                    ByVal DenumireAlternativa As String,  _
                    ByVal UM As String,  _
                    ByVal DenumireGrup1Oferta As String,  _
                    ByVal ResursaTransportataSantier As Boolean,  _
                    ByVal Semnificativ As Boolean,  _
                    ByVal CantitateFaraSpor As Decimal,  _
                    ByVal SporConsum As Decimal,  _
                    ByVal CantitateCuSpor As Decimal,  _
                    ByVal SursaPret As String,  _
                    ByVal DataPretManual As Date,  _
                    ByVal DataSetarePret As Date,  _
                    ByVal Pret As Decimal,  _
                    ByVal SporPret As Decimal,  _
                    ByVal PretCuSpor As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal CursEuro As Decimal,  _
                    ByVal DataPret As Date,  _
                    ByVal DenumirePartener As String,  _
                    ByVal PretUnitarIn As Decimal,  _
                    ByVal PretUnitarIn_BP As Decimal,  _
                    ByVal ValoareIn As Decimal,  _
                    ByVal Pondere As Decimal,  _
                    ByVal Ofertare_TotalOfertat As Decimal,  _
                    ByVal Ofertare_Semnificativ As Boolean,  _
                    ByVal Ofertare_SursaPret As String,  _
                    ByVal Ofertare_DataSetarePret As Date,  _
                    ByVal Ofertare_Pret As Decimal,  _
                    ByVal Ofertare_SporPret As Decimal,  _
                    ByVal Ofertare_PretCuSpor As Decimal,  _
                    ByVal Ofertare_Moneda As String,  _
                    ByVal Ofertare_CursEuro As Decimal,  _
                    ByVal Ofertare_DataPret As Date,  _
                    ByVal Ofertare_DenumirePartener As String,  _
                    ByVal Ofertare_PretUnitarIn As Decimal,  _
                    ByVal Ofertare_ValoareIn As Decimal,  _
                    ByVal Ofertare_Pondere As Decimal,  _
                    ByVal TotalOfertat As Decimal,  _
                    ByVal RenuntatAnterior As Decimal,  _
                    ByVal Renuntat As Decimal,  _
                    ByVal RealizatAnterior As Decimal,  _
                    ByVal Realizat As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal TotalAdaugat As Decimal,  _
                    ByVal Decontare_DataSetarePret As Date,  _
                    ByVal Decontare_PretOfertare As Decimal,  _
                    ByVal Decontare_Pret As Decimal,  _
                    ByVal Decontare_SporPret As Decimal,  _
                    ByVal Decontare_PretCuSpor As Decimal,  _
                    ByVal Decontare_Moneda As String,  _
                    ByVal Decontare_CursEuro As Decimal,  _
                    ByVal Decontare_DataPret As Date,  _
                    ByVal Decontare_codGrup1 As String,  _
                    ByVal Decontare_DenumireGrup1 As String,  _
                    ByVal Decontare_IndiceTotalOferta As Decimal,  _
                    ByVal Decontare_IndiceCAENOferta As Decimal,  _
                    ByVal Decontare_IndiceTotalDecont As Decimal,  _
                    ByVal Decontare_IndiceCAENDecont As Decimal,  _
                    ByVal Decontare_IndiceActualizareCAEN As Decimal,  _
                    ByVal Decontare_DenumirePartener As String,  _
                    ByVal Decontare_PretUnitarIn As Decimal,  _
                    ByVal Decontare_ValoareIn As Decimal,  _
                    ByVal Decontare_Pondere As Decimal,  _
                    ByVal Decontare_IndiceActualizare As Decimal) As MaterialRow
            Dim rowMaterialRow As MaterialRow = CType(Me.NewRow,MaterialRow)
            Dim columnValuesArray() As Object = New Object() {Selectat, DeSters, NumarResurse, Simbol, DenumireAlternativa, UM, DenumireGrup1Oferta, ResursaTransportataSantier, Semnificativ, CantitateFaraSpor, SporConsum, CantitateCuSpor, SursaPret, DataPretManual, DataSetarePret, Pret, SporPret, PretCuSpor, Moneda, CursEuro, DataPret, DenumirePartener, PretUnitarIn, PretUnitarIn_BP, ValoareIn, Pondere, Ofertare_TotalOfertat, Ofertare_Semnificativ, Ofertare_SursaPret, Ofertare_DataSetarePret, Ofertare_Pret, Ofertare_SporPret, Ofertare_PretCuSpor, Ofertare_Moneda, Ofertare_CursEuro, Ofertare_DataPret, Ofertare_DenumirePartener, Ofertare_PretUnitarIn, Ofertare_ValoareIn, Ofertare_Pondere, TotalOfertat, RenuntatAnterior, Renuntat, RealizatAnterior, Realizat, Rest, TotalAdaugat, Decontare_DataSetarePret, Decontare_PretOfertare, Decontare_Pret, Decontare_SporPret, Decontare_PretCuSpor, Decontare_Moneda, Decontare_CursEuro, Decontare_DataPret, Decontare_codGrup1, Decontare_DenumireGrup1, Decontare_IndiceTotalOferta, Decontare_IndiceCAENOferta, Decontare_IndiceTotalDecont, Decontare_IndiceCAENDecont, Decontare_IndiceActualizareCAEN, Decontare_DenumirePartener, Decontare_PretUnitarIn, Decontare_ValoareIn, Decontare_Pondere, Decontare_IndiceActualizare}
            rowMaterialRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaterialRow)
            Return rowMaterialRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MaterialDataTable = CType(MyBase.Clone,MaterialDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MaterialDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelectat = MyBase.Columns("Selectat")
            Me.columnDeSters = MyBase.Columns("DeSters")
            Me.columnNumarResurse = MyBase.Columns("NumarResurse")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnDenumireGrup1Oferta = MyBase.Columns("DenumireGrup1Oferta")
            Me.columnResursaTransportataSantier = MyBase.Columns("ResursaTransportataSantier")
            Me.columnSemnificativ = MyBase.Columns("Semnificativ")
            Me.columnCantitateFaraSpor = MyBase.Columns("CantitateFaraSpor")
            Me.columnSporConsum = MyBase.Columns("SporConsum")
            Me.columnCantitateCuSpor = MyBase.Columns("CantitateCuSpor")
            Me.columnSursaPret = MyBase.Columns("SursaPret")
            Me.columnDataPretManual = MyBase.Columns("DataPretManual")
            Me.columnDataSetarePret = MyBase.Columns("DataSetarePret")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnSporPret = MyBase.Columns("SporPret")
            Me.columnPretCuSpor = MyBase.Columns("PretCuSpor")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnCursEuro = MyBase.Columns("CursEuro")
            Me.columnDataPret = MyBase.Columns("DataPret")
            Me.columnDenumirePartener = MyBase.Columns("DenumirePartener")
            Me.columnPretUnitarIn = MyBase.Columns("PretUnitarIn")
            Me.columnPretUnitarIn_BP = MyBase.Columns("PretUnitarIn_BP")
            Me.columnValoareIn = MyBase.Columns("ValoareIn")
            Me.columnPondere = MyBase.Columns("Pondere")
            Me.columnOfertare_TotalOfertat = MyBase.Columns("Ofertare_TotalOfertat")
            Me.columnOfertare_Semnificativ = MyBase.Columns("Ofertare_Semnificativ")
            Me.columnOfertare_SursaPret = MyBase.Columns("Ofertare_SursaPret")
            Me.columnOfertare_DataSetarePret = MyBase.Columns("Ofertare_DataSetarePret")
            Me.columnOfertare_Pret = MyBase.Columns("Ofertare_Pret")
            Me.columnOfertare_SporPret = MyBase.Columns("Ofertare_SporPret")
            Me.columnOfertare_PretCuSpor = MyBase.Columns("Ofertare_PretCuSpor")
            Me.columnOfertare_Moneda = MyBase.Columns("Ofertare_Moneda")
            Me.columnOfertare_CursEuro = MyBase.Columns("Ofertare_CursEuro")
            Me.columnOfertare_DataPret = MyBase.Columns("Ofertare_DataPret")
            Me.columnOfertare_DenumirePartener = MyBase.Columns("Ofertare_DenumirePartener")
            Me.columnOfertare_PretUnitarIn = MyBase.Columns("Ofertare_PretUnitarIn")
            Me.columnOfertare_ValoareIn = MyBase.Columns("Ofertare_ValoareIn")
            Me.columnOfertare_Pondere = MyBase.Columns("Ofertare_Pondere")
            Me.columnTotalOfertat = MyBase.Columns("TotalOfertat")
            Me.columnRenuntatAnterior = MyBase.Columns("RenuntatAnterior")
            Me.columnRenuntat = MyBase.Columns("Renuntat")
            Me.columnRealizatAnterior = MyBase.Columns("RealizatAnterior")
            Me.columnRealizat = MyBase.Columns("Realizat")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnTotalAdaugat = MyBase.Columns("TotalAdaugat")
            Me.columnDecontare_DataSetarePret = MyBase.Columns("Decontare_DataSetarePret")
            Me.columnDecontare_PretOfertare = MyBase.Columns("Decontare_PretOfertare")
            Me.columnDecontare_Pret = MyBase.Columns("Decontare_Pret")
            Me.columnDecontare_SporPret = MyBase.Columns("Decontare_SporPret")
            Me.columnDecontare_PretCuSpor = MyBase.Columns("Decontare_PretCuSpor")
            Me.columnDecontare_Moneda = MyBase.Columns("Decontare_Moneda")
            Me.columnDecontare_CursEuro = MyBase.Columns("Decontare_CursEuro")
            Me.columnDecontare_DataPret = MyBase.Columns("Decontare_DataPret")
            Me.columnDecontare_codGrup1 = MyBase.Columns("Decontare_codGrup1")
            Me.columnDecontare_DenumireGrup1 = MyBase.Columns("Decontare_DenumireGrup1")
            Me.columnDecontare_IndiceTotalOferta = MyBase.Columns("Decontare_IndiceTotalOferta")
            Me.columnDecontare_IndiceCAENOferta = MyBase.Columns("Decontare_IndiceCAENOferta")
            Me.columnDecontare_IndiceTotalDecont = MyBase.Columns("Decontare_IndiceTotalDecont")
            Me.columnDecontare_IndiceCAENDecont = MyBase.Columns("Decontare_IndiceCAENDecont")
            Me.columnDecontare_IndiceActualizareCAEN = MyBase.Columns("Decontare_IndiceActualizareCAEN")
            Me.columnDecontare_DenumirePartener = MyBase.Columns("Decontare_DenumirePartener")
            Me.columnDecontare_PretUnitarIn = MyBase.Columns("Decontare_PretUnitarIn")
            Me.columnDecontare_ValoareIn = MyBase.Columns("Decontare_ValoareIn")
            Me.columnDecontare_Pondere = MyBase.Columns("Decontare_Pondere")
            Me.columnDecontare_IndiceActualizare = MyBase.Columns("Decontare_IndiceActualizare")
        End Sub
        
    End Class
    
End Class
