' Lazily fills child nodes of a resource tree held in the form's _tblTreeResurse table, one method
' per branch: resource lists, CAEN material codes, equipment by county and then by partner, and
' vehicle groups. Each method first looks for a placeholder row whose key is the negative of the
' branch's child base, removes it, and otherwise returns, so a branch loads only once. It then
' builds a SQL query whose node keys add a fixed base to a database code so branches cannot
' collide, fills a TreeViewSourceDataTable, sets codNodSelectat from the first row and copies each
' row in with a 1-based Pozitie. Equipment works in two steps: counties get a placeholder child
' that addTreeCopiiEchipamenteParteneri later replaces with partners.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.ConstructPM

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region " Copii materiale "

    ''' <summary>
    ''' Loads the resource lists (ListaResurse rows with Tip = 0) under the node keyed 3000000000,
    ''' labelled from tipAfisareListaMat and sorted by the chosen SortareTree value.
    ''' </summary>
    Private Sub addTreeCopiiListeAnexeArticole(ByVal s As SortareTree)
        ' GetUpperBound(0) = 0 means exactly one row matched, so the single placeholder is removed
        ' before loading.
        If _tblTreeResurse.Select("codNod=" & -3100000000L).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -3100000000L)(0))
        ElseIf _tblTreeResurse.Select("codParinte=" & 3000000000L).GetUpperBound(0) > -1 Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Dim strSQL As String
        Dim daListaMaterial As SqlDataAdapter

        Dim ordine As String = String.Empty
        ' Any other SortareTree value leaves ordine empty, so the rows keep the order the server
        ' returns.
        If s = SortareTree.codLista Then ordine = " ORDER BY Simbol" Else If s = SortareTree.Denumire Then ordine = " ORDER BY DenLista"

        Dim afisareCod As String = String.Empty
        ' "1" adds the list code and "2" adds the name, joined by " - ". For example, codEx 7 and
        ' name "Lista: Beton" give "7 - Lista: Beton", which the REPLACE below shortens to "7 -
        ' Beton".
        If tipAfisareListaMat.Contains("1") Then afisareCod += "CAST(codEx as varchar)"
        If tipAfisareListaMat.Contains("2") Then
            If afisareCod.Length > 0 Then afisareCod += " + ' - ' +"
            ' SQL Server counts a start of 0 as one position before the text, so a length of LEN+1
            ' returns the first LEN characters: the whole name without trailing blanks.
            afisareCod += "SUBSTRING(Denumire,0,LEN(Denumire)+1)"
        End If


        ' The key is 3100000000 + codListaResurse, so list 5 becomes 3100000005. These values
        ' exceed the Int32 range, which is why the literals are Long. ToolTip always shows the
        ' full name with 'Lista: ' removed, whatever the label setting.
        strSQL = "SELECT distinct " & 3100000000L & " + codListaResurse AS CodNod, " & 3000000000L & " AS CodParinte,  " & vbCrLf & _
                vbTab & "REPLACE ( " & afisareCod & " , 'Lista: ' , '' ) AS Denumire,   " & vbCrLf & _
                vbTab & "REPLACE ( SUBSTRING(Denumire,0,LEN(Denumire)+1) , 'Lista: ' , '' ) AS ToolTip, " & vbCrLf & _
                "   'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, codEx AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 201L & " AS TipNod," & _
                vbTab & "Denumire as DenLista  " & vbCrLf & _
                     "FROM ListaResurse WHERE Tip = 0"

        ' The filter is added before ordine so that ORDER BY stays the last clause.
        If Filtrat Then strSQL += " AND ListaResurse.Filtrat = 1"
        strSQL += ordine

        daListaMaterial = New SqlDataAdapter(strSQL, dataBaseConnectionString)
        Try
            Dim tblNomenclatorArticole As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable()
            daListaMaterial.Fill(tblNomenclatorArticole)
            ' An empty result adds nothing and leaves codNodSelectat unchanged, but the
            ' placeholder has already been removed.
            If tblNomenclatorArticole.Rows.Count > 0 Then
                codNodSelectat = CLng(tblNomenclatorArticole.Rows(0)("codNod"))
                Dim pozitie As Integer = 0
                Dim rowNomenclator As DataRow
                ' Rows are copied column by column because a DataRow that belongs to one table
                ' cannot be added to another. Pozitie numbers them 1..n in query order.
                For Each rowNomenclator In tblNomenclatorArticole.Rows
                    pozitie += 1
                    Dim rowTreeNou As DataRow = _tblTreeResurse.NewRow()
                    rowTreeNou("Pozitie") = pozitie
                    rowTreeNou("codNod") = rowNomenclator("codNod")
                    rowTreeNou("codParinte") = rowNomenclator("codParinte")
                    rowTreeNou("Denumire") = rowNomenclator("Denumire")
                    rowTreeNou("ToolTip") = rowNomenclator("ToolTip")
                    rowTreeNou("Expanded") = rowNomenclator("Expanded")
                    rowTreeNou("IsFolder") = rowNomenclator("IsFolder")
                    rowTreeNou("ImageIndex") = rowNomenclator("ImageIndex")
                    rowTreeNou("SelectedImageIndex") = rowNomenclator("SelectedImageIndex")
                    rowTreeNou("TipNod") = rowNomenclator("TipNod")
                    rowTreeNou("CuloareFont") = rowNomenclator("CuloareFont")
                    rowTreeNou("SimbolAlfa") = rowNomenclator("SimbolAlfa")
                    rowTreeNou("Simbol") = rowNomenclator("Simbol")
                    _tblTreeResurse.Rows.Add(rowTreeNou)
                Next
            End If
        Catch ex As Exception
            ' The error is shown, not rethrown, so execution continues and the cursor is reset
            ' below in both paths.
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads CAEN codes under node 400000000. Only codes used at least once in
    ''' Link_MaterialTehnologic_CPSA appear, plus code 99.
    ''' </summary>
    Private Sub addTreeCopiiMateriale(ByVal s As SortareTree)
        ' The Else branch returns whenever there is not exactly one placeholder, so a second
        ' expansion does not query again.
        If _tblTreeResurse.Select("codNod=" & -410000000L).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -410000000L)(0))
        Else
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Dim strSQL As String
        Dim daMaterial As SqlDataAdapter

        Dim ordine As String = String.Empty
        ' CodNod is 410000000 + codCAEN, so sorting by CodNod gives the same order as sorting by
        ' the code itself.
        If s = SortareTree.codCAEN Then ordine = " ORDER BY CodNod" Else _
            If s = SortareTree.cuvantCheie Then ordine = " ORDER BY CuvantCheie" Else _
                If s = SortareTree.Denumire Then ordine = " ORDER BY DenMat"

        Dim afisareCod As String = String.Empty
        ' ISNULL turns a missing keyword into an empty string, so a null keyword alone does not
        ' make the concatenated label null.
        If tipAfisareMateriale.Contains("1") Then afisareCod += "CAST(CAEN.codCAEN AS varchar)"
        If tipAfisareMateriale.Contains("2") Then
            If afisareCod.Length > 0 Then afisareCod += " + ' - ' +"
            afisareCod += "ISNULL(CAEN.CuvantCheie, '')"
        End If
        If tsmiAfisareDen.Checked Then
            If afisareCod.Length > 0 Then afisareCod += " + ' - ' +"
            afisareCod += "CAEN.Denumire"
        End If

        ' The grouped subquery yields one row per code, so the LEFT JOIN cannot repeat CAEN rows.
        ' ToolTip example: code 12 with keyword "K" and name "X" gives "12 - K - X". With a null
        ' keyword, ISNULL drops the keyword and its separator together, giving "12 - X".
        strSQL = "SELECT distinct " & 410000000L & " + CAEN.codCAEN AS CodNod, " & 400000000L & " AS CodParinte,  " & vbCrLf & _
                 afisareCod & " AS Denumire,   " & vbCrLf & _
                vbTab & "CAST(CAEN.codCAEN AS varchar) + ' - ' + ISNULL(CAEN.CuvantCheie + ' - ', '') + CAEN.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
                vbTab & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 31L & " AS TipNod, CAEN.CuvantCheie, CAEN.Denumire as DenMat " & vbCrLf & _
                "FROM         CAEN LEFT OUTER JOIN" & vbCrLf & _
                "                          (SELECT     codCAEN" & vbCrLf & _
                "                            FROM          Link_MaterialTehnologic_CPSA" & vbCrLf & _
                "                            GROUP BY codCAEN) AS LMTC ON CAEN.codCAEN = LMTC.codCAEN" & vbCrLf & _
                "WHERE     (LMTC.codCAEN IS NOT NULL) OR" & vbCrLf & _
                "                      (CAEN.codCAEN = 99)" & vbCrLf & ordine

        daMaterial = New SqlDataAdapter(strSQL, dataBaseConnectionString)
        Try
            Dim tblMaterial As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable()
            daMaterial.Fill(tblMaterial)
            ' Rows(0) is read without a count check. An empty result raises here, the catch shows
            ' the message and no children are added.
            codNodSelectat = CLng(tblMaterial.Rows(0)("codNod"))
            Dim pozitie As Integer = 0
            For Each rowMaterial As DataRow In tblMaterial.Rows
                pozitie += 1
                Dim rowTreeNou As DataRow = _tblTreeResurse.NewRow()
                rowTreeNou("Pozitie") = pozitie
                rowTreeNou("codNod") = rowMaterial("codNod")
                rowTreeNou("codParinte") = rowMaterial("codParinte")
                rowTreeNou("Denumire") = rowMaterial("Denumire")
                rowTreeNou("ToolTip") = rowMaterial("ToolTip")
                rowTreeNou("Expanded") = rowMaterial("Expanded")
                rowTreeNou("IsFolder") = rowMaterial("IsFolder")
                rowTreeNou("ImageIndex") = rowMaterial("ImageIndex")
                rowTreeNou("SelectedImageIndex") = rowMaterial("SelectedImageIndex")
                rowTreeNou("TipNod") = rowMaterial("TipNod")
                rowTreeNou("CuloareFont") = rowMaterial("CuloareFont")
                rowTreeNou("SimbolAlfa") = rowMaterial("SimbolAlfa")
                rowTreeNou("Simbol") = rowMaterial("Simbol")
                _tblTreeResurse.Rows.Add(rowTreeNou)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

#End Region

#Region " Copii echipamente "

    ''' <summary>
    ''' Loads the counties that have eligible equipment partners under node 200000000. Each county
    ''' also gets a placeholder child so it can be expanded into partners.
    ''' </summary>
    Private Sub addTreeCopiiEchipamente()
        If _tblTreeResurse.Select("codNod=" & -210000000L).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -210000000L)(0))
        Else
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Dim strSQL As String
        Dim daEchipamente As SqlDataAdapter

        Dim ordine As String = String.Empty

        Dim afisareCod As String = String.Empty
        ' Both display menu items are set to checked whenever this branch expands.
        tsmiAfisareCAEN.Checked = True
        tsmiAfisareDen.Checked = True
        afisareCod += "CAST(GrupEchipamente.codGrupEchipamente AS varchar)"

        If afisareCod.Length > 0 Then afisareCod += " + ' - ' +"
        afisareCod += "GrupEchipamente.Denumire"

        ' A county qualifies through partners whose Localitate text equals the county name, that
        ' own equipment with at least one PretEchipament row, that are not partner 10 and whose
        ' Atribute contains 'F'. DISTINCT collapses the joins to one row per county, keyed
        ' 210000000 + CodJudet. There is no ORDER BY, so the county order is whatever the server
        ' returns.
        strSQL = "SELECT distinct " & 210000000L & " + CodJudet AS CodNod, " & 200000000L & " AS CodParinte,  " & vbCrLf & _
        "Judet AS Denumire,   " & vbCrLf & _
        vbTab & "Judet AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        vbTab & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, 0 AS IsFolder, " & 11L & " AS TipNod " & vbCrLf & _
        "FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate " & _
        "INNER JOIN Echipamente ON Parteneri.codPartener = Echipamente.codPartener " & _
        "INNER JOIN PretEchipament ON Echipamente.codEchipament = PretEchipament.codEchipament " & vbCrLf & _
        " WHERE Parteneri.codPartener <> 10 " & _
        " AND Parteneri.Atribute LIKE '%F%' " & _
        " "

        daEchipamente = New SqlDataAdapter(strSQL, dataBaseConnectionString)
        Try
            Dim tblEchipamente As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable()
            daEchipamente.Fill(tblEchipamente)
            ' Unlike some sibling loaders, an empty result is checked here, so no rows are added
            ' and codNodSelectat keeps its value.
            If tblEchipamente.Rows.Count <> 0 Then
                codNodSelectat = CLng(tblEchipamente.Rows(0)("codNod"))
                Dim pozitie As Integer = 0
                For Each rowEchipament As DataRow In tblEchipamente.Rows
                    pozitie += 1
                    Dim rowTreeNou As DataRow = _tblTreeResurse.NewRow()
                    rowTreeNou("Pozitie") = pozitie
                    rowTreeNou("codNod") = rowEchipament("codNod")
                    rowTreeNou("codParinte") = rowEchipament("codParinte")
                    rowTreeNou("Denumire") = rowEchipament("Denumire")
                    rowTreeNou("ToolTip") = rowEchipament("ToolTip")
                    rowTreeNou("Expanded") = rowEchipament("Expanded")
                    rowTreeNou("IsFolder") = rowEchipament("IsFolder")
                    rowTreeNou("ImageIndex") = rowEchipament("ImageIndex")
                    rowTreeNou("SelectedImageIndex") = rowEchipament("SelectedImageIndex")
                    rowTreeNou("TipNod") = rowEchipament("TipNod")
                    rowTreeNou("CuloareFont") = rowEchipament("CuloareFont")
                    rowTreeNou("SimbolAlfa") = rowEchipament("SimbolAlfa")
                    rowTreeNou("Simbol") = rowEchipament("Simbol")
                    _tblTreeResurse.Rows.Add(rowTreeNou)

                    ' The second row added for each county is a blank placeholder child with the
                    ' same Pozitie, so the county appears expandable before its partners are
                    ' loaded.
                    rowTreeNou = _tblTreeResurse.NewRow()
                    rowTreeNou("Pozitie") = pozitie
                    ' The key uses the same codJudetEchipamentReal expression that
                    ' addTreeCopiiEchipamenteParteneri uses to look up the placeholder. If the two
                    ' expressions diverge, that lookup finds nothing and the partners never load.
                    rowTreeNou("codNod") = -1 * (codJudetEchipamentReal(CInt(rowEchipament("codNod"))) + 220000000L)
                    rowTreeNou("codParinte") = rowEchipament("codNod")
                    rowTreeNou("Denumire") = " "
                    rowTreeNou("ToolTip") = " "
                    rowTreeNou("Expanded") = 0
                    rowTreeNou("IsFolder") = -1
                    rowTreeNou("ImageIndex") = -1
                    rowTreeNou("SelectedImageIndex") = -1
                    rowTreeNou("TipNod") = TipNodTree.EchipamenteParteneri
                    rowTreeNou("CuloareFont") = "Black"
                    _tblTreeResurse.Rows.Add(rowTreeNou)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Replaces a county's placeholder with that county's partners, sorted by name. It applies the
    ''' same partner, equipment and price filters as the county query, so every county shown has at
    ''' least one partner.
    ''' </summary>
    Private Sub addTreeCopiiEchipamenteParteneri(ByVal codNodTree As Long)
        Dim codJudet As Long = codJudetEchipamentReal(codNodTree)
        ' The county code comes from the tree node, and the negated key matches the placeholder
        ' created in addTreeCopiiEchipamente. If that placeholder is not found exactly once, the
        ' partners are treated as already loaded.
        If _tblTreeResurse.Select("codNod=" & (-1 * (codJudet + 220000000L))).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & (-1 * (codJudet + 220000000L)))(0))
        Else
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Dim daEchipamente As SqlDataAdapter
        ' Partner key is 220000000 + CodPartener, so partner 34 gives 220000034. A partner sits in
        ' the one county its Localitate names, so keys stay distinct across counties. The parent
        ' key 210000000 + CodJudet matches the county node built in addTreeCopiiEchipamente.
        Dim strSQL As String = "SELECT distinct " & 220000000L & " + Echipamente.CodPartener  AS CodNod, " & _
            "    " & 210000000L & "+ CodJudet  AS CodParinte, " & vbCrLf & _
            "Parteneri.Denumire AS Denumire, Parteneri.Denumire as ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, " & vbCrLf & _
            vbTab & "-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & vbCrLf & _
            vbTab & 111L & " AS TipNod " & vbCrLf & _
            "FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate " & _
            " INNER JOIN Echipamente ON Parteneri.codPartener = Echipamente.codPartener " & _
            " INNER JOIN PretEchipament ON Echipamente.codEchipament = PretEchipament.codEchipament " & vbCrLf & _
            " WHERE Parteneri.CodPartener <> 10 " & _
            " AND Parteneri.Atribute LIKE '%F%' " & _
            " AND CodJudet = " & codJudet & _
            " ORDER BY Parteneri.Denumire"

        daEchipamente = New SqlDataAdapter(strSQL, dataBaseConnectionString)
        Try
            Dim tblEchipamente As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable()
            daEchipamente.Fill(tblEchipamente)
            ' An empty result raises on Rows(0). The catch reports it and the county is left
            ' without children.
            codNodSelectat = CLng(tblEchipamente.Rows(0)("codNod"))
            Dim pozitie As Integer = 0
            ' Pozitie follows the ORDER BY on Parteneri.Denumire, so partners are numbered
            ' alphabetically.
            For Each rowEchipament As DataRow In tblEchipamente.Rows
                pozitie += 1
                Dim rowTreeNou As DataRow = _tblTreeResurse.NewRow()
                rowTreeNou("Pozitie") = pozitie
                rowTreeNou("codNod") = rowEchipament("codNod")
                rowTreeNou("codParinte") = rowEchipament("codParinte")
                rowTreeNou("Denumire") = rowEchipament("Denumire")
                rowTreeNou("ToolTip") = rowEchipament("ToolTip")
                rowTreeNou("Expanded") = rowEchipament("Expanded")
                rowTreeNou("IsFolder") = rowEchipament("IsFolder")
                rowTreeNou("ImageIndex") = rowEchipament("ImageIndex")
                rowTreeNou("SelectedImageIndex") = rowEchipament("SelectedImageIndex")
                rowTreeNou("TipNod") = rowEchipament("TipNod")
                rowTreeNou("CuloareFont") = rowEchipament("CuloareFont")
                rowTreeNou("SimbolAlfa") = rowEchipament("SimbolAlfa")
                rowTreeNou("Simbol") = rowEchipament("Simbol")
                _tblTreeResurse.Rows.Add(rowTreeNou)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

#End Region

#Region " Copii mijloace transport "

    ''' <summary>
    ''' Loads every GrupParcAuto row under node 800000000, keyed 810000000 + codGrupParcAuto.
    ''' </summary>
    Private Sub addTreeCopiiMijlocTransport()
        If _tblTreeResurse.Select("codNod=" & -810000000L).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -810000000L)(0))
        Else : Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Dim strSQL As String
        Dim daCategorieMat As SqlDataAdapter

        Dim ordine As String = String.Empty

        Dim afisareCod As String = String.Empty
        tsmiAfisareCAEN.Checked = True
        tsmiAfisareDen.Checked = True
        ' The label is always "code - name", so the length check that follows is always true. For
        ' example, group 3 named "Autobasculante" gets the label "3 - Autobasculante" and the key
        ' 810000003.
        afisareCod += "CAST(GrupParcAuto.codGrupParcAuto AS varchar)"

        If afisareCod.Length > 0 Then afisareCod += " + ' - ' +"
        afisareCod += "GrupParcAuto.Denumire"

        ' ordine is empty here, so the groups arrive in server order, and Pozitie records that
        ' order.
        strSQL = "SELECT distinct " & 810000000L & " + GrupParcAuto.codGrupParcAuto AS CodNod, " & 800000000L & " AS CodParinte,  " & vbCrLf & _
        afisareCod & " AS Denumire,   " & vbCrLf & _
        vbTab & "CAST(GrupParcAuto.codGrupParcAuto AS varchar) + ' - ' + GrupParcAuto.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        vbTab & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, 0 AS IsFolder, " & 71L & " AS TipNod, GrupParcAuto.Denumire AS DenMat " & vbCrLf & _
        "FROM GrupParcAuto  " & ordine

        daCategorieMat = New SqlDataAdapter(strSQL, dataBaseConnectionString)
        Try
            Dim tblCategorieMat As New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable()
            daCategorieMat.Fill(tblCategorieMat)
            ' As in the other unchecked loaders, an empty GrupParcAuto table raises here and is
            ' reported by the catch.
            codNodSelectat = CLng(tblCategorieMat.Rows(0)("codNod"))
            Dim pozitie As Integer = 0
            For Each rowCatMat As DataRow In tblCategorieMat.Rows
                pozitie += 1
                Dim rowTreeNou As DataRow = _tblTreeResurse.NewRow()
                rowTreeNou("Pozitie") = pozitie
                rowTreeNou("codNod") = rowCatMat("codNod")
                rowTreeNou("codParinte") = rowCatMat("codParinte")
                rowTreeNou("Denumire") = rowCatMat("Denumire")
                rowTreeNou("ToolTip") = rowCatMat("ToolTip")
                rowTreeNou("Expanded") = rowCatMat("Expanded")
                rowTreeNou("IsFolder") = rowCatMat("IsFolder")
                rowTreeNou("ImageIndex") = rowCatMat("ImageIndex")
                rowTreeNou("SelectedImageIndex") = rowCatMat("SelectedImageIndex")
                rowTreeNou("TipNod") = rowCatMat("TipNod")
                rowTreeNou("CuloareFont") = rowCatMat("CuloareFont")
                rowTreeNou("SimbolAlfa") = rowCatMat("SimbolAlfa")
                rowTreeNou("Simbol") = rowCatMat("Simbol")
                _tblTreeResurse.Rows.Add(rowTreeNou)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs after the Try block whether it succeeded or the error was shown, so the wait
        ' cursor set above never stays on.
        Cursor = Cursors.Default
    End Sub

#End Region

End Class
