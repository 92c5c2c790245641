' Applies a chosen price to the current equipment row of a price list, both in a temporary
' database table and in the grid's bound data row. Each method reads one source price row, builds
' an UPDATE for the table named by _denumTabTemp, then copies the same values into the bound
' UtilajRow. The UPDATE is limited to the current resource, the estimates in _coduriDevize, and
' the current code, alternative name and UM. For a settlement list (enum_TipEditor.Decontare)
' every target column gets a "Decontare" suffix. The UPDATE runs only after the reader and
' connection are closed, and is dropped when the price cell is read-only.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Partial Public Class frmEditareResursaLista
    Inherits Form

#Region " Declaratii "

#End Region

#Region "Executa operatii"
    ''' <summary>
    ''' Applies the offer price whose key is _operatiePretCurenta._cod, converted by a unit ratio,
    ''' to the current equipment resource.
    ''' </summary>
    Private Sub executaOperatiePretOferteUtilaj()
        Dim cmObAccesorii As SqlClient.SqlCommand
        Dim cnObAccesorii As SqlClient.SqlConnection
        Dim drObAccesorii As SqlClient.SqlDataReader
        Dim strSQL As String
        ' Stays empty for ordinary lists, so the base columns are written; for settlement lists
        ' the suffix redirects every column, e.g. PretUnitar becomes PretUnitarDecontare and
        ' Moneda becomes MonedaDecontare.
        Dim strOperator As String = ""

        If _lista._tipLista = enum_TipEditor.Decontare Then
            strOperator = "Decontare"
        End If

        ' Joins the offer item, its price and the supplying partner, filtered by the single price
        ' key. Only the first returned row is used.
        strSQL = "   SELECT codEx" & vbCrLf & _
                    "       , UO.Denumire" & vbCrLf & _
                    "       , UM" & vbCrLf & _
                    "       , UO.codPartener" & vbCrLf & _
                    "       , P.Denumire AS Furnizor" & vbCrLf & _
                    "       , PUO.Pret" & vbCrLf & _
                    "       , PUO.Data" & vbCrLf & _
                    "       , PUO.Moneda" & vbCrLf & _
                    "       , PUO.IndexPretReferinta" & vbCrLf & _
                    "       , PUO.codPretUtilajOferta " & vbCrLf & _
                    "   FROM UtilajOferta UO " & vbCrLf & _
                    "       INNER JOIN PretUtilajOferta PUO" & vbCrLf & _
                    "            ON UO.codUtilajOferta = PUO.codUtilajOferta " & vbCrLf & _
                    "       INNER JOIN Parteneri P" & vbCrLf & _
                    "            ON UO.codPartener = P.codPartener " & vbCrLf & _
                    "   WHERE PUO.codPretUtilajOferta=" & _operatiePretCurenta._cod

        ' The connection serves the read; the same object is passed to utilDB.executeNonQuery at
        ' the end, after it has been closed.
        cnObAccesorii = New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        cmObAccesorii = New SqlClient.SqlCommand(strSQL, cnObAccesorii)
        ' The SELECT text is already held by the command, so strSQL is cleared. It only becomes
        ' non-empty again if a usable price is found, which is what the final check relies on.
        strSQL = ""

        ' Set before the Try so the Finally block has a defined value even when Open or
        ' ExecuteReader throws.
        drObAccesorii = Nothing

        Try
            cnObAccesorii.Open()

            drObAccesorii = cmObAccesorii.ExecuteReader()

            ' With no matching price row nothing is written, neither to the database nor to the
            ' grid row.
            If drObAccesorii.Read Then
                Dim raportUM As Decimal
                Dim datR As GarneTo.Utilitare.dsListaPreturi.UtilajRow
                ' The grid's current row must exist and be bound through a DataRowView over a
                ' UtilajRow, otherwise the cast or member access throws.
                datR = CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row

                ' Compares the offer's name and UM with the row's alternative name and UM to get
                ' the factor that converts the offer price into the row's unit.
                raportUM = getRaportUM(drObAccesorii("Denumire").ToString, drObAccesorii("UM").ToString, datR.DenumireAlternativa, datR.UM)

                ' A ratio of -1 means no conversion applies, so the price is skipped and strSQL
                ' stays empty. Otherwise the price is multiplied, e.g. an offer price of 40 with a
                ' ratio of 2.5 stores 100.
                If raportUM <> -1 Then
                    ' SET list: the scaled price goes through utilDB.VirgulaInPunctDec before
                    ' being put in the SQL text. Text values have single quotes doubled so they
                    ' stay inside their literals. DataSetarePret takes the server time from
                    ' GETDATE(), while the bound row below gets only the local date.
                    ' ConsultOfertaMat and OfertaNoua have no suffix, so both list types reset the
                    ' same two columns.
                    strSQL = "   UPDATE " & _denumTabTemp & "  " & vbCrLf & _
                              "    SET   " & vbCrLf & _
                              "       PretUnitar" & strOperator & "=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drObAccesorii("Pret").ToString) * raportUM) & vbCrLf & _
                              "       , Moneda" & strOperator & "='" & drObAccesorii("Moneda").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , SursaPret" & strOperator & "='" & utilListePreturi.SursaPret.DinOferte.ToString & "'" & vbCrLf & _
                              "       , DataSetarePret" & strOperator & "=GETDATE()" & vbCrLf & _
                              "       , Data" & strOperator & "=" & Optim.DataInString(CDate(drObAccesorii("Data").ToString)) & vbCrLf & _
                              "       , SimbolOferta" & strOperator & "='" & drObAccesorii("codEx").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , DenumireOferta" & strOperator & "='" & drObAccesorii("Denumire").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , UMOferta" & strOperator & "='" & drObAccesorii("UM").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , codPartener" & strOperator & "=" & drObAccesorii("codPartener").ToString & vbCrLf & _
                              "       , Furnizor" & strOperator & "='" & drObAccesorii("Furnizor").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , IndexPretReferinta" & strOperator & " = " & Optim.getIntegerValue(drObAccesorii("IndexPretReferinta").ToString) & vbCrLf & _
                              "       , codPretSursa" & strOperator & "=" & drObAccesorii("codPretUtilajOferta").ToString & vbCrLf & _
                              "       , ConsultOfertaMat = 0" & vbCrLf & _
                              "       , OfertaNoua = 0" & vbCrLf & _
                              "   WHERE codResursa=" & _codResursaCurenta & vbCrLf & _
                              "       AND codDeviz IN(" & _coduriDevize & ")"
                    ' These extra conditions keep the UPDATE to the rows of the same code,
                    ' alternative name and UM in every selected estimate, not to all rows of the
                    ' resource.
                    strSQL = strSQL & vbCrLf & _
                              "       AND Cod='" & _codCurent.Replace("'", "''") & "'" & vbCrLf & _
                              "       AND DenumireAlternativa='" & _denumireAlternativaCurenta.Replace("'", "''") & "'" & vbCrLf & _
                              "       AND UM='" & _umCurent.Replace("'", "''") & "'"

                    ' Checks the price cell the user would edit: the settlement price column for
                    ' settlement lists, the plain price column otherwise.
                    If _lista._tipLista = enum_TipEditor.Decontare Then
                        If _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = False Then
                            ' Uses the same price-times-ratio product as the SQL, so the grid
                            ' shows what the table will hold after the UPDATE.
                            datR.PretUnitarDecontare = Optim.getDecimalValue(drObAccesorii("Pret").ToString) * raportUM
                            datR.MonedaDecontare = drObAccesorii("Moneda").ToString
                            datR.SursaPretDecontare = GarneTo.Utilitare.utilListePreturi.SursaPret.DinOferte.ToString
                            datR.DataSetarePretDecontare = Now.Date
                            datR.DataDecontare = CDate(drObAccesorii("Data").ToString)
                            datR.SimbolOfertaDecontare = drObAccesorii("codEx").ToString
                            datR.DenumireOfertaDecontare = drObAccesorii("Denumire").ToString
                            datR.UMOfertaDecontare = drObAccesorii("UM").ToString
                            ' The partner key is parsed to a number here, while the SQL embeds the
                            ' raw reader text.
                            datR.codPartenerDecontare = Optim.getLongValue(drObAccesorii("codPartener").ToString)
                            datR.FurnizorDecontare = drObAccesorii("Furnizor").ToString
                            datR.IndexPretReferintaDecontare = Optim.getIntegerValue(drObAccesorii("IndexPretReferinta"))
                            datR.codPretSursaDecontare = Optim.getLongValue(drObAccesorii("codPretUtilajOferta"))
                        Else
                            ' For a read-only price cell a warning is shown and the UPDATE is
                            ' discarded, so neither the table nor the bound row changes.
                            _lista.AfiseazaAvertizarePretReadOnly()
                            strSQL = ""
                        End If
                    Else
                        If _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_Pret.Name).ReadOnly = False Then
                            datR.PretUnitar = Optim.getDecimalValue(drObAccesorii("Pret").ToString) * raportUM
                            datR.Moneda = drObAccesorii("Moneda").ToString
                            datR.SursaPret = GarneTo.Utilitare.utilListePreturi.SursaPret.DinOferte.ToString
                            datR.DataSetarePret = Now.Date
                            datR.Data = CDate(drObAccesorii("Data").ToString)
                            datR.SimbolOferta = drObAccesorii("codEx").ToString
                            datR.DenumireOferta = drObAccesorii("Denumire").ToString
                            datR.UMOferta = drObAccesorii("UM").ToString
                            datR.codPartener = Optim.getLongValue(drObAccesorii("codPartener").ToString)
                            datR.Furnizor = drObAccesorii("Furnizor").ToString
                            datR.IndexPretReferinta = Optim.getIntegerValue(drObAccesorii("IndexPretReferinta"))
                            datR.codPretSursa = Optim.getLongValue(drObAccesorii("codPretUtilajOferta"))
                        Else
                            _lista.AfiseazaAvertizarePretReadOnly()
                            strSQL = ""
                        End If
                    End If
                    ' Commits the in-memory edits so the row's state becomes Unchanged.
                    ' Persistence happens only through the UPDATE statement, not through the
                    ' DataSet.
                    datR.AcceptChanges()
                End If
            End If
        Finally
            ' The reader is Nothing if opening or executing failed, so its Close is wrapped to
            ' keep that failure from hiding the original exception and from skipping the
            ' connection close.
            Try
                drObAccesorii.Close()
            Catch
            End Try

            cnObAccesorii.Close()
        End Try

        ' Runs after the reader and connection are closed. It is skipped when no row was found,
        ' the ratio was -1, or the cell was read-only.
        If strSQL <> "" Then utilDB.executeNonQuery(strSQL, cnObAccesorii)
    End Sub

    ''' <summary>
    ''' Follows the same steps as executaOperatiePretOferteUtilaj: the same query on
    ''' _operatiePretCurenta._cod, the same unit-ratio scaling, the same UPDATE filters and the same
    ''' bound-row copy. Any change to one of the two methods usually has to be repeated in the
    ''' other.
    ''' </summary>
    Private Sub executaOperatiePretFavoriteUtilaj()
        Dim cmObAccesorii As SqlClient.SqlCommand
        Dim cnObAccesorii As SqlClient.SqlConnection
        Dim drObAccesorii As SqlClient.SqlDataReader
        Dim strSQL As String
        ' Becomes "Decontare" for settlement lists, so every SET column below targets its
        ' settlement counterpart.
        Dim strOperator As String = ""

        If _lista._tipLista = enum_TipEditor.Decontare Then
            strOperator = "Decontare"
        End If

        strSQL = "   SELECT codEx" & vbCrLf & _
                    "       , UO.Denumire" & vbCrLf & _
                    "       , UM" & vbCrLf & _
                    "       , UO.codPartener" & vbCrLf & _
                    "       , P.Denumire AS Furnizor" & vbCrLf & _
                    "       , PUO.Pret" & vbCrLf & _
                    "       , PUO.Data" & vbCrLf & _
                    "       , PUO.Moneda" & vbCrLf & _
                    "       , PUO.IndexPretReferinta" & vbCrLf & _
                    "       , PUO.codPretUtilajOferta " & vbCrLf & _
                    "   FROM UtilajOferta UO  " & vbCrLf & _
                    "       INNER JOIN PretUtilajOferta PUO" & vbCrLf & _
                    "            ON UO.codUtilajOferta = PUO.codUtilajOferta  " & vbCrLf & _
                    "       INNER JOIN Parteneri P" & vbCrLf & _
                    "            ON UO.codPartener = P.codPartener  " & vbCrLf & _
                    "   WHERE PUO.codPretUtilajOferta=" & _operatiePretCurenta._cod


        cnObAccesorii = New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        cmObAccesorii = New SqlClient.SqlCommand(strSQL, cnObAccesorii)
        ' Cleared so that an empty result, a -1 ratio or a read-only cell all leave nothing to
        ' execute after the Finally block.
        strSQL = ""
        drObAccesorii = Nothing

        Try
            cnObAccesorii.Open()

            drObAccesorii = cmObAccesorii.ExecuteReader()
            If drObAccesorii.Read Then
                Dim raportUM As Decimal
                Dim datR As GarneTo.Utilitare.dsListaPreturi.UtilajRow
                ' Requires a current grid row bound to a UtilajRow, as in the offer method.
                datR = CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row

                raportUM = getRaportUM(drObAccesorii("Denumire").ToString, drObAccesorii("UM").ToString, datR.DenumireAlternativa, datR.UM)

                ' Example: an offer price of 12 per piece with a ratio of 10 writes 120 into
                ' PretUnitar or PretUnitarDecontare. A ratio of -1 skips the whole update.
                If raportUM <> -1 Then
                    ' Apart from spacing, this text matches the offer method. IndexPretReferinta
                    ' is converted with ToString before concatenation, and the extra blank line
                    ' before ConsultOfertaMat does not affect the SQL.
                    strSQL = "   UPDATE " & _denumTabTemp & vbCrLf & _
                              "   SET " & vbCrLf & _
                              "         PretUnitar" & strOperator & "=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drObAccesorii("Pret").ToString) * raportUM) & vbCrLf & _
                              "       , Moneda" & strOperator & "='" & drObAccesorii("Moneda").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , SursaPret" & strOperator & "='" & utilListePreturi.SursaPret.DinOferte.ToString & "'" & vbCrLf & _
                              "       , DataSetarePret" & strOperator & "=GETDATE()" & vbCrLf & _
                              "       , Data" & strOperator & "=" & Optim.DataInString(CDate(drObAccesorii("Data").ToString)) & vbCrLf & _
                              "       , SimbolOferta" & strOperator & "='" & drObAccesorii("codEx").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , DenumireOferta" & strOperator & "='" & drObAccesorii("Denumire").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , UMOferta" & strOperator & "='" & drObAccesorii("UM").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , codPartener" & strOperator & "=" & drObAccesorii("codPartener").ToString & vbCrLf & _
                              "       , Furnizor" & strOperator & "='" & drObAccesorii("Furnizor").ToString.Replace("'", "''") & "'" & vbCrLf & _
                              "       , IndexPretReferinta" & strOperator & " = " & Optim.getIntegerValue(drObAccesorii("IndexPretReferinta")).ToString & vbCrLf & _
                              "       , codPretSursa" & strOperator & "=" & drObAccesorii("codPretUtilajOferta").ToString & vbCrLf & vbCrLf & _
                              "       , ConsultOfertaMat = 0" & vbCrLf & _
                              "       , OfertaNoua = 0" & vbCrLf & _
                              "   WHERE codResursa=" & _codResursaCurenta & vbCrLf & _
                              "       AND codDeviz IN(" & _coduriDevize & ")"
                    ' Restricts the update to the same code, alternative name and UM within the
                    ' selected estimates. Single quotes are doubled in each value.
                    strSQL = strSQL & vbCrLf & _
                              "       AND Cod='" & _codCurent.Replace("'", "''") & "'" & vbCrLf & _
                              "       AND DenumireAlternativa='" & _denumireAlternativaCurenta.Replace("'", "''") & "'" & vbCrLf & _
                              "       AND UM='" & _umCurent.Replace("'", "''") & "'"

                    ' The read-only state of the relevant grid cell decides whether the price is
                    ' applied at all.
                    If _lista._tipLista = enum_TipEditor.Decontare Then
                        If _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = False Then
                            datR.PretUnitarDecontare = Optim.getDecimalValue(drObAccesorii("Pret").ToString) * raportUM
                            datR.MonedaDecontare = drObAccesorii("Moneda").ToString
                            datR.SursaPretDecontare = GarneTo.Utilitare.utilListePreturi.SursaPret.DinOferte.ToString
                            datR.DataSetarePretDecontare = Now.Date
                            datR.DataDecontare = CDate(drObAccesorii("Data").ToString)
                            datR.SimbolOfertaDecontare = drObAccesorii("codEx").ToString
                            datR.DenumireOfertaDecontare = drObAccesorii("Denumire").ToString
                            datR.UMOfertaDecontare = drObAccesorii("UM").ToString
                            datR.codPartenerDecontare = Optim.getLongValue(drObAccesorii("codPartener").ToString)
                            datR.FurnizorDecontare = drObAccesorii("Furnizor").ToString
                            datR.IndexPretReferintaDecontare = Optim.getIntegerValue(drObAccesorii("IndexPretReferinta"))
                            datR.codPretSursaDecontare = Optim.getLongValue(drObAccesorii("codPretUtilajOferta"))
                        Else
                            ' Shows the read-only warning and empties strSQL, so the database
                            ' write below is skipped.
                            _lista.AfiseazaAvertizarePretReadOnly()
                            strSQL = ""
                        End If
                    Else
                        If _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_Pret.Name).ReadOnly = False Then
                            datR.PretUnitar = Optim.getDecimalValue(drObAccesorii("Pret").ToString) * raportUM
                            datR.Moneda = drObAccesorii("Moneda").ToString
                            datR.SursaPret = GarneTo.Utilitare.utilListePreturi.SursaPret.DinOferte.ToString
                            datR.DataSetarePret = Now.Date
                            datR.Data = CDate(drObAccesorii("Data").ToString)
                            datR.SimbolOferta = drObAccesorii("codEx").ToString
                            datR.DenumireOferta = drObAccesorii("Denumire").ToString
                            datR.UMOferta = drObAccesorii("UM").ToString
                            datR.codPartener = Optim.getLongValue(drObAccesorii("codPartener").ToString)
                            datR.Furnizor = drObAccesorii("Furnizor").ToString
                            datR.IndexPretReferinta = Optim.getIntegerValue(drObAccesorii("IndexPretReferinta"))
                            datR.codPretSursa = Optim.getLongValue(drObAccesorii("codPretUtilajOferta"))
                        Else
                            _lista.AfiseazaAvertizarePretReadOnly()
                            strSQL = ""
                        End If

                    End If
                    ' Leaves the bound row Unchanged after the in-memory copy, matching the offer
                    ' method.
                    datR.AcceptChanges()
                End If
            End If
        Finally
            Try
                ' Swallows a failure on a Nothing or broken reader so the connection close below
                ' still runs.
                drObAccesorii.Close()
            Catch
            End Try

            cnObAccesorii.Close()
        End Try

        ' The UPDATE is executed only after the reader has been released.
        If strSQL <> "" Then utilDB.executeNonQuery(strSQL, cnObAccesorii)
    End Sub

    ''' <summary>
    ''' Applies the reference price of source equipment _codSursa at the index given by
    ''' _operatiePretCurenta._cod. No unit ratio is applied, and every offer-related field is
    ''' cleared.
    ''' </summary>
    Private Sub executaOperatiePretReferintaUtilaj()
        Dim cmObAccesorii As SqlClient.SqlCommand
        Dim cnObAccesorii As SqlClient.SqlConnection
        Dim drObAccesorii As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim strOperator As String = ""

        If _lista._tipLista = enum_TipEditor.Decontare Then
            strOperator = "Decontare"
        End If

        ' Reads the equipment's price at that reference index together with the index date. A
        ' missing price at that index yields no row, and nothing changes.
        strSQL = "   SELECT PUt.Pret, PUt.Moneda, IR.DataPretReferinta, Ut.codEx, Ut.Denumire, Ut.UM," & vbCrLf & _
                    vbTab & "    IR.IndexPretReferinta " & vbCrLf & _
                    "   FROM Utilaj Ut " & vbCrLf & _
                    "       INNER JOIN PretUtilaj PUt " & vbCrLf & _
                    vbTab & "        ON Ut.codUtilaj = PUt.codUtilaj " & vbCrLf & _
                    vbTab & "    INNER JOIN IndexReferinta IR " & vbCrLf & _
                    vbTab & "        ON PUt.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                    "   WHERE Ut.codUtilaj = " & _codSursa & " AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod

        cnObAccesorii = New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        cmObAccesorii = New SqlClient.SqlCommand(strSQL, cnObAccesorii)
        strSQL = ""
        drObAccesorii = Nothing

        Try
            cnObAccesorii.Open()

            ' The read values feed only the bound row. The UPDATE below re-reads the same joined
            ' tables on the server instead of embedding these values.
            drObAccesorii = cmObAccesorii.ExecuteReader()
            If drObAccesorii.Read Then
                Dim datR As GarneTo.Utilitare.dsListaPreturi.UtilajRow
                ' Requires a current grid row bound to a UtilajRow.
                datR = CType(_dgv.CurrentRow.DataBoundItem, DataRowView).Row

                ' UPDATE ... FROM joins the temporary table to the equipment, its price and the
                ' reference index, so price, currency, date and index come straight from the
                ' joined rows. Offer, supplier and group columns are blanked and codPretSursa is
                ' set to 0. Unlike the offer methods, this one also requires res.Tip = 3 and does
                ' not touch ConsultOfertaMat or OfertaNoua.
                strSQL = "   UPDATE " & _denumTabTemp & " " & vbCrLf & _
                          vbTab & "SET " & vbCrLf & _
                          vbTab & "      PretUnitar" & strOperator & " = PUt.Pret" & vbCrLf & _
                          vbTab & "    , Moneda" & strOperator & " = PUt.Moneda" & vbCrLf & _
                          vbTab & "    , SursaPret" & strOperator & " = '" & utilListePreturi.SursaPret.DinIndexReferinta.ToString & "'" & vbCrLf & _
                          vbTab & "    , DataSetarePret" & strOperator & " = GETDATE()" & vbCrLf & _
                          vbTab & "    , Data" & strOperator & " = IR.DataPretReferinta" & vbCrLf & _
                          vbTab & "    , SimbolOferta" & strOperator & " = ''" & vbCrLf & _
                          vbTab & "    , DenumireOferta" & strOperator & " = ''" & vbCrLf & _
                          vbTab & "    , UMOferta" & strOperator & " = ''" & vbCrLf & _
                          vbTab & "    , codPartener" & strOperator & " = 0" & vbCrLf & _
                          vbTab & "    , Furnizor" & strOperator & " = ''" & vbCrLf & _
                          vbTab & "    , codGrup1Oferta" & strOperator & " = 0" & vbCrLf & _
                          vbTab & "    , codGrup2Oferta" & strOperator & " = 0" & vbCrLf & _
                          vbTab & "    , DenumireGrup1Oferta" & strOperator & " = ''" & vbCrLf & _
                          vbTab & "    , DenumireGrup2Oferta" & strOperator & " = ''" & vbCrLf & _
                          vbTab & "    , IndexPretReferinta" & strOperator & " = IR.IndexPretReferinta" & vbCrLf & _
                          vbTab & "    , codPretSursa" & strOperator & " = 0 " & vbCrLf & _
                          "   FROM " & _denumTabTemp & " res " & vbCrLf & _
                          vbTab & "    INNER JOIN Utilaj Ut " & vbCrLf & _
                          vbTab & "        ON res.codSursa = Ut.codUtilaj " & vbCrLf & _
                          vbTab & "    INNER JOIN PretUtilaj PUt " & vbCrLf & _
                          vbTab & "        ON Ut.codUtilaj = PUt.codUtilaj " & vbCrLf & _
                          vbTab & "    INNER JOIN IndexReferinta IR " & vbCrLf & _
                          vbTab & "        ON PUt.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                          "   WHERE Ut.codUtilaj = " & _codSursa & " " & vbCrLf & _
                          vbTab & "    AND codDeviz IN (" & _coduriDevize & ") " & vbCrLf & _
                          vbTab & "    AND res.codResursa = " & _codResursaCurenta & vbCrLf & _
                          "       AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod & " " & vbCrLf & _
                          vbTab & "    AND res.Tip = 3"
                ' Same code, alternative name and UM filter as the offer methods. The fragments
                ' are joined without line breaks, but each starts with spaces, so the conditions
                ' stay separated.
                strSQL = strSQL & vbCrLf & _
                          "       AND res.Cod='" & _codCurent.Replace("'", "''") & "'" & _
                          "       AND res.DenumireAlternativa='" & _denumireAlternativaCurenta.Replace("'", "''") & "'" & _
                          "       AND res.UM='" & _umCurent.Replace("'", "''") & "'"

                ' Settlement lists update only the settlement price, currency, source, dates,
                ' index and source key on the bound row.
                If _lista._tipLista = enum_TipEditor.Decontare Then
                    If _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_PretDecontare.Name).ReadOnly = False Then
                        ' The reference price is copied as read, without any unit conversion.
                        datR.PretUnitarDecontare = Optim.getDecimalValue(drObAccesorii("Pret").ToString)
                        datR.MonedaDecontare = drObAccesorii("Moneda").ToString
                        datR.SursaPretDecontare = GarneTo.Utilitare.utilListePreturi.SursaPret.DinIndexReferinta.ToString
                        datR.DataSetarePretDecontare = Now.Date
                        datR.DataDecontare = CDate(drObAccesorii("DataPretReferinta").ToString)
                        datR.IndexPretReferintaDecontare = Optim.getIntegerValue(drObAccesorii("IndexPretReferinta"))
                        datR.codPretSursaDecontare = 0
                    Else
                        ' A read-only settlement price cell cancels the update and only shows the
                        ' warning.
                        _lista.AfiseazaAvertizarePretReadOnly()
                        strSQL = ""
                    End If
                Else
                    If _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_Pret.Name).ReadOnly = False Then
                        ' Same unscaled reference price that the UPDATE takes from PutPret... that
                        ' is, from the PUt.Pret column.
                        datR.PretUnitar = Optim.getDecimalValue(drObAccesorii("Pret").ToString)
                        datR.Moneda = drObAccesorii("Moneda").ToString
                        datR.SursaPret = GarneTo.Utilitare.utilListePreturi.SursaPret.DinIndexReferinta.ToString
                        datR.DataSetarePret = Now.Date
                        datR.Data = CDate(drObAccesorii("DataPretReferinta").ToString)
                        ' The offer fields are blanked on the row to match the values the UPDATE
                        ' writes for the base columns.
                        datR.SimbolOferta = ""
                        datR.DenumireOferta = ""
                        datR.UMOferta = ""
                        datR.codPartener = 0
                        datR.Furnizor = ""
                        datR.IndexPretReferinta = Optim.getIntegerValue(drObAccesorii("IndexPretReferinta"))
                        datR.codPretSursa = 0
                    Else
                        ' A read-only price cell cancels the update and only shows the warning.
                        _lista.AfiseazaAvertizarePretReadOnly()
                        strSQL = ""
                    End If
                End If
                ' Marks the bound row Unchanged after the in-memory copy.
                datR.AcceptChanges()
            End If
        Finally
            Try
                ' Closing may fail when the reader was never created; the empty Catch keeps the
                ' connection close reachable.
                drObAccesorii.Close()
            Catch
            End Try

            cnObAccesorii.Close()
        End Try

        ' Runs the UPDATE ... FROM only when a reference price row was found and the price cell
        ' was editable.
        If strSQL <> "" Then utilDB.executeNonQuery(strSQL, cnObAccesorii)
    End Sub
#End Region

End Class
