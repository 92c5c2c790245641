' Backs a multi-page lookup form: it maps the selected page to its grid, DataTable and tab page,
' decides at setup which tab pages stay visible, and loads each page from the database the first
' time it is shown. The fill routines run queries through SqlDataAdapter into form-level
' DataTables, build tree sources whose single root has parent -1 and whose collection nodes hang
' under root code 0, then bind grids and lookup columns to those tables. FereastraSelectata,
' _lastWindowVisited, _returnValori and each page's Filled flag are shared across these routines.
' Option Compare Text makes the string comparisons here case-insensitive, including the tab-name
' dispatch in fillTab.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "PROPRIETATI"

    ''' <summary>
    ''' Maps FereastraSelectata to its grid. Any page value not listed leaves the local at Nothing,
    ''' so the result is then Nothing.
    ''' </summary>
    Private ReadOnly Property GridSelectat() As GarneTo.Utilitare.DataGridViewExport
        Get
            Dim grid As GarneTo.Utilitare.DataGridViewExport
            Select Case FereastraSelectata
                Case PaginaInitiala.CategMijlTr
                    grid = dgvCategMijlTr
                Case PaginaInitiala.CheiCautare
                    grid = dgvCheiCautare
                Case PaginaInitiala.DocumenteExterne
                    grid = dgvDocumenteExterne
                Case PaginaInitiala.FiseTehnice
                    grid = dgvFiseTehnice
                Case PaginaInitiala.IndiciRecapitulatii
                    grid = dgvIndiciRecapitulatie
                Case PaginaInitiala.NoteSubsol
                    grid = dgvNoteSubsol
                Case PaginaInitiala.Parteneri
                    grid = dgvParteneri
                Case PaginaInitiala.UM
                    grid = dgvUM
                Case PaginaInitiala.CriteriiFiltrare
                    grid = dgvCriteriiFiltrare

                Case PaginaInitiala.Parametrii
                    grid = dgvParametrii

                Case PaginaInitiala.Rapoarte
                    grid = dgvRapoarte
            End Select

            ' Every read also overwrites the cached _gridSelectat, so that field always holds the
            ' grid from the most recent read, Nothing included.
            _gridSelectat = grid

            Return grid
        End Get
    End Property

    ''' <summary>
    ''' Overload for the current page; it forwards FereastraSelectata to the indexed overload below.
    ''' </summary>
    Private ReadOnly Property DtGridSelectat As DataTable
        Get
            Return DtGridSelectat(FereastraSelectata)
        End Get
    End Property

    ''' <summary>
    ''' Same page-to-object mapping as GridSelectat, but it returns the backing DataTable. An
    ''' unlisted page value returns Nothing.
    ''' </summary>
    Private ReadOnly Property DtGridSelectat(ByVal fereastra As PaginaInitiala) As DataTable
        Get
            Dim dt As DataTable
            Select Case fereastra
                Case PaginaInitiala.CategMijlTr
                    dt = dtCategMijlTr
                Case PaginaInitiala.CheiCautare
                    dt = dtCheiCautare
                Case PaginaInitiala.DocumenteExterne
                    dt = dtDocumenteExterne
                Case PaginaInitiala.FiseTehnice
                    dt = dtFiseTehnice
                Case PaginaInitiala.IndiciRecapitulatii
                    dt = dtIndiciRecapitulatie
                Case PaginaInitiala.NoteSubsol
                    dt = dtNoteSubsol
                Case PaginaInitiala.Parteneri
                    dt = dtParteneri
                Case PaginaInitiala.UM
                    dt = dtUM
                Case PaginaInitiala.CriteriiFiltrare
                    dt = dtCriteriiFiltrare

                Case PaginaInitiala.Parametrii
                    dt = dtParametri

                Case PaginaInitiala.Rapoarte
                    dt = dtRapoarte

            End Select
            Return dt
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws if the selected tab is not a TabPageFilled. It yields Nothing when no tab
    ''' is selected.
    ''' </summary>
    Private ReadOnly Property TabSelectat As GarneTo.Utilitare.TabPageFilled
        Get
            Return DirectCast(TabControl1.SelectedTab, GarneTo.Utilitare.TabPageFilled)
        End Get
    End Property

    ''' <summary>
    ''' True as soon as any page reports Modificat, and the loop stops at the first one. Typing the
    ''' loop variable casts every page, so a page of another type would throw.
    ''' </summary>
    Private ReadOnly Property TabControlModificat As Boolean
        Get
            Dim modificat As Boolean = False
            For Each tp As GarneTo.Utilitare.TabPageFilled In TabControl1.TabPages
                If tp.Modificat Then
                    modificat = True
                    Exit For
                End If
            Next

            Return modificat
        End Get
    End Property

    ''' <summary>
    ''' Resolves the page object even when setPaginiDupaAplicatiiActive or mySetup has removed it
    ''' from TabControl1. An unlisted value falls through and returns Nothing.
    ''' </summary>
    Private ReadOnly Property FereastraInTab(ByVal fereastra As PaginaInitiala) As GarneTo.Utilitare.TabPageFilled
        Get
            Select Case fereastra
                Case PaginaInitiala.CategMijlTr
                    Return tpCategMijlTr
                Case PaginaInitiala.CheiCautare
                    Return tpCheiCautare
                Case PaginaInitiala.CriteriiFiltrare
                    Return tpCriteriiFiltrare
                Case PaginaInitiala.DocumenteExterne
                    Return tpDocumenteExterne
                Case PaginaInitiala.FiseTehnice
                    Return tpFiseTehnice
                Case PaginaInitiala.IndiciRecapitulatii
                    Return tpIndiciRecapitulatie
                Case PaginaInitiala.NoteSubsol
                    Return tpNoteSubsol
                Case PaginaInitiala.Parametrii

                    Return tpParametrii

                Case PaginaInitiala.Parteneri
                    Return tpParteneri
                Case PaginaInitiala.UM
                    Return tpUM

                Case PaginaInitiala.Rapoarte
                    Return tpRapoarte

            End Select
        End Get
    End Property

    ''' <summary>
    ''' Exposes the same dtUM instance that dgvUM is bound to, so callers see the rows fillUM
    ''' loaded.
    ''' </summary>
    Public ReadOnly Property TabelUm As DataTable
        Get
            Return dtUM
        End Get
    End Property

    ''' <summary>
    ''' Reads the symbol cell of dgvUM's current row by column name and returns an empty string when
    ''' there is no current row. A DBNull cell also converts to an empty string.
    ''' </summary>
    Public ReadOnly Property UmSelectat As String
        Get
            If Not IsNothing(Me.dgvUM.CurrentRow) Then
                Return Me.dgvUM.CurrentRow.Cells(Me.dgcolSimbolUM.Name).Value.ToString
            Else
                Return String.Empty
            End If
        End Get
    End Property
#End Region

#Region "SETUP"

    ''' <summary>
    ''' The order matters: pages are pruned by rights first, then the start page is chosen and
    ''' filled, and only then does return mode strip the remaining pages.
    ''' </summary>
    Private Sub mySetup()
        setPaginiDupaAplicatiiActive()

        ' With no page recorded from an earlier fill, the form opens on UM.
        If IsNothing(_lastWindowVisited) Then
            _lastWindowVisited = PaginaInitiala.UM
        End If

        FereastraSelectata = _lastWindowVisited

        ' fillTab receives the tab that is selected after FereastraSelectata has been assigned, so
        ' the page filled is whichever one TabControl1 shows at this point.
        fillTab(TabSelectat)

        ' In return-values mode only the opened page stays, so the user can pick from that one
        ' list only.
        If _returnValori Then
            Dim tab As GarneTo.Utilitare.TabPageFilled = TabSelectat
            ' Over a copy, and the page selected again after: Mono's collection enumerates the
            ' pages as they are removed and its tab control drops the selection.
            For Each tb As GarneTo.Utilitare.TabPageFilled In TabControl1.TabPages.Cast(Of TabPage).ToList()
                If tb IsNot tab Then
                    TabControl1.TabPages.Remove(tb)
                End If
            Next
            TabControl1.SelectedTab = tab
        End If

        ' The add button is shown only in return mode and only on these five pages. Every other
        ' page hides it whatever the mode.
        With btnAdaugare
            Select Case FereastraSelectata
                Case PaginaInitiala.IndiciRecapitulatii, PaginaInitiala.Parteneri, PaginaInitiala.FiseTehnice, PaginaInitiala.DocumenteExterne, PaginaInitiala.Parametrii
                    .Visible = _returnValori
                Case Else
                    .Visible = False
            End Select
        End With

        ' -1 in _NivelTreeIndiciRecapitulatie means no level was requested, so the property is
        ' assigned only for 0 and up.
        Select Case FereastraSelectata
            Case PaginaInitiala.IndiciRecapitulatii
                If _NivelTreeIndiciRecapitulatie > -1 Then
                    NivelTreeIndiciRecapitulatie = _NivelTreeIndiciRecapitulatie
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The transport-category page is removed unconditionally. Without Preturi rights, the indices,
    ''' technical-sheet and external-document pages are removed as well.
    ''' </summary>
    Private Sub setPaginiDupaAplicatiiActive()
        TabControl1.TabPages.Remove(Me.tpCategMijlTr)
        If Not FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then
            TabControl1.TabPages.Remove(Me.tpIndiciRecapitulatie)
            TabControl1.TabPages.Remove(Me.tpFiseTehnice)
            TabControl1.TabPages.Remove(Me.tpDocumenteExterne)
            TabControl1.TabPages.Remove(Me.tpCategMijlTr)
        End If
    End Sub
    Public Sub setToMinimumSize()
        Me.Size = Me.MinimumSize
    End Sub
    Public Sub MutaStangaSus()
        ' StartPosition must be Manual, otherwise the form's start position logic would override
        ' the Location set here.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(0, 0)
    End Sub
#End Region

#Region "UTILIZATOR"

#Region "UM SI INDICI RECAPITULATIE"

#Region "FILL"

    ''' <summary>
    ''' Lazy loader: a page runs its fill routine once, and then Filled blocks repeat queries, so
    ''' the fill routines that append rows without clearing their tables rely on this guard.
    ''' </summary>
    Private Sub fillTab(ByRef tabPage As GarneTo.Utilitare.TabPageFilled)
        If Not IsNothing(tabPage) Then
            If Not tabPage.Filled Then
                ' Pages are matched by control Name, compared case-insensitively because of Option
                ' Compare Text. A name matching no case still gets Filled set to True with nothing
                ' loaded.
                Select Case tabPage.Name
                    Case tpUM.Name
                        fillUM()
                    Case tpIndiciRecapitulatie.Name
                        fillIndiciRecapitulatie()
                    Case tpParteneri.Name
                        fillParteneri()
                    Case tpFiseTehnice.Name
                        fillFiseTehnice()
                    Case tpDocumenteExterne.Name
                        fillDocumenteExterne()
                    Case tpCategMijlTr.Name
                        fillCategMijlTr()
                    Case tpNoteSubsol.Name
                        fillNoteSubsol()
                    Case tpCheiCautare.Name
                        fillCheiCautare()
                    Case tpCriteriiFiltrare.Name
                        fillCriteriiFiltrare()

                    Case tpParametrii.Name
                        fillParametri()

                    Case tpRapoarte.Name
                        fillRapoarte()

                End Select

                tabPage.Filled = True
                ' Records FereastraSelectata rather than the page passed in. The two agree when
                ' the passed page is the selected tab, as in mySetup.
                _lastWindowVisited = FereastraSelectata
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the category tree and the UM grid. dtTreeUm and dtUM are not cleared first, so this
    ''' relies on fillTab calling it once.
    ''' </summary>
    Private Sub fillUM()

        '*********************
        'TREEVIEW
        '*********************
        Dim sqlString As String = "SELECT TOP 1 0 AS codNod, -1 AS codParinte, " & _
                "'Categorii UM' AS Denumire, " & _
                "'Categorii UM' AS ToolTip, " & _
                "'Black' AS CuloareFont, " & _
                "0 AS ImageIndex, " & _
                "0 AS SelectedImageIndex, " & _
                "'True' AS Expanded, " & _
                "'False' AS Selected " & _
                    "FROM CategoriiUM" & vbCrLf & _
                    "UNION ALL" & vbCrLf & _
                "SELECT codCategorie AS codNod, " & _
                "0 AS codParinte, " & _
                "Denumire AS Denumire, " & _
                "Denumire AS ToolTip, " & _
                    "'Black' AS CuloareFont, " & _
                    "0 AS ImageIndex, " & _
                    "0 AS SelectedImageIndex, " & _
                    "'True' AS Expanded, " & _
                    "'False' AS Selected " & _
                "FROM CategoriiUM"

        ' The first SELECT returns one root row (code 0, parent -1) only when CategoriiUM has at
        ' least one row, because of TOP 1 FROM CategoriiUM. The second adds one node per category
        ' under parent 0. For example, categories 3 and 7 give the rows (0,-1), (3,0) and (7,0).
        Dim adapter As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        adapter.Fill(dtTreeUm)
        adapter.Dispose()

        ' -1 is the parent value carried by the root row built above.
        trvUM.codParinteTop = -1
        trvUM.DataSource = dtTreeUm

        Me.trvUM.ExpandAll()

        '*********************
        'DataGridView
        '*********************
        sqlString = "SELECT codUM, Simbol, Denumire, codCategorie FROM UM"
        adapter = New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        adapter.Fill(dtUM)
        adapter.Dispose()

        Me.dgvUM.DataSource = dtUM.DefaultView

        Dim listaColoane1 As New List(Of String)
        listaColoane1.Add(Me.dgcolDenumireUM.Name)
    End Sub

#End Region
#End Region

#Region "PARTENERI"
    ''' <summary>
    ''' The partner category tree is built in code rather than queried. Each category row carries a
    ''' one-letter Simbol, and the letters included are collected in Atribute to drive the grid
    ''' filter below.
    ''' </summary>
    Private Sub fillParteneri()

        Dim sqlString As String

        '*********************
        'TREEVIEW
        '*********************

        Dim Atribute As New List(Of String)

        ' Root node, code 0 with parent -1. The five-argument call order sets code, parent, name,
        ' tooltip and colour, and the tenth argument is the Simbol letter, empty for the root.
        dtTreeParteneri.AddTreeViewSourceRow(0, -1, "Categorie", "Categorie", "Black", _
                                    0, 0, True, 0, "", True, 0, False, False, 0, String.Empty, _
                                    0, 0, 0, False, "", Today, Today, Today, False, 0)

        ' Suppliers (F), associates (A) and subcontractors (S) appear only with Preturi rights. B,
        ' E and P are always added.
        If FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then
            dtTreeParteneri.AddTreeViewSourceRow(1, 0, "Furnizori", "Furnizor", "Black", _
                                    0, 0, True, 0, "F", True, 0, False, False, 0, String.Empty, _
                                    0, 0, 0, False, "", Today, Today, Today, False, 0)
            Atribute.Add("F")
        End If

        dtTreeParteneri.AddTreeViewSourceRow(2, 0, "Beneficiari", "Beneficiar", "Black", _
                                    0, 0, True, 0, "B", True, 0, False, False, 0, String.Empty, _
                                    0, 0, 0, False, "", Today, Today, Today, False, 0)
        Atribute.Add("B")
        dtTreeParteneri.AddTreeViewSourceRow(3, 0, "Executanti", "Executanti", "Black", _
                                   0, 0, True, 0, "E", True, 0, False, False, 0, String.Empty, _
                                   0, 0, 0, False, "", Today, Today, Today, False, 0)
        Atribute.Add("E")
        dtTreeParteneri.AddTreeViewSourceRow(4, 0, "Proiectanti", "Proiectanti", "Black", _
                                   0, 0, True, 0, "P", True, 0, False, False, 0, String.Empty, _
                                   0, 0, 0, False, "", Today, Today, Today, False, 0)
        Atribute.Add("P")

        If FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then
            dtTreeParteneri.AddTreeViewSourceRow(5, 0, "Asociati", "Asociati", "Black", _
                                       0, 0, True, 0, "A", True, 0, False, False, 0, String.Empty, _
                                       0, 0, 0, False, "", Today, Today, Today, False, 0)
            Atribute.Add("A")
        End If
        If FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then
            dtTreeParteneri.AddTreeViewSourceRow(6, 0, "Subcontractanti", "Subcontractanti", "Black", _
                                       0, 0, True, 0, "S", True, 0, False, False, 0, String.Empty, _
                                       0, 0, 0, False, "", Today, Today, Today, False, 0)
            Atribute.Add("S")
        End If

        trvParteneri.codParinteTop = -1
        trvParteneri.DataSource = dtTreeParteneri

        Me.trvParteneri.ExpandAll()

        Dim dtj As DataTable
        '*********************
        'DataGridView
        '*********************
        'trebuiesc grupate doar partenerii care au anumite atribute
        Dim sqlWhere As String = String.Empty
        ' With Preturi all six letters are present and no filter is applied. Without it, Atribute
        ' holds B, E and P, so sqlWhere becomes " OR Atribute LIKE '%B%' OR Atribute LIKE '%E%' OR
        ' Atribute LIKE '%P%'". Remove(0, 3) then drops the leading " OR". Atribute is never empty
        ' here, so the Remove always has text to cut.
        If Atribute.Count < 6 Then
            For Each strAtribut As String In Atribute
                sqlWhere &= " OR Atribute LIKE '%" & strAtribut & "%'"
            Next
            sqlWhere = " WHERE " & sqlWhere.Remove(0, 3)
        End If
        sqlString = "SELECT * FROM Parteneri" & sqlWhere
        Dim adapter As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        adapter.Fill(dtParteneri)

        sqlString = "SELECT Judet FROM Judete"
        ' The same adapter is reused for the county list, which goes into a fresh table dtj. The
        ' connection string is unchanged.
        adapter.SelectCommand.CommandText = sqlString
        dtj = New DataTable
        adapter.Fill(dtj)

        adapter.Dispose()

        ' The attribute combo column lists only the category rows (parent 0), showing Denumire and
        ' storing the Simbol letter, so grid values are the letters used in the LIKE filter.
        Me.dgcolAtributePartener.DataSource = CType(dtTreeParteneri, DataTable).Select("codParinte = 0")
        Me.dgcolAtributePartener.DisplayMember = "Denumire"
        Me.dgcolAtributePartener.ValueMember = "Simbol"

        ' Display and stored value are both the county name, so the grid cell holds the name
        ' itself.
        Me.dgcolLocalitatePartener.DataSource = dtj
        Me.dgcolLocalitatePartener.DisplayMember = "Judet"
        Me.dgcolLocalitatePartener.ValueMember = "Judet"

        Me.dgvParteneri.DataSource = dtParteneri.DefaultView

        ' Node code 1 is the Furnizori row, which is added only under Preturi rights.
        trvParteneri.selectNod(1, False)
        Me.cmbOptiuni.SelectedItem = "incepe cu..."
    End Sub

#End Region

#Region "FISE TEHNICE"

    ''' <summary>
    ''' Same tree-plus-grid pattern as the footnotes page. Here both tables are cleared before
    ''' filling, so a second call replaces rows instead of adding to them.
    ''' </summary>
    Private Sub fillFiseTehnice()

        Dim sqlString As String

        Dim adapter As SqlClient.SqlDataAdapter

        '*********************
        'TREEVIEW
        '*********************

        sqlString = "select Top 1 " & 0 & " as codNod, -1 as codParinte, " & _
            "'Colectii fise' as Denumire, " & _
            "'Colectii fise' as ToolTip, " & _
            "'Black' as CuloareFont, " & _
            "0 as ImageIndex, " & _
            "0 as SelectedImageIndex, " & _
            "'True' as Expanded, 1 as Pozitie, 1 as Simbol, 'False' as IsFolder, " & _
            "1, " & _
            "'False', " & _
            "'False', " & _
            "1 as Nivel, 'False' as Checked, 'False' as Selected, " & _
            "0 TipColectie " & _
            "from Structura " & vbCrLf & _
            " UNION ALL " & vbCrLf & _
            "select codColectie as codNod, " & 0 & " as codParinte, " & _
            "Denumire as Denumire, " & _
            "Denumire as ToolTip, " & _
            "'Black' as CuloareFont, " & _
            "0 as ImageIndex, " & _
            "0 as SelectedImageIndex, " & _
            "'True' as Expanded, " & _
            "1 as Pozitie, 1 as Simbol, 'False' as IsFolder, " & _
            "1, " & _
            "'False', " & _
            "'False', " & _
            "1 as Nivel, 'False' as Checked, 'False' as Selected, " & _
            "0 as TipColectie " & _
            "from ColectiiFise"
        ' The root row comes from TOP 1 over Structura, so it exists only when Structura has rows.
        ' Every ColectiiFise row becomes a node under parent 0.
        adapter = New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        dtTreeFiseTehnice.Clear()
        adapter.Fill(dtTreeFiseTehnice)
        trvFiseTehnice.DataSource = dtTreeFiseTehnice
        Me.trvFiseTehnice.ExpandAll()

        '*********************
        'DataGridView
        '*********************

        sqlString = "SELECT " & _
        "   codFisaTehnica, " & _
        "   codColectie, " & _
        "   Denumire, " & _
        "   Specificatii, " & _
        "   Parametrii, " & _
        "   ConditiiG, " & _
        "   ConditiiS, " & _
        "   Alte, " & _
        "   SpecificatiiPr, " & _
        "   ParametriiPr, " & _
        "   ConditiiGPr, " & _
        "   ConditiiSPr, " & _
        "   AltePr, " & _
        "   SpecificatiiProducator, " & _
        "   ParametriiProducator, " & _
        "   ConditiiGProducator, " & _
        "   ConditiiSProducator, " & _
        "   AlteProducator " & _
        "FROM FisaTehnica " & _
        "ORDER BY Denumire"

        ' The adapter is reused for the sheet list by swapping its command text, and it is
        ' disposed only after this second fill.
        adapter.SelectCommand.CommandText = sqlString
        dtFiseTehnice.Clear()
        adapter.Fill(dtFiseTehnice)
        adapter.Dispose()

        ' The filter keeps only the collection nodes (parent 0) and drops the root, so codColectie
        ' cells can pick only real collections, matched on codNod.
        Dim dv As New DataView(CType(dtTreeFiseTehnice, DataTable))
        dv.RowFilter = "codParinte = " & 0
        dgcolcodColectieFisa.DataSource = dv
        dgcolcodColectieFisa.DisplayMember = "Denumire"
        dgcolcodColectieFisa.ValueMember = "codNod"

        Me.dgvFiseTehnice.DataSource = dtFiseTehnice.DefaultView

    End Sub

#End Region

#Region "DOCUMENTE"

    ''' <summary>
    ''' The root node is added in code and then the collection nodes are queried under parent 0,
    ''' unlike the other trees, where the root comes from the query.
    ''' </summary>
    Private Sub fillDocumenteExterne()

        '*********************
        'UTILIZATOR
        '*********************

        Dim sqlString As String
        Dim adapter As SqlClient.SqlDataAdapter

        '*********************
        'TREEVIEW
        '*********************

        sqlString = "SELECT codColectie AS codNod, 0 as codParinte, Denumire AS Denumire, Denumire AS ToolTip, " & vbCrLf & _
                "'Black' AS CuloareFont, " & vbCrLf & _
                "0 AS ImageIndex, 0 AS SelectedImageIndex, " & _
                "'False' AS Expanded" & vbCrLf & _
                "FROM ColectiiDocumente"

        adapter = New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        ' The root row uses the same 26-argument layout as the partner rows, with code 0 and
        ' parent -1.
        dtTreeDocumenteExterne.AddTreeViewSourceRow(0, -1, "Colectii", "Colectii", _
                                    "Black", 0, 0, True, 0, "", False, 0, False, False, 0, "", 0, 0, 0, _
                                    False, "", Today, Today, Today, False, 0)
        ' AcceptChanges marks the hand-added root as Unchanged, so the table does not carry it as
        ' a pending insert.
        CType(dtTreeDocumenteExterne, DataTable).AcceptChanges()
        ' The query supplies only eight columns, so the other typed columns of the fetched rows
        ' keep their defaults.
        adapter.Fill(dtTreeDocumenteExterne)
        ' Buton is a constant '...' in every row, selected alongside the document fields.
        sqlString = "SELECT     codDocument, codColectie, Titlu, Cale, '...' AS Buton" & vbCrLf & _
                    "FROM         Documente"
        adapter.SelectCommand.CommandText = sqlString

        adapter.Fill(dtDocumenteExterne)
        adapter.Dispose()

        trvDocumenteExterne.DataSource = dtTreeDocumenteExterne

        Me.trvDocumenteExterne.ExpandAll()

        '*********************
        'DataGridView
        '*********************
        Me.dgvDocumenteExterne.DataSource = dtDocumenteExterne.DefaultView
    End Sub

#End Region

#Region "Categ mijloc transport"
    ''' <summary>
    ''' A query or binding failure is shown in a message box. The grid then stays unbound, yet
    ''' fillTab still marks the page as Filled.
    ''' </summary>
    Private Sub fillCategMijlTr()
        Dim sqlString As String = "SELECT codTipAuto,Denumire FROM TipAuto"
        Dim adapter As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)

        Try
            adapter.Fill(dtCategMijlTr)
            Me.dgvCategMijlTr.DataSource = dtCategMijlTr.DefaultView
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "NOTE SUBSOL"

    Private Sub fillNoteSubsol()

        ' The tree must load first, because fillDtGridNoteSubsol builds its collection lookup from
        ' the tree rows with parent 0.
        fillDtTreeNoteSubsol()

        fillDtGridNoteSubsol()

    End Sub

    Private Sub fillDtTreeNoteSubsol()

        Dim adapter As SqlClient.SqlDataAdapter

        ' Same shape as the technical-sheet tree: one root from TOP 1 over Structura, then one
        ' node per row of colectiiNote under parent 0.
        Dim sqlString As String = "select Top 1 " & 0 & " as codNod, -1 as codParinte, " & _
                  "'Colectii note' as Denumire, " & _
                  "'Colectii note' as ToolTip, " & _
                  "'Black' as CuloareFont, " & _
                  "0 as ImageIndex, " & _
                  "0 as SelectedImageIndex, " & _
                  "'True' as Expanded, 1 as Pozitie, 1 as Simbol, 'False' as IsFolder, " & _
                  "1, " & _
                  "'False', " & _
                  "'False', " & _
                  "1 as Nivel, 'False' as Checked, 'False' as Selected, " & _
                  "0 TipColectie " & _
                  "from Structura " & vbCrLf & _
                  " UNION ALL " & vbCrLf & _
                  "select codColectie as codNod, " & 0 & " as codParinte, " & _
                  "Denumire as Denumire, " & _
                  "Denumire as ToolTip, " & _
                  "'Black' as CuloareFont, " & _
                  "0 as ImageIndex, " & _
                  "0 as SelectedImageIndex, " & _
                  "'True' as Expanded, " & _
                  "1 as Pozitie, 1 as Simbol, 'False' as IsFolder, " & _
                  "1, " & _
                  "'False', " & _
                  "'False', " & _
                  "1 as Nivel, 'False' as Checked, 'False' as Selected, " & _
                  "0 as TipColectie " & _
                  "from colectiiNote"

        adapter = New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)
        ' Cleared before filling, so a repeated call replaces the tree instead of appending
        ' duplicate nodes.
        CType(Me.dtTreeNoteSubsol, DataTable).Clear()
        adapter.Fill(dtTreeNoteSubsol)
        adapter.Dispose()

        trvNoteSubsol.DataSource = dtTreeNoteSubsol

        Me.trvNoteSubsol.ExpandAll()
    End Sub

    Private Sub fillDtGridNoteSubsol()
        Dim sqlString As String = "select codNota, Denumire, codColectie, Detalii from NotaSubsol"
        Dim adapter As New SqlClient.SqlDataAdapter(sqlString, utilDB.dataBaseConnectionString)

        ' Cleared before filling, so reloading replaces the notes rather than adding to them.
        Me.dtNoteSubsol.Clear()
        adapter.Fill(dtNoteSubsol)
        adapter.Dispose()

        ' The lookup offers the collection nodes read from the tree table, so it is empty if the
        ' tree was not filled first. It shows Denumire and stores codNod.
        Me.dgcolcodColectieNota.DataSource = CType(dtTreeNoteSubsol, DataTable).Select("codParinte = 0")
        Me.dgcolcodColectieNota.DisplayMember = "Denumire"
        Me.dgcolcodColectieNota.ValueMember = "codNod"

        Me.dgvNoteSubsol.DataSource = dtNoteSubsol.DefaultView
    End Sub

#End Region

#Region "CHEI CAUTARE"

    ''' <summary>
    ''' Loads in two steps, tree first and grid second, in the same order as the footnotes page.
    ''' </summary>
    Private Sub fillCheiCautare()


        fillDtTreeCheiCautare()

        fillDtGridCheiCautare()

    End Sub

#End Region

#End Region


End Class
