Option Strict Off
Option Explicit On

Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretFrahtDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretFrahtDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretFrahtDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretFrahtDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaFrahtDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaFrahtDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaFrahtDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaFrahtDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataFrahtDecontare() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DataFrahtDecontareColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataFrahtDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DataFrahtDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarFrahtInDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretUnitarFrahtInDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarFrahtInDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretUnitarFrahtInDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareFrahtInDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ValoareFrahtInDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareFrahtInDecontare' in table 'Materiale' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ValoareFrahtInDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentActualizare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ProcentActualizareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentActualizare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ProcentActualizareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsultOfertaMat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ConsultOfertaMatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsultOfertaMat' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ConsultOfertaMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfertaNoua() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.OfertaNouaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OfertaNoua' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.OfertaNouaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Raport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.RaportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Raport' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.RaportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaNou() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretManoperaNouColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaNou' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretManoperaNouColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUtilajNou() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretUtilajNouColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUtilajNou' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretUtilajNouColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexPretReferinta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.IndexPretReferintaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexPretReferinta' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.IndexPretReferintaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPretSursa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codPretSursaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPretSursa' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codPretSursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvenientaResursa() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ProvenientaResursaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProvenientaResursa' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ProvenientaResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotaSubsol() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.NotaSubsolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotaSubsol' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.NotaSubsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManopera' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaPretManopera() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaPretManoperaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaPretManopera' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaPretManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AlteCheltuieli() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.AlteCheltuieliColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlteCheltuieli' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.AlteCheltuieliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaAlteCheltuieli() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaAlteCheltuieliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaAlteCheltuieli' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaAlteCheltuieliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretManoperaDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretManoperaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaPretManoperaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaPretManoperaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaPretManoperaDecontare' in table 'Materiale' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaPretManoperaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AlteCheltuieliDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.AlteCheltuieliDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlteCheltuieliDecontare' in table 'Materiale' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.AlteCheltuieliDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaAlteCheltuieliDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaAlteCheltuieliDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaAlteCheltuieliDecontare' in table 'Materiale' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaAlteCheltuieliDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumCarburantDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ConsumCarburantDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumCarburantDecontare' in table 'Materiale' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ConsumCarburantDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCarburantDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretCarburantDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCarburantDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretCarburantDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaCarburantDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaCarburantDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaCarburantDecontare' in table 'Materiale' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaCarburantDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSetarePretDecontare() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DataSetarePretDecontareColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSetarePretDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DataSetarePretDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup1OfertaDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codGrup1OfertaDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup1OfertaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codGrup1OfertaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup1OfertaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireGrup1OfertaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup1OfertaDecontare' in table 'Materiale' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireGrup1OfertaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup2OfertaDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codGrup2OfertaDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup2OfertaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codGrup2OfertaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup2OfertaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireGrup2OfertaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup2OfertaDecontare' in table 'Materiale' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireGrup2OfertaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireOfertaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireOfertaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireOfertaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireOfertaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SimbolOfertaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.SimbolOfertaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimbolOfertaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.SimbolOfertaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SursaPretDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.SursaPretDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SursaPretDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.SursaPretDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexPretReferintaDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.IndexPretReferintaDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexPretReferintaDecontare' in table 'Materiale' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.IndexPretReferintaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPretSursaDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codPretSursaDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPretSursaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codPretSursaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UMOfertaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.UMOfertaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UMOfertaDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.UMOfertaDecontareColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
