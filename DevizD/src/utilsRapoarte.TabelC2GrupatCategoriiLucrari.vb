' Fills the report dataset's Tabel_C2 table with a cost list grouped by work category. The VAT
' rate and exchange rate are read first in a short transaction. A query then lists the categories,
' and each one becomes a bold chapter row with indented estimate or equipment rows under it. All
' amounts come from the caller's dtProprietati table, and an extra chapter may follow. The total,
' VAT and grand-total rows close the table, and their order matters because the TOTAL row sums the
' bold rows already added. Option Compare Text makes string comparisons such as the one against
' "lei" and the Select Case on Echipamente_Afisare case-insensitive.
Option Compare Text

#Region "Imports"

Imports System.Windows.Forms
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSResources.TreeViewSource
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents.DSDate.GeneratorSourceData
Imports GarneTo.DataSourceComponents.DSDate.CategoriiDeResurseSource
Imports GarneTo.DevizGeneral

#End Region

Partial Public Class utilsRapoarte

#Region "Fill Source - Tabel_C2"

    ''' <summary>
    ''' Lista de materiale si echipamente (Echipamente)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillTabelC2_grupat_categorii_lucrari(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long,
                                                     ByRef dtTree As TreeViewSourceDataTable,
                                                     ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long,
                                                     ByVal codInvestitie As Long, ByVal coduriSubcontractanti As String)


        Dim comanda As String = "-1"
        Dim lCmd As SqlDataAdapter


        Dim codStructura As Long
        Dim codCategorieLucrari As String
        Dim parentCodStructura As Long = -1

        Dim denumirePozitie As String
        Dim denumireTronson As String
        Dim UM As String
        Dim Cantitate As Decimal
        Dim Nr_Tabel As Decimal
        Dim valUnitara As Decimal
        Dim valUnitaraCM As Decimal
        Dim Val_Manopera As Decimal
        Dim Val_Materiale As Decimal
        Dim Val_Utilaje As Decimal
        Dim Val_Transport As Decimal
        Dim TVA As Decimal

        Dim curs As Decimal = 1
        Dim denumireCapitol As String

        Dim rowCentralizatorGeneral As DataRow

        Dim tbl_Tmp As DataTable
        Dim newRowTabel_C2 As DSRapoarte.Tabel_C2Row

        Dim RowOpiuni As DSRapoarte.OptiuniRaportareRow

        Dim curSubcontractantCod As Long
        Dim curSubcontractantDenumire As String = "-1"
        Dim curCodStructura As Long = -1

        'se va lua valoarea TVA-ului de la nivelul situatiei de plata / antemasuratori 
        TVA = 19

        '21 April 2011 - se va lua valoarea cursului valutar de la nivelul devizului
        curs = 1

        ' The options table must hold at least one row; Select()(0) takes the first row and throws
        ' if the table is empty.
        RowOpiuni = _DSRap.OptiuniRaportare.Select()(0)

        ' This connection and transaction serve only the two GetValoare reads below, and the
        ' Finally block closes the connection whether they succeed or fail.
        Dim cn_c As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cn_c.Open()
        Dim tranz As SqlClient.SqlTransaction = cn_c.BeginTransaction
        ' If either read fails, any rollback error is ignored and the failure is passed on to the
        ' caller.
        Try
            'Preluare curs valutar 29 Noiembrie 2012
            Dim cursSursaEUR As Boolean = False
            '09 August 2013
            TVA = UtilDG.GetValoare("TVA", cursSursaEUR, codCentralizator, Nothing, cn_c, tranz)
            curs = UtilDG.GetValoare("curs", cursSursaEUR, codCentralizator, Nothing, cn_c, tranz)
            tranz.Commit()
        Catch ex As Exception
            Try
                tranz.Rollback()
            Catch
            End Try
            Throw
        Finally
            cn_c.Close()
        End Try

        ' IIf evaluates both branches, so 1 / curs is computed even for "lei" reports. A zero rate
        ' would therefore throw DivideByZeroException in every conversion, and falling back to 1
        ' leaves amounts unchanged.
        If curs = 0 Then curs = 1

        ' The adapter's Fill opens this closed connection itself and closes it again afterwards.
        Dim cn_s As New SqlConnection(_DataBaseConnectionString)
        Dim tbl_categoriiLucrari As New DataTable("CategoriiLucrari")
        ' GROUP BY makes each (code, name) pair appear once among the structures linked to the
        ' centralizer, with null codes or names left out. The ascending code order fixes the
        ' chapter numbers 1, 2, 3 assigned below.
        Dim strSursa As String = " SELECT S.codCategorieLucrari, S.CategorieLucrari As Denumire" & _
        " FROM Structura S INNER JOIN Link_DevizGeneralStructura_Structura L ON S.codStructura=L.codStructura_Deviz" & _
        " WHERE L.codStructura=@codCentralizator AND " & _
        "        NOT S.codCategorieLucrari Is Null AND NOT S.CategorieLucrari Is Null" & _
        " GROUP BY S.codCategorieLucrari, S.CategorieLucrari ORDER BY S.codCategorieLucrari Asc"
        Dim lCmd_t As New SqlDataAdapter(strSursa, cn_s)
        lCmd_t.SelectCommand.Parameters.AddWithValue("@codCentralizator", codCentralizator)
        lCmd_t.Fill(tbl_categoriiLucrari)


        Dim numarCapitol As Long = 0

        For Each row_Capitol As DataRow In tbl_categoriiLucrari.Rows

            numarCapitol = numarCapitol + 1

            'adaugare capitol
            newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
            ' The row is attached to the table first and its fields are filled afterwards. Columns
            ' left unset stay null, and the totals' filters rely on that.
            _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)

            newRowTabel_C2.Tip = "detalii capitol"
            newRowTabel_C2.NrCrt = numarCapitol.ToString

            ' The heading joins code and name with a space, for example code "02" and name
            ' "Instalatii" give "02 Instalatii".
            newRowTabel_C2("Denumire") = row_Capitol("codCategorieLucrari").ToString & " " & row_Capitol("Denumire").ToString
            ' Stil "b" marks chapter headings. The TOTAL row sums only bold rows, so the indented
            ' detail rows below are not counted twice.
            newRowTabel_C2.Stil = "b"

            ' The chapter sum covers every dtProprietati row of the category, including the -666
            ' rows and the levels the detail loop does not display. For example, a sum of 1000
            ' with curs 5 in a non-lei report gives 1000 * 0.2 = 200.
            newRowTabel_C2.Valoare = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLei)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareCM = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCM)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            '01 aug 2013
            newRowTabel_C2.ValoareContr = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareContr)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareContrCM = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareContrCM)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareSubcontr1 = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr1)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareSubcontr1CM = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr1CM)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareSubcontr2 = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr2)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareSubcontr2CM = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr2CM)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareSubcontr3 = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr3)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
            newRowTabel_C2.ValoareSubcontr3CM = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareSubcontr3CM)", "codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")) * _
            Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))

            ' Numbers the indented rows inside one chapter, so the third shown row of chapter 2
            ' gets NrCrt "2.3".
            Dim numarLocalRand As Integer = 0

            'adaugare devize
            For Each rowDeviz As DataRow In dtProprietati.Select("codCategorieLucrari='" & row_Capitol("codCategorieLucrari").ToString & "'")

                ' Rows with code -666 get no detail line, although their amounts are already part
                ' of the chapter sum above.
                If Optim.getLongValue(rowDeviz("codStructura")) <> -666 Then

                    ' Level 1001 rows appear only when Detalii_Devize_Afisare is on. Otherwise
                    ' their value shows only inside the chapter total.
                    If CLng(rowDeviz("Nivel")) = 1001 AndAlso RowOpiuni.Detalii_Devize_Afisare = True Then
                        numarLocalRand += 1
                        newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
                        _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)

                        newRowTabel_C2.Tip = "detalii capitol"
                        newRowTabel_C2.NrCrt = numarCapitol.ToString & "." & numarLocalRand.ToString

                        newRowTabel_C2.Denumire = "    " & CStr(rowDeviz("Denumire"))

                        newRowTabel_C2.Valoare = Optim.getDecimalValue(rowDeviz("ValoareLei")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareCM = Optim.getDecimalValue(rowDeviz("ValoareLeiCM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareContr = Optim.getDecimalValue(rowDeviz("ValoareContr")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareContrCM = Optim.getDecimalValue(rowDeviz("ValoareContrCM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr1 = Optim.getDecimalValue(rowDeviz("ValoareSubcontr1")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr1CM = Optim.getDecimalValue(rowDeviz("ValoareSubcontr1CM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr2 = Optim.getDecimalValue(rowDeviz("ValoareSubcontr2")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr2CM = Optim.getDecimalValue(rowDeviz("ValoareSubcontr2CM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))


                        newRowTabel_C2.ValoareSubcontr3 = Optim.getDecimalValue(rowDeviz("ValoareSubcontr3")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr3CM = Optim.getDecimalValue(rowDeviz("ValoareSubcontr3CM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                    ElseIf CLng(rowDeviz("Nivel")) = 1008 Then

                        ' The row is always created but is added to the table only for the two
                        ' listed display modes. For "cumulat pe capitol" or any other value it
                        ' stays detached, the counter does not advance, and the field assignments
                        ' below are never shown.
                        newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row

                        Select Case RowOpiuni.Echipamente_Afisare
                            Case "cumulat pe lista", "detaliat"
                                numarLocalRand += 1

                                _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)
                                If RowOpiuni.Echipamente_Afisare = "detaliat" Then
                                    ' In the detailed mode the helper gets this row's number (for
                                    ' example "2.3"), the rate, the VAT, the subcontractor codes
                                    ' and the parent code from Structura.getCodParinte. It is
                                    ' called after the summary row is added, so anything it
                                    ' appends to Tabel_C2 follows that row.
                                    fillEchipamenteDetaliat_C2(rowDeviz("codStructura"), numarCapitol.ToString & "." & numarLocalRand.ToString, curs, TVA, coduriSubcontractanti, Structura.getCodParinte(CLng(rowDeviz("codStructura"))))

                                End If
                            ' Deliberately empty, because equipment in this mode is reported only
                            ' through the chapter sum.
                            Case "cumulat pe capitol"
                        End Select

                        newRowTabel_C2.Tip = "detalii capitol"
                        newRowTabel_C2.NrCrt = numarCapitol.ToString & "." & numarLocalRand.ToString

                        newRowTabel_C2.Denumire = "    " & CStr(rowDeviz("Denumire"))

                        newRowTabel_C2.Valoare = Optim.getDecimalValue(rowDeviz("ValoareLei")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareCM = Optim.getDecimalValue(rowDeviz("ValoareLeiCM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareContr = Optim.getDecimalValue(rowDeviz("ValoareContr")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareContrCM = Optim.getDecimalValue(rowDeviz("ValoareContrCM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr1 = Optim.getDecimalValue(rowDeviz("ValoareSubcontr1")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr1CM = Optim.getDecimalValue(rowDeviz("ValoareSubcontr1CM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr2 = Optim.getDecimalValue(rowDeviz("ValoareSubcontr2")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr2CM = Optim.getDecimalValue(rowDeviz("ValoareSubcontr2CM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr3 = Optim.getDecimalValue(rowDeviz("ValoareSubcontr3")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                        newRowTabel_C2.ValoareSubcontr3CM = Optim.getDecimalValue(rowDeviz("ValoareSubcontr3CM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                    End If

                End If

            Next

        Next


        For Each row As DataRow In dtProprietati.Rows
            ' Every row numbered "5.1" under main chapter 1 becomes one more bold chapter with the
            ' next number. AndAlso ensures CInt runs only on rows whose NrCrt matches.
            If row("NrCrt").ToString = "5.1" AndAlso CInt(row("codCapitolPrincipal")) = 1 Then

                'adaugare capitol (Revizie produse)
                numarCapitol = numarCapitol + 1
                newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
                _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)

                newRowTabel_C2.Tip = "detalii capitol"
                newRowTabel_C2.NrCrt = numarCapitol.ToString
                ' The name is copied as it is, without the code prefix that category headings get.
                newRowTabel_C2("Denumire") = row("Denumire")

                newRowTabel_C2.Stil = "b"

                ' Only Valoare and ValoareCM are filled for this chapter, so its contractor and
                ' subcontractor columns stay null.
                newRowTabel_C2.Valoare = Optim.getDecimalValue(row("ValoareLei")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
                newRowTabel_C2.ValoareCM = Optim.getDecimalValue(row("ValoareLeiCM")) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))

            End If
        Next

        Dim valTotalCuTVA As Decimal
        Dim valTotalCuTVACM As Decimal
        Dim valTotal As Decimal
        Dim valTotalCM As Decimal

        'adaugare total (fara TVA)
        newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
        ' Spacer row with an empty name and no amounts, placed before the TOTAL line.
        _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)
        newRowTabel_C2.Tip = "total"
        newRowTabel_C2.Denumire = ""

        'adaugare total
        newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)
        newRowTabel_C2.Tip = "total"
        newRowTabel_C2.Stil = "b"
        newRowTabel_C2.Denumire = "TOTAL"

        newRowTabel_C2.Moneda = RowOpiuni.MonedaRaport
        ' Foreign-currency reports, or reports with the single-currency option, label the TOTAL as
        ' excluding VAT.
        If RowOpiuni.MonedaRaport <> "lei" OrElse RowOpiuni.Preturi_Valori_exprimate_in_moneda_unica Then
            newRowTabel_C2.Denumire = newRowTabel_C2.Denumire & " (exclusiv TVA)"
            newRowTabel_C2.Comentariu = "Procentul: 100%"
        End If
        'modif 01 08 2013
        newRowTabel_C2.Valoare = Optim.getDecimalValue(_DSRap.Tabel_C2.Compute("SUM(Valoare)", "Valoare NOT Is NULL AND Stil='b'"))
        newRowTabel_C2.ValoareCM = Optim.getDecimalValue(_DSRap.Tabel_C2.Compute("SUM(ValoareCM)", "ValoareCM NOT Is NULL AND Stil='b'"))

        ' These values are kept so that the Euro line and the totals including VAT reuse them
        ' instead of summing the table again after more bold rows are added.
        valTotal = newRowTabel_C2.Valoare
        valTotalCM = newRowTabel_C2.ValoareCM

        ' Lei reports get an extra Euro line that divides by RowOpiuni.CursEuro, not by the curs
        ' read from the database. For example, 500 / 5 = 100, and a zero rate yields 0 instead of
        ' dividing.
        If RowOpiuni.MonedaRaport = "lei" AndAlso Not RowOpiuni.Preturi_Valori_exprimate_in_moneda_unica Then
            'adaugare total (exclusiv TVA)
            newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
            _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)
            newRowTabel_C2.Tip = "total"
            newRowTabel_C2.Stil = "b"
            newRowTabel_C2.Denumire = "(exclusiv TVA)"
            newRowTabel_C2.Moneda = "Euro"
            newRowTabel_C2.Comentariu = "Procentul: 100%"
            If RowOpiuni.CursEuro = 0 Then
                newRowTabel_C2.Valoare = 0
                newRowTabel_C2.ValoareCM = 0
            Else
                newRowTabel_C2.Valoare = valTotal / RowOpiuni.CursEuro
                newRowTabel_C2.ValoareCM = valTotalCM / RowOpiuni.CursEuro

            End If
        End If

        'adaugare TVA
        newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)

        newRowTabel_C2.Tip = "total"
        newRowTabel_C2.Stil = "b"
        ' The label shows the rate read by GetValoare, or 19 if that read never assigned a new
        ' value.
        newRowTabel_C2.Denumire = "TVA     " & TVA.ToString & " %"
        newRowTabel_C2.Moneda = RowOpiuni.MonedaRaport
        newRowTabel_C2.Comentariu = "Lucrarea se incadreaza in grupa: II A"


        '01 08 2013
        newRowTabel_C2.Valoare = Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareTVA)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & CType(100, Long).ToString)) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))
        ' The row subset here is chosen by codCapitolPrincipal, Sumar and Nivel, not by category,
        ' so it need not match the rows behind the TOTAL.
        newRowTabel_C2.ValoareCM = ((Optim.getDecimalValue(dtProprietati.Compute("SUM(ValoareLeiCM)", "codCapitolPrincipal=1 AND Sumar=True AND Nivel<" & CType(100, Long).ToString)) * TVA) / 100) * Optim.getDecimalValue(IIf(RowOpiuni.MonedaRaport = "lei", 1, 1 / curs))

        ' VAT is added to the TOTAL row's value saved earlier, not to the Euro line. For example,
        ' 500 + 95 = 595.
        valTotalCuTVA = valTotal + newRowTabel_C2.Valoare
        valTotalCuTVACM = valTotalCM + newRowTabel_C2.ValoareCM

        'adaugare total (inclusiv TVA)
        newRowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row
        _DSRap.Tabel_C2.AddTabel_C2Row(newRowTabel_C2)
        newRowTabel_C2.Tip = "total"
        newRowTabel_C2.Stil = "b"
        newRowTabel_C2.Denumire = "TOTAL (inclusiv TVA)"
        newRowTabel_C2.Moneda = RowOpiuni.MonedaRaport

        ' Both values are already in the report currency, because valTotal and the VAT row were
        ' converted earlier.
        newRowTabel_C2.Valoare = valTotalCuTVA
        newRowTabel_C2.ValoareCM = valTotalCuTVACM


    End Sub

#End Region

End Class
