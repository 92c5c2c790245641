Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of corpDevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAutoNr = New Global.System.Data.DataColumn("AutoNr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNr)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columncodDecont = New Global.System.Data.DataColumn("codDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDecont)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursa)
            Me.columncodPartener = New Global.System.Data.DataColumn("codPartener", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPartener)
            Me.columnNivel = New Global.System.Data.DataColumn("Nivel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivel)
            Me.columnInaltimeLinie = New Global.System.Data.DataColumn("InaltimeLinie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInaltimeLinie)
            Me.columnPastreazaPozitia = New Global.System.Data.DataColumn("PastreazaPozitia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPastreazaPozitia)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnSursa = New Global.System.Data.DataColumn("Sursa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursa)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnPoz_SF = New Global.System.Data.DataColumn("Poz_SF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoz_SF)
            Me.columnPoz_0 = New Global.System.Data.DataColumn("Poz_0", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoz_0)
            Me.columnPoz_1 = New Global.System.Data.DataColumn("Poz_1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoz_1)
            Me.columncntDB = New Global.System.Data.DataColumn("cntDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncntDB)
            Me.columnOfeDB = New Global.System.Data.DataColumn("OfeDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfeDB)
            Me.columnRzAntDB = New Global.System.Data.DataColumn("RzAntDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRzAntDB)
            Me.columnRzDB = New Global.System.Data.DataColumn("RzDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRzDB)
            Me.columnRtAntDB = New Global.System.Data.DataColumn("RtAntDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRtAntDB)
            Me.columnRtDB = New Global.System.Data.DataColumn("RtDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRtDB)
            Me.columnAdDB = New Global.System.Data.DataColumn("AdDB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdDB)
            Me.columnXpnDB = New Global.System.Data.DataColumn("XpnDB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXpnDB)
            Me.columnCantitateFaraSpor = New Global.System.Data.DataColumn("CantitateFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateFaraSpor)
            Me.columnOfertatFaraSpor = New Global.System.Data.DataColumn("OfertatFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertatFaraSpor)
            Me.columnRealizatAnteriorFaraSpor = New Global.System.Data.DataColumn("RealizatAnteriorFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnteriorFaraSpor)
            Me.columnRealizatFaraSpor = New Global.System.Data.DataColumn("RealizatFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatFaraSpor)
            Me.columnRenuntatAnteriorFaraSpor = New Global.System.Data.DataColumn("RenuntatAnteriorFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnteriorFaraSpor)
            Me.columnRenuntatFaraSpor = New Global.System.Data.DataColumn("RenuntatFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatFaraSpor)
            Me.columnAdaugatFaraSpor = New Global.System.Data.DataColumn("AdaugatFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdaugatFaraSpor)
            Me.columnSporDB1 = New Global.System.Data.DataColumn("SporDB1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporDB1)
            Me.columnSpor1 = New Global.System.Data.DataColumn("Spor1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor1)
            Me.columnSpor1Afisat = New Global.System.Data.DataColumn("Spor1Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor1Afisat)
            Me.columnSporDB2 = New Global.System.Data.DataColumn("SporDB2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporDB2)
            Me.columnSpor2 = New Global.System.Data.DataColumn("Spor2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor2)
            Me.columnSpor2Afisat = New Global.System.Data.DataColumn("Spor2Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor2Afisat)
            Me.columnSporDB3 = New Global.System.Data.DataColumn("SporDB3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporDB3)
            Me.columnSpor3 = New Global.System.Data.DataColumn("Spor3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor3)
            Me.columnSpor3Afisat = New Global.System.Data.DataColumn("Spor3Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor3Afisat)
            Me.columnSporDB4 = New Global.System.Data.DataColumn("SporDB4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporDB4)
            Me.columnSpor4 = New Global.System.Data.DataColumn("Spor4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor4)
            Me.columnSpor4Afisat = New Global.System.Data.DataColumn("Spor4Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor4Afisat)
            Me.columnCantitateCuSpor = New Global.System.Data.DataColumn("CantitateCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateCuSpor)
            Me.columnOfertatCuSpor = New Global.System.Data.DataColumn("OfertatCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertatCuSpor)
            Me.columnRealizatAnteriorCuSpor = New Global.System.Data.DataColumn("RealizatAnteriorCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnteriorCuSpor)
            Me.columnRealizatCuSpor = New Global.System.Data.DataColumn("RealizatCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatCuSpor)
            Me.columnRenuntatAnteriorCuSpor = New Global.System.Data.DataColumn("RenuntatAnteriorCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnteriorCuSpor)
            Me.columnRenuntatCuSpor = New Global.System.Data.DataColumn("RenuntatCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatCuSpor)
            Me.columnAdaugatCuSpor = New Global.System.Data.DataColumn("AdaugatCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdaugatCuSpor)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnOfertat = New Global.System.Data.DataColumn("Ofertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertat)
            Me.columnRealizatAnterior = New Global.System.Data.DataColumn("RealizatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnterior)
            Me.columnRealizat = New Global.System.Data.DataColumn("Realizat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat)
            Me.columnRenuntatAnterior = New Global.System.Data.DataColumn("RenuntatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnterior)
            Me.columnRenuntat = New Global.System.Data.DataColumn("Renuntat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat)
            Me.columnAdaugat = New Global.System.Data.DataColumn("Adaugat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdaugat)
            Me.columnRest = New Global.System.Data.DataColumn("Rest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRest)
            Me.columnGreutate = New Global.System.Data.DataColumn("Greutate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutate)
            Me.columnOreManopera = New Global.System.Data.DataColumn("OreManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreManopera)
            Me.columnOreUtilaj = New Global.System.Data.DataColumn("OreUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreUtilaj)
            Me.columnDistanta = New Global.System.Data.DataColumn("Distanta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistanta)
            Me.columnToneTransportate = New Global.System.Data.DataColumn("ToneTransportate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToneTransportate)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnPret1 = New Global.System.Data.DataColumn("Pret1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret1)
            Me.columnIdxDB1 = New Global.System.Data.DataColumn("IdxDB1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdxDB1)
            Me.columnIndex1 = New Global.System.Data.DataColumn("Index1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex1)
            Me.columnIndex1Afisat = New Global.System.Data.DataColumn("Index1Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex1Afisat)
            Me.columnPret1Indexat = New Global.System.Data.DataColumn("Pret1Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret1Indexat)
            Me.columnMoneda1 = New Global.System.Data.DataColumn("Moneda1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda1)
            Me.columnPret2 = New Global.System.Data.DataColumn("Pret2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret2)
            Me.columnIdxDB2 = New Global.System.Data.DataColumn("IdxDB2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdxDB2)
            Me.columnIndex2 = New Global.System.Data.DataColumn("Index2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex2)
            Me.columnIndex2Afisat = New Global.System.Data.DataColumn("Index2Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex2Afisat)
            Me.columnPret2Indexat = New Global.System.Data.DataColumn("Pret2Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret2Indexat)
            Me.columnMoneda2 = New Global.System.Data.DataColumn("Moneda2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda2)
            Me.columnPret3 = New Global.System.Data.DataColumn("Pret3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret3)
            Me.columnIdxDB3 = New Global.System.Data.DataColumn("IdxDB3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdxDB3)
            Me.columnIndex3 = New Global.System.Data.DataColumn("Index3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex3)
            Me.columnIndex3Afisat = New Global.System.Data.DataColumn("Index3Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex3Afisat)
            Me.columnPret3Indexat = New Global.System.Data.DataColumn("Pret3Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret3Indexat)
            Me.columnMoneda3 = New Global.System.Data.DataColumn("Moneda3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda3)
            Me.columnPret4 = New Global.System.Data.DataColumn("Pret4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret4)
            Me.columnIdxDB4 = New Global.System.Data.DataColumn("IdxDB4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdxDB4)
            Me.columnIndex4 = New Global.System.Data.DataColumn("Index4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex4)
            Me.columnIndex4Afisat = New Global.System.Data.DataColumn("Index4Afisat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex4Afisat)
            Me.columnPret4Indexat = New Global.System.Data.DataColumn("Pret4Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret4Indexat)
            Me.columnMoneda4 = New Global.System.Data.DataColumn("Moneda4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda4)
            Me.columnPret5Indexat = New Global.System.Data.DataColumn("Pret5Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret5Indexat)
            Me.columnMoneda5 = New Global.System.Data.DataColumn("Moneda5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda5)
            Me.columnPret6Indexat = New Global.System.Data.DataColumn("Pret6Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret6Indexat)
            Me.columnMoneda6 = New Global.System.Data.DataColumn("Moneda6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda6)
            Me.columnIdxDB7 = New Global.System.Data.DataColumn("IdxDB7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdxDB7)
            Me.columnPret7Indexat = New Global.System.Data.DataColumn("Pret7Indexat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret7Indexat)
            Me.columnMoneda7 = New Global.System.Data.DataColumn("Moneda7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda7)
            Me.columnPretUnitar = New Global.System.Data.DataColumn("PretUnitar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitar)
            Me.columnPretTotal1 = New Global.System.Data.DataColumn("PretTotal1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal1)
            Me.columnPretTotal2 = New Global.System.Data.DataColumn("PretTotal2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal2)
            Me.columnPretTotal3 = New Global.System.Data.DataColumn("PretTotal3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal3)
            Me.columnPretTotal4 = New Global.System.Data.DataColumn("PretTotal4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal4)
            Me.columnPretTotal5 = New Global.System.Data.DataColumn("PretTotal5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal5)
            Me.columnPretTotal6 = New Global.System.Data.DataColumn("PretTotal6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal6)
            Me.columnPretTotal7 = New Global.System.Data.DataColumn("PretTotal7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal7)
            Me.columnPretTotal = New Global.System.Data.DataColumn("PretTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotal)
            Me.columnMonedaConvertit = New Global.System.Data.DataColumn("MonedaConvertit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaConvertit)
            Me.columnLinieSelectata = New Global.System.Data.DataColumn("LinieSelectata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinieSelectata)
            Me.columnExpandat = New Global.System.Data.DataColumn("Expandat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpandat)
            Me.columnExplicitat = New Global.System.Data.DataColumn("Explicitat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExplicitat)
            Me.columnTotalGreutateMateriale = New Global.System.Data.DataColumn("TotalGreutateMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalGreutateMateriale)
            Me.columnTotalOreManopera = New Global.System.Data.DataColumn("TotalOreManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOreManopera)
            Me.columnTotalOreUtilaj = New Global.System.Data.DataColumn("TotalOreUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOreUtilaj)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaSubsol)
            Me.columnObservatiiInterne = New Global.System.Data.DataColumn("ObservatiiInterne", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservatiiInterne)
            Me.columnExpandatGridd = New Global.System.Data.DataColumn("ExpandatGridd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpandatGridd)
            Me.columnExplicitatGridd = New Global.System.Data.DataColumn("ExplicitatGridd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExplicitatGridd)
            Me.columnConsumNivel1 = New Global.System.Data.DataColumn("ConsumNivel1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumNivel1)
            Me.columnConsumNivel2 = New Global.System.Data.DataColumn("ConsumNivel2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumNivel2)
            Me.columnConsumNivel3 = New Global.System.Data.DataColumn("ConsumNivel3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumNivel3)
            Me.columnPret1_Reteta_Convertit = New Global.System.Data.DataColumn("Pret1_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret1_Reteta_Convertit)
            Me.columnPret1_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret1_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret1_Explicitat_Convertit)
            Me.columnPret2_Reteta_Convertit = New Global.System.Data.DataColumn("Pret2_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret2_Reteta_Convertit)
            Me.columnPret2_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret2_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret2_Explicitat_Convertit)
            Me.columnPret3_Reteta_Convertit = New Global.System.Data.DataColumn("Pret3_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret3_Reteta_Convertit)
            Me.columnPret3_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret3_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret3_Explicitat_Convertit)
            Me.columnPret4_Reteta_Convertit = New Global.System.Data.DataColumn("Pret4_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret4_Reteta_Convertit)
            Me.columnPret4_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret4_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret4_Explicitat_Convertit)
            Me.columnPret5_Reteta_Convertit = New Global.System.Data.DataColumn("Pret5_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret5_Reteta_Convertit)
            Me.columnPret5_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret5_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret5_Explicitat_Convertit)
            Me.columnPret6_Reteta_Convertit = New Global.System.Data.DataColumn("Pret6_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret6_Reteta_Convertit)
            Me.columnPret6_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret6_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret6_Explicitat_Convertit)
            Me.columnPret7_Reteta_Convertit = New Global.System.Data.DataColumn("Pret7_Reteta_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret7_Reteta_Convertit)
            Me.columnPret7_Explicitat_Convertit = New Global.System.Data.DataColumn("Pret7_Explicitat_Convertit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret7_Explicitat_Convertit)
            Me.columncodLista = New Global.System.Data.DataColumn("codLista", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodLista)
            Me.columnPret5 = New Global.System.Data.DataColumn("Pret5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret5)
            Me.columnPret5_Reteta = New Global.System.Data.DataColumn("Pret5_Reteta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret5_Reteta)
            Me.columnPret5_Explicitat = New Global.System.Data.DataColumn("Pret5_Explicitat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret5_Explicitat)
            Me.columnPret6 = New Global.System.Data.DataColumn("Pret6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret6)
            Me.columnPret6_Reteta = New Global.System.Data.DataColumn("Pret6_Reteta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret6_Reteta)
            Me.columnPret6_Explicitat = New Global.System.Data.DataColumn("Pret6_Explicitat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret6_Explicitat)
            Me.columnPret7 = New Global.System.Data.DataColumn("Pret7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret7)
            Me.columnPret7_Reteta = New Global.System.Data.DataColumn("Pret7_Reteta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret7_Reteta)
            Me.columnPret7_Explicitat = New Global.System.Data.DataColumn("Pret7_Explicitat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret7_Explicitat)
            Me.columnNumarPuncte = New Global.System.Data.DataColumn("NumarPuncte", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumarPuncte)
            Me.columnTotalNumarPuncte = New Global.System.Data.DataColumn("TotalNumarPuncte", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalNumarPuncte)
            Me.columnValoarePunct = New Global.System.Data.DataColumn("ValoarePunct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoarePunct)
            Me.columnTotalValoarePuncte = New Global.System.Data.DataColumn("TotalValoarePuncte", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalValoarePuncte)
            Me.columnPretUnitarTransportSantierGrupResursa = New Global.System.Data.DataColumn("PretUnitarTransportSantierGrupResursa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarTransportSantierGrupResursa)
            Me.columnTotalOfertat = New Global.System.Data.DataColumn("TotalOfertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOfertat)
            Me.columnTotalAdaugat = New Global.System.Data.DataColumn("TotalAdaugat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalAdaugat)
            Me.columnAutoNr.AutoIncrement = true
            Me.columncodDeviz.AllowDBNull = false
            Me.columncodDecont.AllowDBNull = false
            Me.columncodResursa.AllowDBNull = false
            Me.columnNivel.AllowDBNull = false
            Me.columnInaltimeLinie.AllowDBNull = false
            Me.columnSimbol.MaxLength = 2147483647
            Me.columnSursa.MaxLength = 2147483647
            Me.columnDenumire.MaxLength = 2147483647
            Me.columnDenumireAlternativa.DefaultValue = CType("",String)
            Me.columnDenumireAlternativa.MaxLength = 2147483647
            Me.columnSporDB1.Caption = "Spor1"
            Me.columnSpor1.ReadOnly = true
            Me.columnSpor1Afisat.ReadOnly = true
            Me.columnSporDB2.Caption = "Spor2"
            Me.columnSpor2.ReadOnly = true
            Me.columnSpor2Afisat.ReadOnly = true
            Me.columnSporDB3.Caption = "Spor3"
            Me.columnSpor3.ReadOnly = true
            Me.columnSpor3Afisat.ReadOnly = true
            Me.columnSporDB4.Caption = "Spor4"
            Me.columnSpor4.ReadOnly = true
            Me.columnSpor4Afisat.ReadOnly = true
            Me.columnUM.MaxLength = 2147483647
            Me.columnMoneda.MaxLength = 2147483647
            Me.columnIdxDB1.Caption = "Index1"
            Me.columnIndex1.ReadOnly = true
            Me.columnIndex1Afisat.ReadOnly = true
            Me.columnIndex1Afisat.Caption = "Spor1Afisat"
            Me.columnPret1Indexat.Caption = "Pret1"
            Me.columnMoneda1.MaxLength = 2147483647
            Me.columnIdxDB2.Caption = "Index2"
            Me.columnIndex2.ReadOnly = true
            Me.columnIndex2Afisat.ReadOnly = true
            Me.columnIndex2Afisat.Caption = "Spor1Afisat"
            Me.columnPret2Indexat.Caption = "Pret2"
            Me.columnMoneda2.MaxLength = 2147483647
            Me.columnIdxDB3.Caption = "Index3"
            Me.columnIndex3.ReadOnly = true
            Me.columnIndex3Afisat.ReadOnly = true
            Me.columnIndex3Afisat.Caption = "Spor1Afisat"
            Me.columnPret3Indexat.Caption = "Pret3"
            Me.columnMoneda3.MaxLength = 2147483647
            Me.columnIdxDB4.Caption = "Index4"
            Me.columnIndex4.ReadOnly = true
            Me.columnIndex4Afisat.ReadOnly = true
            Me.columnIndex4Afisat.Caption = "Spor1Afisat"
            Me.columnPret4Indexat.Caption = "Pret4"
            Me.columnMoneda4.MaxLength = 2147483647
            Me.columnPret5Indexat.Caption = "Pret4"
            Me.columnMoneda5.Caption = "Moneda4"
            Me.columnMoneda5.MaxLength = 2147483647
            Me.columnPret6Indexat.Caption = "Pret4"
            Me.columnMoneda6.Caption = "Moneda4"
            Me.columnMoneda6.MaxLength = 2147483647
            Me.columnIdxDB7.Caption = "Index7"
            Me.columnPret7Indexat.Caption = "Pret4"
            Me.columnMoneda7.Caption = "Moneda4"
            Me.columnMoneda7.MaxLength = 2147483647
            Me.columnPretTotal1.Caption = "Pret1"
            Me.columnPretTotal2.Caption = "Pret2"
            Me.columnPretTotal3.Caption = "Pret3"
            Me.columnPretTotal4.Caption = "Pret4"
            Me.columnPretTotal5.Caption = "Pret4"
            Me.columnPretTotal6.Caption = "Pret4"
            Me.columnPretTotal7.Caption = "Pret4"
            Me.columnLinieSelectata.DefaultValue = false
            Me.columnTotalOreManopera.Caption = "TotalGreutate"
            Me.columnExpandatGridd.ReadOnly = true
            Me.columnExplicitatGridd.ReadOnly = true
            Me.columnConsumNivel1.Caption = "CantitateNC"
            Me.columnConsumNivel2.Caption = "CantitateNC"
            Me.columnPret5_Reteta_Convertit.Caption = "Pret4_Reteta_Convertit"
            Me.columnPret5_Explicitat_Convertit.Caption = "Pret4_Explicitat_Convertit"
            Me.columnPret6_Reteta_Convertit.Caption = "Pret4_Reteta_Convertit"
            Me.columnPret6_Explicitat_Convertit.Caption = "Pret4_Explicitat_Convertit"
            Me.columnPret7_Reteta_Convertit.Caption = "Pret4_Reteta_Convertit"
            Me.columnPret7_Explicitat_Convertit.Caption = "Pret4_Explicitat_Convertit"
        End Sub
        
    End Class
    
End Class
