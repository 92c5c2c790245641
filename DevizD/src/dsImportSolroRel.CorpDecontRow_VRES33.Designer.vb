Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDecontRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES33() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES33Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES33' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES34() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES34' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES34() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES34Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES34' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES35() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES35' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES35() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES35Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES35' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES36() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES36' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES36() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES36Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES36' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES37() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES37' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES37() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES37Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES37' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES38() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES38' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES38() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES38Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES38' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES39() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES39' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES39() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES39Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES39' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES310() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES310Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES310' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES310Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES310() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES310Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES310' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES310Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES311() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES311Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES311' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES311Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES311() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES311Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES311' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES311Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES312() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES312Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES312' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES312Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES312() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES312Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES312' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES312Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES313() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES313Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES313' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES313Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES313() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES313Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES313' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES313Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES314() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES314Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES314' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES314Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES314() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES314Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES314' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES314Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES315() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES315Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES315' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES315Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES315() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES315Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES315' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES315Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES316() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES316Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES316' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES316Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES316() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES316Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES316' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES316Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES317() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES317Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES317' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES317Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES317() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES317Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES317' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES317Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES318() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES318Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES318' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES318Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES318() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES318Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES318' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES318Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES319() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES319Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES319' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES319Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES319() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES319Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES319' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES319Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES320() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES320Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES320' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES320Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES320() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES320Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES320' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES320Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES321() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES321Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES321' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES321Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES321() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES321Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES321' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES321Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES322() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES322Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES322' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES322Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES322() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES322Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES322' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES322Column) = value
            End Set
        End Property
        
    End Class
    
End Class
