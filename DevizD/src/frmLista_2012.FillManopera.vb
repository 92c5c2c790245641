' Provides the material and labour (Manopera) parts of the price-list form: context-menu actions
' on selected grid rows, loading the labour table, reading automatic-pricing settings and marking
' manual price edits. Loading runs from SQL built by utilListePreturi_2012, through a data adapter
' into _dtManopera, then into dgv_Manopera; columns are generated, each row is drawn, the settings
' are loaded and the table expressions are set, in that order. Delete and replace actions share
' one open connection and one command across all selected rows. Replace then refills its grid and
' reselects the previous position. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Date Material"

#Region "Context Meniu Material"
    ''' <summary>
    ''' Changes only the bound data rows: SursaPret on each selected material row is overwritten
    ''' with a single space and nothing is written to the database. The save button's enabled state
    ''' is recomputed from the list type on each pass, so with no rows selected it is left as it
    ''' was.
    ''' </summary>
    Private Sub tsmi_Material_ReinitializareCulori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_ReinitializareCulori.Click
        Dim linie As DataGridViewRow
        Dim tmpLinieResursa As dsLista_2012.MaterialRow
        For Each linie In dgv_Material.SelectedRows
            tmpLinieResursa = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
            tmpLinieResursa.SursaPret = " "
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        Next
    End Sub

    Private Sub tsmi_Material_ReinitializareParametri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_ReinitializareParametri.Click
        ReinitializareParametriiMateriale()
    End Sub

    ''' <summary>
    ''' A single connection and command are created once and handed to the helper for every selected
    ''' row, together with the deviz and decont code lists. Local rows are removed only after the
    ''' loop has ended and the connection is closed.
    ''' </summary>
    Private Sub tsmi_Material_Stergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Stergere.Click
        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The connection is opened before the Try, so a failed open throws before there is
        ' anything for the Finally to close.
        conn.Open()
        Dim cmdUpdate As New SqlClient.SqlCommand("", conn)
        Try

            Dim linie As DataGridViewRow
            Dim tmpLinieResursa As dsLista_2012.MaterialRow
            For Each linie In dgv_Material.SelectedRows
                tmpLinieResursa = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                utilListePreturi_2012.StergereMaterialResursa(cmdUpdate, _coduriDeviz, _coduriDecont, _
                                                 tmpLinieResursa, _tipLista, _tipActualizare)
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            Next
        Finally
            conn.Close()
        End Try
        ' The filter expression "DeSters" selects rows whose DeSters column is true, and Delete
        ' marks them deleted in the table, which removes them from the bound grid. Rows that are
        ' not flagged stay, even if they were selected.
        For Each linie As dsLista_2012.MaterialRow In _dtMaterial.Select("DeSters")
            linie.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Exits when the material grid has no current row, but the index to restore is read from
    ''' gridCurent. Always-on-top is turned off while the modal search dialog is open and restored
    ''' afterwards. It is restored again after the If, so a cancelled dialog also gets it back.
    ''' Whatever the dialog result, the grid is refilled and the remembered index is selected again.
    ''' </summary>
    Private Sub tsmi_Material_Inlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Inlocuire.Click
        If dgv_Material.CurrentRow Is Nothing Then Exit Sub
        Dim crtRow As Integer = gridCurent.CurrentRow.Index
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance( _
                                                   enum_TipAdaugareResursa.ReinlocuireMaterial, _
                                                   Nothing, _
                                                   True, _
                                                   True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            ' The replacement is the current row of the dialog's result grid, not its selection,
            ' so a single resource code replaces every selected material row.
            Dim resursaInlocuitoare As dsDeviz.CautareResurseRow = DirectCast(DirectCast(frm.dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)

            Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            conn.Open()
            Dim cmdUpdate As New SqlClient.SqlCommand("", conn)
            Try

                Dim linie As DataGridViewRow
                Dim tmpLinieMaterial As dsLista_2012.MaterialRow
                For Each linie In dgv_Material.SelectedRows
                    tmpLinieMaterial = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                    utilListePreturi_2012.InlocuireMaterialInDeviz(cmdUpdate, _coduriDeviz, _coduriDecont, _
                                                                   tmpLinieMaterial, _tipLista, _tipActualizare, resursaInlocuitoare.codResursa)
                    tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
                Next
            Finally
                conn.Close()
            End Try

        End If
        Reactivare_AlwaysOnTop_Caracteristici()
        ' The refill reloads the rows from the database, so the grid shows the replacements made
        ' through the command above.
        FillMaterial()
        utilControale.selectLinieInGrid(gridCurent, crtRow)
    End Sub

    ''' <summary>
    ''' Builds parameters for reference lines with the actual price taken from the Deviz source,
    ''' then passes them with the current grid to SeteazaAliasAutomatMaterial.
    ''' </summary>
    Private Sub tsmi_Material_Alias_PreluareAutomata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Alias_PreluareAutomata.Click
        Dim parametriSetare As New utilListePreturi_2012.parametriSetarePretAutomat
        parametriSetare.setTipSetarePret(utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.tipLinieReper, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual, utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Deviz)
        SeteazaAliasAutomatMaterial(gridCurent, parametriSetare)
    End Sub

    ''' <summary>
    ''' Looks up a name for each selected row: the helper builds a WHERE condition identifying that
    ''' row in the deviz, returning it through its arguments. MAX(Denumire) is then read under that
    ''' condition. Only a non-empty result replaces DenumireAlternativa, so a row without a matching
    ''' name keeps its current alias.
    ''' </summary>
    Private Sub tsmi_Material_Alias_Resetare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Material_Alias_Resetare.Click
        For Each linie As DataGridViewRow In gridCurent.SelectedRows
            Dim tmpLinieMaterial As dsLista_2012.MaterialRow = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
            Dim lstValCondWhere As String = ""
            Dim resursaDToSelWhere As String = ""
            utilListePreturi_2012.get_Where_Material_Identificare_In_Deviz(_coduriDeviz, _
                                                                           _coduriDecont, _
                                                                           tmpLinieMaterial, _
                                                                           lstValCondWhere, _
                                                                           resursaDToSelWhere, _
                                                                           _tipLista, _tipActualizare, _
                                                                           utilListePreturi_2012.tipIdentificareSalvare.linie)

            Dim sqlDenumire As String
            ' The table depends on the decont codes. For example, with _coduriDecont of length 0
            ' the query reads Resursa, and with any decont code it reads ResursaDecont. IIf
            ' returns Object, hence the ToString. MAX reduces several matching resources to one
            ' name.
            sqlDenumire = "   SELECT MAX(Denumire) AS Denumire " & vbCrLf & _
                          "   FROM " + IIf(_coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString + " R" & vbCrLf & _
                          "   WHERE " & lstValCondWhere
            Dim denumire As String
            denumire = utilDB.executeScalar(sqlDenumire).ToString
            If denumire.Length > 0 Then
                tmpLinieMaterial.DenumireAlternativa = denumire
            End If
        Next
    End Sub

#End Region 'Context Meniu

#End Region 'Date Material

#Region "Date Manopera"
#Region "Initializare"
    ''' <summary>
    ''' Clears the status text first. The fill runs only when FillTabeleColoaneResurse(False)
    ''' returns True, and otherwise the table, grid and status text stay as they were. Each step is
    ''' timed by the stopwatch under the label passed to timpIntermediar.
    ''' </summary>
    Private Sub FillManopera()
        stpNumarRes.Text = ""
        If utilListePreturi_2012.FillTabeleColoaneResurse(False) = True Then

            frmWinDocBase.frmCronometru_startCronometrare()

            frmWinDocBase.frmCronometru_timpIntermediar("obtin date necesare fill")
            Dim strSelAftFill As String = utilListePreturi_2012.getSQLFillManoperaListaPreturi( _
                                                _coduriDeviz, _
                                                _coduriDecont, _
                                                _tipLista, _tipActualizare)
            frmWinDocBase.frmCronometru_timpIntermediar("obtin string fill")
            ' Built from a connection string, the adapter has its own connection, which Fill opens
            ' and closes itself. No connection stays open after this method.
            Dim da As New SqlClient.SqlDataAdapter(strSelAftFill, utilDB.dataBaseConnectionString)
            ' The old rows are cleared and the table expressions are reset before the fill. They
            ' are set again by SetareExpresiiTabel only after the data, columns and settings are
            ' in place.
            _dtManopera.Clear()
            utilEdDev.resetExpressionsTabel(_dtManopera)
            da.Fill(_dtManopera)
            frmWinDocBase.frmCronometru_timpIntermediar("fill Manopera")

            dgv_Manopera.DataSource = _dtManopera
            ' Columns are generated after DataSource is assigned, according to table type, list
            ' type and update type.
            utilListePreturi_2012.GenerareColoane(dgv_Manopera, utilListePreturi_2012.tipTabel.Manopera, _tipLista, _tipActualizare)
            frmWinDocBase.frmCronometru_timpIntermediar("generare coloane grid Manopera")

            ' Each row is drawn by index through deseneazaLinie. With no rows, RowCount is 0 and
            ' the loop does not run.
            For i As Integer = 0 To dgv_Manopera.RowCount - 1
                deseneazaLinie(dgv_Manopera, utilListePreturi_2012.tipTabel.Manopera, i)
            Next
            frmWinDocBase.frmCronometru_timpIntermediar("desenare grid")

            ' The count comes from the data table, not from the grid.
            stpNumarRes.Text = "Numar Manopera : " & _dtManopera.Rows.Count
            frmWinDocBase.frmCronometru_timpIntermediar("setare numar Manopera")

            ' Automatic-pricing settings are reloaded from the registry on every fill, including
            ' the refill after a replacement, before the expressions, whose AcceptChanges refreshes
            ' an open details window that reads them.
            IncarcaSetariPretAutomatManopera()

            frmWinDocBase.frmCronometru_timpIntermediar("Incarca Setari Pret Automat Manopera")

            SetareExpresiiTabel(utilListePreturi_2012.tipTabel.Manopera)

            frmWinDocBase.frmCronometru_timpIntermediar("setare expresii Manopera")

            ' The stopwatch label includes the status text, for example "fill grid Numar Manopera
            ' : 12".
            frmWinDocBase.frmCronometru_stopCronometrare("fill grid " & stpNumarRes.Text)
        End If
    End Sub

#Region "Setari Pret Automat"
    ''' <summary>
    ''' Gives two menu items, Referinta and Favorit, a new parameters object in their Tag, each set
    ''' by default to reference lines and the Actual price with its own source. Registry values
    ''' under the matching subkey of LocatieRegistriSetari are tested in the order Maxim, Mediu,
    ''' Minim. The first true value checks its menu item and sets _tipPret, and when none is true
    ''' the Actual item is used. Only the winning item is checked here, and the Checked state of the
    ''' others is not changed by this method.
    ''' </summary>
    Private Sub IncarcaSetariPretAutomatManopera()
        '....Referinta
        Me.tsmi_Manopera_Pret_Automat_Referinta.Tag = New utilListePreturi_2012.parametriSetarePretAutomat

        ' The Tag object is replaced on every call, so settings that were set on the previous
        ' object are dropped on each fill.
        CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setTipSetarePret(utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.tipLinieReper, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual, utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Reper)
        ' Example: with Maxim false and Mediu true, the Mediu item is checked, _tipPret becomes
        ' Mediu, and Minim is never read.
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Manopera", "Maxim").ToString) = True Then
            tsmi_Manopera_Pret_Automat_Referinta_Maxim.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim
        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Manopera", "Mediu").ToString) = True Then
            tsmi_Manopera_Pret_Automat_Referinta_Mediu.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu
        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Manopera", "Minim").ToString) = True Then
            tsmi_Manopera_Pret_Automat_Referinta_Minim.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim
        Else
            tsmi_Manopera_Pret_Automat_Referinta_Actual.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual
        End If
        ' DataMin and DataMax are read only when "Limitare data" is true, and in that case the
        ' limit type is nemaxim with those dates.
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Manopera", "Limitare data"), False) = True Then
            tsmi_Manopera_Pret_Automat_Referinta_LimitareData.Checked = True
            Dim dataMin As Date = Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Manopera", "DataMin"))
            Dim dataMax As Date = Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Manopera", "DataMax"))
            CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.nemaxim, dataMin, dataMax)
        Else
            ' Without a date limit, the limit type is maxim with a range from Date.MinValue to
            ' Date.MaxValue, which covers every date.
            CType(Me.tsmi_Manopera_Pret_Automat_Referinta.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.maxim, Date.MinValue, Date.MaxValue)
        End If
        '....Favorit
        Me.tsmi_Manopera_Pret_Automat_Favorit.Tag = New utilListePreturi_2012.parametriSetarePretAutomat
        ' Follows the same steps as the reference block, but reads the "\Pret Favorit Automat
        ' Manopera" subkey and writes to the Favorit menu items and source.
        CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setTipSetarePret(utilListePreturi_2012.parametriSetarePretAutomat.tipLiniiGrid.tipLinieReper, utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual, utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Favorit)
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Manopera", "Maxim").ToString) = True Then
            tsmi_Manopera_Pret_Automat_Favorit_Maxim.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Maxim
        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Manopera", "Mediu").ToString) = True Then
            tsmi_Manopera_Pret_Automat_Favorit_Mediu.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Mediu
        ElseIf Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Manopera", "Minim").ToString) = True Then
            tsmi_Manopera_Pret_Automat_Favorit_Minim.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Minim
        Else
            tsmi_Manopera_Pret_Automat_Favorit_Actual.Checked = True
            CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat)._tipPret = utilListePreturi_2012.parametriSetarePretAutomat.tipPret.Actual
        End If
        If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Manopera", "Limitare data"), False) = True Then
            tsmi_Manopera_Pret_Automat_Favorit_LimitareData.Checked = True
            Dim dataMin As Date = Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Manopera", "DataMin"))
            Dim dataMax As Date = Optim.getDateValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Manopera", "DataMax"))
            CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.nemaxim, dataMin, dataMax)
        Else
            CType(Me.tsmi_Manopera_Pret_Automat_Favorit.Tag, utilListePreturi_2012.parametriSetarePretAutomat).setLimitare(utilListePreturi_2012.parametriSetarePretAutomat.tipLimitare.maxim, Date.MinValue, Date.MaxValue)
        End If
    End Sub
#End Region 'Setari Pret Automat

#End Region 'Initializare

#Region "Context Meniu Manopera"

    ''' <summary>
    ''' Header clicks, which have a negative row or column index, are ignored. For checkbox cells
    ''' the value is flipped directly from its boolean reading through Optim.getBoolValue. Other
    ''' cell types are left alone.
    ''' </summary>
    Private Sub dgv_Manopera_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Manopera.CellContentClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' The sender is cast to DataGridViewExport, the type of the labour grid.
        Dim dgvCell As DataGridViewCell = CType(sender, DataGridViewExport).Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf dgvCell Is DataGridViewCheckBoxCell Then
            dgvCell.Value = Not Optim.getBoolValue(dgvCell.Value)
        End If
    End Sub

    ''' <summary>
    ''' The edited column is identified by its DataPropertyName. Price and currency columns, in both
    ''' the normal and Decontare variants, mark the row as manual and may also set its price date.
    ''' Date columns mark the row as manual without setting the date, so the date just typed is not
    ''' overwritten. Edits to any other column do nothing here.
    ''' </summary>
    Private Sub dgv_Manopera_ValoareEditataDeUtilizatorDinGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Manopera.ValoareEditataDeUtilizatorDinGrid
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim linie As dsLista_2012.ManoperaRow = _
           CType(CType(dgv_Manopera.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
        Dim numeColoana As String = _
            dgv_Manopera.Columns(e.ColumnIndex).DataPropertyName

        Select Case numeColoana
            Case _dtManopera.PretColumn.ColumnName, _dtManopera.MonedaColumn.ColumnName, _
            _dtManopera.Decontare_PretColumn.ColumnName, _dtManopera.Decontare_MonedaColumn.ColumnName
                set_Data_TipPret_PretManual_Manopera(linie, True)
            Case _dtManopera.DataPretColumn.ColumnName, _dtManopera.Decontare_DataPretColumn.ColumnName
                set_Data_TipPret_PretManual_Manopera(linie, False)
        End Select

    End Sub

    ''' <summary>
    ''' SursaPret always becomes the pretManual name, and DataSetarePret is always stamped with
    ''' today. The price date is written only when the PretManual_ModificareDataPret setting and
    ''' setareData are both true. Column names are built with getPrefixColoanaPret, so which columns
    ''' are written depends on the form's prefix, not on the column that was edited.
    ''' </summary>
    Private Sub set_Data_TipPret_PretManual_Manopera(ByRef linie As dsLista_2012.ManoperaRow, ByVal setareData As Boolean)
        linie.SursaPret = utilListePreturi_2012.SursaPret.pretManual.ToString
        If SetariFormatare.PretManual_ModificareDataPret And setareData Then
            ' The date is chosen by mode: today for PretZilnic, the row's own DataPretManual for
            ' PretCustom, or the configured fixed date for PretFix. Any other mode leaves the
            ' price date unchanged.
            Select Case SetariFormatare.PretManual_tipSetDataPret
                Case SetariFormatare.TipSetarePret.PretZilnic
                    linie(getPrefixColoanaPret & "DataPret") = Today
                Case SetariFormatare.TipSetarePret.PretCustom
                    linie(getPrefixColoanaPret & "DataPret") = linie.DataPretManual
                Case SetariFormatare.TipSetarePret.PretFix
                    linie(getPrefixColoanaPret & "DataPret") = SetariFormatare.PretManual_DataPret
            End Select
        End If
        linie(getPrefixColoanaPret & "DataSetarePret") = Today
    End Sub

    ''' <summary>
    ''' Painting is handed to Handler_dgv_Manopera_CellPainting with the event arguments, so custom
    ''' drawing of labour cells is handled in one place.
    ''' </summary>
    Private Sub dgv_Manopera_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv_Manopera.CellPainting
        Handler_dgv_Manopera_CellPainting(e)
    End Sub

    ''' <summary>
    ''' Follows the same steps as the material version: each selected labour row gets a single-space
    ''' SursaPret, with no database write.
    ''' </summary>
    Private Sub tsmi_Manopera_ReinitializareCulori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_ReinitializareCulori.Click
        Dim linie As DataGridViewRow
        Dim tmpLinieResursa As dsLista_2012.ManoperaRow
        For Each linie In dgv_Manopera.SelectedRows
            tmpLinieResursa = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
            tmpLinieResursa.SursaPret = " "
            tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        Next
    End Sub

    ''' <summary>
    ''' Follows the same steps as the material deletion: one shared connection and command for all
    ''' selected rows, then removal of the rows flagged in DeSters once the connection is closed.
    ''' </summary>
    Private Sub tsmi_Manopera_Stergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Stergere.Click
        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim cmdUpdate As New SqlClient.SqlCommand("", conn)
        Try

            Dim linie As DataGridViewRow
            Dim tmpLinieResursa As dsLista_2012.ManoperaRow
            For Each linie In dgv_Manopera.SelectedRows
                tmpLinieResursa = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                utilListePreturi_2012.StergereManoperaResursa(cmdUpdate, _coduriDeviz, _coduriDecont, _
                                                 tmpLinieResursa, _tipLista, _tipActualizare)
                tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            Next
        Finally
            conn.Close()
        End Try
        For Each linie As dsLista_2012.ManoperaRow In _dtManopera.Select("DeSters")
            linie.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Follows the same steps as the material replacement, using the ReinlocuireManopera search
    ''' mode and InlocuireManoperaInDeviz. The replacement code comes from the dialog's current
    ''' result row.
    ''' </summary>
    Private Sub tsmi_Manopera_Inlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Manopera_Inlocuire.Click
        If dgv_Manopera.CurrentRow Is Nothing Then Exit Sub
        ' The position is read from gridCurent before the refill rebinds the grid, so the same
        ' index can be selected afterwards.
        Dim crtRow As Integer = gridCurent.CurrentRow.Index
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance( _
                                                   enum_TipAdaugareResursa.ReinlocuireManopera, _
                                                   Nothing, _
                                                   True, _
                                                   True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim resursaInlocuitoare As dsDeviz.CautareResurseRow = DirectCast(DirectCast(frm.dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)

            Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            conn.Open()
            Dim cmdUpdate As New SqlClient.SqlCommand("", conn)
            Try

                Dim linie As DataGridViewRow
                Dim tmpLinieManopera As dsLista_2012.ManoperaRow
                For Each linie In dgv_Manopera.SelectedRows
                    tmpLinieManopera = CType(CType(linie.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                    utilListePreturi_2012.InlocuireManoperaInDeviz(cmdUpdate, _coduriDeviz, _coduriDecont, _
                                                                   tmpLinieManopera, _tipLista, _tipActualizare, resursaInlocuitoare.codResursa)
                    tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
                Next
            Finally
                conn.Close()
            End Try

        End If
        Reactivare_AlwaysOnTop_Caracteristici()
        ' The labour grid is refilled from the database whether or not the dialog returned OK, and
        ' then the remembered index is selected again.
        FillManopera()
        utilControale.selectLinieInGrid(gridCurent, crtRow)
    End Sub

#End Region 'Context Meniu

#End Region 'Date Manopera

End Class
