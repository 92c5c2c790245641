' Builds the rows of the report table Tabel_DG2008 or Tabel_DG2002 in _DSRap from the rows of
' dtProprietati, inside the utilsRapoarte class. fillTabelDG first reads the euro rate, its date
' and the TVA percentage for the given centralizator through UtilDG.GetValoare on a short-lived
' SQL transaction. It writes the rate, the date and their formatted strings onto the first
' OptiuniRaportare row. It then walks the source rows in order, appending header, detail and total
' rows as each row's Nivel and the display options dictate, and writes a chapter's total when the
' next chapter begins and once more after the loop. Grand total and C+M rows follow, plus an
' optional exchange-rate note for Tip2016; Option Compare Text makes the string =, <> and Select
' Case tests in this code ignore case.
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Appends report rows to _DSRap for one centralizator, and tipCentralizator picks the layout.
    ''' Tip2008 and Tip2016 fill Tabel_DG2008 with lei, euro, TVA and optional single-currency
    ''' columns, while Tip2002 fills Tabel_DG2002 with lei, euro and ValAchizPub columns.
    ''' dtProprietati is only read here, through Select and Compute, and must carry the *_Calculat
    ''' columns, Nivel, NrCrt, Denumire, codDevizGeneral, codParinte, CM and Sumar. Rows are
    ''' appended in the order they are produced, so emission order is the report order.
    ''' </summary>
    Private Sub fillTabelDG(ByVal tipCentralizator As TipCentralizator, ByRef dtProprietati As DataTable, ByVal codCentralizator As Long)
        ' NrCrt of the chapter whose total row is still pending in the Tip2008/Tip2016 path; "-1"
        ' marks that no row has been seen yet, and the first row replaces it.
        Dim numarCapitolPrincipal As String = "-1"


        Dim conn As SqlConnection
        ' Tip2002 counterpart of numarCapitolPrincipal: groups there are tracked by Denumire,
        ' again holding "-1" until the first row is read.
        Dim denumireCapitolPrincipal As String = "-1"
        ' codDevizGeneral of the pending group's own row, whose *_Calculat columns supply the
        ' group total. If the loop never runs it stays -1, the lookup for code -1 after the loop
        ' finds nothing and the (0) index throws, so dtProprietati needs at least one row.
        Dim codCapitolPrincipal As Long = -1
        ' Options come from the first row of OptiuniRaportare, and an empty options table makes
        ' this index throw. The same row object is written to below (rate, date, their strings and
        ' the Curs_euro_Afisare flag), so those changes land in the shared dataset.
        Dim rOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)


        'Determinarea cursului euro la DG
        Dim CursEuro As Decimal = 1

        ' Today is only the starting value; when the reads below succeed it is replaced by the
        ' stored rate date.
        Dim timeNow As Date = Today()
        ' dataCurs holds a date as its whole OLE Automation day number: Fix drops the time
        ' fraction, and Date.FromOADate turns the number back into a date further down.
        Dim dataCurs As Int64 = Fix(timeNow.ToOADate)

        ' The connection and transaction live only for the three GetValoare reads; the Finally
        ' block closes them before any report row is built.
        conn = New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim tran As SqlTransaction = conn.BeginTransaction

        ' 19 and the rate of 1 above are only starting values, replaced by the stored ones when
        ' the reads succeed. A failing read has no Catch, so its exception leaves the method after
        ' the Finally block and the defaults are never used.
        Dim pTVA As Decimal = 19

        'SF 

        Try
            Dim inCurs As Boolean = False
            ' All three reads share this connection and transaction, with codCentralizator
            ' selecting whose stored values are returned; each result is converted implicitly to
            ' the target type.
            CursEuro = GarneTo.DevizGeneral.UtilDG.GetValoare("curs", inCurs, codCentralizator, Nothing, conn, tran)
            ' The stored rate date is converted to a whole day number, the same form dataCurs was
            ' initialised with, so Date.FromOADate can read it below.
            dataCurs = Convert.ToInt64(GarneTo.DevizGeneral.UtilDG.GetValoare("datacurs", inCurs, codCentralizator, Nothing, conn, tran))

            ' pTVA plays no part in the totals built here; it is only passed on to
            ' fillEchipamenteDetaliat_DG for the detailed equipment lines.
            pTVA = GarneTo.DevizGeneral.UtilDG.GetValoare("TVA", inCurs, codCentralizator, Nothing, conn, tran)
            ' Commit is reached only when all three reads succeeded.
            tran.Commit()

        Finally
            ' Rollback runs on every path. After a failed read it undoes the transaction; after a
            ' successful Commit it throws because the transaction is already complete, and the
            ' empty Catch swallows that.
            Try
                tran.Rollback()
            Catch

            End Try

            ' Closing here releases the connection whether the reads succeeded or threw.
            conn.Close()
        End Try


        ' Storing the rate on the options row lets the strings formatted below, and the rate note
        ' at the end of the Tip2016 path, read it from one place.
        rOptiuni.CursEuro = CursEuro

        'SF

        rOptiuni.DataCurs = Date.FromOADate(dataCurs)

        'SF

        'Formatarea cursului euro
        Dim strFormat As String = ""
        ' Builds one "0" per decimal to show. With Numar_zecimale_afisat_Curs_euro of 4 the mask
        ' becomes "#,###.0000"; a count of zero or less leaves the loop unrun and the mask without
        ' decimal digits.
        For c As Int64 = 1 To rOptiuni.Numar_zecimale_afisat_Curs_euro
            strFormat = strFormat & "0"
        Next

        ' Example: a rate of 4.97561 with 4 decimals formats as "4.9756". Group and decimal
        ' separators follow the current culture.
        rOptiuni.CursEuroString = Format(rOptiuni.CursEuro, "#,###." & strFormat)
        ' The "d" pattern gives the current culture's short date; this string and CursEuroString
        ' are the ones joined into the rate note at the end of the Tip2016 path.
        rOptiuni.DataCursString = Format(rOptiuni.DataCurs, "d")
        'SF 

        Dim valAchizPubLei, valAchizPubEuro As Decimal
        ' Accumulators for the C+M subtotals, reset before each summing loop. Which column each
        ' one collects is set by the summing loops, not by its name.
        Dim val_Nr_dRulaje_Euro, valoareEuro, valoareLei As Decimal
        Dim val_Nr_dRulaje_Lei As Decimal
        ' Tip2008 and Tip2016 share one layout and differ only in the C+M label and the rate note.
        ' Any other value of tipCentralizator matches no Case, and the method then appends
        ' nothing.
        Select Case tipCentralizator
            Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                ' Select() with no filter returns every row. The chapter logic assumes a chapter
                ' row comes before its descendants and that all rows of one chapter are
                ' contiguous, because a total is written whenever the NrCrt prefix changes.
                For Each r As DataRow In dtProprietati.Select
                    ' The first row opens the first chapter, so no total is written before it.
                    If numarCapitolPrincipal = "-1" Then
                        numarCapitolPrincipal = r("NrCrt")
                        codCapitolPrincipal = r("codDevizGeneral")
                    End If


                    ' A row stays in the current chapter when its NrCrt starts with the chapter
                    ' number, that is, when IndexOf returns 0. Example: with chapter "1" pending,
                    ' "1.2" and "1.2.3" stay in it, while "2" gives -1, so chapter 1's total row
                    ' is written before anything for row "2".
                    If r("NrCrt").ToString.IndexOf(numarCapitolPrincipal) <> 0 Then
                        ' Each new row is added to the table first and filled afterwards; every
                        ' appended row lands at the end of Tabel_DG2008 in emission order.
                        Dim rnou2008 As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                        _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008)

                        rnou2008.Tip = "total"
                        rnou2008.NrCrt = ""
                        ' The label uses the number of the chapter being closed, since
                        ' numarCapitolPrincipal is only advanced after this row is filled.
                        rnou2008.Denumire = "TOTAL CAPITOLUL " & numarCapitolPrincipal
                        ' Chapter totals are not summed here. They are read from the *_Calculat
                        ' columns of the chapter's own row, found again by its codDevizGeneral.
                        rnou2008.ValoareLei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("Valoare_Calculat"))
                        rnou2008.ValoareEuro = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValEuro_Calculat"))
                        rnou2008.TVALei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValTVA_Calculat"))
                        rnou2008.ValoareLeiCuTVA = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValInclusivTVA lei_Calculat"))
                        rnou2008.ValoareEuroCuTVA = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValInclusivTVA euro_Calculat"))

                        ' Scales the five values for display: "unitare" keeps units, and any other
                        ' Valori_afisate_Tip divides by 1000, so 2,500,000 lei becomes 2,500.
                        ' Option Compare Text makes the match case-insensitive, and every
                        ' Tip2008/Tip2016 row below uses the same divisor.
                        rnou2008.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                        ' Single-currency columns are filled only when this option is on;
                        ' otherwise ValoareMoneda, TVAMoneda and ValoareMonedaCuTVA stay unset on
                        ' the row.
                        If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                            If rOptiuni.Moneda_Tip = "lei" Then
                                rnou2008.ValoareMoneda = rnou2008.ValoareLei
                                rnou2008.TVAMoneda = rnou2008.TVALei
                                rnou2008.ValoareMonedaCuTVA = rnou2008.ValoareLeiCuTVA

                            Else
                                rnou2008.ValoareMoneda = rnou2008.ValoareEuro
                                ' There is no euro TVA column, so euro TVA is derived as the
                                ' difference of the scaled euro values. Example: 1,000 euro and
                                ' 1,190 euro with TVA give TVAMoneda 190.
                                rnou2008.TVAMoneda = rnou2008.ValoareEuroCuTVA - rnou2008.ValoareEuro
                                rnou2008.ValoareMonedaCuTVA = rnou2008.ValoareEuroCuTVA
                            End If
                        End If

                        ' Advancing only after the total is written keeps totals in step: the row
                        ' just written belongs to the old chapter, and the current row opens the
                        ' next one.
                        numarCapitolPrincipal = r("NrCrt").ToString
                        codCapitolPrincipal = r("codDevizGeneral")
                    End If


                    ' Nivel decides the row kind: 2 is a chapter header, other values below 100
                    ' are detail lines, 101 to 1000 are optional object lines, 1001 are optional
                    ' devize lines and 1008 are equipment lines. Any other value, including
                    ' exactly 100, adds nothing.
                    If CLng(r("Nivel")) = 2 Then
                        Dim rnou2008 As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                        _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008)

                        rnou2008.Tip = "capitol"
                        rnou2008.NrCrt = r("NrCrt")
                        ' Chr(13) & Chr(10) puts the chapter name on a second line under "CAPITOL
                        ' n".
                        rnou2008.Denumire = "CAPITOL " & CStr(r("NrCrt")) & Chr(13) & Chr(10) & CStr(r("Denumire"))
                        rnou2008.ValoareLei = getDecimalValue(r("Valoare_Calculat"))
                        rnou2008.ValoareEuro = getDecimalValue(r("ValEuro_Calculat"))
                        rnou2008.TVALei = getDecimalValue(r("ValTVA_Calculat"))
                        rnou2008.ValoareLeiCuTVA = getDecimalValue(r("ValInclusivTVA lei_Calculat"))
                        rnou2008.ValoareEuroCuTVA = getDecimalValue(r("ValInclusivTVA euro_Calculat"))
                        rnou2008.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                        If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                            If rOptiuni.Moneda_Tip = "lei" Then
                                rnou2008.ValoareMoneda = rnou2008.ValoareLei
                                rnou2008.TVAMoneda = rnou2008.TVALei
                                rnou2008.ValoareMonedaCuTVA = rnou2008.ValoareLeiCuTVA

                            Else
                                rnou2008.ValoareMoneda = rnou2008.ValoareEuro
                                rnou2008.TVAMoneda = rnou2008.ValoareEuroCuTVA - rnou2008.ValoareEuro
                                rnou2008.ValoareMonedaCuTVA = rnou2008.ValoareEuroCuTVA

                            End If
                        End If
                        'SF

                        If dtProprietati.Select("codParinte=" & CLng(r("codDevizGeneral"))).Length < 2 Then
                            ' When fewer than two rows name this chapter as codParinte (none or
                            ' one), the chapter also gets a "detalii capitol" line with its own
                            ' name and values, in addition to the header.
                            Dim rnou2008_D As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                            _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008_D)

                            rnou2008_D.Tip = "detalii capitol"
                            rnou2008_D.NrCrt = r("NrCrt")
                            rnou2008_D.Denumire = r("Denumire")
                            rnou2008_D.ValoareLei = getDecimalValue(r("Valoare_Calculat"))
                            rnou2008_D.ValoareEuro = getDecimalValue(r("ValEuro_Calculat"))
                            rnou2008_D.TVALei = getDecimalValue(r("ValTVA_Calculat"))
                            rnou2008_D.ValoareLeiCuTVA = getDecimalValue(r("ValInclusivTVA lei_Calculat"))
                            rnou2008_D.ValoareEuroCuTVA = getDecimalValue(r("ValInclusivTVA euro_Calculat"))
                            rnou2008_D.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                            If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                                If rOptiuni.Moneda_Tip = "lei" Then
                                    ' These single-currency values are copied from the chapter
                                    ' header row. That row was filled from the same source row
                                    ' with the same divisor, so they equal this line's own scaled
                                    ' values.
                                    rnou2008_D.ValoareMoneda = rnou2008.ValoareLei
                                    rnou2008_D.TVAMoneda = rnou2008.TVALei
                                    rnou2008_D.ValoareMonedaCuTVA = rnou2008.ValoareLeiCuTVA

                                Else
                                    rnou2008_D.ValoareMoneda = rnou2008.ValoareEuro
                                    rnou2008_D.TVAMoneda = rnou2008.ValoareEuroCuTVA - rnou2008.ValoareEuro
                                    rnou2008_D.ValoareMonedaCuTVA = rnou2008.ValoareEuroCuTVA
                                End If
                            End If

                            'SF

                        End If
                        'SF

                    ElseIf CLng(r("Nivel")) < 100 Then 'detalii de capitol

                        ' Nivel values below 100 other than 2 (for example 1) are always listed as
                        ' detail lines, without indentation and without any option check.
                        Dim rnou2008_D As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                        _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008_D)

                        rnou2008_D.Tip = "detalii capitol"
                        rnou2008_D.NrCrt = r("NrCrt")
                        rnou2008_D.Denumire = r("Denumire")
                        rnou2008_D.ValoareLei = getDecimalValue(r("Valoare_Calculat"))
                        rnou2008_D.ValoareEuro = getDecimalValue(r("ValEuro_Calculat"))
                        rnou2008_D.TVALei = getDecimalValue(r("ValTVA_Calculat"))
                        rnou2008_D.ValoareLeiCuTVA = getDecimalValue(r("ValInclusivTVA lei_Calculat"))
                        rnou2008_D.ValoareEuroCuTVA = getDecimalValue(r("ValInclusivTVA euro_Calculat"))

                        rnou2008_D.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008_D.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008_D.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008_D.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                        rnou2008_D.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                        If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                            If rOptiuni.Moneda_Tip = "lei" Then
                                rnou2008_D.ValoareMoneda = rnou2008_D.ValoareLei
                                rnou2008_D.TVAMoneda = rnou2008_D.TVALei
                                rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareLeiCuTVA

                            Else
                                rnou2008_D.ValoareMoneda = rnou2008_D.ValoareEuro
                                rnou2008_D.TVAMoneda = rnou2008_D.ValoareEuroCuTVA - rnou2008_D.ValoareEuro
                                rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareEuroCuTVA
                            End If
                        End If

                    ElseIf CLng(r("Nivel")) > 100 AndAlso CLng(r("Nivel")) <= 1000 Then '-->subcomponenta,categorie echip montaj,obiect
                        ' Object-level lines (Nivel 101 to 1000) appear only when
                        ' Detalii_Obiecte_Afisare is set, and are indented by two spaces.
                        If rOptiuni.Detalii_Obiecte_Afisare Then
                            Dim rnou2008_D As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                            _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008_D)

                            rnou2008_D.Tip = "detalii capitol"
                            rnou2008_D.NrCrt = r("NrCrt")
                            rnou2008_D.Denumire = "  " & CStr(r("Denumire"))
                            rnou2008_D.ValoareLei = getDecimalValue(r("Valoare_Calculat"))
                            rnou2008_D.ValoareEuro = getDecimalValue(r("ValEuro_Calculat"))
                            rnou2008_D.TVALei = getDecimalValue(r("ValTVA_Calculat"))
                            rnou2008_D.ValoareLeiCuTVA = getDecimalValue(r("ValInclusivTVA lei_Calculat"))
                            rnou2008_D.ValoareEuroCuTVA = getDecimalValue(r("ValInclusivTVA euro_Calculat"))

                            rnou2008_D.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                            If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                                If rOptiuni.Moneda_Tip = "lei" Then
                                    rnou2008_D.ValoareMoneda = rnou2008_D.ValoareLei
                                    rnou2008_D.TVAMoneda = rnou2008_D.TVALei
                                    rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareLeiCuTVA

                                Else
                                    rnou2008_D.ValoareMoneda = rnou2008_D.ValoareEuro
                                    rnou2008_D.TVAMoneda = rnou2008_D.ValoareEuroCuTVA - rnou2008_D.ValoareEuro
                                    rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareEuroCuTVA
                                End If
                            End If
                        End If
                    ElseIf CLng(r("Nivel")) = 1001 Then 'devize
                        ' Devize lines (Nivel 1001) need Detalii_Devize_Afisare. They are indented
                        ' by four spaces and, unlike the levels above, also carry UM and
                        ' Cantitate.
                        If rOptiuni.Detalii_Devize_Afisare Then
                            Dim rnou2008_D As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                            _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008_D)

                            rnou2008_D.Tip = "detalii capitol"
                            rnou2008_D.NrCrt = r("NrCrt")
                            rnou2008_D.Denumire = "    " & CStr(r("Denumire"))
                            rnou2008_D.UM = r("UM").ToString
                            rnou2008_D.Cantitate = r("Cantitate")
                            rnou2008_D.ValoareLei = getDecimalValue(r("Valoare_Calculat"))
                            rnou2008_D.ValoareEuro = getDecimalValue(r("ValEuro_Calculat"))
                            rnou2008_D.TVALei = getDecimalValue(r("ValTVA_Calculat"))
                            rnou2008_D.ValoareLeiCuTVA = getDecimalValue(r("ValInclusivTVA lei_Calculat"))
                            rnou2008_D.ValoareEuroCuTVA = getDecimalValue(r("ValInclusivTVA euro_Calculat"))
                            rnou2008_D.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                            rnou2008_D.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                            If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                                If rOptiuni.Moneda_Tip = "lei" Then
                                    rnou2008_D.ValoareMoneda = rnou2008_D.ValoareLei
                                    rnou2008_D.TVAMoneda = rnou2008_D.TVALei
                                    rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareLeiCuTVA

                                Else
                                    rnou2008_D.ValoareMoneda = rnou2008_D.ValoareEuro
                                    rnou2008_D.TVAMoneda = rnou2008_D.ValoareEuroCuTVA - rnou2008_D.ValoareEuro
                                    rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareEuroCuTVA
                                End If
                            End If

                        End If
                    ElseIf CLng(r("Nivel")) = 1008 Then 'echipamente
                        ' Echipamente_Afisare chooses the equipment output: "cumulat pe lista"
                        ' gives one line per equipment row, and "detaliat" gives that line plus
                        ' the detailed lines. "cumulat pe capitol" and any other text give nothing
                        ' here, and with Option Compare Text these Case matches ignore case.
                        Dim test As String = rOptiuni.Echipamente_Afisare
                        Select Case test
                            Case "cumulat pe lista", "detaliat"
                                Dim rnou2008_D As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                                _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnou2008_D)

                                rnou2008_D.Tip = "detalii capitol"
                                rnou2008_D.NrCrt = r("NrCrt")
                                rnou2008_D.Denumire = "    " & CStr(r("Denumire"))
                                rnou2008_D.UM = r("UM").ToString
                                rnou2008_D.Cantitate = r("Cantitate")
                                rnou2008_D.ValoareLei = getDecimalValue(r("Valoare_Calculat"))
                                rnou2008_D.ValoareEuro = getDecimalValue(r("ValEuro_Calculat"))
                                rnou2008_D.TVALei = getDecimalValue(r("ValTVA_Calculat"))
                                rnou2008_D.ValoareLeiCuTVA = getDecimalValue(r("ValInclusivTVA lei_Calculat"))
                                rnou2008_D.ValoareEuroCuTVA = getDecimalValue(r("ValInclusivTVA euro_Calculat"))
                                rnou2008_D.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                                rnou2008_D.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                                rnou2008_D.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                                rnou2008_D.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                                rnou2008_D.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                                If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                                    If rOptiuni.Moneda_Tip = "lei" Then
                                        rnou2008_D.ValoareMoneda = rnou2008_D.ValoareLei
                                        rnou2008_D.TVAMoneda = rnou2008_D.TVALei
                                        rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareLeiCuTVA

                                    Else
                                        rnou2008_D.ValoareMoneda = rnou2008_D.ValoareEuro
                                        rnou2008_D.TVAMoneda = rnou2008_D.ValoareEuroCuTVA - rnou2008_D.ValoareEuro
                                        rnou2008_D.ValoareMonedaCuTVA = rnou2008_D.ValoareEuroCuTVA
                                    End If
                                End If

                                If rOptiuni.Echipamente_Afisare = "detaliat" Then
                                    ' The call is made right after the summary line is appended,
                                    ' keyed by codStructura, and passes that line's NrCrt with the
                                    ' rate, TVA and layout read at the start.
                                    fillEchipamenteDetaliat_DG(r("codStructura"), rnou2008_D.NrCrt, CursEuro, pTVA, tipCentralizator)

                                End If
                            ' This option adds no row for the equipment line.
                            Case "cumulat pe capitol"
                        End Select
                    End If
                Next
                ' The loop writes a chapter total only when the next chapter starts, so the last
                ' chapter's total is written here with the same lookup, scaling and currency
                ' rules.
                Dim rnouTotalCapitolVechi As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnouTotalCapitolVechi)
                rnouTotalCapitolVechi.Tip = "total"
                rnouTotalCapitolVechi.NrCrt = ""
                rnouTotalCapitolVechi.Denumire = "TOTAL CAPITOLUL " & numarCapitolPrincipal

                ' codCapitolPrincipal now holds the code of the last chapter opened in the loop;
                ' if dtProprietati was empty it is still -1 and this (0) index throws.
                rnouTotalCapitolVechi.ValoareLei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("Valoare_Calculat"))
                rnouTotalCapitolVechi.ValoareEuro = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValEuro_Calculat"))
                rnouTotalCapitolVechi.TVALei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValTVA_Calculat"))
                rnouTotalCapitolVechi.ValoareLeiCuTVA = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValInclusivTVA lei_Calculat"))
                rnouTotalCapitolVechi.ValoareEuroCuTVA = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValInclusivTVA euro_Calculat"))

                rnouTotalCapitolVechi.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotalCapitolVechi.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotalCapitolVechi.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotalCapitolVechi.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotalCapitolVechi.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))

                If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    If rOptiuni.Moneda_Tip = "lei" Then
                        rnouTotalCapitolVechi.ValoareMoneda = rnouTotalCapitolVechi.ValoareLei
                        rnouTotalCapitolVechi.TVAMoneda = rnouTotalCapitolVechi.TVALei
                        rnouTotalCapitolVechi.ValoareMonedaCuTVA = rnouTotalCapitolVechi.ValoareLeiCuTVA

                    Else
                        rnouTotalCapitolVechi.ValoareMoneda = rnouTotalCapitolVechi.ValoareEuro
                        rnouTotalCapitolVechi.TVAMoneda = rnouTotalCapitolVechi.ValoareEuroCuTVA - rnouTotalCapitolVechi.ValoareEuro
                        rnouTotalCapitolVechi.ValoareMonedaCuTVA = rnouTotalCapitolVechi.ValoareEuroCuTVA
                    End If
                End If

                'SF

                Dim rnouTotal As DSRapoarte.Tabel_DG2008Row = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                ' A row with Tip "total general" and an empty Denumire separates the chapters from
                ' the grand totals; its value columns are left unset.
                _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnouTotal)

                rnouTotal.Tip = "total general"
                rnouTotal.Denumire = ""


                'Adaugare linie total general
                rnouTotal = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                ' The grand total row is appended after the blank separator, so the separator
                ' shows above it.
                _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnouTotal)

                rnouTotal.Tip = "total general"
                rnouTotal.Denumire = "TOTAL GENERAL: "

                ' Sums only rows whose Sumar is False, leaving Sumar=True rows out of the grand
                ' total. The chapter totals, by contrast, come from a single chapter row each.
                rnouTotal.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(Valoare_Calculat)", "Sumar=False"))
                rnouTotal.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValEuro_Calculat)", "Sumar=False"))
                rnouTotal.TVALei = getDecimalValue(dtProprietati.Compute("SUM(ValTVA_Calculat)", "Sumar=False"))
                ' Column names containing a space must be bracketed inside a DataTable.Compute
                ' expression, hence [ValInclusivTVA lei_Calculat], while the names without spaces
                ' above stay bare.
                rnouTotal.ValoareLeiCuTVA = getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA lei_Calculat])", "Sumar=False"))
                rnouTotal.ValoareEuroCuTVA = getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA euro_Calculat])", "Sumar=False"))

                rnouTotal.ValoareLei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.ValoareEuro /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.TVALei /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.ValoareLeiCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.ValoareEuroCuTVA /= getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))


                If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    If rOptiuni.Moneda_Tip = "lei" Then
                        rnouTotal.ValoareMoneda = rnouTotal.ValoareLei
                        rnouTotal.TVAMoneda = rnouTotal.TVALei
                        rnouTotal.ValoareMonedaCuTVA = rnouTotal.ValoareLeiCuTVA

                    Else
                        rnouTotal.ValoareMoneda = rnouTotal.ValoareEuro
                        rnouTotal.TVAMoneda = rnouTotal.ValoareEuroCuTVA - rnouTotal.ValoareEuro
                        rnouTotal.ValoareMonedaCuTVA = rnouTotal.ValoareEuroCuTVA
                    End If
                End If

                'SF

                rnouTotal = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                ' The C+M breakdown row is appended directly after the grand total row.
                _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnouTotal)

                rnouTotal.Tip = "total general"
                ' Tip2016 appends the list of chapter numbers to the label, while Tip2008 keeps
                ' plain "din care: C+M". IIf returns Object, hence the ToString before
                ' concatenation.
                rnouTotal.Denumire = "din care: C+M" & IIf(tipCentralizator = TipCentralizator.Tip2008, "", " (1.2+1.3+1.4+2+4.1+4.2+5.1.1)").ToString

                ' Resets the accumulators this path fills before summing.
                valoareLei = 0
                valoareEuro = 0
                val_Nr_dRulaje_Lei = 0
                val_Nr_dRulaje_Euro = 0
                valAchizPubEuro = 0
                ' Candidates are rows marked CM with Nivel below 1001, which keeps devize and
                ' equipment rows out of the C+M sum.
                For Each r As DataRow In dtProprietati.Select("Nivel<" & CStr(1001) & " AND CM=True")
                    ' Only the lowest CM rows are summed: a row is skipped when any of its
                    ' children is itself a CM row below Nivel 1001, so a parent and its children
                    ' are never both counted. Example: chapter 4 (CM) with child 4.1 (CM)
                    ' contributes only 4.1, while a CM row whose children are all non-CM is
                    ' counted itself.
                    If dtProprietati.Select("codParinte=" & r("codDevizGeneral").ToString & " AND Nivel<" & CStr(1001) & " AND CM=True").Length = 0 Then
                        valoareLei += getDecimalValue(r("Valoare_Calculat"))
                        valoareEuro += getDecimalValue(r("ValEuro_Calculat"))

                        ' The column pairing is fixed by these lines: val_Nr_dRulaje_Lei collects
                        ' ValTVA_Calculat, val_Nr_dRulaje_Euro collects ValInclusivTVA
                        ' lei_Calculat, and valAchizPubEuro collects ValInclusivTVA euro_Calculat.
                        ' The assignments after the loop put each sum into the matching report
                        ' column.
                        val_Nr_dRulaje_Lei += getDecimalValue(r("ValTVA_Calculat"))
                        val_Nr_dRulaje_Euro += getDecimalValue(r("ValInclusivTVA lei_Calculat"))

                        valAchizPubEuro += getDecimalValue(r("ValInclusivTVA euro_Calculat"))


                    End If
                Next
                ' Here the display divisor is applied once to each finished sum, not row by row.
                rnouTotal.ValoareLei = valoareLei / getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.ValoareEuro = valoareEuro / getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.TVALei = val_Nr_dRulaje_Lei / getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.ValoareLeiCuTVA = val_Nr_dRulaje_Euro / getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                rnouTotal.ValoareEuroCuTVA = valAchizPubEuro / getDecimalValue(IIf(rOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))

                If rOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    If rOptiuni.Moneda_Tip = "lei" Then
                        rnouTotal.ValoareMoneda = rnouTotal.ValoareLei
                        rnouTotal.TVAMoneda = rnouTotal.TVALei
                        rnouTotal.ValoareMonedaCuTVA = rnouTotal.ValoareLeiCuTVA

                    Else
                        rnouTotal.ValoareMoneda = rnouTotal.ValoareEuro
                        rnouTotal.TVAMoneda = rnouTotal.ValoareEuroCuTVA - rnouTotal.ValoareEuro
                        rnouTotal.ValoareMonedaCuTVA = rnouTotal.ValoareEuroCuTVA

                    End If
                End If


                'cursuri valutare
                If tipCentralizator = TipCentralizator.Tip2016 Then
                    ' The rate note is written only for Tip2016 and only when Curs_euro_Afisare is
                    ' set. It consists of a blank "curs euro" spacer row, then the text built from
                    ' DataCursString and CursEuroString formatted at the start.
                    If rOptiuni.Curs_euro_Afisare Then
                        rnouTotal = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                        _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnouTotal)
                        rnouTotal.Tip = "curs euro"
                        rnouTotal.Denumire = ""

                        rnouTotal = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                        _DSRap.Tabel_DG2008.AddTabel_DG2008Row(rnouTotal)
                        rnouTotal.Tip = "curs euro"
                        rnouTotal.Denumire = "In preturi la data de " & rOptiuni.DataCursString & "; 1 euro = " & rOptiuni.CursEuroString & " lei"
                        ' Clearing the flag on the shared options row means any later reader of
                        ' that row sees it off. That includes another call of this method on the
                        ' same _DSRap, which then writes no second note.
                        rOptiuni.Curs_euro_Afisare = False

                    End If
                End If

                'SF
            Case TipCentralizator.Tip2002
                ' Tip2002 groups by Nivel 1 rows and their Denumire rather than by NrCrt prefix,
                ' and writes to Tabel_DG2002. It uses the ValLeiTVA_Calculat, Valoare
                ' Euro_Calculat and ValAchizPub columns, with no division by 1000 and no
                ' single-currency columns.
                For Each r As DataRow In dtProprietati.Select
                    ' The first row, whatever its Nivel, opens the first group, so no total is
                    ' written before it.
                    If denumireCapitolPrincipal = "-1" Then
                        denumireCapitolPrincipal = r("Denumire")
                        codCapitolPrincipal = r("codDevizGeneral")
                    End If

                    ' A new group starts at a Nivel 1 row whose Denumire differs from the pending
                    ' one; with Option Compare Text the <> ignores case. The pending group's total
                    ' and C+M rows are written before the new row's own line.
                    If CLng(r("Nivel")) = 1 AndAlso r("Denumire").ToString <> denumireCapitolPrincipal Then
                        Dim rnou2008 As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                        _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008)

                        rnou2008.Tip = "total"
                        rnou2008.NrCrt = ""
                        rnou2008.Denumire = "TOTAL " & denumireCapitolPrincipal
                        ' The group total comes from the group's own row, found again by
                        ' codDevizGeneral, not from summing its members.
                        rnou2008.ValoareLei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValLeiTVA_Calculat"))
                        rnou2008.ValoareEuro = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("Valoare Euro_Calculat"))
                        rnou2008.ValoareAchizitieLei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValAchizPub lei_Calculat"))
                        rnou2008.ValoareAchizitieEuro = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValAchizPub euro_Calculat"))

                        ' The variable is reused for a second appended row. The total row above is
                        ' already in the table, so reassigning the variable does not remove it.
                        rnou2008 = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                        _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008)

                        rnou2008.Tip = "total"
                        rnou2008.NrCrt = ""
                        rnou2008.Denumire = "din care: C+M"
                        valoareLei = 0
                        valoareEuro = 0
                        valAchizPubLei = 0
                        valAchizPubEuro = 0
                        ' The C+M sum for a group covers CM rows below Nivel 1001 whose
                        ' codCapitolPrincipal equals that column on the group's own row, so only
                        ' rows tied to the closing group count.
                        For Each r_CM As DataRow In dtProprietati.Select("Nivel<" & CStr(1001) & " AND CM=True AND codCapitolPrincipal=" & dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("codCapitolPrincipal").ToString)
                            ' This is the same leaf rule as the other C+M sums: a CM row is
                            ' skipped when one of its children is also a CM row below Nivel 1001,
                            ' which keeps a parent and its children from both being added.
                            If dtProprietati.Select("codParinte=" & r_CM("codDevizGeneral").ToString & " AND Nivel<" & CStr(1001) & " AND CM=True").Length = 0 Then
                                valoareLei += getDecimalValue(r_CM("ValLeiTVA_Calculat"))
                                valoareEuro += getDecimalValue(r_CM("Valoare Euro_Calculat"))
                                valAchizPubLei += getDecimalValue(r_CM("ValAchizPub lei_Calculat"))
                                valAchizPubEuro += getDecimalValue(r_CM("ValAchizPub euro_Calculat"))
                            End If
                        Next
                        ' Unlike the Tip2008/Tip2016 path, these sums are stored unscaled,
                        ' whatever Valori_afisate_Tip says.
                        rnou2008.ValoareLei = valoareLei
                        rnou2008.ValoareEuro = valoareEuro
                        rnou2008.ValoareAchizitieLei = valAchizPubLei
                        rnou2008.ValoareAchizitieEuro = valAchizPubEuro

                        ' The new group opens only after the old one's rows are written; the
                        ' current row's own line follows in the branch below.
                        denumireCapitolPrincipal = r("Denumire").ToString
                        codCapitolPrincipal = r("codDevizGeneral")
                    End If

                    ' Nivel 1 rows become "capitol" lines with their plain Denumire, and Nivel 2
                    ' gets the two-line "CAPITOL n" label. The remaining levels follow the same
                    ' options as in the Tip2008/Tip2016 path, without UM, Cantitate or currency
                    ' columns.
                    If CLng(r("Nivel")) = 1 Then
                        Dim rnou2008 As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                        _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008)

                        rnou2008.Tip = "capitol"
                        rnou2008.NrCrt = r("NrCrt")
                        rnou2008.Denumire = r("Denumire")
                        rnou2008.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                        rnou2008.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                        rnou2008.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                        rnou2008.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))
                    ElseIf CLng(r("Nivel")) = 2 Then
                        Dim rnou2008 As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                        _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008)

                        rnou2008.Tip = "capitol"
                        rnou2008.NrCrt = r("NrCrt")
                        rnou2008.Denumire = "CAPITOL " & CStr(r("NrCrt")) & Chr(13) & Chr(10) & CStr(r("Denumire"))
                        rnou2008.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                        rnou2008.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                        rnou2008.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                        rnou2008.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))

                        ' As in the other path, a chapter with none or one row naming it as
                        ' codParinte also gets a detail line repeating its own values.
                        If dtProprietati.Select("codParinte=" & CLng(r("codDevizGeneral"))).Length < 2 Then
                            Dim rnou2008_D As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                            _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008_D)

                            rnou2008_D.Tip = "detalii capitol"
                            rnou2008_D.NrCrt = r("NrCrt")
                            rnou2008_D.Denumire = r("Denumire")
                            rnou2008_D.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                            rnou2008_D.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                            rnou2008_D.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                            rnou2008_D.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))
                        End If
                    ElseIf CLng(r("Nivel")) < 100 Then 'detalii de capitol
                        ' Remaining Nivel values below 100 (other than 1 and 2) are listed without
                        ' any option check.
                        Dim rnou2008_D As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                        _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008_D)

                        rnou2008_D.Tip = "detalii capitol"
                        rnou2008_D.NrCrt = r("NrCrt")
                        rnou2008_D.Denumire = r("Denumire")
                        rnou2008_D.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                        rnou2008_D.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                        rnou2008_D.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                        rnou2008_D.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))
                    ElseIf CLng(r("Nivel")) > 100 AndAlso CLng(r("Nivel")) <= 1000 Then '-->subcomponenta,categorie echip montaj,obiect
                        ' Object lines need Detalii_Obiecte_Afisare and are indented by two
                        ' spaces.
                        If rOptiuni.Detalii_Obiecte_Afisare Then
                            Dim rnou2008_D As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                            _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008_D)

                            rnou2008_D.Tip = "detalii capitol"
                            rnou2008_D.NrCrt = r("NrCrt")
                            rnou2008_D.Denumire = "  " & CStr(r("Denumire"))
                            rnou2008_D.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                            rnou2008_D.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                            rnou2008_D.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                            rnou2008_D.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))
                        End If
                    ElseIf CLng(r("Nivel")) = 1001 Then 'devize
                        ' Devize lines need Detalii_Devize_Afisare and are indented by four
                        ' spaces; this layout fills no UM or Cantitate.
                        If rOptiuni.Detalii_Devize_Afisare Then
                            Dim rnou2008_D As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                            _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008_D)

                            rnou2008_D.Tip = "detalii capitol"
                            rnou2008_D.NrCrt = r("NrCrt")
                            rnou2008_D.Denumire = "    " & CStr(r("Denumire"))
                            rnou2008_D.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                            rnou2008_D.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                            rnou2008_D.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                            rnou2008_D.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))
                        End If
                    ElseIf CLng(r("Nivel")) = 1008 Then 'echipamente
                        ' These are the same equipment choices as in the other path. "cumulat pe
                        ' lista" or "detaliat" gives a line, only "detaliat" adds the detailed
                        ' lines, and "cumulat pe capitol" or any other text gives nothing.
                        Dim test As String = rOptiuni.Echipamente_Afisare
                        Select Case test
                            Case "cumulat pe lista", "detaliat"
                                Dim rnou2008_D As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                                _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnou2008_D)

                                rnou2008_D.Tip = "detalii capitol"
                                rnou2008_D.NrCrt = r("NrCrt")
                                rnou2008_D.Denumire = "    " & CStr(r("Denumire"))
                                rnou2008_D.ValoareLei = getDecimalValue(r("ValLeiTVA_Calculat"))
                                rnou2008_D.ValoareEuro = getDecimalValue(r("Valoare Euro_Calculat"))
                                rnou2008_D.ValoareAchizitieLei = getDecimalValue(r("ValAchizPub lei_Calculat"))
                                rnou2008_D.ValoareAchizitieEuro = getDecimalValue(r("ValAchizPub euro_Calculat"))

                                If rOptiuni.Echipamente_Afisare = "detaliat" Then
                                    ' Receives the same arguments as in the other path, with
                                    ' tipCentralizator here being Tip2002.
                                    fillEchipamenteDetaliat_DG(r("codStructura"), rnou2008_D.NrCrt, CursEuro, pTVA, tipCentralizator)

                                End If
                            Case "cumulat pe capitol"
                        End Select
                    End If
                Next
                ' The loop writes a group's totals only when the next group starts, so the last
                ' group's total and C+M rows are written here.
                Dim rnouTotalCapitolVechi As DSRapoarte.Tabel_DG2002Row = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnouTotalCapitolVechi)

                rnouTotalCapitolVechi.Tip = "total"
                rnouTotalCapitolVechi.NrCrt = ""
                rnouTotalCapitolVechi.Denumire = "TOTAL " & denumireCapitolPrincipal
                rnouTotalCapitolVechi.ValoareLei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValLeiTVA_Calculat"))
                rnouTotalCapitolVechi.ValoareEuro = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("Valoare Euro_Calculat"))
                rnouTotalCapitolVechi.ValoareAchizitieLei = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValAchizPub lei_Calculat"))
                rnouTotalCapitolVechi.ValoareAchizitieEuro = getDecimalValue(dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("ValAchizPub euro_Calculat"))

                rnouTotalCapitolVechi = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnouTotalCapitolVechi)

                rnouTotalCapitolVechi.Tip = "total"
                rnouTotalCapitolVechi.NrCrt = ""
                rnouTotalCapitolVechi.Denumire = "din care: C+M"
                valoareLei = 0
                valoareEuro = 0
                valAchizPubLei = 0
                valAchizPubEuro = 0
                ' The sum is restricted to rows whose codCapitolPrincipal matches the last group's
                ' own row, the same way as the in-loop group sums, and uses the same leaf rule.
                For Each r_CM As DataRow In dtProprietati.Select("Nivel<" & CStr(1001) & " AND CM=True AND codCapitolPrincipal=" & dtProprietati.Select("codDevizGeneral=" & codCapitolPrincipal)(0)("codCapitolPrincipal").ToString)
                    If dtProprietati.Select("codParinte=" & r_CM("codDevizGeneral").ToString & " AND Nivel<" & CStr(1001) & " AND CM=True").Length = 0 Then
                        valoareLei += getDecimalValue(r_CM("ValLeiTVA_Calculat"))
                        valoareEuro += getDecimalValue(r_CM("Valoare Euro_Calculat"))
                        valAchizPubLei += getDecimalValue(r_CM("ValAchizPub lei_Calculat"))
                        valAchizPubEuro += getDecimalValue(r_CM("ValAchizPub euro_Calculat"))
                    End If
                Next
                rnouTotalCapitolVechi.ValoareLei = valoareLei
                rnouTotalCapitolVechi.ValoareEuro = valoareEuro
                rnouTotalCapitolVechi.ValoareAchizitieLei = valAchizPubLei
                rnouTotalCapitolVechi.ValoareAchizitieEuro = valAchizPubEuro


                'Adaugare rand gol
                rnouTotalCapitolVechi = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                ' A blank "total general" row separates the group totals from the grand totals;
                ' only Tip and Denumire are set.
                _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnouTotalCapitolVechi)

                rnouTotalCapitolVechi.Tip = "total general"
                rnouTotalCapitolVechi.Denumire = ""


                'Modificare total general doar cu datele fara sumar
                'Adaugare linie total general
                rnouTotalCapitolVechi = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnouTotalCapitolVechi)

                rnouTotalCapitolVechi.Tip = "total general"
                rnouTotalCapitolVechi.Denumire = "TOTAL GENERAL: "


                ' As in the other path, the grand total sums only rows with Sumar=False, and names
                ' containing spaces are bracketed in the Compute expression.
                rnouTotalCapitolVechi.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValLeiTVA_Calculat)", "Sumar=False"))
                rnouTotalCapitolVechi.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM([Valoare Euro_Calculat])", "Sumar=False"))
                rnouTotalCapitolVechi.ValoareAchizitieLei = getDecimalValue(dtProprietati.Compute("SUM([ValAchizPub lei_Calculat])", "Sumar=False"))
                rnouTotalCapitolVechi.ValoareAchizitieEuro = getDecimalValue(dtProprietati.Compute("SUM([ValAchizPub euro_Calculat])", "Sumar=False"))

                'Total general
                rnouTotalCapitolVechi = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                ' The overall C+M row uses the same leaf rule as the group sums, but without the
                ' codCapitolPrincipal filter, so it covers CM rows of every group.
                _DSRap.Tabel_DG2002.AddTabel_DG2002Row(rnouTotalCapitolVechi)

                rnouTotalCapitolVechi.Tip = "total general"
                rnouTotalCapitolVechi.Denumire = "din care: C+M"
                valoareLei = 0
                valoareEuro = 0
                valAchizPubLei = 0
                valAchizPubEuro = 0
                ' Because the filter has no group condition, a CM leaf row counted in any group's
                ' C+M line is counted here once as well.
                For Each r_CM As DataRow In dtProprietati.Select("Nivel<" & CStr(1001) & " AND CM=True")
                    If dtProprietati.Select("codParinte=" & r_CM("codDevizGeneral").ToString & " AND Nivel<" & CStr(1001) & " AND CM=True").Length = 0 Then

                        valoareLei += getDecimalValue(r_CM("ValLeiTVA_Calculat"))
                        valoareEuro += getDecimalValue(r_CM("Valoare Euro_Calculat"))
                        valAchizPubLei += getDecimalValue(r_CM("ValAchizPub lei_Calculat"))
                        valAchizPubEuro += getDecimalValue(r_CM("ValAchizPub euro_Calculat"))
                    End If
                Next
                ' Stored unscaled, like every Tip2002 value.
                rnouTotalCapitolVechi.ValoareLei = valoareLei
                rnouTotalCapitolVechi.ValoareEuro = valoareEuro
                rnouTotalCapitolVechi.ValoareAchizitieLei = valAchizPubLei
                rnouTotalCapitolVechi.ValoareAchizitieEuro = valAchizPubEuro
        End Select

    End Sub

End Class
