' Fills the report table _DSRap.Tabel_F1 from the chapter rows in dtProprietati, then appends four
' "total general" rows: a blank spacer, the total excluding VAT, the VAT and the total including
' VAT. The VAT rate and exchange rate are read first from the database through GetValoare, inside
' one transaction. Each copied value is divided by 1 or 1000 according to the report options. If
' the options say single-currency, each value is also copied into ValoareMoneda. Option Compare
' Text makes the VB string tests below, such as "unitare", "lei" and "5.1.1", case-insensitive,
' but it has no effect on the DataTable.Compute filters.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports System.Data.SqlClient
Imports GarneTo.DevizGeneral
Imports GarneTo.DevizGeneral.UtilDG
Imports GarneTo.Capitole

Partial Public Class utilsRapoarte

#Region "[tabel F1]"
    ''' <summary>
    ''' Pregateste tabelul F1 (toate capitolele pt grupare si detalierea obiectelor)
    ''' Adauga doar capitole
    ''' </summary>
    Private Sub fillTabelF1_grupat_obiecte(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, ByRef dtProprietati As DataTable)
        Dim cnT As SqlConnection
        Dim tranzactieT As SqlTransaction

        Dim codStructura As String = "-1"
        Dim denumireCheltuiala As String = "-1"
        Dim codObiect As Long = -1

        Dim i As Integer = 0
        Dim nrCrt As Integer = 0

        ' The default of 19 is replaced by the value GetValoare returns, and that value later
        ' appears in the caption of the VAT row.
        Dim coeficientCrestere As Decimal = 1, TVA As Decimal = 19

        Dim DR_rap As DSRapoarte.Tabel_F1Row

        Dim dR_opt As DSRapoarte.OptiuniRaportareRow
        ' This needs at least one row in OptiuniRaportare, because indexing an empty Select()
        ' result throws before any report row is written.
        dR_opt = _DSRap.OptiuniRaportare.Select()(0)

        'luaam TVA si Cursul
        cnT = New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        ' The connection is opened here and is closed on both the success path and the failure
        ' path below.
        cnT.Open()
        tranzactieT = cnT.BeginTransaction()
        ' If either read throws, the error is passed on to the caller. The transaction only groups
        ' the two reads.
        Try
            Dim areCheltuieliTVA As Boolean = False
            ' Both calls share the same connection and transaction, and the same areCheltuieliTVA
            ' variable is passed to each.
            TVA = GetValoare("TVA", areCheltuieliTVA, codCentralizator, Nothing, cnT, tranzactieT)
            coeficientCrestere = GetValoare("curs", areCheltuieliTVA, codCentralizator, Nothing, cnT, tranzactieT)
            tranzactieT.Commit()
            cnT.Close()
        Catch ex As Exception
            ' The rollback has its own empty Try, so a failure while rolling back cannot replace
            ' the exception that is rethrown below.
            Try
                tranzactieT.Rollback()
            Catch

            End Try
            cnT.Close()
            ' A bare Throw rethrows the original exception with its stack trace, so nothing is
            ' added to Tabel_F1 when the reads fail.
            Throw
        End Try

        For Each DR As DataRow In dtProprietati.Rows
            ' Only rows of the main chapter (codCapitolPrincipal = 1) become detail rows, and rows
            ' whose codStructura is -666 are skipped.
            If CInt(DR("codCapitolPrincipal")) = 1 Then
                If Optim.getLongValue(DR("codStructura")) <> -666 Then
                    ' The row is created detached and is added to the table only in one of the two
                    ' Nivel branches. If Nivel is exactly 100 or above 1000, it is never added, so
                    ' the values set on it below do not reach the table.
                    DR_rap = _DSRap.Tabel_F1.NewTabel_F1Row()
                    'denumire principala capitol
                    If CLng(DR("Nivel")) < 100 Then
                        _DSRap.Tabel_F1.AddTabel_F1Row(DR_rap)
                        DR_rap.Tip = "detalii capitol"
                        ' nrCrt counts only the rows that were added, so the report's running
                        ' numbers stay consecutive over skipped rows.
                        nrCrt += 1
                        DR_rap.NrCrt = nrCrt.ToString
                        DR_rap.NrCap = CStr(DR("NrCrt"))
                        DR_rap.Denumire = CStr(DR("Denumire"))
                        DR_rap.Stil = "b"
                    ElseIf CLng(DR("Nivel")) > 100 AndAlso CLng(DR("Nivel")) <= 1000 Then
                        _DSRap.Tabel_F1.AddTabel_F1Row(DR_rap)
                        DR_rap.Tip = "detalii capitol"
                        nrCrt += 1
                        DR_rap.NrCrt = nrCrt.ToString
                        DR_rap.NrCap = CStr(DR("NrCrt"))
                        DR_rap.Denumire = "    " & CStr(DR("Denumire"))
                    End If

                    ' Only the values without VAT are copied into the detail rows, and VAT appears
                    ' only in the total rows.
                    DR_rap.ValoareLei = getDecimalValue(DR("ValoareLeiFaraTVA"))
                    DR_rap.ValoareEuro = getDecimalValue(DR("ValoareEuroFaraTVA"))
                    DR_rap.ValoareLeiCM = getDecimalValue(DR("ValoareLeiCMFaraTVA"))
                    DR_rap.ValoareEuroCM = getDecimalValue(DR("ValoareEuroCMFaraTVA"))

                    'impartim la 1.000
                    DR_rap.ValoareLei /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
                    DR_rap.ValoareEuro /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
                    DR_rap.ValoareLeiCM /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
                    DR_rap.ValoareEuroCM /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))

                    'setam valoarea in moneda unica
                    If dR_opt.Preturi_Valori_exprimate_in_moneda_unica Then
                        If dR_opt.MonedaRaport = "lei" Then
                            DR_rap.ValoareMoneda = DR_rap.ValoareLei
                            DR_rap.ValoareMonedaCM = DR_rap.ValoareLeiCM
                        Else
                            DR_rap.ValoareMoneda = DR_rap.ValoareEuro
                            DR_rap.ValoareMonedaCM = DR_rap.ValoareEuroCM
                        End If
                    End If

                    ' Chapters 5.1.1 and 5.1.2 are removed when their lei value, already scaled,
                    ' is zero. Because the row is still in the Added state, Delete takes it out of
                    ' the table at once.
                    If CStr(DR("NrCrt")) = "5.1.1" AndAlso DR_rap.ValoareLei = 0 Then
                        DR_rap.Delete()
                    End If
                    If CStr(DR("NrCrt")) = "5.1.2" AndAlso DR_rap.ValoareLei = 0 Then
                        DR_rap.Delete()
                    End If
                End If
            End If
        Next

        '**********total general
        Dim totalValoareLeiFaraTVA As Decimal = 0
        Dim totalValoareEuroFaraTVA As Decimal = 0
        Dim totalValoareLeiCMFaraTVA As Decimal = 0
        Dim totalValoareEuroCMFaraTVA As Decimal = 0

        ' This first "total general" row has only an empty name and serves as a spacer before the
        ' totals.
        DR_rap = _DSRap.Tabel_F1.NewTabel_F1Row()
        _DSRap.Tabel_F1.AddTabel_F1Row(DR_rap)
        DR_rap.Tip = "total general"
        DR_rap.Denumire = ""


        DR_rap = _DSRap.Tabel_F1.NewTabel_F1Row()
        _DSRap.Tabel_F1.AddTabel_F1Row(DR_rap)
        DR_rap.Tip = "total general"
        DR_rap.Denumire = "TOTAL VALOARE (exclusiv TVA) "

        ' Each sum covers only top-level rows (Nivel < 100) with a listed NrCrt, plus 5.3 when it
        ' belongs to the main chapter. The Tip2016 list adds 1.4, 3.5 and 6.2 and leaves out 3.1
        ' and 3.3.
        If tipCentralizator <> TipCentralizator.Tip2016 Then
            DR_rap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))

            DR_rap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareLeiCMFaraTVA])", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareEuroCMFaraTVA])", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
        ElseIf tipCentralizator = TipCentralizator.Tip2016 Then
            DR_rap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))

            DR_rap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareLeiCMFaraTVA])", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareEuroCMFaraTVA])", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
        End If

        'impartim la 1.000
        DR_rap.ValoareLei /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
        DR_rap.ValoareEuro /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
        DR_rap.ValoareLeiCM /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
        DR_rap.ValoareEuroCM /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))

        'setam valoarea in moneda unica
        If dR_opt.Preturi_Valori_exprimate_in_moneda_unica Then
            If dR_opt.MonedaRaport = "lei" Then
                DR_rap.ValoareMoneda = DR_rap.ValoareLei
                DR_rap.ValoareMonedaCM = DR_rap.ValoareLeiCM
            Else
                DR_rap.ValoareMoneda = DR_rap.ValoareEuro
                DR_rap.ValoareMonedaCM = DR_rap.ValoareEuroCM
            End If
        End If

        ' The scaled totals without VAT are kept so that the VAT row can be added to them for the
        ' row that includes VAT.
        totalValoareLeiFaraTVA = DR_rap.ValoareLei
        totalValoareEuroFaraTVA = DR_rap.ValoareEuro
        totalValoareLeiCMFaraTVA = DR_rap.ValoareLeiCM
        totalValoareEuroCMFaraTVA = DR_rap.ValoareEuroCM

        DR_rap = _DSRap.Tabel_F1.NewTabel_F1Row()
        _DSRap.Tabel_F1.AddTabel_F1Row(DR_rap)
        DR_rap.Tip = "total general"
        ' The caption uses the rate read from the database, for example "TVA     19 %", formatted
        ' by Decimal.ToString in the current culture.
        DR_rap.Denumire = "TVA     " & TVA.ToString() & " %"

        'total general TVA
        If tipCentralizator <> TipCentralizator.Tip2016 Then
            ' The VAT sums use the same chapter filters as the totals without VAT, so both rows
            ' cover the same chapters.
            DR_rap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(TVALei)", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(TVAEuro)", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))

            DR_rap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([TVALeiCM])", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([TVAEuroCM])", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
        ElseIf tipCentralizator = TipCentralizator.Tip2016 Then
            DR_rap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(TVALei)", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(TVAEuro)", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))

            DR_rap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([TVALeiCM])", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
            DR_rap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([TVAEuroCM])", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100L))
        End If

        'impartim la 1.000
        DR_rap.ValoareLei /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
        DR_rap.ValoareEuro /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
        DR_rap.ValoareLeiCM /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))
        DR_rap.ValoareEuroCM /= getDecimalValue(IIf(dR_opt.Valori_afisate_Tip = "unitare", 1, 1000))

        'setam valoarea in moneda unica
        If dR_opt.Preturi_Valori_exprimate_in_moneda_unica Then
            If dR_opt.MonedaRaport = "lei" Then
                DR_rap.ValoareMoneda = DR_rap.ValoareLei
                DR_rap.ValoareMonedaCM = DR_rap.ValoareLeiCM
            Else
                DR_rap.ValoareMoneda = DR_rap.ValoareEuro
                DR_rap.ValoareMonedaCM = DR_rap.ValoareEuroCM
            End If
        End If

        ' The VAT row values are already scaled, so these sums are in the display units.
        totalValoareLeiFaraTVA += DR_rap.ValoareLei
        totalValoareEuroFaraTVA += DR_rap.ValoareEuro
        totalValoareLeiCMFaraTVA += DR_rap.ValoareLeiCM
        totalValoareEuroCMFaraTVA += DR_rap.ValoareEuroCM

        'valoare total cu TVA
        DR_rap = _DSRap.Tabel_F1.NewTabel_F1Row()
        _DSRap.Tabel_F1.AddTabel_F1Row(DR_rap)
        DR_rap.Tip = "total general"
        DR_rap.Denumire = "TOTAL VALOARE (inclusiv TVA)"

        ' These sums are not divided again because both parts were already scaled. For example,
        ' 1,250,000 lei without VAT plus 237,500 VAT, shown in thousands, gives 1250 + 237.5 =
        ' 1487.5.
        DR_rap.ValoareLei = totalValoareLeiFaraTVA
        DR_rap.ValoareEuro = totalValoareEuroFaraTVA

        DR_rap.ValoareLeiCM = totalValoareLeiCMFaraTVA
        DR_rap.ValoareEuroCM = totalValoareEuroCMFaraTVA

        'setam valoarea in moneda unica
        If dR_opt.Preturi_Valori_exprimate_in_moneda_unica Then
            If dR_opt.MonedaRaport = "lei" Then
                DR_rap.ValoareMoneda = DR_rap.ValoareLei
                DR_rap.ValoareMonedaCM = DR_rap.ValoareLeiCM
            Else
                DR_rap.ValoareMoneda = DR_rap.ValoareEuro
                DR_rap.ValoareMonedaCM = DR_rap.ValoareEuroCM
            End If
        End If

        ' Only when zero-value chapters are hidden are the pending changes accepted, which sets
        ' Added rows to Unchanged and removes any rows marked Deleted, before reindexareNrCrt is
        ' called.
        If Not dR_opt.Capitole_valoare_zero_Afisare Then
            _DSRap.Tabel_F1.AcceptChanges()
            reindexareNrCrt()
        End If
    End Sub
#End Region

End Class
