' Writes each edit made in the dgvListaPreturiManopera grid back to the _denumTabelResursaTMP
' table, also handles the row commands that open frmResursaBeneficiar or copy quantities, and
' cleans values before they reach _dtManopera. The CellValueChanged handler picks a branch by the
' edited column's Name. Each branch builds an UPDATE from the bound ManoperaRow, limited to that
' row's codResursa and to the codDeviz list from getCoduriDeviz. The ColumnChanging handler runs
' first, whenever a value is assigned to a _dtManopera row, so every branch sees a currency, date
' or UM that is already normalised. Because of Option Compare Text, every string comparison made
' with = or <> in this file ignores case, including the column-name checks and the Moneda against
' MonedaDecontare check.
Option Compare Text

Imports System.Data.DataTableExtensions
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Imports DevizeGeneral.utilDeviz
Imports DevizeGeneral.dbDevizInitializari
Imports DevizeGeneral.frmInitializari
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDataGridView
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilListePreturi
Imports GarneTo.Utilitare.utilExportOferte
Imports GarneTo.Utilitare.utilModul
Imports GarneTo.Utilitare.utilTreeView
Imports GarneTo.PMClase.Initializari
Imports GarneTo.PMClase.utilInvestitii
Imports GarneTo.PMClase.utilDeviz
Imports GarneTo.PMClase.dbDeviz
Imports GarneTo.ConstructPM
Imports GarneTo.PMClase.extinsDataSet
Imports GarneTo.PMClase.IndexuriExt
Imports GarneTo.Utilitare.utilFormatareControale
Imports GarneTo.Utilitare.UtilExcel
Imports GarneTo.Utilitare.dsListaPreturi
Imports GarneTo.Utilitare.str_IndexuriPreturi
Imports GarneTo.Constante

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Manopera"

    ''' <summary>
    ''' When the enabled flag is False the handler returns at once, so the edit writes nothing, is
    ''' not copied to other selected cells, and does not reach EnableBtnSalvare or populeazaSumare.
    ''' </summary>
    Private Sub dgvListaPreturiManopera_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvListaPreturiManopera.CellValueChanged
        If Not _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled Then Exit Sub
        ' Header cells report an index of -1, so edits in a header never run any branch.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub

        Dim denumCol As String = dgvListaPreturiManopera.Columns(e.ColumnIndex).Name
        ' Editing the price or its currency saves the row's price as a reference price and sets
        ' the offer and index marker columns to 0 in every matching temp row.
        If denumCol = dgvtbcManopera_Pret.Name Or _
            denumCol = dgvtbcManopera_Moneda.Name Then
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            ' The returned string is pasted as is inside IN(...), so it must already be a
            ' comma-separated list of codDeviz values.
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            ' The row's current Data is kept unless the PretManual_ModificareDataPret setting asks
            ' for a different price date.
            Dim dataPretManual As DateTime = selectedRow.Data
            Dim strUpdate As String
            If SetariFormatare.PretManual_ModificareDataPret Then
                ' There is no Case Else, so any other setting value keeps the row's own Data.
                Select Case SetariFormatare.PretManual_tipSetDataPret
                    Case TipSetarePret.Azi : dataPretManual = Today
                    ' Takes the latest Data among all the devize in the current code list.
                    Case TipSetarePret.DataDeviz : dataPretManual = getDateValue(executeScalar( _
                                                "SELECT MAX(Data) FROM Deviz WHERE codDeviz IN(" & sirCoduriDeviz & ")"))
                    Case TipSetarePret.AfisareManuala : dataPretManual = SetariFormatare.PretManual_DataPret
                End Select
            End If
            ' The UPDATE saves PretUnitar and Moneda as they now stand in the bound row, together
            ' with the date chosen above and the row's DataSetarePret.
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET   PretUnitar=" & VirgulaInPunctDec(getDecimalValue(selectedRow("PretUnitar"))) & vbCrLf & _
                        "       , Moneda='" & OptimizareStrForSql(selectedRow("Moneda").ToString, True) & "'" & vbCrLf & _
                        "       , Data=" & DataInString(dataPretManual) & vbCrLf & _
                        "       , DataSetarePret=" & DataInString(getDateValue(selectedRow("DataSetarePret"))) & vbCrLf & _
                        "       , SursaPret='" & utilListePreturi.SursaPret.PretReferinta.ToString & "'" & vbCrLf & _
                        "       , ConsultOfertaMat = 0" & vbCrLf & _
                        "       , OfertaNoua = 0" & vbCrLf & _
                        "       , PretManoperaNou = 0" & vbCrLf & _
                        "       , PretUtilajNou = 0" & vbCrLf & _
                        "       , IndexPretReferinta = 0" & vbCrLf & _
                        "       , codPretSursa = 0 " & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow("codResursa").ToString & " " & vbCrLf & _
                        "       AND codDeviz IN(" & sirCoduriDeviz & ")"
            ' The WHERE clause also matches Cod, DenumireAlternativa and UM, so only temp rows
            ' with the same identity as the grid row are changed. None of these three columns is
            ' the one being edited here.
            strUpdate &= vbCrLf & "       AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'" & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))

            ' Puts the same source and date into the in-memory row so the grid matches the
            ' database without a reload. The Data assignment passes through
            ' _dtManopera_ColumnChanging.
            selectedRow.SursaPret = utilListePreturi.SursaPret.PretReferinta.ToString
            selectedRow.Data = dataPretManual

        ElseIf denumCol = dgvtbcManopera_DataPret.Name Then
            ' A price date edit copies both DataSetarePret and Data from the row, and leaves the
            ' price and source columns alone.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String

            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET   DataSetarePret=" & DataInString(getDateValue(selectedRow("DataSetarePret"))) & vbCrLf & _
                        "       , Data = " & DataInString(getDateValue(selectedRow("Data"))) & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow("codResursa").ToString & " " & vbCrLf & _
                        "       AND codDeviz IN(" & sirCoduriDeviz & ")"
            strUpdate &= vbCrLf & "       AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'" & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))

        ElseIf denumCol = dgvtbcManopera_Denumire.Name Or _
            denumCol = dgvtbcManopera_DenumireAlternativa.Name Then
            ' DenumireAlternativa is left out of this WHERE clause because it may be the value
            ' just edited, which the temp table does not hold yet. Cod and UM still identify the
            ' rows.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET Denumire='" & OptimizareStrForSql(selectedRow("Denumire").ToString, True) & "'" & vbCrLf & _
                        "       , DenumireAlternativa='" & OptimizareStrForSql(selectedRow("DenumireAlternativa").ToString, True) & "'" & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow.codResursa & vbCrLf & _
                        "       AND codDeviz IN(" & sirCoduriDeviz & ")"
            strUpdate &= vbCrLf & "       AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & vbCrLf & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))

        ElseIf denumCol = dgvtbcManopera_UM.Name Then
            ' UM is left out of the WHERE clause for the same reason. By this point the new UM is
            ' at most 20 characters long, because _dtManopera_ColumnChanging trims it.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET UM='" & OptimizareStrForSql(selectedRow("UM").ToString, True) & "'" & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow.codResursa & _
                        " AND codDeviz IN(" & sirCoduriDeviz & ")"
            strUpdate &= " AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & _
                        " AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))

        ElseIf denumCol = dgvtbcManopera_Cod.Name Then
            ' Cod is left out of the WHERE clause because the row already holds the new code.
            ' DenumireAlternativa and UM identify the rows.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET Cod ='" & OptimizareStrForSql(selectedRow("Cod").ToString, True) & "'" & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow.codResursa & vbCrLf & _
                        "       AND codDeviz IN(" & sirCoduriDeviz & ")"
            strUpdate &= vbCrLf & "       AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'" & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))

        ElseIf denumCol = dgvtbcManopera_Cantitate.Name Then
            ' A quantity edit rewrites only Cantitate. All three identity columns stay in the
            ' WHERE clause.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET Cantitate = " & VirgulaInPunctDec(getDecimalValue(selectedRow("Cantitate"))) & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow.codResursa & vbCrLf & _
                        "       AND codDeviz IN(" & sirCoduriDeviz & ")"
            strUpdate &= vbCrLf & "       AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'" & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))

        ElseIf denumCol = dgvtbcManopera_PretDecontare.Name OrElse denumCol = dgvtbcManopera_MonedaDecontare.Name OrElse denumCol = dgvtbcManopera_DataDecontare.Name Then
            ' Any change to the settlement price, currency or date recomputes ProcentActualizare
            ' before saving.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String
            ' When the row has no settlement currency yet, it takes the base currency. That
            ' assignment also passes through the euro/lei normalisation.
            If Not selectedRow.IsMonedaNull AndAlso selectedRow.IsMonedaDecontareNull Then
                selectedRow.MonedaDecontare = selectedRow.Moneda
            End If
            ' For different currencies the percent compares the PretUnitarIn prices. For the same
            ' currency it compares PretUnitar prices. Example: PretUnitar 50 and
            ' PretUnitarDecontare 60 give 60 / 50 * 100 = 120. A zero base gives 0 instead of
            ' dividing by zero.
            If selectedRow.Moneda <> selectedRow.MonedaDecontare Then
                If selectedRow.PretUnitarIn <> 0 Then
                    selectedRow.ProcentActualizare = _
                        selectedRow.PretUnitarInDecontare / selectedRow.PretUnitarIn * 100
                Else
                    selectedRow.ProcentActualizare = 0
                End If
            Else
                If selectedRow.PretUnitar <> 0 Then
                    selectedRow.ProcentActualizare = _
                        selectedRow.PretUnitarDecontare / selectedRow.PretUnitar * 100
                Else
                    selectedRow.ProcentActualizare = 0
                End If
            End If
            ' AcceptChanges marks every row of _dtManopera as unchanged, not only this one. The
            ' DataSetarePretDecontare assignment on the next line comes after it, so that change
            ' stays pending on the row.
            _dtManopera.AcceptChanges()
            selectedRow.DataSetarePretDecontare = Today
            ' Saves the settlement price, currency, date and the recomputed percent, stamps
            ' today's date as the settlement price date, and records the source as a reference
            ' price with the offer and index markers set to 0.
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                       "   SET   PretUnitarDecontare=" & VirgulaInPunctDec(getDecimalValue(selectedRow("PretUnitarDecontare"))) & vbCrLf & _
                       "       , MonedaDecontare='" & OptimizareStrForSql(selectedRow.MonedaDecontare, True) & _
                       "'       , DataDecontare = " & DataInString(getDateValue(selectedRow("DataDecontare"))) & vbCrLf & _
                       "       , DataSetarePretDecontare=" & DataInString(selectedRow.DataSetarePretDecontare) & vbCrLf & _
                       "       , SursaPretDecontare='" & utilListePreturi.SursaPret.PretReferinta.ToString & "'" & vbCrLf & _
                       "       , ConsultOfertaMat = 0" & vbCrLf & _
                       "       , OfertaNoua = 0" & vbCrLf & _
                       "       , PretManoperaNou = 0" & vbCrLf & _
                       "       , PretUtilajNou = 0" & vbCrLf & _
                       "       , IndexPretReferintaDecontare = 0" & vbCrLf & _
                       "       , codPretSursaDecontare = 0 " & vbCrLf & _
                       "       , ProcentActualizare = " & VirgulaInPunctDec(selectedRow.ProcentActualizare) & vbCrLf & _
                       "   WHERE codResursa=" & selectedRow("codResursa").ToString & vbCrLf & _
                       "       AND codDeviz IN(" & sirCoduriDeviz & ")"
            strUpdate &= "       AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'" & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))
        ElseIf denumCol = dgvtbcManopera_ProcentActualizare.Name Then
            ' Editing the percent derives the settlement price as percent * base / 100. The base
            ' is PretUnitarIn when the two currencies differ and PretUnitar otherwise. Example:
            ' 110 percent of a base of 200 gives 220.
            Dim drv As DataRowView = dgvListaPreturiManopera.Rows(e.RowIndex).DataBoundItem
            Dim selectedRow As dsListaPreturi.ManoperaRow = drv.Row
            Dim sirCoduriDeviz As String = getCoduriDeviz()
            Dim strUpdate As String
            Dim pretBaza As Decimal = getDecimalValue(selectedRow("PretUnitar"))
            If Not selectedRow.IsMonedaDecontareNull AndAlso selectedRow("Moneda").ToString <> selectedRow.MonedaDecontare Then
                pretBaza = getDecimalValue(selectedRow("PretUnitarIn"))
            End If
            ' Unlike the other branches, this UPDATE also requires Tip = 2, so temp rows with any
            ' other Tip keep their settlement price.
            strUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                        "   SET   PretUnitarDecontare=" & VirgulaInPunctDec( _
                        getDecimalValue(selectedRow("ProcentActualizare")) * pretBaza / 100) & vbCrLf & _
                        "       , ProcentActualizare =" & VirgulaInPunctDec( _
                        getDecimalValue(selectedRow("ProcentActualizare"))) & vbCrLf & _
                        "   WHERE codResursa=" & selectedRow.codResursa & " " & vbCrLf & _
                        "       AND codDeviz IN(" & sirCoduriDeviz & ")" & vbCrLf & _
                        "       AND Tip = 2"
            strUpdate &= vbCrLf & "       AND Cod='" & OptimizareStrForSql(selectedRow.Cod.ToString, False) & "'" & vbCrLf & _
                        "       AND DenumireAlternativa='" & OptimizareStrForSql(selectedRow.DenumireAlternativa.ToString, False) & "'" & _
                        "       AND UM='" & OptimizareStrForSql(selectedRow.UM.ToString, False) & "'"
            executeNonQuery(strUpdate, New SqlConnection(dataBaseConnectionString))
            ' Writes the derived price into the in-memory row so the grid shows what was just
            ' saved.
            selectedRow.PretUnitarDecontare = selectedRow.ProcentActualizare * pretBaza / 100
        End If
        ' With more than one cell selected, the new value is copied into every selected cell in
        ' the same column. Selected cells in other columns are ignored.
        If dgvListaPreturiManopera.SelectedCells.Count > 1 Then
            If Not _ModificareAlteColoaneManopera Then
                ' Each copied cell value raises this handler again, and that call saves its own
                ' row through the branch above. The flag makes those nested calls skip this copy
                ' block, so the copying does not start over. Finally clears the flag even if one
                ' of those saves throws.
                _ModificareAlteColoaneManopera = True
                Try
                    Dim valoareNoua = dgvListaPreturiManopera.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    For Each cel As DataGridViewCell In dgvListaPreturiManopera.SelectedCells
                        If cel.ColumnIndex = e.ColumnIndex Then cel.Value = valoareNoua
                    Next
                Finally
                    _ModificareAlteColoaneManopera = False
                End Try
            End If
        End If
        ' Reached for every edited column, including columns that match no branch above.
        EnableBtnSalvare()
        populeazaSumare()
    End Sub

    Private Sub tsmiUtilizareManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Builds the codes of the selected tree node and all its parent structures. Example:
        ' parents "3,7" and node 12 give "3,7,12". The IIf stops a leading comma when there are no
        ' parents.
        Dim cod As Long = trvDevize.SelectedDataSourceNode.codNod
        Dim coduriParinti As String = getCoduriStructuriParinte(cod.ToString, Nothing)
        coduriParinti &= IIf(coduriParinti = "", "", ",").ToString & cod.ToString
        ' The beneficiary is the structure in that chain whose Nivel is 100.
        Dim codBeneficiar As Long = CLng(executeScalar( _
            "SELECT codStructura FROM Structura WHERE codStructura IN (" & coduriParinti & ") AND Nivel=100", _
            New SqlConnection(dataBaseConnectionString)))
        ' Opens one modal frmResursaBeneficiar per selected row, one after another. The
        ' AlwaysOnTop settings are turned off around each dialog and turned back on after it
        ' closes.
        For Each gvr As DataGridViewRow In dgvListaPreturiManopera.SelectedRows
            Dim codResursa As Long = DirectCast(DirectCast(gvr.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow).codResursa
            Dim f = New frmResursaBeneficiar(codBeneficiar, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.UtilizareResursa)
            Dezactivare_AlwaysOnTop_Caracteristici()
            f.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next
    End Sub


    ''' <summary>
    ''' Sets CantitateBeneficiar to Cantitate in Link_GrupResursa_Resursa for every selected
    ''' resource across all the current devize, inside one transaction.
    ''' </summary>
    Private Sub tsmiManoperaBeneficiarComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sirCoduriDeviz As String = getCoduriDeviz()
        Dim sqlConnTrans As New SqlConnection(dataBaseConnectionString)
        sqlConnTrans.Open()
        Dim sqlTrans As SqlTransaction = sqlConnTrans.BeginTransaction
        Try
            For Each gvr As DataGridViewRow In dgvListaPreturiManopera.SelectedRows
                Dim rowListaPreturi As dsListaPreturi.ManoperaRow = DirectCast(DirectCast(gvr.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)
                Dim SQLupdate As String = _
                    "UPDATE Link_GrupResursa_Resursa SET CantitateBeneficiar = Cantitate " & vbCrLf & _
                    "WHERE codDeviz IN (" & sirCoduriDeviz & ")" & _
                    " AND codResursa = " & rowListaPreturi.codResursa.ToString
                executeNonQuery(SQLupdate, sqlConnTrans, sqlTrans)
            Next
            ' Commits only after every selected row has been updated. If any update throws, the
            ' Finally block rolls back the whole batch and the exception still propagates.
            sqlTrans.Commit()
        Finally
            ' After a successful Commit this Rollback throws, and the empty Catch swallows that
            ' exception. The connection is closed on both paths.
            Try
                sqlTrans.Rollback()
            Catch
            End Try
            sqlConnTrans.Close()
        End Try
    End Sub

    Private Sub tsmiManoperaBeneficiarPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the Utilizare command, this one passes the selected tree node itself rather than
        ' its Nivel 100 ancestor, and opens the dialog with the ResursaBeneficiar reason.
        Dim codObiectSelectat As Long = trvDevize.SelectedDataSourceNode.codNod
        For Each gvr As DataGridViewRow In dgvListaPreturiManopera.SelectedRows
            Dim codResursa As Long = DirectCast(DirectCast(gvr.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow).codResursa
            Dim f = New frmResursaBeneficiar(codObiectSelectat, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.ResursaBeneficiar)
            Dezactivare_AlwaysOnTop_Caracteristici()
            f.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next
    End Sub

    ''' <summary>
    ''' Runs before any assignment to a _dtManopera column, whether it comes from the grid or from
    ''' code, and may replace the proposed value.
    ''' </summary>
    Private Sub _dtManopera_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtManopera.ColumnChanging
        Dim denumCol As String = e.Column.ColumnName
        If denumCol = _dtManopera.MonedaColumn.ColumnName OrElse denumCol = _dtManopera.MonedaDecontareColumn.ColumnName Then
            ' Any currency text that starts with "eu", in any case, becomes "euro". Everything
            ' else, including Nothing or an empty value, becomes "lei". For example "EUR" gives
            ' "euro" and "RON" gives "lei".
            If Not (e.ProposedValue Is Nothing) AndAlso e.ProposedValue.ToString.ToLower.StartsWith("eu") Then
                e.ProposedValue = "euro"
            Else
                e.ProposedValue = "lei"
            End If
        ElseIf denumCol = _dtManopera.DataColumn.ColumnName OrElse denumCol = _dtManopera.DataDecontareColumn.ColumnName Then
            Dim parseDataTimpCurent As DateTime
            ' A date text that cannot be parsed is replaced by the column's current value, so the
            ' bad edit is dropped without an error.
            If Not DateTime.TryParse(e.ProposedValue.ToString, parseDataTimpCurent) Then
                e.ProposedValue = e.Row(e.Column.ColumnName)
            End If
        ElseIf denumCol = _dtManopera.UMColumn.ColumnName AndAlso e.ProposedValue.ToString.Length > 20 Then
            ' A UM longer than 20 characters keeps only its first 20 characters. For example, a
            ' 25-character unit is cut to 20.
            e.ProposedValue = e.ProposedValue.ToString.Substring(0, 20)
        End If
    End Sub

#End Region
End Class
