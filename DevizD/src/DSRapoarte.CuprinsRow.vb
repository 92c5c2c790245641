' Gives rows of several report tables typed access to their cells. Each property reads a cell
' through the row indexer, converts it with CType to a .NET type, and writes values back the same
' way. Each IsXNull/SetXNull pair tests or stores DBNull for one column. CuprinsRow and
' NormeExplicitateRow cache their owning typed table in the constructor, and their accessors take
' column objects from that cache. Because a getter on a DBNull cell throws StrongTypingException,
' callers must check the matching IsXNull method before reading any cell that may be empty.
Option Compare Text

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FisaTehnicaRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Stores DBNull in the ParametriiProducator cell of a FisaTehnica row. The
        ''' DebuggerNonUserCode attribute on this and every other accessor here makes the debugger
        ''' step over these members by default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParametriiProducatorNull()
            ' Writing through the row indexer raises the table's ColumnChanging and ColumnChanged
            ' events, and marks an Unchanged row as Modified. Convert.DBNull is the same singleton
            ' as DBNull.Value.
            Me(Me.tableFisaTehnica.ParametriiProducatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSpecificatiiProducatorNull() As Boolean
            ' Returns True only when the cell holds DBNull. An empty string is a real value, so a
            ' cell containing "" gives False here.
            Return Me.IsNull(Me.tableFisaTehnica.SpecificatiiProducatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSpecificatiiProducatorNull()
            ' After this call, IsSpecificatiiProducatorNull returns True until a new value is
            ' assigned to the same column.
            Me(Me.tableFisaTehnica.SpecificatiiProducatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAlteProducatorNull() As Boolean
            ' Checks the cell itself, so it works even when a typed getter for this column would
            ' throw on the same row.
            Return Me.IsNull(Me.tableFisaTehnica.AlteProducatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAlteProducatorNull()
            ' Clearing a cell this way counts as an edit like any other assignment. The row's
            ' state and its original and current versions change exactly as they would for a
            ' normal value.
            Me(Me.tableFisaTehnica.AlteProducatorColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CuprinsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Holds the owning table in its typed form and is set once in the constructor. Every
        ''' property and null helper of CuprinsRow reads its DataColumn objects from it, so cells
        ''' are addressed by column object rather than by column name.
        ''' </summary>
        Private tableCuprins As CuprinsDataTable
        
        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so code outside the assembly
        ''' cannot build a CuprinsRow directly. Rows come from the table's row-creation path, which
        ''' supplies the builder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the row's table is a CuprinsDataTable. With any other
            ' table type, CType throws InvalidCastException here, before any column is touched.
            Me.tableCuprins = CType(Me.Table,CuprinsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capitol() As String
            Get
                ' This pattern is shared by every typed getter in the file: fetch the boxed cell,
                ' convert it with CType, and rethrow any InvalidCastException as
                ' StrongTypingException with the original as the inner exception. For example, a
                ' row whose Capitol cell is DBNull throws here, while IsCapitolNull returns True
                ' for the same row.
                Try 
                    Return CType(Me(Me.tableCuprins.CapitolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capitol' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value is handed to the indexer unchanged. The DataColumn then converts it to
                ' its own declared DataType, and the column's constraints decide whether it is
                ' accepted.
                Me(Me.tableCuprins.CapitolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pagina() As Long
            Get
                ' VB's CType from Object converts any boxed numeric cell to Long, so an Integer
                ' cell reads as the same number. A value outside the Long range raises
                ' OverflowException, which this Catch does not intercept.
                Try 
                    Return CType(Me(Me.tableCuprins.PaginaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pagina' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Long is boxed on its way into the row. The column's DataType, not the
                ' property type, decides how it is stored.
                Me(Me.tableCuprins.PaginaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tipareste() As Boolean
            Get
                Try 
                    ' DBNull never reads as False. A null Tipareste cell throws here, so code that
                    ' wants null treated as False must test IsTiparesteNull first.
                    Return CType(Me(Me.tableCuprins.TiparesteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipareste' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning True or False replaces any DBNull in the cell, so IsTiparesteNull
                ' returns False afterwards.
                Me(Me.tableCuprins.TiparesteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Raport() As String
            Get
                Try 
                    ' Reads the Raport text. Only DBNull or a value that cannot become a String
                    ' reaches the Catch, and an empty string is returned as it is.
                    Return CType(Me(Me.tableCuprins.RaportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Raport' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.RaportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cod() As Long
            Get
                Try 
                    ' Cod follows the same Long conversion as Pagina. It throws
                    ' StrongTypingException when the cell is DBNull, and OverflowException passes
                    ' through uncaught.
                    Return CType(Me(Me.tableCuprins.CodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.CodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrPag() As Long
            Get
                Try 
                    ' Reads NrPag as Long. Callers comparing page numbers across rows should
                    ' screen out DBNull rows with IsNrPagNull, or the first null cell stops the
                    ' loop with an exception.
                    Return CType(Me(Me.tableCuprins.NrPagColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrPag' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.NrPagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDevizGeneral() As Long
            Get
                Try 
                    ' Reads codDevizGeneral as Long. The exception message names both the column
                    ' and the table, so a failure identifies which cell was empty.
                    Return CType(Me(Me.tableCuprins.codDevizGeneralColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDevizGeneral' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.codDevizGeneralColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CursEuro() As Decimal
            Get
                Try 
                    ' CType to Decimal keeps the exact decimal digits of a Decimal cell. A Double
                    ' cell is converted and rounded to Decimal precision.
                    Return CType(Me(Me.tableCuprins.CursEuroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CursEuro' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.CursEuroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reteta() As Boolean
            Get
                Try 
                    ' Reading Reteta follows the same rule as Tipareste: a DBNull cell raises
                    ' StrongTypingException rather than returning False.
                    Return CType(Me(Me.tableCuprins.RetetaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reteta' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.RetetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCurs() As Date
            Get
                Try 
                    ' A boxed DateTime cell passes straight through as Date. Because VB's
                    ' Object-to-Date conversion also accepts date strings, a String cell holding a
                    ' valid date reads as well.
                    Return CType(Me(Me.tableCuprins.DataCursColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataCurs' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.DataCursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codInvestitie() As Long
            Get
                Try 
                    ' Reads codInvestitie as Long, with the same DBNull and overflow behaviour as
                    ' the other Long getters.
                    Return CType(Me(Me.tableCuprins.codInvestitieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codInvestitie' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.codInvestitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrPagRaport() As Long
            Get
                Try 
                    ' NrPagRaport is a separate cell from NrPag and Pagina. Each has its own null
                    ' helper, so a row may have some of them set and others DBNull.
                    Return CType(Me(Me.tableCuprins.NrPagRaportColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrPagRaport' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.NrPagRaportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IncludeInCuprins() As Boolean
            Get
                Try 
                    ' This is the third Boolean cell of CuprinsRow. Like the others, it throws on
                    ' DBNull, so test IsIncludeInCuprinsNull first when the cell may be empty.
                    Return CType(Me(Me.tableCuprins.IncludeInCuprinsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeInCuprins' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.IncludeInCuprinsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrPagUrmRaport() As Long
            Get
                Try 
                    ' Reads NrPagUrmRaport as Long. Its value is independent of the other page
                    ' columns; nothing in this class keeps them consistent with one another.
                    Return CType(Me(Me.tableCuprins.NrPagUrmRaportColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrPagUrmRaport' in table 'Cuprins' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCuprins.NrPagUrmRaportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCapitolNull() As Boolean
            ' This is the safe test to run before the Capitol getter. It returns True exactly in
            ' the case where that getter would fail because of DBNull.
            Return Me.IsNull(Me.tableCuprins.CapitolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCapitolNull()
            ' Assigning DBNull removes the Capitol text. Setting Capitol = "" instead would keep a
            ' value, and IsCapitolNull would then return False.
            Me(Me.tableCuprins.CapitolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPaginaNull() As Boolean
            ' Example: for a new row whose Pagina was never set, this returns True when the column
            ' default is DBNull, and the Pagina getter would throw.
            Return Me.IsNull(Me.tableCuprins.PaginaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPaginaNull()
            ' After this call, reading Pagina throws until an assignment such as Pagina = 3 stores
            ' a number again.
            Me(Me.tableCuprins.PaginaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTiparesteNull() As Boolean
            ' Returns True only for DBNull, so a stored False gives False here.
            Return Me.IsNull(Me.tableCuprins.TiparesteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTiparesteNull()
            Me(Me.tableCuprins.TiparesteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaportNull() As Boolean
            ' Returns True only for DBNull, not for an empty Raport string.
            Return Me.IsNull(Me.tableCuprins.RaportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaportNull()
            Me(Me.tableCuprins.RaportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.CodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodNull()
            ' Clearing Cod goes through the indexer like any other write, so the column's
            ' constraints still apply to the DBNull value.
            Me(Me.tableCuprins.CodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNrPagNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.NrPagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNrPagNull()
            Me(Me.tableCuprins.NrPagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDevizGeneralNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.codDevizGeneralColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDevizGeneralNull()
            ' Stores DBNull in codDevizGeneral. Afterwards the codDevizGeneral getter throws until
            ' a Long is assigned again.
            Me(Me.tableCuprins.codDevizGeneralColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCursEuroNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.CursEuroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCursEuroNull()
            ' Clearing CursEuro leaves DataCurs untouched; each cell must be cleared with its own
            ' helper.
            Me(Me.tableCuprins.CursEuroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRetetaNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.RetetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRetetaNull()
            Me(Me.tableCuprins.RetetaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCursNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.DataCursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCursNull()
            ' Stores DBNull in DataCurs. Reading the DataCurs property afterwards throws rather
            ' than returning a default Date.
            Me(Me.tableCuprins.DataCursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodInvestitieNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.codInvestitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodInvestitieNull()
            Me(Me.tableCuprins.codInvestitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNrPagRaportNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.NrPagRaportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNrPagRaportNull()
            Me(Me.tableCuprins.NrPagRaportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIncludeInCuprinsNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.IncludeInCuprinsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIncludeInCuprinsNull()
            ' Stores DBNull in IncludeInCuprins, which is distinct from storing False.
            ' IsIncludeInCuprinsNull then returns True.
            Me(Me.tableCuprins.IncludeInCuprinsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNrPagUrmRaportNull() As Boolean
            Return Me.IsNull(Me.tableCuprins.NrPagUrmRaportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNrPagUrmRaportNull()
            ' This is the last null helper of CuprinsRow. Each column of the class has one Is/Set
            ' pair, and all of them act on the cached tableCuprins.
            Me(Me.tableCuprins.NrPagUrmRaportColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class NormeExplicitateRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Like CuprinsRow, this row is built only from a DataRowBuilder supplied by its table's
        ''' row-creation path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table used by every NormeExplicitate accessor. The cast fails with
            ' InvalidCastException if the row belongs to another table type.
            Me.tableNormeExplicitate = CType(Me.Table,NormeExplicitateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AutoNr() As Long
            Get
                Try 
                    ' AutoNr is read as Long, and DBNull raises StrongTypingException naming the
                    ' NormeExplicitate table.
                    Return CType(Me(Me.tableNormeExplicitate.AutoNrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNr' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.AutoNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As String
            Get
                Try 
                    ' Pozitie is kept as text, so values compare as strings rather than as
                    ' numbers.
                    Return CType(Me(Me.tableNormeExplicitate.PozitieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Try 
                    ' codDeviz reads as Long under the same conversion and exception rules as the
                    ' Long columns of CuprinsRow.
                    Return CType(Me(Me.tableNormeExplicitate.codDevizColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDeviz' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupResursa() As Long
            Get
                Try 
                    ' Reads codGrupResursa as Long. A DBNull cell surfaces as
                    ' StrongTypingException wrapping the original InvalidCastException.
                    Return CType(Me(Me.tableNormeExplicitate.codGrupResursaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrupResursa' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.codGrupResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    ' Returns Simbol as String. An empty string is a valid value and does not
                    ' trigger the exception.
                    Return CType(Me(Me.tableNormeExplicitate.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    ' Returns the Denumire text, with the same DBNull handling as Simbol.
                    Return CType(Me(Me.tableNormeExplicitate.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    ' Returns UM as String, converted with CType like the other text getters.
                    Return CType(Me(Me.tableNormeExplicitate.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Decimal
            Get
                Try 
                    ' Cantitate is a Decimal. Multiplying it by PretUnitar in Decimal keeps exact
                    ' cents: for example, 2.5 × 12.40 gives 31.000, with no binary rounding.
                    Return CType(Me(Me.tableNormeExplicitate.CantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormeExplicitate.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitar() As Decimal
            Get
                Try 
                    ' Reads PretUnitar as Decimal. A DBNull cell throws here, so totals built from
                    ' these rows must either skip null prices or check them first.
                    Return CType(Me(Me.tableNormeExplicitate.PretUnitarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitar' in table 'NormeExplicitate' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Decimal is boxed into the row, and the column's DataType decides the stored
                ' form and precision.
                Me(Me.tableNormeExplicitate.PretUnitarColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
