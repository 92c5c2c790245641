' Builds the rows of the treeResurse tree in the shared table _tblTreeResurse and binds that table
' to the control. fillTree clears and reloads the table from one query, and the two addTreeCopii
' methods later append list rows under the parents 300000000 and 900000000 on demand. Every row
' has a numeric CodNod and CodParinte. Branch codes are spaced by 100000000, and a child code is
' its branch base plus a record key, for example 310000000 + codListaResurse, so the hierarchy
' comes from arithmetic alone.
Option Compare Text

Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports System.Data
Imports GarneTo.WinForm.Control.Formatare
Imports DevizD.Planificare
Imports DevizD.Cladiri.AdaugareCU
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one SQL Server statement that joins, with UNION ALL, rows sharing the same column
    ''' set: fixed folder rows with literal codes, plus rows read from ListaResurse, CAEN/CPSA and
    ''' COR/COR2. Each code is built from the row's keys, so a child names its parent without a
    ''' lookup. For example, a CPSA row with codCAEN 15 and codCPSA 3 gets CodNod 420000000 + 1500 +
    ''' 3 = 420001503 and CodParinte 410000000 + 15 = 410000015, the CodNod of its CAEN row. Only
    ''' the root row has Expanded -1.
    ''' </summary>
    Function getSQLTreeResurse1() As String
        ' The INNER JOINs on the link tables mean a CAEN or COR class appears only if something is
        ' linked to it. DISTINCT drops the repeats the joins produce. In SQL Server,
        ' SUBSTRING(Denumire,0,LEN(Denumire)+1) returns the whole name, so these list
        ' names keep their last character.
        Dim sql As String = "SELECT " & 100000000 & " AS CodNod, 0 AS CodParinte, 'Resurse' AS Denumire,   " & vbCrLf & _
                "	" & "'Resurse' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    -1 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder," & 0 & " AS TipNod, 0 AS Checked	   " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 200000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Echipamente' AS Denumire,   " & vbCrLf & _
                "	" & "'Echipamente' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 1 & " AS TipNod, 0 AS Checked	   " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 300000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Liste anexe' AS Denumire,   " & vbCrLf & _
                "	" & "'Liste anexe' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 2 & " AS TipNod, 0 AS Checked	  " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT distinct " & 310000000 & " + codListaResurse AS CodNod, " & 300000000 & " AS CodParinte,  " & vbCrLf & _
                "	REPLACE ( CAST(codEx as varchar) + ' - ' + SUBSTRING(Denumire,0,LEN(Denumire)+1) , 'Lista: ' , '' ) AS Denumire,   " & vbCrLf & _
                "	REPLACE ( SUBSTRING(Denumire,0,LEN(Denumire)+1) , 'Lista: ' , '' ) AS ToolTip, " & vbCrLf & _
                "   'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipuriNod.ListaResurse & " AS TipNod, 0 AS Checked	  " & vbCrLf & _
                "FROM ListaResurse " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 400000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Materiale' AS Denumire,   " & vbCrLf & _
                "	" & "'Materiale' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 3 & " AS TipNod, 0 AS Checked	 " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT distinct " & 410000000 & " + CAEN.codCAEN AS CodNod, " & 400000000 & " AS CodParinte,  " & vbCrLf & _
                "	" & "CAST(CAEN.codCAEN AS varchar) + ' - ' + CAEN.Denumire AS Denumire,   " & vbCrLf & _
                "	" & "CAST(CAEN.codCAEN AS varchar) + ' - ' + CAEN.Denumire AS ToolTip, " & "'Black'" & " AS CuloareFont,  " & vbCrLf & _
                "	" & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipuriNod.Capitol & " AS TipNod, 0 AS Checked " & vbCrLf & _
                "FROM CAEN  " & vbCrLf & _
                "INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN INNER JOIN Link_MaterialTehnologic_CPSA LMTC " & vbCrLf & _
                "	ON CPSA.codCAEN = LMTC.codCAEN AND CPSA.codCPSA = LMTC.codCPSA	 " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT distinct " & 420000000 & " + CPSA.codCAEN*100  + CPSA.codCPSA  AS CodNod,    " & 410000000 & "+ CPSA.codCAEN  AS CodParinte,  " & vbCrLf & _
                "	" & "CAST(CPSA.codCPSA as varchar) + ' - ' + CPSA.Denumire AS Denumire, CPSA.Denumire AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex,  " & vbCrLf & _
                "	" & "-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & vbCrLf & _
                "	" & TipuriNod.materialTehno & " AS TipNod, 0 AS Checked " & vbCrLf & _
                "FROM CPSA  " & vbCrLf & _
                "INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON CPSA.codCAEN = LMTC.codCAEN AND CPSA.codCPSA = LMTC.codCPSA	 " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 500000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Manopera' AS Denumire,   " & vbCrLf & _
                "	" & "'Manopera' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 4 & " AS TipNod, 0 AS Checked " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT distinct " & 510000000 & "+ COR.codCOR  AS CodNod, " & 500000000 & " AS CodParinte,  " & vbCrLf & _
                "	" & "CAST(COR.codCOR AS varchar) + ' - ' + COR.Denumire AS Denumire,   " & vbCrLf & _
                "	" & "CAST(COR.codCOR AS varchar) + ' - ' + COR.Denumire AS ToolTip, " & "'Black'" & " AS CuloareFont,  " & vbCrLf & _
                "	" & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipuriNod.Manopera & " AS TipNod, 0 AS Checked " & vbCrLf & _
                "FROM COR  " & vbCrLf & _
                "INNER JOIN COR2 ON COR.codCOR = COR2.codCOR INNER JOIN Link_Manopera_COR ON " & vbCrLf & _
                "	COR2.codCOR = Link_Manopera_COR.codCOR AND COR2.codCOR2 = Link_Manopera_COR.codCOR2 " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT distinct " & 520000000 & " + COR2.codCOR*100 + COR2.codCOR2 AS CodNod,  " & vbCrLf & _
                "	" & 510000000 & " + COR2.codCOR  AS CodParinte,  " & vbCrLf & _
                "	" & "CAST(COR2.codCOR2 as varchar) + ' - ' + COR2.Denumire AS Denumire,   " & vbCrLf & _
                "	" & "CAST(COR2.codCOR2 as varchar) + ' - ' + COR2.Denumire AS ToolTip, " & "'Black'" & " AS CuloareFont,  " & vbCrLf & _
                "	" & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipuriNod.CodManopera & " AS TipNod, 0 AS Checked " & vbCrLf & _
                "FROM COR2  " & vbCrLf & _
                "INNER JOIN Link_Manopera_COR ON COR2.codCOR = Link_Manopera_COR.codCOR AND  " & vbCrLf & _
                "	COR2.codCOR2 = Link_Manopera_COR.codCOR2 " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 600000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Utilaje' AS Denumire,   " & vbCrLf & _
                "	" & "'Utilaje' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 5 & " AS TipNod, 0 AS Checked " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 700000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Transport' AS Denumire,   " & vbCrLf & _
                "	" & "'Transport' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 6 & " AS TipNod, 0 AS Checked " & vbCrLf & _
                " " & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                " " & vbCrLf & _
                "SELECT " & 800000000 & " AS CodNod, " & 100000000 & " AS CodParinte, 'Fraht' AS Denumire,   " & vbCrLf & _
                "	" & "'Fraht' AS ToolTip, " & "'Black'" & " AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 7 & " AS TipNod, 0 AS Checked "

        Return sql
    End Function

#Region "Lista materiale/utilaje/transp si fraht"
    ''' <summary>
    ''' Reloads the whole tree from the getSQLTreeResurse query, binds the result to treeResurse and
    ''' expands the first top-level node. Connection or SQL errors are shown in a message box, and
    ''' the method still returns normally.
    ''' </summary>
    Private Sub fillTree()
        Me.Cursor = Cursors.WaitCursor
        Dim sql As String = getSQLTreeResurse()
        ' Fill opens and closes the connection itself, so no connection object is held here.
        Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        Try
            ' Clearing first makes a reload replace every row, including list rows appended by the
            ' addTreeCopii methods, instead of adding a second copy.
            _tblTreeResurse.Clear()
            da.Fill(_tblTreeResurse)
            treeResurse.DataSource = _tblTreeResurse
            ' Guards the Nodes(0) access for the case where the query returned no rows.
            If treeResurse.Nodes.Count > 0 Then
                treeResurse.Nodes(0).Expand()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Sits after the Try block, so the cursor is restored both on success and after a caught
        ' error.
        Me.Cursor = Cursors.Default
    End Sub
#End Region

    ''' <summary>
    ''' Appends the 'Liste anexe' lists, which are ListaResurse rows with Tip 0 or 1, under parent
    ''' 300000000. s chooses the sort, tipAfisareListaMat chooses the node text, and Filtrat
    ''' restricts the rows to those with Filtrat = 1.
    ''' </summary>
    Private Sub addTreeCopiiListeAnexeMateriale(ByVal s As SortareTree)
        ' GetUpperBound(0) is the match count minus one, so 0 means exactly one row keyed
        ' -310000000. That row is removed and loading continues. Otherwise, if any row already has
        ' parent 300000000, the lists are already present and the method stops, so repeated calls
        ' do not duplicate them.
        If _tblTreeResurse.Select("codNod=" & -310000000).GetUpperBound(0) = 0 Then
                    _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -310000000)(0))
                ElseIf _tblTreeResurse.Select("codParinte=" & 300000000).GetUpperBound(0) > -1 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim ordonare As String = String.Empty
        ' codLista sorts by codEx (selected as Simbol), and Denumire sorts by the raw list name
        ' (DenMat). Any other value adds no ORDER BY.
        If s = SortareTree.codLista Then
            ordonare = " ORDER BY Simbol"
        ElseIf s = SortareTree.Denumire Then
            ordonare = " ORDER BY DenMat"
        End If

        ' Builds the SQL expression for the node text from the digits in tipAfisareListaMat. "1"
        ' gives codEx, "2" gives the name, and "12" gives codEx + ' - ' + name, e.g. "7 - name".
        ' At least one digit must be present, because the expression becomes the first argument of
        ' REPLACE.
        Dim denumire As String = String.Empty
        If tipAfisareListaMat.Contains("1") Then
            denumire &= "CAST(codEx as varchar)"
        End If
        If tipAfisareListaMat.Contains("2") Then
            If denumire.Length > 0 Then
                denumire &= " + ' - ' +"
            End If
            denumire &= "SUBSTRING(Denumire,0,LEN(Denumire)+1)"
        End If

        ' Simbol and DenMat are selected because, with DISTINCT, SQL Server allows ORDER BY only
        ' on columns in the select list. DenMat keeps the name before 'Lista: ' is stripped.
        ' TipNod matches the list rows in getSQLTreeResurse1.
        Dim sql As String = "SELECT distinct " & 310000000 & " + codListaResurse AS CodNod, " & 300000000 & " AS CodParinte,  " & vbCrLf & _
                "	REPLACE ( " & denumire & " , 'Lista: ' , '' ) AS Denumire,   " & vbCrLf & _
                "	REPLACE ( SUBSTRING(Denumire,0,LEN(Denumire)+1) , 'Lista: ' , '' ) AS ToolTip, " & vbCrLf & _
                "   'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, codEx AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipuriNod.ListaResurse & " AS TipNod,	Denumire as DenMat  " & vbCrLf & _
                "FROM ListaResurse WHERE (Tip = 1 OR Tip = 0)"
        ' Added as an extra AND condition, so it narrows the Tip filter and does not replace it.
        If Filtrat Then
            sql &= " AND ListaResurse.Filtrat = 1"
        End If
        ' The ORDER BY must come last, after any Filtrat condition; with no sort chosen, ordonare
        ' is empty and nothing is added.
        sql &= ordonare


        Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        Try
            Dim tblLista As New TreeViewSourceDataTable
            da.Fill(tblLista)
            If tblLista.Rows.Count > 0 Then
                ' The first row in query order becomes codNodSelectat, which is the first list
                ' under the chosen sort.
                codNodSelectat = tblLista.Rows(0)("codNod")
                Dim i As Integer = 0
                For Each dr As DataRow In tblLista.Rows
                    i += 1
                    ' A DataRow cannot be added to a second table, so each row is rebuilt with
                    ' NewRow and copied column by column. DenMat, used only for sorting, is left
                    ' out.
                    Dim drTree As DataRow = _tblTreeResurse.NewRow
                    ' Pozitie records the 1-based place in the chosen order; three lists sorted by
                    ' codEx get 1, 2 and 3.
                    drTree("Pozitie") = i
                    drTree("codNod") = dr("codNod")
                    drTree("codParinte") = dr("codParinte")
                    drTree("Denumire") = dr("Denumire")
                    drTree("ToolTip") = dr("ToolTip")
                    drTree("Expanded") = dr("Expanded")
                    drTree("IsFolder") = dr("IsFolder")
                    drTree("ImageIndex") = dr("ImageIndex")
                    drTree("SelectedImageIndex") = dr("SelectedImageIndex")
                    drTree("TipNod") = dr("TipNod")
                    drTree("CuloareFont") = dr("CuloareFont")
                    drTree("SimbolAlfa") = dr("SimbolAlfa")
                    drTree("Simbol") = dr("Simbol")
                    _tblTreeResurse.Rows.Add(drTree)
                Next
            End If
        Catch ex As Exception
            ' Errors from the query or the copy are shown. Rows added before the error stay in
            ' _tblTreeResurse, and they count as loaded for the next call's parent check.
            MsgBox(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Repeats the steps of addTreeCopiiListeAnexeMateriale for ListaResurse rows with Tip = 3. It
    ''' uses parent 900000000, codes 910000000 + codListaResurse, node type TipuriNod.ListaUti, text
    ''' from tipAfisareListaUti and sort keys codListaUti or Denumire.
    ''' </summary>
    Private Sub addTreeCopiiListeAnexeUtilaje(ByVal s As SortareTree)
        ' One row keyed -910000000 is removed and loading continues. Otherwise, existing rows
        ' under parent 900000000 mean the lists are already loaded, and the method exits.
        If _tblTreeResurse.Select("codNod=" & -910000000).GetUpperBound(0) = 0 Then
                    _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -910000000)(0))
                ElseIf _tblTreeResurse.Select("codParinte=" & 900000000).GetUpperBound(0) > -1 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim ordonare As String = String.Empty
        ' codListaUti sorts by codEx and Denumire by the raw name in DenUti. Other values of s
        ' leave the rows unsorted by the query.
        If s = SortareTree.codListaUti Then
            ordonare = " ORDER BY Simbol"
        ElseIf s = SortareTree.Denumire Then
            ordonare = " ORDER BY DenUti"
        End If

        ' Uses the same digit rules as the material lists, but reads tipAfisareListaUti, so the
        ' two list groups can show different text.
        Dim denumire As String = String.Empty
        If tipAfisareListaUti.Contains("1") Then
            denumire &= "CAST(codEx as varchar)"
        End If
        If tipAfisareListaUti.Contains("2") Then
            If denumire.Length > 0 Then
                denumire &= " + ' - ' +"
            End If
            denumire &= "SUBSTRING(Denumire,0,LEN(Denumire)+1)"
        End If
        ' DenUti exists only to satisfy ORDER BY under DISTINCT and is not copied into the tree.
        Dim sql As String = "SELECT distinct " & 910000000 & " + codListaResurse AS CodNod, " & 900000000 & " AS CodParinte,  " & vbCrLf & _
                "	REPLACE ( " & denumire & " , 'Lista: ' , '' ) AS Denumire,   " & vbCrLf & _
                "	REPLACE ( SUBSTRING(Denumire,0,LEN(Denumire)+1) , 'Lista: ' , '' ) AS ToolTip, " & vbCrLf & _
                "   'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, codEx AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipuriNod.ListaUti & " AS TipNod,	Denumire as DenUti  " & vbCrLf & _
                "FROM ListaResurse WHERE Tip = 3"

        If Filtrat Then
            sql &= " AND ListaResurse.Filtrat = 1"
        End If
        sql &= ordonare

        Dim da As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        Try
            Dim tblLista As New TreeViewSourceDataTable
            da.Fill(tblLista)
            If tblLista.Rows.Count > 0 Then
                ' codNodSelectat is shared with the material method, so whichever method last
                ' loaded rows decides its value.
                codNodSelectat = tblLista.Rows(0)("codNod")
                Dim i As Integer = 0
                For Each dr As DataRow In tblLista.Rows
                    i += 1
                    Dim drTree As DataRow = _tblTreeResurse.NewRow
                    ' Pozitie restarts at 1 for this group, so it orders rows only among lists
                    ' under the same parent.
                    drTree("Pozitie") = i
                    drTree("codNod") = dr("codNod")
                    drTree("codParinte") = dr("codParinte")
                    drTree("Denumire") = dr("Denumire")
                    drTree("ToolTip") = dr("ToolTip")
                    drTree("Expanded") = dr("Expanded")
                    drTree("IsFolder") = dr("IsFolder")
                    drTree("ImageIndex") = dr("ImageIndex")
                    drTree("SelectedImageIndex") = dr("SelectedImageIndex")
                    drTree("TipNod") = dr("TipNod")
                    drTree("CuloareFont") = dr("CuloareFont")
                    drTree("SimbolAlfa") = dr("SimbolAlfa")
                    drTree("Simbol") = dr("Simbol")
                    _tblTreeResurse.Rows.Add(drTree)
                Next
            End If
        Catch ex As Exception
            ' As in the material method, the message box absorbs the error and the cursor reset
            ' below still runs.
            MsgBox(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

End Class
