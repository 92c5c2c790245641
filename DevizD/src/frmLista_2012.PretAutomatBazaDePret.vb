' Option Compare Text makes every string comparison in this file case-insensitive. The file holds
' the menu and toolbar event handlers of the price-list form for its resource grids. Most handlers
' call getTipGridCurent() and pass the work to a routine for the matching table. The indexing
' handlers turn off a per-table propagation flag for the length of the call. Modal dialogs and
' message boxes sit between Dezactivare_AlwaysOnTop_Caracteristici and
' Reactivare_AlwaysOnTop_Caracteristici. Other handlers run a search bar, add resources to each
' deviz code, and export the current grid to an Excel XML workbook through
' CarlosAg.ExcelXmlWriter.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Passes its own clicked item as sender and asks the Transport routine for the minimum price,
    ''' without checking which grid is current.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Automat_Favorit_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Favorit_Minim.Click
        Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMin)
    End Sub

    Private Sub tsmi_Transport_Pret_Automat_Favorit_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Automat_Favorit_LimitareData.Click

    End Sub


    ''' <summary>
    ''' Applies the actual price to favourite resources of the grid now shown. Each case passes that
    ''' table's own "Pret_Automat_Favorit" menu item as sender, not the item that was clicked, so
    ''' the Execute routine always gets the same sender for a given table.
    ''' </summary>
    Private Sub tsmiPretActualFavoriteResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(tsmi_Material_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretActual)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(tsmi_Manopera_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretActual)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(tsmi_Utilaj_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretActual)


            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(tsmi_Transport_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretActual)

            Case utilListePreturi_2012.tipTabel.Fraht

            Case utilListePreturi_2012.tipTabel.Beneficiar

        End Select
    End Sub

    ''' <summary>
    ''' Built the same way as the actual-price handler, but sends pretMax to the routine of the
    ''' current table.
    ''' </summary>
    Private Sub tsmiPretMaximFavoriteResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMaximFavoriteResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(tsmi_Material_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMax)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(tsmi_Manopera_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMax)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(tsmi_Utilaj_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMax)


            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(tsmi_Transport_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMax)

            Case utilListePreturi_2012.tipTabel.Fraht

            Case utilListePreturi_2012.tipTabel.Beneficiar


        End Select
    End Sub

    ''' <summary>
    ''' Built the same way as the handlers above, with pretMediu as the price kind.
    ''' </summary>
    Private Sub tsmiPretMediuFavoriteResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMediuFavoriteResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(tsmi_Material_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(tsmi_Manopera_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(tsmi_Utilaj_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu)


            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(tsmi_Transport_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMediu)

            Case utilListePreturi_2012.tipTabel.Fraht


            Case utilListePreturi_2012.tipTabel.Beneficiar



        End Select
    End Sub

    ''' <summary>
    ''' Built the same way as the handlers above, with pretMin as the price kind.
    ''' </summary>
    Private Sub tsmiPretMinimFavoriteResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMinimFavoriteResursa.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Execute_tsmi_Material_Pret_Automat_Favorit_CheckSelected(tsmi_Material_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMin)

            Case utilListePreturi_2012.tipTabel.Manopera
                Execute_tsmi_Manopera_Pret_Automat_Favorit_CheckSelected(tsmi_Manopera_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMin)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Execute_tsmi_Utilaj_Pret_Automat_Favorit_CheckSelected(tsmi_Utilaj_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMin)


            Case utilListePreturi_2012.tipTabel.Transport
                Execute_tsmi_Transport_Pret_Automat_Favorit_CheckSelected(tsmi_Transport_Pret_Automat_Favorit, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.pretMin)

            Case utilListePreturi_2012.tipTabel.Fraht


            Case utilListePreturi_2012.tipTabel.Beneficiar


        End Select
    End Sub

    ''' <summary>
    ''' One handler serves the BazaDePret item of all four context menus. The first argument is the
    ''' operation title and the third selects Preluare as the direction. The context-menu handlers
    ''' pass True as the second argument, while the toolbar buttons below pass False.
    ''' </summary>
    Private Sub tsmi_Pret_Automat_BazaDePret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_BazaDePret.Click, tsmi_Manopera_Pret_Automat_BazaDePret.Click, tsmi_Utilaj_Pret_Automat_BazaDePret.Click, tsmi_Transport_Pret_Automat_BazaDePret.Click
        PreluareSalvarePreturiBP_PeSelectie("Preluare preturi din baza de pret", True, frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi.Preluare)
    End Sub

    ''' <summary>
    ''' Serves the SalveazaInBP item of all four context menus. It passes True and the
    ''' SalvarePreturi direction to the shared routine.
    ''' </summary>
    Private Sub tsmi_SalveazaInBP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_SalveazaInBP.Click, tsmi_Manopera_SalveazaInBP.Click, tsmi_Utilaj_SalveazaInBP.Click, tsmi_Transport_SalveazaInBP.Click
        PreluareSalvarePreturiBP_PeSelectie("Salvare preturi in baza de pret", True, frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi.SalvarePreturi)
    End Sub


    ''' <summary>
    ''' Toolbar counterpart of the save-to-price-base menu items. It differs from them only in the
    ''' False second argument.
    ''' </summary>
    Private Sub tsbtnSalvarePreturiInBP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvarePreturiInBP.Click
        PreluareSalvarePreturiBP_PeSelectie("Salvare preturi in baza de pret", False, frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi.SalvarePreturi)
    End Sub


    ''' <summary>
    ''' Toolbar counterpart of the load-from-price-base menu items. It also passes False.
    ''' </summary>
    Private Sub tsbtnPreluarePretDinBazaPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPreluarePretDinBazaPret.Click
        PreluareSalvarePreturiBP_PeSelectie("Preluare preturi din baza de pret", False, frmPreluareSalvarePreturiBP_2012.enum_tipPropagarePreturi.Preluare)
    End Sub

    ''' <summary>
    ''' Saves the Material propagation flag and sets it to False, so the bulk price change in
    ''' IndexPreturiMaterial is not copied to similar lines by the column-changing logic. Finally
    ''' restores the old value even if indexing throws, so the flag is never left off.
    ''' </summary>
    Private Sub tsmi_Material_IndexarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_IndexarePreturi.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiMaterial(tipIndexarePret.Procentual)
        Finally
            _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try

    End Sub


    ''' <summary>
    ''' Same save, disable and restore of the Material flag, but runs IndexPreturiMaterial in the
    ''' Calculat mode instead of Procentual.
    ''' </summary>
    Private Sub tsmi_Material_CalculInversPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_CalculInversPret.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiMaterial(tipIndexarePret.Calculat)
        Finally
            _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub


    ''' <summary>
    ''' Manopera version of the guarded indexing. The table's own propagation flag is off only while
    ''' IndexPreturiManopera runs in the Procentual mode.
    ''' </summary>
    Private Sub tsmi_Manopera_IndexarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_IndexarePreturi.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiManopera(tipIndexarePret.Procentual)
        Finally
            _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub


    ''' <summary>
    ''' Manopera price calculation in the Calculat mode, inside the same Try/Finally guard of the
    ''' Manopera flag.
    ''' </summary>
    Private Sub tsmi_Manopera_CalculInversPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_CalculInversPret.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiManopera(tipIndexarePret.Calculat)
        Finally
            _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub


    ''' <summary>
    ''' Utilaj version of the guarded indexing in the Procentual mode. Only the Utilaj flag is
    ''' touched, so the other tables keep their propagation setting.
    ''' </summary>
    Private Sub tsmi_Utilaj_IndexarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_IndexarePreturi.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiUtilaj(tipIndexarePret.Procentual)
        Finally
            _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub


    ''' <summary>
    ''' Utilaj calculation in the Calculat mode. The Utilaj flag is restored in Finally.
    ''' </summary>
    Private Sub tsmi_Utilaj_CalculInversPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_CalculInversPret.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiUtilaj(tipIndexarePret.Calculat)
        Finally
            _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try

    End Sub


    ''' <summary>
    ''' Transport indexing in the Procentual mode, with the Transport propagation flag off during
    ''' the call.
    ''' </summary>
    Private Sub tsmi_Transport_IndexarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_IndexarePreturi.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiTransport(tipIndexarePret.Procentual)
        Finally
            _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub


    ''' <summary>
    ''' Transport calculation in the Calculat mode, inside the same guard of the Transport flag.
    ''' </summary>
    Private Sub tsmi_Transport_CalculInversPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_CalculInversPret.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiTransport(tipIndexarePret.Calculat)
        Finally
            _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try

    End Sub


    ''' <summary>
    ''' Fraht indexing in the Procentual mode. Fraht has its own propagation flag, handled the same
    ''' way as the other tables.
    ''' </summary>
    Private Sub tsmi_Fraht_IndexarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Fraht_IndexarePreturi.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiFraht(tipIndexarePret.Procentual)
        Finally
            _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub


    ''' <summary>
    ''' Fraht calculation in the Calculat mode, with the Fraht flag restored afterwards.
    ''' </summary>
    Private Sub tsmi_Fraht_CalculInversPret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Fraht_CalculInversPret.Click
        Dim permitePropagareLaLiniiSimilare As Boolean = _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare
        _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare = False
        Try
            IndexPreturiFraht(tipIndexarePret.Calculat)
        Finally
            _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare = permitePropagareLaLiniiSimilare
        End Try
    End Sub




    ''' <summary>
    ''' One handler serves the filter item of all six context menus. The shared routine works out
    ''' the target from the form's state, not from sender.
    ''' </summary>
    Private Sub tsmi_Filtru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Filtru.Click, tsmi_Utilaj_Filtru.Click, tsmi_Manopera_Filtru.Click, tsmi_Fraht_Filtru.Click, tsmi_Transport_Filtru.Click, tsmi_Beneficiar_Filtru.Click
        Handler_tsmi_Filtru_Click()
    End Sub

    ''' <summary>
    ''' Serves the remove-all-filters item of all six tables. It delegates to a parameterless
    ''' overload with the same name.
    ''' </summary>
    Private Sub tsmi_Filtru_Elimina_Toate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Filtru_Elimina_Toate.Click, tsmi_Manopera_Filtru_Elimina_Toate.Click, tsmi_Utilaj_Filtru_Elimina_Toate.Click, tsmi_Fraht_Filtru_Elimina_Toate.Click, tsmi_Transport_Filtru_Elimina_Toate.Click, tsmi_Beneficiar_Filtru_Elimina_Toate.Click
        tsmi_Filtru_Elimina_Toate_Click()
    End Sub

    ''' <summary>
    ''' The clicked drop-down entry tells which column's filter to drop, so only the event args are
    ''' passed on.
    ''' </summary>
    Private Sub tsmi_Filtru_Elimina_Coloana_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi_Material_Filtru_Elimina_Coloana.DropDownItemClicked, tsmi_Manopera_Filtru_Elimina_Coloana.DropDownItemClicked, tsmi_Utilaj_Filtru_Elimina_Coloana.DropDownItemClicked, tsmi_Fraht_Filtru_Elimina_Coloana.DropDownItemClicked, tsmi_Transport_Filtru_Elimina_Coloana.DropDownItemClicked, tsmi_Beneficiar_Filtru_Elimina_Coloana.DropDownItemClicked
        Handler_tsmi_Filtru_Elimina_Coloana_DropDownItemClicked(e)
    End Sub


    ''' <summary>
    ''' Each context menu's Opening event delegates to its own table-specific handler. The cancel
    ''' argument is not used, so the menu always opens.
    ''' </summary>
    Private Sub cms_Material_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms_Material.Opening
        Handler_cms_Material_Opening()

    End Sub

    Private Sub cms_Manopera_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms_Manopera.Opening
        Handler_cms_Manopera_Opening()
    End Sub

    Private Sub cms_Utilaj_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms_Utilaj.Opening
        Handler_cms_Utilaj_Opening()
    End Sub

    Private Sub cms_Transport_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms_Transport.Opening
        Handler_cms_Transport_Opening()

    End Sub

    Private Sub cms_Fraht_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms_Fraht.Opening
        Handler_cms_Fraht_Opening()
    End Sub
    Private Sub cms_Beneficiar_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms_Beneficiar.Opening
        Handler_cms_Beneficiar_Opening()
    End Sub

    Private Sub tsb___Cautare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCautare.CheckedChanged
        tsb___Cautare___btnAnterior.Visible = tsbtnCautare.Checked
        tsb___Cautare___tstbCautare.Visible = tsbtnCautare.Checked
        tsb___Cautare___btnUrmator.Visible = tsbtnCautare.Checked
        If tsbtnCautare.Checked Then
            tsb___Cautare___tstbCautare.Focus()
            tsb___Cautare___tstbCautare_Click(sender, e)
        End If
    End Sub

    Private Sub tsb___Cautare___tstbCautare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Cautare___tstbCautare.Click
        ' Clears the box only while it still holds the placeholder. A criterion the user has typed
        ' survives later clicks. The ToLower calls add nothing under Option Compare Text, since
        ' the comparison is already case-insensitive.
        If tsb___Cautare___tstbCautare.Text.ToLower = "Introduceti criteriul de cautare".ToLower Then
            tsb___Cautare___tstbCautare.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of visibility, so each time the bar is hidden or shown the box goes
    ''' back to the placeholder text and a fixed width of 210.
    ''' </summary>
    Private Sub tsb___Cautare___tstbCautare_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Cautare___tstbCautare.VisibleChanged
        tsb___Cautare___tstbCautare.Text = "Introduceti criteriul de cautare"
        tsb___Cautare___tstbCautare.Width = 210
    End Sub

    ''' <summary>
    ''' Enter searches downward, like the next button. SuppressKeyPress keeps the Enter keystroke
    ''' from being passed on to the text box.
    ''' </summary>
    Private Sub tsb___Cautare___tstbCautare_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsb___Cautare___tstbCautare.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Besides the direction and the criterion, the search receives three message settings
            ' from SetAplVolatile and the grid now shown.
            clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, gridCurent, enum_tipIncrenentare.DOWN, tsb___Cautare___tstbCautare.Text)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Same search as the Enter key, but moving UP from the current position.
    ''' </summary>
    Private Sub tsb___Cautare___btnAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Cautare___btnAnterior.Click
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, gridCurent, enum_tipIncrenentare.UP, tsb___Cautare___tstbCautare.Text)
    End Sub

    Private Sub tsb___Cautare___btnUrmator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Cautare___btnUrmator.Click
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, gridCurent, enum_tipIncrenentare.DOWN, tsb___Cautare___tstbCautare.Text)
    End Sub

    ''' <summary>
    ''' Adds resources to the deviz. The Clonare equivalence row for _codStructuraSursaClonare
    ''' supplies the destination code that sets up the add dialog.
    ''' </summary>
    Private Sub tsmi_Resursa_Adaugare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAdaugare.Click, tsmi_Material_Adaugare.Click, tsmi_Manopera_Adaugare.Click, tsmi_Utilaj_Adaugare.Click, tsmi_Transport_Adaugare.Click
        Dim tipCodSursa As Long = _dtEchivalenteCoduri.FindByTipcodSursa(enum_tipAsociere.Clonare, _codStructuraSursaClonare).codDestinatie 'Codul

        Dim frmAddArt As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.AdaugareInBazaPret, tipCodSursa, True, True)


        Dezactivare_AlwaysOnTop_Caracteristici()
        Dim cmdAddArt As SqlClient.SqlCommand
        Dim connAddArt As SqlClient.SqlConnection
        Dim res As frmAddArtNew.ResurseSelectate
        Dim crtItem As Long

        ' The dialog opens again after every OK, so the user can add several batches. The loop
        ' ends on any other result.
        While frmAddArt.ShowDialog() = Windows.Forms.DialogResult.OK
            Reactivare_AlwaysOnTop_Caracteristici()

            ' Each batch opens its own connection. The command timeout copies the connection
            ' timeout, and both objects are disposed in Finally even if an insert fails.
            connAddArt = New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            connAddArt.Open()
            cmdAddArt = New SqlClient.SqlCommand("", connAddArt)
            Try
                cmdAddArt.CommandTimeout = connAddArt.ConnectionTimeout

                For Each res In frmAddArt.getResurseSelectate
                    ' _coduriDeviz is a comma-separated list, and each piece is converted to Long
                    ' on assignment. Every selected resource is added to every listed deviz: for
                    ' example, "12,15" with 3 selected resources gives 6 calls.
                    For Each crtItem In _coduriDeviz.Split(","c)
                        utilEdDev.AdaugareResursaInDeviz(cmdAddArt, 0, crtItem, res.codResursa, res.tipResursa, 0, False)
                    Next
                Next
            Finally
                cmdAddArt.Dispose()
                connAddArt.Dispose()
            End Try

            ' The dialog's selection is cleared before the next pass, so a resource is not added
            ' twice. FillGrid reloads the grid so the new rows show.
            Call frmAddArt.ClearBuffer()
            Call FillGrid()
        End While
        Reactivare_AlwaysOnTop_Caracteristici()

    End Sub

    ''' <summary>
    ''' The toolbar delete routes to the delete handler of the current table. It acts only for the
    ''' Material, Manopera, Utilaj and Transport grids.
    ''' </summary>
    Private Sub tsbtnStergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnStergere.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Call tsmi_Material_Stergere_Click(sender, e)

            Case utilListePreturi_2012.tipTabel.Manopera
                Call tsmi_Manopera_Stergere_Click(sender, e)

            Case utilListePreturi_2012.tipTabel.Utilaj
                Call tsmi_Utilaj_Stergere_Click(sender, e)

            Case utilListePreturi_2012.tipTabel.Transport
                Call tsmi_Transport_Stergere_Click(sender, e)

        End Select
    End Sub

    Private Sub tsbtnCopytoclipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCopytoclipboard.Click
        ' Copies only when the grid has focus and at least one cell is selected.
        ' GetClipboardContent holds the selected cells, in formats that other applications can
        ' paste.
        If gridCurent.Focused AndAlso gridCurent.SelectedCells.Count > 0 Then

            Clipboard.SetDataObject(gridCurent.GetClipboardContent)
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Datele au fost copiate cu succes in Clibboard. Aceste pot fi lipite (Paste) in fisiere excel, word etc")
            Reactivare_AlwaysOnTop_Caracteristici()
        End If
    End Sub


    ''' <summary>
    ''' Opens the Excel import dialog as a modal window. It receives this form and the current table
    ''' type.
    ''' </summary>
    Private Sub tsbtnImportDinExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnImportDinExcel.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                Dim frmImportDateDinExcel As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Material)
                frmImportDateDinExcel.ShowDialog()
            Case utilListePreturi_2012.tipTabel.Manopera
                Dim frmImportDateDinExcel As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Manopera)
                frmImportDateDinExcel.ShowDialog()
            Case utilListePreturi_2012.tipTabel.Utilaj
                Dim frmImportDateDinExcel As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Utilaj)
                frmImportDateDinExcel.ShowDialog()
            Case utilListePreturi_2012.tipTabel.Transport
                Dim frmImportDateDinExcel As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Transport)
                frmImportDateDinExcel.ShowDialog()
            Case utilListePreturi_2012.tipTabel.Fraht
                Dim frmImportDateDinExcel As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Fraht)
                frmImportDateDinExcel.ShowDialog()
            Case utilListePreturi_2012.tipTabel.Beneficiar
                Dim frmImportDateDinExcel As New frmPreluareDateDinExcel(Me, utilListePreturi_2012.tipTabel.Beneficiar)
                frmImportDateDinExcel.ShowDialog()
        End Select
    End Sub


    Private Sub tsbtnExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExportToExcel.Click

        ' An empty grid exits at once, before any dialog is shown.
        If gridCurent.Rows.Count = 0 Then Exit Sub

        ' A new file is always overwritten. Only when the chosen file exists does the user pick
        ' overwrite or append, and cancelling that choice abandons the export.
        Dim suprascriere As Boolean = True
        ' The focus state is read before the dialogs take focus away. The focus check after the
        ' dialogs depends on it.
        Dim gridCuFocus As Boolean = gridCurent.Focused
        Dezactivare_AlwaysOnTop_Caracteristici()
        If saveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            If IO.File.Exists(saveFile.FileName) Then
                Dim frmFileExist As New GarneTo.Utilitare.frmFisierExportToExcel
                Dezactivare_AlwaysOnTop_Caracteristici()
                If frmFileExist.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Reactivare_AlwaysOnTop_Caracteristici()
                    suprascriere = frmFileExist.rbtnSuprascrie.Checked
                Else
                    Reactivare_AlwaysOnTop_Caracteristici()
                    Exit Sub
                End If
            End If

            ' The export runs only while the grid has focus. Otherwise the dialogs close without
            ' writing a file. Windows gives the focus back to the grid after the dialogs, Mono to no
            ' control.
            If gridCuFocus Then gridCurent.Focus()
            If gridCurent.Focused Then saveDGVToXLS(saveFile.FileName, gridCurent, suprascriere)
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Builds the worksheet in memory and writes it to numeFisier. If suprascriere is False, the
    ''' existing workbook is loaded and the grid goes into a new sheet added to it.
    ''' </summary>
    Private Sub saveDGVToXLS(ByVal numeFisier As String, ByVal dgv As DataGridView, ByVal suprascriere As Boolean)
        Dim wb As New CarlosAg.ExcelXmlWriter.Workbook
        Dim row As CarlosAg.ExcelXmlWriter.WorksheetRow
        Dim ws As CarlosAg.ExcelXmlWriter.Worksheet

        ' In append mode no styles are added, so the "Stil" and "StilHeader" IDs used below must
        ' already exist in the loaded workbook. Files this method wrote in overwrite mode have
        ' them.
        If Not suprascriere Then
            wb.Load(numeFisier)
        Else
            Dim style As CarlosAg.ExcelXmlWriter.WorksheetStyle = wb.Styles.Add("Stil")
            style.Alignment.Horizontal = CarlosAg.ExcelXmlWriter.StyleHorizontalAlignment.Right

            Dim styleHeader As CarlosAg.ExcelXmlWriter.WorksheetStyle = wb.Styles.Add("StilHeader")
            styleHeader.Alignment.Horizontal = CarlosAg.ExcelXmlWriter.StyleHorizontalAlignment.Center
            styleHeader.Font.Bold = True
        End If

        ' & binds looser than +, so the count is incremented before the join. A new workbook gets
        ' "Lista de resurse 1", and a loaded file with 2 sheets gets "Lista de resurse 3".
        ws = wb.Worksheets.Add("Lista de resurse " & wb.Worksheets.Count + 1)
        row = ws.Table.Rows.Add()

        ' The header row takes only visible columns. The data loop below skips invisible cells the
        ' same way, so each value stays under its header.
        For Each col As DataGridViewColumn In dgv.Columns
            If col.Visible = True Then
                With row.Cells.Add()
                    .Data.Type = CarlosAg.ExcelXmlWriter.DataType.String
                    .Data.Text = col.HeaderText
                    .StyleID = "StilHeader"
                End With
            End If
        Next

        For Each item As DataGridViewRow In dgv.Rows
            row = ws.Table.Rows.Add()
            For Each col As DataGridViewCell In item.Cells
                If col.Visible = True Then
                    With row.Cells.Add()
                        ' Every cell is written as text. Dates and numbers are formatted here, not
                        ' stored as Excel dates or numbers.
                        .Data.Type = CarlosAg.ExcelXmlWriter.DataType.String

                        If col.ValueType Is Type.GetType("System.String") Then
                            .Data.Text = col.EditedFormattedValue.ToString
                        ElseIf col.ValueType Is Type.GetType("System.DateTime") Then
                            ' Dates are written as day.month.two-digit year with invariant
                            ' formatting, and Today is passed as the fallback to getDateValue.
                            ' Dates and numbers get the right-aligned "Stil" style.
                            .Data.Text = getDateValue(col.EditedFormattedValue, Today).ToString("dd.MM.yy", Globalization.DateTimeFormatInfo.InvariantInfo)
                            .StyleID = "Stil"
                        ElseIf col.ValueType Is Type.GetType("System.Double") OrElse col.ValueType Is Type.GetType("System.Decimal") Then
                            ' Double and Decimal values are read from the raw Value, not the
                            ' displayed text, with 0 as the fallback. Invariant culture gives
                            ' comma thousands and two decimals: 1234567.5 becomes "1,234,567.50".
                            .Data.Text = getDecimalValue(col.Value, 0D).ToString("###,##0.00", System.Globalization.CultureInfo.InvariantCulture)
                            .StyleID = "Stil"
                        Else
                            .Data.Text = col.EditedFormattedValue.ToString
                        End If
                    End With
                End If
            Next
        Next

        ' An IOException on save is reported as the file being open elsewhere. The success message
        ' shows only after Save returns.
        Try
            wb.Save(numeFisier)
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Export incheiat cu succes!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Reactivare_AlwaysOnTop_Caracteristici()
        Catch ex As IO.IOException
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Trebuie sa inchideti fisierul pentru a exporta in Excel!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' The Lei and Euro items behave as a pair of radio options. Each sets _moneda and rebuilds the
    ''' column expressions of the current grid, so the totals use the chosen currency.
    ''' </summary>
    Private Sub tsmi_OptiuniCalculare_Lei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_OptiuniCalculare_Lei.Click
        tsmi_OptiuniCalculare_Lei.Checked = True
        tsmi_OptiuniCalculare_Euro.Checked = False
        _moneda = "lei"
        SetareExpresiiTabel(getTipGridCurent())
    End Sub

    Private Sub tsmi_OptiuniCalculare_Euro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_OptiuniCalculare_Euro.Click
        tsmi_OptiuniCalculare_Lei.Checked = False
        tsmi_OptiuniCalculare_Euro.Checked = True
        _moneda = "euro"
        SetareExpresiiTabel(getTipGridCurent())
    End Sub

    ''' <summary>
    ''' The summary panel is collapsed exactly when the button is unchecked.
    ''' </summary>
    Private Sub tsbtnAfiseazaSumare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAfiseazaSumare.Click
        SplitContainer2.Panel2Collapsed = Not tsbtnAfiseazaSumare.Checked
    End Sub

    ''' <summary>
    ''' Checked is flipped here by hand, then seteazaFiltru rebuilds the grid filter.
    ''' </summary>
    Private Sub tsbtnAfisareDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAfisareDuplicate.Click
        tsbtnAfisareDuplicate.Checked = Not tsbtnAfisareDuplicate.Checked

        seteazaFiltru()

    End Sub

    ''' <summary>
    ''' Same toggle-then-refilter pattern as the duplicates button, for resources with zero
    ''' quantity.
    ''' </summary>
    Private Sub tsbtnAfisareResurseCantitateZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAfisareResurseCantitateZero.Click
        tsbtnAfisareResurseCantitateZero.Checked = Not tsbtnAfisareResurseCantitateZero.Checked
        seteazaFiltru()
    End Sub


End Class
