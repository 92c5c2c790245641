Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CautareArticoleInDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SelectatInlocuire() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.SelectatInlocuireColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectatInlocuire' in table 'CautareArticoleInDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.SelectatInlocuireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As String
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.PozitieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'CautareArticoleInDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'CautareArticoleInDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'CautareArticoleInDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'CautareArticoleInDeviz' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'CautareArticoleInDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCautareArticoleInDeviz.CantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'CautareArticoleInDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCautareArticoleInDeviz.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodStructuraNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.codStructuraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodStructuraNull()
            Me(Me.tableCautareArticoleInDeviz.codStructuraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSelectatInlocuireNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.SelectatInlocuireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSelectatInlocuireNull()
            Me(Me.tableCautareArticoleInDeviz.SelectatInlocuireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tableCautareArticoleInDeviz.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSimbolNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.SimbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSimbolNull()
            Me(Me.tableCautareArticoleInDeviz.SimbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableCautareArticoleInDeviz.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireAlternativaNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.DenumireAlternativaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireAlternativaNull()
            Me(Me.tableCautareArticoleInDeviz.DenumireAlternativaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUMNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.UMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUMNull()
            Me(Me.tableCautareArticoleInDeviz.UMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableCautareArticoleInDeviz.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableCautareArticoleInDeviz.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DevizeSituatiiPlataRow
        Inherits Global.System.Data.DataRow
        
        Private tableDevizeSituatiiPlata As DevizeSituatiiPlataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDevizeSituatiiPlata = CType(Me.Table,DevizeSituatiiPlataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codStructura() As Long
            Get
                Return CType(Me(Me.tableDevizeSituatiiPlata.codStructuraColumn),Long)
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.codStructuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codParinte() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.codParinteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codParinte' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.codParinteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrCrt() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.NrCrtColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrCrt' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.NrCrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property culoareFont() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.culoareFontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'culoareFont' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.culoareFontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DevizeOfertate() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.DevizeOfertateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DevizeOfertate' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.DevizeOfertateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AtasatDecont() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.AtasatDecontColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AtasatDecont' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.AtasatDecontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecapitulatiaDeviz() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RecapitulatiaDevizColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecapitulatiaDeviz' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RecapitulatiaDevizColumn) = value
            End Set
        End Property
        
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuroDeviz' in table 'DevizeSituatiiPlata' is DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchimbatRecapitulatiaDecont' in table 'DevizeSituatiiPlata' i"& _ 
                            "s DBNull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecapitulatiaDecont' in table 'DevizeSituatiiPlata' is DBNull"& _ 
                            ".", e)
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
        Public Property RealizatActual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatActualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatActual' in table 'DevizeSituatiiPlata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatActualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatProcentual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevizeSituatiiPlata.RealizatProcentualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatProcentual' in table 'DevizeSituatiiPlata' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDevizeSituatiiPlata.RealizatProcentualColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
