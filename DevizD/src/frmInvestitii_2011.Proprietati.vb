' Keeps a property grid in step with the structure grid, and fills selected structure cells from
' chooser dialogs. fillGridProprietati copies each visible column of the structure grid's current
' row into one row of dgvProprietati. Moving to a row there moves the structure grid to that
' column; the _fillGridProprietati flag blocks that move while the fill itself sets the current
' cell. Opening the context menu drops any open edit and enables one entry per column found in the
' selection. Each entry's handler shows a chooser and, on the result it expects, writes the choice
' into the selected editable cells returned by getSelectedCellsGridStructura; the summary handler
' then also recalculates the estimates or marks the investment as not calculated.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region " Proprietati "

	''' <summary>
	''' Rebuilds dgvProprietati as a vertical view of the structure grid's current row. Each visible
	''' column becomes one row: cell 0 holds the column name, cell 1 the edit-mode flag, cell 2 the
	''' header text and cell 3 a copy of the current row's cell. For example, three visible columns
	''' with the current cell in the second give three rows, and the second row's value cell becomes
	''' current.
	''' </summary>
	Private Sub fillGridProprietati(ByVal tipEditare As enum_TipEditareGrid)
		' Raised for the whole rebuild so Handler_dgvProprietati_CurrentCellChanged ignores the
		' current-cell changes caused by Rows.Clear and by the assignment below.
		_fillGridProprietati = True
		dgvProprietati.Rows.Clear()
        ' A current row (and, further down, a current cell) must exist in the structure grid;
        ' otherwise the reads of rowStructura and CurrentCell throw.
        Dim rowStructura As DataGridViewRow = dgvInvestitiiStructura.CurrentRow

		For Each col As DataGridViewColumn In dgvInvestitiiStructura.Columns
            If col.Visible Then
				Dim rowAdd As DataGridViewRow = dgvProprietati.Rows(dgvProprietati.Rows.Add())
				rowAdd.Cells(0).Value = col.Name
				' Cell 1 stores True only when the grid is built for enum_TipEditareGrid.Edit, so
				' every row carries the same mode.
				rowAdd.Cells(1).Value = (tipEditare = enum_TipEditareGrid.Edit)
				rowAdd.Cells(2).Value = col.HeaderText

                ' The value cell is rebuilt with the same cell type as the source, so dates, text,
                ' check boxes and combo lists each keep their own editor in the property grid.
                If TypeOf rowStructura.Cells(col.Name) Is DataGridViewDateTimePickerCell Then
                    Dim cellNou As New DataGridViewDateTimePickerCell
                    cellNou.Value = rowStructura.Cells(col.Name).Value
                    cellNou.ReadOnly = False
                    rowAdd.Cells(3) = cellNou
                    cellNou.ReadOnly = Not (tipEditare = enum_TipEditareGrid.Edit)

                ElseIf TypeOf rowStructura.Cells(col.Name) Is Windows.Forms.DataGridViewTextBoxCell Then
                    Dim cellNou As New DataGridViewTextBoxCell
                    cellNou.Value = rowStructura.Cells(col.Name).Value
                    cellNou.ReadOnly = False
                    rowAdd.Cells(3) = cellNou
                    cellNou.ReadOnly = Not (tipEditare = enum_TipEditareGrid.Edit)

                ElseIf TypeOf rowStructura.Cells(col.Name) Is Windows.Forms.DataGridViewCheckBoxCell Then
                    Dim cellNou As New DataGridViewCheckBoxCell
                    cellNou.Value = Optim.getBoolValue(rowStructura.Cells(col.Name).Value)
                    cellNou.ReadOnly = False
                    rowAdd.Cells(3) = cellNou
                    cellNou.ReadOnly = Not (tipEditare = enum_TipEditareGrid.Edit)

                ElseIf TypeOf rowStructura.Cells(col.Name) Is Windows.Forms.DataGridViewComboBoxCell Then
                    Dim cellNou As New DataGridViewComboBoxCell
                    ' Data source, members and value are copied from the source combo cell, so the
                    ' copy offers the same list and keeps the same selected key.
                    cellNou.DataSource = DirectCast(rowStructura.Cells(col.Name), DataGridViewComboBoxCell).DataSource
                    cellNou.DisplayMember = DirectCast(rowStructura.Cells(col.Name), DataGridViewComboBoxCell).DisplayMember
                    cellNou.ValueMember = DirectCast(rowStructura.Cells(col.Name), DataGridViewComboBoxCell).ValueMember
                    cellNou.Value = DirectCast(rowStructura.Cells(col.Name), DataGridViewComboBoxCell).Value
                    cellNou.ReadOnly = False
                    rowAdd.Cells(3) = cellNou
                    cellNou.ReadOnly = Not (tipEditare = enum_TipEditareGrid.Edit)
				End If

                ' Whatever ReadOnly the branch above set, the value cell ends with the source
                ' cell's ReadOnly, so a read-only structure cell stays read-only here even in Edit
                ' mode. Colours and format are copied too; for a source cell type that none of the
                ' four branches matches, these apply to the row's default cell.
                rowAdd.Cells(3).ReadOnly = rowStructura.Cells(col.Name).ReadOnly
                rowAdd.Cells(3).Style.BackColor = rowStructura.Cells(col.Name).Style.BackColor
                rowAdd.Cells(3).Style.ForeColor = rowStructura.Cells(col.Name).Style.ForeColor
                rowAdd.Cells(3).Style.Format = rowStructura.Cells(col.Name).Style.Format

                ' Option Compare Text makes this name comparison case-insensitive.
                If dgvInvestitiiStructura.CurrentCell.OwningColumn.Name = col.Name Then
                    dgvProprietati.CurrentCell = rowAdd.Cells(3)
                End If
            End If
        Next
        ' Cleared only after the loop, so the handler ignores the current-cell set above.
        _fillGridProprietati = False
	End Sub

	''' <summary>
	''' Moves the structure grid's current cell to the column named in the selected property row,
	''' keeping both grids on the same field. _dgvProprietati_CurrentCellChanged stays True only
	''' while this runs.
	''' </summary>
	Private Sub Handler_dgvProprietati_CurrentCellChanged()
		_dgvProprietati_CurrentCellChanged = True
		Try
			If Not _fillGridProprietati AndAlso dgvProprietati.CurrentRow.Index >= 0 Then
				dgvInvestitiiStructura.CurrentCell = dgvInvestitiiStructura.Rows(dgvInvestitiiStructura.CurrentRow.Index).Cells(dgvProprietati.CurrentRow.Cells(0).Value.ToString)
			End If
        Catch : End Try
		_dgvProprietati_CurrentCellChanged = False
    End Sub
#End Region

	''' <summary>
	''' Returns the selected structure cells whose column is in columnNames, in SelectedCells order.
	''' With doarEditabile, only cells whose back colour equals
	''' SetariFormatare.CuloareFundalTabeleEditabil count, so editability is judged by colour, not
	''' by ReadOnly. An empty selection or no match gives an empty list.
	''' </summary>
	Private Function getSelectedCellsGridStructura(ByVal columnNames As List(Of String), ByVal doarEditabile As Boolean) As List(Of DataGridViewCell)
		Dim lstCells As New List(Of DataGridViewCell)
        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
			' List.Contains compares names case-sensitively, unlike the "=" comparisons that
			' Option Compare Text governs.
			If columnNames.Contains(cell.OwningColumn.Name) AndAlso ((Not doarEditabile) Or (doarEditabile And cell.Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil)) Then
				lstCells.Add(cell)
			End If
		Next
		Return lstCells
	End Function
	''' <summary>
	''' Single-column form that wraps the name in a one-item list.
	''' </summary>
	Private Function getSelectedCellsGridStructura(ByVal columnName As String, ByVal doarEditabile As Boolean) As List(Of DataGridViewCell)
		Dim lstColName As New List(Of String)
		lstColName.Add(columnName)
		Return getSelectedCellsGridStructura(lstColName, doarEditabile)
	End Function

#Region " Consulte  "

    Private Sub Handler_cmsConsultaGrid_Opening()
        ' Mono's grid opens the current cell's editor at a right press; that edit is dropped as
        ' Escape drops it, so its old text is neither written again (to the deeper rows) nor
        ' committed over the value the chooser writes into the cell.
        If dgvInvestitiiStructura.IsCurrentCellInEditMode Then
            _ValoareInitialaEditare = Nothing
            dgvInvestitiiStructura.CancelEdit()
            dgvInvestitiiStructura.EndEdit()
        End If
        ' Called after any edit is dropped, so the menu reflects the selection as it is when the
        ' menu opens.
        SeteazaMeniuConsulta()
    End Sub
	''' <summary>
	''' Enables context-menu entries according to the columns present in the current selection.
	''' </summary>
	Private Sub SeteazaMeniuConsulta()
		tsmiConsulta.Enabled = False
		' Every entry starts disabled; an entry comes back only if some selected cell lies in its
		' column. Visible is only ever set to True here.
		For Each itm As ToolStripMenuItem In cmsConsultaGrid.Items
			itm.Enabled = False
		Next
        ' One matching cell is enough. Selecting cells in both the beneficiary and UM columns
        ' enables both entries, plus tsmiConsulta.
        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            Select Case cell.OwningColumn.Name
                Case dgcolBeneficiar.Name
                    tsmiConsultaBeneficiar.Enabled = True
                    tsmiConsultaBeneficiar.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolExecutant.Name
                    tsmiConsultaExecutant.Enabled = True
                    tsmiConsultaExecutant.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolProiectant.Name
                    tsmiConsultaProiectant.Enabled = True
                    tsmiConsultaProiectant.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolSubcontractant.Name
                    tsmiConsultaSubcontractant.Enabled = True
                    tsmiConsultaSubcontractant.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolCursEuro.Name
                    tsmiConsultaCursEuro.Enabled = True
                    tsmiConsultaCursEuro.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolDenumireRecapitulatie.Name
                    tsmiConsultaRecapitulatie.Enabled = True
                    tsmiConsultaRecapitulatie.Visible = True
                    tsmiConsulta.Enabled = True

                ' Matches this column but enables nothing, so a name-only selection leaves every
                ' entry disabled.
                Case dgcolDenumireBP.Name

                Case dgcolUM.Name
                    tsmiConsultaUM.Enabled = True
                    tsmiConsultaUM.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolCodCPV.Name, dgcolCPV.Name
                    tsmiConsultaCPV.Enabled = True
                    tsmiConsultaCPV.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolCodCategorieLucrari.Name, dgcolCatagorieDeLucrari.Name
                    tsmiConsultaCatagoriiDeLucrari.Enabled = True
                    tsmiConsultaCatagoriiDeLucrari.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolSetCoeficienti.Name
                    tsmiConsultaSeturiDeCoeficienti.Enabled = True
                    tsmiConsultaSeturiDeCoeficienti.Visible = True
                    tsmiConsulta.Enabled = True

                ' The two quantity columns enable propagation entries, not lookups.
                Case dgcolCantitate.Name
                    tsmiPropagaCantitateDevizLaArticole.Enabled = True
                    tsmiPropagaCantitateDevizLaArticole.Visible = True
                    tsmiConsulta.Enabled = True

                Case dgcolCantitateDemultiplicatoare.Name
                    tsmiPropagaCantitateDemultiplicatoareLaArticole.Enabled = True
                    tsmiPropagaCantitateDemultiplicatoareLaArticole.Visible = True
                    tsmiConsulta.Enabled = True
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Partner chooser for the beneficiary; unlike the UM and variable-component choosers, it is
    ''' accepted on DialogResult.OK.
    ''' </summary>
    Private Sub Handler_tsmiConsultaBeneficiar_Click()
        Dim frmComp As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmComp.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only editable selected cells in this column receive the partner name; other selected
            ' cells stay unchanged.
            For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolBeneficiar.Name, True)
                cell.Value = frmComp.PartenerSelectat_Denumire
            Next
        End If
    End Sub

    Private Sub Handler_tsmiConsultaExecutant_Click()
        Dim frmComp As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmComp.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolExecutant.Name, True)
                cell.Value = ">" & frmComp.PartenerSelectat_Denumire
				cell.Value = frmComp.PartenerSelectat_Denumire
            Next
        End If
    End Sub

    Private Sub Handler_tsmiConsultaProiectant_Click()
        Dim frmComp As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmComp.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolProiectant.Name, True)
                cell.Value = ">" & frmComp.PartenerSelectat_Denumire
				cell.Value = frmComp.PartenerSelectat_Denumire
            Next
        End If
    End Sub

    Private Sub Handler_tsmiConsultaSubcontractant_Click()
        Dim frmComp As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmComp.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolSubcontractant.Name, True)
                cell.Value = ">" & frmComp.PartenerSelectat_Denumire
				cell.Value = frmComp.PartenerSelectat_Denumire
            Next
        End If
	End Sub

	Private Sub Handler_tsmiConsultaUM_Click()
		Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, True)
		' The UM chooser is taken as confirmed only when it closes with Retry; any other result
		' writes nothing.
		If frm.ShowDialog = Windows.Forms.DialogResult.Retry Then
			For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolUM.Name, True)
				cell.Value = ">" & frm.UmSelectat
				cell.Value = frm.UmSelectat
			Next
		End If
	End Sub

	Private Sub Handler_tsmiConsultaCursEuro_Click()
		Dim frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, True)
		If frm.ShowDialog() = Windows.Forms.DialogResult.Retry Then

			Dim lstColumnNames As New List(Of String)
			lstColumnNames.Add(dgcolCursEuro.Name)
			lstColumnNames.Add(dgcolDataCurs.Name)

			' Both the rate and the date column are matched, and each match writes the whole pair
			' on its row. If both cells of one row are selected, that row is written twice with
			' the same values.
			For Each cell As DataGridViewCell In getSelectedCellsGridStructura(lstColumnNames, True)
				cell.OwningRow.Cells(dgcolCursEuro.Name).Value = frm.ValoareCursEuro + 5
				cell.OwningRow.Cells(dgcolCursEuro.Name).Value = frm.ValoareCursEuro
				cell.OwningRow.Cells(dgcolDataCurs.Name).Value = frm.DataCursEuro.AddYears(5)
				cell.OwningRow.Cells(dgcolDataCurs.Name).Value = frm.DataCursEuro
			Next
		End If
	End Sub

	Private Sub Handler_tsmiConsultaRecapitulatie_Click()
		Dim frm As New frmSelectConfigConsult(frmSelectConfigConsult.PaginaInitiala.Recapitulatii)
		frm.Text = "Selecteaza/propune valoare"
		frm.Label3.Text = "Selectati Recapitulatia"

        Dim row As DataGridViewRow = dgvInvestitiiStructura.CurrentRow
        ' The chooser is told which summary the current row already has, so it can present it.
        frm._codRecapitulatieAtasataDeja = Optim.getLongValue(row.Cells(dgcolcodRecapitulatie.Name).Value)
        frm._denumireRecapitulatieAtasataDeja = row.Cells(dgcolDenumireRecapitulatie.Name).Value.ToString

        ' "And" evaluates frm.Value even when the dialog is cancelled. A negative Value skips both
        ' the writing and the recalculation.
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK And frm.Value >= 0 Then
            For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolDenumireRecapitulatie.Name, True)
                If frm.Value = 2 Then
                    cell.OwningRow.Cells(dgcolcodRecapitulatie.Name).Value = 5
                    cell.OwningRow.Cells(dgcolcodRecapitulatie.Name).Value = 2
                Else
                    cell.OwningRow.Cells(dgcolcodRecapitulatie.Name).Value = frm.Value + 5
                    cell.OwningRow.Cells(dgcolcodRecapitulatie.Name).Value = frm.Value
                End If
                cell.OwningRow.Cells(dgcolDenumireRecapitulatie.Name).Value = frm.Textul & ">"
                cell.OwningRow.Cells(dgcolDenumireRecapitulatie.Name).Value = frm.Textul
            Next

            ' The recalculation targets the investment of the tree's selected node, not of the
            ' edited rows; a code of 0 or less means there is none and nothing further happens.
            Dim codInvestitieCalculata As Long = getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod)
            If codInvestitieCalculata > 0 Then
                ' With automatic calculation on for summary changes, the estimates are
                ' recalculated at once; otherwise the investment is only flagged as not
                ' calculated.
                If SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.SchimbareRecapitulatie) Then
                    Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                    cn.Open()
                    Dim trans As SqlClient.SqlTransaction = cn.BeginTransaction
                    Dim cmd As New SqlClient.SqlCommand("", cn, trans)
                    ' The command's timeout is set to the connection timeout, so the calculation
                    ' gets the same limit in seconds.
                    cmd.CommandTimeout = cn.ConnectionTimeout

                    Try
                        ' Builds the code list from the investment itself plus its sub-structures,
                        ' then resolves the estimate codes under them; an empty result skips the
                        ' calculation but still commits.
                        Dim codVarf As String = codInvestitieCalculata.ToString & UtilInv.getCoduriSubStructuri(codInvestitieCalculata.ToString, cn, trans, True, False, "")
                        Dim codDev As String = UtilInv.getCoduriDeviz(codVarf, cn, trans)
                        If codDev.Length > 0 Then
                            utilCalculDecontDeviz.CalculareDevize(codDev, cmd, True)
                        End If

                        trans.Commit()
                        ' The tree node is reloaded only after a successful commit, so it shows
                        ' the recalculated values.
                        reincarcareNodCurentTree()
                    Finally
                        ' Rollback runs on every path. After a commit it throws and the empty
                        ' Catch absorbs it; after a failure it undoes the work, and the exception
                        ' still propagates once the connection is closed.
                        Try
                            trans.Rollback()
                        Catch
                        End Try
                        cn.Close()
                    End Try
                Else
                    SeteazaInvestitieCalculata(codInvestitieCalculata, False)
                End If
            End If
        End If
	End Sub

	''' <summary>
	''' Both entries only show a message box and change no data.
	''' </summary>
	Private Sub Handler_tsmiConsultaBazaDePret_Click()
		MessageBox.Show("In Lucru")
	End Sub

	Private Sub Handler_tsmiEditeazaRecapitulatie_Click()
		MessageBox.Show("in lucru. wait")
	End Sub

	Private Sub Handler_tsmiConsultaCPV_Click()
        Dim frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CPV, True)
		If frm.ShowDialog() = Windows.Forms.DialogResult.Retry Then

			Dim lstColumnNames As New List(Of String)
			lstColumnNames.Add(dgcolCPV.Name)
			lstColumnNames.Add(dgcolCodCPV.Name)

			' Code and name columns are matched together, and each match rewrites both on its row,
			' so the pair never disagrees.
			For Each cell As DataGridViewCell In getSelectedCellsGridStructura(lstColumnNames, True)
				cell.OwningRow.Cells(dgcolCodCPV.Name).Value = frm.codCpvu & ">"
				cell.OwningRow.Cells(dgcolCodCPV.Name).Value = frm.codCpvu
				cell.OwningRow.Cells(dgcolCPV.Name).Value = frm.CPVu & ">"
				cell.OwningRow.Cells(dgcolCPV.Name).Value = frm.CPVu
			Next
		End If
	End Sub

	Private Sub Handler_tsmiConsultaCatagoriiDeLucrari_Click()
        Dim frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CategoriiLucrari, True)
        If frm.ShowDialog = Windows.Forms.DialogResult.Retry Then

			Dim lstColumnNames As New List(Of String)
			lstColumnNames.Add(dgcolCodCategorieLucrari.Name)
			lstColumnNames.Add(dgcolCatagorieDeLucrari.Name)

			' Same pattern as the CPV handler: code and name of the work category are written as a
			' pair on each matched row.
			For Each cell As DataGridViewCell In getSelectedCellsGridStructura(lstColumnNames, True)
				cell.OwningRow.Cells(dgcolCodCategorieLucrari.Name).Value = frm.codCategoriiLucrari & ">"
				cell.OwningRow.Cells(dgcolCodCategorieLucrari.Name).Value = frm.codCategoriiLucrari
				cell.OwningRow.Cells(dgcolCatagorieDeLucrari.Name).Value = frm.CategorieLucrari & ">"
				cell.OwningRow.Cells(dgcolCatagorieDeLucrari.Name).Value = frm.CategorieLucrari
			Next
        End If
    End Sub

    Private Sub Handler_tsmiConsultaSeturiDeCoeficienti_Click()
        Dim frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.SetCoeficienti, True)
        If frm.ShowDialog = Windows.Forms.DialogResult.Retry Then
            ' A chosen set writes its name and each price bonus onto the row. The dgcolSporPretTra
            ' column always ends at 0, whatever set is chosen.
            For Each cell As DataGridViewCell In getSelectedCellsGridStructura(dgcolSetCoeficienti.Name, True)
                cell.OwningRow.Cells(dgcolSetCoeficienti.Name).Value = frm.DenumireSetCoef & ">"
				cell.OwningRow.Cells(dgcolSetCoeficienti.Name).Value = frm.DenumireSetCoef
                cell.OwningRow.Cells(dgcolSporPretMat.Name).Value = frm.ValoareSporMaterial + 5
                cell.OwningRow.Cells(dgcolSporPretMat.Name).Value = frm.ValoareSporMaterial
                cell.OwningRow.Cells(dgcolSporPretMan.Name).Value = frm.ValoareSporManopera + 5
                cell.OwningRow.Cells(dgcolSporPretMan.Name).Value = frm.ValoareSporManopera
                cell.OwningRow.Cells(dgcolSporPretUti.Name).Value = frm.ValoareSporUtilaj + 5
                cell.OwningRow.Cells(dgcolSporPretUti.Name).Value = frm.ValoareSporUtilaj
                cell.OwningRow.Cells(dgcolSporPretTra.Name).Value = 5
                cell.OwningRow.Cells(dgcolSporPretTra.Name).Value = 0
                cell.OwningRow.Cells(dgcolSporPretTransportTRA.Name).Value = frm.ValoareSporTRA + 5
                cell.OwningRow.Cells(dgcolSporPretTransportTRA.Name).Value = frm.ValoareSporTRA
                cell.OwningRow.Cells(dgcolSporPretTransportFraht.Name).Value = frm.ValoareSporFraht + 5
                cell.OwningRow.Cells(dgcolSporPretTransportFraht.Name).Value = frm.ValoareSporFraht
                cell.OwningRow.Cells(dgcolSporPretTransportSantier.Name).Value = frm.ValoareSporSantier + 5
                cell.OwningRow.Cells(dgcolSporPretTransportSantier.Name).Value = frm.ValoareSporSantier

            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores the calculated flag for an investment-level Structura row, then refreshes that node's
    ''' icon in the tree, so the database and the tree agree.
    ''' </summary>
    Private Sub SeteazaInvestitieCalculata(ByVal codInvestitie As Long, ByVal calculat As Boolean)

        ' IIf yields 1 or 0 as text. For codInvestitie 42 and calculat False, the filter reads
        ' codStructura=42 with the cast of 0, limited to the Investitii level, so a
        ' payment-statement row with the same code is never touched.
        Dim sqlUpd As String = "UPDATE Structura SET InvestitieCalculata=CAST(" & IIf(calculat, 1, 0).ToString & " AS BIT) WHERE codStructura=" & codInvestitie & " AND Nivel=" & CInt(enumTipNodSTR.Investitii)
        Dim retUpd = utilDB.executeNonQuery(sqlUpd)

        Dim nodInvest As GarneTo.DataSourceComponents.DataSourceTreeNode = trvInvestitii.getNod(codInvestitie)
        SeteazaIconInvestitie(nodInvest)

    End Sub

    ''' <summary>
    ''' Same update as SeteazaInvestitieCalculata, but for payment-statement rows. The flag still
    ''' lives in the InvestitieCalculata column, and the node's icon is refreshed afterwards.
    ''' </summary>
    Public Sub SeteazaSituatiePlataCalculata(ByVal codSP As Long, ByVal calculat As Boolean)

        Dim sqlUpd As String = "UPDATE Structura SET InvestitieCalculata=CAST(" & IIf(calculat, 1, 0).ToString & " AS BIT) WHERE codStructura=" & codSP & " AND Nivel=" & CInt(enumTipNodSTR.SituatiePlata)
        Dim retUpd = utilDB.executeNonQuery(sqlUpd)

        Dim nodSP As GarneTo.DataSourceComponents.DataSourceTreeNode = trvInvestitii.getNod(codSP)
        SeteazaIconSituatiePlata(nodSP)

    End Sub

#End Region

End Class
