Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpCorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal7' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaConvertit() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.MonedaConvertitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaConvertit' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.MonedaConvertitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index1Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Index1AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index1Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Index1AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index3Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Index3AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index3Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Index3AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index2Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Index2AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index2Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Index2AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index4Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Index4AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index4Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Index4AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.IdxDB1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.IdxDB1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.IdxDB3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB3' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.IdxDB3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.IdxDB2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB2' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.IdxDB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.IdxDB4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB4' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.IdxDB4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.IdxDB7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB7' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.IdxDB7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor1Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Spor1AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor1Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Spor1AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor2Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Spor2AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor2Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Spor2AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor3Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Spor3AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor3Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Spor3AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor4Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Spor4AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor4Afisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Spor4AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SporDB1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SporDB1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SporDB2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB2' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SporDB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SporDB3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB3' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SporDB3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SporDB4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB4' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SporDB4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property XpnDB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.XpnDBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XpnDB' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.XpnDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalGreutateMateriale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalGreutateMateriale' in table 'tmpCorpDeviz' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalGreutateMaterialeVagonagile() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeVagonagileColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalGreutateMaterialeVagonagile' in table 'tmpCorpDeviz"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeVagonagileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalOreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalOreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOreManopera' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalOreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalOreUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalOreUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOreUtilaj' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalOreUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.GreutateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.GreutateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OreUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreUtilaj' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OreUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExpandatGridd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ExpandatGriddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpandatGridd' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ExpandatGriddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExplicitatGridd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ExplicitatGriddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExplicitatGridd' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ExplicitatGriddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumNivel1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ConsumNivel1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumNivel1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ConsumNivel1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumNivel2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ConsumNivel2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumNivel2' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ConsumNivel2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumNivel3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ConsumNivel3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumNivel3' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ConsumNivel3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cnt_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Cnt_0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cnt_0' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Cnt_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cnt_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Cnt_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cnt_1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Cnt_1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
