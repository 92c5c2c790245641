' Fills material prices in the temporary resource table named by _denumTabelResursaTMP, for the
' selected grid rows or for all of them, from one of three sources: the lowest reference price,
' the newest offer, or an offer picked by an SQL aggregate. The three methods follow one pattern.
' Each skips rows whose codSursa marks a deleted resource or whose price cell is read-only. It
' then looks up the id of the chosen price row and runs an UPDATE that copies that row's price,
' currency, date, supplier and grouping data into the price columns, or into their Decontare twins
' when _tipLista is Decontare. Each call opens its own connection and transaction, commits after
' the loop, and only then calls the fill methods and EnableBtnSalvare.
Option Compare Text
Option Strict On

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each eligible row's lowest reference price, ranked with euro prices converted at the
    ''' current rate, into the table. All rows go into one transaction, so they are saved together or not at
    ''' all.
    ''' </summary>
    Private Sub pretReferintaMaterialMinim(ByVal tipAplicare As tipAplicarePret)
        ' In Selectie mode an empty selection leaves nothing to do, so the method returns before
        ' changing the cursor or opening a connection; in the all-rows mode the selection does not
        ' matter.
        If dgvListaPreturiMateriale.SelectedRows.Count = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If

        ' The default cursor is set back only at the last line, which is reached only when the
        ' loop and the commit complete without an exception.
        Me.Cursor = Cursors.WaitCursor

        ' Computed once per call and pasted into the UPDATE's codDeviz IN (...) clause, so every
        ' row's update is limited to the same devize.
        Dim codDeviz_In As String = getCoduriDeviz()

        Dim cnMemorie As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The euro rate comes from the node selected in trvDevize, so a node must be selected. It
        ' is read once and applied to every row, and it is turned into text by VirgulaInPunctDec
        ' because it is concatenated into the SQL as a literal.
        Dim CursEuro As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim CursEuroSQL As String = utilDB.VirgulaInPunctDec(CursEuro)

        cnMemorie.Open()
        ' Every command below is created with tr, because SqlClient refuses to execute a command
        ' on a connection with a pending local transaction unless the command carries that
        ' transaction.
        Dim tr As SqlTransaction = cnMemorie.BeginTransaction()

        Try

            ' Typed as IEnumerable so it can hold either SelectedRows or Rows; the For Each casts
            ' each element to DataGridViewRow.
            Dim rowsIn As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                rowsIn = dgvListaPreturiMateriale.SelectedRows
            Else
                rowsIn = dgvListaPreturiMateriale.Rows
            End If

            For Each gvr As DataGridViewRow In rowsIn

                ' The grid must be bound through DataRowViews over dsListaPreturi.Materiale, or
                ' the casts throw. The typed row supplies codSursa, codResursa, Cod,
                ' DenumireAlternativa and UM for both queries.
                Dim drResursa As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(gvr.DataBoundItem, System.Data.DataRowView).Row, dsListaPreturi.MaterialeRow)

                'NU E RESURSA STEARSA
                If drResursa.codSursa = _valoareCodSursa_ResursaStearsa Then Continue For

                'vezi daca are permisiuni de editare
                If _tipLista = enum_TipEditor.Decontare Then
                    ' GoTo jumps past the warning and the Continue when the cell is editable. The
                    ' column tested is the Decontare price in Decontare mode and the normal price
                    ' otherwise, matching the column set the UPDATE will write.
                    If Not gvr.Cells(dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then GoTo datePermiteEditarea

                    ' Called once for every read-only row, so a run over several such rows calls
                    ' it several times; the row itself gets no UPDATE.
                    AfiseazaAvertizarePretReadOnly()
                    Continue For

                Else
                    If Not gvr.Cells(dgvtbcMaterial_Pret.Name).ReadOnly Then GoTo datePermiteEditarea

                    AfiseazaAvertizarePretReadOnly()
                    Continue For
                End If

datePermiteEditarea:

                ' Prices are ranked after euro ones are converted at the call's rate. With a rate
                ' of 5, a 100 euro price ranks as 500, so a price of 450 in any other currency is
                ' the minimum. The outer query returns the rows whose converted price equals the
                ' subquery's MIN, which yields the index of the winning reference price.
                Dim SqlCommandCautaMin As String =
                 "   SELECT PMT.IndexPretReferinta, CASE WHEN Moneda='euro' THEN Pret*" & CursEuroSQL & " ELSE Pret END AS Pret " & vbCrLf &
                 "   FROM PretMaterialTehnologic PMT" & vbCrLf &
                 "       INNER JOIN IndexReferinta IR" & vbCrLf &
                 "            ON PMT.IndexPretReferinta = IR.IndexPretReferinta" & vbCrLf &
                 "   WHERE   codMaterial = " & drResursa.codSursa.ToString() & " " & vbCrLf &
                 "       AND CASE WHEN Moneda='euro' THEN Pret*" & CursEuroSQL & " ELSE Pret END=" & vbCrLf &
                 "           (" & vbCrLf &
                 "               SELECT MIN(CASE WHEN Moneda='euro' THEN Pret*" & CursEuroSQL & " ELSE Pret END) " & vbCrLf &
                 "               FROM PretMaterialTehnologic " & vbCrLf &
                 "               WHERE codMaterial=" & drResursa.codSursa.ToString()

                ' Appended while the MIN subquery is still open, so the date range limits which
                ' prices compete for the minimum.
                If tsmiPretReferintaLimitareDataMaterial.Tag IsNot Nothing Then
                    Dim PI As frmInterval.ProprietatiInterval = DirectCast(tsmiPretReferintaLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)
                    SqlCommandCautaMin +=
                             vbCrLf & "                   AND DataPretReferinta BETWEEN " & Optim.DataInString(PI.DataInceput) & " AND " & Optim.DataInString(PI.DataSfarsit)
                End If

                ' Closes the MIN subquery; anything appended after this belongs to the outer
                ' query.
                SqlCommandCautaMin += vbCrLf & "           )"

                ' Applies the same range to the outer query. Without it, a price of 10 outside the
                ' range would also match an in-range minimum of 10.
                If tsmiPretReferintaLimitareDataMaterial.Tag IsNot Nothing Then
                    Dim PI As frmInterval.ProprietatiInterval = DirectCast(tsmiPretReferintaLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)
                    SqlCommandCautaMin +=
                             vbCrLf & "       AND IR.DataPretReferinta BETWEEN " & Optim.DataInString(PI.DataInceput) & " AND " & Optim.DataInString(PI.DataSfarsit)
                End If

                ' The same command is later given the UPDATE text, so it keeps this connection and
                ' transaction.
                Dim cmdCautaMin As New SqlCommand(SqlCommandCautaMin, cnMemorie, tr)
                Dim dtrCautaMin As SqlDataReader = cmdCautaMin.ExecuteReader
                Dim pret_MinimMaterial As Decimal = 0
                Dim index_MinimMaterial As Long = 0
                Dim moneda_MinimMaterial As String = ""

                ' Only the first returned row is read. When several prices tie at the minimum, the
                ' query has no ORDER BY, so the server's row order decides. A NULL price leaves
                ' both values at 0, and GetInt64 needs the first column to arrive as a 64-bit
                ' integer.
                If dtrCautaMin.Read Then
                    If Not IsDBNull(dtrCautaMin("Pret")) Then
                        pret_MinimMaterial = CDec(dtrCautaMin("Pret"))
                        index_MinimMaterial = dtrCautaMin.GetInt64(0)
                    End If
                End If
                ' The reader must be closed before the same command is executed again with the
                ' UPDATE text on this connection.
                dtrCautaMin.Close()

                ' The suffix selects the parallel column set: in Decontare mode PretUnitar becomes
                ' PretUnitarDecontare, Moneda becomes MonedaDecontare, and so on for every column
                ' in the SET list.
                Dim AdaugatLaDecontare As String = ""
                If _tipLista = enum_TipEditor.Decontare Then AdaugatLaDecontare = "Decontare"

                ' PretUnitar and Moneda are both copied from the chosen price row itself.
                Dim strUpdate As String =
                  "   UPDATE " & Me._denumTabelResursaTMP & vbCrLf &
                  "   SET " & vbCrLf &
                  "         PretUnitar" & AdaugatLaDecontare & " = PMT.Pret" & vbCrLf &
                  "       , Moneda" & AdaugatLaDecontare & " = PMT.Moneda" & vbCrLf &
                  "       , SursaPret" & AdaugatLaDecontare & " = '" & utilListePreturi.SursaPret.PretMaterialDirect.ToString & "'" & vbCrLf &
                  "       , DataSetarePret" & AdaugatLaDecontare & " = GETDATE()" & vbCrLf &
                  "       , Data" & AdaugatLaDecontare & " = IR.DataPretReferinta" & vbCrLf &
                  "       , SimbolOferta" & AdaugatLaDecontare & " = MT.codEx" & vbCrLf &
                  "       , DenumireOferta" & AdaugatLaDecontare & " = MT.Denumire" & vbCrLf &
                  "       , UMOferta" & AdaugatLaDecontare & " = MT.UM" & vbCrLf &
                  "       , codPartener" & AdaugatLaDecontare & " = 0" & vbCrLf &
                  "       , Furnizor" & AdaugatLaDecontare & " = 'Pret de referinta'" & vbCrLf &
                  "       , codGrup1Oferta" & AdaugatLaDecontare & " = CAEN.codCAEN" & vbCrLf &
                  "       , codGrup2Oferta" & AdaugatLaDecontare & " = CPSA.codCPSA" & vbCrLf &
                  "       , DenumireGrup1Oferta" & AdaugatLaDecontare & " = CAEN.Denumire" & vbCrLf &
                  "       , DenumireGrup2Oferta" & AdaugatLaDecontare & " = CPSA.Denumire" & vbCrLf &
                  "       , IndexPretReferinta" & AdaugatLaDecontare & " = IR.IndexPretReferinta" & vbCrLf &
                  "       , codPretSursa" & AdaugatLaDecontare & " = 0 " & vbCrLf &
                  "   FROM " & Me._denumTabelResursaTMP & " res " & vbCrLf &
                  "       INNER JOIN MaterialTehnologic MT" & vbCrLf &
                  "            ON res.codSursa = MT.codMaterial " & vbCrLf &
                  "       INNER JOIN PretMaterialTehnologic PMT" & vbCrLf &
                  "            ON MT.codMaterial = PMT.codMaterial " & vbCrLf &
                  "       INNER JOIN IndexReferinta IR" & vbCrLf &
                  "            ON PMT.IndexPretReferinta = IR.IndexPretReferinta" & vbCrLf &
                  "       INNER JOIN Link_MaterialTehnologic_CPSA LMTC" & vbCrLf &
                  "            ON Mt.codMaterial = LMTC.codMaterial " & vbCrLf &
                  "       INNER JOIN CPSA" & vbCrLf &
                  "            ON LMTC.codCPSA = CPSA.codCPSA " & vbCrLf &
                  "           AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf &
                  "       INNER JOIN CAEN" & vbCrLf &
                  "            ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf &
                  "   WHERE   MT.codMaterial = " & CStr(drResursa.codSursa) & " AND codDeviz IN (" & codDeviz_In & ") " & vbCrLf &
                  "       AND res.codResursa = " & CStr(drResursa.codResursa) & vbCrLf &
                  "       AND IR.IndexPretReferinta = " & CStr(index_MinimMaterial) & " " & vbCrLf &
                  "       AND res.Tip = 1 AND res.UM <> '%'"

                ' The UPDATE is already limited to this material's codSursa and codResursa, to the
                ' devize in codDeviz_In, to Tip 1 rows whose UM is not '%', and to the reference
                ' index found above. These parameters also require the grid row's Cod,
                ' DenumireAlternativa and UM. If no price was found, the index is still 0 and the
                ' UPDATE runs with 0 in its filter. Because all joins are inner, a material
                ' lacking a CPSA link or CAEN row gets no update.
                strUpdate &= "       AND res.Cod=@Cod" _
                & "       AND res.DenumireAlternativa=@DenumireAlternativa" _
                & "       AND res.UM=@UM"

                ' The lookup used no parameters, so the collection holds only the three added
                ' here.
                cmdCautaMin.CommandText = strUpdate
                cmdCautaMin.Parameters.AddWithValue("@Cod", drResursa.Cod.ToString())
                cmdCautaMin.Parameters.AddWithValue("@DenumireAlternativa", drResursa.DenumireAlternativa.ToString())
                cmdCautaMin.Parameters.AddWithValue("@UM", drResursa.UM.ToString())
                ' Updates every temporary-table row that passes all the filters, which may be
                ' several rows or none.
                cmdCautaMin.ExecuteNonQuery()

            Next

            ' Reached only after every row has been processed; an exception from any lookup or
            ' UPDATE skips it.
            tr.Commit()
        Finally
            Try
                ' After a successful Commit this Rollback throws, and the empty Catch swallows
                ' that, so the rollback takes effect only when an exception came before Commit.
                ' That exception then continues out of the method, past the calls below.
                tr.Rollback()
            Catch
            End Try

            ' Closed on both paths, since the connection was created by this method.
            cnMemorie.Close()
        End Try

        ' Runs only when the Try completed without an exception. This fill calls fillFurnizori as
        ' well as fillMateriale.
        fillFurnizori()

        fillMateriale()

        EnableBtnSalvare()

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' For each eligible row, chooses the offer linked to the material with the latest Data,
    ''' regardless of price. Rows with no such offer are skipped instead of updated.
    ''' </summary>
    Private Sub pretFavoritMaterialActual(ByVal tipAplicare As tipAplicarePret)

        If dgvListaPreturiMateriale.SelectedRows.Count = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim codDeviz_In As String = getCoduriDeviz()

        Dim cnMemorie As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim CursEuro As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim CursEuroSQL As String = utilDB.VirgulaInPunctDec(CursEuro)

        cnMemorie.Open()
        Dim tr As System.Data.SqlClient.SqlTransaction = cnMemorie.BeginTransaction()

        Try

            Dim RowTMO As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                RowTMO = dgvListaPreturiMateriale.SelectedRows
            Else
                RowTMO = dgvListaPreturiMateriale.Rows
            End If

            For Each gvr As DataGridViewRow In RowTMO

                Dim drResursa As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(gvr.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                'NU E RESURSA STEARSA
                If drResursa.codSursa = _valoareCodSursa_ResursaStearsa Then Continue For

                'vezi daca are permisiuni de editare
                If _tipLista = enum_TipEditor.Decontare Then
                    If Not gvr.Cells(dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then GoTo datePermiteEditarea

                    AfiseazaAvertizarePretReadOnly()
                    Continue For

                Else
                    If Not gvr.Cells(dgvtbcMaterial_Pret.Name).ReadOnly Then GoTo datePermiteEditarea

                    AfiseazaAvertizarePretReadOnly()
                    Continue For
                End If

datePermiteEditarea:

                ' MAX(Data) finds the newest offer date among all offers linked to the material.
                ' The outer query returns every offer with exactly that date, and only the first
                ' row read is used, so ties on one date fall to server row order.
                Dim SqlCommandCautaMin As String = "   SELECT codPretMaterialOferta, Data " & vbCrLf &
                    "   FROM PretMaterialOferta PMO " & vbCrLf &
                    "       INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf &
                    "            ON PMO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCrLf &
                    "   WHERE LMTMO.codMaterial = " & drResursa.codSursa.ToString() & vbCrLf &
                    "       AND Data = " & vbCrLf &
                    "           (" & vbCrLf &
                    "               SELECT MAX(Data) " & vbCrLf &
                    "               FROM PretMaterialOferta PMO " & vbCrLf &
                    "                   INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf &
                    "                        ON PMO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCrLf &
                    "               WHERE LMTMO.codMaterial = " & drResursa.codSursa.ToString()

                ' The range is appended only inside the MAX subquery. Because the outer match is
                ' equality on that date, the chosen offer still lies in the range; with an earlier
                ' and a later offer and a range ending between them, the earlier one is used.
                If tsmiPretFavoriteLimitareDataMaterial.Tag IsNot Nothing Then
                    Dim PI As frmInterval.ProprietatiInterval = DirectCast(tsmiPretFavoriteLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)
                    SqlCommandCautaMin += vbCrLf _
                        & "                       AND Data BETWEEN " & Optim.DataInString(PI.DataInceput) & " AND " & Optim.DataInString(PI.DataSfarsit)
                End If

                ' Closes the subquery; no filter is added to the outer query in this method.
                SqlCommandCautaMin += vbCrLf & "           )"

                Dim cmdCautaMin As New System.Data.SqlClient.SqlCommand(SqlCommandCautaMin, cnMemorie, tr)
                Dim _Data As Date = Nothing
                Dim index_MinimMaterial As Long = 0
                Dim dtrCautaMin As SqlDataReader = cmdCautaMin.ExecuteReader
                ' If the lookup returns no row, or its Data is NULL, index_MinimMaterial stays 0.
                If dtrCautaMin.Read Then
                    If Not IsDBNull(dtrCautaMin("Data")) Then
                        _Data = Date.Parse(dtrCautaMin("Data").ToString)
                        index_MinimMaterial = CLng(dtrCautaMin("codPretMaterialOferta").ToString())
                    End If
                End If
                dtrCautaMin.Close()

                ' Zero means no offer was found, so no UPDATE is issued and the row keeps its
                ' current values.
                If index_MinimMaterial = 0 Then Continue For

                Dim AdaugatLaDecontare As String = ""
                If _tipLista = enum_TipEditor.Decontare Then AdaugatLaDecontare = "Decontare"

                ' The derived table PM gathers, for the chosen codPretMaterialOferta, the offer's
                ' stored price and currency, its date, code, name, UM, partner, and CAEN and CPSA
                ' codes and names. Its joins are all inner, so an offer missing a partner, a CPSA
                ' link or a CAEN row yields no PM row and no update.
                Dim sqlUpdateCommand As String =
                  "   UPDATE " & Me._denumTabelResursaTMP & " " & vbCrLf &
                  "	SET " & vbCrLf &
                  "	      PretUnitar" & AdaugatLaDecontare & " = PM.Pret" & vbCrLf &
                  "	    , Moneda" & AdaugatLaDecontare & " = PM.Moneda" & vbCrLf &
                  "	    , SursaPret" & AdaugatLaDecontare & " = '" & utilListePreturi.SursaPret.PretMaterialOfertaActual.ToString & "'" & vbCrLf &
                  "	    , DataSetarePret" & AdaugatLaDecontare & " = GETDATE()" & vbCrLf &
                  "	    , Data" & AdaugatLaDecontare & " = PM.Data" & vbCrLf &
                  "	    , SimbolOferta" & AdaugatLaDecontare & " = PM.SimbolOferta" & vbCrLf &
                  "	    , DenumireOferta" & AdaugatLaDecontare & " = PM.DenumireOferta" & vbCrLf &
                  "	    , UMOferta" & AdaugatLaDecontare & " = PM.UMOferta" & vbCrLf &
                  "	    , codPartener" & AdaugatLaDecontare & " = PM.codPartener" & vbCrLf &
                  "	    , Furnizor" & AdaugatLaDecontare & " = PM.DenumirePartener" & vbCrLf &
                  "	    , codGrup1Oferta" & AdaugatLaDecontare & " = PM.codGrup1Oferta" & vbCrLf &
                  "	    , codGrup2Oferta" & AdaugatLaDecontare & " = PM.codGrup2Oferta" & vbCrLf &
                  "	    , DenumireGrup1Oferta" & AdaugatLaDecontare & " = PM.DenumireGrup1Oferta" & vbCrLf &
                  "	    , DenumireGrup2Oferta" & AdaugatLaDecontare & " = PM.DenumireGrup2Oferta" & vbCrLf &
                  "	    , IndexPretReferinta" & AdaugatLaDecontare & " = PM.IndexPretReferinta" & vbCrLf &
                  "	    , codPretSursa" & AdaugatLaDecontare & " = PM.codPretMaterialOferta" & vbCrLf &
                  "   FROM " & Me._denumTabelResursaTMP & " res " & vbCrLf &
                  "	    INNER JOIN " & vbCrLf &
                  "	        (" & vbCrLf &
                  "			    SELECT LMTMO.codMaterial, PMO.Pret, PMO.Moneda, PMO.Data, MO.codEx AS SimbolOferta, MO.Denumire AS DenumireOferta, " & vbCrLf &
                  "				    MO.UM AS UMOferta, MO.codPartener, P.Denumire AS DenumirePartener, LMOC.codCAEN AS codGrup1Oferta," & vbCrLf &
                  "				    LMOC.codCPSA AS codGrup2Oferta, CAEN.Denumire AS DenumireGrup1Oferta," & vbCrLf &
                  "				    CPSA.Denumire AS DenumireGrup2Oferta, PMO.codPretMaterialOferta, PMO.IndexPretreferinta " & vbCrLf &
                  "			    FROM PretMaterialOferta PMO " & vbCrLf &
                  "	                INNER JOIN MaterialOferta MO" & vbCrLf &
                  "	                     ON PMO.codMaterialOferta = MO.codMaterialOferta" & vbCrLf &
                  "				    INNER JOIN Parteneri P" & vbCrLf &
                  "	                     ON MO.codPartener = P.codPartener " & vbCrLf &
                  "	                INNER JOIN Link_MaterialOferta_CPSA LMOC" & vbCrLf &
                  "	                     ON MO.codMaterialOferta = LMOC.codMaterialOferta " & vbCrLf &
                  "	                INNER JOIN CPSA" & vbCrLf &
                  "	                     ON LMOC.codCPSA = CPSA.codCPSA" & vbCrLf &
                  "	                    AND LMOC.codCAEN = CPSA.codCAEN " & vbCrLf &
                  "	                INNER JOIN CAEN" & vbCrLf &
                  "	                     ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf &
                  "	                INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf &
                  "	                     ON MO.codMaterialOferta = LMTMO.codMaterialOferta" & vbCrLf &
                  "			    WHERE     codMaterial = " & drResursa.codSursa.ToString() & vbCrLf &
                  "	                  AND PMO.codPretMaterialOferta = " & index_MinimMaterial.ToString() & vbCrLf &
                  "	        ) PM ON res.codSursa = PM.codMaterial " & vbCrLf &
                  "   WHERE codDeviz IN (" & codDeviz_In & ") AND res.Tip = 1 AND res.UM <> '%'"

                ' There is no codResursa filter here. Every temporary-table row for this material
                ' in those devize that has the same Cod, DenumireAlternativa and UM receives the
                ' price.
                sqlUpdateCommand &= "       AND res.Cod=@Cod" _
                & "       AND res.DenumireAlternativa=@DenumireAlternativa" _
                & "       AND res.UM=@UM"

                ' Reuses the lookup command, whose reader is already closed, so the UPDATE runs on
                ' the same connection and transaction.
                cmdCautaMin.CommandText = sqlUpdateCommand
                cmdCautaMin.Parameters.AddWithValue("@Cod", drResursa.Cod.ToString())
                cmdCautaMin.Parameters.AddWithValue("@DenumireAlternativa", drResursa.DenumireAlternativa.ToString())
                cmdCautaMin.Parameters.AddWithValue("@UM", drResursa.UM.ToString())
                cmdCautaMin.ExecuteNonQuery()

            Next
            ' A single commit covers every processed row; the swallowed Rollback in the Finally
            ' undoes work only when an exception skipped this line.
            tr.Commit()

        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnMemorie.Close()
        End Try

        ' Only fillMateriale is called here, not fillFurnizori.
        fillMateriale()

        EnableBtnSalvare()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' For each eligible row, picks the offer whose euro-converted price equals an SQL aggregate,
    ''' named by functie, over all offers linked to the material. It then writes that offer in the
    ''' same way as the latest-offer fill, with the same SursaPret value.
    ''' </summary>
    Private Sub pretFavoritMaterial(ByVal functie As tipFunctieSQLPretAutomat, ByVal tipAplicare As tipAplicarePret)

        ' AVG is refused because the lookup matches offers by equality with the aggregate, and an
        ' average seldom equals any single offer's price. The check comes before the selection
        ' test, so it throws even when nothing is selected.
        If functie = tipFunctieSQLPretAutomat.AVG Then Throw New Exception("pentru pretul mediu trebuie folosita functia 'pretFavoritMaterialMediu'")

        If dgvListaPreturiMateriale.SelectedRows.Count = 0 AndAlso tipAplicare = tipAplicarePret.Selectie Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim codDeviz_In As String = getCoduriDeviz()

        Dim cnMemorie As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim CursEuro As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim CursEuroSQL As String = utilDB.VirgulaInPunctDec(CursEuro)

        cnMemorie.Open()
        Dim tr As System.Data.SqlClient.SqlTransaction = cnMemorie.BeginTransaction()

        Try
            Dim rowsIn As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                rowsIn = dgvListaPreturiMateriale.SelectedRows
            Else
                rowsIn = dgvListaPreturiMateriale.Rows
            End If

            For Each gvr As DataGridViewRow In rowsIn

                Dim drResursa As dsListaPreturi.MaterialeRow = DirectCast(DirectCast(gvr.DataBoundItem, System.Data.DataRowView).Row, dsListaPreturi.MaterialeRow)

                'NU E RESURSA STEARSA
                If drResursa.codSursa = _valoareCodSursa_ResursaStearsa Then Continue For

                'vezi daca are permisiuni de editare
                If _tipLista = enum_TipEditor.Decontare Then
                    If Not gvr.Cells(dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then GoTo datePermiteEditarea

                    AfiseazaAvertizarePretReadOnly()
                    Continue For

                Else
                    If Not gvr.Cells(dgvtbcMaterial_Pret.Name).ReadOnly Then GoTo datePermiteEditarea

                    AfiseazaAvertizarePretReadOnly()
                    Continue For
                End If

datePermiteEditarea:


                ' functie.ToString is pasted in as the SQL function name, so each member name
                ' passed here must be a valid SQL aggregate. Conversion works as in the reference
                ' fill: with a rate of 5, a 100 euro offer ranks as 500 against non-euro offers
                ' taken at face value.
                Dim SqlCommandCautaMin As String =
                 "   SELECT codPretMaterialOferta, CASE WHEN Moneda='euro' THEN Pret*" & CursEuroSQL & " ELSE Pret END AS Pret " & vbCrLf &
                 "   FROM PretMaterialOferta PMO " & vbCrLf &
                 "       INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf &
                 "            ON PMO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCrLf &
                 "   WHERE   LMTMO.codMaterial = " & drResursa.codSursa.ToString & vbCrLf &
                 "       AND CASE WHEN Moneda='euro' THEN Pret*" & CursEuroSQL & " ELSE Pret END = " & vbCrLf &
                 "           (" & vbCrLf &
                 "               SELECT " & functie.ToString & "(CASE WHEN moneda = 'euro' THEN Pret*" & CursEuroSQL & " ELSE Pret END ) " & vbCrLf &
                 "               FROM PretMaterialOferta PMO " & vbCrLf &
                 "                   INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf &
                 "                        ON PMO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCrLf &
                 "               WHERE LMTMO.codMaterial = " & drResursa.codSursa.ToString()

                ' The range uses the offer menu item's Tag, the same one as the latest-offer fill,
                ' and limits both the aggregate subquery and the offers matched against it.
                If tsmiPretFavoriteLimitareDataMaterial.Tag IsNot Nothing Then
                    Dim PI As frmInterval.ProprietatiInterval = DirectCast(tsmiPretFavoriteLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)
                    SqlCommandCautaMin += vbCrLf &
                        "                       AND Data BETWEEN " & Optim.DataInString(PI.DataInceput) & " AND " & Optim.DataInString(PI.DataSfarsit)
                End If

                SqlCommandCautaMin += vbCrLf & "           )"

                If tsmiPretFavoriteLimitareDataMaterial.Tag IsNot Nothing Then
                    Dim PI As frmInterval.ProprietatiInterval = DirectCast(tsmiPretFavoriteLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)
                    SqlCommandCautaMin += vbCrLf &
                        "       AND PMO.Data BETWEEN " & Optim.DataInString(PI.DataInceput) & " AND " & Optim.DataInString(PI.DataSfarsit)
                End If

                Dim cmdCautaMin As New System.Data.SqlClient.SqlCommand(SqlCommandCautaMin, cnMemorie, tr)
                Dim pret_MinimMaterial As Decimal = 0
                Dim index_MinimMaterial As Long = 0
                Dim drCautaMin As SqlDataReader = cmdCautaMin.ExecuteReader
                ' Only the first matching offer is read, so ties at the aggregate value fall to
                ' server order. With no match, index_MinimMaterial stays 0, and the UPDATE below
                ' still runs with 0 in its filter.
                If drCautaMin.Read Then
                    If Not IsDBNull(drCautaMin("Pret")) Then
                        pret_MinimMaterial = CDec(drCautaMin("Pret"))
                        index_MinimMaterial = drCautaMin.GetInt64(0)
                    End If
                End If
                drCautaMin.Close()

                Dim AdaugatLaDecontare As String = ""
                If _tipLista = enum_TipEditor.Decontare Then AdaugatLaDecontare = "Decontare"

                ' Ranking used the converted price, but PM.Pret and PM.Moneda are written as
                ' stored on the offer, so the table keeps the offer's own currency.
                Dim strUpdate As String =
                  "   UPDATE " & Me._denumTabelResursaTMP & " " & vbCrLf &
                  "   SET " & vbCrLf &
                  "         PretUnitar" & AdaugatLaDecontare & " = PM.Pret" & vbCrLf &
                  "       , Moneda" & AdaugatLaDecontare & " = PM.Moneda" & vbCrLf &
                  "       , SursaPret" & AdaugatLaDecontare & " = '" & utilListePreturi.SursaPret.PretMaterialOfertaActual.ToString & "'" & vbCrLf &
                  "       , DataSetarePret" & AdaugatLaDecontare & " = GETDATE()" & vbCrLf &
                  "       , Data" & AdaugatLaDecontare & " = PM.Data" & vbCrLf &
                  "       , SimbolOferta" & AdaugatLaDecontare & " = PM.SimbolOferta" & vbCrLf &
                  "       , DenumireOferta" & AdaugatLaDecontare & " = PM.DenumireOferta" & vbCrLf &
                  "       , UMOferta" & AdaugatLaDecontare & " = PM.UMOferta" & vbCrLf &
                  "       , codPartener" & AdaugatLaDecontare & " = PM.codPartener" & vbCrLf &
                  "       , Furnizor" & AdaugatLaDecontare & " = PM.DenumirePartener" & vbCrLf &
                  "       , codGrup1Oferta" & AdaugatLaDecontare & " = PM.codGrup1Oferta" & vbCrLf &
                  "       , codGrup2Oferta" & AdaugatLaDecontare & " = PM.codGrup2Oferta" & vbCrLf &
                  "       , DenumireGrup1Oferta" & AdaugatLaDecontare & " = PM.DenumireGrup1Oferta" & vbCrLf &
                  "       , DenumireGrup2Oferta" & AdaugatLaDecontare & " = PM.DenumireGrup2Oferta" & vbCrLf &
                  "       , IndexPretReferinta" & AdaugatLaDecontare & " = PM.IndexPretReferinta" & vbCrLf &
                  "       , codPretSursa" & AdaugatLaDecontare & " = PM.codPretMaterialOferta" & vbCrLf &
                  "   FROM " & Me._denumTabelResursaTMP & " res " & vbCrLf &
                  "       INNER JOIN " & vbCrLf &
                  "           (" & vbCrLf &
                  "			    SELECT LMTMO.codMaterial, PMO.Pret, PMO.Moneda, PMO.Data, MO.codEx AS SimbolOferta, MO.Denumire AS DenumireOferta, " & vbCrLf &
                  "				    MO.UM AS UMOferta, MO.codPartener, P.Denumire AS DenumirePartener, LMOC.codCAEN AS codGrup1Oferta," & vbCrLf &
                  "				    LMOC.codCPSA AS codGrup2Oferta, CAEN.Denumire AS DenumireGrup1Oferta," & vbCrLf &
                  "				    CPSA.Denumire AS DenumireGrup2Oferta, PMO.codPretMaterialOferta, PMO.IndexPretreferinta " & vbCrLf &
                  "			    FROM PretMaterialOferta PMO " & vbCrLf &
                  "                   INNER JOIN MaterialOferta MO" & vbCrLf &
                  "                        ON PMO.codMaterialOferta = MO.codMaterialOferta" & vbCrLf &
                  "				    INNER JOIN Parteneri P" & vbCrLf &
                  "                        ON MO.codPartener = P.codPartener " & vbCrLf &
                  "                   INNER JOIN Link_MaterialOferta_CPSA LMOC" & vbCrLf &
                  "                        ON MO.codMaterialOferta = LMOC.codMaterialOferta " & vbCrLf &
                  "                   INNER JOIN CPSA ON LMOC.codCPSA = CPSA.codCPSA" & vbCrLf &
                  "                       AND LMOC.codCAEN = CPSA.codCAEN " & vbCrLf &
                  "                   INNER JOIN CAEN" & vbCrLf &
                  "                        ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf &
                  "                   INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf &
                  "                        ON MO.codMaterialOferta = LMTMO.codMaterialOferta" & vbCrLf &
                  "			    WHERE codMaterial = " & drResursa.codSursa.ToString() & "  " & vbCrLf &
                  "                   AND PMO.codPretMaterialOferta = " & index_MinimMaterial.ToString() & vbCrLf &
                  "	        ) PM" & vbCrLf &
                  "            ON res.codSursa = PM.codMaterial " & vbCrLf &
                  "   WHERE codDeviz IN (" & codDeviz_In & ") AND res.Tip = 1 AND res.UM <> '%'"

                ' As in the latest-offer fill, rows are matched by codSursa and these three
                ' parameters, with no codResursa filter.
                strUpdate &= "       AND res.Cod=@Cod" _
                & "       AND res.DenumireAlternativa=@DenumireAlternativa" _
                & "       AND res.UM=@UM"

                cmdCautaMin.CommandText = strUpdate
                cmdCautaMin.Parameters.AddWithValue("@Cod", drResursa.Cod.ToString())
                cmdCautaMin.Parameters.AddWithValue("@DenumireAlternativa", drResursa.DenumireAlternativa.ToString())
                cmdCautaMin.Parameters.AddWithValue("@UM", drResursa.UM.ToString())
                cmdCautaMin.ExecuteNonQuery()

            Next

            ' One commit covers every processed row; the swallowed Rollback in the Finally matters
            ' only when an exception skips this line.
            tr.Commit()
        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnMemorie.Close()
        End Try

        ' Reached only after the commit and the close, since an exception leaves the method
        ' through the Finally.
        fillMateriale()

        EnableBtnSalvare()

        Me.Cursor = Cursors.Default
    End Sub

End Class
