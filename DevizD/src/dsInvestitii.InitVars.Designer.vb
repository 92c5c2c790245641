Option Strict Off
Option Explicit On

Partial Public Class dsInvestitii
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDecont = CType(MyBase.Tables("Decont"),DecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDecont) Is Nothing) Then
                Me.tableDecont.InitVars
            End If
        End If
        Me.tableStructura = CType(MyBase.Tables("Structura"),StructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStructura) Is Nothing) Then
                Me.tableStructura.InitVars
            End If
        End If
        Me.tableDeviz = CType(MyBase.Tables("Deviz"),DevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeviz) Is Nothing) Then
                Me.tableDeviz.InitVars
            End If
        End If
        Me.tableDevizGeneralStructura = CType(MyBase.Tables("DevizGeneralStructura"),DevizGeneralStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDevizGeneralStructura) Is Nothing) Then
                Me.tableDevizGeneralStructura.InitVars
            End If
        End If
        Me.tableDosarRaportare = CType(MyBase.Tables("DosarRaportare"),DosarRaportareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDosarRaportare) Is Nothing) Then
                Me.tableDosarRaportare.InitVars
            End If
        End If
        Me.tableEchipament = CType(MyBase.Tables("Echipament"),EchipamentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEchipament) Is Nothing) Then
                Me.tableEchipament.InitVars
            End If
        End If
        Me.tableEchipamentDecont = CType(MyBase.Tables("EchipamentDecont"),EchipamentDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEchipamentDecont) Is Nothing) Then
                Me.tableEchipamentDecont.InitVars
            End If
        End If
        Me.tableGrupResursa_Articol = CType(MyBase.Tables("GrupResursa_Articol"),GrupResursa_ArticolDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursa_Articol) Is Nothing) Then
                Me.tableGrupResursa_Articol.InitVars
            End If
        End If
        Me.tableGrupResursaDecont_Articol = CType(MyBase.Tables("GrupResursaDecont_Articol"),GrupResursaDecont_ArticolDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursaDecont_Articol) Is Nothing) Then
                Me.tableGrupResursaDecont_Articol.InitVars
            End If
        End If
        Me.tableGrupResursaParinti = CType(MyBase.Tables("GrupResursaParinti"),GrupResursaParintiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursaParinti) Is Nothing) Then
                Me.tableGrupResursaParinti.InitVars
            End If
        End If
        Me.tableGrupResursaParintiDecont = CType(MyBase.Tables("GrupResursaParintiDecont"),GrupResursaParintiDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursaParintiDecont) Is Nothing) Then
                Me.tableGrupResursaParintiDecont.InitVars
            End If
        End If
        Me.tableIndici = CType(MyBase.Tables("Indici"),IndiciDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndici) Is Nothing) Then
                Me.tableIndici.InitVars
            End If
        End If
        Me.tableIndiciDecont = CType(MyBase.Tables("IndiciDecont"),IndiciDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndiciDecont) Is Nothing) Then
                Me.tableIndiciDecont.InitVars
            End If
        End If
        Me.tableLink_Decont_Deviz = CType(MyBase.Tables("Link_Decont_Deviz"),Link_Decont_DevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Decont_Deviz) Is Nothing) Then
                Me.tableLink_Decont_Deviz.InitVars
            End If
        End If
        Me.tableLink_Decont_GrupResursaDecont = CType(MyBase.Tables("Link_Decont_GrupResursaDecont"),Link_Decont_GrupResursaDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Decont_GrupResursaDecont) Is Nothing) Then
                Me.tableLink_Decont_GrupResursaDecont.InitVars
            End If
        End If
        Me.tableLink_Deviz_GrupResursa = CType(MyBase.Tables("Link_Deviz_GrupResursa"),Link_Deviz_GrupResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Deviz_GrupResursa) Is Nothing) Then
                Me.tableLink_Deviz_GrupResursa.InitVars
            End If
        End If
        Me.tableLink_DosarRaportare_Structura = CType(MyBase.Tables("Link_DosarRaportare_Structura"),Link_DosarRaportare_StructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_DosarRaportare_Structura) Is Nothing) Then
                Me.tableLink_DosarRaportare_Structura.InitVars
            End If
        End If
        Me.tableLink_GrupResursa_Resursa = CType(MyBase.Tables("Link_GrupResursa_Resursa"),Link_GrupResursa_ResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_GrupResursa_Resursa) Is Nothing) Then
                Me.tableLink_GrupResursa_Resursa.InitVars
            End If
        End If
        Me.tableLink_GrupResursaDecont_ResursaDecont = CType(MyBase.Tables("Link_GrupResursaDecont_ResursaDecont"),Link_GrupResursaDecont_ResursaDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_GrupResursaDecont_ResursaDecont) Is Nothing) Then
                Me.tableLink_GrupResursaDecont_ResursaDecont.InitVars
            End If
        End If
        Me.tableLink_RaportPartial_Structura = CType(MyBase.Tables("Link_RaportPartial_Structura"),Link_RaportPartial_StructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_RaportPartial_Structura) Is Nothing) Then
                Me.tableLink_RaportPartial_Structura.InitVars
            End If
        End If
        Me.tableLink_Structura_Fisier = CType(MyBase.Tables("Link_Structura_Fisier"),Link_Structura_FisierDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_Structura_Fisier) Is Nothing) Then
                Me.tableLink_Structura_Fisier.InitVars
            End If
        End If
        Me.tableLink_OptiuniRaportare_Structura = CType(MyBase.Tables("Link_OptiuniRaportare_Structura"),Link_OptiuniRaportare_StructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_OptiuniRaportare_Structura) Is Nothing) Then
                Me.tableLink_OptiuniRaportare_Structura.InitVars
            End If
        End If
        Me.tableRaportPartial = CType(MyBase.Tables("RaportPartial"),RaportPartialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRaportPartial) Is Nothing) Then
                Me.tableRaportPartial.InitVars
            End If
        End If
        Me.tableRecapitulatie = CType(MyBase.Tables("Recapitulatie"),RecapitulatieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatie) Is Nothing) Then
                Me.tableRecapitulatie.InitVars
            End If
        End If
        Me.tableRecapitulatieDecont = CType(MyBase.Tables("RecapitulatieDecont"),RecapitulatieDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecapitulatieDecont) Is Nothing) Then
                Me.tableRecapitulatieDecont.InitVars
            End If
        End If
        Me.tableResursa = CType(MyBase.Tables("Resursa"),ResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResursa) Is Nothing) Then
                Me.tableResursa.InitVars
            End If
        End If
        Me.tableResursaDecont = CType(MyBase.Tables("ResursaDecont"),ResursaDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResursaDecont) Is Nothing) Then
                Me.tableResursaDecont.InitVars
            End If
        End If
        Me.tablesirCalculCantitate = CType(MyBase.Tables("sirCalculCantitate"),sirCalculCantitateDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesirCalculCantitate) Is Nothing) Then
                Me.tablesirCalculCantitate.InitVars
            End If
        End If
        Me.tableCampuriDGStructura = CType(MyBase.Tables("CampuriDGStructura"),CampuriDGStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCampuriDGStructura) Is Nothing) Then
                Me.tableCampuriDGStructura.InitVars
            End If
        End If
        Me.tableParametriDevizGeneralStructura = CType(MyBase.Tables("ParametriDevizGeneralStructura"),ParametriDevizGeneralStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametriDevizGeneralStructura) Is Nothing) Then
                Me.tableParametriDevizGeneralStructura.InitVars
            End If
        End If
        Me.tableLink_DevizGeneralStructura_Structura = CType(MyBase.Tables("Link_DevizGeneralStructura_Structura"),Link_DevizGeneralStructura_StructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_DevizGeneralStructura_Structura) Is Nothing) Then
                Me.tableLink_DevizGeneralStructura_Structura.InitVars
            End If
        End If
        Me.tableParteneriStructura = CType(MyBase.Tables("ParteneriStructura"),ParteneriStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParteneriStructura) Is Nothing) Then
                Me.tableParteneriStructura.InitVars
            End If
        End If
        Me.tableStructuraC1 = CType(MyBase.Tables("StructuraC1"),StructuraC1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableStructuraC1) Is Nothing) Then
                Me.tableStructuraC1.InitVars
            End If
        End If
        Me.tableParametriiNC_GrupResursa = CType(MyBase.Tables("ParametriiNC_GrupResursa"),ParametriiNC_GrupResursaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametriiNC_GrupResursa) Is Nothing) Then
                Me.tableParametriiNC_GrupResursa.InitVars
            End If
        End If
        Me.tableValori_ParametriNC = CType(MyBase.Tables("Valori_ParametriNC"),Valori_ParametriNCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableValori_ParametriNC) Is Nothing) Then
                Me.tableValori_ParametriNC.InitVars
            End If
        End If
        Me.tableParametriiNC_GrupResursaDecont = CType(MyBase.Tables("ParametriiNC_GrupResursaDecont"),ParametriiNC_GrupResursaDecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametriiNC_GrupResursaDecont) Is Nothing) Then
                Me.tableParametriiNC_GrupResursaDecont.InitVars
            End If
        End If
        Me.tableValori_ParametriNC_Decont = CType(MyBase.Tables("Valori_ParametriNC_Decont"),Valori_ParametriNC_DecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableValori_ParametriNC_Decont) Is Nothing) Then
                Me.tableValori_ParametriNC_Decont.InitVars
            End If
        End If
        Me.tableLink_SituatiiPlata_Decont = CType(MyBase.Tables("Link_SituatiiPlata_Decont"),Link_SituatiiPlata_DecontDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLink_SituatiiPlata_Decont) Is Nothing) Then
                Me.tableLink_SituatiiPlata_Decont.InitVars
            End If
        End If
        Me.tableComparativInvestitii = CType(MyBase.Tables("ComparativInvestitii"),ComparativInvestitiiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitii) Is Nothing) Then
                Me.tableComparativInvestitii.InitVars
            End If
        End If
        Me.tableComparativInvestitiiEchivalenteArticoleDeviz = CType(MyBase.Tables("ComparativInvestitiiEchivalenteArticoleDeviz"),ComparativInvestitiiEchivalenteArticoleDevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiEchivalenteArticoleDeviz) Is Nothing) Then
                Me.tableComparativInvestitiiEchivalenteArticoleDeviz.InitVars
            End If
        End If
        Me.tableComparativInvestitiiEchivalenteDevize = CType(MyBase.Tables("ComparativInvestitiiEchivalenteDevize"),ComparativInvestitiiEchivalenteDevizeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiEchivalenteDevize) Is Nothing) Then
                Me.tableComparativInvestitiiEchivalenteDevize.InitVars
            End If
        End If
        Me.tableComparativInvestitiiEchivalenteResurse = CType(MyBase.Tables("ComparativInvestitiiEchivalenteResurse"),ComparativInvestitiiEchivalenteResurseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiEchivalenteResurse) Is Nothing) Then
                Me.tableComparativInvestitiiEchivalenteResurse.InitVars
            End If
        End If
        Me.tableComparativInvestitiiEchivalenteReteta = CType(MyBase.Tables("ComparativInvestitiiEchivalenteReteta"),ComparativInvestitiiEchivalenteRetetaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiEchivalenteReteta) Is Nothing) Then
                Me.tableComparativInvestitiiEchivalenteReteta.InitVars
            End If
        End If
        Me.tableComparativInvestitiiParticularizari = CType(MyBase.Tables("ComparativInvestitiiParticularizari"),ComparativInvestitiiParticularizariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiParticularizari) Is Nothing) Then
                Me.tableComparativInvestitiiParticularizari.InitVars
            End If
        End If
        Me.tableComparativInvestitiiRaport = CType(MyBase.Tables("ComparativInvestitiiRaport"),ComparativInvestitiiRaportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiRaport) Is Nothing) Then
                Me.tableComparativInvestitiiRaport.InitVars
            End If
        End If
        Me.tableComparativInvestitiiStructura = CType(MyBase.Tables("ComparativInvestitiiStructura"),ComparativInvestitiiStructuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComparativInvestitiiStructura) Is Nothing) Then
                Me.tableComparativInvestitiiStructura.InitVars
            End If
        End If
        Me.tableGrupResursaDecont_NormaCompusa = CType(MyBase.Tables("GrupResursaDecont_NormaCompusa"),GrupResursaDecont_NormaCompusaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursaDecont_NormaCompusa) Is Nothing) Then
                Me.tableGrupResursaDecont_NormaCompusa.InitVars
            End If
        End If
        Me.tableGrupResursa_NormaCompusa = CType(MyBase.Tables("GrupResursa_NormaCompusa"),GrupResursa_NormaCompusaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrupResursa_NormaCompusa) Is Nothing) Then
                Me.tableGrupResursa_NormaCompusa.InitVars
            End If
        End If
        Me.tableLinkCategorii_Devize = CType(MyBase.Tables("LinkCategorii_Devize"),LinkCategorii_DevizeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLinkCategorii_Devize) Is Nothing) Then
                Me.tableLinkCategorii_Devize.InitVars
            End If
        End If
        Me.tableLinkSubcategorii_Devize = CType(MyBase.Tables("LinkSubcategorii_Devize"),LinkSubcategorii_DevizeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLinkSubcategorii_Devize) Is Nothing) Then
                Me.tableLinkSubcategorii_Devize.InitVars
            End If
        End If
        Me.tableCategoriiStructuri = CType(MyBase.Tables("CategoriiStructuri"),CategoriiStructuriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCategoriiStructuri) Is Nothing) Then
                Me.tableCategoriiStructuri.InitVars
            End If
        End If
        Me.tableStructuriCentralizare = CType(MyBase.Tables("StructuriCentralizare"),StructuriCentralizareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStructuriCentralizare) Is Nothing) Then
                Me.tableStructuriCentralizare.InitVars
            End If
        End If
        Me.tableSubcategoriiStructuri = CType(MyBase.Tables("SubcategoriiStructuri"),SubcategoriiStructuriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubcategoriiStructuri) Is Nothing) Then
                Me.tableSubcategoriiStructuri.InitVars
            End If
        End If
        Me.tableTransportAutomatDeviz = CType(MyBase.Tables("TransportAutomatDeviz"),TransportAutomatDevizDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransportAutomatDeviz) Is Nothing) Then
                Me.tableTransportAutomatDeviz.InitVars
            End If
        End If
        Me.tableSablonOptiuniRaportare = CType(MyBase.Tables("SablonOptiuniRaportare"),SablonOptiuniRaportareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSablonOptiuniRaportare) Is Nothing) Then
                Me.tableSablonOptiuniRaportare.InitVars
            End If
        End If
        Me.tableFisier = CType(MyBase.Tables("Fisier"),FisierDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFisier) Is Nothing) Then
                Me.tableFisier.InitVars
            End If
        End If
        Me.tableFisierVizivbilitate = CType(MyBase.Tables("FisierVizivbilitate"),FisierVizivbilitateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFisierVizivbilitate) Is Nothing) Then
                Me.tableFisierVizivbilitate.InitVars
            End If
        End If
        Me.tableOptiuniRap = CType(MyBase.Tables("OptiuniRap"),OptiuniRapDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOptiuniRap) Is Nothing) Then
                Me.tableOptiuniRap.InitVars
            End If
        End If
        Me.tableValoriPosibile = CType(MyBase.Tables("ValoriPosibile"),ValoriPosibileDataTable)
        If (initTable = true) Then
            If (Not (Me.tableValoriPosibile) Is Nothing) Then
                Me.tableValoriPosibile.InitVars
            End If
        End If
        Me.tableSablonDevizGeneral = CType(MyBase.Tables("SablonDevizGeneral"),SablonDevizGeneralDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSablonDevizGeneral) Is Nothing) Then
                Me.tableSablonDevizGeneral.InitVars
            End If
        End If
        Me.tableStructuraSablonDevizGeneral = CType(MyBase.Tables("StructuraSablonDevizGeneral"),StructuraSablonDevizGeneralDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStructuraSablonDevizGeneral) Is Nothing) Then
                Me.tableStructuraSablonDevizGeneral.InitVars
            End If
        End If
        Me.tableParametriSablonDevizGeneral = CType(MyBase.Tables("ParametriSablonDevizGeneral"),ParametriSablonDevizGeneralDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametriSablonDevizGeneral) Is Nothing) Then
                Me.tableParametriSablonDevizGeneral.InitVars
            End If
        End If
        Me.relationFK_GrupResursa_NormaCompusa_GrupResursaParinti = Me.Relations("FK_GrupResursa_NormaCompusa_GrupResursaParinti")
        Me.relationFK_GrupResursa_Articol_GrupResursaParinti = Me.Relations("FK_GrupResursa_Articol_GrupResursaParinti")
        Me.relationFK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont = Me.Relations("FK_GrupResursaDecont_NormaCompusa_GrupResursaParintiDecont")
        Me.relationFK_GrupResursaParintiDecont_GrupResursaDecont = Me.Relations("FK_GrupResursaParintiDecont_GrupResursaDecont")
        Me.relationFK_Indici_Recapitulatie = Me.Relations("FK_Indici_Recapitulatie")
        Me.relationFK_IndiciDecont_RecapitulatieDecont = Me.Relations("FK_IndiciDecont_RecapitulatieDecont")
        Me.relationFK_GrupResursaDecont_Link_Decont_Deviz = Me.Relations("FK_GrupResursaDecont_Link_Decont_Deviz")
        Me.relationFK_GrupResursaDecont_Link_Decont_GrupResursaDecont = Me.Relations("FK_GrupResursaDecont_Link_Decont_GrupResursaDecont")
        Me.relationFK_GrupResursa_Link_Deviz_GrupResursa = Me.Relations("FK_GrupResursa_Link_Deviz_GrupResursa")
        Me.relationFK_GrupResursa_Link_GrupResursa_Resursa = Me.Relations("FK_GrupResursa_Link_GrupResursa_Resursa")
        Me.relationFK_Link_GrupResursa_Resursa_Resursa = Me.Relations("FK_Link_GrupResursa_Resursa_Resursa")
        Me.relationFK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont = Me.Relations("FK_GrupResursaDecont_Link_GrupResursaDecont_ResursaDecont")
        Me.relationFK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont = Me.Relations("FK_Link_GrupResursaDecont_ResursaDecont_ResursaDecont")
        Me.relationFK_Fisier_Link_Structura_Fisier = Me.Relations("FK_Fisier_Link_Structura_Fisier")
        Me.relationFK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura = Me.Relations("FK_SablonOptiuniRaportare_Link_OptiuniRaportare_Structura")
        Me.relationFK_DevizGeneralStructura_CampuriDGStructura = Me.Relations("FK_DevizGeneralStructura_CampuriDGStructura")
        Me.relationFK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura = Me.Relations("FK_DevizGeneralStructura_Link_DevizGeneralStructura_Structura")
        Me.relationStructura_StructuraC1 = Me.Relations("Structura_StructuraC1")
        Me.relationFK_GrupResursa_Articol_ParametriiNC_GrupResursa = Me.Relations("FK_GrupResursa_Articol_ParametriiNC_GrupResursa")
        Me.relationFK_ParametriiNC_GrupResursa_Valori_ParametriNC = Me.Relations("FK_ParametriiNC_GrupResursa_Valori_ParametriNC")
        Me.relationFK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont = Me.Relations("FK_GrupResursaDecont_Articol_ParametriiNC_GrupResursaDecont")
        Me.relationFK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont = Me.Relations("FK_ParametriiNC_GrupResursaDecont_Valori_ParametriNC_Decont")
        Me.relationFK_Structura_ComparativInvestitii = Me.Relations("FK_Structura_ComparativInvestitii")
        Me.relationFK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii = Me.Relations("FK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii")
        Me.relationFK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii = Me.Relations("FK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii")
        Me.relationFK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse = Me.Relations("FK_ComparativInvestitii_ComparativInvestitiiEchivalenteResurse")
        Me.relationFK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii = Me.Relations("FK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii")
        Me.relationFK_ComparativInvestitiiParticularizari_ComparativInvestitii = Me.Relations("FK_ComparativInvestitiiParticularizari_ComparativInvestitii")
        Me.relationFK_ComparativInvestitiiRaport_ComparativInvestitii = Me.Relations("FK_ComparativInvestitiiRaport_ComparativInvestitii")
        Me.relationFK_ComparativInvestitiiStructura_ComparativInvestitii = Me.Relations("FK_ComparativInvestitiiStructura_ComparativInvestitii")
        Me.relationFK_CategoriiStructuri_LinkCategorii_Devize = Me.Relations("FK_CategoriiStructuri_LinkCategorii_Devize")
        Me.relationFK_Deviz_LinkCategorii_Devize = Me.Relations("FK_Deviz_LinkCategorii_Devize")
        Me.relationFK_SubcategoriiStructuri_LinkSubcategorii_Devize = Me.Relations("FK_SubcategoriiStructuri_LinkSubcategorii_Devize")
        Me.relationFK_Deviz_LinkSubcategorii_Devize = Me.Relations("FK_Deviz_LinkSubcategorii_Devize")
        Me.relationFK_StructuriCentralizare_CategoriiStructuri = Me.Relations("FK_StructuriCentralizare_CategoriiStructuri")
        Me.relationFK_Deviz_TransportAutomatDeviz = Me.Relations("FK_Deviz_TransportAutomatDeviz")
        Me.relationFK_OptiuniRap_SablonOptiuniRaportare = Me.Relations("FK_OptiuniRap_SablonOptiuniRaportare")
        Me.relationFK_Fisier_FisierVizivbilitate = Me.Relations("FK_Fisier_FisierVizivbilitate")
        Me.relationFK_OptiuniRap_ValoriPosibile = Me.Relations("FK_OptiuniRap_ValoriPosibile")
        Me.relationFK_Structura_SablonDevizGeneral = Me.Relations("FK_Structura_SablonDevizGeneral")
        Me.relationFK_SablonDevizGeneral_StructuraSablonDevizGeneral = Me.Relations("FK_SablonDevizGeneral_StructuraSablonDevizGeneral")
        Me.relationFK_SablonDevizGeneral_ParametriSablonDevizGeneral = Me.Relations("FK_SablonDevizGeneral_ParametriSablonDevizGeneral")
        Me.relationCategoriiStructuri_SubcategoriiStructuri = Me.Relations("CategoriiStructuri_SubcategoriiStructuri")
        Me.relationFisier_SablonOptiuniRaportare = Me.Relations("Fisier_SablonOptiuniRaportare")
    End Sub
    
End Class
