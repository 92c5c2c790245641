Option Strict Off
Option Explicit On

Partial Public Class dsReorganizareActivitati
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Profit() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.ProfitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Profit' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.ProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.TVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVA' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.TVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretMaterialeCuRecapitulatieMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretMaterialeCuRecapitulatieMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretMaterialeCuRecapitulatieMonedaLucru' in table 'corpD"& _ 
                            "eviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretMaterialeCuRecapitulatieMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaCuRecapitulatieMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretManoperaCuRecapitulatieMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaCuRecapitulatieMonedaLucru' in table 'corpDe"& _ 
                            "viz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretManoperaCuRecapitulatieMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUtilajCuRecapitulatieMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUtilajCuRecapitulatieMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUtilajCuRecapitulatieMonedaLucru' in table 'corpDevi"& _ 
                            "z' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUtilajCuRecapitulatieMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTransportCuRecapitulatieMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretTransportCuRecapitulatieMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTransportCuRecapitulatieMonedaLucru' in table 'corpD"& _ 
                            "eviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretTransportCuRecapitulatieMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotalCuRecapitulatieMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretTotalCuRecapitulatieMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotalCuRecapitulatieMonedaLucru' in table 'corpDevi"& _ 
                            "z' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretTotalCuRecapitulatieMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieRapoarte() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PozitieRapoarteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PozitieRapoarte' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PozitieRapoarteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Realizat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nerealizat() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.NerealizatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nerealizat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.NerealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Precedent() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PrecedentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Precedent' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PrecedentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateDeviz() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CantitateDevizColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CantitateDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UMDeviz() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.UMDevizColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UMDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.UMDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalOreManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.TotalOreManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOreManoperaArticol' in table 'corpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.TotalOreManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalGreutateMaterialeArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.TotalGreutateMaterialeArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalGreutateMaterialeArticol' in table 'corpDeviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.TotalGreutateMaterialeArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuroDeviz() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CursEuroDevizColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuroDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CursEuroDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuroObiect() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CursEuroObiectColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuroObiect' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CursEuroObiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuroInvestitie() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CursEuroInvestitieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuroInvestitie' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CursEuroInvestitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieInArticol() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PozitieInArticolColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PozitieInArticol' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PozitieInArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mutat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.MutatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mutat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.MutatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selectat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SelectatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selectat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SelectatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipCorpDeviz() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.TipCorpDevizColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipCorpDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.TipCorpDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatArticol' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatInArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatInArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatInArticol' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatInArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codTermen() As Long
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.codTermenColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codTermen' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.codTermenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Termen() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.TermenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Termen' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.TermenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodObiect() As Long
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CodObiectColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodObiect' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CodObiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codNC() As Long
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.codNCColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codNC' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.codNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodDevizNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.CodDevizColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodDevizNull()
            Me(Me.tablecorpDeviz.CodDevizColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tablecorpDeviz.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieGrupNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.PozitieGrupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieGrupNull()
            Me(Me.tablecorpDeviz.PozitieGrupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProvenientaNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.ProvenientaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProvenientaNull()
            Me(Me.tablecorpDeviz.ProvenientaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tablecorpDeviz.TipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodArticolNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.CodArticolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodArticolNull()
            Me(Me.tablecorpDeviz.CodArticolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodResursaNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.codResursaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodResursaNull()
            Me(Me.tablecorpDeviz.codResursaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateArticolNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.CantitateArticolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateArticolNull()
            Me(Me.tablecorpDeviz.CantitateArticolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateInArticolNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.CantitateInArticolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateInArticolNull()
            Me(Me.tablecorpDeviz.CantitateInArticolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporMatNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.SporMatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSporMatNull()
            Me(Me.tablecorpDeviz.SporMatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporManNull() As Boolean
            Return Me.IsNull(Me.tablecorpDeviz.SporManColumn)
        End Function
        
    End Class
    
End Class
