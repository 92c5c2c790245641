' Builds the C8 table from database rows whose CD.Tip is 3, and supplies the C9 report object.
' fill_C8 composes one SQL query whose price and quantity expressions depend on the report options
' and on whether decont codes are set. It then runs SetareArticoleBP in a transaction, fills
' Tabel_C8, and adds computed columns, the AlteUtilaje flag and an optional sort by value before
' filling the header. The Tabel_C8 helpers all work on the shared _DSRap dataset and rely on the
' AutoNr and PretTotal columns that fill_C8 sets up. Option Compare Text makes the string =
' comparisons in this file, such as the option checks, case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports DevizD_Rap_Sch1.rpt
Imports System.Drawing.Printing
Imports DevizD_Rap_Sch1
Imports GarneTo.Utilitare
Imports DevizD_Rap_Sch1.rptBP
Imports GarneTo.Utilitare.utilCalculDecontDeviz
Partial Public Class utilsRapoarte
    ''' <summary>
    ''' linieOptiuni is ByRef, and its TVA and Data_intocmirii fields are overwritten from the
    ''' database before the query is built. conn0 is left closed at the end, including when the
    ''' header is filled.
    ''' </summary>
    Public Sub fill_C8(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim adapter0 As SqlDataAdapter
        Dim conn0 As SqlConnection
        conn0 = New SqlConnection(_DataBaseConnectionString)
        Dim sCoduriDeviz As String = getCoduriDeviz()

        Dim sCmdSql_SpecificatiiArticol As String

        ' This first holds the inner article query from utilEdDev; the final query at the SELECT
        ' below wraps it as the derived table CD.
        sCmdSql_SpecificatiiArticol = utilEdDev.getSQLSCorpDeviz(sCoduriDeviz, _coduriDecont, "NULL", "")
        Dim AfiseazaSporDevizInPreturi As Boolean
        Dim AfiseazaSporCheltuieliIndirecte As Boolean
        ' Either the global override flag or the option turns on a markup: SporDB3 on quantities
        ' here, IdxDB3 on prices on the next line.
        AfiseazaSporCheltuieliIndirecte = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_consum_Afisare
        AfiseazaSporDevizInPreturi = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_pret_Afisare

        Dim isRecapDistribuita As Boolean = (linieOptiuni.Recapitulatie_Tip = "Distribuita")
        ' This uses the same test as isRecapDistribuita, so the two flags are always equal.
        Dim SporDevizInPretCatalog As Boolean = (linieOptiuni.Recapitulatie_Tip = "Distribuita")
        Dim isRecapDistinct As Boolean = (linieOptiuni.Recapitulatie_Tip = "Distinct")
        If _coduriDecont.Length > 0 Then
            ' The decont codes are pasted into IN(...) as they are, so _coduriDecont must be a
            ' comma-separated list of codes. TVA becomes the largest Tva among the linked deviz
            ' rows, with 24 passed to getDecimalValue as its fallback.
            linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Tva) FROM Link_Decont_Deviz WHERE codDecont IN(" + _coduriDecont + ")", conn0), 24)
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" + _coduriDecont + "))", conn0))
        Else
            ' Without decont codes, the date comes from the single structure _codStructura.
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, conn0))
        End If


        ' Alegerea tabelului pentru input -> linkve, coduri, pret, etc
        Dim inputCantitateCalcul As String = "ISNULL(CD.Cantitate,0)"
        Dim AfToMny_tblResurse As String = "Resursa"
        Dim AfToMny_tblDeviz As String = "Deviz"
        Dim AfToMny_tblRecap As String = "Recapitulatie"

        ' In decont mode, the quantity becomes the sum of the quantity columns returned by
        ' getColoaneCantitati, with NULL counted as 0. For columns A and B this gives "CASE WHEN
        ' CD.A IS NULL THEN 0 ELSE CD.A END+CASE WHEN CD.B ...".
        If _coduriDecont.Length > 0 Then
            inputCantitateCalcul = ""
            For Each coloanaCantitate As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(linieOptiuni, _codStructura)
                If inputCantitateCalcul.Length > 0 Then inputCantitateCalcul = inputCantitateCalcul + "+"
                inputCantitateCalcul = inputCantitateCalcul + "CASE WHEN CD." + coloanaCantitate.ToString + " IS NULL THEN 0 ELSE CD." + coloanaCantitate.ToString + " END"
            Next
            ' The source tables switch to their decont versions, and the joins in the final query
            ' then also match on codDecont.
            AfToMny_tblResurse = "ResursaDecont"
            AfToMny_tblDeviz = "Link_Decont_Deviz"
            AfToMny_tblRecap = "RecapitulatieDecont"
        End If

        ' The column is added only once per dataset. Its auto-increment numbers each filled row,
        ' so setPretMediuPonderat_Uti can exclude a row from its own match.
        If Not _DSRap.Tabel_C8.Columns.Contains("AutoNr") Then
            Dim colAutoNr As New DataColumn("AutoNr")
            colAutoNr.AutoIncrement = True
            colAutoNr.AutoIncrementSeed = 0
            colAutoNr.AutoIncrementStep = 1
            _DSRap.Tabel_C8.Columns.Add(colAutoNr)
        End If

        Dim denumireResurse As String = "R.Denumire "
        Dim denumireDinFerestraSuplimentara As String = "R.DenumireAlternativa".ToLower
        Dim Pret_plus_SporDeviz As String
        Dim Pret_Articol_fara_Spor As String
        Dim pretUnitarFaraRecap As String
        Dim pretUnitarCuRecap As String
        Dim ValoareTotala As String 'SumaValoari
        Dim sqlTrans2 As SqlTransaction
        Dim CantitateArticolDupaRaportDeViz As String
        Dim SpartorCantitateArticolDupaRaportDeViz As String
        Dim TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare As String

        ' Base price (DecontarePret/DecontareMoneda in decont mode) times (1+IdxDB3/100) when
        ' enabled, converted when the resource currency differs from the report currency. A report
        ' in lei multiplies by cursEuro, and any other report currency divides by it. Example:
        ' report in EUR, resource price 100 lei, IdxDB3 10, cursEuro 5 gives 100*1.1*(1/5)=22.
        Pret_Articol_fara_Spor = "(ISNULL(R." + IIf(_coduriDecont.Length > 0, "Decontare", "").ToString + "Pret,0)*(1+" + IIf(AfiseazaSporDevizInPreturi, "ISNULL(CD.IdxDB3,0)", 0).ToString + "/100)*(CASE WHEN R." + IIf(_coduriDecont.Length > 0, "Decontare", "").ToString + "Moneda='" + linieOptiuni.Moneda_Tip + "' THEN 1 ELSE " + IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString + "ISNULL(D.cursEuro, 1) END))"
        Pret_plus_SporDeviz = Pret_Articol_fara_Spor + "*(1+ISNULL(D.SporUti,0)/100)"
        pretUnitarCuRecap = Pret_plus_SporDeviz
        ' The six recap factors TotalIndiciUtilaj_0 to _5 compound. When the LEFT JOIN finds no
        ' recap row, each factor becomes 1.
        For indiceUtilaj As Long = 0 To 5
            pretUnitarCuRecap = pretUnitarCuRecap & "*(1+ISNULL(RC.TotalIndiciUtilaj_" & indiceUtilaj & ",0)/100)"
        Next
        ' With "Distribuita" both lines run, so the second one wins. The shown and grouped unit
        ' price then includes the recap factors; otherwise it stays the base price.
        If isRecapDistribuita Then Pret_Articol_fara_Spor = Pret_plus_SporDeviz
        If SporDevizInPretCatalog Then Pret_Articol_fara_Spor = pretUnitarCuRecap

        ' The SporDB3 markup applies only outside decont mode; in decont mode the expression is
        ' ISNULL(0,0), a factor of 1. Example: quantity 10 with SporDB3 5 gives 10.5.
        SpartorCantitateArticolDupaRaportDeViz = "(" + inputCantitateCalcul + ")*(1+" + IIf(AfiseazaSporCheltuieliIndirecte, "ISNULL(" + IIf(_coduriDecont.Length = 0, "CD.SporDB3", "0").ToString + ",0)", 0).ToString + "/100)"
        ' Quantity-weighted average of the price with SporUti. Example: 2 units at 10 and 3 at 20
        ' give (20+60)/5=16. A zero total quantity divides by 1 instead.
        CantitateArticolDupaRaportDeViz = "SUM(" + Pret_plus_SporDeviz + "*" + SpartorCantitateArticolDupaRaportDeViz + ")/CASE WHEN SUM(" + SpartorCantitateArticolDupaRaportDeViz + ")=0 THEN 1 ELSE SUM(" + SpartorCantitateArticolDupaRaportDeViz + ") END"
        ValoareTotala = CantitateArticolDupaRaportDeViz
        pretUnitarFaraRecap = Pret_Articol_fara_Spor
        TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare = "DenumireAlternativa"
        ' determina ordinea resurselor in raport
        Select Case linieOptiuni.Sortare_resurse_Camp
            Case "Cod"
                TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare = "R.Simbol" + IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
            Case "Pret unitar"
                TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare = pretUnitarFaraRecap + IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
            Case "Valoare totala"
                TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare = ValoareTotala
            Case Else
                TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare = "R.DenumireAlternativa" + IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString

        End Select

        ' The query groups by the unit price expression, so one Simbol with two different unit
        ' prices yields two rows. Only CD.Tip=3 rows are kept, plus whatever
        ' getConditieSuplimentaraArticol appends.
        sCmdSql_SpecificatiiArticol = _
                   "   SELECT R.Simbol, " & vbCrLf & _
                   "       SUM(" + SpartorCantitateArticolDupaRaportDeViz + ") AS Cantitate, " & vbCrLf & _
                   "       " + pretUnitarFaraRecap + " AS PretUnitar, " & vbCrLf & _
                   "       " + ValoareTotala + " AS PretUnitarCuSporDeviz, " & vbCrLf & _
                   "       SUM(  " + pretUnitarCuRecap + "  *" & SpartorCantitateArticolDupaRaportDeViz & ")/CASE WHEN SUM(" + SpartorCantitateArticolDupaRaportDeViz + ")=0 THEN 1 ELSE SUM(" + SpartorCantitateArticolDupaRaportDeViz + ") END AS PretUnitarCuRecap  , " & vbCrLf & _
                   "       R.DenumireAlternativa AS Denumire, " & vbCrLf & _
                   "       R.DenumireAlternativa AS Termen, " & vbCrLf & _
                   "       R.UM, " & vbCrLf & _
                   "       R.Moneda, " & vbCrLf & _
                   "       R.ConsumCarburant, " & vbCrLf & _
                   "       R.MonedaCarburant, " & vbCrLf & _
                   "       R.PretCarburant, " & vbCrLf & _
                   "       R.TipUtilaj" & vbCrLf & _
                   "   FROM (" + sCmdSql_SpecificatiiArticol + ") AS CD" & vbCrLf & _
                   vbTab & "    INNER JOIN " + AfToMny_tblResurse + " R" & vbCrLf & _
                   vbTab & "         ON CD.Tip=R.Tip" & vbCrLf & _
                   vbTab & "        AND CD.codResursa=R.codResursa " & vbCrLf & _
                   vbTab & "        AND CD.codDeviz=R.codDeviz " + IIf(_coduriDecont.Length > 0, "" & vbCrLf & _
                   vbTab & "        AND CD.codDecont=R.codDecont ", "").ToString & vbCrLf & _
                   "       INNER JOIN " + AfToMny_tblDeviz + " D" & vbCrLf & _
                   vbTab & "         ON R.codDeviz=D.codDeviz" + IIf(_coduriDecont.Length > 0, "" & vbCrLf & _
                   vbTab & "        AND R.codDecont=D.codDecont ", "").ToString() & vbCrLf & _
                   "       LEFT JOIN " + AfToMny_tblRecap + " RC" & vbCrLf & _
                   vbTab & "         ON RC.codDeviz=CD.codDeviz" + IIf(_coduriDecont.Length > 0, "" & vbCrLf & _
                   vbTab & "        AND RC.codDecont=CD.codDecont ", "").ToString() & vbCrLf & _
                                      "   WHERE CD.Tip=3" & getConditieSuplimentaraArticol() & vbCrLf & _
                                      "   GROUP BY R.Simbol," & vbCrLf & _
                   "       " & Pret_Articol_fara_Spor & ", " & vbCrLf & _
                   "       R.Denumire, " & vbCrLf & _
                   "       R.DenumireAlternativa, " & vbCrLf & _
                   "       R.UM, " & vbCrLf & _
                   "       R.Moneda, " & vbCrLf & _
                                      "       R.ConsumCarburant, " & vbCrLf & _
                                      "       R.MonedaCarburant, " & vbCrLf & _
                                      "       R.PretCarburant, " & vbCrLf & _
                                      "       R.TipUtilaj" & vbCrLf & _
                   "   ORDER BY " + TermenulDeSortareRecapitulatieDupaRaportDinFereastraMare


        ' Cleared first because Fill appends to the existing rows.
        _DSRap.Tabel_C8.Clear()
        conn0.Open()

        ' ******* salvare BP
        sqlTrans2 = conn0.BeginTransaction()
        Try

            SetareArticoleBP(linieOptiuni, _coduriDecont, sCoduriDeviz, conn0, sqlTrans2)
            sqlTrans2.Commit()
        Finally
            Try
                sqlTrans2.Rollback()
            Catch
            End Try
            conn0.Close()
        End Try

        ' Fill opens the closed conn0 itself and closes it again. The timeout is ten minutes, in
        ' seconds.
        adapter0 = New Data.SqlClient.SqlDataAdapter("", conn0)
        adapter0.SelectCommand.CommandText = sCmdSql_SpecificatiiArticol
        adapter0.SelectCommand.CommandTimeout = 10 * 60

        adapter0.Fill(_DSRap.Tabel_C8)
        ' The expressions must exist before SetareAlteUtilaje and the value sort, because both
        ' read PretTotal.
        setExpressions_Tabel_C8(linieOptiuni)

        ' generare alte utilaje 
        SetareAlteUtilaje(linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Afiseaza, linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Ponder)

        ' sortare dupa valoarea totala
        If linieOptiuni.Sortare_resurse_Camp = "Valoare totala" Then

            ' Copy keeps the schema and expressions. Clearing the table and then importing the
            ' rows in PretTotal order rebuilds it in that order.
            Dim tabelTemporar As DSRapoarte.Tabel_C8DataTable
            tabelTemporar = _DSRap.Tabel_C8.Copy
            _DSRap.Tabel_C8.Clear()
            _DSRap.Tabel_C8.AcceptChanges()
            For Each rowTemp As DSRapoarte.Tabel_C8Row In tabelTemporar.Select("", "PretTotal" + IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString)
                _DSRap.Tabel_C8.ImportRow(rowTemp)
            Next
        End If
        ' The command timeout reuses the connection timeout, in seconds.
        Dim cmd As SqlCommand = New SqlCommand("", conn0)
        cmd.CommandTimeout = conn0.ConnectionTimeout
        Fill_AntetRaport(cmd, linieOptiuni)
        Fill_ElementeAntet(cmd, linieOptiuni)
    End Sub

    ''' <summary>
    ''' Merges rows that share Simbol and Denumire into the first row met in Denumire order, keeping
    ''' quantity-weighted prices. Example: quantity 2 with PretTotal 20 plus quantity 3 with
    ''' PretTotal 60 gives quantity 5 and PretUnitar 16, so the PretTotal expression still gives 80.
    ''' </summary>
    Private Sub setPretMediuPonderat_Uti()
        Dim cantitate As Decimal
        Dim pretTotal As Decimal
        Dim pretUnitarCuSporDeviz As Decimal
        Dim pretUnitarCuRecap As Decimal
        Dim sumaEsteIncrementala As Boolean

        For Each row As DSRapoarte.Tabel_C8Row In _DSRap.Tabel_C8.Select("", "Denumire")
            ' The outer array still holds rows deleted by earlier merges, so those are skipped.
            ' Select leaves deleted rows out of its results, so a row is never merged twice.
            If row.RowState <> DataRowState.Deleted Then
                pretTotal = row.PretTotal
                pretUnitarCuSporDeviz = row.Cantitate * row.PretUnitarCuSporDeviz
                pretUnitarCuRecap = row.Cantitate * row.PretUnitarCuRecap
                cantitate = row.Cantitate
                sumaEsteIncrementala = False

                ' Single quotes are doubled so the values stay valid literals in the filter.
                For Each row2 As DSRapoarte.Tabel_C8Row In _DSRap.Tabel_C8.Select("Simbol='" + Optim.getStringValue(row("Simbol")).Replace("'", "''") + "' " & _
                        " AND Denumire='" & row.Denumire.Replace("'", "''") & "' " & _
                        " AND AutoNr <> " & Optim.getIntegerValue(row("AutoNr")))

                    pretTotal += row2.PretTotal
                    pretUnitarCuSporDeviz += row2.Cantitate * row2.PretUnitarCuSporDeviz
                    pretUnitarCuRecap += row2.Cantitate * row2.PretUnitarCuRecap
                    cantitate += row2.Cantitate
                    row2.Delete()
                    sumaEsteIncrementala = True
                Next
                If sumaEsteIncrementala Then
                    row.Cantitate = cantitate
                    ' A zero total quantity divides by 1.
                    row("PretUnitar") = pretTotal / If(cantitate = 0, 1D, cantitate)
                    row("PretUnitarCuSporDeviz") = pretUnitarCuSporDeviz / If(cantitate = 0, 1D, cantitate)
                    row("PretUnitarCuRecap") = pretUnitarCuRecap / If(cantitate = 0, 1D, cantitate)
                End If
            End If
        Next
        ' Removes the merged, deleted rows for good.
        _DSRap.Tabel_C8.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Marks as AlteUtilaje the smallest rows whose running total stays within valoareCumulare
    ''' percent of the grand total. Example: total 1000 at 5% gives a limit of 50, so rows of 10, 20
    ''' and 30 have running sums 10, 30 and 60 and are flagged True, True and False.
    ''' </summary>
    Private Sub SetareAlteUtilaje(ByVal AfiseazAlteUtilaje As Boolean, ByVal valoareCumulare As Decimal)

        If AfiseazAlteUtilaje Then
            Dim sumaTotalaUtilaje As Decimal = Optim.getDecimalValue(_DSRap.Tabel_C8.Compute("SUM(PretTotal)", ""))
            Dim TempSomeColumn As Decimal = 0
            ' The expression is cleared so that each row can be written. When the option is off,
            ' the FALSE expression flags every row False.
            _DSRap.Tabel_C8.AlteUtilajeColumn.Expression = ""
            _DSRap.Tabel_C8.AlteUtilajeColumn.ReadOnly = False
            ' Rows with zero PretTotal are left out and keep their current value.
            For Each linie As DSRapoarte.Tabel_C8Row In _DSRap.Tabel_C8.Select("PretTotal>0 OR PretTotal<0", "PretTotal ASC")
                TempSomeColumn += linie.PretTotal
                If TempSomeColumn > ((valoareCumulare / 100) * sumaTotalaUtilaje) Then linie.AlteUtilaje = False Else linie.AlteUtilaje = True
            Next
        Else
            _DSRap.Tabel_C8.AlteUtilajeColumn.Expression = "FALSE"
        End If
    End Sub

    ''' <summary>
    ''' MonedaRaport becomes a quoted literal with its quotes doubled. PretTotal is
    ''' PretUnitar*Cantitate, and codEx shows a space when Simbol is null.
    ''' </summary>
    Private Sub setExpressions_Tabel_C8(ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        ' The report price equals PretUnitar, already in the report currency, which is the label.
        _DSRap.Tabel_C8.PretMonedaRaportColumn.Expression = "PretUnitar"
        _DSRap.Tabel_C8.MonedaRaportColumn.Expression = "'" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "'"
        _DSRap.Tabel_C8.PretTotalColumn.Expression = "PretMonedaRaport*Cantitate"
        _DSRap.Tabel_C8.codExColumn.Expression = "IIF(Simbol IS NULL, ' ', Simbol)"
    End Sub

    ''' <summary>
    ''' Returns a prepared crr9 report, or Nothing when Tabel_C9 is empty and the extract without
    ''' resources is not requested.
    ''' </summary>
    Private ReadOnly Property getC9() As Object
        Get
            ' At least one options row must exist, or indexing the result fails.
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            fill_C9(linieOptiuni)
            If _DSRap.Tabel_C9.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare Then
                ' A blank row lets the report still print its header and signatures when there are
                ' no resources.
                If _DSRap.Tabel_C9.Count = 0 Then
                    Dim linieRow As DataRow
                    linieRow = _DSRap.Tabel_C9.NewRow
                    linieRow("Denumire") = ""
                    _DSRap.Tabel_C9.Rows.Add(linieRow)
                End If
                Dim rappC9 As New crr9
                formatareIdentificatorAntet("Portret", "", "C9", linieOptiuni, rappC9)
                formatareIdentificatorFooter("Portret", "", "C9", linieOptiuni, rappC9)
                incarcaPozeImaginiInRapoarte(False, linieOptiuni, rappC9.sectiunePozaStampilaTrial.ReportObjects(0), rappC9.spatiuStampila)
                formatareCuloareLiniiRaport(rappC9.ReportDefinition.Sections, rappC9.Subreports, linieOptiuni.Culoare_linii_tabel)
                formatareCuloareLiniiSubraport(rappC9.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rappC9.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(rappC9.ReportDefinition.Sections, rappC9.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)
                ' Decont codes take the title from the options. Otherwise "co" is tested before
                ' "cp" in RaportDeschis, and neither gives an empty title.
                If _coduriDecont.Length > 0 Then setTitluRaport(9, vbCrLf + linieOptiuni.TitluRaport, linieOptiuni) _
                Else If linieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then setTitluRaport(9, vbCrLf + "cumulat pe obiect", linieOptiuni) _
                Else If linieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then setTitluRaport(9, vbCrLf + "cumulat pe proiect", linieOptiuni) _
                     Else setTitluRaport(9, "", linieOptiuni)
                ' The whole dataset is bound, not only Tabel_C9.
                rappC9.SetDataSource(_DSRap)
                Return rappC9
            End If
            Return Nothing
        End Get
    End Property
End Class
