' Totals equipment into the Structura table for a structure tree, in two passes. One pass covers
' the offered lists, which are the Echipament rows of estimate-level structures. The other covers
' the settlement lists, which are the EchipamentDecont rows of settlement estimates linked to
' payment statements. Each public routine collects the structure codes as a comma list, builds a
' uniquely named work table with SELECT INTO holding per-structure sums, updates Structura from it
' through an inner join, and then drops it. Every priced sum comes from one SQL expression from
' getExpresiePretTotalCalculEchipament, and all statements run on the caller's SqlCommand, sharing
' its connection and any transaction on it.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.DataSetExtensions
Imports GarneTo.PMClase.clsContractDeviz

Partial Public Class utilCalculDecontDeviz
    ''' <summary>
    ''' Price modes for the settlement calculation; Decont and Oferta are aliases equal to Decontare
    ''' (2) and Ofertare (1), so a comparison treats them as one mode, and the values have gaps (no
    ''' 4 or 7).
    ''' </summary>
    Public Enum tipPreturiCalculDecont
        Implicit = 0
        Ofertare = 1
        Decontare = 2
        Actuale = 3
        Decont = Decontare
        FaraTVA = 5
        FaraVariante = 6
        Oferta = Ofertare
        Ofertate = 8
        Preturi_Oferta = 9
        PreturiContractate = 10
        PreturiDeviz = 11
        PreturiOferta = 12
        preturiOfertate = 13
        Real = 14
        TP_PC = 15
    End Enum

    ''' <summary>
    ''' The settled-equipment calculation turns members of this enum into SQL column names with
    ''' ToString, so the name returned for Cantitate, Ofertat, RenuntatAnterior, Renuntat,
    ''' RealizatAnterior, Realizat and Adaugat must exist as a column in both EchipamentDecont and
    ''' Structura.
    ''' </summary>
    Public Enum tipCantitateCalculDecont
        ' The names are column names (ToString). The declared values stay in order, so Mono does not sort
        ' them and ToString's binary search lands, in each value's run of names, where the first name
        ' stands (RapoarteContracteTests). The totals' kinds (Calculat ... Suplimentate) are the
        ' offered, abandoned, realised and added quantities. The report columns of
        ' utilsRapoarte.getColoaneCantitati: on a settlement's "Situatie de plata" folders the realised
        ' (Q_deviz) and renounced (Q_deviz_curent) quantities, which the reports read as prefixed price
        ' columns and as CD columns; the previous statements' (Q_PC, Q_pr_incheiere); on any other level
        ' Q_SC, the estimate's own Cantitate (its C6 and C9 read CD.Cantitate), the column Toate
        ' (ModificCantitateDecont) fills. The statement's configuration grid (ContractatInitial ...
        ' CantitateAdaugata) and the reports' CantitateContractata, CantitateAdeviz, Ramas and RealizatCurent
        ' are names of the same kinds.
        Calculat = TotalOfertat
        ''' <summary>
        ''' A member may name a value declared further down, as here and at Q_deviz and
        ''' CantitateRest, so Calculat, Ofertata and TotalOfertat all equal 0.
        ''' </summary>
        Ofertata = TotalOfertat
        TotalOfertat = 0
        ContractatInitial = TotalOfertat
        Renuntat_Anterior = RenuntatAnterior
        RenuntatAnterior = 1
        Renuntate_Anterior = RenuntatAnterior
        CantitateRenuntataAnterior = RenuntatAnterior
        Renuntat = 2
        Q_deviz_curent = Renuntat
        Renuntate_Total = Renuntat
        CantitateRenuntata = Renuntat
        RealizatAnterior = 3
        Realizat_Anterior = RealizatAnterior
        Q_PC = RealizatAnterior
        Q_pr_incheiere = RealizatAnterior
        Realizate_Anterior = RealizatAnterior
        CantitateRealizataAnterior = RealizatAnterior
        Q_deviz = Realizat
        Realizat = 4
        Realizate_Total = Realizat
        CantitateRealizata = Realizat
        RealizatCurent = Realizat
        CantitateRest = Rest
        Rest = 5
        Ramas = Rest
        TotalAdaugat = 6
        Suplimentat = TotalAdaugat
        Suplimentate = TotalAdaugat
        Suplimentara = TotalAdaugat
        CantitateAdaugata = TotalAdaugat
        Q_pv_incheiere = Cantitate
        Q_SC = Cantitate
        Cantitate = 7
        Toate = Cantitate
        CantitateContractata = Cantitate
        CantitateAdeviz = Cantitate
        ''' <summary>
        ''' Adaugat (8) and Ofertat (9) are separate values from TotalAdaugat (6) and TotalOfertat
        ''' (0); the settled sums read these two from EchipamentDecont and write them into the
        ''' Total-prefixed Structura columns.
        ''' </summary>
        Adaugat = 8
        Ofertat = 9
        CantitateCentralizator = 13
        consum = 20
        Decontat = 22
        InstEE_Total = 23
        PretTotalMateriale = 25
        preturiActuale = 26
        PreturiCalculate = 27
        PreturiEstimateDiferenta = 28
        Retea = 41
        Total = 46
        TotalCalculMateriale = 47
        ValoareFaraTVA = 48
        ValoareMaterialeLM = 49
        ValoareMaterialeSSV = 50
        ValoareTotala = 51
    End Enum

    ''' <summary>
    ''' Apart from Categorii (3), Siruri (14) and Totale (16), every member equals fara (0),
    ''' inclusivCheltuieliDirecte (1) or inclusivProfit (2); for example, Recapitulatie_Normala and
    ''' CuRecapitulatieCapitole are both 2, so code that branches on the value cannot tell them
    ''' apart.
    ''' </summary>
    Public Enum tipRecapitulatie
        fara = 0
        inclusivCheltuieliDirecte = 1
        inclusivProfit = 2
        Categorii = 3
        cheltDirecte = fara
        Cu_Recapitulatie = inclusivProfit
        CuRecapitulatie = inclusivProfit
        CuRecapitulatieCapitole = inclusivProfit
        Directe = fara
        Directe_plus_indirecte = inclusivCheltuieliDirecte
        Directe_plus_indirecte_plus_profit = inclusivProfit
        Fara_Recapitulatie = fara
        Recapitulatie_Normala = inclusivProfit
        Recapitulatie_zero = fara
        Siruri = 14
        Standard = fara
        Totale = 16
        totalInclusivCD = inclusivCheltuieliDirecte
        totalInclusivProfit = inclusivProfit
    End Enum

    Public Enum tipPrefixPreturiCalculDecont
        Ofertare = 0
        Decontare = 1
    End Enum

    ''' <summary>
    ''' Declared As Long, so these values are Long constants rather than Integer ones.
    ''' </summary>
    Public Enum coloanaRotunjire As Long
        CursEuro = 0
        Cantitate = 1
        Greutate = 2
        PretUnitar = 3
        PretTotal = 4
    End Enum

    ''' <summary>
    ''' Writes the offered equipment value and count onto every estimate-level structure under
    ''' codStructura, and clears that structure's other cost, weight and recapitulation figures.
    ''' </summary>
    Public Shared Sub calculareListaEchipamenteOfertat(ByVal codStructura As Long, ByRef cmm As SqlClient.SqlCommand)
        'determinam lista de echipamente
        Dim sqlCoduri As String = getCoduriListeOfertat(codStructura, cmm)
        ' When no estimate-level structure is found, no statement runs and Structura is left
        ' unchanged.
        If sqlCoduri.Length > 0 Then
            'creez denumire de tabel
            Dim denumireTabelTempCalculREALIZAT As String = utilEdDev.denumireTabelTempCalculDeviz

            'verificare existenta acestui tabel in baza de date. 
            'Daca exista, se mai adauga un X in spate pana cand se gaseste o varianta buna
            Do While CInt(utilDB.executeScalar("SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & denumireTabelTempCalculREALIZAT & "'", cmm)) > 0
                ' Adds one x per taken name, for example T, then Tx, then Txx, until sys.tables
                ' holds no user table by that name, because SELECT INTO below fails if the table
                ' already exists.
                denumireTabelTempCalculREALIZAT &= "x"
            Loop
            'instructiune creare tabel cu valoarea si nr articole pentru fiecare structura
            Dim sqlEchipament As String = ""
            sqlEchipament &= "	SELECT S.codStructura " & vbCrLf
            ' Prices each Echipament row's Cantitate with the shared expression and sums the
            ' result per structure; the work table holds no row for a structure that has no
            ' equipment.
            sqlEchipament &= "		, SUM(" & getExpresiePretTotalCalculEchipament("E.Cantitate", "S.CursEuro") & ") AS Valoare" & vbCrLf
            ' Counts the equipment rows of the structure; this count becomes NrArticoleDeviz.
            sqlEchipament &= "		, ISNULL(COUNT(E.codStructura),0) AS NrEchipamente" & vbCrLf
            sqlEchipament &= "	INTO " & denumireTabelTempCalculREALIZAT & vbCrLf
            sqlEchipament &= "	FROM Echipament AS E" & vbCrLf
            sqlEchipament &= "       INNER JOIN Structura AS S ON E.codStructura = S.codStructura" & vbCrLf
            sqlEchipament &= "   WHERE S.codStructura IN(" & sqlCoduri & ")" & vbCrLf
            sqlEchipament &= "   GROUP BY S.codStructura"
            Dim objRez As Object = utilDB.executeNonQuery(sqlEchipament, cmm)
            'actualizare structuril vizate
            Dim sqlUpadteCantitateCurent As String = ""
            sqlUpadteCantitateCurent &= "   UPDATE Structura " & vbCrLf
            sqlUpadteCantitateCurent &= "   SET   Valoare=ST.Valoare" & vbCrLf
            ' Resets the estimate cost columns, so no figure from an earlier calculation stays on
            ' the updated rows; the structure's value then equals its equipment value.
            sqlUpadteCantitateCurent &= "       , ValoareDevize=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirMaterial=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirManopera=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirUtilaj=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirTransport=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirTransportResursa=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirTransportFraht=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , CheltDirTransportArticol=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , GreutateMateriale=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , GreutateSantier=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , OreManopera=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareMaterialBeneficiar=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , GreutateMaterialBeneficiar=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , NumarDevize=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , NrArticoleDeviz=ST.NrEchipamente" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareEchipamente=ST.Valoare" & vbCrLf

            ' ValoareEstimata is set to NULL, while the other figures are set to 0.
            sqlUpadteCantitateCurent &= "       , ValoareEstimata=NULL " & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareActuala=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareCalculata=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieMaterial=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieManopera=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieUtilaj=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieTransport=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieTransportTRA=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieTransportSantier=0" & vbCrLf
            sqlUpadteCantitateCurent &= "       , ValoareRecapitulatieTransportFraht=0" & vbCrLf

            sqlUpadteCantitateCurent &= "   FROM Structura " & vbCrLf
            ' Because of the inner join, only structures that have equipment rows are updated; an
            ' estimate whose equipment was all removed keeps its previous figures.
            sqlUpadteCantitateCurent &= "       INNER JOIN " & denumireTabelTempCalculREALIZAT & " AS ST " & vbCrLf
            sqlUpadteCantitateCurent &= "           ON Structura.codStructura=ST.codStructura" & vbCrLf
            sqlUpadteCantitateCurent &= "   WHERE Structura.codStructura IN(" & sqlCoduri & ")"
            objRez = utilDB.executeNonQuery(sqlUpadteCantitateCurent, cmm)

            'stergerea tabelului temporar
            utilDB.executeNonQuery("DROP TABLE " & denumireTabelTempCalculREALIZAT, cmm)
        End If
    End Sub

    ''' <summary>
    ''' Returns the codes of estimate-level (Deviz) structures among codStructura and its
    ''' substructures as a comma list such as "12, 15", or an empty string when there are none.
    ''' </summary>
    Private Shared Function getCoduriListeOfertat(ByVal codStructura As Long, ByRef cmm As SqlClient.SqlCommand) As String
        Dim codStructuraLista As String = CStr(codStructura)
        ' The substructure codes are appended right after the starting code with no separator
        ' added here.
        Dim sqlCoduri As String = codStructuraLista & UtilInv.getCoduriSubStructuri(codStructura.ToString, cmm, True, False, "")
        Dim sql As String = ""
        sql &= "   SELECT codStructura"
        sql &= "    FROM Structura"
        ' The level filter keeps the starting code only if that structure is itself at Deviz
        ' level.
        sql &= "    WHERE codStructura IN(" & sqlCoduri & ") AND Nivel=" & enum_NivelStructuri.Deviz
        Dim da As New SqlClient.SqlDataAdapter(cmm)
        da.SelectCommand.CommandText = sql
        Dim dt As New DataTable
        da.Fill(dt)
        Dim sqlResult As String = ""
        ' Each row adds ", code"; rows 12 and 15 give ", 12, 15", and Substring(2) strips the
        ' leading separator to give "12, 15".
        For Each dr As DataRow In dt.Select
            sqlResult &= ", " & dr("codStructura").ToString
        Next
        If sqlResult.Length > 0 Then
            sqlResult = sqlResult.Substring(2)
        End If
        Return sqlResult
    End Function

    ''' <summary>
    ''' Writes the priced settled quantities of each settlement estimate reached from codStructura's
    ''' payment statements onto that estimate's Structura row, together with the priced remaining
    ''' quantity.
    ''' </summary>
    Public Shared Sub calculareListaEchipamenteDecontat(ByVal codStructura As Long, ByRef cmm As SqlClient.SqlCommand)
        Dim sqlCoduri As String = getCoduriListeDecontat(codStructura, cmm)
        If sqlCoduri.Length > 0 Then
            'creez denumire de tabel
            Dim denumireTabelTempCalcul As String = utilEdDev.denumireTabelTempCalculDeviz
            'verificare existenta acestui tabel in baza de date. 
            'Daca exista, se mai adauga un X in spate pana cand se gaseste o varianta buna
            Do While CInt(utilDB.executeScalar("SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & denumireTabelTempCalcul & "'", cmm)) > 0
                denumireTabelTempCalcul &= "x"
            Loop

            ' The order of this list only sets the order of the generated columns; both the SELECT
            ' and the UPDATE loop over it, so a kind added here must exist in both tables.
            Dim lstCantitate As New List(Of tipCantitateCalculDecont)
            lstCantitate.Add(tipCantitateCalculDecont.Cantitate)
            lstCantitate.Add(tipCantitateCalculDecont.Ofertat)
            lstCantitate.Add(tipCantitateCalculDecont.RenuntatAnterior)
            lstCantitate.Add(tipCantitateCalculDecont.Renuntat)
            lstCantitate.Add(tipCantitateCalculDecont.RealizatAnterior)
            lstCantitate.Add(tipCantitateCalculDecont.Realizat)
            lstCantitate.Add(tipCantitateCalculDecont.Adaugat)

            'instructiune creare tabel cu valorile pentru fiecare structura
            Dim sqlEchipament As String = ""
            sqlEchipament &= "	SELECT S.codStructura " & vbCrLf
            For Each Cantitate As tipCantitateCalculDecont In lstCantitate
                ' Produces one summed column per kind, named after the kind, for example
                ' SUM(priced E.Realizat) AS Realizat.
                sqlEchipament &= "		, SUM(" & getExpresiePretTotalCalculEchipament("E." & Cantitate.ToString, "S.CursEuro") & ") AS " & Cantitate.ToString & vbCrLf
            Next
            ' The remaining quantity is Ofertat minus both abandoned and both realised quantities,
            ' and Adaugat is not counted. For example, 10-1-2-3-1 leaves 3, which is 300 at 100
            ' lei. A NULL in any of the five makes the whole difference NULL, and it is then
            ' priced as 0.
            sqlEchipament &= "		, SUM(" & getExpresiePretTotalCalculEchipament("(E." & _
                                    tipCantitateCalculDecont.Ofertat.ToString & "-E." & _
                                    tipCantitateCalculDecont.RenuntatAnterior.ToString & "-E." & _
                                    tipCantitateCalculDecont.Renuntat.ToString & "-E." & _
                                    tipCantitateCalculDecont.RealizatAnterior.ToString & "-E." & _
                                    tipCantitateCalculDecont.Realizat.ToString & ")", "S.CursEuro") & ") AS Rest" & vbCrLf
            sqlEchipament &= "	INTO " & denumireTabelTempCalcul & vbCrLf
            ' Equipment reaches its structure through Decont, so the sums group on the
            ' settlement's Structura code, not on a code held on the equipment row.
            sqlEchipament &= "	FROM EchipamentDecont AS E" & vbCrLf
            sqlEchipament &= "       INNER JOIN Decont AS D ON E.codDecont = D.codDecont" & vbCrLf
            sqlEchipament &= "       INNER JOIN Structura AS S ON D.codStructura = S.codStructura" & vbCrLf
            sqlEchipament &= "   WHERE S.codStructura IN(" & sqlCoduri & ")" & vbCrLf
            sqlEchipament &= "   GROUP BY S.codStructura"
            Dim objRez As Object = utilDB.executeNonQuery(sqlEchipament, cmm)

            'actualizare structuril vizate
            sqlEchipament = "   UPDATE Structura " & vbCrLf
            ' Rest is set first so that each loop line can start with a comma.
            sqlEchipament &= "   SET   Rest=ST.Rest" & vbCrLf
            For Each Cantitate As tipCantitateCalculDecont In lstCantitate
                ' Ofertat and Adaugat are written to TotalOfertat and TotalAdaugat, and every
                ' other kind to the column with its own name.
                sqlEchipament &= "       , " & _
                                    IIf(Cantitate = tipCantitateCalculDecont.Ofertat Or _
                                        Cantitate = tipCantitateCalculDecont.Adaugat, _
                                        "Total", "").ToString & _
                                 Cantitate.ToString & "=ST." & Cantitate.ToString & vbCrLf
            Next
            sqlEchipament &= "   FROM Structura " & vbCrLf
            sqlEchipament &= "       INNER JOIN " & denumireTabelTempCalcul & " AS ST " & vbCrLf
            sqlEchipament &= "           ON Structura.codStructura=ST.codStructura" & vbCrLf
            sqlEchipament &= "   WHERE Structura.codStructura IN(" & sqlCoduri & ")"
            objRez = utilDB.executeNonQuery(sqlEchipament, cmm)

            'stergerea tabelului temporar
            sqlEchipament = " DROP TABLE " & denumireTabelTempCalcul
            objRez = utilDB.executeNonQuery(sqlEchipament, cmm)
        End If
    End Sub

    ''' <summary>
    ''' Returns the settlement-estimate (DecontDeviz) codes linked to the payment statements found
    ''' from codStructura, as a comma list or an empty string.
    ''' </summary>
    Private Shared Function getCoduriListeDecontat(ByVal codStructura As Long, ByRef cmm As SqlClient.SqlCommand) As String
        Dim sqlCoduri As String = UtilInv.getCoduriStructuriSituatiiPlata(codStructura.ToString, cmm)
        Dim sql As String = ""
        sql &= "   SELECT S.codStructura " & vbCrLf
        sql &= "   FROM Structura S" & vbCrLf
        sql &= "       INNER JOIN Link_SituatiiPlata_Decont LSPD " & vbCrLf
        sql &= "           ON S.codStructura=LSPD.codStructuraDecont" & vbCrLf
        ' A settlement linked to several of the listed statements appears once per link; the
        ' repeated codes are harmless inside the IN lists that use this result.
        sql &= "   WHERE LSPD.codStructuraSituatiePlata IN(" & sqlCoduri & ") AND S.Nivel=" & enum_NivelStructuri.DecontDeviz
        Dim da As New SqlClient.SqlDataAdapter(cmm)
        da.SelectCommand.CommandText = sql

        Dim dt As New DataTable
        da.Fill(dt)
        Dim sqlResult As String = ""
        For Each dr As DataRow In dt.Select
            sqlResult &= ", " & dr("codStructura").ToString
        Next
        If sqlResult.Length > 0 Then
            sqlResult = sqlResult.Substring(2)
        End If
        Return sqlResult
    End Function

    ''' <summary>
    ''' Builds the SQL text for the total price of one equipment row at the given quantity, and it
    ''' refers to E.Moneda, E.Pret, E.Piese, E.Transport and the two type columns, so the caller's
    ''' FROM must alias the equipment table as E. The quantity argument may be an expression, and it
    ''' is wrapped in ISNULL as given.
    ''' </summary>
    Private Shared Function getExpresiePretTotalCalculEchipament(ByVal ColoanaCantitate As String, _
                                                                 ByVal CooanaCursEuro As String) As String
        'ColoanaCantitate este denumirea coloanei sau valoara fixa trecuta daca coloana lipseste.
        Dim expr As String = ""
        ' Base price is quantity times the price, converted with the rate unless the currency is
        ' lei or NULL; a NULL rate counts as 1.
        expr = "ISNULL(" & ColoanaCantitate & ",0)" & _
                "*CASE LOWER(ISNULL(E.Moneda,'lei')) WHEN 'lei' THEN 1 ELSE ISNULL(" & CooanaCursEuro & ",1) END" & _
                "*ISNULL(E.Pret,0)"
        'formula efectiva care trebuie sa fie reprodusa in mod standard
        expr = vbCrLf & _
                "		        " & expr & "+" & vbCrLf & _
                "		            CASE LOWER(ISNULL(E.TipValoarePiese,0)) " & vbCrLf & _
                "		                WHEN '%' THEN " & expr & "*ISNULL(E.Piese,0)/100 " & vbCrLf & _
                "		                WHEN 'lei' THEN ISNULL(" & ColoanaCantitate & ",0)*ISNULL(E.Piese,0) " & vbCrLf & _
                "		                ELSE ISNULL(" & ColoanaCantitate & ",0)*ISNULL(E.Piese,0)*ISNULL(" & CooanaCursEuro & ",1) " & vbCrLf & _
                "		            END+" & vbCrLf & _
                "		            CASE LOWER(ISNULL(E.TipValoareTransport,0)) " & vbCrLf & _
                "		                WHEN '%' THEN " & expr & "*ISNULL(E.Transport,0)/100 " & vbCrLf & _
                "		                WHEN 'lei' THEN ISNULL(" & ColoanaCantitate & ",0)*ISNULL(E.Transport,0) " & vbCrLf & _
                "		                ELSE ISNULL(" & ColoanaCantitate & ",0)*ISNULL(E.Transport,0)*ISNULL(" & CooanaCursEuro & ",1) " & vbCrLf & _
                "		            END" & vbCrLf
        ' The returned text starts with a line break and repeats the base expression inside both
        ' '%' branches.
        Return expr
    End Function


End Class
