Option Compare Text

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_C1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AnExecutie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.AnExecutieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AnExecutie' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.AnExecutieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tip' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrCrt() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.NrCrtColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrCrt' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.NrCrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataInceput() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.DataInceputColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInceput' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.DataInceputColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSfarsit() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.DataSfarsitColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSfarsit' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.DataSfarsitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LunaInceput() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.LunaInceputColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LunaInceput' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.LunaInceputColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LunaSfarsit() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.LunaSfarsitColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LunaSfarsit' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.LunaSfarsitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataInceputLinie() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.DataInceputLinieColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInceputLinie' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.DataInceputLinieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSfarsitLinie() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.DataSfarsitLinieColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSfarsitLinie' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.DataSfarsitLinieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.CantitateTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateTotal' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.CantitateTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.ValoareTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareTotal' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.ValoareTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrLuniTotal() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.NrLuniTotalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrLuniTotal' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.NrLuniTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateAnuala() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.CantitateAnualaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateAnuala' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.CantitateAnualaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareAnuala() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.ValoareAnualaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareAnuala' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.ValoareAnualaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrLuniAnCurent() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.NrLuniAnCurentColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrLuniAnCurent' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.NrLuniAnCurentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna01() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna01Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna01' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna02() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna02Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna02' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna03() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna03Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna03' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna04() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna04Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna04' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna05() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna05Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna05' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna06() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna06Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna06' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna07() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna07Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna07' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna08() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna08Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna08' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna09() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna09Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna09' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna10' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna11' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna12' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna01V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna01VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna01V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna01VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna02V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna02VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna02V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna02VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna03V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna03VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna03V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna03VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna04V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna04VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna04V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna04VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna05V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna05VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna05V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna05VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna06V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna06VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna06V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna06VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna07V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna07VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna07V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna07VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna08V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna08VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna08V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna08VColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Luna09V() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_C1.Luna09VColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Luna09V' in table 'Tabel_C1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_C1.Luna09VColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
