Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OptiuniRaportareRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor_manopera_deviz_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Spor_manopera_deviz_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor_manopera_deviz_Text' in table 'OptiuniRaportare' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Spor_manopera_deviz_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor_utilaj_deviz_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Spor_utilaj_deviz_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor_utilaj_deviz_Text' in table 'OptiuniRaportare' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Spor_utilaj_deviz_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor_transport_deviz_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Spor_transport_deviz_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor_transport_deviz_Text' in table 'OptiuniRaportare' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Spor_transport_deviz_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Materiale_beneficiar_inclus_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Materiale_beneficiar_inclus_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Materiale_beneficiar_inclus_Afisare' in table 'OptiuniRaportare'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Materiale_beneficiar_inclus_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valori_afisate_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Valori_afisate_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valori_afisate_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Valori_afisate_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capitole_valoare_zero_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Capitole_valoare_zero_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capitole_valoare_zero_Afisare' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Capitole_valoare_zero_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Font_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Font_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Font_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Font_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Font_Size() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Font_SizeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Font_Size' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Font_SizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Culoare_linii_identificator() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Culoare_linii_identificatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Culoare_linii_identificator' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Culoare_linii_identificatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Beneficiar_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Beneficiar_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Beneficiar_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Beneficiar_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Devizul_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Devizul_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Devizul_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Devizul_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Nr_Pag_Total_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_Nr_Pag_Total_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Nr_Pag_Total_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.ID_Pagina_Nr_Pag_Total_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumarPaginiTotale() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.NumarPaginiTotaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumarPaginiTotale' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.NumarPaginiTotaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Nr_Pag_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_Nr_Pag_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Nr_Pag_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.ID_Pagina_Nr_Pag_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Subsol_Nr_Pag_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_Subsol_Nr_Pag_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Subsol_Nr_Pag_Text' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.ID_Pagina_Subsol_Nr_Pag_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Detalii_articole_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Detalii_articole_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Detalii_articole_Afisare' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Detalii_articole_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Denumiri_articole_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Denumiri_articole_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Denumiri_articole_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Denumiri_articole_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_valoric_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_valoric_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_valoric_Afisare' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_valoric_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_cantitativ_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_cantitativ_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_cantitativ_Afisare' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_cantitativ_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_material_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_material_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_material_Afisare' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_material_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_manopera_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_manopera_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_manopera_Afisare' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_manopera_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_utilaj_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_utilaj_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_utilaj_Afisare' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_utilaj_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_transport_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_transport_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_transport_Afisare' in table 'OptiuniRaportare' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_transport_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_ch_directe_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_ch_directe_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_ch_directe_Afisare' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_ch_directe_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_ch_indirecte_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_ch_indirecte_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_ch_indirecte_Afisare' in table 'OptiuniRaportare' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_ch_indirecte_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Grup_coloane_profit_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_Grup_coloane_profit_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Grup_coloane_profit_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_Grup_coloane_profit_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SP_Recapitulatie() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SP_RecapitulatieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SP_Recapitulatie' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SP_RecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Incheiere_pozitionare_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Incheiere_pozitionare_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incheiere_pozitionare_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Incheiere_pozitionare_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Transport_santier_Tip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Transport_santier_TipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport_santier_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Transport_santier_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Transport_santier_tarif_Tip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Transport_santier_tarif_TipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport_santier_tarif_Tip' in table 'OptiuniRaportare' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Transport_santier_tarif_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Fise_tehnice_defalcate_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Fise_tehnice_defalcate_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fise_tehnice_defalcate_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Fise_tehnice_defalcate_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Devizele_din_Cumulative_Pag_Noua() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Devizele_din_Cumulative_Pag_NouaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Devizele_din_Cumulative_Pag_Noua' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Devizele_din_Cumulative_Pag_NouaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Km_parcursi_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Km_parcursi_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Km_parcursi_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Km_parcursi_AfisareColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
