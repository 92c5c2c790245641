Option Strict Off
Option Explicit On

Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimata() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareEstimataColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimata' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareEstimataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareEstimataManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataManopera' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareEstimataManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataMaterial() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareEstimataMaterialColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataMaterial' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareEstimataMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataTransport() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareEstimataTransportColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataTransport' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareEstimataTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareEstimataUtilaj() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareEstimataUtilajColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareEstimataUtilaj' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareEstimataUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIndiceTotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareIndiceTotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIndiceTotal' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareIndiceTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIndiceTotalCarburant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareIndiceTotalCarburantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIndiceTotalCarburant' in table 'Deviz' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareIndiceTotalCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIndiceTotalEnergie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareIndiceTotalEnergieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIndiceTotalEnergie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareIndiceTotalEnergieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapitulatie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.ValoareRecapitulatieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapitulatie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.ValoareRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Beneficiar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.BeneficiarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Beneficiar' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.BeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WBS() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.WBSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WBS' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.WBSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TIP_WBS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.TIP_WBSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIP_WBS' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.TIP_WBSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WBS_Obiect() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.WBS_ObiectColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WBS_Obiect' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.WBS_ObiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WBS_Deviz() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.WBS_DevizColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WBS_Deviz' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.WBS_DevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dictionar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DictionarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dictionar' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DictionarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property titluProiect() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.titluProiectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'titluProiect' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.titluProiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrProiect() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.nrProiectColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrProiect' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.nrProiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property titluPlansa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.titluPlansaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'titluPlansa' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.titluPlansaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrPlansa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.nrPlansaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrPlansa' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.nrPlansaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Faza() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.FazaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Faza' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.FazaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenBeneficiar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DenBeneficiarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenBeneficiar' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DenBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenExecutant() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DenExecutantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenExecutant' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DenExecutantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenSubcontractant() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DenSubcontractantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenSubcontractant' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DenSubcontractantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenProiectant() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.DenProiectantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenProiectant' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.DenProiectantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Recapitulatie() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.RecapitulatieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recapitulatie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.RecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.PozitieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tva() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.TvaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tva' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.TvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipMaterialBeneficiar() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.TipMaterialBeneficiarColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipMaterialBeneficiar' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.TipMaterialBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrProiect1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.nrProiect1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrProiect1' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.nrProiect1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrPlansa1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.nrPlansa1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrPlansa1' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.nrPlansa1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipMaterialBeneficiar1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDeviz.TipMaterialBeneficiar1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipMaterialBeneficiar1' in table 'Deviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeviz.TipMaterialBeneficiar1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableDeviz.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltDirManoperaNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CheltDirManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltDirManoperaNull()
            Me(Me.tableDeviz.CheltDirManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltDirMaterialNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CheltDirMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltDirMaterialNull()
            Me(Me.tableDeviz.CheltDirMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltDirTransportNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CheltDirTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltDirTransportNull()
            Me(Me.tableDeviz.CheltDirTransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltDirUtilajNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CheltDirUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltDirUtilajNull()
            Me(Me.tableDeviz.CheltDirUtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltDirUtilajElectricNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CheltDirUtilajElectricColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltDirUtilajElectricNull()
            Me(Me.tableDeviz.CheltDirUtilajElectricColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCheltDirUtilajTermicNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CheltDirUtilajTermicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCheltDirUtilajTermicNull()
            Me(Me.tableDeviz.CheltDirUtilajTermicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDictionarNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.codDictionarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDictionarNull()
            Me(Me.tableDeviz.codDictionarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodPretInitialNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.codPretInitialColumn)
        End Function
        
    End Class
    
End Class
