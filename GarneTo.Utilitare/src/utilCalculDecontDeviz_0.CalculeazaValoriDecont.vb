' Recomputes settlement totals and remaining quantities, refreshes the quantity-presence flags on
' settlement links and on the structure tree, and creates missing payment-statement nodes for
' investments. Each routine builds T-SQL text and runs it on the SqlCommand it is given, so all
' statements share that command's connection and any transaction on it. A comma-separated code
' list is appended as an IN filter to most statements, and an empty list leaves them unfiltered
' across all rows. Statements inside a routine run in a fixed order because later ones read
' columns that earlier ones wrote. Two small mappers turn a quantity kind into a column or price
' prefix, and ModificaExpresiiIncludeRecapitulatie wraps cost expressions in nested per-level
' index factors.
Imports System.Data.SqlClient
Imports GarneTo.DeviceSQL
Imports GarneTo.Optim
Imports GarneTo.UtilDB
Imports GarneTo.clsGetCod
Imports GarneTo.Contracte.modContracte
Imports GarneTo.Proiectare.utilGreutateDeviz
Imports GarneTo.Proiectare.utilSortare
Imports GarneTo.Proiectare.TipDeviz
Imports GarneTo.Proiectare.utilCalculPret.Preturi
Imports GarneTo.Proiectare.utilCalculPret.Cantitati
Imports GarneTo.Proiectare.modProiectare
Imports GarneTo.Utilitare.UtilCTR
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilDeconturiDeviz
Imports GarneTo.Proiectare.utilCalculIndicatoriDeviz
Imports GarneTo.Proiectare.utilCalculPretDeviz

Partial Public Class utilCalculDecontDeviz_0
    Inherits utilCalculDecontDeviz
#Region "Functii de calcul"

    ''' <summary>
    ''' Functie care calculeaza valoarea Ofertat pentru Link_Decont_GrupResursaDecont
    ''' </summary>
    Private Shared Sub CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(ByRef cmm As SqlClient.SqlCommand _
                                                                        , ByVal coduriDecont As String)

        Dim strSQL As String
        Dim rez As Object

        ' Top-level groups take their own Ofertat and Adaugat as totals; every later statement
        ' multiplies by totals set here, so this one must run first. coduriDecont must not be
        ' Nothing because its Length is read; an empty string omits the WHERE and updates every
        ' settlement.
        strSQL = vbTab & "UPDATE L_D_GRD" & vbCrLf & _
                 vbTab & "SET   TotalOfertat = L_D_GRD.Ofertat" & vbCrLf & _
                 vbTab & "    , TotalAdaugat = L_D_GRD.Adaugat" & vbCrLf & _
                 vbTab & "FROM Link_Decont_GrupResursaDecont AS L_D_GRD" + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE L_D_GRD.codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

        ' Parent groups are matched through codParinte against the top-level group and multiplied
        ' by its total, e.g. a top-level total of 2 and a parent Ofertat of 3 give a parent
        ' TotalOfertat of 6.
        strSQL = " " & vbTab & "UPDATE GRPD" & vbCrLf & _
                 vbTab & "SET   TotalOfertat = L_D_GRD.TotalOfertat*GRPD.Ofertat" & vbCrLf & _
                 vbTab & "    , TotalAdaugat = L_D_GRD.TotalAdaugat*GRPD.Adaugat" & vbCrLf & _
                 vbTab & "FROM Link_Decont_GrupResursaDecont AS L_D_GRD " & vbCrLf & _
                 vbTab & vbTab & "INNER JOIN GrupResursaParintiDecont AS GRPD" & vbCrLf & _
                 vbTab & vbTab & "     ON L_D_GRD.codDecont      = GRPD.codDecont      " & vbCrLf & _
                 vbTab & vbTab & "    AND L_D_GRD.codDeviz       = GRPD.codDeviz       " & vbCrLf & _
                 vbTab & vbTab & "    AND L_D_GRD.PozitieInDeviz = GRPD.PozitieInDeviz " & vbCrLf & _
                 vbTab & vbTab & "    AND L_D_GRD.codGrupResursa = GRPD.codParinte     " + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE GRPD.codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

        ' Resources directly under a top-level group get total times quantity times (1 +
        ' spor/100), where RD.Tip 1 to 4 selects the material, labour, machinery or transport spor
        ' and any other Tip uses 0. For example, a total of 2, an Ofertat of 5 and Tip 2 with
        ' SporManopera 10 give 2*5*1.1 = 11.
        strSQL = " " & vbTab & "UPDATE L_GRD_RD " & vbCrLf & _
                 " " & vbTab & "SET   TotalOfertat = L_D_GRD.TotalOfertat*L_GRD_RD.Ofertat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100)" & vbCrLf & _
                 " " & vbTab & "    , TotalAdaugat = L_D_GRD.TotalAdaugat*L_GRD_RD.Adaugat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100)" & vbCrLf & _
                 " " & vbTab & "FROM Link_Decont_GrupResursaDecont AS L_D_GRD  " & vbCrLf & _
                 " " & vbTab & vbTab & "INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD " & vbCrLf & _
                 " " & vbTab & vbTab & "     ON L_D_GRD.codDecont      = L_GRD_RD.codDecont       " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_D_GRD.codDeviz       = L_GRD_RD.codDeviz        " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_D_GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz  " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_D_GRD.codGrupResursa = L_GRD_RD.codGrupResursa      " & vbCrLf & _
                 " " & vbTab & vbTab & "INNER JOIN ResursaDecont AS RD " & vbCrLf & _
                 " " & vbTab & vbTab & "     ON L_GRD_RD.codDecont      = RD.codDecont       " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_GRD_RD.codDeviz       = RD.codDeviz        " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_GRD_RD.codResursa     = RD.codResursa   " + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE L_GRD_RD.codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

        ' Same formula for resources reached through a parent group, using the GRPD totals written
        ' by the second statement, so it has to run after that statement.
        strSQL = " " & vbTab & "UPDATE L_GRD_RD " & vbCrLf & _
                 " " & vbTab & "SET   TotalOfertat = GRPD.TotalOfertat*L_GRD_RD.Ofertat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100)" & vbCrLf & _
                 " " & vbTab & "    , TotalAdaugat = GRPD.TotalAdaugat*L_GRD_RD.Adaugat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100)" & vbCrLf & _
                 " " & vbTab & "FROM GrupResursaParintiDecont AS GRPD  " & vbCrLf & _
                 " " & vbTab & vbTab & "INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD " & vbCrLf & _
                 " " & vbTab & "         ON GRPD.codDecont      = L_GRD_RD.codDecont       " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND GRPD.codDeviz       = L_GRD_RD.codDeviz        " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND GRPD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz  " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND GRPD.codGrupResursa = L_GRD_RD.codGrupResursa       " & vbCrLf & _
                 " " & vbTab & vbTab & "INNER JOIN ResursaDecont AS RD " & vbCrLf & _
                 " " & vbTab & vbTab & "     ON L_GRD_RD.codDecont      = RD.codDecont       " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_GRD_RD.codDeviz       = RD.codDeviz        " & vbCrLf & _
                 " " & vbTab & vbTab & "    AND L_GRD_RD.codResursa     = RD.codResursa    " + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE L_GRD_RD.codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

        ' Rest is the offered total minus previous and current renounced and realized quantities,
        ' with NULL counted as 0. For example, 10-1-2-0-3 gives 4. Added quantities are not
        ' subtracted, and nothing clamps the result, so it can be negative.
        strSQL = vbTab & "UPDATE Link_Decont_GrupResursaDecont" & vbCrLf & _
                 vbTab & "SET Rest = ISNULL(TotalOfertat,0)-ISNULL(RenuntatAnterior,0)-ISNULL(RealizatAnterior,0)-ISNULL(Renuntat,0 )-ISNULL(Realizat,0)" + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

        ' Same Rest rule on parent groups, over the totals computed above.
        strSQL = vbTab & "UPDATE GrupResursaParintiDecont" & vbCrLf & _
                 vbTab & "SET Rest = ISNULL(TotalOfertat,0)-ISNULL(RenuntatAnterior,0)-ISNULL(RealizatAnterior,0)-ISNULL(Renuntat,0 )-ISNULL(Realizat,0)" + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

        ' Same Rest rule on resource links.
        strSQL = vbTab & "UPDATE Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
                 vbTab & "SET Rest = ISNULL(TotalOfertat,0)-ISNULL(RenuntatAnterior,0)-ISNULL(RealizatAnterior,0)-ISNULL(Renuntat,0 )-ISNULL(Realizat,0)" + IIf(coduriDecont.Length = 0, "", vbCrLf & vbTab & "WHERE codDecont IN(" & coduriDecont & ")").ToString
        rez = executeNonQuery(strSQL, cmm)

    End Sub

    ''' <summary>
    ''' Obtine prefixul denumirii unei coloane de cantitate (Renuntat, Realizat, Rest)
    ''' </summary>
    Private Shared Function getPrefixDenumireColoanaCantitate(ByVal denumireColoanaCantitate As tipCantitateCalculDecont) As String

        ' Each listed member maps to its own enum name, and any other value gives an empty string.
        ' For example, Realizat yields "Realizat", which ModificaExpresiiIncludeRecapitulatie
        ' turns into column names such as RealizatOreManopera.
        Dim prRes As String = ""
        Select Case denumireColoanaCantitate
            Case tipCantitateCalculDecont.TotalOfertat _
               , tipCantitateCalculDecont.RenuntatAnterior _
               , tipCantitateCalculDecont.Renuntat _
               , tipCantitateCalculDecont.RealizatAnterior _
               , tipCantitateCalculDecont.Realizat _
               , tipCantitateCalculDecont.Rest _
               , tipCantitateCalculDecont.TotalAdaugat

                prRes = denumireColoanaCantitate.ToString

        End Select

        Return prRes
    End Function

    ''' <summary>
    ''' Obtine prefixul denumirii unei coloane de pret pentru o cantitate 
    ''' </summary>
    Private Shared Function getPrefixDenumireColoanaPret(ByVal denumireColoanaCantitate As tipCantitateCalculDecont, _
ByVal tipPreturi As tipPreturiCalculDecont) As tipPrefixPreturiCalculDecont

        ' Defaults to offer prices. An explicit Decontare or Ofertare choice overrides the
        ' quantity kind, and a tipPreturi value not handled below keeps the default.
        Dim prRes As tipPrefixPreturiCalculDecont = tipPrefixPreturiCalculDecont.Ofertare
        Select Case tipPreturi
            Case tipPreturiCalculDecont.Implicit
                ' In Implicit mode, totals, earlier quantities and Rest use offer prices, while
                ' current renounced, realized and added quantities use settlement prices.
                Select Case denumireColoanaCantitate

                    Case tipCantitateCalculDecont.TotalOfertat _
                       , tipCantitateCalculDecont.RenuntatAnterior _
                       , tipCantitateCalculDecont.RealizatAnterior _
                       , tipCantitateCalculDecont.Rest

                        prRes = tipPrefixPreturiCalculDecont.Ofertare

                    Case tipCantitateCalculDecont.Renuntat _
                       , tipCantitateCalculDecont.Realizat _
                       , tipCantitateCalculDecont.TotalAdaugat

                        prRes = tipPrefixPreturiCalculDecont.Decontare

                End Select
            Case tipPreturiCalculDecont.Decontare

                prRes = tipPrefixPreturiCalculDecont.Decontare

            Case tipPreturiCalculDecont.Ofertare

                prRes = tipPrefixPreturiCalculDecont.Ofertare

        End Select

        Return prRes
    End Function

    '--------------------------------------------------------------------------------
#End Region

#Region "Functii pentru setare valori"

    ''' <summary>
    ''' Seteaza flagurile de decont cu valorile din decont
    ''' </summary>
    ''' <param name="cmm">SqlCommnad</param>
    ''' <param name="coduriDecont">Coduri deconturi separate prin virgula</param>
    ''' <remarks></remarks>
    Private Shared Sub SeteazaFlagDecont_PrezentaCantitatiDecontate(ByRef cmm As SqlCommand _
                                                                  , ByVal coduriDecont As String)
        Dim strSQL As String
        Dim result As Object

        ' Tables scanned for non-zero quantities. Each has codDecont and codDeviz, which the join
        ' below relies on.
        Dim LinkuriPentruPrezentaCantitati As New List(Of String)
        LinkuriPentruPrezentaCantitati.Add("Link_Decont_GrupResursaDecont       ".Trim)
        LinkuriPentruPrezentaCantitati.Add("GrupResursaParintiDecont            ".Trim)
        LinkuriPentruPrezentaCantitati.Add("Link_GrupResursaDecont_ResursaDecont".Trim)

        ' Each entry is "flagColumn quantityColumn" joined by one space. Trim removes the padding
        ' so that Split(" ") later yields exactly these two parts, at index 0 and 1.
        Dim CampuriFlagDecont As New List(Of String)
        CampuriFlagDecont.Add("Flag_Renuntat".Trim & " " & "Renuntat    ".Trim)
        CampuriFlagDecont.Add("Flag_Realizat".Trim & " " & "Realizat    ".Trim)
        CampuriFlagDecont.Add("Flag_NCS     ".Trim & " " & "TotalAdaugat".Trim)

        'resetare
        For Each flg As String In CampuriFlagDecont

            strSQL = "	UPDATE Link_Decont_Deviz" & vbCrLf & _
                     "	SET " & flg.Split(" ")(0) & " = CAST(0 AS BIT)" & vbCrLf & _
                     "	FROM Link_Decont_Deviz" & vbCrLf & _
                     "	WHERE   1 = 1 "

            If coduriDecont.Length > 0 Then
                strSQL = strSQL & vbCrLf & "       AND Link_Decont_Deviz.codDecont IN(" & coduriDecont & ")"
            End If

            result = executeNonQuery(strSQL, cmm)
        Next

        'se face order pe link-uri pt a pune flagul pe "true" acolo unde sunt cantitati
        For Each flg As String In CampuriFlagDecont

            For Each link As String In LinkuriPentruPrezentaCantitati
                strSQL = "	UPDATE Link_Decont_Deviz" & vbCrLf & _
                "	SET " & flg.Split(" ")(0) & " = CAST(1 AS BIT)" & vbCrLf & _
                "	FROM Link_Decont_Deviz" & vbCrLf & _
                "		INNER JOIN " & link & " AS Link" & vbCrLf & _
                "			 ON Link_Decont_Deviz.codDecont = Link.codDecont " & vbCrLf & _
                "			AND Link_Decont_Deviz.codDeviz  = Link.codDeviz  " & vbCrLf & _
                "	WHERE   (ISNULL(Link." & flg.Split(" ")(1) & ", 0) <> 0)"

                If coduriDecont.Length > 0 Then
                    strSQL = strSQL & vbCrLf & "       AND Link_Decont_Deviz.codDecont IN(" & coduriDecont & ")"
                End If

                result = executeNonQuery(strSQL, cmm)
            Next
        Next

        'jos pe decont
        strSQL = "	UPDATE Structura" & vbCrLf & _
                 "	SET   Flag_Renuntat = Link_Decont_Deviz.Flag_Renuntat" & vbCrLf & _
                 "		, Flag_Realizat = Link_Decont_Deviz.Flag_Realizat" & vbCrLf & _
                 "		, Flag_NCS      = Link_Decont_Deviz.Flag_NCS" & vbCrLf & _
                 "	FROM Link_Decont_Deviz " & vbCrLf & _
                 "		INNER JOIN Decont" & vbCrLf & _
                 "			 ON Link_Decont_Deviz.codDecont = Decont.codDecont " & vbCrLf & _
                 "		INNER JOIN Structura" & vbCrLf & _
                 "			 ON Decont.codStructura         = Structura.codStructura" & vbCrLf & _
                 "	WHERE   1 = 1 "

        If coduriDecont.Length > 0 Then
            strSQL = strSQL & vbCrLf & "       AND Link_Decont_Deviz.codDecont IN(" & coduriDecont & ")"
        End If

        result = executeNonQuery(strSQL, cmm)

        'de la echipament jos
        Dim CampuriFlagDecont_Echipament As New List(Of String)
        CampuriFlagDecont_Echipament.Add("Flag_Renuntat".Trim & " " & "Renuntat".Trim)
        CampuriFlagDecont_Echipament.Add("Flag_Realizat".Trim & " " & "Realizat".Trim)
        CampuriFlagDecont_Echipament.Add("Flag_NCS     ".Trim & " " & "Adaugat ".Trim)

        'resetare
        For Each flg As String In CampuriFlagDecont_Echipament

            strSQL = "	UPDATE Structura" & vbCrLf & _
                     "	SET " & flg.Split(" ")(0) & " = CAST(0 AS BIT)" & vbCrLf & _
                     "	FROM Structura " & vbCrLf & _
                     "		INNER JOIN Decont " & vbCrLf & _
                     "			 ON Structura.codStructura = Decont.codStructura " & vbCrLf & _
                     "		INNER JOIN EchipamentDecont " & vbCrLf & _
                     "			 ON Decont.codDecont = EchipamentDecont.codDecont " & vbCrLf & _
                     "	WHERE   1 = 1 "

            If coduriDecont.Length > 0 Then
                strSQL = strSQL & vbCrLf & "       AND Decont.codDecont IN(" & coduriDecont & ")"
            End If

            result = executeNonQuery(strSQL, cmm)
        Next

        'se face order pe link-uri pt a pune flagul pe "true" acolo unde sunt cantitati
        For Each flg As String In CampuriFlagDecont_Echipament

            strSQL = "	UPDATE Structura" & vbCrLf & _
            "	SET " & flg.Split(" ")(0) & " = CAST(1 AS BIT)" & vbCrLf & _
            "	FROM Structura " & vbCrLf & _
            "		INNER JOIN Decont " & vbCrLf & _
            "			 ON Structura.codStructura = Decont.codStructura " & vbCrLf & _
            "		INNER JOIN EchipamentDecont " & vbCrLf & _
            "			 ON Decont.codDecont = EchipamentDecont.codDecont " & vbCrLf & _
            "	WHERE   (ISNULL(EchipamentDecont." & flg.Split(" ")(1) & ", 0) <> 0)"

            If coduriDecont.Length > 0 Then
                strSQL = strSQL & vbCrLf & "       AND Decont.codDecont IN(" & coduriDecont & ")"
            End If

            result = executeNonQuery(strSQL, cmm)
        Next

        'jos pe structura decont
        strSQL =    "   UPDATE Structura" & vbCrLf & _
                    "   SET Flag_Renuntat = Structura_Decont.Flag_Renuntat" & vbCrLf & _
                    "   FROM Structura AS Structura_Decont " & vbCrLf & _
                    "       INNER JOIN Structura" & vbCrLf & _
                    "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
                    "   WHERE Structura_Decont.Nivel IN(" & enum_NivelStructuri.DecontDeviz & ", " & enum_NivelStructuri.DecontEchipament & ")" & vbCrLf & _
                    "            AND Structura.Nivel IN(" & 1202L & ", " & 1302L & ")"

        result = executeNonQuery(strSQL, cmm)

        ' Children at 1201 or 1301 receive only Flag_Realizat.
        strSQL =    "   UPDATE Structura" & vbCrLf & _
                    "   SET Flag_Realizat = Structura_Decont.Flag_Realizat" & vbCrLf & _
                    "   FROM Structura AS Structura_Decont " & vbCrLf & _
                    "       INNER JOIN Structura" & vbCrLf & _
                    "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
                    "   WHERE Structura_Decont.Nivel IN(" & enum_NivelStructuri.DecontDeviz & ", " & enum_NivelStructuri.DecontEchipament & ")" & vbCrLf & _
                    "            AND Structura.Nivel IN(" & 1201L & ", " & 1301L & ")"

        result = executeNonQuery(strSQL, cmm)

        ' Children at 1203 or 1303 receive only Flag_NCS.
        strSQL =    "   UPDATE Structura" & vbCrLf & _
                    "   SET   Flag_NCS      = Structura_Decont.Flag_NCS" & vbCrLf & _
                    "   FROM Structura AS Structura_Decont " & vbCrLf & _
                    "       INNER JOIN Structura" & vbCrLf & _
                    "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
                    "   WHERE Structura_Decont.Nivel IN(" & enum_NivelStructuri.DecontDeviz & ", " & enum_NivelStructuri.DecontEchipament & ")" & vbCrLf & _
                    "            AND Structura.Nivel IN(" & 1203L & ", " & 1303L & ")"

        result = executeNonQuery(strSQL, cmm)

        ' Children at 1204 or 1304 receive both Flag_Realizat and Flag_NCS.
        strSQL =    "   UPDATE Structura" & vbCrLf & _
                    "   SET   Flag_Realizat = Structura_Decont.Flag_Realizat" & vbCrLf & _
                    "       , Flag_NCS      = Structura_Decont.Flag_NCS" & vbCrLf & _
                    "   FROM Structura AS Structura_Decont " & vbCrLf & _
                    "       INNER JOIN Structura" & vbCrLf & _
                    "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
                    "   WHERE Structura_Decont.Nivel IN(" & enum_NivelStructuri.DecontDeviz & ", " & enum_NivelStructuri.DecontEchipament & ")" & vbCrLf & _
                    "            AND Structura.Nivel IN(" & 1204L & ", " & 1304L & ")"

        result = executeNonQuery(strSQL, cmm)
    End Sub

#End Region

    ''' <summary>
    ''' Seteaza formulelor de calcul recapitulati pentru Pretul Unitar din contract adaugat/scazut, in functie de ce se alege
    ''' </summary>
    Private Shared Sub ModificaExpresiiIncludeRecapitulatie(ByRef valoareMaterial As String, _
                                            ByRef valoareManopera As String, _
                                            ByRef valoareUtulaj As String, _
                                            ByRef valoareUtulajElectric As String, _
                                            ByRef valoareUtulajTermic As String, _
                                            ByRef valoareTransport As String, _
                                            ByVal denumireColoanaCantitate As tipCantitateCalculDecont, _
                                            ByVal nivelMaximRecapitulatie As Integer, _
                                            ByVal P91 As Boolean)

        ' The prefix selects which D quantity columns (weights, labour hours) are read, e.g.
        ' RealizatGreutateMateriale. An empty prefix reads the unprefixed columns.
        Dim prefix As String = getPrefixDenumireColoanaCantitate(denumireColoanaCantitate)

        ' Each level from 0 to nivelMaximRecapitulatie inclusive wraps the previous expression, so
        ' the indices compound. For example, material 100 with level-0 index 10, a level-0 weight
        ' term of 5, and a level-1 index of 20 gives (100*1.1+5)*1.2 = 138. A negative maximum
        ' leaves all six expressions unchanged.
        For t As Long = 0 To nivelMaximRecapitulatie
            ' P91 is emitted as a constant 1=1 or 1=0 condition, which picks site weight over
            ' material weight. The weight is divided by 1000 before it is multiplied by the
            ' level's weight index, and a NULL term adds 0.
            valoareMaterial = "(" & valoareMaterial & "*(1+ISNULL(R.TotalIndiciMaterial_" & t & ",0)/100)" & "+" & _
                              "ISNULL((CASE WHEN " & IIf(P91, "1=1", "1=0").ToString & " THEN D." & prefix & "GreutateSantier ELSE D." & prefix & "GreutateMateriale END)/1000*TotalIndiciGreutateMaterial_" & t & ",0))"
            ' Labour also adds hours times the level's hourly index. All three machinery
            ' expressions share the TotalIndiciUtilaj index.
            valoareManopera = "(" & valoareManopera & "*(1+ISNULL(R.TotalIndiciManopera_" & t & ",0)/100)" & "+" & "ISNULL(D." & prefix & "OreManopera*TotalIndiciOreManopera_" & t & ",0))"
            valoareUtulaj = "(" & valoareUtulaj & "*(1+ISNULL(R.TotalIndiciUtilaj_" & t & ",0)/100))"
            valoareUtulajElectric = "(" & valoareUtulajElectric & "*(1+ISNULL(R.TotalIndiciUtilaj_" & t & ",0)/100))"
            valoareUtulajTermic = "(" & valoareUtulajTermic & "*(1+ISNULL(R.TotalIndiciUtilaj_" & t & ",0)/100))"
            valoareTransport = "(" & valoareTransport & "*(1+ISNULL(R.TotalIndiciTransport_" & t & ",0)/100))"
        Next

    End Sub

    ''' <summary>
    ''' Adauga situatiile de plata lipsa pentru datele deconturilor existente
    ''' </summary>
    Public Shared Sub AdaugareSituatiiPlataLipsaPentruDeconturi(ByRef cmm As SqlCommand)
        ' An empty investment list removes both investment filters, so every investment is
        ' checked.
        AdaugareSituatiiPlataLipsaPentruDeconturi(cmm, String.Empty)
    End Sub

    ''' <summary>
    ''' Adauga situatiile de plata lipsa pentru datele deconturilor investitiilor date
    ''' </summary>
    ''' <param name="cmm">SqlCommnad</param>
    ''' <param name="coduriStructuriInvestitii">Coduri investitii separate prin virgula</param>
    Private Shared Sub AdaugareSituatiiPlataLipsaPentruDeconturi(ByRef cmm As SqlCommand _
                                                               , ByVal coduriStructuriInvestitii As String)
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlDataAdapter(cmm)

        Dim codInvestitie, codSituatie As Long
        Dim dataSituatie As DateTime
        Dim row As DataRow
        Dim strSQL As String

        With da.SelectCommand
            ' Walks each settlement up three parents (deviz, object, investment) and encodes its
            ' date as YYYY*10000+MM*100+DD, so month 3 day 7 ends in 0307 and times of day are
            ' dropped. GROUP BY collapses settlements of one investment on one day. The LEFT JOIN
            ' with IS NULL keeps only the pairs that have no DecontInvestitie child with the same
            ' day.
            .CommandText = "	SELECT DeconturiDevize.*" & vbCrLf & _
                           "	FROM " & vbCrLf & _
                           "	(" & vbCrLf & _
                           "		SELECT SInv.codStructura AS codInvestitie, YEAR(SDecDev.Data)*100*100+MONTH(SDecDev.Data)*100+DAY(SDecDev.Data) AS DataNumeric" & vbCrLf & _
                           "		FROM Decont" & vbCrLf & _
                           "			INNER JOIN Structura AS SDecDev" & vbCrLf & _
                           "				 ON Decont.codStructura = SDecDev.codStructura" & vbCrLf & _
                           "			INNER JOIN Structura AS SDev" & vbCrLf & _
                           "				 ON SDecDev.codParinte = SDev.codStructura" & vbCrLf & _
                           "			INNER JOIN Structura AS SOb" & vbCrLf & _
                           "				 ON SDev.codParinte = SOb.codStructura" & vbCrLf & _
                           "			INNER JOIN Structura AS SInv" & vbCrLf & _
                           "				 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
                           "       " & IIf(String.IsNullOrEmpty(coduriStructuriInvestitii), String.Empty, " WHERE SInv.codStructura IN (" & coduriStructuriInvestitii & ")" & vbCrLf).ToString & _
                           "		GROUP BY SInv.codStructura, YEAR(SDecDev.Data)*100*100+MONTH(SDecDev.Data)*100+DAY(SDecDev.Data)" & vbCrLf & _
                           "	) AS DeconturiDevize LEFT JOIN " & vbCrLf & _
                           "	(" & vbCrLf & _
                           "		SELECT codParinte AS codInvestitie, YEAR(Data)*100*100+MONTH(Data)*100+DAY(Data) AS DataNumeric " & vbCrLf & _
                           "		FROM Structura " & vbCrLf & _
                           "		WHERE Nivel=" & enum_NivelStructuri.DecontInvestitie & vbCrLf & _
                           CStr(IIf(String.IsNullOrEmpty(coduriStructuriInvestitii), String.Empty, " AND codParinte IN (" & coduriStructuriInvestitii & ")" & vbCrLf)) & _
                           "	) AS DeconturiInvestitie" & vbCrLf & _
                           "		 ON DeconturiInvestitie.codInvestitie = DeconturiDevize.codInvestitie" & vbCrLf & _
                           "		AND DeconturiInvestitie.DataNumeric   = DeconturiDevize.DataNumeric  " & vbCrLf & _
                           "	WHERE DeconturiInvestitie.codInvestitie IS NULL"
        End With
        da.Fill(dt)

        ' Rebuilds the date from the digits, with four for the year, then two for the month and
        ' two for the day. This relies on the eight-digit encoding above.
        For Each row In dt.Select()
            codInvestitie = getLongValue(row("codInvestitie"))
            dataSituatie = New DateTime(getIntegerValue(row("DataNumeric").ToString.Substring(0, 4)), _
                                        getIntegerValue(row("DataNumeric").ToString.Substring(4, 2)), _
                                        getIntegerValue(row("DataNumeric").ToString.Substring(6, 2)))

            ' Creates one DecontInvestitie node under the investment per missing day, labelled
            ' with the date's default string form, and returns its code for the UPDATE below.
            codSituatie = AddStructuraNoua(codInvestitie, enum_NivelStructuri.DecontInvestitie, "Situatie de plata - " & dataSituatie, False, cmm.Connection, cmm.Transaction, 0, True, dataSituatie)

            ' Writes the day into the new node's Data column, so that a later run matches it in
            ' the LEFT JOIN and does not create it again.
            strSQL = "UPDATE Structura SET Data=" & DataInString(dataSituatie) & " WHERE codStructura=" & codSituatie
            executeNonQuery(strSQL, cmm)
        Next

        ' Runs once after the loop, even when no row was missing.
        SalvareCod()
    End Sub
End Class
