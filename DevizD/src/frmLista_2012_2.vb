' Handlers for the Transport, Fraht and Beneficiar grids of the price-list form, plus the
' automatic reference-price menus for the Material and Manopera grids. The Fill methods get their
' SQL from utilListePreturi_2012 and load it into the typed tables with a SqlDataAdapter. They
' then bind each table to its grid, build the columns, paint every row and reapply the table
' expressions, with stopwatch checkpoints between the steps. Menu handlers either write price,
' currency and date straight into the bound rows or pass the selection to shared utilities. Each
' reference-price menu item keeps its parametriSetarePretAutomat in its Tag, so the check handlers
' and the click handlers work on the same settings. Option Compare Text makes string comparisons
' case-insensitive, including the Select Case on column names.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.Utilitare.DataGridViewExport
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilEdDev
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.dsLista_2012
Imports frmWinDocBase = GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.Utilitare.utilPreturi
Partial Public Class frmLista_2012

#Region "Transport"

    ''' <summary>
    ''' Replaces the resource of every selected transport line with one resource the user picks in
    ''' the search dialog, then reloads the grid.
    ''' </summary>
    Private Sub tsmi_Transport_Inlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Inlocuire.Click

        If dgv_Transport.CurrentRow Is Nothing Then Exit Sub

        ' The current index is remembered so that, after FillTransport rebinds the grid,
        ' selectLinieInGrid can put the cursor back on the same position.
        Dim index As Integer = gridCurent.CurrentRow.Index
        Dim frmAdd As frmAddArtNew = frmAddArtNew.getInstance(GarneTo.Utilitare.enum_TipAdaugareResursa.Transport, 0, True, True)

        ' The always-on-top characteristics window is switched off while the modal dialog is open;
        ' it is switched back on in the OK branch and again after the If, so Cancel also restores
        ' it.
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frmAdd.ShowDialog = Windows.Forms.DialogResult.OK Then

            Reactivare_AlwaysOnTop_Caracteristici()
            ' The chosen resource is the current row of the dialog's result grid; its codResursa
            ' is applied to every selected line below.
            Dim selectedRow As dsDeviz.CautareResurseRow = DirectCast(DirectCast(frmAdd.dtgvRezultatCautare.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.CautareResurseRow)
            ' One connection is opened for the whole loop, and the same command object is reused
            ' for each line; Finally closes it even if a replacement throws part way through.
            Dim conexiune As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            conexiune.Open()
            Dim cmd As New Data.SqlClient.SqlCommand("", conexiune)
            Try
                For Each row As DataGridViewRow In gridCurent.SelectedRows
                    Dim lin As dsLista_2012.TransportRow = DirectCast(DirectCast(row.DataBoundItem, System.Data.DataRowView).Row, dsLista_2012.TransportRow)
                    utilListePreturi_2012.InlocuireTransportInDeviz(cmd, _coduriDeviz, _coduriDecont, lin, _tipLista, _tipActualizare, selectedRow.codResursa)
                    ' The save button's state depends only on the list type, so every pass sets
                    ' the same value.
                    tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
                Next
            Finally
                conexiune.Close()
            End Try
        End If

        Reactivare_AlwaysOnTop_Caracteristici()
        ' The table is refilled from the database so the grid shows the replaced resources rather
        ' than the stale bound rows.
        FillTransport()
        utilControale.selectLinieInGrid(gridCurent, index)

    End Sub
    ''' <summary>
    ''' Sets aliases for all lines, priced immediately from the main price, through the shared alias
    ''' routine.
    ''' </summary>
    Private Sub tsmi_Transport_Alias_PreluareAutomata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Alias_PreluareAutomata.Click
        Dim param As New utilListePreturi_2012.parametriSetarePretAutomat
        param.setTipSetarePret(parametriSetarePretAutomat.tipLiniiGrid.Toate, parametriSetarePretAutomat.tipPret.Imediat, parametriSetarePretAutomat.tipSursaPret.PretPrincipal)
        SeteazaAliasAutomatTransport(gridCurent, param)
    End Sub
    ''' <summary>
    ''' Restores each selected line's alternative name to the resource name stored for it in the
    ''' database.
    ''' </summary>
    Private Sub tsmi_Transport_Alias_Resetare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Alias_Resetare.Click
        For Each row As DataGridViewRow In gridCurent.SelectedRows
            Dim linie As dsLista_2012.TransportRow = DirectCast(DirectCast(row.DataBoundItem, System.Data.DataRowView).Row, dsLista_2012.TransportRow)
            Dim whereFields As String = ""
            ' The helper builds, into whereFields, the condition that identifies this line's
            ' records for the current estimate or settlement codes.
            utilListePreturi_2012.get_Where_Transport_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, linie, whereFields, "", _tipLista, _tipActualizare, tipIdentificareSalvare.Deviz)
            ' Names are read from ResursaDecont when settlement codes are present, otherwise from
            ' Resursa. MAX reduces the matches to a single value.
            Dim sqlGetDenumireResursa As String =
                    "   SELECT MAX(Denumire) AS Denumire " & vbNewLine &
                    "   FROM " & IIf(_coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R" & vbNewLine &
                    "   WHERE " & whereFields

            Dim denumireResursa As String = utilDB.executeScalar(sqlGetDenumireResursa).ToString
            ' An empty result leaves the existing alternative name unchanged, so lines without a
            ' match keep their alias.
            If denumireResursa.Length > 0 Then linie.DenumireAlternativa = denumireResursa
        Next
    End Sub
    ''' <summary>
    ''' Gives every selected transport line the same price and currency typed by the user.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Meu_Selectie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Meu_Selectie.Click
        If gridCurent.CurrentCell Is Nothing Then Exit Sub
        Dim dlg As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            Reactivare_AlwaysOnTop_Caracteristici()
            For Each row As DataGridViewRow In gridCurent.SelectedRows
                Dim linieFraht As dsLista_2012.TransportRow = DirectCast(DirectCast(row.DataBoundItem, System.Data.DataRowView).Row, dsLista_2012.TransportRow)
                ' Column names are built from the current price prefix, so one handler writes
                ' either price set: with prefix P the cells are "PPret" and "PMoneda".
                linieFraht.Item(getPrefixColoanaPret & "Pret") = dlg.Suma
                linieFraht.Item(getPrefixColoanaPret & "Moneda") = dlg.Moneda
                ' setareData is True, so the price date is also updated when the manual-date
                ' option is on.
                set_Data_TipPret_PretManual_Transport(linieFraht, True)
            Next
            Reactivare_AlwaysOnTop_Caracteristici()

        End If
    End Sub
    ''' <summary>
    ''' Same as the selection variant, but applied to every row returned by the table's Select,
    ''' whatever is selected in the grid.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Meu_Tot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Meu_Tot.Click
        If gridCurent.CurrentCell Is Nothing Then Exit Sub
        Dim dlg As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            Reactivare_AlwaysOnTop_Caracteristici()
            For Each linieFraht As dsLista_2012.TransportRow In _dtTransport.Select
                linieFraht.Item(getPrefixColoanaPret & "Pret") = dlg.Suma
                linieFraht.Item(getPrefixColoanaPret & "Moneda") = dlg.Moneda
                set_Data_TipPret_PretManual_Transport(linieFraht, True)
            Next
            Reactivare_AlwaysOnTop_Caracteristici()

        End If
    End Sub
    ''' <summary>
    ''' Opens the characteristics form without blocking and asks it to fill the calculated price.
    ''' </summary>
    Private Sub tsmi_Transport_Pret_Meu_Calculat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Pret_Meu_Calculat.Click
        Dim frmCar As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        frmCar.Show()
        frmCar.Fill_Pret_Calculat()
    End Sub

#End Region

#Region "Fraht"

    ''' <summary>
    ''' Reloads the Fraht table from the database and rebuilds its grid; the stopwatch calls only
    ''' record timings between steps.
    ''' </summary>
    Private Sub FillFraht()

        stpNumarRes.Text = ""

        ' If the column tables cannot be filled, nothing is loaded; the status text has already
        ' been cleared.
        If GarneTo.Utilitare.utilListePreturi_2012.FillTabeleColoaneResurse(False) = False Then Exit Sub

        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("obtin date necesare fill")

        Dim sql As String
        sql = utilListePreturi_2012.getSQLFillFrahtListaPreturi(_coduriDeviz, _coduriDecont, _tipLista, _tipActualizare)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("obtin string fill")

        Dim da As System.Data.SqlClient.SqlDataAdapter = New System.Data.SqlClient.SqlDataAdapter(sql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        ' The old rows are cleared and the table expressions reset before the fill.
        ' SetareExpresiiTabel puts them back only after the grid is built and painted, so keep
        ' that order when moving steps.
        _dtFraht.Clear()
        resetExpressionsTabel(_dtFraht)
        da.Fill(_dtFraht)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("fill Fraht")

        dgv_Fraht.DataSource = _dtFraht
        ' Columns are generated after DataSource is set, so they are built against the freshly
        ' bound table.
        utilListePreturi_2012.GenerareColoane(dgv_Fraht, tipTabel.Fraht, _tipLista, _tipActualizare)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("generare coloane grid Fraht")
        ' Each row is drawn by index after binding; RowCount covers only the rows the grid shows
        ' after the fill.
        For i As Integer = 0 To dgv_Fraht.RowCount - 1
            deseneazaLinie(dgv_Fraht, tipTabel.Fraht, i)
        Next

        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("desenare grid")

        stpNumarRes.Text = "Numar Fraht : " & _dtFraht.Rows.Count
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("setare numar Fraht")

        SetareExpresiiTabel(tipTabel.Fraht)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("setare expresii Fraht")

        ' Reloading the settings replaces the Tag object, so every refill resets the Fraht
        ' reference price to Actual/Imediat.
        IncarcaSetariPretAutomatFraht()
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("Incarca Setari Pret Automat Fraht")

        GarneTo.Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("fill grid " & stpNumarRes.Text)

    End Sub
    ''' <summary>
    ''' Stores a fresh settings object in the Fraht reference menu Tag: all lines, immediate price,
    ''' taken from the packaged price.
    ''' </summary>
    Private Sub IncarcaSetariPretAutomatFraht()
        tsmi_Fraht_Pret_Automat_Referinta.Tag = New parametriSetarePretAutomat
        DirectCast(tsmi_Fraht_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat).setTipSetarePret(parametriSetarePretAutomat.tipLiniiGrid.Toate, parametriSetarePretAutomat.tipPret.Imediat, parametriSetarePretAutomat.tipSursaPret.PretImpachetat)

        ' The Actual item is checked to match the Imediat price type written into the Tag.
        tsmi_Fraht_Pret_Automat_Referinta_Actual.Checked = True
        DirectCast(tsmi_Fraht_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Imediat
    End Sub
    ''' <summary>
    ''' Toggles a checkbox cell on the first click by flipping its value directly.
    ''' </summary>
    Private Sub dgv_Fraht_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Fraht.CellContentClick
        ' Header clicks report index -1, so they are ignored before any row or cell is read.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim celula As DataGridViewCell = CType(sender, DataGridViewExport).Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf celula Is DataGridViewCheckBoxCell Then celula.Value = Not Optim.getBoolValue(celula.Value)
    End Sub
    ''' <summary>
    ''' Keeps the price date consistent with user edits, for both the automatic and the settlement
    ''' price columns.
    ''' </summary>
    Private Sub dgv_Fraht_ValoareEditataDeUtilizatorDinGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Fraht.ValoareEditataDeUtilizatorDinGrid
        Dim linie As dsLista_2012.FrahtRow = DirectCast(DirectCast(dgv_Fraht.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

        Select Case dgv_Fraht.Columns(e.ColumnIndex).DataPropertyName

            ' A price or currency edit counts as a manual price, so the date rule may also change
            ' the date.
            Case _dtFraht.PretAutoColumn.ColumnName, _dtFraht.MonedaPretAutoColumn.ColumnName,
                 _dtFraht.Decontare_PretAutoColumn.ColumnName, _dtFraht.Decontare_MonedaPretAutoColumn.ColumnName
                set_Data_TipPret_PretManual_Fraht(linie, True)

            ' When the user edits a date column, setareData is False, so the typed date is not
            ' overwritten.
            Case _dtFraht.DataPretAutoColumn.ColumnName, _dtFraht.Decontare_DataPretAutoColumn.ColumnName
                set_Data_TipPret_PretManual_Fraht(linie, False)

        End Select

    End Sub
    Private Sub set_Data_TipPret_PretManual_Fraht(ByRef linie As dsLista_2012.FrahtRow, ByVal setareData As Boolean)
        ' The date is changed only when setareData is True and PretManual_ModificareDataPret is on. Any other
        ' TipSetarePret value leaves the date as it was.
        If setareData AndAlso PretManual_ModificareDataPret Then
            Select Case PretManual_tipSetDataPret
                Case TipSetarePret.AziData
                    ' Today carries no time part, so the stored date is midnight of the current
                    ' day.
                    linie.Item(getPrefixColoanaPret & "DataPretAuto") = Today
                Case TipSetarePret.CopiazaDataPretManual
                    ' The automatic date takes the line's manual price date, for example a manual
                    ' date of 3 March makes the automatic date 3 March as well.
                    linie.Item(getPrefixColoanaPret & "DataPretAuto") = linie.DataPretManual
                Case TipSetarePret.DataFixa
                    ' The fixed date comes from the form-wide PretManual_DataPret setting, so
                    ' every line edited gets the same value.
                    linie.Item(getPrefixColoanaPret & "DataPretAuto") = PretManual_DataPret
                Case Else

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Painting is delegated to a shared handler so the Fraht cell look is decided in one place.
    ''' </summary>
    Private Sub dgv_Fraht_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv_Fraht.CellPainting
        Handler_dgv_Fraht_CellPainting(e)
    End Sub

    Private Sub tsmi_Fraht_Pret_Calculat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Fraht_Pret_Calculat.Click
        Dim frmCar As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        frmCar.Show()
        frmCar.Fill_Pret_Calculat()
    End Sub
    ''' <summary>
    ''' Recomputes the material weight for all lines of the current grid from their sources.
    ''' </summary>
    Private Sub tsmi_Fraht_ReinitializareGreutate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Fraht_ReinitializareGreutate.Click
        SeteazaGreutateMaterialDinSurse(gridCurent, parametriSetarePretAutomat.tipLiniiGrid.Toate)
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the Beneficiar table in the same order as FillFraht, without loading any automatic
    ''' price settings.
    ''' </summary>
    Private Sub FillBeneficiar()

        stpNumarRes.Text = ""

        If GarneTo.Utilitare.utilListePreturi_2012.FillTabeleColoaneResurse(False) = False Then Exit Sub

        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_startCronometrare()
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("obtin date necesare fill")

        Dim sql As String
        sql = utilListePreturi_2012.getSQLFillBeneficiarListaPreturi(_coduriDeviz, _coduriDecont, _tipLista, _tipActualizare)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("obtin string fill")

        Dim da As System.Data.SqlClient.SqlDataAdapter = New System.Data.SqlClient.SqlDataAdapter(sql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        _dtBeneficiar.Clear()
        ' Expressions are reset before the fill and set again by SetareExpresiiTabel at the end,
        ' as in FillFraht.
        resetExpressionsTabel(_dtBeneficiar)
        da.Fill(_dtBeneficiar)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("fill Beneficiare")

        dgv_Beneficiar.DataSource = _dtBeneficiar
        Call utilListePreturi_2012.GenerareColoane(dgv_Beneficiar, tipTabel.Beneficiar, _tipLista, _tipActualizare)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("generare coloane grid Beneficiare")
        For i As Integer = 0 To dgv_Beneficiar.RowCount - 1
            deseneazaLinie(dgv_Beneficiar, tipTabel.Beneficiar, i)
        Next

        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("desenare grid")

        ' The count is taken from the table, not the grid, so it includes every loaded row.
        stpNumarRes.Text = "Numar Resurse : " & _dtBeneficiar.Rows.Count
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("setare numar Beneficiare")

        SetareExpresiiTabel(tipTabel.Beneficiar)
        Call GarneTo.Utilitare.frmWinDocBase.frmCronometru_timpIntermediar("setare expresii Beneficiare")

        GarneTo.Utilitare.frmWinDocBase.frmCronometru_stopCronometrare("fill grid " & stpNumarRes.Text)

    End Sub
    ''' <summary>
    ''' Toggles a checkbox cell on click; header indices of -1 are skipped.
    ''' </summary>
    Private Sub dgv_Beneficiar_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Beneficiar.CellContentClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim celula As DataGridViewCell = CType(sender, DataGridViewExport).Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf celula Is DataGridViewCheckBoxCell Then celula.Value = Not Optim.getBoolValue(celula.Value)
    End Sub
    ''' <summary>
    ''' Painting of the Beneficiar grid is delegated to a shared handler.
    ''' </summary>
    Private Sub dgv_Beneficiar_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv_Beneficiar.CellPainting
        Handler_dgv_Beneficiar_CellPainting(e)
    End Sub
    ''' <summary>
    ''' Shared by the menu item and the toolbar button. For each selected cell in the beneficiary
    ''' quantity column, the quantity is set to the quantity with allowance, e.g. CantitateCuSpor
    ''' 12.5 gives CantitateBeneficiar 12.5. Selected cells in other columns are ignored.
    ''' </summary>
    Private Sub tsmi_Beneficiar_Integral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Beneficiar_Integral.Click, tsbtnResursaBeneficiarComplet.Click
        For Each celula As DataGridViewCell In dgv_Beneficiar.SelectedCells
            If celula.OwningColumn.DataPropertyName = _dtBeneficiar.CantitateBeneficiarColumn.ColumnName Then
                Dim linie As dsLista_2012.BeneficiarRow = CType(CType(celula.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsLista_2012.BeneficiarRow)
                linie.CantitateBeneficiar = Optim.getDecimalValue(linie("CantitateCuSpor"))
            End If
        Next
    End Sub

#Region "materiale_preluare_automata"

    ''' <summary>
    ''' Makes the four reference-price items behave as a single choice: all are unchecked, then the
    ''' clicked one is checked. The settings in the parent item's Tag are then updated and applied
    ''' to the Material grid at once. The Tag must already hold a parametriSetarePretAutomat, or the
    ''' field assignments throw.
    ''' </summary>
    Private Sub Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(ByVal sender As Object, ByVal tipPret As utilListePreturi_2012.parametriSetarePretAutomat.tipPret)
        tsmi_Material_Pret_Automat_Referinta_Actual.Checked = False
        tsmi_Material_Pret_Automat_Referinta_Maxim.Checked = False
        tsmi_Material_Pret_Automat_Referinta_Mediu.Checked = False
        tsmi_Material_Pret_Automat_Referinta_Minim.Checked = False
        DirectCast(sender, ToolStripMenuItem).Checked = True

        DirectCast(tsmi_Material_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        ' The current form currency is copied in on every choice, so prices are requested in the
        ' currency in force at that moment.
        DirectCast(tsmi_Material_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._Moneda = _moneda

        SeteazaPretAutomatMaterial(dgv_Material, DirectCast(tsmi_Material_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat), getPrefixColoanaPret, utilListePreturi_2012.SursaPret.PretReferintaZilnic)
    End Sub
    ''' <summary>
    ''' Clicking the parent item reapplies the reference price with the settings last stored in its
    ''' Tag, without changing the selected type.
    ''' </summary>
    Private Sub tsmi_Material_Pret_Automat_Referinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Referinta.Click
        SeteazaPretAutomatMaterial(dgv_Material, DirectCast(tsmi_Material_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat), getPrefixColoanaPret, utilListePreturi_2012.SursaPret.PretReferintaZilnic)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Referinta_Actual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Referinta_Actual.Click
        Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Imediat)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Referinta_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Referinta_Maxim.Click
        Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Referinta_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Referinta_Mediu.Click
        Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Referinta_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Referinta_Minim.Click
        Execute_tsmi_Material_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Material_Pret_Automat_Referinta_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Pret_Automat_Referinta_LimitareData.Click

    End Sub

#End Region

#Region "manopera_preluare_automata"

    ''' <summary>
    ''' Same single-choice logic as for materials, applied to the Manopera grid through the Manopera
    ''' item's Tag; that Tag must already hold a parametriSetarePretAutomat.
    ''' </summary>
    Private Sub Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(ByVal sender As Object, ByVal tipPret As utilListePreturi_2012.parametriSetarePretAutomat.tipPret)
        tsmi_Manopera_Pret_Automat_Referinta_Actual.Checked = False
        tsmi_Manopera_Pret_Automat_Referinta_Maxim.Checked = False
        tsmi_Manopera_Pret_Automat_Referinta_Mediu.Checked = False
        tsmi_Manopera_Pret_Automat_Referinta_Minim.Checked = False
        DirectCast(sender, ToolStripMenuItem).Checked = True

        DirectCast(tsmi_Manopera_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = tipPret
        ' The form currency is stored with the price type before the prices are applied, as for
        ' materials.
        DirectCast(tsmi_Manopera_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._Moneda = _moneda

        SeteazaPretAutomatManopera(dgv_Manopera, DirectCast(tsmi_Manopera_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat), getPrefixColoanaPret, utilListePreturi_2012.SursaPret.PretReferintaZilnic)

    End Sub
    ''' <summary>
    ''' Reapplies the Manopera reference price with the settings already held in the item's Tag.
    ''' </summary>
    Private Sub tsmi_Manopera_Pret_Automat_Referinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Referinta.Click
        SeteazaPretAutomatManopera(dgv_Manopera, DirectCast(tsmi_Manopera_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat), getPrefixColoanaPret, utilListePreturi_2012.SursaPret.PretReferintaZilnic)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Referinta_Actual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Referinta_Actual.Click
        Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Imediat)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Referinta_Maxim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Referinta_Maxim.Click
        Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Referinta_Mediu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Referinta_Mediu.Click
        Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Referinta_Minim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Referinta_Minim.Click
        Execute_tsmi_Manopera_Pret_Automat_Referinta_CheckSelected(sender, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim)
    End Sub
    Private Sub tsmi_Manopera_Pret_Automat_Referinta_LimitareData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Pret_Automat_Referinta_LimitareData.Click

    End Sub

#End Region

End Class
