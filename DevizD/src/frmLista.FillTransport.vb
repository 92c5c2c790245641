' Drives the equipment and transport tabs of the price-list form. For selected equipment rows it
' opens beneficiary or usage dialogs, copies Cantitate into CantitateBeneficiar, and normalises
' edited currency, date and unit values. For transport, fillTransport reloads the grid from the
' database and keeps the sort, selection and current row. The price actions write into the
' temporary resource table either the newest PretTransport record or a MAX/AVG/MIN aggregate. Each
' write runs in one transaction, then reloads the grid through fillTransport. Price-kind menu
' items store the chosen item in their parent's Tag, and the parent's click re-dispatches to that
' item's handler by name.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale


Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Generice/Utilaj/tbcUtilaj"
    ''' <summary>
    ''' Finds the Deviz2-level structure among the selected node and its ancestors, then opens one
    ''' modal usage dialog per selected equipment row, one after another.
    ''' </summary>
    Private Sub tsmiUtilizareUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim coduriStructuriParinte, strSQL As String
        Dim codDeviz As Long = trvDevize.SelectedDataSourceNode.codNod
        Dim codNodDeviz As Long, frmUtilizareUtilaj As frmResursaBeneficiar, row As DataGridViewRow

        ' getCoduriStructuriParinte returns a comma-separated code list; the next line appends the
        ' node's own code, so "12,7" with node 30 becomes "12,7,30", and an empty list becomes
        ' just "30".
        coduriStructuriParinte = UtilInv.getCoduriStructuriParinte(codDeviz.ToString(), Nothing)
        coduriStructuriParinte &= IIf(coduriStructuriParinte = "", "", ",").ToString & codDeviz.ToString
        ' Of those codes, only the one whose Nivel is Deviz2 is kept, and executeScalar returns
        ' the first column of the first row found.
        strSQL = "SELECT codStructura FROM Structura WHERE codStructura IN (" & coduriStructuriParinte & ") " & _
               "AND Nivel=" & enum_TipStructura.Deviz2
        Dim cnDeviz As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        codNodDeviz = utilDB.executeScalar(strSQL, cnDeviz)

        Dim codResursa As Long
        For Each row In dgvListaPreturiUtilaj.SelectedRows
            ' Each grid row is bound through a DataRowView, so the typed UtilajRow is reached via
            ' DataBoundItem.Row.
            codResursa = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow).codResursa
            frmUtilizareUtilaj = New frmResursaBeneficiar(codNodDeviz, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.UtilizareResursa)
            ' Each modal dialog is bracketed by the Dezactivare/Reactivare pair, so the state
            ' switched off here is restored after each dialog closes.
            Dezactivare_AlwaysOnTop_Caracteristici()
            frmUtilizareUtilaj.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next 'row
    End Sub

    ''' <summary>
    ''' Unlike usage, this dialog receives the selected node's own code rather than its Deviz2
    ''' ancestor, and opens in ResursaBeneficiar mode.
    ''' </summary>
    Private Sub tsmiUtilajBeneficiarPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim codDeviz As Long = trvDevize.SelectedDataSourceNode.codNod
        Dim codResursa As Long, frmDevizUtilajBeneficiar As frmResursaBeneficiar, row As DataGridViewRow

        For Each row In dgvListaPreturiUtilaj.SelectedRows
            codResursa = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow).codResursa
            frmDevizUtilajBeneficiar = New frmResursaBeneficiar(codDeviz, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.ResursaBeneficiar)
            Dezactivare_AlwaysOnTop_Caracteristici()
            frmDevizUtilajBeneficiar.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next 'row
    End Sub

    ''' <summary>
    ''' For every selected equipment resource, copies Cantitate into CantitateBeneficiar across
    ''' every deviz code returned by getCoduriDeviz. All rows are updated in one transaction.
    ''' </summary>
    Private Sub tsmiUtilajBeneficiarComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim codDeviz, strSQL As String, dr As dsListaPreturi.UtilajRow, row As DataGridViewRow
        Dim cnUtilaj As SqlClient.SqlConnection
        codDeviz = getCoduriDeviz()

        cnUtilaj = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnUtilaj.Open()
        ' The transaction is opened on the same connection that executeNonQuery receives, so all
        ' updates commit or roll back together.
        Dim tranUtilaj As SqlClient.SqlTransaction = cnUtilaj.BeginTransaction()

        Try
            For Each row In dgvListaPreturiUtilaj.SelectedRows
                dr = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)
                strSQL = "UPDATE Link_GrupResursa_Resursa SET CantitateBeneficiar = Cantitate " & vbNewLine & _
                            "WHERE codDeviz IN (" & codDeviz & ") AND codResursa = " & dr.codResursa.ToString()
                utilDB.executeNonQuery(strSQL, cnUtilaj, tranUtilaj)
            Next 'row
            ' Commit runs only when every update succeeded; an exception skips it and propagates
            ' after the Finally block.
            tranUtilaj.Commit()
        Finally
            ' After a successful commit, Rollback throws and the empty Catch swallows it. After a
            ' failure, Rollback undoes the partial updates.
            Try
                tranUtilaj.Rollback()
            Catch
            End Try
            cnUtilaj.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Normalises values typed into the equipment table before they are stored, by rewriting
    ''' e.ProposedValue.
    ''' </summary>
    Private Sub _dtUtilaj_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtUtilaj.ColumnChanging
        Dim dataTemp As Date

        Select Case e.Column.ColumnName
            Case _dtUtilaj.MonedaColumn.ColumnName, _dtUtilaj.MonedaDecontareColumn.ColumnName
                ' The test is case-insensitive through ToLower, so "EUR" or "Euro" become "euro".
                ' Any other text, including an empty value, becomes "lei".
                If e.ProposedValue IsNot Nothing AndAlso e.ProposedValue.ToString().ToLower().StartsWith("eu") Then
                    e.ProposedValue = "euro"
                Else
                    e.ProposedValue = "lei"
                End If

            Case _dtUtilaj.DataColumn.ColumnName, _dtUtilaj.DataDecontareColumn.ColumnName
                ' A value that does not parse as a date is replaced by the row's current value, so
                ' the edit is silently discarded.
                If Not Date.TryParse(e.ProposedValue.ToString, dataTemp) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                End If
            Case _dtUtilaj.UMColumn.ColumnName
                ' The unit is cut to its first 20 characters, e.g. a 25-character entry keeps
                ' characters 0 to 19.
                If e.ProposedValue.ToString.Length > 20 Then
                    e.ProposedValue = e.ProposedValue.ToString.Substring(0, 20)
                End If
        End Select
    End Sub

#End Region

#Region "Transport"

    ''' <summary>
    ''' Rebuilds the transport grid from the database. The selection, current row and sort are
    ''' captured first and reapplied after the new table is bound.
    ''' </summary>
    Private Sub fillTransport()
        Dim sqlDataAdapter As SqlClient.SqlDataAdapter
        Dim coduriResurseSelectate As ArrayList
        ' Selected codes are read before the DataSource is cleared, because clearing it drops the
        ' grid's selection.
        coduriResurseSelectate = getCoduriResurseSelectateGrid(dgvListaPreturiTransport.Name)

        Dim prevCurrentRowIdx As Long = -1
        ' Despite its name, prevCurrentRowIdx holds the codResursa of the current row, or -1 when
        ' there is none, so the same resource can be found again after reload.
        If dgvListaPreturiTransport.CurrentRow IsNot Nothing Then prevCurrentRowIdx = CType(dgvListaPreturiTransport.CurrentRow.Cells(dgvtbcTransport_codResursa.Name).Value, Long)

        Dim strSQL, codDeviz As String
        Dim currentSortedColumn As DataGridViewColumn, currentSortOrder As Windows.Forms.SortOrder
        Dim iRand As Integer

        ' Sort column and order are saved now because unbinding the grid loses them; they are
        ' reapplied through DefaultView.Sort below.
        currentSortedColumn = dgvListaPreturiTransport.SortedColumn
        currentSortOrder = dgvListaPreturiTransport.SortOrder

        ' The grid is detached before its table is replaced, so it does not keep showing or
        ' editing the old instance.
        dgvListaPreturiTransport.DataSource = Nothing
        _dtTransport = New GarneTo.Utilitare.dsListaPreturi.TransportDataTable()

        'Preluam codurile devizelor in functie de structura selectata in treeViewInvestitii
        codDeviz = getCoduriDeviz()

        ' The query is built from the deviz codes, the temporary resource table name and the list
        ' type; Fill then opens and closes its own connection from the connection string.
        strSQL = utilListePreturi.getSQLFillTransportListaPreturi(codDeviz, "0", _denumTabelResursaTMP, _tipLista)
        sqlDataAdapter = New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)

        sqlDataAdapter.Fill(_dtTransport)

        ' Called after Fill and before binding, so it acts on the freshly loaded table.
        setareExpresiiTransport()

        Dim row As DataRow, drow As dsListaPreturi.TransportRow
        ' ProcentActualizare is recomputed only for the three Punctuala start modes; other modes
        ' keep the value loaded from the query.
        Select Case _pornireInitialaListeResurse
            Case enum_pornireInitialaListeResurse.Punctuala, enum_pornireInitialaListeResurse.PunctualaFiltrata, enum_pornireInitialaListeResurse.PunctualaFiltrataStructuraCurenta
                For Each row In _dtTransport.Select()
                    drow = CType(row, dsListaPreturi.TransportRow)
                    ' With equal currencies (compared case-insensitively under Option Compare
                    ' Text), the percentage compares the unit prices directly. PretUnitar 50 and
                    ' PretUnitarDecontare 60 give 120. Otherwise the In prices are compared
                    ' instead.
                    If Not drow.IsMonedaNull AndAlso Not drow.IsMonedaDecontareNull AndAlso drow.Moneda = drow.MonedaDecontare Then
                        ' A zero base price gives 0 instead of a division by zero.
                        If drow.PretUnitar <> 0 Then
                            drow.ProcentActualizare = ((drow.PretUnitarDecontare / drow.PretUnitar) * 100)
                        Else
                            drow.ProcentActualizare = 0
                        End If
                    Else
                        If drow.PretUnitarIn <> 0 Then
                            drow.ProcentActualizare = ((drow.PretUnitarInDecontare / drow.PretUnitarIn) * 100)
                        Else
                            drow.ProcentActualizare = 0
                        End If
                    End If
                Next
        End Select

        stpNumarRes.Text = "Numar de resurse transport : " & _dtTransport.Rows.Count

        ' Both handlers are disabled while sorting and rebinding, so the change events raised by
        ' binding are ignored. They are re-enabled right after DataSource is set.
        _dgvListaPreturiTransport_CellValueChanged_HandlerEnabled = False
        _dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = False
        ' Builds a DataView sort string from the column's bound property, e.g. "PretUnitar DESC",
        ' so the previous order survives the reload.
        If Not IsNothing(currentSortedColumn) Then _
            _dtTransport.DefaultView.Sort = currentSortedColumn.DataPropertyName & _
            IIf(currentSortOrder = Windows.Forms.SortOrder.Descending, " DESC", " ASC").ToString

        ' Turning off column generation keeps only the designer-defined columns when the new table
        ' is bound.
        dgvListaPreturiTransport.AutoGenerateColumns = False
        dgvListaPreturiTransport.DataSource = _dtTransport
        _dgvListaPreturiTransport_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = True

        ' Reselects the rows whose codes were captured earlier and restores the current row by its
        ' codResursa.
        selecteazaResurse(dgvListaPreturiTransport.Name, coduriResurseSelectate, prevCurrentRowIdx)

        ' Every row is redrawn once after binding; RowPrePaint below repeats this for each row
        ' painted later.
        For iRand = 0 To dgvListaPreturiTransport.RowCount - 1
            deseneazaLinie(dgvListaPreturiTransport, iRand, enum_TipResursaSelectat.Transport)
        Next 'iRand
    End Sub

    Private Sub dgvListaPreturiTransport_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvListaPreturiTransport.RowPrePaint
        deseneazaLinie(sender, e.RowIndex, enum_TipResursaSelectat.Transport)
    End Sub

    ''' <summary>
    ''' Writes into the temporary resource table the newest PretTransport record for each chosen
    ''' transport. referinta picks reference prices (True) or favourite prices (False); tipAplicare
    ''' picks the selection or all rows.
    ''' </summary>
    Private Sub PretTransportActual(ByVal referinta As Boolean, ByVal tipAplicare As frmLista.tipAplicarePret)
        ' Nothing to do when applying to the selection and no row is selected. This exit happens
        ' before the cursor is changed.
        If dgvListaPreturiTransport.SelectedRows.Count() = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim strSQL, coduri As String
        Dim rowsAffectedTotalTransport As Integer, row As DataGridViewRow
        Dim indexReferinta As Long
        Dim dateLimitareIntervalReferinta As DateTime

        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The command is created before the connection opens; it is attached to the transaction
        ' once that exists.
        Dim cmdInsertPreturi As SqlClient.SqlCommand = cn.CreateCommand()
        coduri = getCoduriDeviz()
        cn.Open()
        Dim tranPreturi As SqlClient.SqlTransaction = cn.BeginTransaction()
        Try
            cmdInsertPreturi.Transaction = tranPreturi
            With cmdInsertPreturi

                Dim listeSelectate As IEnumerable
                strSQL = "SELECT PrefixPretRef FROM Versiune"
                ' indexReferinta stays 0 for favourite prices, so the query below then matches
                ' records with IndexPretReferinta = 0.
                indexReferinta = 0
                If referinta Then
                    indexReferinta = Optim.getLongValue(utilDB.executeScalar(strSQL))
                    strSQL = "SELECT DataPretRef FROM Versiune"
                    dateLimitareIntervalReferinta = Optim.getDateValue(utilDB.executeScalar(strSQL))
                End If

                ' Both collections enumerate DataGridViewRow objects, so the loop below handles
                ' either one the same way.
                If tipAplicare = tipAplicarePret.Selectie Then
                    listeSelectate = dgvListaPreturiTransport.SelectedRows
                Else
                    listeSelectate = dgvListaPreturiTransport.Rows
                End If

                rowsAffectedTotalTransport = 0
                For Each row In listeSelectate
                    ' Rows whose codSursa equals the deleted-resource marker are skipped without a
                    ' warning.
                    If CType(row.Cells(dgvtbcTransport_codSursa.Name).Value, Long) <> _valoareCodSursa_ResursaStearsa Then
                        ' In the settlement editor the settlement price cell must be editable,
                        ' otherwise the normal price cell. A read-only cell shows a warning
                        ' instead of updating.
                        If (_tipLista = enum_TipEditor.EditorDecontare AndAlso Not row.Cells(dgvtbcTransport_PretDecontare.Name).ReadOnly) OrElse (_tipLista <> enum_TipEditor.EditorDecontare AndAlso Not row.Cells(dgvtbcTransport_Pret.Name).ReadOnly) Then
                            ' The suffix redirects every target column to its settlement twin,
                            ' e.g. PretUnitar becomes PretUnitarDecontare.
                            Dim strSuffixDecontare As String = ""
                            If _tipLista = enum_TipEditor.EditorDecontare Then
                                strSuffixDecontare = "Decontare"
                            End If

                            ' Joins each temp-table row of this transport with the single newest
                            ' PretTransport record (TOP 1 ordered by Data DESC). It updates every
                            ' such row in the chosen devize, not just the clicked grid row.
                            ' SursaPret records whether a reference or favourite price was
                            ' applied.
                            strSQL = "   UPDATE " & _denumTabelResursaTMP & " " & vbNewLine & _
                                    "   SET   PretUnitar" & strSuffixDecontare & " = PT.Pret" & vbNewLine & _
                                    "       , Moneda" & strSuffixDecontare & " = PT.Moneda" & vbNewLine & _
                                    "       , SursaPret" & strSuffixDecontare & " = '" & _
                                                  IIf(referinta, utilListePreturi.SursaPret.PretTransportActual.ToString(), utilListePreturi.SursaPret.PretTransportActualFavorit.ToString()).ToString & "'" & vbNewLine & _
                                    "       , DataSetarePret" & strSuffixDecontare & " = GETDATE()" & vbNewLine & _
                                    "       , Data" & strSuffixDecontare & " = PT.Data" & vbNewLine & _
                                    "       , IndexPretReferinta" & strSuffixDecontare & " = PT.IndexPretReferinta" & vbNewLine & _
                                    "       , codPretSursa" & strSuffixDecontare & " = PT.codPretTransport " & vbNewLine & _
                                    "   FROM " & _denumTabelResursaTMP & " res " & vbNewLine & _
                                    "   INNER JOIN " & vbNewLine & _
                                    vbTab & "    (   SELECT TOP 1 * " & vbNewLine & _
                                    vbTab & vbTab & "    FROM PretTransport " & vbNewLine & _
                                    "           WHERE codTransport =" & CType(row.Cells(dgvtbcTransport_codSursa.Name).Value, Long)
                            ' Without a stored date interval, the record must carry the exact
                            ' reference index read from Versiune.
                            If tsmiPretReferintaLimitareDataTransport.Tag Is Nothing Then
                                strSQL &= vbNewLine & "                   AND IndexPretReferinta=" & indexReferinta
                            ElseIf Not tsmiPretReferintaLimitareDataTransport.Tag Is Nothing Then
                                Dim proprietatiInterval As frmInterval.ProprietatiInterval = CType(tsmiPretReferintaLimitareDataTransport.Tag(), frmInterval.ProprietatiInterval)
                                strSQL &= vbNewLine & "                   AND Data BETWEEN " & Optim.DataInString(proprietatiInterval.DataInceput) & " AND " & _
                                                                                        Optim.DataInString(proprietatiInterval.DataSfarsit) & _
                                                                                        IIf(referinta, "    AND IndexPretReferinta<>0", "").ToString
                            End If
                            strSQL &= vbNewLine & "           ORDER BY Data DESC" & vbNewLine & _
                                    vbTab & "    ) PT ON res.codSursa = PT.codTransport  " & vbNewLine & _
                                    "   WHERE codDeviz IN (" & coduri & ") AND res.Tip = " & enum_TipResursa.Transport & " "

                            cmdInsertPreturi.CommandText = strSQL

                            ' ExecuteNonQuery returns the rows touched by this statement only, and
                            ' each loop pass overwrites the value.
                            rowsAffectedTotalTransport = cmdInsertPreturi.ExecuteNonQuery()

                        Else
                            AfiseazaAvertizarePretReadOnly()
                        End If
                    End If
                Next 'row
            End With
            ' Commit is reached only when every statement succeeded. The Finally block then
            ' attempts Rollback, whose error after a commit is swallowed.
            tranPreturi.Commit()

        Finally
            Try
                tranPreturi.Rollback()
            Catch
            End Try
            cn.Close()
            ' The grid is reloaded, the save button refreshed and the cursor restored even when an
            ' update failed, so the view always reflects the database.
            fillTransport()
            EnableBtnSalvare()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Like PretTransportActual, but the written price is an aggregate (MAX, AVG or MIN, named by
    ''' functieSQL) over the matching PretTransport records. It is stored in lei.
    ''' </summary>
    Private Sub pretTransportFunctieSQL(ByVal functieSQL As tipFunctieSQLPretAutomat, ByVal referinta As Boolean, _
                                        ByVal tipAplicare As frmLista.tipAplicarePret)
        If dgvListaPreturiTransport.SelectedRows.Count() = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then Exit Sub
        Cursor = Cursors.WaitCursor

        Dim strSQL, coduri, cursEuroValue As String, row As DataGridViewRow, cursEuro As Decimal
        ' The euro rate comes from the data source of the selected tree node and is used to bring
        ' euro prices into lei inside the query.
        cursEuro = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs

        ' The rate is turned into text through VirgulaInPunctDec before being concatenated into
        ' the SQL.
        cursEuroValue = utilDB.VirgulaInPunctDec(cursEuro)
        coduri = getCoduriDeviz()
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        Dim tranPreturi As SqlClient.SqlTransaction = cn.BeginTransaction()

        Try
            Dim listeSelectate As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                listeSelectate = dgvListaPreturiTransport.SelectedRows
            Else
                listeSelectate = dgvListaPreturiTransport.Rows
            End If

            Dim rowsProcessed As Integer = 0

            For Each row In listeSelectate
                ' The deleted-resource check here reads codSursa from the bound TransportRow, not
                ' from the grid cell.
                Dim drow As dsListaPreturi.TransportRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)
                If drow.codSursa <> _valoareCodSursa_ResursaStearsa Then
                    If (_tipLista = enum_TipEditor.EditorDecontare AndAlso Not row.Cells(dgvtbcTransport_PretDecontare.Name).ReadOnly) OrElse (_tipLista <> enum_TipEditor.EditorDecontare AndAlso Not row.Cells(dgvtbcTransport_Pret.Name).ReadOnly) Then
                        Dim strSuffixDecontare As String = ""
                        If _tipLista = enum_TipEditor.EditorDecontare Then
                            strSuffixDecontare = "Decontare"
                        End If

                        ' The aggregate runs over prices converted to lei. With rate 4.9, MAX over
                        ' 100 lei and 30 euro compares 100 with 147 and writes 147. Moneda is set
                        ' to 'lei', Data to the current date, and IndexPretReferinta and
                        ' codPretSursa to 0, since no single record is the source.
                        strSQL = "   UPDATE " & _denumTabelResursaTMP & " " & vbNewLine & _
                                    "   SET   PretUnitar" & strSuffixDecontare & " = PM.Pret" & vbNewLine & _
                                    "       , Moneda" & strSuffixDecontare & " = 'lei'" & vbNewLine & _
                                    "       , SursaPret" & strSuffixDecontare & " = '" & _
                                            IIf(referinta, utilListePreturi.SursaPret.PretTransportActual.ToString(), utilListePreturi.SursaPret.PretTransportActualFavorit.ToString()).ToString & "'" & vbNewLine & _
                                    "       , DataSetarePret" & strSuffixDecontare & " = GETDATE()" & vbNewLine & _
                                    "       , Data" & strSuffixDecontare & " = GETDATE()" & vbNewLine & _
                                    "       , IndexPretReferinta" & strSuffixDecontare & " = 0" & vbNewLine & _
                                    "       , codPretSursa" & strSuffixDecontare & " = 0 " & vbNewLine & _
                                    "   FROM " & _denumTabelResursaTMP & " res " & vbNewLine & _
                                    "       INNER JOIN " & vbNewLine & _
                                    vbTab & "        (" & vbNewLine & _
                                    vbTab & vbTab & "        SELECT codTransport," & functieSQL.ToString() & "(CASE WHEN Moneda='euro' THEN Pret*" & cursEuroValue & " ELSE Pret END) AS Pret " & vbNewLine & _
                                    vbTab & vbTab & "        FROM PretTransport " & vbNewLine & _
                                    "               WHERE codTransport = " & drow.codSursa.ToString() & vbNewLine & _
                                    "                     AND IndexPretReferinta " & IIf(referinta, "<>", "=").ToString & " 0 "
                        ' A stored date interval further limits the aggregated records to that
                        ' date range.
                        If Not tsmiPretReferintaLimitareDataTransport.Tag Is Nothing Then
                            Dim proprietatiInterval As frmInterval.ProprietatiInterval = CType(tsmiPretReferintaLimitareDataTransport.Tag(), frmInterval.ProprietatiInterval)
                            strSQL &= vbNewLine & "                   AND Data BETWEEN " & Optim.DataInString(proprietatiInterval.DataInceput) & " AND " & _
                                                                                    Optim.DataInString(proprietatiInterval.DataSfarsit)
                        End If
                        ' Grouping by codTransport yields one aggregate row per transport, so the
                        ' join assigns exactly one price per matching resource.
                        strSQL &= vbNewLine & vbTab & vbTab & "        GROUP BY codTransport" & vbNewLine & _
                                vbTab & "        ) PM ON res.codSursa = PM.codTransport  " & vbNewLine & _
                                "   WHERE codDeviz IN (" & coduri & ") AND res.Tip = " & enum_TipResursa.Transport & " "

                        rowsProcessed = utilDB.executeNonQuery(strSQL, cn, tranPreturi)
                    Else
                        AfiseazaAvertizarePretReadOnly()
                    End If
                End If
            Next 'row

            tranPreturi.Commit()
        Finally
            Try
                tranPreturi.Rollback()
            Catch
                'error ignored due to possible already rollback/commit execution 
            End Try
            cn.Close()
            fillTransport()
            EnableBtnSalvare()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' When a reference item becomes checked, it is remembered in the parent menu's Tag and its
    ''' text is saved under the tipPretReferintaAutomat registry value. Unchecking does nothing.
    ''' </summary>
    Private Sub tsmiPretReferintaTransport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        tsmiPretActualReferintaTransport.CheckedChanged, _
        tsmiPretMaximReferintaTransport.CheckedChanged, _
        tsmiPretMediuReferintaTransport.CheckedChanged, _
        tsmiPretMinimReferintaTransport.CheckedChanged

        Dim menuItem As ToolStripMenuItem
        menuItem = CType(sender, ToolStripMenuItem)

        If menuItem.Checked Then
            tsmiPreturiReferintaTransport.Tag = menuItem
            clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretReferintaAutomat") = menuItem.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as the reference variant, for favourite items and the tipPretFavoritAutomat registry
    ''' value.
    ''' </summary>
    Private Sub tsmiPretFavoriteTransport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        tsmiPretActualFavoriteTransport.CheckedChanged, _
        tsmiPretMaximFavoriteTransport.CheckedChanged, _
        tsmiPretMediuFavoriteTransport.CheckedChanged, _
        tsmiPretMinimFavoriteTransport.CheckedChanged

        Dim menuItem As ToolStripMenuItem
        menuItem = CType(sender, ToolStripMenuItem)

        If menuItem.Checked Then
            tsmiPreturiFavoriteTransport.Tag = menuItem
            clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretFavoritAutomat") = menuItem.Text
        End If
    End Sub

    ''' <summary>
    ''' Makes the reference items mutually exclusive: the item whose text matches the sender is
    ''' checked and the rest are unchecked. Non-menu entries such as separators are skipped.
    ''' </summary>
    Private Sub tsmiPretReferintaTransport_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiPretActualReferintaTransport.Click, _
        tsmiPretMaximReferintaTransport.Click, _
        tsmiPretMediuReferintaTransport.Click, _
        tsmiPretMinimReferintaTransport.Click

        For Each menuItem As ToolStripItem In tsmiPreturiReferintaTransport.DropDownItems
            If TypeOf menuItem Is ToolStripMenuItem Then
                ' Under Option Compare Text this comparison ignores case.
                If menuItem.Text = CType(sender, ToolStripItem).Text Then
                    CType(menuItem, ToolStripMenuItem).Checked = True
                Else
                    CType(menuItem, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        setareTipPretAutomat()
    End Sub

    ''' <summary>
    ''' Same exclusive checking as the reference items, applied to the favourite drop-down.
    ''' </summary>
    Private Sub tsmiPretFavoriteTransport_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        tsmiPretActualFavoriteTransport.Click, _
        tsmiPretMaximFavoriteTransport.Click, _
        tsmiPretMediuFavoriteTransport.Click, _
        tsmiPretMinimFavoriteTransport.Click

        For Each menuItem As ToolStripItem In tsmiPreturiFavoriteTransport.DropDownItems
            If TypeOf menuItem Is ToolStripMenuItem Then
                If menuItem.Text = CType(sender, ToolStripItem).Text Then
                    CType(menuItem, ToolStripMenuItem).Checked = True
                Else
                    CType(menuItem, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        setareTipPretAutomat()
    End Sub

    ''' <summary>
    ''' Repeats the last chosen reference action. The remembered item's Name plus "_Click" is
    ''' invoked late-bound on this form, e.g. tsmiPretMaximReferintaTransport_Click. With no item
    ''' chosen yet, nothing happens.
    ''' </summary>
    Private Sub tsmiPreturiReferintaTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreturiReferintaTransport.Click
        If Not CType(sender, ToolStripMenuItem).Tag Is Nothing Then CallByName(Me, CType(CType(sender, ToolStripMenuItem).Tag(), ToolStripMenuItem).Name + "_Click", _
                              CallType.Method, _
                             sender, e)
    End Sub

    ''' <summary>
    ''' Repeats the last chosen favourite action in the same way, through the item stored in this
    ''' menu's Tag.
    ''' </summary>
    Private Sub tsmiPreturiFavoriteTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreturiFavoriteTransport.Click
        If Not CType(sender, ToolStripMenuItem).Tag Is Nothing Then CallByName(Me, CType(CType(sender, ToolStripMenuItem).Tag(), ToolStripMenuItem).Name + "_Click", _
                              CallType.Method, _
                             sender, e)
    End Sub

    ''' <summary>
    ''' These handlers are Public because CallByName goes through VB late binding, which resolves
    ''' only public members. The lowercase "_click" here still matches "_Click", since late-bound
    ''' lookup ignores case.
    ''' </summary>
    Public Sub tsmiPretActualReferintaTransport_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaTransport.Click
        PretTransportActual(True, tipAplicarePret.Selectie)
    End Sub

    ''' <summary>
    ''' Favourite variant: PretTransportActual with referinta False, so records with
    ''' IndexPretReferinta 0 are used unless a date interval is set.
    ''' </summary>
    Public Sub tsmiPretActualFavoriteTransport_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteTransport.Click
        PretTransportActual(False, tipAplicarePret.Selectie)
    End Sub

    ''' <summary>
    ''' Aggregate handlers pass the SQL function and the reference flag; each applies only to the
    ''' selected rows.
    ''' </summary>
    Public Sub tsmiPretMaximReferintaTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMaximReferintaTransport.Click
        pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MAX, True, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMaximFavoriteTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMaximFavoriteTransport.Click
        pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MAX, False, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMediuReferintaTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMediuReferintaTransport.Click
        pretTransportFunctieSQL(tipFunctieSQLPretAutomat.AVG, True, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMediuFavoriteTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMediuFavoriteTransport.Click
        pretTransportFunctieSQL(tipFunctieSQLPretAutomat.AVG, False, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMinimReferintaTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMinimReferintaTransport.Click
        pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MIN, True, tipAplicarePret.Selectie)
    End Sub

    Public Sub tsmiPretMinimFavoriteTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretMinimFavoriteTransport.Click
        pretTransportFunctieSQL(tipFunctieSQLPretAutomat.MIN, False, tipAplicarePret.Selectie)
    End Sub
#End Region

End Class
