Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDecontRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PMANOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.PMANOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PMANOF' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.PMANOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PUTIOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.PUTIOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PUTIOF' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.PUTIOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PTRAOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.PTRAOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PTRAOF' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.PTRAOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES21() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES21' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES21() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES21Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES21' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES22() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES22' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES22() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES22Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES22' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES23() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES23' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES23() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES23Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES23' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES24() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES24' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES24() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES24Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES24' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES25() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES25' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES25() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES25Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES25' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES26() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES26' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES26() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES26Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES26' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES27() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES27' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES27() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES27Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES27' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES28() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES28' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES28() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES28Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES28' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES29() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES29' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES29() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES29Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES29' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES210() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES210Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES210' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES210() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES210Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES210' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES211() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES211Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES211' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES211Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES211() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES211Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES211' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES211Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES212() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES212Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES212' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES212Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES212() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES212Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES212' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES212Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES213() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES213Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES213' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES213Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES213() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES213Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES213' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES213Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES214() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES214Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES214' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES214Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES214() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES214Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES214' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES214Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES215() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES215Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES215' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES215Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES215() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES215Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES215' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES215Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES216() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES216Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES216' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES216Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES216() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES216Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES216' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES216Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES217() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES217Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES217' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES217Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES217() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES217Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES217' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES217Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES218() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES218Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES218' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES218Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES218() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES218Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES218' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES218Column) = value
            End Set
        End Property
        
    End Class
    
End Class
