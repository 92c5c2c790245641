Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDecontRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES219() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES219Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES219' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES219Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES219() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES219Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES219' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES219Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES220() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES220Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES220' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES220Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES220() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES220Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES220' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES220Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES221() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES221Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES221' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES221Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES221() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES221Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES221' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES221Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES222() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES222Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES222' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES222Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES222() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES222Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES222' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES222Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES223() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES223Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES223' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES223Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES223() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES223Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES223' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES223Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES224() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES224Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES224' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES224Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES224() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES224Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES224' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES224Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES225() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES225Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES225' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES225Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES225() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES225Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES225' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES225Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES226() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES226Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES226' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES226Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES226() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES226Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES226' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES226Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES227() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES227Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES227' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES227Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES227() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES227Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES227' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES227Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES228() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES228Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES228' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES228Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES228() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES228Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES228' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES228Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES229() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES229Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES229' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES229Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES229() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES229Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES229' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES229Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES230() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES230Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES230' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES230Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES230() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES230Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES230' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES230Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES231() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES231Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES231' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES231Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES231() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES231Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES231' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES231Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES232() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES232Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES232' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES232Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES232() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES232Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES232' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES232Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES233() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES233Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES233' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES233Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES233() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES233Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES233' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES233Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES234() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES234Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES234' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES234Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES234() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES234Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES234' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES234Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES235() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES235Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES235' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES235Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES235() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES235Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES235' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES235Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES31() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES31' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES31() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES31Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES31' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES32() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES32' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES32() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES32Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES32' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES33() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES33' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES33Column) = value
            End Set
        End Property
        
    End Class
    
End Class
