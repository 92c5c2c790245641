Option Strict Off
Option Explicit On

Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ManoperaRow
        Inherits Global.System.Data.DataRow
        
        Private tableManopera As ManoperaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIn' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pondere' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.codGrup1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup1' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.codGrup1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup1() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.DenumireGrup1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup1' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.DenumireGrup1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.codGrup2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup2' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.codGrup2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup2() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.DenumireGrup2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup2' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.DenumireGrup2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret449() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Pret449Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret449' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Pret449Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SursaPret() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.SursaPretColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SursaPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.SursaPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codSursa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.codSursaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codSursa' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.codSursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateRealizata() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.CantitateRealizataColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateRealizata' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.CantitateRealizataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateSuplimentara() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.CantitateSuplimentaraColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateSuplimentara' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.CantitateSuplimentaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateRenuntata() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.CantitateRenuntataColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateRenuntata' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.CantitateRenuntataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CoeficientRevizuire() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.CoeficientRevizuireColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoeficientRevizuire' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.CoeficientRevizuireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.PretUnitarDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.PretUnitarDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.MonedaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.MonedaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataDecontare() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.DataDecontareColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.DataDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarInDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.PretUnitarInDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarInDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.PretUnitarInDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareInDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.ValoareInDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareInDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.ValoareInDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentActualizare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.ProcentActualizareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentActualizare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.ProcentActualizareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaNou() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableManopera.PretManoperaNouColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaNou' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.PretManoperaNouColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexPretReferinta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.IndexPretReferintaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexPretReferinta' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.IndexPretReferintaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvenientaResursa() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.ProvenientaResursaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProvenientaResursa' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.ProvenientaResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codBazaPret() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.codBazaPretColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codBazaPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.codBazaPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotaSubsol() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.NotaSubsolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotaSubsol' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.NotaSubsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Index2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index2' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Index2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSetarePretDecontare() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.DataSetarePretDecontareColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSetarePretDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.DataSetarePretDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SursaPretDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.SursaPretDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SursaPretDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.SursaPretDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexPretReferintaDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.IndexPretReferintaDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexPretReferintaDecontare' in table 'Manopera' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.IndexPretReferintaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPretSursaDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableManopera.codPretSursaDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPretSursaDecontare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.codPretSursaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipPretAfisat() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.TipPretAfisatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipPretAfisat' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.TipPretAfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Spor2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor2' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Spor2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodResursaNouNull() As Boolean
            Return Me.IsNull(Me.tableManopera.codResursaNouColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodResursaNouNull()
            Me(Me.tableManopera.codResursaNouColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodStructuraNull() As Boolean
            Return Me.IsNull(Me.tableManopera.codStructuraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodStructuraNull()
            Me(Me.tableManopera.codStructuraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tableManopera.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tableManopera.TipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsConsumCarburantNull() As Boolean
            Return Me.IsNull(Me.tableManopera.ConsumCarburantColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetConsumCarburantNull()
            Me(Me.tableManopera.ConsumCarburantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodNull() As Boolean
            Return Me.IsNull(Me.tableManopera.CodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodNull()
            Me(Me.tableManopera.CodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableManopera.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableManopera.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireAlternativaNull() As Boolean
            Return Me.IsNull(Me.tableManopera.DenumireAlternativaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireAlternativaNull()
            Me(Me.tableManopera.DenumireAlternativaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUMNull() As Boolean
            Return Me.IsNull(Me.tableManopera.UMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUMNull()
            Me(Me.tableManopera.UMColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
