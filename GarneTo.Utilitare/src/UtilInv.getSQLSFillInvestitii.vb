' Builds the text of one SQL Server query that returns a flat list of tree nodes for an
' investments window. The list holds an optional synthetic root row and the Structura rows, plus,
' when fisiere is set, rows drawn from Deviz, RaportPartial, Decont, DosarRaportare,
' ComparativInvestitii, linked Fisier records and a second copy of structure-as-deviz rows, all
' chained with UNION ALL. Every branch emits the same column list in the same order, and each
' row's codParinte points at another row's codNod, so the result reads as one parent/child node
' set. Filter fragments are computed once at the start and spliced into the branches' WHERE
' clauses: the structure code list, the TipColectie set for the window type, and the rights-based
' Nivel exclusions. Node ids from the non-Structura tables are shifted by large multipliers so
' they fall in ranges apart from plain codStructura values.
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale

Partial Public Class UtilInv
    ''' <summary>
    ''' Only returns query text and executes nothing. alegStructuraExistenta with a non-empty
    ''' codStructuraAdaugata limits branches to the listed structure codes. alegStructuraExistenta
    ''' on its own is enough to drop the root row. separatOferteContracte with oferte restricts
    ''' Structura rows by TipColectie. AfiseazaArhivaSiRecycle adds the archive and recycle
    ''' collection types in most window types. afiseazaDescriereAlternativa switches which Fisier
    ''' description column is read.
    ''' </summary>
    Public Shared Function getSQLSFillInvestitii(ByVal fisiere As Boolean, Optional ByVal separatOferteContracte As Boolean = False, _
                                                 Optional ByVal oferte As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Oferte, _
                                                 Optional ByVal cuCentralizatoare As Boolean = True, Optional ByVal alegStructuraExistenta As Boolean = False, _
                                                 Optional ByVal codStructuraAdaugata As String = "", Optional ByVal AfiseazaArhivaSiRecycle As Boolean = True, Optional ByVal afiseazaDescriereAlternativa As Boolean = False) As String
        ' These fragments stay empty unless a structure list is given, and empty strings
        ' concatenate to nothing, so the same FROM/WHERE templates below work both with and
        ' without the filter.
        Dim condInStructura As String = ""
        Dim cond As String = ""
        Dim condAnd As String = ""
        Dim condIn As String = ""
        Dim tabelaStandardBifat As String = ""
        Dim tabelaOfertaBifat As String = ""
        Dim tabelaRaportPartialBifat As String = ""
        Dim tabelaDecontBifat As String = ""
        Dim tabelaDosarRaportareBifat As String = ""
        Dim tabelaComparativBifat As String = ""
        ' If alegStructuraExistenta is set but codStructuraAdaugata is empty, no filter is built
        ' at all. The root row is still left out, because its block tests alegStructuraExistenta
        ' alone.
        If alegStructuraExistenta Then
            If Not String.IsNullOrEmpty(codStructuraAdaugata) Then
                cond = " where "
                condAnd = " and "
                Dim coduriValide As New List(Of String)
                ' Only entries that parse as Long are kept, and each is written back through
                ' ToString, so the IN list holds only plain integers. For example "12, x, 007"
                ' yields 12 and 7, and the text x is dropped.
                For Each cod As String In codStructuraAdaugata.Split(","c)
                    Dim valoareCod As Long
                    If Long.TryParse(cod.Trim(), valoareCod) Then coduriValide.Add(valoareCod.ToString())
                Next
                ' When no entry parsed, -1 keeps the IN list from being empty so the generated SQL
                ' still parses. The filter then matches only rows whose codStructura equals -1.
                If coduriValide.Count = 0 Then coduriValide.Add("-1")
                ' The same predicate is kept twice. condIn follows cond (" where ") in branches
                ' that have no other condition. condInStructura follows condAnd in the main
                ' Structura branch, which already has a WHERE.
                condIn = " codStructura in (" & String.Join(",", coduriValide) & ") "
                condInStructura = condIn

                ' Each prefix qualifies codStructura with the table of its own branch. This
                ' matters in the Fisier branch, where both Link_Structura_Fisier and Structura
                ' carry codStructura. The leading space keeps the prefix apart from the preceding
                ' where/and keyword.
                tabelaStandardBifat = " Structura."
                tabelaOfertaBifat = " Deviz."
                tabelaRaportPartialBifat = " RaportPartial."
                tabelaDecontBifat = " Decont."
                tabelaDosarRaportareBifat = " DosarRaportare."
                tabelaComparativBifat = " ComparativInvestitii."

            End If
        End If

        ' This fragment starts with " and", so it can only follow an existing WHERE condition. It
        ' is appended only to the main Structura branch.
        Dim separteOferteContracteqq As String = ""
        If separatOferteContracte Then
            separteOferteContracteqq = " and TipColectie IN ( "
            ' Each case lists the TipColectie values shown in that window, and Case Else writes -1
            ' so the IN list is never empty. For example, Contracte with AfiseazaArhivaSiRecycle
            ' False gives " and TipColectie IN ( <Contract>, <Deviz>)". With
            ' AfiseazaArhivaSiRecycle True, Arhiva and Recycle are added as well.
            Select Case oferte
                Case enum_TipFereastraInvestitii.Antemasuratoare
                    separteOferteContracteqq &= CInt(enum_TipColectie.Antemasuratoare) & ", " & CInt(enum_TipColectie.Deviz) _
                                                & IIf(AfiseazaArhivaSiRecycle, ", " & CInt(enum_TipColectie.Arhiva) & ", " & CInt(enum_TipColectie.Recycle) & ", " & CInt(enum_TipColectie.Arhiva_Antemasuratoare), "").ToString
                Case enum_TipFereastraInvestitii.Oferte
                    separteOferteContracteqq &= CInt(enum_TipColectie.Oferta) & ", " & CInt(enum_TipColectie.Deviz) & ", " & CInt(enum_TipColectie.Oferta_Deviz) _
                                                & IIf(AfiseazaArhivaSiRecycle, ", " & CInt(enum_TipColectie.Arhiva) & ", " & CInt(enum_TipColectie.Recycle) & ", " & CInt(enum_TipColectie.Arhiva_Oferte), "").ToString
                Case enum_TipFereastraInvestitii.Contracte
                    separteOferteContracteqq &= CInt(enum_TipColectie.Contract) & ", " & CInt(enum_TipColectie.Deviz) & IIf(AfiseazaArhivaSiRecycle, ", " & CInt(enum_TipColectie.Arhiva) & ", " & CInt(enum_TipColectie.Recycle), "").ToString
                Case enum_TipFereastraInvestitii.DevizGeneral
                    separteOferteContracteqq &= CInt(enum_TipColectie.Lista) & ", " & CInt(enum_TipColectie.Deviz_General_Recapitulatie) & ", " & CInt(enum_TipColectie.Deviz_Centralizator_NCS) _
                                                & IIf(AfiseazaArhivaSiRecycle, ", " & CInt(enum_TipColectie.Arhiva) & ", " & CInt(enum_TipColectie.Recycle), "").ToString
                ' This case ignores AfiseazaArhivaSiRecycle and has no Deviz entry.
                Case enum_TipFereastraInvestitii.AntemasuratoareOferteContracte
                    separteOferteContracteqq &= CInt(enum_TipColectie.Antemasuratoare) & ", " & CInt(enum_TipColectie.Oferta) & ", " & CInt(enum_TipColectie.Contract)
                Case Else
                    separteOferteContracteqq &= "-1"
            End Select
            separteOferteContracteqq &= ")"
        End If
        ' This runs whether or not separatOferteContracte is set. Without the DevizGeneral right,
        ' the two deviz-general article levels are removed from the Structura branch. The fragment
        ' starts with AND, so it chains onto the main WHERE even when the TipColectie part is
        ' empty.
        If Not clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral Then
            separteOferteContracteqq = separteOferteContracteqq & " AND Nivel<>" & CInt(Nivel.Articol_Deviz_din_Deviz_general) & " AND Nivel<>" & CInt(Nivel.Articol_Deviz_din_Deviz_general_NCS)
        End If
        ' These helpers return SQL expressions rather than values. They are pasted into the
        ' Structura SELECT list and evaluated for each row. The same image expression feeds both
        ' ImageIndex and SelectedImageIndex.
        Dim sImageIndex As String = getSQLSImageIndex()
        Dim sSelectedImageIndex As String = getSQLSImageIndex()
        Dim sColor As String = getSQLSCuloareFont("Structura")
        Dim sNivelInTree As String = getSQLSNivelInTree()

        ' AntemasuratoareOferteContracte, and any value without a case, keeps the default "Oferte"
        ' header.
        Dim sTextHeader As String = "Oferte"
        Select Case oferte
            Case enum_TipFereastraInvestitii.Oferte
                sTextHeader = "Oferte"
            Case enum_TipFereastraInvestitii.DevizGeneral
                sTextHeader = "Rapoarte Centralizatoare"
            Case enum_TipFereastraInvestitii.Antemasuratoare
                sTextHeader = "Antemasuratoare"
            Case enum_TipFereastraInvestitii.Contracte
                sTextHeader = "Contracte"
        End Select

        ' The synthetic root has codNod 0 and codParinte -1. Top-level Structura rows get
        ' codParinte 0 through the CASE below, so they hang under it. TOP 1 without ORDER BY takes
        ' TipColectie and the three flags from an unspecified Structura row, and an empty
        ' Structura table yields no root row. This block runs only when alegStructuraExistenta is
        ' False, so cond, tabelaStandardBifat and condIn are empty here and no filter applies.
        Dim sRadacina As String = ""
        If Not alegStructuraExistenta Then
            sRadacina = sRadacina & _
               "SELECT TOP 1 0 AS codNod" & vbCrLf & _
                   "       , -1 AS codParinte" & vbCrLf & _
                   "       , '' AS Simbol" & vbCrLf & _
                   "       , 999999 AS Pozitie" & vbCrLf & _
                   "       , '" & sTextHeader & "' AS Denumire " & vbCrLf & _
                   "       , 'f' AS ToolTip" & vbCrLf & _
                   "       , 'Black' AS CuloareFont " & vbCrLf & _
                   "       , -1 AS ImageIndex" & vbCrLf & _
                   "       , -1 AS SelectedImageIndex " & vbCrLf & _
                   "       , -1 AS Expanded" & vbCrLf & _
                   "       , -1 AS IsFolder" & vbCrLf & _
                   "       , -1 AS HasSubFolders" & vbCrLf & _
                   "       , " & CInt(Nivel.Structura) & " AS Nivel" & vbCrLf & _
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
                   "       , NULL AS Recapitulatie" & vbCrLf & _
                   "       , NULL AS ValoareCalculata" & vbCrLf & _
                   "       , NULL AS MaterialBeneficiar " & vbCrLf & _
                   "       , NULL AS TotalGeneral" & vbCrLf & _
                   "       , GETDATE() AS DataInceput" & vbCrLf & _
                   "       , GETDATE() AS DataSfarsit" & vbCrLf & _
                   "       , " & CInt(Nivel.Structura) & " AS NivelTree" & vbCrLf & _
                   "       , Flag_NCS" & vbCrLf & _
                   "       , Flag_Realizat" & vbCrLf & _
                   "       , Flag_Renuntat " & vbCrLf & _
                   "   FROM Structura " & cond & tabelaStandardBifat & condIn & vbCrLf & _
                   "UNION ALL "
        End If
        ' UNION ALL matches columns by position and takes their names from the first SELECT (the
        ' root row when present). Any column added here must therefore be added at the same
        ' position, with a compatible type, in the root row and in every branch below.
        Dim sFields As String = ""
        ' A NULL codParinte becomes 0, which attaches top-level structures to the root.
        ' PozitieGrid is blank for codStructura 3 and 5 and for the CategorieDeviz and
        ' Antemasuratoare levels. Every other row shows its Pozitie as text.
        sFields = sFields & _
                    "   SELECT Structura.codStructura AS codNod" & vbCrLf & _
                    "       , CASE WHEN Structura.codParinte IS NULL THEN 0 ELSE Structura.codParinte END AS codParinte" & vbCrLf & _
                    "       , Structura.Simbol" & vbCrLf & _
                    "       , Structura.Pozitie" & vbCrLf & _
                    "       , Structura.Denumire" & vbCrLf & _
                    "       , 'f' AS ToolTip" & vbCrLf & _
                    "       , " & sColor & " AS CuloareFont" & vbCrLf & _
                    "       , " & sImageIndex & " AS ImageIndex" & vbCrLf & _
                    "       , " & sSelectedImageIndex & " AS SelectedImageIndex" & vbCrLf & _
                    "       , Structura.Expanded" & vbCrLf & _
                    "       , -1 AS IsFolder" & vbCrLf & _
                    "       , -1 AS HasSubFolders" & vbCrLf & _
                    "       , Structura.Nivel" & vbCrLf & _
                    "       , Structura.TipColectie" & vbCrLf & _
                    "       , WBS, TIP_WBS" & vbCrLf & _
                    "       , WBS_Obiect" & vbCrLf & _
                    "       , WBS_Deviz" & vbCrLf & _
                    "       , Data" & vbCrLf & _
                    "       , CASE " & vbCrLf & _
                    "               WHEN codStructura IN (3,5) OR Nivel IN (" & _
                CInt(Nivel.CategorieDeviz) & ", " & CInt(Nivel.Antemasuratoare) & ") " & vbCrLf & _
                    "                   THEN '' " & vbCrLf & _
                    "               ELSE CAST(Pozitie AS varchar) " & vbCrLf & _
                    "           END AS PozitieGrid"
        ' "1=1" is always true, so every CASE below returns the ISNULL-guarded value and never the
        ' ELSE NULL branch. Replacing it with a real SQL condition would turn all value columns
        ' NULL at once for the rows that fail it.
        Dim cuvantFinal As String = "1=1"
        ' CheltDir sums the four direct cost parts and subtracts ValoareMaterialBeneficiar only
        ' when TipMaterialBeneficiar is Beneficiar. With 100+50+20+10 and a Beneficiar value of
        ' 30, that gives 180-30=150. Recapitulatie is Valoare minus that sum, plus
        ' ValoareMaterialBeneficiar only for Produs_beneficiar: 250-180+30=100. TotalGeneral adds
        ' TVA as a percent: 200 with TVA 19 gives 238. The .Trim() calls strip padding from the
        ' fragments, and the explicit " " joins keep tokens apart.
        sFields = sFields & _
                    vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(ValoareEstimata,0.0) ELSE NULL END AS ValoareEstimata" & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(ValoareEstimataMaterial,0.0) ELSE NULL END AS ValoareEstimataMaterial" & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(ValoareEstimataManopera,0.0) ELSE NULL END AS ValoareEstimataManopera" & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(ValoareEstimataUtilaj,0.0) ELSE NULL END AS ValoareEstimataUtilaj" & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(ValoareEstimataTransport,0.0) ELSE NULL END AS ValoareEstimataTransport" & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(CheltDirMaterial,0.0) ELSE NULL END AS CheltDirMaterial " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(CheltDirManopera,0.0) ELSE NULL END AS CheltDirManopera " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(CheltDirUtilaj,0.0) ELSE NULL END AS CheltDirUtilaj " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(CheltDirTransport,0.0) ELSE NULL END AS CheltDirTransport " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & "" & _
        "               THEN (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0) - ".Trim() & " " & vbCrLf & _
        "                   CASE WHEN TipMaterialBeneficiar=".Trim() & " " & CInt(enum_tipMaterialBeneficiar.Beneficiar) & _
        "                       THEN ValoareMaterialBeneficiar".Trim() & " " & _
        "                       ELSE 0".Trim() & " " & _
        "                   END".Trim() & _
        "                    )" & _
        "                ELSE NULL " & _
        "           END AS CheltDir ".Trim & " " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & _
        "               THEN ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0))+" & _
        "                   CASE WHEN TipMaterialBeneficiar=".Trim() & " " & CInt(enum_tipMaterialBeneficiar.Produs_beneficiar) & _
        "                       THEN ValoareMaterialBeneficiar".Trim() & " " & _
        "                       ELSE 0".Trim() & " " & _
        "                   END".Trim() & _
        "                ELSE NULL " & _
        "           END AS Recapitulatie " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(Valoare,0.0) ELSE NULL END AS ValoareCalculata " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN ISNULL(ValoareMaterialBeneficiar,0.0) ELSE NULL END AS MaterialBeneficiar " & vbCrLf & _
        "       , CASE WHEN " & cuvantFinal & " THEN (ISNULL(Valoare,0) * (1+ISNULL(TVA,0)/100)) ELSE NULL END AS TotalGeneral " & vbCrLf & _
        "       , DataInceput " & vbCrLf & _
        "       , DataSfarsit " & vbCrLf & _
        "       , " & sNivelInTree & " AS NivelTree" & vbCrLf & _
        "       , Flag_NCS" & vbCrLf & _
        "       , Flag_Realizat" & vbCrLf & _
        "       , Flag_Renuntat " & vbCrLf & _
        ""
        ' Children of codStructura 3 and 5 are excluded, while 3 and 5 themselves stay. Next comes
        ' the TipColectie/rights fragment, then the optional code list. For example: "where (...)
        ' and TipColectie IN (...) AND Nivel<>... and  Structura. codStructura in (12,7) ".
        sFields = sFields & _
        "   FROM Structura where (codParinte IS NULL OR (codParinte <> 5 and codParinte <> 3)) " & separteOferteContracteqq & condAnd & tabelaStandardBifat & condInStructura

        ' i is never changed from 0, so the DosarRaportare and ComparativInvestitii positions
        ' below equal their enum_nivele_simbol values.
        Dim i As Long = 0
        ' Without fisiere, the query ends after the Structura branch. Each block below puts its
        ' UNION ALL before its own SELECT, so no UNION is left dangling at the end.
        If fisiere Then
            i = 0
            Dim sUnionSection As String = "UNION ALL "
            sFields = sFields & _
            vbCrLf & _
            sUnionSection
            ' Multiplying the enum_nivele value by 10^12 puts each table's ids in a band of their
            ' own. If the enum value were 2, codDeviz 15 would become 2000000000015. Ids stay
            ' apart only while the codes are below 10^12. codParinte is the plain codStructura, so
            ' the row attaches to the matching Structura node. Here CheltDir has no beneficiar
            ' adjustment, and TotalGeneral is Valoare plus MaterialBeneficiar rather than the
            ' TVA-based formula.
            sFields = sFields & _
            vbCrLf & _
                    "   SELECT " & CLng(enum_nivele.Deviz) * 1000000000000L & "+Deviz.codDeviz AS codNod, Deviz.codStructura AS codParinte, " & vbCrLf & _
                    "       Deviz.Simbol AS Simbol, Deviz.Pozitie AS Pozitie, Deviz.Denumire, 'f' AS ToolTip,  " & vbCrLf & _
                    "       Deviz.CuloareAfisata AS CuloareFont, 23 AS ImageIndex, 23 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf & _
                    "       0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.Deviz) & " AS Nivel, TipColectie, WBS, TIP_WBS, " & vbCrLf & _
                    "       WBS_Obiect, WBS_Deviz, Data, " & vbCrLf & _
                    "       CAST(Deviz.Pozitie AS varchar) AS PozitieGrid, " & vbCrLf & _
                    "       ISNULL(ValoareEstimata,0.0) AS ValoareEstimata," & vbCrLf & _
                    "       ISNULL(ValoareEstimataMaterial,0.0) AS ValoareEstimataMaterial," & vbCrLf & _
                    "       ISNULL(ValoareEstimataManopera,0.0) AS ValoareEstimataManopera," & vbCrLf & _
                    "       ISNULL(ValoareEstimataUtilaj,0.0) AS ValoareEstimataUtilaj," & vbCrLf & _
                    "       ISNULL(ValoareEstimataTransport,0.0) AS ValoareEstimataTransport," & vbCrLf & _
                    "       ISNULL(CheltDirMaterial,0.0) AS CheltDirMaterial," & vbCrLf & _
                    "       ISNULL(CheltDirManopera,0.0) AS CheltDirManopera," & vbCrLf & _
                    "       ISNULL(CheltDirUtilaj,0.0) AS CheltDirUtilaj," & vbCrLf & _
                    "       ISNULL(CheltDirTransport,0.0) AS CheltDirTransport," & vbCrLf & _
                    "       (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf & _
                    "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS CheltDir," & vbCrLf & _
                    "       ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf & _
                    "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS Recapitulatie," & vbCrLf & _
                    "       ISNULL(Valoare,0.0) AS ValoareCalculata," & vbCrLf & _
                    "       ISNULL(ValoareMaterialBeneficiar,0.0) AS MaterialBeneficiar," & vbCrLf & _
                    "       (ISNULL(Valoare,0) + ISNULL(ValoareMaterialBeneficiar,0)) AS TotalGeneral, " & vbCrLf & _
                    "       DataInceput, DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                    "       NULL AS Flag_NCS, NULL AS Flag_Realizat, NULL AS Flag_Renuntat  " & vbCrLf & _
                    "   FROM Deviz " & cond & tabelaOfertaBifat & condIn

            sFields = sFields & _
            vbCrLf & _
            sUnionSection
            ' Structura rows with Nivel Structura_Deviz are emitted a second time, as their own
            ' child: codParinte is the row's codStructura and codNod is shifted by the
            ' enum_nivele.Structura band. Unlike the main branch, this branch does not apply the
            ' TipColectie set, the rights exclusion or the 3/5 exclusion. It applies only the
            ' optional code list.
            sFields = sFields & _
            vbCrLf & _
                    "   SELECT " & CLng(enum_nivele.Structura) * 1000000000000L & "+Structura.codStructura AS codNod, Structura.codStructura AS codParinte, " & vbCrLf & _
                    "       Structura.Simbol AS Simbol, Structura.Pozitie AS Pozitie, Structura.Denumire, 'f' AS ToolTip,  " & vbCrLf & _
                    "       Structura.CuloareAfisata AS CuloareFont, 22 AS ImageIndex, 22 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf & _
                    "       0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.Structura_pentru_devize) & " AS Nivel, TipColectie, WBS, TIP_WBS, " & vbCrLf & _
                    "       WBS_Obiect, WBS_Deviz, Data, " & vbCrLf & _
                    "       CAST(Structura.Pozitie AS varchar) AS PozitieGrid, " & vbCrLf & _
                    "       ISNULL(ValoareEstimata,0.0) AS ValoareEstimata," & vbCrLf & _
                    "       ISNULL(ValoareEstimataMaterial,0.0) AS ValoareEstimataMaterial," & vbCrLf & _
                    "       ISNULL(ValoareEstimataManopera,0.0) AS ValoareEstimataManopera," & vbCrLf & _
                    "       ISNULL(ValoareEstimataUtilaj,0.0) AS ValoareEstimataUtilaj," & vbCrLf & _
                    "       ISNULL(ValoareEstimataTransport,0.0) AS ValoareEstimataTransport," & vbCrLf & _
                    "       ISNULL(CheltDirMaterial,0.0) AS CheltDirMaterial," & vbCrLf & _
                    "       ISNULL(CheltDirManopera,0.0) AS CheltDirManopera," & vbCrLf & _
                    "       ISNULL(CheltDirUtilaj,0.0) AS CheltDirUtilaj," & vbCrLf & _
                    "       ISNULL(CheltDirTransport,0.0) AS CheltDirTransport," & vbCrLf & _
                    "       (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf & _
                    "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS CheltDir," & vbCrLf & _
                    "       ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf & _
                    "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS Recapitulatie," & vbCrLf & _
                    "       ISNULL(Valoare,0.0) AS ValoareCalculata," & vbCrLf & _
                    "       ISNULL(ValoareMaterialBeneficiar,0.0) AS MaterialBeneficiar," & vbCrLf & _
                    "       (ISNULL(Valoare,0) + ISNULL(ValoareMaterialBeneficiar,0)) AS TotalGeneral, " & vbCrLf & _
                    "       DataInceput, DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                    "       Flag_NCS, Flag_Realizat, Flag_Renuntat  " & vbCrLf & _
                    "   FROM Structura " & vbCrLf & _
                    "   WHERE Nivel=" & CInt(Nivel.Structura_Deviz) & " " & condAnd & tabelaStandardBifat & condIn

            sFields = sFields & _
            vbCrLf & _
            sUnionSection
            ' Partial-report rows carry constant Simbol, Pozitie and PozitieGrid of 1 and a fixed
            ' red font. All value columns are NULL and GETDATE() fills both date columns, which
            ' keeps the column list aligned with the Structura branches.
            sFields = sFields & _
            vbCrLf & _
                    "   SELECT " & CLng(enum_nivele.RaportPartial) * 1000000000000L & "+RaportPartial.codRaportPartial AS codNod, RaportPartial.codStructura AS codParinte, " & vbCrLf & _
                    "       '1' AS Simbol, 1 AS Pozitie, RaportPartial.Denumire, 'f' AS ToolTip,  " & vbCrLf & _
                    "       'Red' AS CuloareFont, 25 AS ImageIndex, 25 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf & _
                    "       0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.RaportPartial) & " AS Nivel, 0 as TipColectie, '' as WBS, " & vbCrLf & _
                    "       0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf & _
                    "       '1' AS PozitieGrid, NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf & _
                    "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf & _
                    "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf & _
                    "       NULL AS TotalGeneral, " & vbCrLf & _
                    "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                    "       NULL AS Flag_NCS, NULL AS Flag_Realizat, NULL AS Flag_Renuntat  " & vbCrLf & _
                    "   FROM RaportPartial " & cond & tabelaRaportPartialBifat & condIn

            sFields = sFields & _
            vbCrLf & _
            sUnionSection
            ' Decont rows follow the same constant pattern as the partial reports, using 2 for
            ' Simbol, Pozitie and PozitieGrid and a fixed maroon font.
            sFields = sFields & _
            vbCrLf & _
                    "   SELECT " & CLng(enum_nivele.Decont) * 1000000000000L & "+Decont.codDecont AS codNod, Decont.codStructura AS codParinte, " & vbCrLf & _
                    "       '2' AS Simbol, 2 AS Pozitie, Decont.Denumire, 'f' AS ToolTip,  " & vbCrLf & _
                    "       'Maroon' AS CuloareFont, 24 AS ImageIndex, 24 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf & _
                    "       0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.Decont) & " AS Nivel, 0 as TipColectie, '' as WBS, " & vbCrLf & _
                    "       0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf & _
                    "       '2' AS PozitieGrid, NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf & _
                    "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf & _
                    "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf & _
                    "       NULL AS TotalGeneral, " & vbCrLf & _
                    "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                    "       NULL AS Flag_NCS, NULL AS Flag_Realizat, NULL AS Flag_Renuntat  " & vbCrLf & _
                    "   FROM Decont " & cond & tabelaDecontBifat & condIn

            sFields = sFields & _
            vbCrLf & _
            "UNION ALL"
            ' Pozitie and PozitieGrid come from the enum_nivele_simbol value plus i, and the font
            ' colour is read from the DosarRaportare row itself. Simbol is the constant '3'.
            sFields = sFields & _
            vbCrLf & _
                    "   SELECT " & CLng(enum_nivele.DosarRaportare) * 1000000000000L & "+DosarRaportare.codDosarRaportare AS codNod, DosarRaportare.codStructura AS codParinte, " & vbCrLf & _
                    "       '3' AS Simbol, " & CStr(i + CInt(enum_nivele_simbol.DosarRaportare)) & " AS Pozitie, DosarRaportare.Denumire, 'f' AS ToolTip,  " & vbCrLf & _
                    "       DosarRaportare.CuloareFont AS CuloareFont, 26 AS ImageIndex, 26 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf & _
                    "       0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.DosarRaportare) & " AS Nivel, 0 as TipColectie, '' as WBS, 0 as TIP_WBS, " & vbCrLf & _
                    "       0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf & _
                    "       '" & CStr(i + CInt(enum_nivele_simbol.DosarRaportare)) & "'  AS PozitieGrid, NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf & _
                    "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf & _
                    "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf & _
                    "       NULL AS TotalGeneral, " & vbCrLf & _
                    "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                    "       NULL AS Flag_NCS, NULL AS Flag_Realizat, NULL AS Flag_Renuntat  " & vbCrLf & _
                    "   FROM DosarRaportare" & cond & tabelaDosarRaportareBifat & condIn

            sFields = sFields & _
            vbCrLf & _
            sUnionSection
            ' Comparison rows take their id from codComparativ in the ComparativInvestitii band.
            ' They share Simbol '3' with DosarRaportare rows but get their own enum_nivele_simbol
            ' position.
            sFields = sFields & _
            vbCrLf & _
                    "   SELECT " & CLng(enum_nivele.ComparativInvestitii) * 1000000000000L & "+ComparativInvestitii.codComparativ AS codNod, ComparativInvestitii.codStructura AS codParinte, " & vbCrLf & _
                    "       '3' AS Simbol, " & CStr(i + CInt(enum_nivele_simbol.ComparativInvestitii)) & " AS Pozitie, ComparativInvestitii.Denumire, 'f' AS ToolTip,  " & vbCrLf & _
                    "       'Magenta' AS CuloareFont, 38 AS ImageIndex, 38 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf & _
                    "       0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.Comparativ) & " AS Nivel, 0 as TipColectie, '' as WBS, 0 as TIP_WBS, " & vbCrLf & _
                    "       0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf & _
                    "       '" & CStr(i + CInt(enum_nivele_simbol.ComparativInvestitii)) & "'  AS PozitieGrid, NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf & _
                    "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf & _
                    "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf & _
                    "       NULL AS TotalGeneral, " & vbCrLf & _
                    "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                    "       NULL AS Flag_NCS, NULL AS Flag_Realizat, NULL AS Flag_Renuntat  " & vbCrLf & _
                    "   FROM ComparativInvestitii" & cond & tabelaComparativBifat & condIn
            sFields = sFields & _
            vbCrLf & _
            sUnionSection
            ' The suffix applies only to file codes in the listed set; any other file gets ''. For
            ' a listed file, the suffix depends on the Nivel of the structure the file is linked
            ' to. The explicit WHEN values are tested first, and only unmatched levels reach the
            ' BETWEEN range for 'co'. For example, a listed file linked to a Proiect-level
            ' structure gets 'cp', so its Simbol is the file name followed by cp.
            Dim posFisier As String = _
            "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,54)) THEN" & _
            vbCrLf & _
            "               CASE Structura.Nivel" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.Proiect).ToString() & " THEN 'cp'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.Rubrica_Externa_Structura_Deviz).ToString() & " THEN ''" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.Rubrica_Externa_Structura_Deviz_Copie).ToString() & " THEN ''" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_NCS).ToString() & " THEN 'ncs'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_NCS_copie).ToString() & " THEN 'ncs'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_NCRia_Realizat).ToString() & " THEN 'nr'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_NCRia_Realizat_copie).ToString() & " THEN 'nr'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_NCRia).ToString() & " THEN 'r'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_NCRia_copie).ToString() & " THEN 'r'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_Realizat).ToString() & " THEN 'rr'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_Realizat_copie).ToString() & " THEN 'rr'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_Renuntat).ToString() & " THEN 'sp'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.RaportPartial_Renuntat_copie).ToString() & " THEN 'sp'" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.Oferta).ToString() & " THEN ''" & vbCrLf & _
            "                   ELSE " & "CASE WHEN Structura.Nivel BETWEEN " & CInt(Nivel.Obiect).ToString() & " AND " & CInt(Nivel.Obiect_UltimulNivel).ToString() & vbCrLf & _
            "                           THEN 'co' ELSE '' END" & vbCrLf & _
            "               END" & vbCrLf & _
            "               ELSE ''" & vbCrLf & _
            "           END"
            ' The tooltip list holds two more codes (44, 45) than the suffix list, and those two
            ' get the word "din" instead of "cumulat". So code 44 linked to a Proiect node adds "
            ' - din proiect", while code 4 adds " - cumulat proiect". Levels outside Proiect and
            ' the Obiect range add nothing.
            Dim posFisierTooltip As String = _
            "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,44,45,54)) THEN" & _
            vbCrLf & _
            "               CASE Structura.Nivel" & vbCrLf & _
            "                   WHEN " & CInt(Nivel.Proiect).ToString() & " THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,54) THEN 'cumulat' ELSE 'din' END + ' proiect'" & vbCrLf & _
            "                   ELSE " & "CASE WHEN Structura.Nivel BETWEEN " & CInt(Nivel.Obiect).ToString() & " AND " & CInt(Nivel.Obiect_UltimulNivel).ToString() & vbCrLf & _
            "                       THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,54) THEN 'cumulat' ELSE 'din' END + ' obiect' ELSE '' END" & vbCrLf & _
            "               END" & vbCrLf & _
            "               ELSE ''" & vbCrLf & _
            "           END "

            ' The suffix is glued onto the column name, so the query reads either Fisier.Descriere
            ' or Fisier.DescriereAlternativa. The choice affects both Denumire and ToolTip.
            Dim sAlternativaDescription As String
            If afiseazaDescriereAlternativa Then
                sAlternativaDescription = "Alternativa"
            Else
                sAlternativaDescription = String.Empty
            End If

            ' The id multiplier is 10^4*10^8*10^5 = 10^17, so codFisier 4 linked to codStructura
            ' 12 gives 400000000000000012. The id is unique per file/structure link, and the same
            ' file can appear under several structures. Pozitie+10000 sorts files after siblings
            ' whose Pozitie is below 10000. Denumire combines name, suffix, description and
            ' tooltip suffix: "Name" + 'cp' + ' - ' + description + ' - cumulat proiect'.
            sFields = sFields & _
            vbCrLf & _
                        "   SELECT (Fisier.codFisier)*" & CLng(10000.0 * 100000000.0 * 100000.0) & "+Link_Structura_Fisier.codStructura AS codNod,  " & vbCrLf & _
                        "       Link_Structura_Fisier.codStructura AS codParinte, " & vbCrLf & _
                        "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & posFisier & " AS Simbol, Fisier.Pozitie+10000 AS Pozitie, " & vbCrLf & _
                        "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & posFisier & "+' - '+CAST(Fisier.Descriere" & sAlternativaDescription & " AS VARCHAR(MAX))+" & posFisierTooltip & " as Denumire, " & vbCrLf & _
                        "       Fisier.Descriere" & sAlternativaDescription & " AS ToolTip, 'Green' AS CuloareFont,  " & vbCrLf & _
                        "       21 AS ImageIndex, 21 AS SelectedImageIndex, 0 AS Expanded, 0 AS IsFolder, 0 AS HasSubFolders, " & CInt(Nivel.Fisier) & " AS Nivel, " & vbCrLf & _
                        "       0 as TipColectie, '' as WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data , " & vbCrLf & _
                        "       '' AS PozitieGrid, NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf & _
                        "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf & _
                        "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf & _
                        "       NULL AS TotalGeneral, " & vbCrLf & _
                        "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL AS NivelTree,  " & vbCrLf & _
                        "       NULL AS Flag_NCS, NULL AS Flag_Realizat, NULL AS Flag_Renuntat  " & vbCrLf & _
                        "   FROM Fisier " & vbCrLf & _
                        "       INNER JOIN Link_Structura_Fisier ON Fisier.codFisier=Link_Structura_Fisier.codFisier " & vbCrLf & _
                        "       INNER JOIN Structura ON Link_Structura_Fisier.codStructura=Structura.codStructura" & cond & tabelaStandardBifat & condIn & _
                        vbCrLf
        End If

        ' sRadacina ends with "UNION ALL " and sFields starts with a SELECT, so the two parts join
        ' directly. The root row comes first.
        Return sRadacina & sFields
    End Function

End Class
