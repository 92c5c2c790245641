' Builds report table C3 as rows of _DSRap.Tabel_C2 from the main-chapter-1 rows of dtProprietati.
' It first reads the exchange rate and VAT rate for the centralizer inside a short transaction. It
' then makes two passes over the rows. The first lists rows flagged CM, then TOTAL I. The second
' lists a PROCURARE section of non-CM rows, then TOTAL II. Grand totals, VAT and the total
' including VAT close the table, with amounts divided by the rate unless the report currency is
' "lei". Option Compare Text makes string tests such as MonedaRaport = "lei" case-insensitive.
Option Compare Text

Imports Microsoft.Office.Interop
Imports GarneTo.DevizGeneral.UtilDG
Imports GarneTo.DevizGeneral
Imports Garneto.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.Devize
Imports GarneTo.CarlosAg.ExcelXmlWriter
Imports Microsoft.SqlServer.Management.Common
Imports Microsoft.SqlServer.Management.Smo

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Rows are appended in display order, so the order of the blocks below is the order of the
    ''' report; the first OptiuniRaportare row supplies the currency and equipment-display options.
    ''' </summary>
    Private Sub fillTabelC3(ByVal codCentralizator As Long, ByRef dtTree As DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long)
        Dim tipCapitol2 As Long
        Dim valEuro2 As Decimal
        ' The value read from the database below replaces this.
        Dim valTva As Decimal = 19
        Dim cursValutar As Decimal
        Dim drCap2 As DSRapoarte.Tabel_C2Row
        Dim drOpt As DSRapoarte.OptiuniRaportareRow
        Dim cislo As String
        Dim imbracaminte As String

        cislo = "-1"
        tipCapitol2 = -1
        ' Requires at least one OptiuniRaportare row; on an empty table, indexing the empty Select
        ' result throws.
        drOpt = _DSRap.OptiuniRaportare.Select()(0)
        cursValutar = 1

        imbracaminte = "-1"
        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim trans As SqlClient.SqlTransaction
        conn.Open()
        trans = conn.BeginTransaction
        Try
            Dim has As Boolean = False
            ' Both reads share one connection and transaction; the transaction only reads, so
            ' committing it changes nothing.
            cursValutar = UtilDG.GetValoare("curs", has, codCentralizator, Nothing, conn, trans)
            valTva = UtilDG.GetValoare("TVA", has, codCentralizator, Nothing, conn, trans)

            trans.Commit()
        Catch ex As Exception
            Try
                ' A failing rollback is swallowed so that the original exception is the one
                ' rethrown.
                trans.Rollback()
            Catch
            End Try
            Throw
        Finally
            conn.Close()
        End Try

        ' IIf evaluates both branches, so 1 / cursValutar is computed even in lei mode; a zero
        ' rate would throw DivideByZeroException on every row without this guard.
        If cursValutar = 0 Then cursValutar = 1
        For Each dr As DataRow In dtProprietati.Rows
            If CInt(dr("codCapitolPrincipal")) = 1 Then
                ' Rows below level 100 that are flagged CM open the first section in bold; with
                ' rate 4.9 and a non-lei report, ValoareLei 490 becomes about 100, while in lei it
                ' stays 490.
                If CLng(dr("Nivel")) < 100 AndAlso getBoolValue(dr("CM")) Then
                    drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
                    ' The row is added to the table before its fields are set, and the typed
                    ' setters still write into the added row.
                    _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
                    drCap2.Tip = "detalii capitol"
                    With dr
                        drCap2.NrCrt = .Item("NrCrt")
                        drCap2.Denumire = .Item("Denumire")
                        drCap2.Stil = "b"

                        drCap2.Valoare = getDecimalValue(.Item("ValoareLei")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareContr = getDecimalValue(.Item("ValoareContr")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr1 = getDecimalValue(.Item("ValoareSubcontr1")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr2 = getDecimalValue(.Item("ValoareSubcontr2")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr3 = getDecimalValue(.Item("ValoareSubcontr3")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    End With
                ElseIf CLng(dr("Nivel")) = 1001 Then
                    drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
                    _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
                    drCap2.Tip = "detalii capitol"
                    With dr
                        drCap2.NrCrt = .Item("NrCrt")
                        drCap2.Denumire = "    " & CStr(.Item("Denumire"))

                        drCap2.Valoare = getDecimalValue(.Item("ValoareLei")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareContr = getDecimalValue(.Item("ValoareContr")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr1 = getDecimalValue(.Item("ValoareSubcontr1")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr2 = getDecimalValue(.Item("ValoareSubcontr2")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr3 = getDecimalValue(.Item("ValoareSubcontr3")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    End With
                ElseIf CLng(dr("Nivel")) = 1008 AndAlso dr("NrCrt").ToString.IndexOf("4.3") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.4") <> 0 AndAlso dr("NrCrt").ToString.IndexOf("4.5") <> 0 Then
                    ' The row is created but only added for "cumulat pe lista" or "detaliat"; for
                    ' "cumulat pe capitol" or any other value it is filled but never appears in
                    ' the table.
                    drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
                    drCap2.NrCrt = dr.Item("NrCrt")
                    Select Case drOpt.Echipamente_Afisare
                        Case "cumulat pe lista", "detaliat"
                            _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
                            If drOpt.Echipamente_Afisare = "detaliat" Then
                                ' Called after the equipment row is added, so anything it appends
                                ' comes after that row; it receives the row's NrCrt, the rate and
                                ' the VAT rate.
                                fillEchipamenteDetaliat_C3(dr("codStructura"), drCap2.NrCrt, cursValutar, valTva)
                            End If
                        Case "cumulat pe capitol"
                    End Select
                    drCap2.Tip = "detalii capitol"
                    drCap2.Denumire = "    " & CStr(dr.Item("Denumire"))
                    drCap2.Valoare = getDecimalValue(dr.Item("ValoareLei")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    drCap2.ValoareContr = getDecimalValue(dr.Item("ValoareContr")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    drCap2.ValoareSubcontr1 = getDecimalValue(dr.Item("ValoareSubcontr1")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    drCap2.ValoareSubcontr2 = getDecimalValue(dr.Item("ValoareSubcontr2")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    drCap2.ValoareSubcontr3 = getDecimalValue(dr.Item("ValoareSubcontr3")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                End If
            End If
        Next
        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "total"
        drCap2.Denumire = "TOTAL I"
        drCap2.Stil = "b"
        drCap2.Valoare = getDecimalValue(dtProprietati.Compute("SUM(ValoareLei)", "codCapitolPrincipal=1 AND CM=True AND  Nivel<" & 100L)) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))

        ' Heading row for the second section.
        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "capitol"
        drCap2.Stil = "b"
        drCap2.Denumire = "PROCURARE"
        'procurare
        For Each dr As DataRow In dtProprietati.Rows
            If CInt(dr("codCapitolPrincipal")) = 1 Then
                ' Mirror of the first pass: level-below-100 rows whose CM flag is false.
                If CLng(dr("Nivel")) < 100 AndAlso Not getBoolValue(dr("CM")) Then
                    drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
                    _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
                    drCap2.Tip = "detalii capitol"
                    With dr
                        drCap2.NrCrt = .Item("NrCrt")
                        drCap2.Denumire = .Item("Denumire")
                        drCap2.Stil = "b"

                        drCap2.Valoare = getDecimalValue(.Item("ValoareLei")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareContr = getDecimalValue(.Item("ValoareContr")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr1 = getDecimalValue(.Item("ValoareSubcontr1")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr2 = getDecimalValue(.Item("ValoareSubcontr2")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr3 = getDecimalValue(.Item("ValoareSubcontr3")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    End With
                ElseIf CLng(dr("Nivel")) = 1008 Then
                    ' Exact complement of the first-pass level-1008 test, so each level-1008 row
                    ' of chapter 1 lands in exactly one section.
                    If dr("NrCrt").ToString.IndexOf("4.3") = 0 OrElse dr("NrCrt").ToString.IndexOf("4.4") = 0 OrElse dr("NrCrt").ToString.IndexOf("4.5") = 0 Then
                        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
                        drCap2.NrCrt = dr.Item("NrCrt")
                        Select Case drOpt.Echipamente_Afisare
                            Case "cumulat pe lista", "detaliat"
                                _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
                                If drOpt.Echipamente_Afisare = "detaliat" Then
                                    fillEchipamenteDetaliat_C3(dr("codStructura"), drCap2.NrCrt, cursValutar, valTva)
                                End If
                            Case "cumulat pe capitol"
                        End Select
                        drCap2.Tip = "detalii capitol"
                        drCap2.Denumire = "    " & CStr(dr.Item("Denumire"))
                        drCap2.Valoare = getDecimalValue(dr.Item("ValoareLei")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareContr = getDecimalValue(dr.Item("ValoareContr")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr1 = getDecimalValue(dr.Item("ValoareSubcontr1")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr2 = getDecimalValue(dr.Item("ValoareSubcontr2")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                        drCap2.ValoareSubcontr3 = getDecimalValue(dr.Item("ValoareSubcontr3")) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))
                    End If
                End If
            End If
        Next

        ' TOTAL II covers the non-CM rows below level 100, converted the same way as TOTAL I.
        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "total"
        drCap2.Stil = "b"
        drCap2.Denumire = "TOTAL II"
        drCap2.Valoare = getDecimalValue(dtProprietati.Compute("SUM(ValoareLei)", "codCapitolPrincipal=1 AND CM=False AND Nivel<" & 100L)) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))

        Dim TotalGeneral As Decimal = 0
        ' Blank total row used as a spacer before the grand totals.
        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "total"
        drCap2.Denumire = ""

        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "total general"
        drCap2.Stil = "b"
        drCap2.Denumire = "TOTAL VALOARE"
        drCap2.Moneda = drOpt.MonedaRaport
        ' The "(exclusiv TVA)" suffix goes on this line unless the report is in lei with mixed
        ' currencies; in that case the separate Euro line below carries the label instead.
        If drOpt.MonedaRaport <> "lei" OrElse drOpt.Preturi_Valori_exprimate_in_moneda_unica Then
            drCap2.Denumire = drCap2.Denumire & " " & "(exclusiv TVA)"
        End If
        drCap2.Valoare = getDecimalValue(dtProprietati.Compute("SUM(ValoareLei)", "codCapitolPrincipal=1 AND Nivel<" & 100L)) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))

        ' TotalGeneral keeps the converted value, so the final total is in the report currency.
        TotalGeneral = drCap2.Valoare

        If drOpt.MonedaRaport = "lei" AndAlso Not drOpt.Preturi_Valori_exprimate_in_moneda_unica Then
            drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
            _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
            drCap2.Tip = "total general"
            drCap2.Stil = "b"
            drCap2.Denumire = "(exclusiv TVA)"
            drCap2.Moneda = "Euro"

            ' Euro figure taken directly from the ValoareEuro column, not derived from the rate.
            drCap2.Valoare = getDecimalValue(dtProprietati.Compute("SUM(ValoareEuro)", "codCapitolPrincipal=1 AND Nivel<" & 100L))
        End If

        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "total general"
        drCap2.Stil = "b"
        ' Label shows the VAT rate read from the database, e.g. "TVA     19 %".
        drCap2.Denumire = "TVA     " & valTva.ToString & " %"
        drCap2.Moneda = drOpt.MonedaRaport
        ' VAT is summed from the ValoareTVA column, not computed from the rate, and converted like
        ' the other totals.
        drCap2.Valoare = getDecimalValue(dtProprietati.Compute("SUM(ValoareTVA)", "codCapitolPrincipal=1 AND Nivel<" & 100L)) * getDecimalValue(IIf(drOpt.MonedaRaport = "lei", 1, 1 / cursValutar))

        ' Total including VAT is the converted grand total plus converted VAT: 1000 + 190 gives
        ' 1190.
        TotalGeneral = TotalGeneral + drCap2.Valoare
        drCap2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(drCap2)
        drCap2.Tip = "total general"
        drCap2.Stil = "b"
        drCap2.Denumire = "TOTAL (inclusiv TVA)"
        drCap2.Moneda = drOpt.MonedaRaport
        drCap2.Valoare = TotalGeneral
    End Sub
End Class
