' Builds and returns, without running it, a SQL Server query that loads the investment structure
' tree from the Structura table, one row per node, with the columns the tree and grid bind to.
' Optional filter fragments come first: the chosen node codes, the collection types for each
' window, and the general-estimate rights. The query then has a synthetic root row, then the main
' node select joined to parent and grandparent rows, then a FROM/WHERE variant chosen by
' incarcadoarinv. Helper functions in the class supply the SQL expressions for the icon, font
' color and tree level columns.
Imports GarneTo.DataSource
Imports GarneTo.Masks
Imports GarneTo.FormatareControale
Imports SpreadsheetGear
Partial Public Class UtilInv

#Region "Functii Arbore Structura Generala"
    ''' <summary>
    ''' TREE STRUCTURE
    ''' </summary>
    Public Shared Function getSQLSFillInvestitiiTreeOptim(ByVal fisiere As Boolean, Optional ByVal separatOferteContracte As Boolean = False, Optional ByVal oferte As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Oferte, Optional ByVal cuCentralizatoare As Boolean = True, Optional ByVal alegStructuraExistenta As Boolean = False, Optional ByVal codStructuraAdaugata As String = "", Optional ByVal AfiseazaArhivaSiRecycle As Boolean = True, Optional ByVal afiseazaDescriereAlternativa As Boolean = False, Optional ByVal incarcadoarinv As Boolean = False) As String
        Dim sqlString As String = ""

        Dim sqlStringAuxiliara As String = ""
        Dim sqlStringAuxiliara2 As String = ""

        ' Both prefixes stay empty unless specific node codes are requested, so the restriction
        ' fragments vanish from the query when they are concatenated below.
        Dim prefisWhereStructuraExistenta As String = ""
        Dim prefisAndStructuraExistenta As String = ""

        Dim sqlStringStr As String = ""
        Dim sqlStringDev As String = ""
        Dim sqlStringRaport As String = ""
        Dim sqlStringDecont As String = ""
        Dim sqlStringDosareRaportare As String = ""
        Dim sqlStringcomparativinv As String = ""

        ' Only numeric codes survive: each comma-separated item is trimmed and parsed as Long, and
        ' failures are dropped, so "12, x ,7" becomes "12, 7". Writing the parsed value instead of
        ' the raw text keeps non-numeric input out of the SQL.
        If alegStructuraExistenta = True AndAlso Not String.IsNullOrEmpty(codStructuraAdaugata) Then
            prefisWhereStructuraExistenta = " where "
            prefisAndStructuraExistenta = " and "

            Dim coduriValide As New List(Of String)
            For Each cod As String In codStructuraAdaugata.Split(","c)
                Dim valoareCod As Long
                If Long.TryParse(cod.Trim, valoareCod) Then coduriValide.Add(valoareCod.ToString)
            Next
            Dim listaCoduri As String = String.Join(", ", coduriValide)

            sqlStringAuxiliara = " codStructura in (" & listaCoduri & ") "
            sqlStringAuxiliara2 = " codStructura in (" & listaCoduri & ") "

            ' sqlStringStr qualifies codStructura with the Structura alias, giving " Structura.
            ' codStructura in (...)" when it is joined with the fragment above. Both the root row
            ' and the main select append it.
            sqlStringStr = " Structura."
            sqlStringDev = " Deviz."
            sqlStringRaport = " RaportPartial."
            sqlStringDecont = " Decont."
            sqlStringDosareRaportare = " DosarRaportare."
            sqlStringcomparativinv = " ComparativInvestitii."
        End If
        ' colectiiDeAfis collects extra WHERE conditions, each starting with " and ", which are
        ' appended after the fixed conditions of the main select.
        Dim colectiiDeAfis As String = ""

        Dim sqlStringCuloareFont As String
        Dim sqlStringImageIndex As String
        Dim sqlStringSelectedImageIndex As String
        Dim sqlStringPozitie As String
        Dim preselectoare As String

        ' Each window type shows a fixed set of TipColectie codes, and codes 3 and 5 (plus 13 or
        ' 12 for two windows) are added only when AfiseazaArhivaSiRecycle is true. For example,
        ' Contracte with the flag set gives " and Structura.TipColectie IN ( 4, 7, 3, 5)".
        If separatOferteContracte = True Then
            colectiiDeAfis = " and Structura.TipColectie IN ( "
            Select Case oferte
                Case enum_TipFereastraInvestitii.Antemasuratoare
                    colectiiDeAfis = colectiiDeAfis & 8 & ", " & 7 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5 & ", " & 13, "").ToString
                Case enum_TipFereastraInvestitii.Oferte
                    colectiiDeAfis = colectiiDeAfis & 1 & ", " & 7 & ", " & 6 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5 & ", " & 12, "").ToString
                Case enum_TipFereastraInvestitii.Contracte
                    colectiiDeAfis = colectiiDeAfis & 4 & ", " & 7 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5, "").ToString
                Case enum_TipFereastraInvestitii.DevizGeneral
                    colectiiDeAfis = colectiiDeAfis & 9 & ", " & 10 & ", " & 11 & IIf(AfiseazaArhivaSiRecycle, ", " & 3 & ", " & 5, "").ToString
                ' Any other window type yields IN (-1), which limits the collection filter to that
                ' single code.
                Case Else
                    colectiiDeAfis = colectiiDeAfis & "-1"
            End Select
            colectiiDeAfis = colectiiDeAfis & ")"
        End If

        ' Without the DevizGeneral right, both general-estimate levels are excluded whatever
        ' separatOferteContracte is, and the enum members are concatenated as their numeric
        ' values.
        If clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral = False Then
            colectiiDeAfis = colectiiDeAfis & " AND Structura.Nivel<>" & enum_NivelStructuri.DevizGeneral & " AND Structura.Nivel<>" & enum_NivelStructuri.DevizGeneralPrintare
        End If

        ' The helpers return SQL expressions, not values. They are spliced into the main select as
        ' column definitions, and the same expression serves both the normal and the selected
        ' image index.
        sqlStringImageIndex = getSQLSImageIndex()
        sqlStringSelectedImageIndex = getSQLSImageIndex()
        sqlStringCuloareFont = getSQLSCuloareFont("Structura")
        sqlStringPozitie = getSQLSNivelInTree()

        ' Label for the synthetic root node; window types not listed here keep "Oferte".
        Dim denumire As String = "Oferte"
        Select Case oferte
            Case enum_TipFereastraInvestitii.Oferte
                denumire = "Oferte"
            Case enum_TipFereastraInvestitii.DevizGeneral
                denumire = "Rapoarte Centralizatoare"
            Case enum_TipFereastraInvestitii.Antemasuratoare
                denumire = "Antemasuratoare"
            Case enum_TipFereastraInvestitii.Contracte
                denumire = "Contracte"
        End Select
        sqlString = ""

        ' The synthetic root row is added only when the whole tree is shown. Its codNod 0 is the
        ' parent that top-level nodes point to once their NULL codParinte becomes 0 below. TOP 1
        ' emits the row once, takes TipColectie from whichever row comes first, and yields nothing
        ' if Structura is empty.
        If alegStructuraExistenta = False Then
            sqlString = sqlString & "SELECT TOP 1 0 AS codNod, -1 AS codParinte, '' AS Simbol, 999999 AS Pozitie, '" & denumire & "' AS Denumire, " & vbCrLf & _
            "       'f' AS ToolTip, " & _
            "'Black' AS CuloareFont, " & vbCrLf & _
            "       -1 AS ImageIndex, -1 AS SelectedImageIndex, " & vbCrLf & _
            "       -1 AS Expanded, -1 AS IsFolder, -1 AS HasSubFolders, " & 0 & " AS Nivel, TipColectie, " & vbCrLf & _
            "       '' as WBS, 0 as TIP_WBS, 0 as WBS_Obiect, 0 as WBS_Deviz, null as data, " & vbCrLf & _
            "       '' AS PozitieGrid,NULL AS PozitieConcatenat, NULL AS ValoareEstimata, NULL AS ValoareEstimataMaterial, NULL AS ValoareEstimataManopera, NULL AS ValoareEstimataUtilaj, " & vbCrLf & _
            "       NULL AS ValoareEstimataTransport, NULL AS CheltDirMaterial, NULL AS CheltDirManopera, NULL AS CheltDirUtilaj, " & vbCrLf & _
            "       NULL AS CheltDirTransport, NULL AS CheltDir, NULL AS Recapitulatie, NULL AS ValoareCalculata, NULL AS MaterialBeneficiar, " & vbCrLf & _
            "       NULL AS TotalGeneral, " & vbCrLf & _
            "       GETDATE() AS DataInceput, GETDATE() AS DataSfarsit, " & 0 & " AS NivelTree " & vbCrLf & _
            "   FROM Structura " & prefisWhereStructuraExistenta & sqlStringStr & sqlStringAuxiliara & _
            vbCrLf & "UNION ALL "
        End If

        ' These columns must match the root row in count, order and type, because UNION ALL pairs
        ' columns by position. In PozitieConcatenat, Structura_1 is the parent and Structura_2 the
        ' grandparent, and the first matching WHEN wins. So Nivel 100 uses only its own position,
        ' while a node at position 3 and Nivel 200, under a parent at position 2, gives "2.3".
        sqlString = sqlString & "   SELECT Structura.codStructura AS codNod,  " & vbCrLf & _
        "       CASE WHEN Structura.codParinte IS NULL THEN 0 ELSE Structura.codParinte END AS codParinte,  " & vbCrLf & _
        "       Structura.Simbol, Structura.Pozitie, Structura.Denumire, 'f' AS ToolTip, " & _
        sqlStringCuloareFont & " AS CuloareFont, " & vbCrLf & _
        "       " & sqlStringImageIndex & " AS ImageIndex, " & sqlStringSelectedImageIndex & " AS SelectedImageIndex, " & vbCrLf & _
        "       Structura.Expanded, -1 AS IsFolder, -1 AS HasSubFolders, Structura.Nivel, Structura.TipColectie, Structura.WBS, " & vbCrLf & _
        "       Structura.TIP_WBS, Structura.WBS_Obiect, Structura.WBS_Deviz, Structura.Data , " & vbCrLf & _
        "       CASE " & vbCrLf & _
        "           WHEN Structura.TipColectie IN (" & 5 & "," & 3 & ") OR Structura.Nivel IN (" & 1501 & ", " & 1600 & ") THEN '' " & vbCrLf & _
        "           ELSE CAST(Structura.Pozitie AS varchar) " & vbCrLf & _
        "       END AS PozitieGrid, " & vbCrLf & _
        "       CASE " & vbCrLf & _
        "           WHEN Structura.Nivel = " & 100 & " THEN CAST(Structura.Pozitie AS varchar) " & vbCrLf & _
        "           WHEN Structura.Nivel BETWEEN " & 100 & " AND " & 1000 & " THEN CAST(Structura_1.Pozitie AS varchar) + '.' + CAST(Structura.Pozitie AS varchar) " & vbCrLf & _
        "           WHEN Structura.Nivel IN (" & enum_NivelStructuri.Deviz & ", " & enum_NivelStructuri.Antemasurator & ") THEN ISNULL(CAST(Structura_2.Pozitie AS varchar), '') + '.' + ISNULL(CAST(Structura_1.Pozitie AS varchar), '') + '.' + ISNULL(CAST(Structura.Pozitie AS varchar),'') " & vbCrLf & _
        "       END AS PozitieConcatenat, " & vbCrLf
        preselectoare = "1=1"

        ' The value columns are NULL placeholders that keep the column list aligned with the root
        ' row.
        sqlString = sqlString & "       NULL AS ValoareEstimata," & vbCrLf & _
        "       NULL AS ValoareEstimataMaterial," & vbCrLf & _
        "       NULL AS ValoareEstimataManopera," & vbCrLf & _
        "       NULL AS ValoareEstimataUtilaj," & vbCrLf & _
        "       NULL AS ValoareEstimataTransport," & vbCrLf & _
        "       NULL AS CheltDirMaterial," & vbCrLf & _
        "       NULL AS CheltDirManopera," & vbCrLf & _
        "       NULL AS CheltDirUtilaj," & vbCrLf & _
        "       NULL AS CheltDirTransport," & vbCrLf & _
        "       NULL AS CheltDir,".Trim & " " & vbCrLf & _
        "       NULL AS Recapitulatie," & vbCrLf & _
        "       NULL AS ValoareCalculata," & vbCrLf & _
        "       NULL AS MaterialBeneficiar," & vbCrLf & _
        "       NULL AS TotalGeneral, " & vbCrLf & _
        "       Structura.DataInceput, Structura.DataSfarsit, " & sqlStringPozitie & " AS NivelTree " & vbCrLf

        ' In this variant the RIGHT OUTER JOIN keeps every Structura row even when it has no
        ' parent, and the codParinte IS NULL test lets top-level nodes through. Only levels up to
        ' 100 plus level 1501 pass, children of nodes 3 and 5 are excluded, and no ORDER BY is
        ' added.
        If incarcadoarinv = True Then
            sqlString = sqlString & "FROM Structura AS Structura_1 " & vbCrLf & _
       "LEFT OUTER JOIN Structura AS Structura_2 " & vbCrLf & _
       "     ON Structura_1.codParinte = Structura_2.codStructura " & vbCrLf & _
       "RIGHT OUTER JOIN Structura " & vbCrLf & _
       "     ON Structura_1.codStructura = Structura.codParinte " & vbCrLf & _
       " where (Structura.codParinte IS NULL OR (Structura.codParinte <> 5 and Structura.codParinte <> 3)) " & vbCrLf & _
       "         AND (Structura.nivel<=" & 100 & "         OR Structura.Nivel = " & 1501 & " ) " & colectiiDeAfis & prefisAndStructuraExistenta & sqlStringStr & sqlStringAuxiliara2
        Else
            ' Here the rows are driven by the parent side. The bare codParinte <> 5 and <> 3 tests
            ' evaluate to unknown for NULL, so top-level nodes and parentless rows do not pass,
            ' while every level is allowed.
            sqlString = sqlString & "FROM Structura AS Structura_1 " & vbCrLf & _
      "     LEFT JOIN Structura AS Structura_2 " & vbCrLf & _
      "          ON Structura_1.codParinte = Structura_2.codStructura " & vbCrLf & _
      "      LEFT OUTER JOIN Structura " & vbCrLf & _
      "          ON Structura_1.codStructura = Structura.codParinte " & vbCrLf & _
      "  where Structura.codParinte <> 5 and Structura.codParinte <> 3 " & colectiiDeAfis & prefisAndStructuraExistenta & sqlStringStr & sqlStringAuxiliara2
            ' This ORDER BY sorts the whole UNION ALL result by the tree-level expression and then
            ' by position.
            sqlString = sqlString & " ORDER BY NivelTree, Pozitie "
        End If

        ' Only the query text is returned; nothing is executed here.
        Return sqlString
    End Function

#End Region

End Class
