' Builds the material-offer and equipment-offer branches of the resource tree on demand, by adding
' rows to the _tblTreeResurse table rather than to tree controls. Each method looks for one
' placeholder row whose codNod is the negated key of the expanded level. It removes that row,
' queries SQL Server for the children and copies them in with a 1-based Pozitie. Node keys are an
' id added to a fixed offset (an indexResurse value, 1100000000, 1200000000, 1400000000 or
' 2200000000), and codParinte holds the parent's key so rows link into a tree. The county and CAEN
' loaders also add a new placeholder under every node they create, in the exact form that
' addTreeCopiiMatOfertaCAEN and addTreeCopiiMatOfertaParteneri look for, so the next level can
' load in turn. Every loader sets codNodSelectat to the first key it reads.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports CommonControlsSharp
Imports MySql.Data.MySqlClient
Imports DevizD.deviz
Imports Kennedy.ManagedHooks
Imports CarlosAg.ExcelXmlWriter

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form


    '-------------------------------------------------
    'definitiile declaratiile obiectelor
    
    ''' <summary>
    ''' Loads the county nodes under the material-offer node the first time it is expanded. The
    ''' placeholder keyed -indexResurse.MatOfertaJudet is removed first, so later calls find no placeholder and
    ''' add nothing again.
    ''' </summary>
    Private Sub addTreeCopiiMatOfertaJudet(ByVal s As SortareTree)
        ' The DataTable filter is built from a number, for example "codNod=-" followed by the
        ' value of indexResurse.MatOfertaJudet, so no quoting is needed.
        If _tblTreeResurse.Select("codNod=" & -1 * indexResurse.MatOfertaJudet).Length > 0 Then
            ' The placeholder is removed before the query runs, so the branch counts as loaded
            ' even if the query then fails or returns nothing; opening it again will not retry.
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -1 * indexResurse.MatOfertaJudet)(0))
            ' The cursor is reset after the Try block, so it returns to normal even when an error
            ' is caught.
            Me.Cursor = Cursors.WaitCursor
            'pun Materialele pentru oferta
            Dim strSQL As String = "SELECT distinct " & indexResurse.MatOfertaJudet & " + CodJudet AS CodNod, " & indexResurse.MatOferta & " AS CodParinte,  " & vbCrLf & _
                "Judet AS Denumire,  Judet AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
                "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
                "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.MatOfertaJudet & " AS TipNod " & vbCrLf & _
                "FROM Judete " & vbCrLf & _
                "INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate " & vbCrLf & _
                "INNER JOIN MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener " & vbCrLf & _
                "WHERE MaterialOferta.codPartener <> 10 AND Parteneri.Atribute LIKE '%F%' "

            ' The adapter opens and closes its own connection during Fill. Only numeric values are
            ' joined into the SQL text.
            Dim cmdSelect As New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
            Try
                Dim tblLoc As New DSDate.TreeViewSourceDataTable
                cmdSelect.Fill(tblLoc)
                ' With no rows, Rows(0) throws, the Catch shows the message, and the county gets
                ' no children.
                codNodSelectat = tblLoc.Rows(0).Item("codNod")

                ' i numbers the rows 1, 2, 3… into Pozitie in the order the server returns them.
                ' This query has no ORDER BY.
                Dim i As Integer = 0
                For Each row As DataRow In tblLoc.Rows
                    i = i + 1

                    ' Fields are copied one by one into a new row of _tblTreeResurse because a
                    ' DataRow can belong to only one table.
                    Dim nrow As DataRow = _tblTreeResurse.NewRow

                    nrow.Item("Pozitie") = i
                    nrow.Item("codNod") = row.Item("codNod")
                    nrow.Item("codParinte") = row.Item("codParinte")
                    nrow.Item("Denumire") = row.Item("Denumire")
                    nrow.Item("ToolTip") = row.Item("ToolTip")
                    nrow.Item("Expanded") = row.Item("Expanded")
                    nrow.Item("IsFolder") = row.Item("IsFolder")
                    nrow.Item("ImageIndex") = row.Item("ImageIndex")
                    nrow.Item("SelectedImageIndex") = row.Item("SelectedImageIndex")
                    nrow.Item("TipNod") = row.Item("TipNod")
                    nrow.Item("CuloareFont") = row.Item("CuloareFont")
                    nrow.Item("SimbolAlfa") = row.Item("SimbolAlfa")
                    nrow.Item("Simbol") = row.Item("Simbol")

                    _tblTreeResurse.Rows.Add(nrow)

                    'pun inca o linie, pt. ca sa salvez in tabela materialoferta si codCPSA
                    nrow = _tblTreeResurse.NewRow
                    ' The placeholder gets the same Pozitie as the county row it hangs under.
                    nrow.Item("Pozitie") = i
                    ' The key is -(codCAENOfertaReal(county key) + 1200000000), the same filter
                    ' addTreeCopiiMatOfertaCAEN removes. If the function returned 45, the key
                    ' would be -1200000045. CInt needs the county key to fit in Int32.
                    nrow.Item("codNod") = -1L * (codCAENOfertaReal(CInt(row.Item("codNod"))) + 1200000000L)
                    nrow.Item("codParinte") = row.Item("codNod")
                    nrow.Item("Denumire") = " "
                    nrow.Item("ToolTip") = " "
                    nrow.Item("Expanded") = 0
                    nrow.Item("IsFolder") = -1
                    nrow.Item("ImageIndex") = -1
                    nrow.Item("SelectedImageIndex") = -1
                    nrow.Item("TipNod") = TipNodTree.MaterialeCPSA
                    nrow.Item("CuloareFont") = "Black"
                    _tblTreeResurse.Rows.Add(nrow)

                Next
            Catch ex As Exception
                ' Rows already added before an error stay in the table.
                MsgBox(ex.Message)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Adds the suppliers of one county under that county's node in the material-offer branch,
    ''' sorted by name. Keys are 1400000000 + CodPartener. It adds no placeholders, so supplier
    ''' nodes get no children here.
    ''' </summary>
    Private Sub addTreeCopiiMatOfertaFurnizor(ByVal codNodTree As Long)
        Dim codJudet As Long = codJudetOfertaReal(codNodTree)
        ' GetUpperBound(0) = 0 only when exactly one row matches. With none (-1) or several (1 or
        ' more), nothing loads. This is stricter than the Length > 0 test in the county loader.
        If _tblTreeResurse.Select("codNod=" & -1 * (codJudet + 1400000000L)).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -1 * (codJudet + 1400000000L))(0))
            Me.Cursor = Cursors.WaitCursor
            'pun Materialele pentru oferta
            Dim strSQL As String = "SELECT distinct " & 1400000000L & " + MaterialOferta.CodPartener  AS CodNod,    " & _
                   indexResurse.MatOfertaJudet & "+ CodJudet  AS CodParinte,  " & vbCrLf & _
                "Parteneri.Denumire AS Denumire, Parteneri.Denumire as ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex,  " & vbCrLf & _
                "	-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & vbCrLf & _
                "	" & TipNodTree.MatOfertaParteneri & " AS TipNod " & vbCrLf & _
                "FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate  " & vbCrLf & _
                "	INNER JOIN MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener  " & vbCrLf & _
                " WHERE MaterialOferta.CodPartener <> 10  AND Parteneri.Atribute LIKE '%F%' AND CodJudet = " & codJudet & " ORDER BY Parteneri.Denumire"

            Dim cmdSelect As New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
            Try
                Dim tblLoc As New DSDate.TreeViewSourceDataTable
                cmdSelect.Fill(tblLoc)
                ' With no suppliers, Rows(0) throws into the Catch and the county stays empty.
                codNodSelectat = tblLoc.Rows(0).Item("codNod")

                Dim i As Integer = 0
                ' Pozitie follows the ORDER BY Parteneri.Denumire, so sibling positions are
                ' alphabetical.
                For Each row As DataRow In tblLoc.Rows
                    i = i + 1

                    Dim nrow As DataRow = _tblTreeResurse.NewRow
                    nrow.Item("Pozitie") = i
                    nrow.Item("codNod") = row.Item("codNod")
                    nrow.Item("codParinte") = row.Item("codParinte")
                    nrow.Item("Denumire") = row.Item("Denumire")
                    nrow.Item("ToolTip") = row.Item("ToolTip")
                    nrow.Item("Expanded") = row.Item("Expanded")
                    nrow.Item("IsFolder") = row.Item("IsFolder")
                    nrow.Item("ImageIndex") = row.Item("ImageIndex")
                    nrow.Item("SelectedImageIndex") = row.Item("SelectedImageIndex")
                    nrow.Item("TipNod") = row.Item("TipNod")
                    nrow.Item("CuloareFont") = row.Item("CuloareFont")
                    nrow.Item("SimbolAlfa") = row.Item("SimbolAlfa")
                    nrow.Item("Simbol") = row.Item("Simbol")

                    _tblTreeResurse.Rows.Add(nrow)
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Adds the CPSA codes linked to material offers under a CAEN node. For codCAEN 45 and codCPSA
    ''' 7, the key is 1200000000 + 4500 + 7 = 1200004507 and the parent is 1100000045. Each CPSA
    ''' node gets its own placeholder.
    ''' </summary>
    Private Sub addTreeCopiiMatOfertaCAEN(ByVal codNodTree As Long)
        Dim codCAEN As Long = codCAENOfertaReal(codNodTree)
        ' Only exactly one matching placeholder triggers the load.
        If _tblTreeResurse.Select("codNod=" & -1 * (codCAEN + 1200000000L)).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -1 * (codCAEN + 1200000000L))(0))
            Me.Cursor = Cursors.WaitCursor
            'pun Materialele pentru oferta
            Dim strSQL As String = "SELECT distinct " & 1200000000L & " + CPSA.codCAEN *100  + CPSA.codCPSA  AS CodNod,    " & _
                   1100000000L & "+ CPSA.codCAEN  AS CodParinte,  " & vbCrLf & _
                "	CAST(CPSA.codCPSA as varchar) + ' - ' + CPSA.Denumire AS Denumire, CPSA.Denumire AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex,  " & vbCrLf & _
                "	-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & vbCrLf & _
                "	" & TipNodTree.MatOfertaCPSA & " AS TipNod " & vbCrLf & _
                "FROM CPSA  " & vbCrLf & _
                "INNER JOIN Link_MaterialOferta_CPSA LMTC ON CPSA.codCAEN = LMTC.codCAEN AND CPSA.codCPSA = LMTC.codCPSA	 " & vbCrLf & _
                "WHERE CPSA.codCAEN = " & codCAEN

            Dim cmdSelect As New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
            Try
                Dim tblLoc As New DSDate.TreeViewSourceDataTable
                cmdSelect.Fill(tblLoc)
                ' An empty result throws here and leaves the CAEN node without children.
                codNodSelectat = tblLoc.Rows(0).Item("codNod")

                Dim i As Integer = 0
                For Each row As DataRow In tblLoc.Rows
                    i = i + 1

                    Dim nrow As DataRow = _tblTreeResurse.NewRow
                    nrow.Item("Pozitie") = i
                    nrow.Item("codNod") = row.Item("codNod")
                    nrow.Item("codParinte") = row.Item("codParinte")
                    nrow.Item("Denumire") = row.Item("Denumire")
                    nrow.Item("ToolTip") = row.Item("ToolTip")
                    nrow.Item("Expanded") = row.Item("Expanded")
                    nrow.Item("IsFolder") = row.Item("IsFolder")
                    nrow.Item("ImageIndex") = row.Item("ImageIndex")
                    nrow.Item("SelectedImageIndex") = row.Item("SelectedImageIndex")
                    nrow.Item("TipNod") = row.Item("TipNod")
                    nrow.Item("CuloareFont") = row.Item("CuloareFont")
                    nrow.Item("SimbolAlfa") = row.Item("SimbolAlfa")
                    nrow.Item("Simbol") = row.Item("Simbol")

                    ' The real CPSA row goes in first, so the placeholder added next can name it
                    ' as codParinte.
                    _tblTreeResurse.Rows.Add(nrow)

                    'pun inca o linie, pt. ca sa salvez in tabela materialoferta si codCPSA
                    nrow = _tblTreeResurse.NewRow
                    nrow.Item("Pozitie") = i
                    ' -(codCPSAOfertaReal(CPSA key) + 1400000000) is the exact filter
                    ' addTreeCopiiMatOfertaParteneri checks. CInt works while the key stays at or
                    ' below 2147483647.
                    nrow.Item("codNod") = -1L * (codCPSAOfertaReal(CInt(row.Item("codNod"))) + 1400000000L)
                    nrow.Item("codParinte") = row.Item("codNod")
                    nrow.Item("Denumire") = " "
                    nrow.Item("ToolTip") = " "
                    nrow.Item("Expanded") = 0
                    nrow.Item("IsFolder") = -1
                    nrow.Item("ImageIndex") = -1
                    nrow.Item("SelectedImageIndex") = -1
                    ' The placeholder carries the partner node type, matching the rows that later
                    ' replace it.
                    nrow.Item("TipNod") = TipNodTree.MatOfertaParteneri
                    nrow.Item("CuloareFont") = "Black"
                    _tblTreeResurse.Rows.Add(nrow)
                Next
            Catch ex As Exception
                ' The message box is the only error report, and the removed placeholder is not put
                ' back.
                MsgBox(ex.Message)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Adds the partners that have material offers for one CPSA code under that CPSA node. Keys are
    ''' 1400000000 + codCPSA * 100 + codPartener, so codCPSA 7 with partner 12 gives 1400000712. The
    ''' parent formula reproduces the expanded node's own key.
    ''' </summary>
    Private Sub addTreeCopiiMatOfertaParteneri(ByVal codNodTree As Long)
        ' The expanded CPSA node, 1200000000 + codCAEN * 100 + codCPSA, gives both codes; codJudet
        ' holds the CPSA code, whose placeholder addTreeCopiiMatOfertaCAEN wrote.
        Dim codJudet As Long = codCPSAOfertaReal(codNodTree)
        ' Integer division drops the CPSA part. For example, (1200004507 - 1200000000) \ 100 =
        ' 4507 \ 100 = 45.
        Dim codCAEN As Long = (codNodTree - 1200000000L) \ 100L
        ' Both codes filter the query, so the same CPSA code under another CAEN gives a different
        ' partner set.
        If Me._tblTreeResurse.Select("codNod=" & -1 * (codJudet + 1400000000L)).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -1 * (codJudet + 1400000000L))(0))
            Me.Cursor = Cursors.WaitCursor
            'pun Materialele pentru oferta
            Dim strSQL As String = "SELECT distinct " & 1400000000L & " + CPSA.codCPSA*100 + Parteneri.codPartener  AS CodNod,    " & _
                   1200000000L & " + CPSA.codCAEN*100  + CPSA.codCPSA AS CodParinte,  " & vbCrLf & _
                "	Parteneri.Denumire AS Denumire, Parteneri.Denumire AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex,  " & vbCrLf & _
                "	-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & vbCrLf & _
                "	" & TipNodTree.MatOfertaParteneri & " AS TipNod " & vbCrLf & _
                "FROM CPSA  " & vbCrLf & _
                "INNER JOIN Link_MaterialOferta_CPSA AS LMTC ON CPSA.codCAEN = LMTC.codCAEN AND CPSA.codCPSA = LMTC.codCPSA INNER JOIN" & vbCrLf & _
                "MaterialOferta ON LMTC.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN " & vbCrLf & _
                "Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener " & vbCrLf & _
                "WHERE CPSA.codCPSA = " & codJudet & " AND CPSA.codCAEN = " & codCAEN

            Dim cmdSelect As New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
            Try
                Dim tblLoc As New DSDate.TreeViewSourceDataTable
                cmdSelect.Fill(tblLoc)
                ' With no partners, Rows(0) throws and the Catch reports it.
                codNodSelectat = tblLoc.Rows(0).Item("codNod")

                Dim i As Integer = 0
                For Each row As DataRow In tblLoc.Rows
                    i = i + 1


                    Dim nrow As DataRow = _tblTreeResurse.NewRow

                    ' Pozitie follows server order, because this query has no ORDER BY.
                    nrow.Item("Pozitie") = i
                    nrow.Item("codNod") = row.Item("codNod")
                    nrow.Item("codParinte") = row.Item("codParinte")
                    nrow.Item("Denumire") = row.Item("Denumire")
                    nrow.Item("ToolTip") = row.Item("ToolTip")
                    nrow.Item("Expanded") = row.Item("Expanded")
                    nrow.Item("IsFolder") = row.Item("IsFolder")
                    nrow.Item("ImageIndex") = row.Item("ImageIndex")
                    nrow.Item("SelectedImageIndex") = row.Item("SelectedImageIndex")
                    nrow.Item("TipNod") = row.Item("TipNod")
                    nrow.Item("CuloareFont") = row.Item("CuloareFont")
                    nrow.Item("SimbolAlfa") = row.Item("SimbolAlfa")
                    nrow.Item("Simbol") = row.Item("Simbol")

                    _tblTreeResurse.Rows.Add(nrow)
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Loads the equipment suppliers of one county under the indexResurse.UtOfertaJudet + CodJudet node,
    ''' using the 2200000000 key range.
    ''' </summary>
    Private Sub addTreeCopiiUtOfertaParteneri(ByVal codNodTree As Long)
        ' The county id comes from codJudetUtOfertaReal and sets both the placeholder key and the
        ' query filter.
        Dim codJudet As Long = codJudetUtOfertaReal(codNodTree)
        ' codJudet + 2200000000 is computed in Long. For example, codJudet 31 gives the filter
        ' "codNod=-2200000031".
        If _tblTreeResurse.Select("codNod=" & -1 * (codJudet + 2200000000L)).GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(_tblTreeResurse.Select("codNod=" & -1 * (codJudet + 2200000000L))(0))
            Me.Cursor = Cursors.WaitCursor
            'pun Materialele pentru oferta
            Dim strSQL As String = "SELECT distinct " & 2200000000L & " + UtilajOferta.CodPartener  AS CodNod,    " & _
                   indexResurse.UtOfertaJudet & "+ CodJudet  AS CodParinte,  " & vbCrLf & _
                "Parteneri.Denumire AS Denumire, Parteneri.Denumire as ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex,  " & vbCrLf & _
                "	-1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & vbCrLf & _
                "	" & TipNodTree.UtOfertaParteneri & " AS TipNod " & vbCrLf & _
                "FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate  " & vbCrLf & _
                "	INNER JOIN UtilajOferta ON Parteneri.codPartener = UtilajOferta.codPartener  " & vbCrLf & _
                "WHERE UtilajOferta.CodPartener <> 10  AND Parteneri.Atribute LIKE '%F%' AND CodJudet = " & codJudet

            Dim cmdSelect As New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
            Try
                Dim tblLoc As New DSDate.TreeViewSourceDataTable
                cmdSelect.Fill(tblLoc)
                ' With no suppliers, this line throws and the county node is left empty.
                codNodSelectat = tblLoc.Rows(0).Item("codNod")

                Dim i As Integer = 0
                For Each row As DataRow In tblLoc.Rows
                    i = i + 1

                    ' Supplier rows get no placeholder, so this branch has no level below
                    ' suppliers.
                    Dim nrow As DataRow = _tblTreeResurse.NewRow
                    nrow.Item("Pozitie") = i
                    nrow.Item("codNod") = row.Item("codNod")
                    nrow.Item("codParinte") = row.Item("codParinte")
                    nrow.Item("Denumire") = row.Item("Denumire")
                    nrow.Item("ToolTip") = row.Item("ToolTip")
                    nrow.Item("Expanded") = row.Item("Expanded")
                    nrow.Item("IsFolder") = row.Item("IsFolder")
                    nrow.Item("ImageIndex") = row.Item("ImageIndex")
                    nrow.Item("SelectedImageIndex") = row.Item("SelectedImageIndex")
                    nrow.Item("TipNod") = row.Item("TipNod")
                    nrow.Item("CuloareFont") = row.Item("CuloareFont")
                    nrow.Item("SimbolAlfa") = row.Item("SimbolAlfa")
                    nrow.Item("Simbol") = row.Item("Simbol")

                    _tblTreeResurse.Rows.Add(nrow)
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' The cursor is restored after any caught error as well.
            Me.Cursor = Cursors.Default
        End If

    End Sub

End Class
