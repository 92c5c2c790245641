Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OptiuniRaportareRow
        Inherits Global.System.Data.DataRow
        
        Private tableOptiuniRaportare As OptiuniRaportareDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Recapitulatie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_RecapitulatieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Recapitulatie' in table 'OptiuniRa"& _ 
                            "portare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_RecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Pret_total() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Pret_totalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Pret_total' in table 'OptiuniRapor"& _ 
                            "tare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Pret_totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Curs_euro() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Curs_euroColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Curs_euro' in table 'OptiuniRaportar"& _ 
                            "e' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Curs_euroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Greutate() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_GreutateColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Greutate' in table 'OptiuniRaportar"& _ 
                            "e' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_GreutateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare_deviz_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Valoare_deviz_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare_deviz_Tip' in table 'OptiuniRaportare' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Valoare_deviz_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Antet_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Antet_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Antet_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Antet_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detalii_Devize_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Detalii_Devize_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detalii_Devize_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Detalii_Devize_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detalii_Obiecte_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Detalii_Obiecte_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detalii_Obiecte_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Detalii_Obiecte_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valori_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Valori_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valori_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Valori_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Include_Echipamente_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Include_Echipamente_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Include_Echipamente_Afisare' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Include_Echipamente_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Organizare_de_santier_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Organizare_de_santier_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Organizare_de_santier_Afisare' in table 'OptiuniRaportare' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Organizare_de_santier_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Ore_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Total_Ore_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Ore_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Total_Ore_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Greutate_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Greutate_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Ore_Articol_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Total_Ore_Articol_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Ore_Articol_Afisare' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Total_Ore_Articol_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_Articol_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Greutate_Articol_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_Articol_Afisare' in table 'OptiuniRaportare' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Greutate_Articol_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Ore_Deviz_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Total_Ore_Deviz_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Ore_Deviz_Afisare' in table 'OptiuniRaportare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Total_Ore_Deviz_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_Deviz_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Greutate_Deviz_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_Deviz_Afisare' in table 'OptiuniRaportare' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Greutate_Deviz_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire_Recap_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Denumire_Recap_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire_Recap_Afisare' in table 'OptiuniRaportare' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Denumire_Recap_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire_Baza_de_pret_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Denumire_Baza_de_pret_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire_Baza_de_pret_Afisare' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Denumire_Baza_de_pret_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Recapitulatie_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Recapitulatie_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recapitulatie_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Recapitulatie_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor_consum_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Spor_consum_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor_consum_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Spor_consum_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor_pret_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Spor_pret_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor_pret_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Spor_pret_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material_beneficiar_Indexat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Material_beneficiar_IndexatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_beneficiar_Indexat' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Material_beneficiar_IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material_beneficiar_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Material_beneficiar_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_beneficiar_Afisare' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Material_beneficiar_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Orientare_Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Orientare_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orientare_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Orientare_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detalii_Reteta_articole_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Detalii_Reteta_articole_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detalii_Reteta_articole_Afisare' in table 'OptiuniRaportare' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Detalii_Reteta_articole_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material_explicitat_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Material_explicitat_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_explicitat_Afisare' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Material_explicitat_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detalii_Norma_compusa_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Detalii_Norma_compusa_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detalii_Norma_compusa_Afisare' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Detalii_Norma_compusa_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol_Coduri_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Simbol_Coduri_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol_Coduri_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Simbol_Coduri_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol_Coduri_Tip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Simbol_Coduri_TipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol_Coduri_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Simbol_Coduri_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Subtotal_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Subtotal_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subtotal_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Subtotal_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sortare_articole_resurse_Camp() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Sortare_articole_resurse_CampColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sortare_articole_resurse_Camp' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Sortare_articole_resurse_CampColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sortare_articole_resurse_Orientare() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Sortare_articole_resurse_OrientareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sortare_articole_resurse_Orientare' in table 'OptiuniRaporta"& _ 
                            "re' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Sortare_articole_resurse_OrientareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Furnizor_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Furnizor_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Furnizor_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Furnizor_AfisareColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
