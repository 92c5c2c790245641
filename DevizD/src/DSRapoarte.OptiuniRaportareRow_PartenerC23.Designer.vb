Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OptiuniRaportareRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartenerC23_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.PartenerC23_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartenerC23_1' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.PartenerC23_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartenerC23_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.PartenerC23_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartenerC23_2' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.PartenerC23_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartenerC23_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.PartenerC23_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartenerC23_3' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.PartenerC23_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaSecCentralizatoare() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.MonedaSecCentralizatoareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaSecCentralizatoare' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.MonedaSecCentralizatoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursUSD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.CursUSDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursUSD' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.CursUSDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AfisarePreturiC2C3Parteneri() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.AfisarePreturiC2C3ParteneriColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AfisarePreturiC2C3Parteneri' in table 'OptiuniRaportare' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.AfisarePreturiC2C3ParteneriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaCurs() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.MonedaCursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaCurs' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.MonedaCursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sir_calcul_cantitate_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Sir_calcul_cantitate_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sir_calcul_cantitate_Afisare' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Sir_calcul_cantitate_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire_Raport_Afisata() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Denumire_Raport_AfisataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire_Raport_Afisata' in table 'OptiuniRaportare' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Denumire_Raport_AfisataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Echipamente_Afisare() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Echipamente_AfisareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Echipamente_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Echipamente_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeparatorZecimal() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SeparatorZecimalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeparatorZecimal' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SeparatorZecimalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeparatorMii() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SeparatorMiiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeparatorMii' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SeparatorMiiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamenteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Include_simbol(WBS)_in_denumire_Investitie_Obiect_Deviz_Lista"& _ 
                            "Echipamente' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Recapitulatie_detaliata_pe_tipuri_de_resurse_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Recapitulatie_detaliata_pe_tipuri_de_resurse_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recapitulatie_detaliata_pe_tipuri_de_resurse_Afisare' in table"& _ 
                            " 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Recapitulatie_detaliata_pe_tipuri_de_resurse_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVA_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.TVA_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVA_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.TVA_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Consum_Carburant_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Consum_Carburant_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consum_Carburant_Afisare' in table 'OptiuniRaportare' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Consum_Carburant_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Subtotaluri_Utilaje_Electrice_Termice_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Subtotaluri_Utilaje_Electrice_Termice_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subtotaluri_Utilaje_Electrice_Termice_Afisare' in table 'Optiun"& _ 
                            "iRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Subtotaluri_Utilaje_Electrice_Termice_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_Afisare"& _ 
                            "' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Preturi_Resurse_Din_Lista_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Preturi_Resurse_Din_Lista_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preturi_Resurse_Din_Lista_Afisare' in table 'OptiuniRaportare' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Preturi_Resurse_Din_Lista_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Articole_Fara_Cantitate_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Articole_Fara_Cantitate_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Articole_Fara_Cantitate_Afisare' in table 'OptiuniRaportare' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Articole_Fara_Cantitate_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Grupare_devize_echipamente() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Grupare_devize_echipamenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grupare_devize_echipamente' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Grupare_devize_echipamenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_IncludeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include' in"& _ 
                            " table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_IncludeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stafii_Fizice_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Stafii_Fizice_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stafii_Fizice_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Stafii_Fizice_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Subtotal_ore_manopera() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Subtotal_ore_manoperaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subtotal_ore_manopera' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Subtotal_ore_manoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Factor_K_formula_defalcata() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Factor_K_formula_defalcataColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factor_K_formula_defalcata' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Factor_K_formula_defalcataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Culoare_linii_tabel() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Culoare_linii_tabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Culoare_linii_tabel' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Culoare_linii_tabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reprezentare_executie_Stadii_Fizice() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Reprezentare_executie_Stadii_FiziceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reprezentare_executie_Stadii_Fizice' in table 'OptiuniRaportare"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Reprezentare_executie_Stadii_FiziceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Culoare_luni_neexecutate() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Culoare_luni_neexecutateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Culoare_luni_neexecutate' in table 'OptiuniRaportare' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Culoare_luni_neexecutateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Culoare_luni_executate() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Culoare_luni_executateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Culoare_luni_executate' in table 'OptiuniRaportare' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Culoare_luni_executateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Culoare_luni_intrerupere() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Culoare_luni_intrerupereColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Culoare_luni_intrerupere' in table 'OptiuniRaportare' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Culoare_luni_intrerupereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecapitulatieDetaliataPeSF() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.RecapitulatieDetaliataPeSFColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecapitulatieDetaliataPeSF' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.RecapitulatieDetaliataPeSFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stampila_la_sfarsitul_paginii_din_imagine_Cale() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Stampila_la_sfarsitul_paginii_din_imagine_CaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stampila_la_sfarsitul_paginii_din_imagine_Cale' in table 'Optiun"& _ 
                            "iRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Stampila_la_sfarsitul_paginii_din_imagine_CaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stampila_la_sfarsitul_paginii_din_imagine_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Stampila_la_sfarsitul_paginii_din_imagine_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stampila_la_sfarsitul_paginii_din_imagine_Afisare' in table 'Op"& _ 
                            "tiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Stampila_la_sfarsitul_paginii_din_imagine_AfisareColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
