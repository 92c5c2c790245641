Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RecapitulatieRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_4Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_4Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciMaterial_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciMaterial_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciManopera_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciManopera_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciOreManopera_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciOreManopera_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciUtilaj_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciUtilaj_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_5Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatie.TotalIndiciTransport_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_5Null()
            Me(Me.tableRecapitulatie.TotalIndiciTransport_5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ParametriDecontRow
        Inherits Global.System.Data.DataRow
        
        Private tableParametriDecont As ParametriDecontDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableParametriDecont = CType(Me.Table,ParametriDecontDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDecont() As Long
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.codDecontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDecont' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.codDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.codDevizColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDeviz' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipDecont() As Long
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.tipDecontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipDecont' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.tipDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property a1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.a1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'a1' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.a1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property a2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.a2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'a2' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.a2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property a3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.a3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'a3' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.a3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property a4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.a4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'a4' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.a4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property k1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.k1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'k1' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.k1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property k2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.k2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'k2' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.k2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property k3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.k3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'k3' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.k3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property k4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.k4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'k4' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.k4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.S0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S0' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.S0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property S() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.SColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.SColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.C0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C0' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.C0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property E0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.E0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E0' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.E0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property E() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.EColumn),Decimal)
                Catch ex As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E' in table 'ParametriDecont' is DBNull.", ex)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property U1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.U1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U1' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.U1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property U2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.U2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U2' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.U2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.T0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T0' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.T0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mzero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.mzeroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mzero' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.mzeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property U0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.U0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'U0' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.U0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tzero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.tzeroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tzero' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.tzeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property M0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.M0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M0' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.M0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Msp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.MspColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Msp' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.MspColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VUtElectrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.VUtElectriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VUtElectrice' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.VUtElectriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VUtTermice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableParametriDecont.VUtTermiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VUtTermice' in table 'ParametriDecont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriDecont.VUtTermiceColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
