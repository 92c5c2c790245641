Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpCorpDevizRow
        Inherits Global.System.Data.DataRow
        
        Private tabletmpCorpDeviz As tmpCorpDevizDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CntDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.CntDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CntDB' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.CntDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.CantitateCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateCuSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.CantitateCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltIndirUti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.CheltIndirUtiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltIndirUti' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.CheltIndirUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDecont() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.codDecontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDecont' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.codDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDeviz() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.CodDevizColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodDeviz' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.CodDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodNC() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.CodNCColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodNC' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.CodNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codTermen() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.codTermenColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codTermen' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.codTermenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poz_SF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Poz_SFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poz_SF' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Poz_SFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poz_0() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Poz_0Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poz_0' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Poz_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poz_1() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Poz_1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poz_1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Poz_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Explicitat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ExplicitatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Explicitat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ExplicitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Expandat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ExpandatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expandat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ExpandatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateTotalaMateriale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.GreutateTotalaMaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateTotalaMateriale' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.GreutateTotalaMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirUti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.IndDirUtiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirUti' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.IndDirUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotaSubsol() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.NotaSubsolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotaSubsol' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.NotaSubsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrNotaSubsol() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.nrNotaSubsolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrNotaSubsol' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.nrNotaSubsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrNotaSubsolNumeric() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.nrNotaSubsolNumericColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrNotaSubsolNumeric' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.nrNotaSubsolNumericColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieRapoarte() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PozitieRapoarteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PozitieRapoarte' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PozitieRapoarteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretManoperaMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretManoperaMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretManoperaMonedaLucru' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretManoperaMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretMaterialeMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretMaterialeMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretMaterialeMonedaLucru' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretMaterialeMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTransportMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTransportMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTransportMonedaLucru' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTransportMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarManoperaMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUnitarManoperaMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarManoperaMonedaLucru' in table 'tmpCorpDeviz' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUnitarManoperaMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarMaterialeMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUnitarMaterialeMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarMaterialeMonedaLucru' in table 'tmpCorpDeviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUnitarMaterialeMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarMaterialMaruntMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUnitarMaterialMaruntMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarMaterialMaruntMonedaLucru' in table 'tmpCorpDeviz' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUnitarMaterialMaruntMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarTransportMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUnitarTransportMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarTransportMonedaLucru' in table 'tmpCorpDeviz' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUnitarTransportMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarUtilajMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUnitarUtilajMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarUtilajMonedaLucru' in table 'tmpCorpDeviz' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUnitarUtilajMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUtilajMonedaLucru() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUtilajMonedaLucruColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUtilajMonedaLucru' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUtilajMonedaLucruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProfitUti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ProfitUtiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitUti' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ProfitUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Provenienta() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.ProvenientaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Provenienta' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.ProvenientaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SimbolAfisat() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SimbolAfisatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimbolAfisat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SimbolAfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sursa() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.SursaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sursa' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.SursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Termen() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TermenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Termen' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TermenColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
