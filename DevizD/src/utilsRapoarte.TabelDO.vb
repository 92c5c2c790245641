' Builds the object estimate table in the report dataset from the structure rows in dtProprietati,
' either as Tabel_DO2008 (used for the 2008 and 2016 layouts) or as Tabel_DO2002. It first reads
' the exchange rate, the rate date and the VAT rate for codCentralizator in one short transaction,
' then writes the rate and the date, raw and formatted, into the shared report options row. The
' options row also decides which rows are shown, whether values are divided by 1000 and which
' single-currency columns are filled. Rows are emitted chapter by chapter (main chapters 1 to 3):
' a header row when a chapter starts, detail rows as the source rows are met, and total rows when
' the chapter changes and after the last chapter. Grand totals are then summed from the total rows
' already added to the output table. Option Compare Text makes the string equality tests here,
' such as "unitare", "lei" and "detaliat", ignore letter case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Windows.Forms

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Exporturi
Imports GarneTo.PMClase
Imports GarneTo.ConstructPM
Imports GarneTo.FormatareControale
Imports GarneTo.DevizGeneral
Imports GarneTo.DevizGeneral.UtilDG.ErrorHandler
Imports System.Data

Imports System.Data.odbc

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' tipCentralizator picks the layout and labels, and codCentralizator keys the three database
    ''' reads. dtProprietati must carry codCapitolPrincipal, Nivel, NrCrt, Denumire, UM, Cantitate,
    ''' codStructura and the calculated value columns, and it is only read here. When
    ''' nivelStructuraApelant is 100, rows of level 1001 are hidden unless the options allow them,
    ''' and in the 2008 layout the last chapter total sums rows below level 100.
    ''' </summary>
    Private Sub fillTabelDO(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, _
                               ByRef dtProprietati As DataTable, _
                               ByVal nivelStructuraApelant As Long)

        Dim val_DC As String = "-1"
        Dim conn As SqlConnection
        ' A value of -1 means no chapter has been met yet. Otherwise it holds the chapter whose
        ' rows are being emitted, and that chapter is used for the label and filter of the next
        ' total row.
        Dim capitolPrincipalVechi As Long = -1
        ' Replaced by the rate read below; a failed read stops the report.
        Dim CursEuro As Decimal = 1
        ' Whole-day OLE date number, replaced by the date read below.
        Dim dataCurs As Long = CLng(Fix(Today.ToOADate))
        ' Set when a new chapter starts, so exactly one header row is written for that chapter
        ' before its detail rows.
        Dim afisCap As Boolean = False
        Dim numar_zecimale_curs As Long
        ' Holds the VAT rate, printed as a percentage in the 2002 labels. 19 is replaced by the
        ' rate read below.
        Dim numar_zecimale_TVA As Decimal = 19
        Dim TOTAL_Lei As Decimal = 0
        Dim TOTAL_Euro As Decimal = 0
        Dim optiuniRapoarte_row As DSRapoarte.OptiuniRaportareRow
        ' Takes the first options row. An empty OptiuniRaportare table makes the index throw. The
        ' same row is also written to below, so the rate and date read here reach whatever reads
        ' that row later.
        optiuniRapoarte_row = DirectCast(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        ' The connection and the transaction are opened before the Try. A failure to open
        ' therefore propagates straight to the caller, and the Catch below never runs for it.
        conn = New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim sqlTran As SqlTransaction
        sqlTran = conn.BeginTransaction

        Try
            ' Passed as False to each of the three reads below. All three reads share this
            ' connection and transaction.
            Dim userAreDrept_Valori_DB As Boolean = False

            'Ultimul curs valutar (la data calculului) pt. 'codCentralizator'
            CursEuro = CType(UtilDG.GetValoare("curs", userAreDrept_Valori_DB, codCentralizator, , conn, sqlTran), Decimal)
            'Data calculului pt. ultimul curs valutar ataasat elementului 'codCentralizator'
            dataCurs = Convert.ToInt64(UtilDG.GetValoare("datacurs", userAreDrept_Valori_DB, codCentralizator, , conn, sqlTran))
            'TVA-ul acutal
            numar_zecimale_TVA = CType(UtilDG.GetValoare("TVA", userAreDrept_Valori_DB, codCentralizator, , conn, sqlTran), Decimal)
            ' The connection is committed and closed as soon as the three values are read, so none
            ' of the row building below holds a database connection.
            sqlTran.Commit()
            conn.Close()
        Catch ex As Exception
            ' Any read failure is rethrown to the caller, so no report is built with default
            ' values. Rollback can itself throw, for example
            ' after a successful Commit followed by a failed Close; that error is ignored so the
            ' connection is still closed.
            Try
                sqlTran.Rollback()
            Catch
            End Try
            conn.Close()
            Throw
        End Try

        ' These values overwrite whatever the options row held before, so each call leaves the
        ' rate and date of its own codCentralizator there.
        optiuniRapoarte_row.CursEuro = CursEuro
        ' FromOADate is a shared method, reached here through a throwaway instance. A whole OLE
        ' date number converts to midnight of that day.
        optiuniRapoarte_row.DataCurs = New Date().FromOADate(dataCurs)
        
        ' Builds one "0" for each decimal place requested for the rate. For example, 4 gives
        ' "0000" and the format "#,###.0000". A count of 0 leaves the loop empty and gives
        ' "#,###.", which shows no decimals.
        Dim formatDC As String = ""
        For formatCounter As Long = 1 To optiuniRapoarte_row.Numar_zecimale_afisat_Curs_euro
            formatDC = formatDC + "0"
        Next
        ' Group and decimal separators follow the current culture. For example, 4.9735 with 4
        ' decimals prints as 4.9735, and 1234.5 prints as 1,234.5000.
        optiuniRapoarte_row.CursEuroString = Format(optiuniRapoarte_row.CursEuro, "#,###." + formatDC)
        ' "d" is the short date pattern of the current culture.
        optiuniRapoarte_row.DataCursString = Format(optiuniRapoarte_row.DataCurs, "d")

        ' The 2008 and 2016 layouts share the same rows and sums. They differ only in chapter and
        ' total labels and in the extra handling of sections numbered 4.1 and 4.2.
        If (tipCentralizator = TipCentralizator.Tip2008 OrElse tipCentralizator = TipCentralizator.Tip2016) Then
            Dim oTabel_DO2008_row As DSRapoarte.Tabel_DO2008Row
            ' The outer loop over chapters 1 to 3 rescans all rows for each chapter. Output
            ' therefore follows chapter order whatever the source order is, while the source order
            ' is kept within a chapter. Rows whose chapter is outside 1 to 3 never appear.
            For iCapitol As Integer = 1 To 3
                For Each drw As DataRow In dtProprietati.Rows
                    If CType(drw("codCapitolPrincipal"), Long) = iCapitol Then
                        ' The first matching row only sets the current chapter, so no total row is
                        ' written ahead of the first chapter.
                        If capitolPrincipalVechi = -1 Then
                            capitolPrincipalVechi = CType(drw("codCapitolPrincipal"), Long)
                            afisCap = True
                        End If
                        ' Because chapters are visited in ascending order, a change is seen only
                        ' at the first row of the next non-empty chapter. Empty chapters get
                        ' neither a header nor a total. For example, rows in chapters 1 and 3 only
                        ' give header I, details, TOTAL I, header III, details, and then the final
                        ' TOTAL III.
                        If CType(drw("codCapitolPrincipal"), Long) <> capitolPrincipalVechi Then
                            oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
                            _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                            oTabel_DO2008_row.Tip = "total"
                            oTabel_DO2008_row.Stil = "b"
                            oTabel_DO2008_row.NrCrt = ""
                            If tipCentralizator <> TipCentralizator.Tip2016 Then
                                ' IIf evaluates both branches, and any chapter other than 1 or 2
                                ' is labelled III. Chapter 2, for example, gives "TOTAL II.:".
                                oTabel_DO2008_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I", _
                                                                        IIf(capitolPrincipalVechi = 2, "II", "III")), String).ToString + ".:"
                            Else
                                ' The 2016 labels also name the subchapters that each total
                                ' covers.
                                oTabel_DO2008_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I - subcap. 4.1", _
                                                                        IIf(capitolPrincipalVechi = 2, "II - subcap. 4.2", "III - subcap. 4.3+4.4+4.5+4.6")), String).ToString
                            End If
                            ' A chapter total sums only the level 1001 and 1008 rows of that
                            ' chapter, taken from the source table. Detail rows hidden by the
                            ' display options are therefore still counted. Bracketed column names
                            ' are needed in the later filters because those names contain spaces.
                            oTabel_DO2008_row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(Valoare_Calculat)", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                                                   "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                            oTabel_DO2008_row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValEuro_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                                                   "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                            oTabel_DO2008_row.TVALei = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValTVA_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                                                   "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                            oTabel_DO2008_row.ValoareLeiCuTVA = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA lei_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                                                   "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                            oTabel_DO2008_row.ValoareEuroCuTVA = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA euro_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                                                   "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                            ' Values are divided by 1000 unless the display type is "unitare". For
                            ' example, a sum of 2,500,000 becomes 2,500. The scaling is applied
                            ' after summing, so the grand total built from these rows is not
                            ' divided again.
                            oTabel_DO2008_row.ValoareLei = oTabel_DO2008_row.ValoareLei / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.ValoareEuro = oTabel_DO2008_row.ValoareEuro / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.TVALei = oTabel_DO2008_row.TVALei / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.ValoareLeiCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.ValoareEuroCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)

                            ' In single-currency mode the Moneda columns copy either the lei
                            ' columns or the euro columns. Euro has no VAT column, so euro VAT is
                            ' with-VAT minus without-VAT; for example, 1,190 − 1,000 = 190.
                            If optiuniRapoarte_row.Preturi_Valori_exprimate_in_moneda_unica Then
                                If optiuniRapoarte_row.Moneda_Tip = "lei" Then
                                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareLei
                                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.TVALei
                                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA
                                Else
                                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareEuro
                                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.ValoareEuroCuTVA - oTabel_DO2008_row.ValoareEuro
                                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA
                                End If
                            End If

                            ' After closing the previous chapter, the current row's chapter
                            ' becomes current and its header is requested.
                            capitolPrincipalVechi = CType(drw("codCapitolPrincipal"), Long)
                            afisCap = True
                        End If

                        ' The header takes NrCrt from the first row met in the chapter. In the
                        ' 2016 layout, chapters 2 and 3 still get a header row, but with an empty
                        ' name.
                        If afisCap Then
                            Select Case capitolPrincipalVechi
                                Case 1
                                    oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
                                    _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                    oTabel_DO2008_row.Tip = "capitol"
                                    oTabel_DO2008_row.Stil = "b"
                                    oTabel_DO2008_row.NrCrt = CType(drw("NrCrt"), String)
                                    If tipCentralizator <> TipCentralizator.Tip2016 Then
                                        oTabel_DO2008_row.Denumire = "I. Lucrari de constructii si instalatii"
                                    Else
                                        oTabel_DO2008_row.Denumire = "Cap. 4 - Cheltuieli pentru investitia de baza"
                                    End If
                                    afisCap = False
                                Case 2
                                    oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
                                    _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                    oTabel_DO2008_row.Tip = "capitol"
                                    oTabel_DO2008_row.Stil = "b"
                                    oTabel_DO2008_row.NrCrt = CType(drw("NrCrt"), String)
                                    If tipCentralizator <> TipCentralizator.Tip2016 Then
                                        oTabel_DO2008_row.Denumire = "II. Montaj"
                                    Else
                                        oTabel_DO2008_row.Denumire = ""
                                    End If
                                    afisCap = False
                                Case 3
                                    oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
                                    _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                    oTabel_DO2008_row.Tip = "capitol"
                                    oTabel_DO2008_row.Stil = "b"
                                    oTabel_DO2008_row.NrCrt = CType(drw("NrCrt"), String)
                                    If tipCentralizator <> TipCentralizator.Tip2016 Then
                                        oTabel_DO2008_row.Denumire = "III. Procurare"
                                    Else
                                        oTabel_DO2008_row.Denumire = ""
                                    End If
                                    afisCap = False
                            End Select
                        End If

                        ' Decides which source rows become detail rows. These are: rows below
                        ' level 1001 in chapter 3; in 2016, rows below 1001 numbered 4.1 or 4.2;
                        ' section rows between 101 and 1000; estimate rows (1001); and equipment
                        ' rows (1008). Any other row is skipped. At this point
                        ' capitolPrincipalVechi already equals the row's own chapter.
                        If (CType(drw("Nivel"), Long) < 1001 AndAlso capitolPrincipalVechi = 3) OrElse _
                           (CType(drw("Nivel"), Long) < 1001 AndAlso tipCentralizator = TipCentralizator.Tip2016 AndAlso _
                           (CType(drw("NrCrt"), String) = "4.1" OrElse CType(drw("NrCrt"), String) = "4.2")) OrElse _
                           (CType(drw("Nivel"), Long) > 100 AndAlso CType(drw("Nivel"), Long) < 1001) OrElse _
                           CType(drw("Nivel"), Long) = 1001 OrElse CType(drw("Nivel"), Long) = 1008 Then
                            ' The row is created detached and added to the table only by the
                            ' branches below. A row that is not added is still filled but never
                            ' shown, and the table Compute sums further on ignore it.
                            oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
                            oTabel_DO2008_row.Tip = "detalii capitol"

                            oTabel_DO2008_row.NrCrt = CType(drw("NrCrt"), String)
                            ' The section and chapter-level branches below all add a bold row with
                            ' the unindented name. They differ only in which case of the condition
                            ' above they match.
                            If CType(drw("Nivel"), Long) < 1001 AndAlso capitolPrincipalVechi = 3 Then
                                _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                oTabel_DO2008_row.Denumire = CType(drw("Denumire"), String)
                                oTabel_DO2008_row.Stil = "b"
                            ElseIf CType(drw("Nivel"), Long) < 1001 AndAlso tipCentralizator = TipCentralizator.Tip2016 AndAlso CType(drw("NrCrt"), String) = "4.2" Then
                                _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                oTabel_DO2008_row.Denumire = CType(drw("Denumire"), String)
                                oTabel_DO2008_row.Stil = "b"
                            ElseIf CType(drw("Nivel"), Long) < 1001 AndAlso tipCentralizator = TipCentralizator.Tip2016 AndAlso CType(drw("NrCrt"), String) = "4.1" Then
                                _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                oTabel_DO2008_row.Denumire = CType(drw("Denumire"), String)
                                oTabel_DO2008_row.Stil = "b"
                            ElseIf CType(drw("Nivel"), Long) > 100 AndAlso CType(drw("Nivel"), Long) < 1001 Then
                                _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                oTabel_DO2008_row.Denumire = CType(drw("Denumire"), String)
                                oTabel_DO2008_row.Stil = "b"
                            ElseIf CType(drw("Nivel"), Long) = 1001 Then
                                ' For callers at structure level 100, estimate rows are shown only
                                ' when Detalii_Devize_Afisare is set. Otherwise they stay
                                ' detached.
                                If nivelStructuraApelant <> 100 OrElse optiuniRapoarte_row.Detalii_Devize_Afisare Then
                                    _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                End If
                                ' The four-space indent and the regular style "r" mark estimate
                                ' and equipment lines as children of the bold section rows. UM
                                ' goes through ToString, so a DBNull UM becomes an empty string,
                                ' whereas Cantitate must hold a number for CType to succeed.
                                oTabel_DO2008_row.Denumire = "    " + CType(drw("Denumire"), String)
                                oTabel_DO2008_row.Stil = "r"
                                oTabel_DO2008_row.UM = drw("UM").ToString()
                                oTabel_DO2008_row.Cantitate = CType(drw("Cantitate"), Decimal)
                            ElseIf CType(drw("Nivel"), Long) = 1008 Then
                                'Se afiseaza echipamentele
                                oTabel_DO2008_row.Denumire = "    " + CType(drw("Denumire"), String)
                                oTabel_DO2008_row.Stil = "r"
                                oTabel_DO2008_row.UM = drw("UM").ToString()
                                oTabel_DO2008_row.Cantitate = CType(drw("Cantitate"), Decimal)
                                ' "cumulat pe lista" and "detaliat" show the equipment row.
                                ' "cumulat pe capitol", or any other value, leaves it detached, so
                                ' its value appears only inside the chapter total.
                                Select Case optiuniRapoarte_row.Echipamente_Afisare
                                    Case "cumulat pe lista", "detaliat"
                                        _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
                                        If optiuniRapoarte_row.Echipamente_Afisare = "detaliat" Then
                                            ' The call comes after the row is added, so this row
                                            ' precedes anything the call adds to the table. It
                                            ' receives the row's NrCrt together with the rate and
                                            ' VAT rate read at the start.
                                            Call fillEchipamenteDetaliat_DO(CType(drw("codStructura"), Long), oTabel_DO2008_row.NrCrt, CursEuro, numar_zecimale_TVA, tipCentralizator)
                                        End If
                                    Case "cumulat pe capitol"

                                End Select
                            End If

                            ' All shown detail row types take their values directly from the
                            ' source row and are then scaled the same way as the chapter totals.
                            oTabel_DO2008_row.ValoareLei = Optim.getDecimalValue(drw("Valoare_Calculat"))
                            oTabel_DO2008_row.ValoareEuro = Optim.getDecimalValue(drw("ValEuro_Calculat"))
                            oTabel_DO2008_row.TVALei = Optim.getDecimalValue(drw("ValTVA_Calculat"))
                            oTabel_DO2008_row.ValoareLeiCuTVA = Optim.getDecimalValue(drw("ValInclusivTVA lei_Calculat"))
                            oTabel_DO2008_row.ValoareEuroCuTVA = Optim.getDecimalValue(drw("ValInclusivTVA euro_Calculat"))

                            oTabel_DO2008_row.ValoareLei = oTabel_DO2008_row.ValoareLei / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.ValoareEuro = oTabel_DO2008_row.ValoareEuro / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.TVALei = oTabel_DO2008_row.TVALei / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.ValoareLeiCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
                            oTabel_DO2008_row.ValoareEuroCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)

                            If optiuniRapoarte_row.Preturi_Valori_exprimate_in_moneda_unica Then
                                If optiuniRapoarte_row.Moneda_Tip = "lei" Then
                                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareLei
                                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.TVALei
                                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA
                                Else
                                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareEuro
                                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.ValoareEuroCuTVA - oTabel_DO2008_row.ValoareEuro
                                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA
                                End If
                            End If
                        End If
                    End If
                Next
            Next

            ' The loop writes a total only when the chapter changes, so the last chapter processed
            ' is closed here. With no rows in chapters 1 to 3, capitolPrincipalVechi stays -1: the
            ' label falls to III and the filter on chapter -1 matches nothing.
            oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
            _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
            oTabel_DO2008_row.Tip = "total"
            oTabel_DO2008_row.Stil = "b"
            oTabel_DO2008_row.NrCrt = ""
            If tipCentralizator <> TipCentralizator.Tip2016 Then
                oTabel_DO2008_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I", _
                                                         IIf(capitolPrincipalVechi = 2, "II", "III")), String).ToString + ".:"
            Else
                oTabel_DO2008_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I - subcap. 4.1", _
                                                         IIf(capitolPrincipalVechi = 2, "II - subcap. 4.2", "III - subcap. 4.3+4.4+4.5+4.6")), String).ToString
            End If
            
            ' Only this last total switches to rows below level 100 when the caller is at
            ' structure level 100. The earlier chapter totals always sum the level 1001 and 1008
            ' rows.
            If nivelStructuraApelant = 100 Then
                oTabel_DO2008_row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(Valoare_Calculat)", "Nivel<" + CType(100, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValEuro_Calculat])", "Nivel<" + CType(100, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.TVALei = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValTVA_Calculat])", "Nivel<" + CType(100, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.ValoareLeiCuTVA = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA lei_Calculat])", "Nivel<" + CType(100, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.ValoareEuroCuTVA = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA euro_Calculat])", "Nivel<" + CType(100, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))
            Else
                oTabel_DO2008_row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(Valoare_Calculat)", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                       "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValEuro_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                       "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.TVALei = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValTVA_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                       "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.ValoareLeiCuTVA = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA lei_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                       "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))

                oTabel_DO2008_row.ValoareEuroCuTVA = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValInclusivTVA euro_Calculat])", "(Nivel=" + CType(1001, String) + " OR  Nivel=" + CType(1008, String) + ") " + _
                                       "AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))
            End If
            
            ' The same scaling as the chapter totals, applied after summing.
            oTabel_DO2008_row.ValoareLei = oTabel_DO2008_row.ValoareLei / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
            oTabel_DO2008_row.ValoareEuro = oTabel_DO2008_row.ValoareEuro / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
            oTabel_DO2008_row.TVALei = oTabel_DO2008_row.TVALei / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
            oTabel_DO2008_row.ValoareLeiCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
            oTabel_DO2008_row.ValoareEuroCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA / CType(IIf(optiuniRapoarte_row.Valori_afisate_Tip = "unitare", 1, 1000), Decimal)
            If optiuniRapoarte_row.Preturi_Valori_exprimate_in_moneda_unica Then
                If optiuniRapoarte_row.Moneda_Tip = "lei" Then
                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareLei
                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.TVALei
                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA
                Else
                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareEuro
                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.ValoareEuroCuTVA - oTabel_DO2008_row.ValoareEuro
                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA
                End If
            End If

            ' An empty "total general" row separates the chapter totals from the grand total. Its
            ' Tip keeps it out of the 'total' sums below.
            oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
            _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
            oTabel_DO2008_row.Tip = "total general"
            oTabel_DO2008_row.Stil = "b"
            oTabel_DO2008_row.Denumire = ""

            oTabel_DO2008_row = _DSRap.Tabel_DO2008.NewTabel_DO2008Row()
            _DSRap.Tabel_DO2008.AddTabel_DO2008Row(oTabel_DO2008_row)
            oTabel_DO2008_row.Tip = "total general"
            oTabel_DO2008_row.Stil = "b"
            ' The 2016 label spans two lines through vbCrLf.
            oTabel_DO2008_row.Denumire = CType(IIf(tipCentralizator = TipCentralizator.Tip2016, "Total deviz pe obiect" + vbCrLf + "(TOTAL I + TOTAL II + TOTAL III)", "TOTAL : "), String).ToString()
            ' The grand total adds every row of Tip 'total' in Tabel_DO2008, which relies on the
            ' table holding only this call's chapter totals. For example, 100 + 50 + 20 = 170.
            ' Those rows are already scaled, so no division follows here.
            oTabel_DO2008_row.ValoareLei = Optim.getDecimalValue(_DSRap.Tabel_DO2008.Compute("SUM(ValoareLei)", "Tip='total'"))
            oTabel_DO2008_row.ValoareEuro = Optim.getDecimalValue(_DSRap.Tabel_DO2008.Compute("SUM(ValoareEuro)", "Tip='total'"))
            oTabel_DO2008_row.TVALei = Optim.getDecimalValue(_DSRap.Tabel_DO2008.Compute("SUM(TVALei)", "Tip='total'"))
            oTabel_DO2008_row.ValoareLeiCuTVA = Optim.getDecimalValue(_DSRap.Tabel_DO2008.Compute("SUM(ValoareLeiCuTVA)", "Tip='total'"))
            oTabel_DO2008_row.ValoareEuroCuTVA = Optim.getDecimalValue(_DSRap.Tabel_DO2008.Compute("SUM(ValoareEuroCuTVA)", "Tip='total'"))
            ' The single-currency columns of the grand total are derived from its own lei and euro
            ' sums, by the same rule used for each chapter total.
            If optiuniRapoarte_row.Preturi_Valori_exprimate_in_moneda_unica Then
                If optiuniRapoarte_row.Moneda_Tip = "lei" Then
                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareLei
                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.TVALei
                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareLeiCuTVA
                Else
                    oTabel_DO2008_row.ValoareMoneda = oTabel_DO2008_row.ValoareEuro
                    oTabel_DO2008_row.TVAMoneda = oTabel_DO2008_row.ValoareEuroCuTVA - oTabel_DO2008_row.ValoareEuro
                    oTabel_DO2008_row.ValoareMonedaCuTVA = oTabel_DO2008_row.ValoareEuroCuTVA
                End If
            End If
        ElseIf tipCentralizator = TipCentralizator.Tip2002 Then
            ' These accumulate the without-VAT value and the VAT of one chapter, feeding its "(cu
            ' TVA)" row. They are reset before each group of chapter totals and again before the
            ' grand totals.
            Dim Total_ValoareLei As Decimal = 0
            Dim Total_ValoareEuro As Decimal = 0
            Dim oTabel_DO2002_row As DSRapoarte.Tabel_DO2002Row
            ' The same chapter-ordered double scan as in the 2008 layout. This layout has no
            ' division by 1000 and no single-currency columns.
            For iCapitol As Integer = 1 To 3
                For Each drw As DataRow In dtProprietati.Rows
                    If CType(drw("codCapitolPrincipal"), Long) = iCapitol Then
                        If capitolPrincipalVechi = -1 Then
                            capitolPrincipalVechi = CType(drw("codCapitolPrincipal"), Long)
                            afisCap = True
                        End If
                        ' A chapter change writes three rows for the previous chapter: total
                        ' without VAT, VAT, and total with VAT.
                        If CType(drw("codCapitolPrincipal"), Long) <> capitolPrincipalVechi Then
                            Total_ValoareLei = 0
                            Total_ValoareEuro = 0
                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                            oTabel_DO2002_row.Tip = "total"
                            oTabel_DO2002_row.Stil = "b"
                            oTabel_DO2002_row.NrCrt = ""
                            oTabel_DO2002_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I", _
                                                                        IIf(capitolPrincipalVechi = 2, "II", "III")), String).ToString + ". (fara TVA)"
                            ' Earlier chapters sum only level 1001 rows here. Equipment rows
                            ' (1008) are not part of these totals.
                            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(Valoare_Calculat)", "Nivel=" + CType(1001, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))
                            Total_ValoareLei = oTabel_DO2002_row.ValoareLei
                            ' Euro values are lei divided by the rate read at the start, so a zero
                            ' rate makes Decimal division throw. For example, 4,970 lei at 4.97
                            ' gives 1,000 euro.
                            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(oTabel_DO2002_row.ValoareLei) / CursEuro
                            Total_ValoareEuro = oTabel_DO2002_row.ValoareEuro

                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                            oTabel_DO2002_row.Tip = "total"
                            oTabel_DO2002_row.Stil = "b"
                            oTabel_DO2002_row.NrCrt = ""
                            ' A rate of 19 prints as "TVA 19.00%:". The grand-total VAT row later
                            ' finds these rows by their leading "TVA".
                            oTabel_DO2002_row.Denumire = "TVA " + Format(numar_zecimale_TVA, "#,##0.00") + "%:"
                            ' VAT is the with-VAT lei sum minus the without-VAT sum over the
                            ' chapter's level 1001 rows; for example, 1,190 − 1,000 = 190. It is
                            ' copied into ValoareLei so the grand total can sum it.
                            oTabel_DO2002_row.TVALei = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValLeiTVA_Calculat])", "Nivel=" + CType(1001, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String))) - _
                                                Optim.getDecimalValue(dtProprietati.Compute("SUM([Valoare_Calculat])", "Nivel=" + CType(1001, String) + _
                                    " AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))
                            oTabel_DO2002_row.ValoareLei = oTabel_DO2002_row.TVALei
                            Total_ValoareLei = Total_ValoareLei + oTabel_DO2002_row.ValoareLei
                            oTabel_DO2002_row.ValoareEuro = oTabel_DO2002_row.TVALei / CursEuro
                            Total_ValoareEuro = Total_ValoareEuro + oTabel_DO2002_row.ValoareEuro

                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                            oTabel_DO2002_row.Tip = "total"
                            oTabel_DO2002_row.Stil = "b"
                            oTabel_DO2002_row.NrCrt = ""
                            oTabel_DO2002_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I", _
                                                                        IIf(capitolPrincipalVechi = 2, "II", "III")), String).ToString + ". (cu TVA)"
                            ' The with-VAT row is the without-VAT total plus the VAT just
                            ' computed.
                            oTabel_DO2002_row.ValoareLei = Total_ValoareLei
                            oTabel_DO2002_row.ValoareEuro = Total_ValoareEuro

                            capitolPrincipalVechi = CType(drw("codCapitolPrincipal"), Long)
                            afisCap = True
                        End If

                        ' Chapter headers use the fixed 2008 names for every chapter, and NrCrt
                        ' comes from the first row met in the chapter.
                        If afisCap Then
                            Select Case capitolPrincipalVechi
                                Case 1
                                    oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                                    _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                                    oTabel_DO2002_row.Tip = "capitol"
                                    oTabel_DO2002_row.Stil = "b"
                                    oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                                    oTabel_DO2002_row.Denumire = "I. Lucrari de constructii si instalatii"
                                    afisCap = False
                                Case 2
                                    oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                                    _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                                    oTabel_DO2002_row.Tip = "capitol"
                                    oTabel_DO2002_row.Stil = "b"
                                    oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                                    oTabel_DO2002_row.Denumire = "II. Montaj"
                                    afisCap = False
                                Case 3
                                    oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                                    _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                                    oTabel_DO2002_row.Tip = "capitol"
                                    oTabel_DO2002_row.Stil = "b"
                                    oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                                    oTabel_DO2002_row.Denumire = "III. Procurare"
                                    afisCap = False
                            End Select
                        End If

                        ' Chapter 3 rows below level 1001 are checked before the general section
                        ' range, so in chapter 3 rows at level 100 or below also appear as bold
                        ' lines.
                        If CType(drw("Nivel"), Long) < 1001 AndAlso capitolPrincipalVechi = 3 Then
                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                            oTabel_DO2002_row.Tip = "detalii capitol"
                            oTabel_DO2002_row.Stil = "b"
                            oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                            oTabel_DO2002_row.Denumire = CType(drw("Denumire"), String)
                            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(drw("Valoare_Calculat"))
                            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(oTabel_DO2002_row.ValoareLei) / CursEuro
                        ElseIf CType(drw("Nivel"), Long) > 100 AndAlso CType(drw("Nivel"), Long) < 1001 Then
                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                            oTabel_DO2002_row.Tip = "detalii capitol"
                            oTabel_DO2002_row.Stil = "b"
                            oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                            oTabel_DO2002_row.Denumire = CType(drw("Denumire"), String)
                            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(drw("Valoare_Calculat"))
                            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(oTabel_DO2002_row.ValoareLei) / CursEuro
                        ElseIf CType(drw("Nivel"), Long) = 1001 Then
                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            ' As in the 2008 layout, estimate rows are hidden for callers at
                            ' structure level 100 unless Detalii_Devize_Afisare is set. A hidden
                            ' row is still filled, but it stays detached.
                            If nivelStructuraApelant <> 100 OrElse optiuniRapoarte_row.Detalii_Devize_Afisare Then
                                _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
                            End If

                            oTabel_DO2002_row.Tip = "detalii capitol"
                            oTabel_DO2002_row.Stil = "r"
                            oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                            oTabel_DO2002_row.Denumire = "    " + CType(drw("Denumire"), String)
                            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(drw("Valoare_Calculat"))
                            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(oTabel_DO2002_row.ValoareLei) / CursEuro
                        ElseIf CType(drw("Nivel"), Long) = 1008 Then
                            'Se afiseaza echipamentele
                            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
                            ' Equipment rows are added and filled only for "cumulat pe lista" or
                            ' "detaliat". Otherwise the new row stays detached and empty.
                            Select Case optiuniRapoarte_row.Echipamente_Afisare
                                Case "cumulat pe lista", "detaliat"
                                    _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)

                                    oTabel_DO2002_row.Denumire = "    " + CType(drw("Denumire"), String)

                                    oTabel_DO2002_row.Tip = "detalii capitol"
                                    oTabel_DO2002_row.Stil = "r"
                                    oTabel_DO2002_row.NrCrt = CType(drw("NrCrt"), String)
                                    oTabel_DO2002_row.Denumire = "    " + CType(drw("Denumire"), String)
                                    oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(drw("Valoare_Calculat"))
                                    oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(oTabel_DO2002_row.ValoareLei) / CursEuro
                                    If optiuniRapoarte_row.Echipamente_Afisare = "detaliat" Then
                                        ' NrCrt was already set on the row, so the call receives
                                        ' this row's number along with the rate and VAT rate.
                                        Call fillEchipamenteDetaliat_DO(CType(drw("codStructura"), Long), oTabel_DO2002_row.NrCrt, CursEuro, numar_zecimale_TVA, tipCentralizator)
                                    End If
                                Case "cumulat pe capitol"

                            End Select
                        End If
                    End If
                Next
            Next

            ' The last chapter's totals use level below 1001 with Sumar=True, not the level 1001
            ' filter used for earlier chapters. dtProprietati therefore needs a Sumar column that
            ' can be compared with True.
            Total_ValoareLei = 0
            Total_ValoareEuro = 0
            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total"
            oTabel_DO2002_row.Stil = "b"
            oTabel_DO2002_row.NrCrt = ""
            oTabel_DO2002_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I", _
                                                    IIf(capitolPrincipalVechi = 2, "II", "III")), String).ToString + ". (fara TVA)"
            ' Like the earlier chapter totals, the without-VAT total is in lei, and its euro value
            ' is that figure divided by the rate.
            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(Valoare_Calculat)", "Nivel<" + CType(1001, String) + " AND " + "Sumar=True AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))
            Total_ValoareLei = oTabel_DO2002_row.ValoareLei
            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(oTabel_DO2002_row.ValoareLei) / CursEuro
            Total_ValoareEuro = oTabel_DO2002_row.ValoareEuro

            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total"
            oTabel_DO2002_row.Stil = "b"
            oTabel_DO2002_row.NrCrt = ""
            oTabel_DO2002_row.Denumire = "TVA " + Format(numar_zecimale_TVA, "#,##0.00") + "%:"
            ' VAT is again with-VAT minus without-VAT, but over the same Sumar filter as the total
            ' above.
            oTabel_DO2002_row.TVALei = Optim.getDecimalValue(dtProprietati.Compute("SUM([ValLeiTVA_Calculat])", "Nivel<" + CType(1001, String) + " AND " + "Sumar=True AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String))) - _
                                Optim.getDecimalValue(dtProprietati.Compute("SUM([Valoare_Calculat])", "Nivel<" + CType(1001, String) + " AND " + "Sumar=True AND codCapitolPrincipal=" + CType(capitolPrincipalVechi, String)))
            oTabel_DO2002_row.ValoareLei = oTabel_DO2002_row.TVALei
            Total_ValoareLei = Total_ValoareLei + oTabel_DO2002_row.ValoareLei
            oTabel_DO2002_row.ValoareEuro = oTabel_DO2002_row.TVALei / CursEuro
            Total_ValoareEuro = Total_ValoareEuro + oTabel_DO2002_row.ValoareEuro

            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total"
            oTabel_DO2002_row.Stil = "b"
            oTabel_DO2002_row.NrCrt = ""
            ' The last chapter's with-VAT row adds the two figures accumulated just above.
            oTabel_DO2002_row.Denumire = "TOTAL " + CType(IIf(capitolPrincipalVechi = 1, "I", _
                                                        IIf(capitolPrincipalVechi = 2, "II", "III")), String).ToString + ". (cu TVA)"
            oTabel_DO2002_row.ValoareLei = Total_ValoareLei
            oTabel_DO2002_row.ValoareEuro = Total_ValoareEuro

            Total_ValoareLei = 0
            Total_ValoareEuro = 0
            ' An unstyled empty separator row. Its Tip of 'total general' keeps it out of the sums
            ' below.
            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total general"
            oTabel_DO2002_row.Denumire = ""
            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total general"
            oTabel_DO2002_row.Stil = "b"
            oTabel_DO2002_row.Denumire = "TOTAL (fara TVA): "
            ' The grand total without VAT matches chapter total rows by the "(fara TVA)" text in
            ' their labels. Renaming those labels would drop them from this sum, and the "(cu
            ' TVA)" rows are excluded by the same text.
            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(_DSRap.Tabel_DO2002.Compute("SUM(ValoareLei)", "Tip='total' and Denumire LIKE '%(fara TVA)%'"))
            Total_ValoareLei = oTabel_DO2002_row.ValoareLei
            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(_DSRap.Tabel_DO2002.Compute("SUM(ValoareEuro)", "Tip='total' and Denumire LIKE '%(fara TVA)%'"))
            Total_ValoareEuro = oTabel_DO2002_row.ValoareEuro

            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total general"
            oTabel_DO2002_row.Stil = "b"
            oTabel_DO2002_row.Denumire = "TVA " + Format(numar_zecimale_TVA, "#,##0.00") + "%:"
            ' 'TVA%' matches only the per-chapter VAT rows, since the other total labels start
            ' with "TOTAL". Those rows carry the VAT in ValoareLei and ValoareEuro.
            oTabel_DO2002_row.ValoareLei = Optim.getDecimalValue(_DSRap.Tabel_DO2002.Compute("SUM([ValoareLei])", "Tip='total' and Denumire LIKE 'TVA%'"))
            Total_ValoareLei = Total_ValoareLei + oTabel_DO2002_row.ValoareLei
            oTabel_DO2002_row.ValoareEuro = Optim.getDecimalValue(_DSRap.Tabel_DO2002.Compute("SUM([ValoareEuro])", "Tip='total' and Denumire LIKE 'TVA%'"))
            Total_ValoareEuro = Total_ValoareEuro + oTabel_DO2002_row.ValoareEuro

            oTabel_DO2002_row = _DSRap.Tabel_DO2002.NewTabel_DO2002Row()
            _DSRap.Tabel_DO2002.AddTabel_DO2002Row(oTabel_DO2002_row)
            oTabel_DO2002_row.Tip = "total general"
            oTabel_DO2002_row.Stil = "b"
            ' The grand total with VAT is the sum of the two grand rows above, accumulated in
            ' Total_ValoareLei and Total_ValoareEuro. It is not read back from the table.
            oTabel_DO2002_row.Denumire = "TOTAL (cu TVA):"
            oTabel_DO2002_row.ValoareLei = Total_ValoareLei
            oTabel_DO2002_row.ValoareEuro = Total_ValoareEuro

        End If
        
    End Sub

End Class
