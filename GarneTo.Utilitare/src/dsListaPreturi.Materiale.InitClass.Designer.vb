Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialeDataTable
        Inherits Global.System.Data.TypedTableBase(Of MaterialeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodResursaNou = New Global.System.Data.DataColumn("codResursaNou", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursaNou)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursa)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnConsumCarburant = New Global.System.Data.DataColumn("ConsumCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumCarburant)
            Me.columnCod = New Global.System.Data.DataColumn("Cod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnNrOferteFavorite = New Global.System.Data.DataColumn("NrOferteFavorite", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrOferteFavorite)
            Me.columnGreutateUnitar = New Global.System.Data.DataColumn("GreutateUnitar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateUnitar)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnCantitateSporita = New Global.System.Data.DataColumn("CantitateSporita", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateSporita)
            Me.columnCantitateBeneficiar = New Global.System.Data.DataColumn("CantitateBeneficiar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateBeneficiar)
            Me.columnGreutateTotala = New Global.System.Data.DataColumn("GreutateTotala", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateTotala)
            Me.columnSemnificativ = New Global.System.Data.DataColumn("Semnificativ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSemnificativ)
            Me.columnResursaTransportataSantier = New Global.System.Data.DataColumn("ResursaTransportataSantier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResursaTransportataSantier)
            Me.columnCantitateDecontare = New Global.System.Data.DataColumn("CantitateDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateDecontare)
            Me.columnPretUnitar = New Global.System.Data.DataColumn("PretUnitar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitar)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnFurnizor = New Global.System.Data.DataColumn("Furnizor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurnizor)
            Me.columnPretUnitarIn = New Global.System.Data.DataColumn("PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarIn)
            Me.columnValoareIn = New Global.System.Data.DataColumn("ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIn)
            Me.columnPondere = New Global.System.Data.DataColumn("Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPondere)
            Me.columnDataSetarePret = New Global.System.Data.DataColumn("DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSetarePret)
            Me.columncodGrup1 = New Global.System.Data.DataColumn("codGrup1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup1)
            Me.columnDenumireGrup1 = New Global.System.Data.DataColumn("DenumireGrup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1)
            Me.columncodGrup2 = New Global.System.Data.DataColumn("codGrup2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup2)
            Me.columnDenumireGrup2 = New Global.System.Data.DataColumn("DenumireGrup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2)
            Me.columncodGrup1Oferta = New Global.System.Data.DataColumn("codGrup1Oferta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup1Oferta)
            Me.columnDenumireGrup1Oferta = New Global.System.Data.DataColumn("DenumireGrup1Oferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1Oferta)
            Me.columncodGrup2Oferta = New Global.System.Data.DataColumn("codGrup2Oferta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup2Oferta)
            Me.columnDenumireGrup2Oferta = New Global.System.Data.DataColumn("DenumireGrup2Oferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2Oferta)
            Me.columnIndex1 = New Global.System.Data.DataColumn("Index1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex1)
            Me.columnSpor1 = New Global.System.Data.DataColumn("Spor1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor1)
            Me.columncodPartener = New Global.System.Data.DataColumn("codPartener", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPartener)
            Me.columnPret449 = New Global.System.Data.DataColumn("Pret449", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret449)
            Me.columnPretCarburant = New Global.System.Data.DataColumn("PretCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretCarburant)
            Me.columnMonedaCarburant = New Global.System.Data.DataColumn("MonedaCarburant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaCarburant)
            Me.columnSimbolOferta = New Global.System.Data.DataColumn("SimbolOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolOferta)
            Me.columnSursaPret = New Global.System.Data.DataColumn("SursaPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursaPret)
            Me.columncodSursa = New Global.System.Data.DataColumn("codSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodSursa)
            Me.columnDenumireOferta = New Global.System.Data.DataColumn("DenumireOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireOferta)
            Me.columnUMOferta = New Global.System.Data.DataColumn("UMOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMOferta)
            Me.columnCantitateRealizata = New Global.System.Data.DataColumn("CantitateRealizata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateRealizata)
            Me.columnCantitateSuplimentara = New Global.System.Data.DataColumn("CantitateSuplimentara", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateSuplimentara)
            Me.columnCantitateRenuntata = New Global.System.Data.DataColumn("CantitateRenuntata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateRenuntata)
            Me.columnGreutateTotalaDecontata = New Global.System.Data.DataColumn("GreutateTotalaDecontata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateTotalaDecontata)
            Me.columnGrupCAEN = New Global.System.Data.DataColumn("GrupCAEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupCAEN)
            Me.columnICPCAEN = New Global.System.Data.DataColumn("ICPCAEN", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICPCAEN)
            Me.columnICPCAENDecontare = New Global.System.Data.DataColumn("ICPCAENDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICPCAENDecontare)
            Me.columnICTP = New Global.System.Data.DataColumn("ICTP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICTP)
            Me.columnICTPDecontare = New Global.System.Data.DataColumn("ICTPDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICTPDecontare)
            Me.columnCoeficientRevizuire = New Global.System.Data.DataColumn("CoeficientRevizuire", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientRevizuire)
            Me.columnPretUnitarDecontare = New Global.System.Data.DataColumn("PretUnitarDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarDecontare)
            Me.columnMonedaDecontare = New Global.System.Data.DataColumn("MonedaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaDecontare)
            Me.columnDataDecontare = New Global.System.Data.DataColumn("DataDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDecontare)
            Me.columnFurnizorDecontare = New Global.System.Data.DataColumn("FurnizorDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurnizorDecontare)
            Me.columnPretUnitarInDecontare = New Global.System.Data.DataColumn("PretUnitarInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarInDecontare)
            Me.columnValoareInDecontare = New Global.System.Data.DataColumn("ValoareInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareInDecontare)
            Me.columncodPartenerDecontare = New Global.System.Data.DataColumn("codPartenerDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPartenerDecontare)
            Me.columnIndiceActualizare = New Global.System.Data.DataColumn("IndiceActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiceActualizare)
            Me.columnStringCalcul = New Global.System.Data.DataColumn("StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStringCalcul)
            Me.columnPretFraht = New Global.System.Data.DataColumn("PretFraht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretFraht)
            Me.columnMonedaFraht = New Global.System.Data.DataColumn("MonedaFraht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaFraht)
            Me.columnDataFraht = New Global.System.Data.DataColumn("DataFraht", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFraht)
            Me.columnMijlocTransport = New Global.System.Data.DataColumn("MijlocTransport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMijlocTransport)
            Me.columnTipFraht = New Global.System.Data.DataColumn("TipFraht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipFraht)
            Me.columnProprietateFraht = New Global.System.Data.DataColumn("ProprietateFraht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProprietateFraht)
            Me.columnVitezaMedieFraht = New Global.System.Data.DataColumn("VitezaMedieFraht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVitezaMedieFraht)
            Me.columnCapacitateFraht = New Global.System.Data.DataColumn("CapacitateFraht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapacitateFraht)
            Me.columnPretUnitarFrahtIn = New Global.System.Data.DataColumn("PretUnitarFrahtIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarFrahtIn)
            Me.columnDistantaFraht = New Global.System.Data.DataColumn("DistantaFraht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistantaFraht)
            Me.columnValoareFrahtIn = New Global.System.Data.DataColumn("ValoareFrahtIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareFrahtIn)
            Me.columnPondereFraht = New Global.System.Data.DataColumn("PondereFraht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPondereFraht)
            Me.columnCoeficientRevizuireFraht = New Global.System.Data.DataColumn("CoeficientRevizuireFraht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientRevizuireFraht)
            Me.columnStringCalculDecontare = New Global.System.Data.DataColumn("StringCalculDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStringCalculDecontare)
            Me.columnPretFrahtDecontare = New Global.System.Data.DataColumn("PretFrahtDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretFrahtDecontare)
            Me.columnMonedaFrahtDecontare = New Global.System.Data.DataColumn("MonedaFrahtDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaFrahtDecontare)
            Me.columnDataFrahtDecontare = New Global.System.Data.DataColumn("DataFrahtDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFrahtDecontare)
            Me.columnPretUnitarFrahtInDecontare = New Global.System.Data.DataColumn("PretUnitarFrahtInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarFrahtInDecontare)
            Me.columnValoareFrahtInDecontare = New Global.System.Data.DataColumn("ValoareFrahtInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareFrahtInDecontare)
            Me.columnProcentActualizare = New Global.System.Data.DataColumn("ProcentActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentActualizare)
            Me.columnConsultOfertaMat = New Global.System.Data.DataColumn("ConsultOfertaMat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsultOfertaMat)
            Me.columnOfertaNoua = New Global.System.Data.DataColumn("OfertaNoua", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertaNoua)
            Me.columnRaport = New Global.System.Data.DataColumn("Raport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaport)
            Me.columnPretManoperaNou = New Global.System.Data.DataColumn("PretManoperaNou", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManoperaNou)
            Me.columnPretUtilajNou = New Global.System.Data.DataColumn("PretUtilajNou", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUtilajNou)
            Me.columnIndexPretReferinta = New Global.System.Data.DataColumn("IndexPretReferinta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexPretReferinta)
            Me.columncodPretSursa = New Global.System.Data.DataColumn("codPretSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretSursa)
            Me.columnProvenientaResursa = New Global.System.Data.DataColumn("ProvenientaResursa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvenientaResursa)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaSubsol)
            Me.columnPretManopera = New Global.System.Data.DataColumn("PretManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManopera)
            Me.columnMonedaPretManopera = New Global.System.Data.DataColumn("MonedaPretManopera", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaPretManopera)
            Me.columnAlteCheltuieli = New Global.System.Data.DataColumn("AlteCheltuieli", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteCheltuieli)
            Me.columnMonedaAlteCheltuieli = New Global.System.Data.DataColumn("MonedaAlteCheltuieli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaAlteCheltuieli)
            Me.columnPretManoperaDecontare = New Global.System.Data.DataColumn("PretManoperaDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManoperaDecontare)
            Me.columnMonedaPretManoperaDecontare = New Global.System.Data.DataColumn("MonedaPretManoperaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaPretManoperaDecontare)
            Me.columnAlteCheltuieliDecontare = New Global.System.Data.DataColumn("AlteCheltuieliDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteCheltuieliDecontare)
            Me.columnMonedaAlteCheltuieliDecontare = New Global.System.Data.DataColumn("MonedaAlteCheltuieliDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaAlteCheltuieliDecontare)
            Me.columnConsumCarburantDecontare = New Global.System.Data.DataColumn("ConsumCarburantDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumCarburantDecontare)
            Me.columnPretCarburantDecontare = New Global.System.Data.DataColumn("PretCarburantDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretCarburantDecontare)
            Me.columnMonedaCarburantDecontare = New Global.System.Data.DataColumn("MonedaCarburantDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaCarburantDecontare)
            Me.columnDataSetarePretDecontare = New Global.System.Data.DataColumn("DataSetarePretDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSetarePretDecontare)
            Me.columncodGrup1OfertaDecontare = New Global.System.Data.DataColumn("codGrup1OfertaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup1OfertaDecontare)
            Me.columnDenumireGrup1OfertaDecontare = New Global.System.Data.DataColumn("DenumireGrup1OfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1OfertaDecontare)
            Me.columncodGrup2OfertaDecontare = New Global.System.Data.DataColumn("codGrup2OfertaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup2OfertaDecontare)
            Me.columnDenumireGrup2OfertaDecontare = New Global.System.Data.DataColumn("DenumireGrup2OfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2OfertaDecontare)
            Me.columnDenumireOfertaDecontare = New Global.System.Data.DataColumn("DenumireOfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireOfertaDecontare)
            Me.columnSimbolOfertaDecontare = New Global.System.Data.DataColumn("SimbolOfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolOfertaDecontare)
            Me.columnSursaPretDecontare = New Global.System.Data.DataColumn("SursaPretDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursaPretDecontare)
            Me.columnIndexPretReferintaDecontare = New Global.System.Data.DataColumn("IndexPretReferintaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexPretReferintaDecontare)
            Me.columncodPretSursaDecontare = New Global.System.Data.DataColumn("codPretSursaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretSursaDecontare)
            Me.columnUMOfertaDecontare = New Global.System.Data.DataColumn("UMOfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMOfertaDecontare)
            Me.columnTipPretAfisat = New Global.System.Data.DataColumn("TipPretAfisat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipPretAfisat)
            Me.columncodResursa.AllowDBNull = False
            Me.columnCod.MaxLength = 2147483647
            Me.columnDenumire.MaxLength = 2147483647
            Me.columnDenumireAlternativa.MaxLength = 2147483647
            Me.columnUM.MaxLength = 2147483647
            Me.columnResursaTransportataSantier.AllowDBNull = False
            Me.columnMoneda.MaxLength = 2147483647
            Me.columnFurnizor.MaxLength = 255
            Me.columnDenumireGrup1.MaxLength = 255
            Me.columnDenumireGrup2.MaxLength = 255
            Me.columnDenumireGrup1Oferta.MaxLength = 255
            Me.columnDenumireGrup2Oferta.MaxLength = 255
            Me.columnMonedaCarburant.MaxLength = 255
            Me.columnSimbolOferta.MaxLength = 255
            Me.columnSursaPret.MaxLength = 255
            Me.columnUMOferta.MaxLength = 250
            Me.columnGrupCAEN.MaxLength = 50
            Me.columnFurnizorDecontare.MaxLength = 250
            Me.columnStringCalcul.MaxLength = 255
            Me.columnMonedaFraht.MaxLength = 255
            Me.columnMijlocTransport.MaxLength = 255
            Me.columnTipFraht.MaxLength = 255
            Me.columnProprietateFraht.MaxLength = 255
            Me.columnStringCalculDecontare.MaxLength = 255
            Me.columnMonedaFrahtDecontare.MaxLength = 255
            Me.columnProvenientaResursa.MaxLength = 255
            Me.columnNotaSubsol.MaxLength = 255
            Me.columnMonedaPretManopera.MaxLength = 255
            Me.columnMonedaAlteCheltuieli.MaxLength = 255
            Me.columnPretManoperaDecontare.Caption = "PretManopera"
            Me.columnMonedaPretManoperaDecontare.Caption = "MonedaPretManopera"
            Me.columnMonedaPretManoperaDecontare.MaxLength = 255
            Me.columnAlteCheltuieliDecontare.Caption = "AlteCheltuieli"
            Me.columnMonedaAlteCheltuieliDecontare.Caption = "MonedaAlteCheltuieli"
            Me.columnMonedaAlteCheltuieliDecontare.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMaterialeRow() As MaterialeRow
            Return CType(Me.NewRow,MaterialeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MaterialeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MaterialeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MaterialeRowChanged(Me, New MaterialeRowChangeEvent(CType(e.Row,MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MaterialeRowChanging(Me, New MaterialeRowChangeEvent(CType(e.Row,MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MaterialeRowDeleted(Me, New MaterialeRowChangeEvent(CType(e.Row,MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MaterialeRowDeleting(Me, New MaterialeRowChangeEvent(CType(e.Row,MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMaterialeRow(ByVal row As MaterialeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
