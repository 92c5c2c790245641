Option Compare Text

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES226() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES226Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES226' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES226Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES227() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES227Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES227' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES227Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES227() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES227Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES227' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES227Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES228() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES228Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES228' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES228Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES228() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES228Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES228' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES228Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES229() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES229Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES229' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES229Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES229() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES229Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES229' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES229Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES230() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES230Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES230' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES230Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES230() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES230Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES230' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES230Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES231() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES231Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES231' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES231Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES231() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES231Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES231' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES231Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES232() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES232Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES232' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES232Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES232() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES232Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES232' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES232Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES233() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES233Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES233' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES233Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES233() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES233Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES233' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES233Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES234() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES234Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES234' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES234Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES234() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES234Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES234' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES234Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES235() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES235Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES235' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES235Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES235() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES235Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES235' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES235Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES31() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES31' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES31() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES31Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES31' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES32() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES32' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES32() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES32Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES32' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES33() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES33' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES33() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES33Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES33' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES34() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES34' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES34() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES34Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES34' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES35() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES35' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES35() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES35Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES35' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES36() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES36' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES36() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES36Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES36' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES37() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES37' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES37() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES37Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES37' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES38() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES38' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES38() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES38Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES38' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES39() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES39' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES39() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES39Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES39' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES310() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES310Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES310' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES310Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES310() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES310Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES310' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES310Column) = value
            End Set
        End Property
        
    End Class
    
End Class
