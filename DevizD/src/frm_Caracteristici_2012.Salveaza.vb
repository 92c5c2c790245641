' Applies the edits made in this characteristics window to the rows currently selected in the
' owning list form. The constructor pairs each radio button with a tab page through its Tag and
' stores the list form. Choosing a radio button switches the tab and refreshes the grid, and the
' checked radio button alone decides which branch Salveaza runs. Salveaza either copies ticked
' property values straight into the list grid's cells, calls a per-tab setter, or computes a lei
' price for equipment, transport or freight rows. Apply saves and stays open, OK saves then
' closes, and Cancel closes without saving; Option Compare Text makes the "euro" comparisons below
' case-insensitive.
Option Compare Text

Imports DevizGeneral
Imports DevizGeneral.cls_FormatData
Imports GarneTo.Utilitare


Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

    Dim _dtFiltreDisponibile As DataTable = New DataTable()
    Private tmpIndexCmbFiltruResurse As Integer = 0
    'Variabile private
    Private _tipCautareOferta As GarneTo.Utilitare.utilListePreturi_2012.tipCautareSurseOferta = GarneTo.Utilitare.utilListePreturi_2012.tipCautareSurseOferta.CostCaracteristic
    ''' <summary>
    ''' Set to True by the tab-switch handler right before it calls Refill_Grid_Curent.
    ''' </summary>
    Private _Refill_Grid_Curent_Necesar As Boolean = False
    Private _refillActivatLaActivareFereastra As Boolean = True

    ''' <summary>
    ''' Private, so only code inside this class can create the form. Each radio button's Tag is set
    ''' to its tab page here because the tab-switch handler selects the tab by reading that Tag, so
    ''' any new radio button needs the same pairing. The list form is kept in _lista, which every
    ''' save branch reads for its current rows and column prefix.
    ''' </summary>
    Private Sub New(ByRef lista As frmLista_2012)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        rbtAlias.Tag = tbpagAlias
        rbtFraht.Tag = tbpagFraht
        rbtPreturiFavorite.Tag = tbpagPreturiFavorite
        rbtPreturiFurnizori.Tag = tbpagPreturiFurnizori
        rbtPreturiReferinta.Tag = tbpagPreturiReferinta
        rbtProprietati.Tag = tbpagProprietati
        rbtUtilizare.Tag = tbpagUtilizare
        rbtPretCalculatUtilaj.Tag = tbpagPretCalculatUtilaj
        rbtPretCalculatTransport.Tag = tbpagPretCalculatTRA

        SetariFormatare.FormateazaDataGridViewExport(dgv_Alias)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Pret_Favorit)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Pret_Referinta)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Pret_Furnizor)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Proprietati)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Fraht)
        SetariFormatare.FormateazaLabel(lblTitlu)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        cmb_Furnizor_Criteriu.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        cmb_Fraht_Criteriu.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        tbpagProprietati.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbpagPreturiFurnizori.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbpagPreturiFavorite.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbpagPreturiReferinta.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbpagFraht.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbpagAlias.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbpagUtilizare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        ' Moves the radio-button panel to the top of the z-order so controls that overlap it
        ' cannot hide it.
        plnRadioButoane.BringToFront()
        _lista = lista
    End Sub


    ''' <summary>
    ''' Returns ColoanaTot when the list grid has more than one selected row, and Valoare otherwise,
    ''' including when zero or one row is selected.
    ''' </summary>
    Private Function getTipEditareGridLista() As enum_TipEditareGrid
        Dim tipEditareCurent As enum_TipEditareGrid = enum_TipEditareGrid.Valoare
        If _lista.gridCurent.SelectedRows.Count > 1 Then
            tipEditareCurent = enum_TipEditareGrid.ColoanaTot
        End If
        Return tipEditareCurent
    End Function

    Private Sub btnApply_Click(sender As Object, e As System.EventArgs) Handles btnApply.Click
        Salveaza()
    End Sub

    Private Sub Salveaza()
        ' The branch comes from whichever radio button getTipTabCurent finds checked first, not
        ' from the tab page that is shown.
        Select Case getTipTabCurent()
            Case frm_Caracteristici_2012.tipTabCurent.Proprietati
                For Each dgvRowProp As DataGridViewRow In Me.dgv_Proprietati.Rows
                    ' Only property rows whose check-box cell is ticked are applied; the TypeOf
                    ' test skips rows whose cell in that column is not a check-box cell.
                    If TypeOf (dgvRowProp.Cells(Me.dgcol_Proprietati_Bifat.Index)) Is DataGridViewCheckBoxCell AndAlso _
                            (Optim.getBoolValue(dgvRowProp.Cells(Me.dgcol_Proprietati_Bifat.Index).Value)) Then
                        For Each _dgr As DataGridViewRow In _lista.getLiniiCurenteGrid
                            ' The property row's column-name value must match a column name in the
                            ' list grid, because indexing Cells by an unknown name throws; the
                            ' same value is copied into every current row.
                            _dgr.Cells(dgvRowProp.Cells(Me.dgcol_Proprietati_NumeColoana.Name).Value.ToString).Value = dgvRowProp.Cells(Me.dgcol_Proprietati_Valoare.Name).Value
                        Next
                    End If
                Next
                ' Only this branch disables Apply after saving.
                btnApply.Enabled = False
            Case frm_Caracteristici_2012.tipTabCurent.DenumireAlternativa
                Seteaza_Alias()
            Case frm_Caracteristici_2012.tipTabCurent.Favorite
                Seteaza_Pret_Favorit()
            Case frm_Caracteristici_2012.tipTabCurent.Fraht
                Seteaza_Pret_Fraht()
            Case frm_Caracteristici_2012.tipTabCurent.Furnizori
                Seteaza_Pret_Furnizor()
            Case frm_Caracteristici_2012.tipTabCurent.Referinta
                Seteaza_Pret_Referinta()
            ' The usage tab has nothing to save.
            Case frm_Caracteristici_2012.tipTabCurent.Utilizare
            Case frm_Caracteristici_2012.tipTabCurent.Calculat
                ' Catalog-resource and works lists are left unchanged; only equipment, transport
                ' and freight grids get a computed price.
                Select Case _lista.getTipGridCurent
                    Case utilListePreturi_2012.tipTabel.ListaResurseCatalog

                    Case utilListePreturi_2012.tipTabel.ListaLucrari

                    Case utilListePreturi_2012.tipTabel.Utilaj
                        Dim pretTotal As Decimal = 0
                        Dim stringCalcul As String = ""
                        ' Built once before the loop, so every row receives the same
                        ' semicolon-joined record: consumption;fuel price;fuel
                        ' currency;labour;labour currency;other costs;other currency.
                        stringCalcul = txtConsumCarburant.Valoare & ";" & txtPretCarburant.Valoare & ";" & cmbMonedaPretCarburant.Text & ";" & _
                        txtPretManopera.Valoare & ";" & cmbMonedaPretManopera.Text & ";" & _
                        txtAlteCheltuieli.Valoare & ";" & cmbMonedaAlteCheltuieli.Text
                        For Each dgvrow As DataGridViewRow In _lista.getLiniiCurenteGrid
                            ' Assumes the grid is bound through DataRowView to Utilaj rows; any
                            ' other binding makes the cast throw.
                            Dim rowUtilaj As dsLista_2012.UtilajRow = CType(CType(dgvrow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                            ' Each of the three cost parts is multiplied by the row's own CursEuro
                            ' column only when its currency combo reads euro, so the total is in
                            ' lei. Example: consumption 2, fuel 3 euro, CursEuro 5, labour 10 lei,
                            ' other 4 euro gives 2*15 + 10 + 4*5 = 60. IIf evaluates both arms, so
                            ' CursEuro is read even for amounts already in lei.
                            pretTotal = (txtConsumCarburant.Valoare * CDec(IIf(cmbMonedaPretCarburant.Text = "euro", txtPretCarburant.Valoare * Optim.getDecimalValue(rowUtilaj(_lista.getPrefixColoanaPret & "CursEuro")), (txtPretCarburant.Valoare)))) + _
                                CDec(IIf(cmbMonedaPretManopera.Text = "euro", txtPretManopera.Valoare * Optim.getDecimalValue(rowUtilaj(_lista.getPrefixColoanaPret & "CursEuro")), (txtPretManopera.Valoare))) + _
                                CDec(IIf(cmbMonedaAlteCheltuieli.Text = "euro", txtAlteCheltuieli.Valoare * Optim.getDecimalValue(rowUtilaj(_lista.getPrefixColoanaPret & "CursEuro")), (txtAlteCheltuieli.Valoare)))
                            ' Every column name carries the prefix from getPrefixColoanaPret, so
                            ' the columns written depend on the prefix the list form returns.
                            rowUtilaj(_lista.getPrefixColoanaPret & "StringCalcul") = stringCalcul
                            rowUtilaj(_lista.getPrefixColoanaPret & "Pret") = pretTotal
                            ' Moneda is fixed to lei because any euro parts were already converted
                            ' above.
                            rowUtilaj(_lista.getPrefixColoanaPret & "Moneda") = "lei"
                            rowUtilaj(_lista.getPrefixColoanaPret & "ConsumCarburant") = txtConsumCarburant.Valoare
                            rowUtilaj(_lista.getPrefixColoanaPret & "PretCarburant") = txtPretCarburant.Valoare
                            rowUtilaj(_lista.getPrefixColoanaPret & "MonedaCarburant") = cmbMonedaPretCarburant.Text
                            rowUtilaj(_lista.getPrefixColoanaPret & "PretManopera") = txtPretManopera.Valoare
                            rowUtilaj(_lista.getPrefixColoanaPret & "MonedaPretManopera") = cmbMonedaPretManopera.Text
                            rowUtilaj(_lista.getPrefixColoanaPret & "AlteCheltuieli") = txtAlteCheltuieli.Valoare
                            rowUtilaj(_lista.getPrefixColoanaPret & "MonedaAlteCheltuieli") = cmbMonedaAlteCheltuieli.Text
                            ' Called once per row, after that row's fields are written.
                            _lista.set_Data_TipPret_PretManual_Utilaj(rowUtilaj, True)
                        Next

                    Case utilListePreturi_2012.tipTabel.Transport
                        Dim pretTotal As Decimal = 0
                        Dim stringCalcul As String = ""
                        ' Unlike the equipment record, two of these fields take the text box's
                        ' Text rather than Valoare.
                        stringCalcul = txtCapacitateAuto.Valoare & ";" & txtOreFunctionare.Valoare & ";" & txtPretManoperaTRA.Text & ";" & _
                        txtKmParcursi.Valoare & ";" & txtCheltuieliTransport.Text
                        Dim rowTransport As dsLista_2012.TransportRow
                        For Each dgvrow As DataGridViewRow In _lista.getLiniiCurenteGrid
                            rowTransport = CType(CType(dgvrow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                            ' Here the manual-price setter runs before the row's fields are
                            ' written, the reverse of the equipment branch.
                            _lista.set_Data_TipPret_PretManual_Transport(rowTransport, True)
                            ' Guards both divisions. Trips are rounded up: 25 tonnes at capacity
                            ' 10 gives Ceiling(2.5) = 3; 4 hours at 50 plus 30 km at 2 gives 260
                            ' per trip; 3 * 260 / 25 = 31.2 lei per tonne. If either input is zero
                            ' the price stays 0, and since the inputs are the same for every row,
                            ' all rows get 0.
                            If txtCapacitateAuto.Valoare <> 0 AndAlso txtToneTransportate.Valoare <> 0 Then
                                pretTotal = (Math.Ceiling(txtToneTransportate.Valoare / txtCapacitateAuto.Valoare) * (txtOreFunctionare.Valoare * txtPretManoperaTRA.Valoare + txtKmParcursi.Valoare * txtCheltuieliTransport.Valoare)) / txtToneTransportate.Valoare
                            End If
                            rowTransport(_lista.getPrefixColoanaPret & "StringCalcul") = stringCalcul
                            rowTransport(_lista.getPrefixColoanaPret & "Pret") = pretTotal
                            rowTransport(_lista.getPrefixColoanaPret & "Moneda") = "lei"
                            ' The form fields map onto the shared price columns: hours go to
                            ' ConsumCarburant, km to AlteCheltuieli and transport cost to
                            ' PretAuto.
                            rowTransport(_lista.getPrefixColoanaPret & "CapacitateAuto") = txtCapacitateAuto.Valoare
                            rowTransport(_lista.getPrefixColoanaPret & "ConsumCarburant") = txtOreFunctionare.Valoare
                            rowTransport(_lista.getPrefixColoanaPret & "PretManopera") = txtPretManoperaTRA.Valoare
                            rowTransport(_lista.getPrefixColoanaPret & "AlteCheltuieli") = txtKmParcursi.Valoare
                            rowTransport(_lista.getPrefixColoanaPret & "PretAuto") = txtCheltuieliTransport.Valoare
                        Next

                    Case utilListePreturi_2012.tipTabel.Fraht
                        Dim pretTotal As Decimal = 0
                        Dim stringCalcul As String = ""
                        stringCalcul = txtConsumCarburant.Valoare & ";" & txtPretCarburant.Valoare & ";" & cmbMonedaPretCarburant.Text & ";" & _
                        txtPretManopera.Valoare & ";" & cmbMonedaPretManopera.Text & ";" & _
                        txtAlteCheltuieli.Valoare & ";" & cmbMonedaAlteCheltuieli.Text
                        For Each dgvrow As DataGridViewRow In _lista.getLiniiCurenteGrid
                            Dim rowFraht As dsLista_2012.FrahtRow = CType(CType(dgvrow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)
                            ' Same lei conversion as the equipment branch, but the result goes to
                            ' PretAuto and MonedaPretAuto, and no manual-price setter is called.
                            pretTotal = (txtConsumCarburant.Valoare * CDec(IIf(cmbMonedaPretCarburant.Text = "euro", txtPretCarburant.Valoare * Optim.getDecimalValue(rowFraht(_lista.getPrefixColoanaPret & "CursEuro")), (txtPretCarburant.Valoare)))) + _
                                CDec(IIf(cmbMonedaPretManopera.Text = "euro", txtPretManopera.Valoare * Optim.getDecimalValue(rowFraht(_lista.getPrefixColoanaPret & "CursEuro")), (txtPretManopera.Valoare))) + _
                                CDec(IIf(cmbMonedaAlteCheltuieli.Text = "euro", txtAlteCheltuieli.Valoare * Optim.getDecimalValue(rowFraht(_lista.getPrefixColoanaPret & "CursEuro")), (txtAlteCheltuieli.Valoare)))
                            rowFraht(_lista.getPrefixColoanaPret & "StringCalcul") = stringCalcul
                            rowFraht(_lista.getPrefixColoanaPret & "PretAuto") = pretTotal
                            rowFraht(_lista.getPrefixColoanaPret & "MonedaPretAuto") = "lei"
                            rowFraht(_lista.getPrefixColoanaPret & "ConsumCarburant") = txtConsumCarburant.Valoare
                            rowFraht(_lista.getPrefixColoanaPret & "PretCarburant") = txtPretCarburant.Valoare
                            rowFraht(_lista.getPrefixColoanaPret & "MonedaCarburant") = cmbMonedaPretCarburant.Text
                            rowFraht(_lista.getPrefixColoanaPret & "PretManopera") = txtPretManopera.Valoare
                            rowFraht(_lista.getPrefixColoanaPret & "MonedaPretManopera") = cmbMonedaPretManopera.Text
                            rowFraht(_lista.getPrefixColoanaPret & "AlteCheltuieli") = txtAlteCheltuieli.Valoare
                            rowFraht(_lista.getPrefixColoanaPret & "MonedaAlteCheltuieli") = cmbMonedaAlteCheltuieli.Text
                        Next

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Saves only the branch for the checked tab, then closes.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As System.EventArgs) Handles btnOk.Click
        Salveaza()
        Close()
    End Sub

    ''' <summary>
    ''' Closes without saving; values already written by Apply stay in the list rows.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub rbt_TabSelectat_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtProprietati.CheckedChanged, rbtUtilizare.CheckedChanged,
        rbtFraht.CheckedChanged, rbtPreturiReferinta.CheckedChanged,
        rbtPreturiFavorite.CheckedChanged, rbtPreturiFurnizori.CheckedChanged, rbtPretCalculatUtilaj.CheckedChanged, rbtAlias.CheckedChanged,
        rbtPretCalculatTransport.CheckedChanged
        ' CheckedChanged also fires for the button being cleared, so only the newly checked one
        ' acts. Its Tag, set in the constructor, is the tab page to show; then the flag is raised
        ' and the grid refilled.
        If CType(sender, RadioButton).Checked Then
            tcCaracteristici.SelectedTab = CType(CType(sender, RadioButton).Tag, TabPage)
            _Refill_Grid_Curent_Necesar = True
            Refill_Grid_Curent()
        End If
    End Sub

    ''' <summary>
    ''' Verifica daca rbt selectat este vizibil. Daca da -> Checked = True.
    ''' Daca nu -> merg in jos la ultimul radioButton vizibil si verific sa vad daca e vizibil.
    ''' </summary>
    ''' <param name="rbtSelectat">RadioButton care trebuie selectat. Daca nu e vizibil, ii selectez radioButtul cu ordine mai mica</param>
    ''' <remarks></remarks>
    Private Sub checkTab(rbtSelectat As RadioButton)
        'Doar rb-ul selectat ar trebui sa fie checked. Deci fac un reset.
        For Each ctr As RadioButton In Me.plnRadioButoane.Controls
            ' Clearing every button first leaves only the target checked. The loop's cast requires
            ' the panel to hold only RadioButtons, and the cleared buttons raise CheckedChanged,
            ' which the handler ignores for unchecked buttons.
            ctr.Checked = False
        Next

        ' Checking the button raises CheckedChanged, which switches the tab and refills the grid.
        If rbtSelectat.Visible Then
            rbtSelectat.Checked = True
        Else
            ' A hidden button passes the choice to the next one in a fixed cycle: properties,
            ' alias, suppliers, favourites, reference, freight, usage, equipment calculation,
            ' transport calculation, then back to properties. The recursion ends only on a visible
            ' button, so at least one of the nine must be visible.
            Select Case rbtSelectat.Name
                Case rbtProprietati.Name
                    checkTab(rbtAlias)
                Case rbtAlias.Name
                    checkTab(rbtPreturiFurnizori)
                Case rbtPreturiFurnizori.Name
                    checkTab(rbtPreturiFavorite)
                Case rbtPreturiFavorite.Name
                    checkTab(rbtPreturiReferinta)
                Case rbtPreturiReferinta.Name
                    checkTab(rbtFraht)
                Case rbtFraht.Name
                    checkTab(rbtUtilizare)
                Case rbtUtilizare.Name
                    checkTab(rbtPretCalculatUtilaj)
                Case rbtPretCalculatUtilaj.Name
                    checkTab(rbtPretCalculatTransport)
                Case rbtPretCalculatTransport.Name
                    checkTab(rbtProprietati)
            End Select
        End If
    End Sub

    Private Function getTipTabCurent() As tipTabCurent
        ' Select Case True takes the first checked button in this order. Both calculated-price
        ' buttons map to Calculat, and Salveaza then picks the formula from the list's grid type.
        Select Case True
            Case rbtProprietati.Checked
                getTipTabCurent = tipTabCurent.Proprietati
            Case rbtAlias.Checked
                getTipTabCurent = tipTabCurent.DenumireAlternativa
            Case rbtPreturiReferinta.Checked
                getTipTabCurent = tipTabCurent.Referinta
            Case rbtPreturiFavorite.Checked
                getTipTabCurent = tipTabCurent.Favorite
            Case rbtPreturiFurnizori.Checked
                getTipTabCurent = tipTabCurent.Furnizori
            Case rbtFraht.Checked
                getTipTabCurent = tipTabCurent.Fraht
            Case rbtUtilizare.Checked
                getTipTabCurent = tipTabCurent.Utilizare
            Case rbtPretCalculatUtilaj.Checked
                getTipTabCurent = tipTabCurent.Calculat
            Case rbtPretCalculatTransport.Checked
                getTipTabCurent = tipTabCurent.Calculat
            ' When no button is checked, checkTab selects the properties tab or the next visible
            ' one. The function itself still returns the enum's zero value, because nothing is
            ' assigned on this path.
            Case Else
                checkTab(rbtProprietati) 'Default...
        End Select
    End Function
    Private _NumarCuvinteCautare As Integer = 0
    Private _trecLaUrmatorulCuvant As Boolean = True
End Class
