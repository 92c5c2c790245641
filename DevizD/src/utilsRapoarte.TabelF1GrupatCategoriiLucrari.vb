' Builds the rows of report table F1 grouped by work category: for each main-chapter line it
' writes a chapter row, then one row per work category summed from the leaves under that chapter,
' then four total rows. The VAT rate is read from the database first and is used only to label the
' VAT total; category names come from a separate query keyed by the centralizer code. Every row is
' appended to the shared _DSRap.Tabel_F1 table, each value is scaled by the units-or-thousands
' option, and it is copied into the single-currency columns when that option is set. Under Option
' Compare Text, string equality such as the "unitare" and "lei" checks ignores case.
Option Compare Text

Imports GarneTo.Utilitare
Imports ConstructPM
Imports ConstructPM.UtilConstructPM
Imports PMClase
Imports CommonControlsSharp
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.ReportTools
Imports SpreadsheetGear
Imports Ionic.Zip

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Relies on the row order of dtProprietati, since each category row is attached to the most
    ''' recent chapter row seen before it; rows are only appended to Tabel_F1, never cleared here.
    ''' </summary>
    Private Sub fillTabelF1_grupat_categorii_lucrari(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Int64, ByRef dtProprietati As DataTable)
        Dim nume_categorie_lucrari As String = "-1"
        Dim codCategorieLucrari As Int64 = -1
        Dim cu As SqlClient.SqlConnection
        Dim daCateg As SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand
        Dim sqlString As String
        Dim codDevizGeneralDeviz As Int64
        Dim codDevizGeneral As Int64
        Dim curs_euro As Decimal = 1
        Dim dtCategorii As DataTable
        Dim centralizatoare_cu_valori_in_mii_lei_sau_mii_euro As Decimal
        Dim ndxDetaliu As Integer
        Dim detaliu_mai_mic_ca_10_000_000 As Integer
        ' Select()(0) needs at least one options row; with an empty OptiuniRaportare table it
        ' throws before anything is written.
        Dim optiuniRaportare As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

        Dim nume_categorie_lucrari_capitol_curent As String = "-1"
        Dim codDevizGeneralDeviz_capitol_curent As Int64 = -1
        ndxDetaliu = 0
        detaliu_mai_mic_ca_10_000_000 = 0
        Dim cote_TVA As Decimal = 19


        '###############################################################################
        '#############
        '############# Citire cota TVA si curs euro in forma actualizata
        '#############
        '###############################################################################


        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The rate and VAT reads share one connection and transaction, committed only when both
        ' succeed.
        cnn.Open()
        Dim trans As SqlClient.SqlTransaction
        trans = cnn.BeginTransaction
        Try
            Dim isRev As Boolean = False
            cote_TVA = GarneTo.DevizGeneral.UtilDG.GetValoare("TVA", isRev, codCentralizator, , cnn, trans)
            curs_euro = GarneTo.DevizGeneral.UtilDG.GetValoare("curs", isRev, codCentralizator, , cnn, trans)
            trans.Commit()
        Catch ex As Exception
            ' A failing rollback is swallowed so that the Throw below rethrows the original read
            ' error rather than the rollback error.
            Try
                trans.Rollback()
            Catch
            End Try
            Throw
        Finally
            ' Closing in Finally releases the connection whether the reads succeeded or threw.
            cnn.Close()
        End Try

        '###############################################################################

        cu = New SqlClient.SqlConnection(_DataBaseConnectionString)
        dtCategorii = New DataTable("CategoriiLucrari")

        ' Yields one row per distinct category code and name among the structures linked to this
        ' centralizer, ordered by code; rows with a null code or name are excluded, so a leaf with
        ' no category never matches below. codCentralizator is an Int64, so only digits enter the
        ' SQL text.
        sqlString = " SELECT S.codCategorieLucrari, S.CategorieLucrari As Denumire" & _
                    " FROM Structura S INNER JOIN Link_DevizGeneralStructura_Structura L ON S.codStructura=L.codStructura_Deviz" & _
                    " WHERE L.codStructura=" & codCentralizator.ToString & " AND " & _
                    "       NOT S.codCategorieLucrari Is Null AND NOT S.CategorieLucrari Is Null" & _
                    " GROUP BY S.codCategorieLucrari, S.CategorieLucrari" & _
                    " ORDER BY S.codCategorieLucrari Asc"
        daCateg = New SqlClient.SqlDataAdapter(sqlString, cu)
        daCateg.Fill(dtCategorii)

        ' Stays -1 until the first chapter row is met, so a category leaf seen before any chapter
        ' would be attached to parent -1.
        codDevizGeneralDeviz = -1
        For Each rCtlc As DataRow In dtProprietati.Rows
            ' IsNumeric guards against DBNull before the comparison; only lines of the main
            ' chapter take part.
            If IsNumeric(rCtlc("codCapitolPrincipal")) AndAlso rCtlc("codCapitolPrincipal") = 1 Then
                If getLongValue(rCtlc("codStructura")) = -666 Then Continue For

                ' A fresh row is made on every pass, but it joins the table only in the branches
                ' that call AddTabel_F1Row; otherwise it is dropped.
                Dim r_in_tabel As DSRapoarte.Tabel_F1Row = _DSRap.Tabel_F1.NewTabel_F1Row

                ' Levels below 100 are chapter lines; each one starts a new group, raises the
                ' running number and becomes the parent for the category rows that follow.
                If rCtlc("Nivel") < 100 Then
                    _DSRap.Tabel_F1.AddTabel_F1Row(r_in_tabel)
                    codDevizGeneralDeviz = rCtlc("codDevizGeneral")
                    r_in_tabel.Tip = "detalii capitol"
                    ndxDetaliu = ndxDetaliu + 1
                    r_in_tabel.NrCrt = ndxDetaliu.ToString
                    r_in_tabel.NrCap = rCtlc("NrCrt")
                    r_in_tabel.Denumire = rCtlc("Denumire")
                    r_in_tabel.Stil = "b"


                    r_in_tabel.ValoareLei = getDecimalValue(rCtlc("ValoareLeiFaraTVA"))
                    r_in_tabel.ValoareEuro = getDecimalValue(rCtlc("ValoareEuroFaraTVA"))
                    r_in_tabel.ValoareLeiCM = getDecimalValue(rCtlc("ValoareLeiCMFaraTVA"))
                    r_in_tabel.ValoareEuroCM = getDecimalValue(rCtlc("ValoareEuroCMFaraTVA"))
                    ' With any option other than "unitare" values are shown in thousands, so
                    ' 2,500,000 lei becomes 2,500.
                    r_in_tabel.ValoareLei /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
                    r_in_tabel.ValoareEuro /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
                    r_in_tabel.ValoareLeiCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
                    r_in_tabel.ValoareEuroCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))

                    ' The single-currency columns simply mirror the lei or euro values already
                    ' scaled above.
                    If optiuniRaportare.Preturi_Valori_exprimate_in_moneda_unica Then
                        If optiuniRaportare.MonedaRaport = "lei" Then
                            r_in_tabel.ValoareMoneda = r_in_tabel.ValoareLei
                            r_in_tabel.ValoareMonedaCM = r_in_tabel.ValoareLeiCM
                        Else
                            r_in_tabel.ValoareMoneda = r_in_tabel.ValoareEuro
                            r_in_tabel.ValoareMonedaCM = r_in_tabel.ValoareEuroCM
                        End If
                    End If
                ElseIf (rCtlc("Nivel") = 1001 OrElse rCtlc("Nivel") = 1008) Then
                    For Each rCateg As DataRow In dtCategorii.Rows
                        ' Both codes are compared as text, so the check holds even when the two
                        ' columns have different data types.
                        If rCtlc("codCategorieLucrari").ToString = rCateg("codCategorieLucrari").ToString Then
                            ' Skips a category already written for this chapter, so it appears
                            ' once per chapter however many leaves carry it; the first match
                            ' already sums all of them. Single quotes are doubled to keep the
                            ' filter valid.
                            If _DSRap.Tabel_F1.Select("Denumire='    " & rCateg("codCategorieLucrari").ToString.Replace("'", "''") & " " & rCateg("Denumire").ToString.Replace("'", "''") & "' AND " & " codParinte=" & codDevizGeneralDeviz).Length = 0 Then
                                _DSRap.Tabel_F1.AddTabel_F1Row(r_in_tabel)
                                r_in_tabel.Tip = "detalii capitol"
                                ' The counter is not incremented, so a category row repeats the
                                ' number of its chapter row.
                                r_in_tabel.NrCrt = ndxDetaliu.ToString
                                r_in_tabel.NrCap = rCtlc("NrCrt")
                                r_in_tabel.Denumire = "    " & rCateg("codCategorieLucrari").ToString & " " & rCateg("Denumire").ToString
                                r_in_tabel.codParinte = codDevizGeneralDeviz


                                Dim codDevizGeneral_nodIarCateg As String = ""
                                ' Collects the intermediate nodes (levels 101 to 1000) directly
                                ' under the current chapter; the category sums take only leaves
                                ' whose parent is one of them, e.g. nodes 12 and 15 give the
                                ' filter IN (12,15).
                                For Each rCtlc_set_It As DataRow In dtProprietati.Select("codParinte=" & codDevizGeneralDeviz.ToString & " AND Nivel>" & 100 & " AND Nivel<=" & 1000)
                                    codDevizGeneral_nodIarCateg &= "," & rCtlc_set_It("codDevizGeneral").ToString
                                Next
                                ' This drops the leading comma, so ",12,15" becomes "12,15". With no
                                ' node the list is NULL, which matches no row, so the sums are 0.
                                If codDevizGeneral_nodIarCateg.Length > 0 Then codDevizGeneral_nodIarCateg = codDevizGeneral_nodIarCateg.Substring(1) Else codDevizGeneral_nodIarCateg = "NULL"

                                r_in_tabel.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", "codCategorieLucrari='" & rCateg("codCategorieLucrari").ToString & "' AND codParinte IN (" & codDevizGeneral_nodIarCateg & ")"))
                                r_in_tabel.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", "codCategorieLucrari='" & rCateg("codCategorieLucrari").ToString & "' AND codParinte IN (" & codDevizGeneral_nodIarCateg & ")"))
                                r_in_tabel.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCMFaraTVA)", "codCategorieLucrari='" & rCateg("codCategorieLucrari").ToString & "' AND codParinte IN (" & codDevizGeneral_nodIarCateg & ")"))
                                r_in_tabel.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroCMFaraTVA)", "codCategorieLucrari='" & rCateg("codCategorieLucrari").ToString & "' AND codParinte IN (" & codDevizGeneral_nodIarCateg & ")"))


                                r_in_tabel.ValoareLei /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
                                r_in_tabel.ValoareEuro /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
                                r_in_tabel.ValoareLeiCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
                                r_in_tabel.ValoareEuroCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))

                                If optiuniRaportare.Preturi_Valori_exprimate_in_moneda_unica Then
                                    If optiuniRaportare.MonedaRaport = "lei" Then
                                        r_in_tabel.ValoareMoneda = r_in_tabel.ValoareLei
                                        r_in_tabel.ValoareMonedaCM = r_in_tabel.ValoareLeiCM
                                    Else
                                        r_in_tabel.ValoareMoneda = r_in_tabel.ValoareEuro
                                        r_in_tabel.ValoareMonedaCM = r_in_tabel.ValoareEuroCM
                                    End If
                                End If


                            End If
                            ' Stops at the first matching category, whether or not a row was
                            ' added, since codes in dtCategorii are distinct.
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        '############### se insereaza totalul general

        Dim w_fara_TVA_Lei, w_fara_TVA_Euro, w_fara_TVA_LeiCM, w_fara_TVA_EuroCM As Decimal

        w_fara_TVA_Lei = 0
        w_fara_TVA_Euro = 0
        w_fara_TVA_LeiCM = 0
        w_fara_TVA_EuroCM = 0


        Dim rr As DSRapoarte.Tabel_F1Row

        '###########################################################################################
        '###########################################################################################

        rr = _DSRap.Tabel_F1.NewTabel_F1Row
        ' The first total row has only a Tip and an empty name and acts as a separator before the
        ' totals.
        _DSRap.Tabel_F1.AddTabel_F1Row(rr)
        rr.Tip = "total general"
        rr.Denumire = ""
        '###########################################################################################

        rr = _DSRap.Tabel_F1.NewTabel_F1Row
        _DSRap.Tabel_F1.AddTabel_F1Row(rr)
        rr.Tip = "total general"
        rr.Denumire = "TOTAL VALOARE (exclusiv TVA) "
        ' Only chapter lines (level below 100) with the listed numbers are summed, so leaves and
        ' nodes are not counted twice; the 2016 layout uses its own set of chapter numbers.
        If tipCentralizator <> TipCentralizator.Tip2016 Then

            rr.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareLeiCMFaraTVA])", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareEuroCMFaraTVA])", " (NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
        ElseIf tipCentralizator = TipCentralizator.Tip2016 Then
            rr.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiFaraTVA)", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuroFaraTVA)", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareLeiCMFaraTVA])", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([ValoareEuroCMFaraTVA])", " (NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
        End If

        ' Scaled the same way as the chapter rows, so the totals stay in the units shown above
        ' them.
        rr.ValoareLei /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        rr.ValoareEuro /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        rr.ValoareLeiCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        rr.ValoareEuroCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        If optiuniRaportare.Preturi_Valori_exprimate_in_moneda_unica Then
            If optiuniRaportare.MonedaRaport = "lei" Then
                rr.ValoareMoneda = rr.ValoareLei
                rr.ValoareMonedaCM = rr.ValoareLeiCM
            Else
                rr.ValoareMoneda = rr.ValoareEuro
                rr.ValoareMonedaCM = rr.ValoareEuroCM
            End If
        End If

        ' Keeps the scaled total without VAT so that the scaled VAT can be added to it for the
        ' total including VAT.
        w_fara_TVA_Lei = rr.ValoareLei
        w_fara_TVA_Euro = rr.ValoareEuro
        w_fara_TVA_LeiCM = rr.ValoareLeiCM
        w_fara_TVA_EuroCM = rr.ValoareEuroCM
        '###########################################################################################

        rr = _DSRap.Tabel_F1.NewTabel_F1Row
        _DSRap.Tabel_F1.AddTabel_F1Row(rr)
        rr.Tip = "total general"
        ' The rate read at the start appears only in this label; the VAT amounts are summed from
        ' the TVA columns, not computed from it.
        rr.Denumire = "TVA     " & cote_TVA.ToString & " %"
        If tipCentralizator <> TipCentralizator.Tip2016 Then
            rr.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(TVALei)", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(TVAEuro)", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([TVALeiCM])", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([TVAEuroCM])", "(NrCrt IN ('1.2','1.3','2','3.1','3.3','4','5.1') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
        ElseIf tipCentralizator = TipCentralizator.Tip2016 Then
            rr.ValoareLei = getDecimalValue(dtProprietati.Compute("SUM(TVALei)", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuro = getDecimalValue(dtProprietati.Compute("SUM(TVAEuro)", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareLeiCM = getDecimalValue(dtProprietati.Compute("SUM([TVALeiCM])", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
            rr.ValoareEuroCM = getDecimalValue(dtProprietati.Compute("SUM([TVAEuroCM])", "(NrCrt IN ('1.2','1.3','1.4','2','3.5','4','5.1','6.2') OR (NrCrt='5.3' AND codCapitolPrincipal=1)) AND Nivel<" & 100))
        End If

        rr.ValoareLei /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        rr.ValoareEuro /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        rr.ValoareLeiCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        rr.ValoareEuroCM /= getDecimalValue(IIf(optiuniRaportare.Valori_afisate_Tip = "unitare", 1, 1000))
        If optiuniRaportare.Preturi_Valori_exprimate_in_moneda_unica Then
            If optiuniRaportare.MonedaRaport = "lei" Then
                rr.ValoareMoneda = rr.ValoareLei
                rr.ValoareMonedaCM = rr.ValoareLeiCM
            Else
                rr.ValoareMoneda = rr.ValoareEuro
                rr.ValoareMonedaCM = rr.ValoareEuroCM
            End If
        End If

        ' Adds the scaled VAT to the scaled total without VAT held from above.
        w_fara_TVA_Lei += rr.ValoareLei
        w_fara_TVA_Euro += rr.ValoareEuro
        w_fara_TVA_LeiCM += rr.ValoareLeiCM
        w_fara_TVA_EuroCM += rr.ValoareEuroCM
        '###########################################################################################

        rr = _DSRap.Tabel_F1.NewTabel_F1Row
        _DSRap.Tabel_F1.AddTabel_F1Row(rr)
        rr.Tip = "total general"
        rr.Denumire = "TOTAL VALOARE (inclusiv TVA)"
        ' Both parts were already scaled, so no further division is done: in thousands, 1,000,000
        ' without VAT and 190,000 VAT give 1,000 + 190 = 1,190.
        rr.ValoareLei = w_fara_TVA_Lei
        rr.ValoareEuro = w_fara_TVA_Euro
        rr.ValoareLeiCM = w_fara_TVA_LeiCM
        rr.ValoareEuroCM = w_fara_TVA_EuroCM
        If optiuniRaportare.Preturi_Valori_exprimate_in_moneda_unica Then
            If optiuniRaportare.MonedaRaport = "lei" Then
                rr.ValoareMoneda = rr.ValoareLei
                rr.ValoareMonedaCM = rr.ValoareLeiCM
            Else
                rr.ValoareMoneda = rr.ValoareEuro
                rr.ValoareMonedaCM = rr.ValoareEuroCM
            End If
        End If

        '###########################################################################################

        If Not optiuniRaportare.Capitole_valoare_zero_Afisare Then
            ' Runs only when chapters with zero value are not to be shown; AcceptChanges commits
            ' the added rows before reindexareNrCrt is called.
            _DSRap.Tabel_F1.AcceptChanges()
            reindexareNrCrt()
        End If
    End Sub


End Class
