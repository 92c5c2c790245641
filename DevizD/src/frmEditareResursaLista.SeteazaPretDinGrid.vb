' Handles the grid, menu and filter events of the price-lookup window that feeds prices back into
' the resource list form held in _lista. Every price grid (offers, favorites, reference, freight
' and the offer grids added on user tabs) ends in seteazaPretDinGrid, which stores the chosen
' price in _operatiePretCurenta and calls apply. The filter boxes keep one filter per column in a
' dictionary for each tab, join them into the DataView RowFilter, and are prefilled from the
' selection each time the context menu opens. Selection changes write an aggregate of the selected
' cells to the status field of the parent MDI form. Option Compare Text makes every = and Select
' Case string comparison in this file case-insensitive, including the tab-name matches and the
' checks against "".
Option Compare Text

#Region " Imports "

Imports System.Data.SqlClient

Imports Campion
Imports GarneTo.PreluareData
Imports Microsoft.Office.Interop
Imports GarneTo.Utilitare

#End Region

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

#Region " Meniu contextual consatre "

    ''' <summary>
    ''' Deletes the selected offers first from the database and then from the bound dataset. The
    ''' table and key depend on _tipResursa: material rows go from MaterialOferta by
    ''' codMaterialOferta, and utilaj rows go from UtilajOferta by codUtilajOferta.
    ''' </summary>
    Private Sub tsmiStergeOferta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiStergeOferta.Click
        If (dgvCautareTotMat.CurrentCell Is Nothing) Then Exit Sub
        If (MessageBox.Show("Stergeti resursele selectate?", "Stergere", MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then Exit Sub

        ' SelectedRows counts only whole-row selections. When the user has selected only cells,
        ' the count is 0 and the Else branch deletes just the current row; the check at the top
        ' guarantees that row exists.
        If dgvCautareTotMat.SelectedRows.Count > 0 Then

            Dim conDelete As New SqlConnection(utilDB.dataBaseConnectionString)
            conDelete.Open()

            ' All the DELETE statements share one transaction, so either every selected offer is
            ' removed or none is.
            Dim transExceptiiAlias As SqlTransaction = conDelete.BeginTransaction()
            Try
                Dim insertSQL As String
                ' Dataset rows are collected here and marked deleted only after Commit. A failing
                ' DELETE therefore leaves the grid as it was, and SelectedRows is not changed
                ' while it is being looped over.
                Dim rowsDeSters As New List(Of dsConsultaPret.PreturiRow)
                For Each rowFiltru As Windows.Forms.DataGridViewRow In dgvCautareTotMat.SelectedRows

                    Dim rowDelete As dsConsultaPret.PreturiRow = CType(CType(rowFiltru.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiRow)
                    Select Case _tipResursa
                        Case enum_tabDeschisListaResurse.material
                            insertSQL = "DELETE FROM MaterialOferta " & _
                                        "WHERE codMaterialOferta = " & rowDelete.codMaterialOferta
                        Case enum_tabDeschisListaResurse.utilaj
                            insertSQL = "DELETE FROM UtilajOferta " & _
                                        "WHERE codUtilajOferta = " & rowDelete.codUtilajOferta
                        Case Else
                            insertSQL = String.Empty
                    End Select
                    utilDB.executeNonQuery(insertSQL, conDelete, transExceptiiAlias)
                    rowsDeSters.Add(rowDelete)
                Next
                transExceptiiAlias.Commit()
                For Each rowSters As dsConsultaPret.PreturiRow In rowsDeSters
                    ' Delete marks each row as Deleted, or removes it outright if it was Added, so
                    ' it drops out of the grid's view. The dataset itself is not written back to
                    ' the database here.
                    rowSters.Delete()
                Next

            Finally
                ' Rollback runs on every exit from the Try. After a successful Commit it throws
                ' InvalidOperationException, which the empty Catch swallows, so it only undoes
                ' work when the loop threw before Commit. That exception still propagates once the
                ' connection is closed.
                Try
                    transExceptiiAlias.Rollback()
                Catch : End Try
                conDelete.Close()
            End Try
        Else

            ' Without a full-row selection only the current row is deleted, as a single statement
            ' with no transaction, and it is then marked deleted in the dataset.
            Dim conDelete As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim rowDelete As dsConsultaPret.PreturiRow = CType(CType(dgvCautareTotMat.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.PreturiRow)
            Dim strQuery As String
            Select Case _tipResursa
                Case enum_tabDeschisListaResurse.material
                    strQuery = "DELETE FROM MaterialOferta " & _
                                "WHERE codMaterialOferta = " & rowDelete.codMaterialOferta.ToString
                Case enum_tabDeschisListaResurse.utilaj
                    strQuery = "DELETE FROM UtilajOferta " & _
                                "WHERE codUtilajOferta = " & rowDelete.codUtilajOferta.ToString
                Case Else
                    strQuery = String.Empty
            End Select
            utilDB.executeNonQuery(strQuery, conDelete)
            rowDelete.Delete()
        End If
    End Sub
#End Region


#Region "SelectionChanged"

    Private Sub dgvCautareTotMat_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCautareTotMat.SelectionChanged, dgvCautareFav.SelectionChanged, dgvCautareRef.SelectionChanged
        afiseazaSumareCurenteWindoc()
    End Sub

    ''' <summary>
    ''' Finds the grid of the visible tab and writes the aggregate chosen in the parent form's menu
    ''' to that form's status field. Tabs other than the five listed leave dgvDeAnalizat as Nothing,
    ''' and the status text keeps its old value.
    ''' </summary>
    Private Sub afiseazaSumareCurenteWindoc()
        Dim dgvDeAnalizat As DataGridView = Nothing
        Select Case tcCaracteristici.SelectedTab.Name
            Case tbpagPreturiFurnizori.Name
                dgvDeAnalizat = dgvCautareTotMat
            Case tbpagPreturiFavorite.Name
                dgvDeAnalizat = dgvCautareFav
            Case tbpagPreturiReferinta.Name
                dgvDeAnalizat = dgvCautareRef
            Case tbpagFraht.Name
                dgvDeAnalizat = dgvCautareFraht
            Case tbpagAliasuriSingleSelection.Name
                dgvDeAnalizat = dgvAlias

        End Select

        If dgvDeAnalizat Is Nothing Then Exit Sub

        ' The decimal count comes from the formatting settings. For example, with 2 the format is
        ' "N2", which shows 1234.5 as 1,234.50, with separators taken from the current culture.
        Dim nrZecimale As Integer = SetariFormatare.NumarZecimalePretTotal
        ' The MDI parent must be a frmWinDoc. Its menu items act as a mode, and the first checked
        ' one in the order Suma, Max, Min, Media, Count wins. Count uses SelectedCells.Count
        ' directly, so it includes non-numeric cells, while the other four use the helpers on
        ' _lista.
        With CType(_lista.MdiParent, frmWinDoc)
            If .tsmiSuma.Checked Then
                .stpFunctie.Text = "Suma:" & Optim.getDecimalValue(_lista.calculeazaSumaSelectie(dgvDeAnalizat)).ToString("N" & nrZecimale)
            ElseIf .tsmiMax.Checked Then
                .stpFunctie.Text = "Max:" & Optim.getDecimalValue(_lista.calculeazaMaxSelectie(dgvDeAnalizat)).ToString("N" & nrZecimale)
            ElseIf .tsmiMin.Checked Then
                .stpFunctie.Text = "Min:" & Optim.getDecimalValue(_lista.calculeazaMinSelectie(dgvDeAnalizat)).ToString("N" & nrZecimale)
            ElseIf .tsmiMedia.Checked Then
                .stpFunctie.Text = "Media:" & Optim.getDecimalValue(_lista.calculeazaMedieSelectie(dgvDeAnalizat)).ToString("N" & nrZecimale)
            ElseIf .tsmiCount.Checked Then
                .stpFunctie.Text = "Count:" & dgvDeAnalizat.SelectedCells.Count.ToString
            End If
        End With

    End Sub

#End Region

#Region " Always On Top "

    Private Sub chkAlwaysOnTop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlwaysOnTop.CheckedChanged
        Me.TopMost = chkAlwaysOnTop.Checked
    End Sub

#End Region

#Region " Tab <Proprietati> "

    ''' <summary>
    ''' Any finished edit in the properties grid enables Apply so the change can be saved.
    ''' </summary>
    Private Sub dgvProprietati_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProprietati.CellEndEdit
        btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' When the dgvtbcBifat column changes, the value cell at index 3 becomes editable only if the
    ''' check in cell 1 is true. Read-only cells take the grid's default style, and editable ones
    ''' take the style of column 3. Any exception is swallowed by the empty Catch, so this event
    ''' never interrupts editing.
    ''' </summary>
    Private Sub dgvProprietati_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProprietati.CellValueChanged
        Try
            Select Case dgvProprietati.Columns(e.ColumnIndex).Name
                Case dgvtbcBifat.Name
                    dgvProprietati.Rows(e.RowIndex).Cells(3).ReadOnly = Not Optim.getBoolValue(dgvProprietati.Rows(e.RowIndex).Cells(1).Value)
                    If dgvProprietati.Rows(e.RowIndex).Cells(3).ReadOnly Then
                        dgvProprietati.Rows(e.RowIndex).Cells(3).Style = dgvProprietati.DefaultCellStyle
                    Else
                        dgvProprietati.Rows(e.RowIndex).Cells(3).Style = dgvProprietati.Columns(3).DefaultCellStyle
                    End If

            End Select
        Catch : End Try
    End Sub

#End Region


#Region " tsmiModificareFraht_Click "

    ''' <summary>
    ''' Opens the wizard that edits the vehicle of the current freight row, identified by codAuto.
    ''' Always-on-top is turned off while the modal wizard is open; unchecking chkAlwaysOnTop clears
    ''' TopMost through its handler. The setting is restored afterwards whatever the dialog result.
    ''' </summary>
    Private Sub tsmiModificareFraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareFraht.Click
        If dgvCautareFraht.CurrentRow Is Nothing Then Exit Sub

        Dim hasModificareFraht As Boolean
        Dim rowAlterare As dsConsultaPret.FrahtRow = CType(CType(dgvCautareFraht.CurrentRow.DataBoundItem, DataRowView).Row, dsConsultaPret.FrahtRow)
        Dim codAuto As Long = rowAlterare.codAuto

        Dim frAdaugareModificareAuto As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmijloctransport, codAuto)
        frAdaugareModificareAuto.Modificare = True
        hasModificareFraht = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If frAdaugareModificareAuto.ShowDialog() = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = hasModificareFraht
            ' On OK the freight grid is reloaded so that the edited vehicle data shows up.
            fillRezultateConsultarePreturiFraht()
        End If
        chkAlwaysOnTop.Checked = hasModificareFraht
    End Sub

#End Region

#Region " LabelTextBox_KeyDownChanged "
    Private Sub LabelTextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ltb_CampMaiMareCaValoare.Click

    End Sub

    ''' <summary>
    ''' On Enter in any filter box, builds the filter for the current column of the active tab's
    ''' grid and stores it under that column's header. It then joins every stored filter with AND
    ''' and applies the result to the DefaultView of the tab's table. Tabs other than offers,
    ''' favorites and freight leave dgv as Nothing and do nothing.
    ''' </summary>
    Private Sub LabelTextBox_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ltb_CampContineValoare.KeyDownChanged, ltb_CampEgalValoare.KeyDownChanged, ltb_CampIncepeCuSiContineValoare.KeyDownChanged, ltb_CampIncepeCuValoare.KeyDownChanged, ltb_CampMaiMareCaValoare.KeyDownChanged, ltb_CampMaiMareSauEgalCaValoare.KeyDownChanged, ltb_CampMaiMicCaValoare.KeyDownChanged, ltb_CampMaiMicSauEgalCaValoare.KeyDownChanged, ltb__CampContineValoare.KeyDownChanged, ltb__CampEgalValoare.KeyDownChanged, ltb__CampIncepeCuSiContineValoare.KeyDownChanged, ltb__CampIncepeCuValoare.KeyDownChanged, ltb__CampMaiMareCaValoare.KeyDownChanged, ltb__CampMaiMareSauEgalCaValoare.KeyDownChanged, ltb__CampMaiMicCaValoare.KeyDownChanged, ltb__CampMaiMicSauEgalCaValoare.KeyDownChanged
        If e.KeyCode = Keys.Enter Then

            Dim dgv As DataGridView = Nothing
            Dim dicFiltre As Dictionary(Of String, String) = Nothing
            Dim tbl As DataTable = Nothing
            Select Case tcCaracteristici.SelectedTab.Name
                Case tbpagPreturiFurnizori.Name
                    dgv = dgvCautareTotMat
                    dicFiltre = _filtreConsultPrOferte
                    tbl = _tblOferte
                Case tbpagPreturiFavorite.Name
                    dgv = dgvCautareFav
                    dicFiltre = _filtreConsulPrFavorite
                    tbl = _tblFavorite
                Case tbpagFraht.Name
                    dgv = dgvCautareFraht
                    dicFiltre = _filtreFraht
                    tbl = _tblFraht
            End Select

            If dgv IsNot Nothing Then
                If dicFiltre Is Nothing Then Exit Sub
                If tbl Is Nothing Then Exit Sub
                If dgv.CurrentCell Is Nothing Then Exit Sub

                Dim strFiltru As String = compuneFiltru(dgv, CType(sender, LabelTextBox))
                ' An empty result from compuneFiltru aborts the handler, so the filters already
                ' applied stay in place.
                If strFiltru = "" Then Exit Sub
                Dim strHeader, strColumnName As String
                strHeader = dgv.Columns(dgv.CurrentCell.ColumnIndex).HeaderText
                strColumnName = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName

                ' The column tooltip records the active filter as the box's label, with "Camp"
                ' replaced by the header, followed by the value. String.Replace is ordinal and
                ' case-sensitive regardless of Option Compare. For DateTime columns the current
                ' cell's value, in short-date form, is used instead of the typed text.
                If dgv.Columns(dgv.CurrentCell.ColumnIndex).ValueType Is Type.GetType("System.String") Then
                    dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText = CType(sender, LabelTextBox).TextLabelPanou.Replace("Camp", strHeader) & _
                                                                           CType(sender, LabelTextBox).TextPanou
                ElseIf dgv.Columns(dgv.CurrentCell.ColumnIndex).ValueType Is Type.GetType("System.DateTime") Then
                    dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText = CType(sender, LabelTextBox).TextLabelPanou.Replace("Camp", strHeader) & _
                                                                           CType(dgv.CurrentCell.Value, Date).ToString("d")
                Else
                    dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText = CType(sender, LabelTextBox).TextLabelPanou.Replace("Camp", strHeader) & _
                                                                           CType(sender, LabelTextBox).TextPanou
                End If


                ' Filters are keyed by header text, so filtering the same column again replaces
                ' its earlier condition instead of adding a second one.
                If dicFiltre.ContainsKey(strHeader) Then
                    dicFiltre(strHeader) = strFiltru
                Else
                    dicFiltre.Add(strHeader, strFiltru)
                End If

                strFiltru = ""
                For Each strChei As String In dicFiltre.Keys
                    strFiltru &= " AND " & dicFiltre(strChei)
                Next

                ' The dictionary holds at least the entry just stored, so the string is never
                ' empty here. For example, entries A and B give " AND A AND B"; Substring(4) drops
                ' " AND" and leaves " A AND B", whose leading space RowFilter ignores.
                strFiltru = strFiltru.Substring(4)

                tbl.DefaultView.RowFilter = strFiltru
            End If
        End If
    End Sub

#End Region

#Region "Tab <Alias>"

    ''' <summary>
    ''' A double-click on an alias copies it into the DenumireAlternativa cell of the current row in
    ''' whichever resource grid is active on _lista. Clicks on headers, where the index is -1, are
    ''' ignored, and tabs that are not listed do nothing.
    ''' </summary>
    Private Sub dgvAlias_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvAlias.CellMouseDoubleClick
        If e.ColumnIndex = -1 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub

        Dim denumireAlternativa As String = dgvAlias.Rows(e.RowIndex).Cells(dgvtbc_alias.Name).Value.ToString
        ' Each Case expression is evaluated as the index of a tab page in _lista, so the branch
        ' that runs is the one whose page is currently selected.
        Select Case _lista.tcListaResurse.SelectedIndex
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale)
                If _lista.dgvListaPreturiMateriale.CurrentRow IsNot Nothing Then
                    _lista.dgvListaPreturiMateriale.CurrentRow.Cells(_lista.dgvtbcMaterial_DenumireAlternativa.Name).Value = denumireAlternativa
                End If
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera)
                If _lista.dgvListaPreturiManopera.CurrentRow IsNot Nothing Then
                    _lista.dgvListaPreturiManopera.CurrentRow.Cells(_lista.dgvtbcManopera_DenumireAlternativa.Name).Value = denumireAlternativa
                End If
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj)
                If _lista.dgvListaPreturiUtilaj.CurrentRow IsNot Nothing Then
                    _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_DenumireAlternativa.Name).Value = denumireAlternativa
                End If
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport)
                If _lista.dgvListaPreturiTransport.CurrentRow IsNot Nothing Then
                    _lista.dgvListaPreturiTransport.CurrentRow.Cells(_lista.dgvtbcTransport_DenumireAlternativa.Name).Value = denumireAlternativa
                End If

        End Select

    End Sub

    ''' <summary>
    ''' For each row selected in _dgv, looks up the predefined alias of its Cod in the terms table
    ''' of the active resource tab, restricted to the dictionary picked in lstSelectie, and writes
    ''' that alias to DenumireAlternativa.
    ''' </summary>
    Private Sub lstSelectie_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSelectie.MouseDoubleClick
        Dim strQuery As String
        Dim denAlternativa As Object

        Dim dictAliasuri As String = ""
        Select Case _lista.tcListaResurse.SelectedIndex
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabMateriale)
                dictAliasuri = "TermeniMaterial"
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabManopera)
                dictAliasuri = "TermeniManopera"
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj)
                dictAliasuri = "TermeniUtilaj"
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabTransport)
                dictAliasuri = "TermeniTransport"


        End Select
        ' Exits when no known tab is active or no dictionary is picked in the list.
        If dictAliasuri = "" OrElse lstSelectie.SelectedItem Is Nothing Then Exit Sub
        Dim rowTermen As DataRow
        For Each rowfiltru As DataGridViewRow In _dgv.SelectedRows
            rowTermen = CType(rowfiltru.DataBoundItem, DataRowView).Row
            ' Single quotes in Cod and codDictionar are doubled so that they stay inside the SQL
            ' literal. The column codExMaterial is used for all four terms tables.
            strQuery = "SELECT Denumire FROM " & dictAliasuri & _
                       " WHERE codExMaterial LIKE '" & rowTermen.Item("Cod").ToString.Trim.Replace("'", "''") & _
                       "' AND codDictionar = " & CType(lstSelectie.SelectedItem, DataRowView).Row.Item("codDictionar").ToString.Replace("'", "''") & _
                       " AND Predefinit = 1"
            denAlternativa = utilDB.executeScalar(strQuery)
            ' If no predefined alias exists, the query returns Nothing or DBNull and the row is
            ' left untouched.
            If Not IsDBNull(denAlternativa) AndAlso denAlternativa IsNot Nothing Then
                rowTermen.Item("DenumireAlternativa") = denAlternativa.ToString
                ' AcceptChanges marks the row Unchanged, so the new alias counts as the current
                ' value and not as a pending edit of the row.
                rowTermen.AcceptChanges()
            End If
        Next


    End Sub

#End Region

#Region "Tab <Filtru resurse>"

    ''' <summary>
    ''' Value 2 opens the partner filter form to add a filter and value 3 opens it to edit one. On
    ''' OK the combo is refilled and the filter is reselected by its name through Text. All other
    ''' values do nothing here.
    ''' </summary>
    Private Sub cmbFiltruResurse_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFiltruResurse.SelectionChangeCommitted
        Select Case CType(cmbFiltruResurse.SelectedValue, Integer)
            Case 1 'cuprins

            Case 2 'adaug
                Dim frFltAdd As New frmFiltruParteneri("", Filtre.TipDeschidereFiltru.Nou)
                If frFltAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, cmbFiltruResurse)
                    cmbFiltruResurse.Text = frFltAdd.DenumireFiltruAdaugat
                End If
            Case 3 'editez
                Dim frFltAdd As New frmFiltruParteneri("", Filtre.TipDeschidereFiltru.Editare)
                If frFltAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, cmbFiltruResurse)
                    cmbFiltruResurse.Text = frFltAdd.DenumireFiltruAdaugat
                End If
            Case 4

            Case 5

            Case 6

            Case 7

            Case 8

            Case 9

        End Select
    End Sub

#End Region

#Region " Radiobutoanele de selectie ale taburilor "

    ''' <summary>
    ''' Each radio button's Tag holds the TabPage it shows. CheckedChanged also fires for the button
    ''' being unchecked, so only the newly checked one switches the tab.
    ''' </summary>
    Private Sub rbt_TabSelectat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtProprietati.CheckedChanged, rbtAliasuriMultipleSelection.CheckedChanged, rbtAliasuriSingleSelection.CheckedChanged, rbtUtilizare.CheckedChanged, rbtFraht.CheckedChanged, rbtPreturiFavorite.CheckedChanged, rbtPreturiFurnizori.CheckedChanged, rbtPreturiReferinta.CheckedChanged, rbtPretCalculat.CheckedChanged
        If CType(sender, RadioButton).Checked Then
            tcCaracteristici.SelectedTab = CType(CType(sender, RadioButton).Tag, TabPage)
        End If
    End Sub

#End Region

#Region "Tsmi: Seteaza ca pret la resursa"

    ''' <summary>
    ''' Runs the double-click handler of the grid that matches the checked radio button; Select Case
    ''' True takes the first true case. Passing Nothing as the mouse arguments is fine because those
    ''' handlers never read them.
    ''' </summary>
    Private Sub tsmiSeteazaPretLaResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSeteazaPretLaResursa.Click
        Select Case True
            Case rbtPreturiReferinta.Checked
                dgvCautareRef_MouseDoubleClick(sender, Nothing)
            Case rbtPreturiFurnizori.Checked
                dgvCautareTotMat_MouseDoubleClick(sender, Nothing)
            Case rbtPreturiFavorite.Checked
                dgvCautareFav_MouseDoubleClick(sender, Nothing)
            Case rbtFraht.Checked
                dgvCautareFraht_MouseDoubleClick(sender, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' A double click (or Enter, or "Seteaza ca pret la resursa") on a price grid sets the price of
    ''' its current row as the pending price operation and applies it to the resource at once.
    ''' </summary>
    Private Sub dgvCautareTotMat_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCautareTotMat.MouseDoubleClick
        seteazaPretDinGrid(dgvCautareTotMat, OperatiePret.tipOperatie.Oferte, "codPret")
    End Sub

    Private Sub dgvCautareFav_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCautareFav.MouseDoubleClick
        seteazaPretDinGrid(dgvCautareFav, OperatiePret.tipOperatie.Favorite, "codPret")
    End Sub

    Private Sub dgvCautareRef_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCautareRef.MouseDoubleClick
        seteazaPretDinGrid(dgvCautareRef, OperatiePret.tipOperatie.Referinta, "IndexPretReferinta")
    End Sub

    Private Sub dgvCautareFraht_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCautareFraht.MouseDoubleClick
        seteazaPretDinGrid(dgvCautareFraht, OperatiePret.tipOperatie.Fraht, "codPretAuto")
    End Sub

    ''' <summary>
    ''' The grids added on user tabs hold supplier offers, like dgvCautareTotMat.
    ''' </summary>
    Private Sub dgv_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        seteazaPretDinGrid(CType(sender, DataGridView), OperatiePret.tipOperatie.Oferte, "codPret")
    End Sub

    ''' <summary>
    ''' Reads the price key from the coloanaCod column of the current row: codPret for offers and
    ''' favorites, IndexPretReferinta for reference prices, codPretAuto for freight. It stores the
    ''' key with the operation type as _operatiePretCurenta, then applies it.
    ''' </summary>
    Private Sub seteazaPretDinGrid(ByVal dgv As DataGridView, ByVal operatie As OperatiePret.tipOperatie, ByVal coloanaCod As String)
        If dgv.CurrentRow Is Nothing OrElse dgv.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        Dim rand As DataRow = CType(dgv.CurrentRow.DataBoundItem, DataRowView).Row
        _operatiePretCurenta = New OperatiePret(operatie, Optim.getLongValue(rand(coloanaCod)))
        ' Apply is disabled only when apply reports success. Otherwise the button keeps its state,
        ' so the user can retry with the same pending price.
        If apply() Then
            btnApply.Enabled = False
        End If
    End Sub

#End Region ' Tsmi: Seteaza ca pret la resursa

#Region " TextChanged "

    ''' <summary>
    ''' Enables Apply unless _initializareDateTab shows that the tab is still being filled, and
    ''' stores the parsed decimal in Valoare. It then recomputes the machine value or the freight
    ''' value, depending on which tab of _lista is active.
    ''' </summary>
    Private Sub txtConsumCarburant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not _initializareDateTab Then btnApply.Enabled = True
        CType(sender, NumericTextBox).Valoare = Optim.getDecimalValue(CType(sender, NumericTextBox).Text)
        Select Case _lista.tcListaResurse.SelectedIndex
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj)
                calculValoareUTIcalculat()
            Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabFraht)
                calculValoareFRAHTcalculat()
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as the fuel box, but the capacity always feeds the computed transport value.
    ''' </summary>
    Private Sub txtCapacitateAuto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not _initializareDateTab Then btnApply.Enabled = True
        CType(sender, NumericTextBox).Valoare = Optim.getDecimalValue(CType(sender, NumericTextBox).Text)
        calculValoareTRAcalculat()
    End Sub

#End Region ' TextChanged

#Region " Meniul de Consultare preturi generala "

    ''' <summary>
    ''' Rebuilds the context menu every time it opens. It clears the remove-filter submenu, makes
    ''' every item visible and enabled, then hides the items that do not apply to the active tab.
    ''' The alias tabs keep every item.
    ''' </summary>
    Private Sub cmsConsultarePreturiTot_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsConsultarePreturiTot.Opening
        tsmiEliminaFiltruColConsult.DropDownItems.Clear()
        For Each tsiElm As ToolStripItem In cmsConsultarePreturiTot.Items
            tsiElm.Enabled = True
            tsiElm.Visible = True
        Next

        Dim strD As String = ""
        Select Case tcCaracteristici.SelectedTab.Name
            Case tbpagPreturiFurnizori.Name
                If dgvCautareTotMat.SelectedCells.Count > 0 Then
                    ' strD takes the first selected cell's value, which is used below to prefill
                    ' the filter boxes; SelectedCells.Item(0) need not be the current cell.
                    strD = dgvCautareTotMat.SelectedCells.Item(0).Value.ToString
                End If

                tsmiModificareFraht.Visible = False
                tsmiModificareFraht.Enabled = False

                tsmiStergeOfertaDinFavorite.Visible = False
                tsmiStergeOfertaDinFavorite.Enabled = False

                tsmiModificaPretReferinta.Visible = False
                tsmiModificaPretReferinta.Enabled = False

                For Each strFiltru As String In _filtreConsultPrOferte.Keys
                    ' One submenu entry is added per filtered column, with the header as text,
                    ' which is the key in the filter dictionary. The items are recreated on each
                    ' opening because the submenu is cleared at the start, so each handler is
                    ' attached to a fresh item.
                    Dim tsmiITEM As New ToolStripMenuItem("tsmi_ConsultPrOf_" & strFiltru & "_121")
                    tsmiITEM.Text = strFiltru
                    AddHandler tsmiITEM.Click, AddressOf tsmiEliminaFiltruColConsultarePrOf_Click
                    tsmiEliminaFiltruColConsult.DropDownItems.Add(tsmiITEM)
                Next
            Case tbpagPreturiFavorite.Name
                If dgvCautareFav.SelectedCells.Count > 0 Then
                    strD = dgvCautareFav.SelectedCells.Item(0).Value.ToString
                End If

                tsmiModificareFraht.Visible = False
                tsmiModificareFraht.Enabled = False

                tsmiAdaugaOfertaLaFavorite.Visible = False
                tsmiAdaugaOfertaLaFavorite.Enabled = False

                tsmiModificaPretReferinta.Visible = False
                tsmiModificaPretReferinta.Enabled = False

                tsmiAdaugaOferta.Visible = False
                tsmiAdaugaOferta.Enabled = False
                tsmiStergeOferta.Visible = False
                tsmiStergeOferta.Enabled = False

                For Each strFiltru As String In _filtreConsulPrFavorite.Keys
                    Dim tsmiITEM As New ToolStripMenuItem("tsmi_ConsultPrFav_" & strFiltru & "_121")
                    tsmiITEM.Text = strFiltru
                    AddHandler tsmiITEM.Click, AddressOf tsmiEliminaFiltruColConsultarePrFav_Click
                    tsmiEliminaFiltruColConsult.DropDownItems.Add(tsmiITEM)
                Next

            Case tbpagPreturiReferinta.Name
                If dgvCautareRef.SelectedCells.Count > 0 Then
                    strD = dgvCautareRef.SelectedCells.Item(0).Value.ToString
                End If
                tsmiModificareFraht.Visible = False
                tsmiModificareFraht.Enabled = False

                tsmiAdaugaOferta.Visible = False
                tsmiAdaugaOferta.Enabled = False
                tsmiStergeOferta.Visible = False
                tsmiStergeOferta.Enabled = False

                tsmiAdaugaOfertaLaFavorite.Visible = False
                tsmiAdaugaOfertaLaFavorite.Enabled = False
                tsmiStergeOfertaDinFavorite.Visible = False
                tsmiStergeOfertaDinFavorite.Enabled = False

                tsmiModificareOferta.Visible = False
                tsmiModificareOferta.Enabled = False
                tsmiModificarePretOferta.Visible = False
                tsmiModificarePretOferta.Enabled = False

                tsmiFisaTehnicaOferta.Visible = False
                tsmiFisaTehnicaOferta.Enabled = False


            Case tbpagFraht.Name
                If dgvCautareFraht.SelectedCells.Count > 0 Then
                    strD = dgvCautareFraht.SelectedCells.Item(0).Value.ToString
                End If

                For Each strFiltru As String In _filtreFraht.Keys
                    Dim tsmiITEM As New ToolStripMenuItem("tsmi_Fraht_" & strFiltru & "_121")
                    tsmiITEM.Text = strFiltru
                    AddHandler tsmiITEM.Click, AddressOf tsmiEliminaFiltruFraht_Click
                    tsmiEliminaFiltruColConsult.DropDownItems.Add(tsmiITEM)
                Next

                tsmiModificareFraht.Visible = True
                tsmiModificareFraht.Enabled = True

                tsmiAdaugaOferta.Visible = False
                tsmiAdaugaOferta.Enabled = False
                tsmiStergeOferta.Visible = False
                tsmiStergeOferta.Enabled = False

                tsmiModificaPretReferinta.Visible = False
                tsmiModificaPretReferinta.Enabled = False

                tsmiAdaugaOfertaLaFavorite.Visible = False
                tsmiAdaugaOfertaLaFavorite.Enabled = False
                tsmiStergeOfertaDinFavorite.Visible = False
                tsmiStergeOfertaDinFavorite.Enabled = False

                tsmiModificareOferta.Visible = False
                tsmiModificareOferta.Enabled = False
                tsmiModificarePretOferta.Visible = False
                tsmiModificarePretOferta.Enabled = False

                tsmiFisaTehnicaOferta.Visible = False
                tsmiFisaTehnicaOferta.Enabled = False


            Case tbpagAliasuriSingleSelection.Name

            Case tbpagAliasuriMultipleSelection.Name


        End Select

        ' Prefills all sixteen filter boxes, both the ltb_ and ltb__ sets, with the first
        ' space-separated word of strD; for example, a cell showing "12.50 lei" gives "12.50".
        If strD.Length > 0 Then
            strD = strD.Split(" "c)(0)
            ltb_CampMaiMicCaValoare.TextPanou = strD
            ltb__CampMaiMicCaValoare.TextPanou = strD
            ltb_CampMaiMareCaValoare.TextPanou = strD
            ltb__CampMaiMareCaValoare.TextPanou = strD
            ltb_CampEgalValoare.TextPanou = strD
            ltb__CampEgalValoare.TextPanou = strD
            ltb_CampMaiMareSauEgalCaValoare.TextPanou = strD
            ltb__CampMaiMareSauEgalCaValoare.TextPanou = strD
            ltb_CampMaiMicSauEgalCaValoare.TextPanou = strD
            ltb__CampMaiMicSauEgalCaValoare.TextPanou = strD
            ltb_CampIncepeCuValoare.TextPanou = strD
            ltb__CampIncepeCuValoare.TextPanou = strD
            ltb_CampIncepeCuSiContineValoare.TextPanou = strD
            ltb__CampIncepeCuSiContineValoare.TextPanou = strD
            ltb_CampContineValoare.TextPanou = strD
            ltb__CampContineValoare.TextPanou = strD
        End If
    End Sub

#End Region

End Class
