' Loads the machinery price list of the selected estimates into dgvListaPreturiUtilaj and writes
' automatic prices into the temporary resource table, only for rows with Tip = 3. Four price
' routines each update that table in one transaction per call, then call fillUtilaje and
' EnableBtnSalvare. fillUtilaje rebuilds _dtUtilaj and keeps the selection, current row and sort.
' The settlement list (Deviz_ListaDecontari) writes the columns ending in Decontare, and other
' lists write the plain ones. Menu items store the last checked reference or favorite mode in
' their parent's Tag and in a registry value, and clicking the parent runs that mode again by
' name, while Option Compare Text makes the string = comparisons here case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form


#Region "Declaratii"


#End Region
#Region "Utilaj"

    ''' <summary>
    ''' Rebuilds _dtUtilaj from the database and rebinds the grid without losing the user's view:
    ''' the selected codes, the current row code and the sort are read before the data source is
    ''' cleared and are applied again after binding.
    ''' </summary>
    Private Sub fillUtilaje()

        Dim da As SqlDataAdapter

        ' Read before DataSource is set to Nothing, because unbinding drops the grid selection.
        Dim coduriResurseSelectate As ArrayList = getCoduriResurseSelectateGrid(dgvListaPreturiUtilaj.Name)
        ' Stays -1 when the grid has no current row and is passed on as is to selecteazaResurse.
        Dim codRowCurent As Int64 = -1

        If Me.dgvListaPreturiUtilaj.CurrentRow IsNot Nothing Then
            codRowCurent = Me.dgvListaPreturiUtilaj.CurrentRow.Cells(Me.dgvtbcUtilaj_codResursa.Name).Value
        End If

        ' Read now because the new table bound below starts unsorted; the order is restored
        ' through DefaultView.Sort.
        Dim sortedColumn As DataGridViewColumn = Me.dgvListaPreturiUtilaj.SortedColumn
        Dim sortType As SortOrder = Me.dgvListaPreturiUtilaj.SortOrder

        Me.dgvListaPreturiUtilaj.DataSource = Nothing

        ' A new table on every reload, so rows taken earlier through DataBoundItem belong to the
        ' old table.
        _dtUtilaj = New Utilitare.dsListaPreturi.UtilajDataTable

        Dim varCoduriDeviz As String = getCoduriDeviz()

        Dim veziResurseStearse As String = "0"

        ' The query text comes wholly from getSQLFillUtilajeListaPreturi; this method only
        ' supplies the estimate codes, the temporary table name and the list type.
        Dim sqlUtilaj As String = Utilitare.utilListePreturi.getSQLFillUtilajeListaPreturi(varCoduriDeviz, _
                                                                                           veziResurseStearse, _
                                                                                           _denumTabelResursaTMP, _
                                                                                           _tipLista
                                                                                           )

        da = New SqlDataAdapter(sqlUtilaj, Utilitare.utilDB.dataBaseConnectionString)
        da.Fill(Me._dtUtilaj)


        setareExpresiiUtilaj()

        ' ProcentActualizare is computed here only for the three Manopera start modes; in other
        ' modes it keeps what the fill loaded.
        If _pornireInitialaListeResurse = Utilitare.enum_pornireInitialaListeResurse.Manopera_Min_Max _
        OrElse _pornireInitialaListeResurse = Utilitare.enum_pornireInitialaListeResurse.Manopera_Min_NA_Max _
        OrElse _pornireInitialaListeResurse = Utilitare.enum_pornireInitialaListeResurse.Manopera_Min Then

            ' Select with no arguments returns every row, so each row gets a percentage in these
            ' modes.
            For Each row As dsListaPreturi.UtilajRow In Me._dtUtilaj.Select

                If Not row.IsMonedaNull Then
                    'Verificam daca moneda decontare existe si daca e egala cu moneda referinta
                    If (Not row.IsMonedaDecontareNull) _
                    AndAlso row.Moneda = row.MonedaDecontare Then
                        ' When both currencies are set and equal, the ratio is settlement price
                        ' over unit price, e.g. PretUnitar 200 and PretUnitarDecontare 250 give
                        ' 250 / 200 * 100 = 125; a zero PretUnitar gives 0 instead of a division
                        ' by zero.
                        If row.PretUnitar = 0 Then
                            row.ProcentActualizare = 0
                        Else
                            row.ProcentActualizare = row.PretUnitarDecontare / row.PretUnitar * 100
                        End If
                        ' Skips the input-price formula, which applies only when a currency is
                        ' missing or the two differ.
                        Continue For
                    End If
                End If

                ' Same ratio on input prices, e.g. PretUnitarIn 80 and PretUnitarInDecontare 60
                ' give 75; a zero input price gives 0.
                If row.PretUnitarIn <> 0 Then
                    row.ProcentActualizare = row.PretUnitarInDecontare / row.PretUnitarIn * 100
                Else
                    row.ProcentActualizare = 0
                End If
            Next

        End If

        Me.stpNumarRes.Text = "Numar utilaje : " & Me._dtUtilaj.Rows.Count

        ' The flags are false while the data source is swapped and true again right after, so code
        ' that checks them can ignore the events raised by rebinding.
        Me._dgvListaPreturiUtilaj_CellValueChanged_HandlerEnabled = False
        Me._dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = False

        If Not IsNothing(sortedColumn) Then
            ' The sort string is the column's DataPropertyName plus a direction, e.g. "PretUnitar
            ' DESC", and is set on the view before binding so the grid shows the old order at
            ' once.
            Me._dtUtilaj.DefaultView.Sort = sortedColumn.DataPropertyName & IIf(sortType = Windows.Forms.SortOrder.Descending, " DESC", " ASC").ToString
        End If
        ' The grid keeps its designer columns; otherwise binding would add a column for every
        ' table field.
        Me.dgvListaPreturiUtilaj.AutoGenerateColumns = False
        Me.dgvListaPreturiUtilaj.DataSource = Me._dtUtilaj

        Me._dgvListaPreturiUtilaj_CellValueChanged_HandlerEnabled = True
        Me._dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = True

        ' Selection and current row are restored by resource code, since row positions can change
        ' after a reload.
        selecteazaResurse(dgvListaPreturiUtilaj.Name, coduriResurseSelectate, codRowCurent)

        ' Paints each row once now; later repaints come through RowPrePaint.
        For rowIndex = 0 To dgvListaPreturiUtilaj.RowCount - 1
            deseneazaLinie(Me.dgvListaPreturiUtilaj, rowIndex, enum_TipResursaSelectat.Utilaj)
        Next

    End Sub


    ''' <summary>
    ''' Every repaint goes through deseneazaLinie with the machinery type, the same code fillUtilaje
    ''' uses for its first pass.
    ''' </summary>
    Private Sub dgvListaPreturiUtilaj_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvListaPreturiUtilaj.RowPrePaint
        deseneazaLinie(sender, e.RowIndex, Utilitare.enum_TipResursaSelectat.Utilaj)
    End Sub

    Private Sub tsmiPretulMeuPeSelectieUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretulMeuPeSelectieUtilaj.Click

        pretulMeuUtilaje()

    End Sub

    Private Sub tsmiPretulMeuCalculatUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretulMeuCalculatUtilaj.Click

        ' Passes True and the Pret_Calculat tab of frmEditareResursaLista to
        ' populeazaCaracteristici.
        populeazaCaracteristici(True, DevizD.frmEditareResursaLista.tabDeschidereExtern.Pret_Calculat)

    End Sub


    ''' <summary>
    ''' Copies the newest reference price onto each chosen machinery row of the temporary table,
    ''' along with its currency, date, index and price code. A reference price is a PretUtilaj row
    ''' with nonzero IndexPretReferinta. The price is taken within the current reference prefix, or
    ''' within the date interval held in tsmiPretReferintaLimitareDataUtilaj.Tag when one is set.
    ''' Selectie uses only the selected rows; other values use every grid row.
    ''' </summary>
    Private Sub pretReferintaUtilajActual(ByVal tipAplicare As tipAplicarePret)

        ' With Selectie and nothing selected there is nothing to apply, so it returns before the
        ' cursor changes or a connection opens.
        If Me.dgvListaPreturiUtilaj.SelectedRows.Count = 0 _
        AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor

        Dim varCoduriDeviz As String = getCoduriDeviz()

        Dim conn As SqlConnection
        conn = New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        ' All updates of this call share one transaction, so an exception before Commit leaves
        ' none of them in place.
        Dim tr As SqlTransaction = conn.BeginTransaction()
        Try

            Dim sqlPretRefVers As String = "SELECT PrefixPretRef FROM Versiune"
            ' Read from Versiune and used below only when no date interval is stored in the Tag.
            Dim PrefixPretReferinta As Int64 = Optim.getLongValue(utilDB.executeScalar(sqlPretRefVers))

            sqlPretRefVers = "SELECT DataPretRef FROM Versiune"
            Dim DataPretReferinta As Date = Utilitare.Optim.getDateValue(utilDB.executeScalar(sqlPretRefVers))

            ' Typed as IEnumerable so SelectedRows and Rows go through the same loop.
            Dim collSelectie As IEnumerable
            If tipAplicare = tipAplicarePret.Selectie Then
                collSelectie = Me.dgvListaPreturiUtilaj.SelectedRows
            Else
                collSelectie = Me.dgvListaPreturiUtilaj.Rows
            End If

            For Each row As DataGridViewRow In collSelectie

                ' Maps the grid row back to its typed UtilajRow through the DataRowView that
                ' binding to _dtUtilaj produces, to read codSursa.
                Dim RowListaPreturiCurent As Utilitare.dsListaPreturi.UtilajRow = _
                    CType(CType(row.DataBoundItem, DataRowView).Row, Utilitare.dsListaPreturi.UtilajRow)

                ' Rows carrying the deleted-resource code are skipped and get no price.
                If RowListaPreturiCurent.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                    'Daca este lista de decontari,schimbam pretul decontare
                    If row.Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly Then
                        ' The warning is shown and only this row is skipped; the loop goes on, so
                        ' the warning can appear once per read-only row.
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                Else
                    'Daca este lista de resurse obisnuita, schimbam pretul unitar
                    If row.Cells(Me.dgvtbcUtilaj_Pret.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                End If

                ' The suffix turns each SET column into its settlement twin, e.g. PretUnitar into
                ' PretUnitarDecontare, so one statement serves both list types.
                Dim strLinkDecont As String = ""
                If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                    strLinkDecont = "Decontare"
                End If

                Dim sqlUpadte As String

                ' PU holds the single newest qualifying price for this machinery code, taken with
                ' TOP 1 and Data DESC. The join on codSursa updates every Tip 3 row of the chosen
                ' estimates that uses it, so one grid row can change several rows. When no price
                ' qualifies, the inner join matches nothing and the rows keep their price.
                sqlUpadte = _
               vbCr & "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & _
               "   SET PretUnitar" & strLinkDecont & " = PU.Pret" & vbCr & _
               "       , Moneda" & strLinkDecont & " = PU.Moneda" & vbCr & _
               "       , SursaPret" & strLinkDecont & " = '" & utilListePreturi.SursaPret.PretMachetaUtilaj.ToString & "'" & vbCr & _
               "       , DataSetarePret" & strLinkDecont & " = GETDATE()" & vbCr & _
               "       , Data" & strLinkDecont & " = PU.Data" & vbCr & _
               "       , IndexPretReferinta" & strLinkDecont & " = PU.IndexPretReferinta" & vbCr & _
               "       , codPretSursa" & strLinkDecont & " = PU.codPretUtilaj " & vbCr & _
               "   FROM " & _denumTabelResursaTMP & " res " & vbCr & _
               "   INNER JOIN " & vbCr & _
               "	    (   SELECT TOP 1 * " & vbCr & _
               "		    FROM PretUtilaj " & vbCr & _
               "           WHERE codUtilaj =" & RowListaPreturiCurent.codSursa & " AND IndexPretReferinta <> 0 "

                ' Without an interval the newest price of the current prefix is taken; with one,
                ' the newest price dated inside it, whatever its prefix, as long as
                ' IndexPretReferinta is nonzero.
                If tsmiPretReferintaLimitareDataUtilaj.Tag Is Nothing Then
                    sqlUpadte &= _
                "                   AND IndexPretReferinta=" & PrefixPretReferinta
                ElseIf tsmiPretReferintaLimitareDataUtilaj.Tag IsNot Nothing Then
                    Dim objInterval As frmInterval.ProprietatiInterval = CType(tsmiPretReferintaLimitareDataUtilaj.Tag, frmInterval.ProprietatiInterval)
                    sqlUpadte &= _
                 vbCr & _
                "                 AND Data BETWEEN " & Optim.DataInString(objInterval.DataInceput) & " AND " & Optim.DataInString(objInterval.DataSfarsit)
                End If
                ' Appended after the filter text, since TOP 1 picks the newest row only through
                ' this ORDER BY.
                sqlUpadte &= _
               vbCr & _
               "           ORDER BY Data DESC" & vbCr & _
               "	    ) PU ON res.codSursa = PU.codUtilaj  " & vbCr & _
               "   WHERE codDeviz IN (" & varCoduriDeviz & ") AND res.Tip = 3 "


                ' Runs on conn inside tr, so it belongs to the transaction opened above.
                utilDB.executeNonQuery(sqlUpadte, conn, tr)

            Next row

            tr.Commit()

        Finally

            ' After a successful Commit the Rollback throws and the error is swallowed; after an
            ' exception before Commit it undoes the partial updates; in both cases the connection
            ' is closed.
            Try
                tr.Rollback()
            Catch
            End Try
            conn.Close()

        End Try

        ' Reached only when no exception left the Try; the reload shows the updated temporary
        ' table.
        fillUtilaje()

        EnableBtnSalvare()

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Works like pretReferintaUtilajActual but takes the newest supplier offer price. Offers are
    ''' linked to the machinery through Link_Utilaj_UtilajOferta. The row gets source
    ''' PretFurnizorUtilaj, IndexPretReferinta 0 and the offer price's code, with no prefix or date
    ''' limit.
    ''' </summary>
    Private Sub pretFavoritUtilajActual(ByVal tipAplicare As tipAplicarePret)

        If Me.dgvListaPreturiUtilaj.SelectedRows.Count = 0 _
        AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor

        Dim varCoduriDeviz As String = getCoduriDeviz()

        Dim conn As SqlConnection
        conn = New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim tr As SqlTransaction = conn.BeginTransaction()
        Try

            Dim collSelectie As IEnumerable
            If tipAplicare = tipAplicarePret.Selectie Then
                collSelectie = Me.dgvListaPreturiUtilaj.SelectedRows
            Else
                collSelectie = Me.dgvListaPreturiUtilaj.Rows
            End If

            Dim rowsAffected As Int32 = 0

            For Each row As DataGridViewRow In collSelectie

                Dim RowListaPreturiCurent As Utilitare.dsListaPreturi.UtilajRow = _
                    CType(CType(row.DataBoundItem, DataRowView).Row, Utilitare.dsListaPreturi.UtilajRow)

                If RowListaPreturiCurent.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                    'Daca este lista de decontari,schimbam pretul decontare
                    If row.Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                Else
                    'Daca este lista de resurse obisnuita, schimbam pretul unitar
                    If row.Cells(Me.dgvtbcUtilaj_Pret.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                End If

                Dim strLinkDecont As String = ""
                If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                    strLinkDecont = "Decontare"
                End If

                Dim sqlUpadte As String

                ' PUMAX holds the latest offer date for this machinery code, and the join on
                ' codUtilaj and Data keeps only offers of that date. If several offers share the
                ' date, all of them join and the target row takes the values of just one.
                sqlUpadte = _
               vbCr & "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & _
               "   SET PretUnitar" & strLinkDecont & " = PUO.Pret" & vbCr & _
               "       , Moneda" & strLinkDecont & " = PUO.Moneda" & vbCr & _
               "       , SursaPret" & strLinkDecont & " = '" & utilListePreturi.SursaPret.PretFurnizorUtilaj.ToString & "' " & vbCr & _
               "	    , DataSetarePret" & strLinkDecont & " = GETDATE()" & vbCr & _
               "       , Data" & strLinkDecont & " = PUO.Data" & vbCr & _
               "       , IndexPretReferinta" & strLinkDecont & " = 0" & vbCr & _
               "       , codPretSursa" & strLinkDecont & " = PUO.codPretUtilajOferta " & vbCr & _
               "   FROM " & _denumTabelResursaTMP & " res " & vbCr & _
               "       INNER JOIN Link_Utilaj_UtilajOferta AS L_U_UO" & vbCr & _
               "            ON res.codSursa = L_U_UO.codUtilaj " & vbCr & _
               "       INNER JOIN PretUtilajOferta AS PUO " & vbCr & _
               "            ON PUO.codUtilajOferta = L_U_UO.codUtilajOferta  " & vbCr & _
               "       INNER JOIN " & vbCr & _
               "	    (" & vbCr & _
               "		    SELECT codUtilaj, MAX(Data) AS Data " & vbCr & _
               "		    FROM PretUtilajOferta AS PUO INNER JOIN" & vbCr & _
               "               Link_Utilaj_UtilajOferta AS L_U_UO ON PUO.codUtilajOferta = L_U_UO.codUtilajOferta " & vbCr & _
               "           WHERE codUtilaj =" & RowListaPreturiCurent.codSursa & vbCr & _
               "		    GROUP BY codUtilaj" & vbCr & _
               "	    ) PUMAX ON L_U_UO.codUtilaj = PUMAX.codUtilaj AND PUO.Data = PUMAX.Data " & vbCr & _
               "   WHERE codDeviz IN (" & varCoduriDeviz & ") AND res.Tip = 3 "

                ' Holds only the count of the last statement run.
                rowsAffected = utilDB.executeNonQuery(sqlUpadte, conn, tr)

            Next row

            tr.Commit()

        Finally

            Try
                tr.Rollback()
            Catch
            End Try
            conn.Close()

        End Try

        fillUtilaje()

        EnableBtnSalvare()

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Sets an aggregate of all supplier offer prices on each chosen machinery row.
    ''' functie.ToString is written into the SQL as the function name, so its member names must be
    ''' SQL aggregate names. Euro prices are converted at the selected estimate's euro rate before
    ''' aggregating, so the result is stored as 'lei'.
    ''' </summary>
    Private Sub pretFavoritUtilaj(ByVal functie As tipFunctieSQLPretAutomat, ByVal tipAplicare As tipAplicarePret)

        'Daca s-a avertizat despre pretul ca este readOnly si nu are nici un rand selectat,iesim..altfel,lasam avertizarea,
        'considerand ca userul va selecta un rand din grid.. 
        If Me.dgvListaPreturiUtilaj.SelectedRows.Count = 0 _
        AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim varCoduriDeviz As String = getCoduriDeviz()

        ' The curs of the euro structure for the node selected in trvDevize, read once for every
        ' row.
        Dim codValutaDeviz As Decimal = ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs

        ' The rate goes into the SQL as text, so it is passed through utilDB.VirgulaInPunctDec
        ' first.
        Dim cursDevizStr As String = utilDB.VirgulaInPunctDec(codValutaDeviz)

        Dim conn As SqlConnection
        conn = New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim tr As SqlTransaction = conn.BeginTransaction()
        Try

            ' Set once outside the loop, since it depends only on the list type.
            Dim strLinkDecont As String = ""
            If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                strLinkDecont = "Decontare"
            End If

            Dim collSelectie As IEnumerable
            If tipAplicare = tipAplicarePret.Selectie Then
                collSelectie = Me.dgvListaPreturiUtilaj.SelectedRows
            Else
                collSelectie = Me.dgvListaPreturiUtilaj.Rows
            End If

            Dim rowsAffected As Int32 = 0

            For Each row As DataGridViewRow In collSelectie

                Dim RowListaPreturiCurent As Utilitare.dsListaPreturi.UtilajRow = _
                    CType(CType(row.DataBoundItem, DataRowView).Row, Utilitare.dsListaPreturi.UtilajRow)

                If RowListaPreturiCurent.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                    'Daca este lista de decontari,schimbam pretul decontare
                    If row.Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                Else
                    'Daca este lista de resurse obisnuita, schimbam pretul unitar
                    If row.Cells(Me.dgvtbcUtilaj_Pret.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                End If


                ' Example: offers of 100 lei and 30 euro at rate 5 become 100 and 150 in the CASE,
                ' so MIN gives 100 and MAX gives 150; any currency other than 'euro' is taken as
                ' is. codPretSursa is 0 and Data is GETDATE() because the value comes from several
                ' rows.
                Dim sqlUpadte = _
               "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & _
               "   SET " & _
               "         PretUnitar" & strLinkDecont & " = PU.Pret" & vbCr & _
               "       , Moneda" & strLinkDecont & " = 'lei'" & vbCr & _
               "       , SursaPret" & strLinkDecont & " = '" & utilListePreturi.SursaPret.PretFurnizorUtilaj.ToString & "'" & vbCr & _
               "       , DataSetarePret" & strLinkDecont & " = GETDATE()" & vbCr & _
               "       , Data" & strLinkDecont & " = GETDATE()" & vbCr & _
               "       , IndexPretReferinta" & strLinkDecont & " = 0" & vbCr & _
               "       , codPretSursa" & strLinkDecont & " = 0 " & vbCr & _
               "   FROM " & _denumTabelResursaTMP & " res INNER JOIN " & vbCr & _
               "	    (" & vbCr & _
               "		    SELECT codUtilaj, " & functie.ToString & "(CASE WHEN Moneda = 'euro' THEN Pret*" & cursDevizStr & " ELSE Pret END) AS Pret " & vbCr & _
               "		    FROM PretUtilajOferta AS PUO INNER JOIN" & vbCr & _
               "               Link_Utilaj_UtilajOferta AS L_U_UO ON PUO.codUtilajOferta = L_U_UO.codUtilajOferta " & vbCr & _
               "           WHERE codUtilaj = " & RowListaPreturiCurent.codSursa & vbCr & _
               "		    GROUP BY codUtilaj" & vbCr & _
               "	    ) PU ON PU.codUtilaj = res.codSursa " & vbCr & _
               "   WHERE codDeviz IN (" & varCoduriDeviz & ") AND res.Tip = 3 "

                rowsAffected = utilDB.executeNonQuery(sqlUpadte, conn, tr)

            Next row

            tr.Commit()

        Finally

            Try
                tr.Rollback()
            Catch
            End Try
            conn.Close()

        End Try

        fillUtilaje()
        EnableBtnSalvare()

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Same aggregate as pretFavoritUtilaj but over reference prices in PretUtilaj with nonzero
    ''' IndexPretReferinta. It uses the same prefix-or-interval limit as pretReferintaUtilajActual
    ''' and stores the result as 'lei' with source PretMachetaUtilaj.
    ''' </summary>
    Private Sub pretReferintaUtilaj(ByVal functie As tipFunctieSQLPretAutomat, ByVal tipAplicare As tipAplicarePret)

        'Daca s-a avertizat despre pretul ca este readOnly si nu are nici un rand selectat,iesim..altfel,lasam avertizarea,
        'considerand ca userul va selecta un rand din grid.. 
        If Me.dgvListaPreturiUtilaj.SelectedRows.Count = 0 _
        AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim varCoduriDeviz As String = getCoduriDeviz()

        ' Same rate as in pretFavoritUtilaj, applied to euro reference prices.
        Dim codValutaDeviz As Decimal = ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs

        Dim cursDevizStr As String = utilDB.VirgulaInPunctDec(codValutaDeviz)

        Dim conn As SqlConnection
        conn = New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim tr As SqlTransaction = conn.BeginTransaction()
        Try

            Dim sqlPretRefVers As String = "SELECT PrefixPretRef FROM Versiune"
            Dim PrefixPretReferinta As Int64 = Optim.getLongValue(utilDB.executeScalar(sqlPretRefVers))

            sqlPretRefVers = "SELECT DataPretRef FROM Versiune"
            Dim DataPretReferinta As Date = Utilitare.Optim.getDateValue(utilDB.executeScalar(sqlPretRefVers))

            Dim strLinkDecont As String = ""
            If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                strLinkDecont = "Decontare"
            End If

            Dim collSelectie As IEnumerable
            If tipAplicare = tipAplicarePret.Selectie Then
                collSelectie = Me.dgvListaPreturiUtilaj.SelectedRows
            Else
                collSelectie = Me.dgvListaPreturiUtilaj.Rows
            End If

            Dim rowsAffected As Int32 = 0

            For Each row As DataGridViewRow In collSelectie

                Dim RowListaPreturiCurent As Utilitare.dsListaPreturi.UtilajRow = _
                    CType(CType(row.DataBoundItem, DataRowView).Row, Utilitare.dsListaPreturi.UtilajRow)

                If RowListaPreturiCurent.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                If _tipLista = Utilitare.enum_TipEditor.Deviz_ListaDecontari Then
                    'Daca este lista de decontari,schimbam pretul decontare
                    If row.Cells(Me.dgvtbcUtilaj_PretDecontare.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                Else
                    'Daca este lista de resurse obisnuita, schimbam pretul unitar
                    If row.Cells(Me.dgvtbcUtilaj_Pret.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If
                End If


                Dim sqlUpadte = _
               "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & _
               "   SET " & _
               "         PretUnitar" & strLinkDecont & " = PU.Pret" & vbCr & _
               "       , Moneda" & strLinkDecont & " = 'lei'" & vbCr & _
               "       , SursaPret" & strLinkDecont & " = '" & utilListePreturi.SursaPret.PretMachetaUtilaj.ToString & "'" & vbCr & _
               "       , DataSetarePret" & strLinkDecont & " = GETDATE()" & vbCr & _
               "       , Data" & strLinkDecont & " = GETDATE()" & vbCr & _
               "       , IndexPretReferinta" & strLinkDecont & " = 0" & vbCr & _
               "       , codPretSursa" & strLinkDecont & " = 0 " & vbCr & _
               "   FROM " & _denumTabelResursaTMP & " res INNER JOIN " & vbCr & _
               "	    (" & vbCr & _
               "		    SELECT codUtilaj, " & functie.ToString & "(CASE WHEN Moneda = 'euro' THEN Pret*" & cursDevizStr & " ELSE Pret END) AS Pret " & vbCr & _
               "		    FROM PretUtilaj " & vbCr & _
               "           WHERE codUtilaj = " & RowListaPreturiCurent.codSursa & " AND IndexPretReferinta <> 0 "


                ' The limit text must land between the WHERE and the GROUP BY appended next, so
                ' these appends must keep their order.
                If tsmiPretReferintaLimitareDataUtilaj.Tag Is Nothing Then
                    sqlUpadte &= _
                "                   AND IndexPretReferinta=" & PrefixPretReferinta
                ElseIf tsmiPretReferintaLimitareDataUtilaj.Tag IsNot Nothing Then
                    Dim objInterval As frmInterval.ProprietatiInterval = CType(tsmiPretReferintaLimitareDataUtilaj.Tag, frmInterval.ProprietatiInterval)
                    sqlUpadte &= _
                vbCr & _
                "                   AND Data BETWEEN " & Optim.DataInString(objInterval.DataInceput) & " AND " & Optim.DataInString(objInterval.DataSfarsit)
                End If

                sqlUpadte &= _
               vbCr & _
               "		    GROUP BY codUtilaj" & vbCr & _
               "	    ) PU ON PU.codUtilaj = res.codSursa " & vbCr & _
               "   WHERE codDeviz IN (" & varCoduriDeviz & ") AND res.Tip = 3 "


                rowsAffected = utilDB.executeNonQuery(sqlUpadte, conn, tr)

            Next row

            tr.Commit()

        Finally

            Try
                tr.Rollback()
            Catch
            End Try
            conn.Close()

        End Try

        fillUtilaje()

        EnableBtnSalvare()

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Only the newly checked item is recorded: the parent's Tag points at it and its Text is saved
    ''' as "tipPretReferintaAutomat". Uncheck events change nothing, so Tag holds the last checked
    ''' item.
    ''' </summary>
    Private Sub tsmiPretReferintaUtilaj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualReferintaUtilaj.CheckedChanged, _
tsmiPretMinimReferintaUtilaj.CheckedChanged, _
tsmiPretMediuReferintaUtilaj.CheckedChanged, _
tsmiPretMaximReferintaUtilaj.CheckedChanged

        Dim tsmi = CType(sender, ToolStripMenuItem)

        If tsmi.Checked Then
            Me.tsmiPreturiReferintaUtilaj.Tag = tsmi
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretReferintaAutomat") = tsmi.Text
        End If


    End Sub

    ''' <summary>
    ''' Same bookkeeping for the favorite items: tsmiPreturiFavoriteUtilaj.Tag and the registry
    ''' value "tipPretFavoritAutomat".
    ''' </summary>
    Private Sub tsmiPretFavoriteUtilaj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPretActualFavoriteUtilaj.CheckedChanged, _
tsmiPretMinimFavoriteUtilaj.CheckedChanged, _
tsmiPretMediuFavoriteUtilaj.CheckedChanged, _
tsmiPretMaximFavoriteUtilaj.CheckedChanged

        Dim tsmi = CType(sender, ToolStripMenuItem)

        If tsmi.Checked Then
            Me.tsmiPreturiFavoriteUtilaj.Tag = tsmi
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretFavoritAutomat") = tsmi.Text
        End If
    End Sub

    ''' <summary>
    ''' Makes the reference items act like radio buttons: the clicked one is checked and the others
    ''' are cleared, and each change goes through the CheckedChanged handler that updates Tag and
    ''' the registry.
    ''' </summary>
    Private Sub tsmiPretReferintaUtilaj_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
tsmiPretMinimReferintaUtilaj.Click, _
tsmiPretMaximReferintaUtilaj.Click, _
tsmiPretMediuReferintaUtilaj.Click, _
tsmiPretActualReferintaUtilaj.Click

        For Each tstm As ToolStripItem In tsmiPreturiReferintaUtilaj.DropDownItems
            ' Separators and other non-menu items in the drop-down are left untouched.
            If TypeOf tstm Is ToolStripMenuItem Then

                ' Matching is by Text, compared without regard to case under Option Compare Text.
                If tstm.Text = CType(sender, ToolStripItem).Text Then
                    CType(tstm, ToolStripMenuItem).Checked = True
                Else
                    CType(tstm, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        ' Called only after every check state is final.
        setareTipPretAutomat()

    End Sub

    Private Sub tsmiPreturiReferintaFavoriteUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreturiReferintaUtilaj.Click, _
tsmiPreturiFavoriteUtilaj.Click


        ' Nothing happens until an item has been checked and stored in the parent's Tag.
        If CType(sender, ToolStripMenuItem).Tag IsNot Nothing Then

            ' Late-binds to the method named after the checked item plus "_Click", e.g. Tag
            ' tsmiPretMinimReferintaUtilaj calls tsmiPretMinimReferintaUtilaj_Click on the form.
            ' The parent is passed as sender, and a name with no matching method fails at run
            ' time.
            CallByName(Me, CType(CType(sender, ToolStripMenuItem).Tag, ToolStripMenuItem).Name & "_Click", CallType.Method, sender, e)

        End If

    End Sub


#End Region

End Class
