Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES27() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES27' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES27() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES27Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES27' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES28() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES28' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES28() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES28Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES28' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES29() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES29' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES29() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES29Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES29' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES210() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES210Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES210' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES210() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES210Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES210' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES211() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES211Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES211' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES211Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES211() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES211Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES211' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES211Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES212() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES212Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES212' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES212Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES212() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES212Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES212' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES212Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES213() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES213Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES213' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES213Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES213() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES213Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES213' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES213Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES214() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES214Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES214' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES214Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES214() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES214Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES214' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES214Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES215() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES215Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES215' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES215Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES215() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES215Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES215' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES215Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES216() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES216Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES216' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES216Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES216() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES216Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES216' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES216Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES217() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES217Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES217' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES217Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES217() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES217Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES217' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES217Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES218() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES218Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES218' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES218Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES218() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES218Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES218' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES218Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES219() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES219Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES219' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES219Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES219() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES219Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES219' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES219Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES220() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES220Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES220' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES220Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES220() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES220Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES220' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES220Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES221() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES221Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES221' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES221Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES221() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES221Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES221' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES221Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES222() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES222Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES222' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES222Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES222() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES222Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES222' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES222Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES223() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES223Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES223' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES223Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES223() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES223Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES223' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES223Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES224() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES224Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES224' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES224Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES224() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES224Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES224' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES224Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES225() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES225Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES225' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES225Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES225() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES225Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES225' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES225Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES226() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES226Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES226' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES226Column) = value
            End Set
        End Property
        
    End Class
    
End Class
