Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ManoperaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuro' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.DataPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.DataPretColumn) = value
            End Set
        End Property
        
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
        Public Property PretUnitarIn_BP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.PretUnitarIn_BPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn_BP' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.PretUnitarIn_BPColumn) = value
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
        Public Property Ofertare_TotalOfertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_TotalOfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_TotalOfertat' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_TotalOfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_Semnificativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_SemnificativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_Semnificativ' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_SemnificativColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_SursaPret() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_SursaPretColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_SursaPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_SursaPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_DataSetarePret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_DataSetarePretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_DataSetarePret' in table 'Manopera' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_DataSetarePretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_Pret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_PretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_Pret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_PretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_SporPret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_SporPretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_SporPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_SporPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_PretCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_PretCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_PretCuSpor' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_PretCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_Moneda' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_CursEuro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_CursEuro' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_DataPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_DataPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_DataPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_DataPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_PretUnitarIn' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_ValoareIn' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertare_Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Ofertare_PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertare_Pondere' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Ofertare_PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalOfertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.TotalOfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOfertat' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.TotalOfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.RenuntatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnterior' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.RenuntatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.RenuntatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Renuntat' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.RenuntatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.RealizatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnterior' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.RealizatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.RealizatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Realizat' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.RealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.RestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rest' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.RestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalAdaugat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.TotalAdaugatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalAdaugat' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.TotalAdaugatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_DataSetarePret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_DataSetarePretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_DataSetarePret' in table 'Manopera' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_DataSetarePretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_PretOfertare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_PretOfertareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_PretOfertare' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_PretOfertareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_Pret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_PretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_Pret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_PretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_SporPret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_SporPretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_SporPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_SporPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_PretCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_PretCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_PretCuSpor' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_PretCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_Moneda' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_CursEuro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_CursEuro' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_DataPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_DataPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_DataPret' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_DataPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_PretUnitarIn' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Decontare_ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableManopera.Decontare_ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decontare_ValoareIn' in table 'Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManopera.Decontare_ValoareInColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
