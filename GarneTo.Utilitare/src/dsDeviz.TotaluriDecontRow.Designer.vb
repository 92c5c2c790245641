Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TotaluriDecontRow
        Inherits Global.System.Data.DataRow
        
        Private tableTotaluriDecont As TotaluriDecontDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_Materiale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Greutate_MaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_Materiale' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Greutate_MaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ore_Manopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Ore_ManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ore_Manopera' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Ore_ManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_Puncte() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Numar_PuncteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_Puncte' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Numar_PuncteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.MaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.MaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Manopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.ManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manopera' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.ManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.UtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Utilaj' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.UtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Transport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.TransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material_Beneficiar_InainteRecap() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Material_Beneficiar_InainteRecapColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_Beneficiar_InainteRecap' in table 'TotaluriDecont' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Material_Beneficiar_InainteRecapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cheltuieli_Directe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Cheltuieli_DirecteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cheltuieli_Directe' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Cheltuieli_DirecteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sporuri() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.SporuriColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sporuri' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.SporuriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Recapitulatie() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.RecapitulatieColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recapitulatie' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.RecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material_Beneficiar_DupaRecap() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Material_Beneficiar_DupaRecapColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_Beneficiar_DupaRecap' in table 'TotaluriDecont' is DBNu"& _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Material_Beneficiar_DupaRecapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Indice_Actualizare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Indice_ActualizareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Indice_Actualizare' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Indice_ActualizareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare_Puncte() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Valoare_PuncteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare_Puncte' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Valoare_PuncteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Actual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Total_ActualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Actual' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Total_ActualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.TVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVA' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.TVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_General() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotaluriDecont.Total_GeneralColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_General' in table 'TotaluriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotaluriDecont.Total_GeneralColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGreutate_MaterialeNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Greutate_MaterialeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGreutate_MaterialeNull()
            Me(Me.tableTotaluriDecont.Greutate_MaterialeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOre_ManoperaNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Ore_ManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOre_ManoperaNull()
            Me(Me.tableTotaluriDecont.Ore_ManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumar_PuncteNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Numar_PuncteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumar_PuncteNull()
            Me(Me.tableTotaluriDecont.Numar_PuncteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaterialNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.MaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaterialNull()
            Me(Me.tableTotaluriDecont.MaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsManoperaNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.ManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetManoperaNull()
            Me(Me.tableTotaluriDecont.ManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtilajNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.UtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtilajNull()
            Me(Me.tableTotaluriDecont.UtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTransportNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.TransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTransportNull()
            Me(Me.tableTotaluriDecont.TransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaterial_Beneficiar_InainteRecapNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Material_Beneficiar_InainteRecapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaterial_Beneficiar_InainteRecapNull()
            Me(Me.tableTotaluriDecont.Material_Beneficiar_InainteRecapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieli_DirecteNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Cheltuieli_DirecteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieli_DirecteNull()
            Me(Me.tableTotaluriDecont.Cheltuieli_DirecteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporuriNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.SporuriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSporuriNull()
            Me(Me.tableTotaluriDecont.SporuriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRecapitulatieNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.RecapitulatieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRecapitulatieNull()
            Me(Me.tableTotaluriDecont.RecapitulatieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalNull()
            Me(Me.tableTotaluriDecont.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaterial_Beneficiar_DupaRecapNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Material_Beneficiar_DupaRecapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaterial_Beneficiar_DupaRecapNull()
            Me(Me.tableTotaluriDecont.Material_Beneficiar_DupaRecapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIndice_ActualizareNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Indice_ActualizareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIndice_ActualizareNull()
            Me(Me.tableTotaluriDecont.Indice_ActualizareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoare_PuncteNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Valoare_PuncteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoare_PuncteNull()
            Me(Me.tableTotaluriDecont.Valoare_PuncteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotal_ActualNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Total_ActualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotal_ActualNull()
            Me(Me.tableTotaluriDecont.Total_ActualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTVANull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.TVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTVANull()
            Me(Me.tableTotaluriDecont.TVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotal_GeneralNull() As Boolean
            Return Me.IsNull(Me.tableTotaluriDecont.Total_GeneralColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotal_GeneralNull()
            Me(Me.tableTotaluriDecont.Total_GeneralColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CautareArticoleInDevizRow
        Inherits Global.System.Data.DataRow
        
        Private tableCautareArticoleInDeviz As CautareArticoleInDevizDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCautareArticoleInDeviz = CType(Me.Table,CautareArticoleInDevizDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codStructura() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.codStructuraColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codStructura' in table 'CautareArticoleInDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.codStructuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableCautareArticoleInDeviz.codDevizColumn),Long)
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieInDeviz() As Long
            Get
                Return CType(Me(Me.tableCautareArticoleInDeviz.PozitieInDevizColumn),Long)
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.PozitieInDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupResursa() As Long
            Get
                Return CType(Me(Me.tableCautareArticoleInDeviz.codGrupResursaColumn),Long)
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.codGrupResursaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
