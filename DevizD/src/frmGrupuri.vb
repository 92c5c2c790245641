' Lets the user create a security group or edit an existing group's assigned access rights by
' moving rights between an "available" grid (dtAcces) and an "assigned" grid (dtDGV). The
' constructor picks the mode. Edit mode loads the groups into cbTipUser, and each selection
' reloads both tables from the database. Add mode loads every right as available and starts dtDGV
' empty. btnAdd and btnDel move rows between the two tables, and OK writes the assigned table to
' DrepturiAccesAtribuite in one transaction. The category tree, filled on Shown, filters both
' tables by codGrup. Option Compare Text makes string comparisons such as the Select Case on grid
' names case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Public Class frmGrupuri
	''' <summary>
	''' Rights assigned to the group, bound to dgvRestrictiiActive. In edit mode its columns come
	''' from the first Fill in PopulareRestrictiiEditare; in add mode they are a schema clone of
	''' dtAcces.
	''' </summary>
	Private dtDGV As DataTable
	''' <summary>
	''' Rights not yet assigned, bound to dgvRestrictii. The loading and move code keep each right
	''' ID in only one of dtAcces and dtDGV.
	''' </summary>
	Private dtAcces As DataTable
	Private Users As Hashtable
	Private eEditare As Boolean 'true = editareTip, false = adaugareTip

#Region "Constructor"
	''' <summary>
	''' eEditare True starts in edit mode with the group combo and its rights loaded; False starts
	''' in add mode with all rights listed as available.
	''' </summary>
	Public Sub New(ByVal eEditare As Boolean)
		InitializeComponent()
		Me.trvCategorii.Font = SetariFormatare.FontTabele
		SetariFormatare.FormateazaDataGridViewExport(dgvRestrictii)
		SetariFormatare.FormateazaDataGridViewExport(dgvRestrictiiActive)
		dtAcces = New DataTable
		Me.eEditare = eEditare
		If eEditare = True Then
			dtDGV = New DataTable
			cbTipUser.Visible = True
			populareTipUtilizator()
		Else
			cbTipUser.Visible = False
			PopulareRestrictii()
		End If
		Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
	End Sub
#End Region

#Region "Functions"
	Private Sub populareTipUtilizator()
		' The DataSource is dropped before Items.Clear because WinForms rejects changes to Items
		' while a DataSource is set.
		cbTipUser.DataSource = Nothing
		cbTipUser.Items.Clear()
		Users = New Hashtable
		Dim dt As New DataTable
		Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
		' Groups with idGrupSecuritate 1 or lower are never offered, so they can't be edited or
		' deleted here.
		Dim dataAdapt As New SqlDataAdapter("Select NumeAfisat, idGrupSecuritate from GrupuriSecuritate Where ([idGrupSecuritate]>1);", conn)
		Try
			conn.Open()
			dataAdapt.Fill(dt)
			' Binding fires SelectedIndexChanged while ValueMember is still empty; the handler
			' skips that case, so rights are loaded only by the explicit call below, once both
			' members are set.
			cbTipUser.DataSource = dt
			cbTipUser.DisplayMember = "NumeAfisat"
			cbTipUser.ValueMember = "idGrupSecuritate"
			' With no groups, nothing is selected and both grids keep their previous contents.
			If dt.Rows.Count > 0 Then
				cbTipUser.SelectedIndex = 0
				PopulareRestrictiiEditare()
			End If
		Finally
			conn.Close()
		End Try
	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		' Reads the assigned table through the grid binding; it is Nothing if the grid is unbound.
		Dim dt As DataTable = CType(dgvRestrictiiActive.DataSource, DataTable)
		If eEditare = True Then
			If dt.Rows.Count = 0 Then
				If MessageBox.Show("Nu aveti nici o restrictie adaugata." + Chr(13) + Chr(10) + "Continuati adaugarea ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then modificaTip()
			Else : modificaTip()
			End If
		Else
			' Add mode requires a group name; an empty rights list only needs confirmation.
			If tbType.Text.Trim.Equals(String.Empty) Then
				MessageBox.Show("Introduceti numele grupului de utilizatori!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Exit Sub
			ElseIf IsNothing(dt) OrElse dt.Rows.Count = 0 Then
				If MessageBox.Show("Nu aveti nici o restrictie adaugata." + Chr(13) + Chr(10) + "Continuati adaugarea ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then adaugaTip()
			Else : adaugaTip()
			End If
		End If
	End Sub

	''' <summary>
	''' Replaces the selected group's rights wholesale: it deletes all its rows, then inserts one
	''' row per assigned right. One transaction covers this, so a failed insert also undoes the
	''' delete.
	''' </summary>
	Private Sub modificaTip()
		Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
		Dim cmd As New SqlCommand
		cmd.Connection = conn
		Try
			conn.Open()
			cmd.Transaction = conn.BeginTransaction()
			cmd.CommandText = "Delete from DrepturiAccesAtribuite Where IdGrupuriSecuritate = @IdGrup"
			cmd.Parameters.AddWithValue("@IdGrup", cbTipUser.SelectedValue)
			cmd.ExecuteNonQuery()
			' Parameters are cleared each time because AddWithValue appends, and reusing a name on
			' the same command would duplicate it.
			cmd.Parameters.Clear()
			' DataTable.Select() with no filter ignores DefaultView.RowFilter, so rights hidden by
			' the tree filter are still saved.
			For Each newRow As DataRow In CType(dgvRestrictiiActive.DataSource, DataTable).Select
				cmd.CommandText = "Insert into DrepturiAccesAtribuite (IdGrupuriSecuritate, IdDrepturiAcces) Values (@IdUtilizator, @IdDrepturiAcces)"
				cmd.Parameters.AddWithValue("@IdUtilizator", cbTipUser.SelectedValue)
				' Column 0 is the right's ID.
				cmd.Parameters.AddWithValue("@IdDrepturiAcces", newRow(0).ToString)
				cmd.ExecuteNonQuery()
				cmd.Parameters.Clear()
			Next
			cmd.Transaction.Commit()
			If MessageBox.Show("Modificarea s-a facut cu succes! Continuati modificarea?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
				tbType.Text = String.Empty
				dgvRestrictiiActive.DataSource = Nothing
				dtDGV.Rows.Clear()
				PopulareRestrictiiEditare()
			Else : Me.Close()
			End If
		Catch ex As Exception
			' Transaction.Connection is Nothing after Commit, so an exception raised after commit
			' (e.g. by the dialog) does not trigger a second rollback.
			If cmd.Transaction IsNot Nothing AndAlso cmd.Transaction.Connection IsNot Nothing Then cmd.Transaction.Rollback()
			MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			conn.Close()
		End Try
	End Sub

	''' <summary>
	''' Creates a group whose Nume and NumeAfisat are both the trimmed text box value, then assigns
	''' it the rights in dtDGV. It stops early if a group with that Nume already exists.
	''' </summary>
	Private Sub adaugaTip()
		Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
		Dim cmd As New SqlCommand
		cmd.Connection = conn
		cmd.CommandText = "Select count(*) from GrupuriSecuritate Where [Nume] = @Nume"
		cmd.CommandType = CommandType.Text
		cmd.Parameters.AddWithValue("@Nume", tbType.Text.Trim)
		Try
			conn.Open()
			' The duplicate check runs outside the transaction, before the new id is obtained.
			Dim i As Integer = cmd.ExecuteScalar
			If i = 0 Then 'Userul nu exista deja
				' clsGetCod runs on the same command and open connection; getCodMax's result
				' becomes the new group's idGrupSecuritate and is reused for every assignment row.
				Dim cod As New clsGetCod("GrupuriSecuritate", "idGrupSecuritate", cmd)
				cod.ValoareMinima = 1
				Dim codNou As Int64 = cod.getCodMax
				cmd.Transaction = conn.BeginTransaction()
				cmd.CommandText = "Insert into GrupuriSecuritate ([Nume], NumeAfisat, idGrupSecuritate) Values (@Nume1, @NumeAfisat, @idGrupSecuritate);"
				cmd.Parameters.AddWithValue("@Nume1", tbType.Text.Trim)
				cmd.Parameters.AddWithValue("@NumeAfisat", tbType.Text.Trim)
				cmd.Parameters.AddWithValue("@idGrupSecuritate", codNou)
				cmd.ExecuteNonQuery()
				' The grid's own table is read directly; as in modificaTip, Select() ignores the
				' tree filter.
				For Each newRow As DataRow In dtDGV.Select
					cmd.CommandText = "Insert into DrepturiAccesAtribuite (IdGrupuriSecuritate, IdDrepturiAcces) Values (@IdUtilizator, @IdDrepturiAcces)"
					cmd.Parameters.AddWithValue("@IdUtilizator", codNou)
					cmd.Parameters.AddWithValue("@IdDrepturiAcces", newRow(0).ToString)
					cmd.ExecuteNonQuery()
					cmd.Parameters.Clear()
				Next
				cmd.Transaction.Commit()
				If MessageBox.Show("Adaugarea s-a facut cu succes! Continuati adaugarea?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
					tbType.Text = String.Empty
					dgvRestrictiiActive.DataSource = Nothing
					dtDGV.Rows.Clear()
					' Answering Yes resets the form to a fresh add: all rights available again,
					' none assigned.
					PopulareRestrictii()
				Else : Me.Close()
				End If
			Else : tbType.Text = String.Empty : MessageBox.Show("Tipul de utilizator ales exista deja!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End If
		Catch ex As Exception
			If cmd.Transaction IsNot Nothing AndAlso cmd.Transaction.Connection IsNot Nothing Then cmd.Transaction.Rollback()
			MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			conn.Close()
		End Try
	End Sub

	''' <summary>
	''' Fills dtDGV with the group's rights via the join, then fills dtAcces with all rights. It
	''' removes each assigned ID from dtAcces, so the grids split the catalogue. Example: rights 1
	''' to 5 with 2 and 4 assigned leave dtAcces holding 1, 3 and 5.
	''' </summary>
	Private Sub PopulareRestrictiiEditare()
		' The grid is unbound before the tables are cleared and refilled; both grids are rebound
		' at the end.
		dgvRestrictii.DataSource = Nothing
		dtDGV.Rows.Clear()
		dtAcces.Rows.Clear()
		Dim conn As SqlConnection = Nothing
		Dim dAdapt As SqlDataAdapter
		Dim sql As String
		Try
			conn = New SqlConnection(utilDB.dataBaseConnectionString)
			sql = "SELECT     DrepturiAcces.ID, DrepturiAcces.DreptAcces, DrepturiAcces.codGrup" + Chr(13) + Chr(10) + _
				"FROM         DrepturiAcces INNER JOIN" + Chr(13) + Chr(10) + _
				"                      DrepturiAccesAtribuite ON DrepturiAccesAtribuite.IdDrepturiAcces = DrepturiAcces.ID" + Chr(13) + Chr(10) + _
				"WHERE     (DrepturiAccesAtribuite.IdGrupuriSecuritate = @IdGrup)"
			dAdapt = New SqlDataAdapter(sql, conn)
			' The @IdGrup parameter stays on the command for the second query, which does not use
			' it.
			dAdapt.SelectCommand.Parameters.AddWithValue("@IdGrup", cbTipUser.SelectedValue.ToString)
			conn.Open()
			dAdapt.Fill(dtDGV)
			dgvRestrictiiActive.DataSource = dtDGV
			SetareGriduri(dgvRestrictiiActive)
			sql = "SELECT     DrepturiAcces.ID, DrepturiAcces.DreptAcces, DrepturiAcces.codGrup From DrepturiAcces"
			dAdapt.SelectCommand.CommandText = sql
			dAdapt.Fill(dtAcces)
			For Each newRow As DataRow In dtDGV.Rows
				' Select(...)(0) expects the ID to be in dtAcces; the inner join only returns IDs
				' present in DrepturiAcces, so it is.
				dtAcces.Rows.Remove(dtAcces.Select("ID = " & newRow(0).ToString)(0))
			Next
			dgvRestrictii.DataSource = dtAcces
			SetareGriduri(dgvRestrictii)
		Finally
			conn.Close()
		End Try
	End Sub

	''' <summary>
	''' Add-mode load: every right is available and dtDGV becomes an empty table with the same
	''' columns.
	''' </summary>
	Private Sub PopulareRestrictii()
		dgvRestrictii.DataSource = Nothing
		dtAcces.Rows.Clear()
		Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
		Dim sql As String = "SELECT     ID, DreptAcces, codGrup" + Chr(13) + Chr(10) + _
			"FROM         DrepturiAcces"
		Dim dAdapt As New SqlDataAdapter(sql, conn)
		Try
			conn.Open()
			dAdapt.Fill(dtAcces)
			dgvRestrictii.DataSource = dtAcces
			SetareGriduri(dgvRestrictii)
			dtDGV = New DataTable
			' Clone copies the schema but no rows, so ImportRow between the two tables lines up
			' column for column.
			dtDGV = dtAcces.Clone
		Catch ex As Exception
			MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			conn.Close()
		End Try
	End Sub

	''' <summary>
	''' Shapes each GrupDrepturiAcces row as a level-1 node under parent 0, with constant values for
	''' the remaining tree columns.
	''' </summary>
	Private Sub FillTree()
		Dim sql As String
		sql = "SELECT     codGrup AS codNod, 0 AS codParinte, Denumire, Denumire AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, 'False' AS Expanded, " + Chr(13) + Chr(10) + _
		   "                      0 AS Pozitie, '' AS Simbol, 'False' AS IsFolder, 1 AS Nivel, 'False' AS Checked, 'False' AS Selected, 0 AS TipColectie, '' AS WBS, 0 AS TIP_WBS, 0 AS WBS_Obiect, " + Chr(13) + Chr(10) + _
		   "                      0 AS WBS_Deviz, 'False' AS Bold, '' AS PozitieConcatenat" + Chr(13) + Chr(10) + _
		   "FROM         GrupDrepturiAcces"

		Dim dAdapt As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
		' The root row has codNod 0, codParinte -1 and level 0 (the 12th argument). The category
		' rows, whose codParinte is 0, sit under it, and codParinteTop = -1 below makes it the
		' top.
		dtTree.AddTreeViewSourceRow(0, -1, "Categorii", "Categorii", "Black", 0, 0, True, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0)
		dAdapt.Fill(dtTree)
		dAdapt.Dispose()

		trvCategorii.codParinteTop = -1
		trvCategorii.DataSource = dtTree
		trvCategorii.Nodes(0).Expand()
	End Sub

	''' <summary>
	''' Level 0 (root) clears the filter; level 1 filters by category. Example: selecting a category
	''' with codNod 3 sets "codGrup = 3" on both tables' default views, which the bound grids
	''' display.
	''' </summary>
	Private Sub FiltrareRestrictiiDupaTree()
		Dim Filtru As String
		Dim DataSourceNode As DataSourceTreeNode = trvCategorii.SelectedDataSourceNode
		Dim nivel As Long = DataSourceNode.DataSource.Nivel

		' Any other level shows an error and leaves the current filters unchanged.
		If nivel >= 0 AndAlso nivel <= 1 Then
			Select Case nivel
				Case 0 'Radacina
					Filtru = ""
				Case 1 'ultimul nivel (actual)
					Filtru = "codGrup = " & DataSourceNode.codNod
			End Select
		Else
			MessageBox.Show("Nodurile din tree trebuie sa fie doar de nivel 0 (radacina) sau 1 (categoria)", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

		dtDGV.DefaultView.RowFilter = Filtru
		dtAcces.DefaultView.RowFilter = Filtru
	End Sub

	''' <summary>
	''' Expects the column order ID, DreptAcces, codGrup: it hides the ID and codGrup columns and
	''' titles the name column for the grid given. Rebinding regenerates columns, so it is called
	''' after every rebind.
	''' </summary>
	Private Sub SetareGriduri(ByVal dgv As DataGridView)
		dgv.Columns(0).Visible = False
		Select Case dgv.Name
			Case dgvRestrictii.Name : dgv.Columns(1).HeaderText = "Drepturi"
			Case dgvRestrictiiActive.Name : dgv.Columns(1).HeaderText = "Restrictii"
		End Select
		dgv.Columns(2).Visible = False

	End Sub
#End Region

#Region "Buttons"
	''' <summary>
	''' Moves the selected available right into dtDGV: it copies the row with ImportRow, removes the
	''' original from dtAcces, then rebinds and reformats the assigned grid.
	''' </summary>
	Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
		If dgvRestrictii.SelectedRows.Count > 0 Then
			dgvRestrictiiActive.DataSource = Nothing
			' Cell 0 is the hidden ID column.
			Dim newRow As DataRow = dtAcces.Select("ID = " & dgvRestrictii.SelectedRows(0).Cells(0).Value.ToString)(0)
			dtDGV.ImportRow(newRow)
			dtAcces.Rows.Remove(newRow)
			dgvRestrictiiActive.DataSource = dtDGV
			SetareGriduri(dgvRestrictiiActive)
			' Selecting the first remaining row lets the user press Add again without clicking the
			' grid.
			If dgvRestrictii.Rows.Count > 0 Then dgvRestrictii.Rows(0).Selected = True
		End If
	End Sub

	''' <summary>
	''' Mirror of btnAdd_Click: moves the selected assigned right back into dtAcces and rebinds both
	''' grids.
	''' </summary>
	Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
		If dgvRestrictiiActive.SelectedRows.Count > 0 Then
			dgvRestrictii.DataSource = Nothing
			Dim newRow As DataRow = dtDGV.Select("ID = " & dgvRestrictiiActive.SelectedRows(0).Cells(0).Value.ToString)(0)
			dtAcces.ImportRow(newRow)
			dtDGV.Rows.Remove(newRow)
			dgvRestrictii.DataSource = dtAcces
			SetareGriduri(dgvRestrictii)
			dgvRestrictiiActive.DataSource = Nothing
			dgvRestrictiiActive.DataSource = dtDGV
			SetareGriduri(dgvRestrictiiActive)
			If dgvRestrictiiActive.Rows.Count > 0 Then dgvRestrictiiActive.Rows(0).Selected = True
		End If
	End Sub

	Private Sub cbTipUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipUser.SelectedIndexChanged
		' ValueMember is empty while the DataSource is being bound, when SelectedValue would be
		' the whole row rather than the id.
		If Not String.IsNullOrEmpty(cbTipUser.ValueMember) Then
			PopulareRestrictiiEditare()
		End If
	End Sub

	''' <summary>
	''' Deletion is refused while GrupuriSecuritateAtribuite still references the group. Otherwise,
	''' after confirmation, the group's rights, its Link_Structura_GrupuriSecuritate rows and then
	''' the group itself are deleted in one transaction.
	''' </summary>
	Private Sub btnSterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSterge.Click
		If Not cbTipUser.SelectedValue Is Nothing Then
			Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
			Dim cmd As New SqlCommand
			cmd.Connection = conn
			cmd.CommandText = "Select count(*) from GrupuriSecuritateAtribuite Where IdGrupuriSecuritate = @IdGrup"
			cmd.CommandType = CommandType.Text
			' This single @IdGrup parameter serves the count and all three deletes.
			cmd.Parameters.AddWithValue("@IdGrup", cbTipUser.SelectedValue.ToString)
			Try
				conn.Open()
				Dim i As Integer = cmd.ExecuteScalar
				If i = 0 Then
					If MessageBox.Show("Stergeti grupul '" + cbTipUser.Text + "' ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
						cmd.Transaction = conn.BeginTransaction()
						cmd.CommandText = "Delete from DrepturiAccesAtribuite Where IdGrupuriSecuritate = @IdGrup"
						cmd.ExecuteNonQuery()

						cmd.CommandText = "DELETE FROM Link_Structura_GrupuriSecuritate" + vbCrLf + _
"WHERE     (codGrupSecuritate = @IdGrup)"
						cmd.ExecuteNonQuery()

						cmd.CommandText = "Delete from GrupuriSecuritate Where idGrupSecuritate = @IdGrup"
						cmd.ExecuteNonQuery()
						cmd.Transaction.Commit()
						' Reloads the combo so the deleted group disappears and the first
						' remaining group's rights are shown.
						populareTipUtilizator()
					End If
				Else : MessageBox.Show("Exista utilizatori atasati acestui grup. Pentru a se efectua stergerea " + Chr(13) + Chr(10) + "va trebui sa stergeti utilizatorii sau le modificati apartenenta.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If
			Catch ex As Exception
				If cmd.Transaction IsNot Nothing AndAlso cmd.Transaction.Connection IsNot Nothing Then cmd.Transaction.Rollback()
				MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Finally
				conn.Close()
			End Try
		End If
	End Sub

	''' <summary>
	''' The tree is filled on Shown rather than in the constructor.
	''' </summary>
	Private Sub frmGrupuri_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		FillTree()
	End Sub

#End Region

#Region "Controls"

	''' <summary>
	''' Typed table feeding trvCategorii; FillTree appends the root and category rows to it.
	''' </summary>
	Private dtTree As New DSDate.TreeViewSourceDataTable

	''' <summary>
	''' Each new tree selection reapplies the category filter to both grids.
	''' </summary>
	Private Sub trvCategorii_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCategorii.AfterSelect
		FiltrareRestrictiiDupaTree()
	End Sub


#End Region
End Class
