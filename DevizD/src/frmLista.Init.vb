' Sets up the resource price list form in one pass, INIT, according to the editor type in
' _tipLista and the start mode in _pornireInitialaListeResurse. INIT formats the grids and
' toolstrip, sets the title and the registry subkey for the editor type, and picks the start tab
' and the column nrCol of the column sheets. It then reads ColoaneListaRes.xml so that each sheet
' row configures one grid column and its matching menu item, with check state and width taken from
' the registry. Option Compare Text makes the string Select Case tests here case-insensitive, so a
' mode "r" acts like "R".
Option Compare Text

Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports System.Data.SqlClient
Imports DevizD.frmOptiuni


Partial Public Class frmLista
	Inherits System.Windows.Forms.Form

#Region " Controale "
	Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
	Friend WithEvents tcListaResurse As System.Windows.Forms.TabControl
	Friend WithEvents tabMateriale As System.Windows.Forms.TabPage
	Friend WithEvents dgvListaPreturiMateriale As GarneTo.Utilitare.DataGridViewExport
	Friend WithEvents tabManopera As System.Windows.Forms.TabPage
	Friend WithEvents dgvListaPreturiManopera As GarneTo.Utilitare.DataGridViewExport
	Friend WithEvents tabUtilaj As System.Windows.Forms.TabPage
#End Region

#Region " Variabile "
#End Region

#Region " Functii si proceduri "

	''' <summary>
	''' Steps run in a fixed order: tab Tags are assigned before the registry tab name is compared
	''' with them, and nrCol must be set before the column sheets are read.
	''' </summary>
	Private Sub INIT()
		pnlRadioButoane.BringToFront()

		ReinitializareColoaneData()

		frmWinDocBase.frmCronometru_timpIntermediar("initializare interfata")

		SetariFormatare.FormateazaDataGridViewExport(dgvListaPreturiMateriale)
		SetariFormatare.FormateazaDataGridViewExport(dgvListaPreturiManopera)
		SetariFormatare.FormateazaDataGridViewExport(dgvListaPreturiUtilaj)
		SetariFormatare.FormateazaDataGridViewExport(dgvListaPreturiTransport)
		SetariFormatare.FormateazaDataGridViewExport(dgvListaPreturiFraht)

		SetariFormatare.FormateazaDataGridViewExport(dgvTotaluri)

		tlsListaPreturi.Visible = True
		SetariFormatare.FormateazaToolStrip(tlsListaPreturi)

		' vbCrLf splits each caption onto two lines on its toolstrip button.
		tsbtnSalvarePreturiInBP.Text = "Salvare" & vbCrLf & "in BP"
		tsbtnPreluarePretDinBazaPret.Text = "Preluare" & vbCrLf & "din BP"
		tsbtnResursaBeneficiar.Text = "Material" & vbCrLf & "beneficiar "

		Select Case _tipLista
			' Only ListaDecont gets this treatment; the Fraht tab has no save menu item to hide.
			Case enum_TipEditor.ListaDecont
				tsbtnSalvarePreturiInBP.Enabled = False

				tsmiSalveazaInBPMaterial.Visible = False
				tsmiSalvareInBPManopera.Visible = False
				tsmiSalveazaInBPUtilaj.Visible = False
				tsmiSalveazaInBPTransport.Visible = False

		End Select

		' Both options are read from the "\Optiuni Calculare" subkey, using the menu item's own
		' text as the value name; the second argument to getBoolValue is True for Lei and False
		' for Euro.
		tsmiCalculeazaInLei.Checked = Optim.getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInLei.Text), True)
		tsmiCalculeazaInEuro.Checked = Optim.getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInEuro.Text), False)

		Splitter1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		Splitter2.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		Splitter3.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

		Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

		tabMateriale.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		tabManopera.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		tabUtilaj.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		tabTransport.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		tabFraht.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
		pnlSumare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

		Dim culoareFundalControl As Color
		culoareFundalControl = Color.FromArgb(224, 224, 224)
		' Each editor type except ListaAntemasuratoare also sets the window title from a database
		' name looked up by CodStructuraSursa. ListaBazaPret reads the Deviz table, while
		' ListaDeviz and ListaDecont read Structura.
		Select Case _tipLista
			Case enum_TipEditor.ListaAntemasuratoare
				_locatieRegistriSetari = "\Lista Antemasuratoare"

			Case enum_TipEditor.ListaBazaPret
				_locatieRegistriSetari = "\Lista Baza de pret"
				Me.Text = "PrBP: " & utilDB.executeScalar("SELECT Denumire FROM Deviz WHERE codDeviz=" & CodStructuraSursa).ToString
				culoareFundalControl = Color.PapayaWhip

			Case enum_TipEditor.ListaDeviz
				_locatieRegistriSetari = "\Lista Deviz"
				Me.Text = "PrOf: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & CodStructuraSursa).ToString
				culoareFundalControl = Color.FromArgb(224, 224, 224)

			Case enum_TipEditor.ListaDecont
				_locatieRegistriSetari = "\Lista Decont"
				Me.Text = "PrDc: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & CodStructuraSursa).ToString
				culoareFundalControl = Color.Lavender

		End Select

		' Collapsing Panel2 leaves only the first panel of splContLista shown when the form opens.
		splContLista.Panel2Collapsed = True

		' Each Tag holds an enum member, so Tag.ToString yields that member's name, for example
		' "TRANSPORT" for tabTransport.
		tabMateriale.Tag = enum_tabDeschisListaResurse.MATERIAL
		tabManopera.Tag = enum_tabDeschisListaResurse.MANOPERA
		tabUtilaj.Tag = enum_tabDeschisListaResurse.UTILAJ
		tabTransport.Tag = enum_tabDeschisListaResurse.TRANSPORT
		tabFraht.Tag = enum_tabDeschisListaResurse.FRAHT

		' nrCol picks which sheet cell holds the column mode: 2 when reopening the last tab, then
		' 3 to 7 for Deviz, BazaPret, Antemasuratoare, Decont and Situatii. For Deviz, the mode is
		' read from Cells(3), the fourth cell of each row.
		Select Case _pornireInitialaListeResurse
			Case enum_pornireInitialaListeResurse.ULTIMUL_TAB_DESCHIS
				' The tab saved when a tab was last selected, compared by its name with the tags above.
				Select Case CType(getLongValue(regKey_DevizD_Value("", "DeschidereInitialaListaResurse")), enum_tabDeschisListaResurse).ToString
					Case tabMateriale.Tag.ToString
						tcListaResurse.SelectedTab = tabMateriale
					Case tabManopera.Tag.ToString
						tcListaResurse.SelectedTab = tabManopera
					Case tabUtilaj.Tag.ToString
						tcListaResurse.SelectedTab = tabUtilaj
					Case tabTransport.Tag.ToString
						tcListaResurse.SelectedTab = tabTransport
					Case tabFraht.Tag.ToString
						tcListaResurse.SelectedTab = tabFraht
					Case Else
						tcListaResurse.SelectedTab = tabMateriale
				End Select
				nrCol = 2

			Case enum_pornireInitialaListeResurse.Deviz
				nrCol = 3
			Case enum_pornireInitialaListeResurse.BazaPret
				nrCol = 4
			Case enum_pornireInitialaListeResurse.Antemasuratoare
				nrCol = 5
			Case enum_pornireInitialaListeResurse.Decont
				nrCol = 6
			Case enum_pornireInitialaListeResurse.Situatii
				nrCol = 7
		End Select

		frmWinDocBase.frmCronometru_timpIntermediar("formatare controale registri")

		' The column layout file is loaded from the application's startup folder each time INIT
		' runs.
		Dim wb As New Workbook
		Dim strColoaneListaRes = Application.StartupPath & "\ColoaneListaRes.xml"
		wb.Load(strColoaneListaRes)

		' The five sheet loops below are identical apart from sheet, grid and registry subkey
		' names, so a change to one usually has to be repeated in the others. Row 0 is skipped as
		' a header. In each row, Cells(0) is the menu text, Cells(1) the grid column name, and
		' Cells(nrCol) the mode.
		sheetMaterial = wb.Worksheets("Material")
		For r As Integer = 1 To sheetMaterial.Table.Rows.Count - 1

			Dim dr As WorksheetRow = sheetMaterial.Table.Rows(r)

			' The string indexer of a DataGridViewColumnCollection returns Nothing for an unknown
			' name, which is why the body is guarded by the IsNot Nothing test.
			Dim col As DataGridViewColumn = dgvListaPreturiMateriale.Columns.Item(dr.Cells(1).Data.Text)
			' The menu item is found by property name on the form. For example, "dgvtbcPret"
			' becomes "tsmiPret", so each column name needs a matching tsmi member.
			Dim tmi As ToolStripMenuItem = CallByName(Me, dr.Cells(1).Data.Text.Replace("dgvtbc", "tsmi"), CallType.Get)

			' The menu text is set even when the grid has no matching column; the mode, check
			' state and width are applied only when the column exists.
			tmi.Text = dr.Cells(0).Data.Text
			If col IsNot Nothing Then
				' "R" makes the column read-only, "E" makes it editable with the editable
				' background colour, and "-" hides both the column and its menu item. Any other
				' mode text leaves them as designed, but the width below is still applied. The
				' check state comes from the "\Coloane Material" subkey, keyed by the menu item's
				' name.
				Select Case dr.Cells(nrCol).Data.Text
					Case "R"
						col.ReadOnly = True
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Material", tmi.Name), True)
					Case "E"
						col.ReadOnly = False
						col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Material", tmi.Name), True)
					Case "-"
						col.Visible = False
						tmi.Enabled = False
						tmi.Visible = False
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Material", tmi.Name), True)
				End Select
				' A saved width is stored under "width_" plus the column name; the column's
				' current width is passed as the fallback.
				col.Width = getIntegerValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Material", "width_" & col.Name), col.Width)
			End If
		Next

		' Same scheme as the Material sheet; the sheet name here is upper case, and settings go
		' under "\Coloane Fraht".
		sheetFraht = wb.Worksheets("FRAHT")
		For r As Integer = 1 To sheetFraht.Table.Rows.Count - 1

			Dim dr As WorksheetRow = sheetFraht.Table.Rows(r)

			Dim col As DataGridViewColumn = dgvListaPreturiFraht.Columns.Item(dr.Cells(1).Data.Text)
			Dim tmi As ToolStripMenuItem = CallByName(Me, dr.Cells(1).Data.Text.Replace("dgvtbc", "tsmi"), CallType.Get)

			tmi.Text = dr.Cells(0).Data.Text
			If col IsNot Nothing Then
				Select Case dr.Cells(nrCol).Data.Text
					Case "R"
						col.ReadOnly = True
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Fraht", tmi.Name), True)
					Case "E"
						col.ReadOnly = False
						col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Fraht", tmi.Name), True)
					Case "-"
						col.Visible = False
						tmi.Enabled = False
						tmi.Visible = False
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Fraht", tmi.Name), True)
				End Select
				col.Width = getIntegerValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Fraht", "width_" & col.Name), col.Width)
			End If
		Next

		' Same scheme as the Material sheet, using the Manopera grid and the "\Coloane Manopera"
		' subkey.
		sheetManopera = wb.Worksheets("Manopera")
		For r As Integer = 1 To sheetManopera.Table.Rows.Count - 1

			Dim dr As WorksheetRow = sheetManopera.Table.Rows(r)

			Dim col As DataGridViewColumn = dgvListaPreturiManopera.Columns.Item(dr.Cells(1).Data.Text)
			Dim tmi As ToolStripMenuItem = CallByName(Me, dr.Cells(1).Data.Text.Replace("dgvtbc", "tsmi"), CallType.Get)

			tmi.Text = dr.Cells(0).Data.Text
			If col IsNot Nothing Then
				Select Case dr.Cells(nrCol).Data.Text
					Case "R"
						col.ReadOnly = True
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Manopera", tmi.Name), True)
					Case "E"
						col.ReadOnly = False
						col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Manopera", tmi.Name), True)
					Case "-"
						col.Visible = False
						tmi.Enabled = False
						tmi.Visible = False
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Manopera", tmi.Name), True)
				End Select
				col.Width = getIntegerValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Manopera", "width_" & col.Name), col.Width)
			End If
		Next

		' Same scheme as the Material sheet, using the Utilaj grid and the "\Coloane Utilaj"
		' subkey.
		sheetUtilaj = wb.Worksheets("Utilaj")
		For r As Integer = 1 To sheetUtilaj.Table.Rows.Count - 1

			Dim dr As WorksheetRow = sheetUtilaj.Table.Rows(r)

			Dim col As DataGridViewColumn = dgvListaPreturiUtilaj.Columns.Item(dr.Cells(1).Data.Text)
			Dim tmi As ToolStripMenuItem = CallByName(Me, dr.Cells(1).Data.Text.Replace("dgvtbc", "tsmi"), CallType.Get)

			tmi.Text = dr.Cells(0).Data.Text
			If col IsNot Nothing Then
				Select Case dr.Cells(nrCol).Data.Text
					Case "R"
						col.ReadOnly = True
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Utilaj", tmi.Name), True)
					Case "E"
						col.ReadOnly = False
						col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Utilaj", tmi.Name), True)
					Case "-"
						col.Visible = False
						tmi.Enabled = False
						tmi.Visible = False
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Utilaj", tmi.Name), True)
				End Select
				col.Width = getIntegerValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Utilaj", "width_" & col.Name), col.Width)
			End If
		Next

		' Same scheme as the Material sheet, using the Transport grid and the "\Coloane Transport"
		' subkey.
		sheetTransport = wb.Worksheets("Transport")
		For r As Integer = 1 To sheetTransport.Table.Rows.Count - 1

			Dim dr As WorksheetRow = sheetTransport.Table.Rows(r)

			Dim col As DataGridViewColumn = dgvListaPreturiTransport.Columns.Item(dr.Cells(1).Data.Text)
			Dim tmi As ToolStripMenuItem = CallByName(Me, dr.Cells(1).Data.Text.Replace("dgvtbc", "tsmi"), CallType.Get)

			tmi.Text = dr.Cells(0).Data.Text
			If col IsNot Nothing Then
				Select Case dr.Cells(nrCol).Data.Text
					Case "R"
						col.ReadOnly = True
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Transport", tmi.Name), True)
					Case "E"
						col.ReadOnly = False
						col.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
						tmi.Enabled = True
						tmi.Visible = True
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Transport", tmi.Name), True)
					Case "-"
						col.Visible = False
						tmi.Enabled = False
						tmi.Visible = False
						tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Transport", tmi.Name), True)
				End Select
				col.Width = getIntegerValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Transport", "width_" & col.Name), col.Width)
			End If
		Next

		frmWinDocBase.frmCronometru_timpIntermediar("formatare controale excel")

		' The add commands, on the toolstrip and in the four resource menus, are shown and enabled
		' only for ListaBazaPret and are hidden for every other editor type.
		tsbtnAdaugare.Visible = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsbtnAdaugare.Enabled = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiMaterialAdaugare.Visible = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiMaterialAdaugare.Enabled = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiManoperaAdaugare.Visible = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiManoperaAdaugare.Enabled = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiUtilajAdaugare.Visible = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiUtilajAdaugare.Enabled = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiTransportAdaugare.Visible = (_tipLista = enum_TipEditor.ListaBazaPret)
		tsmiTransportAdaugare.Enabled = (_tipLista = enum_TipEditor.ListaBazaPret)

		' The button of the start tab chosen above is checked, so that tab stays selected.
		CType(pnlRadioButoane.Controls(tcListaResurse.SelectedTab.Name.Replace("tab", "rbt")), RadioButton).Checked = True

		frmWinDocBase.frmCronometru_timpIntermediar("formatare controale tip editor")

		' These calls run after the column loops, once each column's read-only and visible state
		' is already set from the sheet.
		SetareCuloareColoaneOfertatDecontat()
		frmWinDocBase.frmCronometru_timpIntermediar("formatare grid culoare coloane")

		SetareTextColoaneOfertatDecontat()
		frmWinDocBase.frmCronometru_timpIntermediar("formatare grid text coloane")

		' Search starts unchecked each time INIT runs.
		tsbtnCautare.Checked = False
	End Sub

#End Region
End Class
