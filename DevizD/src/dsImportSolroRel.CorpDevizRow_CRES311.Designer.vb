Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES311() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES311Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES311' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES311Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES311() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES311Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES311' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES311Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES312() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES312Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES312' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES312Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES312() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES312Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES312' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES312Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES313() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES313Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES313' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES313Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES313() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES313Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES313' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES313Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES314() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES314Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES314' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES314Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES314() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES314Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES314' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES314Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES315() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES315Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES315' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES315Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES315() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES315Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES315' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES315Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES316() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES316Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES316' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES316Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES316() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES316Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES316' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES316Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES317() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES317Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES317' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES317Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES317() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES317Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES317' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES317Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES318() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES318Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES318' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES318Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES318() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES318Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES318' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES318Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES319() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES319Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES319' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES319Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES319() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES319Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES319' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES319Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES320() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES320Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES320' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES320Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES320() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES320Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES320' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES320Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES321() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES321Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES321' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES321Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES321() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES321Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES321' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES321Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES322() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES322Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES322' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES322Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES322() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES322Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES322' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES322Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES323() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES323Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES323' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES323Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES323() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES323Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES323' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES323Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES324() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES324Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES324' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES324Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES324() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES324Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES324' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES324Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES325() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES325Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES325' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES325Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES325() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES325Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES325' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES325Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES41() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES41' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES41() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES41Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES41' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES42() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES42' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES42() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES42Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES42' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES43() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES43' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES43() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES43Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES43' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES44() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES44' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES44() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES44Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES44' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES45() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES45' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES45Column) = value
            End Set
        End Property
        
    End Class
    
End Class
