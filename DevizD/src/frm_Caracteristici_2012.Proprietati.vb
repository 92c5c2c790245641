' Shows and edits the details of the row currently selected in the price list grid
' (`_lista.gridCurent`) and keeps the window's layout between sessions. `Refill_Grid_Curent` is
' the central refresh. It decides which radio buttons (tabs) and context-menu items are shown from
' the list's table type, its edit mode and the active tab, then calls the fill routine for that
' tab. Navigation buttons, the Activated event and Enter in the search combos all run this
' refresh. Load reads size, position, filter choices and column widths from the settings store
' under `LocatieRegistriSetari\Caracteristici`, and FormClosing writes the same values back.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports DevizConstantes
Imports ConstructPM
Imports PMClase
Imports DataSourceComponents


Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form


    Public Sub Refill_Grid_Curent()

        ' Cleared first so that the Activated handler does not refresh again until other code sets
        ' the flag back to True.
        _Refill_Grid_Curent_Necesar = False

        ' An empty text hides the label through `lblLiniiGrid_TextChanged`.
        lblLiniiGrid.Text = ""

        ' Read once so that every visibility rule and the fill routines below use the same edit
        ' mode.
        Dim tipEditareGridLista As enum_TipEditareGrid = getTipEditareGridLista()

        rbtProprietati.Visible = True

        ' In each table type a tab is shown only when the list is `Editabil`, except fraht and
        ' usage for `NormeUtilaj` and usage for `NormeTransport`, which show regardless of mode.
        ' For example, a `Preturi` list in `Editabil` mode shows favourites, reference, alias and,
        ' for `Materiale` or `Manopera`, usage; supplier, fraht and both calculated-price tabs
        ' stay hidden. A table type not listed leaves the radio buttons as they were.
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Resurse
                rbtPreturiFurnizori.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPreturiFavorite.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPreturiReferinta.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtFraht.Visible = False
                rbtUtilizare.Visible = ((tipEditareGridLista = enum_TipEditareGrid.Editabil) And (_lista._tipLista = enum_TipEditor.Materiale Or _lista._tipLista = enum_TipEditor.Manopera))
                rbtPretCalculatUtilaj.Visible = False
                rbtPretCalculatTransport.Visible = False
                rbtAlias.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)

            Case utilListePreturi_2012.tipTabel.Preturi
                rbtPreturiFurnizori.Visible = False
                rbtPreturiFavorite.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPreturiReferinta.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtFraht.Visible = False
                rbtUtilizare.Visible = ((tipEditareGridLista = enum_TipEditareGrid.Editabil) And (_lista._tipLista = enum_TipEditor.Materiale Or _lista._tipLista = enum_TipEditor.Manopera))
                rbtPretCalculatUtilaj.Visible = False
                rbtPretCalculatTransport.Visible = False
                rbtAlias.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)

            Case utilListePreturi_2012.tipTabel.Pret_Calculat
                rbtPreturiFurnizori.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPreturiFavorite.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPreturiReferinta.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtFraht.Visible = False
                rbtUtilizare.Visible = ((tipEditareGridLista = enum_TipEditareGrid.Editabil) And (_lista._tipLista = enum_TipEditor.Materiale Or _lista._tipLista = enum_TipEditor.Manopera))
                rbtPretCalculatUtilaj.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPretCalculatTransport.Visible = False
                rbtAlias.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)

            Case utilListePreturi_2012.tipTabel.Norme_Resurse
                rbtPreturiFurnizori.Visible = False
                rbtPreturiFavorite.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPreturiReferinta.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtFraht.Visible = False
                rbtUtilizare.Visible = ((tipEditareGridLista = enum_TipEditareGrid.Editabil) And (_lista._tipLista = enum_TipEditor.Materiale Or _lista._tipLista = enum_TipEditor.Manopera))
                rbtPretCalculatUtilaj.Visible = False
                rbtPretCalculatTransport.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtAlias.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)

            Case utilListePreturi_2012.tipTabel.NormeUtilaj
                rbtPreturiFurnizori.Visible = False
                rbtPreturiFavorite.Visible = False
                rbtPreturiReferinta.Visible = False
                rbtFraht.Visible = True
                rbtUtilizare.Visible = True
                rbtPretCalculatUtilaj.Visible = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                rbtPretCalculatTransport.Visible = False
                rbtAlias.Visible = False

            Case utilListePreturi_2012.tipTabel.NormeTransport
                rbtPreturiFurnizori.Visible = False
                rbtPreturiFavorite.Visible = False
                rbtPreturiReferinta.Visible = False
                rbtFraht.Visible = False
                rbtUtilizare.Visible = True
                rbtPretCalculatUtilaj.Visible = False
                rbtPretCalculatTransport.Visible = False
                rbtAlias.Visible = False

        End Select

        ' Needs a current row whose cells 0, 1 and 2 hold values; a missing row or a Nothing value
        ' throws here, before any tab is filled. The title reads "cell0    [cell2]" on the first
        ' line and cell 1 on the second.
        lblTitlu.Text = _lista.gridCurent.CurrentRow.Cells(0).Value.ToString & "    [" & _lista.gridCurent.CurrentRow.Cells(2).Value.ToString & "]" & vbCrLf & _lista.gridCurent.CurrentRow.Cells(1).Value.ToString

        ' Each price tab first sets the visibility of its context-menu items and then loads its
        ' data. The usage, alias and calculated tabs do not touch the menu, so those items keep
        ' the state left by the previous tab.
        Select Case getTipTabCurent()
            Case tipTabCurent.Proprietati
                Fill_Proprietati_Efectiv()
            Case tipTabCurent.Referinta
                tsmiSeteazaPretLaResursa.Visible = True
                tsmiAdaugaOferta.Visible = False
                tsmiStergeOferta.Visible = False
                tsmiAdaugaOfertaLaFavorite.Visible = False
                tsmiStergeOfertaDinFavorite.Visible = False
                tsmiModificareOferta.Visible = False
                tsmiModificarePretOferta.Visible = False
                tsmiModificaPretReferinta.Visible = True
                tsmiModificareFraht.Visible = False
                tsmiFisaTehnicaOferta.Visible = False
                Fill_Pret_Referinta_Comanda()
            Case tipTabCurent.Favorite
                tsmiSeteazaPretLaResursa.Visible = True
                tsmiAdaugaOferta.Visible = False
                tsmiStergeOferta.Visible = False
                tsmiAdaugaOfertaLaFavorite.Visible = False
                tsmiStergeOfertaDinFavorite.Visible = True
                tsmiModificareOferta.Visible = True
                tsmiModificarePretOferta.Visible = True
                tsmiModificaPretReferinta.Visible = False
                tsmiModificareFraht.Visible = False
                tsmiFisaTehnicaOferta.Visible = True
                Fill_Pret_Favorit_Comanda()
            Case tipTabCurent.Furnizori
                tsmiSeteazaPretLaResursa.Visible = True
                tsmiAdaugaOferta.Visible = True
                tsmiStergeOferta.Visible = True
                tsmiAdaugaOfertaLaFavorite.Visible = True
                tsmiStergeOfertaDinFavorite.Visible = False
                tsmiModificareOferta.Visible = True
                tsmiModificarePretOferta.Visible = True
                tsmiModificaPretReferinta.Visible = False
                tsmiModificareFraht.Visible = False
                tsmiFisaTehnicaOferta.Visible = True
                Fill_Pret_Furnizori_Comanda()
            Case tipTabCurent.Utilizare
                afiseazaUtilizare()
            Case tipTabCurent.DenumireAlternativa
                Fill_Alias_Comanda()
            Case tipTabCurent.Calculat
                Fill_Pret_Calculat_Comanda()
            Case tipTabCurent.Fraht
                tsmiAdaugaOferta.Visible = False
                tsmiStergeOferta.Visible = False
                tsmiAdaugaOfertaLaFavorite.Visible = False
                tsmiStergeOfertaDinFavorite.Visible = False
                tsmiModificareOferta.Visible = False
                tsmiModificarePretOferta.Visible = False
                tsmiModificaPretReferinta.Visible = False
                tsmiModificareFraht.Visible = True
                tsmiFisaTehnicaOferta.Visible = False
                Fill_Pret_Fraht_Comanda()
        End Select

        ' Runs after the tab-specific settings, so its changes win. This matters for fraht, whose
        ' branch above never sets `tsmiSeteazaPretLaResursa`.
        setareMeniuTabCurent()

    End Sub
    Private Sub setareMeniuTabCurent()
        ' VB `Case` blocks do not fall through, so the empty reference, favourites and supplier
        ' cases do nothing; only the fraht case shows the "set price on resource" item.
        Select Case getTipTabCurent()
            Case tipTabCurent.Referinta
            Case tipTabCurent.Favorite
            Case tipTabCurent.Furnizori
            Case tipTabCurent.Fraht
                tsmiSeteazaPretLaResursa.Visible = True
        End Select
    End Sub

    Private Sub UrmatoareaResursa()
        _lista.UrmatoareaResursa(enum_tipIncrenentare.Urmatoareal)
        ' The refresh runs only when the list grid has more than one row; with zero or one row the
        ' details stay as they are.
        If _lista.gridCurent.RowCount > 1 Then
            Me.Refill_Grid_Curent()
        End If
    End Sub

    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        ' Moves to the previous row, then refreshes. The search type is reset only after the
        ' refresh, so that refresh still uses the old `_tipCautareOferta` and later refreshes use
        ' `DupaNumeDescriereUm`.
        _lista.UrmatoareaResursa(enum_tipIncrenentare.Anterioar)
        Me.Refill_Grid_Curent()
        _tipCautareOferta = utilListePreturi_2012.tipCautareSurseOferta.DupaNumeDescriereUm
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        ' Same as `btnPrev_Click` in the forward direction, with the search type reset in the same
        ' order.
        _lista.UrmatoareaResursa(enum_tipIncrenentare.Urmatoareal)
        Me.Refill_Grid_Curent()
        _tipCautareOferta = utilListePreturi_2012.tipCautareSurseOferta.DupaNumeDescriereUm
    End Sub

    Private Sub frmEditareResursaLista_2012_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Refreshes on activation only when refresh-on-activation is enabled and a refresh is
        ' pending. `Refill_Grid_Curent` clears the pending flag, so repeated activations do not
        ' reload again.
        If _refillActivatLaActivareFereastra = True And _Refill_Grid_Curent_Necesar = True Then
            _trecLaUrmatorulCuvant = False
            Try
                Me.Refill_Grid_Curent()
            Finally
                ' In `Finally`, so the flag is restored even when the refresh throws.
                _trecLaUrmatorulCuvant = True
            End Try
        End If
    End Sub
    Private Sub lblLiniiGrid_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblLiniiGrid.TextChanged
        lblLiniiGrid.Visible = (lblLiniiGrid.Text.Length > 0)
    End Sub

    Private Sub frmEditareResursaLista_2012_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Each setting is read in order, and any failure jumps to the empty `Catch`, for example a
        ' missing value whose `ToString` fails or a value that `Integer.Parse` rejects. The
        ' remaining settings and the column widths are then skipped. A missing height therefore
        ' leaves the whole form at its designer layout.
        Try

            Me.Height = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "InaltimeFereastra").ToString)
            Me.Width = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LatimeFereastra").ToString)

            Dim Loc_X As Integer = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieX").ToString)
            Dim Loc_Y As Integer = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieY").ToString)

            ' The maximized state is applied before the location, so the saved location stays the
            ' restore position of the window.
            If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "Maximizat")) Then
                Me.WindowState = FormWindowState.Maximized
            End If

            Me.Location = New Point(Loc_X, Loc_Y)

            ' The working area is taken for the screen that contains the saved point, not for the
            ' primary screen.
            Dim WorkingArea As Rectangle = Screen.GetWorkingArea(New Point(Loc_X, Loc_Y))

            ' X is compared with the working area's right edge and Y with its bottom edge. A saved
            ' X beyond the right edge of that screen moves the window to (1, 1).
            If Me.Location.X > WorkingArea.Right OrElse Me.Location.Y > WorkingArea.Bottom Then
                Me.Location = New Point(1, 1)
            End If


            ' Setting `Checked` here raises `chkAlwaysOnTop_CheckedChanged`, which applies
            ' `TopMost`.
            Me.chkAlwaysOnTop.Checked = Boolean.Parse(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "TotdeaunaDeasupra").ToString)
            Me.cmb_Furnizor_TipCriteriu.SelectedIndex = Integer.Parse(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "DupaCriteriulFurnizor").ToString)
            Me.cmb_Fraht_TipCriteriu.SelectedIndex = Integer.Parse(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "DupaCriteriulAuto").ToString)
            ' Stored in a field rather than applied to a combo box here. On closing, the same key
            ' is written from `cmb_Furnizor_Furnizor.SelectedIndex`.
            Me.tmpIndexCmbFiltruResurse = Integer.Parse(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "FiltruResurse").ToString)
            Me.chk_Furnizor_OferteInValabilitate.Checked = Optim.getBoolValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "OferteValabile"))

            ' Runs last inside the `Try`, so any earlier failure also skips the column widths.
            IncarcaSetariColoaneGrid()

        Catch

        End Try
    End Sub

    Private Sub frmEditareResursaLista_2012_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "InaltimeFereastra") = Me.Height
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LatimeFereastra") = Me.Width

        ' When the window is maximized or minimized, `RestoreBounds` gives its normal-state
        ' position, so the next Load does not restore a maximized or minimized corner.
        Dim locatieSalvata As Point = If(Me.WindowState = FormWindowState.Normal, Me.Location, Me.RestoreBounds.Location)
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieX") = locatieSalvata.X
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "LocatieY") = locatieSalvata.Y
        ' Saved as a separate flag, which Load reads back to maximize the window.
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "Maximizat") = (Me.WindowState = FormWindowState.Maximized)


        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "TotdeaunaDeasupra") = Me.chkAlwaysOnTop.Checked

        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "DupaCriteriulFurnizor") = Me.cmb_Furnizor_TipCriteriu.SelectedIndex
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "DupaCriteriulAuto") = Me.cmb_Fraht_TipCriteriu.SelectedIndex

        ' Written from the supplier combo's index, which Load reads back into
        ' `tmpIndexCmbFiltruResurse`.
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "FiltruResurse") = Me.cmb_Furnizor_Furnizor.SelectedIndex
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici", "OferteValabile") = Me.chk_Furnizor_OferteInValabilitate.Checked

        ' Column widths are written under one subkey per grid name, with one value per column
        ' name.
        SalvareSetariColoaneGrid()

        ' The form is removed from `aaa` before `frmWinDoc` refreshes its window list.
        aaa.Remove(Me)
        frmWinDoc.getUniqueInstance.refreshWindowList()
    End Sub

    ''' <summary>
    ''' Load and save both iterate this list, so the two always cover the same five grids and use
    ''' the same key names.
    ''' </summary>
    Private Function getGriduriSalvareColoane() As List(Of Windows.Forms.DataGridView)
        Dim Griduri As New List(Of Windows.Forms.DataGridView)

        Griduri.Add(dgv_Proprietati)
        Griduri.Add(dgv_Pret_Referinta)
        Griduri.Add(dgv_Pret_Furnizor)
        Griduri.Add(dgv_Pret_Favorit)
        Griduri.Add(dgv_Fraht)

        Return Griduri
    End Function

    Private Sub IncarcaSetariColoaneGrid()
        For Each gr As DataGridView In getGriduriSalvareColoane()
            For Each col As DataGridViewColumn In gr.Columns
                ' The column's current width is passed as the second argument, next to the stored
                ' value for the key named after the column.
                col.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici\" & gr.Name, col.Name), col.Width)
            Next
        Next
    End Sub

    Private Sub SalvareSetariColoaneGrid()
        For Each gr As DataGridView In getGriduriSalvareColoane()
            For Each col As DataGridViewColumn In gr.Columns
                ' Widths are written as they are at closing, including any changes the user made
                ' by dragging.
                clsFormatareCheckBox.regKey_DevizD_Value(_lista.LocatieRegistriSetari & "\Caracteristici\" & gr.Name, col.Name) = col.Width
            Next
        Next
    End Sub

    Private Sub chkAlwaysOnTop_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAlwaysOnTop.CheckedChanged
        ' Also runs when Load sets the check box, so the restored setting takes effect straight
        ' away.
        Me.TopMost = chkAlwaysOnTop.Checked
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True consumes the key, so the focused grid does not move to the next row and
        ' the combo does not handle Enter itself. Enter in any other control falls through to the
        ' base handling.
        Select Case keyData
            Case Keys.Enter
                If Me.cmb_Furnizor_Criteriu.Focused Then
                    _trecLaUrmatorulCuvant = False
                    ' Enter in the supplier search combo switches the search to `UmDescriere`
                    ' before reloading. Enter in the fraht combo reloads with whatever search type
                    ' is set.
                    _tipCautareOferta = utilListePreturi_2012.tipCautareSurseOferta.UmDescriere
                    Me.Refill_Grid_Curent()
                    Return True
                ElseIf Me.cmb_Fraht_Criteriu.Focused Then
                    _trecLaUrmatorulCuvant = False
                    Me.Refill_Grid_Curent()
                    Return True
                ElseIf Me.dgv_Pret_Referinta.Focused Then
                    ' In each price grid, Enter applies the selected entry through the grid's own
                    ' `Seteaza_` routine.
                    Seteaza_Pret_Referinta()
                    Return True
                ElseIf Me.dgv_Pret_Favorit.Focused Then
                    Seteaza_Pret_Favorit()
                    Return True
                ElseIf Me.dgv_Pret_Furnizor.Focused Then
                    Seteaza_Pret_Furnizor()
                    Return True
                ElseIf Me.dgv_Fraht.Focused Then
                    Seteaza_Pret_Fraht()
                    Return True
                ElseIf Me.dgv_Alias.Focused Then
                    Seteaza_Alias()
                    Return True
                End If

            Case Keys.Escape
                ' Escape only sets `DialogResult` to Cancel. It is consumed here, so no control
                ' below sees it.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Return True
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Function getTipFiltruOferte() As utilListePreturi_2012.tipFiltruSelectat


        ' Maps the four combo positions to filter kinds. Any other index, such as -1 when nothing
        ' is selected, reaches `End Function` without a `Return` and gives the enum's default
        ' value, the member equal to zero.
        Select Case cmb_Furnizor_TipCriteriu.SelectedIndex
            Case 0
                Return utilListePreturi_2012.tipFiltruSelectat.Toate
            Case 1
                Return utilListePreturi_2012.tipFiltruSelectat.Pentru
            Case 2
                Return utilListePreturi_2012.tipFiltruSelectat.Din
            Case 3
                Return utilListePreturi_2012.tipFiltruSelectat.DeLa
        End Select

    End Function

    Private Sub dgv_Proprietati_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_Proprietati.CellValueChanged
        ' Any value change enables Apply. `Fill_Proprietati_Efectiv` disables it again after
        ' loading, because adding its own rows can raise this event.
        btnApply.Enabled = True
    End Sub

    Private Sub dgv_Proprietati_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv_Proprietati.CellContentClick
        ' Excludes header clicks, which report index -1.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Dim CelulaCurenta As DataGridViewCell = dgv_Proprietati.Rows(e.RowIndex).Cells(e.ColumnIndex)

            ' Check boxes are toggled here by hand rather than by grid editing. This happens only
            ' on cells coloured as editable, and only in the tick column, or in the value column
            ' when that row's tick is already set. For example, a click on an unticked row's value
            ' check box changes nothing.
            If TypeOf CelulaCurenta Is DataGridViewCheckBoxCell And _
                    CelulaCurenta.Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil And _
                    (e.ColumnIndex = dgcol_Proprietati_Bifat.Index Or _
                     (e.ColumnIndex = dgcol_Proprietati_Valoare.Index And _
                      Optim.getBoolValue(CelulaCurenta.OwningRow.Cells(dgcol_Proprietati_Bifat.Index).Value))) Then
                CelulaCurenta.Value = Not Optim.getBoolValue(CelulaCurenta.Value)

                ' A change to the tick re-styles the whole row. When ticked, every cell turns bold
                ' and only a non-check-box value cell becomes editable; value check boxes stay
                ' read-only and are toggled by the branch above. When unticked, every cell is
                ' regular and read-only.
                If e.ColumnIndex = dgcol_Proprietati_Bifat.Index Then
                    For Each celula As DataGridViewCell In CelulaCurenta.OwningRow.Cells
                        ' The font comes from the clicked tick cell's style for every cell in the
                        ' row, not from each cell's own style.
                        Dim stil As DataGridViewCellStyle = CelulaCurenta.Style
                        If stil.IsFormatProviderDefault Then stil = CelulaCurenta.InheritedStyle

                        If Optim.getBoolValue(CelulaCurenta.Value) Then
                            celula.Style.Font = New Drawing.Font(stil.Font, Drawing.FontStyle.Bold)
                            ' `Not` binds tighter than `Or`, so the result is (not the value
                            ' column) Or (is a check box).
                            celula.ReadOnly = Not (celula.ColumnIndex = dgcol_Proprietati_Valoare.Index) Or TypeOf celula Is DataGridViewCheckBoxCell
                        Else
                            celula.Style.Font = New Drawing.Font(stil.Font, Drawing.FontStyle.Regular)
                            celula.ReadOnly = True
                        End If
                    Next
                End If

            End If
        End If
    End Sub

    Public Sub Fill_Proprietati()
        ' Goes through `checkTab` with the properties radio button rather than calling the fill
        ' directly.
        checkTab(rbtProprietati)
    End Sub
    ''' <summary>
    ''' Turns the current list row into one row per visible column, holding the column name, an
    ''' optional tick, the header text and a copy of the value cell. The copy has the same cell
    ''' type, so dates, text, check boxes and combos edit as they do in the list. Needs a current
    ''' row and a current cell whenever `gridCurent` is set.
    ''' </summary>
    Private Sub Fill_Proprietati_Efectiv()
        ' Cleared before the Nothing check, so a missing list grid leaves an empty table and does
        ' not change Apply's state.
        dgv_Proprietati.Rows.Clear()

        If _lista.gridCurent IsNot Nothing Then
            Dim tipEditareGridLista As enum_TipEditareGrid = getTipEditareGridLista()

            Dim rowCurent As DataGridViewRow = _lista.gridCurent.CurrentRow

            For Each col As DataGridViewColumn In _lista.gridCurent.Columns
                If col.Visible Then

                    Dim valueCell As DataGridViewCell = rowCurent.Cells(col.Name)
                    Dim stil As DataGridViewCellStyle = valueCell.Style
                    ' Falls back to the inherited style when the cell's own style has no format
                    ' provider set, so the colour and font shown match what the list displays.
                    If stil.IsFormatProviderDefault Then stil = valueCell.InheritedStyle
                    With dgv_Proprietati.Rows(dgv_Proprietati.Rows.Add())
                        .Cells(dgcol_Proprietati_NumeColoana.Name).Value = col.Name

                        ' Only columns coloured as editable get a tick cell; other rows keep the
                        ' column's default cell.
                        If stil.BackColor = SetariFormatare.CuloareFundalTabeleEditabil Then

                            Dim cellBifa As New DataGridViewCheckBoxCell()
                            cellBifa.Value = False
                            cellBifa.ReadOnly = False

                            .Cells(dgcol_Proprietati_Bifat.Name) = cellBifa
                            ' Set after the cell is placed in the row. The tick is True only in
                            ' `Editabil` mode and is always read-only, so it changes only through
                            ' `dgv_Proprietati_CellContentClick`.
                            cellBifa.Value = (tipEditareGridLista = enum_TipEditareGrid.Editabil)
                            cellBifa.ReadOnly = True
                            ' Copies the editable colour, which the click handler checks before
                            ' toggling.
                            cellBifa.Style.BackColor = stil.BackColor

                        End If

                        .Cells(dgcol_Proprietati_DenumireProprietate.Name).Value = col.HeaderText
                        ' When the source cell is none of these four types, the value column keeps
                        ' its default cell, and the `ReadOnly` and style lines below still apply
                        ' to it.
                        If TypeOf valueCell Is DataGridViewDateTimePickerCell Then
                            Dim cellDateTime As New DataGridViewDateTimePickerCell()
                            cellDateTime.Value = valueCell.Value
                            cellDateTime.ReadOnly = False

                            .Cells(dgcol_Proprietati_Valoare.Name) = cellDateTime
                        ElseIf TypeOf valueCell Is DataGridViewTextBoxCell Then
                            Dim cellTextBox As New DataGridViewTextBoxCell()
                            cellTextBox.Value = valueCell.Value
                            cellTextBox.ReadOnly = False

                            .Cells(3) = cellTextBox
                        ElseIf TypeOf valueCell Is DataGridViewCheckBoxCell Then
                            Dim cellCHkBox As New DataGridViewCheckBoxCell()
                            cellCHkBox.Value = Optim.getBoolValue(valueCell.Value)
                            cellCHkBox.ReadOnly = False

                            .Cells(dgcol_Proprietati_Valoare.Name) = cellCHkBox
                        ElseIf TypeOf valueCell Is DataGridViewComboBoxCell Then
                            Dim cellCombo As New DataGridViewComboBoxCell
                            ' The list's data source and members are reused, so the combo offers
                            ' the same items and keeps the same stored value.
                            cellCombo.DataSource = CType(valueCell, DataGridViewComboBoxCell).DataSource
                            cellCombo.DisplayMember = CType(valueCell, DataGridViewComboBoxCell).DisplayMember
                            cellCombo.ValueMember = CType(valueCell, DataGridViewComboBoxCell).ValueMember
                            cellCombo.Value = CType(valueCell, DataGridViewComboBoxCell).Value
                            cellCombo.ReadOnly = False

                            .Cells(dgcol_Proprietati_Valoare.Name) = cellCombo
                        End If

                        ' The value stays read-only when either the source cell or the whole list
                        ' is read-only.
                        .Cells(dgcol_Proprietati_Valoare.Name).ReadOnly = valueCell.ReadOnly Or tipEditareGridLista = enum_TipEditareGrid.Read_Only
                        ' Cloned so that later style changes in this table do not change the list
                        ' grid's style.
                        .Cells(dgcol_Proprietati_Valoare.Name).Style = stil.Clone

                        ' Puts the cursor on the property that matches the column selected in the
                        ' list.
                        If _lista.gridCurent.CurrentCell.OwningColumn.Name = col.Name Then
                            dgv_Proprietati.CurrentCell = .Cells(dgcol_Proprietati_Valoare.Name)
                        End If

                    End With
                End If
            Next

            ' The tick column is shown only in `Read_Only` mode, where every tick is False.
            dgcol_Proprietati_Bifat.Visible = (tipEditareGridLista = enum_TipEditareGrid.Read_Only)

            ' Disabled after filling so that only user edits made after this point enable Apply.
            btnApply.Enabled = False
        End If
    End Sub


    Public Sub Fill_Pret_Referinta()
        ' Like `Fill_Proprietati`, goes through `checkTab` with the matching radio button.
        checkTab(rbtPreturiReferinta)
    End Sub
End Class
