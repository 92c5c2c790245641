' Builds SQL text for the investments tree, one investment's grid, a structure's report list and a
' collection's children, and runs maintenance passes over Structura, Deviz, Decont and the
' resource tables. The builders only concatenate strings and share fragments from
' getSQLSCuloareFont, getSQLSNivelInTree and UtilInv.getSQLSImageIndex, so a change to a fragment
' reaches every query that embeds it. Most queries join branches with UNION ALL, which pairs
' columns by position, so every branch of one query keeps the same column order. The maintenance
' routines run fixed sequences of statements on the caller's command, or on the caller's
' connection and transaction.
Imports GarneTo.FormatareControale.Optim

''' <summary>
''' Shared builders of the SQL text behind the investments tree and grids, plus maintenance routines
''' that run on the caller's command, connection and transaction.
''' </summary>
Public Class UtilInv_2011
    ''' <summary>
    ''' Matches the four CS_ and Poz_ column pairs returned by the grid queries.
    ''' </summary>
    Public Const NumarMaximNiveleFillGridProiecte As Integer = 4

    ''' <summary>
    ''' Private and never assigned in this class, so it stays False and the range 1400 to 1475
    ''' filters always apply.
    ''' </summary>
    Private Shared _AfisaresubFoldereCopiiStructura As Boolean = False

    ''' <summary>
    ''' Picks the columns used in the sync methods below to match estimate resources to catalogue
    ''' rows.
    ''' </summary>
    Public Enum tipuriIdentificare
        ''' <summary>
        ''' SimbolDenumireUM, SimbolUM and Simbol hold the three distinct values 1, 2 and 3 that the
        ''' Select Case in sincronizare_Articole_Resurse_Cu_Sursele_coduriDeviz tests. Going from 1
        ''' to 3, each mode drops one column from the match, first the name and then the unit, until
        ''' only the code is compared. For every resource type except transport, a later mode
        ''' therefore finds the same catalogue rows or more for a given resource. A Resursa row that
        ''' finds none keeps the codSursa 0 set by the reset pass and is then negated, which keeps
        ''' it out of the final renumbering.
        ''' </summary>
        SimbolDenumireUM = 1
        SimbolUM = 2
        Simbol = 3
        ''' <summary>
        ''' numeDeviz, Simbol_UM and SimbolDenumire are aliases with the values 1, 2 and 1. A caller
        ''' passing one of them runs exactly the Case of the member that shares its value, because
        ''' Select Case compares values and cannot tell an alias from the member it copies. A value
        ''' outside 1 to 3 matches no Case, so every ON clause in the synchronisation keeps its
        ''' empty starting value.
        ''' </summary>
        numeDeviz = SimbolDenumireUM
        Simbol_UM = SimbolUM
        SimbolDenumire = SimbolDenumireUM
    End Enum
    ''' <summary>
    ''' Returns a SQL CASE that picks a colour name from Nivel. The argument is the table name or
    ''' alias used in the surrounding FROM. An unlisted Nivel below 100 is Black; other unlisted
    ''' values, and NULL, are Red, because NULL&lt;100 is not true.
    ''' </summary>
    Public Shared Function getSQLSCuloareFont(ByVal denumireTabelStructura As String) As String
        ' The result is one parenthesised expression without an alias, so each caller writes AS
        ' CuloareFont after it. The argument is pasted in twice, once after CASE and once in the
        ' inner Nivel< test, so it must be the exact name or alias that the surrounding FROM gives
        ' the table. For example, with the argument Structura, Nivel 1606 yields Maroon, Nivel 50
        ' yields Black and Nivel 1500 yields Red. CStr only turns the integer literals into
        ' digits, so the SQL compares numbers and not strings.
        getSQLSCuloareFont = "(CASE " & denumireTabelStructura & ".Nivel " & _
                    " WHEN " & CStr(100) & " THEN 'Blue'" & _
                    " WHEN " & CStr(1001) & " THEN 'DarkGoldenRod'" & _
                    " WHEN " & CStr(1002) & " THEN 'Green'" & _
                    " WHEN " & CStr(1009) & " THEN 'Green'" & _
                    " WHEN " & CStr(1011) & " THEN 'Green'" & _
                    " WHEN " & CStr(1003) & " THEN 'Magenta'" & _
                    " WHEN " & CStr(1004) & " THEN 'RoyalBlue'" & _
                    " WHEN " & CStr(1010) & " THEN 'RoyalBlue'" & _
                    " WHEN " & CStr(1005) & " THEN 'DarkGoldenRod'" & _
                    " WHEN " & CStr(1008) & " THEN 'Maroon'" & _
                    " WHEN " & CStr(1606) & " THEN 'Maroon'" & _
                    " WHEN " & CStr(1607) & " THEN 'Magenta'" & _
                    " ELSE   (CASE WHEN " & denumireTabelStructura & ".Nivel<" & CStr(100) & _
                            "   THEN 'Black' " & _
                            "  ELSE 'Red' " & _
                            "  END)" & _
                    " END)"
    End Function
    ''' <summary>
    ''' Maps Nivel to a NivelTree rank, read from the Structura alias only. 1003 gives 999; 1001 and
    ''' 1005 share 9; Nivel below 100 uses TipColectie, giving 20 for 3, 21 for 5 and 1 otherwise.
    ''' Any other Nivel, including NULL, gives 4; for example Nivel 1500 gives 4.
    ''' </summary>
    Private Shared Function getSQLSNivelInTree() As String
        ' Each local holds the NivelTree rank written into the SQL for one Nivel value. Some get
        ' their rank in the declaration and the rest in the block of assignments below. All of
        ' them are set before the string is built, so every CStr call sees a final value. An
        ' Integer left unassigned would still format as 0 and give that Nivel rank 0, which is the
        ' value the tree query gives its root row.
        Dim nivelNod1005 As Integer
        Dim nivelColectie3 As Integer
        Dim nivelColectieAlta As Integer = 1
        Dim nivelNod1607 As Integer
        Dim nivelNod1002 As Integer
        Dim nivelNod1011 As Integer
        Dim nivelNod1009 As Integer
        Dim nivelNod1001 As Integer
        Dim nivelNod1004 As Integer
        Dim nivelNod1010 As Integer
        Dim nivelNod1606 As Integer
        Dim nivelNod100 As Integer = 2
        Dim nivelNod1008 As Integer
        Dim nivelFolder As Integer = 4

        ' Taken together, the ranks run 2 for Nivel 100, 3 for 1011, 5 for 1004, 6 for 1010, 7 for
        ' 1606, 8 for 1607, 10 for 1008, 11 for 1002 and 12 for 1009, and the folder default of 4
        ' falls between 3 and 5. Collections below Nivel 100 use 20, 21 or 1. The 999 for Nivel
        ' 1003 is typed as a literal in the CASE and has no local, so a change to that rank has to
        ' be made in the string itself.
        nivelNod1011 = 3
        nivelNod1004 = 5
        nivelNod1010 = 6
        nivelNod1606 = 7
        nivelNod1607 = 8
        nivelNod1001 = 9
        nivelNod1005 = 9
        nivelNod1008 = 10
        nivelNod1002 = 11
        nivelNod1009 = 12
        nivelColectie3 = 20
        Dim nivelColectie5 As Integer = 21

        ' The outer CASE is a simple CASE on Structura.Nivel, which compares by equality, so only
        ' the listed values take a WHEN and every other value goes through the ELSE. For example,
        ' Nivel 40 with TipColectie 5 falls to the ELSE, passes Nivel<100 and returns 21, while
        ' Nivel 40 with TipColectie 2 returns 1. The table name Structura is written into the
        ' text, so any query that embeds this fragment must call its table Structura in the FROM,
        ' as the tree query does.
        getSQLSNivelInTree = "(CASE Structura.Nivel " & _
                        " WHEN " & CStr(100) & " THEN " & CStr(nivelNod100) & _
                        " WHEN " & CStr(1001) & " THEN " & CStr(nivelNod1001) & _
                        " WHEN " & CStr(1002) & " THEN " & CStr(nivelNod1002) & _
                        " WHEN " & CStr(1009) & " THEN " & CStr(nivelNod1009) & _
                        " WHEN " & CStr(1011) & " THEN " & CStr(nivelNod1011) & _
                        " WHEN " & CStr(1003) & " THEN 999" & _
                        " WHEN " & CStr(1004) & " THEN " & CStr(nivelNod1004) & _
                        " WHEN " & CStr(1010) & " THEN " & CStr(nivelNod1010) & _
                        " WHEN " & CStr(1005) & " THEN " & CStr(nivelNod1005) & _
                        " WHEN " & CStr(1008) & " THEN " & CStr(nivelNod1008) & _
                        " WHEN " & CStr(1606) & " THEN " & CStr(nivelNod1606) & _
                        " WHEN " & CStr(1607) & " THEN " & CStr(nivelNod1607) & _
                        " ELSE   (CASE WHEN Structura.Nivel<" & CStr(100) & _
                                "   THEN " & _
                                "       (CASE Structura.TipColectie " & _
                                "           WHEN " & CStr(3) & " THEN " & CStr(nivelColectie3) & _
                                "           WHEN " & CStr(5) & " THEN " & CStr(nivelColectie5) & _
                                "       ELSE " & CStr(nivelColectieAlta) & _
                                "       END) ELSE  " & _
                                CStr(nivelFolder) & " END)" & _
                        " END)"
    End Function

    ''' <summary>
    ''' Returns the SQL for the investments tree: an optional root row, then Structura rows, joined
    ''' by UNION ALL, so both SELECTs must keep the same columns in the same order.
    ''' </summary>
    Public Shared Function getSQLSFillInvestitiiTree_2011( _
            ByVal separatOferteContracte As Boolean, _
            ByVal tipFereastraInvestitii As enum_TipFereastraInvestitii, _
            ByVal cuCentralizatoare As Boolean, _
            ByVal alegStructuraExistenta As Boolean, _
            ByVal codStructuraAdaugata As String, _
            ByVal AfiseazaArhivaSiRecycle As Boolean, _
            ByVal AfiseazaBazeDePret As Boolean, _
            ByVal afiseazaDescriereAlternativa As Boolean, _
            ByVal AfiseazaColectiiGarneto As Boolean) As String

        ' rez collects the statement in a fixed order: the optional root SELECT ending in UNION
        ' ALL, the structure SELECT list, the value columns, and finally FROM and WHERE. Each
        ' piece continues where the previous one stopped; for example, the value columns begin
        ' with a comma right after PozitieGrid. Reordering the appends or dropping one would break
        ' the column list or the union. When the root SELECT is skipped, rez starts directly with
        ' the structure SELECT and the result has no UNION ALL at all.
        Dim rez As String
        Dim rezJoinFilterStructura As String = ""
        Dim rezWhereFilterStructura As String = ""
        Dim rezWhere As String = ""
        Dim rezJoinFilterAditionalStructura As String = ""
        Dim rezSoloPrefix As String = ""
        Dim rezSoloPrefixDeviz As String = ""
        Dim rezSoloPrefixRaportPartial As String = ""
        Dim rezSoloPrefixDecont As String = ""
        Dim rezSoloPrefixDosarRap As String = ""
        Dim rezSoloPrefixComparativ As String = ""
        ' codStructuraAdaugata is spliced verbatim into IN (...), so it must be a comma-separated
        ' list of numeric codes. The filter applies only when alegStructuraExistenta is also set.
        If alegStructuraExistenta AndAlso Not String.IsNullOrEmpty(codStructuraAdaugata) Then
            rezWhere = " where "
            ' With the structure filter on, the ' and ' joiner follows WHERE 1=1 and any
            ' TipColectie or Nivel conditions in the main SELECT. The Structura. prefix set below
            ' qualifies the code column, so the list of codes becomes one more AND condition
            ' rather than a separate WHERE.
            rezJoinFilterAditionalStructura = " and "
            rezJoinFilterStructura = " codStructura in (" & codStructuraAdaugata & ") "
            ' For example, alegStructuraExistenta True with codStructuraAdaugata '12,15' ends the
            ' main WHERE with and, the Structura. prefix and codStructura in (12,15). The tree
            ' then holds only those two structures and no root row, still subject to the
            ' TipColectie, Nivel and codStructura 50 to 52 conditions. Their codParinte is still
            ' returned, mapped to 0 only when NULL, so a row can point at a parent that is not in
            ' the result.
            rezWhereFilterStructura = " codStructura in (" & codStructuraAdaugata & ") "
            rezSoloPrefix = " Structura."
            rezSoloPrefixDeviz = " Deviz."
            rezSoloPrefixRaportPartial = " RaportPartial."
            rezSoloPrefixDecont = " Decont."
            rezSoloPrefixDosarRap = " DosarRaportare."
            rezSoloPrefixComparativ = " ComparativInvestitii."
        End If

        Dim filterStructuraOferta As String
        ' Starts empty, so with separatOferteContracte False the main WHERE gets no TipColectie
        ' condition and this string carries only what the rights check appends later.
        filterStructuraOferta = ""
        ' Limits the tree to the TipColectie set of the window. An unlisted window type gets IN
        ' (-1), which keeps the list valid. AfiseazaArhivaSiRecycle adds 5 plus 13 or 12, except
        ' for Contracte, which adds only 5, and DevizGeneral, which ignores it.
        If separatOferteContracte Then
            ' For example, the Oferte window with AfiseazaBazeDePret and AfiseazaArhivaSiRecycle
            ' both True builds ' and TipColectie IN ( 1, 7, 6, 5, 12)', and with both False it
            ' builds ' and TipColectie IN ( 1, 7)'. Antemasuratoare with the archive flag builds (
            ' 8, 7, 5, 13). The column name is unqualified, which resolves because Structura is
            ' the only table in the main FROM.
            filterStructuraOferta = " and TipColectie IN ( "
            Select Case tipFereastraInvestitii
                ' TipColectie 7 is listed for Antemasuratoare, Oferte and Contracte alike, so rows
                ' of that collection type appear in all three windows, while 8, 1 and 4 each
                ' belong to one window only. TipColectie 5 is the one value added by the archive
                ' flag in all three.
                Case enum_TipFereastraInvestitii.Antemasuratoare
                    ' IIf evaluates both of its arguments and returns Object, hence the ToString
                    ' call. Both arguments here are constant strings, so evaluating the unused one
                    ' has no effect, but an argument with a side effect would run in either case.
                    filterStructuraOferta += CStr(8) & ", " & CStr(7) & _
                              IIf(AfiseazaArhivaSiRecycle, ", " & CStr(5) & _
                              ", " & CStr(13), "").ToString
                ' AfiseazaBazeDePret is read only in this branch, so it adds TipColectie 6 to the
                ' Oferte window and changes nothing for the other window types.
                Case enum_TipFereastraInvestitii.Oferte
                    filterStructuraOferta += CStr(1) & ", " & CStr(7) & _
                              IIf(AfiseazaBazeDePret, ", " & CStr(6), "").ToString & _
                              IIf(AfiseazaArhivaSiRecycle, ", " & CStr(5) & _
                              ", " & CStr(12), "").ToString
                Case enum_TipFereastraInvestitii.Contracte
                    filterStructuraOferta += CStr(4) & ", " & CStr(7) & _
                              IIf(AfiseazaArhivaSiRecycle, ", " & CStr(5), "").ToString
                Case enum_TipFereastraInvestitii.DevizGeneral
                    filterStructuraOferta += CStr(9) & ", " & _
                               CStr(10) & ", " & CStr(11)
                Case Else
                    filterStructuraOferta += "-1"
            End Select
            ' The closing parenthesis is added after every branch, Case Else included, so the IN
            ' list is always balanced before the rights check appends its AND Nivel conditions to
            ' the same string.
            filterStructuraOferta += ")"
        End If
        ' Applies even when separatOferteContracte is False. It relies on the WHERE 1=1 prefix.
        ' The <> tests also drop rows with NULL Nivel.
        If Not GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral Then filterStructuraOferta &= " AND Nivel<>" & CStr(1004) & " AND Nivel<>" & CStr(1010)
        '--------------------------------------------------------------------------------------
        Dim sqlImageIndex As String
        Dim sqlSelectImageIndex As String
        Dim sqlCuloareFont As String
        Dim sqlNivelInTree As String
        Dim sqlTipFereastraInvestitii As String

        ' Both image columns use the same expression.
        sqlImageIndex = UtilInv.getSQLSImageIndex()
        sqlSelectImageIndex = UtilInv.getSQLSImageIndex()
        ' The colour expression is evaluated only in the structure SELECT, whose FROM is
        ' Structura, so the argument has to be that name. The root row does not use it and has a
        ' fixed Black.
        sqlCuloareFont = getSQLSCuloareFont("Structura")
        ' Used only by the structure SELECT, this expression gives every Structura row a NivelTree
        ' of 1 to 12, 20, 21 or 999. The root row is given NivelTree 0, a value this expression
        ' never returns, so 0 singles out the root among the rows.
        sqlNivelInTree = getSQLSNivelInTree()
        ' Any window type not listed below keeps the "Oferte" label.
        sqlTipFereastraInvestitii = "Oferte"
        Select Case tipFereastraInvestitii
            Case enum_TipFereastraInvestitii.Oferte
                sqlTipFereastraInvestitii = "Oferte"
            Case enum_TipFereastraInvestitii.DevizGeneral
                ' DevizGeneral is the only listed window whose root label differs from its enum
                ' member's name; Oferte, Antemasuratoare and Contracte use their own names.
                sqlTipFereastraInvestitii = "Rapoarte Centralizatoare"
            Case enum_TipFereastraInvestitii.Antemasuratoare
                sqlTipFereastraInvestitii = "Antemasuratoare"
            Case enum_TipFereastraInvestitii.Contracte
                sqlTipFereastraInvestitii = "Contracte"
        End Select

        ' In the structure SELECT below, Nivel 100 rows show WBS and all others show WBS_Tree.
        ' PozitieGrid is the stored Structura.Pozitie as text, not the banded Pozitie column
        ' computed beside it, so a TipColectie 6 row sorted at 50,000,000 still shows its own
        ' stored position in the grid. codStructura 3 and 5 and Nivel 1501 and 1600 get an empty
        ' PozitieGrid.
        rez = ""
        ' The root row has codNod 0, and structure rows with NULL codParinte are mapped to parent
        ' 0 below, so top-level rows hang under it. The label is the window name. TOP 1 with no
        ' ORDER BY takes TipColectie and the flags from an arbitrary Structura row, and an empty
        ' Structura yields no root at all. When alegStructuraExistenta is set, this row is not
        ' emitted, so rezWhere is always empty here.
        If Not alegStructuraExistenta Then
            ' The root row fixes Pozitie at 999999 and NivelTree at 0. It uses GETDATE() for both
            ' dates and CAST(0 AS BIT) for Finalizat, the same type the structure branch produces
            ' with its ISNULL fallback. The text ends with UNION ALL and no line break, so the
            ' next fragment must open with whitespace, which the structure SELECT's leading spaces
            ' supply.
            rez &= _
                "SELECT TOP 1 0 AS codNod" & vbCrLf & _
                "       , -1 AS codParinte" & vbCrLf & _
                "       , '' AS Simbol" & vbCrLf & _
                "       , 999999 AS Pozitie" & vbCrLf & _
                "       , '" & sqlTipFereastraInvestitii & "' AS Denumire " & vbCrLf & _
                "       , 'f' AS ToolTip" & vbCrLf & _
                "       , 'Black' AS CuloareFont " & vbCrLf & _
                "       , -1 AS ImageIndex" & vbCrLf & _
                "       , -1 AS SelectedImageIndex " & vbCrLf & _
                "       , -1 AS Expanded" & vbCrLf & _
                "       , -1 AS IsFolder" & vbCrLf & _
                "       , -1 AS HasSubFolders" & vbCrLf & _
                "       , " & CStr(0) & " AS Nivel" & vbCrLf & _
                "       , TipColectie " & vbCrLf & _
                "       , '' as WBS" & vbCrLf & _
                "       , 0 as TIP_WBS" & vbCrLf & _
                "       , 0 as WBS_Obiect" & vbCrLf & _
                "       , 0 as WBS_Deviz" & vbCrLf & _
                "       , NULL as data " & vbCrLf & _
                "       , '' AS PozitieGrid" & vbCrLf & _
                "       , NULL AS ValoareEstimata" & vbCrLf & _
                "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
                "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
                "       , NULL AS ValoareEstimataUtilaj " & vbCrLf & _
                "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
                "       , NULL AS CheltDirMaterial" & vbCrLf & _
                "       , NULL AS CheltDirManopera" & vbCrLf & _
                "       , NULL AS CheltDirUtilaj " & vbCrLf & _
                "       , NULL AS CheltDirTransport" & vbCrLf & _
                "       , NULL AS CheltDir" & vbCrLf & _
                "       , NULL AS Pondere" & vbCrLf & _
                "       , NULL AS Recapitulatie" & vbCrLf & _
                "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
                "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
                "       , NULL AS ValoareCalculata" & vbCrLf & _
                "       , NULL AS MaterialBeneficiar " & vbCrLf & _
                "       , NULL AS TotalGeneral" & vbCrLf & _
                "       , GETDATE() AS DataInceput" & vbCrLf & _
                "       , GETDATE() AS DataSfarsit" & vbCrLf & _
                "       , CAST(0 AS BIT) AS Finalizat " & vbCrLf & _
                "       , " & CStr(0) & " AS NivelTree" & vbCrLf & _
                "       , Flag_NCS" & vbCrLf & _
                "       , Flag_Realizat" & vbCrLf & _
                "       , Flag_Renuntat " & vbCrLf & _
                "       , Structura.coduriUseriCuDreptConcatenati " & vbCrLf & _
                "   FROM Structura " & rezWhere & rezSoloPrefix & rezJoinFilterStructura & vbCrLf & _
                "UNION ALL "
        End If
        ' Pozitie puts ordinary rows first, numbered 1..N by stored Pozitie across the whole
        ' result, not per parent. Fixed bands follow: TipColectie 6 at 50,000,000, TipColectie 12
        ' and 13 at 100,000,000, codStructura 50 to 52 at 150,000,000, TipColectie 3 at
        ' 200,000,000 and TipColectie 5 at 250,000,000. Ordinary rows stay ahead as long as N is
        ' below 50,000,000. Ties in stored Pozitie get an arbitrary order.
        rez &= _
            "   SELECT Structura.codStructura AS codNod" & vbCrLf & _
            "       , CASE WHEN Structura.codParinte IS NULL THEN 0 ELSE Structura.codParinte END AS codParinte" & vbCrLf & _
            "       , Structura.Simbol" & vbCrLf & _
            "       , CASE Structura.codStructura " & vbCrLf & _
            "               WHEN 50 THEN 150*1000*1000 " & vbCrLf & _
            "               WHEN 51 THEN 150*1000*1000 " & vbCrLf & _
            "               WHEN 52 THEN 150*1000*1000 " & vbCrLf & _
            "               ELSE  " & vbCrLf & _
            "                   CASE Structura.TipColectie" & vbCrLf & _
            "                       WHEN " & CStr(6) & "                         THEN  50*1000*1000" & vbCrLf & _
            "                       WHEN " & CStr(12) & "    THEN 100*1000*1000 " & vbCrLf & _
            "                       WHEN " & CStr(13) & "  THEN 100*1000*1000 " & vbCrLf & _
            "                       WHEN " & CStr(3) & "                           THEN 200*1000*1000 " & vbCrLf & _
            "                       WHEN " & CStr(5) & "                          THEN 250*1000*1000 " & vbCrLf & _
            "                       ELSE ROW_NUMBER() OVER(ORDER BY Structura.Pozitie) " & vbCrLf & _
            "                   END" & vbCrLf & _
            "           END AS Pozitie" & vbCrLf & _
            "       , Structura.Denumire" & vbCrLf & _
            "       , 'f' AS ToolTip" & vbCrLf & _
            "       , " & sqlCuloareFont & " AS CuloareFont" & vbCrLf & _
            "       , " & sqlImageIndex & " AS ImageIndex" & vbCrLf & _
            "       , " & sqlSelectImageIndex & " AS SelectedImageIndex" & vbCrLf & _
            "       , Structura.Expanded" & vbCrLf & _
            "       , -1 AS IsFolder" & vbCrLf & _
            "       , -1 AS HasSubFolders" & vbCrLf & _
            "       , Structura.Nivel" & vbCrLf & _
            "       , Structura.TipColectie" & vbCrLf & _
            "       , CASE WHEN Structura.Nivel=" & CStr(100) & " THEN Structura.WBS ELSE Structura.WBS_Tree END AS WBS" & vbCrLf & _
            "       , Structura.TIP_WBS" & vbCrLf & _
            "       , Structura.WBS_Obiect" & vbCrLf & _
            "       , Structura.WBS_Deviz" & vbCrLf & _
            "       , Structura.Data" & vbCrLf & _
            "       , CASE " & vbCrLf & _
            "               WHEN codStructura IN (3,5) OR Nivel IN (" & CStr(1501) & ", " & CStr(1600) & ") " & vbCrLf & _
            "                   THEN '' " & vbCrLf & _
            "               ELSE CAST(Pozitie AS varchar) " & vbCrLf & _
            "           END AS PozitieGrid"
        ' With "1=1", every value column takes its ISNULL branch, so the tree shows 0 rather than
        ' NULL for missing amounts.
        Dim tabelDetalieColoana As String
        ' Apart from the value columns, the rest of this SELECT passes DataInceput, DataSfarsit,
        ' the three flags and coduriUseriCuDreptConcatenati through unchanged, turns a NULL
        ' Finalizat into a 0 bit, and takes NivelTree from getSQLSNivelInTree. TotalGeneral
        ' applies TVA as a percentage through 1 + TVA/100, with a NULL TVA counted as 0.
        tabelDetalieColoana = "1=1"

        ' CheltDir is the sum of the four direct costs minus ValoareMaterialBeneficiar when
        ' TipMaterialBeneficiar is 0. For example, 100 + 200 + 50 + 30 - 20 gives 360.
        ' ValoareMaterialBeneficiar has no ISNULL here, so with type 0 a NULL makes CheltDir NULL.
        ' Recapitulatie is Valoare minus the four costs, plus ValoareMaterialBeneficiar only when
        ' the type is 1.
        rez &= vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareEstimata,0.0) ELSE NULL END AS ValoareEstimata" & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareEstimataMaterial,0.0) ELSE NULL END AS ValoareEstimataMaterial" & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareEstimataManopera,0.0) ELSE NULL END AS ValoareEstimataManopera" & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareEstimataUtilaj,0.0) ELSE NULL END AS ValoareEstimataUtilaj" & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareEstimataTransport,0.0) ELSE NULL END AS ValoareEstimataTransport" & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(CheltDirMaterial,0.0) ELSE NULL END AS CheltDirMaterial " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(CheltDirManopera,0.0) ELSE NULL END AS CheltDirManopera " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(CheltDirUtilaj,0.0) ELSE NULL END AS CheltDirUtilaj " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(CheltDirTransport,0.0) ELSE NULL END AS CheltDirTransport " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & "" & _
            "               THEN (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0) - ".Trim & " " & vbCrLf & _
            "                   CASE WHEN TipMaterialBeneficiar=".Trim & _
            " " & CStr(0) & _
            "                       THEN ValoareMaterialBeneficiar".Trim & _
            " " & _
            "                       ELSE 0".Trim & _
            " " & _
            "                   END".Trim & _
            "                    ) " & _
            "               ELSE NULL " & _
            "           END AS CheltDir ".Trim & " " & vbCrLf & _
            "       , Pondere" & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & "" & _
            "               THEN ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0))+" & _
            "                   CASE WHEN TipMaterialBeneficiar=".Trim & _
            " " & CStr(1) & _
            "                       THEN ValoareMaterialBeneficiar".Trim & _
            " " & _
            "                       ELSE 0".Trim & _
            " " & _
            "                   END".Trim & _
            "                ELSE NULL " & _
            "           END AS Recapitulatie " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareEchipamente,0.0) ELSE NULL END AS ValoareCalculataEchipamente " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareDevize     ,0.0) ELSE NULL END AS ValoareCalculataDevize " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(Valoare           ,0.0) ELSE NULL END AS ValoareCalculata " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(ValoareMaterialBeneficiar,0.0) ELSE NULL END AS MaterialBeneficiar " & vbCrLf & _
            "       , CASE WHEN " & tabelDetalieColoana & " THEN (ISNULL(Valoare,0) * (1+ISNULL(TVA,0)/100)) ELSE NULL END AS TotalGeneral " & vbCrLf & _
            "       , DataInceput " & vbCrLf & _
            "       , DataSfarsit " & vbCrLf & _
            "       , ISNULL(Structura.Finalizat, CAST(0 AS BIT)) AS Finalizat " & vbCrLf & _
            "       , " & sqlNivelInTree & " AS NivelTree" & vbCrLf & _
            "       , Flag_NCS" & vbCrLf & _
            "       , Flag_Realizat" & vbCrLf & _
            "       , Flag_Renuntat " & vbCrLf & _
            "       , Structura.coduriUseriCuDreptConcatenati " & vbCrLf
        ' WHERE 1=1 lets each optional fragment start with AND. Rows with Nivel 1400 to 1475 are
        ' left out while _AfisaresubFoldereCopiiStructura is False, which also drops rows with
        ' NULL Nivel. codStructura 50, 51 and 52 are shown only with AfiseazaColectiiGarneto.
        rez &= _
            "   FROM Structura " & vbCrLf & _
            "   WHERE 1=1 " & _
                    filterStructuraOferta & _
                    rezJoinFilterAditionalStructura & _
                    rezSoloPrefix & _
                    rezWhereFilterStructura & _
                IIf(_AfisaresubFoldereCopiiStructura, "", _
                    vbCrLf & "       AND NOT (Structura.Nivel>" & CStr(1399) & _
                    " AND Structura.Nivel<" & CStr(1476) & _
                    ")").ToString() & _
                IIf(AfiseazaColectiiGarneto, "", _
                    vbCrLf & "       AND Structura.codStructura <> 50 AND Structura.codStructura <> 51 AND Structura.codStructura <> 52").ToString

        ' The statement ends inside the WHERE and has no ORDER BY, so rows come back in no
        ' guaranteed order. The Pozitie, NivelTree and codParinte columns are what a caller has
        ' for ordering and nesting them.
        getSQLSFillInvestitiiTree_2011 = rez
    End Function
    ''' <summary>
    ''' Returns only the structure part of one investment's grid. It passes structuri True and
    ''' fisiere False, so the result is the single SELECT over Structura joined with the path table,
    ''' with no UNION ALL and no Deviz, RaportPartial, Decont, DosarRaportare or
    ''' ComparativInvestitii rows. codStructuraInvestitie has to be the code of a Nivel 100
    ''' structure, because every level of the path table starts from S1.Nivel=100; any other code
    ''' returns no rows. The two Boolean arguments are positional, so swapping them would return
    ''' items without structures.
    ''' </summary>
    Public Shared Function getSQLSFillInvestitiiGrid_2011_Investitie(ByVal codStructuraInvestitie As Long, _
                                                                     ByVal tipFereastraInvestitii As enum_TipFereastraInvestitii) As String
        Return getSQLSFillInvestitiiGrid_2011_Toate(codStructuraInvestitie, tipFereastraInvestitii, True, False)
    End Function
    ''' <summary>
    ''' Returns the report list for one structure: its linked .rpt files, a fixed "Rapoarte excel"
    ''' header row, then its .xls files. Pozitie offsets of 10000, 20000 and 30000 keep the three
    ''' groups in that order while Fisier.Pozitie stays below 10000.
    ''' </summary>
    Public Shared Function getSQLSFillInvestitiiGrid_2011_Rapoarte_Structura(ByVal codStructura As Long, ByVal nivel As Long) As String
        ' winCodSelected is the text placed inside both IN (…) lists. It starts as the single code
        ' and, for the three listed Nivel values, grows into a comma-separated list when the
        ' substructure codes are appended. Both the .rpt group and the .xls group therefore cover
        ' the same set of structures.
        Dim winCodSelected As String
        ' Each of these variables holds a CASE fragment that is pasted into both file SELECTs, the
        ' .rpt group and the .xls group. The same text goes into both, so a change here affects
        ' both groups alike. Each fragment refers to the Fisier and Structura names used in those
        ' FROM clauses, and CuloareFont there is Green for .xls files and Red for everything else.
        Dim sqlFisier As String
        ' For example, a listed file 4 with Denumire R and Descriere D, linked to a Nivel 100
        ' structure, gets Simbol 'Rcp.rpt', WBS 'Rcp' and Denumire 'Rcp - D -  cumulat proiect'.
        ' The pieces are joined with +, so under SQL Server's default NULL handling a NULL
        ' Descriere makes the whole Denumire NULL.
        Dim sqlFisOrOb As String
        Dim sql_sql_TipRaport As String
        Dim sql_TipCumulat As String
        Dim sqlOrdineTipRaport As String

        ' The result starts empty and is then built with a single append, so the function keeps no
        ' state between calls and returns the whole three-part union as one string.
        getSQLSFillInvestitiiGrid_2011_Rapoarte_Structura = ""
        ' codStructura is a Long, so its ToString form holds only digits and a possible minus
        ' sign, and the IN list built from it carries nothing else unless the appended
        ' substructure text adds it.
        winCodSelected = codStructura.ToString()

        ' For Nivel 1002, 1009 and 1011, the reports of substructures are included. The text from
        ' getCoduriSubStructuri is appended directly to the code, so it has to carry its own
        ' leading comma.
        Select Case nivel
            Case enum_NivelStructuri.DecontDeviz, enum_NivelStructuri.DecontEchipament, enum_NivelStructuri.DecontInvestitie
                ' The returned text is placed right after the code. For example, 123 followed by
                ' ',456,789' gives the list 123,456,789, and an empty result leaves the single
                ' code.
                winCodSelected &= UtilInv.getCoduriSubStructuri(winCodSelected, True, False, "")
        End Select
        ' Only files in the listed codFisier set get a Nivel tag between Denumire and Extensie.
        ' Nivel 101 to 1000 fall into the ELSE, and Nivel 1001, 1003 and 1005 get no tag.
        sqlFisier = "" & _
                "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48)) THEN" & vbCrLf & _
                "               CASE Structura.Nivel" & vbCrLf & _
                "                   WHEN " & CStr(100) & " THEN 'cp'" & vbCrLf & _
                "                   WHEN " & CStr(1001) & " THEN ''" & vbCrLf & _
                "                   WHEN " & CStr(1005) & " THEN ''" & vbCrLf & _
                "                   WHEN " & CStr(1203) & " THEN 'ncs'" & vbCrLf & _
                "                   WHEN " & CStr(1303) & " THEN 'ncs'" & vbCrLf & _
                "                   WHEN " & CStr(1453) & " THEN 'ncs'" & vbCrLf & _
                "                   WHEN " & CStr(1403) & " THEN 'ncs'" & vbCrLf & _
                "                   WHEN " & CStr(1202) & " THEN 'nr'" & vbCrLf & _
                "                   WHEN " & CStr(1302) & " THEN 'nr'" & vbCrLf & _
                "                   WHEN " & CStr(1452) & " THEN 'nr'" & vbCrLf & _
                "                   WHEN " & CStr(1402) & " THEN 'nr'" & vbCrLf & _
                "                   WHEN " & CStr(1201) & " THEN 'r'" & vbCrLf & _
                "                   WHEN " & CStr(1301) & " THEN 'r'" & vbCrLf & _
                "                   WHEN " & CStr(1451) & " THEN 'r'" & vbCrLf & _
                "                   WHEN " & CStr(1401) & " THEN 'r'" & vbCrLf & _
                "                   WHEN " & CStr(1205) & " THEN 'rr'" & vbCrLf & _
                "                   WHEN " & CStr(1305) & " THEN 'rr'" & vbCrLf & _
                "                   WHEN " & CStr(1455) & " THEN 'rr'" & vbCrLf & _
                "                   WHEN " & CStr(1405) & " THEN 'rr'" & vbCrLf & _
                "                   WHEN " & CStr(1204) & " THEN 'sp'" & vbCrLf & _
                "                   WHEN " & CStr(1304) & " THEN 'sp'" & vbCrLf & _
                "                   WHEN " & CStr(1454) & " THEN 'sp'" & vbCrLf & _
                "                   WHEN " & CStr(1404) & " THEN 'sp'" & vbCrLf & _
                "                   WHEN " & CStr(1003) & " THEN ''" & vbCrLf & _
                "                   ELSE CASE WHEN Structura.Nivel BETWEEN " & CStr(101) & " AND " & CStr(1000) & vbCrLf & _
                "                           THEN 'co' ELSE '' END" & vbCrLf & _
                "               END" & vbCrLf & _
                "               ELSE ''" & vbCrLf & _
                "           END"

        ' Applies to a wider codFisier list than sqlFisier. Files 44 and 45 get 'din', so file 44
        ' on Nivel 100 reads " - din proiect", while file 4 there reads " -  cumulat proiect".
        ' Nivel 101 to 1000 use " obiect".
        sqlFisOrOb = "" & _
                "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,44,45,48,58,59)) THEN" & vbCrLf & _
                "               CASE Structura.Nivel" & vbCrLf & _
                "                   WHEN " & CStr(100) & " THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48,58,59) THEN ' cumulat' ELSE 'din' END + ' proiect'" & vbCrLf & _
                "                   ELSE CASE WHEN Structura.Nivel BETWEEN " & CStr(101) & " AND " & CStr(1000) & vbCrLf & _
                "                       THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48,58,59) THEN ' cumulat' ELSE 'din' END + ' obiect' ELSE '' END" & vbCrLf & _
                "               END" & vbCrLf & _
                "               ELSE ''" & vbCrLf & _
                "           END "

        ' Returns an upper-case code for the same Nivel groups that sqlFisier tags in lower case,
        ' but without sqlFisier's codFisier test, and with an empty string for Nivel 100 and for
        ' 101 to 1000. For example, Nivel 1452 gives NR here and, for a file in sqlFisier's
        ' codFisier list, nr inside its Simbol; Nivel 100 gives an empty string here but cp inside
        ' that Simbol.
        sql_sql_TipRaport = "" & _
                "               CASE Structura.Nivel" & vbCrLf & _
                "                   WHEN " & CStr(1203) & " THEN 'NCS'" & vbCrLf & _
                "                   WHEN " & CStr(1303) & " THEN 'NCS'" & vbCrLf & _
                "                   WHEN " & CStr(1453) & " THEN 'NCS'" & vbCrLf & _
                "                   WHEN " & CStr(1403) & " THEN 'NCS'" & vbCrLf & _
                "                   WHEN " & CStr(1202) & " THEN 'NR'" & vbCrLf & _
                "                   WHEN " & CStr(1302) & " THEN 'NR'" & vbCrLf & _
                "                   WHEN " & CStr(1452) & " THEN 'NR'" & vbCrLf & _
                "                   WHEN " & CStr(1402) & " THEN 'NR'" & vbCrLf & _
                "                   WHEN " & CStr(1201) & " THEN 'R'" & vbCrLf & _
                "                   WHEN " & CStr(1301) & " THEN 'R'" & vbCrLf & _
                "                   WHEN " & CStr(1451) & " THEN 'R'" & vbCrLf & _
                "                   WHEN " & CStr(1401) & " THEN 'R'" & vbCrLf & _
                "                   WHEN " & CStr(1205) & " THEN 'RR'" & vbCrLf & _
                "                   WHEN " & CStr(1305) & " THEN 'RR'" & vbCrLf & _
                "                   WHEN " & CStr(1455) & " THEN 'RR'" & vbCrLf & _
                "                   WHEN " & CStr(1405) & " THEN 'RR'" & vbCrLf & _
                "                   WHEN " & CStr(1204) & " THEN 'SP'" & vbCrLf & _
                "                   WHEN " & CStr(1304) & " THEN 'SP'" & vbCrLf & _
                "                   WHEN " & CStr(1454) & " THEN 'SP'" & vbCrLf & _
                "                   WHEN " & CStr(1404) & " THEN 'SP'" & vbCrLf & _
                "                   ELSE ''" & vbCrLf & _
                "               END"

        ' Levels 1451 to 1455 give Cumulat and 1401 to 1405 give Defalcat. Every other Nivel gives
        ' an empty string.
        sql_TipCumulat = "" & _
                "               CASE Structura.Nivel" & vbCrLf & _
                "                   WHEN " & CStr(1453) & " THEN 'Cumulat'" & vbCrLf & _
                "                   WHEN " & CStr(1403) & " THEN 'Defalcat'" & vbCrLf & _
                "                   WHEN " & CStr(1452) & " THEN 'Cumulat'" & vbCrLf & _
                "                   WHEN " & CStr(1402) & " THEN 'Defalcat'" & vbCrLf & _
                "                   WHEN " & CStr(1451) & " THEN 'Cumulat'" & vbCrLf & _
                "                   WHEN " & CStr(1401) & " THEN 'Defalcat'" & vbCrLf & _
                "                   WHEN " & CStr(1455) & " THEN 'Cumulat'" & vbCrLf & _
                "                   WHEN " & CStr(1405) & " THEN 'Defalcat'" & vbCrLf & _
                "                   WHEN " & CStr(1454) & " THEN 'Cumulat'" & vbCrLf & _
                "                   WHEN " & CStr(1404) & " THEN 'Defalcat'" & vbCrLf & _
                "                   ELSE ''" & vbCrLf & _
                "               END"

        ' The ELSE is an integer, so the CASE returns int and '1' to '5' are converted. Levels
        ' ending in 04 give 1, 01 gives 2, 03 gives 3, 02 gives 4 and 05 gives 5; other levels and
        ' the header row give 0.
        sqlOrdineTipRaport = "" & _
                "               CASE Structura.Nivel" & vbCrLf & _
                "                   WHEN " & CStr(1203) & " THEN '3'" & vbCrLf & _
                "                   WHEN " & CStr(1303) & " THEN '3'" & vbCrLf & _
                "                   WHEN " & CStr(1453) & " THEN '3'" & vbCrLf & _
                "                   WHEN " & CStr(1403) & " THEN '3'" & vbCrLf & _
                "                   WHEN " & CStr(1202) & " THEN '4'" & vbCrLf & _
                "                   WHEN " & CStr(1302) & " THEN '4'" & vbCrLf & _
                "                   WHEN " & CStr(1452) & " THEN '4'" & vbCrLf & _
                "                   WHEN " & CStr(1402) & " THEN '4'" & vbCrLf & _
                "                   WHEN " & CStr(1201) & " THEN '2'" & vbCrLf & _
                "                   WHEN " & CStr(1301) & " THEN '2'" & vbCrLf & _
                "                   WHEN " & CStr(1451) & " THEN '2'" & vbCrLf & _
                "                   WHEN " & CStr(1401) & " THEN '2'" & vbCrLf & _
                "                   WHEN " & CStr(1205) & " THEN '5'" & vbCrLf & _
                "                   WHEN " & CStr(1305) & " THEN '5'" & vbCrLf & _
                "                   WHEN " & CStr(1455) & " THEN '5'" & vbCrLf & _
                "                   WHEN " & CStr(1405) & " THEN '5'" & vbCrLf & _
                "                   WHEN " & CStr(1204) & " THEN '1'" & vbCrLf & _
                "                   WHEN " & CStr(1304) & " THEN '1'" & vbCrLf & _
                "                   WHEN " & CStr(1454) & " THEN '1'" & vbCrLf & _
                "                   WHEN " & CStr(1404) & " THEN '1'" & vbCrLf & _
                "                   ELSE 0" & vbCrLf & _
                "               END"

        ' codNod is codFisier × 10^17 + codStructura, for example file 4 on structure 123 gives
        ' 400000000000000123. File nodes stay distinct while codStructura is below 10^17. The
        ' header row comes from TOP 1 over Fisier, so it is missing when Fisier is empty. All
        ' three SELECTs must keep the same 16 columns in order.
        getSQLSFillInvestitiiGrid_2011_Rapoarte_Structura &= vbCrLf & _
                "   SELECT   Link_Structura_Fisier.codStructura" & vbCrLf & _
                "       , Fisier.codFisier" & vbCrLf & _
                "       , (Fisier.codFisier)*" & CStr(100000000000000000L) & "+Link_Structura_Fisier.codStructura AS codNod" & vbCrLf & _
                "       , Link_Structura_Fisier.codStructura AS codParinte" & vbCrLf & _
                "       , CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sqlFisier & "+Fisier.Extensie AS Simbol" & vbCrLf & _
                "       , Fisier.Pozitie+10000 AS Pozitie" & vbCrLf & _
                "       , Fisier.Extensie" & vbCrLf & _
                "       , CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sqlFisier & "+' - '+CAST(Fisier.Descriere AS VARCHAR(MAX))+" & sqlFisOrOb & " as Denumire" & vbCrLf & _
                "       , Fisier.Descriere AS ToolTip" & vbCrLf & _
                "       , CASE WHEN Fisier.Extensie = '.xls' THEN 'Green' ELSE 'Red' END AS CuloareFont" & vbCrLf & _
                "       , 21 AS ImageIndex" & vbCrLf & _
                "       , 21 AS SelectedImageIndex" & vbCrLf & _
                "       , CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sqlFisier & " AS WBS" & vbCrLf & _
                "       , " & sql_sql_TipRaport & " AS TipRaport" & vbCrLf & _
                "       , " & sql_TipCumulat & " AS TipCumulat" & vbCrLf & _
                "       , " & sqlOrdineTipRaport & " AS OrdineButonTipRaport" & vbCrLf & _
                "   FROM Fisier " & vbCrLf & _
                "       INNER JOIN Link_Structura_Fisier ON Fisier.codFisier=Link_Structura_Fisier.codFisier " & vbCrLf & _
                "       INNER JOIN Structura ON Link_Structura_Fisier.codStructura=Structura.codStructura" & vbCrLf & _
                "   WHERE Structura.codStructura IN(" & winCodSelected & ") AND Fisier.Extensie='.rpt' " & vbCrLf & _
                "             " & vbCrLf & _
                "   UNION ALL " & vbCrLf & _
                "             " & vbCrLf & _
                "   SELECT TOP 1  -1 AS codStructura" & vbCrLf & _
                "       , -1 AS codFisier" & vbCrLf & _
                "       , -1 AS codNod" & vbCrLf & _
                "       , -1 AS codParinte" & vbCrLf & _
                "       , 'xls' AS Simbol" & vbCrLf & _
                "       , 20000 AS Pozitie" & vbCrLf & _
                "       , '.xls' AS Extensie" & vbCrLf & _
                "       , 'Rapoarte excel' as Denumire" & vbCrLf & _
                "       , 'Rapoarte excel' AS ToolTip" & vbCrLf & _
                "       , 'Black'  AS CuloareFont" & vbCrLf & _
                "       , 21 AS ImageIndex" & vbCrLf & _
                "       , 21 AS SelectedImageIndex" & vbCrLf & _
                "       , 'Rapoarte excel' AS WBS" & vbCrLf & _
                "       , '' AS TipRaport" & vbCrLf & _
                "       , '' AS TipCumulat" & vbCrLf & _
                "       , 0 AS OrdineButonTipRaport" & vbCrLf & _
                "   FROM Fisier " & vbCrLf & _
                "               " & vbCrLf & _
                "   UNION ALL   " & vbCrLf & _
                "               " & vbCrLf & _
                "   SELECT   Link_Structura_Fisier.codStructura" & vbCrLf & _
                "       , Fisier.codFisier" & vbCrLf & _
                "       , (Fisier.codFisier)*" & CStr(100000000000000000L) & "+Link_Structura_Fisier.codStructura AS codNod" & vbCrLf & _
                "       , Link_Structura_Fisier.codStructura AS codParinte" & vbCrLf & _
                "       , CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sqlFisier & "+Fisier.Extensie AS Simbol" & vbCrLf & _
                "       , Fisier.Pozitie+30000 AS Pozitie" & vbCrLf & _
                "       , Fisier.Extensie" & vbCrLf & _
                "       , CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sqlFisier & "+' - '+CAST(Fisier.Descriere AS VARCHAR(MAX))+" & sqlFisOrOb & " as Denumire" & vbCrLf & _
                "       , Fisier.Descriere AS ToolTip" & vbCrLf & _
                "       , CASE WHEN Fisier.Extensie = '.xls' THEN 'Green' ELSE 'Red' END AS CuloareFont" & vbCrLf & _
                "       , 21 AS ImageIndex" & vbCrLf & _
                "       , 21 AS SelectedImageIndex" & vbCrLf & _
                "       , CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sqlFisier & " AS WBS" & vbCrLf & _
                "       , " & sql_sql_TipRaport & " AS TipRaport" & vbCrLf & _
                "       , " & sql_TipCumulat & " AS TipCumulat" & vbCrLf & _
                "       , " & sqlOrdineTipRaport & " AS OrdineButonTipRaport" & vbCrLf & _
                "   FROM Fisier " & vbCrLf & _
                "       INNER JOIN Link_Structura_Fisier ON Fisier.codFisier=Link_Structura_Fisier.codFisier " & vbCrLf & _
                "       INNER JOIN Structura ON Link_Structura_Fisier.codStructura=Structura.codStructura" & vbCrLf & _
                "   WHERE Structura.codStructura IN(" & winCodSelected & ") AND Fisier.Extensie='.xls' "

    End Function
    ''' <summary>
    ''' Builds the grid query for one investment: structure rows, file-type rows, or both, joined by
    ''' UNION ALL. Every SELECT feeding the union must return the same columns in the same order;
    ''' adding a column means adding it, or a NULL placeholder, to every branch.
    ''' </summary>
    Private Shared Function getSQLSFillInvestitiiGrid_2011_Toate(ByVal codStructuraInvestitie As Long, _
                                                                 ByVal tipFereastraInvestitii As enum_TipFereastraInvestitii, _
                                                                 ByVal structuri As Boolean, _
                                                                 ByVal fisiere As Boolean) As String
        ' rezSQLS_Struct and rezSQLS_Fisiere are built independently from the same path table and
        ' are combined only in the final assembly at the end of the method.
        Dim rezSQLS_Struct As String
        Dim rezSQLS_Fisiere As String

        Dim separatOferteContracte As Boolean = False
        Dim cuCentralizatoare As Boolean = False
        Dim rezJoinFilterStructura As String = ""
        Dim rezWhereFilterStructura As String = ""
        Dim rezWhere As String = ""
        Dim rezJoinFilterAditionalStructura As String = ""
        Dim rezFilterStructuraOferta As String
        Dim rezSoloPrefix As String = ""
        Dim rezSoloPrefixDeviz As String = ""
        Dim rezSoloPrefixRaportPartial As String = ""
        Dim rezSoloPrefixDecont As String = ""
        Dim rezSoloPrefixDosarRap As String = ""
        Dim rezSoloPrefixComparativ As String = ""
        ' rezQtStructura_Poz is the path table, a UNION ALL with one SELECT per depth. Each SELECT
        ' returns codStructura, CS_1 to CS_4, Poz_1 to Poz_4, NodeLevel, PozitieConcatenat and
        ' DenumireIndentat, in that order. The table is embedded twice, under the structure SELECT
        ' and under the file part, so both parts see the same set of structures. A column added to
        ' one level must therefore be added to every level.
        Dim rezQtStructura_Poz As String
        rezQtStructura_Poz = ""

        If False And tipFereastraInvestitii = enum_TipFereastraInvestitii.Contracte Then
            rezQtStructura_Poz &= vbCrLf & _
                "			SELECT     S4.codStructura" & vbCrLf & _
                "					, S1.codStructura AS CS_1, S2.codStructura AS CS_2, S3.codStructura AS CS_3, S4.codStructura AS CS_4" & vbCrLf & _
                "					, S1.Pozitie     AS Poz_1, S2.Pozitie     AS Poz_2, S3.Pozitie     AS Poz_3, S4.Pozitie     AS Poz_4" & vbCrLf & _
                "					, 4 AS NodeLevel" & vbCrLf & _
                "					, ISNULL(CAST(S1.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
                "							ISNULL(CAST(S2.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
                "							ISNULL(CAST(S3.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
                "							ISNULL(CAST(S4.Pozitie AS VARCHAR),'') AS PozitieConcatenat" & vbCrLf & _
                "					, '     ' + '     ' + '     ' + S4.Denumire AS DenumireIndentat" & vbCrLf & _
                "			FROM       " & vbCrLf & _
                "								  Structura AS S1 INNER JOIN" & vbCrLf & _
                "								  Structura AS S2 ON S1.codStructura = S2.codParinte INNER JOIN" & vbCrLf & _
                "								  Structura AS S3 ON S2.codStructura = S3.codParinte INNER JOIN" & vbCrLf & _
                "								  Structura AS S4 ON S3.codStructura = S4.codParinte" & vbCrLf & _
                "			WHERE S1.Nivel=" & CStr(100) & vbCrLf & _
                "                   AND S1.codStructura=" & CStr(codStructuraInvestitie) & vbCrLf & _
                "                   AND S4.Nivel <> " & CStr(1002) & vbCrLf & _
                "                   AND S4.Nivel <> " & CStr(1009) & vbCrLf & _
                vbCrLf & _
                "		UNION ALL" & vbCrLf
        End If
        ' Path table, level 3: grandchildren of the Nivel 100 root given by
        ' codStructuraInvestitie. Unused CS_ and Poz_ slots hold -10000000. Structures below this
        ' depth appear in no branch, so they and their files are absent from the grid.
        rezQtStructura_Poz &= vbCrLf & _
            "			SELECT     S3.codStructura" & vbCrLf & _
            "					, S1.codStructura AS CS_1, S2.codStructura AS CS_2, S3.codStructura AS CS_3, -10000000  AS CS_4" & vbCrLf & _
            "					, S1.Pozitie     AS Poz_1, S2.Pozitie     AS Poz_2, S3.Pozitie     AS Poz_3, -10000000 AS Poz_4" & vbCrLf & _
            "					, 3 AS NodeLevel" & vbCrLf & _
            "					, ISNULL(CAST(S1.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
            "							ISNULL(CAST(S2.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
            "							ISNULL(CAST(S3.Pozitie AS VARCHAR),'') AS PozitieConcatenat" & vbCrLf & _
            "					, '     ' + '     ' + S3.Denumire AS DenumireIndentat" & vbCrLf & _
            "			FROM       " & vbCrLf & _
            "								  Structura AS S1 INNER JOIN" & vbCrLf & _
            "								  Structura AS S2 ON S1.codStructura = S2.codParinte INNER JOIN" & vbCrLf & _
            "								  Structura AS S3 ON S2.codStructura = S3.codParinte" & vbCrLf & _
            "			WHERE S1.Nivel=" & CStr(100) & " and S1.codStructura=" & CStr(codStructuraInvestitie) & vbCrLf & _
            vbCrLf & _
            "		UNION ALL" & vbCrLf
        ' Level 2 is split in two. This branch takes children whose Nivel is not 1011, and the
        ' next takes Nivel 1011. A child with NULL Nivel fails both comparisons and appears in
        ' neither.
        rezQtStructura_Poz &= vbCrLf & _
            "			SELECT     S2.codStructura" & vbCrLf & _
            "					, S1.codStructura AS CS_1, S2.codStructura AS CS_2, -10000000  AS CS_3, -10000000  AS CS_4" & vbCrLf & _
            "					, S1.Pozitie     AS Poz_1, S2.Pozitie     AS Poz_2, -10000000 AS Poz_3, -10000000 AS Poz_4" & vbCrLf & _
            "					, 2 AS NodeLevel" & vbCrLf & _
            "					, ISNULL(CAST(S1.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
            "							ISNULL(CAST(S2.Pozitie AS VARCHAR),'') AS PozitieConcatenat" & vbCrLf & _
            "					, '     ' + S2.Denumire AS DenumireIndentat" & vbCrLf & _
            "			FROM       " & vbCrLf & _
            "								  Structura AS S1 INNER JOIN" & vbCrLf & _
            "								  Structura AS S2 ON S1.codStructura = S2.codParinte" & vbCrLf & _
            "			WHERE S1.Nivel=" & CStr(100) & " AND S1.codStructura=" & CStr(codStructuraInvestitie) & " AND " & vbCrLf & _
            "                 S2.Nivel<> " & CStr(1011) & vbCrLf & _
            vbCrLf & _
            "		UNION ALL" & vbCrLf
        ' For Nivel 1011 children, Poz_4 is a 1-based ordinal by Data among all such children of
        ' the investment. The structure SELECT shows it as WBS for these rows.
        rezQtStructura_Poz &= vbCrLf & _
            "			SELECT     S2.codStructura" & vbCrLf & _
            "					, S1.codStructura AS CS_1, S2.codStructura AS CS_2, -10000000  AS CS_3, -10000000  AS CS_4" & vbCrLf & _
            "					, S1.Pozitie     AS Poz_1, S2.Pozitie     AS Poz_2, -10000000 AS Poz_3, ROW_NUMBER() OVER(ORDER BY S2.Data) AS Poz_4" & vbCrLf & _
            "					, 2 AS NodeLevel" & vbCrLf & _
            "					, ISNULL(CAST(S1.Pozitie AS VARCHAR) + ' . ','') + " & vbCrLf & _
            "							ISNULL(CAST(S2.Pozitie AS VARCHAR),'') AS PozitieConcatenat" & vbCrLf & _
            "					, '     ' + S2.Denumire AS DenumireIndentat" & vbCrLf & _
            "			FROM       " & vbCrLf & _
            "								  Structura AS S1 INNER JOIN" & vbCrLf & _
            "								  Structura AS S2 ON S1.codStructura = S2.codParinte" & vbCrLf & _
            "			WHERE S1.Nivel=" & CStr(100) & " and S1.codStructura=" & CStr(codStructuraInvestitie) & " AND " & vbCrLf & _
            "                 S2.Nivel= " & CStr(1011) & vbCrLf & _
            vbCrLf & _
            "		UNION ALL" & vbCrLf
        ' Level 1 is the investment row itself, so the grid always includes its root when the code
        ' exists with Nivel 100.
        rezQtStructura_Poz &= vbCrLf & _
            "			SELECT     S1.codStructura" & vbCrLf & _
            "					, S1.codStructura AS CS_1, -10000000  AS CS_2, -10000000  AS CS_3, -10000000  AS CS_4" & vbCrLf & _
            "					, S1.Pozitie     AS Poz_1, -10000000 AS Poz_2, -10000000 AS Poz_3, -10000000 AS Poz_4" & vbCrLf & _
            "					, 1 AS NodeLevel" & vbCrLf & _
            "					, ISNULL(CAST(S1.Pozitie AS VARCHAR) ,'') AS PozitieConcatenat" & vbCrLf & _
            "					, S1.Denumire AS DenumireIndentat" & vbCrLf & _
            "			FROM       " & vbCrLf & _
            "								  Structura AS S1 " & vbCrLf & _
            "			WHERE S1.Nivel=" & CStr(100) & " and S1.codStructura=" & CStr(codStructuraInvestitie)

        rezFilterStructuraOferta = ""
        If separatOferteContracte Then
            rezFilterStructuraOferta = " and Structura.TipColectie IN ( "
            Select Case tipFereastraInvestitii
                Case enum_TipFereastraInvestitii.Antemasuratoare
                    rezFilterStructuraOferta += CStr(8) & ", " & CStr(7) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5) & _
                              ", " & CStr(13), "").ToString
                Case enum_TipFereastraInvestitii.Oferte
                    rezFilterStructuraOferta += CStr(1) & ", " & CStr(7) & ", " & CStr(6) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5) & _
                              ", " & CStr(12), "").ToString
                Case enum_TipFereastraInvestitii.Contracte
                    rezFilterStructuraOferta += CStr(4) & ", " & CStr(7) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5), "").ToString
                Case enum_TipFereastraInvestitii.DevizGeneral
                    rezFilterStructuraOferta += CStr(9) & ", " & _
                               CStr(10) & ", " & CStr(11) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5), "").ToString
                Case Else
                    rezFilterStructuraOferta += "-1"
            End Select
            rezFilterStructuraOferta += ")"
        End If

        Dim rezSQLSCuloareFont As String
        Dim rezSQLSImageIndex As String
        Dim rezSQLSSelectImageIndex As String
        Dim rezSQLSTipFereastraInvestitii As String

        rezSQLSImageIndex = UtilInv.getSQLSImageIndex()
        rezSQLSSelectImageIndex = UtilInv.getSQLSImageIndex()
        ' The colour expression is built for the name Structura, which is the outer table of the
        ' structure SELECT. The path table's aliases S1 to S4 exist only inside its subquery and
        ' cannot be used here.
        rezSQLSCuloareFont = getSQLSCuloareFont("Structura")
        rezSQLSTipFereastraInvestitii = "Oferte"
        Select Case tipFereastraInvestitii
            Case enum_TipFereastraInvestitii.Oferte
                rezSQLSTipFereastraInvestitii = "Oferte"
            Case enum_TipFereastraInvestitii.DevizGeneral
                rezSQLSTipFereastraInvestitii = "Rapoarte Centralizatoare"
            Case enum_TipFereastraInvestitii.Antemasuratoare
                rezSQLSTipFereastraInvestitii = "Antemasuratoare"
            Case enum_TipFereastraInvestitii.Contracte
                rezSQLSTipFereastraInvestitii = "Contracte"
        End Select

        '_____________________________________________________________________________________________________
        rezSQLS_Struct = ""

        ' PozitieConcatenat joins the path positions with " . ", for example positions 1, 3 and 2
        ' give "1 . 3 . 2". A NULL Pozitie drops its segment, because NULL + ' . ' is NULL and
        ' ISNULL turns it into '', so 1, NULL, 2 gives "1 . 2". DenumireIndentat adds five spaces
        ' per level below the root.
        If structuri Then
            ' Beyond PozitieConcatenat, this SELECT reshapes a few columns by Nivel. Nivel 1008
            ' rows get a NULL WBS and NULL Spor percentages, and Nivel 1011 rows show their Poz_4
            ' ordinal as WBS. Nivel 1201 to 1205 and 1400 to 1475 get a NULL Data, and
            ' codStructura 3 or 5 and Nivel 1501 or 1600 get an empty PozitieGrid. The first nine
            ' columns come from the path table, and the file part supplies the same nine as
            ' constants.
            rezSQLS_Struct &= _
                "   SELECT StructPoz.CS_1 " & vbCrLf & _
                "       , StructPoz.CS_2 " & vbCrLf & _
                "       , StructPoz.CS_3 " & vbCrLf & _
                "       , StructPoz.CS_4 " & vbCrLf & _
                "       , StructPoz.Poz_1" & vbCrLf & _
                "       , StructPoz.Poz_2" & vbCrLf & _
                "       , StructPoz.Poz_3" & vbCrLf & _
                "       , StructPoz.Poz_4" & vbCrLf & _
                "       , StructPoz.NodeLevel" & vbCrLf & _
                "       , Structura.codStructura" & vbCrLf & _
                "       , Structura.codStructura AS codNod" & vbCrLf & _
                "       , CASE WHEN Structura.codParinte IS NULL THEN 0 ELSE Structura.codParinte END AS codParinte" & vbCrLf & _
                "       , Structura.Simbol" & vbCrLf & _
                "       , Structura.Pozitie" & vbCrLf & _
                "       , StructPoz.DenumireIndentat AS Denumire" & vbCrLf & _
                "       , 'f' AS ToolTip" & vbCrLf & _
                "       , " & rezSQLSCuloareFont & " AS CuloareFont" & vbCrLf & _
                "       , " & rezSQLSImageIndex & " AS ImageIndex" & vbCrLf & _
                "       , " & rezSQLSSelectImageIndex & " AS SelectedImageIndex" & vbCrLf & _
                "       , Structura.Expanded" & vbCrLf & _
                "       , -1 AS IsFolder" & vbCrLf & _
                "       , -1 AS HasSubFolders" & vbCrLf & _
                "       , Structura.Nivel" & vbCrLf & _
                "       , Structura.TipColectie" & vbCrLf & _
                "       , CASE WHEN Structura.Nivel=" & CStr(1008) & _
                        " THEN NULL  " & vbCrLf & _
                "              ELSE CASE WHEN Structura.Nivel=" & CStr(1011) & _
                        " THEN CAST(StructPoz.Poz_4 AS VARCHAR(MAX)) " & vbCrLf & _
                "                   ELSE Structura.WBS " & vbCrLf & _
                "                   END " & vbCrLf & _
                "              END AS WBS" & vbCrLf & _
                "       , Structura.TIP_WBS" & vbCrLf & _
                "       , Structura.WBS_Obiect" & vbCrLf & _
                "       , Structura.WBS_Deviz" & vbCrLf & _
                "       , CASE WHEN (Structura.Nivel>" & CStr(1399) & _
                        " AND Structura.Nivel<" & CStr(1476) & _
                        ") OR (Structura.Nivel>" & CStr(1200) & _
                        " AND Structura.Nivel<" & CStr(1206) & _
                        ") THEN NULL ELSE Structura.Data END AS Data" & _
                   vbCrLf & _
                "       , CASE " & vbCrLf & _
                "               WHEN Structura.codStructura IN (3,5) OR Structura.Nivel IN (" & CStr(1501) & _
                        ", " & CStr(1600) & ") THEN '' " & vbCrLf & _
                "               ELSE CAST(Structura.Pozitie AS varchar) " & vbCrLf & _
                "           END AS PozitieGrid" & vbCrLf & _
                "       , Structura.Cantitate" & vbCrLf & _
                "       , Structura.UM" & vbCrLf & _
                "       , Structura.Tva" & vbCrLf & _
                "       , Structura.titluProiect" & vbCrLf & _
                "       , Structura.nrProiect" & vbCrLf & _
                "       , Structura.titluPlansa" & vbCrLf & _
                "       , Structura.nrPlansa" & vbCrLf & _
                "       , Structura.Faza" & vbCrLf & _
                "       , Structura.CursEuro AS CursEuro" & vbCrLf & _
                "       , Structura.DataCurs AS DataCurs" & vbCrLf & _
                "       , StructPoz.PozitieConcatenat" & vbCrLf & _
                "       , Structura.Moneda " & vbCrLf & _
                "       , CASE WHEN Structura.Nivel=" & CStr(1008) & " THEN NULL ELSE Structura.SporMat END AS SporMat" & vbCrLf & _
                "       , CASE WHEN Structura.Nivel=" & CStr(1008) & " THEN NULL ELSE Structura.SporMan END AS SporMan" & vbCrLf & _
                "       , CASE WHEN Structura.Nivel=" & CStr(1008) & " THEN NULL ELSE Structura.SporUti END AS SporUti" & vbCrLf & _
                "       , CASE WHEN Structura.Nivel=" & CStr(1008) & " THEN NULL ELSE Structura.SporTra END AS SporTra" & vbCrLf & _
                "       , StructPoz.Poz_1 AS PozitieInvestitie" & vbCrLf & _
                "       , StructPoz.Poz_2 AS PozitieObiect" & vbCrLf & _
                "       , StructPoz.Poz_3 AS PozitieDeviz" & vbCrLf & _
                "       , StructPoz.CS_1 AS codInvestitie"
            Dim tabelDetalieColoana As String
            ' TotalGeneral below multiplies Valoare by 1 + TVA/100, with NULLs counted as 0. Both
            ' branches of its inner Nivel 1008 test read the same ISNULL(Structura.Valoare,0.0),
            ' so Nivel 1008 rows also show a total, while most other value columns show NULL for
            ' them.
            Dim iifTestColoanaNULLPentruInstructura As String
            ' codRecapitulatie below comes from the joined Recapitulatie when the structure has a
            ' Deviz row, and otherwise from qRecapitulatieInvOb. For example, a structure with no
            ' Deviz and codRecapitulatie −8 shows 8 when some Recapitulatie row has code 8.
            ' DenumireRecapitulatie, by contrast, is read from the structure itself. Nivel 1008
            ' rows show NULL for both.
            Dim iifFinalTestColoanaNULLPentruInstructura As String
            ' Wrapped around most value columns so that Nivel 1008 rows show NULL.
            ' ValoareEstimataMaterial and the three ValoareCalculata columns are not wrapped and
            ' still show values for 1008.
            iifTestColoanaNULLPentruInstructura = " CASE WHEN Structura.Nivel=" & CStr(1008) & " THEN NULL ELSE "
            ' The opening fragment ends with ELSE and this one supplies the END, so each use must
            ' place exactly one expression between them. For example, wrapping
            ' Structura.OreManopera yields CASE WHEN Structura.Nivel=1008 THEN NULL ELSE
            ' Structura.OreManopera END.
            iifFinalTestColoanaNULLPentruInstructura = " END "
            ' As in the tree query, the constant test sends every outer CASE to its THEN branch,
            ' so the value shown depends on the Nivel 1008 wrapper and the ISNULL defaults. For
            ' example, ValoareDevize 1000 with direct costs of 200, 100, 50 and 30, no Spor and
            ' ValoareMaterialBeneficiar 40 gives Recapitulatie 1000 − 380 + 40 = 660. CheltDir is
            ' 380 − 40 = 340 when TipMaterialBeneficiar is 0, and 380 otherwise.
            tabelDetalieColoana = " 1=1 "
            ' Each direct cost is raised by its Spor percentage, for example CheltDirMaterial 200
            ' with SporMat 10 shows 220. In Recapitulatie, both branches of the inner CASE yield
            ' ValoareMaterialBeneficiar, so it is added for every TipMaterialBeneficiar. This
            ' Recapitulatie starts from ValoareDevize, where the tree query uses Valoare.
            rezSQLS_Struct &= _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN  " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " ISNULL(Structura.ValoareEstimata,0.0) " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        " ELSE NULL END AS ValoareEstimata " & _
                vbCrLf & "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(Structura.ValoareEstimataMaterial,0.0) ELSE NULL END AS ValoareEstimataMaterial " & _
                vbCrLf & "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " ISNULL(Structura.ValoareEstimataManopera,0.0) " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        "  ELSE NULL END AS ValoareEstimataManopera " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " ISNULL(Structura.ValoareEstimataUtilaj,0.0) " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        "  ELSE NULL END AS ValoareEstimataUtilaj " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " ISNULL(Structura.ValoareEstimataTransport,0.0) " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        "  ELSE NULL END AS ValoareEstimataTransport " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " (1+ISNULL(Structura.SporMat,0)/100)*ISNULL(Structura.CheltDirMaterial,0.0)  " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        " ELSE NULL END AS CheltDirMaterial " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " (1+ISNULL(Structura.SporMan,0)/100)*ISNULL(Structura.CheltDirManopera,0.0) " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        "  ELSE NULL END AS CheltDirManopera " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " (1+ISNULL(Structura.SporUti,0)/100)*ISNULL(Structura.CheltDirUtilaj,0.0)  " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        " ELSE NULL END AS CheltDirUtilaj " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN " & _
                        iifTestColoanaNULLPentruInstructura & _
                        " (1+ISNULL(Structura.SporTra,0)/100)*ISNULL(Structura.CheltDirTransport,0.0)  " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        " ELSE NULL END AS CheltDirTransport " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & "" & _
                "               THEN  " & iifTestColoanaNULLPentruInstructura & _
                " ((1+ISNULL(Structura.SporMat,0)/100)*ISNULL(Structura.CheltDirMaterial,0) + (1+ISNULL(Structura.SporMan,0)/100)*ISNULL(Structura.CheltDirManopera,0) + (1+ISNULL(Structura.SporUti,0)/100)*IsNULL(Structura.CheltDirUtilaj,0) + (1+ISNULL(Structura.SporTra,0)/100)*ISNULL(Structura.CheltDirTransport,0) - ".Trim & " " & vbCrLf & _
                "                   CASE WHEN Structura.TipMaterialBeneficiar=".Trim & _
                " " & CStr(0) & _
                "                       THEN Structura.ValoareMaterialBeneficiar".Trim & _
                " " & _
                "                       ELSE 0".Trim & _
                " " & _
                "                   END".Trim & _
                "                    )                " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                "  ELSE NULL " & _
                "           END AS CheltDir ".Trim & " " & vbCrLf & _
                "       , Structura.Pondere" & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & "" & _
                "               THEN  " & iifTestColoanaNULLPentruInstructura & _
                "  ISNULL(Structura.ValoareDevize,0.0)-((1+ISNULL(Structura.SporMat,0)/100)*ISNULL(Structura.CheltDirMaterial,0) + (1+ISNULL(Structura.SporMan,0)/100)* ISNULL(Structura.CheltDirManopera,0) + (1+IsNULL(Structura.SporUti,0)/100)*ISNULL(Structura.CheltDirUtilaj,0) + (1+IsNULL(Structura.SporTra,0)/100)*ISNULL(Structura.CheltDirTransport,0))+" & _
                "                   CASE WHEN Structura.TipMaterialBeneficiar=".Trim & _
                " " & CStr(1) & _
                "                       THEN Structura.ValoareMaterialBeneficiar".Trim & _
                " " & _
                "                       ELSE Structura.ValoareMaterialBeneficiar".Trim & _
                " " & _
                "                   END".Trim & _
                "                " & iifFinalTestColoanaNULLPentruInstructura & "   ELSE NULL            END AS Recapitulatie " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(Structura.ValoareEchipamente,0.0) ELSE NULL END AS ValoareCalculataEchipamente " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(Structura.ValoareDevize     ,0.0) ELSE NULL END AS ValoareCalculataDevize      " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN ISNULL(Structura.Valoare           ,0.0) ELSE NULL END AS ValoareCalculata            " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN  " & _
                        iifTestColoanaNULLPentruInstructura & _
                        "  ISNULL(Structura.ValoareMaterialBeneficiar,0.0) " & _
                        iifFinalTestColoanaNULLPentruInstructura & _
                        " " & _
                        " ELSE NULL END AS MaterialBeneficiar " & vbCrLf & _
                "       , CASE WHEN " & tabelDetalieColoana & " THEN (CASE WHEN Structura.Nivel=" & CStr(1008) & _
                            " THEN ISNULL(Structura.Valoare,0.0) ELSE ISNULL(Structura.Valoare,0.0) END) * (1+ISNULL(Structura.TVA,0)/100) ELSE NULL END AS TotalGeneral " & _
                        vbCrLf & _
                "       , Structura.TipMaterialBeneficiar AS TipMaterialBeneficiar" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.GreutateMateriale " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS GreutateMateriale" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.OreManopera " & _
                        iifFinalTestColoanaNULLPentruInstructura & " as OreManopera" & vbCrLf & _
                "       , Structura.codCPV as codCPV" & vbCrLf & _
                "       , Structura.CPV AS CPV" & vbCrLf & _
                "       , Structura.codCategorieLucrari AS codCategorieLucrari" & vbCrLf & _
                "       , Structura.CategorieLucrari as CategorieLucrari" & vbCrLf & _
                "       , Structura.DataInceput" & vbCrLf & _
                "       , Structura.DataSfarsit" & vbCrLf & _
                "       , NULL AS codBeneficiar" & vbCrLf & _
                "       , Structura.Beneficiar AS DenumireBeneficiar" & vbCrLf & _
                "       , NULL AS codExecutant" & vbCrLf & _
                "       , Structura.Executant AS DenumireExecutant" & vbCrLf & _
                "       , NULL AS codProiectant" & vbCrLf & _
                "       , Structura.Proiectant AS DenumireProiectant" & vbCrLf & _
                "       , NULL AS codSubcontractant" & vbCrLf & _
                "       , Structura.Subcontractant AS DenumireSubcontractant" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                " CASE WHEN Deviz.codDeviz IS NULL THEN qRecapitulatieInvOb.codRecapitulatie ELSE Recapitulatie.codRecapitulatie END " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS codRecapitulatie" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.DenumireRecapitulatie " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS DenumireRecapitulatie " & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.codStructuraBP        " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS codStructuraBP " & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.DenumireBP            " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS DenumireBP " & vbCrLf & _
                "       , Structura.codUtilizator" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.SporMaterialArticol   " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporConsumMat " & _
                        "      , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.SporManoperaArticol   " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporConsumMan " & _
                        "      , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.SporUtilajArticol     " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporConsumUti " & _
                        "      , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.SporTransportArticol  " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporConsumTra" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.IndexMaterialArticol  " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporPretMat" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.IndexManoperaArticol  " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporPretMan" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.IndexUtilajArticol    " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporPretUti" & vbCrLf & _
                "       , " & iifTestColoanaNULLPentruInstructura & _
                        " Structura.IndexTransportArticol " & _
                        iifFinalTestColoanaNULLPentruInstructura & " AS SporPretTra" & vbCrLf & _
                "       , Structura.InvestitieCalculata AS InvestitieCalculata" & vbCrLf & _
                "       , Structura.ValoarePunct AS ValoarePunct" & vbCrLf & _
                "       , Structura.PretUnitarTransportSantier AS PretUnitarTransportSantier" & vbCrLf & _
                "       , Structura.CheltDirTransportResursa AS ValoareTRA" & vbCrLf & _
                "       , Structura.CheltDirTransportFraht AS ValoareFraht" & vbCrLf & _
                "       , Structura.CheltDirTransportArticol AS ValoareSantier" & vbCrLf & _
                "       , Structura.SporPretTRAart as SporPretTRAart" & vbCrLf & _
                "       , Structura.SporPretFraht as SporPretFraht" & vbCrLf & _
                "       , Structura.SporPretSantier as SporPretSantier" & vbCrLf & _
                "       , Structura.CalculRotunjit AS CalculRotunjit" & vbCrLf & _
                "       , Structura.CalculRotunjitNC AS CalculRotunjitNC" & vbCrLf & _
                "       , Structura.CalculRotunjitExtrase AS CalculRotunjitExtrase" & vbCrLf & _
                "       , Structura.NrArticoleDeviz AS NrArticoleDeviz" & vbCrLf & _
                "       , Structura.NumarDevize AS NumarDevize" & vbCrLf & _
                "       , Structura.TotalOfertat AS TotalOfertat" & vbCrLf & _
                "       , Structura.RenuntatAnterior AS RenuntatAnterior" & vbCrLf & _
                "       , Structura.Renuntat AS Renuntat" & vbCrLf & _
                "       , Structura.RealizatAnterior AS RealizatAnterior" & vbCrLf & _
                "       , Structura.Realizat AS Realizat" & vbCrLf & _
                "       , Structura.Rest AS Rest" & vbCrLf & _
                "       , Structura.TotalAdaugat AS TotalAdaugat" & vbCrLf & _
                "       , Structura.P91 AS P91" & vbCrLf & _
                "       , Structura.DenumireSetCoeficienti AS DenumireSetCoeficienti  " & vbCrLf & _
                "       , Structura.CantitateDemultiplicatoare AS CantitateDemultiplicatoare  "
            ' Deviz and Recapitulatie are LEFT JOINs, so a structure with several devize, or a
            ' deviz with several recapitulatii, yields one grid row per match. Structures store
            ' the recapitulatie code negated, hence the join on minus codRecapitulatie. The Nivel
            ' filter also drops rows with NULL Nivel, since NOT of an unknown comparison is not
            ' true.
            rezSQLS_Struct &= "" & _
                    "   FROM Structura " & vbCrLf & _
                    "           INNER JOIN " & vbCrLf & _
                    "               (" & vbCrLf & _
                                        rezQtStructura_Poz & vbCrLf & _
                    "               ) AS StructPoz" & vbCrLf & _
                    "               ON Structura.codStructura = StructPoz.codStructura" & vbCrLf & _
                    "           LEFT JOIN Deviz" & vbCrLf & _
                    "               ON Structura.codStructura = Deviz.codStructura" & vbCrLf & _
                    "           LEFT JOIN Recapitulatie " & vbCrLf & _
                    "               ON Deviz.codDeviz = Recapitulatie.codDeviz " & vbCrLf & _
                    "           LEFT JOIN " & vbCrLf & _
                    "               (" & vbCrLf & _
                    "                   SELECT     codRecapitulatie, MIN(Denumire) AS Denumire" & vbCrLf & _
                    "                   FROM          Recapitulatie AS R" & vbCrLf & _
                    "                   GROUP BY codRecapitulatie" & vbCrLf & _
                    "               ) AS qRecapitulatieInvOb " & vbCrLf & _
                    "               ON Structura.codRecapitulatie = - qRecapitulatieInvOb.codRecapitulatie" & _
                IIf(_AfisaresubFoldereCopiiStructura, "", _
                    vbCrLf & "   WHERE NOT (Structura.Nivel>" & CStr(1399) & _
                    " AND Structura.Nivel<" & CStr(1476) & _
                    ")").ToString
        End If

        '_____________________________________________________________________________________________________
        rezSQLS_Fisiere = ""
        ' When fisiere is True, six SELECTs are built, from Deviz, Nivel 1008 structures,
        ' RaportPartial, Decont, DosarRaportare and ComparativInvestitii, and joined by UNION ALL
        ' in that order. Each begins with the owning structure's code, which the final wrapper
        ' joins to the path table as Fis.codStructura. That column must therefore stay first and
        ' keep its name in every branch.
        If fisiere Then
            ' The Deviz branch computes its values differently from the structure part. CheltDir
            ' is the Spor-raised sum with no material-beneficiar term, Recapitulatie is Valoare
            ' minus that sum, and TotalGeneral is Valoare plus ValoareMaterialBeneficiar with no
            ' TVA. For example, Valoare 1000, direct costs summing to 380 with no Spor, and
            ' ValoareMaterialBeneficiar 40 give CheltDir 380, Recapitulatie 620 and TotalGeneral
            ' 1040.
            Dim pozFisiere As Long
            pozFisiere = 0

            ' File-type node keys add a fixed band per source so they never collide with structure
            ' codes or with each other: Deviz 10^15, RaportPartial 2×10^15, Decont 3×10^15,
            ' DosarRaportare 4×10^15, Nivel 1008 structures 12×10^15, ComparativInvestitii
            ' 13×10^15. For example, codDeviz 42 becomes 1000000000000042. Each source code must
            ' stay below 10^15. The Nivel values 2001 to 2004, 3001 and 3002 mark the source of a
            ' row.
            rezSQLS_Fisiere &= "" & _
                    vbCrLf & "   SELECT Deviz.codStructura" & vbCrLf & _
                    "       , " & CStr(1000000000000000L) & "+Deviz.codDeviz AS codNod" & vbCrLf & _
                    "       , Deviz.codStructura AS codParinte" & vbCrLf & _
                    "       , Deviz.Simbol AS Simbol" & vbCrLf & _
                    "       , Deviz.Pozitie AS Pozitie" & vbCrLf & _
                    "       , Deviz.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip " & vbCrLf & _
                    "       , Deviz.CuloareAfisata AS CuloareFont" & vbCrLf & _
                    "       , 23 AS ImageIndex" & vbCrLf & _
                    "       , 23 AS SelectedImageIndex" & vbCrLf & _
                    "       , 0 AS Expanded" & vbCrLf & _
                    "       , 0 AS IsFolder, 0 AS HasSubFolders" & vbCrLf & _
                    "       , " & CStr(2001) & " AS Nivel" & vbCrLf & _
                    "       , TipColectie" & vbCrLf & _
                    "       , WBS" & vbCrLf & _
                    "       , TIP_WBS" & vbCrLf & _
                    "       , WBS_Obiect" & vbCrLf & _
                    "       , WBS_Deviz" & vbCrLf & _
                    "       , Data" & vbCrLf & _
                    "       , CAST(Deviz.Pozitie AS varchar) AS PozitieGrid" & vbCrLf & _
                    "       , Deviz.Cantitate" & vbCrLf & _
                    "       , Deviz.UM" & vbCrLf & _
                    "       , Deviz.Tva" & vbCrLf & _
                    "       , Deviz.titluProiect" & vbCrLf & _
                    "       , Deviz.nrProiect" & vbCrLf & _
                    "       , Deviz.titluPlansa" & vbCrLf & _
                    "       , Deviz.nrPlansa" & vbCrLf & _
                    "       , Deviz.Faza" & vbCrLf & _
                    "       , Deviz.CursEuro" & vbCrLf & _
                    "       , Deviz.DataCurs" & vbCrLf & _
                    "       , '' as PozitieConcatenat" & vbCrLf & _
                    "       , NULL as Moneda" & vbCrLf & _
                    "       , NULL AS SporMat" & vbCrLf & _
                    "       , NULL AS SporMan" & vbCrLf & _
                    "       , NULL AS SporUti" & vbCrLf & _
                    "       , NULL AS SporTra" & vbCrLf & _
                    "       , 0 as PozitieInvestitie" & vbCrLf & _
                    "       , 0 as PozitieObiect" & vbCrLf & _
                    "       , 0 as PozitieDeviz" & vbCrLf & _
                    "       , 0 AS codInvestitie" & vbCrLf & _
                    "       , ISNULL(ValoareEstimata,0.0) AS ValoareEstimata" & vbCrLf & _
                    "       , ISNULL(ValoareEstimataMaterial,0.0) AS ValoareEstimataMaterial" & vbCrLf & _
                    "       , ISNULL(ValoareEstimataManopera,0.0) AS ValoareEstimataManopera" & vbCrLf & _
                    "       , ISNULL(ValoareEstimataUtilaj,0.0) AS ValoareEstimataUtilaj" & vbCrLf & _
                    "       , ISNULL(ValoareEstimataTransport,0.0) AS ValoareEstimataTransport" & vbCrLf & _
                    "       , (1+ISNULL(Deviz.SporMat,0)/100)*ISNULL(CheltDirMaterial,0.0) AS CheltDirMaterial" & vbCrLf & _
                    "       , (1+ISNULL(Deviz.SporMan,0)/100)*ISNULL(CheltDirManopera,0.0) AS CheltDirManopera" & vbCrLf & _
                    "       , (1+ISNULL(Deviz.SporUti,0)/100)*ISNULL(CheltDirUtilaj,0.0) AS CheltDirUtilaj" & vbCrLf & _
                    "       , (1+ISNULL(Deviz.SporTra,0)/100)*ISNULL(CheltDirTransport,0.0) AS CheltDirTransport" & vbCrLf & _
                    "       , ((1+ISNULL(Deviz.SporMat,0)/100)*ISNULL(CheltDirMaterial,0) + (1+ISNULL(Deviz.SporMan,0)/100)*ISNULL(CheltDirManopera,0) + " & vbCrLf & _
                    "           (1+ISNULL(Deviz.SporUti,0)/100)*IsNULL(CheltDirUtilaj,0) + (1+ISNULL(Deviz.SporTra,0)/100)*ISNULL(CheltDirTransport,0)) AS CheltDir" & vbCrLf & _
                    "       , Deviz.Pondere" & vbCrLf & _
                    "       , ISNULL(Valoare,0.0)-((1+ISNULL(Deviz.SporMat,0)/100)*ISNULL(CheltDirMaterial,0) + (1+ISNULL(Deviz.SporMan,0)/100)*ISNULL(CheltDirManopera,0) + " & vbCrLf & _
                    "           (1+ISNULL(Deviz.SporUti,0)/100)*IsNULL(CheltDirUtilaj,0) + (1+ISNULL(Deviz.SporTra,0)/100)*ISNULL(CheltDirTransport,0)) AS Recapitulatie" & vbCrLf & _
                    "       , ISNULL(ValoareEchipamente,0.0) AS ValoareCalculataEchipamente" & vbCrLf & _
                    "       , ISNULL(ValoareDevize     ,0.0) AS ValoareCalculataDevize     " & vbCrLf & _
                    "       , ISNULL(Valoare           ,0.0) AS ValoareCalculata           " & vbCrLf & _
                    "       , ISNULL(ValoareMaterialBeneficiar,0.0) AS MaterialBeneficiar" & vbCrLf & _
                    "       , (ISNULL(Valoare,0) + ISNULL(ValoareMaterialBeneficiar,0)) AS TotalGeneral" & vbCrLf & _
                    "       , NULL AS TipMaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS GreutateMateriale" & vbCrLf & _
                    "       , NULL as OreManopera" & vbCrLf & _
                    "       , NULL as codCPV" & vbCrLf & _
                    "       , NULL AS CPV" & vbCrLf & _
                    "       , NULL AS codCategorieLucrari" & vbCrLf & _
                    "       , NULL as CategorieLucrari" & vbCrLf & _
                    "       , DataInceput" & vbCrLf & _
                    "       , DataSfarsit" & vbCrLf & _
                    "       , NULL as codBeneficiar" & vbCrLf & _
                    "       , NULL AS DenumireBeneficiar" & vbCrLf & _
                    "       , NULL AS codExecutant" & vbCrLf & _
                    "       , NULL as DenumireExecutant" & vbCrLf & _
                    "       , NULL AS codProiectant" & vbCrLf & _
                    "       , NULL as DenumireProiectant" & vbCrLf & _
                    "       , NULL as codSubcontractant" & vbCrLf & _
                    "       , NULL as DenumireSubcontractant" & vbCrLf & _
                    "       , NULL as codRecapitulatie" & vbCrLf & _
                    "       , NULL as DenumireRecapitulatie" & vbCrLf & _
                    "       , NULL as codStructuraBP" & vbCrLf & _
                    "       , NULL as DenumireBP" & vbCrLf & _
                    "       , NULL AS codUtilizator" & vbCrLf & _
                    "       , Deviz.SporMaterialArticol AS SporConsumMat" & vbCrLf & _
                    "       , Deviz.SporManoperaArticol AS SporConsumMan" & vbCrLf & _
                    "       , Deviz.SporUtilajArticol AS SporConsumUti" & vbCrLf & _
                    "       , Deviz.SporTransportArticol AS SporConsumTra" & vbCrLf & _
                    "       , Deviz.IndexMaterialArticol AS SporPretMat" & vbCrLf & _
                    "       , Deviz.IndexManoperaArticol AS SporPretMan" & vbCrLf & _
                    "       , Deviz.IndexUtilajArticol AS SporPretUti" & vbCrLf & _
                    "       , Deviz.IndexTransportArticol AS SporPretTra" & vbCrLf & _
                    "       , NULL AS InvestitieCalculata" & vbCrLf & _
                    "       , Deviz.ValoarePunct AS ValoarePunct" & vbCrLf & _
                    "       , Deviz.PretUnitarTransportSantier AS PretUnitarTransportSantier " & vbCrLf & _
                    "       , Deviz.CheltDirTransportResursa AS ValoareTRA" & vbCrLf & _
                    "       , Deviz.CheltDirTransportFraht AS ValoareFraht" & vbCrLf & _
                    "       , Deviz.CheltDirTransportArticol AS ValoareSantier" & vbCrLf & _
                    "       , Deviz.SporPretTRAart as SporPretTRAart" & vbCrLf & _
                    "       , Deviz.SporPretFraht as SporPretFraht" & vbCrLf & _
                    "       , Deviz.SporPretSantier as SporPretSantier" & vbCrLf & _
                    "       , NULL AS CalculRotunjit" & vbCrLf & _
                    "       , NULL AS CalculRotunjitNC" & vbCrLf & _
                    "       , NULL AS CalculRotunjitExtrase" & vbCrLf & _
                    "       , NULL AS NrArticoleDeviz " & vbCrLf & _
                    "       , NULL AS NumarDevize " & vbCrLf & _
                    "       , NULL AS TotalOfertat" & vbCrLf & _
                    "       , NULL AS RenuntatAnterior " & vbCrLf & _
                    "       , NULL AS Renuntat " & vbCrLf & _
                    "       , NULL AS RealizatAnterior " & vbCrLf & _
                    "       , NULL AS Realizat " & vbCrLf & _
                    "       , NULL AS Rest " & vbCrLf & _
                    "       , NULL AS TotalAdaugat  " & vbCrLf & _
                    "       , NULL AS P91" & vbCrLf & _
                    "       , NULL AS DenumireSetCoeficienti" & vbCrLf & _
                    "       , NULL AS CantitateDemultiplicatoare" & vbCrLf & _
                    "   FROM Deviz " & rezWhere & rezSoloPrefixDeviz & rezJoinFilterStructura
            ' Every file branch is joined by UNION ALL, so each one must keep the shared column
            ' list.
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "UNION ALL "


            ' Nivel 1008 structures are listed a second time here as items. Each gets codNod
            ' 12×10^15 plus its own code, and a codParinte equal to its own codStructura, so it
            ' hangs under its own structure row. Each also reports Nivel 2004 and WBS with '.L'
            ' appended, so WBS 3 becomes 3.L. Its value columns and Data are NULL, unlike the
            ' Deviz branch.
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "   SELECT Structura.codStructura" & vbCrLf & _
                    "       , " & CStr(12000000000000000L) & "+Structura.codStructura AS codNod" & vbCrLf & _
                    "       , Structura.codStructura AS codParinte" & vbCrLf & _
                    "       , Structura.Simbol AS Simbol" & vbCrLf & _
                    "       , Structura.Pozitie AS Pozitie" & vbCrLf & _
                    "       , Structura.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip" & vbCrLf & _
                    "       , Structura.CuloareAfisata AS CuloareFont" & vbCrLf & _
                    "       , 22 AS ImageIndex" & vbCrLf & _
                    "       , 22 AS SelectedImageIndex" & vbCrLf & _
                    "       , 0 AS Expanded" & vbCrLf & _
                    "       , 0 AS IsFolder" & vbCrLf & _
                    "       , 0 AS HasSubFolders" & vbCrLf & _
                    "       , " & CStr(2004) & " AS Nivel" & vbCrLf & _
                    "       , Structura.TipColectie" & vbCrLf & _
                    "       , CAST(Structura.WBS AS VARCHAR)+'.L' AS WBS" & vbCrLf & _
                    "       , Structura.TIP_WBS" & vbCrLf & _
                    "       , Structura.WBS_Obiect" & vbCrLf & _
                    "       , Structura.WBS_Deviz" & vbCrLf & _
                            "       , NULL AS Data" & vbCrLf & _
                    "       , CAST(Structura.Pozitie AS varchar) AS PozitieGrid" & vbCrLf & _
                    "       , NULL as Cantitate" & vbCrLf & _
                    "       , NULL as UM" & vbCrLf & _
                    "       , NULL as Tva" & vbCrLf & _
                    "       , NULL as titluProiect" & vbCrLf & _
                    "       , NULL as nrProiect" & vbCrLf & _
                    "       , NULL as titluPlansa" & vbCrLf & _
                    "       , NULL as nrPlansa" & vbCrLf & _
                    "       , NULL as Faza" & vbCrLf & _
                    "       , NULL as CursEuro" & vbCrLf & _
                    "       , NULL as DataCurs" & vbCrLf & _
                    "       , NULL AS PozitieConcatenat" & vbCrLf & _
                    "       , NULL as Moneda" & vbCrLf & _
                    "       , NULL AS SporMat" & vbCrLf & _
                    "       , NULL AS SporMan" & vbCrLf & _
                    "       , NULL AS SporUti" & vbCrLf & _
                    "       , NULL AS SporTra" & vbCrLf & _
                    "       , 0 as PozitieInvestitie" & vbCrLf & _
                    "       , 0 as PozitieObiect" & vbCrLf & _
                    "       , 0 as PozitieDeviz" & vbCrLf & _
                    "       , 0 AS codInvestitie" & vbCrLf & _
                    "       , NULL AS ValoareEstimata" & vbCrLf & _
                    "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
                    "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
                    "       , NULL AS ValoareEstimataUtilaj" & vbCrLf & _
                    "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
                    "       , NULL AS CheltDirMaterial" & vbCrLf & _
                    "       , NULL AS CheltDirManopera" & vbCrLf & _
                    "       , NULL AS CheltDirUtilaj" & vbCrLf & _
                    "       , NULL AS CheltDirTransport" & vbCrLf & _
                    "       , NULL AS CheltDir" & vbCrLf & _
                    "       , NULL AS Pondere" & vbCrLf & _
                    "       , NULL AS Recapitulatie" & vbCrLf & _
                    "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
                    "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
                    "       , NULL AS ValoareCalculata" & vbCrLf & _
                    "       , NULL AS MaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS TotalGeneral" & vbCrLf & _
                    "       , NULL AS TipMaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS GreutateMateriale" & vbCrLf & _
                    "       , NULL as OreManopera" & vbCrLf & _
                    "       , NULL as codCPV" & vbCrLf & _
                    "       , NULL AS CPV" & vbCrLf & _
                    "       , NULL AS codCategorieLucrari" & vbCrLf & _
                    "       , NULL as CategorieLucrari" & vbCrLf & _
                    "       , Structura.DataInceput" & vbCrLf & _
                    "       , Structura.DataSfarsit" & vbCrLf & _
                    "       , NULL as codBeneficiar" & vbCrLf & _
                    "       , NULL AS DenumireBeneficiar" & vbCrLf & _
                    "       , NULL AS codExecutant" & vbCrLf & _
                    "       , NULL as DenumireExecutant" & vbCrLf & _
                    "       , NULL AS codProiectant" & vbCrLf & _
                    "       , NULL as DenumireProiectant" & vbCrLf & _
                    "       , NULL as codSubcontractant" & vbCrLf & _
                    "       , NULL as DenumireSubcontractant" & vbCrLf & _
                    "       , NULL as codRecapitulatie" & vbCrLf & _
                    "       , NULL as DenumireRecapitulatie" & vbCrLf & _
                    "       , NULL as codStructuraBP" & vbCrLf & _
                    "       , NULL as DenumireBP" & vbCrLf & _
                    "       , NULL AS codUtilizator" & vbCrLf & _
                    "       , NULL AS SporConsumMat" & vbCrLf & _
                    "       , NULL AS SporConsumMan" & vbCrLf & _
                    "       , NULL AS SporConsumUti" & vbCrLf & _
                    "       , NULL AS SporConsumTra" & vbCrLf & _
                    "       , NULL AS SporPretMat" & vbCrLf & _
                    "       , NULL AS SporPretMan" & vbCrLf & _
                    "       , NULL AS SporPretUti" & vbCrLf & _
                    "       , NULL AS SporPretTra" & vbCrLf & _
                    "       , NULL AS InvestitieCalculata" & vbCrLf & _
                    "       , NULL AS ValoarePunct" & vbCrLf & _
                    "       , NULL AS PretUnitarTransportSantier" & vbCrLf & _
                    "       , NULL AS ValoareTRA" & vbCrLf & _
                    "       , NULL AS ValoareFraht" & vbCrLf & _
                    "       , NULL AS ValoareSantier" & vbCrLf & _
                    "       , NULL as SporPretTRAart" & vbCrLf & _
                    "       , NULL as SporPretFraht" & vbCrLf & _
                    "       , NULL AS CalculRotunjit" & vbCrLf & _
                    "       , NULL AS CalculRotunjitNC" & vbCrLf & _
                    "       , NULL AS CalculRotunjitExtrase" & vbCrLf & _
                    "       , NULL AS NrArticoleDeviz" & vbCrLf & _
                    "       , NULL AS NumarDevize" & vbCrLf & _
                    "       , NULL AS TotalOfertat" & vbCrLf & _
                    "       , NULL AS RenuntatAnterior" & vbCrLf & _
                    "       , NULL AS Renuntat" & vbCrLf & _
                    "       , NULL AS RealizatAnterior" & vbCrLf & _
                    "       , NULL AS Realizat" & vbCrLf & _
                    "       , NULL AS Rest" & vbCrLf & _
                    "       , NULL AS TotalAdaugat  " & vbCrLf & _
                    "       , NULL AS P91" & vbCrLf & _
                    "       , NULL AS DenumireSetCoeficienti " & vbCrLf & _
                    "       , NULL AS CantitateDemultiplicatoare" & vbCrLf & _
                    "   FROM Structura " & vbCrLf & _
                    "   WHERE Nivel=" & CStr(1008) & " " & rezJoinFilterAditionalStructura & rezSoloPrefix & rezJoinFilterStructura
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "UNION ALL "

            ' RaportPartial rows get the fixed Simbol '1', Pozitie 1 and PozitieGrid '1', so all
            ' partial reports of one structure tie on position. codNod adds 2×10^15 to
            ' codRaportPartial. The font is fixed Red and the image index 25. DataInceput and
            ' DataSfarsit are the current server time, so these two columns differ from one run to
            ' the next.
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "   SELECT RaportPartial.codStructura" & vbCrLf & _
                    "       , " & CStr(2000000000000000L) & "+RaportPartial.codRaportPartial AS codNod" & vbCrLf & _
                    "       , RaportPartial.codStructura AS codParinte" & vbCrLf & _
                    "       , '1' AS Simbol" & vbCrLf & _
                    "       , 1 AS Pozitie" & vbCrLf & _
                    "       , RaportPartial.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip" & vbCrLf & _
                    "       , 'Red' AS CuloareFont" & vbCrLf & _
                    "       , 25 AS ImageIndex" & vbCrLf & _
                    "       , 25 AS SelectedImageIndex" & vbCrLf & _
                    "       , 0 AS Expanded" & vbCrLf & _
                    "       , 0 AS IsFolder" & vbCrLf & _
                    "       , 0 AS HasSubFolders" & vbCrLf & _
                    "       , " & CStr(2003) & " AS Nivel" & vbCrLf & _
                    "       , 0 as TipColectie" & vbCrLf & _
                    "       , '' as WBS" & vbCrLf & _
                    "       , 0 as TIP_WBS" & vbCrLf & _
                    "       , 0 as WBS_Obiect" & vbCrLf & _
                    "       , 0 as WBS_Deviz" & vbCrLf & _
                            "       , null as data" & vbCrLf & _
                    "       , '1' AS PozitieGrid" & vbCrLf & _
                    "       , '' as Cantitate" & vbCrLf & _
                    "       , '' as UM" & vbCrLf & _
                    "       , '' as  Tva" & vbCrLf & _
                    "       , '' as titluProiect" & vbCrLf & _
                    "       , '' as nrProiect" & vbCrLf & _
                    "       , '' as titluPlansa" & vbCrLf & _
                    "       , '' as nrPlansa" & vbCrLf & _
                    "       , '' as Faza" & vbCrLf & _
                    "       , '' as  CursEuro" & vbCrLf & _
                    "       , '' as DataCurs" & vbCrLf & _
                    "       , '0.0.0' as PozitieConcatenat" & vbCrLf & _
                    "       , NULL as Moneda" & vbCrLf & _
                    "       , NULL AS SporMat" & vbCrLf & _
                    "       , NULL AS SporMan" & vbCrLf & _
                    "       , NULL AS  SporUti" & vbCrLf & _
                    "       , NULL AS  SporTra" & vbCrLf & _
                    "       , 0 as PozitieInvestitie" & vbCrLf & _
                    "       , 0 as PozitieObiect" & vbCrLf & _
                    "       , 0 as PozitieDeviz" & vbCrLf & _
                    "       , 0 AS codInvestitie" & vbCrLf & _
                    "       , NULL AS ValoareEstimata" & vbCrLf & _
                    "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
                    "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
                    "       , NULL AS ValoareEstimataUtilaj" & vbCrLf & _
                    "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
                    "       , NULL AS CheltDirMaterial" & vbCrLf & _
                    "       , NULL AS CheltDirManopera" & vbCrLf & _
                    "       , NULL AS CheltDirUtilaj" & vbCrLf & _
                    "       , NULL AS CheltDirTransport" & vbCrLf & _
                    "       , NULL AS CheltDir" & vbCrLf & _
                    "       , NULL AS Pondere" & vbCrLf & _
                    "       , NULL AS Recapitulatie" & vbCrLf & _
                    "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
                    "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
                    "       , NULL AS ValoareCalculata" & vbCrLf & _
                    "       , NULL AS MaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS TotalGeneral" & vbCrLf & _
                    "       , NULL AS TipMaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS GreutateMateriale" & vbCrLf & _
                    "       , NULL as OreManopera" & vbCrLf & _
                    "       , NULL as codCPV" & vbCrLf & _
                    "       , NULL AS CPV" & vbCrLf & _
                    "       , NULL AS codCategorieLucrari" & vbCrLf & _
                    "       , NULL as CategorieLucrari" & vbCrLf & _
                    "       , GETDATE() AS DataInceput" & vbCrLf & _
                    "       , GETDATE() AS DataSfarsit" & vbCrLf & _
                    "       , NULL as codBeneficiar" & vbCrLf & _
                    "       , NULL AS DenumireBeneficiar" & vbCrLf & _
                    "       , NULL AS codExecutant" & vbCrLf & _
                    "       , NULL as DenumireExecutant" & vbCrLf & _
                    "       , NULL AS codProiectant" & vbCrLf & _
                    "       , NULL as DenumireProiectant" & vbCrLf & _
                    "       , NULL as codSubcontractant" & vbCrLf & _
                    "       , NULL as DenumireSubcontractant" & vbCrLf & _
                    "       , NULL as codRecapitulatie" & vbCrLf & _
                    "       , NULL as DenumireRecapitulatie" & vbCrLf & _
                    "       , NULL as codStructuraBP" & vbCrLf & _
                    "       , NULL as DenumireBP" & vbCrLf & _
                    "       , NULL AS codUtilizator" & vbCrLf & _
                    "       , NULL AS SporConsumMat" & vbCrLf & _
                    "       , NULL AS SporConsumMan" & vbCrLf & _
                    "       , NULL AS SporConsumUti" & vbCrLf & _
                    "       , NULL AS SporConsumTra" & vbCrLf & _
                    "       , NULL AS SporPretMat" & vbCrLf & _
                    "       , NULL AS SporPretMan" & vbCrLf & _
                    "       , NULL AS SporPretUti" & vbCrLf & _
                    "       , NULL AS SporPretTra" & vbCrLf & _
                    "       , NULL AS InvestitieCalculata" & vbCrLf & _
                    "       , NULL AS ValoarePunct" & vbCrLf & _
                    "       , NULL AS PretUnitarTransportSantier" & vbCrLf & _
                    "       , NULL AS ValoareTRA" & vbCrLf & _
                    "       , NULL AS ValoareFraht" & vbCrLf & _
                    "       , NULL AS ValoareSantier" & vbCrLf & _
                    "       , NULL as SporPretTRAart" & vbCrLf & _
                    "       , NULL as SporPretFraht" & vbCrLf & _
                    "       , NULL as SporPretSantier" & vbCrLf & _
                    "       , NULL AS CalculRotunjit" & vbCrLf & _
                    "       , NULL AS CalculRotunjitNC" & vbCrLf & _
                    "       , NULL AS CalculRotunjitExtrase" & vbCrLf & _
                    "       , NULL AS NrArticoleDeviz" & vbCrLf & _
                    "       , NULL AS NumarDevize" & vbCrLf & _
                    "       , NULL AS TotalOfertat" & vbCrLf & _
                    "       , NULL AS RenuntatAnterior" & vbCrLf & _
                    "       , NULL AS Renuntat" & vbCrLf & _
                    "       , NULL AS RealizatAnterior" & vbCrLf & _
                    "       , NULL AS Realizat" & vbCrLf & _
                    "       , NULL AS Rest" & vbCrLf & _
                    "       , NULL AS TotalAdaugat   " & vbCrLf & _
                    "       , NULL AS P91" & vbCrLf & _
                    "       , NULL AS DenumireSetCoeficienti " & vbCrLf & _
                    "       , NULL AS CantitateDemultiplicatoare" & vbCrLf & _
                    "   FROM RaportPartial " & rezWhere & rezSoloPrefixRaportPartial & rezJoinFilterStructura
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "UNION ALL "


            ' Decont rows take a NULL Pozitie, PozitieGrid '2' and PozitieDeviz 1, the only file
            ' branch with a nonzero PozitieDeviz. codNod adds 3×10^15 to codDecont, Nivel is 2002,
            ' the font is fixed Maroon and the image index is 24.
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "   SELECT Decont.codStructura" & vbCrLf & _
                    "       , " & CStr(3000000000000000L) & "+Decont.codDecont AS codNod" & vbCrLf & _
                    "       , Decont.codStructura AS codParinte" & vbCrLf & _
                    "       , 2' AS Simbol" & vbCrLf & _
                    "       , NULL AS Pozitie" & vbCrLf & _
                    "       , Decont.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip" & vbCrLf & _
                    "       , 'Maroon' AS CuloareFont" & vbCrLf & _
                    "       , 24 AS ImageIndex" & vbCrLf & _
                    "       , 24 AS SelectedImageIndex" & vbCrLf & _
                    "       , 0 AS Expanded" & vbCrLf & _
                    "       , 0 AS IsFolder" & vbCrLf & _
                    "       , 0 AS HasSubFolders" & vbCrLf & _
                    "       , " & CStr(2002) & " AS Nivel" & vbCrLf & _
                    "       , 0 as TipColectie" & vbCrLf & _
                    "       , '' as WBS" & vbCrLf & _
                    "       , 0 as TIP_WBS" & vbCrLf & _
                    "       , 0 as WBS_Obiect" & vbCrLf & _
                    "       , 0 as WBS_Deviz" & vbCrLf & _
                            "       , null as data" & vbCrLf & _
                    "       , '2' AS PozitieGrid" & vbCrLf & _
                    "       , '' as Cantitate" & vbCrLf & _
                    "       , '' as UM" & vbCrLf & _
                    "       , '' as  Tva" & vbCrLf & _
                    "       , '' as titluProiect" & vbCrLf & _
                    "       , '' as nrProiect" & vbCrLf & _
                    "       , '' as titluPlansa" & vbCrLf & _
                    "       , '' as nrPlansa" & vbCrLf & _
                    "       , '' as Faza" & vbCrLf & _
                    "       , '' as  CursEuro" & vbCrLf & _
                    "       , '' as DataCurs" & vbCrLf & _
                    "       , '' as PozitieConcatenat" & vbCrLf & _
                    "       , NULL as Moneda" & vbCrLf & _
                    "       , NULL AS SporMat" & vbCrLf & _
                    "       , NULL AS SporMan" & vbCrLf & _
                    "       , NULL AS  SporUti" & vbCrLf & _
                    "       , NULL AS  SporTra" & vbCrLf & _
                    "       , 0 as PozitieInvestitie" & vbCrLf & _
                    "       , 0 as PozitieObiect" & vbCrLf & _
                    "       , 1 as PozitieDeviz" & vbCrLf & _
                    "       , 0 AS codInvestitie" & vbCrLf & _
                    "       , NULL AS ValoareEstimata" & vbCrLf & _
                    "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
                    "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
                    "       , NULL AS ValoareEstimataUtilaj" & vbCrLf & _
                    "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
                    "       , NULL AS CheltDirMaterial" & vbCrLf & _
                    "       , NULL AS CheltDirManopera" & vbCrLf & _
                    "       , NULL AS CheltDirUtilaj" & vbCrLf & _
                    "       , NULL AS CheltDirTransport" & vbCrLf & _
                    "       , NULL AS CheltDir" & vbCrLf & _
                    "       , NULL AS Pondere" & vbCrLf & _
                    "       , NULL AS Recapitulatie" & vbCrLf & _
                    "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
                    "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
                    "       , NULL AS ValoareCalculata" & vbCrLf & _
                    "       , NULL AS MaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS TotalGeneral" & vbCrLf & _
                    "       , NULL AS TipMaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS GreutateMateriale" & vbCrLf & _
                    "       , NULL as OreManopera" & vbCrLf & _
                    "       , NULL as codCPV" & vbCrLf & _
                    "       , NULL AS CPV" & vbCrLf & _
                    "       , NULL AS codCategorieLucrari" & vbCrLf & _
                    "       , NULL as CategorieLucrari" & vbCrLf & _
                    "       , GETDATE() AS DataInceput" & vbCrLf & _
                    "       , GETDATE() AS DataSfarsit" & vbCrLf & _
                    "       , NULL as codBeneficiar" & vbCrLf & _
                    "       , NULL AS DenumireBeneficiar" & vbCrLf & _
                    "       , NULL AS codExecutant" & vbCrLf & _
                    "       , NULL as DenumireExecutant" & vbCrLf & _
                    "       , NULL AS codProiectant" & vbCrLf & _
                    "       , NULL as DenumireProiectant" & vbCrLf & _
                    "       , NULL as codSubcontractant" & vbCrLf & _
                    "       , NULL as DenumireSubcontractant" & vbCrLf & _
                    "       , NULL as codRecapitulatie" & vbCrLf & _
                    "       , NULL as DenumireRecapitulatie" & vbCrLf & _
                    "       , NULL as codStructuraBP" & vbCrLf & _
                    "       , NULL as DenumireBP" & vbCrLf & _
                    "       , NULL AS codUtilizator" & vbCrLf & _
                    "       , NULL AS SporConsumMat" & vbCrLf & _
                    "       , NULL AS SporConsumMan" & vbCrLf & _
                    "       , NULL AS SporConsumUti" & vbCrLf & _
                    "       , NULL AS SporConsumTra" & vbCrLf & _
                    "       , NULL AS SporPretMat" & vbCrLf & _
                    "       , NULL AS SporPretMan" & vbCrLf & _
                    "       , NULL AS SporPretUti" & vbCrLf & _
                    "       , NULL AS SporPretTra" & vbCrLf & _
                    "       , NULL AS InvestitieCalculata " & vbCrLf & _
                    "       , NULL AS ValoarePunct" & vbCrLf & _
                    "       , NULL AS PretUnitarTransportSantier" & vbCrLf & _
                    "       , NULL AS ValoareTRA" & vbCrLf & _
                    "       , NULL AS ValoareFraht" & vbCrLf & _
                    "       , NULL AS ValoareSantier" & vbCrLf & _
                    "       , NULL as SporPretTRAart" & vbCrLf & _
                    "       , NULL as SporPretFraht" & vbCrLf & _
                    "       , NULL as SporPretSantier" & vbCrLf & _
                    "       , NULL AS CalculRotunjit" & vbCrLf & _
                    "       , NULL AS CalculRotunjitNC" & vbCrLf & _
                    "       , NULL AS CalculRotunjitExtrase" & vbCrLf & _
                    "       , NULL AS NrArticoleDeviz" & vbCrLf & _
                    "       , NULL AS NumarDevize" & vbCrLf & _
                    "       , NULL AS TotalOfertat" & vbCrLf & _
                    "       , NULL AS RenuntatAnterior" & vbCrLf & _
                    "       , NULL AS Renuntat" & vbCrLf & _
                    "       , NULL AS RealizatAnterior" & vbCrLf & _
                    "       , NULL AS Realizat" & vbCrLf & _
                    "       , NULL AS Rest" & vbCrLf & _
                    "       , NULL AS TotalAdaugat " & vbCrLf & _
                    "       , NULL AS P91" & vbCrLf & _
                    "       , NULL AS DenumireSetCoeficienti" & vbCrLf & _
                    "       , NULL AS CantitateDemultiplicatoare" & vbCrLf & _
                    "   FROM Decont " & rezWhere & rezSoloPrefixDecont & rezJoinFilterStructura

            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "UNION ALL"

            ' pozFisiere stays 0 here, so DosarRaportare rows sort at 4000 and
            ' ComparativInvestitii rows at 5000.
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "   SELECT DosarRaportare.codStructura" & vbCrLf & _
                    "       , " & CStr(4000000000000000L) & "+DosarRaportare.codDosarRaportare AS codNod" & vbCrLf & _
                    "       , DosarRaportare.codStructura AS codParinte" & vbCrLf & _
                    "       , '3' AS Simbol" & vbCrLf & _
                    "       , " & CStr(pozFisiere + 4000) & " AS Pozitie" & vbCrLf & _
                    "       , DosarRaportare.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip" & vbCrLf & _
                    "       , DosarRaportare.CuloareFont AS CuloareFont" & vbCrLf & _
                    "       , 26 AS ImageIndex" & vbCrLf & _
                    "       , 26 AS SelectedImageIndex" & vbCrLf & _
                    "       , 0 AS Expanded" & vbCrLf & _
                    "       , 0 AS IsFolder" & vbCrLf & _
                    "       , 0 AS HasSubFolders" & vbCrLf & _
                    "       , " & CStr(3001) & " AS Nivel" & vbCrLf & _
                    "       , 0 as TipColectie" & vbCrLf & _
                    "       , '' as WBS" & vbCrLf & _
                    "       , 0 as TIP_WBS" & vbCrLf & _
                    "       , 0 as WBS_Obiect" & vbCrLf & _
                    "       , 0 as WBS_Deviz" & vbCrLf & _
                            "       , null as data" & vbCrLf & _
                    "       , '" & CStr(pozFisiere + 4000) & "'  AS PozitieGrid" & vbCrLf & _
                    "       , '' as Cantitate" & vbCrLf & _
                    "       , '' as UM" & vbCrLf & _
                    "       , '' as  Tva" & vbCrLf & _
                    "       , '' as titluProiect" & vbCrLf & _
                    "       , '' as nrProiect" & vbCrLf & _
                    "       , '' as titluPlansa" & vbCrLf & _
                    "       , '' as nrPlansa" & vbCrLf & _
                    "       , '' as Faza" & vbCrLf & _
                    "       , '' as  CursEuro" & vbCrLf & _
                    "       , '' as DataCurs" & vbCrLf & _
                    "       , '0.0.0' as PozitieConcatenat" & vbCrLf & _
                    "       , NULL as Moneda" & vbCrLf & _
                    "       , NULL AS SporMat" & vbCrLf & _
                    "       , NULL AS SporMan" & vbCrLf & _
                    "       , NULL AS  SporUti" & vbCrLf & _
                    "       , NULL AS  SporTra" & vbCrLf & _
                    "       , 0 as PozitieInvestitie" & vbCrLf & _
                    "       , 0 as PozitieObiect" & vbCrLf & _
                    "       , 0 as PozitieDeviz" & vbCrLf & _
                    "       , 0 AS codInvestitie" & vbCrLf & _
                    "       , NULL AS ValoareEstimata" & vbCrLf & _
                    "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
                    "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
                    "       , NULL AS ValoareEstimataUtilaj" & vbCrLf & _
                    "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
                    "       , NULL AS CheltDirMaterial" & vbCrLf & _
                    "       , NULL AS CheltDirManopera" & vbCrLf & _
                    "       , NULL AS CheltDirUtilaj" & vbCrLf & _
                    "       , NULL AS CheltDirTransport" & vbCrLf & _
                    "       , NULL AS CheltDir" & vbCrLf & _
                    "       , NULL AS Pondere" & vbCrLf & _
                    "       , NULL AS Recapitulatie" & vbCrLf & _
                    "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
                    "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
                    "       , NULL AS ValoareCalculata" & vbCrLf & _
                    "       , NULL AS MaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS TotalGeneral" & vbCrLf & _
                    "       , NULL AS TipMaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS GreutateMateriale" & vbCrLf & _
                    "       , NULL as OreManopera" & vbCrLf & _
                    "       , NULL as codCPV" & vbCrLf & _
                    "       , NULL AS CPV" & vbCrLf & _
                    "       , NULL AS codCategorieLucrari" & vbCrLf & _
                    "       , NULL as CategorieLucrari" & vbCrLf & _
                    "       , GETDATE() AS DataInceput" & vbCrLf & _
                    "       , GETDATE() AS DataSfarsit" & vbCrLf & _
                    "       , NULL as codBeneficiar" & vbCrLf & _
                    "       , NULL AS DenumireBeneficiar" & vbCrLf & _
                    "       , NULL AS codExecutant" & vbCrLf & _
                    "       , NULL as DenumireExecutant" & vbCrLf & _
                    "       , NULL AS codProiectant" & vbCrLf & _
                    "       , NULL as DenumireProiectant" & vbCrLf & _
                    "       , NULL as codSubcontractant" & vbCrLf & _
                    "       , NULL as DenumireSubcontractant" & vbCrLf & _
                    "       , NULL as codRecapitulatie" & vbCrLf & _
                    "       , NULL as DenumireRecapitulatie" & vbCrLf & _
                    "       , NULL as codStructuraBP" & vbCrLf & _
                    "       , NULL as DenumireBP" & vbCrLf & _
                    "       , NULL AS codUtilizator" & vbCrLf & _
                    "       , NULL AS SporConsumMat" & vbCrLf & _
                    "       , NULL AS SporConsumMan" & vbCrLf & _
                    "       , NULL AS SporConsumUti" & vbCrLf & _
                    "       , NULL AS SporConsumTra" & vbCrLf & _
                    "       , NULL AS SporPretMat" & vbCrLf & _
                    "       , NULL AS SporPretMan" & vbCrLf & _
                    "       , NULL AS SporPretUti" & vbCrLf & _
                    "       , NULL AS SporPretTra" & vbCrLf & _
                    "       , NULL AS InvestitieCalculata" & vbCrLf & _
                    "       , NULL AS ValoarePunct " & vbCrLf & _
                    "       , NULL AS PretUnitarTransportSantier" & vbCrLf & _
                    "       , NULL AS ValoareTRA" & vbCrLf & _
                    "       , NULL AS ValoareFraht" & vbCrLf & _
                    "       , NULL AS ValoareSantier" & vbCrLf & _
                    "       , NULL as SporPretTRAart" & vbCrLf & _
                    "       , NULL as SporPretFraht" & vbCrLf & _
                    "       , NULL as SporPretSantier" & vbCrLf & _
                    "       , NULL AS CalculRotunjit" & vbCrLf & _
                    "       , NULL AS CalculRotunjitNC" & vbCrLf & _
                    "       , NULL AS CalculRotunjitExtrase" & vbCrLf & _
                    "       , NULL AS NrArticoleDeviz" & vbCrLf & _
                    "       , NULL AS NumarDevize" & vbCrLf & _
                    "       , NULL AS TotalOfertat" & vbCrLf & _
                    "       , NULL AS RenuntatAnterior" & vbCrLf & _
                    "       , NULL AS Renuntat" & vbCrLf & _
                    "       , NULL AS RealizatAnterior" & vbCrLf & _
                    "       , NULL AS Realizat" & vbCrLf & _
                    "       , NULL AS Rest" & vbCrLf & _
                    "       , NULL AS TotalAdaugat  " & vbCrLf & _
                    "       , NULL AS P91" & vbCrLf & _
                    "       , NULL AS DenumireSetCoeficienti " & vbCrLf & _
                    "       , NULL AS CantitateDemultiplicatoare" & vbCrLf & _
                    "   FROM DosarRaportare" & rezWhere & rezSoloPrefixDosarRap & rezJoinFilterStructura

            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "UNION ALL "
            ' DosarRaportare and ComparativInvestitii rows share Simbol '3'. The first gets
            ' Pozitie 4000, Nivel 3001, image 26 and its table's own CuloareFont, while this
            ' branch gets Pozitie 5000, Nivel 3002, image 38 and a fixed Magenta. codNod adds
            ' 13×10^15 to codComparativ here and 4×10^15 to codDosarRaportare above, so items of
            ' the two tables never share a key.
            rezSQLS_Fisiere &= "" & vbCrLf & _
                    "   SELECT ComparativInvestitii.codStructura" & vbCrLf & _
                    "       , " & CStr(13000000000000000L) & "+ComparativInvestitii.codComparativ AS codNod" & vbCrLf & _
                    "       , ComparativInvestitii.codStructura AS codParinte" & vbCrLf & _
                    "       , '3' AS Simbol" & vbCrLf & _
                    "       , " & CStr(pozFisiere + 5000) & " AS Pozitie" & vbCrLf & _
                    "       , ComparativInvestitii.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip" & vbCrLf & _
                    "       , 'Magenta' AS CuloareFont" & vbCrLf & _
                    "       , 38 AS ImageIndex" & vbCrLf & _
                    "       , 38 AS SelectedImageIndex" & vbCrLf & _
                    "       , 0 AS Expanded" & vbCrLf & _
                    "       , 0 AS IsFolder" & vbCrLf & _
                    "       , 0 AS HasSubFolders" & vbCrLf & _
                    "       , " & CStr(3002) & " AS Nivel" & vbCrLf & _
                    "       , 0 as TipColectie" & vbCrLf & _
                    "       , '' as WBS" & vbCrLf & _
                    "       , 0 as TIP_WBS" & vbCrLf & _
                    "       , 0 as WBS_Obiect" & vbCrLf & _
                    "       , 0 as WBS_Deviz" & vbCrLf & _
                            "       , null as data" & vbCrLf & _
                    "       , '" & CStr(pozFisiere + 5000) & "'  AS PozitieGrid" & vbCrLf & _
                    "       , '' as Cantitate" & vbCrLf & _
                    "       , '' as UM" & vbCrLf & _
                    "       , '' as  Tva" & vbCrLf & _
                    "       , '' as titluProiect" & vbCrLf & _
                    "       , '' as nrProiect" & vbCrLf & _
                    "       , '' as titluPlansa" & vbCrLf & _
                    "       , '' as nrPlansa" & vbCrLf & _
                    "       , '' as Faza" & vbCrLf & _
                    "       , '' as  CursEuro" & vbCrLf & _
                    "       , '' as DataCurs" & vbCrLf & _
                    "       , '0.0.0' as PozitieConcatenat" & vbCrLf & _
                    "       , NULL as Moneda" & vbCrLf & _
                    "       , NULL AS SporMat" & vbCrLf & _
                    "       , NULL AS SporMan" & vbCrLf & _
                    "       , NULL AS  SporUti" & vbCrLf & _
                    "       , NULL AS  SporTra" & vbCrLf & _
                    "       , 0 as PozitieInvestitie" & vbCrLf & _
                    "       , 0 as PozitieObiect" & vbCrLf & _
                    "       , 0 as PozitieDeviz" & vbCrLf & _
                    "       , 0 AS codInvestitie" & vbCrLf & _
                    "       , NULL AS ValoareEstimata" & vbCrLf & _
                    "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
                    "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
                    "       , NULL AS ValoareEstimataUtilaj" & vbCrLf & _
                    "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
                    "       , NULL AS CheltDirMaterial" & vbCrLf & _
                    "       , NULL AS CheltDirManopera" & vbCrLf & _
                    "       , NULL AS CheltDirUtilaj" & vbCrLf & _
                    "       , NULL AS CheltDirTransport" & vbCrLf & _
                    "       , NULL AS CheltDir" & vbCrLf & _
                    "       , NULL AS Pondere" & vbCrLf & _
                    "       , NULL AS Recapitulatie" & vbCrLf & _
                    "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
                    "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
                    "       , NULL AS ValoareCalculata" & vbCrLf & _
                    "       , NULL AS MaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS TotalGeneral" & vbCrLf & _
                    "       , NULL AS TipMaterialBeneficiar" & vbCrLf & _
                    "       , NULL AS GreutateMateriale" & vbCrLf & _
                    "       , NULL as OreManopera" & vbCrLf & _
                    "       , NULL as codCPV" & vbCrLf & _
                    "       , NULL AS CPV" & vbCrLf & _
                    "       , NULL AS codCategorieLucrari" & vbCrLf & _
                    "       , NULL as CategorieLucrari" & vbCrLf & _
                    "       , GETDATE() AS DataInceput" & vbCrLf & _
                    "       , GETDATE() AS DataSfarsit" & vbCrLf & _
                    "       , NULL as codBeneficiar" & vbCrLf & _
                    "       , NULL AS DenumireBeneficiar" & vbCrLf & _
                    "       , NULL AS codExecutant" & vbCrLf & _
                    "       , NULL as DenumireExecutant" & vbCrLf & _
                    "       , NULL AS codProiectant" & vbCrLf & _
                    "       , NULL as DenumireProiectant" & vbCrLf & _
                    "       , NULL as codSubcontractant" & vbCrLf & _
                    "       , NULL as DenumireSubcontractant" & vbCrLf & _
                    "       , NULL as codRecapitulatie" & vbCrLf & _
                    "       , NULL as DenumireRecapitulatie" & vbCrLf & _
                    "       , NULL as codStructuraBP" & vbCrLf & _
                    "       , NULL as DenumireBP" & vbCrLf & _
                    "       , NULL AS codUtilizator" & vbCrLf & _
                    "       , NULL AS SporConsumMat" & vbCrLf & _
                    "       , NULL AS SporConsumMan" & vbCrLf & _
                    "       , NULL AS SporConsumUti" & vbCrLf & _
                    "       , NULL AS SporConsumTra" & vbCrLf & _
                    "       , NULL AS SporPretMat" & vbCrLf & _
                    "       , NULL AS SporPretMan" & vbCrLf & _
                    "       , NULL AS SporPretUti" & vbCrLf & _
                    "       , NULL AS SporPretTra" & vbCrLf & _
                    "       , NULL AS InvestitieCalculata " & vbCrLf & _
                    "       , NULL AS ValoarePunct" & vbCrLf & _
                    "       , NULL AS PretUnitarTransportSantier" & vbCrLf & _
                    "       , NULL AS ValoareTRA" & vbCrLf & _
                    "       , NULL AS ValoareFraht" & vbCrLf & _
                    "       , NULL AS ValoareSantier" & vbCrLf & _
                    "       , NULL as SporPretTRAart" & vbCrLf & _
                    "       , NULL as SporPretFraht" & vbCrLf & _
                    "       , NULL as SporPretSantier" & vbCrLf & _
                    "       , NULL AS CalculRotunjit" & vbCrLf & _
                    "       , NULL AS CalculRotunjitNC" & vbCrLf & _
                    "       , NULL AS CalculRotunjitExtrase" & vbCrLf & _
                    "       , NULL AS NrArticoleDeviz" & vbCrLf & _
                    "       , NULL AS NumarDevize" & vbCrLf & _
                    "       , NULL AS TotalOfertat" & vbCrLf & _
                    "       , NULL AS RenuntatAnterior" & vbCrLf & _
                    "       , NULL AS Renuntat" & vbCrLf & _
                    "       , NULL AS RealizatAnterior" & vbCrLf & _
                    "       , NULL AS Realizat" & vbCrLf & _
                    "       , NULL AS Rest" & vbCrLf & _
                    "       , NULL AS TotalAdaugat  " & vbCrLf & _
                    "       , NULL AS P91" & vbCrLf & _
                    "       , NULL AS DenumireSetCoeficienti " & vbCrLf & _
                    "       , NULL AS CantitateDemultiplicatoare" & vbCrLf & _
                    "   FROM ComparativInvestitii" & rezWhere & rezSoloPrefixComparativ & rezJoinFilterStructura
        End If
        '_____________________________________________________________________________________________________
        getSQLSFillInvestitiiGrid_2011_Toate = ""
        ' UNION ALL is inserted only when both parts are non-empty, so structures-only and
        ' files-only calls still produce a single valid SELECT.
        If rezSQLS_Struct.Length > 0 Then
            ' The structure part goes first when present. In a UNION ALL the first SELECT names
            ' the columns, so the result's column names, CS_1 onward, come from the structure
            ' SELECT, and the aliases inside the file branches only label their own positions.
            getSQLSFillInvestitiiGrid_2011_Toate &= vbCrLf & rezSQLS_Struct
        End If
        ' With structuri False the result is still empty here, so no UNION ALL is added and the
        ' file wrapper becomes the whole query. Its constant columns CS_1 to NodeLevel, followed
        ' by the columns of Fis.*, then name the result.
        If getSQLSFillInvestitiiGrid_2011_Toate.Length > 0 And rezSQLS_Fisiere.Length > 0 Then getSQLSFillInvestitiiGrid_2011_Toate &= vbCrLf & "   UNION ALL"
        If rezSQLS_Fisiere.Length > 0 Then
            ' File-type rows get nine leading placeholder columns, with NodeLevel 100, and then
            ' Fis.*. This lines up with the structure SELECT only if every file branch starts with
            ' codStructura, codNod and keeps the same column order after NodeLevel, because UNION
            ' ALL pairs columns by position. The INNER JOIN to the path table keeps only items
            ' hanging on structures of this investment, at most three levels deep.
            getSQLSFillInvestitiiGrid_2011_Toate &= vbCrLf & _
            "       SELECT  0 AS CS_1" & _
                            ", 0 AS CS_2" & _
                            ", 0 AS CS_3" & _
                            ", 0 AS CS_4" & _
                            ", 0 AS Poz_1" & _
                            ", 0 AS Poz_2" & _
                            ", 0 AS Poz_3" & _
                            ", 0 AS Poz_4" & _
                            ", 100" & _
                            " AS NodeLevel" & _
                            ", Fis.* " & vbCrLf & _
            "       FROM (" & rezSQLS_Fisiere & ") AS Fis INNER JOIN" & vbCrLf & _
            "           (" & rezQtStructura_Poz & ") AS Par ON Fis.codStructura=Par.codStructura"

        End If
        '_____________________________________________________________________________________________________
    End Function
    ''' <summary>
    ''' Lists the direct children of codColectie for the grid. cuCentralizatoare and
    ''' separatOferteContracte are forced True, so the TipColectie filter always applies and always
    ''' includes 3 and 5. Value columns come back NULL, and codParinte is returned raw, not mapped
    ''' to 0.
    ''' </summary>
    Public Shared Function getSQLSFillInvestitiiGrid_2011_Colectie(ByVal codColectie As Long, ByVal tipFereastraInvestitii As enum_TipFereastraInvestitii) As String
        Dim rezFilterStructuraOferta As String
        Dim rezSQLSCuloareFont As String
        Dim rezSQLSImageIndex As String
        Dim rezSQLSSelectImageIndex As String
        Dim cuCentralizatoare As Boolean

        rezFilterStructuraOferta = ""

        ' Because of these fixed values, every window type includes collections 3 and 5.
        cuCentralizatoare = True

        Dim separatOferteContracte As Boolean
        separatOferteContracte = True

        rezSQLSImageIndex = UtilInv.getSQLSImageIndex()
        rezSQLSSelectImageIndex = UtilInv.getSQLSImageIndex()
        rezSQLSCuloareFont = getSQLSCuloareFont("Structura")

        Dim rez As String
        rez = ""
        If separatOferteContracte Then
            ' For example, Contracte builds ' and Structura.TipColectie IN ( 4, 7, 3, 5)' and
            ' Antemasuratoare builds ( 8, 7, 3, 5, 13). Unlike the tree filter, Oferte here always
            ' lists 1, 7, 6, 3, 5 and 12, and DevizGeneral adds 3 and 5, because no display flag
            ' is read. Case Else gives IN ( -1).
            rezFilterStructuraOferta = " and Structura.TipColectie IN ( "
            Select Case tipFereastraInvestitii
                Case enum_TipFereastraInvestitii.Antemasuratoare
                    rezFilterStructuraOferta += CStr(8) & ", " & CStr(7) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5) & _
                              ", " & CStr(13), "").ToString
                Case enum_TipFereastraInvestitii.Oferte
                    rezFilterStructuraOferta += CStr(1) & ", " & CStr(7) & ", " & CStr(6) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5) & _
                              ", " & CStr(12), "").ToString
                Case enum_TipFereastraInvestitii.Contracte
                    rezFilterStructuraOferta += CStr(4) & ", " & CStr(7) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5), "").ToString
                Case enum_TipFereastraInvestitii.DevizGeneral
                    rezFilterStructuraOferta += CStr(9) & ", " & _
                               CStr(10) & ", " & CStr(11) & _
                              IIf(cuCentralizatoare, ", " & CStr(3) & ", " & CStr(5), "").ToString
                Case Else
                    rezFilterStructuraOferta += "-1"
            End Select
            rezFilterStructuraOferta += ")"
        End If

        ' This SELECT has its own shape. It has no CS_4, its PozitieGrid and PozitieConcatenat
        ' carry the raw Pozitie rather than text built from it, its ValoareEstimata to
        ' TotalGeneral columns are NULL, and it stops at NumarDevize. It cannot be combined by
        ' UNION ALL with the investment grid query as it stands. The colour and image expressions
        ' are evaluated against the single Structura table in its FROM.
        rez &= _
            "   SELECT Structura.codStructura AS CS_1" & vbCrLf & _
            "       , 0 AS CS_2" & vbCrLf & _
            "       , 0 AS CS_3" & vbCrLf & _
            "       , Structura.Pozitie AS Poz_1" & vbCrLf & _
            "       , 0 AS Poz_2" & vbCrLf & _
            "       , 0 AS Poz_3" & vbCrLf & _
            "       , 0 AS Poz_4" & vbCrLf & _
            "       , 1 AS NodeLevel" & vbCrLf & _
            "       , Structura.codStructura" & vbCrLf & _
            "       , Structura.codStructura AS codNod" & vbCrLf & _
            "       , Structura.codParinte AS codParinte  " & vbCrLf & _
            "       , Structura.Simbol" & vbCrLf & _
            "       , Structura.Pozitie" & vbCrLf & _
            "       , Structura.Denumire" & vbCrLf & _
            "       , 'f' AS ToolTip" & vbCrLf & _
            "       , " & rezSQLSCuloareFont & " AS CuloareFont" & vbCrLf & _
            "       , " & rezSQLSImageIndex & " AS ImageIndex" & vbCrLf & _
            "       , " & rezSQLSSelectImageIndex & " AS SelectedImageIndex" & vbCrLf & _
            "       , Structura.Expanded" & vbCrLf & _
            "       , -1 AS IsFolder" & vbCrLf & _
            "       , -1 AS HasSubFolders" & vbCrLf & _
            "       , Structura.Nivel" & vbCrLf & _
            "       , Structura.TipColectie" & vbCrLf & _
            "       , Structura.WBS" & vbCrLf & _
            "       , Structura.TIP_WBS" & vbCrLf & _
            "       , Structura.WBS_Obiect" & vbCrLf & _
            "       , Structura.WBS_Deviz" & vbCrLf & _
            "       , Structura.Data AS Data" & vbCrLf & _
            "       , Structura.Pozitie AS PozitieGrid" & vbCrLf & _
            "       , Structura.Cantitate" & vbCrLf & _
            "       , Structura.UM" & vbCrLf & _
            "       , Structura.Tva" & vbCrLf & _
            "       , Structura.titluProiect" & vbCrLf & _
            "       , Structura.nrProiect" & vbCrLf & _
            "       , Structura.titluPlansa" & vbCrLf & _
            "       , Structura.nrPlansa" & vbCrLf & _
            "       , Structura.Faza" & vbCrLf & _
            "       , Structura.CursEuro AS CursEuro" & vbCrLf & _
            "       , Structura.DataCurs AS DataCurs" & vbCrLf & _
            "       , Structura.Pozitie AS PozitieConcatenat" & vbCrLf & _
            "       , Structura.Moneda" & vbCrLf & _
            "       , Structura.SporMat" & vbCrLf & _
            "       , Structura.SporMan" & vbCrLf & _
            "       , Structura.SporUti" & vbCrLf & _
            "       , Structura.SporTra" & vbCrLf & _
            "       , 0 AS PozitieInvestitie" & vbCrLf & _
            "       , 0 AS PozitieObiect" & vbCrLf & _
            "       , 0 AS PozitieDeviz" & vbCrLf & _
            "       , NULL AS codInvestitie" & vbCrLf & _
            "       , NULL AS ValoareEstimata" & vbCrLf & _
            "       , NULL AS ValoareEstimataMaterial" & vbCrLf & _
            "       , NULL AS ValoareEstimataManopera" & vbCrLf & _
            "       , NULL AS ValoareEstimataUtilaj" & vbCrLf & _
            "       , NULL AS ValoareEstimataTransport" & vbCrLf & _
            "       , NULL AS CheltDirMaterial" & vbCrLf & _
            "       , NULL AS CheltDirManopera" & vbCrLf & _
            "       , NULL AS CheltDirUtilaj" & vbCrLf & _
            "       , NULL AS CheltDirTransport" & vbCrLf & _
            "       , NULL AS CheltDir".Trim & " " & vbCrLf & _
            "       , NULL AS Pondere" & vbCrLf & _
            "       , NULL AS Recapitulatie" & vbCrLf & _
            "       , NULL AS ValoareCalculataEchipamente" & vbCrLf & _
            "       , NULL AS ValoareCalculataDevize" & vbCrLf & _
            "       , NULL AS ValoareCalculata" & vbCrLf & _
            "       , NULL AS MaterialBeneficiar" & vbCrLf & _
            "       , NULL AS TotalGeneral" & vbCrLf & _
            "       , NULL AS TipMaterialBeneficiar  " & vbCrLf & _
            "       , NULL AS GreutateMateriale " & vbCrLf & _
            "       , NULL AS OreManopera " & vbCrLf & _
            "       , NULL codCPV " & vbCrLf & _
            "       , NULL AS CPV " & vbCrLf & _
            "       , NULL AS codCategorieLucrari " & vbCrLf & _
            "       , NULL as CategorieLucrari " & vbCrLf & _
            "       , NULL AS DataInceput " & vbCrLf & _
            "       , NULL AS DataSfarsit " & vbCrLf & _
            "       , NULL AS codBeneficiar " & vbCrLf & _
            "       , NULL AS DenumireBeneficiar  " & vbCrLf & _
            "       , NULL AS codExecutant " & vbCrLf & _
            "       , NULL AS DenumireExecutant " & vbCrLf & _
            "       , NULL AS codProiectant  " & vbCrLf & _
            "       , NULL AS DenumireProiectant" & vbCrLf & _
            "       , NULL AS codSubcontractant " & vbCrLf & _
            "       , NULL AS DenumireSubcontractant  " & vbCrLf & _
            "       , NULL AS codRecapitulatie " & vbCrLf & _
            "       , NULL AS DenumireRecapitulatie  " & vbCrLf & _
            "       , NULL as codStructuraBP" & vbCrLf & _
            "       , NULL as DenumireBP" & vbCrLf & _
            "       , NULL AS codUtilizator " & vbCrLf & _
            "       , NULL AS SporConsumMat" & _
            "        , NULL AS SporConsumMan" & _
            "        , NULL AS SporConsumUti" & _
            "        , NULL AS SporConsumTra " & vbCrLf & _
            "       , NULL AS SporPretMat " & vbCrLf & _
            "       , NULL AS SporPretMan " & vbCrLf & _
            "       , NULL AS SporPretUti " & vbCrLf & _
            "       , NULL AS SporPretTra " & vbCrLf & _
            "       , Structura.InvestitieCalculata AS InvestitieCalculata " & vbCrLf & _
            "       , Structura.ValoarePunct AS ValoarePunct " & vbCrLf & _
            "       , Structura.PretUnitarTransportSantier AS PretUnitarTransportSantier " & vbCrLf & _
            "       , Structura.CheltDirTransportResursa AS ValoareTRA " & vbCrLf & _
            "       , Structura.CheltDirTransportFraht AS ValoareFraht " & vbCrLf & _
            "       , Structura.CheltDirTransportArticol AS ValoareSantier " & vbCrLf & _
            "       , Structura.SporPretTRAart as SporPretTRAart " & vbCrLf & _
            "       , Structura.SporPretFraht as SporPretFraht " & vbCrLf & _
            "       , Structura.SporPretSantier as SporPretSantier" & vbCrLf & _
            "       , Structura.CalculRotunjit AS CalculRotunjit " & vbCrLf & _
            "       , Structura.CalculRotunjitNC AS CalculRotunjitNC " & vbCrLf & _
            "       , Structura.CalculRotunjitExtrase AS CalculRotunjitExtrase " & vbCrLf & _
            "       , Structura.NrArticoleDeviz AS NrArticoleDeviz " & vbCrLf & _
            "       , Structura.NumarDevize AS NumarDevize "
        ' codColectie is a Long, so only digits reach the SQL.
        rez &= "" & _
                "   FROM Structura " & vbCrLf & _
                "   WHERE codParinte=" & CStr(codColectie) & _
                    rezFilterStructuraOferta
        ' Only direct children of codColectie are returned, not deeper descendants. Unlike the
        ' tree and the investment grid, nothing here excludes Nivel 1400 to 1475. The text ends
        ' after the IN list with no ORDER BY.
        getSQLSFillInvestitiiGrid_2011_Colectie = rez

    End Function

    ''' <summary>
    ''' Renumbers Structura.Pozitie to 1, 2, 3… within each (codParinte, Nivel) group, shifted per
    ''' Nivel, then copies the result into Deviz.Pozitie. conditieTabelStructura is spliced as the
    ''' WHERE of four statements that join Structura with the numbering table, with
    ''' #StructuraTemporar and with Deviz. Its column names therefore have to resolve in all of
    ''' them, which means qualifying them with Structura., since codParinte, Nivel, codStructura and
    ''' Pozitie also exist in the joined sources. An empty or blank condition updates every row.
    ''' </summary>
    Public Shared Sub RecalculeazaPozitiiStructura(ByVal cmm As SqlClient.SqlCommand, ByVal conditieTabelStructura As String)
        Dim ad As System.Data.SqlClient.SqlDataAdapter
        Dim dtStructuraMin As DataTable
        ' sql is rebuilt for each step and sent through utilDB.executeNonQuery with cmm, so every
        ' step shares cmm's connection. The order has to be kept, because each step reads what the
        ' one before wrote: disable trigger, number, group into #StructuraTemporar, read levels,
        ' renumber, drop, copy to Deviz, enable trigger. For example, three children of parent 5
        ' at one Nivel with Pozitie 3, 1 and 7 receive consecutive NrNecurat values in the order
        ' 1, 3, 7, such as 40, 41 and 42.
        Dim sql As String
        Dim aff As Object
        Dim drNiveluri As DataRow

        sql = "" & _
        "	DISABLE TRIGGER UpdateWBSStructura ON Structura"
        ' UpdateWBSStructura is switched off for the bulk updates below and back on only at the
        ' end. Nothing here catches an exception, so a failing step leaves the ENABLE unexecuted;
        ' the caller has to roll back or switch the trigger on again.
        aff = utilDB.executeNonQuery(sql, cmm)

        '------------------------------------
        sql = "" & _
        "	UPDATE Structura " & vbCrLf & _
        "	SET NrNecurat=xxx.Nr" & vbCrLf & _
        "	FROM Structura INNER JOIN " & vbCrLf & _
        "			(" & vbCrLf & _
        "				SELECT codStructura, row_number() OVER (ORDER BY codParinte, Nivel, " & vbCrLf & _
                "                                                               CASE Nivel" & vbCrLf & _
                "                                                                   WHEN " & CStr(1011) & _
                                " THEN CAST(Data AS BIGINT) " & vbCrLf & _
                "                                                                   WHEN " & CStr(1012) & _
                                " THEN CAST(Data AS BIGINT) " & vbCrLf & _
                "                                                                   ELSE CAST(Pozitie AS BIGINT) " & vbCrLf & _
                "                                                               END" & vbCrLf & _
                "                                                           , WBS, Denumire,codStructura) AS Nr" & vbCrLf & _
        "				FROM Structura" & vbCrLf & _
        "			) AS xxx" & vbCrLf & _
        "		 ON Structura.codStructura=XXX.codStructura" & _
                    IIf(conditieTabelStructura.Trim.Length > 0, vbCrLf & "   WHERE " & conditieTabelStructura, "").ToString
        ' The statement just built numbers every Structura row in one sequence ordered by
        ' codParinte, Nivel, then the sort key, WBS, Denumire and codStructura. Because codParinte
        ' and Nivel lead the ordering, each (codParinte, Nivel) group gets consecutive numbers.
        ' Nivel 1011 and 1012 sort by Data; all others sort by Pozitie. The numbering covers the
        ' whole table, and only the UPDATE is narrowed by conditieTabelStructura.
        aff = utilDB.executeNonQuery(sql, cmm)

        '------------------------------------
        sql = "" & _
        "	SELECT codParinte, Nivel, MIN(NrNecurat) AS Nr " & vbCrLf & _
        "	INTO #StructuraTemporar " & vbCrLf & _
        "	FROM Structura " & _
                    IIf(conditieTabelStructura.Trim.Length > 0, vbCrLf & "   WHERE " & conditieTabelStructura, "").ToString & vbCrLf & _
        "	GROUP BY codParinte, Nivel"
        ' #StructuraTemporar holds, per (codParinte, Nivel), the lowest NrNecurat of that group. A
        ' # table lives only in this session, so every step through the DROP must run on cmm's
        ' connection.
        aff = utilDB.executeNonQuery(sql, cmm)

        ad = New System.Data.SqlClient.SqlDataAdapter(cmm)
        ' The adapter was built on cmm, so SelectCommand is cmm itself. Setting CommandText here
        ' overwrites cmm.CommandText, and the query runs in the same session, which is what lets
        ' it read #StructuraTemporar.
        ad.SelectCommand.CommandText = "SELECT DISTINCT Nivel FROM #StructuraTemporar WHERE NOT Nivel IS NULL"
        ' The DataTable receives the query's single column, Nivel, so Item(0) in the loop reads
        ' it. NULL levels were already filtered out by the query, so each row supplies a number
        ' for the WHEN list.
        dtStructuraMin = New DataTable()
        ad.Fill(dtStructuraMin)

        ' Pozitie becomes 1 + NrNecurat minus the group's lowest NrNecurat, plus the value
        ' GetPozitieMinimaStructura returns for that Nivel. For example, a group numbered 57, 58,
        ' 59 with a returned value of 10 becomes 11, 12, 13. Rows with NULL codParinte or NULL
        ' Nivel fail the equality join with #StructuraTemporar and keep their Pozitie. Denumire is
        ' trimmed in the same pass.
        sql = "" & _
        "   UPDATE Structura " & vbCrLf & _
        "	SET   Structura.Denumire = LTRIM(RTRIM(Denumire)) " & vbCrLf & _
        "	    , Structura.Pozitie  = 1 + Structura.NrNecurat - #StructuraTemporar.Nr + " & vbCrLf & _
        "           CASE Structura.Nivel"

        ' One WHEN per distinct non-NULL Nivel in the groups, in ascending Nivel order. A Nivel
        ' not listed falls to ELSE 0.
        For Each drNiveluri In dtStructuraMin.Select("", "Nivel")
            ' Each WHEN carries, as a literal, the value UtilInv.GetPozitieMinimaStructura returns
            ' in .NET for that Nivel, with one call per distinct level. The cell goes through
            ' Optim.getLongValue for the call and through ToString for the WHEN. For example,
            ' levels 1001 and 1011 give CASE Structura.Nivel WHEN 1001 THEN a WHEN 1011 THEN b
            ' ELSE 0 END, where a and b are the returned values.
            sql = sql & vbCrLf & _
                "               WHEN " & drNiveluri.Item(0).ToString() & " THEN " & CStr(UtilInv.GetPozitieMinimaStructura(Optim.getLongValue(drNiveluri.Item(0))))
        Next
        ' The join pairs each row with its group's lowest NrNecurat on codParinte and Nivel.
        ' Continuing the earlier example, with minimum 40 and a level value of 0, the three rows
        ' get Pozitie 1, 2 and 3. The optional condition follows the ON and narrows which rows are
        ' updated. The minimums were taken under the same condition, so a group's first selected
        ' row gets 1 plus the level value, and unselected rows numbered between selected ones
        ' leave gaps.
        sql = sql & vbCrLf & _
            "               ELSE 0" & vbCrLf & _
            "           END" & vbCrLf & _
            "	FROM Structura INNER JOIN #StructuraTemporar" & vbCrLf & _
            "        ON Structura.codParinte=#StructuraTemporar.codParinte" & vbCrLf & _
            "	    AND Structura.Nivel=#StructuraTemporar.Nivel" & _
                IIf(conditieTabelStructura.Trim.Length > 0, vbCrLf & "   WHERE " & conditieTabelStructura, "").ToString
        ' This UPDATE passes a timeout argument of 600 to utilDB.executeNonQuery, the only call in
        ' the method that passes one. It is the statement that rewrites Pozitie and Denumire
        ' across all selected rows.
        aff = utilDB.executeNonQuery(sql, cmm, 600)

        '------------------------------------
        sql = "   DROP TABLE #StructuraTemporar"
        ' Dropped explicitly because a second call in the same session would otherwise fail at
        ' SELECT … INTO #StructuraTemporar, the table still existing.
        aff = utilDB.executeNonQuery(sql, cmm)
        '------------------------------------

        sql = "" & _
        "UPDATE    Deviz" & vbCrLf & _
        "SET              Pozitie = Structura.Pozitie" & vbCrLf & _
        "FROM         Structura INNER JOIN" & vbCrLf & _
        "                      Deviz ON Structura.codStructura = Deviz.codStructura" & _
                Optim.IIF(conditieTabelStructura.Trim.Length > 0, vbCrLf & "   WHERE " & conditieTabelStructura, "")
        ' Deviz takes its Pozitie from the owning structure, so it must run after the Structura
        ' renumbering above.
        aff = utilDB.executeNonQuery(sql, cmm)

        ' The trigger is switched back on only after the Deviz copy, so neither the NrNecurat
        ' numbering, the Pozitie renumbering nor the trimming of Denumire fires
        ' UpdateWBSStructura. Later changes to Structura fire it again.
        sql = "" & _
        "	ENABLE TRIGGER UpdateWBSStructura ON Structura"
        aff = utilDB.executeNonQuery(sql, cmm)

    End Sub

    ''' <summary>
    ''' For each Nivel 1011 structure selected below, detaches its current range 1400 to 1475
    ''' children and has UtilInv.AddStructuriSubFoldereSituatiePlata recreate them, using cmm's
    ''' connection and transaction.
    ''' </summary>
    Public Shared Sub AdaugaSubFoldereSituatiiPlataDeconturiLipsa(ByVal cmm As SqlClient.SqlCommand)
        Dim ad As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim drLoop As DataRow
        Dim codStructura As Long
        Dim r As Object
        Dim cmmTemp As SqlClient.SqlCommand

        ' The adapter's SelectCommand is cmm itself, so this query replaces cmm.CommandText. The
        ' table is filled before the loop, so reusing cmm inside the loop does not disturb it.
        ad = New SqlClient.SqlDataAdapter(cmm)
        cmmTemp = ad.SelectCommand()
        ' Picks every Nivel 1011 structure that does not have exactly two children with Nivel 1400
        ' to 1475, that is zero, one, or three or more. The LEFT JOIN keeps structures with no
        ' such child, and COUNT of the joined code then gives 0.
        cmmTemp.CommandText = "" & _
            "	SELECT SSP.codStructura" & vbCrLf & _
            "	FROM Structura AS SSP " & vbCrLf & _
            "		LEFT OUTER JOIN" & vbCrLf & _
            "					(" & vbCrLf & _
            "						SELECT codStructura, codParinte" & vbCrLf & _
            "						FROM Structura" & vbCrLf & _
            "						WHERE (Nivel > " & CStr(1399) & ") AND (Nivel < " & CStr(1476) & ")" & vbCrLf & _
            "					) AS SSubF" & vbCrLf & _
            "			 ON SSP.codStructura = SSubF.codParinte" & vbCrLf & _
            "	WHERE (SSP.Nivel = " & CStr(1011) & ")" & vbCrLf & _
            "	GROUP BY SSP.codStructura" & vbCrLf & _
            "	HAVING (COUNT(SSubF.codStructura) <> 2)"
        ' Fill reads every selected code into dt before any UPDATE runs. Moving children to -666
        ' inside the loop therefore does not change which structures are visited, even though it
        ' changes the counts the query tested.
        dt = New DataTable()
        ad.Fill(dt)
        ' dt.Select() with no filter returns every row in the order the query produced them, and
        ' that query has no ORDER BY. Each structure is handled separately, so a failure part-way
        ' leaves the earlier structures already changed within whatever transaction cmm carries.
        For Each drLoop In dt.Select()
            codStructura = Optim.getLongValue(drLoop.Item("codStructura"))
            ' Existing children of the Nivel 1400 to 1475 range are detached by moving them under
            ' codParinte -666, not deleted. They remain in Structura.
            cmm.CommandText = _
                   "   UPDATE Structura " & vbCrLf & _
                    "   SET codParinte=-666 " & vbCrLf & _
                    "   WHERE codParinte=" & CStr(codStructura) & " " & vbCrLf & _
                    "       AND Nivel>" & CStr(1399) & " " & vbCrLf & _
                    "       AND Nivel<" & CStr(1476)
            ' r receives the number of children moved to codParinte -666. The move runs before
            ' AddStructuriSubFoldereSituatiePlata, so when that call starts, the structure has no
            ' children left in the 1400 to 1475 range.
            r = cmm.ExecuteNonQuery()
            'Altfel, declanseaza triggerul recursiv infinit
            UtilInv.AddStructuriSubFoldereSituatiePlata(codStructura, cmm.Connection, cmm.Transaction, True, Now)
        Next
    End Sub

    '15.08.2012 -> 10.09.2012 // Data -> Deviz, Decont, Link_DD
    Public Shared Sub corectareData___Structura___Deviz___Decont___Link_Decont_Deviz(ByVal cmm As SqlClient.SqlCommand)
        ' Truncates Structura.Data to midnight, then copies it down: Decont and Deviz from their
        ' structure, then Link_Decont_Deviz from Deviz. Deviz must be updated before the link
        ' table, or the links would copy old values. The statements have no WHERE, so they touch
        ' every row, and a NULL Data stays NULL.
        Dim sql As String
        Dim r As Object

        ' DATEDIFF counts whole days from day 0, and DATEADD adds them back, so a value at 14:35
        ' becomes the same day at 00:00.
        sql = "UPDATE Structura SET Data=DATEADD(DD, 0, DATEDIFF(DD, 0, data))"
        r = utilDB.executeNonQuery(sql, cmm)
        ' Runs after the truncation above, so Decont.Data receives the date at midnight. A Decont
        ' whose codStructura has no matching Structura row is skipped by the inner join and keeps
        ' its Data.
        sql = "UPDATE Decont SET Data=Structura.Data FROM Decont INNER JOIN Structura ON Decont.codStructura=Structura.codStructura"
        r = utilDB.executeNonQuery(sql, cmm)
        ' Deviz copies from the same Structura rows, so the Deviz and Decont rows of one structure
        ' end with the same midnight date.
        sql = "UPDATE Deviz SET Data=Structura.Data FROM Deviz INNER JOIN Structura ON Deviz.codStructura=Structura.codStructura"
        r = utilDB.executeNonQuery(sql, cmm)
        ' Link_Decont_Deviz takes its Data from Deviz, not from Decont, so each link carries the
        ' date of its deviz's structure even where the linked decont belongs to a structure with
        ' another date.
        sql = "UPDATE Link_Decont_Deviz SET Data=Deviz.Data FROM Link_Decont_Deviz INNER JOIN Deviz ON Link_Decont_Deviz.codDeviz=Deviz.codDeviz"
        r = utilDB.executeNonQuery(sql, cmm)
    End Sub

    ''' <summary>
    ''' Resolves the devize of the given structure codes through UtilInv.getCoduriDeviz and relinks
    ''' those devize. The same connection and transaction are passed on.
    ''' </summary>
    Public Shared Sub sincronizare_Articole_Resurse_Cu_Sursele_coduriStructuri(ByVal tipIdentificare As tipuriIdentificare,
                                                                               ByVal coduriStructuri As String,
                                                                               ByRef cnn As SqlClient.SqlConnection,
                                                                               ByRef tran As SqlClient.SqlTransaction)
        ' The string from UtilInv.getCoduriDeviz is passed on unchanged, so it must already be the
        ' comma-separated list of numeric deviz codes that the next method splices into IN (…) and
        ' splits on commas.
        Dim coduriDeviz As String
        coduriDeviz = UtilInv.getCoduriDeviz(coduriStructuri, cnn, tran)
        ' cnn and tran are passed on ByRef and are not reassigned here, so every statement of the
        ' synchronisation is issued with the caller's own connection and transaction objects.
        sincronizare_Articole_Resurse_Cu_Sursele_coduriDeviz(tipIdentificare, coduriDeviz, cnn, tran)
    End Sub
    ''' <summary>
    ''' coduriDeviz must be a non-empty, comma-separated list of numeric codes. It is spliced as-is
    ''' into IN (...) and, split on commas, into codDeviz=… per code. Where the join finds more than
    ''' one catalogue row for a resource, UPDATE … FROM keeps one of them with no defined choice.
    ''' </summary>
    Public Shared Sub sincronizare_Articole_Resurse_Cu_Sursele_coduriDeviz(ByVal tipIdentificare As tipuriIdentificare,
                                                                           ByVal coduriDeviz As String,
                                                                           ByRef cnn As SqlClient.SqlConnection,
                                                                           ByRef tran As SqlClient.SqlTransaction)
        Dim aff As Integer
        ' Each ON clause is appended straight after its joined table and alias. It must therefore
        ' start with ON and use the aliases of the UPDATE that embeds it: MT, MN, UT, TR and LS
        ' against Resursa R, and Art and NC against GrupResursa GR. The Art clause is also reused
        ' against MaterialTehnologic by renaming Art.Simbol, so its remaining column names,
        ' Denumire and UM, must exist in both Variante and MaterialTehnologic.
        Dim ClauzaON_MT As String
        Dim ClauzaON_MN As String
        Dim ClauzaON_UT As String
        Dim ClauzaON_TRSimbolDenumire As String
        Dim ClauzaON_TRSimbol As String
        Dim ClauzaON_TRDenumire As String
        Dim ClauzaON_LS As String
        Dim ClauzaON_Art As String
        Dim ClauzaON_NC As String

        Dim sql As String

        ' Every clause starts empty, and each mode sets only some of them. For the three transport
        ' clauses, which ones stay empty decides which transport passes run further down, since
        ' each pass runs only when its clause is non-empty.
        ClauzaON_MT = ""
        ClauzaON_MN = ""
        ClauzaON_UT = ""
        ClauzaON_TRSimbolDenumire = ""
        ClauzaON_TRSimbol = ""
        ClauzaON_TRDenumire = ""
        ClauzaON_LS = ""
        ClauzaON_Art = ""
        ClauzaON_NC = ""
        ' Chooses the join columns per identification mode. R.DenumireAlternativa is compared with
        ' the catalogue Denumire. Under SimbolDenumireUM and SimbolUM, UM is compared only for
        ' materials, articles and composite norms; manopera, utilaj, transport and lists never
        ' compare UM.
        Select Case tipIdentificare
            ' For example, under SimbolDenumireUM a Tip 1 resource with Simbol S,
            ' DenumireAlternativa D and UM buc matches a MaterialTehnologic row only when that
            ' row's codEx is S, its Denumire is D and its UM is buc. A difference in any of the
            ' three leaves the codSursa 0 from the reset. The transport clause for this mode also
            ' compares Denumire with DenumireAlternativa.
            Case tipuriIdentificare.SimbolDenumireUM
                ClauzaON_MT = "ON MT.codEx=R.Simbol AND MT.Denumire=R.DenumireAlternativa AND MT.UM=R.UM "
                ClauzaON_MN = "ON MN.codEx=R.Simbol AND MN.Denumire=R.DenumireAlternativa "
                ClauzaON_UT = "ON UT.codEx=R.Simbol AND UT.Denumire=R.DenumireAlternativa "
                ClauzaON_TRSimbolDenumire = "ON TR.codEx=R.Simbol AND TR.Denumire=R.DenumireAlternativa "
                ClauzaON_LS = "ON LS.codEx=R.Simbol AND LS.Denumire=R.DenumireAlternativa "
                ClauzaON_Art = "ON Art.Simbol=GR.Simbol AND Art.Denumire=GR.DenumireAlternativa AND Art.UM=GR.UM"
                ClauzaON_NC = "ON NC.Simbol=GR.Simbol  AND NC.Denumire=GR.DenumireAlternativa  AND NC.UM=GR.UM "
            ' SimbolUM is the only mode that fills the separate symbol and name transport clauses,
            ' and it leaves ClauzaON_TRSimbolDenumire empty. Its name clause compares R.Denumire,
            ' while every other name test in this method compares R.DenumireAlternativa or
            ' GR.DenumireAlternativa.
            Case tipuriIdentificare.SimbolUM
                ClauzaON_MT = "ON MT.codEx=R.Simbol AND MT.UM=R.UM "
                ClauzaON_MN = "ON MN.codEx=R.Simbol "
                ClauzaON_UT = "ON UT.codEx=R.Simbol "
                ClauzaON_TRSimbol = "ON TR.codEx=R.Simbol "
                ClauzaON_TRDenumire = "ON TR.Denumire=R.Denumire "
                ClauzaON_LS = "ON LS.codEx=R.Simbol "
                ClauzaON_Art = "ON Art.Simbol=GR.Simbol AND Art.UM=GR.UM"
                ClauzaON_NC = "ON NC.Simbol=GR.Simbol  AND NC.UM=GR.UM "
            ' Simbol matches on the code alone for every type, so names and units play no part,
            ' and ClauzaON_TRSimbolDenumire holds only the code test here. Two catalogue rows with
            ' the same code are then both candidates for the same resource.
            Case tipuriIdentificare.Simbol
                ClauzaON_MT = "ON MT.codEx=R.Simbol  "
                ClauzaON_MN = "ON MN.codEx=R.Simbol "
                ClauzaON_UT = "ON UT.codEx=R.Simbol "
                ClauzaON_TRSimbolDenumire = "ON TR.codEx=R.Simbol "
                ClauzaON_LS = "ON LS.codEx=R.Simbol "
                ClauzaON_Art = "ON Art.Simbol=GR.Simbol "
                ClauzaON_NC = "ON NC.Simbol=GR.Simbol "
        End Select

        Dim codDev As String
        sql = ""
        aff = 0
        ' Split with the string "," splits on that comma. A list such as 4, 9 yields 4 and ' 9',
        ' and the leading space still reads as a number in codDeviz= 9. Each item gets its own
        ' UPDATE, so a list of n codes runs n statements in each of these loops.
        For Each codDev In coduriDeviz.Split(",")
            ' GrupResursa uses letter types, 'A', 'D' and 'NC', while Resursa below uses numeric
            ' Tip 1 to 5. Each per-code loop has the same effect as the single IN (...) statements
            ' further down.
            sql = " UPDATE GR SET GR.codSursa=Art.codVarianta FROM GrupResursa GR INNER JOIN Variante Art " & ClauzaON_Art & " WHERE GR.Tip='A' AND GR.codDeviz=" & codDev
            ' Tip 'A' groups take codVarianta from the Variante row that matches ClauzaON_Art. aff
            ' is overwritten by every statement rather than summed, so after the loops it holds
            ' only the count of the last one.
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        Next
        For Each codDev In coduriDeviz.Split(",")
            ' Tip 'D' groups are matched against MaterialTehnologic with the article clause, with
            ' Art.Simbol renamed to Art.codEx because that table holds the symbol in codEx.
            ' Art.Denumire and Art.UM are left as they are.
            sql = " UPDATE GR SET GR.codSursa=Art.codMaterial FROM GrupResursa GR INNER JOIN MaterialTehnologic Art " & ClauzaON_Art.Replace("Art.Simbol", "Art.codEx") & " WHERE GR.Tip='D' AND GR.codDeviz=" & codDev
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        Next
        For Each codDev In coduriDeviz.Split(",")
            ' Tip 'NC' groups take codNormaCompusa from NormaCompusa through ClauzaON_NC. That
            ' clause compares name and unit under SimbolDenumireUM, the unit only under SimbolUM,
            ' and just the symbol under Simbol.
            sql = " UPDATE GR SET GR.codSursa=NC.codNormaCompusa FROM GrupResursa GR INNER JOIN NormaCompusa NC " & ClauzaON_NC & " WHERE GR.Tip='NC' AND GR.codDeviz=" & codDev
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        Next

        ' Every resource of the listed devize, of any Tip, is reset to codSursa 0 before
        ' rematching, so a resource that no longer matches ends at 0 and not at its old source.
        ' The GrupResursa passes above do no such reset: an unmatched group keeps its previous
        ' codSursa.
        sql = " UPDATE R SET R.codSursa=0  FROM Resursa R WHERE R.codDeviz IN (" & coduriDeviz & ")"
        aff = utilDB.executeNonQuery(sql, cnn, tran)
        For Each codDev In coduriDeviz.Split(",")
            ' Tip 1 resources take codMaterial from MaterialTehnologic, the same table that feeds
            ' the Tip 'D' groups above, but here through ClauzaON_MT and the alias MT. This pass
            ' runs after the reset to 0, so a resource that matches nothing stays at 0.
            sql = " UPDATE R SET R.codSursa=MT.codMaterial FROM Resursa R INNER JOIN MaterialTehnologic MT " & ClauzaON_MT & " WHERE R.Tip=1 AND R.codDeviz=" & codDev
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        Next
        For Each codDev In coduriDeviz.Split(",")
            sql = " UPDATE R SET R.codSursa=MN.codManopera FROM Resursa R INNER JOIN Manopera MN " & ClauzaON_MN & " WHERE R.Tip=2 AND R.codDeviz=" & codDev
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        Next
        ' Tip 3 matches Utilaj; Tip 5 below matches ListaResurse.
        sql = " UPDATE R SET R.codSursa=UT.codutilaj FROM Resursa R INNER JOIN Utilaj UT " & ClauzaON_UT & " WHERE R.Tip=3 AND R.codDeviz IN (" & coduriDeviz & ")"
        aff = utilDB.executeNonQuery(sql, cnn, tran)

        ' Only SimbolDenumireUM and Simbol set this clause. SimbolUM uses the two separate passes
        ' below.
        If Not String.IsNullOrEmpty(ClauzaON_TRSimbolDenumire) Then
            ' This pass builds the statement without the Simbol copy and without
            ' getWhereTransport. Under SimbolDenumireUM and Simbol, therefore, every Transport row
            ' can match, whether or not its codEx starts with TRA.
            sql = getSqlSincronizareTransport(ClauzaON_TRSimbolDenumire, coduriDeviz, False)
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        End If

        ' First transport pass for SimbolUM, matching on codEx. The text from getWhereTransport is
        ' appended after the WHERE of the built UPDATE, so it narrows the match to transport codes
        ' not starting with TRA.
        If Not String.IsNullOrEmpty(ClauzaON_TRSimbol) Then
            sql = getSqlSincronizareTransport(ClauzaON_TRSimbol, coduriDeviz, False) _
                & getWhereTransport(False)
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        End If

        ' Second transport pass for SimbolUM. It matches on Denumire alone and also copies
        ' TR.codEx into R.Simbol. It runs after the symbol pass, so where both match, the name
        ' match wins.
        If Not String.IsNullOrEmpty(ClauzaON_TRDenumire) Then
            sql = getSqlSincronizareTransport(ClauzaON_TRDenumire, coduriDeviz, True) _
                & getWhereTransport(True)
            ' The name pass is limited by getWhereTransport(True) to Transport rows whose codEx
            ' starts with TRA. The two SimbolUM passes thus draw on separate parts of Transport:
            ' codes without TRA are matched by symbol, and codes with TRA by name.
            aff = utilDB.executeNonQuery(sql, cnn, tran)
        End If

        ' Tip 5 resources take codListaResurse from ListaResurse. Like the Utilaj pass, this runs
        ' once over the whole IN list rather than once per code.
        sql = " UPDATE R SET R.codSursa=LS.codListaResurse FROM Resursa R INNER JOIN ListaResurse LS " & ClauzaON_LS & " WHERE R.Tip=5 AND R.codDeviz IN (" & coduriDeviz & ")"
        aff = utilDB.executeNonQuery(sql, cnn, tran)

        ' Resources left with codSursa 0 found no catalogue match in any pass above. Negating them
        ' takes them out of the final renumbering. This must run after every matching pass, or
        ' rows matched later would already be negated.
        sql = " UPDATE R SET R.codResursa=-R.codResursa  FROM Resursa R WHERE R.codDeviz IN (" & coduriDeviz & ") AND R.codSursa=0"
        ' For example, a deviz 7 resource with codResursa 15 that is still at codSursa 0 becomes
        ' −15. The final pass, which requires codResursa>0, then leaves it alone.
        aff = utilDB.executeNonQuery(sql, cnn, tran)

        ' Negates every resource that shares codDeviz, codSursa and Tip with another row of the
        ' same devize. The final renumbering requires codResursa>0, so it skips these rows;
        ' without this pass, two such rows would get the same codResursa. Negation flips the sign,
        ' so a codResursa that is already negative turns positive again.
        sql = " UPDATE R SET R.codResursa=-R.codResursa  FROM Resursa R INNER JOIN ( SELECT codDeviz, codSursa, Tip, count(codSursa) as inreg FROM Resursa " &
                " WHERE codDeviz IN (" & coduriDeviz & ") AND codSursa>0 GROUP BY codDeviz, codSursa, Tip  ) as X ON R.codDeviz=X.codDeviz AND R.codSursa=X.codSursa " &
                "AND R.Tip=X.Tip AND X.inreg>1  WHERE R.codDeviz IN (" & coduriDeviz & ") AND R.codSursa>0"
        ' For example, two Tip 1 rows of deviz 7 both matched to codSursa 40 are both negated, so
        ' neither can receive 100000040 below. A single Tip 1 row of deviz 7 with codSursa 40
        ' keeps its sign and is renumbered.
        aff = utilDB.executeNonQuery(sql, cnn, tran)

        ' Runs last, after the two negating passes above, so only rows still positive are
        ' renumbered: codResursa becomes Tip times 100,000,000 plus codSursa. For example, Tip 2
        ' with codSursa 345 gives 200000345. codSursa must stay below 100,000,000, or the value
        ' spills into the next Tip band.
        sql = " UPDATE R SET R.codResursa=(" & CStr(100000000L) & "  * R.Tip) + R.codSursa FROM Resursa R WHERE R.codDeviz IN (" & coduriDeviz & ")" &
                " AND NOT R.codSursa IS NULL AND R.codSursa>0 AND " &
                "                      R.codResursa>0 AND R.Tip IN (1,2,3,4,5)"
        aff = utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Builds the Tip 4 UPDATE against Transport. It ends inside the WHERE, so callers may append
    ''' further AND conditions. suplimentarUpdateSimbol also copies the matched codEx into R.Simbol.
    ''' </summary>
    Private Shared Function getSqlSincronizareTransport(clauzaON_Tra As String, coduriDeviz As String, suplimentarUpdateSimbol As Boolean) As String
        Dim sqlUpdateSimbolTra As String

        ' For example, with suplimentarUpdateSimbol True and the clause ON TR.Denumire=R.Denumire,
        ' the result reads UPDATE R SET R.codSursa=TR.codTransport, R.Simbol=TR.codEx FROM Resursa
        ' R INNER JOIN Transport TR ON TR.Denumire=R.Denumire WHERE R.Tip=4 AND R.codDeviz IN (…).
        If Not suplimentarUpdateSimbol Then
            sqlUpdateSimbolTra = String.Empty
        Else
            sqlUpdateSimbolTra = ", R.Simbol=TR.codEx"
        End If

        ' clauzaON_Tra is placed right after the alias TR and before WHERE, so it must begin with
        ' ON and refer only to R and TR. coduriDeviz goes into the IN list exactly as given.
        getSqlSincronizareTransport = _
            " UPDATE R SET R.codSursa=TR.codTransport" & sqlUpdateSimbolTra & " FROM Resursa R INNER JOIN Transport TR " &
                clauzaON_Tra & " WHERE R.Tip=4 AND R.codDeviz IN (" & coduriDeviz & ")"
    End Function
    ''' <summary>
    ''' Returns the condition that keeps only transport codes starting with TRA, or, when pozitiv
    ''' is False, only those not starting with TRA. Both transport passes append it.
    ''' </summary>
    Private Shared Function getWhereTransport(pozitiv As Boolean) As String
        Dim neg As String

        neg = String.Empty
        ' For example, pozitiv False yields ' AND (TR.codEx NOT LIKE 'TRA%')'. A NULL codEx makes
        ' both forms unknown, so a Transport row without a code is matched by neither SimbolUM
        ' pass.
        If Not pozitiv Then neg = " NOT"

        ' The condition starts with AND, so it can only follow an existing WHERE, as in the text
        ' returned by getSqlSincronizareTransport.
        getWhereTransport = " AND (TR.codEx" & neg & " LIKE 'TRA%')"

    End Function
End Class
