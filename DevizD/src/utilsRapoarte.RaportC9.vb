' Builds report C9, a list of transport costs, by filling Tabel_C9 from several SQL queries that
' run on one connection inside one transaction. The queries cover TRA transport articles, XA
' transport differences, freight priced per resource and site transport. Each query is assembled
' as text from shared expression strings: a base unit price, a price with the estimate's
' surcharge, a price with the six recap transport indices, and a quantity. These strings are
' rebuilt before each query, so their order of assignment matters. When decont codes are present,
' every table name and quantity expression switches to its decont counterpart. After the queries,
' rows are adjusted in memory, the transaction is rolled back, and the table may be re-sorted.
' Option Compare Text makes the string tests against option values case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte
    ''' <summary>
    ''' Fills _DSRap.Tabel_C9 for the given options and writes TVA and Data_intocmirii back into
    ''' linieOptiuni, which is why it is passed ByRef. Report rows are appended in a fixed sequence:
    ''' TRA, XA, freight, then site transport. The in-memory fixes for TRA rows run before the
    ''' freight and site rows exist, so they touch only the rows loaded by then.
    ''' </summary>
    Public Sub fill_C9(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim cn As New SqlClient.SqlConnection(_DataBaseConnectionString)
        Dim AdaptorLinii As SqlClient.SqlDataAdapter
        Dim comanda As SqlClient.SqlCommand

        ' The estimate codes are fetched once and reused for the recalculation calls and for the
        ' body query below.
        Dim coduriDeviz As String = getCoduriDeviz()
        Dim _SQLSDenumireResursa As String
        Dim _SQLSExprPretUnitar, _SQLSExprPretUnitarRighta, _SQLSExprPretUnitarStandard, _SQLSExprPretUnitarAutoDivers, _SQLSExprPretUnitarSantier As String
        Dim _strSQLSPretUnitarSantier As String
        Dim _SQLSExprCantitate, _SQLSExprCantitateTransport As String
        Dim _SQLSTabelaDeviz, _SQLSTabelaRecapitulatieDeviz, _SQLSTabelaGrupResursaDeviz, _SQLSTabelaLGRR As String
        Dim strSQLSAdresaResursa As String
        Dim _PreturiInclusiveSporuri_consum, _PreturiInclusiveSporuri_pret As Boolean
        Dim _luareInCalculRecapitulatieDistribuita, _luareInCalculRecapitulatieDistribuitaAuto, _luareInCalculRecapitulatieDistinct As Boolean
        Dim strSQLS As String
        ' Subquery text that every query below embeds as the derived table CD. It is built once,
        ' before the connection opens, from the estimate and decont codes.
        Dim _SQLSCorpDeviz As String = utilEdDev.getSQLSCorpDeviz(coduriDeviz, _coduriDecont, "NULL", "")

        ' When _DezactiveazaOptiuneIncludeSporuriArticol is set, both flags are forced to True
        ' whatever the display options say, so consumption and price surcharges are folded into
        ' the expressions.
        _PreturiInclusiveSporuri_consum = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_consum_Afisare
        _PreturiInclusiveSporuri_pret = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_pret_Afisare
        ' With Option Compare Text, a Recapitulatie_Tip of "distribuita" also matches. When it
        ' matches, both Distribuita flags are True and the later assignment in each block wins.
        _luareInCalculRecapitulatieDistribuita = linieOptiuni.Recapitulatie_Tip = "Distribuita"
        _luareInCalculRecapitulatieDistribuitaAuto = linieOptiuni.Recapitulatie_Tip = "Distribuita"
        _luareInCalculRecapitulatieDistinct = linieOptiuni.Recapitulatie_Tip = "Distinct"

        ' In decont mode, TVA is the largest Tva over the selected deconts and the drafting date
        ' is the latest Structura date among their structures. Otherwise only the date is read,
        ' from _codStructura. These scalar reads run before cn.Open, so they rely on
        ' utilDB.executeScalar to manage the connection itself.
        If _coduriDecont.Length > 0 Then
            linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Tva) FROM Link_Decont_Deviz WHERE codDecont IN(" & _coduriDecont & ")", cn), 24D)
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", cn))
        Else
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & CStr(_codStructura), cn))
        End If

        ' Defaults for estimate mode: a single Cantitate column and the plain estimate tables. The
        ' decont branch below replaces all of these together, so any new table name must be
        ' switched there as well.
        _SQLSExprCantitate = "ISNULL(CD.Cantitate,0)"
        _SQLSDenumireResursa = "Resursa"
        _SQLSTabelaDeviz = "Deviz"
        _SQLSTabelaRecapitulatieDeviz = "Recapitulatie"
        _SQLSTabelaGrupResursaDeviz = "GrupResursa"
        _SQLSTabelaLGRR = "Link_GrupResursa_Resursa"

        ' In decont mode, quantity is the sum of every column returned by getColoaneCantitati. A
        ' resource whose UM is '%' has each column scaled by Ofertat/OfeDB, and counts as 0 when
        ' Ofertat is 0 or NULL. For example, a column value of 4 with OfeDB 200 and Ofertat 50
        ' gives 4/200*50 = 1. The expression refers to R.UM, so it is valid only in queries that
        ' join the resource table as R.
        If _coduriDecont.Length > 0 Then
            _SQLSExprCantitate = ""
            For Each _CampCantitati As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(linieOptiuni, _codStructura)
                If _SQLSExprCantitate.Length > 0 Then
                    _SQLSExprCantitate &= "+"
                End If
                _SQLSExprCantitate &= "CASE WHEN  R.UM<>'%'      THEN  ISNULL(CD." & _CampCantitati.ToString & ",0)     ELSE (CASE WHEN ISNULL(CD.Ofertat,0)<>0 AND R.UM='%'                 THEN ISNULL(CD." & _CampCantitati.ToString & ",0)/CD.OfeDB * CD.Ofertat                 ELSE 0 END) END"
            Next

            _SQLSDenumireResursa = "ResursaDecont"
            _SQLSTabelaDeviz = "Link_Decont_Deviz"
            _SQLSTabelaRecapitulatieDeviz = "RecapitulatieDecont"
            _SQLSTabelaGrupResursaDeviz = "GrupResursaDecont"
            _SQLSTabelaLGRR = "Link_GrupResursaDecont_ResursaDecont"
        End If

        ' The AutoNr column is added only once per table instance. It numbers rows from 0 in the
        ' order they are added, which follows the order of the Fill calls below.
        If Not _DSRap.Tabel_C9.Columns.Contains("AutoNr") Then
            Dim dc As New DataColumn("AutoNr")
            dc.AutoIncrement = True
            dc.AutoIncrementSeed = 0
            dc.AutoIncrementStep = 1
            _DSRap.Tabel_C9.Columns.Add(dc)
        End If

        ' Every command below runs on this one transaction. The Finally block rolls it back, so
        ' whatever the recalculation helpers write through it is discarded after the report
        ' queries have read it.
        cn.Open()
        Dim tranz As SqlTransaction = cn.BeginTransaction()
        comanda = New SqlCommand("", cn, tranz)
        ' The timeout is 600 seconds, because the generated queries nest the body subquery and can
        ' aggregate over large estimates.
        comanda.CommandTimeout = 600
        AdaptorLinii = New SqlClient.SqlDataAdapter(comanda)
        ' The table is cleared once here, and each later Fill appends to it. Columns that a query
        ' does not return stay NULL in its rows; for example, freight and site rows have no
        ' Simbol.
        _DSRap.Tabel_C9.Clear()

        Try
            ' The estimates are recalculated through comanda, and therefore inside the
            ' transaction, only when SetareArticoleBP returns True.
            If SetareArticoleBP(linieOptiuni, _coduriDecont, coduriDeviz, cn, tranz) Then
                utilCalculDecontDeviz.CalculareDevize(coduriDeviz, comanda, False)
            End If

            If _coduriDecont.Length > 0 Then
                ' Deconts are recalculated with settlement prices before the first pass. The same
                ' call is repeated before the XA pass further down.
                utilCalculDecontDeviz.CalculareDeconturi(cn, tranz, _coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Decontare, True)
            End If

            'Transport materiale in extrase si masini din categoria altele
            For Each _CampCantitati As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(cn, tranz, linieOptiuni, _codStructura)
                ' In decont mode, ModificCantitateDecont is called with the current quantity
                ' column before that column's query runs, within the same transaction.
                If _coduriDecont.Length > 0 Then
                    utilCalculDecontDeviz.ModificCantitateDecont(_coduriDecont, coduriDeviz, _CampCantitati.ToString, utilCalculDecontDeviz.tipCantitateCalculDecont.Cantitate, cn, tranz)
                End If
                ' Option "articol" reads TRA prices from the group rows (GR) of Tip 0 articles.
                ' Any other value reads Tip 4 resources (R) and produces a single transport total
                ' per resource and price.
                If linieOptiuni.Articolele_TRA_in_extrase_reprezentate_de = "articol" Then
                    'fraht
                    _SQLSExprPretUnitarAutoDivers = "   CASE WHEN GR.Simbol LIKE 'TRB22%'   THEN 'Transport mecanic'   ELSE        CASE WHEN GR.Simbol LIKE 'TRB%'       THEN 'Transport manual'       ELSE            CASE WHEN GR.Simbol LIKE 'TRI%'           THEN 'Transport manual'           ELSE                CASE WHEN GR.Simbol LIKE 'TRA%'               THEN 'Transport rutier'               ELSE 'Transport divers'               END           END       END   END"

                    ' The base price comes from GR.<column>PretUnitarTransport, with no prefix for
                    ' the Cantitate column. It is divided by DistantaParcursa, where 0 or NULL is
                    ' treated as 1. When the report currency is not lei, it is also divided by
                    ' cursEuro, with NULL treated as 1.
                    _SQLSExprPretUnitarRighta = "(GR." & IIf(_CampCantitati = utilCalculDecontDeviz.tipCantitateCalculDecont.Cantitate, "", _CampCantitati.ToString).ToString & _
                        "PretUnitarTransport/ISNULL(CASE WHEN GR.DistantaParcursa=0 THEN NULL ELSE GR.DistantaParcursa END,1)*(1+" & _
                        IIf(_PreturiInclusiveSporuri_pret, "ISNULL(0*CD.IdxDB4,0)", 0).ToString & "/100)*" & _
                        IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "1", "1/ISNULL(D.cursEuro, 1)").ToString & ")"

                    ' The standard price adds the estimate's SporTra percentage, so 100 with
                    ' SporTra 10 gives 110.
                    _SQLSExprPretUnitarStandard = _SQLSExprPretUnitarRighta & "*(1+ISNULL(D.SporTra,0)/100)"
                    _SQLSExprPretUnitar = _SQLSExprPretUnitarStandard

                    ' Six recap factors are chained onto the price, one for each
                    ' TotalIndiciTransport_0..5, with NULL treated as 0%. For example, indices of
                    ' 10 and 5 with the rest NULL multiply the price by 1.1*1.05 = 1.155.
                    For x As Long = 0 To 5
                        _SQLSExprPretUnitar &= "*(1+ISNULL(RC.TotalIndiciTransport_" & x & ",0)/100)"
                    Next

                    ' The Righta expression feeds PretUnitarResursa and the GROUP BY. For
                    ' "Distribuita", the second assignment leaves it equal to the fully indexed
                    ' price; for any other type it stays the base price.
                    If _luareInCalculRecapitulatieDistribuita Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitarStandard
                    End If
                    If _luareInCalculRecapitulatieDistribuitaAuto Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitar
                    End If

                    _SQLSExprCantitateTransport = "ISNULL(CD." & _CampCantitati.ToString() & ",0)"
                    ' This is a quantity-weighted average of the standard price, SUM(p*q)/SUM(q),
                    ' where a zero sum divides by 1. For example, 2 units at 10 and 3 at 20 give
                    ' (20+60)/5 = 16.
                    _SQLSExprPretUnitarSantier = "SUM(" & _SQLSExprPretUnitarStandard & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END"
                    _strSQLSPretUnitarSantier = _SQLSExprPretUnitarRighta
                    strSQLSAdresaResursa = "GR.DenumireAlternativa"

                    ' The sort text becomes the ORDER BY clause. "Valoare totala" orders by the
                    ' weighted average here, and the table is re-sorted by PretTotal at the end
                    ' anyway.
                    Select Case linieOptiuni.Sortare_resurse_Camp
                        Case "Cod"
                            strSQLSAdresaResursa = "GR.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Pret unitar"
                            strSQLSAdresaResursa = "ROUND(" & _strSQLSPretUnitarSantier & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", ",6) DESC", ",6)").ToString
                        Case "Valoare totala"
                            strSQLSAdresaResursa = _SQLSExprPretUnitarSantier
                        Case Else
                            strSQLSAdresaResursa = "GR.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                    End Select

                    ' One row is produced per symbol and rounded base price, so the same TRA
                    ' symbol at two prices yields two rows. HAVING drops groups whose quantity
                    ' sums to zero. The CD-to-GR join and the D and RC joins add a codDecont
                    ' condition only in decont mode.
                    strSQLS = "   SELECT GR.Simbol, " & vbCrLf & _
                    "       SUM(" & _SQLSExprCantitateTransport & ") AS Cantitate, " & vbCrLf & _
                    "       ROUND(" & _strSQLSPretUnitarSantier & ",6) AS PretUnitarResursa, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarSantier & " AS PretUnitarCuSporDeviz, " & vbCrLf & _
                    "       SUM(  " & _SQLSExprPretUnitar & "  *" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarCuRecap  , " & vbCrLf & _
                    "       GR.DenumireAlternativa AS Denumire, " & vbCrLf & _
                    "       GR.DenumireAlternativa AS Termen, " & vbCrLf & _
                    "       GR.UM, 'lei' AS Moneda, " & vbCrLf & _
                    "       ISNULL(CASE WHEN ISNULL(GR.DistantaParcursa,1)=0 THEN NULL ELSE ISNULL(GR.DistantaParcursa,1) END,1) AS Distanta, " & vbCrLf & _
                    "       ISNULL(CASE WHEN ISNULL(GR.DistantaParcursa,1)=0 THEN NULL ELSE ISNULL(GR.DistantaParcursa,1) END,1)/50 AS OreFunctionare, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarAutoDivers & " AS TipTransport, " & vbCrLf & _
                    "       'TRA' AS Tip " & vbCrLf & _
                    "   FROM (" & _SQLSCorpDeviz & ") AS CD " & vbCrLf & _
                    vbTab & "    INNER JOIN " & _SQLSTabelaGrupResursaDeviz & " GR" & vbCrLf & _
                    vbTab & "         ON GR.codGrupResursa = CD.codGrupResursa" & vbCrLf & _
                    vbTab & "        AND GR.PozitieInDeviz = CD.Poz_0" & vbCrLf & _
                    vbTab & "        AND GR.codDeviz       = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND GR.codDecont      = CD.codDecont ", "").ToString & vbCrLf & _
                    "       INNER JOIN " & _SQLSTabelaDeviz & " D" & vbCrLf & _
                    vbTab & "         ON GR.codDeviz  = D.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND GR.codDecont = D.codDecont ", "").ToString & vbCrLf & _
                    "       LEFT JOIN " & _SQLSTabelaRecapitulatieDeviz & " RC" & vbCrLf & _
                    vbTab & "         ON RC.codDeviz  = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont = CD.codDecont ", "").ToString & vbCrLf & _
                    "   WHERE CD.Tip=0 AND (CD.Simbol LIKE 'TRA%') " & getConditieSuplimentaraArticol() & vbCrLf & _
                    "   GROUP BY GR.Simbol, " & vbCrLf & _
                    "       ROUND(" & _SQLSExprPretUnitarRighta & ",6), " & vbCrLf & _
                    "       GR.Denumire, " & vbCrLf & _
                    "       GR.DenumireAlternativa, " & vbCrLf & _
                    "       GR.UM, " & vbCrLf & _
                    "       ISNULL(GR.DistantaParcursa,1)" & vbCrLf & _
                    "   HAVING SUM(" & _SQLSExprCantitateTransport & ")<>0" & vbCrLf & _
                    "   ORDER BY " & strSQLSAdresaResursa

                    AdaptorLinii.SelectCommand.CommandText = strSQLS
                    AdaptorLinii.Fill(_DSRap.Tabel_C9)
                Else
                    'doar un total transport la materiale in extrase si masini din categoria altele
                    _SQLSExprPretUnitarAutoDivers = "   CASE WHEN R.Simbol LIKE 'TRB22%'   THEN 'Transport mecanic'   ELSE        CASE WHEN R.Simbol LIKE 'TRB%'       THEN 'Transport manual'       ELSE            CASE WHEN R.Simbol LIKE 'TRI%'           THEN 'Transport manual'           ELSE                CASE WHEN R.Simbol LIKE 'TRA%'               THEN 'Transport rutier'               ELSE 'Transport divers'               END           END       END   END"

                    ' The resource price is R.Pret, or R.DecontarePret in decont mode, raised by
                    ' IdxDB4 when price surcharges are included. If the resource currency equals
                    ' the report currency the factor is 1. Otherwise the price is multiplied by
                    ' cursEuro for a lei report and divided by it for any other report currency;
                    ' for example, 10 EUR at a rate of 5 gives 50 lei. Quotes in Moneda_Tip are
                    ' doubled so that the SQL literal stays valid.
                    _SQLSExprPretUnitarRighta = "(ISNULL(R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Pret,0)*(1+" & _
                                                IIf(_PreturiInclusiveSporuri_pret, "ISNULL(CD.IdxDB4,0)", 0).ToString & "/100)" & _
                                                "*(CASE WHEN R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Moneda='" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "' THEN 1 ELSE " & IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString & "ISNULL(D.cursEuro, 1) " & _
                                                "END))"

                    ' Resource-based transport uses the estimate's SporUti percentage, whereas the
                    ' article branch uses SporTra.
                    _SQLSExprPretUnitarStandard = _SQLSExprPretUnitarRighta & "*(1+ISNULL(D.SporUti,0)/100)"
                    _SQLSExprPretUnitar = _SQLSExprPretUnitarStandard

                    For x As Long = 0 To 5
                        _SQLSExprPretUnitar &= "*(1+ISNULL(RC.TotalIndiciTransport_" & x & ",0)/100)"
                    Next

                    If _luareInCalculRecapitulatieDistribuita Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitarStandard
                    End If
                    If _luareInCalculRecapitulatieDistribuitaAuto Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitar
                    End If

                    Dim strSQLSPretUnitar, strSQLSCantitate As String

                    strSQLSCantitate = "ISNULL(CD." & _CampCantitati.ToString() & ",0)"
                    ' Quantity is raised by the row's SporDB4 percentage when consumption
                    ' surcharges are included in estimate mode; 10 with SporDB4 5 gives 10.5. In
                    ' decont mode the factor becomes ISNULL(0,0), which is 1.
                    strSQLSPretUnitar = "(" & strSQLSCantitate & ")*(1+" & IIf(_PreturiInclusiveSporuri_consum, "ISNULL(" & IIf(_coduriDecont.Length = 0, "CD.SporDB4", "0").ToString & ",0)", 0).ToString & "/100)"
                    _SQLSExprPretUnitarSantier = "SUM(" & _SQLSExprPretUnitarStandard & "*" & strSQLSPretUnitar & ")/CASE WHEN SUM(" & strSQLSPretUnitar & ")=0 THEN 1 ELSE SUM(" & strSQLSPretUnitar & ") END"

                    _strSQLSPretUnitarSantier = _SQLSExprPretUnitarRighta
                    strSQLSAdresaResursa = "DenumireAlternativa"

                    Select Case linieOptiuni.Sortare_resurse_Camp
                        Case "Cod"
                            strSQLSAdresaResursa = "R.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Pret unitar"
                            strSQLSAdresaResursa = _strSQLSPretUnitarSantier & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Valoare totala"
                            strSQLSAdresaResursa = _SQLSExprPretUnitarSantier
                        Case Else
                            strSQLSAdresaResursa = "R.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                    End Select

                    ' This query selects Tip 4 resources, excluding XA symbols and names starting
                    ' with "Diferenta" or "Diferente", which the XA pass handles. GR is joined
                    ' only for DistantaParcursa, so a resource row without a matching group row is
                    ' dropped.
                    strSQLS = "   SELECT R.Simbol, " & vbCrLf & _
                    "       SUM(" & strSQLSPretUnitar & ") AS Cantitate, " & vbCrLf & _
                    "       " & _strSQLSPretUnitarSantier & " AS PretUnitarResursa, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarSantier & " AS PretUnitarCuSporDeviz, " & vbCrLf & _
                    "       SUM(  " & _SQLSExprPretUnitar & "  *" & strSQLSPretUnitar & ")/CASE WHEN SUM(" & strSQLSPretUnitar & ")=0 THEN 1 ELSE SUM(" & strSQLSPretUnitar & ") END AS PretUnitarCuRecap  , " & vbCrLf & _
                    "       R.DenumireAlternativa AS Denumire, " & vbCrLf & _
                    "       R.DenumireAlternativa AS Termen, " & vbCrLf & _
                    "       R.UM, R.Moneda, " & vbCrLf & _
                    "       ISNULL(CASE WHEN ISNULL(GR.DistantaParcursa,1)=0 THEN NULL ELSE ISNULL(GR.DistantaParcursa,1) END,1) AS Distanta, " & vbCrLf & _
                    "       ISNULL(CASE WHEN ISNULL(GR.DistantaParcursa,1)=0 THEN NULL ELSE ISNULL(GR.DistantaParcursa,1) END,1)/50 AS OreFunctionare, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarAutoDivers & " AS TipTransport, " & vbCrLf & _
                    "       'TRA' AS Tip " & vbCrLf & _
                    "   FROM (" & _SQLSCorpDeviz & ") AS CD " & vbCrLf & _
                    vbTab & "    INNER JOIN " & _SQLSDenumireResursa & " R" & vbCrLf & _
                    vbTab & "         ON CD.Tip        = R.Tip" & vbCrLf & _
                    vbTab & "        AND CD.codResursa = R.codResursa " & vbCrLf & _
                    vbTab & "        AND CD.codDeviz   = R.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont  = R.codDecont ", "").ToString & vbCrLf & _
                    "       INNER JOIN " & _SQLSTabelaDeviz & " D" & vbCrLf & _
                    vbTab & "         ON R.codDeviz  = D.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND R.codDecont = D.codDecont ", "").ToString & vbCrLf & _
                    "       INNER JOIN " & _SQLSTabelaGrupResursaDeviz & " GR" & vbCrLf & _
                    vbTab & "         ON GR.codGrupResursa = CD.codGrupResursa" & vbCrLf & _
                    vbTab & "        AND GR.PozitieInDeviz = CD.Poz_0" & vbCrLf & _
                    vbTab & "        AND GR.codDeviz       = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND GR.codDecont      = CD.codDecont ", "").ToString & vbCrLf & _
                    "       LEFT JOIN " & _SQLSTabelaRecapitulatieDeviz & " RC" & vbCrLf & _
                    vbTab & "         ON RC.codDeviz  = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont = CD.codDecont ", "").ToString & vbCrLf & _
                    "   WHERE CD.Tip=4 AND          (NOT R.Simbol LIKE 'XA%' AND NOT R.Denumire LIKE 'Diferenta%' AND NOT R.Denumire LIKE 'Diferente%')      " & getConditieSuplimentaraArticol() & vbCrLf & _
                    "   GROUP BY R.Simbol, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarRighta & ", " & vbCrLf & _
                    "       R.Denumire, " & vbCrLf & _
                    "       R.DenumireAlternativa, " & vbCrLf & _
                    "       R.UM, " & vbCrLf & _
                    "       R.Moneda, " & vbCrLf & _
                    "       ISNULL(GR.DistantaParcursa,1)" & vbCrLf & _
                    "   HAVING SUM(" & strSQLSPretUnitar & ")<>0" & vbCrLf & _
                    "   ORDER BY " & strSQLSAdresaResursa

                    AdaptorLinii.SelectCommand.CommandText = strSQLS
                    AdaptorLinii.Fill(_DSRap.Tabel_C9)
                End If
            Next

            'Transport materiale extrase in masini din categoria altele
            For Each _rowTra As DataRow In _DSRap.Tabel_C9.Select("Simbol LIKE 'TRA%'")
                ' The rows selected by LIKE 'TRA%' all have a Simbol of at least three characters,
                ' so taking its last three characters cannot go out of range.
                Dim _denumireResursa As String = _
                    _rowTra.Item("Simbol").ToString
                Dim _distantaParcursa As String = _
                    _denumireResursa.Substring(_denumireResursa.Length - 3)
                ' Removing "P" lets a suffix such as "P12" parse as the two-digit value 12.
                _distantaParcursa = _
                    _distantaParcursa.Replace("P", "")
                ' When the option is not "km reali/ore reale", no parsing happens and
                ' oreFunctionare stays 1. The row then gets Distanta 1, OreFunctionare 1/50, and
                ' prices divided by 1.
                Dim distParc As Integer = 0
                Dim oreFunctionare As Decimal = 1
                If linieOptiuni("Km/Ore_functionare_transport_TRA").ToString = "km reali/ore reale" Then
                    ' A three-digit suffix holds one decimal place below 100 and whole units from
                    ' 100 up. "050" gives 5.0, while "250" gives 250.
                    If Integer.TryParse(_distantaParcursa, distParc) AndAlso _
                        _distantaParcursa.Length = 3 Then
                        'distanta in km cu o cifra zecimala
                        If distParc = 0 Then
                            distParc = 1
                            ' Continue For leaves a row whose suffix is zero exactly as the query
                            ' returned it; the assignment just before it has no further effect.
                            Continue For
                        End If
                        If distParc < 100 Then
                            oreFunctionare = distParc / 10D
                        Else
                            oreFunctionare = distParc
                        End If
                    ElseIf Integer.TryParse(_distantaParcursa, distParc) AndAlso _
                    _distantaParcursa.Length = 2 Then
                        'TRA10-TRA20 cu 0 km si 1 ora de functionare
                        If distParc = 0 Then
                            distParc = 1
                            Continue For
                        End If
                        oreFunctionare = distParc
                    ElseIf Integer.TryParse(_distantaParcursa.Substring(1), distParc) Then
                        'distanta in km
                        If distParc = 0 Then
                            distParc = 1
                            Continue For
                        End If
                        oreFunctionare = distParc
                    Else
                        Continue For
                    End If
                End If
                ' Distanta is overwritten with the parsed value, and the three price columns are
                ' divided by it. For example, a PretUnitarResursa of 40 on a symbol ending in
                ' "050" becomes 40/5 = 8.
                _rowTra.Item("Distanta") = oreFunctionare
                _rowTra.Item("OreFunctionare") = oreFunctionare / 50
                _rowTra.Item("PretUnitarResursa") = Optim.getDecimalValue(_rowTra.Item("PretUnitarResursa")) / oreFunctionare
                _rowTra.Item("PretUnitarCuSporDeviz") = Optim.getDecimalValue(_rowTra.Item("PretUnitarCuSporDeviz")) / oreFunctionare
                _rowTra.Item("PretUnitarCuRecap") = Optim.getDecimalValue(_rowTra.Item("PretUnitarCuRecap")) / oreFunctionare
            Next

            ' The decont calculation is repeated before the XA pass, which again calls
            ' ModificCantitateDecont per column.
            If _coduriDecont.Length > 0 Then
                utilCalculDecontDeviz.CalculareDeconturi(cn, tranz, _coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Decontare, True)
            End If

            ' Diferente transport (XA)
            For Each _CampCantitati As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(cn, tranz, linieOptiuni, _codStructura)
                If _coduriDecont.Length > 0 Then
                    utilCalculDecontDeviz.ModificCantitateDecont(_coduriDecont, coduriDeviz, _CampCantitati.ToString, utilCalculDecontDeviz.tipCantitateCalculDecont.Cantitate, cn, tranz)
                End If
                ' The XA pass mirrors the TRA pass but selects transport-difference symbols and
                ' labels them "Diferenta transport". Distanta and OreFunctionare are fixed at 1,
                ' so the in-memory loops never rescale these rows.
                If linieOptiuni.Articolele_TRA_in_extrase_reprezentate_de = "articol" Then
                    'fraht
                    _SQLSExprPretUnitarAutoDivers = _
                        "   CASE WHEN GR.Simbol LIKE 'XA%'   THEN 'Diferenta transport'   ELSE 'Transport divers'   END"

                    _SQLSExprPretUnitarRighta = "(GR." & IIf(_CampCantitati = utilCalculDecontDeviz.tipCantitateCalculDecont.Cantitate, "", _CampCantitati.ToString).ToString & _
                        "PretUnitarTransport/ISNULL(CASE WHEN GR.DistantaParcursa=0 THEN NULL ELSE GR.DistantaParcursa END,1)*(1+" & _
                        IIf(_PreturiInclusiveSporuri_pret, "ISNULL(0*CD.IdxDB4,0)", 0).ToString & "/100)*" & _
                        IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "1", "1/ISNULL(D.cursEuro, 1)").ToString & ")"

                    'Fraht
                    _SQLSExprPretUnitarStandard = _SQLSExprPretUnitarRighta & "*(1+ISNULL(D.SporTra,0)/100)"
                    _SQLSExprPretUnitar = _SQLSExprPretUnitarStandard

                    For x As Long = 0 To 5
                        _SQLSExprPretUnitar &= "*(1+ISNULL(RC.TotalIndiciTransport_" & x & ",0)/100)"
                    Next

                    If _luareInCalculRecapitulatieDistribuita Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitarStandard
                    End If
                    If _luareInCalculRecapitulatieDistribuitaAuto Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitar
                    End If

                    _SQLSExprCantitateTransport = "ISNULL(CD." & _CampCantitati.ToString() & ",0)"
                    _SQLSExprPretUnitarSantier = "SUM(" & _SQLSExprPretUnitarStandard & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END"
                    _strSQLSPretUnitarSantier = _SQLSExprPretUnitarRighta
                    strSQLSAdresaResursa = "GR.DenumireAlternativa"

                    Select Case linieOptiuni.Sortare_resurse_Camp
                        Case "Cod"
                            strSQLSAdresaResursa = "GR.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Pret unitar"
                            strSQLSAdresaResursa = _strSQLSPretUnitarSantier & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Valoare totala"
                            strSQLSAdresaResursa = _SQLSExprPretUnitarSantier
                        Case Else
                            strSQLSAdresaResursa = "GR.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                    End Select

                    ' The GROUP BY uses the unrounded Righta expression here, unlike the TRA
                    ' query, so prices that differ only beyond six decimals form separate rows.
                    strSQLS = "   SELECT GR.Simbol, " & vbCrLf & _
                    "       SUM(" & _SQLSExprCantitateTransport & ") AS Cantitate, " & vbCrLf & _
                    "       " & _strSQLSPretUnitarSantier & " AS PretUnitarResursa, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarSantier & " AS PretUnitarCuSporDeviz, " & vbCrLf & _
                    "       SUM(  " & _SQLSExprPretUnitar & "  *" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarCuRecap  , " & vbCrLf & _
                    "       GR.DenumireAlternativa AS Denumire, " & vbCrLf & _
                    "       GR.DenumireAlternativa AS Termen, " & vbCrLf & _
                    "       GR.UM, 'lei' AS Moneda, " & vbCrLf & _
                    "       1 AS Distanta, " & vbCrLf & _
                    "       1 AS OreFunctionare, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarAutoDivers & " AS TipTransport, " & vbCrLf & _
                    "       'XA' AS Tip " & vbCrLf & _
                    "   FROM (" & _SQLSCorpDeviz & ") AS CD " & vbCrLf & _
                    vbTab & "    INNER JOIN " & _SQLSTabelaGrupResursaDeviz & " GR" & vbCrLf & _
                    vbTab & "         ON GR.codGrupResursa = CD.codGrupResursa" & vbCrLf & _
                    vbTab & "        AND GR.PozitieInDeviz = CD.Poz_0" & vbCrLf & _
                    vbTab & "        AND GR.codDeviz       = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND GR.codDecont      = CD.codDecont ", "").ToString & vbCrLf & _
                    "       INNER JOIN " & _SQLSTabelaDeviz & " D" & vbCrLf & _
                    vbTab & "         ON GR.codDeviz  = D.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND GR.codDecont = D.codDecont ", "").ToString & vbCrLf & _
                    "       LEFT JOIN " & _SQLSTabelaRecapitulatieDeviz & " RC" & vbCrLf & _
                    vbTab & "         ON RC.codDeviz  = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont = CD.codDecont ", "").ToString & vbCrLf & _
                    "   WHERE CD.Tip=0 AND (CD.Simbol LIKE 'XA%') " & getConditieSuplimentaraArticol() & vbCrLf & _
                    "   GROUP BY GR.Simbol, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarRighta & ", " & vbCrLf & _
                    "       GR.Denumire, " & vbCrLf & _
                    "       GR.DenumireAlternativa, " & vbCrLf & _
                    "       GR.UM, " & vbCrLf & _
                    "       ISNULL(GR.DistantaParcursa,1)" & vbCrLf & _
                    "   HAVING SUM(" & _SQLSExprCantitateTransport & ")<>0" & vbCrLf & _
                    "   ORDER BY " & strSQLSAdresaResursa

                    AdaptorLinii.SelectCommand.CommandText = strSQLS
                    AdaptorLinii.Fill(_DSRap.Tabel_C9)
                Else
                    'doar un total transport la materiale in extrase si masini din categoria altele
                    _SQLSExprPretUnitarAutoDivers = _
                    "   CASE WHEN R.Simbol LIKE 'XA%'   THEN 'Diferenta transport'   ELSE 'Transport divers'   END"
                    _SQLSExprPretUnitarRighta = "(ISNULL(R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Pret,0)*(1+" & _
                                                IIf(_PreturiInclusiveSporuri_pret, "ISNULL(CD.IdxDB4,0)", 0).ToString & "/100)" & _
                                                "*(CASE WHEN R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Moneda='" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "' THEN 1 ELSE " & IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString & "ISNULL(D.cursEuro, 1) " & _
                                                "END))"

                    'Fraht
                    _SQLSExprPretUnitarStandard = _SQLSExprPretUnitarRighta & "*(1+ISNULL(D.SporUti,0)/100)"
                    _SQLSExprPretUnitar = _SQLSExprPretUnitarStandard

                    For x As Long = 0 To 5
                        _SQLSExprPretUnitar &= "*(1+ISNULL(RC.TotalIndiciTransport_" & x & ",0)/100)"
                    Next

                    If _luareInCalculRecapitulatieDistribuita Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitarStandard
                    End If
                    If _luareInCalculRecapitulatieDistribuitaAuto Then
                        _SQLSExprPretUnitarRighta = _SQLSExprPretUnitar
                    End If

                    Dim strSQLSPretUnitar, strSQLSCantitate As String

                    strSQLSCantitate = "ISNULL(CD." & _CampCantitati.ToString() & ",0)"
                    strSQLSPretUnitar = "(" & strSQLSCantitate & ")*(1+" & IIf(_PreturiInclusiveSporuri_consum, "ISNULL(" & IIf(_coduriDecont.Length = 0, "CD.SporDB4", "0").ToString & ",0)", 0).ToString & "/100)"
                    _SQLSExprPretUnitarSantier = "SUM(" & _SQLSExprPretUnitarStandard & "*" & strSQLSPretUnitar & ")/CASE WHEN SUM(" & strSQLSPretUnitar & ")=0 THEN 1 ELSE SUM(" & strSQLSPretUnitar & ") END"
                    _strSQLSPretUnitarSantier = _SQLSExprPretUnitarRighta
                    strSQLSAdresaResursa = "DenumireAlternativa"

                    Select Case linieOptiuni.Sortare_resurse_Camp
                        Case "Cod"
                            strSQLSAdresaResursa = "R.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Pret unitar"
                            strSQLSAdresaResursa = _strSQLSPretUnitarSantier & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                        Case "Valoare totala"
                            strSQLSAdresaResursa = _SQLSExprPretUnitarSantier
                        Case Else
                            strSQLSAdresaResursa = "R.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                    End Select

                    ' Tip 4 resources whose symbol starts with XA are selected, which is exactly
                    ' the set the TRA resource query excluded.
                    strSQLS = "   SELECT R.Simbol, " & vbCrLf & _
                    "       SUM(" & strSQLSPretUnitar & ") AS Cantitate, " & vbCrLf & _
                    "       " & _strSQLSPretUnitarSantier & " AS PretUnitarResursa, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarSantier & " AS PretUnitarCuSporDeviz, " & vbCrLf & _
                    "       SUM(  " & _SQLSExprPretUnitar & "  *" & strSQLSPretUnitar & ")/CASE WHEN SUM(" & strSQLSPretUnitar & ")=0 THEN 1 ELSE SUM(" & strSQLSPretUnitar & ") END AS PretUnitarCuRecap  , " & vbCrLf & _
                    "       R.DenumireAlternativa AS Denumire, " & vbCrLf & _
                    "       R.DenumireAlternativa AS Termen, " & vbCrLf & _
                    "       R.UM, R.Moneda, " & vbCrLf & _
                    "       1 AS Distanta, " & vbCrLf & _
                    "       1 AS OreFunctionare, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarAutoDivers & " AS TipTransport, " & vbCrLf & _
                    "       'XA' AS Tip " & vbCrLf & _
                    "   FROM (" & _SQLSCorpDeviz & ") AS CD " & vbCrLf & _
                    vbTab & "    INNER JOIN " & _SQLSDenumireResursa & " R" & vbCrLf & _
                    vbTab & "         ON CD.Tip        = R.Tip" & vbCrLf & _
                    vbTab & "        AND CD.codResursa = R.codResursa " & vbCrLf & _
                    vbTab & "        AND CD.codDeviz   = R.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont  = R.codDecont ", "").ToString & vbCrLf & _
                    "       INNER JOIN " & _SQLSTabelaDeviz & " D" & vbCrLf & _
                    vbTab & "         ON R.codDeviz  = D.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND R.codDecont = D.codDecont ", "").ToString & vbCrLf & _
                    "       INNER JOIN " & _SQLSTabelaGrupResursaDeviz & " GR" & vbCrLf & _
                    vbTab & "         ON GR.codGrupResursa = CD.codGrupResursa" & vbCrLf & _
                    vbTab & "        AND GR.PozitieInDeviz = CD.Poz_0" & vbCrLf & _
                    vbTab & "        AND GR.codDeviz       = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND GR.codDecont      = CD.codDecont ", "").ToString & vbCrLf & _
                    "       LEFT JOIN " & _SQLSTabelaRecapitulatieDeviz & " RC" & vbCrLf & _
                    vbTab & "         ON RC.codDeviz  = CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont = CD.codDecont ", "").ToString & vbCrLf & _
                    "   WHERE CD.Tip=4 AND (R.Simbol LIKE 'XA%') " & getConditieSuplimentaraArticol() & vbCrLf & _
                    "   GROUP BY R.Simbol, " & vbCrLf & _
                    "       " & _SQLSExprPretUnitarRighta & ", " & vbCrLf & _
                    "       R.DenumireAlternativa, " & vbCrLf & _
                    "       R.UM, " & vbCrLf & _
                    "       R.Moneda, " & vbCrLf & _
                    "       ISNULL(GR.DistantaParcursa,1)" & vbCrLf & _
                    "   HAVING SUM(" & strSQLSPretUnitar & ")<>0" & vbCrLf & _
                    "   ORDER BY " & strSQLSAdresaResursa

                    AdaptorLinii.SelectCommand.CommandText = strSQLS
                    AdaptorLinii.Fill(_DSRap.Tabel_C9)
                End If
            Next

            'Fraht masini
            _SQLSExprPretUnitarRighta = "(ISNULL(R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "PretAuto,0)*(1+" & _
                                        IIf(_PreturiInclusiveSporuri_pret, "ISNULL(CD.IdxDB4,0)", 0).ToString & "/100)" & _
                                        "*(CASE WHEN R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "MonedaPretAuto='" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "' THEN 1 ELSE " & IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString & "ISNULL(D.cursEuro, 1) " & _
                                        "END))"

            ' Freight takes the estimate's SporTra percentage and the six recap transport indices.
            _SQLSExprPretUnitarStandard = _SQLSExprPretUnitarRighta & "*(1+ISNULL(D.SporTra,0)/100)"
            _SQLSExprPretUnitar = _SQLSExprPretUnitarStandard

            For x As Long = 0 To 5
                _SQLSExprPretUnitar &= "*(1+ISNULL(RC.TotalIndiciTransport_" & x & ",0)/100)"
            Next

            If _luareInCalculRecapitulatieDistribuita Then
                _SQLSExprPretUnitarRighta = _SQLSExprPretUnitarStandard
            End If
            If _luareInCalculRecapitulatieDistribuitaAuto Then
                _SQLSExprPretUnitarRighta = _SQLSExprPretUnitar
            End If

            ' Freight quantity is the combined quantity built at the top, times the row's
            ' Greutate, times the SporDB1 surcharge, divided by 1000. For example, 500 units of
            ' weight 2 with no surcharge give 1. In decont mode the surcharge factor is 1.
            _SQLSExprCantitateTransport = _
            "(" & _SQLSExprCantitate & ")" & "*ISNULL(CD.Greutate,0)*(1+" & IIf(_PreturiInclusiveSporuri_consum, "ISNULL(" & IIf(_coduriDecont.Length = 0, "CD.SporDB1", "0").ToString & ",0)", 0).ToString & "/100)/1000"

            _SQLSExprPretUnitarSantier = "SUM(" & _SQLSExprPretUnitarStandard & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END"
            _strSQLSPretUnitarSantier = _SQLSExprPretUnitarRighta
            ' Freight rows have no symbol, so the "Cod" sort falls back to DenumireAuto, and any
            ' other non-price sort does the same.
            strSQLSAdresaResursa = "R.DenumireAuto"

            Select Case linieOptiuni.Sortare_resurse_Camp
                Case "Cod"
                    strSQLSAdresaResursa = "R.DenumireAuto"
                Case "Pret unitar"
                    strSQLSAdresaResursa = _strSQLSPretUnitarSantier
                Case "Valoare totala"
                    strSQLSAdresaResursa = _SQLSExprPretUnitarSantier
                Case Else
                    strSQLSAdresaResursa = "R.DenumireAuto"
            End Select

            ' Only resources with a TipAuto, a nonzero price and a nonzero DistantaAuto are
            ' selected. One row is produced per price, name, currency, distance, speed and type.
            ' OreFunctionare is DistantaAuto/VitezaAuto, with a speed of 0 or NULL treated as 1;
            ' for example, 120 over 60 gives 2.
            strSQLS = "   SELECT " & vbCrLf & _
                      "       SUM(" & _SQLSExprCantitateTransport & ") AS Cantitate, " & vbCrLf & _
                      "       " & _strSQLSPretUnitarSantier & " AS PretUnitarResursa, " & vbCrLf & _
                      "       " & _SQLSExprPretUnitarSantier & " AS PretUnitarCuSporDeviz, " & vbCrLf & _
                      "       SUM(  " & _SQLSExprPretUnitar & "  *" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarCuRecap  , " & vbCrLf & _
                      "       R.DenumireAuto AS Denumire, R.DenumireAuto AS Termen, " & vbCrLf & _
                      "       R.MonedaPretAuto AS Moneda, R.DistantaAuto AS Distanta, R.DistantaAuto/CASE WHEN R.vitezaAuto=0 THEN 1 ELSE ISNULL(R.vitezaAuto,1) END AS OreFunctionare," & vbCrLf & _
                      "       R.TipAuto AS TipTransport, " & vbCrLf & _
                      "       'Fraht' AS Tip " & vbCrLf & _
                      "   FROM (" & _SQLSCorpDeviz & ") AS CD" & vbCrLf & _
                      vbTab & "    INNER JOIN " & _SQLSDenumireResursa & " R" & vbCrLf & _
                      vbTab & "         ON CD.Tip=R.Tip" & vbCrLf & _
                      vbTab & "        AND CD.codResursa=R.codResursa " & vbCrLf & _
                      vbTab & "        AND CD.codDeviz=R.codDeviz " & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont=R.codDecont ", "").ToString & vbCrLf & _
                      "       INNER JOIN " & _SQLSTabelaDeviz & " D" & vbCrLf & _
                      vbTab & "         ON R.codDeviz=D.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND R.codDecont=D.codDecont ", "").ToString & vbCrLf & _
                      "       LEFT JOIN " & _SQLSTabelaRecapitulatieDeviz & " RC" & vbCrLf & _
                      vbTab & "         ON RC.codDeviz=CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont=CD.codDecont ", "").ToString & vbCrLf & _
                      "   WHERE LEN(R.TipAuto)>0 " & vbCrLf & _
                      vbTab & "        AND " & _SQLSExprPretUnitarRighta & "<>0 " & vbCrLf & _
                      vbTab & "        AND (R.DistantaAuto>0 OR R.DistantaAuto<0)" & vbCrLf & _
                      "   GROUP BY " & vbCrLf & _
                      "       " & _SQLSExprPretUnitarRighta & ", " & vbCrLf & _
                      "       R.DenumireAuto, " & vbCrLf & _
                      "       R.MonedaPretAuto, R.DistantaAuto, R.VitezaAuto, " & vbCrLf & _
                      "       R.TipAuto" & vbCrLf & _
                      "   HAVING  SUM((ISNULL(" & _SQLSExprCantitate & ",0))*ISNULL(CD.Greutate,0)*(1+ISNULL(" & IIf(_PreturiInclusiveSporuri_consum, "CD.SporDB1,0)", "0,0)").ToString & "/100))/1000<0" & vbCrLf & _
                      "        OR SUM((ISNULL(" & _SQLSExprCantitate & ",0))*ISNULL(CD.Greutate,0)*(1+ISNULL(" & IIf(_PreturiInclusiveSporuri_consum, "CD.SporDB1,0)", "0,0)").ToString & "/100))/1000>0" & vbCrLf & _
                      "   ORDER BY " & strSQLSAdresaResursa

            ' Freight rows are appended after the TRA loop above has run, so that loop never
            ' rescales them.
            AdaptorLinii.SelectCommand.CommandText = strSQLS
            AdaptorLinii.Fill(_DSRap.Tabel_C9)

            'Se va inlocui fraht automonta cu Orele de functionare
            If linieOptiuni("Km/Ore_functionare_transport_TRA").ToString <> "km reali/ore reale" Then
                ' The explicit "Simbol Is NULL" is needed because NOT LIKE on a NULL value does
                ' not select the row in a DataTable filter.
                For Each _rowNotTra As DataRow In _DSRap.Tabel_C9.Select("NOT Simbol LIKE 'TRA%' OR Simbol Is NULL")
                    Dim _distantaParcursa As Decimal = Optim.getDecimalValue(_rowNotTra.Item("Distanta"))
                    Dim oreFunctionare As Decimal = 1
                    If _distantaParcursa <> 0 Then
                        _rowNotTra.Item("Distanta") = oreFunctionare
                        _rowNotTra.Item("OreFunctionare") = oreFunctionare / 50
                        _rowNotTra.Item("PretUnitarResursa") = Optim.getDecimalValue(_rowNotTra.Item("PretUnitarResursa")) * _distantaParcursa
                        _rowNotTra.Item("PretUnitarCuSporDeviz") = Optim.getDecimalValue(_rowNotTra.Item("PretUnitarCuSporDeviz")) * _distantaParcursa
                        _rowNotTra.Item("PretUnitarCuRecap") = Optim.getDecimalValue(_rowNotTra.Item("PretUnitarCuRecap")) * _distantaParcursa
                    End If
                Next
            End If

            'Transport santier
            Dim _luareInCalculTransportSantier, _luareInCalculTarifTransportSantier, _cuPretUnitarPeANTETSantier As Boolean
            Dim _grupDupaPretUnitarSantier As Boolean
            _luareInCalculTransportSantier = linieOptiuni.Transport_santier_Tip
            _luareInCalculTarifTransportSantier = linieOptiuni.Transport_santier_tarif_Tip
            _cuPretUnitarPeANTETSantier = False
            ' With Transport_santier_Tip set, each material linked to the group (LGRR) contributes
            ' the article quantity times its own LGRR quantity, raised by SporMaterial. For
            ' example, 10 × 3 × 1.05 = 31.5.
            _SQLSExprCantitate = "ISNULL(CD.Cantitate,0)" & IIf(_luareInCalculTransportSantier, "*ISNULL(LGRR.Cantitate,0)*(1+ISNULL(LGRR.SporMaterial,0)/100)", "").ToString

            'Aici trebuie inlocuiti sporurile la nivel de material cu cele la nivel de resursa, dupa cum urmeaza
            If _coduriDecont.Length > 0 Then
                ' For site transport in decont mode the quantity columns are summed with NULL
                ' treated as 0, without the '%' scaling used at the top. The LGRR factor is
                ' applied after the sum.
                _SQLSExprCantitate = ""
                For Each _CampCantitati As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(cn, tranz, linieOptiuni, _codStructura)
                    If _SQLSExprCantitate.Length > 0 Then
                        _SQLSExprCantitate &= "+"
                    End If
                    _SQLSExprCantitate &= "CASE WHEN CD." & _CampCantitati.ToString & " IS NULL THEN 0 ELSE CD." & _CampCantitati.ToString & " END"
                Next
                _SQLSExprCantitate = "(" & _SQLSExprCantitate & ")" & IIf(_luareInCalculTransportSantier, "*ISNULL(LGRR.Cantitate,0)*(1+ISNULL(LGRR.SporMaterial,0)/100)", "").ToString
            End If

            ' The site price comes straight from the body column
            ' PretUnitarTransportSantierGrupResursa with no surcharge factor, so the standard and
            ' base expressions are the same.
            _SQLSExprPretUnitarRighta = "CD.PretUnitarTransportSantierGrupResursa"
            _SQLSExprPretUnitarStandard = _SQLSExprPretUnitarRighta
            _SQLSExprPretUnitar = _SQLSExprPretUnitarStandard
            For x As Long = 0 To 5
                _SQLSExprPretUnitar &= "*(1+ISNULL(RC.TotalIndiciTransport_" & x & ",0)/100)"
            Next

            If _luareInCalculRecapitulatieDistribuita Then
                _SQLSExprPretUnitarRighta = _SQLSExprPretUnitarStandard
            End If
            If _luareInCalculRecapitulatieDistribuitaAuto Then
                _SQLSExprPretUnitarRighta = _SQLSExprPretUnitar
            End If
            ' The weight per unit is the resource's Greutate when the material join is active, but
            ' only for resources flagged ResursaTransportataSantier=1; otherwise it is
            ' CD.GreutateSantier. Dividing by 1000 matches the freight quantity.
            _SQLSExprCantitateTransport = "(" & _SQLSExprCantitate & ")*ISNULL(" & IIf(_luareInCalculTransportSantier, "CASE WHEN R.ResursaTransportataSantier=1 THEN R.Greutate ELSE 0 END", "CD.GreutateSantier").ToString & ",0)/1000"
            _SQLSExprPretUnitarSantier = "SUM(" & _SQLSExprPretUnitarStandard & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END"
            _strSQLSPretUnitarSantier = _SQLSExprPretUnitarRighta
            strSQLSAdresaResursa = _strSQLSPretUnitarSantier

            ' Every sort choice except "Valoare totala" orders by the price expression. The ORDER
            ' BY is appended only when that expression is also a GROUP BY key.
            Select Case linieOptiuni.Sortare_resurse_Camp
                Case "Cod"
                    strSQLSAdresaResursa = _strSQLSPretUnitarSantier
                Case "Pret unitar"
                    strSQLSAdresaResursa = _strSQLSPretUnitarSantier
                Case "Valoare totala"
                    strSQLSAdresaResursa = _SQLSExprPretUnitarSantier
                Case Else
                    strSQLSAdresaResursa = _strSQLSPretUnitarSantier
            End Select

            strSQLS = _
"   SELECT " & vbCrLf
            If _luareInCalculTarifTransportSantier Then
                strSQLS &= _
"         SUM(" & _SQLSExprCantitateTransport & ") AS Cantitate" & vbCrLf & _
"       , " & _strSQLSPretUnitarSantier & " AS PretUnitarResursa" & vbCrLf & _
"       , " & _SQLSExprPretUnitarSantier & " AS PretUnitarCuSporDeviz" & vbCrLf & _
"       , SUM(" & _SQLSExprPretUnitar & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarCuRecap " & vbCrLf
            Else
                ' Without tariff grouping the prices are plain weighted averages over the
                ' group. A zero sum is divided by 1.
                strSQLS &= _
"         SUM(" & _SQLSExprCantitateTransport & ") AS Cantitate" & vbCrLf & _
"       , SUM(" & _strSQLSPretUnitarSantier & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarResursa" & vbCrLf & _
"       , SUM(" & _strSQLSPretUnitarSantier & "*" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarCuSporDeviz" & vbCrLf & _
"       , SUM(" & _SQLSExprPretUnitar & " *" & _SQLSExprCantitateTransport & ")/CASE WHEN SUM(" & _SQLSExprCantitateTransport & ")=0 THEN 1 ELSE SUM(" & _SQLSExprCantitateTransport & ") END AS PretUnitarCuRecap " & vbCrLf
            End If

            ' In material mode the name is the material group plus the transport name, defaulting
            ' to 'Diverse' and 'Auto Divers'. Otherwise every row is named 'Transport Santier'.
            strSQLS &= _
"       , " & IIf(_luareInCalculTransportSantier, "ISNULL(R.DenumireGrupaMateriale,'Diverse')" & IIf(Not _cuPretUnitarPeANTETSantier, "+' - '+ISNULL(R.DenumireTransport,'Auto Divers')", "").ToString, "'Transport Santier'").ToString & " AS Denumire" & vbCrLf & _
"       , " & IIf(_luareInCalculTransportSantier, "ISNULL(R.DenumireGrupaMateriale,'Diverse')" & IIf(Not _cuPretUnitarPeANTETSantier, "+' - '+ISNULL(R.DenumireTransport,'Auto Divers')", "").ToString, "'Transport Santier'").ToString & " AS Termen" & vbCrLf & _
"       , 'lei' AS Moneda" & vbCrLf & _
"       , 1 AS Distanta" & vbCrLf & _
"       , 1 AS OreFunctionare" & vbCrLf & _
"       , 'Transport Santier'" & IIf(_cuPretUnitarPeANTETSantier, "+' - '+ISNULL(R.DenumireTransport,'Auto Divers')", "").ToString & " AS TipTransport " & vbCrLf & _
"       , 'Santier' AS Tip " & vbCrLf & _
"   FROM (" & _SQLSCorpDeviz & ") AS CD" & vbCrLf

            ' The LGRR and R joins are added only in material mode. Every expression that refers
            ' to R or LGRR (quantity, weight, names, R.Tip) is built under the same flag, so this
            ' condition and those expressions must change together.
            If _luareInCalculTransportSantier Then
                strSQLS &= _
            vbTab & "    INNER JOIN " & _SQLSTabelaLGRR & " LGRR" & vbCrLf & _
            vbTab & "         ON CD.codGrupResursa =LGRR.codGrupResursa" & vbCrLf & _
            vbTab & "        AND CD.Poz_0          =LGRR.PozitieInDeviz" & vbCrLf & _
            vbTab & "        AND CD.codDeviz       =LGRR.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont      =LGRR.codDecont ", "").ToString & vbCrLf & _
            vbTab & "    INNER JOIN " & _SQLSDenumireResursa & " R" & vbCrLf & _
            vbTab & "         ON LGRR.codResursa=R.codResursa" & vbCrLf & _
            vbTab & "        AND LGRR.codDeviz  =R.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND LGRR.codDecont =R.codDecont ", "").ToString & vbCrLf
            End If

            ' Only body rows with a nonzero price, a nonzero transported weight and Sursa 'A' or
            ' 'D' are kept.
            strSQLS &= _
            vbTab & "    INNER JOIN " & _SQLSTabelaDeviz & " D" & vbCrLf & _
            vbTab & "         ON CD.codDeviz=D.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND CD.codDecont=D.codDecont ", "").ToString & vbCrLf & _
            "       LEFT JOIN " & _SQLSTabelaRecapitulatieDeviz & " RC" & vbCrLf & _
            vbTab & "         ON RC.codDeviz=CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & vbTab & "        AND RC.codDecont=CD.codDecont ", "").ToString & vbCrLf & _
            "   WHERE " & _SQLSExprPretUnitarRighta & "<>0 AND ISNULL(" & IIf(_luareInCalculTransportSantier, "CASE WHEN R.ResursaTransportataSantier=1 THEN R.Greutate ELSE 0 END", "CD.GreutateSantier").ToString & ",0)<>0 AND (CD.Sursa='A' OR CD.Sursa='D')" & vbCrLf

            If _luareInCalculTransportSantier Then
                strSQLS &= "       AND R.Tip=1"
            End If

            ' GROUP BY starts with the price when grouping by tariff. In material mode the group
            ' and transport names are then added, either opening the clause or following a comma.
            ' With neither flag there is no GROUP BY, and the query aggregates everything into one
            ' row.
            _grupDupaPretUnitarSantier = False
            If _luareInCalculTarifTransportSantier Then
                strSQLS = strSQLS & "   GROUP BY " & vbCrLf & _
"       " & _SQLSExprPretUnitarRighta & vbCrLf
                _grupDupaPretUnitarSantier = True
            End If

            If _luareInCalculTransportSantier Then
                If Not _grupDupaPretUnitarSantier Then
                    strSQLS &= "   GROUP BY "
                Else
                    strSQLS &= "       , "
                End If
                strSQLS &= "R.DenumireGrupaMateriale, R.DenumireTransport"
            End If

            ' HAVING keeps groups whose weighted quantity, computed from CD.GreutateSantier, is
            ' below or above zero, so a zero sum drops the group.
            strSQLS &= _
"   HAVING  SUM((ISNULL(" & _SQLSExprCantitate & ",0))*ISNULL(CD.GreutateSantier,0)*(1+ISNULL(" & IIf(_PreturiInclusiveSporuri_consum, "CD.SporDB1,0)", "0,0)").ToString & "/100))/1000<0" & vbCrLf & _
"        OR SUM((ISNULL(" & _SQLSExprCantitate & ",0))*ISNULL(CD.GreutateSantier,0)*(1+ISNULL(" & IIf(_PreturiInclusiveSporuri_consum, "CD.SporDB1,0)", "0,0)").ToString & "/100))/1000>0" & vbCrLf

            If _luareInCalculTarifTransportSantier Then
                strSQLS = strSQLS & "   ORDER BY " & strSQLSAdresaResursa
            End If

            AdaptorLinii.SelectCommand.CommandText = strSQLS
            AdaptorLinii.Fill(_DSRap.Tabel_C9)
        Finally
            ' The rollback runs even when a query fails, and the exception still propagates after
            ' the connection is closed. Anything written through the transaction is undone here.
            tranz.Rollback()
            cn.Close()
        End Try
        ' The expressions are set on the filled table before the optional re-sort, which orders by
        ' the PretTotal column.
        setExpressions_Tabel_C9(linieOptiuni)

        'Sortare pe valoare totala daca se cere
        If linieOptiuni.Sortare_resurse_Camp = "Valoare totala" Then
            ' The table is re-sorted by copying it, clearing it, accepting the changes and
            ' importing the rows back in PretTotal order. The rows are reloaded this way so that
            ' the table's stored row order becomes the PretTotal order.
            Dim tabel_C9_temp As DSRapoarte.Tabel_C9DataTable = CType(_DSRap.Tabel_C9.Copy, DSRapoarte.Tabel_C9DataTable)
            _DSRap.Tabel_C9.Clear()
            _DSRap.Tabel_C9.AcceptChanges()
            For Each rowC9 As DSRapoarte.Tabel_C9Row In tabel_C9_temp.Select("", "PretTotal" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString)
                _DSRap.Tabel_C9.ImportRow(rowC9)
            Next
        End If
        ' The report header and its elements are filled only after Tabel_C9 is complete, using the
        ' same command object.
        Fill_AntetRaport(comanda, linieOptiuni)
        Fill_ElementeAntet(comanda, linieOptiuni)
    End Sub

End Class
