Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of corpDevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddcorpDevizRow( _
                    ByVal codDeviz As Long,  _
                    ByVal codDecont As Long,  _
                    ByVal codResursa As Long,  _
                    ByVal codPartener As Long,  _
                    ByVal Nivel As Integer,  _
                    ByVal InaltimeLinie As Integer,  _
                    ByVal PastreazaPozitia As Boolean,  _
                    ByVal Pozitie As String,  _
                    ByVal Simbol As String,  _
                    ByVal Sursa As String,  _
                    ByVal Tip As Long,  _
                    ByVal Denumire As String,  _
                    ByVal DenumireAlternativa As String,  _
                    ByVal Poz_SF As String,  _
                    ByVal Poz_0 As Long,  _
                    ByVal Poz_1 As Long,  _
                    ByVal cntDB As Decimal,  _
                    ByVal OfeDB As Decimal,  _
                    ByVal RzAntDB As Decimal,  _
                    ByVal RzDB As Decimal,  _
                    ByVal RtAntDB As Decimal,  _
                    ByVal RtDB As Decimal,  _
                    ByVal AdDB As Decimal,  _
                    ByVal XpnDB As Boolean,  _
                    ByVal CantitateFaraSpor As Decimal,  _
                    ByVal OfertatFaraSpor As Decimal,  _
                    ByVal RealizatAnteriorFaraSpor As Decimal,  _
                    ByVal RealizatFaraSpor As Decimal,  _
                    ByVal RenuntatAnteriorFaraSpor As Decimal,  _
                    ByVal RenuntatFaraSpor As Decimal,  _
                    ByVal AdaugatFaraSpor As Decimal,  _
                    ByVal SporDB1 As Decimal,  _
                    ByVal Spor1 As Decimal,  _
                    ByVal Spor1Afisat As Decimal,  _
                    ByVal SporDB2 As Decimal,  _
                    ByVal Spor2 As Decimal,  _
                    ByVal Spor2Afisat As Decimal,  _
                    ByVal SporDB3 As Decimal,  _
                    ByVal Spor3 As Decimal,  _
                    ByVal Spor3Afisat As Decimal,  _
                    ByVal SporDB4 As Decimal,  _
                    ByVal Spor4 As Decimal,  _
                    ByVal Spor4Afisat As Decimal,  _
                    ByVal CantitateCuSpor As Decimal,  _
                    ByVal OfertatCuSpor As Decimal,  _
                    ByVal RealizatAnteriorCuSpor As Decimal,  _
                    ByVal RealizatCuSpor As Decimal,  _
                    ByVal RenuntatAnteriorCuSpor As Decimal,  _
                    ByVal RenuntatCuSpor As Decimal,  _
                    ByVal AdaugatCuSpor As Decimal,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal Ofertat As Decimal,  _
                    ByVal RealizatAnterior As Decimal,  _
                    ByVal Realizat As Decimal,  _
                    ByVal RenuntatAnterior As Decimal,  _
                    ByVal Renuntat As Decimal,  _
                    ByVal Adaugat As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal Greutate As Decimal,  _
                    ByVal OreManopera As Decimal,  _
                    ByVal OreUtilaj As Decimal,  _
                    ByVal Distanta As Decimal,  _
                    ByVal ToneTransportate As Decimal,  _
                    ByVal UM As String,  _
                    ByVal Pret As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal Pret1 As Decimal,  _
                    ByVal IdxDB1 As Decimal,  _
                    ByVal Index1 As Decimal,  _
                    ByVal Index1Afisat As Decimal,  _
                    ByVal Pret1Indexat As Decimal,  _
                    ByVal Moneda1 As String,  _
                    ByVal Pret2 As Decimal,  _
                    ByVal IdxDB2 As Decimal,  _
                    ByVal Index2 As Decimal,  _
                    ByVal Index2Afisat As Decimal,  _
                    ByVal Pret2Indexat As Decimal,  _
                    ByVal Moneda2 As String,  _
                    ByVal Pret3 As Decimal,  _
                    ByVal IdxDB3 As Decimal,  _
                    ByVal Index3 As Decimal,  _
                    ByVal Index3Afisat As Decimal,  _
                    ByVal Pret3Indexat As Decimal,  _
                    ByVal Moneda3 As String,  _
                    ByVal Pret4 As Decimal,  _
                    ByVal IdxDB4 As Decimal,  _
                    ByVal Index4 As Decimal,  _
                    ByVal Index4Afisat As Decimal,  _
                    ByVal Pret4Indexat As Decimal,  _
                    ByVal Moneda4 As String,  _
                    ByVal Pret5Indexat As Decimal,  _
                    ByVal Moneda5 As String,  _
                    ByVal Pret6Indexat As Decimal,  _
                    ByVal Moneda6 As String,  _
                    ByVal IdxDB7 As Decimal,  _
                    ByVal Pret7Indexat As Decimal,  _
                    ByVal Moneda7 As String,  _
                    ByVal PretUnitar As Decimal,  _
                    ByVal PretTotal1 As Decimal,  _
                    ByVal PretTotal2 As Decimal,  _
                    ByVal PretTotal3 As Decimal,  _
                    ByVal PretTotal4 As Decimal,  _
                    ByVal PretTotal5 As Decimal,  _
                    ByVal PretTotal6 As Decimal,  _
                    ByVal PretTotal7 As Decimal,  _
                    ByVal PretTotal As Decimal,  _
                    ByVal MonedaConvertit As String,  _
                    ByVal LinieSelectata As Boolean,  _
                    ByVal Expandat As Boolean,  _
                    ByVal Explicitat As Boolean,  _
                    ByVal TotalGreutateMateriale As Decimal,  _
                    ByVal TotalOreManopera As Decimal,  _
                    ByVal TotalOreUtilaj As Decimal,  _
                    ByVal NotaSubsol As String,  _
                    ByVal ObservatiiInterne As String,  _
                    ByVal ExpandatGridd As String,  _
                    ByVal ExplicitatGridd As String,  _
                    ByVal ConsumNivel1 As Decimal,  _
                    ByVal ConsumNivel2 As Decimal,  _
                    ByVal ConsumNivel3 As Decimal,  _
                    ByVal Pret1_Reteta_Convertit As Decimal,  _
                    ByVal Pret1_Explicitat_Convertit As Decimal,  _
                    ByVal Pret2_Reteta_Convertit As Decimal,  _
                    ByVal Pret2_Explicitat_Convertit As Decimal,  _
                    ByVal Pret3_Reteta_Convertit As Decimal,  _
                    ByVal Pret3_Explicitat_Convertit As Decimal,  _
                    ByVal Pret4_Reteta_Convertit As Decimal,  _
                    ByVal Pret4_Explicitat_Convertit As Decimal,  _
                    ByVal Pret5_Reteta_Convertit As Decimal,  _
                    ByVal Pret5_Explicitat_Convertit As Decimal,  _
                    ByVal Pret6_Reteta_Convertit As Decimal,  _
                    ByVal Pret6_Explicitat_Convertit As Decimal,  _
                    ByVal Pret7_Reteta_Convertit As Decimal,  _
                    ByVal Pret7_Explicitat_Convertit As Decimal,  _
                    ByVal codLista As Long,  _
                    ByVal Pret5 As Decimal,  _
                    ByVal Pret5_Reteta As Decimal,  _
                    ByVal Pret5_Explicitat As Decimal,  _
                    ByVal Pret6 As Decimal,  _
                    ByVal Pret6_Reteta As Decimal,  _
                    ByVal Pret6_Explicitat As Decimal,  _
                    ByVal Pret7 As Decimal,  _
                    ByVal Pret7_Reteta As Decimal,  _
                    ByVal Pret7_Explicitat As Decimal,  _
                    ByVal NumarPuncte As Decimal,  _
                    ByVal TotalNumarPuncte As Decimal,  _
                    ByVal ValoarePunct As Decimal,  _
                    ByVal TotalValoarePuncte As Decimal,  _
                    ByVal PretUnitarTransportSantierGrupResursa As Decimal,  _
                    ByVal TotalOfertat As Decimal,  _
                    ByVal TotalAdaugat As Decimal) As corpDevizRow
            Dim corpDevizRowBuffer As corpDevizRow = CType(Me.NewRow,corpDevizRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codDeviz, codDecont, codResursa, codPartener, Nivel, InaltimeLinie, PastreazaPozitia, Pozitie, Simbol, Sursa, Tip, Denumire, DenumireAlternativa, Poz_SF, Poz_0, Poz_1, cntDB, OfeDB, RzAntDB, RzDB, RtAntDB, RtDB, AdDB, XpnDB, CantitateFaraSpor, OfertatFaraSpor, RealizatAnteriorFaraSpor, RealizatFaraSpor, RenuntatAnteriorFaraSpor, RenuntatFaraSpor, AdaugatFaraSpor, SporDB1, Spor1, Spor1Afisat, SporDB2, Spor2, Spor2Afisat, SporDB3, Spor3, Spor3Afisat, SporDB4, Spor4, Spor4Afisat, CantitateCuSpor, OfertatCuSpor, RealizatAnteriorCuSpor, RealizatCuSpor, RenuntatAnteriorCuSpor, RenuntatCuSpor, AdaugatCuSpor, Cantitate, Ofertat, RealizatAnterior, Realizat, RenuntatAnterior, Renuntat, Adaugat, Rest, Greutate, OreManopera, OreUtilaj, Distanta, ToneTransportate, UM, Pret, Moneda, Pret1, IdxDB1, Index1, Index1Afisat, Pret1Indexat, Moneda1, Pret2, IdxDB2, Index2, Index2Afisat, Pret2Indexat, Moneda2, Pret3, IdxDB3, Index3, Index3Afisat, Pret3Indexat, Moneda3, Pret4, IdxDB4, Index4, Index4Afisat, Pret4Indexat, Moneda4, Pret5Indexat, Moneda5, Pret6Indexat, Moneda6, IdxDB7, Pret7Indexat, Moneda7, PretUnitar, PretTotal1, PretTotal2, PretTotal3, PretTotal4, PretTotal5, PretTotal6, PretTotal7, PretTotal, MonedaConvertit, LinieSelectata, Expandat, Explicitat, TotalGreutateMateriale, TotalOreManopera, TotalOreUtilaj, NotaSubsol, ObservatiiInterne, ExpandatGridd, ExplicitatGridd, ConsumNivel1, ConsumNivel2, ConsumNivel3, Pret1_Reteta_Convertit, Pret1_Explicitat_Convertit, Pret2_Reteta_Convertit, Pret2_Explicitat_Convertit, Pret3_Reteta_Convertit, Pret3_Explicitat_Convertit, Pret4_Reteta_Convertit, Pret4_Explicitat_Convertit, Pret5_Reteta_Convertit, Pret5_Explicitat_Convertit, Pret6_Reteta_Convertit, Pret6_Explicitat_Convertit, Pret7_Reteta_Convertit, Pret7_Explicitat_Convertit, codLista, Pret5, Pret5_Reteta, Pret5_Explicitat, Pret6, Pret6_Reteta, Pret6_Explicitat, Pret7, Pret7_Reteta, Pret7_Explicitat, NumarPuncte, TotalNumarPuncte, ValoarePunct, TotalValoarePuncte, PretUnitarTransportSantierGrupResursa, TotalOfertat, TotalAdaugat}
            corpDevizRowBuffer.ItemArray = columnValuesArray
            Me.Rows.Add(corpDevizRowBuffer)
            Return corpDevizRowBuffer
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddcorpDevizRow( _
                    ByVal codDeviz As Long,  _
                    ByVal codDecont As Long,  _
                    ByVal codResursa As Long,  _
                    ByVal codPartener As Long,  _
                    ByVal Nivel As Integer,  _
                    ByVal InaltimeLinie As Integer,  _
                    ByVal PastreazaPozitia As Boolean,  _
                    ByVal Pozitie As String,  _
                    ByVal Simbol As String,  _
                    ByVal Sursa As String,  _
                    ByVal Tip As Long,  _
                    ByVal Denumire As String,  _
                    ByVal DenumireAlternativa As String,  _
                    ByVal Poz_SF As String,  _
                    ByVal Poz_0 As Long,  _
                    ByVal Poz_1 As Long,  _
                    ByVal cntDB As Decimal,  _
                    ByVal OfeDB As Decimal,  _
                    ByVal RzAntDB As Decimal,  _
                    ByVal RzDB As Decimal,  _
                    ByVal RtAntDB As Decimal,  _
                    ByVal RtDB As Decimal,  _
                    ByVal AdDB As Decimal,  _
                    ByVal XpnDB As Boolean,  _
                    ByVal CantitateFaraSpor As Decimal,  _
                    ByVal OfertatFaraSpor As Decimal,  _
                    ByVal RealizatAnteriorFaraSpor As Decimal,  _
                    ByVal RealizatFaraSpor As Decimal,  _
                    ByVal RenuntatAnteriorFaraSpor As Decimal,  _
                    ByVal RenuntatFaraSpor As Decimal,  _
                    ByVal AdaugatFaraSpor As Decimal,  _
                    ByVal SporDB1 As Decimal,  _
                    ByVal Spor1 As Decimal,  _
                    ByVal SporDB2 As Decimal,  _
                    ByVal Spor2 As Decimal,  _
                    ByVal SporDB3 As Decimal,  _
                    ByVal Spor3 As Decimal,  _
                    ByVal SporDB4 As Decimal,  _
                    ByVal Spor4 As Decimal,  _
                    ByVal CantitateCuSpor As Decimal,  _
                    ByVal OfertatCuSpor As Decimal,  _
                    ByVal RealizatAnteriorCuSpor As Decimal,  _
                    ByVal RealizatCuSpor As Decimal,  _
                    ByVal RenuntatAnteriorCuSpor As Decimal,  _
                    ByVal RenuntatCuSpor As Decimal,  _
                    ByVal AdaugatCuSpor As Decimal,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal Ofertat As Decimal,  _
                    ByVal RealizatAnterior As Decimal,  _
                    ByVal Realizat As Decimal,  _
                    ByVal RenuntatAnterior As Decimal,  _
                    ByVal Renuntat As Decimal,  _
                    ByVal Adaugat As Decimal,  _
                    ByVal Rest As Decimal,  _
                    ByVal Greutate As Decimal,  _
                    ByVal OreManopera As Decimal,  _
                    ByVal OreUtilaj As Decimal,  _
                    ByVal Distanta As Decimal,  _
                    ByVal ToneTransportate As Decimal,  _
                    ByVal UM As String,  _
                    ByVal Pret As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal Pret1 As Decimal,  _
                    ByVal IdxDB1 As Decimal,  _
                    ByVal Index1 As Decimal,  _
                    ByVal Pret1Indexat As Decimal,  _
                    ByVal Moneda1 As String,  _
                    ByVal Pret2 As Decimal,  _
                    ByVal IdxDB2 As Decimal,  _
                    ByVal Index2 As Decimal,  _
                    ByVal Pret2Indexat As Decimal,  _
                    ByVal Moneda2 As String,  _
                    ByVal Pret3 As Decimal,  _
                    ByVal IdxDB3 As Decimal,  _
                    ByVal Index3 As Decimal,  _
                    ByVal Pret3Indexat As Decimal,  _
                    ByVal Moneda3 As String,  _
                    ByVal Pret4 As Decimal,  _
                    ByVal IdxDB4 As Decimal,  _
                    ByVal Index4 As Decimal,  _
                    ByVal Pret4Indexat As Decimal,  _
                    ByVal Moneda4 As String,  _
                    ByVal Pret5Indexat As Decimal,  _
                    ByVal Moneda5 As String,  _
                    ByVal Pret6Indexat As Decimal,  _
                    ByVal Moneda6 As String,  _
                    ByVal IdxDB7 As Decimal,  _
                    ByVal Pret7Indexat As Decimal,  _
                    ByVal Moneda7 As String,  _
                    ByVal PretUnitar As Decimal,  _
                    ByVal PretTotal1 As Decimal,  _
                    ByVal PretTotal2 As Decimal,  _
                    ByVal PretTotal3 As Decimal,  _
                    ByVal PretTotal4 As Decimal,  _
                    ByVal PretTotal5 As Decimal,  _
                    ByVal PretTotal6 As Decimal,  _
                    ByVal PretTotal7 As Decimal,  _
                    ByVal PretTotal As Decimal,  _
                    ByVal MonedaConvertit As String,  _
                    ByVal LinieSelectata As Boolean,  _
                    ByVal Expandat As Boolean,  _
                    ByVal Explicitat As Boolean,  _
                    ByVal TotalGreutateMateriale As Decimal,  _
                    ByVal TotalOreManopera As Decimal,  _
                    ByVal TotalOreUtilaj As Decimal,  _
                    ByVal NotaSubsol As String,  _
                    ByVal ObservatiiInterne As String,  _
                    ByVal ConsumNivel1 As Decimal,  _
                    ByVal ConsumNivel2 As Decimal,  _
                    ByVal ConsumNivel3 As Decimal,  _
                    ByVal Pret1_Reteta_Convertit As Decimal,  _
                    ByVal Pret1_Explicitat_Convertit As Decimal,  _
                    ByVal Pret2_Reteta_Convertit As Decimal,  _
                    ByVal Pret2_Explicitat_Convertit As Decimal,  _
                    ByVal Pret3_Reteta_Convertit As Decimal,  _
                    ByVal Pret3_Explicitat_Convertit As Decimal,  _
                    ByVal Pret4_Reteta_Convertit As Decimal,  _
                    ByVal Pret4_Explicitat_Convertit As Decimal,  _
                    ByVal Pret5_Reteta_Convertit As Decimal,  _
                    ByVal Pret5_Explicitat_Convertit As Decimal,  _
                    ByVal Pret6_Reteta_Convertit As Decimal,  _
                    ByVal Pret6_Explicitat_Convertit As Decimal,  _
                    ByVal Pret7_Reteta_Convertit As Decimal,  _
                    ByVal Pret7_Explicitat_Convertit As Decimal,  _
                    ByVal codLista As Long,  _
                    ByVal Pret5 As Decimal,  _
                    ByVal Pret5_Reteta As Decimal,  _
                    ByVal Pret5_Explicitat As Decimal,  _
                    ByVal Pret6 As Decimal,  _
                    ByVal Pret6_Reteta As Decimal,  _
                    ByVal Pret6_Explicitat As Decimal,  _
                    ByVal Pret7 As Decimal,  _
                    ByVal Pret7_Reteta As Decimal,  _
                    ByVal Pret7_Explicitat As Decimal,  _
                    ByVal NumarPuncte As Decimal,  _
                    ByVal TotalNumarPuncte As Decimal,  _
                    ByVal ValoarePunct As Decimal,  _
                    ByVal TotalValoarePuncte As Decimal,  _
                    ByVal PretUnitarTransportSantierGrupResursa As Decimal,  _
                    ByVal TotalOfertat As Decimal,  _
                    ByVal TotalAdaugat As Decimal) As corpDevizRow
            Dim corpDevizRowBuffer As corpDevizRow = CType(Me.NewRow,corpDevizRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codDeviz, codDecont, codResursa, codPartener, Nivel, InaltimeLinie, PastreazaPozitia, Pozitie, Simbol, Sursa, Tip, Denumire, DenumireAlternativa, Poz_SF, Poz_0, Poz_1, cntDB, OfeDB, RzAntDB, RzDB, RtAntDB, RtDB, AdDB, XpnDB, CantitateFaraSpor, OfertatFaraSpor, RealizatAnteriorFaraSpor, RealizatFaraSpor, RenuntatAnteriorFaraSpor, RenuntatFaraSpor, AdaugatFaraSpor, SporDB1, Spor1, Nothing, SporDB2, Spor2, Nothing, SporDB3, Spor3, Nothing, SporDB4, Spor4, Nothing, CantitateCuSpor, OfertatCuSpor, RealizatAnteriorCuSpor, RealizatCuSpor, RenuntatAnteriorCuSpor, RenuntatCuSpor, AdaugatCuSpor, Cantitate, Ofertat, RealizatAnterior, Realizat, RenuntatAnterior, Renuntat, Adaugat, Rest, Greutate, OreManopera, OreUtilaj, Distanta, ToneTransportate, UM, Pret, Moneda, Pret1, IdxDB1, Index1, Nothing, Pret1Indexat, Moneda1, Pret2, IdxDB2, Index2, Nothing, Pret2Indexat, Moneda2, Pret3, IdxDB3, Index3, Nothing, Pret3Indexat, Moneda3, Pret4, IdxDB4, Index4, Nothing, Pret4Indexat, Moneda4, Pret5Indexat, Moneda5, Pret6Indexat, Moneda6, IdxDB7, Pret7Indexat, Moneda7, PretUnitar, PretTotal1, PretTotal2, PretTotal3, PretTotal4, PretTotal5, PretTotal6, PretTotal7, PretTotal, MonedaConvertit, LinieSelectata, Expandat, Explicitat, TotalGreutateMateriale, TotalOreManopera, TotalOreUtilaj, NotaSubsol, ObservatiiInterne, Nothing, Nothing, ConsumNivel1, ConsumNivel2, ConsumNivel3, Pret1_Reteta_Convertit, Pret1_Explicitat_Convertit, Pret2_Reteta_Convertit, Pret2_Explicitat_Convertit, Pret3_Reteta_Convertit, Pret3_Explicitat_Convertit, Pret4_Reteta_Convertit, Pret4_Explicitat_Convertit, Pret5_Reteta_Convertit, Pret5_Explicitat_Convertit, Pret6_Reteta_Convertit, Pret6_Explicitat_Convertit, Pret7_Reteta_Convertit, Pret7_Explicitat_Convertit, codLista, Pret5, Pret5_Reteta, Pret5_Explicitat, Pret6, Pret6_Reteta, Pret6_Explicitat, Pret7, Pret7_Reteta, Pret7_Explicitat, NumarPuncte, TotalNumarPuncte, ValoarePunct, TotalValoarePuncte, PretUnitarTransportSantierGrupResursa, TotalOfertat, TotalAdaugat}
            corpDevizRowBuffer.ItemArray = columnValuesArray
            Me.Rows.Add(corpDevizRowBuffer)
            Return corpDevizRowBuffer
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As corpDevizDataTable = CType(MyBase.Clone,corpDevizDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New corpDevizDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columncodDecont = MyBase.Columns("codDecont")
            Me.columncodResursa = MyBase.Columns("codResursa")
            Me.columncodPartener = MyBase.Columns("codPartener")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnInaltimeLinie = MyBase.Columns("InaltimeLinie")
            Me.columnPastreazaPozitia = MyBase.Columns("PastreazaPozitia")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnSursa = MyBase.Columns("Sursa")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnPoz_SF = MyBase.Columns("Poz_SF")
            Me.columnPoz_0 = MyBase.Columns("Poz_0")
            Me.columnPoz_1 = MyBase.Columns("Poz_1")
            Me.columncntDB = MyBase.Columns("cntDB")
            Me.columnOfeDB = MyBase.Columns("OfeDB")
            Me.columnRzAntDB = MyBase.Columns("RzAntDB")
            Me.columnRzDB = MyBase.Columns("RzDB")
            Me.columnRtAntDB = MyBase.Columns("RtAntDB")
            Me.columnRtDB = MyBase.Columns("RtDB")
            Me.columnAdDB = MyBase.Columns("AdDB")
            Me.columnXpnDB = MyBase.Columns("XpnDB")
            Me.columnCantitateFaraSpor = MyBase.Columns("CantitateFaraSpor")
            Me.columnOfertatFaraSpor = MyBase.Columns("OfertatFaraSpor")
            Me.columnRealizatAnteriorFaraSpor = MyBase.Columns("RealizatAnteriorFaraSpor")
            Me.columnRealizatFaraSpor = MyBase.Columns("RealizatFaraSpor")
            Me.columnRenuntatAnteriorFaraSpor = MyBase.Columns("RenuntatAnteriorFaraSpor")
            Me.columnRenuntatFaraSpor = MyBase.Columns("RenuntatFaraSpor")
            Me.columnAdaugatFaraSpor = MyBase.Columns("AdaugatFaraSpor")
            Me.columnSporDB1 = MyBase.Columns("SporDB1")
            Me.columnSpor1 = MyBase.Columns("Spor1")
            Me.columnSpor1Afisat = MyBase.Columns("Spor1Afisat")
            Me.columnSporDB2 = MyBase.Columns("SporDB2")
            Me.columnSpor2 = MyBase.Columns("Spor2")
            Me.columnSpor2Afisat = MyBase.Columns("Spor2Afisat")
            Me.columnSporDB3 = MyBase.Columns("SporDB3")
            Me.columnSpor3 = MyBase.Columns("Spor3")
            Me.columnSpor3Afisat = MyBase.Columns("Spor3Afisat")
            Me.columnSporDB4 = MyBase.Columns("SporDB4")
            Me.columnSpor4 = MyBase.Columns("Spor4")
            Me.columnSpor4Afisat = MyBase.Columns("Spor4Afisat")
            Me.columnCantitateCuSpor = MyBase.Columns("CantitateCuSpor")
            Me.columnOfertatCuSpor = MyBase.Columns("OfertatCuSpor")
            Me.columnRealizatAnteriorCuSpor = MyBase.Columns("RealizatAnteriorCuSpor")
            Me.columnRealizatCuSpor = MyBase.Columns("RealizatCuSpor")
            Me.columnRenuntatAnteriorCuSpor = MyBase.Columns("RenuntatAnteriorCuSpor")
            Me.columnRenuntatCuSpor = MyBase.Columns("RenuntatCuSpor")
            Me.columnAdaugatCuSpor = MyBase.Columns("AdaugatCuSpor")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnOfertat = MyBase.Columns("Ofertat")
            Me.columnRealizatAnterior = MyBase.Columns("RealizatAnterior")
            Me.columnRealizat = MyBase.Columns("Realizat")
            Me.columnRenuntatAnterior = MyBase.Columns("RenuntatAnterior")
            Me.columnRenuntat = MyBase.Columns("Renuntat")
            Me.columnAdaugat = MyBase.Columns("Adaugat")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnGreutate = MyBase.Columns("Greutate")
            Me.columnOreManopera = MyBase.Columns("OreManopera")
            Me.columnOreUtilaj = MyBase.Columns("OreUtilaj")
            Me.columnDistanta = MyBase.Columns("Distanta")
            Me.columnToneTransportate = MyBase.Columns("ToneTransportate")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnPret1 = MyBase.Columns("Pret1")
            Me.columnIdxDB1 = MyBase.Columns("IdxDB1")
            Me.columnIndex1 = MyBase.Columns("Index1")
            Me.columnIndex1Afisat = MyBase.Columns("Index1Afisat")
            Me.columnPret1Indexat = MyBase.Columns("Pret1Indexat")
            Me.columnMoneda1 = MyBase.Columns("Moneda1")
            Me.columnPret2 = MyBase.Columns("Pret2")
            Me.columnIdxDB2 = MyBase.Columns("IdxDB2")
            Me.columnIndex2 = MyBase.Columns("Index2")
            Me.columnIndex2Afisat = MyBase.Columns("Index2Afisat")
            Me.columnPret2Indexat = MyBase.Columns("Pret2Indexat")
            Me.columnMoneda2 = MyBase.Columns("Moneda2")
            Me.columnPret3 = MyBase.Columns("Pret3")
            Me.columnIdxDB3 = MyBase.Columns("IdxDB3")
            Me.columnIndex3 = MyBase.Columns("Index3")
            Me.columnIndex3Afisat = MyBase.Columns("Index3Afisat")
            Me.columnPret3Indexat = MyBase.Columns("Pret3Indexat")
            Me.columnMoneda3 = MyBase.Columns("Moneda3")
            Me.columnPret4 = MyBase.Columns("Pret4")
            Me.columnIdxDB4 = MyBase.Columns("IdxDB4")
            Me.columnIndex4 = MyBase.Columns("Index4")
            Me.columnIndex4Afisat = MyBase.Columns("Index4Afisat")
            Me.columnPret4Indexat = MyBase.Columns("Pret4Indexat")
            Me.columnMoneda4 = MyBase.Columns("Moneda4")
            Me.columnPret5Indexat = MyBase.Columns("Pret5Indexat")
            Me.columnMoneda5 = MyBase.Columns("Moneda5")
            Me.columnPret6Indexat = MyBase.Columns("Pret6Indexat")
            Me.columnMoneda6 = MyBase.Columns("Moneda6")
            Me.columnIdxDB7 = MyBase.Columns("IdxDB7")
            Me.columnPret7Indexat = MyBase.Columns("Pret7Indexat")
            Me.columnMoneda7 = MyBase.Columns("Moneda7")
            Me.columnPretUnitar = MyBase.Columns("PretUnitar")
            Me.columnPretTotal1 = MyBase.Columns("PretTotal1")
            Me.columnPretTotal2 = MyBase.Columns("PretTotal2")
            Me.columnPretTotal3 = MyBase.Columns("PretTotal3")
            Me.columnPretTotal4 = MyBase.Columns("PretTotal4")
            Me.columnPretTotal5 = MyBase.Columns("PretTotal5")
            Me.columnPretTotal6 = MyBase.Columns("PretTotal6")
            Me.columnPretTotal7 = MyBase.Columns("PretTotal7")
            Me.columnPretTotal = MyBase.Columns("PretTotal")
            Me.columnMonedaConvertit = MyBase.Columns("MonedaConvertit")
            Me.columnLinieSelectata = MyBase.Columns("LinieSelectata")
            Me.columnExpandat = MyBase.Columns("Expandat")
            Me.columnExplicitat = MyBase.Columns("Explicitat")
            Me.columnTotalGreutateMateriale = MyBase.Columns("TotalGreutateMateriale")
            Me.columnTotalOreManopera = MyBase.Columns("TotalOreManopera")
            Me.columnTotalOreUtilaj = MyBase.Columns("TotalOreUtilaj")
            Me.columnNotaSubsol = MyBase.Columns("NotaSubsol")
            Me.columnObservatiiInterne = MyBase.Columns("ObservatiiInterne")
            Me.columnExpandatGridd = MyBase.Columns("ExpandatGridd")
            Me.columnExplicitatGridd = MyBase.Columns("ExplicitatGridd")
            Me.columnConsumNivel1 = MyBase.Columns("ConsumNivel1")
            Me.columnConsumNivel2 = MyBase.Columns("ConsumNivel2")
            Me.columnConsumNivel3 = MyBase.Columns("ConsumNivel3")
            Me.columnPret1_Reteta_Convertit = MyBase.Columns("Pret1_Reteta_Convertit")
            Me.columnPret1_Explicitat_Convertit = MyBase.Columns("Pret1_Explicitat_Convertit")
            Me.columnPret2_Reteta_Convertit = MyBase.Columns("Pret2_Reteta_Convertit")
            Me.columnPret2_Explicitat_Convertit = MyBase.Columns("Pret2_Explicitat_Convertit")
            Me.columnPret3_Reteta_Convertit = MyBase.Columns("Pret3_Reteta_Convertit")
            Me.columnPret3_Explicitat_Convertit = MyBase.Columns("Pret3_Explicitat_Convertit")
            Me.columnPret4_Reteta_Convertit = MyBase.Columns("Pret4_Reteta_Convertit")
            Me.columnPret4_Explicitat_Convertit = MyBase.Columns("Pret4_Explicitat_Convertit")
            Me.columnPret5_Reteta_Convertit = MyBase.Columns("Pret5_Reteta_Convertit")
            Me.columnPret5_Explicitat_Convertit = MyBase.Columns("Pret5_Explicitat_Convertit")
            Me.columnPret6_Reteta_Convertit = MyBase.Columns("Pret6_Reteta_Convertit")
            Me.columnPret6_Explicitat_Convertit = MyBase.Columns("Pret6_Explicitat_Convertit")
            Me.columnPret7_Reteta_Convertit = MyBase.Columns("Pret7_Reteta_Convertit")
            Me.columnPret7_Explicitat_Convertit = MyBase.Columns("Pret7_Explicitat_Convertit")
            Me.columncodLista = MyBase.Columns("codLista")
            Me.columnPret5 = MyBase.Columns("Pret5")
            Me.columnPret5_Reteta = MyBase.Columns("Pret5_Reteta")
            Me.columnPret5_Explicitat = MyBase.Columns("Pret5_Explicitat")
            Me.columnPret6 = MyBase.Columns("Pret6")
            Me.columnPret6_Reteta = MyBase.Columns("Pret6_Reteta")
            Me.columnPret6_Explicitat = MyBase.Columns("Pret6_Explicitat")
            Me.columnPret7 = MyBase.Columns("Pret7")
            Me.columnPret7_Reteta = MyBase.Columns("Pret7_Reteta")
            Me.columnPret7_Explicitat = MyBase.Columns("Pret7_Explicitat")
            Me.columnNumarPuncte = MyBase.Columns("NumarPuncte")
            Me.columnTotalNumarPuncte = MyBase.Columns("TotalNumarPuncte")
            Me.columnValoarePunct = MyBase.Columns("ValoarePunct")
            Me.columnTotalValoarePuncte = MyBase.Columns("TotalValoarePuncte")
            Me.columnPretUnitarTransportSantierGrupResursa = MyBase.Columns("PretUnitarTransportSantierGrupResursa")
            Me.columnTotalOfertat = MyBase.Columns("TotalOfertat")
            Me.columnTotalAdaugat = MyBase.Columns("TotalAdaugat")
        End Sub
        
    End Class
    
End Class
