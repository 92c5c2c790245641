' Builds the chapter-grouped F1 report table. It reads the VAT rate and the exchange rate for the
' centralizer in a short transaction, turns each main-chapter row of dtProprietati into a Tabel_F1
' line indented by level, then appends four "total general" rows: a blank spacer, the total
' without VAT, the VAT and the total with VAT. Amounts come from the pre-VAT columns, are divided
' by 1000 unless the options ask for unit values, and are copied into ValoareMoneda when a single
' report currency is set. Every display choice comes from the first OptiuniRaportare row of
' _DSRap. With Option Compare Text, every string test on those options, Select Case included,
' ignores case, so "Lei" matches "lei".
Option Compare Text
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DevizGeneral
Imports GarneTo.ConstructiiPMCLS.Clase

Partial Public Class utilsRapoarte

#Region "Rapoarte F1"

    ''' <summary>
    ''' Nivel picks the line style. Below 100 gives a bold chapter heading, 101 to 1000 is indented
    ''' four spaces, 1001 is indented eight, and 1008 is an equipment line handled by
    ''' Echipamente_Afisare. Rows at any other level (exactly 100, 1002 to 1007, above 1008) are
    ''' never added to Tabel_F1.
    ''' </summary>
    Private Sub fillTabelF1_grupat_capitole(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, ByRef dtProprietati As DataTable)
        Dim Categorie = "-1"
        Dim textLinieCap As String = "-1"
        Dim drLinieCap As DSRapoarte.Tabel_F1Row
        Dim codCap As Long = -1
        Dim drOR As DSRapoarte.OptiuniRaportareRow
        Dim NrCrtCAP As Integer = 0
        Dim NrCrtLinieCap As Integer = 0
        Dim NrCrtPozitie As Integer = 0
        ' These accumulators hold the already scaled total without VAT and then add the scaled
        ' VAT, so the final row needs no second division.
        Dim TotalGeneralLei As Decimal
        Dim TotalGeneralEuro As Decimal
        Dim TotalGeneralCMLei As Decimal
        Dim TotalGeneralCMEuro As Decimal
        ' The defaults 19 and 1 never reach the report, because both reads either overwrite them
        ' or rethrow.
        Dim TVA As Decimal = 19
        Dim curs As Decimal = 1
        ' Select()(0) throws IndexOutOfRangeException if OptiuniRaportare has no rows, so the
        ' options row must be loaded before this runs.
        drOR = _DSRap.OptiuniRaportare.Select()(0)

        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        ' Both values are read on one connection and one transaction, which is committed only
        ' after both reads succeed.
        Dim tr As SqlTransaction = cn.BeginTransaction
        Try
            Dim isDataModified As Boolean = False
            ' If either read throws, the catch passes the failure on to the caller.
            TVA = UtilDG.GetValoare("TVA", isDataModified, codCentralizator, Nothing, cn, tr)
            curs = UtilDG.GetValoare("curs", isDataModified, codCentralizator, Nothing, cn, tr)
            tr.Commit()
        Catch ex As Exception
            ' A failing rollback is swallowed, so the read's own failure is the one passed on.
            Try
                tr.Rollback()
            Catch
            End Try
            Throw
        Finally
            ' Runs on success and on the rethrow path, so the connection is closed before the loop
            ' either way.
            cn.Close()
        End Try

        For Each drProprietate As DataRow In dtProprietati.Rows
            ' Only rows of principal chapter 1 become lines. CInt throws if codCapitolPrincipal is
            ' DBNull.
            If CInt(drProprietate("codCapitolPrincipal")) <> 1 Then
                Continue For
            End If
            ' Rows marked with codStructura -666 are left out of the chapter lines.
            If getLongValue(drProprietate("codStructura")) = -666 Then Continue For
            ' The new row stays detached until one of the branches below adds it. The value code
            ' after the If still runs on it either way.
            drLinieCap = _DSRap.Tabel_F1.NewTabel_F1Row
            ' Heading lines get no codStructura or codParinte. Their Stil "b" is the only bold
            ' marker set here.
            If CLng(drProprietate("Nivel")) < 100 Then
                _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
                drLinieCap.Tip = "detalii capitol"
                ' NrCrtCAP goes up once for each line added, whatever its level, so NrCrt is a
                ' running position. NrCap carries the source row's own number.
                NrCrtCAP += 1
                drLinieCap.NrCrt = NrCrtCAP.ToString()
                drLinieCap.NrCap = CStr(drProprietate("NrCrt"))
                drLinieCap.Denumire = CStr(drProprietate("Denumire"))
                drLinieCap.Stil = "b"
            ElseIf CLng(drProprietate("Nivel")) > 100 AndAlso CLng(drProprietate("Nivel")) <= 1000 Then
                _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
                drLinieCap.Tip = "detalii capitol"
                NrCrtCAP += 1
                drLinieCap.NrCrt = NrCrtCAP.ToString()
                drLinieCap.NrCap = CStr(drProprietate("NrCrt"))
                drLinieCap.Denumire = "    " + CStr(drProprietate("Denumire"))
                drLinieCap.codStructura = CLng(drProprietate("codStructura"))
                drLinieCap.codParinte = CLng(drProprietate("codParinte"))
            ElseIf CLng(drProprietate("Nivel")) = 1001 Then
                _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
                drLinieCap.Tip = "detalii capitol"
                NrCrtCAP += 1
                drLinieCap.NrCrt = NrCrtCAP.ToString()
                drLinieCap.NrCap = CStr(drProprietate("NrCrt"))
                drLinieCap.Denumire = "        " + CStr(drProprietate("Denumire"))
                drLinieCap.codStructura = CLng(drProprietate("codStructura"))
                drLinieCap.codParinte = CLng(drProprietate("codParinte"))
            ElseIf CLng(drProprietate("Nivel")) = 1008 Then
                ' The equipment line is added only for the list and detailed modes, and its
                ' counter is advanced only in those modes.
                Select Case drOR.Echipamente_Afisare
                    Case "cumulat pe lista", "detaliat"
                        NrCrtCAP += 1
                        ' The position is kept in NrCrtPozitie because the shared field
                        ' assignments below write NrCrt from it.
                        NrCrtPozitie = NrCrtCAP
                        _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
                        If drOR.Echipamente_Afisare = "detaliat" Then
                            ' The summary line is appended before this call, so any rows the call
                            ' appends come after it in Tabel_F1.
                            fillEchipamenteDetaliat_F1(CLng(drProprietate("codStructura")), NrCrtCAP, curs, TVA, CStr(drProprietate("NrCrt")))
                        End If
                    ' In this mode nothing is added and the counter stays put. The row stays
                    ' detached, and NrCrtPozitie keeps the value from the previous equipment line.
                    Case "cumulat pe capitol"

                End Select

                drLinieCap.Tip = "detalii capitol"
                drLinieCap.NrCrt = NrCrtPozitie.ToString()
                drLinieCap.NrCap = CStr(drProprietate("NrCrt"))
                drLinieCap.Denumire = "    " + CStr(drProprietate("Denumire"))
                drLinieCap.codStructura = CLng(drProprietate("codStructura"))
                drLinieCap.codParinte = CLng(drProprietate("codParinte"))
            End If
            drLinieCap.ValoareLei = getDecimalValue(drProprietate("ValoareLeiFaraTVA"))
            drLinieCap.ValoareEuro = getDecimalValue(drProprietate("ValoareEuroFaraTVA"))
            drLinieCap.ValoareLeiCM = getDecimalValue(drProprietate("ValoareLeiCMFaraTVA"))
            drLinieCap.ValoareEuroCM = getDecimalValue(drProprietate("ValoareEuroCMFaraTVA"))

            ' IIf returns a boxed Integer, which getDecimalValue turns into the divisor. For
            ' example, 1,234,500 lei becomes 1234.5 when values are shown in thousands and stays
            ' unchanged for "unitare".
            drLinieCap.ValoareLei = drLinieCap.ValoareLei / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
            drLinieCap.ValoareEuro = drLinieCap.ValoareEuro / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
            drLinieCap.ValoareLeiCM = drLinieCap.ValoareLeiCM / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
            drLinieCap.ValoareEuroCM = drLinieCap.ValoareEuroCM / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))

            ' ValoareMoneda and ValoareMonedaCM are filled only in single-currency mode. Otherwise
            ' they keep whatever the new row holds.
            If drOR.Preturi_Valori_exprimate_in_moneda_unica = True Then
                If drOR.MonedaRaport = "lei" Then
                    drLinieCap.ValoareMoneda = drLinieCap.ValoareLei
                    drLinieCap.ValoareMonedaCM = drLinieCap.ValoareLeiCM
                Else
                    drLinieCap.ValoareMoneda = drLinieCap.ValoareEuro
                    drLinieCap.ValoareMonedaCM = drLinieCap.ValoareEuroCM
                End If
            End If

            ' The zero test looks only at ValoareLei, so a line is dropped even if its euro values
            ' are nonzero. A dropped line has already used a NrCrtCAP number, which leaves a gap.
            If drOR.Capitole_valoare_zero_Afisare = False Then
                If drLinieCap.ValoareLei = 0 Then
                    drLinieCap.Delete()
                End If
            End If
        Next
        TotalGeneralLei = 0
        TotalGeneralEuro = 0
        TotalGeneralCMLei = 0
        TotalGeneralCMEuro = 0
        drLinieCap = _DSRap.Tabel_F1.NewTabel_F1Row
        ' This first "total general" row has an empty label and no values and acts as a spacer.
        _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
        drLinieCap.Tip = "total general"
        drLinieCap.Denumire = ""

        drLinieCap = _DSRap.Tabel_F1.NewTabel_F1Row
        _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
        drLinieCap.Tip = "total general"
        drLinieCap.Denumire = "TOTAL VALOARE (exclusiv TVA) "

        If tipCentralizator <> TipCentralizator.Tip2016 Then
            ' The totals come from dtProprietati, not from Tabel_F1, so deleted zero lines and
            ' skipped levels do not change them. Codes in the IN list match in any principal
            ' chapter, and only 5.3 is limited to chapter 1.
            drLinieCap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareLeiCMFaraTVA])", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareEuroCMFaraTVA])", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
        ElseIf tipCentralizator = TipCentralizator.Tip2016 Then
            ' The Tip2016 selection adds 1.4 and 6.2 and takes 3.5 in place of 3.1 and 3.3. The
            ' ElseIf is the exact complement of the If, so one of the two sets always applies.
            drLinieCap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareLeiCMFaraTVA])", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareEuroCMFaraTVA])", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
        End If

        ' The total is scaled with the same divisor as the chapter lines, so the two stay in the
        ' same unit.
        drLinieCap.ValoareLei = drLinieCap.ValoareLei / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
        drLinieCap.ValoareEuro = drLinieCap.ValoareEuro / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
        drLinieCap.ValoareLeiCM = drLinieCap.ValoareLeiCM / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
        drLinieCap.ValoareEuroCM = drLinieCap.ValoareEuroCM / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))

        If drOR.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If drOR.MonedaRaport = "lei" Then
                drLinieCap.ValoareMoneda = drLinieCap.ValoareLei
                drLinieCap.ValoareMonedaCM = drLinieCap.ValoareLeiCM
            Else
                drLinieCap.ValoareMoneda = drLinieCap.ValoareEuro
                drLinieCap.ValoareMonedaCM = drLinieCap.ValoareEuroCM
            End If
        End If

        ' The scaled values without VAT seed the grand totals, and the VAT row is added to them
        ' below.
        TotalGeneralLei = drLinieCap.ValoareLei
        TotalGeneralEuro = drLinieCap.ValoareEuro
        TotalGeneralCMLei = drLinieCap.ValoareLeiCM
        TotalGeneralCMEuro = drLinieCap.ValoareEuroCM

        drLinieCap = _DSRap.Tabel_F1.NewTabel_F1Row
        _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
        drLinieCap.Tip = "total general"
        ' The rate read from the database appears only in this label, for example "TVA     19 %".
        ' The amounts below are summed from the TVA columns, not computed from the rate.
        drLinieCap.Denumire = "TVA     " + TVA.ToString + " %"
        If tipCentralizator <> TipCentralizator.Tip2016 Then
            ' Uses the same NrCrt selection as the total without VAT, so the VAT and the base
            ' cover the same rows.
            drLinieCap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(TVALei)", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(TVAEuro)", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([TVALeiCM])", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([TVAEuroCM])", " NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
        ElseIf tipCentralizator = TipCentralizator.Tip2016 Then
            drLinieCap.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(TVALei)", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(TVAEuro)", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([TVALeiCM])", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
            drLinieCap.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([TVAEuroCM])", " NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)"))
        End If

        drLinieCap.ValoareLei = drLinieCap.ValoareLei / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
        drLinieCap.ValoareEuro = drLinieCap.ValoareEuro / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
        drLinieCap.ValoareLeiCM = drLinieCap.ValoareLeiCM / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))
        drLinieCap.ValoareEuroCM = drLinieCap.ValoareEuroCM / getDecimalValue(IIf(drOR.Valori_afisate_Tip = "unitare", 1, 1000))

        If drOR.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If drOR.MonedaRaport = "lei" Then
                drLinieCap.ValoareMoneda = drLinieCap.ValoareLei
                drLinieCap.ValoareMonedaCM = drLinieCap.ValoareLeiCM
            Else
                drLinieCap.ValoareMoneda = drLinieCap.ValoareEuro
                drLinieCap.ValoareMonedaCM = drLinieCap.ValoareEuroCM
            End If
        End If
        ' Both parts are already scaled. For example, 1,000,000 lei without VAT and 190,000 lei
        ' VAT in thousands give 1000 + 190 = 1190.
        TotalGeneralLei += drLinieCap.ValoareLei
        TotalGeneralEuro += drLinieCap.ValoareEuro
        TotalGeneralCMLei += drLinieCap.ValoareLeiCM
        TotalGeneralCMEuro += drLinieCap.ValoareEuroCM


        drLinieCap = _DSRap.Tabel_F1.NewTabel_F1Row
        _DSRap.Tabel_F1.AddTabel_F1Row(drLinieCap)
        drLinieCap.Tip = "total general"
        drLinieCap.Denumire = "TOTAL VALOARE (inclusiv TVA)"
        ' The totals are copied without dividing again, because both parts were scaled before they
        ' were summed.
        drLinieCap.ValoareLei = TotalGeneralLei
        drLinieCap.ValoareEuro = TotalGeneralEuro
        drLinieCap.ValoareLeiCM = TotalGeneralCMLei
        drLinieCap.ValoareEuroCM = TotalGeneralCMEuro

        If drOR.Preturi_Valori_exprimate_in_moneda_unica = True Then
            If drOR.MonedaRaport = "lei" Then
                drLinieCap.ValoareMoneda = drLinieCap.ValoareLei
                drLinieCap.ValoareMonedaCM = drLinieCap.ValoareLeiCM
            Else
                drLinieCap.ValoareMoneda = drLinieCap.ValoareEuro
                drLinieCap.ValoareMonedaCM = drLinieCap.ValoareEuroCM
            End If
        End If


        ' AcceptChanges commits the deletions of zero-value lines before reindexareNrCrt runs.
        ' This step is skipped when no line can have been deleted.
        If drOR.Capitole_valoare_zero_Afisare = False Then
            _DSRap.Tabel_F1.AcceptChanges()
            reindexareNrCrt()
        End If

    End Sub


#End Region


End Class
