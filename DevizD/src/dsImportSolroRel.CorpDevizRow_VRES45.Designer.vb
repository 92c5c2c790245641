Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES45() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES45Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES45' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES46() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES46' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES46() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES46Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES46' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES47() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES47' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES47() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES47Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES47' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES48() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES48' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES48() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES48Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES48' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES49() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES49' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES49() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES49Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES49' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES410() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES410Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES410' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES410Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES410() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES410Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES410' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES410Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES411() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES411Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES411' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES411Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES411() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES411Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES411' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES411Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES412() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES412Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES412' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES412Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES412() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES412Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES412' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES412Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES413() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES413Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES413' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES413Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES413() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES413Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES413' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES413Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES414() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES414Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES414' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES414Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES414() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES414Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES414' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES414Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES415() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES415Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES415' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES415Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES415() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES415Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES415' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES415Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES416() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES416Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES416' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES416Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES416() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES416Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES416' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES416Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES417() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES417Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES417' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES417Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES417() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES417Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES417' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES417Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES418() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES418Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES418' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES418Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES418() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES418Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES418' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES418Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES419() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES419Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES419' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES419Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES419() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES419Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES419' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES419Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES420() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES420Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES420' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES420Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES420() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES420Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES420' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES420Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES421() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES421Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES421' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES421Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES421() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES421Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES421' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES421Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES422() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES422Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES422' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES422Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES422() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES422Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES422' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES422Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES423() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES423Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES423' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES423Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES423() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES423Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES423' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES423Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES424() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES424Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES424' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES424Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES424() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES424Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES424' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES424Column) = value
            End Set
        End Property
        
    End Class
    
End Class
