' Builds, but does not run, a SQL Server query that flattens several tables into one tree-shaped
' row set, and returns it as text. Each row carries the same columns: node key, parent key, label,
' position, colour, image index, level and cost figures. First come an optional synthetic root row
' and the Structura rows, which can be narrowed by a list of chosen structure codes, by a
' collection-type filter for the window kind and by the user's rights. When files are requested,
' branches for Deviz, RaportPartial, Decont, DosarRaportare and linked Fisier rows are appended.
' Each appended branch hangs its rows under the owning structure through codParinte. Apart from
' reading the current rights object, the method depends only on its arguments.
Imports GarneTo.FormatareControale
Imports GarneTo.FormatareControale.clsFormatareGrafica
Imports GarneTo.Utilitare
Imports GarneTo.PMClase.Constante

Partial Public Class updateDBClient

    ''' <summary>
    ''' Every branch joined with UNION ALL must list the same columns in the same order. A column
    ''' added to one SELECT must therefore be added, with a NULL or constant if needed, to every
    ''' other branch. The filter pieces declared below are concatenated into several branches, so
    ''' their leading and trailing spaces matter.
    ''' </summary>
    Public Shared Function getSQLSFillInvestitii_panaLaVersiunea_115(ByVal fisiere As Boolean,
                         Optional ByVal separatOferteContracte As Boolean = False,
                         Optional ByVal oferte As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Oferte,
                         Optional ByVal cuCentralizatoare As Boolean = True,
                         Optional ByVal alegStructuraExistenta As Boolean = False,
                         Optional ByVal codStructuraAdaugata As String = "",
                         Optional ByVal AfiseazaArhivaSiRecycle As Boolean = True) As String

        Dim sql As String
        Dim sqlNod As String
        ' These pieces stay empty unless a structure restriction is requested. While empty, every
        ' concatenation that uses them adds nothing, and each branch keeps its unfiltered form.
        Dim condWhere As String = ""
        Dim condAnd As String = ""
        Dim tip As String = ""
        Dim condWWithAlias As String = ""
        ' Alias prefixes qualify the codStructura test with the table name of the branch it is
        ' appended to, one prefix per source table.
        Dim sSSursaAlias As String = ""
        Dim dSursaAlias As String = ""
        Dim sRPSursaAlias As String = ""
        Dim dDSursaAlias As String = ""
        Dim drSursaAlias As String = ""
        Dim fisLogo As String
        Dim pozitieFisier As Long

        ' Both conditions are needed: choosing an existing structure with an empty code list
        ' leaves every branch unfiltered. Each comma-separated piece is trimmed and parsed as
        ' Long, and pieces that fail are dropped, so only digits reach the IN list. For example,
        ' "12, 7,x" becomes "12,7".
        If alegStructuraExistenta AndAlso Not String.IsNullOrEmpty(codStructuraAdaugata) Then
            Dim coduri As New List(Of String)
            For Each cod As String In codStructuraAdaugata.Split(","c)
                Dim valoareCod As Long
                If Long.TryParse(cod.Trim, valoareCod) Then coduri.Add(valoareCod.ToString)
            Next
            codStructuraAdaugata = String.Join(",", coduri)

            ' condWhere serves branches that have no WHERE of their own. condAnd serves the two
            ' Structura branches, which already have one.
            condWhere = " where "
            condAnd = " and "
            tip = " codStructura in (" & codStructuraAdaugata & ") "

            ' Same text as tip. The main Structura branch uses this copy, after condAnd and the
            ' Structura alias.
            condWWithAlias = " codStructura in (" & codStructuraAdaugata & ") "

            sSSursaAlias = " Structura."
            dSursaAlias = " Deviz."
            sRPSursaAlias = " RaportPartial."
            dDSursaAlias = " Decont."
            drSursaAlias = " DosarRaportare."

        End If

        ' Appended only to the main Structura branch, right after its WHERE clause. That is why
        ' every piece starts with "and". Deviz, file and other child rows are not filtered by
        ' collection type.
        Dim conditieSuplimentarTip As String = ""

        If separatOferteContracte Then
            conditieSuplimentarTip = " and TipColectie IN ( "
            ' Builds the TipColectie list for the window kind. For example, Oferte with archive
            ' shown gives IN ( tcOferte, tcContracteProiectare, tcFaraOfertaCorespondenta,
            ' tcArhiva, tcRecycleBin, 12 ), each enum written as its number. IIf returns Object,
            ' hence the ToString.
            Select Case oferte
                Case enum_TipFereastraInvestitii.AntemasuratoriAchizitieProiectare
                    conditieSuplimentarTip &= enum_TipColectieFereastra.tcAntemasuratori & ", " & enum_TipColectieFereastra.tcContracteProiectare &
                    IIf(AfiseazaArhivaSiRecycle, ", " & enum_TipColectieFereastra.tcArhiva & ", " & enum_TipColectieFereastra.tcRecycleBin & ", 13", "").ToString
                Case enum_TipFereastraInvestitii.Oferte
                    conditieSuplimentarTip &= enum_TipColectieFereastra.tcOferte & ", " & enum_TipColectieFereastra.tcContracteProiectare & ", " & enum_TipColectieFereastra.tcFaraOfertaCorespondenta &
                    IIf(AfiseazaArhivaSiRecycle, ", " & enum_TipColectieFereastra.tcArhiva & ", " & enum_TipColectieFereastra.tcRecycleBin & ", 12", "").ToString
                Case enum_TipFereastraInvestitii.VectoriDeviz
                    conditieSuplimentarTip &= enum_TipColectieFereastra.tcContracteExecutie & ", " & enum_TipColectieFereastra.tcContracteProiectare &
                    IIf(AfiseazaArhivaSiRecycle, ", " & enum_TipColectieFereastra.tcArhiva & ", " & enum_TipColectieFereastra.tcRecycleBin, "").ToString
                Case enum_TipFereastraInvestitii.RapoarteCentralizatoare
                    conditieSuplimentarTip &= enum_TipColectieFereastra.tcDeviz & ", " & enum_TipColectieFereastra.tcDevizVersiuneImbunatatita & ", " & enum_TipColectieFereastra.tcDevizVersiuneSimulare &
                    IIf(AfiseazaArhivaSiRecycle, ", " & enum_TipColectieFereastra.tcArhiva & ", " & enum_TipColectieFereastra.tcRecycleBin, "").ToString
            End Select
            ' Closes the IN list opened above. It runs after whichever case was taken.
            conditieSuplimentarTip &= ")"
        End If
        ' Checked on every call, whether or not the type filter was built. Users without the
        ' DevizGeneral right lose the Structura rows whose Nivel equals dg or db.
        If Not clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral Then
            conditieSuplimentarTip &= " AND Nivel<>" & enum_nivelStructura.dg &
                                      " AND Nivel<>" & enum_nivelStructura.db
        End If

        ' Image index chosen from the structure level. The selected image is this value plus one.
        ' For example, Nivel 1003 gives ImageIndex 10 and SelectedImageIndex 11. Unlisted levels
        ' below o get 0, and all other unlisted levels get 4.
        sqlNod = "(CASE Nivel " &
                 " WHEN " & enum_nivelStructura.o & " THEN 2" &
                 " WHEN 1001 THEN 6" &
                 " WHEN 1002 THEN 8" &
                 " WHEN 1009 THEN 8" &
                 " WHEN 1003 THEN 10" &
                 " WHEN " & enum_nivelStructura.dg & " THEN 12" &
                 " WHEN " & enum_nivelStructura.db & " THEN 36" &
                 " WHEN 1005 THEN 6" &
                 " WHEN 1008 THEN 14" &
                 " ELSE (CASE WHEN Nivel<" & enum_nivelStructura.o & " THEN 0 ELSE 4 END) END)"


        ' Label for the synthetic root row. It defaults to "Oferte" when the window kind matches
        ' none of the cases, and it is pasted into a SQL literal, so it must stay free of quotes.
        Dim denCapitol As String = "Oferte"
        Select Case oferte
            Case enum_TipFereastraInvestitii.Oferte
                denCapitol = "Oferte"
            Case enum_TipFereastraInvestitii.RapoarteCentralizatoare
                denCapitol = "Rapoarte Centralizatoare"
            Case enum_TipFereastraInvestitii.AntemasuratoriAchizitieProiectare
                denCapitol = "Antemasuratoare"
            Case enum_TipFereastraInvestitii.VectoriDeviz
                denCapitol = "Contracte"
        End Select


        sql = ""
        ' The root row exists only when no existing structure is chosen. In that case condWhere,
        ' the alias and tip are all empty, so it reads TOP 1 from unfiltered Structura. Its codNod
        ' 0 is the parent that top-level structures get below, its codParinte -1 marks it as the
        ' tree root, and Pozitie 999999 is its position.
        If Not alegStructuraExistenta Then
            sql &= "SELECT TOP 1 0 AS codNod, -1 AS codParinte, '' AS Simbol, 999999 AS Pozitie, '" & denCapitol & "' AS Denumire, " & vbCrLf &
                  "       'f' AS ToolTip, 'Black' AS CuloareFont, " & vbCrLf &
                  "       -1 AS ImageIndex, -1 AS SelectedImageIndex, " & vbCrLf &
                  "       -1 AS Expanded, -1 AS IsFolder, -1 AS HasSubFolders, 0 AS Nivel, TipColectie, " & vbCrLf &
                  "       '' as WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                  "       '' AS PozitieGrid, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                  "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                  "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                  "       NULL AS TotalGeneral, " & vbCrLf &
                  "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit " & vbCrLf &
                  "   FROM Structura " & condWhere & sSSursaAlias & tip & vbCrLf &
                  "UNION ALL "
        End If

        ' A NULL codParinte becomes 0 so top-level structures attach to the root row. Children of
        ' structures 3 and 5 are excluded, and those two codes or levels 1501/1600 get a blank
        ' PozitieGrid. Cost columns are filled only for Nivel 1001, with NULLs counted as 0. For
        ' example, direct costs of 100, 50, 0 and NULL with Valoare 200 and MaterialBeneficiar 30
        ' give CheltDir 150, Recapitulatie 50 and TotalGeneral 230.
        sql &= "   SELECT Structura.codStructura AS codNod,  " & vbCrLf &
               "       CASE WHEN Structura.codParinte IS NULL THEN 0 ELSE Structura.codParinte END AS codParinte,  " & vbCrLf &
               "       Structura.Simbol, Structura.Pozitie, Structura.Denumire, 'f' AS ToolTip, Structura.CuloareAfisata AS CuloareFont, " & vbCrLf &
               "       " & sqlNod & " AS ImageIndex, " & sqlNod & "+1 AS SelectedImageIndex, " & vbCrLf &
               "       Structura.Expanded, -1 AS IsFolder, -1 AS HasSubFolders, Structura.Nivel, Structura.TipColectie, WBS, TIP_WBS, WBS_Obiect, WBS_Deviz, Data , " & vbCrLf &
               "       CASE " & vbCrLf &
               "           WHEN codStructura IN (3,5) OR Nivel IN (1501, 1600) THEN '' " & vbCrLf &
               "           ELSE CAST(Pozitie AS varchar) " & vbCrLf &
               "       END AS PozitieGrid, " & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(ValoareEstimataMaterial,0.0) ELSE NULL END AS ValoareEstimataMaterial," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(ValoareEstimataManopera,0.0) ELSE NULL END AS ValoareEstimataManopera," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(ValoareEstimataUtilaj,0.0) ELSE NULL END AS ValoareEstimataUtilaj," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(ValoareEstimataTransport,0.0) ELSE NULL END AS ValoareEstimataTransport," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(CheltDirMaterial,0.0) ELSE NULL END AS CheltDirMaterial," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(CheltDirManopera,0.0) ELSE NULL END AS CheltDirManopera," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(CheltDirUtilaj,0.0) ELSE NULL END AS CheltDirUtilaj," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(CheltDirTransport,0.0) ELSE NULL END AS CheltDirTransport," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf &
                   "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) ELSE NULL END AS CheltDir," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf &
                   "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) ELSE NULL END AS Recapitulatie," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(Valoare,0.0) ELSE NULL END AS ValoareCalculata," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN ISNULL(MaterialBeneficiar,0.0) ELSE NULL END AS MaterialBeneficiar," & vbCrLf &
               "       CASE WHEN Nivel = 1001 THEN (ISNULL(Valoare,0) + ISNULL(MaterialBeneficiar,0)) ELSE NULL END AS TotalGeneral, " & vbCrLf &
               "       DataInceput, DataSfarsit" & vbCrLf &
               "   FROM Structura where (codParinte IS NULL OR (codParinte <> 5 and codParinte <> 3)) " & conditieSuplimentarTip & condAnd & sSSursaAlias & condWWithAlias

        ' For each child kind below, codNod is that table's key plus the kind's enum_simbolTip
        ' value. codParinte is the owning codStructura, so the row appears under that structure
        ' node.
        If fisiere Then
            ' Never changed afterwards, so every reporting-folder row below gets position 4000.
            pozitieFisier = 0
            sql &= vbCrLf &
              "UNION ALL "

            ' Deviz rows take level 2001 and image 23. Unlike structure rows, they carry cost
            ' figures on every row, computed with the same NULL-as-zero formulas.
            sql &= vbCrLf &
                  "   SELECT " & enum_simbolTip.Deviz & "+Deviz.codDeviz AS codNod, Deviz.codStructura AS codParinte, " & vbCrLf &
                  "       Deviz.Simbol AS Simbol, Deviz.Pozitie AS Pozitie, Deviz.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                  "       Deviz.CuloareAfisata AS CuloareFont, 23 AS ImageIndex, 23 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                  "       0 AS IsFolder, 0 AS HasSubFolders, 2001 AS Nivel, TipColectie, WBS, TIP_WBS, " & vbCrLf &
                  "       WBS_Obiect, WBS_Deviz, Data, " & vbCrLf &
                  "       CAST(Deviz.Pozitie AS varchar) AS PozitieGrid, " & vbCrLf &
                  "       ISNULL(ValoareEstimataMaterial,0.0) AS ValoareEstimataMaterial," & vbCrLf &
                  "       ISNULL(ValoareEstimataManopera,0.0) AS ValoareEstimataManopera," & vbCrLf &
                  "       ISNULL(ValoareEstimataUtilaj,0.0) AS ValoareEstimataUtilaj," & vbCrLf &
                  "       ISNULL(ValoareEstimataTransport,0.0) AS ValoareEstimataTransport," & vbCrLf &
                  "       ISNULL(CheltDirMaterial,0.0) AS CheltDirMaterial," & vbCrLf &
                  "       ISNULL(CheltDirManopera,0.0) AS CheltDirManopera," & vbCrLf &
                  "       ISNULL(CheltDirUtilaj,0.0) AS CheltDirUtilaj," & vbCrLf &
                  "       ISNULL(CheltDirTransport,0.0) AS CheltDirTransport," & vbCrLf &
                  "       (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf &
                        "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS CheltDir," & vbCrLf &
                  "       ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf &
                        "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS Recapitulatie," & vbCrLf &
                  "       ISNULL(Valoare,0.0) AS ValoareCalculata," & vbCrLf &
                  "       ISNULL(MaterialBeneficiar,0.0) AS MaterialBeneficiar," & vbCrLf &
                  "       (ISNULL(Valoare,0) + ISNULL(MaterialBeneficiar,0)) AS TotalGeneral, " & vbCrLf &
                  "       DataInceput, DataSfarsit " & vbCrLf &
                  "   FROM Deviz " & condWhere & dSursaAlias & tip

            sql &= vbCrLf &
              "UNION ALL "
            ' Each structure at level 1008 also appears as its own child at level 2004 with image
            ' 22. For example, codStructura 57 yields node 12000000000000057 under node 57. The
            ' restriction is joined with condAnd because this SELECT already has a WHERE.
            sql &= vbCrLf &
              "   SELECT 12000000000000000+Structura.codStructura AS codNod, Structura.codStructura AS codParinte, " & vbCrLf &
              "       Structura.Simbol AS Simbol, Structura.Pozitie AS Pozitie, Structura.Denumire, 'f' AS ToolTip,  " & vbCrLf &
              "       Structura.CuloareAfisata AS CuloareFont, 22 AS ImageIndex, 22 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
              "       0 AS IsFolder, 0 AS HasSubFolders, 2004 AS Nivel, TipColectie, WBS, TIP_WBS, " & vbCrLf &
              "       WBS_Obiect, WBS_Deviz, Data, " & vbCrLf &
              "       CAST(Structura.Pozitie AS varchar) AS PozitieGrid, " & vbCrLf &
              "       ISNULL(ValoareEstimataMaterial,0.0) AS ValoareEstimataMaterial," & vbCrLf &
              "       ISNULL(ValoareEstimataManopera,0.0) AS ValoareEstimataManopera," & vbCrLf &
              "       ISNULL(ValoareEstimataUtilaj,0.0) AS ValoareEstimataUtilaj," & vbCrLf &
              "       ISNULL(ValoareEstimataTransport,0.0) AS ValoareEstimataTransport," & vbCrLf &
              "       ISNULL(CheltDirMaterial,0.0) AS CheltDirMaterial," & vbCrLf &
              "       ISNULL(CheltDirManopera,0.0) AS CheltDirManopera," & vbCrLf &
              "       ISNULL(CheltDirUtilaj,0.0) AS CheltDirUtilaj," & vbCrLf &
              "       ISNULL(CheltDirTransport,0.0) AS CheltDirTransport," & vbCrLf &
              "       (ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf &
                    "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS CheltDir," & vbCrLf &
              "       ISNULL(Valoare,0.0)-(ISNULL(CheltDirMaterial,0) + ISNULL(CheltDirManopera,0) + " & vbCrLf &
                    "           IsNULL(CheltDirUtilaj,0) + ISNULL(CheltDirTransport,0)) AS Recapitulatie," & vbCrLf &
              "       ISNULL(Valoare,0.0) AS ValoareCalculata," & vbCrLf &
              "       ISNULL(MaterialBeneficiar,0.0) AS MaterialBeneficiar," & vbCrLf &
              "       (ISNULL(Valoare,0) + ISNULL(MaterialBeneficiar,0)) AS TotalGeneral, " & vbCrLf &
              "       DataInceput, DataSfarsit " & vbCrLf &
              "   FROM Structura " & vbCrLf &
              "   WHERE Nivel=1008 " & condAnd & sSSursaAlias & tip

            sql &= vbCrLf &
              "UNION ALL "
            ' Partial reports appear with fixed symbol and position 1, red text, image 25 and
            ' level 2003. Their collection, WBS and cost columns are constants or NULL, only to
            ' keep the UNION column shape.
            sql &= vbCrLf &
                  "   SELECT " & enum_simbolTip.RapoartePartiale & "+RaportPartial.codRaportPartial AS codNod, RaportPartial.codStructura AS codParinte, " & vbCrLf &
                  "       '1' AS Simbol, 1 AS Pozitie, RaportPartial.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                  "       'Red' AS CuloareFont, 25 AS ImageIndex, 25 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                  "       0 AS IsFolder, 0 AS HasSubFolders, 2003 AS Nivel, 0 as TipColectie, '' as WBS, " & vbCrLf &
                  "       0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                  "       '1' AS PozitieGrid, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                  "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                  "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                  "       NULL AS TotalGeneral, " & vbCrLf &
                  "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit " & vbCrLf &
                  "   FROM RaportPartial " & condWhere & sRPSursaAlias & tip


            sql &= vbCrLf &
              "UNION ALL "
            ' Settlements follow the same pattern with symbol and position 2, maroon text, image
            ' 24 and level 2002.
            sql &= vbCrLf &
                  "   SELECT " & enum_simbolTip.Deconturi & "+Decont.codDecont AS codNod, Decont.codStructura AS codParinte, " & vbCrLf &
                  "       '2' AS Simbol, 2 AS Pozitie, Decont.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                  "       'Maroon' AS CuloareFont, 24 AS ImageIndex, 24 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                  "       0 AS IsFolder, 0 AS HasSubFolders, 2002 AS Nivel, 0 as TipColectie, '' as WBS, " & vbCrLf &
                  "       0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                  "       '2' AS PozitieGrid, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                  "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                  "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                  "       NULL AS TotalGeneral, " & vbCrLf &
                  "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit " & vbCrLf &
                  "   FROM Decont " & condWhere & dDSursaAlias & tip
            ' There is no trailing space here, but the line break added next keeps the keyword
            ' apart from SELECT.
            sql &= vbCrLf &
              "UNION ALL"
            ' Reporting folders take level 3001 and image 26, with their own stored font colour.
            ' The position value is written twice: once as a number and once as the quoted
            ' PozitieGrid text.
            sql &= vbCrLf &
                  "   SELECT " & enum_simbolTip.DosareRaportare & "+DosarRaportare.codDosarRaportare AS codNod, DosarRaportare.codStructura AS codParinte, " & vbCrLf &
                  "       '3' AS Simbol, " & pozitieFisier + 4000 & " AS Pozitie, DosarRaportare.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                  "       DosarRaportare.CuloareFont AS CuloareFont, 26 AS ImageIndex, 26 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                  "       0 AS IsFolder, 0 AS HasSubFolders, 3001 AS Nivel, 0 as TipColectie, '' as WBS, 0 as TIP_WBS, " & vbCrLf &
                  "       0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                  "       '" & pozitieFisier + 4000 & "'  AS PozitieGrid, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                  "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                  "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                  "       NULL AS TotalGeneral, " & vbCrLf &
                  "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit " & vbCrLf &
                  "   FROM DosarRaportare" & condWhere & drSursaAlias & tip

            sql &= vbCrLf &
              "UNION ALL "
            ' Suffix appended to a file's name. It applies only to the listed file codes and
            ' depends on the level of the structure the file is linked to. For example, Nivel 1202
            ' gives 'nr' and Nivel 500 falls into the 101–1000 range giving 'co'. Any other file
            ' code or unmatched level gives ''.
            fisLogo = "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,25,26,27,28,29,33)) THEN" & vbCrLf &
                   "               CASE Structura.Nivel" & vbCrLf &
                   "                   WHEN " & enum_nivelStructura.o & " THEN 'cp'" & vbCrLf &
                   "                   WHEN 1001 THEN ''" & vbCrLf &
                   "                   WHEN 1005 THEN ''" & vbCrLf &
                   "                   WHEN 1203 THEN 'ncs'" & vbCrLf &
                   "                   WHEN 1303 THEN 'ncs'" & vbCrLf &
                   "                   WHEN 1202 THEN 'nr'" & vbCrLf &
                   "                   WHEN 1302 THEN 'nr'" & vbCrLf &
                   "                   WHEN 1201 THEN 'r'" & vbCrLf &
                   "                   WHEN 1301 THEN 'r'" & vbCrLf &
                   "                   WHEN 1205 THEN 'rr'" & vbCrLf &
                   "                   WHEN 1305 THEN 'rr'" & vbCrLf &
                   "                   WHEN 1204 THEN 'sp'" & vbCrLf &
                   "                   WHEN 1304 THEN 'sp'" & vbCrLf &
                   "                   WHEN 1003 THEN ''" & vbCrLf &
                   "                   ELSE CASE WHEN Structura.Nivel BETWEEN 101 AND 1000" & vbCrLf &
                   "                           THEN 'co' ELSE '' END" & vbCrLf &
                   "               END" & vbCrLf &
                   "               ELSE ''" & vbCrLf &
                   "           END"
            ' A file linked to several structures yields one row per link, because codNod combines
            ' the file key, multiplied by the Fisiere value, with the linked codStructura. The
            ' join to Structura supplies Nivel for the suffix and receives the structure
            ' restriction. Positions are shifted by 10000, and with SQL Server's default null
            ' concatenation a NULL Descriere makes Denumire NULL.
            sql &= vbCrLf &
              "   SELECT (Fisier.codFisier)*" & enum_simbolTip.Fisiere & "+Link_Structura_Fisier.codStructura AS codNod,  " & vbCrLf &
                    "       Link_Structura_Fisier.codStructura AS codParinte, " & vbCrLf &
                    "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & fisLogo & " AS Simbol, Fisier.Pozitie+10000 AS Pozitie, " & vbCrLf &
                    "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & fisLogo & "+' - '+CAST(Fisier.Descriere AS VARCHAR(MAX)) as Denumire, " & vbCrLf &
                    "       Fisier.Descriere AS ToolTip, 'Green' AS CuloareFont,  " & vbCrLf &
                    "       21 AS ImageIndex, 21 AS SelectedImageIndex, 0 AS Expanded, 0 AS IsFolder, 0 AS HasSubFolders, 4001 AS Nivel, " & vbCrLf &
                    "       0 as TipColectie, '' as WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data , " & vbCrLf &
                    "       '' AS PozitieGrid, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                    "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                    "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                    "       NULL AS TotalGeneral, " & vbCrLf &
                    "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit " & vbCrLf &
              "   FROM Fisier " & vbCrLf &
              "       INNER JOIN Link_Structura_Fisier ON Fisier.codFisier=Link_Structura_Fisier.codFisier " & vbCrLf &
              "       INNER JOIN Structura ON Link_Structura_Fisier.codStructura=Structura.codStructura" & condWhere & sSSursaAlias & tip & vbCrLf
        End If

        ' The text has no ORDER BY. The caller receives the branches in the order they were
        ' appended and runs the query itself.
        Return sql
    End Function

End Class
