' Builds the SQL and fills the tables behind a report-dossier form: candidate reports, a checkable
' tree of structures, and a grid of file types. It also handles validation, clicks and painting
' for the dossier grid. fillRapoartePosibile and fillTreeInvestitii must run before
' fillGridFisiere, because its filterRes step reads both _dtTree and _dtRapoartePosibile.
' filterRes counts, for each file type, the candidate reports under checked tree nodes and marks
' how many are already in the dossier. filterCheck then narrows the file grid to files linked to
' the checked nodes. Option Compare Text makes the string = and <> comparisons here, such as those
' on column names, case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' coduriSubStructuri is a comma-separated list of parent codes placed verbatim inside IN(...),
    ''' so it must hold at least one code. Only file-level rows are kept. The inner join to
    ''' Structura drops any row whose parent has no Structura entry.
    ''' </summary>
    Private Sub fillRapoartePosibile(ByVal coduriSubStructuri As String)

        ' Subquery DR builds the same composite codNod from this dossier's link rows, so Selected
        ' is 1 exactly when a candidate report is already linked to _codDosarRaportare.
        Dim sql As String = "   SELECT XXX.*,MMMMM.NivelParinte, CAST((CASE WHEN DR.codNod IS NULL THEN 0 ELSE 1 END) AS Bit) AS Selected" & vbCrLf & _
            "   FROM (" & UtilInv.getSQLSFillInvestitii(True, False, enum_TipFereastraInvestitii.Investitii, True, False, "", True, True) & ") XXX " & vbCrLf & _
            "       LEFT JOIN " & vbCrLf & _
            "           (" & vbCrLf & _
            "               SELECT codStructura AS codParinte, (L_DR_S.codFisier)*" & 100000000000000000 & "+L_DR_S.codStructura AS codNod" & vbCrLf & _
            "               FROM Link_DosarRaportare_Structura L_DR_S" & vbCrLf & _
            "               WHERE codDosarRaportare=" & _codDosarRaportare & vbCrLf & _
            "           ) DR ON XXX.codParinte=DR.codparinte AND XXX.codNod=DR.codNod" & vbCrLf & _
            "           " & vbCrLf & _
            "       INNER JOIN " & vbCrLf & _
            "           (" & vbCrLf & _
            "               SELECT Nivel AS NivelParinte, codStructura FROM Structura " & vbCrLf & _
            "           ) MMMMM ON MMMMM.codStructura=XXX.codParinte" & vbCrLf & _
            "   WHERE XXX.codParinte IN (" & coduriSubStructuri & ") AND " & vbCrLf & _
            "       Nivel IN(" & enum_NivelFisier.Fisier & ")"

        ' While the expression is empty, ImageIndex is an ordinary column during Clear and
        ' FillDataTable. The expression is restored once the rows are loaded.
        _dtRapoartePosibile.ImageIndexColumn.Expression = ""
        _dtRapoartePosibile.Clear()

        utilDB.FillDataTable(sql, _dtRapoartePosibile)
        ' Recovers the file code from the composite node key. For example, codFisier 3 and
        ' codStructura 42 give codNod 300000000000000042, and
        ' (300000000000000042-42)/100000000000000000 = 3. filterRes compares this column with
        ' codFisier.
        _dtRapoartePosibile.ImageIndexColumn.Expression = "((codNod-codparinte)/" & 100000000000000000 & ")"
    End Sub

    ''' <summary>
    ''' Loads the checkable tree and attaches it to trvInvestitii, then applies filtrareTree. The
    ''' same query fills three linked tables, so each row can reach its parent and grandparent
    ''' through relations.
    ''' </summary>
    Private Sub fillTreeInvestitii(ByVal coduriSubStructuri As String)
        trvInvestitii.SelectedNodeForeColor = Color.Transparent
        trvInvestitii.SelectedNodeBackColor = trvInvestitii.BackColor
        trvInvestitii.AfiseazaWBS = SetariFormatare.Afiseaza_WBS

        trvInvestitii.CheckBoxes = True
        trvInvestitii.SelectNodeOnMouseDown = True

        Dim filterWHeresCoduriSubStructuri As String = "codNod IN (" & coduriSubStructuri & ")"
        ' Keeps structure levels below StructuraMax, the listed report levels, and the three
        ' folder ranges. The range bounds are exclusive, so the Minim and Maxim levels themselves
        ' do not pass.
        Dim filterNivelStructura As String = vbCrLf & _
        "       (" & vbCrLf & _
        "               Nivel<" & enum_NivelStructuri.StructuraMax & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.DecontInvestitie & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.DecontInvestitie_SubFolder_Cumulat & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.RaportPartial & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.Deviz & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.DecontDeviz & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.ListaEchipamente & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.DecontEchipament & vbCrLf & _
        "            OR Nivel=" & enum_NivelStructuri.Antemasurator & vbCrLf & _
        "            OR (Nivel>" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim & " AND Nivel<" & enum_NivelStructuri.DecontDeviz_FolderRapoarteMaxim & ")" & _
        "             OR (Nivel>" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim & " AND Nivel<" & enum_NivelStructuri.DecontEchipament_FolderRapoarteMaxim & ")" & _
        "             OR (Nivel>" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Cumulat & " AND Nivel<" & enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim_Cumulat & ")" & _
        "        )"

        ' Each level pair is dropped unless its flag is set. Payment-situation levels pass when
        ' either Flag_NCS or Flag_Realizat is 1.
        Dim filterRefuzatiReal As String = vbCrLf & _
        "           (" & vbCrLf & _
        "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara & "," & enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara & ") OR Flag_NCS = 1) AND" & vbCrLf & _
        "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate & "," & enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate & ") OR Flag_Realizat = 1) AND" & vbCrLf & _
        "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Note_de_Renuntare & "," & enum_NivelStructuri.DecontEchipament_Note_de_Renuntare & ") OR Flag_Renuntat = 1) AND" & vbCrLf & _
        "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Situatie_de_plata & "," & enum_NivelStructuri.DecontEchipament_Situatie_de_plata & ") OR Flag_NCS = 1 OR Flag_Realizat = 1)" & vbCrLf & _
        "           )"
        ' Every row is loaded with Checked = -1, a nonzero value, so nodes start out checked.
        Dim sql As String = "   SELECT XXX.*, -1 AS Checked FROM (" & UtilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.Investitii, True, False, "", True, False) & ") XXX " & vbCrLf & _
            "   WHERE " & filterWHeresCoduriSubStructuri & " AND " & filterNivelStructura & " AND " & filterRefuzatiReal
        ' Empties the previous table before _dtTree is pointed at the new dataset's
        ' TreeViewSource.
        _dtTree.Clear()
        Dim dsDateTree = New GarneTo.DataSourceComponents.DSDate
        ' The relations must exist before the Parent.PozitieConcatenat expressions below are set.
        ' TreeViewSource rows find their parent in TreeViewSourceParinte, and those find theirs in
        ' TreeViewSourceBunelu.
        Dim dtr1 = New DataRelation("relatie", dsDateTree.Tables("TreeViewSourceParinte").Columns("codNod"), dsDateTree.Tables("TreeViewSource").Columns("codParinte"))
        Dim dtr2 = New DataRelation("relatie2", dsDateTree.Tables("TreeViewSourceBunelu").Columns("codNod"), dsDateTree.Tables("TreeViewSourceParinte").Columns("codParinte"))
        dsDateTree.Tables("TreeViewSource").ParentRelations.Add(dtr1)
        dsDateTree.Tables("TreeViewSourceParinte").ParentRelations.Add(dtr2)

        _dtTree = dsDateTree.TreeViewSource

        utilDB.FillDataTable(sql, _dtTree)
        utilDB.FillDataTable(sql, dsDateTree.TreeViewSourceBunelu)
        utilDB.FillDataTable(sql, dsDateTree.TreeViewSourceParinte)
        ' Builds dotted position paths up the chain. Suppose an investment has PozitieGrid 1, its
        ' child 2 and its grandchild 3, and the child's level is neither the investment level nor
        ' below it. Then the child gets 1.2 and the grandchild gets 1.2.3. Rows whose parent is
        ' below the investment level keep their own PozitieGrid.
        dsDateTree.TreeViewSourceBunelu.PozitieConcatenatColumn.Expression = "IIF(Nivel>" & enum_NivelStructuri.Investitie & ",'',PozitieGrid)"
        dsDateTree.TreeViewSourceParinte.PozitieConcatenatColumn.Expression = "IIF(Nivel=" & enum_NivelStructuri.Investitie & ",PozitieGrid, Parent.PozitieConcatenat+'.'+PozitieGrid )"
        _dtTree.PozitieConcatenatColumn.Expression = _
            "IIF(Nivel=" & enum_NivelStructuri.Investitie & ",PozitieGrid,IIF(Parent.Nivel<" & enum_NivelStructuri.Investitie & ",PozitieGrid,Parent.PozitieConcatenat+'.'+PozitieGrid))"
        trvInvestitii.OrdonareNoduriInParinte = _dtTree.NivelColumn.ColumnName & ", " & _dtTree.PozitieColumn.ColumnName
        ' The investment's own row must be among the loaded rows. The top of the tree is that
        ' row's parent.
        trvInvestitii.codParinteTop = _dtTree.FindBycodNod(_codStructuraInvestitie).codParinte
        trvInvestitii.DataSource = _dtTree
        ' Requires the tree to have at least one root node.
        trvInvestitii.SelectedNode = trvInvestitii.Nodes(0)
        Call filtrareTree()
    End Sub

    ''' <summary>
    ''' Assembles one UNION ALL query of file types for the current window type. Each part carries a
    ''' constant NivelStructura, which filterRes matches against the parent level of candidate
    ''' reports.
    ''' </summary>
    Private Sub fillGridFisiere()
        Dim sql As String = ""

        If _tipFereastra <> enum_TipFereastraInvestitii.Annexa08AM Then
            sql = getSqls("", "", CStr(100), "1,2,13,31,36,46")
        End If

        ' A UNION ALL is added only where sql already holds a SELECT. In the Annexa08AM case sql
        ' is still empty at 104, so its SELECT stands alone.
        If _tipFereastra <> enum_TipFereastraInvestitii.Annexa08AM Then
            sql &= vbCrLf & " UNION ALL " & vbCrLf
            sql &= getSqls("", "", CStr(101), "3")
        End If

        If _tipFereastra = enum_TipFereastraInvestitii.Annexa08AM Then
            ' The appended condition joins the WHERE clause of this single SELECT, because
            ' getSqlsDetaliat ends with the IN(...) test.
            sql &= getSqls("", "", CStr(1005), inCoduriFisiereAM) & " AND codFisier = -1"
        End If

        If _tipFereastra = enum_TipFereastraInvestitii.Annexa05 Then
            sql &= vbCrLf & " UNION ALL " & vbCrLf
            sql &= getSqlsFillRapoarteDecont()
        End If

        ' FillDataTable loads NumarFisiere as 0 for every row, so the NumarFisiere>0 filter hides
        ' all rows until filterRes writes the real counts at 123.
        _dtFisiere.Clear()

        utilDB.FillDataTable(sql, _dtFisiere)
        dvwFisiere.Table = _dtFisiere
        dvwFisiere.Sort = "Pozitie"
        dvwFisiere.RowFilter = "NumarFisiere>0"
        ' Set anew: Mono links the grid's columns to the view's fields only as its DataSource is set.
        dgvFisiere.DataSource = Nothing
        dgvFisiere.DataSource = dvwFisiere

        Call filterRes()
    End Sub

    ''' <summary>
    ''' The suffixes are placed inside SQL string literals and appended to the stored text. For
    ''' example, sufixDenumire "nr" yields Denumire+'nr'.
    ''' </summary>
    Private Shared Function getSqls(ByVal sufixDenumire As String, ByVal sufixDescriere As String, ByVal selectNivelStructura As String, ByVal coduriFisiere As String) As String

        Return getSqlsDetaliat("Denumire+'" & sufixDenumire & "'", "DescriereAlternativa+'" & sufixDescriere & "'", selectNivelStructura, coduriFisiere)
    End Function

    ''' <summary>
    ''' Every part returns the same columns in the same order, so the parts can be joined with UNION
    ''' ALL. Selectat and NumarFisiere start at 0 and are set later by filterRes. Only rows with
    ''' TipFisier=0 are read.
    ''' </summary>
    Private Shared Function getSqlsDetaliat(ByVal expresieDenumire As String, ByVal expresieDescriere As String, ByVal selectNivelStructura As String, ByVal coduriFisiere As String) As String
        Return "SELECT codFisier, CuloareFont, " & expresieDenumire & " AS Denumire, " & expresieDescriere & " AS Descriere, Extensie, Pozitie , TipFisier, " & _
               " CAST (0 AS Bit) AS Selectat, 0 AS NumarFisiere, " & selectNivelStructura & " AS NivelStructura " & _
               "FROM Fisier WHERE TipFisier=0 " & _
               " AND codFisier  IN(" & coduriFisiere & ") "
    End Function
    ''' <summary>
    ''' Ten SELECTs combine five name suffixes with two file-code lists, at levels 1201 to 1205 and
    ''' 1301 to 1305. The same codFisier can appear several times, told apart by NivelStructura and
    ''' its name suffix.
    ''' </summary>
    Private Function getSqlsFillRapoarteDecont() As String
        Dim sql As String = String.Empty
        sql &= getSqls("r", "", CStr(1201), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("nr", "", CStr(1202), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("ncs", "", CStr(1203), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("sp", "", CStr(1204), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("rr", "", CStr(1205), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("r", "", CStr(1301), inCoduriFisiereListeEchipamente)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("nr", "", CStr(1302), inCoduriFisiereListeEchipamente)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("ncs", "", CStr(1303), inCoduriFisiereListeEchipamente)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("sp", "", CStr(1304), inCoduriFisiereListeEchipamente)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("rr", "", CStr(1305), inCoduriFisiereListeEchipamente)

        Return sql
    End Function
    ''' <summary>
    ''' File 49 at level 1011 is followed by five _csp-suffixed SELECTs over the deviz-settlement
    ''' file codes at levels 1451 to 1455.
    ''' </summary>
    Private Function getSqlsFillRapoarteCSP() As String
        Dim sql As String = String.Empty
        sql &= getSqls("", "", CStr(1011), "49")
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("r_csp", "", CStr(1451), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("nr_csp", "", CStr(1452), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("ncs_csp", "", CStr(1453), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("sp_csp", "", CStr(1454), inCoduriFisiereDecont)
        sql &= vbCrLf & " UNION ALL " & vbCrLf
        sql &= getSqls("rr_csp", "", CStr(1455), inCoduriFisiereDecont)


        Return sql

    End Function

    ''' <summary>
    ''' For each file-type row, counts the matching candidate reports and sets a three-state
    ''' Selectat. It reads the Checked values of _dtTree and the Selected flags of
    ''' _dtRapoartePosibile.
    ''' </summary>
    Private Sub filterRes()
        Dim selOrgRowFilter As String = "0"
        ' The list starts with "0" so IN(...) is never empty. With nodes 5 and 9 checked it
        ' becomes "0, 5, 9".
        Dim selStrRowFilterCodNod As String = "0"

        For Each rowStr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow In _dtTree.Select
            If rowStr.Checked Then selStrRowFilterCodNod &= ", " & rowStr.codNod
        Next

        For Each rowSel As DataRow In _dtFisiere.Select
            ' A candidate matches when its decoded file code equals this row's codFisier, its
            ' parent node is checked, and its parent level equals this row's NivelStructura.
            Dim selRowFilter As String = _dtRapoartePosibile.ImageIndexColumn.ColumnName & "=" & rowSel("codFisier").ToString & " AND codParinte IN(" & selStrRowFilterCodNod & ") AND NivelParinte IN(" & rowSel("NivelStructura").ToString & ")"
            rowSel("NumarFisiere") = _dtRapoartePosibile.Select(selRowFilter).Length
            Dim apareInDataMemberNumarFisiere As Integer = Optim.getIntegerValue(rowSel("NumarFisiere"))

            Dim selRowFilterSelected As String = _dtRapoartePosibile.ImageIndexColumn.ColumnName & " = " & rowSel("codFisier").ToString & " AND " & vbCrLf & _
                "NivelParinte = " & rowSel("NivelStructura").ToString & " AND " & vbCrLf & _
                "Selected = True AND codParinte IN(" & selStrRowFilterCodNod & ")"
            Dim selectedCound As Integer = _dtRapoartePosibile.Select(selRowFilterSelected).Length
            ' Declared without a type, so it holds an Object that can be a Boolean or DBNull.
            Dim bSelectat

            ' None selected gives False, all selected gives True, and some gives DBNull, the
            ' indeterminate state. With 4 matches and 2 selected, Selectat is DBNull. With 0
            ' matches, Case 0 is tested first, so the result is False.
            Select Case selectedCound
                Case 0
                    bSelectat = False
                Case apareInDataMemberNumarFisiere
                    bSelectat = True
                Case Else
                    bSelectat = DBNull.Value
            End Select
            rowSel("Selectat") = bSelectat
        Next
    End Sub

    ''' <summary>
    ''' Returns at once when no tree node is checked. Otherwise it gathers the checked node codes
    ''' and levels and reads the files linked to those nodes. It then filters the file grid's view
    ''' by file code, level and a positive count.
    ''' </summary>
    Private Sub filterCheck()
        If _dtTree.Select(_dtTree.CheckedColumn.ColumnName & "=TRUE").Length = 0 Then Exit Sub
        Dim codInvestitie As String = "-1"
        Dim selNivelStructura As String = "0"

        For Each rowStr As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow In _dtTree.Select("Checked=true")
            codInvestitie &= ", " & rowStr.codNod
            ' Nodes strictly between the investment level and StructuraMax contribute StructuraMin
            ' instead of their own level.
            If rowStr.Nivel > enum_NivelStructuri.Investitie AndAlso rowStr.Nivel < enum_NivelStructuri.StructuraMax Then
                selNivelStructura &= ", " & enum_NivelStructuri.StructuraMin
            Else
                selNivelStructura &= ", " & rowStr.Nivel
            End If
        Next

        Dim sqlSelectCodFisierExistent = "SELECT codFisier FROM Link_Structura_Fisier where codStructura  IN(" & codInvestitie & ")"
        Dim cmdSelectCodFisier As SqlCommand
        Dim conSelectOferta = New SqlConnection(utilDB.dataBaseConnectionString)
        cmdSelectCodFisier = New SqlCommand(sqlSelectCodFisierExistent, conSelectOferta)
        cmdSelectCodFisier.CommandTimeout = conSelectOferta.ConnectionTimeout
        Dim selCodFisier As String = "-1"
        Dim rdrSelectCodFisier As SqlDataReader


        conSelectOferta.Open()
        ' CloseConnection ties the connection to the reader, so closing the reader at 240 also
        ' closes the connection.
        rdrSelectCodFisier = cmdSelectCodFisier.ExecuteReader(CommandBehavior.CloseConnection)
        While rdrSelectCodFisier.Read
            Dim val As String = rdrSelectCodFisier.Item(0).ToString
            ' Skips duplicates by searching for ", value," in the list plus a trailing comma. With
            ' the list "-1, 4, 12", the value 4 is found and skipped, while 1 is not found and is
            ' appended.
            If Not (selCodFisier & ",").Contains(", " & val & ",") Then selCodFisier &= ", " & val
        End While
        rdrSelectCodFisier.Close()

        Dim nCS As String = ""
        Dim repuntGauss As String = ""
        Dim selSuplimentar As String = ""
        Dim selSuplimentarSP As String = ""
        If nCS = "noreg" Then nCS = ""
        If nCS <> "" Then selSuplimentar = " AND codFisier NOT IN( 31, 33, 36, 4, 5, 6, 7, 8, 9, 47)"
        If repuntGauss = "noreg" Then repuntGauss = ""
        If repuntGauss <> "" Then selSuplimentarSP = " AND codFisier NOT IN(32, 33, 34, 35, 4, 5, 6, 7, 8, 9, 47)"
        If trvInvestitii.SelectedDataSourceNode IsNot Nothing Then

            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_NivelStructuri.Investitie Then
                selSuplimentarSP = ""
            ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > enum_NivelStructuri.Investitie AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < enum_NivelStructuri.StructuraMax Then
                selSuplimentar = ""
            Else
                selSuplimentar = ""
                selSuplimentarSP = ""
            End If

        End If

        Dim bExistaChecked As Boolean = False
        For Each row As DataRow In _dtTree.Rows
            If Optim.getBoolValue(row("Checked"), False) = True Then
                bExistaChecked = True
                Exit For
            End If
        Next

        If bExistaChecked = True Then
            ' Keeps file types linked to a checked node, at one of the gathered levels, that have
            ' at least one candidate report.
            dvwFisiere.RowFilter = "codFisier IN (" & selCodFisier & ")" & selSuplimentar & selSuplimentarSP & " AND NivelStructura IN(" & selNivelStructura & ") AND NumarFisiere>0"
        Else
            ' The code matches no row, so the grid shows nothing.
            dvwFisiere.RowFilter = "codFisier =1111111111111111111"
        End If
    End Sub

#Region "Event DataGridView"
    ''' <summary>
    ''' Only the start-page column is checked. Each row's start page must not be lower than the row
    ''' above it.
    ''' </summary>
    Private Sub dgvDosarRaportare_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvDosarRaportare.CellValidating
        Dim iNumarRaport As Integer
        If dgvDosarRaportare.Columns(e.ColumnIndex).Name <> dgvtbc_PaginaStart.Name Then Exit Sub
        ' Non-numeric input keeps the cursor in the cell. Numeric text beyond the Integer range
        ' is refused the same way, and fractional text is rounded.
        If Not IsNumeric(e.FormattedValue) OrElse Math.Round(CDbl(e.FormattedValue)) > Integer.MaxValue OrElse Math.Round(CDbl(e.FormattedValue)) < Integer.MinValue Then e.Cancel = True : Exit Sub
        iNumarRaport = CInt(e.FormattedValue.ToString)
        If dgvDosarRaportare.Columns(e.ColumnIndex).Name <> dgvtbc_PaginaStart.Name Then Exit Sub
        ' The first row has no predecessor, so any integer is accepted there.
        If e.RowIndex <= 0 Then Exit Sub
        Dim iRowNumberPrecedent As Integer
        ' Reads the previous row's start page. If it is 10, entering 8 is refused while 10 or 12
        ' is accepted.
        iRowNumberPrecedent = CInt(dgvDosarRaportare.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString)
        If iRowNumberPrecedent > iNumarRaport Then e.Cancel = True : Exit Sub

    End Sub
    ''' <summary>
    ''' After a start page passes validation, the row and column are passed to RenumeroteazaCustom,
    ''' and SalvareEnabled is set True.
    ''' </summary>
    Private Sub dgvDosarRaportare_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDosarRaportare.CellValidated
        If dgvDosarRaportare.Columns(e.ColumnIndex).Name <> dgvtbc_PaginaStart.Name Then Exit Sub
        RenumeroteazaCustom(e.RowIndex, e.ColumnIndex)
        SalvareEnabled = True

    End Sub
    ''' <summary>
    ''' A left click on a Cuprins cell flips its value, and a cell holding Nothing reads as False
    ''' and becomes True. Any click then picks the context menu by hit area before calling
    ''' utilControale.DataGridViewClicDreapta.
    ''' </summary>
    Private Sub dgvDosarRaportare_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dgvDosarRaportare.MouseDown
        Dim dgvHitTest As DataGridView.HitTestInfo
        dgvHitTest = dgvDosarRaportare.HitTest(e.X, e.Y)

        Dim s$
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If dgvHitTest.ColumnIndex < 0 Then Exit Sub
            If dgvHitTest.RowIndex < 0 Then Exit Sub
            s = dgvDosarRaportare.Columns(dgvHitTest.ColumnIndex).Name
            If s = dgvtbc_Cuprins.Name Then
                dgvDosarRaportare.Rows(dgvHitTest.RowIndex).Cells(dgvHitTest.ColumnIndex).Value = Not CBool(dgvDosarRaportare.Rows(dgvHitTest.RowIndex).Cells(dgvHitTest.ColumnIndex).Value)

                GoTo LvlFinClicStanga
            End If

LvlFinClicStanga:
        End If

        ' Runs for every button. Column headers get cmsAntet and all other areas get
        ' cmsDosarRaportare.
        Select Case dgvHitTest.Type
            Case DataGridViewHitTestType.ColumnHeader
                dgvDosarRaportare.ContextMenuStrip = cmsAntet
            Case Else
                dgvDosarRaportare.ContextMenuStrip = cmsDosarRaportare
        End Select
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub
#End Region

    ''' <summary>
    ''' Restyles each row just before it is painted. The RowCount guard skips the call on an empty
    ''' grid.
    ''' </summary>
    Private Sub dgvRapoarteAtasate_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvDosarRaportare.RowPrePaint
        If dgvDosarRaportare.RowCount <= 0 Then Exit Sub

        Dim r As DataGridViewRow = dgvDosarRaportare.Rows(e.RowIndex)
        deseneazaLinie(r)

    End Sub

    ''' <summary>
    ''' Only the first row's start page is editable. Later rows are read-only because their pages
    ''' follow from the rows above.
    ''' </summary>
    Private Sub deseneazaLinie(ByVal rand As DataGridViewRow)
        If rand.Index = 0 Then
            rand.Cells(dgvtbc_PaginaStart.Name).ReadOnly = False
            rand.Cells(dgvtbc_PaginaStart.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            rand.Cells(dgvtbc_PaginaStart.Name).ReadOnly = True
            ' A copy of the cell's current style gets the read-only background and is assigned
            ' back to the cell.
            Dim st As New DataGridViewCellStyle(rand.Cells(dgvtbc_PaginaStart.Name).Style)
            st.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            rand.Cells(dgvtbc_PaginaStart.Name).Style = st
        End If

        ' The icon is fetched from the tree's image list by the index in colIconNr only while the
        ' cell is empty, so later paints reuse it.
        If rand.Cells(colIcon.Name).Value Is Nothing Then rand.Cells(colIcon.Name).Value = trvInvestitii.ilstFolder.Images(CInt(rand.Cells(colIconNr.Name).Value))
        ' Icon numbers 2, 4, 6 and 8 select a resource-type colour for normal and selected text.
        ' Any other number gives black.
        Select Case CInt(rand.Cells(colIconNr.Name).Value)
            Case 2
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Investitie
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Investitie
            Case 4
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Obiect
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Obiect
            Case 6
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Deviz
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Deviz
            Case 8
                rand.DefaultCellStyle.ForeColor = CuloriTipResursa.Decont
                rand.DefaultCellStyle.SelectionForeColor = CuloriTipResursa.Decont
            Case Else
                rand.DefaultCellStyle.ForeColor = Color.Black
                rand.DefaultCellStyle.SelectionForeColor = Color.Black
        End Select
        ' The row must be bound to a dtDosarRaportareRow through a DataRowView. Only CSP and
        ' CSP_echipamente files get an editable description. Other rows take the background of row
        ' 0's default style.
        Select Case CType(DirectCast(DirectCast(rand.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDosarRaportare.dtDosarRaportareRow).codFisier, enum_NivelFisier)
            Case enum_NivelFisier.CSP, enum_NivelFisier.CSP_echipamente
                rand.Cells(colDescriereRaport.Name).ReadOnly = False
                rand.Cells(colDescriereRaport.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Case Else
                rand.Cells(colDescriereRaport.Name).ReadOnly = True
                rand.Cells(colDescriereRaport.Name).Style.BackColor = dgvDosarRaportare.Rows(0).DefaultCellStyle.BackColor
        End Select
    End Sub
End Class
