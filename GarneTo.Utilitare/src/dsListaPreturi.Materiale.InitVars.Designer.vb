Option Strict Off
Option Explicit On

Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialeDataTable
        Inherits Global.System.Data.TypedTableBase(Of MaterialeRow)
        
        Private columncodResursaNou As Global.System.Data.DataColumn
        
        Private columncodResursa As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnConsumCarburant As Global.System.Data.DataColumn
        
        Private columnCod As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnDenumireAlternativa As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnNrOferteFavorite As Global.System.Data.DataColumn
        
        Private columnGreutateUnitar As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnCantitateSporita As Global.System.Data.DataColumn
        
        Private columnCantitateBeneficiar As Global.System.Data.DataColumn
        
        Private columnGreutateTotala As Global.System.Data.DataColumn
        
        Private columnSemnificativ As Global.System.Data.DataColumn
        
        Private columnResursaTransportataSantier As Global.System.Data.DataColumn
        
        Private columnCantitateDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitar As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnFurnizor As Global.System.Data.DataColumn
        
        Private columnPretUnitarIn As Global.System.Data.DataColumn
        
        Private columnValoareIn As Global.System.Data.DataColumn
        
        Private columnPondere As Global.System.Data.DataColumn
        
        Private columnDataSetarePret As Global.System.Data.DataColumn
        
        Private columncodGrup1 As Global.System.Data.DataColumn
        
        Private columnDenumireGrup1 As Global.System.Data.DataColumn
        
        Private columncodGrup2 As Global.System.Data.DataColumn
        
        Private columnDenumireGrup2 As Global.System.Data.DataColumn
        
        Private columncodGrup1Oferta As Global.System.Data.DataColumn
        
        Private columnDenumireGrup1Oferta As Global.System.Data.DataColumn
        
        Private columncodGrup2Oferta As Global.System.Data.DataColumn
        
        Private columnDenumireGrup2Oferta As Global.System.Data.DataColumn
        
        Private columnIndex1 As Global.System.Data.DataColumn
        
        Private columnSpor1 As Global.System.Data.DataColumn
        
        Private columncodPartener As Global.System.Data.DataColumn
        
        Private columnPret449 As Global.System.Data.DataColumn
        
        Private columnPretCarburant As Global.System.Data.DataColumn
        
        Private columnMonedaCarburant As Global.System.Data.DataColumn
        
        Private columnSimbolOferta As Global.System.Data.DataColumn
        
        Private columnSursaPret As Global.System.Data.DataColumn
        
        Private columncodSursa As Global.System.Data.DataColumn
        
        Private columnDenumireOferta As Global.System.Data.DataColumn
        
        Private columnUMOferta As Global.System.Data.DataColumn
        
        Private columnCantitateRealizata As Global.System.Data.DataColumn
        
        Private columnCantitateSuplimentara As Global.System.Data.DataColumn
        
        Private columnCantitateRenuntata As Global.System.Data.DataColumn
        
        Private columnGreutateTotalaDecontata As Global.System.Data.DataColumn
        
        Private columnGrupCAEN As Global.System.Data.DataColumn
        
        Private columnICPCAEN As Global.System.Data.DataColumn
        
        Private columnICPCAENDecontare As Global.System.Data.DataColumn
        
        Private columnICTP As Global.System.Data.DataColumn
        
        Private columnICTPDecontare As Global.System.Data.DataColumn
        
        Private columnCoeficientRevizuire As Global.System.Data.DataColumn
        
        Private columnPretUnitarDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaDecontare As Global.System.Data.DataColumn
        
        Private columnDataDecontare As Global.System.Data.DataColumn
        
        Private columnFurnizorDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitarInDecontare As Global.System.Data.DataColumn
        
        Private columnValoareInDecontare As Global.System.Data.DataColumn
        
        Private columncodPartenerDecontare As Global.System.Data.DataColumn
        
        Private columnIndiceActualizare As Global.System.Data.DataColumn
        
        Private columnStringCalcul As Global.System.Data.DataColumn
        
        Private columnPretFraht As Global.System.Data.DataColumn
        
        Private columnMonedaFraht As Global.System.Data.DataColumn
        
        Private columnDataFraht As Global.System.Data.DataColumn
        
        Private columnMijlocTransport As Global.System.Data.DataColumn
        
        Private columnTipFraht As Global.System.Data.DataColumn
        
        Private columnProprietateFraht As Global.System.Data.DataColumn
        
        Private columnVitezaMedieFraht As Global.System.Data.DataColumn
        
        Private columnCapacitateFraht As Global.System.Data.DataColumn
        
        Private columnPretUnitarFrahtIn As Global.System.Data.DataColumn
        
        Private columnDistantaFraht As Global.System.Data.DataColumn
        
        Private columnValoareFrahtIn As Global.System.Data.DataColumn
        
        Private columnPondereFraht As Global.System.Data.DataColumn
        
        Private columnCoeficientRevizuireFraht As Global.System.Data.DataColumn
        
        Private columnStringCalculDecontare As Global.System.Data.DataColumn
        
        Private columnPretFrahtDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaFrahtDecontare As Global.System.Data.DataColumn
        
        Private columnDataFrahtDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitarFrahtInDecontare As Global.System.Data.DataColumn
        
        Private columnValoareFrahtInDecontare As Global.System.Data.DataColumn
        
        Private columnProcentActualizare As Global.System.Data.DataColumn
        
        Private columnConsultOfertaMat As Global.System.Data.DataColumn
        
        Private columnOfertaNoua As Global.System.Data.DataColumn
        
        Private columnRaport As Global.System.Data.DataColumn
        
        Private columnPretManoperaNou As Global.System.Data.DataColumn
        
        Private columnPretUtilajNou As Global.System.Data.DataColumn
        
        Private columnIndexPretReferinta As Global.System.Data.DataColumn
        
        Private columncodPretSursa As Global.System.Data.DataColumn
        
        Private columnProvenientaResursa As Global.System.Data.DataColumn
        
        Private columnNotaSubsol As Global.System.Data.DataColumn
        
        Private columnPretManopera As Global.System.Data.DataColumn
        
        Private columnMonedaPretManopera As Global.System.Data.DataColumn
        
        Private columnAlteCheltuieli As Global.System.Data.DataColumn
        
        Private columnMonedaAlteCheltuieli As Global.System.Data.DataColumn
        
        Private columnPretManoperaDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaPretManoperaDecontare As Global.System.Data.DataColumn
        
        Private columnAlteCheltuieliDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaAlteCheltuieliDecontare As Global.System.Data.DataColumn
        
        Private columnConsumCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnPretCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnDataSetarePretDecontare As Global.System.Data.DataColumn
        
        Private columncodGrup1OfertaDecontare As Global.System.Data.DataColumn
        
        Private columnDenumireGrup1OfertaDecontare As Global.System.Data.DataColumn
        
        Private columncodGrup2OfertaDecontare As Global.System.Data.DataColumn
        
        Private columnDenumireGrup2OfertaDecontare As Global.System.Data.DataColumn
        
        Private columnDenumireOfertaDecontare As Global.System.Data.DataColumn
        
        Private columnSimbolOfertaDecontare As Global.System.Data.DataColumn
        
        Private columnSursaPretDecontare As Global.System.Data.DataColumn
        
        Private columnIndexPretReferintaDecontare As Global.System.Data.DataColumn
        
        Private columncodPretSursaDecontare As Global.System.Data.DataColumn
        
        Private columnUMOfertaDecontare As Global.System.Data.DataColumn
        
        Private columnTipPretAfisat As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodResursaNou = MyBase.Columns("codResursaNou")
            Me.columncodResursa = MyBase.Columns("codResursa")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnConsumCarburant = MyBase.Columns("ConsumCarburant")
            Me.columnCod = MyBase.Columns("Cod")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnNrOferteFavorite = MyBase.Columns("NrOferteFavorite")
            Me.columnGreutateUnitar = MyBase.Columns("GreutateUnitar")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnCantitateSporita = MyBase.Columns("CantitateSporita")
            Me.columnCantitateBeneficiar = MyBase.Columns("CantitateBeneficiar")
            Me.columnGreutateTotala = MyBase.Columns("GreutateTotala")
            Me.columnSemnificativ = MyBase.Columns("Semnificativ")
            Me.columnResursaTransportataSantier = MyBase.Columns("ResursaTransportataSantier")
            Me.columnCantitateDecontare = MyBase.Columns("CantitateDecontare")
            Me.columnPretUnitar = MyBase.Columns("PretUnitar")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnData = MyBase.Columns("Data")
            Me.columnFurnizor = MyBase.Columns("Furnizor")
            Me.columnPretUnitarIn = MyBase.Columns("PretUnitarIn")
            Me.columnValoareIn = MyBase.Columns("ValoareIn")
            Me.columnPondere = MyBase.Columns("Pondere")
            Me.columnDataSetarePret = MyBase.Columns("DataSetarePret")
            Me.columncodGrup1 = MyBase.Columns("codGrup1")
            Me.columnDenumireGrup1 = MyBase.Columns("DenumireGrup1")
            Me.columncodGrup2 = MyBase.Columns("codGrup2")
            Me.columnDenumireGrup2 = MyBase.Columns("DenumireGrup2")
            Me.columncodGrup1Oferta = MyBase.Columns("codGrup1Oferta")
            Me.columnDenumireGrup1Oferta = MyBase.Columns("DenumireGrup1Oferta")
            Me.columncodGrup2Oferta = MyBase.Columns("codGrup2Oferta")
            Me.columnDenumireGrup2Oferta = MyBase.Columns("DenumireGrup2Oferta")
            Me.columnIndex1 = MyBase.Columns("Index1")
            Me.columnSpor1 = MyBase.Columns("Spor1")
            Me.columncodPartener = MyBase.Columns("codPartener")
            Me.columnPret449 = MyBase.Columns("Pret449")
            Me.columnPretCarburant = MyBase.Columns("PretCarburant")
            Me.columnMonedaCarburant = MyBase.Columns("MonedaCarburant")
            Me.columnSimbolOferta = MyBase.Columns("SimbolOferta")
            Me.columnSursaPret = MyBase.Columns("SursaPret")
            Me.columncodSursa = MyBase.Columns("codSursa")
            Me.columnDenumireOferta = MyBase.Columns("DenumireOferta")
            Me.columnUMOferta = MyBase.Columns("UMOferta")
            Me.columnCantitateRealizata = MyBase.Columns("CantitateRealizata")
            Me.columnCantitateSuplimentara = MyBase.Columns("CantitateSuplimentara")
            Me.columnCantitateRenuntata = MyBase.Columns("CantitateRenuntata")
            Me.columnGreutateTotalaDecontata = MyBase.Columns("GreutateTotalaDecontata")
            Me.columnGrupCAEN = MyBase.Columns("GrupCAEN")
            Me.columnICPCAEN = MyBase.Columns("ICPCAEN")
            Me.columnICPCAENDecontare = MyBase.Columns("ICPCAENDecontare")
            Me.columnICTP = MyBase.Columns("ICTP")
            Me.columnICTPDecontare = MyBase.Columns("ICTPDecontare")
            Me.columnCoeficientRevizuire = MyBase.Columns("CoeficientRevizuire")
            Me.columnPretUnitarDecontare = MyBase.Columns("PretUnitarDecontare")
            Me.columnMonedaDecontare = MyBase.Columns("MonedaDecontare")
            Me.columnDataDecontare = MyBase.Columns("DataDecontare")
            Me.columnFurnizorDecontare = MyBase.Columns("FurnizorDecontare")
            Me.columnPretUnitarInDecontare = MyBase.Columns("PretUnitarInDecontare")
            Me.columnValoareInDecontare = MyBase.Columns("ValoareInDecontare")
            Me.columncodPartenerDecontare = MyBase.Columns("codPartenerDecontare")
            Me.columnIndiceActualizare = MyBase.Columns("IndiceActualizare")
            Me.columnStringCalcul = MyBase.Columns("StringCalcul")
            Me.columnPretFraht = MyBase.Columns("PretFraht")
            Me.columnMonedaFraht = MyBase.Columns("MonedaFraht")
            Me.columnDataFraht = MyBase.Columns("DataFraht")
            Me.columnMijlocTransport = MyBase.Columns("MijlocTransport")
            Me.columnTipFraht = MyBase.Columns("TipFraht")
            Me.columnProprietateFraht = MyBase.Columns("ProprietateFraht")
            Me.columnVitezaMedieFraht = MyBase.Columns("VitezaMedieFraht")
            Me.columnCapacitateFraht = MyBase.Columns("CapacitateFraht")
            Me.columnPretUnitarFrahtIn = MyBase.Columns("PretUnitarFrahtIn")
            Me.columnDistantaFraht = MyBase.Columns("DistantaFraht")
            Me.columnValoareFrahtIn = MyBase.Columns("ValoareFrahtIn")
            Me.columnPondereFraht = MyBase.Columns("PondereFraht")
            Me.columnCoeficientRevizuireFraht = MyBase.Columns("CoeficientRevizuireFraht")
            Me.columnStringCalculDecontare = MyBase.Columns("StringCalculDecontare")
            Me.columnPretFrahtDecontare = MyBase.Columns("PretFrahtDecontare")
            Me.columnMonedaFrahtDecontare = MyBase.Columns("MonedaFrahtDecontare")
            Me.columnDataFrahtDecontare = MyBase.Columns("DataFrahtDecontare")
            Me.columnPretUnitarFrahtInDecontare = MyBase.Columns("PretUnitarFrahtInDecontare")
            Me.columnValoareFrahtInDecontare = MyBase.Columns("ValoareFrahtInDecontare")
            Me.columnProcentActualizare = MyBase.Columns("ProcentActualizare")
            Me.columnConsultOfertaMat = MyBase.Columns("ConsultOfertaMat")
            Me.columnOfertaNoua = MyBase.Columns("OfertaNoua")
            Me.columnRaport = MyBase.Columns("Raport")
            Me.columnPretManoperaNou = MyBase.Columns("PretManoperaNou")
            Me.columnPretUtilajNou = MyBase.Columns("PretUtilajNou")
            Me.columnIndexPretReferinta = MyBase.Columns("IndexPretReferinta")
            Me.columncodPretSursa = MyBase.Columns("codPretSursa")
            Me.columnProvenientaResursa = MyBase.Columns("ProvenientaResursa")
            Me.columnNotaSubsol = MyBase.Columns("NotaSubsol")
            Me.columnPretManopera = MyBase.Columns("PretManopera")
            Me.columnMonedaPretManopera = MyBase.Columns("MonedaPretManopera")
            Me.columnAlteCheltuieli = MyBase.Columns("AlteCheltuieli")
            Me.columnMonedaAlteCheltuieli = MyBase.Columns("MonedaAlteCheltuieli")
            Me.columnPretManoperaDecontare = MyBase.Columns("PretManoperaDecontare")
            Me.columnMonedaPretManoperaDecontare = MyBase.Columns("MonedaPretManoperaDecontare")
            Me.columnAlteCheltuieliDecontare = MyBase.Columns("AlteCheltuieliDecontare")
            Me.columnMonedaAlteCheltuieliDecontare = MyBase.Columns("MonedaAlteCheltuieliDecontare")
            Me.columnConsumCarburantDecontare = MyBase.Columns("ConsumCarburantDecontare")
            Me.columnPretCarburantDecontare = MyBase.Columns("PretCarburantDecontare")
            Me.columnMonedaCarburantDecontare = MyBase.Columns("MonedaCarburantDecontare")
            Me.columnDataSetarePretDecontare = MyBase.Columns("DataSetarePretDecontare")
            Me.columncodGrup1OfertaDecontare = MyBase.Columns("codGrup1OfertaDecontare")
            Me.columnDenumireGrup1OfertaDecontare = MyBase.Columns("DenumireGrup1OfertaDecontare")
            Me.columncodGrup2OfertaDecontare = MyBase.Columns("codGrup2OfertaDecontare")
            Me.columnDenumireGrup2OfertaDecontare = MyBase.Columns("DenumireGrup2OfertaDecontare")
            Me.columnDenumireOfertaDecontare = MyBase.Columns("DenumireOfertaDecontare")
            Me.columnSimbolOfertaDecontare = MyBase.Columns("SimbolOfertaDecontare")
            Me.columnSursaPretDecontare = MyBase.Columns("SursaPretDecontare")
            Me.columnIndexPretReferintaDecontare = MyBase.Columns("IndexPretReferintaDecontare")
            Me.columncodPretSursaDecontare = MyBase.Columns("codPretSursaDecontare")
            Me.columnUMOfertaDecontare = MyBase.Columns("UMOfertaDecontare")
            Me.columnTipPretAfisat = MyBase.Columns("TipPretAfisat")
        End Sub
        
    End Class
    
End Class
