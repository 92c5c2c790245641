' Writes each edit made in the materials or freight price grid back to the temporary resource
' table, for every selected estimate that holds the same resource. A `Select Case` on the edited
' column's name builds one UPDATE, or for beneficiary quantity runs a transaction, and some
' branches also adjust the bound row first. When several cells of one column are selected, the new
' value is copied to them and each copy re-enters the handler. The single pending statement then
' runs, followed by a supplier refresh when needed and the summary refresh. `Option Compare Text`
' makes string comparisons here case-insensitive, so the currency test `.Moneda <>
' .MonedaDecontare` treats "eur" and "EUR" as equal.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsListaPreturi
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.frmWinDocBase

Partial Public Class frmLista
    Inherits Form

    ''' <summary>
    ''' One handler serves both grids, so the column names in the `Case` lists come from either
    ''' grid. It runs on every committed cell change, including the changes it makes to other
    ''' selected cells further down. Whatever SQL it builds is run only once, at the end, so each
    ''' branch only fills `strSqlUpdate` and changes the bound row.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvListaPreturiMateriale.CellValueChanged, dgvListaPreturiFraht.CellValueChanged
        ' Starts a timing measurement that is closed by `frmCronometru_stopCronometrare` on the
        ' last line, labelled as saving a material value.
        frmCronometru_startCronometrare()
        ' When this flag is False the edit is ignored completely: nothing is written, nothing is
        ' copied to other selected cells, and neither the save button nor the summary is
        ' refreshed.
        If Not _dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled Then Exit Sub
        ' A column or row index of -1 means a header cell, which has no bound `MaterialeRow` to
        ' read.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub
        ' `ModUpdatePret` asks for the supplier list to be reloaded after the write.
        ' `strSqlUpdate` left empty means the edited column needs no database write; columns that
        ' match no `Case` still reach the propagation and summary steps below.
        Dim ModUpdatePret As Boolean = False, strSqlUpdate$ = ""
        ' The edited column is matched by its `Name`. Each branch reaches the underlying
        ' `MaterialeRow` through `DataBoundItem` → `DataRowView.Row`, so the grid must be bound to
        ' a view of the `Materiale` table.
        Select Case CType(sender, DataGridView).Columns(e.ColumnIndex).Name
            ' A manual price or currency edit marks the price as manual, picks the price date and
            ' supplier from the settings, and clears the offer and reference fields. The bound row
            ' then gets the same source, supplier and date, so the grid shows what was written.
            Case dgvtbcMaterial_Pret.Name, dgvtbcMaterial_Moneda.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    ' `getCoduriDeviz` gives the comma-separated estimate codes used inside
                    ' `IN(...)`. Every grid row stands for the same resource across all of those
                    ' estimates, so one edit updates all of them.
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    Dim dtDataPret As Date = .Data
                    ' The price date keeps the row's current date unless the settings allow
                    ' changing it. When they do, the date becomes today, stays unchanged, becomes
                    ' the latest date among the selected estimates, or takes a fixed date from the
                    ' settings.
                    If SetariFormatare.PretManual_ModificareDataPret Then
                        Select Case SetariFormatare.PretManual_tipSetDataPret
                            Case SetariFormatare.TipSetarePret.DataCurenta
                                dtDataPret = Today
                            Case SetariFormatare.TipSetarePret.Neschimbata
                            Case SetariFormatare.TipSetarePret.MaxDataDevizCurent
                                ' Takes the maximum `Data` over all estimates in the current code
                                ' list. `getDateValue` converts the scalar result into the `Date`
                                ' used below.
                                dtDataPret = (getDateValue(executeScalar("SELECT MAX(Data) FROM Deviz WHERE codDeviz IN(" & sCoduriDeviz & ")")))
                            Case SetariFormatare.TipSetarePret.Valoare
                                dtDataPret = SetariFormatare.PretManual_DataPret
                        End Select
                    End If
                    ' Starts from the supplier already stored on the row; the settings may replace
                    ' it with a fixed supplier name.
                    Dim sFurnizor$ = .Item(DsListaPreturi1.Materiale.FurnizorColumn.ColumnName).ToString
                    If SetariFormatare.PretManual_ModificareFurnizor Then
                        sFurnizor = SetariFormatare.PretManual_Furnizor
                        ' Single quotes are doubled so the name can sit inside the
                        ' `DataTable.Select` filter literal. If the supplier is not yet in the
                        ' `Furnizori` table, the list is reloaded after the write by
                        ' `fillFurnizori`.
                        If DsListaPreturi1.Furnizori.Select("Denumire='" & Replace(sFurnizor, "'", "''") & "'").Length = 0 Then ModUpdatePret = True
                    End If
                    ' Besides the new price, currency, supplier and dates, the statement marks the
                    ' source as manual and sets the offer flags, reference index and source price
                    ' code to 0. Matching rows are found by resource code plus estimate list here,
                    ' then narrowed by code, alternative name and unit below.
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET        PretUnitar=" & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("PretUnitar"))) & _
                                     "       , Moneda='" & Replace(.Item("Moneda").ToString, "'", "''") & "'" & _
                                     "       , Furnizor='" & Replace(sFurnizor, "'", "''") & "'" & _
                                     "       , Data=" & DataInString(dtDataPret) & _
                                     "       , DataSetarePret=" & DataInString(Date.Today) & _
                                     "       , SursaPret='" & utilListePreturi.SursaPret.Manual.ToString & "'" & _
                                     "       , ConsultOfertaMat = 0" & _
                                     "       , OfertaNoua = 0" & _
                                     "       , PretManoperaNou = 0" & _
                                     "       , PretUtilajNou = 0 " & _
                                     "       , IndexPretReferinta = 0 " & _
                                     "       , codPretSursa = 0" & _
                                     "    WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    ' These three extra keys tell apart temp-table rows that share a resource code
                    ' but show as separate lines in the grid. Most branches below add the same
                    ' filter, leaving out a key only when that key is the value being edited.
                    strSqlUpdate &= " AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "' AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "' AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                    ' These assignments mirror on the bound row what the UPDATE writes. The price
                    ' and currency are already on the row from the edit itself.
                    .SursaPret = utilListePreturi.SursaPret.Manual.ToString
                    .Furnizor = sFurnizor
                    .Data = dtDataPret
                End With
            ' A price date edit writes only `Data`, taken straight from the bound row. The price
            ' source and offer flags are left as they are.
            Case dgvtbcMaterial_DataPret.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET         Data=" & DataInString(.Data) & _
                                     "   WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= " AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "' AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "' AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' A partner edit writes both the partner code and the supplier name from the row and
            ' clears the offer flags. Unlike the price branch, it does not change the price source
            ' or dates.
            Case dgvtbcMaterial_DenumirePartener.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET        codPartener=" & getLongValue(.Item("codPartener")).ToString & _
                                     "       , Furnizor='" & Replace(.Item("Furnizor").ToString, "'", "''") & _
                                     "'       , ConsultOfertaMat = 0" & _
                                     "       , OfertaNoua = 0" & _
                                     "       , PretManoperaNou = 0" & _
                                     "       , PretUtilajNou = 0 " & vbCrLf & _
                                     "       , IndexPretReferinta = 0 " & _
                                     "       , codPretSursa = 0" & _
                                     "    WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' Writes the ICPCAEN value with the usual three-key match. The next branch does the
            ' same for the settlement version of this value.
            Case dgvtbcMaterial_ICPCAEN.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET ICPCAEN = " & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("ICPCAEN"), 1)) & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            Case dgvtbcMaterial_ICPCAENDEcontare.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET ICPCAENDecontare = " & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("ICPCAENDecontare"), 1)) & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' The name columns of both grids share one statement that writes `Denumire` and
            ' `DenumireAlternativa` together. The WHERE leaves out `DenumireAlternativa`: the row
            ' already holds the new text, and matching on it would find none of the stored rows,
            ' which still have the old text.
            Case dgvtbcMaterial_Denumire.Name, dgvtbcMaterial_DenumireAlternativa.Name, dgvtbcFraht_DenumireAlternativa.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    ' The SET values pass `True` to `OptimizareStrForSql`, while the match filters
                    ' elsewhere pass `False`. The two modes are kept apart as the rest of the file
                    ' does.
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET          Denumire ='" & utilDB.OptimizareStrForSql(.Denumire, True) & _
                                     "'       , DenumireAlternativa = '" & utilDB.OptimizareStrForSql(.DenumireAlternativa, True) & _
                                     "'   WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' A unit edit leaves `UM` out of the WHERE for the same reason: the bound row already
            ' has the new unit, while the table still holds the old one.
            Case dgvtbcMaterial_UM.Name, dgvtbcFraht_UM.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET        UM='" & utilDB.OptimizareStrForSql(.UM, True) & _
                                     "'   WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & "'"
                End With
            ' A code edit matches on alternative name and unit but not on `Cod`, since the row's
            ' `Cod` is already the new value.
            Case dgvtbcMaterial_Cod.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET          cod ='" & utilDB.OptimizareStrForSql(.Item("Cod").ToString, True) & _
                                     "'   WHERE codResursa=" & .codResursa.ToString & _
                                     " AND codDeviz IN(" & sCoduriDeviz & ")"
                    strSqlUpdate &= "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' A weight edit writes `GreutateUnitar` only for `Tip = 1` rows. It also updates the
            ' transport entry of the same resource, whose `Greutate` is the unit weight divided by
            ' 1000: 2500 becomes 2.5.
            Case dgvtbcFraht_Greutate.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET        GreutateUnitar=" & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("GreutateUnitar"))) & _
                                     "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                    Dim filtruMijlToans$ = "codResursa=" & .codResursa
                    ' The filter runs twice, once to check that a transport row exists and once to
                    ' take the first match. If there are none, only the database is updated.
                    If DsListaPreturi1.MijlocTransport.Select(filtruMijlToans).Length > 0 Then
                        Dim rowTransport As MijlocTransportRow = DirectCast(DsListaPreturi1.MijlocTransport.Select(filtruMijlToans)(0), MijlocTransportRow)
                        ' `BeginEdit`/`EndEdit` apply the weight change as one edit on the
                        ' transport row.
                        rowTransport.BeginEdit()
                        rowTransport.Greutate = .GreutateUnitar / 1000
                        rowTransport.EndEdit()
                    End If
                End With
            ' A beneficiary quantity edit is not written as one value. It is spread over the
            ' estimates that use the resource, each estimate taking at most its own quantity. A
            ' value larger than the row's total quantity is refused and set back to 0 on the row,
            ' and nothing is written.
            Case dgvtbcMaterial_CantitateBeneficiar.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    If .CantitateBeneficiar > .Cantitate Then
                        Dezactivare_AlwaysOnTop_Caracteristici()
                        MessageBox.Show("Cantitatea beneficiar nu trebuie sa fie mai mare dacat cantitatea!")
                        Reactivare_AlwaysOnTop_Caracteristici()
                        .CantitateBeneficiar = 0
                    Else
                        ' The query returns each estimate holding the resource, as `Tip = 1` rows
                        ' whose unit is not '%'. Each comes with its own quantity, the `Pozitie`
                        ' of its parent structure when that parent has `Nivel` between 101 and
                        ' 1000 (otherwise 0), and its own `Pozitie`. Ordering by these two
                        ' positions sets the fill order.
                        Dim dtDeviz As New DataTable
                        strSqlUpdate = "SELECT D.codDeviz, R.Cantitate, ISNULL(Par.Pozitie, 0) AS PozOb, S.Pozitie AS PozDev" & vbCrLf & _
                                        "FROM (SELECT codStructura, Pozitie FROM Structura WHERE Nivel>100 AND Nivel < 1001) AS Par" & vbCrLf & _
                                        vbTab & "RIGHT JOIN Structura S ON Par.codStructura = S.codParinte INNER JOIN Deviz D ON" & vbCrLf & _
                                        vbTab & "S.codStructura = D.codStructura INNER JOIN " & _denumTabelResursaTMP & " R ON " & _
                                            "D.codDeviz = R.codDeviz " & vbCrLf & _
                                        "WHERE R.codResursa = " & .Item("codResursa").ToString & _
                                        " AND R.Tip = 1 AND R.UM<>'%' AND D.codDeviz IN (" & getCoduriDeviz & ")" & vbCrLf & _
                                        "ORDER BY PozOb, PozDev"
                        ' `Fill` runs on the closed connection. The connection is only opened
                        ' afterwards, to hold the transaction for the per-estimate UPDATEs.
                        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
                        Dim adp As New SqlClient.SqlDataAdapter(strSqlUpdate, cn)
                        adp.SelectCommand.CommandText = strSqlUpdate
                        adp.Fill(dtDeviz)
                        ' `valAlocat` is the amount still to give out, starting from the
                        ' beneficiary quantity just entered.
                        Dim valAlocat As Decimal = .CantitateBeneficiar
                        cn.Open()
                        Dim tr As SqlClient.SqlTransaction = cn.BeginTransaction
                        Try
                            ' Estimates are filled in position order. One that needs less than
                            ' what remains gets its full quantity; otherwise it gets all that
                            ' remains. With 15 to give out and estimates of 10, 8 and 4, the first
                            ' gets 10, the second gets 5, and the loop stops because 5 - 8 = -3.
                            ' The third keeps whatever value it had before.
                            For Each dr As DataRow In dtDeviz.Select("", "PozOb, PozDev")
                                If valAlocat > CDec(dr!Cantitate) Then
                                    ' This UPDATE and the one in the `Else` branch target a single
                                    ' estimate (`codDeviz =`), not the whole list. Both run on the
                                    ' shared connection and transaction, so all allocations commit
                                    ' together.
                                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                                    "   SET CantitateBeneficiar = " & utilDB.VirgulaInPunctDec(CDec(dr!Cantitate)) & vbCrLf & _
                                                    "   WHERE codresursa = " & CStr(.codResursa) & vbCrLf & _
                                                    "       AND codDeviz  = " & dr!codDeviz.ToString & vbCrLf & _
                                                    "       AND Tip = 1"
                                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                                    "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                                    "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                                    utilDB.executeNonQuery(strSqlUpdate, cn, tr)
                                Else
                                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                                    "   SET CantitateBeneficiar = " & utilDB.VirgulaInPunctDec(valAlocat) & vbCrLf & _
                                                    "   WHERE codresursa = " & CStr(.codResursa) & vbCrLf & _
                                                    "       AND codDeviz  = " & dr!codDeviz.ToString & vbCrLf & _
                                                    "       AND Tip = 1"
                                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                                    "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                                    "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                                    utilDB.executeNonQuery(strSqlUpdate, cn, tr)
                                End If
                                ' When the entered value is 0, nothing is subtracted and the loop
                                ' never exits early, so every returned estimate is set to 0. This
                                ' clears the previous allocation.
                                If valAlocat > 0 Then
                                    valAlocat -= CDec(dr!Cantitate)
                                    If valAlocat <= 0 Then Exit For
                                End If
                            Next
                            ' If a statement throws, `Commit` is skipped and the `Finally`
                            ' rollback undoes the writes already made. After a successful commit,
                            ' the same rollback call fails and the empty `Catch` discards the
                            ' error.
                            tr.Commit()
                        Finally
                            Try
                                tr.Rollback()
                            Catch
                            End Try
                            cn.Close()
                        End Try
                        ' The string is cleared because the allocation has already been saved.
                        ' Otherwise the final `executeNonQuery` would run the last per-estimate
                        ' UPDATE again, outside the transaction.
                        strSqlUpdate = ""
                    End If
                End With
            ' Writes the freight calculation string for `Tip = 1` rows of the selected estimates.
            Case dgvtbcFraht_stringCalculFraht.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET        StringCalcul ='" & utilDB.OptimizareStrForSql(.StringCalcul, True) & _
                                     "'" & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' Writes the material group name for `Tip = 1` rows of the selected estimates.
            Case dgvtbcFraht_DenumireGrupaMateriale.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET        DenumireGrupaMateriale ='" & utilDB.OptimizareStrForSql(.Item("DenumireGrupaMateriale").ToString, True) & _
                                     "'" & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' Writes the new quantity to the matching `Tip = 1` rows in every selected estimate.
            ' It does not spread the quantity the way the beneficiary branch does.
            Case dgvtbcMaterial_Cantitate.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET Cantitate = " & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("Cantitate"))) & _
                                     vbCrLf & "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' The two ICTP branches read the typed properties directly rather than going through
            ' `getDecimalValue`.
            Case dgvtbcMaterial_ICTP.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET ICTP = " & utilDB.VirgulaInPunctDec(.ICTP) & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            Case dgvtbcMaterial_ICTPDecontare.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET ICTPDecontare = " & utilDB.VirgulaInPunctDec(.ICTPDecontare) & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' A settlement price, currency or date edit recomputes `IndiceActualizare` as
            ' settlement price divided by base price. With price 50 and settlement price 60 in the
            ' same currency, the index is 1.2. A zero divisor gives 0 rather than an error.
            Case dgvtbcMaterial_PretUnitarDecontare.Name, dgvtbcMaterial_MonedaDecontare.Name, dgvtbcMaterial_dataDecontare.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz

                    ' A missing settlement currency is filled from the base currency, so the
                    ' comparison below treats it as the same currency.
                    If Not .IsMonedaNull AndAlso .IsMonedaDecontareNull Then .MonedaDecontare = .Moneda
                    ' When the currencies differ, the ratio uses the `PretUnitarIn` pair instead
                    ' of the `PretUnitar` pair.
                    If .Moneda <> .MonedaDecontare Then
                        If .PretUnitarIn <> 0 Then
                            .IndiceActualizare = .PretUnitarInDecontare / .PretUnitarIn
                        Else
                            .IndiceActualizare = 0
                        End If
                    Else
                        If .PretUnitar <> 0 Then
                            .IndiceActualizare = .PretUnitarDecontare / .PretUnitar
                        Else
                            .IndiceActualizare = 0
                        End If
                    End If
                    ' `AcceptChanges` marks every pending change in `_dtMateriale` as accepted.
                    ' The index just computed therefore no longer shows as a row modification.
                    _dtMateriale.AcceptChanges()

                    ' The settlement fields, the settlement date stamp, the manual settlement
                    ' source and the new index are written together. The settlement reference
                    ' fields and the offer flags are cleared.
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & _
                                     "   SET        PretUnitarDecontare=" & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("PretUnitarDecontare"))) & _
                                     "       , MonedaDecontare='" & utilDB.OptimizareStrForSql(.Item("MonedaDecontare").ToString, True) & "'" & _
                                     "       , DataDecontare = " & DataInString(getDateValue(.Item("DataDecontare"))) & _
                                     "       , DataSetarePretDecontare=" & DataInString(Date.Today) & _
                                     "       , SursaPretDecontare='" & utilListePreturi.SursaPret.Manual.ToString & "'" & _
                                     "       , IndexPretReferintaDecontare = 0 " & _
                                     "       , codPretSursaDecontare = 0 " & _
                                     "       , ConsultOfertaMat = 0" & _
                                     "       , OfertaNoua = 0" & _
                                     "       , PretManoperaNou = 0" & _
                                     "       , PretUtilajNou = 0 " & _
                                     "       , IndiceActualizare  = " & utilDB.VirgulaInPunctDec(.IndiceActualizare) & vbCrLf & _
                                     "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"

                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' A settlement supplier edit writes the settlement partner code and supplier name from
            ' the row. The settlement price source is left unchanged.
            Case dgvtbcMaterial_FurnizorDecontare.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET        codPartenerDecontare=" & CStr(getLongValue(.Item("codPartenerDecontare"))) & _
                                     "       , FurnizorDecontare='" & Replace(.Item("FurnizorDecontare").ToString, "'", "''") & "'" & _
                                     "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                     "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                     "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' All freight columns share one statement that rewrites every freight field from the
            ' row, whichever one was edited. This keeps the stored freight data consistent with
            ' the grid line.
            Case dgvtbcFraht_PretFraht.Name, dgvtbcFraht_MonedaFraht.Name, dgvtbcFraht_DataFraht.Name, _
                    dgvtbcFraht_MijlocTransport.Name, dgvtbcFraht_TipFraht.Name, dgvtbcFraht_ProprietateFraht.Name, _
                    dgvtbcFraht_VitezaMedieFraht.Name, dgvtbcFraht_CapacitateFraht.Name, dgvtbcFraht_DistantaFraht.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET          PretFraht=" & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("PretFraht"))) & _
                                     "       , MonedaFraht='" & utilDB.OptimizareStrForSql(.Item("MonedaFraht").ToString, True) & "'" & _
                                     "       , DataFraht = " & DataInString(getDateValue(.Item("DataFraht"))) & _
                                     "       , MijlocTransport ='" & utilDB.OptimizareStrForSql(.Item("MijlocTransport").ToString, True) & _
                                     "'       , TipFraht ='" & utilDB.OptimizareStrForSql(.Item("TipFraht").ToString, True) & _
                                     "'       , ProprietateFraht ='" & utilDB.OptimizareStrForSql(.Item("ProprietateFraht").ToString, True) & _
                                     "'       , VitezaMedieFraht = " & utilDB.VirgulaInPunctDec((getDecimalValue(.Item("VitezaMedieFraht").ToString))) & _
                                     "       , CapacitateFraht = " & utilDB.VirgulaInPunctDec((getDecimalValue(.Item("CapacitateFraht").ToString))) & _
                                     "       , DistantaFraht = " & utilDB.VirgulaInPunctDec((getDecimalValue(.Item("DistantaFraht").ToString))) & _
                                     "   WHERE codResursa=" & .codResursa.ToString & " " & vbCrLf & _
                                     "       AND codDeviz IN(" & sCoduriDeviz & ")" & _
                                     " " & vbCrLf & "       AND Tip = 1"
                    strSqlUpdate &= "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                                        "'       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                                        "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' An index edit works the other way round: the settlement price becomes index times
            ' base price, so 1.1 on a price of 200 gives 220. It is written both to the database
            ' and to the bound row.
            Case dgvtbcMaterial_IndiceActualizare.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET PretUnitarDecontare = " & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("IndiceActualizare")) * getDecimalValue(.Item("PretUnitar"))) & vbCrLf & _
                                     "       , IndiceActualizare = " & utilDB.VirgulaInPunctDec(getDecimalValue(.Item("IndiceActualizare"))) & vbCrLf & _
                                     "   WHERE codResursa =" & CStr(.codResursa) & " " & vbCrLf & _
                                     "       AND codDeviz IN (" & sCoduriDeviz & ") " & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                        "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                        "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                    .PretUnitarDecontare = .IndiceActualizare * .PretUnitar
                    ' As in the settlement price branch, the recalculated settlement price is
                    ' accepted, so it does not count as a pending change.
                    _dtMateriale.AcceptChanges()
                End With
            ' The checkbox value is turned into 0 or 1 by `getIntegerValue` and cast to `BIT` in
            ' SQL.
            Case dgvtbcMaterial_Semnificativ.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET Semnificativ = CAST(" & CStr(getIntegerValue(.Semnificativ)) & " AS BIT)" & vbCrLf & _
                                     "   WHERE codResursa =" & CStr(.codResursa) & " " & vbCrLf & _
                                     "       AND codDeviz IN (" & sCoduriDeviz & ") " & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                        "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                        "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
            ' Same conversion for the on-site transport flag: the value becomes 0 or 1 and is cast
            ' to `BIT`.
            Case dgvtbcMaterial_ResursaTransportataSantier.Name
                With CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row, MaterialeRow)
                    Dim sCoduriDeviz$ = getCoduriDeviz
                    strSqlUpdate = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                     "   SET ResursaTransportataSantier = CAST(" & CStr(getIntegerValue(.ResursaTransportataSantier)) & " AS BIT)" & vbCrLf & _
                                     "   WHERE codResursa =" & CStr(.codResursa) & " " & vbCrLf & _
                                     "       AND codDeviz IN (" & sCoduriDeviz & ") " & vbCrLf & _
                                     "       AND Tip = 1"
                    strSqlUpdate &= vbCrLf & "       AND Cod='" & Replace(.Cod.ToString, "'", "''") & _
                                        "'" & vbCrLf & "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(.DenumireAlternativa.ToString, False) & _
                                        "'       AND UM='" & Replace(.UM.ToString, "'", "''") & "'"
                End With
        End Select
        ' With several cells selected (not whole rows), the new value is copied to every other
        ' selected cell in the same column. Each assignment raises `CellValueChanged` again, so
        ' each copy is written by its own nested run of this handler. Those nested writes happen
        ' before this run's own statement.
        If CType(sender, DataGridView).SelectedCells.Count > 1 AndAlso CType(sender, DataGridView).SelectedRows.Count = 0 Then
            ' The flag stops the nested runs from copying the value again. `Finally` resets it
            ' even if a nested write fails.
            If Not _ModificareAlteColoaneMaterial Then
                _ModificareAlteColoaneMaterial = True
                Try
                    Dim newval = CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    For Each cel As DataGridViewCell In CType(sender, DataGridView).SelectedCells
                        If cel.ColumnIndex = e.ColumnIndex Then
                            cel.Value = newval
                        End If
                    Next
                Finally
                    _ModificareAlteColoaneMaterial = False
                End Try
            End If    'If Not _ModificareAlteColoaneMaterial Then
        End If
        ' Called after every handled edit, whether or not a statement was built.
        EnableBtnSalvare()

        ' Runs the branch's single statement on a new connection, outside any transaction. The
        ' beneficiary branch has already cleared its string, so it is skipped here.
        If strSqlUpdate <> "" Then
            Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
            executeNonQuery(strSqlUpdate, cn)
        End If
        ' The supplier list is reloaded only after the write. This way a supplier name that was
        ' just set is already in the database when the list is refilled.
        If ModUpdatePret Then fillFurnizori()
        ' Called after every edit that passed the guards at the top, including columns that wrote
        ' nothing.
        populeazaSumare()
        frmCronometru_stopCronometrare("salvare valoare material in db")
    End Sub

End Class
