Option Strict Off
Option Explicit On

Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UtilajRow
        Inherits Global.System.Data.DataRow
        
        Private tableUtilaj As UtilajDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateSporita() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateSporitaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateSporita' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateSporitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StringCalcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.StringCalculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StringCalcul' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.StringCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUnitarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitar' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUnitarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Furnizor() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.FurnizorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Furnizor' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.FurnizorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIn' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pondere' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSetarePret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DataSetarePretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSetarePret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DataSetarePretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPartener() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.codPartenerColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPartener' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.codPartenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret449() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.Pret449Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret449' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.Pret449Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCarburant() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretCarburantColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCarburant' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaCarburant() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.MonedaCarburantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaCarburant' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.MonedaCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SimbolOferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SimbolOfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SimbolOferta' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SimbolOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SursaPret() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.SursaPretColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SursaPret' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.SursaPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipUtilaj() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.TipUtilajColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipUtilaj' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.TipUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codSursa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.codSursaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codSursa' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.codSursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireOferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DenumireOfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireOferta' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DenumireOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UMOferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.UMOfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UMOferta' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.UMOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateRealizata() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateRealizataColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateRealizata' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateRealizataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateSuplimentara() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateSuplimentaraColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateSuplimentara' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateSuplimentaraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateRenuntata() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CantitateRenuntataColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateRenuntata' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CantitateRenuntataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CoeficientRevizuire() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.CoeficientRevizuireColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CoeficientRevizuire' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.CoeficientRevizuireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StringCalculDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.StringCalculDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StringCalculDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.StringCalculDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUnitarDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUnitarDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.MonedaDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.MonedaDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataDecontare() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.DataDecontareColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.DataDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FurnizorDecontare() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.FurnizorDecontareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FurnizorDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.FurnizorDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarInDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUnitarInDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarInDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUnitarInDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareInDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.ValoareInDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareInDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.ValoareInDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPartenerDecontare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.codPartenerDecontareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPartenerDecontare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.codPartenerDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProcentActualizare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.ProcentActualizareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcentActualizare' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.ProcentActualizareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUtilajNou() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUtilaj.PretUtilajNouColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUtilajNou' in table 'Utilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtilaj.PretUtilajNouColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
