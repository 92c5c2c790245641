' Fills branches of the resource tree on demand from SQL Server. Each method works on the shared
' table _tblTreeResurse. It goes ahead only when that branch's negative placeholder row is present
' exactly once, removes it, fills a TreeViewSourceDataTable from a query, and copies the rows in
' with a 1-based Pozitie. A child's codNod is a fixed offset plus its database key, and its
' codParinte is the branch node's code. codNodSelectat is left at the first child's code. Two
' methods also add a blank placeholder under each new child, so that child can later be filled the
' same way.
Option Compare Text
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.utilDB
Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the GrupTransport rows as children of node 700000000, replacing the placeholder
    ''' -710000000 that marks the branch as not yet loaded.
    ''' </summary>
    Private Sub addTreeCopiiTransport()
        ' Select returns an array whose upper bound is 0 only when exactly one placeholder
        ' matches. With none (branch already loaded) or with duplicates, the method returns
        ' without querying.
        If _tblTreeResurse.Select("codNod=" & CLng(-710000000)).GetUpperBound(0) <> 0 Then
            Exit Sub
        End If
        ' Removing the placeholder before the query means a later call finds no match and exits.
        ' If the query then fails, the branch stays empty.
        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & CLng(-710000000))(0))
        Cursor = Cursors.WaitCursor

        Dim ordinecod As String = String.Empty
        Dim cmd As String = String.Empty

        ' These menu checks are switched on before loading, and addTreeCopiiMatOfertaCAEN later
        ' reads them. The label built below for this branch is always code then name, whatever the
        ' checks were.
        tsmiAfisareCAEN.Checked = True
        tsmiAfisareDen.Checked = True

        ' cmd is never empty here, so the separator is always appended and the label is "code -
        ' Denumire".
        cmd = cmd & "CAST(GrupTransport.codGrupTransport AS varchar)"
        If cmd.Length > 0 Then
            cmd = cmd & " + ' - ' +"
        End If
        cmd = cmd & "GrupTransport.Denumire"

        ' For codGrupTransport 5 the row gets CodNod 710000005, CodParinte 700000000 and TipNod
        ' 61. ordinecod stays empty, so no ORDER BY is added.
        Dim sqlStr As String _
        = "SELECT distinct " & 710000000 & " + GrupTransport.codGrupTransport AS CodNod, " & 700000000 & " AS CodParinte,  " & _
        vbCrLf & cmd & " AS Denumire,   " & _
        vbCrLf & "	CAST(GrupTransport.codGrupTransport AS varchar) + ' - ' + GrupTransport.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & _
        vbCrLf & "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & _
        vbCrLf & "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, 0 AS IsFolder, " & 61 & " AS TipNod, GrupTransport.Denumire AS DenMat " & _
        vbCrLf & "FROM GrupTransport  " & ordinecod

        Dim da As New SqlClient.SqlDataAdapter(sqlStr, dataBaseConnectionString)
        Try
            Dim tbl As New TreeViewSourceDataTable()
            da.Fill(tbl)
            ' On an empty result Rows(0) throws, and the catch below shows the message. The
            ' placeholder has already been removed by then.
            codNodSelectat = tbl.Rows(0).Item("codNod")
            Dim i As Integer = 0
            For Each row As DataRow In tbl.Rows
                i = i + 1
                Dim newRow As DataRow
                newRow = _tblTreeResurse.NewRow
                ' Pozitie numbers the copied rows 1, 2, 3… in the order the query returned them.
                newRow("Pozitie") = i
                newRow("codNod") = row("codNod")
                newRow("codParinte") = row("codParinte")
                newRow("Denumire") = row("Denumire")
                newRow("ToolTip") = row("ToolTip")
                newRow("Expanded") = row("Expanded")
                newRow("IsFolder") = row("IsFolder")
                newRow("ImageIndex") = row("ImageIndex")
                newRow("SelectedImageIndex") = row("SelectedImageIndex")
                newRow("TipNod") = row("TipNod")
                newRow("CuloareFont") = row("CuloareFont")
                newRow("SimbolAlfa") = row("SimbolAlfa")
                newRow("Simbol") = row("Simbol")
                _tblTreeResurse.Rows.Add(newRow)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs after both success and a caught error, so the wait cursor is always cleared.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the GrupUtilaj rows under node 600000000 in place of the placeholder -610000000, using
    ''' the same single-placeholder guard as the transport branch.
    ''' </summary>
    Private Sub addTreeCopiiUtilaje(ByVal s As frmResurse.SortareTree)

        If _tblTreeResurse.Select("codNod=" & CLng(-610000000)).GetUpperBound(0) <> 0 Then
            Exit Sub
        End If

        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & CLng(-610000000))(0))
        Cursor = Cursors.WaitCursor

        Dim ordinecod As String = String.Empty
        ' SortareTree.codGrupUtilaj orders by CodNod, which follows codGrupUtilaj because the
        ' offset is constant. Denumire orders by name. Any other value leaves the rows unordered.
        If s = SortareTree.codGrupUtilaj Then
            ordinecod = " ORDER BY CodNod"
        ElseIf s = SortareTree.Denumire Then
            ordinecod = " ORDER BY DenMat"
        End If
        Dim cmd As String = String.Empty

        ' tipAfisareUtilaj selects the label parts: "1" adds the code, "2" adds the name, and both
        ' give "code - name".
        If tipAfisareUtilaj.Contains("1") Then
            cmd = cmd & "CAST(GrupUtilaj.codGrupUtilaj AS varchar)"
        End If
        If tipAfisareUtilaj.Contains("2") Then
            If cmd.Length > 0 Then
                cmd = cmd & " + ' - ' +"
            End If
            cmd = cmd & "GrupUtilaj.Denumire"
        End If

        ' For codGrupUtilaj 12 the row gets CodNod 610000012, CodParinte 600000000 and TipNod 51.
        ' DenMat is selected because SQL Server requires the ORDER BY items of a SELECT DISTINCT
        ' to appear in the select list.
        Dim sqlStr As String _
        = "SELECT distinct " & 610000000 & " + GrupUtilaj.codGrupUtilaj AS CodNod, " & 600000000 & " AS CodParinte,  " & _
        vbCrLf & cmd & " AS Denumire,   " & _
        vbCrLf & "	CAST(GrupUtilaj.codGrupUtilaj AS varchar) + ' - ' + GrupUtilaj.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & _
        vbCrLf & "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & _
        vbCrLf & "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, 0 AS IsFolder, " & 51 & " AS TipNod, GrupUtilaj.Denumire AS DenMat " & _
        vbCrLf & "FROM GrupUtilaj  " & ordinecod

        Dim da As New SqlClient.SqlDataAdapter(sqlStr, dataBaseConnectionString)
        Try
            Dim tbl As New TreeViewSourceDataTable()
            da.Fill(tbl)
            codNodSelectat = tbl.Rows(0).Item("codNod")
            Dim i As Integer = 0
            For Each row As DataRow In tbl.Rows
                i = i + 1
                Dim newRow As DataRow
                newRow = _tblTreeResurse.NewRow
                newRow("Pozitie") = i
                newRow("codNod") = row("codNod")
                newRow("codParinte") = row("codParinte")
                newRow("Denumire") = row("Denumire")
                newRow("ToolTip") = row("ToolTip")
                newRow("Expanded") = row("Expanded")
                newRow("IsFolder") = row("IsFolder")
                newRow("ImageIndex") = row("ImageIndex")
                newRow("SelectedImageIndex") = row("SelectedImageIndex")
                newRow("TipNod") = row("TipNod")
                newRow("CuloareFont") = row("CuloareFont")
                newRow("SimbolAlfa") = row("SimbolAlfa")
                newRow("Simbol") = row("Simbol")
                _tblTreeResurse.Rows.Add(newRow)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the CPSA rows of one CAEN code under that code's node.
    ''' </summary>
    Private Sub addTreeCopiiMaterialeCAEN(ByVal codNodTree As Long)
        Dim da As SqlClient.SqlDataAdapter
        ' codCAENReal converts the tree node code into the CAEN key. That key identifies both the
        ' placeholder to remove and the rows to query.
        Dim codCAEN As Long = codCAENReal(codNodTree)
        ' The placeholder code is the negated sum, e.g. codCAEN 1234 gives -420001234.
        If _tblTreeResurse.Select("codNod=" & (-1 * (codCAEN + 420000000))).GetUpperBound(0) <> 0 Then
            Exit Sub
        End If

        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & (-1 * (codCAEN + 420000000)))(0))
        Cursor = Cursors.WaitCursor

        ' For codCAEN 1234 and codCPSA 5, CodNod = 420000000 + 123400 + 5 = 420123405 and
        ' CodParinte = 410001234. The inner join keeps only CPSA rows that have a
        ' Link_MaterialTehnologic_CPSA entry, and DISTINCT collapses repeated links.
        Dim sqlStr As String _
        = "SELECT distinct " & 420000000 & " + CPSA.codCAEN*100  + CPSA.codCPSA  AS CodNod,   " & _
        " " & 410000000 & "+ CPSA.codCAEN  AS CodParinte,  " & _
        vbCrLf & "	CAST(CPSA.codCPSA as varchar) + ' - ' + CPSA.Denumire AS Denumire, CPSA.Denumire AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex,  " & _
        vbCrLf & "	-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & _
        vbCrLf & "	" & 311 & " AS TipNod " & _
        vbCrLf & "FROM CPSA  " & _
        vbCrLf & "INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON CPSA.codCAEN = LMTC.codCAEN AND CPSA.codCPSA = LMTC.codCPSA	 " & _
        vbCrLf & "WHERE CPSA.codCAEN = " & codCAEN

        da = New SqlClient.SqlDataAdapter(sqlStr, dataBaseConnectionString)
        Try
            Dim tbl As New TreeViewSourceDataTable()
            da.Fill(tbl)
            codNodSelectat = tbl.Rows(0).Item("codNod")
            Dim i As Integer = 0
            For Each row As DataRow In tbl.Rows
                i = i + 1
                Dim newRow As DataRow
                newRow = _tblTreeResurse.NewRow
                newRow("Pozitie") = i
                newRow("codNod") = row("codNod")
                newRow("codParinte") = row("codParinte")
                newRow("Denumire") = row("Denumire")
                newRow("ToolTip") = row("ToolTip")
                newRow("Expanded") = row("Expanded")
                newRow("IsFolder") = row("IsFolder")
                newRow("ImageIndex") = row("ImageIndex")
                newRow("SelectedImageIndex") = row("SelectedImageIndex")
                newRow("TipNod") = row("TipNod")
                newRow("CuloareFont") = row("CuloareFont")
                newRow("SimbolAlfa") = row("SimbolAlfa")
                newRow("Simbol") = row("Simbol")
                _tblTreeResurse.Rows.Add(newRow)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the CAEN codes under node 1000000000 in place of the placeholder -1100000000. Each
    ''' CAEN code gets its own placeholder child.
    ''' </summary>
    Private Sub addTreeCopiiMatOfertaCAEN(ByVal s As frmResurse.SortareTree)
        If _tblTreeResurse.Select("codNod=" & CLng(-1100000000)).GetUpperBound(0) <> 0 Then
            Exit Sub
        End If

        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & CLng(-1100000000))(0))
        Cursor = Cursors.WaitCursor

        Dim ordinecod As String = String.Empty

        ' CuvantCheie and DenMat are selected in the query so these ORDER BY choices are allowed
        ' with DISTINCT. A value not listed here adds no ORDER BY.
        Select Case s
            Case SortareTree.codCAEN
                ordinecod = " ORDER BY CodNod"
            Case SortareTree.cuvantCheie
                ordinecod = " ORDER BY CuvantCheie"
            Case SortareTree.Denumire
                ordinecod = " ORDER BY DenMat"
        End Select

        Dim cmd As String = String.Empty

        ' The three menu checks choose which parts make up the label and join them with " - ". The
        ' ToolTip always carries all three.
        If tsmiAfisareCAEN.Checked Then
            cmd = cmd & "CAST(CAEN.codCAEN AS varchar)"
        End If

        If tsmiAfisareCheie.Checked Then
            If cmd.Length > 0 Then
                cmd = cmd & " + ' - ' +"
            End If
            cmd = cmd & "CAEN.CuvantCheie"
        End If

        If tsmiAfisareDen.Checked Then
            If cmd.Length > 0 Then
                cmd = cmd & " + ' - ' +"
            End If
            cmd = cmd & "CAEN.Denumire"
        End If

        Dim da As SqlClient.SqlDataAdapter

        ' Joining CAEN to CPSA and Link_MaterialOferta_CPSA keeps only CAEN codes with at least
        ' one linked CPSA, and DISTINCT reduces them to one row each. For codCAEN 1234, CodNod is
        ' 1100001234 and TipNod is 91.
        Dim sqlStr As String _
        = "SELECT distinct " & 1100000000 & " + CAEN.codCAEN AS CodNod, " & 1000000000 & " AS CodParinte,  " & _
        vbCrLf & cmd & " AS Denumire,   " & _
        vbCrLf & "	CAST(CAEN.codCAEN AS varchar) + ' - ' + CAEN.CuvantCheie + ' - ' + CAEN.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & _
        vbCrLf & "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & _
        vbCrLf & "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 91 & " AS TipNod, CAEN.CuvantCheie, CAEN.Denumire as DenMat " & _
        vbCrLf & "FROM CAEN  " & _
        vbCrLf & "INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN INNER JOIN Link_MaterialOferta_CPSA LMTC " & _
        vbCrLf & "	ON CPSA.codCAEN = LMTC.codCAEN AND CPSA.codCPSA = LMTC.codCPSA	 " & _
        ordinecod

        da = New SqlClient.SqlDataAdapter(sqlStr, dataBaseConnectionString)
        Try
            Dim tbl As New TreeViewSourceDataTable()
            da.Fill(tbl)
            ' An empty result adds nothing and shows no message, so the branch simply stays empty.
            If tbl.Rows.Count > 0 Then
                codNodSelectat = tbl.Rows(0).Item("codNod")
                Dim i As Integer = 0
                For Each row As DataRow In tbl.Rows
                    i = i + 1
                    Dim newRow As DataRow
                    newRow = _tblTreeResurse.NewRow
                    newRow("Pozitie") = i
                    newRow("codNod") = row("codNod")
                    newRow("codParinte") = row("codParinte")
                    newRow("Denumire") = row("Denumire")
                    newRow("ToolTip") = row("ToolTip")
                    newRow("Expanded") = row("Expanded")
                    newRow("IsFolder") = row("IsFolder")
                    newRow("ImageIndex") = row("ImageIndex")
                    newRow("SelectedImageIndex") = row("SelectedImageIndex")
                    newRow("TipNod") = row("TipNod")
                    newRow("CuloareFont") = row("CuloareFont")
                    newRow("SimbolAlfa") = row("SimbolAlfa")
                    newRow("Simbol") = row("Simbol")
                    _tblTreeResurse.Rows.Add(newRow)
                    ' Under each CAEN node a blank row is added with TipNod MaterialeCPSA and the
                    ' same Pozitie. It serves as that node's unloaded marker, so the node can be
                    ' expanded before its children exist.
                    newRow = _tblTreeResurse.NewRow
                    newRow("Pozitie") = i
                    ' The marker code is the negated sum of the key returned by codCAENOfertaReal
                    ' and 1400000000. CInt on a code such as 1100001234 fits in Integer.
                    newRow("codNod") = -1 * (codCAENOfertaReal(CInt(row("codNod"))) + 1400000000)
                    newRow("codParinte") = row("codNod")
                    newRow("Denumire") = " "
                    newRow("ToolTip") = " "
                    newRow("Expanded") = 0
                    newRow("IsFolder") = -1
                    newRow("ImageIndex") = -1
                    newRow("SelectedImageIndex") = -1
                    newRow("TipNod") = TipNodTree.MaterialeCPSA
                    newRow("CuloareFont") = "Black"
                    _tblTreeResurse.Rows.Add(newRow)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the Judete rows under node 2000000000 in place of the placeholder -2100000000. This
    ''' method does not switch to the wait cursor.
    ''' </summary>
    Private Sub addTreeCopiiUtOferta(ByVal s As frmResurse.SortareTree)
        If _tblTreeResurse.Select("codNod=" & CLng(-2100000000)).GetUpperBound(0) <> 0 Then
            Exit Sub
        End If

        _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & CLng(-2100000000))(0))

        Dim da As SqlClient.SqlDataAdapter

        ' A Judete row is kept only when some Parteneri row whose Localitate equals Judet, whose
        ' Atribute contains "F" and whose codPartener is not 10 has a UtilajOferta row. For
        ' CodJudet 7, CodNod is 2100000007 and TipNod is 101.
        Dim sqlStr As String _
        = "SELECT distinct " & 2100000000 & " + CodJudet AS CodNod, " & 2000000000 & " AS CodParinte,  " & _
        vbCrLf & "Judet AS Denumire,  Judet AS ToolTip, 'Black' AS CuloareFont,  " & _
        vbCrLf & "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & _
        vbCrLf & "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 101 & " AS TipNod " & _
        vbCrLf & "FROM Judete " & _
        vbCrLf & "INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate " & _
        vbCrLf & "INNER JOIN UtilajOferta ON Parteneri.codPartener = UtilajOferta.codPartener " & _
        vbCrLf & "WHERE UtilajOferta.codPartener <> 10 AND Parteneri.Atribute LIKE '%F%' "

        da = New SqlClient.SqlDataAdapter(sqlStr, dataBaseConnectionString)
        Try
            Dim tbl As New TreeViewSourceDataTable()
            da.Fill(tbl)
            ' An empty result adds no children and shows no message. A failed query shows its
            ' message in the catch below.
            If tbl.Rows.Count = 0 Then Exit Try
            codNodSelectat = tbl.Rows(0).Item("codNod")
            Dim i As Integer = 0
            For Each row As DataRow In tbl.Rows
                i = i + 1
                Dim newRow As DataRow
                newRow = _tblTreeResurse.NewRow
                newRow("Pozitie") = i
                newRow("codNod") = row("codNod")
                newRow("codParinte") = row("codParinte")
                newRow("Denumire") = row("Denumire")
                newRow("ToolTip") = row("ToolTip")
                newRow("Expanded") = row("Expanded")
                newRow("IsFolder") = row("IsFolder")
                newRow("ImageIndex") = row("ImageIndex")
                newRow("SelectedImageIndex") = row("SelectedImageIndex")
                newRow("TipNod") = row("TipNod")
                newRow("CuloareFont") = row("CuloareFont")
                newRow("SimbolAlfa") = row("SimbolAlfa")
                newRow("Simbol") = row("Simbol")
                _tblTreeResurse.Rows.Add(newRow)
                ' Each Judete node gets a blank UtOfertaParteneri child that acts as its unloaded
                ' marker, matching the CAEN branch above.
                newRow = _tblTreeResurse.NewRow
                newRow("Pozitie") = i
                ' The marker code is the negated sum of the key returned by codJudetUtOfertaReal
                ' and 2200000000. It is negative, so it cannot collide with the positive child
                ' codes.
                newRow("codNod") = -1 * (codJudetUtOfertaReal(CInt(row("codNod"))) + 2200000000)
                newRow("codParinte") = row("codNod")
                newRow("Denumire") = " "
                newRow("ToolTip") = " "
                newRow("Expanded") = 0
                newRow("IsFolder") = -1
                newRow("ImageIndex") = -1
                newRow("SelectedImageIndex") = -1
                newRow("TipNod") = TipNodTree.UtOfertaParteneri
                newRow("CuloareFont") = "Black"
                _tblTreeResurse.Rows.Add(newRow)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Resets the cursor even though this method never set the wait cursor itself.
        Cursor = Cursors.Default
    End Sub
End Class
