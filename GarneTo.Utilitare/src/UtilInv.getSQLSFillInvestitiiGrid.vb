' Builds one T-SQL text that feeds a tree grid. It combines an optional synthetic root row, the
' Structura rows with computed position and cost columns, and, depending on fisiere, estimate,
' report, statement, folder, comparison and file nodes, all joined with UNION ALL. Each node
' carries codNod and codParinte so the grid can nest it. The filter strings are prepared first,
' from the code list, the chosen view's TipColectie codes, the archive flag, the level-100 flag
' and the DevizGeneral right read through drepturiAplicatie. They are then pasted into each branch
' in a fixed order, and every branch repeats the same column list. The method only returns the
' text and runs nothing.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DataSourceComponents.FunctiiDataSource
Imports DataSourceComponents.clsStructuraDeviz
Imports FormatareControale.clsDrepturiAplicatie
Imports GarneTo.Utilitare.Functii
Imports GarneTo.UtilitareFonturi
Imports PMClase.PMClase.Tasks.Task
Imports DataSourceComponents.FunctiiDataSource.Colectii
Imports FormatareControale.UtilFormatareControale.Functii

Partial Public Class UtilInv

    'Functie care intoarce string-ul SQL pentru fillul grid-ul de structura A.F. a oricarei investitii din program. 
    'separatOferteContracte reprezinta un flag care arata ca la nivelul de investitie se separa oferte de contracte 
    'cand acesta este true, string-ul rezultat va contine o clauza where suplimentara care separa banii
    'dupa cod colectie (Oferte, antemasuratoarea, contractse etc)
    Public Shared Function getSQLSFillInvestitiiGrid(ByVal fisiere As Boolean, Optional ByVal separatOferteContracte As Boolean = False, Optional ByVal oferte As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Oferte, Optional ByVal cuCentralizatoare As Boolean = True, Optional ByVal alegStructuraExistenta As Boolean = False, Optional ByVal codStructuraAdaugata As String = "", Optional ByVal AfiseazaArhivaSiRecycle As Boolean = True, Optional ByVal incarcaDoarInvestitiile As Boolean = False) As String
        ' Every SELECT joined by UNION ALL below must list the same columns in the same order,
        ' because the union matches them by position; a column added to one branch has to be
        ' added, as a literal or NULL, to all the others.
        Dim conditieCod As String = ""
        ' Empty unless a code list is given, and even then it can still be extended. The main
        ' select's WHERE therefore ends with sqlAnd, prefixStructura and this value, in that
        ' order, after the fixed parent tests and filtruColectie.
        Dim conditieStructura As String = ""
        ' Holds " where " or nothing. It is pasted right after a FROM in the branches that have no
        ' WHERE of their own: the root row, Deviz, RaportPartial, Decont, DosarRaportare,
        ' ComparativInvestitii and the file select built when fisiere is True.
        Dim sqlWhere As String = ""
        ' Holds " and " or nothing. It is used where a WHERE already exists: the main select, the
        ' level-2004 select and the file select built when fisiere is False.
        Dim sqlAnd As String = ""
        ' Qualifier glued in front of the code test in every branch that reads Structura: the root
        ' row, the main select, the level-2004 select and both file selects.
        Dim prefixStructura As String = ""
        ' This and the four prefixes after it are each read by a single branch, and those branches
        ' are built only when fisiere is True, so with fisiere False only prefixStructura reaches
        ' the query.
        Dim prefixDeviz As String = ""
        ' The RaportPartial branch filters on RaportPartial.codStructura, the same column it
        ' returns as codParinte, so a partial report is kept only when the structure it hangs
        ' under is in the list.
        Dim prefixRaportPartial As String = ""
        ' The statement branch likewise tests Decont.codStructura, which is also the parent it
        ' reports, so filtering here and placing the node in the tree use the same value.
        Dim prefixDecont As String = ""
        ' Pasted between sqlWhere and conditieCod in the report-folder branch, whose FROM text has
        ' no trailing space; the leading space inside sqlWhere keeps the table name and " where "
        ' apart.
        Dim prefixDosarRaportare As String = ""
        ' Qualifies the code test for the comparison branch, whose parent column is
        ' ComparativInvestitii.codStructura as well.
        Dim prefixComparativ As String = ""

        ' Both conditions are needed: with alegStructuraExistenta set but an empty code list
        ' no restriction is applied, yet the root row is still left out, since that depends on
        ' alegStructuraExistenta alone.
        If alegStructuraExistenta AndAlso Not String.IsNullOrEmpty(codStructuraAdaugata) Then
            ' Branches whose FROM has no WHERE of their own take sqlWhere; the main Structura
            ' select and the level-2004 select already have a WHERE and take sqlAnd. All these
            ' stay empty without a code list, so the concatenations add nothing.
            sqlWhere = " where "
            ' Carries its own leading and trailing spaces, so the strings around it need none. In
            ' the main WHERE it comes after filtruColectie, so the code list is ANDed with the
            ' parent tests and any collection and level tests.
            sqlAnd = " and "
            ' codStructuraAdaugata is pasted verbatim into an IN list, so it must be a
            ' comma-separated list of numeric codes such as "12, 15".
            conditieCod = " codStructura in (" & codStructuraAdaugata & ") "
            ' At this point conditieCod and conditieStructura hold the same text: codes "12, 15"
            ' give " codStructura in (12, 15) " in both.
            conditieStructura = " codStructura in (" & codStructuraAdaugata & ") "
            ' Each prefix is glued before conditieCod, so every branch filters on its own
            ' table's codStructura column.
            prefixStructura = " Structura."
            ' In the file selects Structura is joined to Link_Structura_Fisier, which also has a
            ' codStructura column. The main select joins Structura_1, Structura_2, Deviz and the
            ' ParteneriStructura subqueries, which all have one too, so an unqualified
            ' codStructura in those branches would be ambiguous.
            prefixDeviz = " Deviz."
            ' The Deviz branch reads only the Deviz table, so here the prefix picks
            ' Deviz.codStructura, the column that branch also returns as codParinte.
            prefixRaportPartial = " RaportPartial."
            prefixDecont = " Decont."
            prefixDosarRaportare = " DosarRaportare."
            ' The comparison branch is the last one that gets its own prefix; the level-2004 and
            ' file branches reuse prefixStructura.
            prefixComparativ = " ComparativInvestitii."
        End If

        ' Stays empty when separatOferteContracte is False and the user has the DevizGeneral
        ' right. The main WHERE then holds only the two parent tests and any code-list test.
        Dim filtruColectie As String = ""
        ' The collection filter goes only into the main Structura select; estimates, reports,
        ' statements, folders, comparisons and files are not filtered by TipColectie. Example:
        ' Contracte without archive gives " and Structura.TipColectie IN ( 4, 7)", with
        ' AfiseazaArhivaSiRecycle "( 4, 7, 3, 5)".
        If separatOferteContracte Then
            ' The list is opened here and closed after the Select Case, so each Case appends only
            ' its comma-separated codes. The leading " and " lets it follow the fixed parent tests
            ' directly.
            filtruColectie = " and Structura.TipColectie IN ( "
            ' The same oferte value also picks the root caption further down. The two Select Case
            ' blocks are independent, so a view missing from both gets each one's fallback: "IN (
            ' -1)" here and the "Oferte" caption there.
            Select Case oferte
                ' Antemasuratoare gives "( 8, 7)", or "( 8, 7, 3, 5, 13)" when
                ' AfiseazaArhivaSiRecycle is True.
                Case enum_TipFereastraInvestitii.Antemasuratoare
                    ' IIf evaluates both of its branches and returns Object, hence the ToString.
                    ' The integers are turned into text by &, without quotes, so TipColectie is
                    ' compared with numbers.
                    filtruColectie = filtruColectie & 8 & ", " & 7 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5 & ", " & 13, "").ToString()
                ' Oferte gives " and Structura.TipColectie IN ( 1, 7, 6)", or "( 1, 7, 6, 3, 5,
                ' 12)" when AfiseazaArhivaSiRecycle is True.
                Case enum_TipFereastraInvestitii.Oferte
                    filtruColectie = filtruColectie & 1 & ", " & 7 & ", " & 6 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5 & ", " & 12, "").ToString()
                ' Codes 3 and 5 are the ones AfiseazaArhivaSiRecycle adds in all four views. Code
                ' 7 is shared by Antemasuratoare, Oferte and Contracte but not by DevizGeneral.
                Case enum_TipFereastraInvestitii.Contracte
                    filtruColectie = filtruColectie & 4 & ", " & 7 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5, "").ToString()
                ' DevizGeneral gives "( 9, 10, 11)", or "( 9, 10, 11, 3, 5)" when
                ' AfiseazaArhivaSiRecycle is True.
                Case enum_TipFereastraInvestitii.DevizGeneral
                    filtruColectie = filtruColectie & 9 & ", " & 10 & ", " & 11 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5, "").ToString()
                ' AfiseazaArhivaSiRecycle has no effect for a view that reaches this case.
                Case Else
                    ' An unlisted view still yields a well-formed list, "IN ( -1)".
                    filtruColectie &= "-1"
            End Select
            ' Runs after every Case, Case Else included, so the parenthesis opened above is always
            ' closed.
            filtruColectie &= ")"
        End If

        ' This clause reaches only the main Structura select; the root row and the other
        ' branches use conditieCod, which never receives it. Without a code list sqlAnd is
        ' empty, so the leading AND is what joins it to the WHERE.
        If incarcaDoarInvestitiile Then
            ' No space precedes this AND. Codes "12, 15" give a main WHERE ending " and
            ' Structura. codStructura in (12, 15) AND Structura.Nivel=100". With no codes and an
            ' empty filtruColectie it ends "<> 3 AND Structura.Nivel=100".
            conditieStructura = conditieStructura & "AND Structura.Nivel=" & 100
        End If

        ' Starting with AND lets this run whether or not the collection filter was built,
        ' since the main WHERE always has conditions before it. Nivel 1004 and 1010 are hidden
        ' from users without the DevizGeneral right, in the main branch only.
        If Not GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral Then
            ' The enum members are written into the SQL as their numeric values, as VB's & does
            ' with an Enum operand. Without separatOferteContracte, filtruColectie then holds only
            ' these two inequality tests.
            filtruColectie = filtruColectie & " AND Structura.Nivel<>" & enum_NivelStructuri.DevizGeneral & " AND Structura.Nivel<>" & enum_NivelStructuri.DevizGeneralPrintare
        End If

        ' Both index columns use the same expression, so a node shows the same image whether
        ' selected or not.
        Dim imageIndex As String = getSQLSImageIndex()
        ' Both strings are pasted verbatim into the main select's column list, which reads
        ' Structura, Structura_1, Structura_2 and the joined tables. Whatever getSQLSImageIndex
        ' returns therefore has to be a SQL expression valid in that list.
        Dim selectedImageIndex As String = getSQLSImageIndex()
        ' Only the main select takes this expression. The root uses 'Black', estimate and
        ' level-2004 rows use CuloareAfisata, partial reports 'Red', statements 'Maroon', report
        ' folders their own CuloareFont, comparisons 'Magenta' and files 'Green'.
        Dim culoareFont As String = getSQLSCuloareFont("Structura")

        ' Views not named in the Select Case keep the "Oferte" caption.
        Dim denumireRadacina As String = "Oferte"
        ' The caption is pasted between single quotes in the root SELECT, so a caption given here
        ' must not contain an apostrophe.
        Select Case oferte
            Case enum_TipFereastraInvestitii.Oferte
                denumireRadacina = "Oferte"
            ' DevizGeneral is the only view here whose caption differs from its enum member's
            ' name.
            Case enum_TipFereastraInvestitii.DevizGeneral
                denumireRadacina = "Rapoarte Centralizatoare"
            Case enum_TipFereastraInvestitii.Antemasuratoare
                denumireRadacina = "Antemasuratoare"
            Case enum_TipFereastraInvestitii.Contracte
                denumireRadacina = "Contracte"
        End Select

        ' Branches are appended in a fixed order: root row, main Structura select, then with
        ' fisiere the estimate, level-2004, partial report, statement, report folder and
        ' comparison selects, and one file select last. UNION ALL takes column names from the
        ' first SELECT, which is the root row when present and the main select otherwise. It keeps
        ' duplicates, so a row produced by two branches comes back twice.
        Dim sql As String = ""
        ' The root row (codNod 0, codParinte -1) is emitted only when not picking an existing
        ' structure; TOP 1 over Structura means it appears only if at least one row matches,
        ' and its TipColectie, Cantitate, UM and similar columns come from whichever row the
        ' server returns first.
        If Not alegStructuraExistenta Then
            ' The filter strings are filled only when alegStructuraExistenta is True, and that
            ' same flag skips this block. So sqlWhere, prefixStructura and conditieCod are always
            ' empty here, and TOP 1 reads the whole Structura table unfiltered. GETDATE() puts the
            ' current server time in DataInceput and DataSfarsit.
            sql = sql & "SELECT TOP 1 0 AS codNod, -1 AS codParinte, '' AS Simbol, 999999 AS Pozitie, '" & denumireRadacina & "' AS Denumire, " & vbCrLf &
                "       'f' AS ToolTip, 'Black' AS CuloareFont, " & vbCrLf &
                "       -1 AS ImageIndex, -1 AS SelectedImageIndex, " & vbCrLf &
                "       -1 AS Expanded, -1 AS IsFolder, -1 AS HasSubFolders, " & 0 & " AS Nivel, TipColectie, " & vbCrLf &
                "       '' as WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                "       '' AS PozitieGrid,Cantitate, UM, Tva, titluProiect, nrProiect, titluPlansa, nrPlansa, Faza, CursEuro, DataCurs, " & vbCrLf &
                "       '0.0.0' as PozitieConcatenat,NULL as Moneda, NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,0 as PozitieDeviz,0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral, NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera, NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata, NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91, NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti  " & vbCrLf &
                "   FROM Structura " & sqlWhere & prefixStructura & conditieCod & vbCrLf &
                "UNION ALL "
        End If

        ' Denumire is indented by Nivel for the grid: 100 none, 101 to 1000 three spaces (100
        ' is already caught by the first WHEN), 1001, 1005 and 1008 four, 1002 and 1009 six.
        sql = sql & "   SELECT Structura.codStructura AS codNod,  " & vbCrLf &
            "       CASE WHEN Structura.codParinte IS NULL THEN 0 ELSE Structura.codParinte END AS codParinte,  " & vbCrLf &
            "       Structura.Simbol, Structura.Pozitie, " & vbCrLf &
            "            CASE WHEN Structura.Nivel = 100 THEN Structura.Denumire WHEN Structura.Nivel BETWEEN 100 AND " & vbCrLf &
            "          1000 THEN '   ' + Structura.Denumire WHEN Structura.Nivel IN (" & enum_NivelStructuri.Deviz & "," & enum_NivelStructuri.Antemasurator & "," & enum_NivelStructuri.ListaEchipamente & ") " & vbCrLf &
            "          THEN '    ' + Structura.Denumire WHEN Structura.Nivel IN (" & enum_NivelStructuri.DecontDeviz & "," & enum_NivelStructuri.DecontEchipament & ") THEN '      ' + Structura.Denumire  ELSE Structura.Denumire END AS Denumire, 'f' AS ToolTip, " & culoareFont & " AS CuloareFont, " & vbCrLf &
            "       " & imageIndex & " AS ImageIndex, " & selectedImageIndex & " AS SelectedImageIndex, " & vbCrLf &
            "       Structura.Expanded, -1 AS IsFolder, -1 AS HasSubFolders, Structura.Nivel, Structura.TipColectie,CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN NULL ELSE  Structura.WBS END AS WBS, Structura.TIP_WBS, " & vbCrLf &
            "       Structura.WBS_Obiect, Structura.WBS_Deviz," & vbCrLf &
            "      CASE WHEN (Structura.Nivel>" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim & ") OR (Structura.Nivel>" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMaxim & ") THEN NULL ELSE Structura.Data END AS Data, " & vbCrLf &
            "       CASE " & vbCrLf &
            "           WHEN Structura.codStructura IN (3,5) OR Structura.Nivel IN (" & 1501 & ", " & 1600 & ") THEN '' " & vbCrLf &
            "           ELSE CAST(Structura.Pozitie AS varchar) " & vbCrLf &
            "       END AS PozitieGrid, Structura.Cantitate, Structura.UM, Structura.Tva, Structura.titluProiect, Structura.nrProiect, Structura.titluPlansa, Structura.nrPlansa, Structura.Faza," & vbCrLf &
            "         Structura.CursEuro AS CursEuro," & vbCrLf &
            "        Structura.DataCurs AS DataCurs, " & vbCrLf &
            "                      CASE WHEN Structura.Nivel = 100 THEN CAST(Structura.Pozitie AS varchar) WHEN Structura.Nivel BETWEEN 100 AND " & vbCrLf &
            "                      1000 THEN CAST(Structura_1.Pozitie AS varchar) + '.' + CAST(Structura.Pozitie AS varchar) WHEN Structura.Nivel IN (1001, 1005) " & vbCrLf &
            "                      THEN CAST(Structura_2.Pozitie AS varchar) + '.' + CAST(Structura_1.Pozitie AS varchar) + '.' + CAST(Structura.Pozitie AS varchar) END AS PozitieConcatenat, Structura.Moneda, " & vbCrLf &
            "                       CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN NULL ELSE Structura.SporMat END AS SporMat," & vbCrLf &
            "                       CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN NULL ELSE Structura.SporMan  END AS SporMan," & vbCrLf &
            "                       CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN NULL ELSE Structura.SporUti END AS SporUti," & vbCrLf &
            "                       CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN NULL ELSE Structura.SporTra END AS SporTra, " & vbCrLf &
            "                      CASE WHEN Structura.Nivel = 100 THEN 0 WHEN Structura.Nivel BETWEEN 100 AND " & vbCrLf &
            "                      1000 THEN Structura_1.Pozitie+100  WHEN Structura.Nivel IN (" & enum_NivelStructuri.Deviz & ", " & enum_NivelStructuri.Antemasurator & ") " & vbCrLf &
            "                      THEN Structura_2.Pozitie+100 WHEN Structura.Nivel IN(" & enum_NivelStructuri.DecontDeviz & "," & enum_NivelStructuri.DecontEchipament & ") THEN 887 WHEN Structura.Nivel=" & enum_NivelStructuri.DosarRaportare & " THEN 777 WHEN Structura.Nivel=" & enum_NivelStructuri.DecontInvestitie & " THEN Structura.Pozitie+1 WHEN Structura.Nivel=" & enum_NivelStructuri.ComparativInvestitii & " THEN 888 WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN Structura_2.Pozitie+100 END AS PozitieInvestitie, " & vbCrLf &
            "                      CASE WHEN Structura.Nivel = 100 OR Structura.Nivel=" & enum_NivelStructuri.DecontInvestitie & " THEN 0 WHEN Structura.Nivel BETWEEN 100 AND " & vbCrLf &
            "                      1000 THEN Structura.Pozitie WHEN Structura.Nivel IN (" & enum_NivelStructuri.Deviz & ", " & enum_NivelStructuri.Antemasurator & ") " & vbCrLf &
            "                      THEN Structura_1.Pozitie  WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN Structura_1.Pozitie WHEN Structura.Nivel IN (" & enum_NivelStructuri.DecontDeviz & ", " & enum_NivelStructuri.DecontEchipament & ") THEN Structura_2.Pozitie END AS PozitieObiect, " & vbCrLf &
            "                      CASE WHEN Structura.Nivel = 100 THEN 0 WHEN Structura.Nivel BETWEEN 100 AND " & vbCrLf &
            "                      1000 THEN 0 WHEN Structura.Nivel IN (" & enum_NivelStructuri.Deviz & ", " & enum_NivelStructuri.Antemasurator & ") " & vbCrLf &
            "                      THEN Structura.Pozitie WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN 200+Structura.Pozitie WHEN Structura.Nivel>" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMaxim & vbCrLf &
            "                       THEN 88  WHEN Structura.Nivel>" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim & " AND Structura.Nivel<" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMaxim & " THEN 88 WHEN Structura.Nivel=" & enum_NivelStructuri.DecontDeviz & " THEN Structura_1.Pozitie WHEN Structura.Nivel=" & enum_NivelStructuri.DecontEchipament & " THEN Structura_1.Pozitie END  AS PozitieDeviz, " & vbCrLf &
            "                      CASE WHEN Structura.Nivel = 100 THEN 0 WHEN Structura.Nivel BETWEEN 100 AND " & vbCrLf &
            "                      1000 THEN 0 WHEN Structura.Nivel IN (" & enum_NivelStructuri.Deviz & ", " & enum_NivelStructuri.Antemasurator & ", " & enum_NivelStructuri.ListaEchipamente & ") " & vbCrLf &
            "                      THEN Structura_1.codParinte END  AS codInvestitie, "

        ' caseDeviz blanks a value for Nivel 1008 rows and each use must be closed with
        ' endCase; ValoareEstimataMaterial, ValoareCalculata and TotalGeneral are not wrapped,
        ' so those rows still show them.
        Dim caseDeviz As String = " CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN NULL ELSE "
        ' Shared by every wrapped column in the value block below. There CheltDir adds the four
        ' surcharged direct costs and, when TipMaterialBeneficiar is 0, subtracts
        ' ValoareMaterialBeneficiar. Recapitulatie is Valoare minus the same four costs plus
        ' ValoareMaterialBeneficiar. Example: Valoare 5000, direct costs 4000 with NULL
        ' surcharges, and material 300 with TipMaterialBeneficiar 0 give CheltDir 3700 and
        ' Recapitulatie 1300.
        Dim endCase As String = " END "
        ' With conditieValori fixed at 1=1 the outer ELSE NULL is never taken; a real
        ' condition here would blank every value column for rows that fail it.
        Dim conditieValori As String = " 1=1 "

        ' Each direct cost is raised by its surcharge percent, a NULL surcharge counting as 0:
        ' CheltDirMaterial 1000 with SporMat 10 gives 1100.
        sql = sql & "       CASE WHEN " & conditieValori & " THEN  " & caseDeviz & " ISNULL(Structura.ValoareEstimata,0.0) " & endCase & " ELSE NULL END AS ValoareEstimata," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN ISNULL(Structura.ValoareEstimataMaterial,0.0) ELSE NULL END AS ValoareEstimataMaterial," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN " & caseDeviz & "  ISNULL(Structura.ValoareEstimataManopera,0.0) " & endCase & "  ELSE NULL END AS ValoareEstimataManopera," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN " & caseDeviz & "  ISNULL(Structura.ValoareEstimataUtilaj,0.0) " & endCase & "  ELSE NULL END AS ValoareEstimataUtilaj," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN  " & caseDeviz & " ISNULL(Structura.ValoareEstimataTransport,0.0) " & endCase & "  ELSE NULL END AS ValoareEstimataTransport," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN  " & caseDeviz & " (1+ISNULL(Structura.SporMat,0)/100)*ISNULL(Structura.CheltDirMaterial,0.0)  " & endCase & " ELSE NULL END AS CheltDirMaterial," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN " & caseDeviz & "  (1+ISNULL(Structura.SporMan,0)/100)*ISNULL(Structura.CheltDirManopera,0.0) " & endCase & "  ELSE NULL END AS CheltDirManopera," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN " & caseDeviz & "  (1+ISNULL(Structura.SporUti,0)/100)*ISNULL(Structura.CheltDirUtilaj,0.0)  " & endCase & " ELSE NULL END AS CheltDirUtilaj," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN " & caseDeviz & "  (1+ISNULL(Structura.SporTra,0)/100)*ISNULL(Structura.CheltDirTransport,0.0)  " & endCase & " ELSE NULL END AS CheltDirTransport," & vbCrLf &
            "       CASE WHEN " & conditieValori & "           THEN  " & caseDeviz & " ((1+ISNULL(Structura.SporMat,0)/100)*ISNULL(Structura.CheltDirMaterial,0) + (1+ISNULL(Structura.SporMan,0)/100)*ISNULL(Structura.CheltDirManopera,0) + (1+ISNULL(Structura.SporUti,0)/100)*IsNULL(Structura.CheltDirUtilaj,0) + (1+ISNULL(Structura.SporTra,0)/100)*ISNULL(Structura.CheltDirTransport,0) - ".Trim() & " " & vbCrLf &
            "               CASE WHEN Structura.TipMaterialBeneficiar=".Trim() & " " & 0 &
            "                   THEN Structura.ValoareMaterialBeneficiar".Trim() & " " &
            "                   ELSE 0".Trim() & " " &
            "               END".Trim() &
            "                )            " & endCase & "  ELSE NULL " &
            "       END AS CheltDir,".Trim() & " " & vbCrLf &
            "       CASE WHEN " & conditieValori & "           THEN  " & caseDeviz & "  ISNULL(Structura.Valoare,0.0)-((1+ISNULL(Structura.SporMat,0)/100)*ISNULL(Structura.CheltDirMaterial,0) + (1+ISNULL(Structura.SporMan,0)/100)* ISNULL(Structura.CheltDirManopera,0) + (1+IsNULL(Structura.SporUti,0)/100)*ISNULL(Structura.CheltDirUtilaj,0) + (1+IsNULL(Structura.SporTra,0)/100)*ISNULL(Structura.CheltDirTransport,0))+" &
            "               CASE WHEN Structura.TipMaterialBeneficiar=".Trim() & " " & 1 &
            "                   THEN ISNULL(Structura.ValoareMaterialBeneficiar,0)".Trim() & " " &
            "                   ELSE ISNULL(Structura.ValoareMaterialBeneficiar,0)".Trim() & " " &
            "               END".Trim() &
            "           " & endCase & "   ELSE NULL        END AS Recapitulatie," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN ISNULL(Structura.Valoare,0.0) ELSE ISNULL(Structura.Valoare,0.0) END ELSE NULL END AS ValoareCalculata," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN  " & caseDeviz & "  ISNULL(Structura.ValoareMaterialBeneficiar,0.0) " & endCase & "  ELSE NULL END AS MaterialBeneficiar," & vbCrLf &
            "       CASE WHEN " & conditieValori & " THEN (CASE WHEN Structura.Nivel=" & enum_NivelStructuri.ListaEchipamente & " THEN ISNULL(Structura.Valoare,0.0) ELSE ISNULL(Structura.Valoare,0.0) END) * (1+ISNULL(Structura.TVA,0)/100) ELSE NULL END AS TotalGeneral,Structura.TipMaterialBeneficiar AS TipMaterialBeneficiar,  " & vbCrLf &
            caseDeviz & "   Structura.GreutateMateriale " & endCase & " AS GreutateMateriale, " & vbCrLf &
            caseDeviz & " Structura.OreManopera " & endCase & " as OreManopera, " & vbCrLf &
            "       Structura.codCPV as codCPV, Structura.CPV AS CPV, Structura.codCategorieLucrari AS codCategorieLucrari, Structura.CategorieLucrari as CategorieLucrari, " & vbCrLf &
            "       Structura.DataInceput, Structura.DataSfarsit, PSBeneficiar.codPartener AS codBeneficiar, PSBeneficiar.Denumire AS DenumireBeneficiar,  " & vbCrLf &
            "                      PSExecutant.codPartener AS codExecutant, PSExecutant.Denumire AS DenumireExecutant, PSProiectant.codPartener AS codProiectant,  " & vbCrLf &
            "                       PSProiectant.Denumire AS DenumireProiectant,PSSubcontractant.codPartener AS codSubcontractant, PSSubcontractant.Denumire AS DenumireSubcontractant,  " & vbCrLf &
            caseDeviz & " CASE WHEN Deviz.codDeviz IS NULL THEN qRecapitulatieInvOb.codRecapitulatie ELSE Recapitulatie.codRecapitulatie END " & endCase & " AS codRecapitulatie, " & vbCrLf &
            caseDeviz & "       Structura.DenumireRecapitulatie " & endCase & " AS DenumireRecapitulatie , Structura.codUtilizator, " & vbCrLf &
            caseDeviz & "       Structura.SporMaterialArticol " & endCase & " AS SporConsumMat, " &
            caseDeviz & "       Structura.SporManoperaArticol " & endCase & " AS SporConsumMan, " &
            caseDeviz & "       Structura.SporUtilajArticol " & endCase & " AS SporConsumUti, " &
            caseDeviz & "       Structura.SporTransportArticol " & endCase & " AS SporConsumTra, " & vbCrLf &
            caseDeviz & "       Structura.IndexMaterialArticol " & endCase & " AS SporPretMat, " & vbCrLf &
            caseDeviz & "       Structura.IndexManoperaArticol " & endCase & " AS SporPretMan, " & vbCrLf &
            caseDeviz & "       Structura.IndexUtilajArticol " & endCase & " AS SporPretUti, " & vbCrLf &
            caseDeviz & "       Structura.IndexTransportArticol " & endCase & " AS SporPretTra, " & vbCrLf &
            "       Structura.InvestitieCalculata AS InvestitieCalculata, " & vbCrLf &
            "       Structura.ValoarePunct AS ValoarePunct, Structura.PretUnitarTransportSantier AS PretUnitarTransportSantier, Structura.PretUnitarTransportSantierInitial AS PretUnitarTransportSantierInitial, Structura.CheltDirTransportResursa AS ValoareTRA, Structura.CheltDirTransportFraht AS ValoareFraht, " & vbCrLf &
            "       Structura.CheltDirTransportArticol AS ValoareSantier, Structura.SporPretTRAart as SporPretTRAart, Structura.SporPretFraht as SporPretFraht, Structura.CalculRotunjit AS CalculRotunjit, Structura.P91 AS P91, " & vbCrLf &
            "       Structura.NrArticoleDeviz AS NrArticoleDeviz, Structura.DenumireSetCoeficienti AS DenumireSetCoeficienti "

        ' The WHERE compares Structura_1.codParinte, and a comparison with NULL is never true,
        ' so besides the children of children of 3 and 5 it also drops every row with no
        ' parent, or whose parent has no parent.
        sql = sql & "   FROM Structura AS Structura_1 LEFT OUTER JOIN Structura AS Structura_2 ON Structura_1.codParinte = Structura_2.codStructura" & vbCrLf &
            "       RIGHT OUTER JOIN " & vbCrLf &
            "                      (SELECT codStructura, codPartener, Denumire FROM ParteneriStructura WHERE Relatie = 'S') AS PSSubcontractant RIGHT OUTER JOIN" & vbCrLf &
            "                      (SELECT codStructura, codPartener, Denumire FROM ParteneriStructura WHERE Relatie = 'B') AS PSBeneficiar RIGHT OUTER JOIN" & vbCrLf &
            "                      Recapitulatie INNER JOIN" & vbCrLf &
            "                      Deviz ON Recapitulatie.codDeviz = Deviz.codDeviz RIGHT OUTER JOIN" & vbCrLf &
            "                      Structura ON Deviz.codStructura = Structura.codStructura LEFT OUTER JOIN" & vbCrLf &
            "                          (SELECT     codRecapitulatie, MIN(Denumire) AS Denumire" & vbCrLf &
            "                            FROM          Recapitulatie AS Recapitulatie_1" & vbCrLf &
            "                            GROUP BY codRecapitulatie) AS qRecapitulatieInvOb ON Structura.codRecapitulatie = - qRecapitulatieInvOb.codRecapitulatie LEFT OUTER JOIN" & vbCrLf &
            "                      (SELECT codStructura, codPartener, Denumire FROM ParteneriStructura WHERE Relatie = 'P') AS PSProiectant ON Structura.codStructura = PSProiectant.codStructura ON PSBeneficiar.codStructura = Structura.codStructura LEFT OUTER JOIN" & vbCrLf &
            "                      (SELECT codStructura, codPartener, Denumire FROM ParteneriStructura WHERE Relatie = 'E') AS PSExecutant ON Structura.codStructura = PSExecutant.codStructura ON PSSubcontractant.codStructura = Structura.codStructura ON " & vbCrLf &
            "                      Structura_1.codStructura = Structura.codParinte " & vbCrLf &
            " where Structura_1.codParinte <> 5 and Structura_1.codParinte <> 3 " & filtruColectie & sqlAnd & prefixStructura & conditieStructura

        ' Estimates, level-2004 children, partial reports, statements, report folders and
        ' comparisons are added only with fisiere; the block ends with UNION ALL, so the file
        ' SELECT after it must always follow.
        If fisiere Then
            ' pozitieDosar is never changed, so report folders always get Pozitie 4000 and
            ' comparisons 5000.
            Dim pozitieDosar As Long = 0
            ' Estimate rows come next at Nivel 2001, each under the Structura node named by
            ' Deviz.codStructura. Unlike the main select, CheltDir here subtracts no material, and
            ' TotalGeneral is Valoare plus ValoareMaterialBeneficiar with no Tva: Valoare 5000
            ' with material 300 gives 5300. Unqualified columns such as TipColectie, WBS and Data
            ' come from Deviz, the only table in that FROM.
            sql &= vbCrLf & "UNION ALL "
            ' Node keys from different tables are kept apart by offsets added to their own
            ' code: Deviz 1e15, RaportPartial 2e15, Decont 3e15, DosarRaportare 4e15,
            ' level-2004 rows 1.2e16, ComparativInvestitii 1.3e16; e.g. codDeviz 42 gives
            ' 1000000000000042. Codes must stay below 1e15 for the ranges not to overlap, and
            ' Structura rows use their bare codStructura.
            sql = sql & vbCrLf & "   SELECT " & 1000000000000000L & "+Deviz.codDeviz AS codNod, Deviz.codStructura AS codParinte, " & vbCrLf &
                "       Deviz.Simbol AS Simbol, Deviz.Pozitie AS Pozitie, Deviz.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                "       Deviz.CuloareAfisata AS CuloareFont, 23 AS ImageIndex, 23 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                "       0 AS IsFolder, 0 AS HasSubFolders, " & 2001 & " AS Nivel, TipColectie, WBS, TIP_WBS, " & vbCrLf &
                "       WBS_Obiect, WBS_Deviz, Data, " & vbCrLf &
                "       CAST(Deviz.Pozitie AS varchar) AS PozitieGrid, Deviz.Cantitate, Deviz.UM, " & vbCrLf &
                "       Deviz.Tva, Deviz.titluProiect, Deviz.nrProiect,Deviz.titluPlansa, Deviz.nrPlansa, Deviz.Faza, Deviz.CursEuro, Deviz.DataCurs, " & vbCrLf &
                "       '' as PozitieConcatenat,NULL as Moneda, NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,0 as PozitieDeviz, 0 AS codInvestitie,  " & vbCrLf &
                "       ISNULL(ValoareEstimata,0.0) AS ValoareEstimata," & vbCrLf &
                "       ISNULL(ValoareEstimataMaterial,0.0) AS ValoareEstimataMaterial," & vbCrLf &
                "       ISNULL(ValoareEstimataManopera,0.0) AS ValoareEstimataManopera," & vbCrLf &
                "       ISNULL(ValoareEstimataUtilaj,0.0) AS ValoareEstimataUtilaj," & vbCrLf &
                "       ISNULL(ValoareEstimataTransport,0.0) AS ValoareEstimataTransport," & vbCrLf &
                "       (1+ISNULL(Deviz.SporMat,0)/100)*ISNULL(CheltDirMaterial,0.0) AS CheltDirMaterial," & vbCrLf &
                "       (1+ISNULL(Deviz.SporMan,0)/100)*ISNULL(CheltDirManopera,0.0) AS CheltDirManopera," & vbCrLf &
                "       (1+ISNULL(Deviz.SporUti,0)/100)*ISNULL(CheltDirUtilaj,0.0) AS CheltDirUtilaj," & vbCrLf &
                "       (1+ISNULL(Deviz.SporTra,0)/100)*ISNULL(CheltDirTransport,0.0) AS CheltDirTransport," & vbCrLf &
                "       ((1+ISNULL(Deviz.SporMat,0)/100)*ISNULL(CheltDirMaterial,0) + (1+ISNULL(Deviz.SporMan,0)/100)*ISNULL(CheltDirManopera,0) + " & vbCrLf &
                "           (1+ISNULL(Deviz.SporUti,0)/100)*IsNULL(CheltDirUtilaj,0) + (1+ISNULL(Deviz.SporTra,0)/100)*ISNULL(CheltDirTransport,0)) AS CheltDir," & vbCrLf &
                "       ISNULL(Valoare,0.0)-((1+ISNULL(Deviz.SporMat,0)/100)*ISNULL(CheltDirMaterial,0) + (1+ISNULL(Deviz.SporMan,0)/100)*ISNULL(CheltDirManopera,0) + " & vbCrLf &
                "           (1+ISNULL(Deviz.SporUti,0)/100)*IsNULL(CheltDirUtilaj,0) + (1+ISNULL(Deviz.SporTra,0)/100)*ISNULL(CheltDirTransport,0)) AS Recapitulatie," & vbCrLf &
                "       ISNULL(Valoare,0.0) AS ValoareCalculata," & vbCrLf &
                "       ISNULL(ValoareMaterialBeneficiar,0.0) AS MaterialBeneficiar," & vbCrLf &
                "       (ISNULL(Valoare,0) + ISNULL(ValoareMaterialBeneficiar,0)) AS TotalGeneral,NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,   " & vbCrLf &
                "       NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari," & vbCrLf &
                "       DataInceput, DataSfarsit,  NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       Deviz.SporMaterialArticol AS SporConsumMat, Deviz.SporManoperaArticol AS SporConsumMan, Deviz.SporUtilajArticol AS SporConsumUti, Deviz.SporTransportArticol AS SporConsumTra, " & vbCrLf &
                "       Deviz.IndexMaterialArticol AS SporPretMat, Deviz.IndexManoperaArticol AS SporPretMan, Deviz.IndexUtilajArticol AS SporPretUti, " & vbCrLf &
                "       Deviz.IndexTransportArticol AS SporPretTra, NULL AS InvestitieCalculata, Deviz.ValoarePunct AS ValoarePunct,  Deviz.PretUnitarTransportSantier AS PretUnitarTransportSantier, Deviz.PretUnitarTransportSantierInitial AS PretUnitarTransportSantierInitial, Deviz.CheltDirTransportResursa AS ValoareTRA, Deviz.CheltDirTransportFraht AS ValoareFraht, " & vbCrLf &
                "       Deviz.CheltDirTransportArticol AS ValoareSantier, Deviz.SporPretTRAart as SporPretTRAart, Deviz.SporPretFraht as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, Deviz.DenumireSetCoeficienti AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM Deviz " & sqlWhere & prefixDeviz & conditieCod

            ' The level-2004 rows ignore filtruColectie and the DevizGeneral test, which only the
            ' main select applies, so such a row can name a codParinte that the main select left
            ' out. It copies Simbol, Pozitie and Denumire from its parent and sets every amount to
            ' NULL.
            sql &= vbCrLf & "UNION ALL "
            ' One extra child at Nivel 2004 is made for every Structura row at Nivel 1008,
            ' parented to it, with WBS suffixed ".L", e.g. "3.2" becomes "3.2.L"; it takes
            ' sqlAnd because its WHERE already exists.
            sql = sql & vbCrLf & "   SELECT " & 12000000000000000L & "+Structura.codStructura AS codNod, Structura.codStructura AS codParinte, " & vbCrLf &
                "       Structura.Simbol AS Simbol, Structura.Pozitie AS Pozitie, Structura.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                "       Structura.CuloareAfisata AS CuloareFont, 22 AS ImageIndex, 22 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                "       0 AS IsFolder, 0 AS HasSubFolders, " & 2004 & " AS Nivel, Structura.TipColectie, CAST(Structura.WBS AS VARCHAR)+'.L' AS WBS, Structura.TIP_WBS, " & vbCrLf &
                "       Structura.WBS_Obiect, Structura.WBS_Deviz, NULL AS Data, " & vbCrLf &
                "       CAST(Structura.Pozitie AS varchar) AS PozitieGrid, NULL as Cantitate,NULL as UM, NULL as Tva, NULL as titluProiect, NULL as nrProiect, NULL as titluPlansa, NULL as nrPlansa, NULL as Faza, NULL as CursEuro, NULL as DataCurs, " & vbCrLf &
                "       NULL AS PozitieConcatenat,NULL as Moneda, NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,0 as PozitieDeviz, 0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral, NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,   NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       Structura.DataInceput, Structura.DataSfarsit,  NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata, NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht,NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM Structura " & vbCrLf &
                "   WHERE Nivel=" & enum_NivelStructuri.ListaEchipamente & " " & sqlAnd & prefixStructura & conditieCod

            ' Partial reports carry image 25, blank text in the descriptive columns and NULL in
            ' every amount. Like the other side branches, they take no TipColectie filter.
            sql &= vbCrLf & "UNION ALL "
            ' Partial reports sit at Nivel 2003 with a fixed Simbol '1' and Pozitie 1.
            sql = sql & vbCrLf & "   SELECT " & 2000000000000000L & "+RaportPartial.codRaportPartial AS codNod, RaportPartial.codStructura AS codParinte, " & vbCrLf &
                "       '1' AS Simbol, 1 AS Pozitie, RaportPartial.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                "       'Red' AS CuloareFont, 25 AS ImageIndex, 25 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                "       0 AS IsFolder, 0 AS HasSubFolders, " & 2003 & " AS Nivel, 0 as TipColectie, '' as WBS, " & vbCrLf &
                "       0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                "       '1' AS PozitieGrid, '' as Cantitate, '' as UM, '' as  Tva,'' as titluProiect,'' as nrProiect, '' as titluPlansa, '' as nrPlansa, '' as Faza, '' as  CursEuro, '' as DataCurs,  '0.0.0' as PozitieConcatenat,NULL as Moneda,NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,0 as PozitieDeviz, 0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral, NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,  NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit,  NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata,NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM RaportPartial " & sqlWhere & prefixRaportPartial & conditieCod

            ' Statements hang under Decont.codStructura with image 24. Among the branches before
            ' the files, their PozitieDeviz 1 is the only nonzero position key.
            sql &= vbCrLf & "UNION ALL "
            ' Statements sit at Nivel 2002 with Simbol '2', a NULL Pozitie and PozitieDeviz 1.
            sql = sql & vbCrLf & "   SELECT " & 3000000000000000L & "+Decont.codDecont AS codNod, Decont.codStructura AS codParinte, " & vbCrLf &
                "       '2' AS Simbol, NULL AS Pozitie, Decont.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                "       'Maroon' AS CuloareFont, 24 AS ImageIndex, 24 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                "       0 AS IsFolder, 0 AS HasSubFolders, " & 2002 & " AS Nivel, 0 as TipColectie, '' as WBS, " & vbCrLf &
                "       0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                "       '2' AS PozitieGrid,'' as Cantitate,'' as UM,  '' as  Tva,'' as titluProiect,'' as nrProiect, '' as titluPlansa, '' as nrPlansa, '' as Faza, '' as  CursEuro, '' as DataCurs,       '' as PozitieConcatenat,NULL as Moneda,NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,1 as PozitieDeviz, 0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral, NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,  NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit,  NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata ,NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM Decont " & sqlWhere & prefixDecont & conditieCod

            ' This literal has no trailing space; the vbCrLf put before the next SELECT is what
            ' keeps "ALL" and "SELECT" apart.
            sql &= vbCrLf & "UNION ALL"
            ' Report folders sit at Nivel 3001 and keep their own CuloareFont; the position is
            ' also written into PozitieGrid as text.
            sql = sql & vbCrLf & "   SELECT " & 4000000000000000L & "+DosarRaportare.codDosarRaportare AS codNod, DosarRaportare.codStructura AS codParinte, " & vbCrLf &
                "       '3' AS Simbol, " & (pozitieDosar + 4000) & " AS Pozitie, DosarRaportare.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                "       DosarRaportare.CuloareFont AS CuloareFont, 26 AS ImageIndex, 26 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                "       0 AS IsFolder, 0 AS HasSubFolders, " & 3001 & " AS Nivel, 0 as TipColectie, '' as WBS, 0 as TIP_WBS, " & vbCrLf &
                "       0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                "       '" & (pozitieDosar + 4000) & "'  AS PozitieGrid,'' as Cantitate,'' as UM, '' as  Tva,'' as titluProiect,'' as nrProiect, '' as titluPlansa, '' as nrPlansa, '' as Faza, '' as  CursEuro, '' as DataCurs,  '0.0.0' as PozitieConcatenat,NULL as Moneda,NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,0 as PozitieDeviz, 0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral, NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,  NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit,  NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata,NULL AS ValoarePunct , NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti" & vbCrLf &
                "   FROM DosarRaportare" & sqlWhere & prefixDosarRaportare & conditieCod

            ' Comparison nodes hang under ComparativInvestitii.codStructura with image 38 and are
            ' keyed by codComparativ. Their FROM text is glued to sqlWhere, which supplies its own
            ' leading space.
            sql &= vbCrLf & "UNION ALL "
            ' Comparisons sit at Nivel 3002 with the same Simbol '3' as report folders; only
            ' Pozitie 5000 against 4000 tells them apart.
            sql = sql & vbCrLf & "   SELECT " & 13000000000000000L & "+ComparativInvestitii.codComparativ AS codNod, ComparativInvestitii.codStructura AS codParinte, " & vbCrLf &
                "       '3' AS Simbol, " & (pozitieDosar + 5000) & " AS Pozitie, ComparativInvestitii.Denumire, 'f' AS ToolTip,  " & vbCrLf &
                "       'Magenta' AS CuloareFont, 38 AS ImageIndex, 38 AS SelectedImageIndex, 0 AS Expanded, " & vbCrLf &
                "       0 AS IsFolder, 0 AS HasSubFolders, " & 3002 & " AS Nivel, 0 as TipColectie, '' as WBS, 0 as TIP_WBS, " & vbCrLf &
                "       0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf &
                "       '" & (pozitieDosar + 5000) & "'  AS PozitieGrid,'' as Cantitate,'' as UM, '' as  Tva,'' as titluProiect,'' as nrProiect, '' as titluPlansa, '' as nrPlansa, '' as Faza, '' as  CursEuro, '' as DataCurs,  '0.0.0' as PozitieConcatenat,NULL as Moneda,NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       0 as PozitieInvestitie,0 as PozitieObiect,0 as PozitieDeviz, 0 AS codInvestitie," & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral, NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,  NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit,  NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata ,NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM ComparativInvestitii" & sqlWhere & prefixComparativ & conditieCod

            ' Together with the UNION ALL written at the start of the fisiere-False path, this
            ' leaves exactly one UNION ALL between the last earlier branch and the file select in
            ' both cases.
            sql &= vbCrLf & "UNION ALL "
        End If

        ' With fisiere, every link in Link_Structura_Fisier becomes a file node at Nivel 4001
        ' under its structure. The INNER JOINs drop links whose file or structure row is missing.
        ' Structura is joined so the suffix CASEs can read its Nivel, and sqlWhere is used because
        ' this FROM has no WHERE.
        If fisiere Then
            ' Only the listed codFisier values get a Simbol suffix, chosen by the Nivel of the
            ' linked structure: a file "F3" with codFisier 5 on a Nivel 100 row becomes
            ' "F3cp"; Nivel 1001, 1005, 1003 and unlisted levels outside 101 to 1000 add
            ' nothing.
            Dim sufixSimbol As String = "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48)) THEN" & vbCrLf &
                "               CASE Structura.Nivel" & vbCrLf &
                "                   WHEN " & 100 & " THEN 'cp'" & vbCrLf &
                "                   WHEN " & 1001 & " THEN ''" & vbCrLf &
                "                   WHEN " & 1005 & " THEN ''" & vbCrLf &
                "                   WHEN " & 1203 & " THEN 'ncs'" & vbCrLf &
                "                   WHEN " & 1303 & " THEN 'ncs'" & vbCrLf &
                "                   WHEN " & 1202 & " THEN 'nr'" & vbCrLf &
                "                   WHEN " & 1302 & " THEN 'nr'" & vbCrLf &
                "                   WHEN " & 1201 & " THEN 'r'" & vbCrLf &
                "                   WHEN " & 1301 & " THEN 'r'" & vbCrLf &
                "                   WHEN " & 1205 & " THEN 'rr'" & vbCrLf &
                "                   WHEN " & 1305 & " THEN 'rr'" & vbCrLf &
                "                   WHEN " & 1204 & " THEN 'sp'" & vbCrLf &
                "                   WHEN " & 1304 & " THEN 'sp'" & vbCrLf &
                "                   WHEN " & 1003 & " THEN ''" & vbCrLf &
                "                   ELSE CASE WHEN Structura.Nivel BETWEEN " & 101 & " AND " & 1000 & vbCrLf &
                "                           THEN 'co' ELSE '' END" & vbCrLf &
                "               END" & vbCrLf &
                "               ELSE ''" & vbCrLf &
                "           END"
            ' This list also has 44 and 45, which are missing from the inner list and so get
            ' "din": codFisier 44 on Nivel 100 adds " - din proiect", codFisier 5 adds " -
            ' cumulat proiect" with two spaces; rows outside Nivel 100 to 1000 add nothing.
            Dim sufixDenumire As String = "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,44,45,48)) THEN" & vbCrLf &
                "               CASE Structura.Nivel" & vbCrLf &
                "                   WHEN " & 100 & " THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48) THEN ' cumulat' ELSE 'din' END + ' proiect'" & vbCrLf &
                "                   ELSE CASE WHEN Structura.Nivel BETWEEN " & 101 & " AND " & 1000 & vbCrLf &
                "                       THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48) THEN ' cumulat' ELSE 'din' END + ' obiect' ELSE '' END" & vbCrLf &
                "               END" & vbCrLf &
                "               ELSE ''" & vbCrLf &
                "           END "
            ' The key is codFisier*1e17 + codStructura, e.g. file 5 linked to structure 7
            ' gives 500000000000000007, so a file linked to several structures shows once
            ' under each with a different key.
            sql = sql & vbCrLf & "   SELECT (Fisier.codFisier)*" & 100000000000000000L & "+Link_Structura_Fisier.codStructura AS codNod,  " & vbCrLf &
                "       Link_Structura_Fisier.codStructura AS codParinte, " & vbCrLf &
                "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sufixSimbol & " AS Simbol, Fisier.Pozitie+10000 AS Pozitie, " & vbCrLf &
                "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sufixSimbol & "+' - '+CAST(Fisier.Descriere AS VARCHAR(MAX))+" & sufixDenumire & " as Denumire, " & vbCrLf &
                "       Fisier.Descriere AS ToolTip, 'Green' AS CuloareFont,  " & vbCrLf &
                "       21 AS ImageIndex, 21 AS SelectedImageIndex, 0 AS Expanded, 0 AS IsFolder, 0 AS HasSubFolders, " & 4001 & " AS Nivel, " & vbCrLf &
                "       0 as TipColectie, CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sufixSimbol & " AS WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data , " & vbCrLf &
                "       '' AS PozitieGrid, null as Cantitate,'' as UM, NULL as  Tva,'' as titluProiect,'' as nrProiect, '' as titluPlansa, '' as nrPlansa, '' as Faza, NULL as  CursEuro, NULL as DataCurs, '' as PozitieConcatenat,NULL as Moneda,NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       999 as PozitieInvestitie,99 as PozitieObiect,99 as PozitieDeviz,  0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral,NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,  NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata,NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM Fisier " & vbCrLf &
                "       INNER JOIN Link_Structura_Fisier ON Fisier.codFisier=Link_Structura_Fisier.codFisier " & vbCrLf &
                "       INNER JOIN Structura ON Link_Structura_Fisier.codStructura=Structura.codStructura" & sqlWhere & prefixStructura & conditieCod & vbCrLf
        End If

        ' Without fisiere no estimate, report, folder or comparison nodes are built, and only
        ' links to codFisier 53 are shown, still under their structures.
        If Not fisiere Then
            ' Needed here because this path skips the fisiere block, which would otherwise end
            ' with UNION ALL; the line break keeps it off the end of the main WHERE.
            sql &= vbCrLf & "UNION ALL "
            ' Second copy of the suffix CASE built under fisiere; both copies must be edited
            ' together so Simbol, WBS and Denumire read the same in both paths. The only file this
            ' branch reads is codFisier 53, which is in neither list, so the suffix comes out ''.
            Dim sufixSimbol As String = "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48)) THEN" & vbCrLf &
                "               CASE Structura.Nivel" & vbCrLf &
                "                   WHEN " & 100 & " THEN 'cp'" & vbCrLf &
                "                   WHEN " & 1001 & " THEN ''" & vbCrLf &
                "                   WHEN " & 1005 & " THEN ''" & vbCrLf &
                "                   WHEN " & 1203 & " THEN 'ncs'" & vbCrLf &
                "                   WHEN " & 1303 & " THEN 'ncs'" & vbCrLf &
                "                   WHEN " & 1202 & " THEN 'nr'" & vbCrLf &
                "                   WHEN " & 1302 & " THEN 'nr'" & vbCrLf &
                "                   WHEN " & 1201 & " THEN 'r'" & vbCrLf &
                "                   WHEN " & 1301 & " THEN 'r'" & vbCrLf &
                "                   WHEN " & 1205 & " THEN 'rr'" & vbCrLf &
                "                   WHEN " & 1305 & " THEN 'rr'" & vbCrLf &
                "                   WHEN " & 1204 & " THEN 'sp'" & vbCrLf &
                "                   WHEN " & 1304 & " THEN 'sp'" & vbCrLf &
                "                   WHEN " & 1003 & " THEN ''" & vbCrLf &
                "                   ELSE CASE WHEN Structura.Nivel BETWEEN " & 101 & " AND " & 1000 & vbCrLf &
                "                           THEN 'co' ELSE '' END" & vbCrLf &
                "               END" & vbCrLf &
                "               ELSE ''" & vbCrLf &
                "           END"
            ' For codFisier 53 this also falls to ELSE ''. A file named "F" with description "D"
            ' then shows Simbol "F", WBS "F" and Denumire "F - D".
            Dim sufixDenumire As String = "           CASE WHEN (Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,44,45,48)) THEN" & vbCrLf &
                "               CASE Structura.Nivel" & vbCrLf &
                "                   WHEN " & 100 & " THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48) THEN ' cumulat' ELSE 'din' END + ' proiect'" & vbCrLf &
                "                   ELSE CASE WHEN Structura.Nivel BETWEEN " & 101 & " AND " & 1000 & vbCrLf &
                "                       THEN ' - ' + CASE WHEN Fisier.codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,48) THEN ' cumulat' ELSE 'din' END + ' obiect' ELSE '' END" & vbCrLf &
                "               END" & vbCrLf &
                "               ELSE ''" & vbCrLf &
                "           END "
            ' File 53 linked to structure 7 gets codNod 5300000000000000007. Denumire is joined
            ' with +, so under SQL Server's default CONCAT_NULL_YIELDS_NULL setting a NULL
            ' Descriere makes Denumire NULL. The WHERE exists already, so the code list arrives
            ' through sqlAnd.
            sql = sql & vbCrLf & "   SELECT (Fisier.codFisier)*" & 100000000000000000L & "+Link_Structura_Fisier.codStructura AS codNod,  " & vbCrLf &
                "       Link_Structura_Fisier.codStructura AS codParinte, " & vbCrLf &
                "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sufixSimbol & " AS Simbol, Fisier.Pozitie+10000 AS Pozitie, " & vbCrLf &
                "       CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sufixSimbol & "+' - '+CAST(Fisier.Descriere AS VARCHAR(MAX))+" & sufixDenumire & " as Denumire, " & vbCrLf &
                "       Fisier.Descriere AS ToolTip, 'Green' AS CuloareFont,  " & vbCrLf &
                "       21 AS ImageIndex, 21 AS SelectedImageIndex, 0 AS Expanded, 0 AS IsFolder, 0 AS HasSubFolders, " & 4001 & " AS Nivel, " & vbCrLf &
                "       0 as TipColectie, CAST(Fisier.Denumire AS VARCHAR(MAX))+" & sufixSimbol & " AS WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data , " & vbCrLf &
                "       '' AS PozitieGrid, null as Cantitate,'' as UM, NULL as  Tva,'' as titluProiect,'' as nrProiect, '' as titluPlansa, '' as nrPlansa, '' as Faza, NULL as  CursEuro, NULL as DataCurs, '' as PozitieConcatenat,NULL as Moneda,NULL AS SporMat,NULL AS SporMan,NULL AS  SporUti,NULL AS  SporTra, " & vbCrLf &
                "       999 as PozitieInvestitie,99 as PozitieObiect,99 as PozitieDeviz,  0 AS codInvestitie, " & vbCrLf &
                "       NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf &
                "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf &
                "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf &
                "       NULL AS TotalGeneral,NULL AS TipMaterialBeneficiar, NULL AS GreutateMateriale, NULL as OreManopera,  NULL as codCPV, NULL AS CPV, NULL AS codCategorieLucrari, NULL as CategorieLucrari, " & vbCrLf &
                "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, NULL as codBeneficiar, NULL AS DenumireBeneficiar, NULL AS codExecutant, NULL as DenumireExecutant, NULL AS codProiectant, " & vbCrLf &
                "       NULL as DenumireProiectant, NULL as codSubcontractant, NULL as DenumireSubcontractant, NULL as codRecapitulatie, NULL as DenumireRecapitulatie, NULL AS codUtilizator, " & vbCrLf &
                "       NULL AS SporConsumMat, NULL AS SporConsumMan, NULL AS SporConsumUti, NULL AS SporConsumTra, NULL AS SporPretMat, NULL AS SporPretMan, NULL AS SporPretUti, " & vbCrLf &
                "       NULL AS SporPretTra, NULL AS InvestitieCalculata,NULL AS ValoarePunct, NULL AS PretUnitarTransportSantier, NULL AS PretUnitarTransportSantierInitial, NULL AS ValoareTRA, NULL AS ValoareFraht, " & vbCrLf &
                "       NULL AS ValoareSantier, NULL as SporPretTRAart, NULL as SporPretFraht, NULL AS CalculRotunjit, NULL AS P91,NULL AS NrArticoleDeviz, NULL AS DenumireSetCoeficienti " & vbCrLf &
                "   FROM Fisier " & vbCrLf &
                "       INNER JOIN Link_Structura_Fisier ON Fisier.codFisier=Link_Structura_Fisier.codFisier " & vbCrLf &
                "       INNER JOIN Structura ON Link_Structura_Fisier.codStructura=Structura.codStructura" & vbCrLf &
                "   WHERE Fisier.codFisier=" & 53 & sqlAnd & prefixStructura & conditieCod
        End If

        ' The text has no ORDER BY, so the server decides the row order. The Pozitie, PozitieGrid,
        ' PozitieInvestitie, PozitieObiect and PozitieDeviz columns are what the rows offer for
        ' ordering.
        Return sql
    End Function

End Class
