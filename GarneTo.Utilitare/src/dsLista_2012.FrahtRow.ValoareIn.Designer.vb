Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FrahtRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIn' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pondere' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_TotalOfertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_TotalOfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_TotalOfertat' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_TotalOfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_DistantaAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_DistantaAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_DistantaAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_DistantaAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_DenumireAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_DenumireAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_DenumireAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_DenumireAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_TipAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_TipAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_TipAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_TipAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_ProprietateAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_ProprietateAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_ProprietateAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_ProprietateAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_VitezaAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_VitezaAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_VitezaAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_VitezaAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_CapacitateAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_CapacitateAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_CapacitateAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_CapacitateAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_StringCalcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_StringCalculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_StringCalcul' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_StringCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_PretAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_PretAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_PretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_PretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_SporPretAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_SporPretAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_SporPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_SporPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_PretAutoCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_PretAutoCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_PretAutoCuSpor' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_PretAutoCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_MonedaPretAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_MonedaPretAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_MonedaPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_MonedaPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_CursEuro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_CursEuro' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_DataPretAuto() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_DataPretAutoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_DataPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_DataPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_PretUnitarIn' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_ValoareIn' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Ofertare_PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_Pondere' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Ofertare_PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalOfertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.TotalOfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOfertat' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.TotalOfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.RenuntatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnterior' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.RenuntatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.RenuntatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Renuntat' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.RenuntatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.RealizatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnterior' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.RealizatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.RealizatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Realizat' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.RealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.RestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rest' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.RestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalAdaugat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.TotalAdaugatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalAdaugat' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.TotalAdaugatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_DistantaAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_DistantaAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_DistantaAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_DistantaAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_DenumireAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_DenumireAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_DenumireAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_DenumireAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_TipAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_TipAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_TipAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_TipAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_ProprietateAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_ProprietateAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_ProprietateAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_ProprietateAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_VitezaAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_VitezaAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_VitezaAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_VitezaAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_CapacitateAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_CapacitateAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_CapacitateAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_CapacitateAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_StringCalcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_StringCalculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_StringCalcul' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_StringCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_PretAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_PretAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_PretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_PretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_SporPretAuto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_SporPretAutoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_SporPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_SporPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_PretAutoCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_PretAutoCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_PretAutoCuSpor' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_PretAutoCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_MonedaPretAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableFraht.Decontare_MonedaPretAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_MonedaPretAuto' in table 'Fraht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFraht.Decontare_MonedaPretAutoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
