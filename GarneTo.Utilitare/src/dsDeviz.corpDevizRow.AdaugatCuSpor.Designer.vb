Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdaugatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.AdaugatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdaugatCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.AdaugatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.OfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.OfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnterior' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Realizat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RenuntatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnterior' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RenuntatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RenuntatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Renuntat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RenuntatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Adaugat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.AdaugatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adaugat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.AdaugatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rest' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Greutate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.GreutateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Greutate' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.GreutateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.OreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.OreUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreUtilaj' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.OreUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Distanta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.DistantaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distanta' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.DistantaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ToneTransportate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.ToneTransportateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToneTransportate' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.ToneTransportateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IdxDB1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IdxDB1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index1Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index1AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index1Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index1AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret1Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret1IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret1Indexat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret1IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda1() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Moneda1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Moneda1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret2' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IdxDB2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB2' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IdxDB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index2' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index2Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index2AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index2Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index2AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret2Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret2IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret2Indexat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret2IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda2() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Moneda2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda2' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Moneda2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret3' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IdxDB3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB3' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IdxDB3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index3' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index3Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index3AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index3Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index3AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret3Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret3IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret3Indexat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret3IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda3() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Moneda3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda3' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Moneda3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Pret4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret4' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Pret4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdxDB4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IdxDB4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdxDB4' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IdxDB4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Index4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index4' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Index4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
