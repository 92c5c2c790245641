' Builds the rows of the Tabel_F2 report table in _DSRap from the structure rows in dtProprietati,
' grouped by main chapter. The VAT rate and exchange rate are read first in a short transaction.
' Each chapter number, from 1 up to 3 (4 for Tip2016), is then matched against every source row: a
' header is written when a chapter starts, detail rows follow by level, and a total plus a VAT
' subtotal close the chapter. The running serial number, the current chapter and the report
' options row are shared by all these steps. Grand totals are computed last from the total and VAT
' rows already written, so they must come after every chapter is closed. Option Compare Text makes
' the string tests on option values such as "lei", "unitare" and "detaliat" case-insensitive,
' Select Case included.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DevizGeneral

Partial Public Class utilsRapoarte
#Region "Centralizator Finante, Coloane Finante 3 Externizari, ... Tabel-F2 Centralizator"
    ''' <summary>
    ''' Reads from dtProprietati the columns codCapitolPrincipal, Nivel, NrCrt, Denumire,
    ''' codStructura, codParinte and the lei, euro and VAT amounts, and only reads that table even
    ''' though it is passed ByRef. tipCentralizatorCurent sets the number of chapters and which
    ''' chapters list rows below level 1001. codCentralizator selects the TVA and curs values.
    ''' nivelStructuraApelant = 100 changes only how the last chapter's totals are summed.
    ''' </summary>
    Private Function fillTabelF2(ByVal tipCentralizatorCurent As TipCentralizator, ByVal codCentralizator As Long, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long) As Boolean

        Dim capPrincipal As String = "-1"
        Dim conn As SqlConnection
        ' Chapter whose rows are currently being written; -1 means no matching row has been seen
        ' yet. Its value at a chapter change, and after the loops, decides which chapter the total
        ' and VAT rows describe.
        Dim oldcapitolPrincipal As Long = -1

        ' Replaced by the rates read below; a failed read is passed on to the caller.
        Dim curs As Decimal = 1, tva As Decimal = 19


        ' Set when a chapter header row is due; cleared as soon as the header is added.
        Dim proc As Boolean = False

        ' Serial number shared across all chapters. Headers, detail rows and the final VAT row
        ' each advance it, and it is handed on to the detailed equipment listing.
        Dim nrCrt As Integer = 0
        ' Serial number shown on level 1008 rows; it keeps its last value when the current option
        ' adds no numbered row.
        Dim indexGeneric As Integer = 0

        Dim tabel_f2Row As DSRapoarte.Tabel_F2Row
        ' Only the first options row is used; an empty OptiuniRaportare table makes the indexing
        ' throw before any row is written.
        Dim optiuniRaportareRow = DirectCast(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)


        Dim nrCrtChildren As Integer = 0

        conn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        ' Both reads share one connection and transaction and are committed together. A failure in
        ' either rolls back and ends the method before any report row is written.
        Dim myTrans As SqlTransaction = conn.BeginTransaction()
        Try
            Dim noReEvaluateVariables As Boolean = False

            ' Both rates depend on codCentralizator; tva is also printed in the VAT row labels
            ' below.
            tva = UtilDG.GetValoare("TVA", noReEvaluateVariables, codCentralizator, Nothing, conn, myTrans)
            curs = UtilDG.GetValoare("curs", noReEvaluateVariables, codCentralizator, Nothing, conn, myTrans)

            myTrans.Commit()
        Catch ex As Exception
            ' Rollback can itself throw, so it is swallowed; the read's own failure is then
            ' passed on to the caller.
            Try
                myTrans.Rollback()
            Catch
            End Try
            Throw
        Finally
            ' The connection is closed on success and failure alike, and conn is not used again in
            ' this method.
            conn.Close()
        End Try
        Dim totalFinantarePartLei As Decimal = 0, totalFinantarePartEuro As Decimal = 0


        Dim nrCapitol As Integer = 0
        Dim maxCapitol As Integer = 0
        If tipCentralizatorCurent <> TipCentralizator.Tip2016 Then
            maxCapitol = 3
        ElseIf tipCentralizatorCurent = TipCentralizator.Tip2016 Then
            maxCapitol = 4
        End If
        ' The outer loop fixes the chapter order 1, 2, 3 (and 4) whatever the row order in
        ' dtProprietati, while rows inside a chapter keep their table order. Each source row is
        ' scanned once per chapter, and rows whose chapter lies outside this range are never
        ' written.
        For crtCap As Integer = 1 To maxCapitol
            For Each dr As DataRow In dtProprietati.Rows
                If CLng(dr("codCapitolPrincipal")) = crtCap Then
                    ' The first matching row of the whole run only records its chapter and asks
                    ' for a header; no total is due yet.
                    If oldcapitolPrincipal = -1 Then
                        oldcapitolPrincipal = crtCap
                        proc = True
                    End If


                    If CLng(dr("codCapitolPrincipal")) <> oldcapitolPrincipal Then

                        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                        tabel_f2Row.Tip = "total"
                        tabel_f2Row.NrCrt = ""
                        ' Chapters 1, 2 and 3 map to I, II and III; any other value, including -1,
                        ' reads IV.
                        tabel_f2Row.Denumire = "TOTAL " + IIf(oldcapitolPrincipal = 1, "I", IIf(oldcapitolPrincipal = 2, "II", IIf(oldcapitolPrincipal = 3, "III", "IV"))).ToString

                        ' Only rows at level 1001 or 1008 are summed, so rows at other levels do
                        ' not count toward the chapter total.
                        tabel_f2Row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
                        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
                        ' Divides by 1 for "unitare" and by 1000 otherwise; for example 2,500,000
                        ' lei is shown as 2,500.
                        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        ' ValoareMoneda is filled only when a single currency is requested; any
                        ' MonedaRaport other than "lei" takes the euro value.
                        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                            If optiuniRaportareRow.MonedaRaport = "lei" Then
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
                            Else ' al doilea e euro
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
                            End If
                        End If

                        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                        tabel_f2Row.Tip = "totalTVApartial"
                        tabel_f2Row.NrCrt = ""
                        ' The label must start with "TVA" because the grand VAT total selects
                        ' these rows with LIKE 'TVA%'. The rate is shown with two decimals and
                        ' thousands separators in the current culture.
                        tabel_f2Row.Denumire = "TVA " + Format(tva, "#,##0.00") + "%:"

                        tabel_f2Row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM([TVALei])", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
                        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM([TVAEuro])", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))

                        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                            If optiuniRaportareRow.MonedaRaport = "lei" Then
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
                            Else ' al doilea e euro
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
                            End If
                        End If

                        ' Switches to the new chapter and requests its header, which the next
                        ' block writes before this row's detail.
                        oldcapitolPrincipal = dr("codCapitolPrincipal")
                        proc = True
                    End If
                    If proc = True Then
                        ' Each header consumes a serial number. Chapter IV still advances nrCrt
                        ' but shows no number, so the next row skips one: after row 12 the header
                        ' takes 13 silently and the following row shows 14.
                        Select Case oldcapitolPrincipal
                            Case 1
                                tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                                _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                                tabel_f2Row.Tip = "capitol"
                                nrCrt += 1
                                tabel_f2Row.NrCrt = nrCrt.ToString
                                tabel_f2Row.Denumire = "I. Lucrari de constructii si instalatii"
                                proc = False
                            Case 2
                                tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                                _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                                tabel_f2Row.Tip = "capitol"
                                nrCrt += 1
                                tabel_f2Row.NrCrt = nrCrt.ToString
                                tabel_f2Row.Denumire = "II. Montaj utilaje si echipamente tehnologice"
                                proc = False
                            Case 3
                                tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                                _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                                tabel_f2Row.Tip = "capitol"
                                nrCrt += 1
                                tabel_f2Row.NrCrt = nrCrt.ToString
                                tabel_f2Row.Denumire = "III. Procurare"
                                proc = False
                            Case 4
                                tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                                _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                                tabel_f2Row.Tip = "capitol"
                                nrCrt += 1
                                tabel_f2Row.NrCrt = ""
                                tabel_f2Row.Denumire = "IV. Probe tehnologice si teste"
                                proc = False
                        End Select
                    End If



                    ' Rows below level 1001 are listed as details here only in chapter III, or in
                    ' chapters II to IV for Tip2016. In other chapters they fall through to the
                    ' level checks below.
                    If CLng(dr("Nivel")) < 1001 Then
                        If (tipCentralizatorCurent <> TipCentralizator.Tip2016 AndAlso oldcapitolPrincipal = 3) OrElse (tipCentralizatorCurent = TipCentralizator.Tip2016 AndAlso (oldcapitolPrincipal = 2 OrElse oldcapitolPrincipal = 3 OrElse oldcapitolPrincipal = 4)) Then
                            ' These rows take the source NrCrt as NrCap and the name unindented,
                            ' and carry no structure or parent codes.
                            tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                            nrCrt += 1
                            tabel_f2Row.Tip = "detalii capitol"
                            tabel_f2Row.NrCrt = nrCrt.ToString
                            tabel_f2Row.NrCap = dr("NrCrt")
                            tabel_f2Row.Denumire = dr("Denumire")

                            tabel_f2Row.ValoareLei = Optim.getDecimalValue(dr("ValoareLeiFaraTVA"))
                            tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dr("ValoareEuroFaraTVA"))

                            tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                            tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                            If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                                If optiuniRaportareRow.MonedaRaport = "lei" Then
                                    tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
                                Else ' al doilea e euro
                                    tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
                                End If
                            End If
                            ' Either branch ends in Continue For, so a row handled here never
                            ' reaches the level checks below.
                            If tipCentralizatorCurent <> TipCentralizator.Tip2016 Then
                                If oldcapitolPrincipal = 1 AndAlso tabel_f2Row.ValoareMoneda = Decimal.Zero Then
                                    Continue For
                                End If
                                _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)

                            ElseIf (tipCentralizatorCurent = TipCentralizator.Tip2016) Then
                                If oldcapitolPrincipal = 1 AndAlso tabel_f2Row.ValoareMoneda = Decimal.Zero Then
                                Else
                                    _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                                End If
                            End If
                            Continue For
                        End If
                    End If
                    ' Levels 101 to 1000 in the remaining chapters become unindented detail rows.
                    ' In those chapters, rows at level 100 or lower and rows above 1001 other than
                    ' 1008 produce no detail row, only a possible header.
                    If (CLng(dr("Nivel")) > 100 AndAlso CLng(dr("Nivel")) < 1001) Then
                        nrCrt += 1
                        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                        tabel_f2Row.Tip = "detalii capitol"
                        tabel_f2Row.NrCrt = nrCrt.ToString
                        tabel_f2Row.NrCap = dr("NrCrt")
                        tabel_f2Row.Denumire = dr("Denumire")

                        tabel_f2Row.ValoareLei = Optim.getDecimalValue(dr("ValoareLeiFaraTVA"))
                        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dr("ValoareEuroFaraTVA"))

                        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.codStructura = dr("codStructura")
                        tabel_f2Row.codParinte = dr("codParinte")
                        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                            If optiuniRaportareRow.MonedaRaport = "lei" Then
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
                            Else ' al doilea e euro
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
                            End If
                        End If

                        Continue For

                    ElseIf CLng(dr("Nivel")) = 1001 Then
                        nrCrt += 1
                        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                        tabel_f2Row.Tip = "detalii capitol"
                        tabel_f2Row.NrCrt = nrCrt.ToString
                        tabel_f2Row.NrCap = dr("NrCrt")
                        tabel_f2Row.Denumire = "    " & CStr(dr("Denumire"))

                        tabel_f2Row.ValoareLei = Optim.getDecimalValue(dr("ValoareLeiFaraTVA"))
                        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dr("ValoareEuroFaraTVA"))

                        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.codStructura = dr("codStructura")
                        tabel_f2Row.codParinte = dr("codParinte")
                        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                            If optiuniRaportareRow.MonedaRaport = "lei" Then
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
                            Else ' al doilea e euro
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
                            End If
                        End If

                        Continue For

                    ElseIf CLng(dr("Nivel")) = 1008 Then
                        ' Unlike the other levels, this row is added only for "cumulat pe lista"
                        ' and "detaliat". For "cumulat pe capitol" or any other value it stays
                        ' detached, yet its amounts still reach the chapter total, which is
                        ' computed from dtProprietati.
                        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
                        Select Case optiuniRaportareRow.Echipamente_Afisare
                            Case "cumulat pe lista", "detaliat"
                                nrCrt += 1

                                ' Captures the number before the detailed listing runs, so the
                                ' equipment row shows the number it had when added.
                                indexGeneric = nrCrt
                                _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
                                If optiuniRaportareRow.Echipamente_Afisare = "detaliat" Then
                                    ' The row is already in the table, so anything this call
                                    ' appends follows it. The call also receives the rates read at
                                    ' the start.
                                    fillEchipamenteDetaliat_F2(dr("codStructura"), nrCrt, curs, tva, dr("NrCrt"))

                                End If
                            Case "cumulat pe capitol"
                        End Select
                        ' The fields are set after the row is added; on a detached row these
                        ' assignments have no visible effect.
                        tabel_f2Row.Tip = "detalii capitol"
                        tabel_f2Row.NrCrt = indexGeneric.ToString
                        tabel_f2Row.NrCap = dr("NrCrt")
                        tabel_f2Row.Denumire = "    " & CStr(dr("Denumire"))

                        tabel_f2Row.ValoareLei = Optim.getDecimalValue(dr("ValoareLeiFaraTVA"))
                        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dr("ValoareEuroFaraTVA"))

                        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
                        tabel_f2Row.codStructura = dr("codStructura")
                        tabel_f2Row.codParinte = dr("codParinte")
                        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                            If optiuniRaportareRow.MonedaRaport = "lei" Then
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
                            Else ' al doilea e euro
                                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
                            End If
                        End If

                    End If
                End If
            Next
        Next
        'last total dupa if-ul for-ului

        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
        ' Closes the last chapter seen, which the loop itself never closes. If no source row
        ' matched any chapter, oldcapitolPrincipal is still -1, so the row reads TOTAL IV and sums
        ' rows with codCapitolPrincipal=-1.
        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
        tabel_f2Row.Tip = "total"
        tabel_f2Row.NrCrt = ""
        tabel_f2Row.Denumire = "TOTAL " + IIf(oldcapitolPrincipal = 1, "I", IIf(oldcapitolPrincipal = 2, "II", IIf(oldcapitolPrincipal = 3, "III", "IV"))).ToString
        ' When nivelStructuraApelant is 100, the last chapter sums rows below level 100 instead of
        ' levels 1001 and 1008; chapters closed inside the loop always use the latter.
        If nivelStructuraApelant = 100 Then
            tabel_f2Row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", "Nivel<" & 100L & " AND codCapitolPrincipal=" & oldcapitolPrincipal))
            tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", "Nivel<" & 100L & " AND codCapitolPrincipal=" & oldcapitolPrincipal))
        Else
            tabel_f2Row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
            tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
        End If

        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If optiuniRaportareRow.MonedaRaport = "lei" Then
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
            Else ' al doilea e euro
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
            End If
        End If

        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
        tabel_f2Row.Tip = "totalTVApartial"
        ' Unlike the VAT rows written inside the loop, this one gets a serial number.
        nrCrt += 1
        tabel_f2Row.NrCrt = nrCrt.ToString
        tabel_f2Row.Denumire = "TVA " + Format(tva, "#,##0.00") + "%:"

        If nivelStructuraApelant = 100 Then
            tabel_f2Row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM([TVALei])", "Nivel<" & 100L & " AND codCapitolPrincipal=" & oldcapitolPrincipal))
            tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM([TVAEuro])", "Nivel<" & 100L & " AND codCapitolPrincipal=" & oldcapitolPrincipal))
        Else
            tabel_f2Row.ValoareLei = Optim.getDecimalValue(dtProprietati.Compute("SUM([TVALei])", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
            tabel_f2Row.ValoareEuro = Optim.getDecimalValue(dtProprietati.Compute("SUM([TVAEuro])", "(Nivel=" & 1001 & " OR  Nivel=" & 1008 & ") AND codCapitolPrincipal=" & oldcapitolPrincipal))
        End If
        tabel_f2Row.ValoareLei /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
        tabel_f2Row.ValoareEuro /= Optim.getDecimalValue(IIf(optiuniRaportareRow.Valori_afisate_Tip = "unitare", 1, 1000))
        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If optiuniRaportareRow.MonedaRaport = "lei" Then
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
            Else ' al doilea e euro
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
            End If
        End If

        ' Both accumulators restart here; they gather the net total and then the VAT for the final
        ' TOTAL VALOARE row.
        totalFinantarePartLei = 0
        totalFinantarePartEuro = 0

        ' An empty spacer row that opens the grand total block.
        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
        tabel_f2Row.Tip = "total general"
        tabel_f2Row.Denumire = ""

        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
        tabel_f2Row.Tip = "total general"
        tabel_f2Row.Denumire = "TOTAL VALOARE (exclusiv TVA): "

        ' Sums every row of type total in Tabel_F2. Those rows are already divided by 1 or 1000,
        ' so no second division is applied. The spacer and grand rows have a different type and
        ' are not counted.
        tabel_f2Row.ValoareLei = Optim.getDecimalValue(_DSRap.Tabel_F2.Compute("SUM(ValoareLei)", "Tip='total'"))
        totalFinantarePartLei = tabel_f2Row.ValoareLei
        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(_DSRap.Tabel_F2.Compute("SUM(ValoareEuro)", "Tip='total'"))
        totalFinantarePartEuro = tabel_f2Row.ValoareEuro
        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If optiuniRaportareRow.MonedaRaport = "lei" Then
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
            Else ' al doilea e euro
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
            End If
        End If

        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
        tabel_f2Row.Tip = "total general"
        ' Here the rate uses plain ToString, so its format can differ from the two-decimal labels
        ' of the chapter VAT rows.
        tabel_f2Row.Denumire = "TVA " + tva.ToString + "%:"
        ' Picks up the VAT row of every chapter; this row has type total general, so it does not
        ' match itself.
        tabel_f2Row.ValoareLei = Optim.getDecimalValue(_DSRap.Tabel_F2.Compute("SUM([ValoareLei])", "Tip='totalTVApartial' and Denumire LIKE 'TVA%'"))
        totalFinantarePartLei += tabel_f2Row.ValoareLei
        tabel_f2Row.ValoareEuro = Optim.getDecimalValue(_DSRap.Tabel_F2.Compute("SUM([ValoareEuro])", "Tip='totalTVApartial' and Denumire LIKE 'TVA%'"))
        totalFinantarePartEuro += tabel_f2Row.ValoareEuro
        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If optiuniRaportareRow.MonedaRaport = "lei" Then
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
            Else ' al doilea e euro
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
            End If
        End If
        tabel_f2Row = _DSRap.Tabel_F2.NewTabel_F2Row
        _DSRap.Tabel_F2.AddTabel_F2Row(tabel_f2Row)
        tabel_f2Row.Tip = "total general"
        tabel_f2Row.Denumire = "TOTAL VALOARE:"
        ' Net total plus VAT; for example 1,000 net and 190 VAT give 1,190 in the same display
        ' units.
        tabel_f2Row.ValoareLei = totalFinantarePartLei
        tabel_f2Row.ValoareEuro = totalFinantarePartEuro
        If optiuniRaportareRow.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If optiuniRaportareRow.MonedaRaport = "lei" Then
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareLei
            Else ' al doilea e euro
                tabel_f2Row.ValoareMoneda = tabel_f2Row.ValoareEuro
            End If
        End If


    End Function

#End Region
End Class
