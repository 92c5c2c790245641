Option Strict Off
Option Explicit On

Partial Public Class dsConfigurareNew
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObiecteRow
        Inherits Global.System.Data.DataRow
        
        Private tableObiecte As ObiecteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataInceput() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataInceputColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInceput' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataInceputColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataInceputCalculPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataInceputCalculPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInceputCalculPret' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataInceputCalculPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataIndiceTotal() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataIndiceTotalColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataIndiceTotal' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataIndiceTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPretCarburant() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataPretCarburantColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPretCarburant' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataPretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSalariuMediu() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataSalariuMediuColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSalariuMediu' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataSalariuMediuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSfarsit() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataSfarsitColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSfarsit' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataSfarsitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSfarsitCalculPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DataSfarsitCalculPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSfarsitCalculPret' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DataSfarsitCalculPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Expanded() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.ExpandedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expanded' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.ExpandedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateMateriale() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.GreutateMaterialeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateMateriale' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.GreutateMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.IndexManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexManoperaArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.IndexManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexMaterialArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.IndexMaterialArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexMaterialArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.IndexMaterialArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexTransportArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.IndexTransportArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexTransportArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.IndexTransportArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexUtilajArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.IndexUtilajArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexUtilajArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.IndexUtilajArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialBeneficiar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.MaterialBeneficiarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaterialBeneficiar' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.MaterialBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.OreManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.PozitieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCarburant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.PretCarburantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCarburant' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.PretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretEnergie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.PretEnergieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretEnergie' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.PretEnergieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ReadOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.ReadOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReadOnly' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.ReadOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reprezentativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.ReprezentativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reprezentativ' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.ReprezentativColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SalariuMediu() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SalariuMediuColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalariuMediu' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SalariuMediuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMan() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporManColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMan' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporManoperaArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporMatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMat' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMaterialArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporMaterialArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMaterialArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporMaterialArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTra() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporTraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTra' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporTraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTransportArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporTransportArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTransportArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporTransportArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUti() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporUtiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUti' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUtilajArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.SporUtilajArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUtilajArticol' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.SporUtilajArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipColectie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.TipColectieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipColectie' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.TipColectieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.ValoareColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareActuala() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.ValoareActualaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareActuala' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.ValoareActualaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareCalculata() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObiecte.ValoareCalculataColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareCalculata' in table 'Obiecte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObiecte.ValoareCalculataColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
