Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpCorpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of tmpCorpDevizRow)
        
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
            Dim columnValuesArray() As Object = New Object() {Nothing, CntDB, CantitateCuSpor, CheltIndirUti, codDecont, CodDeviz, CodNC, codTermen, Poz_SF, Poz_0, Poz_1, Denumire, DenumireAlternativa, Explicitat, Expandat, GreutateTotalaMateriale, IndDirUti, NotaSubsol, nrNotaSubsol, nrNotaSubsolNumeric, PozitieRapoarte, PretManoperaMonedaLucru, PretMaterialeMonedaLucru, PretTransportMonedaLucru, PretUnitarManoperaMonedaLucru, PretUnitarMaterialeMonedaLucru, PretUnitarMaterialMaruntMonedaLucru, PretUnitarTransportMonedaLucru, PretUnitarUtilajMonedaLucru, PretUtilajMonedaLucru, ProfitUti, Provenienta, SimbolAfisat, Simbol, Sursa, Termen, Tip, TipCorectat, TipUtilaj, TotalGreutateMaterialeArticol, TotalGreutateMaterialeVagonabileArticol, TotalOreManoperaArticol, UM, CantitateFaraSpor, OfertatFaraSpor, RealizatAnteriorFaraSpor, RealizatFaraSpor, RenuntatAnteriorFaraSpor, RenuntatFaraSpor, AdaugatFaraSpor, OfertatCuSpor, RealizatAnteriorCuSpor, RealizatCuSpor, RenuntatAnteriorCuSpor, RenuntatCuSpor, AdaugatCuSpor, Pozitie, Pret1Indexat, Pret2Indexat, Pret3Indexat, Pret4Indexat, Pret5Indexat, Pret6Indexat, Pret7Indexat, PretUnitar, PretTotal1, PretTotal3, PretTotal2, PretTotal4, PretTotal5, PretTotal6, PretTotal7, MonedaConvertit, PretTotal, Index1Afisat, Index3Afisat, Index2Afisat, Index4Afisat, IdxDB1, IdxDB3, IdxDB2, IdxDB4, IdxDB7, Spor1Afisat, Spor2Afisat, Spor3Afisat, Spor4Afisat, SporDB1, SporDB2, SporDB3, SporDB4, XpnDB, TotalGreutateMateriale, TotalGreutateMaterialeVagonagile, TotalOreManopera, TotalOreUtilaj, Greutate, OreManopera, OreUtilaj, Nivel, Nothing, Nothing, ConsumNivel1, ConsumNivel2, ConsumNivel3, Cnt_0, Cnt_1, Cnt_2, Rest, NumeGrupLA5, Greutate_Reteta, Greutate_Explicitat, OreManopera_Reteta, OreManopera_Explicitat, OreUtilaj_Reteta, OreUtilaj_Explicitat, Pret1, Pret1_Reteta_Convertit, Pret1_Explicitat_Convertit, Pret2, Pret2_Reteta_Convertit, Pret2_Explicitat_Convertit, Pret3, Pret3_Reteta_Convertit, Pret3_Explicitat_Convertit, Pret4, Pret4_Reteta_Convertit, Pret4_Explicitat_Convertit, Pret5, Pret5_Reteta_Convertit, Pret5_Explicitat_Convertit, Pret6, Pret6_Reteta_Convertit, Pret6_Explicitat_Convertit, Pret7, Pret7_Reteta_Convertit, Pret7_Explicitat_Convertit, NumarPuncte, TotalNumarPuncte, ValoarePunct, TotalValoarePuncte, GreutateSantier, ObservatiiInterne}
            rowtmpCorpDevizRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtmpCorpDevizRow)
            Return rowtmpCorpDevizRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tmpCorpDevizDataTable = CType(MyBase.Clone,tmpCorpDevizDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tmpCorpDevizDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnCntDB = MyBase.Columns("CntDB")
            Me.columnCantitateCuSpor = MyBase.Columns("CantitateCuSpor")
            Me.columnCheltIndirUti = MyBase.Columns("CheltIndirUti")
            Me.columncodDecont = MyBase.Columns("codDecont")
            Me.columnCodDeviz = MyBase.Columns("CodDeviz")
            Me.columnCodNC = MyBase.Columns("CodNC")
            Me.columncodTermen = MyBase.Columns("codTermen")
            Me.columnPoz_SF = MyBase.Columns("Poz_SF")
            Me.columnPoz_0 = MyBase.Columns("Poz_0")
            Me.columnPoz_1 = MyBase.Columns("Poz_1")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnExplicitat = MyBase.Columns("Explicitat")
            Me.columnExpandat = MyBase.Columns("Expandat")
            Me.columnGreutateTotalaMateriale = MyBase.Columns("GreutateTotalaMateriale")
            Me.columnIndDirUti = MyBase.Columns("IndDirUti")
            Me.columnNotaSubsol = MyBase.Columns("NotaSubsol")
            Me.columnnrNotaSubsol = MyBase.Columns("nrNotaSubsol")
            Me.columnnrNotaSubsolNumeric = MyBase.Columns("nrNotaSubsolNumeric")
            Me.columnPozitieRapoarte = MyBase.Columns("PozitieRapoarte")
            Me.columnPretManoperaMonedaLucru = MyBase.Columns("PretManoperaMonedaLucru")
            Me.columnPretMaterialeMonedaLucru = MyBase.Columns("PretMaterialeMonedaLucru")
            Me.columnPretTransportMonedaLucru = MyBase.Columns("PretTransportMonedaLucru")
            Me.columnPretUnitarManoperaMonedaLucru = MyBase.Columns("PretUnitarManoperaMonedaLucru")
            Me.columnPretUnitarMaterialeMonedaLucru = MyBase.Columns("PretUnitarMaterialeMonedaLucru")
            Me.columnPretUnitarMaterialMaruntMonedaLucru = MyBase.Columns("PretUnitarMaterialMaruntMonedaLucru")
            Me.columnPretUnitarTransportMonedaLucru = MyBase.Columns("PretUnitarTransportMonedaLucru")
            Me.columnPretUnitarUtilajMonedaLucru = MyBase.Columns("PretUnitarUtilajMonedaLucru")
            Me.columnPretUtilajMonedaLucru = MyBase.Columns("PretUtilajMonedaLucru")
            Me.columnProfitUti = MyBase.Columns("ProfitUti")
            Me.columnProvenienta = MyBase.Columns("Provenienta")
            Me.columnSimbolAfisat = MyBase.Columns("SimbolAfisat")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnSursa = MyBase.Columns("Sursa")
            Me.columnTermen = MyBase.Columns("Termen")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnTipCorectat = MyBase.Columns("TipCorectat")
            Me.columnTipUtilaj = MyBase.Columns("TipUtilaj")
            Me.columnTotalGreutateMaterialeArticol = MyBase.Columns("TotalGreutateMaterialeArticol")
            Me.columnTotalGreutateMaterialeVagonabileArticol = MyBase.Columns("TotalGreutateMaterialeVagonabileArticol")
            Me.columnTotalOreManoperaArticol = MyBase.Columns("TotalOreManoperaArticol")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnCantitateFaraSpor = MyBase.Columns("CantitateFaraSpor")
            Me.columnOfertatFaraSpor = MyBase.Columns("OfertatFaraSpor")
            Me.columnRealizatAnteriorFaraSpor = MyBase.Columns("RealizatAnteriorFaraSpor")
            Me.columnRealizatFaraSpor = MyBase.Columns("RealizatFaraSpor")
            Me.columnRenuntatAnteriorFaraSpor = MyBase.Columns("RenuntatAnteriorFaraSpor")
            Me.columnRenuntatFaraSpor = MyBase.Columns("RenuntatFaraSpor")
            Me.columnAdaugatFaraSpor = MyBase.Columns("AdaugatFaraSpor")
            Me.columnOfertatCuSpor = MyBase.Columns("OfertatCuSpor")
            Me.columnRealizatAnteriorCuSpor = MyBase.Columns("RealizatAnteriorCuSpor")
            Me.columnRealizatCuSpor = MyBase.Columns("RealizatCuSpor")
            Me.columnRenuntatAnteriorCuSpor = MyBase.Columns("RenuntatAnteriorCuSpor")
            Me.columnRenuntatCuSpor = MyBase.Columns("RenuntatCuSpor")
            Me.columnAdaugatCuSpor = MyBase.Columns("AdaugatCuSpor")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnPret1Indexat = MyBase.Columns("Pret1Indexat")
            Me.columnPret2Indexat = MyBase.Columns("Pret2Indexat")
            Me.columnPret3Indexat = MyBase.Columns("Pret3Indexat")
            Me.columnPret4Indexat = MyBase.Columns("Pret4Indexat")
            Me.columnPret5Indexat = MyBase.Columns("Pret5Indexat")
            Me.columnPret6Indexat = MyBase.Columns("Pret6Indexat")
            Me.columnPret7Indexat = MyBase.Columns("Pret7Indexat")
            Me.columnPretUnitar = MyBase.Columns("PretUnitar")
            Me.columnPretTotal1 = MyBase.Columns("PretTotal1")
            Me.columnPretTotal3 = MyBase.Columns("PretTotal3")
            Me.columnPretTotal2 = MyBase.Columns("PretTotal2")
            Me.columnPretTotal4 = MyBase.Columns("PretTotal4")
            Me.columnPretTotal5 = MyBase.Columns("PretTotal5")
            Me.columnPretTotal6 = MyBase.Columns("PretTotal6")
            Me.columnPretTotal7 = MyBase.Columns("PretTotal7")
            Me.columnMonedaConvertit = MyBase.Columns("MonedaConvertit")
            Me.columnPretTotal = MyBase.Columns("PretTotal")
            Me.columnIndex1Afisat = MyBase.Columns("Index1Afisat")
            Me.columnIndex3Afisat = MyBase.Columns("Index3Afisat")
            Me.columnIndex2Afisat = MyBase.Columns("Index2Afisat")
            Me.columnIndex4Afisat = MyBase.Columns("Index4Afisat")
            Me.columnIdxDB1 = MyBase.Columns("IdxDB1")
            Me.columnIdxDB3 = MyBase.Columns("IdxDB3")
            Me.columnIdxDB2 = MyBase.Columns("IdxDB2")
            Me.columnIdxDB4 = MyBase.Columns("IdxDB4")
            Me.columnIdxDB7 = MyBase.Columns("IdxDB7")
            Me.columnSpor1Afisat = MyBase.Columns("Spor1Afisat")
            Me.columnSpor2Afisat = MyBase.Columns("Spor2Afisat")
            Me.columnSpor3Afisat = MyBase.Columns("Spor3Afisat")
            Me.columnSpor4Afisat = MyBase.Columns("Spor4Afisat")
            Me.columnSporDB1 = MyBase.Columns("SporDB1")
            Me.columnSporDB2 = MyBase.Columns("SporDB2")
            Me.columnSporDB3 = MyBase.Columns("SporDB3")
            Me.columnSporDB4 = MyBase.Columns("SporDB4")
            Me.columnXpnDB = MyBase.Columns("XpnDB")
            Me.columnTotalGreutateMateriale = MyBase.Columns("TotalGreutateMateriale")
            Me.columnTotalGreutateMaterialeVagonagile = MyBase.Columns("TotalGreutateMaterialeVagonagile")
            Me.columnTotalOreManopera = MyBase.Columns("TotalOreManopera")
            Me.columnTotalOreUtilaj = MyBase.Columns("TotalOreUtilaj")
            Me.columnGreutate = MyBase.Columns("Greutate")
            Me.columnOreManopera = MyBase.Columns("OreManopera")
            Me.columnOreUtilaj = MyBase.Columns("OreUtilaj")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnExpandatGridd = MyBase.Columns("ExpandatGridd")
            Me.columnExplicitatGridd = MyBase.Columns("ExplicitatGridd")
            Me.columnConsumNivel1 = MyBase.Columns("ConsumNivel1")
            Me.columnConsumNivel2 = MyBase.Columns("ConsumNivel2")
            Me.columnConsumNivel3 = MyBase.Columns("ConsumNivel3")
            Me.columnCnt_0 = MyBase.Columns("Cnt_0")
            Me.columnCnt_1 = MyBase.Columns("Cnt_1")
            Me.columnCnt_2 = MyBase.Columns("Cnt_2")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnNumeGrupLA5 = MyBase.Columns("NumeGrupLA5")
            Me.columnGreutate_Reteta = MyBase.Columns("Greutate_Reteta")
            Me.columnGreutate_Explicitat = MyBase.Columns("Greutate_Explicitat")
            Me.columnOreManopera_Reteta = MyBase.Columns("OreManopera_Reteta")
            Me.columnOreManopera_Explicitat = MyBase.Columns("OreManopera_Explicitat")
            Me.columnOreUtilaj_Reteta = MyBase.Columns("OreUtilaj_Reteta")
            Me.columnOreUtilaj_Explicitat = MyBase.Columns("OreUtilaj_Explicitat")
            Me.columnPret1 = MyBase.Columns("Pret1")
            Me.columnPret1_Reteta_Convertit = MyBase.Columns("Pret1_Reteta_Convertit")
            Me.columnPret1_Explicitat_Convertit = MyBase.Columns("Pret1_Explicitat_Convertit")
            Me.columnPret2 = MyBase.Columns("Pret2")
            Me.columnPret2_Reteta_Convertit = MyBase.Columns("Pret2_Reteta_Convertit")
            Me.columnPret2_Explicitat_Convertit = MyBase.Columns("Pret2_Explicitat_Convertit")
            Me.columnPret3 = MyBase.Columns("Pret3")
            Me.columnPret3_Reteta_Convertit = MyBase.Columns("Pret3_Reteta_Convertit")
            Me.columnPret3_Explicitat_Convertit = MyBase.Columns("Pret3_Explicitat_Convertit")
            Me.columnPret4 = MyBase.Columns("Pret4")
            Me.columnPret4_Reteta_Convertit = MyBase.Columns("Pret4_Reteta_Convertit")
            Me.columnPret4_Explicitat_Convertit = MyBase.Columns("Pret4_Explicitat_Convertit")
            Me.columnPret5 = MyBase.Columns("Pret5")
            Me.columnPret5_Reteta_Convertit = MyBase.Columns("Pret5_Reteta_Convertit")
            Me.columnPret5_Explicitat_Convertit = MyBase.Columns("Pret5_Explicitat_Convertit")
            Me.columnPret6 = MyBase.Columns("Pret6")
            Me.columnPret6_Reteta_Convertit = MyBase.Columns("Pret6_Reteta_Convertit")
            Me.columnPret6_Explicitat_Convertit = MyBase.Columns("Pret6_Explicitat_Convertit")
            Me.columnPret7 = MyBase.Columns("Pret7")
            Me.columnPret7_Reteta_Convertit = MyBase.Columns("Pret7_Reteta_Convertit")
            Me.columnPret7_Explicitat_Convertit = MyBase.Columns("Pret7_Explicitat_Convertit")
            Me.columnNumarPuncte = MyBase.Columns("NumarPuncte")
            Me.columnTotalNumarPuncte = MyBase.Columns("TotalNumarPuncte")
            Me.columnValoarePunct = MyBase.Columns("ValoarePunct")
            Me.columnTotalValoarePuncte = MyBase.Columns("TotalValoarePuncte")
            Me.columnGreutateSantier = MyBase.Columns("GreutateSantier")
            Me.columnObservatiiInterne = MyBase.Columns("ObservatiiInterne")
        End Sub
        
    End Class
    
End Class
