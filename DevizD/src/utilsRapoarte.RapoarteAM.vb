' Builds the Crystal Reports for the AM variants: C7AM, C8AM and C9AM over resource rows of type
' 2, 3 and 4, plus the F4 and F5 sheets. Each getter takes the first OptiuniRaportare row and
' changes it in place. It then calls its fill routine, which loads one table of the shared _DSRap
' dataset from the estimate-body SQL that utilEdDev returns, joined to Resursa or GrupResursa, and
' adds header data. If rows exist, the getter creates the report, applies orientation,
' identifiers, images, line colours and fonts, and binds _DSRap last; otherwise it returns
' Nothing. Option Compare Text makes every string comparison here case-insensitive, including the
' "Landscape" test and the transport-option test.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte

#Region " Variabile / Proprietati "

#End Region

#Region " Raport C7AM "
    ''' <summary>
    ''' Fills Tabel_C7 with one row per group, plus the header tables. The group key is codGrup1,
    ''' the name expression and UM. Rows of the estimate body with Tip=2 are matched to Resursa on
    ''' type, resource code and estimate code. The same options row is also stamped with the
    ''' estimate date read from Structura.
    ''' </summary>
    Private Sub FILL_C7AM(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim cmdRap As SqlClient.SqlCommand
        Dim adpRap As SqlClient.SqlDataAdapter

        ' This is the column handed to getDenumireManoperaCategoriiMeserii for the name, the
        ' grouping and the ordering. Because it equals the argument used for Termen, Denumire and
        ' Termen come out of the same expression.
        Dim dateCatMeserii As String = "R.DenumireAlternativa"

        Dim Conn As New SqlClient.SqlConnection(_DataBaseConnectionString)
        'se incarca data intocmirii devizului intr-o proprietate care se va aduce la toate 11 rapoartele; 
        linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, Conn))

        cmdRap = New SqlClient.SqlCommand("", Conn)
        ' CommandTimeout and ConnectionTimeout are both in seconds, so queries get the same limit
        ' that the connection string sets for connecting.
        cmdRap.CommandTimeout = Conn.ConnectionTimeout

        Dim sqlScorp As String
        Dim TabelScorpDeviz As String = ""
        Dim LucrariSauCentralizatoare As Boolean = True

        TabelScorpDeviz = ""

        ' The returned SQL is used below as the derived table CD. The queries rely on it exposing
        ' Tip, codResursa, codDeviz, Cantitate and the SporDB columns.
        sqlScorp = utilEdDev.getSQLSCorpDeviz(getCoduriDeviz(), TabelScorpDeviz, "NULL", "")

        adpRap = New SqlClient.SqlDataAdapter(cmdRap)
        ' Grouping is not by codResursa or Simbol, so resources sharing codGrup1, name and UM
        ' merge into one row that carries the largest code and symbol. Quantities add the
        ' percentage uplift: Cantitate 10 with SporDB2 5 gives 10*(1+5/100)=10.5, and a null
        ' SporDB2 counts as 0.
        adpRap.SelectCommand.CommandText = "   SELECT MAX(R.codResursa) AS codResursa, MAX(R.Simbol) AS Simbol, " & _
            vbCrLf & "       SUM(Cantitate*(1+ISNULL(SporDB2,0)/100)) AS Cantitate, " & _
            vbCrLf & "       R.codGrup1, " & _
            vbCrLf & "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, dateCatMeserii) & " AS Denumire, " & _
            vbCrLf & "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, "R.DenumireAlternativa") & " AS Termen, " & _
            vbCrLf & "       R.UM" & _
            vbCrLf & "   FROM (" & sqlScorp & ") AS CD" & _
            vbCrLf & "	    INNER JOIN Resursa R" & _
            vbCrLf & "	         ON CD.Tip=R.Tip" & _
            vbCrLf & "	        AND CD.codResursa=R.codResursa " & _
            vbCrLf & "	        AND CD.codDeviz=R.codDeviz " & _
            vbCrLf & "   WHERE CD.Tip=2" & _
            vbCrLf & "   GROUP BY " & _
            vbCrLf & "       R.codGrup1, " & _
            vbCrLf & "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, dateCatMeserii) & ", " & _
            vbCrLf & "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, dateCatMeserii) & ", " & _
            vbCrLf & "       R.UM" & _
            vbCrLf & "   ORDER BY " & getDenumireManoperaCategoriiMeserii(linieOptiuni, "R.DenumireAlternativa")

        ' Fill appends rows, so clearing first stops a repeated call from stacking a second copy
        ' of the results onto the first.
        _DSRap.Tabel_C7.Clear()
        adpRap.Fill(_DSRap.Tabel_C7)

        ' The computed columns are set after the fill. They are evaluated from the loaded Simbol
        ' and codGrup1 values.
        setExpressions_Tabel_C7AM()

        'Fiecare rand din Tabel_C7 trebuie sa aiba un Antet
        Fill_AntetRaport(cmdRap, linieOptiuni)

        ' Both header fills reuse cmdRap and its connection, so they run after the main query has
        ' finished with the adapter.
        Fill_ElementeAntet(cmdRap, linieOptiuni)

    End Sub

    ''' <summary>
    ''' A null Simbol is shown as a single space rather than left empty. codCOR simply mirrors
    ''' codGrup1.
    ''' </summary>
    Private Sub setExpressions_Tabel_C7AM()
        _DSRap.Tabel_C7.codAfisatColumn.Expression = "IIF(Simbol IS NULL, ' ', Simbol)"
        _DSRap.Tabel_C7.codCORColumn.Expression = "codGrup1"
    End Sub

    ''' <summary>
    ''' Returns the C8AM report, or Nothing when Tabel_C8 is empty and the option to print an empty
    ''' extract with header and signatures is off. Select()(0) requires OptiuniRaportare to hold at
    ''' least one row.
    ''' </summary>
    Private ReadOnly Property getC8AM() As crr8AM
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow
            linieOptiuni = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
            linieOptiuni.Curs_euro_Afisare = False

            FILL_C8AM(linieOptiuni)

            ' An empty table still produces a report when the empty-extract option is on.
            If _DSRap.Tabel_C8.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare = True Then
                If _DSRap.Tabel_C8.Count = 0 Then
                    Dim rndNou As DataRow
                    rndNou = _DSRap.Tabel_C8.NewRow()
                    ' A single placeholder row with an empty Denumire gives the report one record,
                    ' so the header and signature sections still render.
                    rndNou("Denumire") = ""
                    _DSRap.Tabel_C8.Rows.Add(rndNou)
                End If
                Dim rpt068 As New crr8AM
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    rpt068.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    ' Width in twips handed to formatsectiuneRaport for every main-report section
                    ' when the page is landscape. Portrait keeps the layout as designed.
                    Dim totalWidthTwips As Integer = 4989
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rpt068.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, totalWidthTwips)
                    Next
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C8AM", linieOptiuni, rpt068)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C8AM", linieOptiuni, rpt068)
                Else
                    rpt068.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C8AM", linieOptiuni, rpt068)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C8AM", linieOptiuni, rpt068)
                End If

                ' Passes the first object of the trial stamp section and the stamp area, with a
                ' flag telling whether the page is landscape.
                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, rpt068.sectiunePozaStampilaTrial.ReportObjects(0), rpt068.spatiuStampila)

                formatareCuloareLiniiRaport(rpt068.ReportDefinition.Sections, rpt068.Subreports, linieOptiuni.Culoare_linii_tabel)

                ' All four identifier subreports are recoloured whatever the orientation, so each
                ' name must exist in the report's Subreports collection.
                formatareCuloareLiniiSubraport(rpt068.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt068.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)

                formatareCuloareLiniiSubraport(rpt068.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt068.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(rpt068.ReportDefinition.Sections, rpt068.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                '17.10.2007 -asignarea sursei de date pentru raport
                rpt068.SetDataSource(_DSRap)

                ' The data source is bound only after all formatting, so the report returned is
                ' ready to display.
                Return rpt068
            Else
                Return Nothing
            End If

        End Get
    End Property

    ''' <summary>
    ''' Same steps as FILL_C7AM, but for Tip=3 rows with the SporDB3 uplift. It groups by codResursa
    ''' and Simbol, so each resource keeps its own row and no MAX is needed.
    ''' </summary>
    Private Sub FILL_C8AM(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim cmdRap As SqlClient.SqlCommand
        Dim adpRap As SqlClient.SqlDataAdapter

        ' Appended after "ORDER BY R.", so it must name a Resursa column.
        Dim denResursa As String = "DenumireAlternativa"

        Dim Conn As New SqlClient.SqlConnection(_DataBaseConnectionString)
        'se incarca data intocmirii devizului intr-o proprietate care se va aduce la toate 11 rapoartele; 
        linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, Conn))

        cmdRap = New SqlClient.SqlCommand("", Conn)
        cmdRap.CommandTimeout = Conn.ConnectionTimeout

        Dim sqlScorp As String
        Dim TabelScorpDeviz As String = ""
        Dim LucrariSauCentralizatoare As Boolean = True

        TabelScorpDeviz = ""

        sqlScorp = utilEdDev.getSQLSCorpDeviz(getCoduriDeviz(), TabelScorpDeviz, "NULL", "")

        adpRap = New SqlClient.SqlDataAdapter(cmdRap)
        ' Example: two body rows for one resource with Cantitate 4 and 6 and SporDB3 10 give
        ' 4*1.1+6*1.1=11.
        adpRap.SelectCommand.CommandText = "   SELECT R.codResursa, R.Simbol, " & _
         vbCrLf & "       SUM(Cantitate*(1+ISNULL(SporDB3,0)/100)) AS Cantitate, " & _
         vbCrLf & "       R.Denumire AS Denumire, " & _
         vbCrLf & "       R.DenumireAlternativa AS Termen, " & _
         vbCrLf & "       R.UM" & _
         vbCrLf & "   FROM (" & sqlScorp & ") AS CD" & _
         vbCrLf & "	    INNER JOIN Resursa R" & _
         vbCrLf & "	         ON CD.Tip=R.Tip" & _
         vbCrLf & "	        AND CD.codResursa=R.codResursa " & _
         vbCrLf & "	        AND CD.codDeviz=R.codDeviz " & _
         vbCrLf & "   WHERE CD.Tip=3" & _
         vbCrLf & "   GROUP BY R.codResursa, R.Simbol, " & _
         vbCrLf & "       R.Denumire, " & _
         vbCrLf & "       R.DenumireAlternativa, " & _
         vbCrLf & "       R.UM" & _
         vbCrLf & "   ORDER BY R." & denResursa

        _DSRap.Tabel_C8.Clear()
        adpRap.Fill(_DSRap.Tabel_C8)

        setExpressions_Tabel_C8AM()

        'Fiecare rand din Tabel_C8 trebuie sa aiba un Antet
        Fill_AntetRaport(cmdRap, linieOptiuni)

        Fill_ElementeAntet(cmdRap, linieOptiuni)

    End Sub

    ''' <summary>
    ''' Gives codEx the symbol, or a single space when Simbol is null.
    ''' </summary>
    Private Sub setExpressions_Tabel_C8AM()
        _DSRap.Tabel_C8.codExColumn.Expression = "IIF(Simbol IS NULL, ' ', Simbol)"
    End Sub

    ''' <summary>
    ''' Same flow as getC8AM, driven by Tabel_C9 and FILL_C9AM.
    ''' </summary>
    Private ReadOnly Property getC9AM() As crr9AM
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow
            linieOptiuni = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
            linieOptiuni.Curs_euro_Afisare = False

            FILL_C9AM(linieOptiuni)

            If _DSRap.Tabel_C9.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare = True Then
                If _DSRap.Tabel_C9.Count = 0 Then
                    Dim rndNou As DataRow
                    rndNou = _DSRap.Tabel_C9.NewRow()
                    rndNou("Denumire") = ""
                    _DSRap.Tabel_C9.Rows.Add(rndNou)

                End If
                Dim rpt075 As New crr9AM
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    rpt075.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    Dim totalWidthTwips As Integer = 4989
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rpt075.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, totalWidthTwips)
                    Next
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C9AM", linieOptiuni, rpt075)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C9AM", linieOptiuni, rpt075)
                Else
                    rpt075.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C9AM", linieOptiuni, rpt075)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C9AM", linieOptiuni, rpt075)
                End If

                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, rpt075.sectiunePozaStampilaTrial.ReportObjects(0), rpt075.spatiuStampila)

                formatareCuloareLiniiRaport(rpt075.ReportDefinition.Sections, rpt075.Subreports, linieOptiuni.Culoare_linii_tabel)

                formatareCuloareLiniiSubraport(rpt075.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt075.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)

                formatareCuloareLiniiSubraport(rpt075.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt075.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(rpt075.ReportDefinition.Sections, rpt075.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                rpt075.SetDataSource(_DSRap)

                Return rpt075
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Fills Tabel_C9 with Tip=4 rows grouped by their GrupResursa entry. It then corrects distance
    ''' and operating hours for road transport symbols (TRA) when the options row asks for real
    ''' kilometres and hours. The header tables are filled at the end.
    ''' </summary>
    Private Sub FILL_C9AM(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim cmdRap As SqlClient.SqlCommand
        Dim adpRap As SqlClient.SqlDataAdapter

        Dim denMasina As String = "DenumireAlternativa"

        Dim codDeviz As String = Me.getCoduriDeviz

        Dim TabelScorpDeviz As String = ""

        Dim sqlScorp As String = utilEdDev.getSQLSCorpDeviz(codDeviz, TabelScorpDeviz, "NULL", "")

        ' The branches are tested in order, so TRB22 must come before the wider TRB pattern. With
        ' TRB checked first, TRB22 symbols would be labelled as manual transport.
        Dim expOreFunctionare As String = _
              "   CASE WHEN GR.Simbol LIKE 'TRB22%'" & _
              vbCrLf & "   THEN 'Transport mecanic'" & _
              vbCrLf & "   ELSE" & _
              vbCrLf & "       CASE WHEN GR.Simbol LIKE 'TRB%'" & _
              vbCrLf & "       THEN 'Transport manual'" & _
              vbCrLf & "       ELSE" & _
              vbCrLf & "           CASE WHEN GR.Simbol LIKE 'TRI%'" & _
              vbCrLf & "           THEN 'Transport manual'" & _
              vbCrLf & "           ELSE" & _
              vbCrLf & "               CASE WHEN GR.Simbol LIKE 'TRA%'" & _
              vbCrLf & "               THEN 'Transport rutier'" & _
              vbCrLf & "               ELSE ''" & _
              vbCrLf & "               END" & _
              vbCrLf & "           END" & _
              vbCrLf & "       END" & _
              vbCrLf & "   END"

        Dim Conn As New SqlClient.SqlConnection(_DataBaseConnectionString)
        'se incarca data intocmirii devizului intr-o proprietate care se va aduce la toate 11 rapoartele; 
        linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, Conn))

        ' The connection is opened explicitly here, unlike in the other fills, and a transaction
        ' is begun on it.
        Conn.Open()
        Dim tranzactie As SqlClient.SqlTransaction = Conn.BeginTransaction()
        ' SqlClient rejects a command on a connection with a pending local transaction unless the
        ' command is given that transaction.
        cmdRap = New SqlClient.SqlCommand("", Conn, tranzactie)

        cmdRap.CommandTimeout = Conn.ConnectionTimeout

        adpRap = New SqlClient.SqlDataAdapter(cmdRap)

        Dim sqlTransport As String

        ' The table is cleared outside the Try, so a failing query leaves it empty while the
        ' exception still propagates after the Finally.
        _DSRap.Tabel_C9.Clear()
        Try
            ' Each body row's uplifted quantity is divided by CD.cntDB before summing. Operating
            ' hours are distance over 50: a DistantaParcursa of 100 gives 2.
            sqlTransport = "   SELECT GR.Simbol, " & _
            vbCrLf & "       SUM(CD.Cantitate*(1+ISNULL(SporDB4,0)/100)/CD.cntDB) AS Cantitate, " & _
            vbCrLf & "       GR.Denumire AS Denumire, GR.DenumireAlternativa AS Termen, " & _
            vbCrLf & "       GR.UM, GR.DistantaParcursa AS Distanta, GR.DistantaParcursa/50 AS OreFunctionare, " & _
            vbCrLf & "       " & expOreFunctionare & " AS TipTransport " & _
            vbCrLf & "   FROM (" & sqlScorp & ") AS CD " & _
            vbCrLf & "	    INNER JOIN Resursa R" & _
            vbCrLf & "	         ON CD.Tip        = R.Tip" & _
            vbCrLf & "	        AND CD.codResursa = R.codResursa " & _
            vbCrLf & "	        AND CD.codDeviz   = R.codDeviz" & _
            vbCrLf & "       INNER JOIN Deviz D" & _
            vbCrLf & "	         ON R.codDeviz  = D.codDeviz" & _
            vbCrLf & "       INNER JOIN GrupResursa GR" & _
            vbCrLf & "	         ON GR.codGrupResursa = CD.codGrupResursa" & _
            vbCrLf & "	        AND GR.PozitieInDeviz = CD.Poz_0" & _
            vbCrLf & "	        AND GR.codDeviz       = CD.codDeviz" & _
            vbCrLf & "   WHERE CD.Tip=4" & _
            vbCrLf & "   GROUP BY GR.Simbol, " & _
            vbCrLf & "       GR.Denumire, GR.DenumireAlternativa, " & _
            vbCrLf & "       GR.UM, GR.DistantaParcursa" & _
            vbCrLf & "   ORDER BY GR." & denMasina

            adpRap.SelectCommand.CommandText = sqlTransport
            adpRap.Fill(_DSRap.Tabel_C9)

            Dim rndDate As DataRow
            ' Only road transport rows are revised. Every other row keeps the distance and hours
            ' computed in SQL.
            For Each rndDate In _DSRap.Tabel_C9.Select("Simbol LIKE 'TRA%'")
                Dim simbol As String = rndDate("Simbol").ToString()
                ' The last three characters of the symbol, with any "P" removed, carry the
                ' distance code. Symbols matching TRA% have at least three characters, so
                ' Substring does not throw.
                Dim rutierNormativ As String = simbol.Substring(simbol.Length - 3)
                rutierNormativ = rutierNormativ.Replace("P", "")

                Dim zonaNormStr As Integer = 0
                Dim OreFunctDistanta As Decimal = 1
                ' Under any other option value the parsing is skipped, and the row gets Distanta 1
                ' and OreFunctionare 1/50=0.02 below.
                If linieOptiuni("Km/Ore_functionare_transport_TRA").ToString() = "km reali/ore reale" Then
                    ' Three digits are read as tenths: a symbol ending in 125 gives Distanta 12.5
                    ' and OreFunctionare 0.25. A zero code skips the row, which then keeps its SQL
                    ' values.
                    If Integer.TryParse(rutierNormativ, zonaNormStr) AndAlso rutierNormativ.Length = 3 Then '3 cifre
                        If zonaNormStr = 0 Then
                            zonaNormStr = 001
                            Continue For
                        Else
                            OreFunctDistanta = zonaNormStr / 10
                        End If
                    ElseIf Integer.TryParse(rutierNormativ, zonaNormStr) AndAlso rutierNormativ.Length = 2 Then
                        If zonaNormStr = 0 Then
                            zonaNormStr = 01
                            Continue For
                        Else
                            OreFunctDistanta = zonaNormStr
                        End If
                    ElseIf Integer.TryParse(rutierNormativ.Substring(1), zonaNormStr) Then
                        OreFunctDistanta = zonaNormStr
                    Else
                        Continue For
                    End If
                End If
                rndDate("Distanta") = OreFunctDistanta
                rndDate("OreFunctionare") = OreFunctDistanta / 50
            Next
        Finally
            ' The transaction only wraps reads, so rolling it back always discards nothing. Any
            ' rollback error is swallowed so the connection still gets closed.
            Try
                tranzactie.Rollback()
            Catch

            End Try
            Conn.Close()
        End Try

        ' Runs only when the Try block completed. The header fills then reuse cmdRap after the
        ' connection was closed.
        setExpressions_Tabel_C9AM()

        'Fiecare rand din Tabel_C9 trebuie sa aiba un Antet
        Fill_AntetRaport(cmdRap, linieOptiuni)

        Fill_ElementeAntet(cmdRap, linieOptiuni)
    End Sub

    ''' <summary>
    ''' Greutate simply mirrors the summed quantity.
    ''' </summary>
    Private Sub setExpressions_Tabel_C9AM()
        _DSRap.Tabel_C9.GreutateColumn.Expression = "Cantitate"
    End Sub

    ''' <summary>
    ''' Builds the F4 sheet from Tabel_C11 using the crr11 layout. It returns Nothing when FILL_C11
    ''' loads no rows. The property has no As clause, so it returns Object.
    ''' </summary>
    Private ReadOnly Property getF4AM()
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow
            ' Uses Rows(0) instead of Select()(0); both need at least one options row.
            linieOptiuni = CType(_DSRap.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow)
            FILL_C11(linieOptiuni)
            ' These flags are set after FILL_C11, so that fill still sees their previous values;
            ' only the formatting below and the bound data see "F4" and TipAM.
            linieOptiuni.RaportDeschis = "F4"
            linieOptiuni.TipAM = True
            If _DSRap.Tabel_C11.Count > 0 Then
                Dim rptF4 As New crr11

                ' Always landscape with the "mare" identifier, whatever Orientare_Tip says. Only
                ' the landscape identifier subreports are recoloured.
                formatareIdentificatorAntet("Landscape", "mare", "C11", linieOptiuni, rptF4)
                formatareIdentificatorFooter("Landscape", "mare", "C11", linieOptiuni, rptF4)
                incarcaPozeImaginiInRapoarte(True, linieOptiuni, rptF4.sectiunePozaStampilaTrial.ReportObjects(0), rptF4.spatiuStampila)

                formatareCuloareLiniiRaport(rptF4.ReportDefinition.Sections, rptF4.Subreports, linieOptiuni.Culoare_linii_tabel)
                'CU EXCEPTIA CULORII LINIILOR TABELULUI PENTRU LANDSCAPE - SE APLICA LA ORICE IDENTIFICATOR - CULOAREA TOTALURILOR
                formatareCuloareLiniiSubraport(rptF4.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rptF4.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(rptF4.ReportDefinition.Sections, rptF4.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                setTitluRaport(56, "", linieOptiuni)

                rptF4.SetDataSource(_DSRap)
                Return rptF4
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds the F5 technical sheet from FisaTehnica using crr10, or returns Nothing when fillC10
    ''' loads no rows.
    ''' </summary>
    Private ReadOnly Property getF5AM()
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow
            linieOptiuni = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

            fillC10(linieOptiuni)

            If _DSRap.FisaTehnica.Count > 0 Then
                ' The title and report marker are written into the options row only when there is
                ' data, so an empty result leaves them untouched.
                linieOptiuni.Denumire_Raport_Afisata = "FISA TEHNICA Nr.  ......."
                linieOptiuni.RaportDeschis = "F5"
                Dim rpt089 As New crr10
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    rpt089.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    ' Here the landscape width is 4964 twips. It is applied to every subreport's
                    ' sections as well as the main report's.
                    Dim totalWidthTwips As Integer = 4964
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rpt089.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, totalWidthTwips)
                    Next
                    For Each subrp As CrystalDecisions.CrystalReports.Engine.ReportDocument In rpt089.Subreports
                        For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In subrp.ReportDefinition.Sections
                            formatsectiuneRaport(sectiune, totalWidthTwips)
                        Next
                    Next
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C10", linieOptiuni, rpt089)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C10", linieOptiuni, rpt089)
                Else
                    rpt089.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    ' Portrait passes an empty size argument where landscape passes "mixt".
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "", "C10", linieOptiuni, rpt089)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "", "C10", linieOptiuni, rpt089)
                End If

                ' Nothing is passed for the trial stamp object; only the stamp area is handed
                ' over.
                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, Nothing, rpt089.spatiuStampila)

                formatareCuloareLiniiRaport(rpt089.ReportDefinition.Sections, rpt089.Subreports, linieOptiuni.Culoare_linii_tabel)

                formatareCuloareLiniiSubraport(rpt089.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt089.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt089.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt089.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(rpt089.ReportDefinition.Sections, rpt089.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                rpt089.SetDataSource(_DSRap)
                Return rpt089
            End If

            Return Nothing
        End Get
    End Property

#End Region

End Class
