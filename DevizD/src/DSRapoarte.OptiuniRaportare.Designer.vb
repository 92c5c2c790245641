Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ImaginiInRapoarteDataTable
        Inherits Global.System.Data.TypedTableBase(Of ImaginiInRapoarteRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveImaginiInRapoarteRow(ByVal row As ImaginiInRapoarteRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSRapoarte = New DSRapoarte()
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
            attribute2.FixedValue = "ImaginiInRapoarteDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class OptiuniRaportareDataTable
        Inherits Global.System.Data.TypedTableBase(Of OptiuniRaportareRow)
        
        Private columnPaginaDeStart As Global.System.Data.DataColumn
        
        Private columnAscundeLiniiInvizibileRaport As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Text_1 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Text_2 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Text_3 As Global.System.Data.DataColumn
        
        Private columnSigla_Afisare As Global.System.Data.DataColumn
        
        Private columnSigla_Cale As Global.System.Data.DataColumn
        
        Private columnIncheiere_Afisare As Global.System.Data.DataColumn
        
        Private columnIncheiere_Text As Global.System.Data.DataColumn
        
        Private _columnSimbol_investitie_WBS__Afisare As Global.System.Data.DataColumn
        
        Private columnData_Afisare As Global.System.Data.DataColumn
        
        Private columnPreturi_Afisare As Global.System.Data.DataColumn
        
        Private columnCurs_euro_Afisare As Global.System.Data.DataColumn
        
        Private columnCurs_euro_centralizatoare_Afisare As Global.System.Data.DataColumn
        
        Private columnMoneda_Tip As Global.System.Data.DataColumn
        
        Private columnCod_raport_Afisare As Global.System.Data.DataColumn
        
        Private columnBeneficiar_Afisare As Global.System.Data.DataColumn
        
        Private columnProiectant_Afisare As Global.System.Data.DataColumn
        
        Private columnExecutant_Afisare As Global.System.Data.DataColumn
        
        Private columnPlansa_Afisare As Global.System.Data.DataColumn
        
        Private columnFaza_Afisare As Global.System.Data.DataColumn
        
        Private columnProiect_Afisare As Global.System.Data.DataColumn
        
        Private columnPozitie_detalii_calcul_Afisare As Global.System.Data.DataColumn
        
        Private columnPozitie_in_reteta_Afisare As Global.System.Data.DataColumn
        
        Private columnPozitie_resursa_explicitata_Afisare As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Cantitate As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Pret_unitar As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Pret_unitar_C5rot As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Recapitulatie As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Pret_total As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Curs_euro As Global.System.Data.DataColumn
        
        Private columnNumar_zecimale_afisat_Greutate As Global.System.Data.DataColumn
        
        Private columnValoare_deviz_Tip As Global.System.Data.DataColumn
        
        Private columnAntet_Afisare As Global.System.Data.DataColumn
        
        Private columnDetalii_Devize_Afisare As Global.System.Data.DataColumn
        
        Private columnDetalii_Obiecte_Afisare As Global.System.Data.DataColumn
        
        Private columnValori_Tip As Global.System.Data.DataColumn
        
        Private columnInclude_Echipamente_Afisare As Global.System.Data.DataColumn
        
        Private columnOrganizare_de_santier_Afisare As Global.System.Data.DataColumn
        
        Private columnTotal_Ore_Afisare As Global.System.Data.DataColumn
        
        Private columnGreutate_Afisare As Global.System.Data.DataColumn
        
        Private columnTotal_Ore_Articol_Afisare As Global.System.Data.DataColumn
        
        Private columnGreutate_Articol_Afisare As Global.System.Data.DataColumn
        
        Private columnTotal_Ore_Deviz_Afisare As Global.System.Data.DataColumn
        
        Private columnGreutate_Deviz_Afisare As Global.System.Data.DataColumn
        
        Private columnDenumire_Recap_Afisare As Global.System.Data.DataColumn
        
        Private columnDenumire_Baza_de_pret_Afisare As Global.System.Data.DataColumn
        
        Private columnRecapitulatie_Tip As Global.System.Data.DataColumn
        
        Private columnSpor_consum_Afisare As Global.System.Data.DataColumn
        
        Private columnSpor_pret_Afisare As Global.System.Data.DataColumn
        
        Private columnMaterial_beneficiar_Indexat As Global.System.Data.DataColumn
        
        Private columnMaterial_beneficiar_Afisare As Global.System.Data.DataColumn
        
        Private columnOrientare_Tip As Global.System.Data.DataColumn
        
        Private columnDetalii_Reteta_articole_Afisare As Global.System.Data.DataColumn
        
        Private columnMaterial_explicitat_Afisare As Global.System.Data.DataColumn
        
        Private columnDetalii_Norma_compusa_Afisare As Global.System.Data.DataColumn
        
        Private columnSimbol_Coduri_Afisare As Global.System.Data.DataColumn
        
        Private columnSimbol_Coduri_Tip As Global.System.Data.DataColumn
        
        Private columnSubtotal_Afisare As Global.System.Data.DataColumn
        
        Private columnSortare_articole_resurse_Camp As Global.System.Data.DataColumn
        
        Private columnSortare_articole_resurse_Orientare As Global.System.Data.DataColumn
        
        Private columnFurnizor_Afisare As Global.System.Data.DataColumn
        
        Private columnDenumiri_din_oferta_Afisare As Global.System.Data.DataColumn
        
        Private columnManopera_cumulata_pe_categorii_Afisare As Global.System.Data.DataColumn
        
        Private columnManopera_cumulata_pe_calificari_Afisare As Global.System.Data.DataColumn
        
        Private columnCumulare_articole_resurse_cu_pondere_mica_Ponder As Global.System.Data.DataColumn
        
        Private columnDenumire_articole_resurse_Tip As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Dimensiune_1 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Dimensiune_2 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Dimensiune_3 As Global.System.Data.DataColumn
        
        Private columnC1CuloareAfaraInterval As Global.System.Data.DataColumn
        
        Private columnC1CuloareInInterval As Global.System.Data.DataColumn
        
        Private columnSigla1 As Global.System.Data.DataColumn
        
        Private columnSigla As Global.System.Data.DataColumn
        
        Private columnSiglaID1 As Global.System.Data.DataColumn
        
        Private columnSiglaID2 As Global.System.Data.DataColumn
        
        Private columnSiglaID3 As Global.System.Data.DataColumn
        
        Private columnCursEuro As Global.System.Data.DataColumn
        
        Private columnCursEuroString As Global.System.Data.DataColumn
        
        Private columnDataCurs As Global.System.Data.DataColumn
        
        Private columnDataCursString As Global.System.Data.DataColumn
        
        Private columnLeuNou As Global.System.Data.DataColumn
        
        Private columnAfisareValoareDeviz As Global.System.Data.DataColumn
        
        Private columnArticoleOrdonateDupaDenumire As Global.System.Data.DataColumn
        
        Private columnC2_GrupatPeObiecte As Global.System.Data.DataColumn
        
        Private columnEchipIncludeCheltTranspPiese As Global.System.Data.DataColumn
        
        Private columnSuma8 As Global.System.Data.DataColumn
        
        Private columnVadMatdinLista As Global.System.Data.DataColumn
        
        Private columnTVA As Global.System.Data.DataColumn
        
        Private columnNumarDevizeAfisateInC5 As Global.System.Data.DataColumn
        
        Private columnDetaliiDenumireListaEchip As Global.System.Data.DataColumn
        
        Private columnFaraTVA As Global.System.Data.DataColumn
        
        Private columnRaportDeschis As Global.System.Data.DataColumn
        
        Private columnMonedaRaport As Global.System.Data.DataColumn
        
        Private columnDecontKFormulaDefalcat As Global.System.Data.DataColumn
        
        Private columnTitluRaport As Global.System.Data.DataColumn
        
        Private columnPageFooter As Global.System.Data.DataColumn
        
        Private columnPartenerC23_1 As Global.System.Data.DataColumn
        
        Private columnPartenerC23_2 As Global.System.Data.DataColumn
        
        Private columnPartenerC23_3 As Global.System.Data.DataColumn
        
        Private columnMonedaSecCentralizatoare As Global.System.Data.DataColumn
        
        Private columnCursUSD As Global.System.Data.DataColumn
        
        Private columnAfisarePreturiC2C3Parteneri As Global.System.Data.DataColumn
        
        Private columnMonedaCurs As Global.System.Data.DataColumn
        
        Private columnSir_calcul_cantitate_Afisare As Global.System.Data.DataColumn
        
        Private columnDenumire_Raport_Afisata As Global.System.Data.DataColumn
        
        Private columnEchipamente_Afisare As Global.System.Data.DataColumn
        
        Private columnSeparatorZecimal As Global.System.Data.DataColumn
        
        Private columnSeparatorMii As Global.System.Data.DataColumn
        
        Private _columnInclude_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente As Global.System.Data.DataColumn
        
        Private columnRecapitulatie_detaliata_pe_tipuri_de_resurse_Afisare As Global.System.Data.DataColumn
        
        Private columnTVA_Afisare As Global.System.Data.DataColumn
        
        Private columnConsum_Carburant_Afisare As Global.System.Data.DataColumn
        
        Private columnSubtotaluri_Utilaje_Electrice_Termice_Afisare As Global.System.Data.DataColumn
        
        Private columnSporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_Afisare As Global.System.Data.DataColumn
        
        Private columnPreturi_Resurse_Din_Lista_Afisare As Global.System.Data.DataColumn
        
        Private columnArticole_Fara_Cantitate_Afisare As Global.System.Data.DataColumn
        
        Private columnGrupare_devize_echipamente As Global.System.Data.DataColumn
        
        Private columnPret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include As Global.System.Data.DataColumn
        
        Private columnStafii_Fizice_Afisare As Global.System.Data.DataColumn
        
        Private columnSubtotal_ore_manopera As Global.System.Data.DataColumn
        
        Private columnFactor_K_formula_defalcata As Global.System.Data.DataColumn
        
        Private columnCuloare_linii_tabel As Global.System.Data.DataColumn
        
        Private columnReprezentare_executie_Stadii_Fizice As Global.System.Data.DataColumn
        
        Private columnCuloare_luni_neexecutate As Global.System.Data.DataColumn
        
        Private columnCuloare_luni_executate As Global.System.Data.DataColumn
        
        Private columnCuloare_luni_intrerupere As Global.System.Data.DataColumn
        
        Private columnRecapitulatieDetaliataPeSF As Global.System.Data.DataColumn
        
        Private columnStampila_la_sfarsitul_paginii_din_imagine_Cale As Global.System.Data.DataColumn
        
        Private columnStampila_la_sfarsitul_paginii_din_imagine_Afisare As Global.System.Data.DataColumn
        
        Private columnSpatiu_pentru_stampila_la_sfarsitul_paginii_Afisare As Global.System.Data.DataColumn
        
        Private columnStampila_Semnaturi_Ultima_Pagina_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Text_1_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Text_2_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Text_3_Afisare As Global.System.Data.DataColumn
        
        Private columnText_verticala_dreapta_Afisare As Global.System.Data.DataColumn
        
        Private columnText_verticala_dreapta As Global.System.Data.DataColumn
        
        Private columnCoduri_afisare As Global.System.Data.DataColumn
        
        Private columnSortare_resurse_Camp As Global.System.Data.DataColumn
        
        Private columnSortare_resurse_Orientare As Global.System.Data.DataColumn
        
        Private columnTotal_ore_utilaj As Global.System.Data.DataColumn
        
        Private columnCumulare_articole_resurse_cu_pondere_mica_Afiseaza As Global.System.Data.DataColumn
        
        Private columnData_intocmirii As Global.System.Data.DataColumn
        
        Private columnPozitie_Identificator As Global.System.Data.DataColumn
        
        Private columnCategorie_de_lucrari_Afisare As Global.System.Data.DataColumn
        
        Private columnCPV_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Nr_Pag As Global.System.Data.DataColumn
        
        Private columnNumarPuncte_Articol_Afisare As Global.System.Data.DataColumn
        
        Private columnNumarPuncte_Deviz_Afisare As Global.System.Data.DataColumn
        
        Private columnTransport_Detaliat_Afisare As Global.System.Data.DataColumn
        
        Private columnIdentificator_reteta_norma_Afisare As Global.System.Data.DataColumn
        
        Private columnConsumuri_reteta_norma As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Text_1 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Text_2 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Text_3 As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Text_1_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Text_2_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Text_3_Afisare As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Nr_Pag_Afisare As Global.System.Data.DataColumn
        
        Private columnSiglaSubsolID1 As Global.System.Data.DataColumn
        
        Private columnSiglaSubsolID2 As Global.System.Data.DataColumn
        
        Private columnSiglaSubsolID3 As Global.System.Data.DataColumn
        
        Private columnSpor_material_deviz_Text As Global.System.Data.DataColumn
        
        Private columnSpor_manopera_deviz_Text As Global.System.Data.DataColumn
        
        Private columnSpor_utilaj_deviz_Text As Global.System.Data.DataColumn
        
        Private columnSpor_transport_deviz_Text As Global.System.Data.DataColumn
        
        Private columnMateriale_beneficiar_inclus_Afisare As Global.System.Data.DataColumn
        
        Private columnValori_afisate_Tip As Global.System.Data.DataColumn
        
        Private columnCapitole_valoare_zero_Afisare As Global.System.Data.DataColumn
        
        Private columnFont_Tip As Global.System.Data.DataColumn
        
        Private columnFont_Size As Global.System.Data.DataColumn
        
        Private columnCuloare_linii_identificator As Global.System.Data.DataColumn
        
        Private columnBeneficiar_Text As Global.System.Data.DataColumn
        
        Private columnDevizul_Text As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Nr_Pag_Total_Afisare As Global.System.Data.DataColumn
        
        Private columnNumarPaginiTotale As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Nr_Pag_Text As Global.System.Data.DataColumn
        
        Private columnID_Pagina_Subsol_Nr_Pag_Text As Global.System.Data.DataColumn
        
        Private columnSP_Detalii_articole_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Denumiri_articole_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_valoric_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_cantitativ_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_material_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_manopera_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_utilaj_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_transport_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_ch_directe_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_ch_indirecte_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Grup_coloane_profit_Afisare As Global.System.Data.DataColumn
        
        Private columnSP_Recapitulatie As Global.System.Data.DataColumn
        
        Private columnIncheiere_pozitionare_Tip As Global.System.Data.DataColumn
        
        Private columnTransport_santier_Tip As Global.System.Data.DataColumn
        
        Private columnTransport_santier_tarif_Tip As Global.System.Data.DataColumn
        
        Private columnFise_tehnice_defalcate_Afisare As Global.System.Data.DataColumn
        
        Private columnDevizele_din_Cumulative_Pag_Noua As Global.System.Data.DataColumn
        
        Private columnKm_parcursi_Afisare As Global.System.Data.DataColumn
        
        Private columnCalculRotunjit As Global.System.Data.DataColumn
        
        Private columnCalculRotunjitNC As Global.System.Data.DataColumn
        
        Private columnTipAM As Global.System.Data.DataColumn
        
        Private columnExtras_fara_resurse_cu_antet_si_semnaturi_Afisare As Global.System.Data.DataColumn
        
        Private columnSimbolul_Denumire_coloane_separate_Afisare As Global.System.Data.DataColumn
        
        Private columnCopyright_CursEuro_pozitionare_Tip As Global.System.Data.DataColumn
        
        Private columnFactor_K_foloseste_in_formula_de_calcul_Tip As Global.System.Data.DataColumn
        
        Private columnRecapitulatia_afisata_in_pagina_noua_Afisare As Global.System.Data.DataColumn
        
        Private columnGreutate_unitara_Afisare As Global.System.Data.DataColumn
        
        Private columnTotal_detaliat_pe_tip_resursa_Afisare As Global.System.Data.DataColumn
        
        Private columnLista_echipamente_Text As Global.System.Data.DataColumn
        
        Private columnCantitate_deviz_Tip As Global.System.Data.DataColumn
        
        Private columnTransport_Detaliat_Recapitulatie_Afisare As Global.System.Data.DataColumn
        
        Private columnValoare_deconturi_anterioare_explicit As Global.System.Data.DataColumn
        
        Private columnInvestitia_Text As Global.System.Data.DataColumn
        
        Private columnObiectul_Text As Global.System.Data.DataColumn
        
        Private columnProiectant_Text As Global.System.Data.DataColumn
        
        Private columnExecutant_Text As Global.System.Data.DataColumn
        
        Private columnCategoria_de_lucrari_Text As Global.System.Data.DataColumn
        
        Private columnCPV_Text As Global.System.Data.DataColumn
        
        Private columnSetare_elemente_antet As Global.System.Data.DataColumn
        
        Private columnAntemasuratoare_Text As Global.System.Data.DataColumn
        
        Private columnSpor_consum_pret_valoare_zero_Afisare As Global.System.Data.DataColumn
        
        Private _columnKm_Ore_functionare_transport_TRA As Global.System.Data.DataColumn
        
        Private columnRecapitulatieCumulataC5 As Global.System.Data.DataColumn
        
        Private columnTitluRaportC5RotAfisat As Global.System.Data.DataColumn
        
        Private columnUM_Cantitate_ValoareUnitara_Afisare As Global.System.Data.DataColumn
        
        Private columnCapitolele_Principale_in_pagina_noua_Afisare As Global.System.Data.DataColumn
        
        Private columnCantitati_zero_Afisare As Global.System.Data.DataColumn
        
        Private columnPreturi_Valori_exprimate_in_moneda_unica As Global.System.Data.DataColumn
        
        Private columnArticolele_TRA_in_extrase_reprezentate_de As Global.System.Data.DataColumn
        
        Private columnGrafic_coloana_UM_Cantitate_Afisare As Global.System.Data.DataColumn
        
        Private columnCheltuieli_diverse_si_neprevazute_Afisare As Global.System.Data.DataColumn
        
        Private columnResursa_directa_afisata_ca_un_articol As Global.System.Data.DataColumn
        
        Private columnUM_Afisare As Global.System.Data.DataColumn
        
        Private columnDetalii_cheltuieli_directe_Afisare As Global.System.Data.DataColumn
        
        Private columnObservatii_Afisare As Global.System.Data.DataColumn
        
        Private columnArticolele_pt_care_s_au_decontat_doar_mat_din_lista_Afisare As Global.System.Data.DataColumn
        
        Private columnColoana_NCS_Afisare As Global.System.Data.DataColumn
        
        Private columnConf_ISO_din_2014 As Global.System.Data.DataColumn
        
        Private _columnTVA_si_Total_cu_TVA_pe_SF_devize_cu_recapitulatia_afisata_distinct As Global.System.Data.DataColumn
        
        Private columnManopera_cumulata_Tip As Global.System.Data.DataColumn
        
        Private columnConsumuri_reteta_norma_compusa As Global.System.Data.DataColumn
        
        Private columnTipHG As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event OptiuniRaportareRowChanging As OptiuniRaportareRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event OptiuniRaportareRowChanged As OptiuniRaportareRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event OptiuniRaportareRowDeleting As OptiuniRaportareRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event OptiuniRaportareRowDeleted As OptiuniRaportareRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "OptiuniRaportare"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaginaDeStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaginaDeStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AscundeLiniiInvizibileRaportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAscundeLiniiInvizibileRaport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ID_Pagina_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Pagina_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ID_Pagina_Text_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Pagina_Text_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ID_Pagina_Text_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Pagina_Text_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ID_Pagina_Text_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Pagina_Text_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Sigla_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSigla_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Sigla_CaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSigla_Cale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Incheiere_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncheiere_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Incheiere_TextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncheiere_Text
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _Simbol_investitie_WBS__AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnSimbol_investitie_WBS__Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Data_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Preturi_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreturi_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Curs_euro_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurs_euro_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Curs_euro_centralizatoare_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurs_euro_centralizatoare_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Moneda_TipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda_Tip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cod_raport_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_raport_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Beneficiar_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBeneficiar_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Proiectant_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProiectant_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Executant_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExecutant_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Plansa_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlansa_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Faza_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaza_Afisare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Proiect_AfisareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProiect_Afisare
            End Get
        End Property
        
    End Class
    
End Class
