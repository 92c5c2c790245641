Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UtilajRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_DataSetarePretNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_DataSetarePretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_DataSetarePretNull()
            Me(Me.tableUtilaj.Decontare_DataSetarePretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretOfertareNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_PretOfertareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretOfertareNull()
            Me(Me.tableUtilaj.Decontare_PretOfertareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_PretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretNull()
            Me(Me.tableUtilaj.Decontare_PretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_SporPretNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_SporPretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_SporPretNull()
            Me(Me.tableUtilaj.Decontare_SporPretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretCuSporNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_PretCuSporColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretCuSporNull()
            Me(Me.tableUtilaj.Decontare_PretCuSporColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_MonedaNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_MonedaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_MonedaNull()
            Me(Me.tableUtilaj.Decontare_MonedaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_CursEuroNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_CursEuroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_CursEuroNull()
            Me(Me.tableUtilaj.Decontare_CursEuroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_DataPretNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_DataPretColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_DataPretNull()
            Me(Me.tableUtilaj.Decontare_DataPretColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_DenumirePartenerNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_DenumirePartenerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_DenumirePartenerNull()
            Me(Me.tableUtilaj.Decontare_DenumirePartenerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PretUnitarInNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_PretUnitarInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PretUnitarInNull()
            Me(Me.tableUtilaj.Decontare_PretUnitarInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_ValoareInNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_ValoareInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_ValoareInNull()
            Me(Me.tableUtilaj.Decontare_ValoareInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_PondereNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_PondereColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_PondereNull()
            Me(Me.tableUtilaj.Decontare_PondereColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDecontare_IndiceActualizareNull() As Boolean
            Return Me.IsNull(Me.tableUtilaj.Decontare_IndiceActualizareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDecontare_IndiceActualizareNull()
            Me(Me.tableUtilaj.Decontare_IndiceActualizareColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FrahtRow
        Inherits Global.System.Data.DataRow
        
        Private tableFraht As FrahtDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFraht = CType(Me.Table,FrahtDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selectat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFraht.SelectatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selectat' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.SelectatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeSters() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DeStersColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeSters' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DeStersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumarResurse() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFraht.NumarResurseColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumarResurse' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.NumarResurseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrupaMateriale() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DenumireGrupaMaterialeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrupaMateriale' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DenumireGrupaMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.GreutateFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateFaraSpor' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.GreutateFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.CantitateCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateCuSpor' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.CantitateCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.GreutateCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateCuSpor' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.GreutateCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DistantaAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DistantaAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DistantaAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DistantaAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DenumireAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DenumireAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPretManual() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DataPretManualColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPretManual' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DataPretManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.TipAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.TipAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProprietateAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.ProprietateAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProprietateAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.ProprietateAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VitezaAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.VitezaAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VitezaAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.VitezaAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CapacitateAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.CapacitateAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapacitateAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.CapacitateAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StringCalcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.StringCalculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StringCalcul' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.StringCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.PretAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.PretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporPret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.SporPretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporPret' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.SporPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretAutoCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.PretAutoCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretAutoCuSpor' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.PretAutoCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaPretAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.MonedaPretAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.MonedaPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuro' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPretAuto() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFraht.DataPretAutoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.DataPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn_BP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.PretUnitarIn_BPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn_BP' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.PretUnitarIn_BPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
