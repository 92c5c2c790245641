' Loads the form's lookup lists from the database into data tables bound to tree views and grids,
' and checks unit-of-measure and partner rows before they are saved. Each load follows the same
' path: clear a data table, fill it through an SqlDataAdapter or utilDB, then bind it to a tree or
' a grid. For the search-key and index pages the tree must be filled first, because the grid reads
' from it: the key grid's table column lists the tree's child nodes, and the index query filters
' on the tree's selected node. The parameter and report pages load only while their tables are
' empty. The valid overloads run the per-page checks, and dgvUM_CellValidating checks symbols and
' names while a cell is being edited.
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports System.Windows.Forms
Imports System.Data.SqlClient

Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Rebuilds a fixed tree in memory, without the database: a root node with code 1 and parent 0,
	''' and every other node with parent 1. fillDtGridCheiCautare selects those children by
	''' codParinte = 1, so a node added here under parent 1 also becomes a choice in the key grid.
	''' </summary>
	Private Sub fillDtTreeCheiCautare()
		dtTreeCheiCautare.Rows.Clear()
		dtTreeCheiCautare.AddTreeViewSourceRow(1, 0, "Orice elemente", "Orice elemente", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(3, 1, "CAEN", "CAEN", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(4, 1, "Capitole", "Capitole", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(5, 1, "COR", "COR", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(6, 1, "COR2", "COR2", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(8, 1, "Echipamente", "Echipamente", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(9, 1, "Indicatoare", "Indicatoare", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
        dtTreeCheiCautare.AddTreeViewSourceRow(10, 1, "Lista de resurse", "Lista de resurse", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(11, 1, "Manopera", "Manopera", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
        dtTreeCheiCautare.AddTreeViewSourceRow(12, 1, "Material oferta", "Material oferta", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(13, 1, "Materiale", "Materiale", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(14, 1, "Norma compusa", "Norma compusa", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(15, 1, "Fraht", "Fraht", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(16, 1, "Parteneri", "Parteneri", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(17, 1, "Transport", "Transport", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(18, 1, "Utilaje", "Utilaje", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		dtTreeCheiCautare.AddTreeViewSourceRow(19, 1, "Norme", "Norme", "Black", 0, 0, True, 0, "", False, 1, False, False, 0, "", 1, 1, 1, False, "", Today, Today, Today, False, 0D)
		' Bound only after every row is added, so the tree is built once from the finished table.
		trvCheiCautare.DataSource = dtTreeCheiCautare
		trvCheiCautare.ExpandAll()
    End Sub

	''' <summary>
	''' Needs fillDtTreeCheiCautare to have run first; otherwise the Select below finds no rows and
	''' the table column has no choices.
	''' </summary>
	Private Sub fillDtGridCheiCautare()

		Dim sql As String
		sql = "SELECT Tabela, Cheie FROM IstoricCautare ORDER BY Tabela, Cheie"
		Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)

		' Cleared first so a reload replaces the saved keys instead of adding them to the rows
		' already loaded.
		dtCheiCautare.Clear()
		da.Fill(dtCheiCautare)
		da.Dispose()
		' Display and value are both Denumire, so a grid row's Tabela holds a node's name text,
		' such as "Materiale", and must match one of these names to appear in the list.
		dgcolTabelaCautare.DataSource = dtTreeCheiCautare.Select("codParinte = 1")
		dgcolTabelaCautare.DisplayMember = "Denumire"
		dgcolTabelaCautare.ValueMember = "Denumire"
        dgvCheiCautare.DataSource = dtCheiCautare.DefaultView
    End Sub

	Private Sub fillCriteriiFiltrare()
		fillDtTreeCriteriiFiltrare()
		fillDtGridCriteriiFiltrare()
	End Sub

	''' <summary>
	''' The root row is added by hand with code 0 and parent -1, and the query gives every category
	''' parent 0, so all categories hang under that root.
	''' </summary>
	Private Sub fillDtTreeCriteriiFiltrare()
		dtTreeCriteriiFiltrare.Rows.Clear()
		dtTreeCriteriiFiltrare.AddTreeViewSourceRow(0, -1, "Categorii", "Categorii", "Black", 0, 0, True, 0, "", True, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0D)
		' Committing the root leaves it Unchanged, like the rows that Fill adds.
		dtTreeCriteriiFiltrare.AcceptChanges()

		Dim strSql As String = _
			"SELECT     codCategorie AS codNod, 0 AS codParinte, Denumire, Denumire AS ToolTip, 'Black' AS CuloareFont, " & ControlChars.NewLine & _
			vbTab & "0 AS ImageIndex, 0 AS SelectedImageIndex, 'False' AS Expanded, 'False' AS Selected" & ControlChars.NewLine & _
			"FROM         CategoriiCriteriiFiltrare"
		Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
		da.Fill(dtTreeCriteriiFiltrare)
		da.Dispose()
		' Set to -1 to match the root row's parent code, so the hand-made "Categorii" row is the
		' top level.
		trvCriteriiFiltrare.codParinteTop = -1
		trvCriteriiFiltrare.DataSource = dtTreeCriteriiFiltrare
		trvCriteriiFiltrare.ExpandAll()

	End Sub

	Private Sub fillDtGridCriteriiFiltrare()
		dtCriteriiFiltrare.Rows.Clear()

		Dim strSql As String = _
			"SELECT     Cheie, codCategorie, NumeFiltrare" & ControlChars.NewLine & _
			"FROM         CriteriiFiltrare"
		Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
		da.Fill(dtCriteriiFiltrare)
		da.Dispose()
		dgvCriteriiFiltrare.DataSource = dtCriteriiFiltrare.DefaultView
	End Sub

	''' <summary>
	''' The tree is filled before the grid because filtruIndici, used by fillGridIndici, reads the
	''' tree's selected node. The value column shows only when _returnValori is set.
	''' </summary>
	Private Sub fillIndiciRecapitulatie()

		fillTreeCategoriiIndici()

		fillGridIndici()

		dgcolValoareIndiceRecapitulatie.Visible = _returnValori

	End Sub

	Private Sub fillTreeCategoriiIndici()
		dtTreeIndiciRecapitulatie.Rows.Clear()
		dtTreeIndiciRecapitulatie.AddTreeViewSourceRow(0, -1, "Categorii", "Categorii", "Black", 0, 0, True, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0D)

		Dim strSql As String = _
			"Select codCategorie as codNod, 0 AS codParinte, Denumire, Denumire AS ToolTip, 'Black' as CuloareFont, " & ControlChars.NewLine & _
			" 0 AS ImageIndex, 0 AS SelectedImageIndex, 'False' AS Selected, 'False' AS Expanded FROM CategoriiIndici"

		' Commits the hand-added root before the categories are merged in, as in
		' fillDtTreeCriteriiFiltrare.
		dtTreeIndiciRecapitulatie.AcceptChanges()
		Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
		da.Fill(dtTreeIndiciRecapitulatie)
		da.Dispose()
		trvIndiciRecapitulatie.codParinteTop = -1
		trvIndiciRecapitulatie.DataSource = dtTreeIndiciRecapitulatie
		trvIndiciRecapitulatie.ExpandAll()
	End Sub

	Private Sub fillGridIndici()
		Try
			dtIndiciRecapitulatie.Clear()
			' Each CASE turns one digit found anywhere in the Aplicat text into a 0/1 column:
			' Aplicat '135' gives Material 1, Manopera 0, Utilaj 1, Transport 0, GreutateMaterial
			' 1, OreManopera 0. On SQL Server, a NULL Aplicat makes CHARINDEX return NULL, so
			' neither WHEN matches and every flag is NULL. The filter text sits between FROM and
			' ORDER BY and is either empty or starts with WHERE.
			Dim strSql As String = _
			"SELECT IndiciRecapitulatii.CodIndice,  " & ControlChars.NewLine & _
			vbTab & "IndiciRecapitulatii.codCategorie, " & ControlChars.NewLine & _
			vbTab & "" & ControlChars.NewLine & _
			"   IndiciRecapitulatii.Tip," & ControlChars.NewLine & _
			vbTab & "IndiciRecapitulatii.Denumire, " & ControlChars.NewLine & _
			"    CASE  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('1', Aplicat) = 0 THEN 0  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('1', Aplicat) > 0 THEN 1  " & ControlChars.NewLine & _
			vbTab & "END AS Material,  " & ControlChars.NewLine & _
			vbTab & "CASE  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('2', Aplicat) = 0 THEN 0  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('2', Aplicat) > 0 THEN 1  " & ControlChars.NewLine & _
			vbTab & "END AS Manopera,  " & ControlChars.NewLine & _
			vbTab & "CASE  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('3', Aplicat) = 0 THEN 0  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('3', Aplicat) > 0 THEN 1  " & ControlChars.NewLine & _
			vbTab & "END AS Utilaj,  " & ControlChars.NewLine & _
			vbTab & "CASE  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('4', Aplicat) = 0 THEN 0  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('4', Aplicat) > 0 THEN 1  " & ControlChars.NewLine & _
			vbTab & "END AS Transport,  " & ControlChars.NewLine & _
			"    CASE  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('5', Aplicat) = 0 THEN 0  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('5', Aplicat) > 0 THEN 1  " & ControlChars.NewLine & _
			vbTab & "END AS GreutateMaterial,  " & ControlChars.NewLine & _
			vbTab & "CASE  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('6', Aplicat) = 0 THEN 0  " & ControlChars.NewLine & _
			vbTab & vbTab & "WHEN CHARINDEX('6', Aplicat) > 0 THEN 1  " & ControlChars.NewLine & _
            vbTab & "END AS OreManopera " & ControlChars.NewLine & _
            "FROM IndiciRecapitulatii" & ControlChars.NewLine & _
	 filtruIndici(True) & ControlChars.NewLine & _
						   "ORDER BY IndiciRecapitulatii.Denumire"

			' Any failure while building or running the query is shown as a message box; the table
			' then stays cleared.
			Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
			da.Fill(dtIndiciRecapitulatie)
			dgvIndiciRecapitulatie.DataSource = dtIndiciRecapitulatie
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Builds the index filter from two parts: codes already added, which are excluded, and the
	''' selected category. With _coduriIndiciAdaugati "3,7", the root selected and cuWhere True, the
	''' result is "WHERE codIndice NOT IN (3,7)". With no codes and the root or nothing selected, it
	''' returns an empty string, so the query has no WHERE.
	''' </summary>
	Private Function filtruIndici(ByVal cuWhere As Boolean) As String
		Dim rez As String
		If String.IsNullOrEmpty(_coduriIndiciAdaugati) Then
			rez = String.Empty
		Else
			' The code list is placed into the SQL as it stands, so it must already be a
			' comma-separated list of values.
			rez = "codIndice NOT IN (" & _coduriIndiciAdaugati & ")"
		End If
		If Not IsNothing(trvIndiciRecapitulatie.SelectedNode) Then
			' Level 0 is the "Categorii" root, which stands for all categories, so only a deeper
			' node narrows the query to CodCategorieSelectata.
			If trvIndiciRecapitulatie.SelectedNode.Level > 0 Then
				utilDB.addConditieLaDvw(rez, "codCategorie = " & CodCategorieSelectata)
			End If
		End If
		If cuWhere AndAlso Not String.IsNullOrEmpty(rez) Then
			rez = "WHERE " & rez
		End If
		Return rez
	End Function

	''' <summary>
	''' Loads only while both tables are empty, so later calls keep the loaded rows and the current
	''' selection. After loading, the first category under the root is selected when one exists.
	''' </summary>
	Private Sub fillParametri()
		If dtParametri.Rows.Count = 0 AndAlso dtTreeParametri.Rows.Count = 0 Then
			fillTreeParametri()
			fillGridParametri()
			If trvParametrii.Nodes.Count > 0 AndAlso trvParametrii.Nodes(0).Nodes.Count > 0 Then
				trvParametrii.SelectedNode = trvParametrii.Nodes(0).Nodes(0)
			End If
		End If

	End Sub

	Private Sub fillTreeParametri()

		' Here the root row comes from the query itself: the first SELECT yields code 0 with
		' parent -1, and UNION ALL appends every category with parent 0. Both SELECTs must keep
		' the same column count and order, and the first one's aliases name the columns.
		Dim strSql As String = "SELECT 0 AS codNod, " & ControlChars.NewLine & _
		vbTab & "-1 AS codParinte," & ControlChars.NewLine & _
		vbTab & "'Categorii parametri' AS Denumire," & ControlChars.NewLine & _
		vbTab & "'Categorii parametri' AS ToolTip," & ControlChars.NewLine & _
		vbTab & "'Black' AS CuloareFont," & ControlChars.NewLine & _
		vbTab & "'False' AS Expanded," & ControlChars.NewLine & _
		vbTab & "0 AS ImageIndex," & ControlChars.NewLine & _
		vbTab & "0 AS SelectedImageIndex" & ControlChars.NewLine & _
		vbTab & "UNION ALL" & ControlChars.NewLine & _
		"SELECT codCategorie as codNod, " & ControlChars.NewLine & _
		vbTab & "0 AS codParinte," & ControlChars.NewLine & _
		vbTab & "Denumire AS Denumire," & ControlChars.NewLine & _
		vbTab & "Denumire AS ToolTip," & ControlChars.NewLine & _
		vbTab & "'Black' AS CuloareFont, " & ControlChars.NewLine & _
		vbTab & "'False' AS Expanded," & ControlChars.NewLine & _
		vbTab & "0 AS ImageIndex," & ControlChars.NewLine & _
		vbTab & "0 AS SelectedImageIndex" & ControlChars.NewLine & _
		"FROM CategoriiParametri"

		Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)

		dtTreeParametri.Clear()
		da.Fill(dtTreeParametri)
		da.Dispose()
		trvParametrii.codParinteTop = -1
		trvParametrii.DataSource = dtTreeParametri
		trvParametrii.ExpandAll()
	End Sub

	''' <summary>
	''' Fill runs without clearing dtParametri first; fillParametri calls this only when the table
	''' is empty. codParametru is renamed codParametruNC, and Denumire is returned twice, once as
	''' DenumireLista.
	''' </summary>
	Private Sub fillGridParametri()

		Dim strSql As String = _
		"SELECT     codCategorie, codParametru AS codParametruNC, Simbol, Denumire, Denumire AS DenumireLista, UM, Formula FROM         Parametri"

		Dim da As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)

		da.Fill(dtParametri)
		da.Dispose()
		' The filter is set on the table's view before the view is bound to the grid.
		setFiltruParametri()
		dgvParametrii.DataSource = dtParametri.DefaultView

	End Sub

	Private Sub fillRapoarte()
		If dtRapoarte.Rows.Count = 0 Then
			fillGridRapoarte()
		End If
	End Sub

	''' <summary>
	''' Lists only the Fisier rows with TipFisier 0, in Pozitie order, and loads them only while
	''' dtRapoarte is empty.
	''' </summary>
	Private Sub fillGridRapoarte()
		Dim Sql As String = _
		"SELECT     codFisier, Denumire, DescriereAlternativa" & ControlChars.NewLine & _
		"FROM         Fisier" & ControlChars.NewLine & _
		"WHERE     (TipFisier = 0)" & ControlChars.NewLine & _
		"ORDER BY Pozitie"

		utilDB.FillDataTable(Sql, dtRapoarte)
		dgvRapoarte.DataSource = dtRapoarte
		' Sized after binding, so the name column fits the rows currently shown.
		dgvRapoarte.AutoResizeColumn(dgcolDenumireRapoarte.Index, DataGridViewAutoSizeColumnMode.DisplayedCells)
	End Sub

	''' <summary>
	''' OrElse stops at the first check that fails, so the checks after it do not run, including the
	''' one that drops blank new partners. A failing check shows its own message or none.
	''' </summary>
	Private Function valid() As Boolean

		If Not validUM() _
		  OrElse Not validParteneri() _
			OrElse Not validFiseTehnice() _
			OrElse Not validDocumenteExterne() _
			OrElse Not validCategMijlTr() _
			OrElse Not validNoteSubsol() _
			OrElse Not validCheiCautare() _
			Then Return False

		Return True
	End Function

	''' <summary>
	''' Pages with no check of their own return True. A page value that no Case handles shows a
	''' message and returns False.
	''' </summary>
	Private Function valid(ByVal Pagina As PaginaInitiala) As Boolean

		Select Case Pagina
			Case PaginaInitiala.UM
				Return validUM()
			Case PaginaInitiala.IndiciRecapitulatii
				Return True
			Case PaginaInitiala.Parteneri
				Return validParteneri()
			Case PaginaInitiala.FiseTehnice
				Return validFiseTehnice()
			Case PaginaInitiala.DocumenteExterne
				Return validDocumenteExterne()
			Case PaginaInitiala.CategMijlTr
				Return validCategMijlTr()
			Case PaginaInitiala.NoteSubsol
				Return validNoteSubsol()
			Case PaginaInitiala.CheiCautare
				Return validCheiCautare()
			Case PaginaInitiala.CriteriiFiltrare
				Return True
			Case PaginaInitiala.Parametrii
				Return True
			Case Else
				MsgBox("Functia de validare nu e prevazuta pentru " & Pagina.ToString)
				Return False
		End Select
	End Function

	''' <summary>
	''' Select() returns a separate array of rows, so rows can be removed from dtUM while the loop
	''' runs. Deleted and unchanged rows are skipped. An added row with an empty Simbol is committed
	''' and removed, so it is never saved. Other added or modified rows are checked for a unique
	''' Simbol, and the first failure ends the check.
	''' </summary>
	Private Function validUM() As Boolean

		For Each row As DataRow In dtUM.Select
			Select Case row.RowState
				Case DataRowState.Added
					If row("Simbol").ToString.Length = 0 Then
						row.AcceptChanges()
						dtUM.Rows.Remove(row)
					Else
						' For an added row the condition has no codUM part, so any row in UM with
						' the same symbol counts as a duplicate.
						Select Case Validare.isUnic(" ", "UM", "Simbol = '" & utilDB.OptimizareStrForSql(row("Simbol").ToString, True) & "'")
							Case Validare.RaspunsUnicitate.Duplicat
								MessageBox.Show("Simbolul exista, alegeti altul", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
								Return False
							Case Validare.RaspunsUnicitate.EroareaBDedDate
								Return False
							Case Validare.RaspunsUnicitate.ValoareaNula
								MessageBox.Show("Introduceti simbolul", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
								Return False
							Case Validare.RaspunsUnicitate.Unic
						End Select
					End If
				Case DataRowState.Modified
					' A modified row excludes its own code, so keeping its symbol is not a
					' duplicate: Simbol "m" on codUM 5 gives "Simbol = 'm' AND codUM <> 5".
					Select Case Validare.isUnic(row("Simbol").ToString, "UM", "Simbol = '" & utilDB.OptimizareStrForSql(row("Simbol").ToString, True) & "' AND codUM <> " & row("codUM").ToString)
						Case Validare.RaspunsUnicitate.Duplicat
							MessageBox.Show("Simbolul exista, alegeti altul", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
							Return False
						Case Validare.RaspunsUnicitate.EroareaBDedDate
							Return False
						Case Validare.RaspunsUnicitate.ValoareaNula
							MessageBox.Show("Introduceti simbolul", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
							Return False
						Case Validare.RaspunsUnicitate.Unic
					End Select
			End Select
		Next
		Return True
	End Function

	Private Function validParteneri() As Boolean
		' Iterates a Select() snapshot, as validUM does, so removing rows inside the loop is
		' allowed.
		For Each row As DataRow In dtParteneri.Select
			' A new partner with a blank or whitespace-only name is discarded, the same way as a blank
			' unit. This check never fails.
			If row.RowState = DataRowState.Added AndAlso row("Denumire").ToString.Trim.Length = 0 Then
				row.AcceptChanges()
				dtParteneri.Rows.Remove(row)
			End If
		Next
		Return True
	End Function

	''' <summary>
	''' This check and the four after it return True without reading any data, so their pages never
	''' stop either valid overload.
	''' </summary>
	Private Function validFiseTehnice() As Boolean
		Return True
	End Function

	Private Function validDocumenteExterne() As Boolean
		Return True
	End Function

	Private Function validCategMijlTr() As Boolean
		Return True
	End Function

	Private Function validNoteSubsol() As Boolean
		Return True
	End Function

	Private Function validCheiCautare() As Boolean
		Return True
	End Function

	Private Function ultimulRandCompletat() As Boolean

	End Function


	' Mono's EndEdit raises CellValidating again for the cell it is committing, still too long.
	Private _inEndEditUM As Boolean

	''' <summary>
	''' Checks the symbol or name cell of the unit grid as its edit ends. A duplicate refocuses the
	''' cell and cancels the edit. An empty symbol is cancelled with no message, while an empty name
	''' is accepted. A unique value over the length limit is committed and then cut to the limit.
	''' </summary>
	Private Sub dgvUM_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvUM.CellValidating
		If _inEndEditUM Then Return
		' Read before any check, so the last statement can tell whether this handler itself ended
		' the edit.
		Dim inEditare As Boolean = dgvUM.IsCurrentCellInEditMode
		Select Case e.ColumnIndex
			Case dgcolSimbolUM.Index
				' Symbols are checked against the in-memory dtUM, so unsaved rows count too. The
				' row's own code is excluded and compared as text: editing the row with codUM 4 to
				' "kg" gives "Simbol = 'kg' AND codUM <> '4'".
				Select Case Validare.isUnic(utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True), dtUM, "Simbol = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "' AND codUM <> '" & dgvUM.Rows(e.RowIndex).Cells(dgcolCodUm.Index).Value.ToString & "'")
					Case Validare.RaspunsUnicitate.Duplicat
						MessageBox.Show("Simbolul exista deja pentru alta unitate de masura", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
						dgvUM.CurrentCell = dgvUM.Rows(e.RowIndex).Cells(e.ColumnIndex)
						dgvUM.CancelEdit()
					' A database error leaves the edit as it is and shows nothing here.
					Case Validare.RaspunsUnicitate.EroareaBDedDate
					Case Validare.RaspunsUnicitate.ValoareaNula
						dgvUM.CancelEdit()
					Case Validare.RaspunsUnicitate.Unic
						If e.FormattedValue.ToString.Length > 20 Then
							dgvUM.CurrentCell = dgvUM.Rows(e.RowIndex).Cells(e.ColumnIndex)
							' The flag is raised only around EndEdit so the nested validation
							' event returns at once, and it is cleared right after so the next
							' validation runs normally.
							_inEndEditUM = True
							dgvUM.EndEdit()
							_inEndEditUM = False
							' Assigned after the edit is committed, so the stored value becomes
							' the first 20 characters: a 23-character symbol keeps characters 1 to
							' 20.
							dgvUM.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = e.FormattedValue.ToString.Substring(0, 20) ' MaxCharSimbol
							MessageBox.Show("Simbolul trebuie sa aiba maxim 20 de caractere", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)

						End If
				End Select
			Case dgcolDenumireUM.Index
				' Names are checked through the "UM" name rather than the dtUM table used for
				' symbols. The same own-code exclusion applies.
				Select Case Validare.isUnic(utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True), "UM", "Denumire = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "' AND codUM <> '" & dgvUM.Rows(e.RowIndex).Cells(dgcolCodUm.Index).Value.ToString & "'")
					Case Validare.RaspunsUnicitate.Duplicat
						MessageBox.Show("Denumirea exista deja pentru alta unitate de masura", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
						dgvUM.CurrentCell = dgvUM.Rows(e.RowIndex).Cells(e.ColumnIndex)
						dgvUM.CancelEdit()
					Case Validare.RaspunsUnicitate.EroareaBDedDate
					' An empty name passes without a message, unlike an empty symbol.
					Case Validare.RaspunsUnicitate.ValoareaNula
					Case Validare.RaspunsUnicitate.Unic
						' Same commit-then-cut steps as for the symbol, with a limit of 255
						' characters.
						If e.FormattedValue.ToString.Length > 255 Then
							dgvUM.CurrentCell = dgvUM.Rows(e.RowIndex).Cells(e.ColumnIndex)
							_inEndEditUM = True
							dgvUM.EndEdit()
							_inEndEditUM = False
							dgvUM.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = e.FormattedValue.ToString.Substring(0, 255) ' MaxCharDenumire
							MessageBox.Show("Denumirea trebuie sa aiba maxim 255 de caractere", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
						End If
				End Select
		End Select
		' Mono's CancelEdit keeps the refused value, as in the partner grid: its commit is cancelled.
		If inEditare AndAlso Not dgvUM.IsCurrentCellInEditMode Then e.Cancel = True
	End Sub

End Class
