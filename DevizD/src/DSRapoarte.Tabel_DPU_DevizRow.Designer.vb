Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Tabel_DPU_RRow
        Inherits Global.System.Data.DataRow
        
        Private tableTabel_DPU_R As Tabel_DPU_RDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPretUnitarTransportNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_R.PretUnitarTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPretUnitarTransportNull()
            Me(Me.tableTabel_DPU_R.PretUnitarTransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_R.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tableTabel_DPU_R.TipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGreutateNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_R.GreutateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGreutateNull()
            Me(Me.tableTabel_DPU_R.GreutateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Tabel_DPU_DevizRow
        Inherits Global.System.Data.DataRow
        
        Private tableTabel_DPU_Deviz As Tabel_DPU_DevizDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTabel_DPU_Deviz = CType(Me.Table,Tabel_DPU_DevizDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieDeviz() As Long
            Get
                Return CType(Me(Me.tableTabel_DPU_Deviz.PozitieDevizColumn),Long)
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.PozitieDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.codDevizColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDeviz' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireDeviz() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.DenumireDevizColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireDeviz' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.DenumireDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireObiect() As String
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.DenumireObiectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireObiect' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.DenumireObiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliDirecteMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliDirecteMaterial' in table 'Tabel_DPU_Deviz' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliDirecteGreutateMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteGreutateMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliDirecteGreutateMaterial' in table 'Tabel_DPU_Devi"& _ 
                            "z' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteGreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliDirecteManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliDirecteManopera' in table 'Tabel_DPU_Deviz' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliDirecteOreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteOreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliDirecteOreManopera' in table 'Tabel_DPU_Deviz' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteOreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliDirecteUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliDirecteUtilaj' in table 'Tabel_DPU_Deviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliDirecteTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliDirecteTransport' in table 'Tabel_DPU_Deviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliIndirecteMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliIndirecteMaterial' in table 'Tabel_DPU_Deviz' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliIndirecteGreutateMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteGreutateMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliIndirecteGreutateMaterial' in table 'Tabel_DPU_Dev"& _ 
                            "iz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteGreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliIndirecteManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliIndirecteManopera' in table 'Tabel_DPU_Deviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliIndirecteOreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteOreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliIndirecteOreManopera' in table 'Tabel_DPU_Deviz' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteOreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliIndirecteUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliIndirecteUtilaj' in table 'Tabel_DPU_Deviz' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltuieliIndirecteTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltuieliIndirecteTransport' in table 'Tabel_DPU_Deviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.ProfitMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitMaterial' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.ProfitMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitGreutateMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.ProfitGreutateMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitGreutateMaterial' in table 'Tabel_DPU_Deviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.ProfitGreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.ProfitManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitManopera' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.ProfitManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitOreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.ProfitOreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitOreManopera' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.ProfitOreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.ProfitUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitUtilaj' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.ProfitUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTabel_DPU_Deviz.ProfitTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitTransport' in table 'Tabel_DPU_Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTabel_DPU_Deviz.ProfitTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDevizNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.codDevizColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDevizNull()
            Me(Me.tableTabel_DPU_Deviz.codDevizColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireDevizNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.DenumireDevizColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireDevizNull()
            Me(Me.tableTabel_DPU_Deviz.DenumireDevizColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireObiectNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.DenumireObiectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireObiectNull()
            Me(Me.tableTabel_DPU_Deviz.DenumireObiectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliDirecteMaterialNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliDirecteMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliDirecteMaterialNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliDirecteGreutateMaterialNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliDirecteGreutateMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliDirecteGreutateMaterialNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteGreutateMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliDirecteManoperaNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliDirecteManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliDirecteManoperaNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliDirecteOreManoperaNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliDirecteOreManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliDirecteOreManoperaNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteOreManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliDirecteUtilajNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliDirecteUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliDirecteUtilajNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteUtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliDirecteTransportNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliDirecteTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliDirecteTransportNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliDirecteTransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliIndirecteMaterialNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltuieliIndirecteMaterialNull()
            Me(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltuieliIndirecteGreutateMaterialNull() As Boolean
            Return Me.IsNull(Me.tableTabel_DPU_Deviz.CheltuieliIndirecteGreutateMaterialColumn)
        End Function
        
    End Class
    
End Class
