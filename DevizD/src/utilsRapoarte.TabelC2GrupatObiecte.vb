' Builds the C2 report table rows for one investment, appending them to the shared
' _DSRap.Tabel_C2. It first reads the VAT rate and exchange rate inside a short transaction. It
' then loads the investment's objects from Structura and gives each a bold summary row, summed
' from dtProprietati, optionally followed by indented detail rows for its level-1001 and
' level-1008 children. Entries numbered 5.1 in main chapter 1 follow as extra numbered rows. The
' table ends with total rows: excluding VAT, optionally in Euro, the VAT, and including VAT.
' Option Compare Text makes every string comparison below, including the Select Case on the
' equipment mode, case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo

Partial Public Class utilsRapoarte
#Region "Centralizator (C2)"
    Private Sub fillTabelC2_grupat_obiecte(ByVal tipCentralizator As utilsRapoarte.TipCentralizator, ByVal codCentralizator As Long, _
                                                  ByRef dtTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable, _
                                                  ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long, _
                                                  ByVal codInvestitie As Long, ByVal coduriSubcontractanti As String)
        ' Replaced by the lookups below; a failed lookup is passed on to the caller.
        Dim dTVA As Decimal = 19
        ' Neutral factor until the lookup below replaces it; money values are multiplied by 1/curs
        ' whenever the report currency is not lei.
        Dim curs As Decimal = 1
        Dim rowOptiuni As DSRapoarte.OptiuniRaportareRow
        ' Only the first options row is used; if OptiuniRaportare is empty, indexing element 0
        ' throws before any connection is opened.
        rowOptiuni = _DSRap.OptiuniRaportare.Select()(0)

        ' This connection is used only for the two lookups; the object query further down uses
        ' _DataBaseConnectionString instead.
        Dim cnConstr As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        cnConstr.Open()
        Dim transaction As SqlTransaction = cnConstr.BeginTransaction
        Try
            Dim esteProcent As Boolean = False
            ' Both values are read for codCentralizator on the same connection and transaction.
            dTVA = DevizGeneral.UtilDG.GetValoare("TVA", esteProcent, codCentralizator, Nothing, cnConstr, transaction)
            curs = DevizGeneral.UtilDG.GetValoare("curs", esteProcent, codCentralizator, Nothing, cnConstr, transaction)

            ' Commit runs only after both lookups have succeeded.
            transaction.Commit()
        Catch ex As Exception
            ' A failing rollback is swallowed so that the original lookup exception is the one
            ' rethrown.
            Try
                transaction.Rollback()
            Catch

            End Try
            ' A bare Throw rethrows the original exception with its stack trace, so the report is
            ' not built on default rates.
            Throw
        Finally
            ' Runs on success and failure alike, so the lookup connection is never left open.
            cnConstr.Close()
        End Try
        ' A zero rate would make 1/curs divide by zero. It falls back to 1, which leaves values
        ' unconverted (for example 1000 stays 1000).
        If curs = 0 Then curs = 1

        Dim cn As New SqlConnection(_DataBaseConnectionString)
        Dim dtObiecte As New DataTable("Obiecte")
        Dim da As SqlDataAdapter

        ' Selects the investment's direct children with 100 < Nivel <= 1000, ordered by Pozitie.
        ' codInvestitie is a Long, so only its digits enter the SQL text.
        Dim strSql As String = " SELECT Pozitie, codStructura, Denumire, WBS FROM Structura " & _
        " WHERE codParinte=" & codInvestitie & _
        "       AND Nivel>" & 100 & " AND Nivel<=" & 1000 & _
        " ORDER BY Pozitie Asc"
        ' Fill opens and closes cn itself because it is passed in closed.
        da = New SqlDataAdapter(strSql, cn)
        da.Fill(dtObiecte)
        ' Top-level row number, 1, 2, 3… per object; it keeps counting in the 5.1 pass after this
        ' loop.
        Dim index As Long = 0
        For Each rowObiect As DataRow In dtObiecte.Rows
            index = index + 1
            ' The row is attached to the table first and then filled; the strongly typed setters
            ' work on the attached row.
            Dim rowC2 As DSRapoarte.Tabel_C2Row = _DSRap.Tabel_C2.NewTabel_C2Row
            _DSRap.Tabel_C2.AddTabel_C2Row(rowC2)

            rowC2.Tip = "detalii capitol"

            rowC2.NrCrt = index.ToString
            ' With the option on, WBS "1.2" and name "Hala" give "[1.2] Hala".
            If rowOptiuni._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                rowC2("Denumire") = "[" & rowObiect("WBS").ToString() & "] " & rowObiect("Denumire").ToString()
            Else
                rowC2("Denumire") = rowObiect("Denumire")
            End If
            ' Stil "b" matters beyond formatting: the TOTAL row sums only bold rows, so these
            ' object rows are counted and the unstyled detail rows are not counted twice.
            rowC2.Stil = "b"

            ' Sums ValoareLei over every dtProprietati row of this object. Non-lei reports divide
            ' by the rate, e.g. 1000 lei at curs 5 gives 200. IIf evaluates both branches, which
            ' is harmless because curs is never zero here.
            rowC2.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLei)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
            rowC2.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCM)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

            ' Contractor and the three subcontractor columns repeat the same pattern: sum per
            ' object, then currency factor.
            rowC2.ValoareContr = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareContr)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
            rowC2.ValoareContrCM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareContrCM)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

            rowC2.ValoareSubcontr1 = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr1)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
            rowC2.ValoareSubcontr1CM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr1CM)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

            rowC2.ValoareSubcontr2 = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr2)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
            rowC2.ValoareSubcontr2CM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr2CM)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

            rowC2.ValoareSubcontr3 = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr3)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
            rowC2.ValoareSubcontr3CM = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr3CM)", "codStructura=" & rowObiect("codStructura").ToString())) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

            ' Detail numbering restarts for each object, giving "2.1", "2.2" under object 2.
            Dim idxDet As Integer = 0
            ' For each property row of the object, the inner loop takes the dtProprietati rows
            ' whose codParinte equals that row's codDevizGeneral, i.e. its children.
            For Each rowStructura As DataRow In dtProprietati.Select("codStructura=" & rowObiect("codStructura").ToString())
                For Each rowCap As DataRow In dtProprietati.Select("codParinte=" & rowStructura("codDevizGeneral").ToString())

                    ' Children whose codStructura is -666 produce no report row.
                    If Utilitare.Optim.getLongValue(rowCap("codStructura")) <> -666 Then
                        ' Level-1001 children appear only when Detalii_Devize_Afisare is set; with
                        ' it off they are skipped and do not use up a detail number.
                        If CLng(rowCap("Nivel")) = 1001 AndAlso rowOptiuni.Detalii_Devize_Afisare Then
                            idxDet = idxDet + 1
                            rowC2 = _DSRap.Tabel_C2.NewTabel_C2Row
                            _DSRap.Tabel_C2.AddTabel_C2Row(rowC2)

                            rowC2.Tip = "detalii capitol"

                            ' Sub-number built from the object number and running detail index,
                            ' e.g. object 3, second detail gives "3.2".
                            rowC2.NrCrt = index.ToString & "." & idxDet.ToString
                            ' The four leading spaces indent the detail under its bold object row.
                            rowC2.Denumire = "    " & CStr(rowCap("Denumire"))

                            ' Detail values come from the child row itself, not from a sum,
                            ' converted with the same currency factor.
                            rowC2.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareLei")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareLeiCM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareContr = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareContr")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareContrCM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareContrCM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareSubcontr1 = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr1")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareSubcontr1CM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr1CM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareSubcontr2 = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr2")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareSubcontr2CM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr2CM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareSubcontr3 = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr3")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareSubcontr3CM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr3CM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))


                        ElseIf CLng(rowCap("Nivel")) = 1008 Then
                            ' The list row is created here but attached only in the two list
                            ' modes. Under "cumulat pe capitol" or any other value it stays
                            ' detached, so the values set below are discarded and idxDet does not
                            ' advance.
                            rowC2 = _DSRap.Tabel_C2.NewTabel_C2Row

                            Select Case rowOptiuni.Echipamente_Afisare
                                Case "cumulat pe lista", "detaliat"
                                    idxDet = idxDet + 1
                                    _DSRap.Tabel_C2.AddTabel_C2Row(rowC2)
                                    If rowOptiuni.Echipamente_Afisare = "detaliat" Then
                                        ' Detailed mode attaches the list row first and then
                                        ' passes the list's codStructura, the list number prefix,
                                        ' the rates, the subcontractor codes and the owning
                                        ' object's code to fillEchipamenteDetaliat_C2.
                                        fillEchipamenteDetaliat_C2(CLng(rowCap("codStructura")), index.ToString & "." & idxDet.ToString, _
                                                                   curs, dTVA, coduriSubcontractanti, CLng(rowObiect("codStructura")))
                                    End If

                                Case "cumulat pe capitol"
                            End Select

                            ' These assignments fill the list row after the detailed call has run,
                            ' using the same numbering as that call's prefix.
                            rowC2.Tip = "detalii capitol"

                            rowC2.NrCrt = index.ToString & "." & idxDet.ToString
                            rowC2.Denumire = "    " & CStr(rowCap("Denumire"))

                            rowC2.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareLei")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareLeiCM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareContr = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareContr")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareContrCM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareContrCM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))


                            rowC2.ValoareSubcontr1 = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr1")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareSubcontr1CM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr1CM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareSubcontr2 = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr2")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareSubcontr2CM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr2CM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                            rowC2.ValoareSubcontr3 = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr3")) _
                                                    * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                            rowC2.ValoareSubcontr3CM = GarneTo.Utilitare.Optim.getDecimalValue(rowCap("ValoareSubcontr3CM")) _
                                        * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

                        End If

                    End If


                Next

            Next

        Next


        ' Second pass over dtProprietati: every row numbered "5.1" in main chapter 1 becomes
        ' another bold top-level row, numbered after the objects.
        For Each rowC2 As DataRow In dtProprietati.Rows
            ' AndAlso keeps CInt from running on codCapitolPrincipal unless NrCrt already matched.
            If rowC2("NrCrt").ToString = "5.1" AndAlso CInt(rowC2("codCapitolPrincipal")) = 1 Then
                index = index + 1
                Dim rowRap As DSRapoarte.Tabel_C2Row = _DSRap.Tabel_C2.NewTabel_C2Row
                _DSRap.Tabel_C2.AddTabel_C2Row(rowRap)
                rowRap.Tip = "detalii capitol"

                rowRap.NrCrt = index.ToString
                rowRap("Denumire") = rowC2("Denumire")
                rowRap.Stil = "b"

                ' Only Valoare and ValoareCM are filled here; the contractor and subcontractor
                ' columns stay unset on these rows.
                rowRap.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(rowC2("ValoareLei")) * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))
                rowRap.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(rowC2("ValoareLeiCM")) * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

            End If

        Next

        ' Running totals in the report currency; they feed the Euro row and the final row
        ' including VAT.
        Dim totalValoare As Decimal = 0
        Dim totalValoareCM As Decimal = 0


        ' Empty unstyled total row placed before the totals; with no Stil and no value, it is left
        ' out of the bold sum below.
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
        rowTotal.Moneda = rowOptiuni.MonedaRaport
        ' When the report is not in lei or prices use a single currency, the TOTAL row itself
        ' carries the "exclusiv TVA" label. Otherwise a separate Euro row below carries it.
        If rowOptiuni.MonedaRaport <> "lei" OrElse rowOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
            rowTotal.Denumire &= " (exclusiv TVA)"
            rowTotal.Comentariu = "Procentul: 100%"


        End If

        ' Sums every row of Tabel_C2 that is bold and has a value, including any bold rows already
        ' in the table before this call. This row's own Valoare is still null at this point, so it
        ' excludes itself.
        rowTotal.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(_DSRap.Tabel_C2.Compute("SUM(Valoare)", "Valoare NOT Is NULL AND Stil='b'"))
        rowTotal.ValoareCM = GarneTo.Utilitare.Optim.getDecimalValue(_DSRap.Tabel_C2.Compute("SUM(ValoareCM)", "ValoareCM NOT Is NULL AND Stil='b'"))


        ' Saved before rowTotal is reused for the next rows.
        totalValoare = rowTotal.Valoare
        totalValoareCM = rowTotal.ValoareCM

        ' An extra Euro line is added only for lei reports without single-currency pricing.
        If rowOptiuni.MonedaRaport = "lei" AndAlso Not rowOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
            rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
            _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
            rowTotal.Tip = "total"
            rowTotal.Stil = "b"
            rowTotal.Denumire = "(exclusiv TVA)"
            rowTotal.Moneda = "Euro"
            rowTotal.Comentariu = "Procentul: 100%"


            ' A zero Euro rate yields zeros instead of a division error.
            If rowOptiuni.CursEuro = 0 Then
                rowTotal.Valoare = 0
                rowTotal.ValoareCM = 0
            Else
                ' Converted from the lei total, e.g. 50000 / 5 gives 10000 Euro.
                rowTotal.Valoare = totalValoare / rowOptiuni.CursEuro
                rowTotal.ValoareCM = totalValoareCM / rowOptiuni.CursEuro

            End If

        End If


        ' VAT row: the label shows the looked-up rate, e.g. 19 gives "TVA     19 %".
        rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
        rowTotal.Tip = "total"
        rowTotal.Stil = "b"
        rowTotal.Denumire = "TVA" & "     " & dTVA.ToString & " %"
        rowTotal.Moneda = rowOptiuni.MonedaRaport
        rowTotal.Comentariu = "Lucrarea se incadreaza in grupa: II A"

        ' Valoare sums ValoareTVA over summary rows of main chapter 1 with Nivel below 100, then
        ' applies the currency factor.
        rowTotal.Valoare = GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareTVA)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100)) _
                         * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

        ' ValoareCM is computed from the rate instead of a stored VAT column, e.g. 10000 CM at 19%
        ' gives 1900 before currency conversion.
        rowTotal.ValoareCM = (GarneTo.Utilitare.Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCM)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & 100)) _
                             * dTVA / 100) _
                             * Utilitare.Optim.getDecimalValue(IIf(rowOptiuni.MonedaRaport = "lei", 1, (1 / curs)))

        ' Grand total equals TOTAL (excluding VAT) plus VAT, both in the report currency; the Euro
        ' row is not included.
        totalValoare = totalValoare + rowTotal.Valoare
        totalValoareCM = totalValoareCM + rowTotal.ValoareCM

        ' Final row; it carries only Valoare and ValoareCM, with no comment.
        rowTotal = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(rowTotal)
        rowTotal.Tip = "total"
        rowTotal.Stil = "b"
        rowTotal.Denumire = "TOTAL (inclusiv TVA)"
        rowTotal.Moneda = rowOptiuni.MonedaRaport

        rowTotal.Valoare = totalValoare
        rowTotal.ValoareCM = totalValoareCM



    End Sub


#End Region

End Class
