Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FrahtDataTable
        Inherits Global.System.Data.TypedTableBase(Of FrahtRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelectat = MyBase.Columns("Selectat")
            Me.columnDeSters = MyBase.Columns("DeSters")
            Me.columnNumarResurse = MyBase.Columns("NumarResurse")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnDenumireGrupaMateriale = MyBase.Columns("DenumireGrupaMateriale")
            Me.columnGreutateFaraSpor = MyBase.Columns("GreutateFaraSpor")
            Me.columnCantitateCuSpor = MyBase.Columns("CantitateCuSpor")
            Me.columnGreutateCuSpor = MyBase.Columns("GreutateCuSpor")
            Me.columnDistantaAuto = MyBase.Columns("DistantaAuto")
            Me.columnDenumireAuto = MyBase.Columns("DenumireAuto")
            Me.columnDataPretManual = MyBase.Columns("DataPretManual")
            Me.columnTipAuto = MyBase.Columns("TipAuto")
            Me.columnProprietateAuto = MyBase.Columns("ProprietateAuto")
            Me.columnVitezaAuto = MyBase.Columns("VitezaAuto")
            Me.columnCapacitateAuto = MyBase.Columns("CapacitateAuto")
            Me.columnStringCalcul = MyBase.Columns("StringCalcul")
            Me.columnPretAuto = MyBase.Columns("PretAuto")
            Me.columnSporPret = MyBase.Columns("SporPret")
            Me.columnPretAutoCuSpor = MyBase.Columns("PretAutoCuSpor")
            Me.columnMonedaPretAuto = MyBase.Columns("MonedaPretAuto")
            Me.columnCursEuro = MyBase.Columns("CursEuro")
            Me.columnDataPretAuto = MyBase.Columns("DataPretAuto")
            Me.columnPretUnitarIn = MyBase.Columns("PretUnitarIn")
            Me.columnPretUnitarIn_BP = MyBase.Columns("PretUnitarIn_BP")
            Me.columnValoareIn = MyBase.Columns("ValoareIn")
            Me.columnPondere = MyBase.Columns("Pondere")
            Me.columnOfertare_TotalOfertat = MyBase.Columns("Ofertare_TotalOfertat")
            Me.columnOfertare_DistantaAuto = MyBase.Columns("Ofertare_DistantaAuto")
            Me.columnOfertare_DenumireAuto = MyBase.Columns("Ofertare_DenumireAuto")
            Me.columnOfertare_TipAuto = MyBase.Columns("Ofertare_TipAuto")
            Me.columnOfertare_ProprietateAuto = MyBase.Columns("Ofertare_ProprietateAuto")
            Me.columnOfertare_VitezaAuto = MyBase.Columns("Ofertare_VitezaAuto")
            Me.columnOfertare_CapacitateAuto = MyBase.Columns("Ofertare_CapacitateAuto")
            Me.columnOfertare_StringCalcul = MyBase.Columns("Ofertare_StringCalcul")
            Me.columnOfertare_PretAuto = MyBase.Columns("Ofertare_PretAuto")
            Me.columnOfertare_SporPretAuto = MyBase.Columns("Ofertare_SporPretAuto")
            Me.columnOfertare_PretAutoCuSpor = MyBase.Columns("Ofertare_PretAutoCuSpor")
            Me.columnOfertare_MonedaPretAuto = MyBase.Columns("Ofertare_MonedaPretAuto")
            Me.columnOfertare_CursEuro = MyBase.Columns("Ofertare_CursEuro")
            Me.columnOfertare_DataPretAuto = MyBase.Columns("Ofertare_DataPretAuto")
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
            Me.columnDecontare_DistantaAuto = MyBase.Columns("Decontare_DistantaAuto")
            Me.columnDecontare_DenumireAuto = MyBase.Columns("Decontare_DenumireAuto")
            Me.columnDecontare_TipAuto = MyBase.Columns("Decontare_TipAuto")
            Me.columnDecontare_ProprietateAuto = MyBase.Columns("Decontare_ProprietateAuto")
            Me.columnDecontare_VitezaAuto = MyBase.Columns("Decontare_VitezaAuto")
            Me.columnDecontare_CapacitateAuto = MyBase.Columns("Decontare_CapacitateAuto")
            Me.columnDecontare_StringCalcul = MyBase.Columns("Decontare_StringCalcul")
            Me.columnDecontare_PretAuto = MyBase.Columns("Decontare_PretAuto")
            Me.columnDecontare_SporPretAuto = MyBase.Columns("Decontare_SporPretAuto")
            Me.columnDecontare_PretAutoCuSpor = MyBase.Columns("Decontare_PretAutoCuSpor")
            Me.columnDecontare_MonedaPretAuto = MyBase.Columns("Decontare_MonedaPretAuto")
            Me.columnDecontare_CursEuro = MyBase.Columns("Decontare_CursEuro")
            Me.columnDecontare_DataPretAuto = MyBase.Columns("Decontare_DataPretAuto")
            Me.columnDecontare_PretUnitarIn = MyBase.Columns("Decontare_PretUnitarIn")
            Me.columnDecontare_ValoareIn = MyBase.Columns("Decontare_ValoareIn")
            Me.columnDecontare_Pondere = MyBase.Columns("Decontare_Pondere")
            Me.columnDecontare_IndiceActualizare = MyBase.Columns("Decontare_IndiceActualizare")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSelectat = New Global.System.Data.DataColumn("Selectat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectat)
            Me.columnDeSters = New Global.System.Data.DataColumn("DeSters", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeSters)
            Me.columnNumarResurse = New Global.System.Data.DataColumn("NumarResurse", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumarResurse)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnDenumireGrupaMateriale = New Global.System.Data.DataColumn("DenumireGrupaMateriale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrupaMateriale)
            Me.columnGreutateFaraSpor = New Global.System.Data.DataColumn("GreutateFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateFaraSpor)
            Me.columnCantitateCuSpor = New Global.System.Data.DataColumn("CantitateCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateCuSpor)
            Me.columnGreutateCuSpor = New Global.System.Data.DataColumn("GreutateCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateCuSpor)
            Me.columnDistantaAuto = New Global.System.Data.DataColumn("DistantaAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistantaAuto)
            Me.columnDenumireAuto = New Global.System.Data.DataColumn("DenumireAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAuto)
            Me.columnDataPretManual = New Global.System.Data.DataColumn("DataPretManual", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPretManual)
            Me.columnTipAuto = New Global.System.Data.DataColumn("TipAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipAuto)
            Me.columnProprietateAuto = New Global.System.Data.DataColumn("ProprietateAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProprietateAuto)
            Me.columnVitezaAuto = New Global.System.Data.DataColumn("VitezaAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVitezaAuto)
            Me.columnCapacitateAuto = New Global.System.Data.DataColumn("CapacitateAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapacitateAuto)
            Me.columnStringCalcul = New Global.System.Data.DataColumn("StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStringCalcul)
            Me.columnPretAuto = New Global.System.Data.DataColumn("PretAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAuto)
            Me.columnSporPret = New Global.System.Data.DataColumn("SporPret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporPret)
            Me.columnPretAutoCuSpor = New Global.System.Data.DataColumn("PretAutoCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAutoCuSpor)
            Me.columnMonedaPretAuto = New Global.System.Data.DataColumn("MonedaPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaPretAuto)
            Me.columnCursEuro = New Global.System.Data.DataColumn("CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuro)
            Me.columnDataPretAuto = New Global.System.Data.DataColumn("DataPretAuto", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPretAuto)
            Me.columnPretUnitarIn = New Global.System.Data.DataColumn("PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarIn)
            Me.columnPretUnitarIn_BP = New Global.System.Data.DataColumn("PretUnitarIn_BP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarIn_BP)
            Me.columnValoareIn = New Global.System.Data.DataColumn("ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIn)
            Me.columnPondere = New Global.System.Data.DataColumn("Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPondere)
            Me.columnOfertare_TotalOfertat = New Global.System.Data.DataColumn("Ofertare_TotalOfertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_TotalOfertat)
            Me.columnOfertare_DistantaAuto = New Global.System.Data.DataColumn("Ofertare_DistantaAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_DistantaAuto)
            Me.columnOfertare_DenumireAuto = New Global.System.Data.DataColumn("Ofertare_DenumireAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_DenumireAuto)
            Me.columnOfertare_TipAuto = New Global.System.Data.DataColumn("Ofertare_TipAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_TipAuto)
            Me.columnOfertare_ProprietateAuto = New Global.System.Data.DataColumn("Ofertare_ProprietateAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_ProprietateAuto)
            Me.columnOfertare_VitezaAuto = New Global.System.Data.DataColumn("Ofertare_VitezaAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_VitezaAuto)
            Me.columnOfertare_CapacitateAuto = New Global.System.Data.DataColumn("Ofertare_CapacitateAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_CapacitateAuto)
            Me.columnOfertare_StringCalcul = New Global.System.Data.DataColumn("Ofertare_StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_StringCalcul)
            Me.columnOfertare_PretAuto = New Global.System.Data.DataColumn("Ofertare_PretAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_PretAuto)
            Me.columnOfertare_SporPretAuto = New Global.System.Data.DataColumn("Ofertare_SporPretAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_SporPretAuto)
            Me.columnOfertare_PretAutoCuSpor = New Global.System.Data.DataColumn("Ofertare_PretAutoCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_PretAutoCuSpor)
            Me.columnOfertare_MonedaPretAuto = New Global.System.Data.DataColumn("Ofertare_MonedaPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_MonedaPretAuto)
            Me.columnOfertare_CursEuro = New Global.System.Data.DataColumn("Ofertare_CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_CursEuro)
            Me.columnOfertare_DataPretAuto = New Global.System.Data.DataColumn("Ofertare_DataPretAuto", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_DataPretAuto)
            Me.columnOfertare_PretUnitarIn = New Global.System.Data.DataColumn("Ofertare_PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_PretUnitarIn)
            Me.columnOfertare_ValoareIn = New Global.System.Data.DataColumn("Ofertare_ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_ValoareIn)
            Me.columnOfertare_Pondere = New Global.System.Data.DataColumn("Ofertare_Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_Pondere)
            Me.columnTotalOfertat = New Global.System.Data.DataColumn("TotalOfertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOfertat)
            Me.columnRenuntatAnterior = New Global.System.Data.DataColumn("RenuntatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnterior)
            Me.columnRenuntat = New Global.System.Data.DataColumn("Renuntat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat)
            Me.columnRealizatAnterior = New Global.System.Data.DataColumn("RealizatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnterior)
            Me.columnRealizat = New Global.System.Data.DataColumn("Realizat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat)
            Me.columnRest = New Global.System.Data.DataColumn("Rest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRest)
            Me.columnTotalAdaugat = New Global.System.Data.DataColumn("TotalAdaugat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalAdaugat)
            Me.columnDecontare_DistantaAuto = New Global.System.Data.DataColumn("Decontare_DistantaAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DistantaAuto)
            Me.columnDecontare_DenumireAuto = New Global.System.Data.DataColumn("Decontare_DenumireAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DenumireAuto)
            Me.columnDecontare_TipAuto = New Global.System.Data.DataColumn("Decontare_TipAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_TipAuto)
            Me.columnDecontare_ProprietateAuto = New Global.System.Data.DataColumn("Decontare_ProprietateAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_ProprietateAuto)
            Me.columnDecontare_VitezaAuto = New Global.System.Data.DataColumn("Decontare_VitezaAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_VitezaAuto)
            Me.columnDecontare_CapacitateAuto = New Global.System.Data.DataColumn("Decontare_CapacitateAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_CapacitateAuto)
            Me.columnDecontare_StringCalcul = New Global.System.Data.DataColumn("Decontare_StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_StringCalcul)
            Me.columnDecontare_PretAuto = New Global.System.Data.DataColumn("Decontare_PretAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretAuto)
            Me.columnDecontare_SporPretAuto = New Global.System.Data.DataColumn("Decontare_SporPretAuto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_SporPretAuto)
            Me.columnDecontare_PretAutoCuSpor = New Global.System.Data.DataColumn("Decontare_PretAutoCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretAutoCuSpor)
            Me.columnDecontare_MonedaPretAuto = New Global.System.Data.DataColumn("Decontare_MonedaPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_MonedaPretAuto)
            Me.columnDecontare_CursEuro = New Global.System.Data.DataColumn("Decontare_CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_CursEuro)
            Me.columnDecontare_DataPretAuto = New Global.System.Data.DataColumn("Decontare_DataPretAuto", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DataPretAuto)
            Me.columnDecontare_PretUnitarIn = New Global.System.Data.DataColumn("Decontare_PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretUnitarIn)
            Me.columnDecontare_ValoareIn = New Global.System.Data.DataColumn("Decontare_ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_ValoareIn)
            Me.columnDecontare_Pondere = New Global.System.Data.DataColumn("Decontare_Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_Pondere)
            Me.columnDecontare_IndiceActualizare = New Global.System.Data.DataColumn("Decontare_IndiceActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceActualizare)
            Me.columnSelectat.Caption = ""
            Me.columnSelectat.DefaultValue = CType(false,Object)
            Me.columnDeSters.Caption = ""
            Me.columnDeSters.DefaultValue = CType(false,Object)
            Me.columnNumarResurse.Caption = ""
            Me.columnSimbol.Caption = ""
            Me.columnDenumireAlternativa.Caption = ""
            Me.columnUM.Caption = ""
            Me.columnDenumireGrupaMateriale.Caption = ""
            Me.columnGreutateFaraSpor.Caption = ""
            Me.columnCantitateCuSpor.Caption = ""
            Me.columnGreutateCuSpor.Caption = ""
            Me.columnDistantaAuto.Caption = ""
            Me.columnDenumireAuto.Caption = ""
            Me.columnDataPretManual.Caption = ""
            Me.columnTipAuto.Caption = ""
            Me.columnProprietateAuto.Caption = ""
            Me.columnVitezaAuto.Caption = ""
            Me.columnCapacitateAuto.Caption = ""
            Me.columnStringCalcul.Caption = ""
            Me.columnPretAuto.Caption = ""
            Me.columnSporPret.Caption = ""
            Me.columnPretAutoCuSpor.Caption = ""
            Me.columnMonedaPretAuto.Caption = ""
            Me.columnCursEuro.Caption = ""
            Me.columnDataPretAuto.Caption = ""
            Me.columnPretUnitarIn.Caption = ""
            Me.columnPretUnitarIn_BP.Caption = ""
            Me.columnValoareIn.Caption = ""
            Me.columnPondere.Caption = ""
            Me.columnOfertare_TotalOfertat.Caption = ""
            Me.columnOfertare_DistantaAuto.Caption = ""
            Me.columnOfertare_DenumireAuto.Caption = ""
            Me.columnOfertare_TipAuto.Caption = ""
            Me.columnOfertare_ProprietateAuto.Caption = ""
            Me.columnOfertare_VitezaAuto.Caption = ""
            Me.columnOfertare_CapacitateAuto.Caption = ""
            Me.columnOfertare_StringCalcul.Caption = ""
            Me.columnOfertare_PretAuto.Caption = ""
            Me.columnOfertare_SporPretAuto.Caption = ""
            Me.columnOfertare_PretAutoCuSpor.Caption = ""
            Me.columnOfertare_MonedaPretAuto.Caption = ""
            Me.columnOfertare_CursEuro.Caption = ""
            Me.columnOfertare_DataPretAuto.Caption = ""
            Me.columnOfertare_PretUnitarIn.Caption = ""
            Me.columnOfertare_ValoareIn.Caption = ""
            Me.columnOfertare_Pondere.Caption = ""
            Me.columnTotalOfertat.Caption = ""
            Me.columnRenuntatAnterior.Caption = ""
            Me.columnRenuntat.Caption = ""
            Me.columnRealizatAnterior.Caption = ""
            Me.columnRealizat.Caption = ""
            Me.columnRest.Caption = ""
            Me.columnTotalAdaugat.Caption = ""
            Me.columnDecontare_DistantaAuto.Caption = ""
            Me.columnDecontare_DenumireAuto.Caption = ""
            Me.columnDecontare_TipAuto.Caption = ""
            Me.columnDecontare_ProprietateAuto.Caption = ""
            Me.columnDecontare_VitezaAuto.Caption = ""
            Me.columnDecontare_CapacitateAuto.Caption = ""
            Me.columnDecontare_StringCalcul.Caption = ""
            Me.columnDecontare_PretAuto.Caption = ""
            Me.columnDecontare_SporPretAuto.Caption = ""
            Me.columnDecontare_PretAutoCuSpor.Caption = ""
            Me.columnDecontare_MonedaPretAuto.Caption = ""
            Me.columnDecontare_CursEuro.Caption = ""
            Me.columnDecontare_DataPretAuto.Caption = ""
            Me.columnDecontare_PretUnitarIn.Caption = ""
            Me.columnDecontare_ValoareIn.Caption = ""
            Me.columnDecontare_Pondere.Caption = ""
            Me.columnDecontare_IndiceActualizare.Caption = ""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewFrahtRow() As FrahtRow
            Return CType(Me.NewRow,FrahtRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FrahtRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FrahtRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FrahtRowChanged(Me, New FrahtRowChangeEvent(CType(e.Row,FrahtRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FrahtRowChanging(Me, New FrahtRowChangeEvent(CType(e.Row,FrahtRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FrahtRowDeleted(Me, New FrahtRowChangeEvent(CType(e.Row,FrahtRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FrahtRowDeleting(Me, New FrahtRowChangeEvent(CType(e.Row,FrahtRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveFrahtRow(ByVal row As FrahtRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsLista_2012 = New dsLista_2012()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FrahtDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
