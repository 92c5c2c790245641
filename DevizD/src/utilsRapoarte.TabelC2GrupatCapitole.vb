' Builds the rows of the cost summary report table grouped by chapters from the rows of
' dtProprietati, converting lei amounts into the report currency. It first reads the VAT rate and
' exchange rate for the summary. It then adds one detail row per qualifying chapter or subchapter,
' and a closing block of total rows whose sums come from DataTable.Compute. Option Compare Text
' makes every MonedaRaport = "lei" test case-insensitive, so "LEI" also counts as lei.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class utilsRapoarte

#Region "Rap Centralizator de costuri grupate pe capitole"
    ''' <summary>
    ''' Appends rows to _DSRap.Tabel_C2 in display order. Each row is added to the table before its
    ''' fields are set, so the order of Add calls is the order shown in the report. Only
    ''' codCentralizator and dtProprietati are read in the shown body. The method also needs
    ''' _DSRap.OptiuniRaportare to hold at least one row, because row 0 is taken without a check.
    ''' </summary>
    Private Sub fillTabelC2_grupat_capitole(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, _
                                            ByRef dtTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, _
                                            ByVal nivelStructuraApelant As Long)


        Dim strClass As String = "-1"
        Dim _codObiectConsiderat As Long = -1
        Dim optRow As DSRapoarte.OptiuniRaportareRow
        optRow = _DSRap.OptiuniRaportare.Select()(0)

        'tva si curs valutar....
        Dim TVA As Decimal = 19
        ' The initial values never reach the report. Both are replaced when the reads succeed, and
        ' if a read fails the exception is rethrown before they are used.
        Dim curs As Decimal = 1
        ' A separate connection is used just for the two reads, and the Finally block closes it on
        ' both the success and the failure path.
        Dim conTVACurs As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        conTVACurs.Open()
        Dim transTVACurs = conTVACurs.BeginTransaction()
        Try
            Dim fromFormula As Boolean = False
            ' TVA and curs are read in one transaction that is committed only when both reads
            ' succeed. If either read fails, the failure is passed on to the caller.
            TVA = GarneTo.DevizGeneral.UtilDG.GetValoare("TVA", fromFormula, codCentralizator, Nothing, conTVACurs, transTVACurs)
            curs = GarneTo.DevizGeneral.UtilDG.GetValoare("curs", fromFormula, codCentralizator, Nothing, conTVACurs, transTVACurs)
            transTVACurs.Commit()
        Catch ex As Exception
            ' The rollback is wrapped in its own Try so that a failing rollback cannot replace the
            ' original exception. The bare Throw then rethrows the original with its stack trace.
            Try
                transTVACurs.Rollback()
            Catch ex2 As Exception
            End Try
            Throw
        Finally
            conTVACurs.Close()
        End Try
        ' A rate of 0 becomes 1 so that every 1 / curs below cannot divide by zero.
        If curs = 0 Then curs = 1


#Region "Detalii capitole"
        ' Only rows with codCapitolPrincipal = 1 and a codStructura other than -666 become detail
        ' rows. Within those rows, Nivel below 100 gives a bold chapter row and Nivel from 101 to
        ' 1000 gives an indented subchapter row. Nivel exactly 100 or above 1000 produces nothing.
        For Each row As DataRow In dtProprietati.Rows
            If CInt(row("codCapitolPrincipal")) = 1 AndAlso GarneTo.Utilitare.Optim.getLongValue(row("codStructura")) <> -666 Then
                '###########################################################################
                '#################### capitolele normale - nivel<100 #######################
                If CLng(row("Nivel")) < 100 Then
                    Dim rowReport As DSRapoarte.Tabel_C2Row
                    rowReport = _DSRap.Tabel_C2.NewTabel_C2Row
                    _DSRap.Tabel_C2.AddTabel_C2Row(rowReport)
                    rowReport.Tip = "detalii capitol"
                    rowReport.NrCrt = row("NrCrt")
                    rowReport.Denumire = row("Denumire")
                    rowReport.Stil = "b"
                    ' The factor is 1 for lei and 1 / curs otherwise. For example, ValoareLei 4950
                    ' with curs 4.95 in a Euro report gives 1000. IIf evaluates both branches, so
                    ' 1 / curs runs even for lei reports, which is why the zero guard on curs must
                    ' come first.
                    rowReport.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareLei")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareLeiCM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    ' For the row numbered "5.1", only Valoare and ValoareCM are filled. The
                    ' contractor and subcontractor columns stay unset on that report row.
                    If row("NrCrt").ToString <> "5.1" Then
                        rowReport.ValoareContr = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareContr")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareContrCM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareContrCM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareSubcontr1 = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr1")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareSubcontr1CM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr1CM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareSubcontr2 = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr2")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareSubcontr2CM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr2CM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareSubcontr3 = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr3")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                        rowReport.ValoareSubcontr3CM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr3CM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    End If

                    '###################################################################################
                    '#################### subcapitolele capitolului 7 - nivel>100 ######################
                ElseIf CLng(row("Nivel")) > 100 AndAlso CLng(row("Nivel")) <= 1000 Then
                    Dim rowReport As DSRapoarte.Tabel_C2Row
                    rowReport = _DSRap.Tabel_C2.NewTabel_C2Row
                    _DSRap.Tabel_C2.AddTabel_C2Row(rowReport)
                    rowReport.Tip = "detalii capitol"
                    rowReport.NrCrt = row("NrCrt")
                    ' The four leading spaces and the absent "b" style set subchapter rows
                    ' visually under their parent chapter. Their columns are converted the same
                    ' way as chapter rows, with no "5.1" exception.
                    rowReport.Denumire = "    " & CStr(row("Denumire"))
                    rowReport.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareLei")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareLeiCM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareContr = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareContr")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareContrCM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareContrCM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareSubcontr1 = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr1")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareSubcontr1CM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr1CM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareSubcontr2 = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr2")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareSubcontr2CM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr2CM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareSubcontr3 = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr3")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
                    rowReport.ValoareSubcontr3CM = GarneTo.Utilitare.Optim.getDecimalValue(row("ValoareSubcontr3CM")) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))

                End If
            End If

        Next
#End Region

        Dim ValoareTotal As Decimal
        Dim ValoareTotalCM As Decimal

#Region "Capitolul TOTAL"
        ' This first "total" row has only an empty name and serves as a spacer before the totals
        ' block.
        Dim rowTotal As DSRapoarte.Tabel_C2Row
        rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
        rowTotal.Tip = "total"
        rowTotal.Denumire = ""

        rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
        rowTotal.Tip = "total"
        rowTotal.Stil = "b"
        rowTotal.Denumire = "TOTAL"
        rowTotal.Moneda = optRow.MonedaRaport
        ' In a foreign-currency report, or when a single currency is requested, the "exclusiv TVA"
        ' label and the 100% comment go on this row. Otherwise they move to the extra Euro row
        ' added below.
        If optRow.MonedaRaport <> "lei" OrElse optRow.Preturi_Valori_exprimate_in_moneda_unica Then
            rowTotal.Denumire += " (exclusiv TVA)"
            rowTotal.Comentariu = "Procentul: 100%"
        End If
        ' The sum covers only rows with codCapitolPrincipal = 1, Sumar = True and Nivel below 100,
        ' so subchapter rows do not enter the total. The filter string is built by concatenation
        ' and evaluates to "Nivel<100".
        rowTotal.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLei)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100)) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
        rowTotal.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCM)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100)) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))

        'retin pentru obtinerea liniei 'Total inclusiv TVA'
        ValoareTotal = rowTotal.Valoare
        ' These running totals start from the values excluding VAT. The VAT row is added to them
        ' later, while the optional Euro row is never added to them.
        ValoareTotalCM = rowTotal.ValoareCM

        'daca se raporteaza in lei si nu se cere bifu "Preturi... raportate in moneda unica" -> randul TOTAL va avea doua valori: in lei si in Euro
        'atunci un al doilea rand pt euro....
        If optRow.MonedaRaport = "lei" AndAlso optRow.Preturi_Valori_exprimate_in_moneda_unica = False Then
            rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
            _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
            rowTotal.Tip = "total"
            rowTotal.Stil = "b"
            rowTotal.Denumire = "(exclusiv TVA)"
            rowTotal.Moneda = "Euro"
            rowTotal.Comentariu = "Procentul: 100%"
            ' The Euro value comes straight from the ValoareEuro column, with no curs factor
            ' applied.
            rowTotal.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareEuro)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100))

            ' The CM value is instead derived from the lei CM total. For example, 9900 / CursEuro
            ' 4.95 gives 2000, and a CursEuro of 0 gives 0 rather than a division error.
            If optRow.CursEuro = 0 Then rowTotal.ValoareCM = 0 Else rowTotal.ValoareCM = ValoareTotalCM / optRow.CursEuro

        End If

        'randul TVA
        rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
        ' The VAT row is expressed in the report currency and its label shows the rate, for
        ' example "TVA     19 %".
        _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
        rowTotal.Tip = "total"
        rowTotal.Stil = "b"
        rowTotal.Denumire = "TVA     " & TVA.ToString & " %"
        rowTotal.Moneda = optRow.MonedaRaport
        rowTotal.Comentariu = "Lucrarea se incadreaza in grupa: II A"
        ' Valoare sums the stored ValoareTVA amounts, while ValoareCM is computed here from the CM
        ' base. For example, a base of 10000 with TVA 19 gives 10000 × 19 / 100 = 1900, which is
        ' then converted like the other amounts.
        rowTotal.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareTVA)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100)) * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))
        rowTotal.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCM)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100)) * TVA / 100 * GarneTo.Utilitare.Optim.getDecimalValue(IIf(optRow.MonedaRaport = "lei", 1, 1 / curs))

        ' After this step the running totals hold the amount excluding VAT plus the VAT, all in
        ' the report currency.
        ValoareTotal += rowTotal.Valoare
        ValoareTotalCM += rowTotal.ValoareCM

        'randul TOTAL+TVA
        rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
        ' The last row closes the block and repeats the accumulated sums. Continuing the example,
        ' 10000 + 1900 gives 11900 for ValoareCM.
        _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
        rowTotal.Tip = "total"
        rowTotal.Stil = "b"
        rowTotal.Denumire = "TOTAL (inclusiv TVA)"
        rowTotal.Moneda = optRow.MonedaRaport
        rowTotal.Valoare = ValoareTotal
        rowTotal.ValoareCM = ValoareTotalCM


#End Region


    End Sub
#End Region

End Class
