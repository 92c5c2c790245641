Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ManoperaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_DataSetarePretNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_DataSetarePretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_DataSetarePretNull()
            Me(Me.tableManopera.Decontare_DataSetarePretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretOfertareNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_PretOfertareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretOfertareNull()
            Me(Me.tableManopera.Decontare_PretOfertareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_PretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretNull()
            Me(Me.tableManopera.Decontare_PretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_SporPretNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_SporPretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_SporPretNull()
            Me(Me.tableManopera.Decontare_SporPretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretCuSporNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_PretCuSporColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretCuSporNull()
            Me(Me.tableManopera.Decontare_PretCuSporColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_MonedaNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_MonedaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_MonedaNull()
            Me(Me.tableManopera.Decontare_MonedaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_CursEuroNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_CursEuroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_CursEuroNull()
            Me(Me.tableManopera.Decontare_CursEuroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_DataPretNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_DataPretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_DataPretNull()
            Me(Me.tableManopera.Decontare_DataPretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretUnitarInNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_PretUnitarInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretUnitarInNull()
            Me(Me.tableManopera.Decontare_PretUnitarInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_ValoareInNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_ValoareInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_ValoareInNull()
            Me(Me.tableManopera.Decontare_ValoareInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PondereNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_PondereColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PondereNull()
            Me(Me.tableManopera.Decontare_PondereColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_IndiceActualizareNull() As Boolean
            Return Me.IsNull(Me.tableManopera.Decontare_IndiceActualizareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_IndiceActualizareNull()
            Me(Me.tableManopera.Decontare_IndiceActualizareColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class UtilajRow
        Inherits Global.System.Data.DataRow
        
        Private tableUtilaj As UtilajDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUtilaj = CType(Me.Table,UtilajDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selectat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SelectatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selectat' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SelectatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeSters() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DeStersColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeSters' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DeStersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumarResurse() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.NumarResurseColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumarResurse' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.NumarResurseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Semnificativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SemnificativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Semnificativ' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SemnificativColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateFaraSpor' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporConsum() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SporConsumColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporConsum' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SporConsumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateCuSpor' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SursaPret() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SursaPretColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SursaPret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SursaPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPretManual() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DataPretManualColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPretManual' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DataPretManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StringCalcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.StringCalculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StringCalcul' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.StringCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSetarePret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DataSetarePretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSetarePret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DataSetarePretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporPret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SporPretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporPret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SporPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCuSpor' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuro' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DataPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DataPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumirePartener() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DenumirePartenerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumirePartener' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DenumirePartenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn_BP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUnitarIn_BPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn_BP' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUnitarIn_BPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIn' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pondere' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_TotalOfertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.Ofertare_TotalOfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_TotalOfertat' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.Ofertare_TotalOfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_Semnificativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.Ofertare_SemnificativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_Semnificativ' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.Ofertare_SemnificativColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
