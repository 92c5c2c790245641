' Two typed row classes in the DSRapoarte dataset give named, typed access to the columns of a
' report-images table and a report-options table. Each property reads or writes one cell through
' the DataRow indexer, using the column object held by the row's cached typed table. Getters
' convert the stored Object to the property's type, and most of them turn a failed conversion into
' StrongTypingException. On the image row, the IsXNull and SetXNull pairs test for DBNull and
' write it directly, which is how a caller avoids the getter's exception. Each options row is
' bound to OptiuniRaportareDataTable when it is constructed, and every accessor depends on that
' table reference.
Option Compare Text

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ImaginiInRapoarteRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Every accessor and null check goes through this table reference. It must be set before
        ''' any of them is used, or each call fails with NullReferenceException.
        ''' </summary>
        Private tableImaginiInRapoarte As ImaginiInRapoarteDataTable
        
        ''' <summary>
        ''' Holds raw bytes with no check of image format or size. Any array, including an empty
        ''' one, is stored as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poza() As Byte()
            Get
                ' The indexer reads the row's default version. Between BeginEdit and EndEdit that
                ' is the proposed value, so this returns an uncommitted image while an edit is
                ' open.
                Try 
                    ' A DBNull stored in the column fails this cast and is reported as
                    ' StrongTypingException. Call IsPozaNull first when the image may be absent.
                    Return CType(Me(Me.tableImaginiInRapoarte.PozaColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    ' Every InvalidCastException from the cast is mapped here, with the original
                    ' kept as the inner exception. The message names DBNull whatever the stored
                    ' value was.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poza' in table 'ImaginiInRapoarte' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer puts an unchanged row into the Modified state, so
                ' AcceptChanges, RejectChanges and any later update logic all see the new image.
                Me(Me.tableImaginiInRapoarte.PozaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second image column, read and written exactly like Poza but through its own column
        ''' object. A DBNull here raises StrongTypingException too, so pair each read with
        ''' IsPozaStampilaSfarsitPaginaNull whenever the row may lack this image.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozaStampilaSfarsitPagina() As Byte()
            Get
                ' A deleted row fails earlier, inside the indexer, with
                ' DeletedRowInaccessibleException. That exception is not an InvalidCastException,
                ' so it passes through this Catch unmapped.
                Try 
                    ' CType from Object to a Byte array is a reference conversion. Only a stored
                    ' Byte array passes, and any other value, DBNull included, raises
                    ' InvalidCastException.
                    Return CType(Me(Me.tableImaginiInRapoarte.PozaStampilaSfarsitPaginaColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PozaStampilaSfarsitPagina' in table 'ImaginiInRapoarte' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                ' If the assigned value cannot be stored in the column's data type, the indexer
                ' raises ArgumentException here rather than StrongTypingException.
                Me(Me.tableImaginiInRapoarte.PozaStampilaSfarsitPaginaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull with a column object checks the row's default record. A DBNull proposed
        ''' inside an open edit therefore already counts as null before EndEdit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            ' Tests for DBNull only, so an empty string in Denumire is not null here.
            Return Me.IsNull(Me.tableImaginiInRapoarte.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            ' Clears Denumire by writing DBNull. Writing an empty string instead would leave
            ' IsDenumireNull returning False.
            Me(Me.tableImaginiInRapoarte.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCaleNull() As Boolean
            ' As with Denumire, an empty path string is not null. Only DBNull makes this return
            ' True.
            Return Me.IsNull(Me.tableImaginiInRapoarte.CaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCaleNull()
            ' A column with AllowDBNull set to False rejects this write with
            ' NoNullAllowedException, so each SetXNull works only on a column that allows nulls.
            Me(Me.tableImaginiInRapoarte.CaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozaNull() As Boolean
            ' Only DBNull counts as null. A zero-length array is reported as present, and the
            ' getter returns it without error.
            Return Me.IsNull(Me.tableImaginiInRapoarte.PozaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozaNull()
            ' After this the Poza getter throws StrongTypingException until a new array is
            ' assigned.
            Me(Me.tableImaginiInRapoarte.PozaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozaStampilaSfarsitPaginaNull() As Boolean
            ' Checked independently of Poza. A row can hold Poza without
            ' PozaStampilaSfarsitPagina, or the reverse.
            Return Me.IsNull(Me.tableImaginiInRapoarte.PozaStampilaSfarsitPaginaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozaStampilaSfarsitPaginaNull()
            ' Convert.DBNull is DBNull.Value. Writing it through the indexer is what makes
            ' IsPozaStampilaSfarsitPaginaNull return True afterwards.
            Me(Me.tableImaginiInRapoarte.PozaStampilaSfarsitPaginaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OptiuniRaportareRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Friend, so rows come from the table's row factory through a DataRowBuilder rather than
        ''' being built directly by callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the table that built it, so Me.Table is
            ' already set when the next line reads it.
            MyBase.New(rb)
            ' The typed table is cached once per row. The cast throws InvalidCastException if the
            ' row's table is of any other type, so rows of this class only live in
            ' OptiuniRaportareDataTable.
            Me.tableOptiuniRaportare = CType(Me.Table,OptiuniRaportareDataTable)
        End Sub
        
        ''' <summary>
        ''' Stored as Long, and a DBNull value makes the getter throw StrongTypingException. No
        ''' lower bound is enforced in this class, so zero or a negative start page is accepted as
        ''' given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PaginaDeStart() As Long
            Get
                ' A new row starts with the column's DefaultValue. Unless the table sets another
                ' default, that is DBNull, so reading the start page before anything is assigned
                ' throws.
                Try 
                    ' CType from Object to Long uses Visual Basic's runtime conversion. A stored
                    ' Double 2.5 becomes 2 and 3.5 becomes 4, because halves round to the even
                    ' number, and a numeric string such as "7" becomes 7.
                    Return CType(Me(Me.tableOptiuniRaportare.PaginaDeStartColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaginaDeStart' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                ' The row indexer converts the value to the column's data type and raises the
                ' table's column-change events. Handlers attached to the table therefore run on
                ' every assignment through these setters.
                Me(Me.tableOptiuniRaportare.PaginaDeStartColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Object-to-Boolean conversion also accepts numbers. A stored 0 reads as False and any
        ''' other number reads as True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AscundeLiniiInvizibileRaport() As Boolean
            Get
                ' This getter has no Try block. A DBNull in this column therefore surfaces as a
                ' plain InvalidCastException, not the StrongTypingException the other accessors
                ' raise, and code that catches only StrongTypingException around row reads will
                ' miss it.
                Return CType(Me(Me.tableOptiuniRaportare.AscundeLiniiInvizibileRaportColumn),Boolean)
            End Get
            Set
                ' The table raises ColumnChanging before the value is stored. If a handler throws
                ' there, the exception reaches this setter's caller and the old value stays in the
                ' cell.
                Me(Me.tableOptiuniRaportare.AscundeLiniiInvizibileRaportColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag and the ID_Pagina_Text columns are stored independently. Setting it does not
        ''' require any of the texts to be present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Afisare() As Boolean
            Get
                ' A row made by the table's NewRow and not yet added can still be read. Its cells
                ' start at each column's DefaultValue, so this getter throws only if that default
                ' is DBNull.
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.ID_Pagina_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three ID_Pagina_Text values are separate columns. Each may be DBNull on its own, and
        ''' reading one that is throws StrongTypingException even when the others hold text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Text_1() As String
            Get
                Try 
                    ' Converting Object to String turns a non-string value into its text, so a
                    ' stored 12 reads as "12". DBNull has no such conversion and throws instead of
                    ' returning Nothing.
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_Text_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Text_1' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning an empty string stores a real value. The getter then returns ""
                ' without throwing, and a DBNull test on the column reports it as present.
                Me(Me.tableOptiuniRaportare.ID_Pagina_Text_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Text_2() As String
            Get
                Try 
                    ' The text comes back exactly as stored. Nothing here trims it, checks its
                    ' length or alters its letter case.
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_Text_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Text_2' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                ' If the table gives this column a MaxLength, a longer string is rejected by the
                ' indexer with ArgumentException and the stored text is left unchanged.
                Me(Me.tableOptiuniRaportare.ID_Pagina_Text_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID_Pagina_Text_3() As String
            Get
                Try 
                    ' The three text getters fail one by one. Reading them in sequence stops at
                    ' the first DBNull, so code that joins them should test each column with
                    ' IsNull before reading it.
                    Return CType(Me(Me.tableOptiuniRaportare.ID_Pagina_Text_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_Pagina_Text_3' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.ID_Pagina_Text_3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sigla_Afisare and Sigla_Cale are separate columns. Setting the flag does not check that
        ''' Sigla_Cale holds a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sigla_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Sigla_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sigla_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                ' Setting the flag to True while Sigla_Cale is DBNull succeeds. Any later read of
                ' Sigla_Cale then raises StrongTypingException.
                Me(Me.tableOptiuniRaportare.Sigla_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sigla_Cale() As String
            Get
                Try 
                    ' The path is returned as stored, with no check that it is well formed or that
                    ' a file exists there.
                    Return CType(Me(Me.tableOptiuniRaportare.Sigla_CaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sigla_Cale' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a path only stores the string. No image is loaded or checked at this
                ' point.
                Me(Me.tableOptiuniRaportare.Sigla_CaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Incheiere_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Incheiere_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incheiere_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                ' Setting the flag to False does not clear Incheiere_Text. The text stays stored
                ' and is still there if the flag is set again.
                Me(Me.tableOptiuniRaportare.Incheiere_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Incheiere_Text is stored and read on its own, with no link to Incheiere_Afisare. Reading
        ''' it while DBNull throws whatever the flag says.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Incheiere_Text() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Incheiere_TextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incheiere_Text' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Incheiere_TextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _Simbol_investitie_WBS__Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare._Simbol_investitie_WBS__AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    ' The message uses the column's own name, Simbol_investitie(WBS)_Afisare. The
                    ' property and column member replace the parentheses with underscores because
                    ' parentheses cannot appear in an identifier, so renaming the column means
                    ' updating both forms.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol_investitie(WBS)_Afisare' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                ' The setter addresses the cell by column object, not by name, so the parentheses
                ' in the column's real name never have to be written out here.
                Me(Me.tableOptiuniRaportare._Simbol_investitie_WBS__AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Data_Afisare() As Boolean
            Get
                Try 
                    ' The conversion also accepts text. "True" or "False" in any letter case reads
                    ' as the matching Boolean, and a numeric string follows the number rule. Any
                    ' other text throws InvalidCastException and is reported under the DBNull
                    ' message.
                    Return CType(Me(Me.tableOptiuniRaportare.Data_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Data_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Preturi_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Preturi_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preturi_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Preturi_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Curs_euro_Afisare and Curs_euro_centralizatoare_Afisare are independent flags. Changing
        ''' one leaves the other as it was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Curs_euro_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Curs_euro_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Curs_euro_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Curs_euro_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Curs_euro_centralizatoare_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Curs_euro_centralizatoare_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Curs_euro_centralizatoare_Afisare' in table 'OptiuniRaportare' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Curs_euro_centralizatoare_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any string is accepted. No list of allowed values is checked when setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda_Tip() As String
            Get
                Try 
                    ' Option Compare Text at the top of the file makes = between strings
                    ' case-insensitive within it. Any currency check added here would treat "ron"
                    ' and "RON" as equal, although the accessor itself compares nothing.
                    Return CType(Me(Me.tableOptiuniRaportare.Moneda_TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda_Tip' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Moneda_TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cod_raport_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Cod_raport_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_raport_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Cod_raport_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Beneficiar, Proiectant and Executant flags each live in their own column with no
        ''' rule between them. Any combination, including all three True or all three False, is
        ''' stored as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Beneficiar_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Beneficiar_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Beneficiar_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Beneficiar_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Proiectant_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Proiectant_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proiectant_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Proiectant_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Executant_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Executant_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Executant_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Executant_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plansa, Faza and Proiect flags follow the same single-column pattern. Each getter throws
        ''' StrongTypingException on its own DBNull, whatever the other two hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Plansa_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Plansa_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plansa_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Plansa_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Faza_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Faza_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Faza_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Faza_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Proiect_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Proiect_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proiect_Afisare' in table 'OptiuniRaportare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Proiect_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three Pozitie flags are separate columns. A row may enable detail, recipe and
        ''' resource display in any combination, and nothing here keeps them consistent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie_detalii_calcul_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Pozitie_detalii_calcul_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie_detalii_calcul_Afisare' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Pozitie_detalii_calcul_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie_in_reteta_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Pozitie_in_reteta_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie_in_reteta_Afisare' in table 'OptiuniRaportare' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Pozitie_in_reteta_AfisareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie_resursa_explicitata_Afisare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Pozitie_resursa_explicitata_AfisareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie_resursa_explicitata_Afisare' in table 'OptiuniRaportare'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Pozitie_resursa_explicitata_AfisareColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal counts are held as Long with no range check in this class. A negative count, or
        ''' one of any size, is stored without error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Cantitate() As Long
            Get
                ' A stored value outside the Long range, such as a Double 1E+20, raises
                ' OverflowException during conversion. That is not an InvalidCastException, so it
                ' leaves this getter unmapped.
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_CantitateColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Cantitate' in table 'OptiuniRaportare' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                ' The indexer converts the Long to the column's own type. If that type is
                ' narrower, such as Int32, a value like 3000000000 cannot be stored and the
                ' indexer raises ArgumentException.
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Pret_unitar() As Long
            Get
                Try 
                    ' Inside an edit, a value assigned to this property is returned by this
                    ' getter. After CancelEdit the getter returns the count held before the edit
                    ' began.
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Pret_unitarColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Pret_unitar' in table 'OptiuniRaportare' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Pret_unitarColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This count is kept apart from Numar_zecimale_afisat_Pret_unitar. Changing one does not
        ''' affect the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numar_zecimale_afisat_Pret_unitar_C5rot() As Long
            Get
                ' This count is converted like the other counts. A value stored as text such as
                ' "2" reads as 2, while "two" raises InvalidCastException and is reported under
                ' the DBNull message.
                Try 
                    Return CType(Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Pret_unitar_C5rotColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Numar_zecimale_afisat_Pret_unitar_C5rot' in table 'OptiuniRaportare"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptiuniRaportare.Numar_zecimale_afisat_Pret_unitar_C5rotColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
