Option Strict Off
Option Explicit On

Partial Public Class dsReorganizareActivitati
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporManDeviz() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporManDevizColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporManDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporManDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUtiDeviz() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporUtiDevizColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUtiDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporUtiDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTrDeviz() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporTrDevizColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTrDeviz' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporTrDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatie() As Long
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.codRecapitulatieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codRecapitulatie' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.codRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaLucru() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.MonedaLucruColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaLucru' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.MonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SimbolAfisat() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SimbolAfisatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimbolAfisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SimbolAfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarMonedaLucru' in table 'corpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateFaraSpor() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CantitateFaraSporColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateFaraSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CantitateFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateCuSpor() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CantitateCuSporColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CantitateCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarMaterialeMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarMaterialeMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarMaterialeMonedaLucru' in table 'corpDeviz' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarMaterialeMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarManoperaMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarManoperaMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarManoperaMonedaLucru' in table 'corpDeviz' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarManoperaMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarUtilajMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarUtilajMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarUtilajMonedaLucru' in table 'corpDeviz' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarUtilajMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarTransportMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarTransportMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarTransportMonedaLucru' in table 'corpDeviz' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarTransportMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarAfisatMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarAfisatMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarAfisatMonedaLucru' in table 'corpDeviz' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarAfisatMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateTotalaMateriale() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.GreutateTotalaMaterialeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateTotalaMateriale' in table 'corpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.GreutateTotalaMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretAutoMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretAutoMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretAutoMonedaLucru' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretAutoMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipCorectat() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.TipCorectatColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipCorectat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.TipCorectatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarMaterialeArticolMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarMaterialeArticolMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarMaterialeArticolMonedaLucru' in table 'corpDevi"& _ 
                            "z' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarMaterialeArticolMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarManoperaArticolMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarManoperaArticolMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarManoperaArticolMonedaLucru' in table 'corpDevi"& _ 
                            "z' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarManoperaArticolMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarUtilajArticolMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarUtilajArticolMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarUtilajArticolMonedaLucru' in table 'corpDeviz' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarUtilajArticolMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarTransportArticolMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUnitarTransportArticolMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarTransportArticolMonedaLucru' in table 'corpDevi"& _ 
                            "z' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUnitarTransportArticolMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretMaterialeMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretMaterialeMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretMaterialeMonedaLucru' in table 'corpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretMaterialeMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretMaterialeCuSporDevizMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretMaterialeCuSporDevizMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretMaterialeCuSporDevizMonedaLucru' in table 'corpDeviz' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretMaterialeCuSporDevizMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretManoperaMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaMonedaLucru' in table 'corpDeviz' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretManoperaMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaCuSporDevizMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretManoperaCuSporDevizMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaCuSporDevizMonedaLucru' in table 'corpDeviz' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretManoperaCuSporDevizMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUtilajMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUtilajMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUtilajMonedaLucru' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUtilajMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUtilajCuSporDevizMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretUtilajCuSporDevizMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUtilajCuSporDevizMonedaLucru' in table 'corpDeviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretUtilajCuSporDevizMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTransportMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretTransportMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTransportMonedaLucru' in table 'corpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretTransportMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTransportCuSporDevizMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretTransportCuSporDevizMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTransportCuSporDevizMonedaLucru' in table 'corpDeviz' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretTransportCuSporDevizMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotalMonedaLucru() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.PretTotalMonedaLucruColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotalMonedaLucru' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.PretTotalMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirMat() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IndDirMatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirMat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IndDirMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirMan() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IndDirManColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirMan' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IndDirManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirUti() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IndDirUtiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirUti' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IndDirUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirTr() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.IndDirTrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirTr' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.IndDirTrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltIndir() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CheltIndirColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltIndir' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CheltIndirColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
