Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDecontRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES323() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES323Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES323' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES323Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES323() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES323Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES323' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES323Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES324() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES324Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES324' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES324Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES324() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES324Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES324' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES324Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES325() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES325Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES325' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES325Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES325() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES325Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES325' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES325Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES41() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES41' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES41() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES41Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES41' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES42() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES42' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES42() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES42Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES42' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES43() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES43' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES43() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES43Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES43' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES44() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES44' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES44() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES44Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES44' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES45() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES45' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES45() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES45Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES45' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES46() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES46' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES46() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES46Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES46' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES47() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES47' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES47() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES47Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES47' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES48() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES48' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES48() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES48Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES48' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES49() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES49' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES49() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES49Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES49' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES410() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES410Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES410' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES410Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES410() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES410Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES410' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES410Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES411() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES411Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES411' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES411Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES411() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES411Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES411' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES411Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES412() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES412Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES412' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES412Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES412() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES412Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES412' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES412Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES413() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES413Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES413' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES413Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES413() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES413Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES413' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES413Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES414() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES414Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES414' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES414Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES414() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES414Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES414' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES414Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES415() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES415Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES415' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES415Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES415() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES415Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES415' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES415Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES416() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES416Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES416' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES416Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES416() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.VRES416Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES416' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.VRES416Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES417() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDecont.CRES417Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES417' in table 'CorpDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDecont.CRES417Column) = value
            End Set
        End Property
        
    End Class
    
End Class
