' Lets the user build or edit a named partner filter by ticking partners in a tree grouped by
' county, and stores it as an IN-list key in CriteriiFiltrare under the 'Furnizori' category.
' Loading is deferred: the Load handler starts Timer1, and its first tick stops the timer and
' calls MySetup, which fills _dtSursaTree and, in edit mode, the list of saved filters.
' _dtSursaTree is shared state: the tree edits its Checked column, the combo handler sets that
' column from a saved key, and salvareFiltru reads it to build the key. OK and Apply both save
' through salvareFiltru, and Apply then reloads through MySetup.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Public Class frmFiltruParteneri
    Private _DenumireFiltru As String
    Private _tip As Filtre.TipDeschidereFiltru
    ''' <summary>
    ''' Saved filters (name and key) bound to the combo; a new table replaces it on each edit-mode
    ''' setup.
    ''' </summary>
    Private _dtFiltre As New DataTable
    ''' <summary>
    ''' Holds county and partner rows together: a positive codNod is a partner and a negative one is
    ''' a county.
    ''' </summary>
    Private _dtSursaTree As New DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Assigned only after an insert or update has been sent; until then it holds Nothing.
    ''' </summary>
    Private _DenumireFiltruAdaugat As String

#Region " Windows Form Designer generated code "

	Public Sub New(ByVal DenumireFiltru As String, ByVal tip As Filtre.TipDeschidereFiltru)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _tip = tip
        ' Used only in edit mode, to preselect that filter in the combo.
        _DenumireFiltru = DenumireFiltru
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.rtbDenumireFiltru.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
	End Sub

	Private Sub MySetup()
		Dim strSelect As String
		Dim da As SqlClient.SqlDataAdapter

		' Counties get codNod = -codJudet and parent 0, while partners keep codPartener and point
		' to their county's negative code, so the two kinds never collide. For example, partner 15
		' in county 3 becomes node 15 under node -3. The inner join drops partners whose
		' Localitate matches no Judet.
		strSelect = _
		 "	SELECT - codJudet AS  codNod, 0 AS codParinte, Judet AS Denumire, Judet AS ToolTip, " & vbCrLf & _
		 "			'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex, " & vbCrLf & _
		 "			CAST(0 AS BIT) AS Expanded, ' ' AS Simbol, CAST(1 AS BIT) AS IsFolder, " & vbCrLf & _
		 "			CAST(1 AS BIT) AS HasSubFolders, ROW_NUMBER() OVER(ORDER BY Judet) AS Pozitie" & vbCrLf & _
		 "	FROM Judete" & vbCrLf & vbCrLf & _
		 "	UNION ALL" & vbCrLf & vbCrLf & _
		 "	SELECT Parteneri.codPartener AS codNod, -Judete.codJudet AS codParinte, Parteneri.Denumire, Parteneri.Denumire AS ToolTip, " & vbCrLf & _
		 "			'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex, " & vbCrLf & _
		 "			CAST(0 AS BIT) AS Expanded, ' ' AS Simbol, CAST(1 AS BIT) AS IsFolder, " & vbCrLf & _
		 "			CAST(1 AS BIT) AS HasSubFolders, ROW_NUMBER() OVER(ORDER BY Judet) AS Pozitie" & vbCrLf & _
		 "	FROM         Parteneri INNER JOIN" & vbCrLf & _
		 "						  Judete ON Parteneri.Localitate = Judete.Judet"


		da = New SqlClient.SqlDataAdapter(strSelect, utilDB.dataBaseConnectionString)

		' emptying data source to get updated data
		trvIndicatoare.DataSource = Nothing
		' Clear drops earlier rows along with their Checked flags; in edit mode the handler call
		' below restores them, and in new mode nothing reapplies them.
		_dtSursaTree.Clear()
		da.Fill(_dtSursaTree)
		' Zero matches the codParinte of the county rows, so counties become the roots.
		trvIndicatoare.codParinteTop = 0
		trvIndicatoare.DataSource = _dtSursaTree

		Select Case Me._tip

			Case Filtre.TipDeschidereFiltru.Editare 'modificare filtru vechi
				panSelectItem.Visible = True
				strSelect = _
					"	SELECT CF.NumeFiltrare AS Denumire, CF.Cheie AS Filtru" & vbCrLf & _
					"	FROM CategoriiCriteriiFiltrare AS CCF INNER JOIN" & vbCrLf & _
					"		CriteriiFiltrare AS CF ON CCF.codCategorie = CF.codCategorie" & vbCrLf & _
					"	WHERE CCF.Denumire = 'Furnizori'"

				da.SelectCommand.CommandText = strSelect
				_dtFiltre = New DataTable
				da.Fill(_dtFiltre)
				cmbSelectFiltru.DataSource = _dtFiltre
				cmbSelectFiltru.DisplayMember = "Denumire"
				cmbSelectFiltru.ValueMember = "Filtru"

				' Setting Text selects the matching entry, if there is one, before the handler is
				' called directly; with no match the handler exits early.
				cmbSelectFiltru.Text = Me._DenumireFiltru

				cmbSelectFiltru_SelectionChangeCommitted(New Object, New System.EventArgs)
			Case Filtre.TipDeschidereFiltru.Nou 'salvare filtru nou
				panSetDenumire.Visible = True

		End Select

	End Sub

	Private Function salvareFiltru() As Boolean
		Dim rowCur As DSDate.TreeViewSourceRow
		Dim strIndicatoare As String = ""
		Dim strSql As String
		Dim codCategorie As Long
		Dim blnIsValid As Boolean = True

		' Only partner rows (codNod > 0) count and county ticks are ignored; checked partners 12
		' and 40 give ", 12, 40".
		For Each rowCur In _dtSursaTree.Select("Checked AND CodNod>0")
			strIndicatoare = strIndicatoare & ", " & rowCur.codNod.ToString
		Next

		strSql = _
			"	SELECT codCategorie" & vbCrLf & _
			"	FROM CategoriiCriteriiFiltrare AS CCF" & vbCrLf & _
			"	WHERE CCF.Denumire = 'Furnizori'"

		' A result of 0 is treated as no category yet, and the category row is then created with a
		' code from clsGetCod.
		codCategorie = Optim.getLongValue(utilDB.executeScalar(strSql))

		If codCategorie = 0 Then
			codCategorie = (New clsGetCod("CategoriiCriteriiFiltrare", "codCategorie")).getCodMax
			strSql = "INSERT INTO CategoriiCriteriiFiltrare (codCategorie, Denumire) VALUES (" & codCategorie & ", 'Furnizori')"

			utilDB.executeNonQuery(strSql)
		End If

		Select Case Me._tip
			Case Filtre.TipDeschidereFiltru.Nou 'salvare filtru nou

				' All three checks run even after one fails; a later SetError on the same control
				' replaces the earlier message.
				If Me.rtbDenumireFiltru.Text.Trim.Length = 0 Then
					Me.ErrorProvider1.SetError(Me.rtbDenumireFiltru, "Introduceti o denumire pentru filtru...")
					blnIsValid = False
				End If


				strSql = _
				"	SELECT COUNT(*)" & vbCrLf & _
				"	FROM CategoriiCriteriiFiltrare AS CCF INNER JOIN" & vbCrLf & _
				"		CriteriiFiltrare AS CF ON CCF.codCategorie = CF.codCategorie" & vbCrLf & _
				"	WHERE CCF.Denumire = 'Furnizori' AND  CF.NumeFiltrare='" & utilDB.OptimizareStrForSql(Me.rtbDenumireFiltru.Text.Trim, True) & "'"

				If CInt(utilDB.executeScalar(strSql)) <> 0 Then
					Me.ErrorProvider1.SetError(Me.rtbDenumireFiltru, "Denumire filtru existenta deja. Introduceti alta...")
					blnIsValid = False
				End If

				If _dtSursaTree.Select("Checked AND CodNod>0").Length = 0 Then
					Me.ErrorProvider1.SetError(Me.trvIndicatoare, "Selectati cel putin un indicator...")
					blnIsValid = False
				End If


				If blnIsValid Then
					If strIndicatoare.Length > 0 Then
						' Strips the leading ", ", so ", 12, 40" becomes "12, 40" and the stored
						' key is 'Parteneri.codPartener IN(12, 40)'. The combo handler later turns
						' that key back into a row filter.
						strIndicatoare = strIndicatoare.Substring(2).Trim

						strSql = _
							"	INSERT INTO CriteriiFiltrare " & vbCrLf & _
							"	    (Cheie, codCategorie, Data, NumeFiltrare) " & vbCrLf & _
							"	VALUES " & vbCrLf & _
							"	    ('Parteneri.codPartener IN(" & strIndicatoare & ")', " & codCategorie & ", " & vbCrLf & _
							"	    " & Optim.DataInString(Today) & ", '" & utilDB.OptimizareStrForSql(Me.rtbDenumireFiltru.Text.Trim, True) & "')"

						utilDB.executeNonQuery(strSql)

						' Stores the trimmed name as entered, the same value the database holds.
						Me._DenumireFiltruAdaugat = Me.rtbDenumireFiltru.Text.Trim

					End If
				End If

			' Edit mode runs no validation, so the returned flag stays True. The row is matched by
			' category and the trimmed combo text, and nothing is written when no partner is
			' checked.
			Case Filtre.TipDeschidereFiltru.Editare 'modificare filtru vechi

				If strIndicatoare.Length > 0 Then

					strIndicatoare = strIndicatoare.Substring(2).Trim

					strSql = _
						"	UPDATE CriteriiFiltrare " & vbCrLf & _
						"	SET " & vbCrLf & _
						"	      Cheie='Parteneri.codPartener IN(" & strIndicatoare & ")'" & vbCrLf & _
						"	    , Data=" & Optim.DataInString(Today) & vbCrLf & _
						"	WHERE " & vbCrLf & _
						"	        codCategorie= " & codCategorie & vbCrLf & _
						"	    AND NumeFiltrare='" & utilDB.OptimizareStrForSql(Me.cmbSelectFiltru.Text.Trim, True) & "'"

					utilDB.executeNonQuery(strSql)

					Me._DenumireFiltruAdaugat = Me.cmbSelectFiltru.Text.Trim

				End If
		End Select

		Return blnIsValid
	End Function

	Public ReadOnly Property DenumireFiltruAdaugat() As String
		Get
			Return Me._DenumireFiltruAdaugat
		End Get
	End Property

#End Region

	Private Sub frmSetariAplicatie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Deferring MySetup to the timer tick lets Load return before the database queries run.
		Timer1.Enabled = True
	End Sub

	Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' Disabling the timer first makes the setup run once per Load.
		Timer1.Enabled = False
		MySetup()
	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		' The form stays open, with its ErrorProvider marks, unless validation passed.
		If Me.salvareFiltru Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
	End Sub

	Private Sub btnApply_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
		If Me.salvareFiltru Then
			' In edit mode the reload also resets the combo text to the name passed to the
			' constructor.
			MySetup()
			MessageBox.Show("Salvat!")
		End If
	End Sub

	Private Sub btnInclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim nodeCheck As DataSourceTreeNode
		For Each nodeCheck In trvIndicatoare.Nodes
			nodeCheck.Checked = True
		Next
	End Sub

	Private Sub btnExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim nodeCheck As DataSourceTreeNode
		For Each nodeCheck In trvIndicatoare.Nodes
			nodeCheck.Checked = False
		Next
	End Sub

	Private Sub cmbSelectFiltru_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectFiltru.SelectionChangeCommitted
		' The direct call from MySetup can arrive with no selection, and this guard stops it
		' there.
		If IsNothing(Me.cmbSelectFiltru.SelectedValue) Then Exit Sub

		Dim strCheckedSelect As String
		Dim strUncheckedSelect As String
		Dim strCodNodCopii As String = ""

		' Turns the stored key into a DataTable filter: 'Parteneri.codPartener IN(12, 40)' becomes
		' 'codNod IN(12, 40)', and the negated form is 'codNod NOT IN(12, 40)'.
		strCheckedSelect = Me.cmbSelectFiltru.SelectedValue.ToString.Replace("Parteneri.codPartener", "codNod")
		strUncheckedSelect = strCheckedSelect.Replace("codNod IN(", "codNod NOT IN(")

		Dim sourceRow As DSDate.TreeViewSourceRow
		For Each sourceRow In _dtSursaTree.Select(strCheckedSelect)
			sourceRow.Checked = True

			Dim sourceRow1 As DSDate.TreeViewSourceRow
			' Each listed partner's county row is checked too, and its code is recorded so the
			' second pass keeps it checked.
			For Each sourceRow1 In _dtSursaTree.Select("codNod=" & sourceRow.codParinte)
				sourceRow1.Checked = True
				strCodNodCopii = strCodNodCopii & ", " & sourceRow.codParinte
			Next
		Next
		' The list begins with ", ", and that separator has to be gone before the list is placed
		' inside NOT IN below.
		Optim.stergeVirgulaInitiala(strCodNodCopii)

		' Unchecks partners that are ticked but absent from the key, and then their county unless
		' a listed partner shares it. With key IN(12), where 12 and a ticked partner 9 both sit in
		' county -3, partner 9 is unchecked but -3 stays checked.
		For Each sourceRow In _dtSursaTree.Select("(" & strUncheckedSelect & " AND Checked='True' AND codNod>0)")
			sourceRow.Checked = False

			Dim sourceRow1 As DSDate.TreeViewSourceRow

			For Each sourceRow1 In _dtSursaTree.Select("codNod=" & sourceRow.codParinte & " AND (Checked='True')" & CStr(IIf(strCodNodCopii.Length > 0, " AND (codNod NOT IN (" & strCodNodCopii & "))", "")))
				sourceRow1.Checked = False
			Next
		Next

	End Sub

End Class
