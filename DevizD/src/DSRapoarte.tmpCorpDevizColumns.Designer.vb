Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpCorpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of tmpCorpDevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreUtilajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreUtilaj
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExpandatGriddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpandatGridd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExplicitatGriddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExplicitatGridd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConsumNivel1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsumNivel1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConsumNivel2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsumNivel2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConsumNivel3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsumNivel3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cnt_0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCnt_0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cnt_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCnt_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cnt_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCnt_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeGrupLA5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeGrupLA5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Greutate_RetetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutate_Reteta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Greutate_ExplicitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutate_Explicitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreManopera_RetetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreManopera_Reteta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreManopera_ExplicitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreManopera_Explicitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreUtilaj_RetetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreUtilaj_Reteta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OreUtilaj_ExplicitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreUtilaj_Explicitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret1_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret1_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret1_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret1_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret2_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret2_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret2_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret2_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret3_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret3_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret3_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret3_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret4_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret4_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret4_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret4_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret5_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret5_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret5_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret5_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret6_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret6_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret6_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret6_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret7_Reteta_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret7_Reteta_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Pret7_Explicitat_ConvertitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret7_Explicitat_Convertit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumarPuncteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumarPuncte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalNumarPuncteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNumarPuncte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoarePunctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoarePunct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalValoarePuncteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalValoarePuncte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GreutateSantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutateSantier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ObservatiiInterneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservatiiInterne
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tmpCorpDevizRow
            Get
                Return CType(Me.Rows(index),tmpCorpDevizRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtmpCorpDevizRow(ByVal row As tmpCorpDevizRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtmpCorpDevizRow( _
                    ByVal CntDB As Decimal,  _
                    ByVal CantitateCuSpor As Decimal,  _
                    ByVal CheltIndirUti As Decimal,  _
                    ByVal codDecont As Long,  _
                    ByVal CodDeviz As Long,  _
                    ByVal CodNC As Long,  _
                    ByVal codTermen As Long,  _
                    ByVal Poz_SF As String,  _
                    ByVal Poz_0 As Long,  _
                    ByVal Poz_1 As Long,  _
                    ByVal Denumire As String,  _
                    ByVal DenumireAlternativa As String,  _
                    ByVal Explicitat As Boolean,  _
                    ByVal Expandat As Boolean,  _
                    ByVal GreutateTotalaMateriale As Decimal,  _
                    ByVal IndDirUti As Decimal,  _
                    ByVal NotaSubsol As String,  _
                    ByVal nrNotaSubsol As String,  _
                    ByVal nrNotaSubsolNumeric As Integer,  _
                    ByVal PozitieRapoarte As String,  _
                    ByVal PretManoperaMonedaLucru As Decimal,  _
                    ByVal PretMaterialeMonedaLucru As Decimal,  _
                    ByVal PretTransportMonedaLucru As Decimal,  _
                    ByVal PretUnitarManoperaMonedaLucru As Decimal,  _
                    ByVal PretUnitarMaterialeMonedaLucru As Decimal,  _
                    ByVal PretUnitarMaterialMaruntMonedaLucru As Decimal,  _
                    ByVal PretUnitarTransportMonedaLucru As Decimal,  _
                    ByVal PretUnitarUtilajMonedaLucru As Decimal,  _
                    ByVal PretUtilajMonedaLucru As Decimal,  _
                    ByVal ProfitUti As Decimal,  _
                    ByVal Provenienta As String,  _
                    ByVal SimbolAfisat As String,  _
                    ByVal Simbol As String,  _
                    ByVal Sursa As String,  _
                    ByVal Termen As String,  _
                    ByVal Tip As Long,  _
                    ByVal TipCorectat As Short,  _
                    ByVal TipUtilaj As String,  _
                    ByVal TotalGreutateMaterialeArticol As Decimal,  _
                    ByVal TotalGreutateMaterialeVagonabileArticol As Decimal,  _
                    ByVal TotalOreManoperaArticol As Decimal,  _
                    ByVal UM As String,  _
                    ByVal CantitateFaraSpor As Decimal,  _
                    ByVal OfertatFaraSpor As Decimal,  _
                    ByVal RealizatAnteriorFaraSpor As Decimal,  _
                    ByVal RealizatFaraSpor As Decimal,  _
                    ByVal RenuntatAnteriorFaraSpor As Decimal,  _
                    ByVal RenuntatFaraSpor As Decimal,  _
                    ByVal AdaugatFaraSpor As Decimal,  _
                    ByVal OfertatCuSpor As Decimal,  _
                    ByVal RealizatAnteriorCuSpor As Decimal,  _
                    ByVal RealizatCuSpor As Decimal,  _
                    ByVal RenuntatAnteriorCuSpor As Decimal,  _
                    ByVal RenuntatCuSpor As Decimal,  _
                    ByVal AdaugatCuSpor As Decimal,  _
                    ByVal Pozitie As String,  _
                    ByVal Pret1Indexat As Decimal,  _
                    ByVal Pret2Indexat As Decimal,  _
                    ByVal Pret3Indexat As Decimal,  _
                    ByVal Pret4Indexat As Decimal,  _
                    ByVal Pret5Indexat As Decimal,  _
                    ByVal Pret6Indexat As Decimal,  _
                    ByVal Pret7Indexat As Decimal,  _
                    ByVal PretUnitar As Decimal,  _
                    ByVal PretTotal1 As Decimal,  _
                    ByVal PretTotal3 As Decimal,  _
                    ByVal PretTotal2 As Decimal,  _
                    ByVal PretTotal4 As Decimal,  _
                    ByVal PretTotal5 As Decimal,  _
                    ByVal PretTotal6 As Decimal,  _
                    ByVal PretTotal7 As Decimal,  _
                    ByVal MonedaConvertit As String,  _
                    ByVal PretTotal As Decimal,  _
                    ByVal Index1Afisat As Decimal,  _
                    ByVal Index3Afisat As Decimal,  _
                    ByVal Index2Afisat As Decimal,  _
                    ByVal Index4Afisat As Decimal,  _
                    ByVal IdxDB1 As Decimal,  _
                    ByVal IdxDB3 As Decimal,  _
                    ByVal IdxDB2 As Decimal,  _
                    ByVal IdxDB4 As Decimal,  _
                    ByVal IdxDB7 As Decimal,  _
                    ByVal Spor1Afisat As Decimal,  _
                    ByVal Spor2Afisat As Decimal,  _
                    ByVal Spor3Afisat As Decimal,  _
                    ByVal Spor4Afisat As Decimal,  _
                    ByVal SporDB1 As Decimal,  _
                    ByVal SporDB2 As Decimal,  _
                    ByVal SporDB3 As Decimal,  _
                    ByVal SporDB4 As Decimal,  _
                    ByVal XpnDB As Boolean,  _
                    ByVal TotalGreutateMateriale As Decimal,  _
                    ByVal TotalGreutateMaterialeVagonagile As Decimal,  _
                    ByVal TotalOreManopera As Decimal,  _
                    ByVal TotalOreUtilaj As Decimal,  _
                    ByVal Greutate As Decimal,  _
                    ByVal OreManopera As Decimal,  _
                    ByVal OreUtilaj As Decimal,  _
                    ByVal Nivel As Long,  _
                    ByVal ExpandatGridd As String,  _
                    ByVal ExplicitatGridd As String,  _
                    ByVal ConsumNivel1 As Decimal,  _
                    ByVal ConsumNivel2 As Decimal,  _
                    ByVal ConsumNivel3 As Decimal,  _
                    ByVal Cnt_0 As Decimal,  _
                    ByVal Cnt_1 As Decimal,  _
                    ByVal Cnt_2 As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal NumeGrupLA5 As String,  _
                    ByVal Greutate_Reteta As Decimal,  _
                    ByVal Greutate_Explicitat As Decimal,  _
                    ByVal OreManopera_Reteta As Decimal,  _
                    ByVal OreManopera_Explicitat As Decimal,  _
                    ByVal OreUtilaj_Reteta As Decimal,  _
                    ByVal OreUtilaj_Explicitat As Decimal,  _
                    ByVal Pret1 As Decimal,  _
                    ByVal Pret1_Reteta_Convertit As Decimal,  _
                    ByVal Pret1_Explicitat_Convertit As Decimal,  _
                    ByVal Pret2 As Decimal,  _
                    ByVal Pret2_Reteta_Convertit As Decimal,  _
                    ByVal Pret2_Explicitat_Convertit As Decimal,  _
                    ByVal Pret3 As Decimal,  _
                    ByVal Pret3_Reteta_Convertit As Decimal,  _
                    ByVal Pret3_Explicitat_Convertit As Decimal,  _
                    ByVal Pret4 As Decimal,  _
                    ByVal Pret4_Reteta_Convertit As Decimal,  _
                    ByVal Pret4_Explicitat_Convertit As Decimal,  _
                    ByVal Pret5 As Decimal,  _
                    ByVal Pret5_Reteta_Convertit As Decimal,  _
                    ByVal Pret5_Explicitat_Convertit As Decimal,  _
                    ByVal Pret6 As Decimal,  _
                    ByVal Pret6_Reteta_Convertit As Decimal,  _
                    ByVal Pret6_Explicitat_Convertit As Decimal,  _
                    ByVal Pret7 As Decimal,  _
                    ByVal Pret7_Reteta_Convertit As Decimal,  _
                    ByVal Pret7_Explicitat_Convertit As Decimal,  _
                    ByVal NumarPuncte As Decimal,  _
                    ByVal TotalNumarPuncte As Decimal,  _
                    ByVal ValoarePunct As Decimal,  _
                    ByVal TotalValoarePuncte As Decimal,  _
                    ByVal GreutateSantier As Decimal,  _
                    ByVal ObservatiiInterne As String) As tmpCorpDevizRow
            Dim rowtmpCorpDevizRow As tmpCorpDevizRow = CType(Me.NewRow,tmpCorpDevizRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, CntDB, CantitateCuSpor, CheltIndirUti, codDecont, CodDeviz, CodNC, codTermen, Poz_SF, Poz_0, Poz_1, Denumire, DenumireAlternativa, Explicitat, Expandat, GreutateTotalaMateriale, IndDirUti, NotaSubsol, nrNotaSubsol, nrNotaSubsolNumeric, PozitieRapoarte, PretManoperaMonedaLucru, PretMaterialeMonedaLucru, PretTransportMonedaLucru, PretUnitarManoperaMonedaLucru, PretUnitarMaterialeMonedaLucru, PretUnitarMaterialMaruntMonedaLucru, PretUnitarTransportMonedaLucru, PretUnitarUtilajMonedaLucru, PretUtilajMonedaLucru, ProfitUti, Provenienta, SimbolAfisat, Simbol, Sursa, Termen, Tip, TipCorectat, TipUtilaj, TotalGreutateMaterialeArticol, TotalGreutateMaterialeVagonabileArticol, TotalOreManoperaArticol, UM, CantitateFaraSpor, OfertatFaraSpor, RealizatAnteriorFaraSpor, RealizatFaraSpor, RenuntatAnteriorFaraSpor, RenuntatFaraSpor, AdaugatFaraSpor, OfertatCuSpor, RealizatAnteriorCuSpor, RealizatCuSpor, RenuntatAnteriorCuSpor, RenuntatCuSpor, AdaugatCuSpor, Pozitie, Pret1Indexat, Pret2Indexat, Pret3Indexat, Pret4Indexat, Pret5Indexat, Pret6Indexat, Pret7Indexat, PretUnitar, PretTotal1, PretTotal3, PretTotal2, PretTotal4, PretTotal5, PretTotal6, PretTotal7, MonedaConvertit, PretTotal, Index1Afisat, Index3Afisat, Index2Afisat, Index4Afisat, IdxDB1, IdxDB3, IdxDB2, IdxDB4, IdxDB7, Spor1Afisat, Spor2Afisat, Spor3Afisat, Spor4Afisat, SporDB1, SporDB2, SporDB3, SporDB4, XpnDB, TotalGreutateMateriale, TotalGreutateMaterialeVagonagile, TotalOreManopera, TotalOreUtilaj, Greutate, OreManopera, OreUtilaj, Nivel, ExpandatGridd, ExplicitatGridd, ConsumNivel1, ConsumNivel2, ConsumNivel3, Cnt_0, Cnt_1, Cnt_2, Rest, NumeGrupLA5, Greutate_Reteta, Greutate_Explicitat, OreManopera_Reteta, OreManopera_Explicitat, OreUtilaj_Reteta, OreUtilaj_Explicitat, Pret1, Pret1_Reteta_Convertit, Pret1_Explicitat_Convertit, Pret2, Pret2_Reteta_Convertit, Pret2_Explicitat_Convertit, Pret3, Pret3_Reteta_Convertit, Pret3_Explicitat_Convertit, Pret4, Pret4_Reteta_Convertit, Pret4_Explicitat_Convertit, Pret5, Pret5_Reteta_Convertit, Pret5_Explicitat_Convertit, Pret6, Pret6_Reteta_Convertit, Pret6_Explicitat_Convertit, Pret7, Pret7_Reteta_Convertit, Pret7_Explicitat_Convertit, NumarPuncte, TotalNumarPuncte, ValoarePunct, TotalValoarePuncte, GreutateSantier, ObservatiiInterne}
            rowtmpCorpDevizRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtmpCorpDevizRow)
            Return rowtmpCorpDevizRow
        End Function
    End Class
    
End Class
