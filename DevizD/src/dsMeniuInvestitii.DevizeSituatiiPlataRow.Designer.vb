Option Strict Off
Option Explicit On

Partial Public Class dsMeniuInvestitii
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizeSituatiiPlataRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVADeviz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.TVADevizColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVADeviz' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.TVADevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuroDeviz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.CursEuroDevizColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuroDeviz' in table 'DevizeSituatiiPlata' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.CursEuroDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCursDeviz() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.DataCursDevizColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCursDeviz' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.DataCursDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchimbatRecapitulatiaDecont() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.SchimbatRecapitulatiaDecontColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchimbatRecapitulatiaDecont' in table 'DevizeSituatiiPlata'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.SchimbatRecapitulatiaDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecapitulatiaDecont() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RecapitulatiaDecontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecapitulatiaDecont' in table 'DevizeSituatiiPlata' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RecapitulatiaDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVADecont() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.TVADecontColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVADecont' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.TVADecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuroDecont() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.CursEuroDecontColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuroDecont' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.CursEuroDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCursDecont() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.DataCursDecontColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCursDecont' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.DataCursDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipActualizare() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.TipActualizareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipActualizare' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.TipActualizareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.OfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.OfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RenuntatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnterior' in table 'DevizeSituatiiPlata' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RenuntatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRenuntatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRenuntatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRenuntatAnterior' in table 'DevizeSituatiiPlata' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRenuntatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RenuntatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Renuntat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RenuntatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRenuntat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRenuntatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRenuntat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRenuntatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnterior' in table 'DevizeSituatiiPlata' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRealizatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRealizatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRealizatAnterior' in table 'DevizeSituatiiPlata' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRealizatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Realizat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRealizat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRealizatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRealizat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Adaugat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.AdaugatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adaugat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.AdaugatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rest' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRest' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RestEstimat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RestEstimatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RestEstimat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RestEstimatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRestEstimat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRestEstimatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRestEstimat' in table 'DevizeSituatiiPlata' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRestEstimatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatEstimat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatEstimatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatEstimat' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatEstimatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentRealizatEstimat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.ProcentRealizatEstimatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentRealizatEstimat' in table 'DevizeSituatiiPlata' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.ProcentRealizatEstimatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatRest() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatRestColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatRest' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatRestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatDeloc() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatDelocColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatDeloc' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatDelocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipDecont() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.TipDecontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipDecont' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.TipDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatieDecont() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.codRecapitulatieDecontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codRecapitulatieDecont' in table 'DevizeSituatiiPlata' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.codRecapitulatieDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatieDeviz() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.codRecapitulatieDevizColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codRecapitulatieDeviz' in table 'DevizeSituatiiPlata' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.codRecapitulatieDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AltiParametriiDecont() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.AltiParametriiDecontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AltiParametriiDecont' in table 'DevizeSituatiiPlata' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.AltiParametriiDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NecesarSetareCantitatiDecontateArticol() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.NecesarSetareCantitatiDecontateArticolColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NecesarSetareCantitatiDecontateArticol' in table 'DevizeSituat"& _ 
                            "iiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.NecesarSetareCantitatiDecontateArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodParinteNull() As Boolean
            Return Me.IsNull(Me.tableDevizeSituatiiPlata.codParinteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodParinteNull()
            Me(Me.tableDevizeSituatiiPlata.codParinteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodStructuraDecontNull() As Boolean
            Return Me.IsNull(Me.tableDevizeSituatiiPlata.codStructuraDecontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodStructuraDecontNull()
            Me(Me.tableDevizeSituatiiPlata.codStructuraDecontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNrCrtNull() As Boolean
            Return Me.IsNull(Me.tableDevizeSituatiiPlata.NrCrtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNrCrtNull()
            Me(Me.tableDevizeSituatiiPlata.NrCrtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNivelNull() As Boolean
            Return Me.IsNull(Me.tableDevizeSituatiiPlata.NivelColumn)
        End Function
        
    End Class
    
End Class
