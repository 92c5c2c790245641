' Applies the price operation chosen in the editor to the current grid row and to the temporary
' table `_denumTabTemp`: either a price computed from equipment fuel, labour and other costs, or a
' transport price copied from a reference index or from a favourite price record. Each operation
' adds the suffix "Decontare" to column names when the list is a settlement list. It writes the
' new values into the bound typed row and calls AcceptChanges. It then runs an UPDATE through
' executaComandaCuParametri, limited to `_coduriDevize` and the current resource's Cod,
' DenumireAlternativa and UM. If the target price cell is read-only, a warning is shown and
' nothing is written. Option Compare Text makes the "euro" comparisons below case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

#Region "Medoda comuna de executie in cadrul sesiunilor de lucru cu preturi"

    ''' <summary>
    ''' Computes an equipment unit price in lei: consumption × fuel price, plus labour, plus other
    ''' costs, where each amount marked "euro" is first multiplied by CursEuro. The same inputs,
    ''' packed into a calculation string, are stored on the row and in the table, so the breakdown
    ''' is kept next to the result.
    ''' </summary>
    Private Sub executaOperatiePretCalculatUtilaj()
        ' Appended to every column name in the UPDATE, so one statement targets either the normal
        ' columns or their "Decontare" counterparts.
        Dim TipDecont As String = ""

        If _lista._tipLista = enum_TipEditor.Liste_decontareMateriale Then
            TipDecont = "Decontare"
        End If
        ' A connection used only for this operation; utilDB.executeScalar and
        ' executaComandaCuParametri both receive it.
        Dim sqlCnClone As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlComandaText As String = ""
        ' The typed row behind the grid's current row; the cast throws if the grid is not bound to
        ' Utilaj rows.
        Dim decontUtilaj As dsListaPreturi.UtilajRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)

        ' For purchase lists the rate stays 1, so euro amounts enter the sum unconverted; for
        ' other lists it is read from Structura for `_codStructura`, and ISNULL yields 1 when the
        ' stored rate is null.
        Dim CursEuro As Decimal = 1
        If _lista._tipLista <> enum_TipEditor.Liste_cumparareMateriale Then
            'determina Cursul Euro
            sqlComandaText = "SELECT ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = " & _codStructura
            CursEuro = utilDB.executeScalar(sqlComandaText, sqlCnClone)
        End If


        'calucleaza noul pret al utilajului
        Dim PretCalculat As Decimal = 0
        ' Set when the price cell is read-only; it suppresses the UPDATE so neither the row nor
        ' the table changes.
        Dim nuAfecteazaPretulResursei As Boolean = False
        Dim stringCalcul As String = ""

        If _lista._tipLista = enum_TipEditor.Liste_decontareMateriale Then
            ' Settlement lists check the settlement-price cell of the equipment grid in `_lista`;
            ' the other branch checks the ordinary price cell.
            If Not _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_PretDecontare.Name).ReadOnly Then


                decontUtilaj.MonedaCarburantDecontare = Me.cmbMonedaPretCarburant.Text
                decontUtilaj.ConsumCarburantDecontare = Me.txtConsumCarburant.Valoare
                decontUtilaj.PretCarburantDecontare = Me.txtPretCarburant.Valoare

                decontUtilaj.PretManoperaDecontare = Me.txtPretManopera.Valoare
                decontUtilaj.MonedaPretManoperaDecontare = Me.cmbMonedaPretManopera.Text

                decontUtilaj.AlteCheltuieliDecontare = Me.txtAlteCheltuieli.Valoare
                decontUtilaj.MonedaAlteCheltuieliDecontare = Me.cmbMonedaAlteCheltuieli.Text

                ' Seven fields in fixed order, separated by ";": consumption, fuel price, fuel
                ' currency, labour, labour currency, other costs, other currency. Anything that
                ' reads this string back depends on this order.
                stringCalcul = Me.txtConsumCarburant.Valoare & ";" & Me.txtPretCarburant.Valoare & ";" & Me.cmbMonedaPretCarburant.Text & ";" & Me.txtPretManopera.Valoare & ";" & Me.cmbMonedaPretManopera.Text & ";" & Me.txtAlteCheltuieli.Valoare & ";" & Me.cmbMonedaAlteCheltuieli.Text
                decontUtilaj.StringCalculDecontare = stringCalcul

                ' Precedence means consumption multiplies only the fuel price. Example:
                ' consumption 2, fuel 5 euro, labour 10 lei, other 3 euro, CursEuro 4.9 gives
                ' 2×24.5 + 10 + 14.7 = 73.7 lei. IIf evaluates both branches, which has no side
                ' effects here.
                PretCalculat = Me.txtConsumCarburant.Valoare * IIf(Me.cmbMonedaPretCarburant.Text = "euro", Me.txtPretCarburant.Valoare * CursEuro, Me.txtPretCarburant.Valoare) + IIf(Me.cmbMonedaPretManopera.Text = "euro", Me.txtPretManopera.Valoare * CursEuro, Me.txtPretManopera.Valoare) + IIf(Me.cmbMonedaAlteCheltuieli.Text = "euro", Me.txtAlteCheltuieli.Valoare * CursEuro, Me.txtAlteCheltuieli.Valoare)

                ' The result is already converted, so the currency is fixed to "lei" and the
                ' source is marked as Calculat. These values match the ones the UPDATE writes.
                decontUtilaj.PretUnitarDecontare = PretCalculat
                decontUtilaj.MonedaDecontare = "lei"
                decontUtilaj.SursaPretDecontare = utilListePreturi.SursaPret.Calculat.ToString
                decontUtilaj.DataSetarePretDecontare = Today
                decontUtilaj.codPretSursaDecontare = 0

            Else
                ' Read-only cell: only a warning is shown, and the row and table keep their
                ' current price.
                nuAfecteazaPretulResursei = True
                _lista.AfiseazaAvertizarePretReadOnly()
                sqlComandaText = ""
            End If
        Else
            ' Same steps as the settlement branch, applied to the non-suffixed columns.
            If Not _lista.dgvListaPreturiUtilaj.CurrentRow.Cells(_lista.dgvtbcUtilaj_Pret.Name).ReadOnly Then


                decontUtilaj.MonedaCarburant = Me.cmbMonedaPretCarburant.Text
                decontUtilaj.ConsumCarburant = Me.txtConsumCarburant.Valoare
                decontUtilaj.PretCarburant = Me.txtPretCarburant.Valoare

                decontUtilaj.PretManopera = Me.txtPretManopera.Valoare
                decontUtilaj.MonedaPretManopera = Me.cmbMonedaPretManopera.Text

                decontUtilaj.AlteCheltuieli = Me.txtAlteCheltuieli.Valoare
                decontUtilaj.MonedaAlteCheltuieli = Me.cmbMonedaAlteCheltuieli.Text

                stringCalcul = Me.txtConsumCarburant.Valoare & ";" & Me.txtPretCarburant.Valoare & ";" & Me.cmbMonedaPretCarburant.Text & ";" & Me.txtPretManopera.Valoare & ";" & Me.cmbMonedaPretManopera.Text & ";" & Me.txtAlteCheltuieli.Valoare & ";" & Me.cmbMonedaAlteCheltuieli.Text
                decontUtilaj.StringCalcul = stringCalcul

                PretCalculat = Me.txtConsumCarburant.Valoare * IIf(Me.cmbMonedaPretCarburant.Text = "euro", Me.txtPretCarburant.Valoare * CursEuro, Me.txtPretCarburant.Valoare) + IIf(Me.cmbMonedaPretManopera.Text = "euro", Me.txtPretManopera.Valoare * CursEuro, Me.txtPretManopera.Valoare) + IIf(Me.cmbMonedaAlteCheltuieli.Text = "euro", Me.txtAlteCheltuieli.Valoare * CursEuro, Me.txtAlteCheltuieli.Valoare)

                decontUtilaj.PretUnitar = PretCalculat
                decontUtilaj.Moneda = "lei"
                decontUtilaj.SursaPret = utilListePreturi.SursaPret.Calculat.ToString
                decontUtilaj.DataSetarePret = Today
                decontUtilaj.codPretSursa = 0
            Else
                nuAfecteazaPretulResursei = True
                _lista.AfiseazaAvertizarePretReadOnly()
                sqlComandaText = ""
            End If
        End If


        If nuAfecteazaPretulResursei = False Then
            ' Numeric values are inlined through utilDB.VirgulaInPunctDec, while currencies, the
            ' calculation string and the identifying text fields are passed as parameters. Every
            ' temporary-table line with the same codResursa, Tip, Cod, DenumireAlternativa and UM
            ' in any listed estimate gets the same price. The table stores the server's GETDATE(),
            ' whereas the in-memory row holds Today.
            sqlComandaText = "UPDATE " & _denumTabTemp & " SET      ConsumCarburant" & TipDecont & " = " & utilDB.VirgulaInPunctDec(Me.txtConsumCarburant.Valoare) & vbCrLf & _
                             "   , Pretcarburant" & TipDecont & " = " & utilDB.VirgulaInPunctDec(Me.txtPretCarburant.Valoare) & vbCrLf & _
                             "   , MonedaCarburant" & TipDecont & " = @MonedaCarburant" & vbCrLf & _
                             "   , PretManopera" & TipDecont & " = " & utilDB.VirgulaInPunctDec(Me.txtPretManopera.Valoare) & vbCrLf & _
                             "   , MonedaPretManopera" & TipDecont & " = @MonedaPretManopera" & vbCrLf & _
                             "   , AlteCheltuieli" & TipDecont & " = " & utilDB.VirgulaInPunctDec(Me.txtAlteCheltuieli.Valoare) & vbCrLf & _
                             "   , MonedaAlteCheltuieli" & TipDecont & " = @MonedaAlteCheltuieli" & vbCrLf & _
                             "   , PretUnitar" & TipDecont & " = " & utilDB.VirgulaInPunctDec(PretCalculat) & vbCrLf & _
                             "   , Moneda" & TipDecont & " = '" & utilDB.OptimizareStrForSql("lei", True) & "'" & vbCrLf & _
                             "   , StringCalcul" & TipDecont & " = @StringCalcul" & vbCrLf & _
                             "	, DataSetarePret" & TipDecont & " = GETDATE()" & vbCrLf & _
                             "	, codPretSursa" & TipDecont & " = 0 " & vbCrLf & _
                             "	, SursaPret" & TipDecont & " = '" & utilListePreturi.SursaPret.Calculat.ToString & "'" & vbCrLf & _
                             " WHERE codResursa = " & decontUtilaj.codResursa & _
                             "   AND codDeviz IN (" & _coduriDevize & ")" & _
                             "    AND Tip = " & decontUtilaj.Tip & _
                             "   AND Cod=@Cod" & _
                             "   AND DenumireAlternativa=@DenumireAlternativa" & _
                             "   AND UM=@UM"
            ' Identifying values are read from the row here and passed as the @Cod,
            ' @DenumireAlternativa and @UM parameters.
            Dim codUtilaj As String = decontUtilaj.Cod.ToString
            Dim denumireAlternativaUtilaj As String = decontUtilaj.DenumireAlternativa.ToString
            Dim umUtilaj As String = decontUtilaj.UM.ToString
            ' Marks the in-memory edits as unchanged, because the database write is done by the
            ' explicit UPDATE and not through the dataset.
            decontUtilaj.AcceptChanges()


            If sqlComandaText <> "" Then
                executaComandaCuParametri(sqlComandaText, sqlCnClone, _
                    New SqlClient.SqlParameter("@MonedaCarburant", Me.cmbMonedaPretCarburant.Text), _
                    New SqlClient.SqlParameter("@MonedaPretManopera", Me.cmbMonedaPretManopera.Text), _
                    New SqlClient.SqlParameter("@MonedaAlteCheltuieli", Me.cmbMonedaAlteCheltuieli.Text), _
                    New SqlClient.SqlParameter("@StringCalcul", stringCalcul), _
                    New SqlClient.SqlParameter("@Cod", codUtilaj), _
                    New SqlClient.SqlParameter("@DenumireAlternativa", denumireAlternativaUtilaj), _
                    New SqlClient.SqlParameter("@UM", umUtilaj))
            End If
        End If


    End Sub

    ''' <summary>
    ''' Applies the transport price tied to reference index `_operatiePretCurenta._cod` for
    ''' transport `_codSursa`. The first matching row fills the grid row, and an UPDATE…FROM copies
    ''' the same price, currency and reference date from the database into the temporary table. It
    ''' also clears all offer and supplier fields.
    ''' </summary>
    Private Sub executaOperatiePretReferintaTransport()
        Dim TipDecont As String = ""

        If _lista._tipLista = enum_TipEditor.Liste_decontareMateriale Then
            TipDecont = "Decontare"
        End If

        ' Only the first row returned is used; if the join finds nothing, no change is made
        ' anywhere.
        Dim sqlComandaText As String = "   SELECT PTr.Pret, PTr.Moneda, IR.DataPretReferinta, Tr.codEx, Tr.Denumire, Tr.UM," & vbCrLf & _
                         "	    IR.IndexPretReferinta " & vbCrLf & _
                         "   FROM Transport Tr " & vbCrLf & _
                         "       INNER JOIN PretTransport PTr " & vbCrLf & _
                         "	        ON Tr.codTransport = PTr.codTransport " & vbCrLf & _
                         "	    INNER JOIN IndexReferinta IR " & vbCrLf & _
                         "	        ON PTr.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                         "   WHERE Tr.codTransport = " & _codSursa & " AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod

        Dim sqlCnClone As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlCurentCmd As New SqlClient.SqlCommand(sqlComandaText, sqlCnClone)


        ' Reset after the command has taken the text; it becomes non-empty only when a price row
        ' is found and the cell is writable.
        sqlComandaText = ""
        Dim drPret As SqlClient.SqlDataReader = Nothing

        Try
            sqlCnClone.Open()
            drPret = sqlCurentCmd.ExecuteReader()
            If drPret.Read() Then

                ' The cast throws unless the current grid row is bound to a Transport row.
                Dim resDeExecutat As dsListaPreturi.TransportRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

                ' The joins repeat the SELECT so the SQL Server side takes price, currency and
                ' date from the database rather than from the reader. `res.Tip = 4` restricts the
                ' update to transport lines of the current resource in the listed estimates.
                sqlComandaText = "  UPDATE " & _denumTabTemp & " " & vbCrLf & _
                                 "  SET " & vbCrLf & _
                                 "	      PretUnitar" & TipDecont & " = PTr.Pret" & vbCrLf & _
                                 "	    , Moneda" & TipDecont & " = PTr.Moneda" & vbCrLf & _
                                 "	    , SursaPret" & TipDecont & " = '" & utilListePreturi.SursaPret.Transport.ToString() & "'" & vbCrLf & _
                                 "	    , DataSetarePret" & TipDecont & " = GETDATE()" & vbCrLf & _
                                 "	    , Data" & TipDecont & " = IR.DataPretReferinta" & vbCrLf & _
                                 "	    , SimbolOferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , DenumireOferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , UMOferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , codPartener" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , Furnizor" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , codGrup1Oferta" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , codGrup2Oferta" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , DenumireGrup1Oferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , DenumireGrup2Oferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , IndexPretReferinta" & TipDecont & " = IR.IndexPretReferinta" & vbCrLf & _
                                 "	    , codPretSursa" & TipDecont & " = 0 " & vbCrLf & _
                                 "   FROM " & _denumTabTemp & " res " & vbCrLf & _
                                 "	    INNER JOIN Transport Tr " & vbCrLf & _
                                 "	        ON res.codSursa = Tr.codTransport " & vbCrLf & _
                                 "	    INNER JOIN PretTransport PTr " & vbCrLf & _
                                 "	        ON Tr.codTransport = PTr.codTransport " & vbCrLf & _
                                 "	    INNER JOIN IndexReferinta IR " & vbCrLf & _
                                 "	        ON PTr.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                                 "   WHERE Tr.codTransport = " & _codSursa & " " & vbCrLf & _
                                 "	    AND codDeviz IN (" & _coduriDevize & ") " & vbCrLf & _
                                 "	    AND res.codResursa = " & _codResursaCurenta & vbCrLf & _
                                 "      AND IR.IndexPretReferinta = " & _operatiePretCurenta._cod & " " & vbCrLf & _
                                 "	    AND res.Tip = 4"

                ' Text identifiers are matched through parameters, which run after the read-only
                ' check below.
                sqlComandaText &= vbCrLf & "       AND res.Cod=@Cod" & _
                                        "       AND res.DenumireAlternativa=@DenumireAlternativa" & _
                                        "       AND res.UM=@UM"

                ' The in-memory row receives the reader's values so the grid shows what the UPDATE
                ' writes; Optim helpers convert the reader fields.
                If _lista._tipLista = enum_TipEditor.Liste_decontareMateriale Then
                    If Not _lista.dgvListaPreturiTransport.CurrentRow.Cells(_lista.dgvtbcTransport_PretDecontare.Name).ReadOnly Then
                        resDeExecutat.PretUnitarDecontare = Optim.getDecimalValue(drPret("Pret").ToString)
                        resDeExecutat.MonedaDecontare = drPret("Moneda").ToString
                        resDeExecutat.SursaPretDecontare = utilListePreturi.SursaPret.Transport.ToString
                        resDeExecutat.DataSetarePretDecontare = Today
                        resDeExecutat.DataDecontare = drPret("DataPretReferinta").ToString
                        resDeExecutat.IndexPretReferintaDecontare = Optim.getIntegerValue(drPret("IndexPretReferinta"))
                        resDeExecutat.codPretSursaDecontare = 0
                    Else
                        ' Clearing the text stops the UPDATE; the row itself was not modified.
                        _lista.AfiseazaAvertizarePretReadOnly()
                        sqlComandaText = ""
                    End If
                Else
                    If Not _lista.dgvListaPreturiTransport.CurrentRow.Cells(_lista.dgvtbcTransport_Pret.Name).ReadOnly Then
                        resDeExecutat.PretUnitar = Optim.getDecimalValue(drPret("Pret").ToString)
                        resDeExecutat.Moneda = drPret("Moneda").ToString
                        resDeExecutat.SursaPret = utilListePreturi.SursaPret.Transport.ToString
                        resDeExecutat.DataSetarePret = Today
                        resDeExecutat.Data = drPret("DataPretReferinta").ToString
                        resDeExecutat.IndexPretReferinta = Optim.getIntegerValue(drPret("IndexPretReferinta"))
                    Else
                        _lista.AfiseazaAvertizarePretReadOnly()
                        sqlComandaText = ""
                    End If
                End If

                ' Runs on both branches; on the read-only branch nothing was changed, so it has no
                ' effect.
                resDeExecutat.AcceptChanges()
            End If
        Finally
            ' drPret is still Nothing when Open or ExecuteReader failed; the empty Catch absorbs
            ' the resulting exception so the connection still gets closed.
            Try
                drPret.Close()
            Catch
            End Try
            ' The connection must be closed here because executaComandaCuParametri calls Open on
            ' it, and opening an already open SqlConnection throws.
            sqlCnClone.Close()
        End Try


        ' Reached with text only when a price row was found and the target cell was writable.
        If sqlComandaText <> "" Then
            ' A Nothing parameter value would make SqlClient report the parameter as not supplied,
            ' so missing identifiers become empty strings.
            executaComandaCuParametri(sqlComandaText, sqlCnClone, _
                New SqlClient.SqlParameter("@Cod", If(_codCurent, "")), _
                New SqlClient.SqlParameter("@DenumireAlternativa", If(_denumireAlternativaCurenta, "")), _
                New SqlClient.SqlParameter("@UM", If(_umCurent, "")))
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the reference-index operation, but the price is the transport price record
    ''' whose codPretTransport equals `_operatiePretCurenta._cod`. The date comes from PTr.Data, and
    ''' the reference index is set to 0 on both the row and the table.
    ''' </summary>
    Private Sub executaOperatiePretFavoritTransport()

        Dim TipDecont As String = ""

        If _lista._tipLista = enum_TipEditor.Liste_decontareMateriale Then
            TipDecont = "Decontare"
        End If

        ' The constant 0 AS IndexPretReferinta keeps the result shape the same as in the reference
        ' query.
        Dim sqlComandaText As String = "   SELECT PTr.Pret, PTr.Moneda, PTr.Data, Tr.codEx, Tr.Denumire, Tr.UM," & vbCrLf & _
                         "	    0 AS IndexPretReferinta " & vbCrLf & _
                         "   FROM Transport Tr " & vbCrLf & _
                         "       INNER JOIN PretTransport PTr " & vbCrLf & _
                         "	        ON Tr.codTransport = PTr.codTransport " & vbCrLf & _
                         "   WHERE Tr.codTransport = " & _codSursa & " AND PTr.codPretTransport = " & _operatiePretCurenta._cod

        Dim sqlCnClone As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlCurentCmd As New SqlClient.SqlCommand(sqlComandaText, sqlCnClone)


        ' Stays empty when no price record matches, which skips the UPDATE.
        sqlComandaText = ""
        Dim drPret As SqlClient.SqlDataReader = Nothing

        Try
            sqlCnClone.Open()
            drPret = sqlCurentCmd.ExecuteReader()
            If drPret.Read() Then

                Dim resDeExecutat As dsListaPreturi.TransportRow = DirectCast(DirectCast(_dgv.CurrentRow.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

                ' No IndexReferinta join here; the record is selected by codPretTransport, and the
                ' reference index columns are set to 0.
                sqlComandaText = "  UPDATE " & _denumTabTemp & " " & vbCrLf & _
                                 "  SET " & vbCrLf & _
                                 "	      PretUnitar" & TipDecont & " = PTr.Pret" & vbCrLf & _
                                 "	    , Moneda" & TipDecont & " = PTr.Moneda" & vbCrLf & _
                                 "	    , SursaPret" & TipDecont & " = '" & utilListePreturi.SursaPret.Transport.ToString() & "'" & vbCrLf & _
                                 "	    , DataSetarePret" & TipDecont & " = GETDATE()" & vbCrLf & _
                                 "	    , Data" & TipDecont & " = PTr.Data" & vbCrLf & _
                                 "	    , SimbolOferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , DenumireOferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , UMOferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , codPartener" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , Furnizor" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , codGrup1Oferta" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , codGrup2Oferta" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , DenumireGrup1Oferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , DenumireGrup2Oferta" & TipDecont & " = ''" & vbCrLf & _
                                 "	    , IndexPretReferinta" & TipDecont & " = 0" & vbCrLf & _
                                 "	    , codPretSursa" & TipDecont & " = 0 " & vbCrLf & _
                                 "   FROM " & _denumTabTemp & " res " & vbCrLf & _
                                 "	    INNER JOIN Transport Tr " & vbCrLf & _
                                 "	        ON res.codSursa = Tr.codTransport " & vbCrLf & _
                                 "	    INNER JOIN PretTransport PTr " & vbCrLf & _
                                 "	        ON Tr.codTransport = PTr.codTransport " & vbCrLf & _
                                 "   WHERE Tr.codTransport = " & _codSursa & " " & vbCrLf & _
                                 "	    AND codDeviz IN (" & _coduriDevize & ") " & vbCrLf & _
                                 "	    AND res.codResursa = " & _codResursaCurenta & vbCrLf & _
                                 "      AND PTr.codPretTransport = " & _operatiePretCurenta._cod & " " & vbCrLf & _
                                 "	    AND res.Tip = 4"

                sqlComandaText &= vbCrLf & "       AND res.Cod=@Cod" & _
                                        "       AND res.DenumireAlternativa=@DenumireAlternativa" & _
                                        "       AND res.UM=@UM"

                ' Settlement lists fill the "Decontare" fields, while other lists fill the
                ' ordinary ones; a read-only cell blocks both the row edit and the UPDATE.
                If _lista._tipLista = enum_TipEditor.Liste_decontareMateriale Then
                    If Not _lista.dgvListaPreturiTransport.CurrentRow.Cells(_lista.dgvtbcTransport_PretDecontare.Name).ReadOnly Then
                        resDeExecutat.PretUnitarDecontare = Optim.getDecimalValue(drPret("Pret").ToString)
                        resDeExecutat.MonedaDecontare = drPret("Moneda").ToString
                        resDeExecutat.SursaPretDecontare = utilListePreturi.SursaPret.Transport.ToString
                        resDeExecutat.DataSetarePretDecontare = Today
                        resDeExecutat.DataDecontare = drPret("Data").ToString
                        resDeExecutat.IndexPretReferintaDecontare = 0
                        resDeExecutat.codPretSursaDecontare = 0
                    Else
                        _lista.AfiseazaAvertizarePretReadOnly()
                        sqlComandaText = ""
                    End If
                Else
                    If Not _lista.dgvListaPreturiTransport.CurrentRow.Cells(_lista.dgvtbcTransport_Pret.Name).ReadOnly Then
                        resDeExecutat.PretUnitar = Optim.getDecimalValue(drPret("Pret").ToString)
                        resDeExecutat.Moneda = drPret("Moneda").ToString
                        resDeExecutat.SursaPret = utilListePreturi.SursaPret.Transport.ToString
                        resDeExecutat.DataSetarePret = Today
                        resDeExecutat.Data = drPret("Data").ToString
                        resDeExecutat.IndexPretReferinta = 0
                    Else
                        _lista.AfiseazaAvertizarePretReadOnly()
                        sqlComandaText = ""
                    End If
                End If

                ' Clears the pending state of the row so the direct edits are not seen as unsaved
                ' dataset changes.
                resDeExecutat.AcceptChanges()
            End If
        Finally
            Try
                ' Guards against drPret being Nothing after a failed Open or ExecuteReader.
                drPret.Close()
            Catch
            End Try
            ' Closed before the UPDATE, because executaComandaCuParametri opens this same
            ' connection itself.
            sqlCnClone.Close()
        End Try


        ' The parameter values come from the form's current-resource fields, with Nothing replaced
        ' by "".
        If sqlComandaText <> "" Then
            executaComandaCuParametri(sqlComandaText, sqlCnClone, _
                New SqlClient.SqlParameter("@Cod", If(_codCurent, "")), _
                New SqlClient.SqlParameter("@DenumireAlternativa", If(_denumireAlternativaCurenta, "")), _
                New SqlClient.SqlParameter("@UM", If(_umCurent, "")))
        End If
    End Sub

    ''' <summary>
    ''' Runs one non-query command on a connection that must be closed on entry. It opens the
    ''' connection, executes, and closes it in Finally, so the connection is closed again even when
    ''' the command fails; the exception still reaches the caller. The Using block disposes the
    ''' command, and each caller builds new SqlParameter objects for every call.
    ''' </summary>
    Private Sub executaComandaCuParametri(ByVal sqlComandaText As String, ByVal sqlCn As SqlClient.SqlConnection, ByVal ParamArray parametri() As SqlClient.SqlParameter)
        Using sqlCmd As New SqlClient.SqlCommand(sqlComandaText, sqlCn)
            sqlCmd.Parameters.AddRange(parametri)
            Try
                sqlCn.Open()
                sqlCmd.ExecuteNonQuery()
            Finally
                sqlCn.Close()
            End Try
        End Using
    End Sub

#End Region

End Class
