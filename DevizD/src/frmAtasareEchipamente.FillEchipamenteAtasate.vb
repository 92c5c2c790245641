' Loads the equipment attached to a structure node into the typed table behind the equipment grid,
' and prepares the tree, grid columns and column menu around it. In settlement (Decontare) mode it
' reads from EchipamentDecont for the parent of the current structure and settlement _codDecont,
' first copying rows from Echipament when the settlement has none. Otherwise it reads either one
' list or the summed equipment of several lists. MySetup runs the load first, then binds the grid,
' builds the column menu, applies saved column settings and selects rows. The menu handlers depend
' on context-menu items being at fixed positions relative to the grid columns.
Option Compare Text
Option Strict On
Option Explicit On

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.UtilInv

Partial Public Class frmAtasareEchipamente
    Inherits Form

    ''' <summary>
    ''' Picks one of three queries: settlement rows for the parent structure, an aggregate over
    ''' several equipment lists, or a single list. It records the choice in _listaSingura and
    ''' _coduriListeDeschise, then fills _dtEchipamenteAtasate.
    ''' </summary>
    Private Sub fillEchipamenteAtasate()
        Dim sqlSelEchip As String
        Dim sqlSelEchipDecont As String
        Dim coduriParintiSiStructura As String
        Dim queryParentConnectionString As String
        Dim queryParentResult As String
        Dim daAtasareEchipamente As SqlDataAdapter
        Dim tamplateTable As String = "Echipament"
        Dim coduriListeSubstructuri As String
        Dim coduriStructuri As String

        Dim codParinte As Long = 0

        ' Gathers the current structure's code with its substructure codes, and below adds its
        ' parent codes, so the filter can find equipment-level lists above or below the node.
        coduriListeSubstructuri = _codStructura.ToString + getCoduriSubStructuri(_codStructura.ToString, True, False)
        queryParentResult = getCoduriStructuriParinte(_codStructura.ToString)
        ' Keeps only codes whose Nivel is the equipment level; a result with a comma means several
        ' lists, which selects the aggregate branch below.
        coduriStructuri = getCoduriStructuriFiltrate(coduriListeSubstructuri + ", " + queryParentResult, "Nivel IN (" & enum_NivelStructura.Echipamente & ")", False)

        ' Settlement mode works on the parent structure (codParinte) and on the per-settlement
        ' copy of its equipment, so the source table changes to EchipamentDecont.
        If _tipEditor = enum_TipEditor.Decontare Then
            tamplateTable = "EchipamentDecont"

            Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
            conn.Open()
            Try
            Dim cmd As New SqlCommand("", conn)
            ' The command gets the same timeout in seconds as the connection, so long copy or
            ' update statements are not cut off by the default.
            cmd.CommandTimeout = conn.ConnectionTimeout
            codStructuraDecont = _codStructura

            ' codParinte keeps its initial 0 outside this branch; only settlement mode looks up
            ' the real parent here.
            queryParentConnectionString = String.Format("SELECT codParinte FROM Structura WHERE codStructura={0}", _codStructura)
            codParinte = CLng(utilDB.executeScalar(queryParentConnectionString, cmd))

            ' Zero quantities are returned as NULL so the grid shows empty cells instead of 0. The
            ' inner IIf is always true inside this branch, so the settlement columns are always
            ' included.
            sqlSelEchipDecont = _
               "   SELECT DISTINCT " & vbCrLf & _
               "       codStructura, codEchipament, Pozitie, Simbol, Denumire, " & vbCrLf & _
               "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Cantitate, " & _
               IIf(_tipEditor = enum_TipEditor.Decontare, _
               vbCrLf & _
               "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Ofertat, " & vbCrLf & _
               "       CASE WHEN RealizatAnterior=0 THEN NULL ELSE RealizatAnterior END AS RealizatAnterior, " & vbCrLf & _
               "       CASE WHEN Realizat=0 THEN NULL ELSE Realizat END AS Realizat, " & vbCrLf & _
               "       CASE WHEN RenuntatAnterior=0 THEN NULL ELSE RenuntatAnterior END AS RenuntatAnterior, " & vbCrLf & _
               "       CASE WHEN Renuntat=0 THEN NULL ELSE Renuntat END AS Renuntat, " & vbCrLf & _
               "       CASE WHEN Adaugat=0 THEN NULL ELSE Adaugat END AS Adaugat, ",
               "").ToString & _
               vbCrLf & _
               "       UM, Pret, " & vbCrLf & _
               "       Moneda, DataPret, codPartener, " & vbCrLf & _
               "       DenumirePartener, Piese, TipValoarePiese, " & vbCrLf & _
               "       Transport, TipValoareTransport, NotaSubsol, " & vbCrLf & _
               "       EchipamentBeneficiar, Cantitate * Pret Valoare " & vbCrLf & _
               "   FROM " & tamplateTable & " " & vbCrLf & _
               "       WHERE codStructura=" & codParinte & _
               IIf(_tipEditor = enum_TipEditor.Decontare, _
                   " AND codDecont=" & _codDecont, "").ToString & vbCrLf & _
               "   ORDER BY Pozitie ASC "

            ' This first load only checks whether the settlement already has its own equipment
            ' rows; the table is filled again further down.
            daAtasareEchipamente = New SqlDataAdapter(sqlSelEchipDecont, utilDB.dataBaseConnectionString)
            _dtEchipamenteAtasate.Clear()
            daAtasareEchipamente.Fill(_dtEchipamenteAtasate)


            'adaugarea echipamentelor in EchipamentDecont
            If _dtEchipamenteAtasate.Rows.Count = 0 Then
                ' The reader is used only for its schema, giving the column list of Echipament so
                ' the copy always matches that table's current columns.
                queryParentConnectionString = "SELECT * FROM Echipament"
                cmd.CommandText = queryParentConnectionString

                Dim rdr As SqlDataReader = cmd.ExecuteReader
                Dim schema As DataTable = rdr.GetSchemaTable()
                Dim adaugaSelect As String = ""
                Dim adaugaInsert As String = ""
                ' Builds two matching comma lists, target columns and source expressions, in the
                ' same order. For columns A, Ofertat, B they become "A, Ofertat, B" and "A,
                ' Cantitate AS Ofertat , B".
                For Each t As DataRow In schema.Rows
                    If adaugaInsert <> "" Then
                        adaugaInsert = adaugaInsert & ", "
                        adaugaSelect = adaugaSelect & ", "
                    End If
                    adaugaInsert = adaugaInsert & t.Item("ColumnName").ToString
                    'normarea numelui Ofertat
                    Select Case t.Item("ColumnName").ToString
                        ' The offered quantity of a new settlement starts equal to the planned
                        ' Cantitate of the source row.
                        Case "Ofertat"
                            adaugaSelect = adaugaSelect & "Cantitate AS Ofertat "
                        Case Else
                            adaugaSelect = adaugaSelect & t.Item("ColumnName").ToString
                    End Select
                Next

                ' The reader must be closed before the same connection and command can run the
                ' INSERT.
                rdr.Close()
                cmd.CommandText = ""
                ' Copies every Echipament row of the parent structure into the settlement table,
                ' tagged with _codDecont, so the reload below finds them.
                queryParentConnectionString = "INSERT INTO " & tamplateTable & "(codDecont," & adaugaInsert & ") SELECT " & _codDecont & " AS codDecont, " & adaugaSelect & " FROM Echipament WHERE codStructura=" & codParinte
                utilDB.executeNonQuery(queryParentConnectionString, cmd)
            End If

            cmd.CommandText = ""

                ' Runs for both new and existing settlement rows, on the still-open connection,
                ' before the Finally block closes it.
                utilEdDev.SetareCantitatiAnterioareEchipamente(_codDecont, cmd)
            Finally
                ' Closes the connection opened above even when a query or the copy fails.
                conn.Close()
            End Try

        End If

        coduriParintiSiStructura = getCoduriStructuriParinte(codParinte.ToString)
        ' Appends the structure code after its parents with a comma only when parents exist.
        ' Parents "3, 7" and code 12 give "3, 7, 12"; no parents give "12".
        coduriParintiSiStructura = coduriParintiSiStructura + CStr(IIf(coduriParintiSiStructura = "", "", ", ")).ToString + _codStructura.ToString

        If _tipEditor = enum_TipEditor.Decontare Then
            ' In settlement mode the open list is the parent structure. This query repeats the
            ' earlier one so it picks up rows inserted by the copy.
            _coduriListeDeschise = CStr(codParinte)
            sqlSelEchip = _
                "   SELECT DISTINCT " & vbCrLf & _
                "       codStructura, codEchipament, Pozitie, Simbol, Denumire, " & vbCrLf & _
                "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Cantitate, " & _
                IIf(_tipEditor = enum_TipEditor.Decontare, _
                vbCrLf & _
                "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Ofertat, " & vbCrLf & _
                "       CASE WHEN RealizatAnterior=0 THEN NULL ELSE RealizatAnterior END AS RealizatAnterior, " & vbCrLf & _
                "       CASE WHEN Realizat=0 THEN NULL ELSE Realizat END AS Realizat, " & vbCrLf & _
                "       CASE WHEN RenuntatAnterior=0 THEN NULL ELSE RenuntatAnterior END AS RenuntatAnterior, " & vbCrLf & _
                "       CASE WHEN Renuntat=0 THEN NULL ELSE Renuntat END AS Renuntat, " & vbCrLf & _
                "       CASE WHEN Adaugat=0 THEN NULL ELSE Adaugat END AS Adaugat, ",
                "").ToString & _
                vbCrLf & _
                "       UM, Pret, " & vbCrLf & _
                "       Moneda, DataPret, codPartener, " & vbCrLf & _
                "       DenumirePartener, Piese, TipValoarePiese, " & vbCrLf & _
                "       Transport, TipValoareTransport, NotaSubsol, " & vbCrLf & _
                "       EchipamentBeneficiar, Cantitate * Pret Valoare " & vbCrLf & _
                "   FROM " & tamplateTable & " " & vbCrLf & _
                "       WHERE codStructura=" & codParinte & _
                IIf(_tipEditor = enum_TipEditor.Decontare, _
                    " AND codDecont=" & _codDecont, "").ToString & vbCrLf & _
                "   ORDER BY Pozitie ASC "
        ElseIf coduriStructuri.Contains(",") Then
            ' Several lists are shown merged, so quantity is not editable per list (see
            ' formatareColoaneListeMultiple).
            _listaSingura = False
            _coduriListeDeschise = coduriStructuri
            ' Groups equal equipment across all selected lists and sums Cantitate and
            ' Cantitate*Pret. Pozitie and codPartener come back NULL because they differ per list,
            ' so rows are ordered by Denumire.
            sqlSelEchip = "SELECT     codEchipament, NULL AS Pozitie, Simbol, Denumire, SUM(Cantitate) AS Cantitate, UM, Pret, Moneda, DataPret, NULL AS codPartener, DenumirePartener, " & vbCrLf & _
                         "                      Piese, TipValoarePiese, Transport, TipValoareTransport, NotaSubsol, EchipamentBeneficiar, SUM(Cantitate * Pret) AS Valoare, Alte, AltePr, AlteProducator, ConditiiG, " & vbCrLf & _
                         "                      ConditiiGPr, ConditiiGProducator, ConditiiS, ConditiiSPr, ConditiiSProducator, DenumireFisa, Parametrii, ParametriiPr, ParametriiProducator, Specificatii, SpecificatiiPr, " & vbCrLf & _
                         "                      SpecificatiiProducator" & vbCrLf & _
                            "FROM         " & tamplateTable & vbCrLf & _
                            "WHERE      (codStructura IN (" & coduriStructuri & "))" & vbCrLf & _
                            "GROUP BY codEchipament, Simbol, Denumire, UM, Pret, Moneda, DataPret, DenumirePartener, Piese, TipValoarePiese, Transport, TipValoareTransport, " & vbCrLf & _
                         "                      NotaSubsol, Alte, AltePr, AlteProducator, ConditiiG, ConditiiGPr, ConditiiGProducator, ConditiiS, ConditiiSPr, ConditiiSProducator, DenumireFisa, Parametrii, " & vbCrLf & _
                         "                      ParametriiPr, ParametriiProducator, Specificatii, SpecificatiiPr, SpecificatiiProducator, EchipamentBeneficiar" & vbCrLf & _
                            "ORDER BY Denumire"
        Else
            _listaSingura = True
            ' With no equipment-level code found, the query falls back to the current structure
            ' itself, so the WHERE clause is never left empty.
            If String.IsNullOrEmpty(coduriStructuri) Then coduriStructuri = _codStructura.ToString
            _coduriListeDeschise = coduriStructuri

            sqlSelEchip = "SELECT DISTINCT " & vbCrLf & _
                    "     codStructura, codEchipament, Pozitie, Simbol, Denumire, " & vbCrLf & _
                    "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Cantitate, " & vbCrLf & _
                    "       UM, Pret, " & vbCrLf & _
                    "       Moneda, DataPret, codPartener, " & vbCrLf & _
                    "       DenumirePartener, Piese, TipValoarePiese, " & vbCrLf & _
                    "       Transport, TipValoareTransport, NotaSubsol, " & vbCrLf & _
                    "       EchipamentBeneficiar, Cantitate * Pret Valoare, Alte, AltePr, AlteProducator," & vbCrLf & _
                    "       ConditiiG, ConditiiGPr, ConditiiGProducator, ConditiiS, ConditiiSPr, ConditiiSProducator, DenumireFisa," & vbCrLf & _
                    "       Parametrii, ParametriiPr, ParametriiProducator, Specificatii, SpecificatiiPr, SpecificatiiProducator" & vbCrLf & _
                    "   FROM " & tamplateTable & vbCrLf & _
                    "   WHERE codStructura=" & coduriStructuri & vbCrLf & _
                    "   ORDER BY Pozitie ASC "

        End If

        daAtasareEchipamente = New SqlDataAdapter(sqlSelEchip, utilDB.dataBaseConnectionString)
        _dtEchipamenteAtasate.Clear()
        ' The Rest expression is cleared before every fill and set again only in settlement mode,
        ' so other modes get no computed rest.
        _dtEchipamenteAtasate.RestColumn.Expression = ""
        daAtasareEchipamente.Fill(_dtEchipamenteAtasate)
        ' The default view sorts by Pozitie whatever ORDER BY the query used.
        _dtEchipamenteAtasate.DefaultView.Sort = "Pozitie"
        If _tipEditor = enum_TipEditor.Decontare Then
            ' Rest is the offered quantity minus previous and current realised and renounced
            ' amounts, with NULLs as 0. Ofertat 10, RealizatAnterior 3, Realizat 2 gives 5; a
            ' result of 0 is shown as NULL.
            Dim rest As String = "IIF(Ofertat IS NULL, 0, Ofertat)-IIF(RealizatAnterior IS NULL, 0, RealizatAnterior)-IIF(Realizat IS NULL, 0, Realizat)-IIF(RenuntatAnterior IS NULL, 0, RenuntatAnterior)-IIF(Renuntat IS NULL, 0, Renuntat)"
            _dtEchipamenteAtasate.RestColumn.Expression = "IIF(" & rest & "=0, NULL, " & rest & ")"
        End If

        If _tipEditor <> enum_TipEditor.Decontare Then
        End If

        ' Marks every loaded row unchanged, so only later edits in the grid count as pending
        ' changes.
        _dtEchipamenteAtasate.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Marks every tree node that has equipment attached, reading the settlement tables in
    ''' Decontare mode and the plain ones otherwise.
    ''' </summary>
    Private Sub EvidentieazaStructuriCuEchipamente()

        Dim Echipament As String = "Echipament"
        Dim Link_Structura_Echipament As String = "Link_Structura_Echipament"
        If _tipEditor = enum_TipEditor.Decontare Then
            Echipament = "EchipamentDecont"
            Link_Structura_Echipament = "Link_Decont_EchipamentDecont"
        End If

        ' Starts the recursive walk at the first root node only; roots after index 0 are not
        ' visited.
        SeteazaFontNod(DirectCast(DSTrvInvObDev.Nodes(0), DataSourceTreeNode), Echipament, Link_Structura_Echipament)
    End Sub

    ''' <summary>
    ''' Visits the node, then its children depth-first, and runs one COUNT query per node.
    ''' </summary>
    Private Sub SeteazaFontNod(ByRef nod As DataSourceTreeNode, ByRef Echipament As String, ByRef Link_Structura_Echipament As String)
        Dim sql As String
        Dim nrEchip As Long = 0
        Dim cod As Long

        cod = nod.codNod
        Dim cod_ As String = getCoduriStructuriParinte(cod.ToString)
        cod_ = cod_ + CStr(IIf(cod_ = "", "", ", ")).ToString + cod.ToString
        ' Counts equipment rows of this node only, not of its descendants. In settlement mode the
        ' count is also limited to the current _codDecont.
        sql = "  select count(E.Pozitie) " & vbCrLf & _
                                    "   FROM " & Echipament & " E " & vbCrLf & _
                                    "   WHERE E.codStructura=" & cod & _
                                    IIf(_tipEditor = enum_TipEditor.Decontare, _
                                        " AND E.codDecont=" & _codDecont, "").ToString & _
                                    vbCrLf

        ' executeScalar gets a new connection object on every call, one per visited node.
        nrEchip = CLng(utilDB.executeScalar(sql, New SqlConnection(utilDB.dataBaseConnectionString)))
        If nrEchip > 0 Then
            nod.NodeFont = fontNodCuEchipamente
            ' Picks the icon by level: Obiective, levels strictly between Obiective and Liste, and
            ' Liste. Other levels get only the font. The selected icon is the next index in the
            ' image list.
            If nod.DataSource.Nivel = enum_NivelStructura.Obiective Then
                nod.ImageIndex = enum_ImageIndex.EchipamentAtasatObiect
                nod.SelectedImageIndex = enum_ImageIndex.EchipamentAtasatObiect + 1
            ElseIf nod.DataSource.Nivel > enum_NivelStructura.Obiective AndAlso nod.DataSource.Nivel < enum_NivelStructura.Liste Then
                nod.ImageIndex = enum_ImageIndex.EchipamentAtasatSubSubCapitol
                nod.SelectedImageIndex = enum_ImageIndex.EchipamentAtasatSubSubCapitol + 1
            ElseIf nod.DataSource.Nivel = enum_NivelStructura.Liste Then
                nod.ImageIndex = enum_ImageIndex.EchipamentAtasatSubCapitol
                nod.SelectedImageIndex = enum_ImageIndex.EchipamentAtasatSubCapitol + 1
            End If

        End If

        Dim nod_ As DataSourceTreeNode
        ' Children are checked whatever the parent's count, so a node with no equipment of its own
        ' can still have marked descendants.
        For Each nod_ In nod.Nodes
            SeteazaFontNod(nod_, Echipament, Link_Structura_Echipament)
        Next nod_
    End Sub

    ''' <summary>
    ''' The data must be loaded before binding, and the column menu must exist before saved column
    ''' settings and row selection are applied.
    ''' </summary>
    Private Sub MySetup()
        fillEchipamenteAtasate()

        Dim eaRow As GarneTo.Utilitare.dsEchipamente.EchipamenteAtasateRow
        For Each eaRow In _dtEchipamenteAtasate.Select("Moneda is NULL")
        Next

        dgvEchipamenteAtasate.AutoGenerateColumns = False
        dgvEchipamenteAtasate.DataSource = _dtEchipamenteAtasate
        dgvEchipamenteAtasate_SelectionChanged(dgvEchipamenteAtasate, New System.EventArgs())
        ' _externalCode is raised for the recalculation loop and lowered right after, so code
        ' handling grid changes can tell these updates from user edits.
        _externalCode = True
        For Each row As DataGridViewRow In dgvEchipamenteAtasate.Rows
            CalculvaloriGrid(0, row.Index)
        Next
        _externalCode = False
        SeteazaSumare(True)
        ' In settlement mode the single quantity column is replaced by the offered, realised,
        ' renounced, added and rest columns, and the total labels are renamed.
        Select Case _tipEditor
            Case enum_TipEditor.Decontare
                dgvtbc_Cantitate.Visible = False
                dgvtbc_Ofertat.Visible = True
                dgvtbc_RealizatAnterior.Visible = True
                dgvtbc_Realizat.Visible = True
                dgvtbc_RenuntatAnterior.Visible = True
                dgvtbc_Renuntat.Visible = True
                dgvtbc_Adaugat.Visible = True
                dgvtbc_Rest.Visible = True

                lblValoareLei.Text = "Total ofertat"
                lblPieseLei.Text = "Renuntat (lei)"
                lblTransportLei.Text = "Realizat (lei)"

                lblTotalLei.Text = "Suplimentat (lei)"
        End Select
        IncarcaMeniuColoane()
        IncarcareSetariColoane()
        SelecteazaLiniiGrid()
        ' Denumire is forced visible after saved column settings load, so it cannot stay hidden.
        dgvtbc_Denumire.Visible = True

        Dim nrZecimaleCantitate As Integer = NumarZecimaleCantitate
        Dim nrZecimalePretUnitar As Integer = NumarZecimalePretUnitar
        Dim nrZecimalePretTotal As Integer = NumarZecimalePretTotal

        For Each c As DataGridViewColumn In dgvEchipamenteAtasate.Columns
            If Not c.ReadOnly Then
                c.DefaultCellStyle.BackColor = CuloareFundalTabeleEditabil
                c.DefaultCellStyle.SelectionBackColor = Color.Wheat
                c.DefaultCellStyle.SelectionForeColor = Color.Maroon
            End If
        Next

        ' The "N" format uses the configured decimals; with 2 decimals 1234.5 shows as 1,234.50.
        dgvtbc_Cantitate.DefaultCellStyle.Format = "N" & nrZecimaleCantitate
        dgvtbc_Pret.DefaultCellStyle.Format = "N" & nrZecimalePretUnitar
        dgvtbc_Piese.DefaultCellStyle.Format = "N" & nrZecimalePretUnitar
        dgvtbc_Transport.DefaultCellStyle.Format = "N" & nrZecimalePretUnitar
        colValoare.DefaultCellStyle.Format = "N" & nrZecimalePretTotal

    End Sub

    ''' <summary>
    ''' Rebuilds the header context menu so that the item at index i+1 controls grid column i. It
    ''' relies on one item staying before the column items after the three removals.
    ''' </summary>
    Private Sub IncarcaMeniuColoane()
        cmsAntetEchipAtasate.Items.Remove(tsmiArataAscundeSumare)
        cmsAntetEchipAtasate.Items.Remove(tsSeparatorColoane)
        cmsAntetEchipAtasate.Items.Remove(tsmiSalvareSetariColoane)

        Dim tsmi As ToolStripMenuItem = Nothing
        ' Each item's Tag holds the column name, and its enabled state follows the column's
        ' visibility at build time. checkArataAscundeTot counts only enabled, tagged items.
        For Each col As DataGridViewColumn In dgvEchipamenteAtasate.Columns
            If col.Equals(dgvtbc_TipValoarePiese) Then
                tsmi = New ToolStripMenuItem("Tip valoare piese", Nothing, New EventHandler(AddressOf ArataAscundeColoana))
            ElseIf col.Equals(dgvtbc_TipValoareTransport) Then
                tsmi = New ToolStripMenuItem("Tip valoare transport", Nothing, New EventHandler(AddressOf ArataAscundeColoana))
            Else
                tsmi = New ToolStripMenuItem(col.HeaderText, Nothing, New EventHandler(AddressOf ArataAscundeColoana))
            End If

            tsmi.Visible = col.Visible
            tsmi.Enabled = col.Visible
            tsmi.Tag = col.Name

            cmsAntetEchipAtasate.Items.Add(tsmi)

            ' Items for the four structure columns stay in the list to keep menu index and column
            ' index aligned, but they are hidden and disabled so those columns cannot be toggled.
            If col.Name <> "colPozitieStructura" _
            AndAlso col.Name <> "colIcon" _
            AndAlso col.Name <> "colWBSStructura" _
            AndAlso col.Name <> "colSimbolStructura" Then Continue For


            'Incercarea de a preveni aparitia in meniu a coloanelor vizibile pe care nu le putem ascunde
            tsmi.Visible = False
            tsmi.Enabled = False
        Next

        ' Order matters: checkArataAscundeTot finds the show/hide-all item fourth from the end
        ' because exactly three items are re-added after it.
        cmsAntetEchipAtasate.Items.Add(New ToolStripSeparator())

        tsmi = New ToolStripMenuItem("Arata tot", Nothing, AddressOf ArataTot)
        cmsAntetEchipAtasate.Items.Add(tsmi)
        ' Calling the toggle once changes its text to "Ascunde tot", shows every enabled column
        ' and checks its menu item.
        ArataTot(tsmi, Nothing)

        cmsAntetEchipAtasate.Items.Add(tsmiArataAscundeSumare)
        cmsAntetEchipAtasate.Items.Add(tsSeparatorColoane)
        cmsAntetEchipAtasate.Items.Add(tsmiSalvareSetariColoane)
    End Sub

    ''' <summary>
    ''' Decides direction from the item's own text, then swaps the text. Text containing neither
    ''' word leaves t True, which shows columns.
    ''' </summary>
    Private Sub ArataTot(ByVal sender As Object, ByVal e As EventArgs)
        Dim t As Boolean = True

        Dim tsmi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        If tsmi.Text.Contains("Arata") Then
            t = True
            tsmi.Text = "Ascunde tot"
        ElseIf tsmi.Text.Contains("Ascunde") Then
            t = False
            tsmi.Text = "Arata tot"
        End If

        ' Only columns whose menu item is enabled change, so columns hidden when the menu was
        ' built stay hidden.
        For i As Integer = 0 To dgvEchipamenteAtasate.Columns.Count - 1
            'Attribute in meniu + separator + ..
            If cmsAntetEchipAtasate.Items.Item(i + 1).Enabled Then
                dgvEchipamenteAtasate.Columns(i).Visible = t
                CType(cmsAntetEchipAtasate.Items.Item(i + 1), ToolStripMenuItem).Checked = t
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the clicked item to its column, then updates the show/hide-all caption to match.
    ''' </summary>
    Private Sub ArataAscundeColoana(ByVal sender As Object, ByVal e As EventArgs)
        Dim tsmi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        configurareColoaneDupaMeniu(tsmi, True)

        checkArataAscundeTot()
    End Sub

    ''' <summary>
    ''' The column index is the item's menu index minus one, matching the layout built in
    ''' IncarcaMeniuColoane.
    ''' </summary>
    Private Sub configurareColoaneDupaMeniu(ByVal meniu As ToolStripMenuItem, ByVal schimbChecked As Boolean)
        If schimbChecked Then meniu.Checked = Not meniu.Checked
        If meniu.Enabled Then dgvEchipamenteAtasate.Columns(cmsAntetEchipAtasate.Items.IndexOf(meniu) - 1).Visible = meniu.Checked

        For i As Integer = 0 To dgvEchipamenteAtasate.Columns.Count - 1
            'Attribute in meniu + separator + ..
            If cmsAntetEchipAtasate.Items.Item(i + 1).Enabled Then
                If Not CType(cmsAntetEchipAtasate.Items.Item(i + 1), ToolStripMenuItem).Checked Then
                    ' When any enabled column item is unchecked, the last item of the
                    ' cmsEchipAtasate menu is unchecked; nothing here checks it again.
                    CType(cmsEchipAtasate.Items.Item(cmsEchipAtasate.Items.Count - 1), ToolStripMenuItem).Checked = False
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the show/hide-all caption: "Ascunde tot" when all tagged items are checked, "Arata tot"
    ''' when none are. A mix leaves the caption as it is.
    ''' </summary>
    Private Sub checkArataAscundeTot()
        Dim bChecked As Boolean
        Dim sText As String
        Dim tstoate As Boolean = True
        Dim tsnimic As Boolean = True


        For Each tsi As ToolStripItem In getTsmiItems()
            ' Tagged items are cast to ToolStripMenuItem, so every enabled item with a Tag that
            ' getTsmiItems returns must be a menu item.
            If tsi.Enabled AndAlso Not IsNothing(tsi.Tag) Then
                bChecked = CType(tsi, ToolStripMenuItem).Checked
                sText = CType(tsi, ToolStripMenuItem).Text
                tstoate = tstoate And bChecked
                tsnimic = tsnimic And Not bChecked
            End If
        Next

        ' With no qualifying items both flags stay True and the second line wins, leaving "Ascunde
        ' tot".
        If tsnimic Then CType(cmsAntetEchipAtasate.Items.Item(cmsAntetEchipAtasate.Items.Count - 4), ToolStripMenuItem).Text = "Arata tot"
        If tstoate Then CType(cmsAntetEchipAtasate.Items.Item(cmsAntetEchipAtasate.Items.Count - 4), ToolStripMenuItem).Text = "Ascunde tot"
    End Sub

    ''' <summary>
    ''' Adds the node's code and then its descendants' codes depth-first to rez, which the caller
    ''' must create.
    ''' </summary>
    Private Sub IntoarceCoduriStructuri(ByRef nod As DataSourceTreeNode, ByRef rez As List(Of Long))
        rez.Add(nod.codNod)
        Dim nod_ As DataSourceTreeNode
        For Each nod_ In nod.Nodes
            IntoarceCoduriStructuri(nod_, rez)
        Next nod_
    End Sub

#Region "Echipamente Multiple"
    ''' <summary>
    ''' Quantity is editable only when one list is shown, because merged lists show summed
    ''' quantities that belong to no single row.
    ''' </summary>
    Private Sub formatareColoaneListeMultiple()
        With dgvtbc_Cantitate
            .ReadOnly = Not _listaSingura
            If _listaSingura Then
                .DefaultCellStyle.BackColor = CuloareFundalTabeleEditabil
            Else
                .DefaultCellStyle.BackColor = CuloareFundalTabeleReadOnly
            End If
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Does nothing when _listaPozitiiDeSelectat is Nothing or empty, so the current selection
    ''' stays as it is.
    ''' </summary>
    Public Sub SelecteazaLiniiGrid()
        If Not IsNothing(_listaPozitiiDeSelectat) AndAlso _listaPozitiiDeSelectat.Count > 0 Then
            dgvEchipamenteAtasate.ClearSelection()
            Dim dgvcPrima As DataGridViewCell = Nothing
            For Each r As DataGridViewRow In dgvEchipamenteAtasate.Rows

                ' Each grid row is mapped back to its typed row to read Pozitie, which is compared
                ' with the requested positions.
                Dim pozitie As Long = CType(CType(r.DataBoundItem, DataRowView).Row, dsEchipamente.EchipamenteAtasateRow).Pozitie
                If _listaPozitiiDeSelectat.Contains(pozitie) Then
                    If IsNothing(dgvcPrima) Then
                        For Each dgvc As DataGridViewCell In r.Cells
                            If dgvc.Visible Then
                                dgvcPrima = dgvc
                                Exit For
                            End If
                        Next
                    End If
                    r.Selected = True
                End If
            Next
            ' Scrolls to the first visible cell of the first matching row; with no match the
            ' selection is cleared and the scroll position is left alone.
            If Not IsNothing(dgvcPrima) Then dgvEchipamenteAtasate.FirstDisplayedCell = dgvcPrima
        End If
    End Sub
End Class
