Partial Public Class dsConfigurareNew
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Expanded() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ExpandedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expanded' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ExpandedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateMateriale() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.GreutateMaterialeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateMateriale' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.GreutateMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.IndexManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexManoperaArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.IndexManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexMaterialArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.IndexMaterialArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexMaterialArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.IndexMaterialArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexTransportArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.IndexTransportArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexTransportArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.IndexTransportArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexUtilajArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.IndexUtilajArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexUtilajArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.IndexUtilajArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialBeneficiar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.MaterialBeneficiarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaterialBeneficiar' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.MaterialBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevize.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.OreManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevize.PozitieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCarburant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.PretCarburantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCarburant' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.PretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretEnergie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.PretEnergieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretEnergie' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.PretEnergieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ReadOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ReadOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReadOnly' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ReadOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reprezentativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ReprezentativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reprezentativ' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ReprezentativColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SalariuMediu() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SalariuMediuColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalariuMediu' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SalariuMediuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMan() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporManColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMan' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporManoperaArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporManoperaArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporManoperaArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporMatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMat' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMaterialArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporMaterialArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMaterialArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporMaterialArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTra() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporTraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTra' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporTraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTransportArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporTransportArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTransportArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporTransportArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUti() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporUtiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUti' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUtilajArticol() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.SporUtilajArticolColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUtilajArticol' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.SporUtilajArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipColectie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevize.TipColectieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipColectie' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.TipColectieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareActuala() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareActualaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareActuala' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareActualaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareCalculata() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareCalculataColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareCalculata' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareCalculataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimata() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareEstimataColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimata' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareEstimataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareEstimataManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataManopera' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareEstimataManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataMaterial() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareEstimataMaterialColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataMaterial' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareEstimataMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataTransport() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareEstimataTransportColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataTransport' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareEstimataTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataUtilaj() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareEstimataUtilajColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataUtilaj' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareEstimataUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIndiceTotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareIndiceTotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIndiceTotal' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareIndiceTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIndiceTotalCarburant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevize.ValoareIndiceTotalCarburantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIndiceTotalCarburant' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.ValoareIndiceTotalCarburantColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
