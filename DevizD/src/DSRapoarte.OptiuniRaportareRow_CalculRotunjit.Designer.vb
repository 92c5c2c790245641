Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OptiuniRaportareRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CalculRotunjit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.CalculRotunjitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalculRotunjit' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.CalculRotunjitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CalculRotunjitNC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.CalculRotunjitNCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalculRotunjitNC' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.CalculRotunjitNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.TipAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipAM' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.TipAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Extras_fara_resurse_cu_antet_si_semnaturi_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Extras_fara_resurse_cu_antet_si_semnaturi_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Extras_fara_resurse_cu_antet_si_semnaturi_Afisare' in table '"& _ 
                            "OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Extras_fara_resurse_cu_antet_si_semnaturi_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbolul_Denumire_coloane_separate_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Simbolul_Denumire_coloane_separate_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbolul_Denumire_coloane_separate_Afisare' in table 'Optiuni"& _ 
                            "Raportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Simbolul_Denumire_coloane_separate_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Copyright_CursEuro_pozitionare_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Copyright_CursEuro_pozitionare_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Copyright_CursEuro_pozitionare_Tip' in table 'OptiuniRaportare'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Copyright_CursEuro_pozitionare_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Factor_K_foloseste_in_formula_de_calcul_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Factor_K_foloseste_in_formula_de_calcul_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factor_K_foloseste_in_formula_de_calcul_Tip' in table 'Optiun"& _ 
                            "iRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Factor_K_foloseste_in_formula_de_calcul_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Recapitulatia_afisata_in_pagina_noua_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Recapitulatia_afisata_in_pagina_noua_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recapitulatia_afisata_in_pagina_noua_Afisare' in table 'Optiun"& _ 
                            "iRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Recapitulatia_afisata_in_pagina_noua_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_unitara_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Greutate_unitara_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_unitara_Afisare' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Greutate_unitara_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_detaliat_pe_tip_resursa_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Total_detaliat_pe_tip_resursa_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_detaliat_pe_tip_resursa_Afisare' in table 'OptiuniRapor"& _ 
                            "tare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Total_detaliat_pe_tip_resursa_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lista_echipamente_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Lista_echipamente_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lista_echipamente_Text' in table 'OptiuniRaportare' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Lista_echipamente_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate_deviz_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Cantitate_deviz_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate_deviz_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Cantitate_deviz_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Transport_Detaliat_Recapitulatie_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Transport_Detaliat_Recapitulatie_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport_Detaliat_Recapitulatie_Afisare' in table 'OptiuniR"& _ 
                            "aportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Transport_Detaliat_Recapitulatie_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare_deconturi_anterioare_explicit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Valoare_deconturi_anterioare_explicitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare_deconturi_anterioare_explicit' in table 'OptiuniRapor"& _ 
                            "tare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Valoare_deconturi_anterioare_explicitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Investitia_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Investitia_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Investitia_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Investitia_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Obiectul_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Obiectul_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obiectul_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Obiectul_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Proiectant_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Proiectant_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proiectant_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Proiectant_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Executant_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Executant_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Executant_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Executant_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Categoria_de_lucrari_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Categoria_de_lucrari_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Categoria_de_lucrari_Text' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Categoria_de_lucrari_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CPV_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.CPV_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.CPV_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Setare_elemente_antet() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Setare_elemente_antetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Setare_elemente_antet' in table 'OptiuniRaportare' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Setare_elemente_antetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Antemasuratoare_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Antemasuratoare_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Antemasuratoare_Text' in table 'OptiuniRaportare' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Antemasuratoare_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor_consum_pret_valoare_zero_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Spor_consum_pret_valoare_zero_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor_consum_pret_valoare_zero_Afisare' in table 'OptiuniRapor"& _ 
                            "tare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Spor_consum_pret_valoare_zero_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _Km_Ore_functionare_transport_TRA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare._Km_Ore_functionare_transport_TRAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Km/Ore_functionare_transport_TRA' in table 'OptiuniRaportare'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare._Km_Ore_functionare_transport_TRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecapitulatieCumulataC5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.RecapitulatieCumulataC5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecapitulatieCumulataC5' in table 'OptiuniRaportare' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.RecapitulatieCumulataC5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TitluRaportC5RotAfisat() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.TitluRaportC5RotAfisatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TitluRaportC5RotAfisat' in table 'OptiuniRaportare' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.TitluRaportC5RotAfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM_Cantitate_ValoareUnitara_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.UM_Cantitate_ValoareUnitara_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM_Cantitate_ValoareUnitara_Afisare' in table 'OptiuniRaportare"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.UM_Cantitate_ValoareUnitara_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capitolele_Principale_in_pagina_noua_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Capitolele_Principale_in_pagina_noua_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capitolele_Principale_in_pagina_noua_Afisare' in table 'Optiu"& _ 
                            "niRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Capitolele_Principale_in_pagina_noua_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitati_zero_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Cantitati_zero_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitati_zero_Afisare' in table 'OptiuniRaportare' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Cantitati_zero_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Preturi_Valori_exprimate_in_moneda_unica() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Preturi_Valori_exprimate_in_moneda_unicaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preturi_Valori_exprimate_in_moneda_unica' in table 'OptiuniRapo"& _ 
                            "rtare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Preturi_Valori_exprimate_in_moneda_unicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Articolele_TRA_in_extrase_reprezentate_de() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Articolele_TRA_in_extrase_reprezentate_deColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Articolele_TRA_in_extrase_reprezentate_de' in table 'OptiuniRa"& _ 
                            "portare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Articolele_TRA_in_extrase_reprezentate_deColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Grafic_coloana_UM_Cantitate_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Grafic_coloana_UM_Cantitate_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grafic_coloana_UM_Cantitate_Afisare' in table 'OptiuniRaportare"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Grafic_coloana_UM_Cantitate_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cheltuieli_diverse_si_neprevazute_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Cheltuieli_diverse_si_neprevazute_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cheltuieli_diverse_si_neprevazute_Afisare' in table 'OptiuniRa"& _ 
                            "portare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Cheltuieli_diverse_si_neprevazute_AfisareColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
