' Writes edits made in the equipment price grid back to the temporary resource table named by
' _denumTabelResursaTMP, one UPDATE per edited cell. Each UPDATE matches the grid row by
' codResursa, the estimate codes from getCoduriDeviz and the Cod, DenumireAlternativa and UM
' columns. When several cells are selected, the handler copies the edited value down the same
' column. It uses the _ModificareAlteColoaneUtilaj flag so that this copying does not start again
' from inside itself. After each edit it refreshes the save button, the supplier list and the
' totals. pretulMeuUtilaje applies one price from a dialog to every selected row inside a single
' transaction and then reloads the grid.
Option Compare Text
Option Strict Off

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region " Variabile "

#End Region

#Region " Modificare-Utilaje "

    ''' <summary>
    ''' Branches on the name of the edited column, not its index, so reordering the grid columns
    ''' does not change which UPDATE runs.
    ''' </summary>
    Private Sub dgvListaPreturiUtilaj_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvListaPreturiUtilaj.CellValueChanged        '_CellValueChanged_Main
        ' When the form clears this flag, cell changes made by code reach neither the database nor
        ' the totals.
        If Not _dgvListaPreturiUtilaj_CellValueChanged_HandlerEnabled Then Exit Sub
        ' Header cells report a negative index, and Columns(-1) or Rows(-1) would throw.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub

        ' Only the price/currency branch can set this; it makes the handler reload the supplier
        ' list after the update.
        Dim CreareFurnizorNou As Boolean = False
        Select Case dgvListaPreturiUtilaj.Columns(e.ColumnIndex).Name
            Case dgvtbcUtilaj_Pret.Name, dgvtbcUtilaj_Moneda.Name
                ' The bound item is a DataRowView over the typed Utilaj table, so the cast fails
                ' if the grid is bound to anything else.
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                ' The returned text is inserted as-is into IN(...), so every UPDATE below touches
                ' only rows of those estimates.
                Dim coduriDeviz As String = getCoduriDeviz()

                ' The price date starts as the row's own date and is replaced only when the
                ' manual-price settings ask for it.
                Dim ttDataPret As DateTime = row.Data
                If SetariFormatare.PretManual_ModificareDataPret Then
                    Select Case SetariFormatare.PretManual_tipSetDataPret
                        Case SetariFormatare.TipSetarePret.Fix
                            ttDataPret = Today
                        Case SetariFormatare.TipSetarePret.Max_Date_Devize
                            ' Takes the latest date among the estimates whose codes are in the
                            ' IN(...) list, converted through getDateValue.
                            ttDataPret = getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM Deviz WHERE codDeviz IN(" & coduriDeviz & ")"))
                        Case SetariFormatare.TipSetarePret.Manual
                            ttDataPret = SetariFormatare.PretManual_DataPret
                    End Select
                End If
                Dim ttFurnizor As String = row(DsListaPreturi1.Utilaj.FurnizorColumn.ColumnName).ToString
                If SetariFormatare.PretManual_ModificareFurnizor Then
                    ttFurnizor = SetariFormatare.PretManual_Furnizor
                    ' Single quotes are doubled for the DataTable filter, e.g. O'Neil becomes
                    ' Denumire='O''Neil'; a name not found locally marks the supplier as new.
                    If DsListaPreturi1.Furnizori.Select("Denumire='" & ttFurnizor.Replace("'", "''") & "'").Length = 0 Then
                        CreareFurnizorNou = True
                    End If
                End If

                Dim strSql As String
                ' Marks the price as set by hand and zeroes the offer and reference markers.
                ' DataSetarePret is always today, while Data carries the chosen price date.
                strSql = "   UPDATE " & _denumTabelResursaTMP & vbNewLine &
                         "   SET PretUnitar=" & utilDB.VirgulaInPunctDec(getDecimalValue(row("PretUnitar").ToString)) & vbNewLine &
                         "       , Moneda='" & utilDB.OptimizareStrForSql(row("Moneda").ToString, True) & "'" & vbNewLine &
                         "       , Furnizor='" & utilDB.OptimizareStrForSql(ttFurnizor, True) & "'" &
                         "       , DataSetarePret=" & DataInString(Today) & vbNewLine &
                         "       , Data = " & DataInString(ttDataPret) & vbNewLine &
                         "       , SursaPret='" & utilListePreturi.SursaPret.SETAT_MANUAL.ToString & "'" & vbNewLine &
                         "       , ConsultOfertaMat = 0" & vbNewLine &
                         "       , OfertaNoua = 0" & vbNewLine &
                         "       , PretManoperaNou = 0" & vbNewLine &
                         "       , PretUtilajNou = 0" & vbNewLine &
                         "       , IndexPretReferinta = 0" & vbNewLine &
                         "       , codPretSursa = 0 " & vbNewLine &
                         "   WHERE codResursa=" & CStr(row("codResursa").ToString) &
                         vbNewLine & "       AND codDeviz IN(" & coduriDeviz & ")"
                ' One grid row can stand for several table rows, one per estimate in the list. All
                ' rows that share these key values get the same update.
                strSql = strSql & vbNewLine & "       AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & vbNewLine & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "'" & "       AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)
                ' Mirrors the written source, supplier and date into the bound row so the grid
                ' matches the table without a reload.
                row.SursaPret = utilListePreturi.SursaPret.SETAT_MANUAL.ToString
                row.Furnizor = ttFurnizor
                row.Data = ttDataPret
            ' The grid has already stored the new date in the row, so the UPDATE reads it from
            ' row("Data") and stamps today as the setting date.
            Case dgvtbcUtilaj_DataPret.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()

                Dim strSql As String
                strSql = "   UPDATE " & _denumTabelResursaTMP & vbNewLine & "   SET   DataSetarePret=" & DataInString(Today) & vbNewLine & "       , Data = " & DataInString(getDateValue(row("Data"))) & vbNewLine & "   WHERE codResursa=" & CStr(row("codResursa").ToString) & vbNewLine & "       AND codDeviz IN(" & coduriDeviz & ")"
                strSql = strSql & vbNewLine & "       AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & vbNewLine & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "'" & "       AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)
            ' The row comes from sender, which is this same grid because the handler is wired only
            ' to dgvListaPreturiUtilaj.
            Case dgvtbcUtilaj_DenumirePartener.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()

                Dim strSql As String
                ' Changing the partner rewrites codPartener and Furnizor and clears the offer and
                ' reference markers, but leaves SursaPret and the price untouched.
                strSql = "   UPDATE " & _denumTabelResursaTMP & vbNewLine & "   SET        codPartener=" & getLongValue(row("codPartener")).ToString & "       , Furnizor='" & utilDB.OptimizareStrForSql(CStr(row("Furnizor").ToString), True) & "'" &
                         "       , ConsultOfertaMat = 0" &
                         "       , OfertaNoua = 0" &
                         "       , PretManoperaNou = 0" &
                         "       , PretUtilajNou = 0 " & vbNewLine &
                         "       , IndexPretReferinta = 0" &
                         "        , codPretSursa = 0" &
                         "    WHERE codResursa=" & row.codResursa.ToString &
                         " AND codDeviz IN(" & coduriDeviz & ")"
                strSql = strSql & "       AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "'" & "       AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)

            ' The WHERE clause leaves out DenumireAlternativa because it is one of the columns
            ' being written. The row already holds the new text, so matching on it could find no
            ' table rows.
            Case dgvtbcUtilaj_Denumire.Name, dgvtbcUtilaj_DenumireAlternativa.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()

                Dim strSql As String
                strSql = "   UPDATE " & _denumTabelResursaTMP & vbNewLine & "   SET Denumire='" & utilDB.OptimizareStrForSql(row.Denumire, True) & "'" & vbNewLine & "       , DenumireAlternativa = '" & utilDB.OptimizareStrForSql(row.DenumireAlternativa, True) & "' " & vbNewLine & "   WHERE codResursa=" & CStr(row.codResursa) & vbNewLine & "       AND codDeviz IN(" & coduriDeviz & ")"
                strSql = strSql & vbNewLine & "       AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & vbNewLine & "       AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)
            Case dgvtbcUtilaj_UM.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()

                Dim strSql As String
                ' The same rule applies here: UM is written, so only Cod and DenumireAlternativa,
                ' not UM, narrow the match.
                strSql = "   UPDATE " & _denumTabelResursaTMP & vbNewLine & "   SET UM='" & utilDB.OptimizareStrForSql(row.UM, True) & "'" & vbNewLine & "   WHERE codResursa=" & CStr(row.codResursa) & vbNewLine & "       AND codDeviz IN(" & coduriDeviz & ")"
                strSql = strSql & vbNewLine & "       AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & vbNewLine & " AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)

            Case dgvtbcUtilaj_Cod.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()

                Dim strSql As String
                ' Cod is the column being changed, so it is missing from the WHERE clause, which
                ' matches on DenumireAlternativa and UM instead.
                strSql = "   UPDATE " & _denumTabelResursaTMP & " " & vbNewLine & "   SET  Cod = '" & utilDB.OptimizareStrForSql(row("Cod").ToString, True) & "'" & vbNewLine & "   WHERE codResursa=" & CStr(row.codResursa) & vbNewLine & "       AND codDeviz IN(" & coduriDeviz & ")"
                strSql = strSql & vbNewLine & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "'" & "       AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)

            Case dgvtbcUtilaj_PretDecontare.Name, dgvtbcUtilaj_MonedaDecontare.Name, dgvtbcUtilaj_DataPretDecontare.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()
                ' A missing settlement currency takes the row's currency, so a row with only
                ' Moneda set counts as the same-currency case.
                If Not row.IsMonedaNull AndAlso row.IsMonedaDecontareNull Then row.MonedaDecontare = row.Moneda
                ' Different or missing currencies base the percentage on the PretUnitarIn values;
                ' equal currencies use PretUnitar. For example, PretUnitar 200 with
                ' PretUnitarDecontare 230 gives 230/200*100 = 115.
                If row.IsMonedaNull OrElse row.IsMonedaDecontareNull OrElse row.Moneda <> row.MonedaDecontare Then
                    ' A zero base price gives 0% instead of a division by zero.
                    If row.PretUnitarIn <> 0D Then
                        row.ProcentActualizare = row.PretUnitarInDecontare / row.PretUnitarIn * 100
                    Else
                        row.ProcentActualizare = 0D
                    End If
                Else
                    If row.PretUnitar <> 0D Then
                        row.ProcentActualizare = row.PretUnitarDecontare / row.PretUnitar * 100
                    Else
                        row.ProcentActualizare = 0D
                    End If
                End If
                ' Clears the pending-change state in _dtUtilaj after the computed percentage is
                ' set.
                _dtUtilaj.AcceptChanges()

                Dim strSql As String
                ' Writes the settlement price, currency, date and the recomputed percentage, and
                ' marks the settlement source as manual. The settlement reference fields and the
                ' offer markers are reset.
                strSql = "   UPDATE " & _denumTabelResursaTMP & vbNewLine & "   SET PretUnitarDecontare=" & utilDB.VirgulaInPunctDec(getDecimalValue(row("PretUnitarDecontare"))) & vbNewLine & "       , MonedaDecontare='" & utilDB.OptimizareStrForSql(CStr(row("MonedaDecontare").ToString), True) & "'" & vbNewLine & "       , DataDecontare = " & DataInString(getDateValue(row("DataDecontare"))) & vbNewLine & "       , DataSetarePretDecontare=" & DataInString(Today) & _
                         "       , SursaPretDecontare='" & utilListePreturi.SursaPret.SETAT_MANUAL.ToString & "'" & vbNewLine & "       , ConsultOfertaMat = 0" & vbNewLine & "       , OfertaNoua = 0" & vbNewLine & "       , PretManoperaNou = 0" & vbNewLine & "       , PretUtilajNou = 0" & vbNewLine & "       , IndexPretReferintaDecontare = 0" & vbNewLine & "       , codPretSursaDecontare = 0 " & vbNewLine & "       , ProcentActualizare = " & utilDB.VirgulaInPunctDec(getDecimalValue(row("ProcentActualizare"))) & vbNewLine &
                         "   WHERE codResursa=" & CStr(row("codResursa").ToString) & vbNewLine & "   AND codDeviz IN(" & coduriDeviz & ")"
                strSql = strSql & vbNewLine & " AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & vbNewLine & " AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "' AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(strSql, cnt)

            Case dgvtbcUtilaj_ProcentActualizare.Name
                Dim row As dsListaPreturi.UtilajRow = CType(CType(dgvListaPreturiUtilaj.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                Dim coduriDeviz As String = getCoduriDeviz()
                Dim strSql As String
                ' Derives the settlement price from the percentage and PretUnitar, e.g. 110% of 50
                ' gives 55. The UPDATE is limited to rows with Tip = 3.
                strSql = "   UPDATE " & _denumTabelResursaTMP & " " & vbNewLine &
                         "   SET   PretUnitarDecontare=" & utilDB.VirgulaInPunctDec(getDecimalValue(row("ProcentActualizare")) * getDecimalValue(row("PretUnitar")) / 100) & vbNewLine &
                         "       , ProcentActualizare = " & utilDB.VirgulaInPunctDec(getDecimalValue(row("ProcentActualizare"))) & vbNewLine &
                         "   WHERE codResursa=" & CStr(row.codResursa) & vbNewLine &
                         "       AND codDeviz IN(" & coduriDeviz & ") " & vbNewLine &
                         "       AND Tip = 3"
                strSql = strSql & vbNewLine & "   AND Cod='" & utilDB.OptimizareStrForSql(row.Cod.ToString, False) & "'" & vbNewLine & "   AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(row.DenumireAlternativa.ToString, False) & "'" & "   AND UM='" & utilDB.OptimizareStrForSql(row.UM.ToString, False) & "'"

                Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
                Dim rc As Long = utilDB.executeNonQuery(strSql, cnt)
                ' Repeats the same formula on the bound row so the grid shows the value the UPDATE
                ' wrote.
                row.PretUnitarDecontare = row.ProcentActualizare * row.PretUnitar / 100
                _dtUtilaj.AcceptChanges()
        End Select '_CellValueChanged_Main

        ' Fills the edited value into the other selected cells of the same column. Each assignment
        ' raises this handler again and runs its own UPDATE, while the flag keeps those nested
        ' calls from copying again.
        If dgvListaPreturiUtilaj.SelectedCells.Count > 1 AndAlso Not _ModificareAlteColoaneUtilaj Then
            _ModificareAlteColoaneUtilaj = True
            Try
                Dim valoareEditata As Object = dgvListaPreturiUtilaj.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                For Each cl As DataGridViewCell In dgvListaPreturiUtilaj.SelectedCells
                    If cl.ColumnIndex = e.ColumnIndex Then cl.Value = valoareEditata
                Next
            Finally
                ' Reset in Finally so a failed UPDATE during the copy does not leave propagation
                ' switched off for later edits.
                _ModificareAlteColoaneUtilaj = False
            End Try
        End If
        ' These refreshes also run for columns that match none of the branches above.
        EnableBtnSalvare()
        ' Reloads suppliers only after the UPDATE has stored the new supplier name.
        If CreareFurnizorNou Then fillFurnizori()
        populeazaSumare()
    End Sub

    Private Sub pretulMeuUtilaje()
        ' SelectedRows holds only fully selected rows, so a selection of single cells ends here
        ' without opening the dialog.
        If dgvListaPreturiUtilaj.SelectedRows.Count = 0 Then Exit Sub
        Dim coduriDeviz As String = getCoduriDeviz()
        Dim frm As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretulmeuutilaj, "Pretul meu", "Introduceti un pret pentru utilaj!")
        ' Turns off the always-on-top behavior so the modal dialog is not hidden. It is turned
        ' back on both after OK and at the end, so it is restored on every path.
        Dezactivare_AlwaysOnTop_Caracteristici()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
            cnt.Open()
            ' All selected rows are updated in one transaction, so either every row gets the new
            ' price or none does.
            Dim trans As SqlTransaction = cnt.BeginTransaction
            Try
                Dim denColDec As String = ""
                ' For settlement lists the suffix redirects the price, currency, setting date,
                ' source and reference columns, e.g. PretUnitar becomes PretUnitarDecontare. The
                ' offer marker columns keep their names.
                If _tipLista = enum_TipEditor.ListaMaterialeSiManoperaPentruDecont Then denColDec = "Decontare"
                For Each row As DataGridViewRow In dgvListaPreturiUtilaj.SelectedRows
                    Dim rowDs As dsListaPreturi.UtilajRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)

                    Dim strSql As String = "UPDATE " & _denumTabelResursaTMP & " SET PretUnitar" & denColDec & "=" & utilDB.VirgulaInPunctDec(frm.Suma) & _
                                           ", Moneda" & denColDec & "='" & utilDB.OptimizareStrForSql(CStr(frm.Moneda), True) & "', DataSetarePret" & denColDec & "=" & DataInString(Today) & _
                                           ",  SursaPret" & denColDec & "='" & utilListePreturi.SursaPret.SETAT_MANUAL.ToString & "', ConsultOfertaMat = 0, OfertaNoua = 0, PretManoperaNou = 0, PretUtilajNou = 0, " & _
                                           " IndexPretReferinta" & denColDec & " = 0, codPretSursa" & denColDec & " = 0 " & _
                                           " WHERE codResursa=" & rowDs.codResursa.ToString & _
                                           " AND codDeviz IN(" & coduriDeviz & ")"
                    strSql = strSql & " AND Cod='" & utilDB.OptimizareStrForSql(rowDs.Cod.ToString, False) & "' AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(rowDs.DenumireAlternativa.ToString, False) & "' AND UM='" & utilDB.OptimizareStrForSql(rowDs.UM.ToString, False) & "'"
                    ' Each statement must carry trans because the connection already has an open
                    ' transaction.
                    utilDB.executeNonQuery(strSql, cnt, trans)
                Next
                ' The Rollback that follows also runs after a successful Commit. There it throws
                ' because the transaction is already complete, and the empty Catch swallows that
                ' exception.
                trans.Commit()
            Finally
                Try
                    ' When an update failed, this undoes the rows already written, and the
                    ' original exception still propagates after the connection closes.
                    trans.Rollback()
                Catch
                End Try
                cnt.Close()
            End Try
        End If
        Reactivare_AlwaysOnTop_Caracteristici()
        EnableBtnSalvare()
        ' The bound rows are not updated here, so the grid shows the new prices only after
        ' fillUtilaje reloads it.
        fillUtilaje()
    End Sub

#End Region

End Class
