' Backs the Transport and Utilaj grids of the price-list form. It loads transport rows from SQL
' into _dtTransport and draws them, and it turns menu clicks into deletes, replacements, manual
' prices and alternative names on the selected rows of gridCurent. Deletes and replacements share
' one open connection and one reused SqlCommand across all selected rows. The local rows are then
' changed or reloaded, and the save button is re-enabled through frmDeviz.PermitEditarePreturi.
' Automatic-price options are rebuilt from the registry into the Tag of the transport menu items
' on every fill, before the table expressions are set.
Option Compare Text
Option Explicit On
Option Strict On

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.Utilitare.dsLista_2012

Imports System.Data.SqlClient


Imports Microsoft.Office.Interop

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the selected Utilaj rows in two passes: first each row goes to the shared delete
    ''' helper through one command bound to a single opened connection, then the local rows are
    ''' removed.
    ''' </summary>
    Private Sub tsmi_Utilaj_Stergere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Stergere.Click
        'procedura de stergere
        Using conStergere As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            conStergere.Open()
            ' The command text starts empty; the helper is given the command for every row, so no
            ' new command or connection is made per row.
            Dim cmdStergere As New SqlCommand("", conStergere)

            For Each row As DataGridViewRow In Me.gridCurent.SelectedRows
                Dim rowTransport As UtilajRow = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, UtilajRow)
                utilListePreturi_2012.StergereUtilajResursa(cmdStergere, _coduriDeviz, _coduriDecont, rowTransport, _tipLista, _tipActualizare)
                Me.tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            Next

        End Using
        ' Select("DeSters") returns the rows whose DeSters flag is true. Deleting them only after
        ' the loop keeps the grid's SelectedRows collection unchanged while it is still being
        ' walked.
        For Each rowSters As UtilajRow In _dtUtilaj.Select("DeSters")
            rowSters.Delete()
        Next
    End Sub

    Private Sub tsmi_Utilaj_Inlocuire_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Inlocuire.Click
        ' Nothing happens without a current row, so the index read next has a row to refer to.
        If Me.dgv_Utilaj.CurrentRow Is Nothing Then Exit Sub

        ' The index is kept because FillUtilaj below rebuilds the grid; selectLinieInGrid then
        ' puts the cursor back on the same position.
        Dim rowIndexCurent As Integer = Me.gridCurent.CurrentRow.Index

        ' The dialog is opened with always-on-top turned off for the characteristics window. It is
        ' turned back on whether the dialog ends with OK or not.
        Dim frmAddArt As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.Utilaj, 0L, True, True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frmAddArt.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()

            ' The replacement is whichever search result is current in the dialog when OK is
            ' pressed; only its codResursa is passed on.
            Dim rowResursa As dsDeviz.CautareResurseRow = CType(CType(frmAddArt.dtgvRezultatCautare.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, dsDeviz.CautareResurseRow)

            Using conStergere As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
                conStergere.Open()
                Dim cmdStergere As New SqlCommand("", conStergere)

                For Each row As DataGridViewRow In Me.gridCurent.SelectedRows
                    Dim rowMaterial As UtilajRow = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, UtilajRow)

                    ' Every selected row is replaced by the same resource code, and all rows use
                    ' the one command object.
                    utilListePreturi_2012.InlocuireUtilajInDeviz(cmdStergere, _coduriDeviz, _coduriDecont, rowMaterial, _tipLista, _tipActualizare, rowResursa.codResursa)

                    Me.tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
                Next
            End Using
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        ' The reload runs even when the dialog was cancelled, so the grid is refreshed on either
        ' path.
        Me.FillUtilaj()
        utilControale.selectLinieInGrid(Me.gridCurent, rowIndexCurent)
    End Sub

#Region "Setare Pret automat utilaj"

    ''' <summary>
    ''' Builds settings for every selected line (tipLiniiGrid.Nesetat) that take the Actual price
    ''' from the Resursa source, and hands them with the current grid to the shared alias routine.
    ''' </summary>
    Private Sub tsmi_Utilaj_Alias_PreluareAutomata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Alias_PreluareAutomata.Click
        Dim parSet As New parametriSetarePretAutomat
        parSet.setTipSetarePret(parametriSetarePretAutomat.tipLiniiGrid.Nesetat, parametriSetarePretAutomat.tipPret.Actual, parametriSetarePretAutomat.tipSursaPret.Resursa)

        SeteazaAliasAutomatUtilaj(Me.gridCurent, parSet)
    End Sub

    ''' <summary>
    ''' For each selected row, looks up an alternative name in the resource table and copies it into
    ''' DenumireAlternativa.
    ''' </summary>
    Private Sub tsmi_Utilaj_Alias_Resetare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Utilaj_Alias_Resetare.Click
        Dim strWhere As String
        Dim strDenumire As String

        For Each row As DataGridViewRow In Me.gridCurent.SelectedRows
            Dim rowUtilaj As UtilajRow = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, UtilajRow)

            ' strWhere is cleared for each row before the helper gets it, and the query uses
            ' whatever the helper leaves in it, matched by name (dupaDenumire).
            strWhere = ""
            utilListePreturi_2012.get_Where_Utilaj_Identificare_In_Deviz(_coduriDeviz, _coduriDecont, rowUtilaj, strWhere, "", _tipLista, _tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.dupaDenumire)

            ' When _coduriDecont is non-empty the lookup reads ResursaDecont, otherwise Resursa.
            ' MAX(Denumire) yields one value even if several resources match.
            Dim sqlAlias As String = "   SELECT MAX(Denumire) AS Denumire " & vbCrLf & _
                "   FROM " & IIf(_coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R" & vbCrLf & _
                "   WHERE " & strWhere
            strDenumire = utilDB.executeScalar(sqlAlias).ToString
            ' An empty result leaves the row's current alternative name as it was.
            If strDenumire.Length > 0 Then
                rowUtilaj.DenumireAlternativa = strDenumire
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Asks once for a price and currency and writes them to every selected row; without a
    ''' selection no dialog is shown.
    ''' </summary>
    Private Sub tsmiPretulMeuPeSelectieUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeuPeSelectieUtilaj.Click
        If Me.gridCurent.SelectedRows.Count = 0 Then Exit Sub
        Dezactivare_AlwaysOnTop_Caracteristici()
        Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretulmeuutilaj, "Pretul meu", "Introduceti un pret pentru utilaj!")
        If msgCnt.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each row As DataGridViewRow In Me.gridCurent.SelectedRows
                Dim rowUtilaj As UtilajRow = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, UtilajRow)

                ' The column name is the price prefix joined to "Pret", so one line serves both
                ' price sets; a prefix of Decontare_ would address Decontare_Pret.
                rowUtilaj(Me.getPrefixColoanaPret & "Pret") = msgCnt.Suma
                rowUtilaj(Me.getPrefixColoanaPret & "Moneda") = msgCnt.Moneda
                ' True lets the manual-price routine also move the price date, following the
                ' user's settings.
                set_Data_TipPret_PretManual_Utilaj(rowUtilaj, True)

            Next
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    Private Sub tsmiPretulMeuCalculatUtilaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeuCalculatUtilaj.Click
        ' Show comes before Fill_Pret_Calculat. The window is modeless and bound to this form by
        ' getInstance, so this method returns at once.
        Dim frmCalc As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(Me)
        frmCalc.Show()
        frmCalc.Fill_Pret_Calculat()
    End Sub

#Region "Transport"


    ''' <summary>
    ''' Reloads the transport grid. It stops early, leaving the status text empty, when the resource
    ''' column tables cannot be filled. Timer checkpoints mark each stage.
    ''' </summary>
    Private Sub FillTransport()
        Me.stpNumarRes.Text = ""
        If utilListePreturi_2012.FillTabeleColoaneResurse(False) = False Then Exit Sub

        frmWinDocBase.frmCronometru_startCronometrare()

        frmWinDocBase.frmCronometru_timpIntermediar("obtin date necesare fill")

        Dim strSqlTransport As String = utilListePreturi_2012.getSQLFillTransportListaPreturi(_coduriDeviz, _coduriDecont, _tipLista, _tipActualizare)

        frmWinDocBase.frmCronometru_timpIntermediar("obtin string fill")

        Dim da As New SqlDataAdapter(strSqlTransport, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        ' The table is cleared before Fill so a reload replaces the rows instead of adding to the
        ' previous ones.
        _dtTransport.Clear()
        GarneTo.Utilitare.utilEdDev.resetExpressionsTabel(_dtTransport)
        da.Fill(_dtTransport)
        frmWinDocBase.frmCronometru_timpIntermediar("fill Transport")
        dgv_Transport.DataSource = _dtTransport
        ' Columns are generated after the DataSource is set, so they are built against the freshly
        ' bound table.
        utilListePreturi_2012.GenerareColoane(dgv_Transport, utilListePreturi_2012.tipTabel.Transport, _tipLista, _tipActualizare)
        frmWinDocBase.frmCronometru_timpIntermediar("generare coloane grid Transport")
        ' Each grid row is drawn by index; with zero rows the loop does not run.
        For i As Integer = 0 To dgv_Transport.RowCount - 1
            deseneazaLinie(dgv_Transport, utilListePreturi_2012.tipTabel.Transport, i)
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("desenare grid")

        ' With 12 loaded rows the status bar reads "Numar Transport : 12", and the same text ends
        ' the timer label.
        Me.stpNumarRes.Text = "Numar Transport : " & _dtTransport.Rows.Count
        frmWinDocBase.frmCronometru_timpIntermediar("setare numar Transport")

        ' Runs on every fill, replacing the automatic price settings held in the menu Tags, before
        ' the expressions: their AcceptChanges refreshes an open details window, which reads them.
        IncarcaSetariPretAutomatTransport()
        frmWinDocBase.frmCronometru_timpIntermediar("Incarca Setari Pret Automat Transport")

        SetareExpresiiTabel(utilListePreturi_2012.tipTabel.Transport)
        frmWinDocBase.frmCronometru_timpIntermediar("setare expresii Transport")
        frmWinDocBase.frmCronometru_stopCronometrare("fill grid " & Me.stpNumarRes.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds two settings objects, one for the Referinta source and one for Favorit, each stored
    ''' in its menu item's Tag. Both follow the same registry rules.
    ''' </summary>
    Private Sub IncarcaSetariPretAutomatTransport()
        Me.tsmi_Transport_Pret_Automat_Referinta.Tag = New parametriSetarePretAutomat
        DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat).setTipSetarePret( _
            parametriSetarePretAutomat.tipLiniiGrid.Nesetat, parametriSetarePretAutomat.tipPret.Actual, parametriSetarePretAutomat.tipSursaPret.Referinta)

        ' Price kinds are tested in the order Maxim, Mediu, Minim. The first flag set to true
        ' wins, and Actual is used when none is. If both Maxim and Minim are true, Maxim is taken.
        If Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Transport", "Maxim").ToString) Then
            Me.tsmi_Transport_Pret_Automat_Referinta_Maxim.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Maxim
        ElseIf Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Transport", "Mediu").ToString) Then
            Me.tsmi_Transport_Pret_Automat_Referinta_Mediu.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Mediu
        ElseIf Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Transport", "Minim").ToString) Then
            Me.tsmi_Transport_Pret_Automat_Referinta_Minim.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Minim
        Else
            Me.tsmi_Transport_Pret_Automat_Referinta_Actual.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Actual
        End If

        ' With date limiting on, the stored DataMin and DataMax bound the reference prices.
        ' Otherwise the range is widened to DateTime.MinValue through DateTime.MaxValue.
        If Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Transport", "Limitare data"), False) Then
            Me.tsmi_Transport_Pret_Automat_Referinta_LimitareData.Checked = True
            Dim dataMin As DateTime = Optim.getDateValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Transport", "DataMin"))
            Dim dataMax As DateTime = Optim.getDateValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Referinta Automat Transport", "DataMax"))
            DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat).setLimitare(parametriSetarePretAutomat.tipLimitare.Limitata, dataMin, dataMax)
        Else
            DirectCast(Me.tsmi_Transport_Pret_Automat_Referinta.Tag, parametriSetarePretAutomat).setLimitare(parametriSetarePretAutomat.tipLimitare.Nelimitata, DateTime.MinValue, DateTime.MaxValue)
        End If

        'favorit
        Me.tsmi_Transport_Pret_Automat_Favorit.Tag = New parametriSetarePretAutomat
        ' The Favorit settings start from Actual and are then adjusted by the same Maxim, Mediu,
        ' Minim and date checks under their own registry key.
        DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat).setTipSetarePret( _
               parametriSetarePretAutomat.tipLiniiGrid.Nesetat, parametriSetarePretAutomat.tipPret.Actual, parametriSetarePretAutomat.tipSursaPret.Favorit)

        If Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Transport", "Maxim").ToString) Then
            Me.tsmi_Transport_Pret_Automat_Favorit_Maxim.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Maxim
        ElseIf Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Transport", "Mediu").ToString) Then
            Me.tsmi_Transport_Pret_Automat_Favorit_Mediu.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Mediu
        ElseIf Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Transport", "Minim").ToString) Then
            Me.tsmi_Transport_Pret_Automat_Favorit_Minim.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Minim
        Else
            Me.tsmi_Transport_Pret_Automat_Favorit_Actual.Checked = True
            DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat)._tipPret = parametriSetarePretAutomat.tipPret.Actual
        End If

        ' Reads the Favorit date limit the same way; with the flag off the range again spans all
        ' dates.
        If Optim.getBoolValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Transport", "Limitare data"), False) Then
            Me.tsmi_Transport_Pret_Automat_Favorit_LimitareData.Checked = True
            Dim dataMin As DateTime = Optim.getDateValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Transport", "DataMin"))
            Dim dataMax As DateTime = Optim.getDateValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Pret Favorit Automat Transport", "DataMax"))
            DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat).setLimitare(parametriSetarePretAutomat.tipLimitare.Limitata, dataMin, dataMax)
        Else
            DirectCast(Me.tsmi_Transport_Pret_Automat_Favorit.Tag, parametriSetarePretAutomat).setLimitare(parametriSetarePretAutomat.tipLimitare.Nelimitata, DateTime.MinValue, DateTime.MaxValue)
        End If

    End Sub

    ''' <summary>
    ''' Marks a transport line as manually priced. The price date changes only when the global
    ''' setting allows it and setareData is true, but DataSetarePret is always set to today.
    ''' </summary>
    Public Sub set_Data_TipPret_PretManual_Transport(ByRef linie As TransportRow, ByVal setareData As Boolean)
        linie.SursaPret = SursaPret.PretManual_Transport.ToString
        If SetariFormatare.PretManual_ModificareDataPret And setareData Then
            ' Any other setting value leaves the price date untouched.
            Select Case SetariFormatare.PretManual_tipSetDataPret
                Case SetariFormatare.TipSetarePret.Azi : linie(Me.getPrefixColoanaPret & "DataPret") = Today
                ' Copies the line's own DataPretManual into the price-date column.
                Case SetariFormatare.TipSetarePret.DinPretul_Meu : linie(Me.getPrefixColoanaPret & "DataPret") = linie.DataPretManual
                Case SetariFormatare.TipSetarePret.DinSetari : linie(Me.getPrefixColoanaPret & "DataPret") = SetariFormatare.PretManual_DataPret
            End Select
        End If
        linie(Me.getPrefixColoanaPret & "DataSetarePret") = Today
    End Sub

    Private Sub dgv_Transport_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Transport.CellContentClick
        ' A negative index means a header cell was clicked, which has no data cell to toggle.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        With CType(sender, DataGridViewExport)
            Dim cell As DataGridViewCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
            If TypeOf cell Is DataGridViewCheckBoxCell Then
                ' Check-box cells are flipped by hand on content click, from the value read
                ' through getBoolValue.
                cell.Value = Not Optim.getBoolValue(cell.Value)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Edits made by the user are classified by bound column name. Option Compare Text makes that
    ''' match case-insensitive.
    ''' </summary>
    Private Sub dgv_Transport_ValoareEditataDeUtilizatorDinGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Transport.ValoareEditataDeUtilizatorDinGrid
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim linie As TransportRow = CType(CType(Me.dgv_Transport.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, TransportRow)
        Select Case Me.dgv_Transport.Columns(e.ColumnIndex).DataPropertyName
            Case _dtTransport.PretColumn.ColumnName, _dtTransport.MonedaColumn.ColumnName, _dtTransport.Decontare_PretColumn.ColumnName, _dtTransport.Decontare_MonedaColumn.ColumnName
                ' A change to a price or currency, plain or Decontare, marks the line manual and
                ' may move its price date.
                set_Data_TipPret_PretManual_Transport(linie, True)
            Case _dtTransport.DataPretColumn.ColumnName, _dtTransport.Decontare_DataPretColumn.ColumnName
                ' A change to the date itself marks the line manual but passes False, so the date
                ' the user typed is not overwritten.
                set_Data_TipPret_PretManual_Transport(linie, False)
        End Select
    End Sub

    Private Sub dgv_Transport_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv_Transport.CellPainting
        Handler_dgv_Transport_CellPainting(e)
    End Sub

    ''' <summary>
    ''' A single space replaces the price source on each selected row, dropping markers such as
    ''' PretManual_Transport set by the manual-price routine.
    ''' </summary>
    Private Sub tsmi_Transport_ReinitializareCulori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Transport_ReinitializareCulori.Click
        For Each r As DataGridViewRow In gridCurent.SelectedRows
            Dim rowRes As TransportRow = CType(CType(r.DataBoundItem, System.Data.DataRowView).Row, TransportRow)
            rowRes.SursaPret = " "
            Me.tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the selected transport rows the same way as the Utilaj delete: one shared command
    ''' for the helper calls, then removal of rows flagged DeSters.
    ''' </summary>
    Private Sub tsmi_Transport_Stergere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Transport_Stergere.Click
        'procedura de stergere
        Using conStergere As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            conStergere.Open()
            Dim cmdStergere As New SqlCommand("", conStergere)

            For Each row As DataGridViewRow In Me.gridCurent.SelectedRows
                Dim rowTransport As TransportRow = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, TransportRow)
                utilListePreturi_2012.StergereTransportResursa(cmdStergere, _coduriDeviz, _coduriDecont, rowTransport, _tipLista, _tipActualizare)
                Me.tsbtnSalvare_Enabled = frmDeviz.PermitEditarePreturi(_tipLista)
            Next

        End Using
        ' Runs after the connection is disposed; only rows whose DeSters flag is true are deleted
        ' from the table.
        For Each rowSters As TransportRow In _dtTransport.Select("DeSters")
            rowSters.Delete()
        Next
    End Sub

#End Region


End Class
