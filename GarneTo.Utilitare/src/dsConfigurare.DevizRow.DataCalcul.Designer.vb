Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizRow
        Inherits Global.System.Data.DataRow
        
        Private tableDeviz As DevizDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCalcul() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataCalculColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCalcul' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCurs() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataCursColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCurs' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataCursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataEnergie() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataEnergieColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataEnergie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataEnergieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataInceput() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataInceputColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInceput' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataInceputColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataInceputCalculPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataInceputCalculPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInceputCalculPret' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataInceputCalculPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataIndiceTotal() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataIndiceTotalColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataIndiceTotal' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataIndiceTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPretCarburant() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataPretCarburantColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPretCarburant' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataPretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSalariuMediu() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataSalariuMediuColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSalariuMediu' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataSalariuMediuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSfarsit() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataSfarsitColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSfarsit' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataSfarsitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSfarsitCalculPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DataSfarsitCalculPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSfarsitCalculPret' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DataSfarsitCalculPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateMateriale() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.GreutateMaterialeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateMateriale' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.GreutateMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.IndexManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexManoperaArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.IndexManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexMaterialArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.IndexMaterialArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexMaterialArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.IndexMaterialArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexTransportArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.IndexTransportArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexTransportArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.IndexTransportArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexUtilajArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.IndexUtilajArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexUtilajArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.IndexUtilajArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialBeneficiar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.MaterialBeneficiarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaterialBeneficiar' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.MaterialBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.OreManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCarburant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.PretCarburantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCarburant' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.PretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretEnergie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.PretEnergieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretEnergie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.PretEnergieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ReadOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ReadOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReadOnly' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ReadOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reprezentativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ReprezentativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reprezentativ' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ReprezentativColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SalariuMediu() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SalariuMediuColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalariuMediu' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SalariuMediuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMan() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporManColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMan' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporManoperaArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporMatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMat' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMaterialArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporMaterialArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMaterialArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporMaterialArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTra() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporTraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTra' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporTraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTransportArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporTransportArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTransportArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporTransportArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUti() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporUtiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUti' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUtilajArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.SporUtilajArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUtilajArticol' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.SporUtilajArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipColectie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.TipColectieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipColectie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.TipColectieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareActuala() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareActualaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareActuala' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareActualaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareCalculata() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareCalculataColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareCalculata' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareCalculataColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
