Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OptiuniRaportareDataTable
        Inherits Global.System.Data.TypedTableBase(Of OptiuniRaportareRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddOptiuniRaportareRow( _
                    ByVal PaginaDeStart As Long,  _
                    ByVal AscundeLiniiInvizibileRaport As Boolean,  _
                    ByVal ID_Pagina_Afisare As Boolean,  _
                    ByVal ID_Pagina_Text_1 As String,  _
                    ByVal ID_Pagina_Text_2 As String,  _
                    ByVal ID_Pagina_Text_3 As String,  _
                    ByVal Sigla_Afisare As Boolean,  _
                    ByVal Sigla_Cale As String,  _
                    ByVal Incheiere_Afisare As Boolean,  _
                    ByVal Incheiere_Text As String,  _
                    ByVal _Simbol_investitie_WBS__Afisare As Boolean,  _
                    ByVal Data_Afisare As Boolean,  _
                    ByVal Preturi_Afisare As Boolean,  _
                    ByVal Curs_euro_Afisare As Boolean,  _
                    ByVal Curs_euro_centralizatoare_Afisare As Boolean,  _
                    ByVal Moneda_Tip As String,  _
                    ByVal Cod_raport_Afisare As Boolean,  _
                    ByVal Beneficiar_Afisare As Boolean,  _
                    ByVal Proiectant_Afisare As Boolean,  _
                    ByVal Executant_Afisare As Boolean,  _
                    ByVal Plansa_Afisare As Boolean,  _
                    ByVal Faza_Afisare As Boolean,  _
                    ByVal Proiect_Afisare As Boolean,  _
                    ByVal Pozitie_detalii_calcul_Afisare As Boolean,  _
                    ByVal Pozitie_in_reteta_Afisare As Boolean,  _
                    ByVal Pozitie_resursa_explicitata_Afisare As Boolean,  _
                    ByVal Numar_zecimale_afisat_Cantitate As Long,  _
                    ByVal Numar_zecimale_afisat_Pret_unitar As Long,  _
                    ByVal Numar_zecimale_afisat_Pret_unitar_C5rot As Long,  _
                    ByVal Numar_zecimale_afisat_Recapitulatie As Long,  _
                    ByVal Numar_zecimale_afisat_Pret_total As Long,  _
                    ByVal Numar_zecimale_afisat_Curs_euro As Long,  _
                    ByVal Numar_zecimale_afisat_Greutate As Long,  _
                    ByVal Valoare_deviz_Tip As String,  _
                    ByVal Antet_Afisare As Boolean,  _
                    ByVal Detalii_Devize_Afisare As Boolean,  _
                    ByVal Detalii_Obiecte_Afisare As Boolean,  _
                    ByVal Valori_Tip As String,  _
                    ByVal Include_Echipamente_Afisare As Boolean,  _
                    ByVal Organizare_de_santier_Afisare As Boolean,  _
                    ByVal Total_Ore_Afisare As Boolean,  _
                    ByVal Greutate_Afisare As Boolean,  _
                    ByVal Total_Ore_Articol_Afisare As Boolean,  _
                    ByVal Greutate_Articol_Afisare As Boolean,  _
                    ByVal Total_Ore_Deviz_Afisare As Boolean,  _
                    ByVal Greutate_Deviz_Afisare As Boolean,  _
                    ByVal Denumire_Recap_Afisare As Boolean,  _
                    ByVal Denumire_Baza_de_pret_Afisare As Boolean,  _
                    ByVal Recapitulatie_Tip As String,  _
                    ByVal Spor_consum_Afisare As Boolean,  _
                    ByVal Spor_pret_Afisare As Boolean,  _
                    ByVal Material_beneficiar_Indexat As Boolean,  _
                    ByVal Material_beneficiar_Afisare As Boolean,  _
                    ByVal Orientare_Tip As String,  _
                    ByVal Detalii_Reteta_articole_Afisare As Boolean,  _
                    ByVal Material_explicitat_Afisare As Boolean,  _
                    ByVal Detalii_Norma_compusa_Afisare As Boolean,  _
                    ByVal Simbol_Coduri_Afisare As Boolean,  _
                    ByVal Simbol_Coduri_Tip As Boolean,  _
                    ByVal Subtotal_Afisare As Boolean,  _
                    ByVal Sortare_articole_resurse_Camp As String,  _
                    ByVal Sortare_articole_resurse_Orientare As String,  _
                    ByVal Furnizor_Afisare As Boolean,  _
                    ByVal Denumiri_din_oferta_Afisare As Boolean,  _
                    ByVal Manopera_cumulata_pe_categorii_Afisare As Boolean,  _
                    ByVal Manopera_cumulata_pe_calificari_Afisare As Boolean,  _
                    ByVal Cumulare_articole_resurse_cu_pondere_mica_Ponder As Decimal,  _
                    ByVal Denumire_articole_resurse_Tip As String,  _
                    ByVal ID_Pagina_Dimensiune_1 As Long,  _
                    ByVal ID_Pagina_Dimensiune_2 As Long,  _
                    ByVal ID_Pagina_Dimensiune_3 As Long,  _
                    ByVal C1CuloareAfaraInterval As Long,  _
                    ByVal C1CuloareInInterval As Long,  _
                    ByVal Sigla1() As Byte,  _
                    ByVal Sigla() As Byte,  _
                    ByVal SiglaID1() As Byte,  _
                    ByVal SiglaID2() As Byte,  _
                    ByVal SiglaID3() As Byte,  _
                    ByVal CursEuro As Decimal,  _
                    ByVal CursEuroString As String,  _
                    ByVal DataCurs As Date,  _
                    ByVal DataCursString As String,  _
                    ByVal LeuNou As Boolean,  _
                    ByVal AfisareValoareDeviz As Long,  _
                    ByVal ArticoleOrdonateDupaDenumire As Boolean,  _
                    ByVal C2_GrupatPeObiecte As Boolean,  _
                    ByVal EchipIncludeCheltTranspPiese As Boolean,  _
                    ByVal Suma8 As Decimal,  _
                    ByVal VadMatdinLista As Boolean,  _
                    ByVal TVA As Decimal,  _
                    ByVal NumarDevizeAfisateInC5 As Long,  _
                    ByVal DetaliiDenumireListaEchip As Boolean,  _
                    ByVal FaraTVA As Boolean,  _
                    ByVal RaportDeschis As String,  _
                    ByVal MonedaRaport As String,  _
                    ByVal DecontKFormulaDefalcat As Boolean,  _
                    ByVal TitluRaport As String,  _
                    ByVal PageFooter As String,  _
                    ByVal PartenerC23_1 As String,  _
                    ByVal PartenerC23_2 As String,  _
                    ByVal PartenerC23_3 As String,  _
                    ByVal MonedaSecCentralizatoare As String,  _
                    ByVal CursUSD As Decimal,  _
                    ByVal AfisarePreturiC2C3Parteneri As Boolean,  _
                    ByVal MonedaCurs As String,  _
                    ByVal Sir_calcul_cantitate_Afisare As Boolean,  _
                    ByVal Denumire_Raport_Afisata As String,  _
                    ByVal Echipamente_Afisare As String,  _
                    ByVal SeparatorZecimal As String,  _
                    ByVal SeparatorMii As String,  _
                    ByVal _Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente As Boolean,  _
                    ByVal Recapitulatie_detaliata_pe_tipuri_de_resurse_Afisare As Boolean,  _
                    ByVal TVA_Afisare As Boolean,  _
                    ByVal Consum_Carburant_Afisare As Boolean,  _
                    ByVal Subtotaluri_Utilaje_Electrice_Termice_Afisare As Boolean,  _
                    ByVal SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_Afisare As Boolean,  _
                    ByVal Preturi_Resurse_Din_Lista_Afisare As Boolean,  _
                    ByVal Articole_Fara_Cantitate_Afisare As Boolean,  _
                    ByVal Grupare_devize_echipamente As String,  _
                    ByVal Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include As Boolean,  _
                    ByVal Stafii_Fizice_Afisare As Boolean,  _
                    ByVal Subtotal_ore_manopera As Boolean,  _
                    ByVal Factor_K_formula_defalcata As Boolean,  _
                    ByVal Culoare_linii_tabel As String,  _
                    ByVal Reprezentare_executie_Stadii_Fizice As String,  _
                    ByVal Culoare_luni_neexecutate As Integer,  _
                    ByVal Culoare_luni_executate As Integer,  _
                    ByVal Culoare_luni_intrerupere As Integer,  _
                    ByVal RecapitulatieDetaliataPeSF As Boolean,  _
                    ByVal Stampila_la_sfarsitul_paginii_din_imagine_Cale As String,  _
                    ByVal Stampila_la_sfarsitul_paginii_din_imagine_Afisare As Boolean,  _
                    ByVal Spatiu_pentru_stampila_la_sfarsitul_paginii_Afisare As Boolean,  _
                    ByVal Stampila_Semnaturi_Ultima_Pagina_Afisare As Boolean,  _
                    ByVal ID_Pagina_Text_1_Afisare As Boolean,  _
                    ByVal ID_Pagina_Text_2_Afisare As Boolean,  _
                    ByVal ID_Pagina_Text_3_Afisare As Boolean,  _
                    ByVal Text_verticala_dreapta_Afisare As Boolean,  _
                    ByVal Text_verticala_dreapta As String,  _
                    ByVal Coduri_afisare As Boolean,  _
                    ByVal Sortare_resurse_Camp As String,  _
                    ByVal Sortare_resurse_Orientare As String,  _
                    ByVal Total_ore_utilaj As Boolean,  _
                    ByVal Cumulare_articole_resurse_cu_pondere_mica_Afiseaza As Boolean,  _
                    ByVal Data_intocmirii As Date,  _
                    ByVal Pozitie_Identificator As String,  _
                    ByVal Categorie_de_lucrari_Afisare As Boolean,  _
                    ByVal CPV_Afisare As Boolean,  _
                    ByVal ID_Pagina_Nr_Pag As Boolean,  _
                    ByVal NumarPuncte_Articol_Afisare As Boolean,  _
                    ByVal NumarPuncte_Deviz_Afisare As Boolean,  _
                    ByVal Transport_Detaliat_Afisare As Boolean,  _
                    ByVal Identificator_reteta_norma_Afisare As Boolean,  _
                    ByVal Consumuri_reteta_norma As String,  _
                    ByVal ID_Pagina_Subsol_Text_1 As String,  _
                    ByVal ID_Pagina_Subsol_Text_2 As String,  _
                    ByVal ID_Pagina_Subsol_Text_3 As String,  _
                    ByVal ID_Pagina_Subsol_Text_1_Afisare As Boolean,  _
                    ByVal ID_Pagina_Subsol_Text_2_Afisare As Boolean,  _
                    ByVal ID_Pagina_Subsol_Text_3_Afisare As Boolean,  _
                    ByVal ID_Pagina_Subsol_Nr_Pag_Afisare As Boolean,  _
                    ByVal SiglaSubsolID1() As Byte,  _
                    ByVal SiglaSubsolID2() As Byte,  _
                    ByVal SiglaSubsolID3() As Byte,  _
                    ByVal Spor_material_deviz_Text As String,  _
                    ByVal Spor_manopera_deviz_Text As String,  _
                    ByVal Spor_utilaj_deviz_Text As String,  _
                    ByVal Spor_transport_deviz_Text As String,  _
                    ByVal Materiale_beneficiar_inclus_Afisare As Boolean,  _
                    ByVal Valori_afisate_Tip As String,  _
                    ByVal Capitole_valoare_zero_Afisare As Boolean,  _
                    ByVal Font_Tip As String,  _
                    ByVal Font_Size As Integer,  _
                    ByVal Culoare_linii_identificator As String,  _
                    ByVal Beneficiar_Text As String,  _
                    ByVal Devizul_Text As String,  _
                    ByVal ID_Pagina_Nr_Pag_Total_Afisare As Boolean,  _
                    ByVal NumarPaginiTotale As String,  _
                    ByVal ID_Pagina_Nr_Pag_Text As String,  _
                    ByVal ID_Pagina_Subsol_Nr_Pag_Text As String,  _
                    ByVal SP_Detalii_articole_Afisare As Boolean,  _
                    ByVal SP_Denumiri_articole_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_valoric_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_cantitativ_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_material_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_manopera_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_utilaj_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_transport_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_ch_directe_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_ch_indirecte_Afisare As Boolean,  _
                    ByVal SP_Grup_coloane_profit_Afisare As Boolean,  _
                    ByVal SP_Recapitulatie As String,  _
                    ByVal Incheiere_pozitionare_Tip As String,  _
                    ByVal Transport_santier_Tip As Boolean,  _
                    ByVal Transport_santier_tarif_Tip As Boolean,  _
                    ByVal Fise_tehnice_defalcate_Afisare As Boolean,  _
                    ByVal Devizele_din_Cumulative_Pag_Noua As Boolean,  _
                    ByVal Km_parcursi_Afisare As Boolean,  _
                    ByVal CalculRotunjit As Boolean,  _
                    ByVal CalculRotunjitNC As Boolean,  _
                    ByVal TipAM As Boolean,  _
                    ByVal Extras_fara_resurse_cu_antet_si_semnaturi_Afisare As Boolean,  _
                    ByVal Simbolul_Denumire_coloane_separate_Afisare As Boolean,  _
                    ByVal Copyright_CursEuro_pozitionare_Tip As String,  _
                    ByVal Factor_K_foloseste_in_formula_de_calcul_Tip As String,  _
                    ByVal Recapitulatia_afisata_in_pagina_noua_Afisare As Boolean,  _
                    ByVal Greutate_unitara_Afisare As Boolean,  _
                    ByVal Total_detaliat_pe_tip_resursa_Afisare As Boolean,  _
                    ByVal Lista_echipamente_Text As String,  _
                    ByVal Cantitate_deviz_Tip As String,  _
                    ByVal Transport_Detaliat_Recapitulatie_Afisare As Boolean,  _
                    ByVal Valoare_deconturi_anterioare_explicit As Boolean,  _
                    ByVal Investitia_Text As String,  _
                    ByVal Obiectul_Text As String,  _
                    ByVal Proiectant_Text As String,  _
                    ByVal Executant_Text As String,  _
                    ByVal Categoria_de_lucrari_Text As String,  _
                    ByVal CPV_Text As String,  _
                    ByVal Setare_elemente_antet As String,  _
                    ByVal Antemasuratoare_Text As String,  _
                    ByVal Spor_consum_pret_valoare_zero_Afisare As Boolean,  _
                    ByVal _Km_Ore_functionare_transport_TRA As String,  _
                    ByVal RecapitulatieCumulataC5 As Boolean,  _
                    ByVal TitluRaportC5RotAfisat As String,  _
                    ByVal UM_Cantitate_ValoareUnitara_Afisare As Boolean,  _
                    ByVal Capitolele_Principale_in_pagina_noua_Afisare As Boolean,  _
                    ByVal Cantitati_zero_Afisare As Boolean,  _
                    ByVal Preturi_Valori_exprimate_in_moneda_unica As Boolean,  _
                    ByVal Articolele_TRA_in_extrase_reprezentate_de As String,  _
                    ByVal Grafic_coloana_UM_Cantitate_Afisare As Boolean,  _
                    ByVal Cheltuieli_diverse_si_neprevazute_Afisare As Boolean,  _
                    ByVal Resursa_directa_afisata_ca_un_articol As Boolean,  _
                    ByVal UM_Afisare As Boolean,  _
                    ByVal Detalii_cheltuieli_directe_Afisare As Boolean,  _
                    ByVal Observatii_Afisare As Boolean,  _
                    ByVal Articolele_pt_care_s_au_decontat_doar_mat_din_lista_Afisare As Boolean,  _
                    ByVal Coloana_NCS_Afisare As Boolean,  _
                    ByVal Conf_ISO_din_2014 As Boolean,  _
                    ByVal _TVA_si_Total_cu_TVA_pe_SF_devize_cu_recapitulatia_afisata_distinct As Boolean,  _
                    ByVal Manopera_cumulata_Tip As String,  _
                    ByVal Consumuri_reteta_norma_compusa As String,  _
                    ByVal TipHG As String) As OptiuniRaportareRow
            Dim rowOptiuniRaportareRow As OptiuniRaportareRow = CType(Me.NewRow,OptiuniRaportareRow)
            Dim columnValuesArray() As Object = New Object() {PaginaDeStart, AscundeLiniiInvizibileRaport, ID_Pagina_Afisare, ID_Pagina_Text_1, ID_Pagina_Text_2, ID_Pagina_Text_3, Sigla_Afisare, Sigla_Cale, Incheiere_Afisare, Incheiere_Text, _Simbol_investitie_WBS__Afisare, Data_Afisare, Preturi_Afisare, Curs_euro_Afisare, Curs_euro_centralizatoare_Afisare, Moneda_Tip, Cod_raport_Afisare, Beneficiar_Afisare, Proiectant_Afisare, Executant_Afisare, Plansa_Afisare, Faza_Afisare, Proiect_Afisare, Pozitie_detalii_calcul_Afisare, Pozitie_in_reteta_Afisare, Pozitie_resursa_explicitata_Afisare, Numar_zecimale_afisat_Cantitate, Numar_zecimale_afisat_Pret_unitar, Numar_zecimale_afisat_Pret_unitar_C5rot, Numar_zecimale_afisat_Recapitulatie, Numar_zecimale_afisat_Pret_total, Numar_zecimale_afisat_Curs_euro, Numar_zecimale_afisat_Greutate, Valoare_deviz_Tip, Antet_Afisare, Detalii_Devize_Afisare, Detalii_Obiecte_Afisare, Valori_Tip, Include_Echipamente_Afisare, Organizare_de_santier_Afisare, Total_Ore_Afisare, Greutate_Afisare, Total_Ore_Articol_Afisare, Greutate_Articol_Afisare, Total_Ore_Deviz_Afisare, Greutate_Deviz_Afisare, Denumire_Recap_Afisare, Denumire_Baza_de_pret_Afisare, Recapitulatie_Tip, Spor_consum_Afisare, Spor_pret_Afisare, Material_beneficiar_Indexat, Material_beneficiar_Afisare, Orientare_Tip, Detalii_Reteta_articole_Afisare, Material_explicitat_Afisare, Detalii_Norma_compusa_Afisare, Simbol_Coduri_Afisare, Simbol_Coduri_Tip, Subtotal_Afisare, Sortare_articole_resurse_Camp, Sortare_articole_resurse_Orientare, Furnizor_Afisare, Denumiri_din_oferta_Afisare, Manopera_cumulata_pe_categorii_Afisare, Manopera_cumulata_pe_calificari_Afisare, Cumulare_articole_resurse_cu_pondere_mica_Ponder, Denumire_articole_resurse_Tip, ID_Pagina_Dimensiune_1, ID_Pagina_Dimensiune_2, ID_Pagina_Dimensiune_3, C1CuloareAfaraInterval, C1CuloareInInterval, Sigla1, Sigla, SiglaID1, SiglaID2, SiglaID3, CursEuro, CursEuroString, DataCurs, DataCursString, LeuNou, AfisareValoareDeviz, ArticoleOrdonateDupaDenumire, C2_GrupatPeObiecte, EchipIncludeCheltTranspPiese, Suma8, VadMatdinLista, TVA, NumarDevizeAfisateInC5, DetaliiDenumireListaEchip, FaraTVA, RaportDeschis, MonedaRaport, DecontKFormulaDefalcat, TitluRaport, PageFooter, PartenerC23_1, PartenerC23_2, PartenerC23_3, MonedaSecCentralizatoare, CursUSD, AfisarePreturiC2C3Parteneri, MonedaCurs, Sir_calcul_cantitate_Afisare, Denumire_Raport_Afisata, Echipamente_Afisare, SeparatorZecimal, SeparatorMii, _Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente, Recapitulatie_detaliata_pe_tipuri_de_resurse_Afisare, TVA_Afisare, Consum_Carburant_Afisare, Subtotaluri_Utilaje_Electrice_Termice_Afisare, SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_Afisare, Preturi_Resurse_Din_Lista_Afisare, Articole_Fara_Cantitate_Afisare, Grupare_devize_echipamente, Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include, Stafii_Fizice_Afisare, Subtotal_ore_manopera, Factor_K_formula_defalcata, Culoare_linii_tabel, Reprezentare_executie_Stadii_Fizice, Culoare_luni_neexecutate, Culoare_luni_executate, Culoare_luni_intrerupere, RecapitulatieDetaliataPeSF, Stampila_la_sfarsitul_paginii_din_imagine_Cale, Stampila_la_sfarsitul_paginii_din_imagine_Afisare, Spatiu_pentru_stampila_la_sfarsitul_paginii_Afisare, Stampila_Semnaturi_Ultima_Pagina_Afisare, ID_Pagina_Text_1_Afisare, ID_Pagina_Text_2_Afisare, ID_Pagina_Text_3_Afisare, Text_verticala_dreapta_Afisare, Text_verticala_dreapta, Coduri_afisare, Sortare_resurse_Camp, Sortare_resurse_Orientare, Total_ore_utilaj, Cumulare_articole_resurse_cu_pondere_mica_Afiseaza, Data_intocmirii, Pozitie_Identificator, Categorie_de_lucrari_Afisare, CPV_Afisare, ID_Pagina_Nr_Pag, NumarPuncte_Articol_Afisare, NumarPuncte_Deviz_Afisare, Transport_Detaliat_Afisare, Identificator_reteta_norma_Afisare, Consumuri_reteta_norma, ID_Pagina_Subsol_Text_1, ID_Pagina_Subsol_Text_2, ID_Pagina_Subsol_Text_3, ID_Pagina_Subsol_Text_1_Afisare, ID_Pagina_Subsol_Text_2_Afisare, ID_Pagina_Subsol_Text_3_Afisare, ID_Pagina_Subsol_Nr_Pag_Afisare, SiglaSubsolID1, SiglaSubsolID2, SiglaSubsolID3, Spor_material_deviz_Text, Spor_manopera_deviz_Text, Spor_utilaj_deviz_Text, Spor_transport_deviz_Text, Materiale_beneficiar_inclus_Afisare, Valori_afisate_Tip, Capitole_valoare_zero_Afisare, Font_Tip, Font_Size, Culoare_linii_identificator, Beneficiar_Text, Devizul_Text, ID_Pagina_Nr_Pag_Total_Afisare, NumarPaginiTotale, ID_Pagina_Nr_Pag_Text, ID_Pagina_Subsol_Nr_Pag_Text, SP_Detalii_articole_Afisare, SP_Denumiri_articole_Afisare, SP_Grup_coloane_valoric_Afisare, SP_Grup_coloane_cantitativ_Afisare, SP_Grup_coloane_material_Afisare, SP_Grup_coloane_manopera_Afisare, SP_Grup_coloane_utilaj_Afisare, SP_Grup_coloane_transport_Afisare, SP_Grup_coloane_ch_directe_Afisare, SP_Grup_coloane_ch_indirecte_Afisare, SP_Grup_coloane_profit_Afisare, SP_Recapitulatie, Incheiere_pozitionare_Tip, Transport_santier_Tip, Transport_santier_tarif_Tip, Fise_tehnice_defalcate_Afisare, Devizele_din_Cumulative_Pag_Noua, Km_parcursi_Afisare, CalculRotunjit, CalculRotunjitNC, TipAM, Extras_fara_resurse_cu_antet_si_semnaturi_Afisare, Simbolul_Denumire_coloane_separate_Afisare, Copyright_CursEuro_pozitionare_Tip, Factor_K_foloseste_in_formula_de_calcul_Tip, Recapitulatia_afisata_in_pagina_noua_Afisare, Greutate_unitara_Afisare, Total_detaliat_pe_tip_resursa_Afisare, Lista_echipamente_Text, Cantitate_deviz_Tip, Transport_Detaliat_Recapitulatie_Afisare, Valoare_deconturi_anterioare_explicit, Investitia_Text, Obiectul_Text, Proiectant_Text, Executant_Text, Categoria_de_lucrari_Text, CPV_Text, Setare_elemente_antet, Antemasuratoare_Text, Spor_consum_pret_valoare_zero_Afisare, _Km_Ore_functionare_transport_TRA, RecapitulatieCumulataC5, TitluRaportC5RotAfisat, UM_Cantitate_ValoareUnitara_Afisare, Capitolele_Principale_in_pagina_noua_Afisare, Cantitati_zero_Afisare, Preturi_Valori_exprimate_in_moneda_unica, Articolele_TRA_in_extrase_reprezentate_de, Grafic_coloana_UM_Cantitate_Afisare, Cheltuieli_diverse_si_neprevazute_Afisare, Resursa_directa_afisata_ca_un_articol, UM_Afisare, Detalii_cheltuieli_directe_Afisare, Observatii_Afisare, Articolele_pt_care_s_au_decontat_doar_mat_din_lista_Afisare, Coloana_NCS_Afisare, Conf_ISO_din_2014, _TVA_si_Total_cu_TVA_pe_SF_devize_cu_recapitulatia_afisata_distinct, Manopera_cumulata_Tip, Consumuri_reteta_norma_compusa, TipHG}
            rowOptiuniRaportareRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOptiuniRaportareRow)
            Return rowOptiuniRaportareRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OptiuniRaportareDataTable = CType(MyBase.Clone,OptiuniRaportareDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OptiuniRaportareDataTable()
        End Function
        
    End Class
    
End Class
