Option Explicit On
Option Infer Off

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpCorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cnt_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Cnt_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cnt_2' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Cnt_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rest' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeGrupLA5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.NumeGrupLA5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeGrupLA5' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.NumeGrupLA5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_Reteta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Greutate_RetetaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_Reteta' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Greutate_RetetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate_Explicitat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Greutate_ExplicitatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate_Explicitat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Greutate_ExplicitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera_Reteta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OreManopera_RetetaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera_Reteta' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OreManopera_RetetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera_Explicitat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OreManopera_ExplicitatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera_Explicitat' in table 'tmpCorpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OreManopera_ExplicitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreUtilaj_Reteta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OreUtilaj_RetetaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreUtilaj_Reteta' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OreUtilaj_RetetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreUtilaj_Explicitat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OreUtilaj_ExplicitatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreUtilaj_Explicitat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OreUtilaj_ExplicitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret1_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret1_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret1_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret1_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret1_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret1_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret1_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret1_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret2' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret2_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret2_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret2_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret2_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret2_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret2_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret2_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret2_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret3' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret3_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret3_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret3_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret3_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret3_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret3_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret3_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret3_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret4' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret4_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret4_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret4_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret4_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret4_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret4_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret4_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret4_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret5' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret5_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret5_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret5_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret5_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret5_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret5_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret5_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret5_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret6' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret6_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret6_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret6_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret6_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret6_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret6_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret6_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret6_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret7' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret7_Reteta_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret7_Reteta_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret7_Reteta_Convertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret7_Reteta_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret7_Explicitat_Convertit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret7_Explicitat_ConvertitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret7_Explicitat_Convertit' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret7_Explicitat_ConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumarPuncte() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.NumarPuncteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumarPuncte' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.NumarPuncteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalNumarPuncte() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalNumarPuncteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalNumarPuncte' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalNumarPuncteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoarePunct() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ValoarePunctColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoarePunct' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ValoarePunctColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalValoarePuncte() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalValoarePuncteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalValoarePuncte' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalValoarePuncteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
