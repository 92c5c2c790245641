' Implements the navigation, page filling, saving and settings persistence of the resource editing
' form, which works on the current row of the parent grid _dgv. The Ok, Next and Prev buttons and
' the tab Deselecting event first call salvare, which uses btnApply.Enabled as the pending-changes
' flag and returns False only when the user chose to save and apply failed. After a successful
' save, Next and Prev move the current cell of _dgv, copy the new row's key values into the form's
' current-resource fields, and call afiseazaProprietati and fillDatelePaginii. fillDatelePaginii
' either refreshes the selected tab through fillDatelePaginiiEfectiv or checks the radio button
' for a requested page. Window size, position and several choices are read from and written to the
' registry under _lista.LocatieRegistriSetari & "\Caracteristici", and Option Compare Text makes
' the tab-name Select Case matches case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.CommonControlsSharp
Imports System.Data.SqlClient


Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

#Region "Butoane de navigare "

    ''' <summary>
    ''' Closes with OK when no changes are pending; with pending changes it closes only if salvare
    ''' returns True, which also happens when the user declines to save, so the changes are then
    ''' dropped.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If btnApply.Enabled Then
            If salvare() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves first and does nothing more if the save failed. In multiple-selection mode it does not
    ''' move; it narrows the parent grid's selection to the current cell and reruns MySetup. In
    ''' single mode it moves one row down, and at the last row nothing happens.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim rez As Boolean = salvare()
        If rez = True Then
            If _editareResursa = enum_TipEditareGrid.SelectieMultipla Then
                For Each row As DataGridViewRow In _dgv.SelectedRows
                    row.Selected = False
                Next
                _dgv.CurrentCell.Selected = True
                MySetup()
            Else
                If _dgv.CurrentRow.Index < _dgv.RowCount - 1 Then
                    ' Keeps the same column so the current cell moves straight down; setting
                    ' CurrentCell is what changes CurrentRow, which every line below reads.
                    _dgv.CurrentCell = _dgv.Rows(_dgv.CurrentRow.Index + 1).Cells(_dgv.CurrentCell.ColumnIndex)
                    _dgv.CurrentRow.Selected = True
                    Dim coRowFromView As dsListaPreturi.MaterialeRow
                    Dim drRowFromView As dsListaPreturi.ManoperaRow
                    Dim utRowFromView As dsListaPreturi.UtilajRow
                    Dim traRowFromView As dsListaPreturi.TransportRow
                    ' Each case casts the bound DataRowView's row to the typed row for the
                    ' resource kind, so _tipResursa must match the table behind _dgv or the cast
                    ' throws. Fraht rows are read as MaterialeRow.
                    Select Case _tipResursa
                        Case enum_tabDeschisListaResurse.Materiale
                            coRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                            ' The current-resource fields are filled before the display calls so
                            ' those calls work on the new row, not the previous one.
                            _codResursaCurenta = coRowFromView.codResursa : _codCurent = coRowFromView.Cod : _denumireAlternativaCurenta = coRowFromView.DenumireAlternativa : _umCurent = coRowFromView.UM : _codSursa = coRowFromView.codSursa
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Manopera
                            drRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)
                            _codResursaCurenta = drRowFromView.codResursa : _codCurent = drRowFromView.Cod : _denumireAlternativaCurenta = drRowFromView.DenumireAlternativa : _umCurent = drRowFromView.UM : _codSursa = drRowFromView.codSursa
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Utilaj
                            utRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                            _codResursaCurenta = utRowFromView.codResursa : _codCurent = utRowFromView.Cod : _denumireAlternativaCurenta = utRowFromView.DenumireAlternativa : _umCurent = utRowFromView.UM : _codSursa = utRowFromView.codSursa
                            ' Only Utilaj, Transport and Fraht raise _initializareDateTab before
                            ' displaying; fillDatelePaginiiEfectiv clears it again at its end.
                            _initializareDateTab = True
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Transport
                            traRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)
                            _codResursaCurenta = traRowFromView.codResursa : _codCurent = traRowFromView.Cod : _denumireAlternativaCurenta = traRowFromView.DenumireAlternativa : _umCurent = traRowFromView.UM : _codSursa = traRowFromView.codSursa
                            _initializareDateTab = True
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Fraht
                            Dim rezultat As dsListaPreturi.MaterialeRow
                            rezultat = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                            _codResursaCurenta = rezultat.codResursa
                            _codCurent = rezultat.Cod
                            _denumireAlternativaCurenta = rezultat.DenumireAlternativa
                            _umCurent = rezultat.UM
                            _codSursa = rezultat.codSursa
                            _initializareDateTab = True
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnNext_Click that moves one row up; the Index &gt; 0 check makes it stop at the
    ''' first row, and a failed save cancels the move.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Dim rez As Boolean = salvare()
        If rez = True Then
            If _editareResursa = enum_TipEditareGrid.SelectieMultipla Then
                For Each row As DataGridViewRow In _dgv.SelectedRows
                    row.Selected = False
                Next
                _dgv.CurrentCell.Selected = True
                MySetup()
            Else
                If _dgv.CurrentRow.Index > 0 Then
                    ' Same column is kept, so the current cell moves straight up and CurrentRow
                    ' follows it.
                    _dgv.CurrentCell = _dgv.Rows(_dgv.CurrentRow.Index - 1).Cells(_dgv.CurrentCell.ColumnIndex)
                    _dgv.CurrentRow.Selected = True
                    Dim coRowFromView As dsListaPreturi.MaterialeRow
                    Dim drRowFromView As dsListaPreturi.ManoperaRow
                    Dim utRowFromView As dsListaPreturi.UtilajRow
                    Dim traRowFromView As dsListaPreturi.TransportRow
                    Select Case _tipResursa
                        Case enum_tabDeschisListaResurse.Materiale
                            coRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                            _codResursaCurenta = coRowFromView.codResursa : _codCurent = coRowFromView.Cod : _denumireAlternativaCurenta = coRowFromView.DenumireAlternativa : _umCurent = coRowFromView.UM : _codSursa = coRowFromView.codSursa
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Manopera
                            drRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)
                            _codResursaCurenta = drRowFromView.codResursa : _codCurent = drRowFromView.Cod : _denumireAlternativaCurenta = drRowFromView.DenumireAlternativa : _umCurent = drRowFromView.UM : _codSursa = drRowFromView.codSursa
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Utilaj
                            utRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                            _codResursaCurenta = utRowFromView.codResursa : _codCurent = utRowFromView.Cod : _denumireAlternativaCurenta = utRowFromView.DenumireAlternativa : _umCurent = utRowFromView.UM : _codSursa = utRowFromView.codSursa
                            _initializareDateTab = True
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Transport
                            traRowFromView = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)
                            _codResursaCurenta = traRowFromView.codResursa : _codCurent = traRowFromView.Cod : _denumireAlternativaCurenta = traRowFromView.DenumireAlternativa : _umCurent = traRowFromView.UM : _codSursa = traRowFromView.codSursa
                            _initializareDateTab = True
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                        Case enum_tabDeschisListaResurse.Fraht
                            Dim rezultat As dsListaPreturi.MaterialeRow
                            rezultat = CType(CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                            _codResursaCurenta = rezultat.codResursa
                            _codCurent = rezultat.Cod
                            _denumireAlternativaCurenta = rezultat.DenumireAlternativa
                            _umCurent = rezultat.UM
                            _codSursa = rezultat.codSursa
                            _initializareDateTab = True
                            afiseazaProprietati()
                            fillDatelePaginii(_tabDeschis)
                    End Select
                End If
            End If
        End If
    End Sub

#End Region

#Region "Popularea anumitor controale"

    ''' <summary>
    ''' Does nothing when the parent list is of type Comparatii. Otherwise it builds a new
    ''' frmResursaBeneficiar for _codResursaCurenta and embeds it in pnlMatBenef, replacing what was
    ''' there.
    ''' </summary>
    Private Sub afiseazaUtilizare()
        If _lista._tipLista = enum_TipEditor.Comparatii Then Exit Sub
        Dim UsrCtrlFrmResursaBeneficiar As New frmResursaBeneficiar(_codStructuraInv, _codResursaCurenta, frmResursaBeneficiar.enum_MotivDeschidere.UtilizareResursa)
        ' A Form can be placed in another control's Controls collection only when it is not
        ' top-level; Dock Fill and no border make it look like part of the panel.
        UsrCtrlFrmResursaBeneficiar.TopLevel = False
        UsrCtrlFrmResursaBeneficiar.Dock = DockStyle.Fill
        UsrCtrlFrmResursaBeneficiar.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' The old controls are copied to an array before clearing, so they can be disposed without
        ' changing the collection that is being iterated. With an empty panel the array has length
        ' 0 and the loop does nothing.
        Dim controaleVechi(pnlMatBenef.Controls.Count - 1) As Control
        pnlMatBenef.Controls.CopyTo(controaleVechi, 0)
        pnlMatBenef.Controls.Clear()
        For Each ctrlVechi As Control In controaleVechi
            ctrlVechi.Dispose()
        Next
        pnlMatBenef.Controls.Add(UsrCtrlFrmResursaBeneficiar)
        UsrCtrlFrmResursaBeneficiar.Visible = True
    End Sub

    ''' <summary>
    ''' Returns the first radio button that is both checked and visible, and unchecks every button
    ''' that comes after it in plnRadioButoane. Example: A hidden and checked, B checked, C checked
    ''' gives B; A stays checked because it came before the choice, and C is unchecked. If none
    ''' qualify, rbtProprietati is checked and returned. The For Each casts each control, so the
    ''' panel must hold only radio buttons.
    ''' </summary>
    Private Function getSetButonCurent() As RadioButton
        Dim rbCurent As RadioButton = Nothing
        For Each rb As RadioButton In plnRadioButoane.Controls
            If Not rbCurent Is Nothing Then
                rb.Checked = False
            End If
            If rb.Checked AndAlso rb.Visible AndAlso rbCurent Is Nothing Then
                rbCurent = rb
            End If

        Next

        If rbCurent Is Nothing Then
            rbCurent = rbtProprietati
            rbCurent.Checked = True
        End If
        Return rbCurent
    End Function

    ''' <summary>
    ''' Always reruns MySetup first. _neschimbat refreshes the tab that is already selected. Each
    ''' other listed value only checks the radio button of the matching page and does not fill data
    ''' here. A value not listed leaves only the MySetup effect.
    ''' </summary>
    Public Sub fillDatelePaginii(ByVal tip As tabDeschidereExtern)
        MySetup()
        Select Case tip
            Case tabDeschidereExtern._neschimbat
                fillDatelePaginiiEfectiv()
            Case tabDeschidereExtern.Articole_de_provenienta
                tip = tabDeschidereExtern._neschimbat
                rbtUtilizare.Checked = True
            Case tabDeschidereExtern.Fraht
                tip = tabDeschidereExtern._neschimbat
                rbtFraht.Checked = True
            Case tabDeschidereExtern.Furnizori_de_materiale
                tip = tabDeschidereExtern._neschimbat
                rbtPreturiFurnizori.Checked = True
            Case tabDeschidereExtern.Modificare
                tip = tabDeschidereExtern._neschimbat
                rbtProprietati.Checked = True
            Case tabDeschidereExtern.Oferte_reprezentative
                tip = tabDeschidereExtern._neschimbat
                rbtPreturiFavorite.Checked = True
            Case tabDeschidereExtern.Preturi_de_referinta
                tip = tabDeschidereExtern._neschimbat
                rbtPreturiReferinta.Checked = True
            Case tabDeschidereExtern.Pret_Calculat
                tip = tabDeschidereExtern._neschimbat
                rbtPretCalculat.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the work by the Name of the selected tab page, resets SchimbareSelectie first, and
    ''' ends at safr with steps shared by every page.
    ''' </summary>
    Private Sub fillDatelePaginiiEfectiv()
        SchimbareSelectie = False
        Select Case tcCaracteristici.SelectedTab.Name
            Case tbpagProprietati.Name
                afiseazaProprietati()
            Case tbpagUtilizare.Name
                afiseazaUtilizare()
            Case tbpagPreturiFurnizori.Name
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.Materiale, enum_tabDeschisListaResurse.Utilaj
                        fillRezultateConsultarePreturiOferte()
                        'BUGFIX: In Visual Studio (2008)... exista cazuri in care cmbFiltruResurse.SelectedIndex = -1 ... solutia ar fi
                        If _dtFiltreDisponibile.Select().Length = 0 Then
                            ' Runs only while the filter table has no rows. It refills the combo
                            ' and restores the index loaded from the registry at form load.
                            Filtre.FillFiltruFurnizori(_dtFiltreDisponibile, Me.cmbFiltruResurse)
                            ' Range check on the restored index: with a saved 3 and only 2 items,
                            ' the combo keeps its current selection. A saved -1 passes the check
                            ' and clears the selection.
                            If cmbFiltruResurse.Items.Count > tmpIndexCmbFiltruResurse Then
                                cmbFiltruResurse.SelectedIndex = tmpIndexCmbFiltruResurse
                            End If
                        End If

                    ' Manopera fills nothing on the supplier prices page.
                    Case enum_tabDeschisListaResurse.Manopera

                End Select
            Case tbpagPreturiFavorite.Name
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.Materiale
                        fillRezultateConsultarePreturiMatFav()
                        ' Each branch jumps straight to the shared tail at safr.
                        GoTo safr
                    Case enum_tabDeschisListaResurse.Manopera
                        fillRezultateConsultarePreturiFavoriteManopera()
                        GoTo safr
                    Case enum_tabDeschisListaResurse.Utilaj
                        fillRezultateConsultarePreturiUtiFav()
                        GoTo safr
                    Case enum_tabDeschisListaResurse.Transport
                        fillRezultateConsultarePreturiTraFav()
                        GoTo safr
                    Case Else

                End Select


            Case tbpagFraht.Name
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.Fraht
                        fillRezultateConsultarePreturiFraht()
                End Select
            Case tbpagAliasuriSingleSelection.Name
                fillRezultateConsultarePreturiAliasSingleSelection()
            Case tbpagAliasuriMultipleSelection.Name
                fillRezultateConsultarePreturiAliasMultipleSelection()
            Case tbpagPreturiReferinta.Name
                Select Case _tipResursa
                    Case enum_tabDeschisListaResurse.Materiale
                        fillRezultateConsultarePreturiMatref()
                        GoTo safr
                    Case enum_tabDeschisListaResurse.Manopera
                        fillRezultateConsultarePreturiManref()
                        GoTo safr
                    Case enum_tabDeschisListaResurse.Utilaj
                        fillRezultateConsultarePreturiUtiref()
                        GoTo safr
                    Case enum_tabDeschisListaResurse.Transport
                        fillRezultateConsultarePreturiTraref()
                        GoTo safr
                    Case Else

                End Select

            ' The branch depends on which tab is selected in the parent list, not on _tipResursa.
            ' In each branch the parameters are loaded before the calculation call.
            Case tppagPretCalculatUtilaj.Name
                Select Case _lista.tcListaResurse.SelectedIndex
                    Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabUtilaj)
                        fillParametriiPretCalculatUtilaj()
                        calculValoareUTIcalculat()
                    Case _lista.tcListaResurse.TabPages.IndexOf(_lista.tabFraht)
                        fillParametriiPretCalculatFraht()
                        calculValoareFRAHTcalculat()
                End Select
            Case tppagPretCalculatTRA.Name
                fillParametriiPretCalculatTRA()
                calculValoareTRAcalculat()
        End Select
' Shared tail reached by every page, including pages where nothing was filled. It also clears
' _initializareDateTab, so that flag lasts only until the next refresh.
safr:
        populeazaMeniuCapTabelConsultare()
        seteazaNrzecimale()
        AfizeazaStatisticiGrid()
        _initializareDateTab = False
    End Sub

    ''' <summary>
    ''' Refreshes the new page, then stores the name of the current radio button in the registry.
    ''' Single and multiple selection keep separate values, so each mode remembers its own page.
    ''' Calling getSetButonCurent also leaves at most one visible button checked.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcCaracteristici.SelectedIndexChanged
        fillDatelePaginii(tabDeschidereExtern._neschimbat)
        Select Case _editareResursa
            Case enum_TipEditareGrid.SelectieMultipla
                clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "TabDeschis_Multipla") = getSetButonCurent.Name
            Case enum_TipEditareGrid.SelectieSimpla
                clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "TabDeschis_Singulara") = getSetButonCurent.Name
        End Select
        AfizeazaStatisticiGrid()
    End Sub

    ''' <summary>
    ''' Shows the row count of the grid that belongs to the selected page; the multiple-selection
    ''' alias page counts lstSelectie items instead. The calculated-price pages and any other page
    ''' get an empty label.
    ''' </summary>
    Private Sub AfizeazaStatisticiGrid()
        Select Case tcCaracteristici.SelectedTab.Name
            Case tbpagAliasuriMultipleSelection.Name
                lblLiniiGrid.Text = "Linii afisate: " & lstSelectie.Items.Count
            Case tbpagAliasuriSingleSelection.Name
                lblLiniiGrid.Text = "Linii afisate: " & dgvAlias.Rows.Count
            Case tbpagFraht.Name
                lblLiniiGrid.Text = "Linii afisate: " & dgvCautareFraht.Rows.Count
            Case tbpagPreturiFavorite.Name
                lblLiniiGrid.Text = "Linii afisate: " & dgvCautareFav.Rows.Count
            Case tbpagPreturiFurnizori.Name
                lblLiniiGrid.Text = "Linii afisate: " & dgvCautareTotMat.Rows.Count
            Case tbpagPreturiReferinta.Name
                lblLiniiGrid.Text = "Linii afisate: " & dgvCautareRef.Rows.Count
            Case tbpagProprietati.Name
                lblLiniiGrid.Text = "Linii afisate: " & dgvProprietati.Rows.Count
            Case Else

                lblLiniiGrid.Text = ""
        End Select
    End Sub

    Private Sub frmEditareResursaLista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' All registry reads share one Try, so the first missing or unparsable value, such as
            ' a setting that was never saved, skips every read after it. The empty Catch hides the
            ' error, and MySetup runs either way.
            Me.Height = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "InaltimeFereastra").ToString)
            Me.Width = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LatimeFereastra").ToString)
            Dim x, y As Integer
            x = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieX").ToString)
            y = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieY").ToString)
            Me.Location = New Point(x, y)
            ' The working area of the screen that contains the saved point is used to check the
            ' position.
            Dim myScreen As Rectangle = Screen.GetWorkingArea(New Point(x, y))
            ' A saved position outside the tested bounds is replaced by (1,1). Example: x = -5 on
            ' a screen whose Left is 0 resets the window.
            If Me.Location.X > myScreen.Width OrElse Me.Location.Y > myScreen.Height OrElse Me.Location.X < myScreen.Left OrElse Me.Location.Y < myScreen.Top Then
                Me.Location = New Point(1, 1)
            End If

            chkAlwaysOnTop.Checked = Boolean.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "TotdeaunaDeasupra").ToString)
            cmbDupaCriteriulFurnizor.SelectedIndex = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "DupaCriteriulFurnizor").ToString)
            tmpIndexCmbFiltruResurse = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "FiltruResurse").ToString)
        Catch

        End Try
        MySetup()
    End Sub

    Private Sub frmEditareResursaLista_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes back the same values that the Load handler reads, so the next opening restores
        ' size, position, always-on-top, supplier criterion and filter index. A combo with no
        ' selection is stored as -1.
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "InaltimeFereastra") = Me.Height
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LatimeFereastra") = Me.Width
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieX") = Me.Location.X
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieY") = Me.Location.Y
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "TotdeaunaDeasupra") = chkAlwaysOnTop.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "DupaCriteriulFurnizor") = cmbDupaCriteriulFurnizor.SelectedIndex
        clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "FiltruResurse") = cmbFiltruResurse.SelectedIndex
        ' After the settings are saved, the form is removed from aaa and the window list of the
        ' frmWinDoc single instance is refreshed.
        aaa.Remove(Me)
        frmWinDoc.getUniqueInstance.refreshWindowList()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

    Private Sub SalveazaSetariToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalveazaSetariToolStripMenuItem.Click
        salveazaListeColoaneVizibile()
    End Sub

#Region "Comune"
    ''' <summary>
    ''' Combo index n means n + 1 decimals; for example, index 2 sets _nrZecimale to 3 and reapplies
    ''' formatting. A cleared selection (-1) is put back to the index of the current _nrZecimale,
    ''' which raises this event again with a valid index.
    ''' </summary>
    Private Sub tscmbNrZecimale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbNrZecimale.SelectedIndexChanged
        If tscmbNrZecimale.SelectedIndex = -1 Then
            tscmbNrZecimale.SelectedIndex = _nrZecimale - 1
        Else
            _nrZecimale = tscmbNrZecimale.SelectedIndex + 1
            seteazaNrzecimale()
        End If
    End Sub

    Private Sub TabControl1_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcCaracteristici.Deselecting
        ' Keeps the user on the current page when salvare returns False, for example when apply
        ' fails after the user chose to save.
        e.Cancel = Not salvare()
    End Sub

    ''' <summary>
    ''' With no pending changes it returns True without asking. Otherwise it asks through
    ''' MessageBoxCheckReference, which also takes the "don't ask again" state kept in
    ''' SetAplVolatile.edResListaSalvareModificari. On Yes, a failed apply leaves the changes
    ''' pending and returns False so callers stop; a successful apply clears the flag. On No, the
    ''' flag is cleared and True is returned, so the edits are abandoned.
    ''' </summary>
    Private Function salvare() As Boolean
        If btnApply.Enabled Then
            If MessageBoxCheckReference.Show(SetAplVolatile.edResListaSalvareModificari.bifat, SetAplVolatile.edResListaSalvareModificari.rezultat, "Nu ma mai intreba", "Ati facut modificari asupra datelor! Salvati ?", "Salvare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If apply() = False Then
                    btnApply.Enabled = True
                    Return False
                Else

                    btnApply.Enabled = False
                    Return True
                End If
            Else
                btnApply.Enabled = False
            End If
        End If
        Return True
    End Function

#End Region

#Region "Adaugare de oferte din consultare preturi"
    ''' <summary>
    ''' Opens the offer wizard and, on OK, reads the new offer from the database, adds it to
    ''' _tblOferte and moves to it in dgvCautareTotMat.
    ''' </summary>
    Private Sub tsmiAdaugaOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugaOferta.Click

        Dim wizOfertare As New frmWizardOferte("addofertaconsultarepret")
        Dim b As Boolean = chkAlwaysOnTop.Checked
        chkAlwaysOnTop.Checked = False
        If wizOfertare.ShowDialog() = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = b
            Dim codMaterialOferta As Long = wizOfertare.CodMaterialOferta
            Dim strSelectMaterial As String = _
                "SELECT MO.codEx, MO.codMaterialOferta, MO.Denumire, MO.UM, PMO.codPretMaterialOferta, " & vbCrLf & _
                "   PMO.Pret, PMO.Moneda, PMO.Data, PMO.DataMax, P.codPartener, " & vbCrLf & _
                "   P.Denumire AS Partener, P.Localitate AS Judet" & vbCrLf & _
                "FROM MaterialOferta MO INNER JOIN" & vbCrLf & _
                "   PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta INNER JOIN" & vbCrLf & _
                "   Parteneri P ON MO.codPartener = P.codPartener" & vbCrLf & _
                "WHERE MO.codMaterialOferta = @codMaterialOferta"
            Dim oConnection As New SqlConnection(dataBaseConnectionString)
            Dim oCommand As New SqlCommand(strSelectMaterial, oConnection)
            ' The offer code is passed as a SQL parameter rather than joined into the query text.
            oCommand.Parameters.AddWithValue("@codMaterialOferta", codMaterialOferta)
            oConnection.Open()
            Try
                Dim dataReader As SqlDataReader = oCommand.ExecuteReader()
                Try
                    If dataReader.Read Then
                        Dim dataMax As New Date
                        ' A NULL DataMax leaves dataMax at the default Date value, because
                        ' AddPreturiRow needs a date in that position.
                        If IsDBNull(dataReader!DataMax) = False Then dataMax = dataReader!DataMax
                        ' Only the first row the reader returns is added, even though the join can
                        ' return one row per price of the offer; the last two arguments are passed
                        ' as 0.
                        _tblOferte.AddPreturiRow(dataReader!codEx.ToString, dataReader!Denumire.ToString, dataReader!UM.ToString, CType(dataReader!Pret, Decimal), dataReader!Moneda.ToString, CDate(dataReader!Data), dataMax, dataReader!Partener.ToString, dataReader!Judet.ToString, CType(dataReader!codPretMaterialOferta, Long), CType(dataReader!codMaterialOferta, Long), 0, 0)
                    End If
                Finally
                    dataReader.Close()
                End Try
            Finally
                ' The reader and the connection are closed in Finally blocks, so they are released
                ' even if reading or adding the row throws.
                oConnection.Close()
            End Try
            ' Looks for a row in dgvCautareTotMat that has the new offer code. The first match is
            ' scrolled into view, made current and selected; if there is no match, the grid is
            ' left as it was.
            For Each row As DataGridViewRow In Me.dgvCautareTotMat.Rows
                If CLng(row.Cells(dgvtbc_Consultare_codMaterialOferta.Name).Value) = codMaterialOferta Then
                    Me.dgvCautareTotMat.FirstDisplayedCell = row.Cells(dgvtbc_Consultare_CodEx.Name)
                    Me.dgvCautareTotMat.CurrentCell = row.Cells(dgvtbc_Consultare_CodEx.Name)
                    Me.dgvCautareTotMat.CurrentCell.Selected = True
                    Exit For
                End If
            Next
        End If
        ' Restores always-on-top for the cancel path as well; on the OK path it sets the same
        ' value again.
        chkAlwaysOnTop.Checked = b

    End Sub
#End Region

End Class
