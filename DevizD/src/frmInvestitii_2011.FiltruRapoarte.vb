' Handles the report-filter toolbar and the cell styling of the investment structure grid. A click
' on a report-type or cumulated-type button makes it the only checked button in its group and
' saves its text under the settings key for the current window type. It then rebuilds the report
' DataView filter from the Tag of every checked button and repaints the report rows. The helpers
' climb the tree table to the investment node, compute the selected node's depth, and set per-cell
' read-only state and colours by column and row level.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale

Partial Public Class frmInvestitii_2011
	Inherits System.Windows.Forms.Form

#Region " Componenta DataGridView "

#End Region

#Region " Coloane "
	''' <summary>
	''' Each list acts like a radio group: clearing every member and then checking the clicked one
	''' leaves exactly one checked. A button in neither list skips both blocks but still triggers
	''' the refilter and repaint.
	''' </summary>
	Private Sub Handler_tsFiltruRapoarte_ItemClicked(ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

		If _listaButoaneDejaAdaugateTipRaport.Contains(e.ClickedItem.Text) Then
			For Each buton As ToolStripItem In tsFiltruRapoarte.Items
				' Items with empty text are skipped. The CType assumes every item whose text is in
				' the list is a ToolStripButton.
				If buton.Text.Length > 0 AndAlso _listaButoaneDejaAdaugateTipRaport.Contains(buton.Text) Then
					CType(buton, ToolStripButton).Checked = False
				End If
			Next
			CType(e.ClickedItem, ToolStripButton).Checked = True
			clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "TipRaportSelectat") = e.ClickedItem.Text
		End If

		If _listaButoaneDejaAdaugateTipCumulat.Contains(e.ClickedItem.Text) Then
			For Each buton As ToolStripItem In tsFiltruRapoarte.Items
				If buton.Text.Length > 0 AndAlso _listaButoaneDejaAdaugateTipCumulat.Contains(buton.Text) Then
					CType(buton, ToolStripButton).Checked = False
				End If
			Next
			CType(e.ClickedItem, ToolStripButton).Checked = True
			clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "TipCumulatSelectat") = e.ClickedItem.Text
		End If

		' The filter is rebuilt only after the check states change, so it reflects the new
		' selection.
		setRowFilterRapoarte()

		paintRowsRapoarte()
	End Sub

	Private Sub setRowFilterRapoarte()
		' The always-true "1=1" lets each checked tag be appended with " AND (...)". With nothing
		' checked, every row shows. For example, checked tags "A=1" and "B=2" give "1=1 AND (A=1)
		' AND (B=2)".
		dvwInvRapoarte.RowFilter = "1=1"
		For Each buton As ToolStripItem In tsFiltruRapoarte.Items
			' Only tagged items are cast. A tagged item that is not a ToolStripButton would throw
			' here.
			If buton.Tag IsNot Nothing AndAlso CType(buton, ToolStripButton).Checked Then
				dvwInvRapoarte.RowFilter &= " AND (" & buton.Tag.ToString & ")"
			End If
		Next
	End Sub

#End Region

	''' <summary>
	''' Follows codParinte links upward until a node with Nivel 100 is reached. For example, a node
	''' at 300 whose parent is at 200 and grandparent at 100 returns the grandparent's codNod. A
	''' missing node, or one below 100, gives 0.
	''' </summary>
	Private Function getCodInvestitie(ByVal codNod As Long) As Long
		If _dtTree.FindBycodNod(codNod) IsNot Nothing AndAlso _dtTree.FindBycodNod(codNod).Nivel = 100 Then
			Return codNod
		End If
		If _dtTree.FindBycodNod(codNod) IsNot Nothing AndAlso _dtTree.FindBycodNod(codNod).Nivel > 100 Then
			Return getCodInvestitie(_dtTree.FindBycodNod(codNod).codParinte)
		End If
		Return 0
	End Function

	Private Function getNodLevelFataDeColectie() As Integer
		' TreeNode.Level is offset by Optim.getIntegerValue of whether codParinteTop is non-zero.
		Return CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Level + Optim.getIntegerValue(Not (trvInvestitii.codParinteTop = 0))
	End Function

	Private Sub paintRows(ByVal rowIndex As Integer, ByRef EditabilGrid As Boolean, ByRef ColoaneEditabile As List(Of DataGridViewColumn))
		Dim dgrv As DataGridViewRow = dgvInvestitiiStructura.Rows(rowIndex)
		Dim row As DSDateGrid.TreeViewSourceRow = CType(CType(dgrv.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow)

		'verificare culoare font
		If row.IsCuloareFontNull = False Then
			' An empty colour name falls back to Black.
			dgrv.DefaultCellStyle.ForeColor = System.Drawing.Color.FromName(IIf(CStr(row.CuloareFont) = "", "Black", row.CuloareFont).ToString)
		End If

		' A read-only grid only gets the read-only row background. The per-cell rules below apply
		' only when the grid is editable.
		If dgvInvestitiiStructura.ReadOnly Then
			dgrv.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
		Else
			For Each column As DataGridViewColumn In dgvInvestitiiStructura.Columns
				' Not binds tighter than And, and And tighter than Or. So a column listed in
				' ColoaneEditabile stays editable even when EditabilGrid is False, unless the
				' column itself is read-only.
				If column.ReadOnly Or Not EditabilGrid And Not ColoaneEditabile.Contains(column) Then
					dgrv.Cells(column.Name).ReadOnly = True
					dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
				Else
					dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
					Select Case column.Name

						Case dgcolCursEuro.Name, dgcolDataCurs.Name, dgcolData.Name
							' In a Corectie window, rate and date cells stay editable only on
							' levels 1002, 1009 and 1011. Level 2001 also qualifies when the
							' selected tree node is at level 1501.
							If _tipFereastra = enum_TipFereastraInvestitii.Corectie Then
								If Not (row.Nivel = 1002 OrElse row.Nivel = 1009 OrElse row.Nivel = 1011 _
									   OrElse (row.Nivel = 2001 AndAlso _
											   trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1501)) Then
									dgrv.Cells(column.Name).ReadOnly = True
									dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
								End If
							End If
						Case dgcolTva.Name
							If _tipFereastra = enum_TipFereastraInvestitii.Corectie Then
								'linia de capitol
								If row.Nivel <> 1002 AndAlso row.Nivel <> 1009 AndAlso row.Nivel <> 1011 Then
									dgrv.Cells(column.Name).ReadOnly = True
									dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
								End If
							End If
						Case dgcolSimbol.Name, dgcolCalculRotunjit.Name, dgcolCalculRotunjitNC.Name, dgcolCalculRotunjitExtrase.Name, dgColP91.Name
							'pentru rang investitie pot fi modificate doar in modul proprietati
							If row.Nivel <> 100 OrElse (row.Nivel = 100 AndAlso Not EditabilGrid) Then
								dgrv.Cells(column.Name).ReadOnly = True
								dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
							End If

						Case dgcolDenumireRecapitulatie.Name, dgcolDenumireBP.Name, dgcolValoareEstimata.Name, dgcolMaterialBeneficiarDupaRecSiSpor.Name, _
						 dgcolMoneda.Name, _
						 dgcolSporPretMat.Name, dgcolSporPretMan.Name, dgcolSporPretUti.Name, dgcolSporPretTra.Name, _
						 dgcolSporConsumMat.Name, dgcolSporConsumMan.Name, dgcolSporConsumUti.Name, dgcolSporConsumTra.Name, _
						 dgcolSporMat.Name, dgcolSporMan.Name, dgcolSporUti.Name, dgcolSporTra.Name, _
						 dgcolSporPretTransportTRA.Name, dgcolSporPretTransportFraht.Name, _
						 dgcolCodCPV.Name, dgcolCPV.Name,
						 dgcolCodCategorieLucrari.Name, dgcolCatagorieDeLucrari.Name, dgcolValoarePunct.Name, dgcolPretUnitarTransportSantier.Name, dgcolSetCoeficienti.Name
							'atentie:
							'material beneficiar nu e editabil decat la proprietati
							If row.Nivel = 1002 OrElse row.Nivel = 1009 OrElse row.Nivel = 1011 OrElse row.Nivel = 100 _
							OrElse row.Nivel > 100 AndAlso row.Nivel < 1000 _
							OrElse row.Nivel = 1001 OrElse row.Nivel = 1005 Then
								' On allowed levels (100–999, 1001, 1002, 1005, 1009, 1011),
								' SetCoeficienti and DenumireRecapitulatie stay read-only yet get
								' the editable colour.
								dgrv.Cells(column.Name).ReadOnly = column.Name = dgcolSetCoeficienti.Name Or column.Name = dgcolDenumireRecapitulatie.Name
								dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
							Else
								dgrv.Cells(column.Name).ReadOnly = True
								dgrv.Cells(column.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
							End If
					End Select
				End If
			Next
		End If
	End Sub

End Class
