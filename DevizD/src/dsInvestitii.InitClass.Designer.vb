Option Strict Off
Option Explicit On

Partial Public Class dsInvestitii
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsInvestitii"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsInvestitii.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDecont = New DecontDataTable()
        MyBase.Tables.Add(Me.tableDecont)
        Me.tableStructura = New StructuraDataTable()
        MyBase.Tables.Add(Me.tableStructura)
        Me.tableDeviz = New DevizDataTable()
        MyBase.Tables.Add(Me.tableDeviz)
        Me.tableDevizGeneralStructura = New DevizGeneralStructuraDataTable()
        MyBase.Tables.Add(Me.tableDevizGeneralStructura)
        Me.tableDosarRaportare = New DosarRaportareDataTable()
        MyBase.Tables.Add(Me.tableDosarRaportare)
        Me.tableEchipament = New EchipamentDataTable()
        MyBase.Tables.Add(Me.tableEchipament)
        Me.tableEchipamentDecont = New EchipamentDecontDataTable()
        MyBase.Tables.Add(Me.tableEchipamentDecont)
        Me.tableGrupResursa_Articol = New GrupResursa_ArticolDataTable()
        MyBase.Tables.Add(Me.tableGrupResursa_Articol)
        Me.tableGrupResursaDecont_Articol = New GrupResursaDecont_ArticolDataTable()
        MyBase.Tables.Add(Me.tableGrupResursaDecont_Articol)
        Me.tableGrupResursaParinti = New GrupResursaParintiDataTable()
        MyBase.Tables.Add(Me.tableGrupResursaParinti)
        Me.tableGrupResursaParintiDecont = New GrupResursaParintiDecontDataTable()
        MyBase.Tables.Add(Me.tableGrupResursaParintiDecont)
        Me.tableIndici = New IndiciDataTable()
        MyBase.Tables.Add(Me.tableIndici)
        Me.tableIndiciDecont = New IndiciDecontDataTable()
        MyBase.Tables.Add(Me.tableIndiciDecont)
        Me.tableLink_Decont_Deviz = New Link_Decont_DevizDataTable()
        MyBase.Tables.Add(Me.tableLink_Decont_Deviz)
        Me.tableLink_Decont_GrupResursaDecont = New Link_Decont_GrupResursaDecontDataTable()
        MyBase.Tables.Add(Me.tableLink_Decont_GrupResursaDecont)
        Me.tableLink_Deviz_GrupResursa = New Link_Deviz_GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableLink_Deviz_GrupResursa)
        Me.tableLink_DosarRaportare_Structura = New Link_DosarRaportare_StructuraDataTable()
        MyBase.Tables.Add(Me.tableLink_DosarRaportare_Structura)
        Me.tableLink_GrupResursa_Resursa = New Link_GrupResursa_ResursaDataTable()
        MyBase.Tables.Add(Me.tableLink_GrupResursa_Resursa)
        Me.tableLink_GrupResursaDecont_ResursaDecont = New Link_GrupResursaDecont_ResursaDecontDataTable()
        MyBase.Tables.Add(Me.tableLink_GrupResursaDecont_ResursaDecont)
        Me.tableLink_RaportPartial_Structura = New Link_RaportPartial_StructuraDataTable()
        MyBase.Tables.Add(Me.tableLink_RaportPartial_Structura)
        Me.tableLink_Structura_Fisier = New Link_Structura_FisierDataTable()
        MyBase.Tables.Add(Me.tableLink_Structura_Fisier)
        Me.tableLink_OptiuniRaportare_Structura = New Link_OptiuniRaportare_StructuraDataTable()
        MyBase.Tables.Add(Me.tableLink_OptiuniRaportare_Structura)
        Me.tableRaportPartial = New RaportPartialDataTable()
        MyBase.Tables.Add(Me.tableRaportPartial)
        Me.tableRecapitulatie = New RecapitulatieDataTable()
        MyBase.Tables.Add(Me.tableRecapitulatie)
        Me.tableRecapitulatieDecont = New RecapitulatieDecontDataTable()
        MyBase.Tables.Add(Me.tableRecapitulatieDecont)
        Me.tableResursa = New ResursaDataTable()
        MyBase.Tables.Add(Me.tableResursa)
        Me.tableResursaDecont = New ResursaDecontDataTable()
        MyBase.Tables.Add(Me.tableResursaDecont)
        Me.tablesirCalculCantitate = New sirCalculCantitateDataTable()
        MyBase.Tables.Add(Me.tablesirCalculCantitate)
        Me.tableCampuriDGStructura = New CampuriDGStructuraDataTable()
        MyBase.Tables.Add(Me.tableCampuriDGStructura)
        Me.tableParametriDevizGeneralStructura = New ParametriDevizGeneralStructuraDataTable()
        MyBase.Tables.Add(Me.tableParametriDevizGeneralStructura)
        Me.tableLink_DevizGeneralStructura_Structura = New Link_DevizGeneralStructura_StructuraDataTable()
        MyBase.Tables.Add(Me.tableLink_DevizGeneralStructura_Structura)
        Me.tableParteneriStructura = New ParteneriStructuraDataTable()
        MyBase.Tables.Add(Me.tableParteneriStructura)
        Me.tableStructuraC1 = New StructuraC1DataTable()
        MyBase.Tables.Add(Me.tableStructuraC1)
        Me.tableParametriiNC_GrupResursa = New ParametriiNC_GrupResursaDataTable()
        MyBase.Tables.Add(Me.tableParametriiNC_GrupResursa)
        Me.tableValori_ParametriNC = New Valori_ParametriNCDataTable()
        MyBase.Tables.Add(Me.tableValori_ParametriNC)
        Me.tableParametriiNC_GrupResursaDecont = New ParametriiNC_GrupResursaDecontDataTable()
        MyBase.Tables.Add(Me.tableParametriiNC_GrupResursaDecont)
        Me.tableValori_ParametriNC_Decont = New Valori_ParametriNC_DecontDataTable()
        MyBase.Tables.Add(Me.tableValori_ParametriNC_Decont)
        Me.tableLink_SituatiiPlata_Decont = New Link_SituatiiPlata_DecontDataTable()
        MyBase.Tables.Add(Me.tableLink_SituatiiPlata_Decont)
        Me.tableComparativInvestitii = New ComparativInvestitiiDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitii)
        Me.tableComparativInvestitiiEchivalenteArticoleDeviz = New ComparativInvestitiiEchivalenteArticoleDevizDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiEchivalenteArticoleDeviz)
        Me.tableComparativInvestitiiEchivalenteDevize = New ComparativInvestitiiEchivalenteDevizeDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiEchivalenteDevize)
        Me.tableComparativInvestitiiEchivalenteResurse = New ComparativInvestitiiEchivalenteResurseDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiEchivalenteResurse)
        Me.tableComparativInvestitiiEchivalenteReteta = New ComparativInvestitiiEchivalenteRetetaDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiEchivalenteReteta)
        Me.tableComparativInvestitiiParticularizari = New ComparativInvestitiiParticularizariDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiParticularizari)
        Me.tableComparativInvestitiiRaport = New ComparativInvestitiiRaportDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiRaport)
        Me.tableComparativInvestitiiStructura = New ComparativInvestitiiStructuraDataTable()
        MyBase.Tables.Add(Me.tableComparativInvestitiiStructura)
        Me.tableGrupResursaDecont_NormaCompusa = New GrupResursaDecont_NormaCompusaDataTable()
        MyBase.Tables.Add(Me.tableGrupResursaDecont_NormaCompusa)
        Me.tableGrupResursa_NormaCompusa = New GrupResursa_NormaCompusaDataTable()
        MyBase.Tables.Add(Me.tableGrupResursa_NormaCompusa)
        Me.tableLinkCategorii_Devize = New LinkCategorii_DevizeDataTable()
        MyBase.Tables.Add(Me.tableLinkCategorii_Devize)
        Me.tableLinkSubcategorii_Devize = New LinkSubcategorii_DevizeDataTable()
        MyBase.Tables.Add(Me.tableLinkSubcategorii_Devize)
        Me.tableCategoriiStructuri = New CategoriiStructuriDataTable()
        MyBase.Tables.Add(Me.tableCategoriiStructuri)
        Me.tableStructuriCentralizare = New StructuriCentralizareDataTable()
        MyBase.Tables.Add(Me.tableStructuriCentralizare)
        Me.tableSubcategoriiStructuri = New SubcategoriiStructuriDataTable()
        MyBase.Tables.Add(Me.tableSubcategoriiStructuri)
        Me.tableTransportAutomatDeviz = New TransportAutomatDevizDataTable()
        MyBase.Tables.Add(Me.tableTransportAutomatDeviz)
        Me.tableSablonOptiuniRaportare = New SablonOptiuniRaportareDataTable()
        MyBase.Tables.Add(Me.tableSablonOptiuniRaportare)
        Me.tableFisier = New FisierDataTable()
        MyBase.Tables.Add(Me.tableFisier)
        Me.tableFisierVizivbilitate = New FisierVizivbilitateDataTable()
        MyBase.Tables.Add(Me.tableFisierVizivbilitate)
        Me.tableOptiuniRap = New OptiuniRapDataTable()
        MyBase.Tables.Add(Me.tableOptiuniRap)
        Me.tableValoriPosibile = New ValoriPosibileDataTable()
        MyBase.Tables.Add(Me.tableValoriPosibile)
        Me.tableSablonDevizGeneral = New SablonDevizGeneralDataTable()
        MyBase.Tables.Add(Me.tableSablonDevizGeneral)
        Me.tableStructuraSablonDevizGeneral = New StructuraSablonDevizGeneralDataTable()
        MyBase.Tables.Add(Me.tableStructuraSablonDevizGeneral)
        Me.tableParametriSablonDevizGeneral = New ParametriSablonDevizGeneralDataTable()
        MyBase.Tables.Add(Me.tableParametriSablonDevizGeneral)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Decont", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableDecont.codStructuraColumn})
        Me.tableDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Deviz", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableDeviz.codStructuraColumn})
        Me.tableDeviz.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_DevizGeneralStructura", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableDevizGeneralStructura.codStructuraColumn})
        Me.tableDevizGeneralStructura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_DosarRaportare", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableDosarRaportare.codStructuraColumn})
        Me.tableDosarRaportare.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Echipament", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableEchipament.codStructuraColumn})
        Me.tableEchipament.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Decont_EchipamentDecont", New Global.System.Data.DataColumn() {Me.tableDecont.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableEchipamentDecont.codDecontColumn})
        Me.tableEchipamentDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn})
        Me.tableGrupResursa_Articol.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_NormaCompusa_GrupResursaParinti", New Global.System.Data.DataColumn() {Me.tableGrupResursa_NormaCompusa.codDevizColumn, Me.tableGrupResursa_NormaCompusa.PozitieInDevizColumn, Me.tableGrupResursa_NormaCompusa.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParinti.codDevizColumn, Me.tableGrupResursaParinti.PozitieInDevizColumn, Me.tableGrupResursaParinti.codParinteColumn})
        Me.tableGrupResursaParinti.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_Articol_GrupResursaParinti", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParinti.codDevizColumn, Me.tableGrupResursaParinti.PozitieInDevizColumn, Me.tableGrupResursaParinti.codGrupResursaColumn})
        Me.tableGrupResursaParinti.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_NormaCompusa.codDevizColumn, Me.tableGrupResursaDecont_NormaCompusa.codDecontColumn, Me.tableGrupResursaDecont_NormaCompusa.PozitieInDevizColumn, Me.tableGrupResursaDecont_NormaCompusa.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParintiDecont.codDevizColumn, Me.tableGrupResursaParintiDecont.codDecontColumn, Me.tableGrupResursaParintiDecont.PozitieInDevizColumn, Me.tableGrupResursaParintiDecont.codParinteColumn})
        Me.tableGrupResursaParintiDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursaParintiDecont_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParintiDecont.codDevizColumn, Me.tableGrupResursaParintiDecont.codDecontColumn, Me.tableGrupResursaParintiDecont.PozitieInDevizColumn, Me.tableGrupResursaParintiDecont.codGrupResursaColumn})
        Me.tableGrupResursaParintiDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Indici_Recapitulatie", New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codRecapitulatieColumn, Me.tableRecapitulatie.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableIndici.codRecapitulatieColumn, Me.tableIndici.codDevizColumn})
        Me.tableIndici.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_IndiciDecont_RecapitulatieDecont", New Global.System.Data.DataColumn() {Me.tableRecapitulatieDecont.codDevizColumn, Me.tableRecapitulatieDecont.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableIndiciDecont.codDevizColumn, Me.tableIndiciDecont.codDecontColumn})
        Me.tableIndiciDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_Link_Decont_Deviz", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDevizColumn})
        Me.tableLink_Decont_Deviz.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Decont_Link_Decont_Deviz", New Global.System.Data.DataColumn() {Me.tableDecont.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDecontColumn})
        Me.tableLink_Decont_Deviz.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursaDecont_Link_Decont_Deviz", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDevizColumn, Me.tableLink_Decont_Deviz.codDecontColumn})
        Me.tableLink_Decont_Deviz.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Link_Decont_Deviz_Link_Decont_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDevizColumn, Me.tableLink_Decont_Deviz.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_GrupResursaDecont.codDevizColumn, Me.tableLink_Decont_GrupResursaDecont.codDecontColumn})
        Me.tableLink_Decont_GrupResursaDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursaDecont_Link_Decont_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_GrupResursaDecont.codDevizColumn, Me.tableLink_Decont_GrupResursaDecont.codDecontColumn, Me.tableLink_Decont_GrupResursaDecont.PozitieInDevizColumn, Me.tableLink_Decont_GrupResursaDecont.codGrupResursaColumn})
        Me.tableLink_Decont_GrupResursaDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Deviz_Link_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn})
        Me.tableLink_Deviz_GrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_Link_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn, Me.tableLink_Deviz_GrupResursa.PozitieInDevizColumn, Me.tableLink_Deviz_GrupResursa.codGrupResursaColumn})
        Me.tableLink_Deviz_GrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_DosarRaportare_Link_DosarRaportare_Structura", New Global.System.Data.DataColumn() {Me.tableDosarRaportare.codDosarRaportareColumn}, New Global.System.Data.DataColumn() {Me.tableLink_DosarRaportare_Structura.codDosarRaportareColumn})
        Me.tableLink_DosarRaportare_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Link_DosarRaportare_Structura", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_DosarRaportare_Structura.codStructuraColumn})
        Me.tableLink_DosarRaportare_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_Link_GrupResursa_Resursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.PozitieInDevizColumn, Me.tableLink_GrupResursa_Resursa.codGrupResursaColumn})
        Me.tableLink_GrupResursa_Resursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Link_GrupResursa_Resursa_Resursa", New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn, Me.tableResursa.codResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.codResursaColumn})
        Me.tableLink_GrupResursa_Resursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursaDecont_ResursaDecont.codDevizColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codDecontColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.PozitieInDevizColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codGrupResursaColumn})
        Me.tableLink_GrupResursaDecont_ResursaDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont", New Global.System.Data.DataColumn() {Me.tableResursaDecont.codDevizColumn, Me.tableResursaDecont.codDecontColumn, Me.tableResursaDecont.codResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursaDecont_ResursaDecont.codDevizColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codDecontColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codResursaColumn})
        Me.tableLink_GrupResursaDecont_ResursaDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Link_RaportPartial_Structura", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_RaportPartial_Structura.codStructuraColumn})
        Me.tableLink_RaportPartial_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_RaportPartial_Link_RaportPartial_Structura", New Global.System.Data.DataColumn() {Me.tableRaportPartial.codRaportPartialColumn}, New Global.System.Data.DataColumn() {Me.tableLink_RaportPartial_Structura.codRaportPartialColumn})
        Me.tableLink_RaportPartial_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Fisier_Link_Structura_Fisier", New Global.System.Data.DataColumn() {Me.tableFisier.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Structura_Fisier.codFisierColumn})
        Me.tableLink_Structura_Fisier.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Link_Structura_Fisier", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Structura_Fisier.codStructuraColumn})
        Me.tableLink_Structura_Fisier.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura", New Global.System.Data.DataColumn() {Me.tableSablonOptiuniRaportare.codOptiuneColumn, Me.tableSablonOptiuniRaportare.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableLink_OptiuniRaportare_Structura.codOptiuneColumn, Me.tableLink_OptiuniRaportare_Structura.codFisierColumn})
        Me.tableLink_OptiuniRaportare_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_OptiuniRaportare", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_OptiuniRaportare_Structura.codStructuraColumn})
        Me.tableLink_OptiuniRaportare_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_RaportPartial", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableRaportPartial.codStructuraColumn})
        Me.tableRaportPartial.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_Recapitulatie", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codDevizColumn})
        Me.tableRecapitulatie.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Link_Decont_Deviz_RecapitulatieDecont", New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDevizColumn, Me.tableLink_Decont_Deviz.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableRecapitulatieDecont.codDevizColumn, Me.tableRecapitulatieDecont.codDecontColumn})
        Me.tableRecapitulatieDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_Resursa", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn})
        Me.tableResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Link_Decont_Deviz_ResursaDecont", New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDevizColumn, Me.tableLink_Decont_Deviz.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableResursaDecont.codDevizColumn, Me.tableResursaDecont.codDecontColumn})
        Me.tableResursaDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_sirCalculCantitate", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tablesirCalculCantitate.codDevizColumn})
        Me.tablesirCalculCantitate.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_DevizGeneralStructura_CampuriDGStructura", New Global.System.Data.DataColumn() {Me.tableDevizGeneralStructura.codStructuraColumn, Me.tableDevizGeneralStructura.codDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableCampuriDGStructura.codStructuraColumn, Me.tableCampuriDGStructura.codDevizGeneralColumn})
        Me.tableCampuriDGStructura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_ParametriDevizGeneralStructura", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableParametriDevizGeneralStructura.codStructuraColumn})
        Me.tableParametriDevizGeneralStructura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura", New Global.System.Data.DataColumn() {Me.tableDevizGeneralStructura.codStructuraColumn, Me.tableDevizGeneralStructura.codDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableLink_DevizGeneralStructura_Structura.codStructuraColumn, Me.tableLink_DevizGeneralStructura_Structura.codDevizGeneralColumn})
        Me.tableLink_DevizGeneralStructura_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Link_DevizGeneralStructura_Structura1", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_DevizGeneralStructura_Structura.codStructura_DevizColumn})
        Me.tableLink_DevizGeneralStructura_Structura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Parteneri_Structura", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableParteneriStructura.codStructuraColumn})
        Me.tableParteneriStructura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Structura_StructuraC1", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableStructuraC1.codStructuraColumn})
        Me.tableStructuraC1.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursa_Articol_ParametriiNC_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn})
        Me.tableParametriiNC_GrupResursa.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ParametriiNC_GrupResursa_Valori_ParametriNC", New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn, Me.tableParametriiNC_GrupResursa.codParametruNCColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableValori_ParametriNC.codDevizColumn, Me.tableValori_ParametriNC.codGrupResursaColumn, Me.tableValori_ParametriNC.codParametruNCColumn, Me.tableValori_ParametriNC.PozitieInDevizColumn})
        Me.tableValori_ParametriNC.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursaDecont.codDevizColumn, Me.tableParametriiNC_GrupResursaDecont.codDecontColumn, Me.tableParametriiNC_GrupResursaDecont.PozitieInDevizColumn, Me.tableParametriiNC_GrupResursaDecont.codGrupResursaColumn})
        Me.tableParametriiNC_GrupResursaDecont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont", New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursaDecont.codDecontColumn, Me.tableParametriiNC_GrupResursaDecont.PozitieInDevizColumn, Me.tableParametriiNC_GrupResursaDecont.codParametruNCColumn, Me.tableParametriiNC_GrupResursaDecont.codGrupResursaColumn, Me.tableParametriiNC_GrupResursaDecont.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableValori_ParametriNC_Decont.codDecontColumn, Me.tableValori_ParametriNC_Decont.PozitieInDevizColumn, Me.tableValori_ParametriNC_Decont.codParametruNCColumn, Me.tableValori_ParametriNC_Decont.codGrupResursaColumn, Me.tableValori_ParametriNC_Decont.codDevizColumn})
        Me.tableValori_ParametriNC_Decont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Link_SituatiiPlata_Decont", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_SituatiiPlata_Decont.codStructuraDecontColumn})
        Me.tableLink_SituatiiPlata_Decont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_Link_SituatiiPlata_Decont1", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableLink_SituatiiPlata_Decont.codStructuraSituatiePlataColumn})
        Me.tableLink_SituatiiPlata_Decont.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codStructuraColumn})
        Me.tableComparativInvestitii.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteArticoleDeviz.codComparativColumn})
        Me.tableComparativInvestitiiEchivalenteArticoleDeviz.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteDevize.codComparativColumn})
        Me.tableComparativInvestitiiEchivalenteDevize.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteResurse.codComparativColumn})
        Me.tableComparativInvestitiiEchivalenteResurse.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteReteta.codComparativColumn})
        Me.tableComparativInvestitiiEchivalenteReteta.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitiiParticularizari_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiParticularizari.codComparativColumn})
        Me.tableComparativInvestitiiParticularizari.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitiiRaport_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiRaport.codComparativColumn})
        Me.tableComparativInvestitiiRaport.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComparativInvestitiiStructura_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiStructura.codComparativColumn})
        Me.tableComparativInvestitiiStructura.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_CategoriiStructuri_LinkCategorii_Devize", New Global.System.Data.DataColumn() {Me.tableCategoriiStructuri.codCategorieColumn}, New Global.System.Data.DataColumn() {Me.tableLinkCategorii_Devize.codCategorieColumn})
        Me.tableLinkCategorii_Devize.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_LinkCategorii_Devize", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLinkCategorii_Devize.codDevizColumn})
        Me.tableLinkCategorii_Devize.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SubcategoriiStructuri_LinkSubcategorii_Devize", New Global.System.Data.DataColumn() {Me.tableSubcategoriiStructuri.codSubcategorieColumn}, New Global.System.Data.DataColumn() {Me.tableLinkSubcategorii_Devize.codSubcategorieColumn})
        Me.tableLinkSubcategorii_Devize.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_LinkSubcategorii_Devize", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLinkSubcategorii_Devize.codDevizColumn})
        Me.tableLinkSubcategorii_Devize.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_StructuriCentralizare_CategoriiStructuri", New Global.System.Data.DataColumn() {Me.tableStructuriCentralizare.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableCategoriiStructuri.codStructuraColumn})
        Me.tableCategoriiStructuri.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Deviz_TransportAutomatDeviz", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableTransportAutomatDeviz.codDevizColumn})
        Me.tableTransportAutomatDeviz.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_OptiuniRap_SablonOptiuniRaportare", New Global.System.Data.DataColumn() {Me.tableOptiuniRap.codOptiuneColumn}, New Global.System.Data.DataColumn() {Me.tableSablonOptiuniRaportare.codOptiuneColumn})
        Me.tableSablonOptiuniRaportare.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Fisier_FisierVizivbilitate", New Global.System.Data.DataColumn() {Me.tableFisier.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableFisierVizivbilitate.codFisierColumn})
        Me.tableFisierVizivbilitate.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_OptiuniRap_ValoriPosibile", New Global.System.Data.DataColumn() {Me.tableOptiuniRap.codOptiuneColumn}, New Global.System.Data.DataColumn() {Me.tableValoriPosibile.codOptiuneColumn})
        Me.tableValoriPosibile.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Structura_SablonDevizGeneral", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableSablonDevizGeneral.codStructuraColumn})
        Me.tableSablonDevizGeneral.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SablonDevizGeneral_StructuraSablonDevizGeneral", New Global.System.Data.DataColumn() {Me.tableSablonDevizGeneral.codSablonDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableStructuraSablonDevizGeneral.codSablonDevizGeneralColumn})
        Me.tableStructuraSablonDevizGeneral.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SablonDevizGeneral_ParametriSablonDevizGeneral", New Global.System.Data.DataColumn() {Me.tableSablonDevizGeneral.codSablonDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableParametriSablonDevizGeneral.codSablonDevizGeneralColumn})
        Me.tableParametriSablonDevizGeneral.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_GrupResursa_NormaCompusa_GrupResursaParinti = New Global.System.Data.DataRelation("FK_GrupResursa_NormaCompusa_GrupResursaParinti", New Global.System.Data.DataColumn() {Me.tableGrupResursa_NormaCompusa.codDevizColumn, Me.tableGrupResursa_NormaCompusa.PozitieInDevizColumn, Me.tableGrupResursa_NormaCompusa.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParinti.codDevizColumn, Me.tableGrupResursaParinti.PozitieInDevizColumn, Me.tableGrupResursaParinti.codParinteColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursa_NormaCompusa_GrupResursaParinti)
        Me.relationFK_GrupResursa_Articol_GrupResursaParinti = New Global.System.Data.DataRelation("FK_GrupResursa_Articol_GrupResursaParinti", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParinti.codDevizColumn, Me.tableGrupResursaParinti.PozitieInDevizColumn, Me.tableGrupResursaParinti.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursa_Articol_GrupResursaParinti)
        Me.relationFK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont = New Global.System.Data.DataRelation("FK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_NormaCompusa.codDevizColumn, Me.tableGrupResursaDecont_NormaCompusa.codDecontColumn, Me.tableGrupResursaDecont_NormaCompusa.PozitieInDevizColumn, Me.tableGrupResursaDecont_NormaCompusa.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParintiDecont.codDevizColumn, Me.tableGrupResursaParintiDecont.codDecontColumn, Me.tableGrupResursaParintiDecont.PozitieInDevizColumn, Me.tableGrupResursaParintiDecont.codParinteColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont)
        Me.relationFK_GrupResursaParintiDecont_GrupResursaDecont = New Global.System.Data.DataRelation("FK_GrupResursaParintiDecont_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableGrupResursaParintiDecont.codDevizColumn, Me.tableGrupResursaParintiDecont.codDecontColumn, Me.tableGrupResursaParintiDecont.PozitieInDevizColumn, Me.tableGrupResursaParintiDecont.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursaParintiDecont_GrupResursaDecont)
        Me.relationFK_Indici_Recapitulatie = New Global.System.Data.DataRelation("FK_Indici_Recapitulatie", New Global.System.Data.DataColumn() {Me.tableRecapitulatie.codRecapitulatieColumn, Me.tableRecapitulatie.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableIndici.codRecapitulatieColumn, Me.tableIndici.codDevizColumn}, False)
        Me.Relations.Add(Me.relationFK_Indici_Recapitulatie)
        Me.relationFK_IndiciDecont_RecapitulatieDecont = New Global.System.Data.DataRelation("FK_IndiciDecont_RecapitulatieDecont", New Global.System.Data.DataColumn() {Me.tableRecapitulatieDecont.codDevizColumn, Me.tableRecapitulatieDecont.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableIndiciDecont.codDevizColumn, Me.tableIndiciDecont.codDecontColumn}, False)
        Me.Relations.Add(Me.relationFK_IndiciDecont_RecapitulatieDecont)
        Me.relationFK_GrupResursaDecont_Link_Decont_Deviz = New Global.System.Data.DataRelation("FK_GrupResursaDecont_Link_Decont_Deviz", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_Deviz.codDevizColumn, Me.tableLink_Decont_Deviz.codDecontColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursaDecont_Link_Decont_Deviz)
        Me.relationFK_GrupResursaDecont_Link_Decont_GrupResursaDecont = New Global.System.Data.DataRelation("FK_GrupResursaDecont_Link_Decont_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Decont_GrupResursaDecont.codDevizColumn, Me.tableLink_Decont_GrupResursaDecont.codDecontColumn, Me.tableLink_Decont_GrupResursaDecont.PozitieInDevizColumn, Me.tableLink_Decont_GrupResursaDecont.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursaDecont_Link_Decont_GrupResursaDecont)
        Me.relationFK_GrupResursa_Link_Deviz_GrupResursa = New Global.System.Data.DataRelation("FK_GrupResursa_Link_Deviz_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Deviz_GrupResursa.codDevizColumn, Me.tableLink_Deviz_GrupResursa.PozitieInDevizColumn, Me.tableLink_Deviz_GrupResursa.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursa_Link_Deviz_GrupResursa)
        Me.relationFK_GrupResursa_Link_GrupResursa_Resursa = New Global.System.Data.DataRelation("FK_GrupResursa_Link_GrupResursa_Resursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.PozitieInDevizColumn, Me.tableLink_GrupResursa_Resursa.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursa_Link_GrupResursa_Resursa)
        Me.relationFK_Link_GrupResursa_Resursa_Resursa = New Global.System.Data.DataRelation("FK_Link_GrupResursa_Resursa_Resursa", New Global.System.Data.DataColumn() {Me.tableResursa.codDevizColumn, Me.tableResursa.codResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursa_Resursa.codDevizColumn, Me.tableLink_GrupResursa_Resursa.codResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_Link_GrupResursa_Resursa_Resursa)
        Me.relationFK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont = New Global.System.Data.DataRelation("FK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursaDecont_ResursaDecont.codDevizColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codDecontColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.PozitieInDevizColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont)
        Me.relationFK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont = New Global.System.Data.DataRelation("FK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont", New Global.System.Data.DataColumn() {Me.tableResursaDecont.codDevizColumn, Me.tableResursaDecont.codDecontColumn, Me.tableResursaDecont.codResursaColumn}, New Global.System.Data.DataColumn() {Me.tableLink_GrupResursaDecont_ResursaDecont.codDevizColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codDecontColumn, Me.tableLink_GrupResursaDecont_ResursaDecont.codResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont)
        Me.relationFK_Fisier_Link_Structura_Fisier = New Global.System.Data.DataRelation("FK_Fisier_Link_Structura_Fisier", New Global.System.Data.DataColumn() {Me.tableFisier.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableLink_Structura_Fisier.codFisierColumn}, False)
        Me.Relations.Add(Me.relationFK_Fisier_Link_Structura_Fisier)
        Me.relationFK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura = New Global.System.Data.DataRelation("FK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura", New Global.System.Data.DataColumn() {Me.tableSablonOptiuniRaportare.codOptiuneColumn, Me.tableSablonOptiuniRaportare.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableLink_OptiuniRaportare_Structura.codOptiuneColumn, Me.tableLink_OptiuniRaportare_Structura.codFisierColumn}, False)
        Me.Relations.Add(Me.relationFK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura)
        Me.relationFK_DevizGeneralStructura_CampuriDGStructura = New Global.System.Data.DataRelation("FK_DevizGeneralStructura_CampuriDGStructura", New Global.System.Data.DataColumn() {Me.tableDevizGeneralStructura.codStructuraColumn, Me.tableDevizGeneralStructura.codDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableCampuriDGStructura.codStructuraColumn, Me.tableCampuriDGStructura.codDevizGeneralColumn}, False)
        Me.Relations.Add(Me.relationFK_DevizGeneralStructura_CampuriDGStructura)
        Me.relationFK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura = New Global.System.Data.DataRelation("FK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura", New Global.System.Data.DataColumn() {Me.tableDevizGeneralStructura.codStructuraColumn, Me.tableDevizGeneralStructura.codDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableLink_DevizGeneralStructura_Structura.codStructuraColumn, Me.tableLink_DevizGeneralStructura_Structura.codDevizGeneralColumn}, False)
        Me.Relations.Add(Me.relationFK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura)
        Me.relationStructura_StructuraC1 = New Global.System.Data.DataRelation("Structura_StructuraC1", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableStructuraC1.codStructuraColumn}, False)
        Me.Relations.Add(Me.relationStructura_StructuraC1)
        Me.relationFK_GrupResursa_Articol_ParametriiNC_GrupResursa = New Global.System.Data.DataRelation("FK_GrupResursa_Articol_ParametriiNC_GrupResursa", New Global.System.Data.DataColumn() {Me.tableGrupResursa_Articol.codDevizColumn, Me.tableGrupResursa_Articol.PozitieInDevizColumn, Me.tableGrupResursa_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursa_Articol_ParametriiNC_GrupResursa)
        Me.relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC = New Global.System.Data.DataRelation("FK_ParametriiNC_GrupResursa_Valori_ParametriNC", New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursa.codDevizColumn, Me.tableParametriiNC_GrupResursa.codGrupResursaColumn, Me.tableParametriiNC_GrupResursa.codParametruNCColumn, Me.tableParametriiNC_GrupResursa.PozitieInDevizColumn}, New Global.System.Data.DataColumn() {Me.tableValori_ParametriNC.codDevizColumn, Me.tableValori_ParametriNC.codGrupResursaColumn, Me.tableValori_ParametriNC.codParametruNCColumn, Me.tableValori_ParametriNC.PozitieInDevizColumn}, False)
        Me.Relations.Add(Me.relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC)
        Me.relationFK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont = New Global.System.Data.DataRelation("FK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont", New Global.System.Data.DataColumn() {Me.tableGrupResursaDecont_Articol.codDevizColumn, Me.tableGrupResursaDecont_Articol.codDecontColumn, Me.tableGrupResursaDecont_Articol.PozitieInDevizColumn, Me.tableGrupResursaDecont_Articol.codGrupResursaColumn}, New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursaDecont.codDevizColumn, Me.tableParametriiNC_GrupResursaDecont.codDecontColumn, Me.tableParametriiNC_GrupResursaDecont.PozitieInDevizColumn, Me.tableParametriiNC_GrupResursaDecont.codGrupResursaColumn}, False)
        Me.Relations.Add(Me.relationFK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont)
        Me.relationFK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont = New Global.System.Data.DataRelation("FK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont", New Global.System.Data.DataColumn() {Me.tableParametriiNC_GrupResursaDecont.codDecontColumn, Me.tableParametriiNC_GrupResursaDecont.PozitieInDevizColumn, Me.tableParametriiNC_GrupResursaDecont.codParametruNCColumn, Me.tableParametriiNC_GrupResursaDecont.codGrupResursaColumn, Me.tableParametriiNC_GrupResursaDecont.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableValori_ParametriNC_Decont.codDecontColumn, Me.tableValori_ParametriNC_Decont.PozitieInDevizColumn, Me.tableValori_ParametriNC_Decont.codParametruNCColumn, Me.tableValori_ParametriNC_Decont.codGrupResursaColumn, Me.tableValori_ParametriNC_Decont.codDevizColumn}, False)
        Me.Relations.Add(Me.relationFK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont)
        Me.relationFK_Structura_ComparativInvestitii = New Global.System.Data.DataRelation("FK_Structura_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codStructuraColumn}, False)
        Me.Relations.Add(Me.relationFK_Structura_ComparativInvestitii)
        Me.relationFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii = New Global.System.Data.DataRelation("FK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteArticoleDeviz.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii)
        Me.relationFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii = New Global.System.Data.DataRelation("FK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteDevize.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii)
        Me.relationFK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse = New Global.System.Data.DataRelation("FK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteResurse.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse)
        Me.relationFK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii = New Global.System.Data.DataRelation("FK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiEchivalenteReteta.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii)
        Me.relationFK_ComparativInvestitiiParticularizari_ComparativInvestitii = New Global.System.Data.DataRelation("FK_ComparativInvestitiiParticularizari_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiParticularizari.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitiiParticularizari_ComparativInvestitii)
        Me.relationFK_ComparativInvestitiiRaport_ComparativInvestitii = New Global.System.Data.DataRelation("FK_ComparativInvestitiiRaport_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiRaport.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitiiRaport_ComparativInvestitii)
        Me.relationFK_ComparativInvestitiiStructura_ComparativInvestitii = New Global.System.Data.DataRelation("FK_ComparativInvestitiiStructura_ComparativInvestitii", New Global.System.Data.DataColumn() {Me.tableComparativInvestitii.codComparativColumn}, New Global.System.Data.DataColumn() {Me.tableComparativInvestitiiStructura.codComparativColumn}, False)
        Me.Relations.Add(Me.relationFK_ComparativInvestitiiStructura_ComparativInvestitii)
        Me.relationFK_CategoriiStructuri_LinkCategorii_Devize = New Global.System.Data.DataRelation("FK_CategoriiStructuri_LinkCategorii_Devize", New Global.System.Data.DataColumn() {Me.tableCategoriiStructuri.codCategorieColumn}, New Global.System.Data.DataColumn() {Me.tableLinkCategorii_Devize.codCategorieColumn}, False)
        Me.Relations.Add(Me.relationFK_CategoriiStructuri_LinkCategorii_Devize)
        Me.relationFK_Deviz_LinkCategorii_Devize = New Global.System.Data.DataRelation("FK_Deviz_LinkCategorii_Devize", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLinkCategorii_Devize.codDevizColumn}, False)
        Me.Relations.Add(Me.relationFK_Deviz_LinkCategorii_Devize)
        Me.relationFK_SubcategoriiStructuri_LinkSubcategorii_Devize = New Global.System.Data.DataRelation("FK_SubcategoriiStructuri_LinkSubcategorii_Devize", New Global.System.Data.DataColumn() {Me.tableSubcategoriiStructuri.codSubcategorieColumn}, New Global.System.Data.DataColumn() {Me.tableLinkSubcategorii_Devize.codSubcategorieColumn}, False)
        Me.Relations.Add(Me.relationFK_SubcategoriiStructuri_LinkSubcategorii_Devize)
        Me.relationFK_Deviz_LinkSubcategorii_Devize = New Global.System.Data.DataRelation("FK_Deviz_LinkSubcategorii_Devize", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableLinkSubcategorii_Devize.codDevizColumn}, False)
        Me.Relations.Add(Me.relationFK_Deviz_LinkSubcategorii_Devize)
        Me.relationFK_StructuriCentralizare_CategoriiStructuri = New Global.System.Data.DataRelation("FK_StructuriCentralizare_CategoriiStructuri", New Global.System.Data.DataColumn() {Me.tableStructuriCentralizare.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableCategoriiStructuri.codStructuraColumn}, False)
        Me.Relations.Add(Me.relationFK_StructuriCentralizare_CategoriiStructuri)
        Me.relationFK_Deviz_TransportAutomatDeviz = New Global.System.Data.DataRelation("FK_Deviz_TransportAutomatDeviz", New Global.System.Data.DataColumn() {Me.tableDeviz.codDevizColumn}, New Global.System.Data.DataColumn() {Me.tableTransportAutomatDeviz.codDevizColumn}, False)
        Me.Relations.Add(Me.relationFK_Deviz_TransportAutomatDeviz)
        Me.relationFK_OptiuniRap_SablonOptiuniRaportare = New Global.System.Data.DataRelation("FK_OptiuniRap_SablonOptiuniRaportare", New Global.System.Data.DataColumn() {Me.tableOptiuniRap.codOptiuneColumn}, New Global.System.Data.DataColumn() {Me.tableSablonOptiuniRaportare.codOptiuneColumn}, False)
        Me.Relations.Add(Me.relationFK_OptiuniRap_SablonOptiuniRaportare)
        Me.relationFK_Fisier_FisierVizivbilitate = New Global.System.Data.DataRelation("FK_Fisier_FisierVizivbilitate", New Global.System.Data.DataColumn() {Me.tableFisier.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableFisierVizivbilitate.codFisierColumn}, False)
        Me.Relations.Add(Me.relationFK_Fisier_FisierVizivbilitate)
        Me.relationFK_OptiuniRap_ValoriPosibile = New Global.System.Data.DataRelation("FK_OptiuniRap_ValoriPosibile", New Global.System.Data.DataColumn() {Me.tableOptiuniRap.codOptiuneColumn}, New Global.System.Data.DataColumn() {Me.tableValoriPosibile.codOptiuneColumn}, False)
        Me.Relations.Add(Me.relationFK_OptiuniRap_ValoriPosibile)
        Me.relationFK_Structura_SablonDevizGeneral = New Global.System.Data.DataRelation("FK_Structura_SablonDevizGeneral", New Global.System.Data.DataColumn() {Me.tableStructura.codStructuraColumn}, New Global.System.Data.DataColumn() {Me.tableSablonDevizGeneral.codStructuraColumn}, False)
        Me.Relations.Add(Me.relationFK_Structura_SablonDevizGeneral)
        Me.relationFK_SablonDevizGeneral_StructuraSablonDevizGeneral = New Global.System.Data.DataRelation("FK_SablonDevizGeneral_StructuraSablonDevizGeneral", New Global.System.Data.DataColumn() {Me.tableSablonDevizGeneral.codSablonDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableStructuraSablonDevizGeneral.codSablonDevizGeneralColumn}, False)
        Me.Relations.Add(Me.relationFK_SablonDevizGeneral_StructuraSablonDevizGeneral)
        Me.relationFK_SablonDevizGeneral_ParametriSablonDevizGeneral = New Global.System.Data.DataRelation("FK_SablonDevizGeneral_ParametriSablonDevizGeneral", New Global.System.Data.DataColumn() {Me.tableSablonDevizGeneral.codSablonDevizGeneralColumn}, New Global.System.Data.DataColumn() {Me.tableParametriSablonDevizGeneral.codSablonDevizGeneralColumn}, False)
        Me.Relations.Add(Me.relationFK_SablonDevizGeneral_ParametriSablonDevizGeneral)
        Me.relationCategoriiStructuri_SubcategoriiStructuri = New Global.System.Data.DataRelation("CategoriiStructuri_SubcategoriiStructuri", New Global.System.Data.DataColumn() {Me.tableCategoriiStructuri.codCategorieColumn}, New Global.System.Data.DataColumn() {Me.tableSubcategoriiStructuri.codCategorieColumn}, False)
        Me.Relations.Add(Me.relationCategoriiStructuri_SubcategoriiStructuri)
        Me.relationFisier_SablonOptiuniRaportare = New Global.System.Data.DataRelation("Fisier_SablonOptiuniRaportare", New Global.System.Data.DataColumn() {Me.tableFisier.codFisierColumn}, New Global.System.Data.DataColumn() {Me.tableSablonOptiuniRaportare.codFisierColumn}, False)
        Me.Relations.Add(Me.relationFisier_SablonOptiuniRaportare)
    End Sub
    
End Class
