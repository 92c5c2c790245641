Option Compare Text

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizRow
        Inherits Global.System.Data.DataRow
        
        Private tableCorpDeviz As CorpDevizDataTable
        
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COD() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CODColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COD' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SIM() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.SIMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SIM' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.SIMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CANT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CANTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CANT' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CANTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.D1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D1' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.D1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D2' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PUM() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PUMColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PUM' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PUMA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PUMAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PUMA' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PUMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PUU() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PUUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PUU' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PUUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.FRColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FR' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.FRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GR() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.GRColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GR' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.GRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLX1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PLX1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLX1' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PLX1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAT1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.MAT1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAT1' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.MAT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LX1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.LX1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LX1' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.LX1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property R1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.R1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R1' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.R1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLX2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PLX2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLX2' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PLX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAT2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.MAT2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAT2' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.MAT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LX2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.LX2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LX2' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.LX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property R2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.R2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R2' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.R2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PLX3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PLX3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLX3' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PLX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAT3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.MAT3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAT3' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.MAT3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LX3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.LX3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LX3' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.LX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property R3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.R3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R3' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.R3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PMATOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PMATOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PMATOF' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PMATOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PMANOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PMANOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PMANOF' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PMANOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PUTIOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PUTIOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PUTIOF' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PUTIOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PTRAOF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.PTRAOFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PTRAOF' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.PTRAOFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES21() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES21' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES21() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES21Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES21' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES22() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES22' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES22() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES22Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES22' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES23() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES23' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES23() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES23Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES23' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES24() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES24' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES24() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES24Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES24' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES25() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES25' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES25() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES25Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES25' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRES26() As String
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.CRES26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRES26' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.CRES26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VRES26() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCorpDeviz.VRES26Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRES26' in table 'CorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCorpDeviz.VRES26Column) = value
            End Set
        End Property
        
    End Class
    
End Class
