' Keeps the transport price grid and a temporary resource table (named by _denumTabelResursaTMP)
' in step. The CellValueChanged handler picks a branch by the edited column's name and builds an
' UPDATE for the temporary table. Each UPDATE matches on codResursa, the selected deviz codes and
' the row's other identifying columns. It then copies the new value into the other selected cells
' of that column, enables saving and refreshes the totals. pretActualTransport and
' pretulMeuTransport write a price to every selected row inside one transaction, either the newest
' price from PretTransport or one the user types, and then reload the grid. Text comparison mode
' makes the column-name Select Case and the currency comparisons ignore letter case.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsListaPreturi
Imports GarneTo.Utilitare.utilListePreturi

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    '''   Salveaza in tabelul temporar valoarea modificata in dgvListaPreturiTransport
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgvListaPreturiTransport_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles dgvListaPreturiTransport.CellValueChanged
        ' When this flag is off the handler ignores the event, so code that clears it can change
        ' grid values without any database write.
        If Not _dgvListaPreturiTransport_CellValueChanged_HandlerEnabled Then Exit Sub
        ' Header cells raise the event with index -1, and indexing Columns or Rows with it would
        ' throw.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub

        Dim str As String
        Dim con As SqlConnection

        ' determina coloana modificata
        Select Case Me.dgvListaPreturiTransport.Columns(e.ColumnIndex).Name
            ' A price or currency edit writes both values, clears the offer and reference markers
            ' and stamps the source as a manual transport price. The row's price date is kept
            ' unless the formatting settings say to replace it.
            Case Me.dgvtbcTransport_Pret.Name, Me.dgvtbcTransport_Moneda.Name

                ' The grid is bound through a DataView, so DataBoundItem is a DataRowView; its Row
                ' is cast to the typed TransportRow to reach the typed columns.
                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Dim DataPret As DateTime
                ' The deviz code list is inserted verbatim between the parentheses of every IN
                ' clause below, so it must already be valid SQL list text.
                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                ' Retinem Data Pret
                DataPret = drTransport.Data

                ' Verificam optiunea setata la 
                ' modificarea datei de setare pret
                If SetariFormatare.PretManual_ModificareDataPret Then

                    ' If the type matches none of the cases, DataPret keeps the row's own date.
                    Select Case SetariFormatare.PretManual_tipSetDataPret

                        Case SetariFormatare.TipSetarePret.DataCurenta
                            DataPret = Today

                        Case SetariFormatare.TipSetarePret.DataUltimAnexa
                            ' Takes the latest Data among all selected devize and turns the scalar
                            ' into a date through getDateValue.
                            DataPret = Optim.getDateValue(utilDB.executeScalar( _
                                "SELECT MAX(Data) FROM Deviz WHERE codDeviz IN(" & str_CoduriDeviz & ")"))

                        Case SetariFormatare.TipSetarePret.DataSpecifica
                            DataPret = SetariFormatare.PretManual_DataPret

                    End Select

                End If

                ' DataSetarePret takes the server clock, while Data takes the date chosen above,
                ' formatted by DataInString. The price goes through VirgulaInPunctDec before it is
                ' placed in the SQL text.
                str = _
                "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                "   SET   PretUnitar=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drTransport.Item("PretUnitar"))) & vbCrLf & _
                                            "       , Moneda='" & utilDB.OptimizareStrForSql(drTransport.Item("Moneda").ToString, True) & "'" & vbCrLf & _
                                            "       , DataSetarePret=GETDATE()" & vbCrLf & _
                                             "       , Data = " & Optim.DataInString(DataPret) & vbCrLf & _
                                             "       , SursaPret='" & SursaPret.DatabasePretTransport.ToString & "'" & vbCrLf & _
                                            "       , ConsultOfertaMat = 0" & vbCrLf & _
                                            "       , OfertaNoua = 0" & vbCrLf & _
                                            "       , PretManoperaNou = 0" & vbCrLf & _
                                            "       , PretUtilajNou = 0" & vbCrLf & _
                                            "       , IndexPretReferinta = 0" & vbCrLf & _
                                             "       , codPretSursa = 0 " & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                ' The extra filters limit the update to temporary rows with the same code,
                ' alternative name and unit, so other rows with the same codResursa stay
                ' unchanged. Single quotes are doubled so the values stay inside their SQL
                ' literals.
                str &= vbCrLf & _
                "       AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & vbCrLf & _
                "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'" & _
                "       AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"


                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

                ' Modifica Sursa
                drTransport.SursaPret = SursaPret.DatabasePretTransport.ToString

                ' Modifica Data
                drTransport.Data = DataPret


            ' A manual date edit writes only the date and the set-time stamp. Source and price
            ' stay as they are.
            Case Me.dgvtbcTransport_DataPret.Name


                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                str = _
                "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                "   SET   DataSetarePret=GETDATE()" & vbCrLf & _
                                    "       , Data = " & Optim.DataInString(Optim.getDateValue(drTransport.Item("Data"))) & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                str &= vbCrLf & _
                "       AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & vbCrLf & _
                "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'" & _
                "       AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"

                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

            ' Both name columns are written together. The filter leaves out DenumireAlternativa
            ' because the grid row may already hold the new value while the table still has the
            ' old one, and that would match nothing.
            Case Me.dgvtbcTransport_Denumire.Name, Me.dgvtbcTransport_DenumireAlternativa.Name


                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                str = _
                "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                "   SET   Denumire='" & utilDB.OptimizareStrForSql(drTransport.Denumire, True) & "'" & vbCrLf & _
                                            "       , DenumireAlternativa = '" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa, True) & "' " & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                str &= vbCrLf & _
                "   AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & vbCrLf & _
                "   AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"

                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

            ' The unit is left out of the filter for the same reason: the row's UM is the new
            ' value and the table still has the old one.
            Case Me.dgvtbcTransport_UM.Name

                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                str = _
                "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                "   SET UM='" & utilDB.OptimizareStrForSql(drTransport.UM, True) & "'" & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                str &= vbCrLf & _
                "   AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & vbCrLf & _
                "   AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'"

                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

            ' Cod is left out of the filter because it is the value being changed.
            Case Me.dgvtbcTransport_Cod.Name

                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                str = _
                "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                "   SET Cod = '" & utilDB.OptimizareStrForSql(drTransport.Item("Cod").ToString, True) & "'" & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                str &= vbCrLf & _
                " AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'" & _
                " AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"

                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

            ' Any edit to the settlement price, currency or date rewrites the whole settlement set
            ' and recomputes the update percentage from the current row values.
            Case Me.dgvtbcTransport_PretDecontare.Name, Me.dgvtbcTransport_MonedaDecontare.Name, Me.dgvtbcTransport_DataPretDecontare.Name

                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                ' A missing settlement currency defaults to the main currency, which makes the
                ' comparison below take the same-currency path.
                If Not drTransport.IsMonedaNull AndAlso drTransport.IsMonedaDecontareNull Then
                    drTransport.MonedaDecontare = drTransport.Moneda
                End If

                ' If the currencies differ or either is missing, the percentage compares the two
                ' input prices. Otherwise it compares PretUnitar with PretUnitarDecontare.
                ' Example: PretUnitar 200 and PretUnitarDecontare 250 in the same currency give
                ' 250 / 200 * 100 = 125. A zero base gives 0, so no division by zero occurs.
                If drTransport.IsMonedaNull OrElse drTransport.IsMonedaDecontareNull OrElse drTransport.Moneda <> drTransport.MonedaDecontare Then
                    If drTransport.PretUnitarIn <> 0 Then
                        drTransport.ProcentActualizare = (drTransport.PretUnitarInDecontare / drTransport.PretUnitarIn) * 100
                    Else
                        drTransport.ProcentActualizare = 0
                    End If
                Else
                    If drTransport.PretUnitar <> 0 Then
                        drTransport.ProcentActualizare = (drTransport.PretUnitarDecontare / drTransport.PretUnitar) * 100
                    Else
                        drTransport.ProcentActualizare = 0
                    End If
                End If

                ' Marks every row of the in-memory table as unchanged, including the percentage
                ' and currency just set.
                _dtTransport.AcceptChanges()

                ' Unlike the main price branch, the settlement set-date here uses the client's
                ' Today. The recomputed percentage is stored in the same statement.
                str = _
                "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                                "   SET   PretUnitarDecontare=" & utilDB.VirgulaInPunctDec( _
                                                                    Optim.getDecimalValue(drTransport("PretUnitarDecontare"))) & vbCrLf & _
                                            "       , MonedaDecontare='" & utilDB.OptimizareStrForSql(drTransport("MonedaDecontare").ToString, True) & "'" & vbCrLf & _
                                            "       , DataDecontare = " & Optim.DataInString(Optim.getDateValue(drTransport.Item("DataDecontare"))) & vbCrLf & _
                                            "       , DataSetarePretDecontare=" & Optim.DataInString(Today) & vbCrLf & _
                                            "       , SursaPretDecontare='" & SursaPret.DatabasePretTransport.ToString & "'" & vbCrLf & _
                                            "       , ConsultOfertaMat = 0" & vbCrLf & _
                                            "       , OfertaNoua = 0" & vbCrLf & _
                                            "       , PretManoperaNou = 0" & vbCrLf & _
                                            "       , PretUtilajNou = 0" & vbCrLf & _
                                            "       , IndexPretReferintaDecontare = 0" & vbCrLf & _
                                             "       , codPretSursaDecontare = 0 " & vbCrLf & _
                                            "       , ProcentActualizare = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drTransport("ProcentActualizare"))) & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                ' No line break comes before this AND, but the text starts with spaces, so it
                ' still follows the closing parenthesis correctly.
                str &= _
                "       AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & vbCrLf & _
                "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'" & _
                "       AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"

                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

            ' Editing the percentage derives the settlement price from the main price. Example:
            ' 110 and PretUnitar 50 give 110 * 50 / 100 = 55. PretUnitar is used here whatever the
            ' currencies are.
            Case Me.dgvtbcTransport_ProcentActualizare.Name

                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(Me.dgvListaPreturiTransport.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                Dim str_CoduriDeviz As String = Me.getCoduriDeviz

                str = _
                "   UPDATE " & _denumTabelResursaTMP & _
                                " " & vbCrLf & _
                                "   SET   PretUnitarDecontare = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drTransport("ProcentActualizare")) * Optim.getDecimalValue(drTransport("PretUnitar")) / (100)) & vbCrLf & _
                                            "       , ProcentActualizare  = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drTransport("ProcentActualizare"))) & vbCrLf & _
                                "   WHERE codResursa=" & drTransport.codResursa & vbCrLf & _
                                "       AND codDeviz IN(" & str_CoduriDeviz & ")"

                str &= vbCrLf & _
                "       AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & vbCrLf & _
                "       AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'" & _
                "       AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"

                con = New SqlConnection(utilDB.dataBaseConnectionString)
                utilDB.executeNonQuery(str, con)

                ' The same formula is applied to the in-memory row so the grid shows the derived
                ' price without a reload.
                drTransport.PretUnitarDecontare = drTransport.ProcentActualizare * drTransport.PretUnitar / (100)

        End Select

        '' pune toate celulele selectate din aceeasi coloana la fel ca cea modificata
        If Me.dgvListaPreturiTransport.SelectedCells.Count > 1 Then
            ' The value is read after the edit has been applied, so it is the value to copy to the
            ' other cells.
            Dim objCellValue As Object = Me.dgvListaPreturiTransport.Rows(e.RowIndex).Cells(e.ColumnIndex).Value()
            Dim vCell As DataGridViewCell

            For Each vCell In Me.dgvListaPreturiTransport.SelectedCells
                ' Setting a cell's Value below raises this handler again, and that nested call
                ' writes that row to the database. While the flag is set, the nested call skips
                ' this copy loop, which stops endless recursion. The flag is cleared after each
                ' cell, even on error.
                If Not _ModificareAlteColoaneTransport Then
                    _ModificareAlteColoaneTransport = True
                    Try
                        ' Selected cells in other columns are skipped, so a block selection copies
                        ' only within the edited column.
                        If vCell.ColumnIndex = e.ColumnIndex Then vCell.Value = objCellValue
                    Finally
                        _ModificareAlteColoaneTransport = False
                    End Try
                End If
            Next

        End If

        ' Runs after every edit, including columns with no matching branch, so Save is offered and
        ' the totals are recalculated each time.
        EnableBtnSalvare()

        populeazaSumare()

    End Sub
    ''' <summary>
    ''' Seteaza pretul actual aferent fiecarei resurse selectate
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pretActualTransport()

        ' Only whole-row selection counts. A selection of single cells adds no rows, so the method
        ' does nothing.
        If Me.dgvListaPreturiTransport.SelectedRows.Count = 0 Then Exit Sub


        Me.Cursor = Cursors.WaitCursor

        Dim str_CoduriDeviz As String = Me.getCoduriDeviz

        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        con.Open()

        Dim tran As SqlTransaction = con.BeginTransaction()
        Try
            Dim Str As String
            Dim DenumireColoanaDecontare As String = ""
            ' For settlement lists every written column gets the Decontare suffix, so the same
            ' statement fills the settlement set instead of the main one.
            If Me._tipLista = enum_TipEditor.LPP_Decont Then
                DenumireColoanaDecontare = "Decontare"
            End If


            ' One statement per selected row, all on the same connection and transaction, so
            ' either every row is updated or none is.
            For Each drv As DataGridViewRow In Me.dgvListaPreturiTransport.SelectedRows

                Dim drTransport As dsListaPreturi.TransportRow = _
                    DirectCast(drv.DataBoundItem, DataRowView).Row

                ' Joins the temporary table with PretTransport on codSursa and keeps only this
                ' row's newest price date. Every temporary row of type 4 in the selected devize
                ' with the same codSursa gets that price, except rows marked with the
                ' deleted-resource code. If no price exists, nothing is updated. The source label
                ' depends on whether the price has a reference index.
                Str = _
                "   UPDATE " & _denumTabelResursaTMP & _
                " " & vbCrLf & _
                vbTab & "SET PretUnitar" & DenumireColoanaDecontare & " = PT.Pret" & vbCrLf & _
                vbTab & "    , Moneda" & DenumireColoanaDecontare & " = PT.Moneda" & vbCrLf & _
                vbTab & "    , SursaPret" & DenumireColoanaDecontare & " = " & vbCrLf & _
                vbTab & "            CASE WHEN PT.IndexPretReferinta = 0 " & vbCrLf & _
                vbTab & "                THEN '" & SursaPret.PretTransportFaraReferinta.ToString & "' " & vbCrLf & _
                vbTab & "                ELSE '" & SursaPret.PretTransport.ToString & "' " & vbCrLf & _
                vbTab & "            END" & vbCrLf & _
                vbTab & "    , DataSetarePret" & DenumireColoanaDecontare & " = GETDATE()" & vbCrLf & _
                vbTab & "    , Data" & DenumireColoanaDecontare & " = PT.Data" & vbCrLf & _
                vbTab & "    , IndexPretReferinta" & DenumireColoanaDecontare & " = Pt.IndexPretReferinta " & vbCrLf & _
                vbTab & "    , codPretSursa" & DenumireColoanaDecontare & " = PT.codPretTransport " & vbCrLf & _
                "   FROM " & Me._denumTabelResursaTMP & " res " & _
                "INNER JOIN PretTransport PT ON res.codSursa = PT.codTransport " & _
                "INNER JOIN " & vbCrLf & _
                vbTab & "    (" & vbCrLf & _
                vbTab & vbTab & "    SELECT codTransport, MAX(Data) AS Data " & vbCrLf & _
                vbTab & vbTab & "    FROM PretTransport " & vbCrLf & _
                "           WHERE codTransport = " & drTransport.codSursa & vbCrLf & _
                vbTab & vbTab & "    GROUP BY codTransport" & vbCrLf & _
                vbTab & ") PTMAX ON PT.codTransport = PTMAX.codTransport AND PT.Data = PTMAX.Data " & vbCrLf & _
                "WHERE codDeviz IN (" & str_CoduriDeviz & ") " & _
                "AND Res.codSursa<>" & _valoareCodSursa_ResursaStearsa & _
                " AND Res.Tip = 4 "

                utilDB.executeNonQuery(Str, con, tran)
            Next


            ' After a commit, the rollback below throws and the empty Catch swallows it. The
            ' rollback only takes effect if the loop failed, and the exception still propagates
            ' after it.
            tran.Commit()
        Finally

            Try : tran.Rollback() : Catch : End Try
            con.Close()

        End Try

        ' The updates went straight to the database and not to the in-memory rows, so the grid
        ' must be refilled to show them.
        fillTransport()  ' Incarcam iar dataset-ul
        EnableBtnSalvare()

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Asks the user for one price and currency and writes them to every selected row, with manual
    ''' source, today's date and cleared reference fields. The grid is then refilled.
    ''' </summary>
    Private Sub pretulMeuTransport()

        If Me.dgvListaPreturiTransport.SelectedRows.Count = 0 Then Exit Sub

        Dim str_CoduriDeviz As String = Me.getCoduriDeviz
        ' The dialog supplies Suma and Moneda, which are used only when it closes with OK.
        Dim cp As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretulmeumanopera, "Pretul meu", "Introduceti un pret pentru utilaj!")

        ' Always-on-top is turned off while the modal dialog is shown. On OK it is turned back on
        ' before the database work and again at the end. After a cancel, only the final call runs.
        Dezactivare_AlwaysOnTop_Caracteristici()

        If cp.ShowDialog = Windows.Forms.DialogResult.OK Then

            Reactivare_AlwaysOnTop_Caracteristici()

            Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
            con.Open()
            Dim tran As SqlTransaction = con.BeginTransaction   ' Incepem Transactia - TRANSACTION SQL

            Try

                Dim DenumireColoanaDecontare As String = ""
                If Me._tipLista = enum_TipEditor.LPP_Decont Then
                    DenumireColoanaDecontare = "Decontare"
                End If


                For Each drv As DataGridViewRow In Me.dgvListaPreturiTransport.SelectedRows

                    Dim drTransport As dsListaPreturi.TransportRow = _
                        DirectCast(drv.DataBoundItem, DataRowView).Row

                    ' Uses the same identity filter as a grid edit. The set-date here is the
                    ' client's Today, and the Decontare suffix picks the settlement set on
                    ' settlement lists.
                    Dim Str As String = _
                                        "UPDATE " & _denumTabelResursaTMP & _
                                            " SET PretUnitar" & DenumireColoanaDecontare & "=" & utilDB.VirgulaInPunctDec(cp.Suma) & _
                                                ", Moneda" & DenumireColoanaDecontare & "='" & cp.Moneda.Replace("'", "''") & "'" & _
                                                ", DataSetarePret" & DenumireColoanaDecontare & "=" & Optim.DataInString(Date.Today) & _
                                                ", SursaPret" & DenumireColoanaDecontare & "='" & SursaPret.DatabasePretTransport.ToString & "'" & _
                                                ", ConsultOfertaMat = 0" & ", OfertaNoua = 0" & _
                                                ", PretManoperaNou = 0" & _
                                                ", PretUtilajNou = 0" & _
                                                ",  IndexPretReferinta" & DenumireColoanaDecontare & " = 0" & _
                                                ", codPretSursa" & DenumireColoanaDecontare & " = 0" & _
                                            " WHERE codResursa=" & drTransport.codResursa.ToString & _
                                                " AND codDeviz IN(" & str_CoduriDeviz & ")"

                    Str &= _
                      " AND Cod='" & drTransport.Cod.ToString.Replace("'", "''") & "'" & _
                      " AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(drTransport.DenumireAlternativa.ToString, False) & "'" & _
                      " AND UM='" & drTransport.UM.ToString.Replace("'", "''") & "'"

                    ' Every row runs in the shared transaction, so the commit below covers the
                    ' whole selection.
                    utilDB.executeNonQuery(Str, con, tran)
                Next

                tran.Commit()    ' Terminam Transactia - TRANSACTION SQL
            Finally

                ' As in pretActualTransport, this rollback fails harmlessly after a commit and
                ' undoes the work only if a statement threw.
                Try : tran.Rollback() : Catch : End Try
                con.Close()

            End Try

        End If

        Reactivare_AlwaysOnTop_Caracteristici()
        EnableBtnSalvare()

        ' Refilled after saving, since the new prices were written only to the database.
        Me.fillTransport()

    End Sub


End Class
