' Option Compare Text makes string comparisons in this file's VB code case-insensitive. The code
' drives report selection for a reporting dossier. Toolbar and tree actions set the Checked flag
' on rows of _dtTree, then refresh the file grid through setCheckedGridFisiere and filterCheck.
' Setting Selected on rows of _dtRapoartePosibile raises _dtList_ColumnChanged, which inserts or
' deletes the matching _dtDosarRaportare rows. Deleting from the dossier grid clears those
' Selected flags again, so both directions pass through that one handler. _incarcatDinCod is held
' True during bulk changes so the AfterCheck handler does not refresh once per node.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.DataGridViewExport
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.dataSourceTreeView
Imports GarneTo.DataSourceComponents.DSDate

Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks every investment-level row, then refreshes the grid once. While _incarcatDinCod is
    ''' True, trvInvestitii_AfterSelect returns at once if AfterCheck fires for these changes.
    ''' </summary>
    Private Sub tsbTreeSelectInvestitie_Click(sender As Object, e As EventArgs) Handles tsbTreeSelectInvestitie.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        For Each rand As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.Investitie)
            rand.Checked = True
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        setCheckedGridFisiere()
        filterCheck()
        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Investitii")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbTreeSelectObiecte_Click(sender As Object, e As EventArgs) Handles tsbTreeSelectObiecte.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        ' Both comparisons are strict, so rows at exactly the Investitie or StructuraMax level are
        ' not checked.
        For Each rand As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel>" & enum_NivelStructuri.Investitie & " AND Nivel<" & enum_NivelStructuri.StructuraMax)
            rand.Checked = True
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        setCheckedGridFisiere()
        filterCheck()
        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Obiecte")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbTreeSelectDevize_Click(sender As Object, e As EventArgs) Handles tsbTreeSelectareDevize.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        ' Investitii and Decontare windows check Deviz rows, and Antemasuratori checks
        ' Antemasurator rows. Any other window type checks nothing but still runs the refresh
        ' below.
        If _tipFereastra = enum_TipFereastraInvestitii.Investitii OrElse _tipFereastra = enum_TipFereastraInvestitii.Decontare Then
            For Each rand As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.Deviz)
                rand.Checked = True
            Next
        ElseIf _tipFereastra = enum_TipFereastraInvestitii.Antemasuratori Then
            For Each randAM As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.Antemasurator)
                randAM.Checked = True
            Next
        End If
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        setCheckedGridFisiere()
        filterCheck()
        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Devize sau AM")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbTreeSelectListeEch_Click(sender As Object, e As EventArgs) Handles tsbTreeSelectareListeEch.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        For Each rand As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.ListaEchipamente)
            rand.Checked = True
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        setCheckedGridFisiere()
        filterCheck()
        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Devize sau AM")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbTreeDeselectare_Click(sender As Object, e As EventArgs) Handles tsbTreeDeselectare.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        ' Layout stays suspended through the unchecking and both refresh calls, and resumes only
        ' after filterCheck.
        trvInvestitii.SuspendLayout()
        ' Rows whose Checked is null are not matched by this filter and are left as they are.
        For Each rand As DataRow In _dtTree.Select("Checked=True")
            rand("Checked") = False
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        setCheckedGridFisiere()
        filterCheck()
        trvInvestitii.ResumeLayout()
        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Deselectare Tree")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbSelectAllTree()
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        ' The filter also matches null Checked values, so after the loop every row of _dtTree is
        ' checked.
        For Each rand As DSDate.TreeViewSourceRow In _dtTree.Select("Checked=False OR Checked IS NULL")
            rand.Checked = True
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")
        setCheckedGridFisiere()
        filterCheck()
        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Tree Tot")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbSelectAllCheck_Click(sender As Object, e As EventArgs) Handles tsbSelectAllCheck.Click
        tsbSelectAllTree()
    End Sub

    ''' <summary>
    ''' Only selecting all reports repositions the grid afterwards; deselecting does not.
    ''' </summary>
    Private Sub tsbtnSelToateRapoartele_Click(sender As Object, e As EventArgs) Handles tsbtnSelToateRapoartele.Click
        selectareRapoarte(True)
        setPozitiegrid()
    End Sub

    Private Sub tsbtnDeselToateRapoartele_Click(sender As Object, e As EventArgs) Handles tsbtnDeselToateRapoartele.Click
        selectareRapoarte(False)
    End Sub

    ''' <summary>
    ''' Sets or clears every file visible under dvwFisiere's current RowFilter, together with its
    ''' possible reports under checked nodes. Each change to raport.Selected raises
    ''' _dtList_ColumnChanged, which adds or removes the dossier row. _renumerotarePagini is cleared
    ''' after the first file row is processed. It is still True at the renumbering call only when
    ''' the filter matches no file.
    ''' </summary>
    Private Sub selectareRapoarte(selectat As Boolean)
        _renumerotarePagini = True
        ' The list starts with 0 so the IN clause is never empty. For example, checked nodes 12
        ' and 15 give "0, 12, 15".
        Dim coduri As String = "0"
        For Each nodBifat As DSDate.TreeViewSourceRow In _dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE")
            coduri = coduri & ", " & nodBifat.codNod
        Next
        For Each randFisier As DataRow In _dtFisiere.Select(dvwFisiere.RowFilter)
            randFisier("Selectat") = selectat
            ' A possible report matches when its parent is a checked node, its ImageIndex equals
            ' the file code, and its Simbol equals the lowercased file name.
            For Each raport As DSDate.TreeViewSourceRow In _dtRapoartePosibile.Select("codParinte IN(" & coduri & ") AND ImageIndex=" & randFisier("codFisier").ToString() & " AND Simbol = '" & randFisier("Denumire").ToString().ToLower() & "'")
                raport.Selected = selectat
            Next
            _renumerotarePagini = False
        Next
        renumerotarePagini()
    End Sub

    ''' <summary>
    ''' Buttons sharing a _tipButon behave like radio buttons: clicking one unchecks the others of
    ''' that type. A Modul button also replaces OFF and DEC in listaButoaneApasate with its own
    ''' text, then rebuilds the filter strip before filtering.
    ''' </summary>
    Private Sub tsFiltrare_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles tsFiltrare.ItemClicked
        Dim tagButon As TsFiltrareTag
        ' Clicks on items that are not ToolStripButtons, or that have no Tag, are ignored.
        If TypeOf e.ClickedItem Is ToolStripButton AndAlso Not IsNothing(e.ClickedItem.Tag) Then
            tagButon = CType(e.ClickedItem.Tag, TsFiltrareTag)
            For Each item As ToolStripItem In tsFiltrare.Items
                If Not IsNothing(item.Tag) AndAlso Not item.Equals(e.ClickedItem) AndAlso CType(item.Tag, TsFiltrareTag)._tipButon = tagButon._tipButon Then
                    CType(item, ToolStripButton).Checked = False
                End If
            Next
            CType(e.ClickedItem, ToolStripButton).Checked = True
            Select Case tagButon._tipButon
                Case enum_tipButonFiltrare.Modul
                    listaButoaneApasate.Remove(OFF)
                    listaButoaneApasate.Remove(DEC)
                    listaButoaneApasate.Add(e.ClickedItem.Text)
                    incarcareTSFiltrare()
                    filtrareGridFisiere()
                Case Else
                    filtrareGridFisiere()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reacts only to changes of the Selected column, turning one possible report into one dossier
    ''' row or removing it. SalvareEnabled is set even when Selected was set to DBNull, although
    ''' nothing else happens then.
    ''' </summary>
    Private Sub _dtList_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs) Handles _dtRapoartePosibile.ColumnChanged
        Dim codFisier, codStructura As Long
        Dim denumire, denumireStructura As String
        Dim rand As DSDate.TreeViewSourceRow
        Dim nod As DataSourceTreeNode
        Dim pozitieNoua As Long
        Dim nodBunic As DataSourceTreeNode
        Dim pozitia As Long
        Select Case e.Column.ColumnName
            Case _dtRapoartePosibile.SelectedColumn.ColumnName
                rand = CType(e.Row, DSDate.TreeViewSourceRow)
                codStructura = rand.codParinte
                ' codNod is built as codFisier × 10^17 + codParinte, the same formula
                ' mnuStrergere_Click uses. For example, codNod 300000000000000042 with parent 42
                ' gives (300000000000000042 − 42) / 10^17 = 3.
                codFisier = Optim.getLongValue((rand.codNod - rand.codParinte) / 1.0E+17)
                ' The report's Simbol, converted to a number, minus 100. Later it is used as the
                ' threshold for shifting existing positions.
                pozitieNoua = Optim.getLongValue(rand.Simbol) - 100
                denumire = rand.Denumire
                nod = trvInvestitii.getNod(rand.codParinte)
                denumireStructura = nod.DataSource.Denumire
                ' The grandparent's text is prefixed only when the grandparent is a Deviz,
                ' ListaEchipamente or SituatiePlataGenerala node, giving "grandparent -
                ' structure".
                If Not IsNothing(nod.Parent) AndAlso Not IsNothing(nod.Parent.Parent) Then
                    nodBunic = CType(nod.Parent.Parent, DataSourceTreeNode)
                    Select Case CType(nodBunic.DataSource.Nivel, enum_NivelStructuri)
                        Case enum_NivelStructuri.Deviz, enum_NivelStructuri.ListaEchipamente, enum_NivelStructuri.SituatiePlataGenerala
                            denumireStructura = nodBunic.Text & " - " & denumireStructura
                    End Select
                End If
                ' Indents the label by three spaces per tree level, so a node at level 2 gets six
                ' leading spaces.
                denumireStructura = Space(nod.Level * 3) & denumireStructura
                If Not IsDBNull(rand("Selected")) Then
                    If rand.Selected Then
                        ' Prevents a second dossier row for the same file and structure.
                        If _dtDosarRaportare.Select("codFisier=" & codFisier & " AND codStructura=" & codStructura).Length = 0 Then
                            ' The new row is appended one past the current highest position.
                            pozitia = 1 + Optim.getLongValue(_dtDosarRaportare.Compute("MAX(Pozitia)", ""))
                            ' If another row already holds that position, rows at or above it are
                            ' visited in descending order. Those at or above pozitieNoua move up
                            ' by one.
                            If _dtDosarRaportare.Select("Pozitia = " & pozitia).Length > 0 Then
                                For Each randMutat As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Select("Pozitia >= " & pozitia, "Pozitia DESC")
                                    If randMutat.Pozitia >= pozitieNoua Then
                                        randMutat.Pozitia = randMutat.Pozitia + 1
                                    End If
                                Next
                            End If
                            ' The structure node's Simbol, Pozitie and WBS are read from the tree
                            ' node for codStructura. The image index comes from the parent node's
                            ' data source.
                            _dtDosarRaportare.AdddtDosarRaportareRow(codStructura, codFisier, denumire, denumireStructura, True, True, pozitia, "1", "", 0, CInt(nod.DataSource.ImageIndex), rand.Simbol, trvInvestitii.getNod(codStructura).DataSource.Simbol, trvInvestitii.getNod(codStructura).DataSource.Pozitie, trvInvestitii.getNod(codStructura).DataSource.WBS, "")
                            ' When the second grid row shows no start page, page data is blanked
                            ' on all rows. This keeps page numbering uniform until the next
                            ' renumbering.
                            If dgvDosarRaportare.Rows.Count > 1 AndAlso dgvDosarRaportare.Rows(1).Cells(dgvtbc_PaginaStart.Name).Value.ToString() = "" Then
                                For Each randDosar As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Rows
                                    ' Deleted rows are skipped because writing a field of a
                                    ' deleted DataRow throws.
                                    If randDosar.RowState <> DataRowState.Deleted Then
                                        randDosar(_dtDosarRaportare.PaginaStartColumn.ColumnName) = ""
                                        randDosar(_dtDosarRaportare.NrPaginiRaportColumn.ColumnName) = ""
                                    End If
                                Next
                            End If
                        End If
                    Else
                        ' Deselecting removes every dossier row for this file and structure pair.
                        For Each randSters As DataRow In _dtDosarRaportare.Select("codFisier=" & codFisier & " AND codStructura=" & codStructura)
                            randSters.Delete()
                        Next
                    End If
                End If
                SalvareEnabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Wired to AfterCheck, not AfterSelect. Bulk operations set _incarcatDinCod, which makes this
    ''' return early. The selected node is stored for cmsTreeDosarRaportare_Opening to read.
    ''' </summary>
    Private Sub trvInvestitii_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvInvestitii.AfterCheck
        If _incarcatDinCod Then
            Return
        End If
        frmWinDocBase.frmCronometru_startCronometrare()
        setCheckedGridFisiere()
        frmWinDocBase.frmCronometru_timpIntermediar("Procedura de filter res")
        filterCheck()
        frmWinDocBase.frmCronometru_timpIntermediar("procedura de filter check")
        setPozitiegrid()
        frmWinDocBase.frmCronometru_timpIntermediar("Procedura Set pozitie grid")
        frmWinDocBase.frmCronometru_stopCronometrare("Selectat in tree dosar raportare")
        nodSelectatPentruMenuContext = trvInvestitii.SelectedDataSourceNode
    End Sub

    ''' <summary>
    ''' Any mouse press on the tree unchecks these four toolbar buttons.
    ''' </summary>
    Private Sub trvInvestitii_MouseDown(sender As Object, e As MouseEventArgs) Handles trvInvestitii.MouseDown
        tsbtnSelInv.Checked = False
        tsbtnSelOb.Checked = False
        tsbtnSelDev.Checked = False
        tsbtnSelRapPart.Checked = False
    End Sub

    ''' <summary>
    ''' Only the decontare flag has an effect: cmbSituatiiPlata is shown for DecontareSituatii and
    ''' for unrecognised window types. An unknown decontare level only reports itself, with the
    ''' stack trace, and leaves visibility unchanged.
    ''' </summary>
    Private Sub configurareVizibilitate()
        Select Case _tipFereastra
            Case enum_TipFereastraInvestitii.Investitii, enum_TipFereastraInvestitii.Antemasuratori
                setVizibilitateControale(True, False)
            Case enum_TipFereastraInvestitii.Decontare
                Select Case _nivel
                    Case enum_NivelStructuri.DecontareSituatii
                        setVizibilitateControale(False, True)
                    Case enum_NivelStructuri.DecontareCentralizator
                        setVizibilitateControale(False, False)
                    Case Else
                        MsgBox("Nivel necunoscut: " & _nivel.ToString() & vbCrLf & Environment.StackTrace)
                End Select
            Case Else
                MessageBox.Show("Dosarul de raportare nu trebuie sa functioneze pentru tipul " & NumeDeBaza(_tipFereastra), "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                setVizibilitateControale(True, True)
        End Select
    End Sub

    Private Sub setVizibilitateControale(vizibilOfertare As Boolean, vizibilDecontare As Boolean)
        cmbSituatiiPlata.Visible = vizibilDecontare
    End Sub

    ''' <summary>
    ''' Rebuilds tree checks from the filter buttons and the chosen payment situations.
    ''' _incarcatDinCod is released before the single refresh at the end.
    ''' </summary>
    Private Sub filtrareTree()
        _incarcatDinCod = True
        trvInvestitii.SelectedNode = Nothing
        ' The list starts with -1 so it is never empty. The membership test appends a comma and
        ' searches for ", code,". For example, "-1, 4, 17," contains ", 17," for code 17 but not
        ' ", 1," for code 1, so no prefix matches occur.
        Dim coduri As String = "-1"
        For Each item As CheckComboBox.CCBoxItem In cmbSituatiiPlata.CheckedItems
            coduri = coduri & ", " & CStr(item.Value)
        Next
        For Each rand As DSDate.TreeViewSourceRow In _dtTree
            Dim codSituatie As Long
            Select Case rand.Nivel
                Case 1001, 1008
                    Select Case _tipFereastra
                        Case enum_TipFereastraInvestitii.Investitii, enum_TipFereastraInvestitii.Antemasuratori
                            Select Case rand.Nivel
                                Case 1001, 1008
                                    rand.Checked = True
                            End Select
                        Case enum_TipFereastraInvestitii.Decontare
                            ' Looking up a missing key in ToolStripItemCollection returns Nothing.
                            ' When the OFF button is absent, the row keeps its current state.
                            If Not IsNothing(tsFiltrare.Items(OFF)) Then
                                rand.Checked = CType(tsFiltrare.Items(OFF), ToolStripButton).Checked
                            End If
                    End Select
                Case 1002, 1009, 1011
                    codSituatie = Optim.getLongValue(rand("codSituatiePlata"))
                    If Not IsNothing(tsFiltrare.Items(DEC)) Then
                        ' These rows are checked only when the DEC button is checked and their
                        ' payment situation is among the combobox's checked items.
                        rand.Checked = CType(tsFiltrare.Items(DEC), ToolStripButton).Checked AndAlso (coduri & ",").Contains(", " & codSituatie & ",")
                    End If
                Case 1203, 1202, 1201, 1205, 1204, 1303, 1302, 1301, 1305, 1304, 1475, 1425
                    ' Copies the parent's Checked value as it stands when this row is reached, so
                    ' the result depends on the row order of _dtTree.
                    rand.Checked = _dtTree.FindBycodNod(rand.codParinte).Checked
                Case 1451, 1452, 1453, 1454, 1455, 1401, 1402, 1403, 1404, 1405
                    ' These levels copy the grandparent's Checked value, found by following
                    ' codParinte twice.
                    rand.Checked = _dtTree.FindBycodNod(_dtTree.FindBycodNod(rand.codParinte).codParinte).Checked
            End Select
        Next
        _incarcatDinCod = False
        setCheckedGridFisiere()
        filterCheck()
    End Sub

    Private Sub cmsDosarRaportare_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsDosarRaportare.Opening
        Dim randuri As List(Of DataGridViewRow)
        Dim toateTiparite As Boolean
        With tsmiMutarePozitie
            ' Moving a position needs a current row in the grid.
            .Enabled = Not IsNothing(dgvDosarRaportare.CurrentRow)
        End With
        With tsmiTipareste
            randuri = utilControale.randuriCuSelectie(dgvDosarRaportare)
            ' Printing is enabled when any row is selected. The item appears checked only if every
            ' selected row has Tipareste set, and the loop stops at the first row that does not.
            .Enabled = randuri.Count > 0
            toateTiparite = True
            For Each rand As DataGridViewRow In randuri
                toateTiparite = toateTiparite AndAlso CBool(rand.Cells(dgvtbc_Tipareste.Name).Value)
                If Not toateTiparite Then
                    Exit For
                End If
            Next
            .Checked = toateTiparite
        End With
    End Sub

    Private Sub cmsSaltPag_Closing(sender As Object, e As ToolStripDropDownClosingEventArgs) Handles cmsDosarRaportare.Closing, cmsAntet.Closing
        ' Keeps these menus open after an item is clicked, so several items can be toggled in one
        ' opening. Other close reasons still close them.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If
    End Sub

    Private Sub cmsTreeDosarRaportare_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsTreeDosarRaportare.Opening
        Dim nod As DataSourceTreeNode = nodSelectatPentruMenuContext
        ' With no stored node, the menu opens with its items as they were last set.
        If IsNothing(nod) Then
            Return
        End If
        ' Level 100 offers all three bulk selections, and levels 101 to 999 offer all but objects.
        ' Any other level hides the menu and disables every item.
        If nod.DataSource.Nivel = 100 Then
            tsmiTreeSelecteazaObiecte.Enabled = True
            tsmiTreeSelecteazaObiecte.Visible = True
            tsmiTreeSelecteazaDevize.Enabled = True
            tsmiTreeSelecteazaDevize.Visible = True
            tsmiTreeSelectListEch.Enabled = True
            tsmiTreeSelectListEch.Visible = True
        ElseIf nod.DataSource.Nivel > 100 AndAlso nod.DataSource.Nivel < 1000 Then
            tsmiTreeSelecteazaObiecte.Enabled = False
            tsmiTreeSelecteazaObiecte.Visible = False
            tsmiTreeSelecteazaDevize.Enabled = True
            tsmiTreeSelecteazaDevize.Visible = True
            tsmiTreeSelectListEch.Enabled = True
            tsmiTreeSelectListEch.Visible = True
        Else
            cmsTreeDosarRaportare.Hide()
            tsmiTreeSelecteazaObiecte.Enabled = False
            tsmiTreeSelecteazaDevize.Enabled = False
            tsmiTreeSelecteazaObiecte.Visible = False
            tsmiTreeSelecteazaDevize.Visible = False
            tsmiTreeSelectListEch.Enabled = False
            tsmiTreeSelectListEch.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the toolbar button, and acts only when positions are selected.
    ''' </summary>
    Private Sub mnuStrergere_Click(sender As Object, e As EventArgs) Handles mnuStrergere.Click, tsb___Stergere.Click
        Dim pozitii As String = getPozitiiSelectate()
        If pozitii.Length > 0 Then
            Dim filtru As String
            For Each rand As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Select("Pozitia IN(" & pozitii & ")")
                ' Rows with these four file codes are deleted directly. Other rows are removed by
                ' clearing Selected on their possible report, which makes _dtList_ColumnChanged
                ' delete them.
                If rand.codFisier = 8001 OrElse rand.codFisier = 5001 OrElse rand.codFisier = 6001 OrElse rand.codFisier = 7001 Then
                    rand.Delete()
                Else
                    ' Rebuilds the report's codNod as codFisier × 10^17 + codStructura. For
                    ' example, file 3 and structure 42 give 300000000000000042.
                    filtru = "codParinte=" & rand.codStructura & " AND codNod=" & (rand.codFisier * 100000000000000000L + rand.codStructura)
                    For Each raport As DSDate.TreeViewSourceRow In _dtRapoartePosibile.Select(filtru)
                        raport.Selected = False
                    Next
                End If
            Next
            ' Select skips rows already deleted, so this removes only rows at those positions that
            ' the handler left in place.
            For Each randRamas As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Select("Pozitia IN(" & pozitii & ")")
                randRamas.Delete()
            Next
            setCheckedGridFisiere()
            SalvareEnabled = True
        End If
    End Sub

End Class
