' Recomputes a settlement's derived quantities and presence flags in the database by building
' T-SQL text and running it through utilDB on a caller-supplied SqlCommand, so every statement
' shares that command's connection and any transaction it holds. The totals routine fills
' TotalOfertat and TotalAdaugat from the group link down to the resource links, and then
' optionally Rest; each step reads totals written by the step before, so the order matters. The
' flag routine first clears and then sets bits on Link_Decont_Deviz and Structura, and copies them
' down to child structure rows. Two collectors build comma-joined code lists by appending to ByRef
' strings, and small helpers map quantity kinds to column-name prefixes.
Imports System.Data.SqlClient
Imports FormatareControale

Partial Public Class utilCalculDecontDeviz

    ''' <summary>
    ''' coduriDecont goes verbatim inside IN(...), so it must be a comma-separated list of codes; an
    ''' empty string drops every WHERE clause and each UPDATE then covers the whole table.
    ''' calculareRestDeRealizat only controls whether the three Rest updates run after the totals.
    ''' </summary>
    Public Shared Sub CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(ByRef cmm As SqlCommand _
                                                                         , ByVal coduriDecont As String _
                                                                         , ByVal calculareRestDeRealizat As Boolean)
        Dim sqlCmd As String
        Dim result As Object

        '   actulizeaza TotalOferat , TotalAdaugat din 'Link_Decont_GrupResursaDeviz' conform 'Ofertat' , 'Adaugat' din 'Link_Decont_GrupResursaDeviz'
        sqlCmd = "	UPDATE L_D_GRD" & vbCrLf & _
                  "	SET   TotalOfertat = L_D_GRD.Ofertat" & vbCrLf & _
                  "	    , TotalAdaugat = L_D_GRD.Adaugat" & vbCrLf & _
                  "	FROM Link_Decont_GrupResursaDecont AS L_D_GRD" & _
                  IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                   "	WHERE L_D_GRD.codDecont IN(" & coduriDecont & ")"
                     ).ToString()

        ' At group level the totals are simply the group's own Ofertat and Adaugat. The parent and
        ' resource steps below multiply by these values, so this update has to run first or they
        ' would read stale totals.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        '   actulizeaza TotalOferat , TotalAdaugat din 'GrupResursaParintiDecont' conform 'Ofertat' , 'Adaugat' din 'GrupResursaParintiDecont'
        sqlCmd = " 	UPDATE GRPD" & vbCrLf & _
                  "	SET   TotalOfertat = L_D_GRD.TotalOfertat*GRPD.Ofertat" & vbCrLf & _
                  "	    , TotalAdaugat = L_D_GRD.TotalAdaugat*GRPD.Adaugat" & vbCrLf & _
                  "	FROM Link_Decont_GrupResursaDecont AS L_D_GRD " & vbCrLf & _
                  "		INNER JOIN GrupResursaParintiDecont AS GRPD" & vbCrLf & _
                  "		     ON L_D_GRD.codDecont      = GRPD.codDecont      " & vbCrLf & _
                  "		    AND L_D_GRD.codDeviz       = GRPD.codDeviz       " & vbCrLf & _
                  "		    AND L_D_GRD.PozitieInDeviz = GRPD.PozitieInDeviz " & vbCrLf & _
                  "		    AND L_D_GRD.codGrupResursa = GRPD.codParinte     " & _
                  IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                   "	WHERE GRPD.codDecont IN(" & coduriDecont & ")"
                     ).ToString()

        ' A parent row's totals are the group total times the parent's own quantity, matched
        ' through codParinte = codGrupResursa. For example, a group with TotalOfertat 5 and a
        ' parent row with Ofertat 2 gives the parent TotalOfertat 10.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        '   actulizeaza TotalOferat , TotalAdaugat din 'Link_GrupResursaDecont_ResursaDecont' conform 'Ofertat' , 'Adaugat' din 'Link_GrupResursaDecont_ResursaDecont'
        ' pentru TotalOfertat:
        ' (1) daca Ofertat=0 (nu este ofertat) -> TotalOfertat=0
        ' (2) daca tipul rasursei este Material (Tip=1) (rasurse ofertate individual) si UM='%' -> TotalOfertat=Ofertart ... <=> (Ofertat*1)
        ' (3) in celelalte cazuri -> TotalOfertat face parte din manopera (suportat de GrupResursa) -> TotalOfertat = Ofertat(de decontat)*OfertatRafinat(rafinat in decontare (ce deja exista pentru GrupResursa))
        ' (4) pentru TotalAdaugat se procedeaza analog (exceptand ca nu este Ofertat / nu este Decontat)
        sqlCmd = " 	UPDATE L_GRD_RD " & vbCrLf & _
                  " 	SET   TotalOfertat = L_GRD_RD.Ofertat*CASE WHEN RD.Tip=1 AND UM='%' THEN 1 ELSE L_D_GRD.TotalOfertat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100) END " & vbCrLf & _
                  " 	    , TotalAdaugat = L_GRD_RD.Adaugat*CASE WHEN RD.Tip=1 AND UM='%' THEN 1 ELSE L_D_GRD.TotalAdaugat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100) END " & vbCrLf & _
                  " 	FROM Link_Decont_GrupResursaDecont AS L_D_GRD  " & vbCrLf & _
                  " 		INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD " & vbCrLf & _
                  " 		     ON L_D_GRD.codDecont      = L_GRD_RD.codDecont       " & vbCrLf & _
                  " 		    AND L_D_GRD.codDeviz       = L_GRD_RD.codDeviz        " & vbCrLf & _
                  " 		    AND L_D_GRD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz  " & vbCrLf & _
                  " 		    AND L_D_GRD.codGrupResursa = L_GRD_RD.codGrupResursa      " & vbCrLf & _
                  " 		INNER JOIN ResursaDecont AS RD " & vbCrLf & _
                  " 		     ON L_GRD_RD.codDecont      = RD.codDecont       " & vbCrLf & _
                  " 		    AND L_GRD_RD.codDeviz       = RD.codDeviz        " & vbCrLf & _
                  " 		    AND L_GRD_RD.codResursa     = RD.codResursa   " & _
                  IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                   "	WHERE L_GRD_RD.codDecont IN(" & coduriDecont & ")"
                     ).ToString()

        ' Resource links hanging directly on a group take the group total times (1 + spor/100).
        ' The spor column is chosen by RD.Tip: 1 material, 2 manopera, 3 utilaj, 4 transport, and
        ' any other Tip adds 0. A Tip 1 resource with UM '%' ignores the group total, so Ofertat 3
        ' gives TotalOfertat 3. A link Ofertat or Adaugat of 0 always yields 0.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        '   actulizeaza TotalOferat , TotalAdaugat din 'Link_GrupResursaDecont_ResursaDecont' conform 'Ofertat' , 'Adaugat' din 'Link_GrupResursaDecont_ResursaDecont'
        ' pentru TotalOfertat:
        ' (1) daca Ofertat=0 (nu este ofertat) -> TotalOfertat=0
        ' (2) daca tipul rasursei este Material (Tip=1) (rasurse ofertate individual) si UM='%' -> TotalOfertat=Ofertart ... <=> (Ofertat*1)
        ' (3) in celelalte cazuri -> TotalOfertat face parte din manopera (suportat de GrupResursa) -> TotalOfertat = Ofertat(de decontat)*OfertatRafinat(rafinat in decontare (ce deja exista pentru GrupResursa))
        ' (4) pentru TotalAdaugat se procedeaza analog (exceptand ca nu este Ofertat / nu este Decontat)
        sqlCmd = " 	UPDATE L_GRD_RD " & vbCrLf & _
                  " 	SET   TotalOfertat = L_GRD_RD.Ofertat*CASE WHEN RD.Tip=1 AND UM='%' THEN 1 ELSE GRPD.TotalOfertat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100) END " & vbCrLf & _
                  " 	    , TotalAdaugat = L_GRD_RD.Adaugat*CASE WHEN RD.Tip=1 AND UM='%' THEN 1 ELSE GRPD.TotalAdaugat*(1+(CASE RD.Tip WHEN 1 THEN L_GRD_RD.SporMaterial WHEN 2 THEN L_GRD_RD.SporManopera WHEN 3 THEN L_GRD_RD.SporUtilaj WHEN 4 THEN L_GRD_RD.SporTransport ELSE 0 END)/100) END " & vbCrLf & _
                  " 	FROM GrupResursaParintiDecont AS GRPD  " & vbCrLf & _
                  " 		INNER JOIN Link_GrupResursaDecont_ResursaDecont AS L_GRD_RD " & vbCrLf & _
                  " 	         ON GRPD.codDecont      = L_GRD_RD.codDecont       " & vbCrLf & _
                  " 		    AND GRPD.codDeviz       = L_GRD_RD.codDeviz        " & vbCrLf & _
                  " 		    AND GRPD.PozitieInDeviz = L_GRD_RD.PozitieInDeviz  " & vbCrLf & _
                  " 		    AND GRPD.codGrupResursa = L_GRD_RD.codGrupResursa       " & vbCrLf & _
                  " 		INNER JOIN ResursaDecont AS RD " & vbCrLf & _
                  " 		     ON L_GRD_RD.codDecont      = RD.codDecont       " & vbCrLf & _
                  " 		    AND L_GRD_RD.codDeviz       = RD.codDeviz        " & vbCrLf & _
                  " 		    AND L_GRD_RD.codResursa     = RD.codResursa    " & _
                  IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                   "	WHERE L_GRD_RD.codDecont IN(" & coduriDecont & ")"
                     ).ToString()

        ' The formula is the same, but the multiplier comes from GrupResursaParintiDecont joined
        ' on codGrupResursa. It runs after the group-level update, so a link row matched by both
        ' joins ends up with the value computed here.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        ' Rest = TotalOfertat − RenuntatAnterior − RealizatAnterior − Renuntat − Realizat, with
        ' every NULL counted as 0. For example, 10 − 1 − 2 − 0 − 3 = 4. TotalAdaugat does not
        ' enter Rest. These updates come after the totals so that they use the freshly written
        ' TotalOfertat.
        If calculareRestDeRealizat = True Then
            '   calculeaza Rest pentru 'Link_Decont_GrupResursaDecont'
            sqlCmd = "	UPDATE Link_Decont_GrupResursaDecont" & vbCrLf & _
                      "	SET Rest = ISNULL(TotalOfertat,0)-ISNULL(RenuntatAnterior,0)-ISNULL(RealizatAnterior,0)-ISNULL(Renuntat,0 )-ISNULL(Realizat,0)" & _
                      IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                       "	WHERE codDecont IN(" & coduriDecont & ")"
                         ).ToString()
            result = utilDB.executeNonQuery(sqlCmd, cmm)

            '   calculeaza Rest pentru 'GrupResursaParintiDecont'
            sqlCmd = "	UPDATE GrupResursaParintiDecont" & vbCrLf & _
                      "	SET Rest = ISNULL(TotalOfertat,0)-ISNULL(RenuntatAnterior,0)-ISNULL(RealizatAnterior,0)-ISNULL(Renuntat,0 )-ISNULL(Realizat,0)" & _
                      IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                       "	WHERE codDecont IN(" & coduriDecont & ")"
                         ).ToString()
            result = utilDB.executeNonQuery(sqlCmd, cmm)

            '   calculeaza Rest pentru 'Link_GrupResursaDecont_ResursaDecont'
            sqlCmd = "	UPDATE Link_GrupResursaDecont_ResursaDecont" & vbCrLf & _
                      "	SET Rest = ISNULL(TotalOfertat,0)-ISNULL(RenuntatAnterior,0)-ISNULL(RealizatAnterior,0)-ISNULL(Renuntat,0 )-ISNULL(Realizat,0)" & _
                      IIf(coduriDecont.Length = 0, "", vbCrLf & _
                                                       "	WHERE codDecont IN(" & coduriDecont & ")"
                         ).ToString()
            result = utilDB.executeNonQuery(sqlCmd, cmm)
        End If

    End Sub


    ''' <summary>
    ''' Builds a SQL fragment for a currency factor. It gives 1 when the price currency column
    ''' R.&lt;prefix&gt;Moneda equals 'lei', and otherwise D.CursEuro, or 1 when that is NULL. The
    ''' prefix is the enum member name returned by getPrefixDenumireColoanaPret, for example
    ''' Ofertare → R.OfertareMoneda. The surrounding query must supply the aliases R and D.
    ''' </summary>
    Private Shared Function get_sqlPrResConv(ByVal colcnt As tipCantitateCalculDecont, ByVal tipPreturi As tipPreturiCalculDecont) As String
        get_sqlPrResConv = _
        "(CASE WHEN R." & getPrefixDenumireColoanaPret(colcnt, tipPreturi).ToString() & "Moneda=" & Chr(39) & "lei" & Chr(39) & " THEN 1 ELSE ISNULL(D.CursEuro, 1) END)"
    End Function

    ''' <summary>
    ''' Keeps two rules: a flag is 1 exactly when some source row for the decont/deviz or equipment
    ''' has a non-zero value in the paired column, and each flag is cleared before it is set so that
    ''' quantities that dropped to zero turn the flag off.
    ''' </summary>
    Public Shared Sub SeteazaFlagDecont_PrezentaCantitatiDecontate(ByRef cmm As SqlCommand _
                                                                 , ByVal coduriDecont As String)

        Dim sqlCmd As String
        Dim result As Object
        ' The first list holds the three link tables searched for non-zero quantities. The second
        ' holds "Flag Column" pairs, where Split(" ")(0) is the flag to write and Split(" ")(1) is
        ' the column to test.
        Dim linkDecontDataSources As New List(Of String)
        Dim varsLinkDecontDataSources As New List(Of String)

        linkDecontDataSources.Add("Link_Decont_GrupResursaDecont       ".Trim())
        linkDecontDataSources.Add("GrupResursaParintiDecont            ".Trim())
        linkDecontDataSources.Add("Link_GrupResursaDecont_ResursaDecont".Trim())

        ' Trim strips the padding so each entry contains exactly one space. Split depends on that:
        ' any extra space would shift the column name to a later index.
        varsLinkDecontDataSources.Add("Flag_Renuntat".Trim() + " " + "Renuntat    ".Trim())
        varsLinkDecontDataSources.Add("Flag_Realizat".Trim() + " " + "Realizat    ".Trim())
        varsLinkDecontDataSources.Add("Flag_NCS     ".Trim() + " " + "TotalAdaugat".Trim())

        '   seteaza =0 pentru tot ce e asociat cu coduriDecont
        '   conform sqlVarLinkDecontStr - String.Split(" ')(0)
        For Each sqlVarLinkDecontStr As String In varsLinkDecontDataSources
            ' Clears each flag for the selected deconts before the set loop, so the later updates
            ' only ever turn bits on.
            sqlCmd = _
            "	UPDATE Link_Decont_Deviz" & vbCrLf & _
            "	SET " & sqlVarLinkDecontStr.Split(" ")(0) & " = CAST(0 AS BIT)" & vbCrLf & _
            "	FROM Link_Decont_Deviz" & vbCrLf & _
            "	WHERE   1 = 1 "
            ' As in the totals routine, an empty coduriDecont leaves only WHERE 1 = 1, which
            ' resets the flag on every Link_Decont_Deviz row.
            If (coduriDecont.Length > 0) Then
                sqlCmd = sqlCmd & vbCrLf & _
                         "       AND Link_Decont_Deviz.codDecont IN(" & coduriDecont & ")"
            End If
            result = utilDB.executeNonQuery(sqlCmd, cmm)
        Next

        ' 3 flags × 3 tables gives 9 updates. Since each one only writes 1, the tables combine as
        ' an OR: a non-zero Renuntat in any of them marks the decont/deviz pair. Flag_NCS is
        ' driven by TotalAdaugat, the total the routine above computes, not by the raw Adaugat.
        For Each sqlVarLinkDecontStr As String In varsLinkDecontDataSources
            For Each dataSourceLinkDecontStr As String In linkDecontDataSources
                sqlCmd = _
                "	UPDATE Link_Decont_Deviz" & vbCrLf & _
                "	SET " & sqlVarLinkDecontStr.Split(" ")(0) & " = CAST(1 AS BIT)" & vbCrLf & _
                "	FROM Link_Decont_Deviz" & vbCrLf & _
                "		INNER JOIN " & dataSourceLinkDecontStr & " AS Link" & vbCrLf & _
                "			 ON Link_Decont_Deviz.codDecont = Link.codDecont " & vbCrLf & _
                "			AND Link_Decont_Deviz.codDeviz  = Link.codDeviz  " & vbCrLf & _
                "	WHERE   (ISNULL(Link." & sqlVarLinkDecontStr.Split(" ")(1) & ", 0) <> 0)"
                If (coduriDecont.Length > 0) Then
                    sqlCmd = sqlCmd & vbCrLf & _
                             "       AND Link_Decont_Deviz.codDecont IN(" & coduriDecont & ")"
                End If
                result = utilDB.executeNonQuery(sqlCmd, cmm)
            Next
        Next


        '   seteaza B_Renuntat conform B_Renuntat din 'Link_Decont_Deviz'
        sqlCmd = _
        "	UPDATE Structura" & vbCrLf & _
        "	SET   Flag_Renuntat = Link_Decont_Deviz.Flag_Renuntat" & vbCrLf & _
        "		, Flag_Realizat = Link_Decont_Deviz.Flag_Realizat" & vbCrLf & _
        "		, Flag_NCS      = Link_Decont_Deviz.Flag_NCS" & vbCrLf & _
        "	FROM Link_Decont_Deviz " & vbCrLf & _
        "		INNER JOIN Decont" & vbCrLf & _
        "			 ON Link_Decont_Deviz.codDecont = Decont.codDecont " & vbCrLf & _
        "		INNER JOIN Structura" & vbCrLf & _
        "			 ON Decont.codStructura         = Structura.codStructura" & vbCrLf & _
        "	WHERE   1 = 1 "
        If (coduriDecont.Length > 0) Then
            sqlCmd = sqlCmd & vbCrLf & _
                     "       AND Link_Decont_Deviz.codDecont IN(" & coduriDecont & ")"
        End If
        result = utilDB.executeNonQuery(sqlCmd, cmm)


        ' Equipment uses the raw columns; here Flag_NCS depends on Adaugat rather than
        ' TotalAdaugat.
        Dim sqlVarEchipamentDecontStrLst As New List(Of String)

        sqlVarEchipamentDecontStrLst.Add("Flag_Renuntat".Trim() + " " + "Renuntat".Trim())
        sqlVarEchipamentDecontStrLst.Add("Flag_Realizat".Trim() + " " + "Realizat".Trim())
        sqlVarEchipamentDecontStrLst.Add("Flag_NCS     ".Trim() + " " + "Adaugat ".Trim())

        '   seteaza =0 pentru tot ce e asociat cu coduriDecont
        '   conform sqlVarEchipamentDecontStr - String.Split(" ')(0)
        For Each sqlVarEchipamentDecontStr As String In sqlVarEchipamentDecontStrLst
            ' Resets the flags on the Structura rows of deconts that have EchipamentDecont rows.
            ' For a decont that also has Link_Decont_Deviz rows, this reset and the next loop
            ' replace the values copied just above.
            sqlCmd = _
            "	UPDATE Structura" & vbCrLf & _
            "	SET " & sqlVarEchipamentDecontStr.Split(" ")(0) & " = CAST(0 AS BIT)" & vbCrLf & _
            "	FROM Structura " & vbCrLf & _
            "		INNER JOIN Decont " & vbCrLf & _
            "			 ON Structura.codStructura = Decont.codStructura " & vbCrLf & _
            "		INNER JOIN EchipamentDecont " & vbCrLf & _
            "			 ON Decont.codDecont = EchipamentDecont.codDecont " & vbCrLf & _
            "	WHERE   1 = 1 "
            If (coduriDecont.Length > 0) Then
                sqlCmd = sqlCmd & vbCrLf & _
                         "       AND Decont.codDecont IN(" & coduriDecont & ")"
            End If
            result = utilDB.executeNonQuery(sqlCmd, cmm)
        Next

        '   seteaza B_Renuntat pentru echipamentele decontate
        '   conform EchipamentDecont, B_Renuntat - B_Realizat - B_NCS
        For Each sqlVarEchipamentDecontStr As String In sqlVarEchipamentDecontStrLst
            ' Sets a flag to 1 when any equipment row of the decont has a non-zero value in the
            ' paired column. Equipment rows with all zeros leave the flag at 0.
            sqlCmd = _
            "	UPDATE Structura" & vbCrLf & _
            "	SET " & sqlVarEchipamentDecontStr.Split(" ")(0) & " = CAST(1 AS BIT)" & vbCrLf & _
            "	FROM Structura " & vbCrLf & _
            "		INNER JOIN Decont " & vbCrLf & _
            "			 ON Structura.codStructura = Decont.codStructura " & vbCrLf & _
            "		INNER JOIN EchipamentDecont " & vbCrLf & _
            "			 ON Decont.codDecont = EchipamentDecont.codDecont " & vbCrLf & _
            "	WHERE   (ISNULL(EchipamentDecont." & sqlVarEchipamentDecontStr.Split(" ")(1) & ", 0) <> 0)"
            If (coduriDecont.Length > 0) Then
                sqlCmd = sqlCmd & vbCrLf & _
                         "       AND Decont.codDecont IN(" & coduriDecont & ")"
            End If
            result = utilDB.executeNonQuery(sqlCmd, cmm)
        Next

        '   seteaza B_Renuntat pentru toti parintii executie din decont
        '   conform echipamentelor 'EchipamentDecont'
        sqlCmd =
        "   UPDATE Structura" & vbCrLf & _
        "   SET Flag_Renuntat = Structura_Decont.Flag_Renuntat" & vbCrLf & _
        "   FROM Structura AS Structura_Decont " & vbCrLf & _
        "       INNER JOIN Structura" & vbCrLf & _
        "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
        "   WHERE Structura_Decont.Nivel IN(" & CStr(1002L) & ", " & CStr(1009L) & ")" & vbCrLf & _
        "            AND Structura.Nivel IN(" & CStr(1202L) & ", " & CStr(1302L) & ")"
        ' Propagates Flag_Renuntat from structure rows of level 1002 or 1009 to their direct
        ' children of level 1202 or 1302. Unlike the statements above, this one and the next three
        ' have no coduriDecont filter, so they cover every matching parent–child pair in
        ' Structura.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        '   seteaza B_Realizat pentru toti parintii executie din decont
        '   conform echipamentelor 'EchipamentDecont'
        sqlCmd =
        "   UPDATE Structura" & vbCrLf & _
        "   SET Flag_Realizat = Structura_Decont.Flag_Realizat" & vbCrLf & _
        "   FROM Structura AS Structura_Decont " & vbCrLf & _
        "       INNER JOIN Structura" & vbCrLf & _
        "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
        "   WHERE Structura_Decont.Nivel IN(" & CStr(1002L) & ", " & CStr(1009L) & ")" & vbCrLf & _
        "            AND Structura.Nivel IN(" & CStr(1201L) & ", " & CStr(1301L) & ")"
        ' Children of level 1201 or 1301 receive only Flag_Realizat from their parent.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        '   seteaza B_NCS pentru toti parintii executie din decont
        '   conform echipamentelor 'EchipamentDecont'
        sqlCmd =
        "   UPDATE Structura" & vbCrLf & _
        "   SET   Flag_NCS      = Structura_Decont.Flag_NCS" & vbCrLf & _
        "   FROM Structura AS Structura_Decont " & vbCrLf & _
        "       INNER JOIN Structura" & vbCrLf & _
        "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
        "   WHERE Structura_Decont.Nivel IN(" & CStr(1002L) & ", " & CStr(1009L) & ")" & vbCrLf & _
        "            AND Structura.Nivel IN(" & CStr(1203L) & ", " & CStr(1303L) & ")"
        ' Children of level 1203 or 1303 receive only Flag_NCS from their parent.
        result = utilDB.executeNonQuery(sqlCmd, cmm)

        '   seteaza B_Realizat si B_NCS pentru toti parintii executie din decont
        '   conform echipamentelor 'EchipamentDecont'
        sqlCmd =
        "   UPDATE Structura" & vbCrLf & _
        "   SET   Flag_Realizat = Structura_Decont.Flag_Realizat" & vbCrLf & _
        "       , Flag_NCS      = Structura_Decont.Flag_NCS" & vbCrLf & _
        "   FROM Structura AS Structura_Decont " & vbCrLf & _
        "       INNER JOIN Structura" & vbCrLf & _
        "            ON Structura_Decont.codStructura = Structura.codParinte" & vbCrLf & _
        "   WHERE Structura_Decont.Nivel IN(" & CStr(1002L) & ", " & CStr(1009L) & ")" & vbCrLf & _
        "            AND Structura.Nivel IN(" & CStr(1204L) & ", " & CStr(1304L) & ")"
        ' Children of level 1204 or 1304 receive both Flag_Realizat and Flag_NCS. Each child level
        ' therefore carries only the flags listed for it.
        result = utilDB.executeNonQuery(sqlCmd, cmm)
    End Sub

    ''' <summary>
    ''' Walks the structure tree from each payment-situation row (level 1011) up to its parent of
    ''' level 100, then down through two levels to the decont rows. It keeps only deconts linked to
    ''' that payment situation through Link_SituatiiPlata_Decont. Results are appended to the ByRef
    ''' strings, never replaced.
    ''' </summary>
    Public Shared Sub SetCoduriDecontDevizEchipamentDinSituatiePlata(ByRef cmm As SqlCommand _
                                                                    , ByVal coduriSituatiiPlata As String _
                                                                    , ByRef coduriDecontDeviz As String _
                                                                    , ByRef coduriDeviz As String _
                                                                    , ByRef coduriDecontListeEchipamente As String _
                                                                    , ByRef coduriListeEchipamente As String)
        ' The adapter is built on cmm itself, so setting SelectCommand.CommandText rewrites cmm's
        ' CommandText. After return, cmm still holds the last SELECT.
        Dim da As New SqlClient.SqlDataAdapter(cmm)
        Dim dt As New DataTable
        Dim sqlCmd As String
        Dim drDecontDeviz, drDecontListe As DataRow

        '   deviz
        sqlCmd = _
        "	SELECT LDD.codDeviz, LDD.codDecont" & vbCrLf & _
        "	FROM Structura AS SInv " & vbCrLf & _
        "		INNER JOIN Structura AS SOb" & vbCrLf & _
        "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
        "		INNER JOIN Structura AS SDev" & vbCrLf & _
        "			 ON SOb.codStructura = SDev.codParinte " & vbCrLf & _
        "		INNER JOIN Structura AS SDec" & vbCrLf & _
        "			 ON SDev.codStructura = SDec.codParinte " & vbCrLf & _
        "		INNER JOIN Decont AS D" & vbCrLf & _
        "			 ON SDec.codStructura = D.codStructura " & vbCrLf & _
        "		INNER JOIN Link_Decont_Deviz AS LDD" & vbCrLf & _
        "			 ON D.codDecont = LDD.codDecont" & vbCrLf & _
        "		INNER JOIN Structura AS SSP" & vbCrLf & _
        "			 ON SInv.codStructura = SSP.codParinte " & vbCrLf & _
        "		INNER JOIN Link_SituatiiPlata_Decont AS LSPD" & vbCrLf & _
        "			 ON LSPD.codStructuraSituatiePlata = SSP.codStructura " & vbCrLf & _
        "			AND LSPD.codStructuraDecont = SDec.codStructura " & vbCrLf & _
        "	WHERE   SSP.codStructura IN(" & coduriSituatiiPlata & ")" & vbCrLf & _
        "		AND SInv.Nivel = " & CStr(100L) & vbCrLf & _
        "		AND SDev.Nivel = " & CStr(1001L) & vbCrLf & _
        "		AND SDec.Nivel = " & CStr(1002L) & vbCrLf & _
        "		AND  SSP.Nivel = " & CStr(1011L) & vbCrLf & _
        "	GROUP BY LDD.codDeviz, LDD.codDecont"

        da.SelectCommand.CommandText = sqlCmd
        ' The table is reused for both queries; Clear empties its rows so the second Fill does not
        ' mix in deviz rows.
        dt.Clear()
        da.Fill(dt)

        ' Each row appends to both strings, so entries line up by position, and a decont with
        ' several deviz repeats. Starting from "", rows (decont 7, deviz 3) and (7, 4) give ", 7,
        ' 7" and ", 3, 4", each prefixed with ", ".
        For Each drDecontDeviz In dt.Select
            coduriDecontDeviz = coduriDecontDeviz & ", " & drDecontDeviz("codDecont").ToString
            coduriDeviz = coduriDeviz & ", " & drDecontDeviz("codDeviz").ToString
        Next

        ' liste echipamente
        sqlCmd = _
    "	SELECT ED.codStructura, ED.codDecont" & vbCrLf & _
    "	FROM Structura AS SInv " & vbCrLf & _
    "		INNER JOIN Structura AS SOb" & vbCrLf & _
    "			 ON SOb.codParinte = SInv.codStructura" & vbCrLf & _
    "		INNER JOIN Structura AS E" & vbCrLf & _
    "			 ON SOb.codStructura = E.codParinte " & vbCrLf & _
    "		INNER JOIN Structura AS SDec" & vbCrLf & _
    "			 ON E.codStructura = SDec.codParinte " & vbCrLf & _
    "		INNER JOIN Decont AS D" & vbCrLf & _
    "			 ON SDec.codStructura = D.codStructura " & vbCrLf & _
    "		INNER JOIN EchipamentDecont AS ED" & vbCrLf & _
    "			 ON D.codDecont = ED.codDecont" & vbCrLf & _
    "		INNER JOIN Structura AS SSP" & vbCrLf & _
    "			 ON SInv.codStructura = SSP.codParinte " & vbCrLf & _
    "		INNER JOIN Link_SituatiiPlata_Decont AS LSPD" & vbCrLf & _
    "			 ON LSPD.codStructuraSituatiePlata = SSP.codStructura " & vbCrLf & _
    "			AND LSPD.codStructuraDecont = SDec.codStructura " & vbCrLf & _
    "	WHERE   SSP.codStructura IN(" & coduriSituatiiPlata & ")" & vbCrLf & _
    "		AND SInv.Nivel = " & CStr(100L) & vbCrLf & _
    "		AND    E.Nivel = " & CStr(1008L) & vbCrLf & _
    "		AND SDec.Nivel = " & CStr(1009L) & vbCrLf & _
    "		AND  SSP.Nivel = " & CStr(1011L) & vbCrLf & _
    "	GROUP BY ED.codStructura, ED.codDecont"

        da.SelectCommand.CommandText = sqlCmd
        dt.Clear()
        da.Fill(dt)

        ' As in the deviz branch, the codDecont and codStructura entries stay paired by position.
        For Each drDecontListe In dt.Select
            coduriDecontListeEchipamente = coduriDecontListeEchipamente & ", " & drDecontListe("codDecont").ToString
            coduriListeEchipamente = coduriListeEchipamente & ", " & drDecontListe("codStructura").ToString
        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' Recursively collects every descendant of codStructura whose Nivel equals DecontInvestitie,
    ''' appending ", code" for each match. A matching node is added without its children being
    ''' searched. A subtree with no matches leaves the string unchanged.
    ''' </summary>
    Public Shared Sub setCoduriSituatiiPlata(ByRef cmm As SqlCommand _
                                           , ByVal codStructura As Long _
                                           , ByRef coduriSituatiiPlata As String)

        Dim nivelCodStructuraSpecificat As Long = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM structura WHERE codStructura=" & CStr(codStructura), cmm))

        If nivelCodStructuraSpecificat = enum_NivelStructuri.DecontInvestitie Then
            coduriSituatiiPlata = coduriSituatiiPlata & ", " & CStr(codStructura)
            Exit Sub
        End If

        ' afla fii SituatiiPlata ce au codStructura ca pe un parinte
        Dim dtObj As New DataTable
        ' The child codes are read completely into dtObj before the loop, because each recursive
        ' call overwrites cmm's CommandText through its own adapter.
        Dim daObj As New SqlClient.SqlDataAdapter(cmm)
        daObj.SelectCommand.CommandText = "SELECT codStructura FROM Structura WHERE codParinte=" & CStr(codStructura)
        daObj.Fill(dtObj)

        For Each drStructura As DataRow In dtObj.Select
            setCoduriSituatiiPlata(cmm, Optim.getLongValue(drStructura("codStructura")), coduriSituatiiPlata)
        Next
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns the enum member's name, for example Realizat → "Realizat", for the seven listed
    ''' quantity kinds. Any other value yields "".
    ''' </summary>
    Public Shared Function getPrefixDenumireColoanaCantitate(ByVal denumireColoanaCantitate As tipCantitateCalculDecont) As String
        Dim PrefixDenumireColoana As String = ""

        Select Case denumireColoanaCantitate
            Case _
            tipCantitateCalculDecont.TotalOfertat, _
            tipCantitateCalculDecont.RenuntatAnterior, _
            tipCantitateCalculDecont.Renuntat, _
            tipCantitateCalculDecont.RealizatAnterior, _
            tipCantitateCalculDecont.Realizat, _
            tipCantitateCalculDecont.Rest, _
            tipCantitateCalculDecont.TotalAdaugat
                PrefixDenumireColoana = denumireColoanaCantitate.ToString
        End Select

        getPrefixDenumireColoanaCantitate = PrefixDenumireColoana
    End Function

    ''' <summary>
    ''' With Implicit, the prior, total and rest quantities are priced at offer prices, while
    ''' current renounced, realized and added quantities use settlement prices; for example,
    ''' Implicit with Realizat gives Decontare. An explicit Decontare or Ofertare overrides this for
    ''' every quantity. Unlisted combinations keep the Ofertare default.
    ''' </summary>
    Private Shared Function getPrefixDenumireColoanaPret(ByVal denumireColoanaCantitate As tipCantitateCalculDecont _
                                                       , ByVal tipPreturi As tipPreturiCalculDecont) As tipPrefixPreturiCalculDecont
        Dim PrefixDenumireColoanaPret As tipPrefixPreturiCalculDecont = tipPrefixPreturiCalculDecont.Ofertare

        Select Case tipPreturi
            Case tipPreturiCalculDecont.Implicit
                Select Case denumireColoanaCantitate
                    Case _
                    tipCantitateCalculDecont.TotalOfertat, _
                    tipCantitateCalculDecont.RenuntatAnterior, _
                    tipCantitateCalculDecont.RealizatAnterior, _
                    tipCantitateCalculDecont.Rest
                        PrefixDenumireColoanaPret = tipPrefixPreturiCalculDecont.Ofertare
                    Case _
                    tipCantitateCalculDecont.Renuntat, _
                    tipCantitateCalculDecont.Realizat, _
                    tipCantitateCalculDecont.TotalAdaugat
                        PrefixDenumireColoanaPret = tipPrefixPreturiCalculDecont.Decontare
                End Select
            Case tipPreturiCalculDecont.Decontare
                PrefixDenumireColoanaPret = tipPrefixPreturiCalculDecont.Decontare
            Case tipPreturiCalculDecont.Ofertare
                PrefixDenumireColoanaPret = tipPrefixPreturiCalculDecont.Ofertare
        End Select

        getPrefixDenumireColoanaPret = PrefixDenumireColoanaPret
    End Function

End Class
