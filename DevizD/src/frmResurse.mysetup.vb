' Builds and lazily expands the resource tree for the frmResurse form, and loads the equipment and
' equipment-price grids. mysetup runs once: it imports keywords, resets the grid tables, fills the
' tree and selects its first node. Expanding a node goes through addTreeCopii, which picks a
' loader from the node type. The Manopera loaders each look for a single blank marker row in
' _tblTreeResurse, remove it, then append the real child rows from SQL Server. The equipment grids
' share _tblEchipamente and _tblPreturiEchipamente and narrow them with DefaultView.RowFilter
' rather than re-querying each time.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    '----------------------------Cautare-----------------------------------------------------------------

    Sub mysetup()

        ' Keywords are imported before the tree is filled, so the CAEN rows already carry
        ' CuvantCheie when the tree and search read them.
        incarcaCuvinteCheie()

        resetareTabeleGrid()
        fillTree()
        ColapPanelCautare1.Collapsed = True

        ' The handler is attached before the first node is selected, so that selection raises
        ' AfterSelect and fills the grids.
        AddHandler treeResurse.AfterSelect, New TreeViewEventHandler(AddressOf treeResurse_AfterSelect)
        ' The first node is selected only when no node is selected yet and the tree has roots.
        If IsNothing(treeResurse.SelectedNode) AndAlso treeResurse.Nodes.Count > 0 Then
            treeResurse.SelectedNode = treeResurse.Nodes(0)
        End If
    End Sub

    ''' <summary>
    ''' Copies the codCAEN/CuvantCheie pairs from the Access file CuvinteCheie.mdb in the startup
    ''' folder into the CAEN table in SQL Server, one parameterised UPDATE per Access row.
    ''' </summary>
    Private Sub incarcaCuvinteCheie()
        Dim cmdCuvinte As OleDbCommand
        Dim cmdUpdate As SqlCommand
        Dim cnnCuvinte As New OleDbConnection(utilDBMSAccess.CnnString(System.Windows.Forms.Application.StartupPath & "\CuvinteCheie.mdb"))
        Dim cnnDB As New SqlConnection(utilDB.dataBaseConnectionString)

        cmdCuvinte = New OleDbCommand
        cmdUpdate = New SqlCommand
        cmdUpdate.Connection = cnnDB
        ' The command is built once and reused; only its parameters are replaced on each row.
        cmdUpdate.CommandText = "UPDATE CAEN SET CuvantCheie = @CuvantCheie WHERE codCAEN = @codCAEN"

        Dim drCuvinte As OleDbDataReader = Nothing
        cmdCuvinte.CommandText = "SELECT codCAEN, CuvantCheie FROM Cuvinte"
        cmdCuvinte.Connection = cnnCuvinte

        Dim nrFaraCuvinte As Integer
        nrFaraCuvinte = CInt(utilDB.executeScalar("SELECT COUNT(*) AS Expr1 FROM CAEN WHERE (CuvantCheie IS NULL)", cnnDB))
        ' The import runs only when exactly this many CAEN rows have a null CuvantCheie; any other
        ' count skips it, so a partly filled or completed table is not overwritten.
        If nrFaraCuvinte = 155 Then
            Try
                cnnCuvinte.Open()
                drCuvinte = cmdCuvinte.ExecuteReader
                If cnnDB.State <> ConnectionState.Open Then cnnDB.Open()
                While drCuvinte.Read
                    ' Parameters are cleared on each row, otherwise AddWithValue would add a
                    ' duplicate @CuvantCheie and @codCAEN on every pass.
                    cmdUpdate.Parameters.Clear()
                    ' The keyword is passed as text through ToString, so a null in Access becomes
                    ' an empty string.
                    cmdUpdate.Parameters.AddWithValue("@CuvantCheie", drCuvinte(1).ToString())
                    cmdUpdate.Parameters.AddWithValue("@codCAEN", drCuvinte(0))
                    ' Errors are caught and dropped with no message, so a failed import leaves the
                    ' rows updated up to that point.
                    cmdUpdate.ExecuteNonQuery()
                End While
            Catch ex As Exception
            Finally
                ' Both connections are closed in Finally whether the import finished, failed or
                ' never opened the reader.
                cnnCuvinte.Close()
                cnnDB.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loads the COR children of the Manopera node the first time it is expanded, sorted by code or
    ''' by name, and under each one adds a blank child row so that the node can be expanded again
    ''' later.
    ''' </summary>
    Private Sub addTreeCopiiManopera(ByVal s As SortareTree)

        Dim tblFolder() As DataRow

        ' The blank child row under Manopera has this fixed key; it is found only while its
        ' children are still unloaded.
        tblFolder = _tblTreeResurse.Select("codNod=" & -510000000L)

        ' Exactly one match means the children are not loaded yet; after the row is removed, later
        ' expansions find nothing and skip the query.
        If tblFolder.GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(tblFolder(0))

            Me.Cursor = Cursors.WaitCursor

            Dim da As SqlDataAdapter
            Dim sqls As String
            Dim OrderBy As String = String.Empty

            If s = SortareTree.codCAEN Then
                OrderBy = " ORDER BY CodNod"
            ElseIf s = SortareTree.Denumire Then
                OrderBy = " ORDER BY DenMat"
            End If

            Dim selectTip As String = String.Empty

            ' tipAfisareManopera chooses the label: "1" gives the code, "2" gives the name, and
            ' both give "code - name", joined in SQL with ' - '.
            If tipAfisareManopera.Contains("1") = True Then
                selectTip &= "CAST(COR.codCOR AS varchar)"
            End If
            If tipAfisareManopera.Contains("2") = True Then
                If selectTip.Length > 0 Then selectTip &= " + ' - ' +"
                selectTip &= "COR.Denumire"
            End If

            ' Node keys are offset so they cannot collide with other branches: codCOR 7 becomes
            ' CodNod 510000007 with parent 500000000.
            sqls = "SELECT distinct " & 510000000L & "+ COR.codCOR  AS CodNod, " & 500000000L & " AS CodParinte,  " & vbNewLine & _
            selectTip & " AS Denumire,   " & vbNewLine & _
            vbTab & "CAST(COR.codCOR AS varchar) + ' - ' + COR.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & vbNewLine & _
            vbTab & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbNewLine & _
            "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ManoperaCOR & " AS TipNod, COR.Denumire as DenMat  " & vbNewLine & _
            "FROM COR  " & vbNewLine & _
            "INNER JOIN COR2 ON COR.codCOR = COR2.codCOR INNER JOIN Link_Manopera_COR ON " & vbNewLine & _
            vbTab & "COR2.codCOR = Link_Manopera_COR.codCOR AND COR2.codCOR2 = Link_Manopera_COR.codCOR2 " & OrderBy

            da = New SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
            Try
                Dim dtb As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
                dtb = New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
                da.Fill(dtb)
                ' An empty result raises on Rows(0); the Catch shows the message and no children
                ' are added, but the blank row has already been removed.
                Me.codNodSelectat = dtb.Rows(0)("codNod")

                Dim i As Integer = 0
                Dim dtr, dtrn As DataRow
                For Each dtr In dtb.Rows
                    i += 1

                    dtrn = _tblTreeResurse.NewRow
                    ' The COR row and its blank child get the same Pozitie i.
                    dtrn("Pozitie") = i
                    dtrn("codNod") = dtr("codNod")
                    dtrn("codParinte") = dtr("codParinte")
                    dtrn("Denumire") = dtr("Denumire")
                    dtrn("ToolTip") = dtr("ToolTip")
                    dtrn("Expanded") = dtr("Expanded")
                    dtrn("IsFolder") = dtr("IsFolder")
                    dtrn("ImageIndex") = dtr("ImageIndex")
                    dtrn("SelectedImageIndex") = dtr("SelectedImageIndex")
                    dtrn("TipNod") = dtr("TipNod")
                    dtrn("CuloareFont") = dtr("CuloareFont")
                    dtrn("SimbolAlfa") = dtr("SimbolAlfa")
                    dtrn("Simbol") = dtr("Simbol")

                    _tblTreeResurse.Rows.Add(dtrn)

                    dtrn = _tblTreeResurse.NewRow
                    dtrn("Pozitie") = i
                    ' The blank child's key is the negative of codCORReal(...) + 520000000;
                    ' addTreeCopiiManoperaCOR rebuilds this exact key to find and remove it, so
                    ' the two formulas must stay the same.
                    dtrn("codNod") = (-1L) * (codCORReal(CInt(dtr("codNod"))) + 520000000L)
                    dtrn("codParinte") = dtr("codNod")
                    dtrn("Denumire") = " "
                    dtrn("ToolTip") = " "
                    dtrn("Expanded") = 0
                    dtrn("IsFolder") = (-1)
                    dtrn("ImageIndex") = (-1)
                    dtrn("SelectedImageIndex") = (-1)
                    dtrn("TipNod") = TipNodTree.ManoperaCOR2
                    dtrn("CuloareFont") = "Black" ' Culoare

                    _tblTreeResurse.Rows.Add(dtrn)
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Loads the COR2 children of one COR node when it is first expanded, keyed so that they hang
    ''' under that node.
    ''' </summary>
    Private Sub addTreeCopiiManoperaCOR(ByVal codNodTree As Int64)
        Dim da As SqlDataAdapter

        Dim codCOR As Int64 = codCORReal(codNodTree)

        Dim tblFolder() As DataRow
        ' Finds the blank child that addTreeCopiiManopera added for this COR code; without exactly
        ' one match nothing is loaded.
        tblFolder = _tblTreeResurse.Select("codNod=" & ((-1L) * (codCOR + 520000000L)))

        If tblFolder.GetUpperBound(0) = 0 Then
            _tblTreeResurse.Rows.Remove(tblFolder(0))

            Me.Cursor = Cursors.WaitCursor

            Dim sqls As String
            ' Example: codCOR 7 and codCOR2 3 give CodNod 520000000 + 700 + 3 = 520000703, under
            ' parent 510000007. The *100 keeps keys unique only while codCOR2 is below 100.
            sqls = "SELECT distinct " & 520000000L & " + COR2.codCOR*100 + COR2.codCOR2 AS CodNod,  " & vbNewLine & _
                 vbTab & 510000000L & " + COR2.codCOR  AS CodParinte,  " & vbNewLine & _
                 vbTab & "CAST(COR2.codCOR2 as varchar) + ' - ' + COR2.Denumire AS Denumire,   " & vbNewLine & _
                 vbTab & "CAST(COR2.codCOR2 as varchar) + ' - ' + COR2.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & vbNewLine & _
                 vbTab & "-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbNewLine & _
                 "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ManoperaCOR2 & " AS TipNod " & vbNewLine & _
                 "FROM COR2  " & vbNewLine & _
                 "INNER JOIN Link_Manopera_COR ON COR2.codCOR = Link_Manopera_COR.codCOR AND  " & vbNewLine & _
                 vbTab & "COR2.codCOR2 = Link_Manopera_COR.codCOR2 " & vbNewLine & _
                 "WHERE COR2.codCOR = " & codCOR

            da = New SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
            Try
                Dim dtb As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
                dtb = New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
                da.Fill(dtb)
                ' As in addTreeCopiiManopera, an empty result fails here and the Catch shows the
                ' message.
                Me.codNodSelectat = dtb.Rows(0)("codNod")

                Dim i As Integer = 0
                Dim dtr, dtrn As DataRow
                For Each dtr In dtb.Rows

                    i += 1
                    dtrn = _tblTreeResurse.NewRow
                    dtrn("Pozitie") = i
                    dtrn("codNod") = dtr("codNod")
                    dtrn("codParinte") = dtr("codParinte")
                    dtrn("Denumire") = dtr("Denumire")
                    dtrn("ToolTip") = dtr("ToolTip")
                    dtrn("Expanded") = dtr("Expanded")
                    dtrn("IsFolder") = dtr("IsFolder")
                    dtrn("ImageIndex") = dtr("ImageIndex")
                    dtrn("SelectedImageIndex") = dtr("SelectedImageIndex")
                    dtrn("TipNod") = dtr("TipNod")
                    dtrn("CuloareFont") = dtr("CuloareFont")
                    dtrn("SimbolAlfa") = dtr("SimbolAlfa")
                    dtrn("Simbol") = dtr("Simbol")

                    _tblTreeResurse.Rows.Add(dtrn)
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Me.Cursor = Cursors.Default
        End If
    End Sub


#Region "Functii adaugare copii"

    ''' <summary>
    ''' The branch is chosen by treeResurse.GetTipNod, while codNod is read from the node being
    ''' expanded, e.Node. Node types with no Case load nothing.
    ''' </summary>
    Private Sub addTreeCopii(ByVal e As TreeViewCancelEventArgs)
        Dim codNod As Int64 = CType(e.Node, GarneTo.DataSourceComponents.DataSourceTreeNode).codNod
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListeAnexeMateriale
                addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
            Case TipNodTree.Materiale
                addTreeCopiiMateriale(tipSortareMateriale)
            Case TipNodTree.Manopera
                addTreeCopiiManopera(tipSortareManopera)
            Case TipNodTree.MaterialeCAEN
                addTreeCopiiMaterialeCAEN(codNod)
            Case TipNodTree.ManoperaCOR
                addTreeCopiiManoperaCOR(codNod)
            Case TipNodTree.Utilaje
                addTreeCopiiUtilaje(tipSortareUtilaj)
            Case TipNodTree.ListeAnexeUtilaje
                addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)
            Case TipNodTree.Transport
                addTreeCopiiTransport()
            Case TipNodTree.Fraht
                addTreeCopiiMijlocTransport()
            Case TipNodTree.Echipamente
                addTreeCopiiEchipamente()
            Case TipNodTree.EchipamenteJudet
                addTreeCopiiEchipamenteParteneri(codNod)
            Case TipNodTree.MatOferta
                ' Offer materials are grouped either by CAEN or by county; any other grouping mode
                ' throws NotImplementedException.
                Select Case modGrupareOferte
                    Case enum_grupareOferte.CAEN
                        addTreeCopiiMatOfertaCAEN(tipSortareMatOferta)
                    Case enum_grupareOferte.Judete
                        addTreeCopiiMatOfertaJudet(tipSortareMatOferta)
                    Case Else
                        Throw New NotImplementedException(modGrupareOferte.ToString())
                End Select
            Case TipNodTree.MatOfertaJudet
                addTreeCopiiMatOfertaFurnizor(codNod)
            Case TipNodTree.MatOfertaCPSA
                addTreeCopiiMatOfertaParteneri(codNod)
            Case TipNodTree.UtOferta
                addTreeCopiiUtOferta(tipSortareUtOferta)
            Case TipNodTree.UtOfertaJudet
                addTreeCopiiUtOfertaParteneri(codNod)
            Case TipNodTree.ListeAnexeArticole
                addTreeCopiiListeAnexeArticole(tipSortareListeArt)
        End Select
    End Sub

#End Region


    ''' <summary>
    ''' Setting these four tables to Nothing drops them completely, so the fill code for each must
    ''' build them again. golireTabeleGrid only empties rows.
    ''' </summary>
    Private Sub resetareTabeleGrid()
        _tblMaterialeCAEN = Nothing
        _tblManoperaCOR = Nothing
        _tblUtilaje = Nothing
        _tblTransport = Nothing
    End Sub

    ''' <summary>
    ''' Clear keeps each table's columns, sort order and grid binding and removes only the rows.
    ''' Tables that are Nothing are skipped.
    ''' </summary>
    Private Sub golireTabeleGrid()
        '------------------------------------------------Goleste DataTable-uri---------------------------------------------------
        If Not IsNothing(_tblEchipamente) Then _tblEchipamente.Clear()
        If Not IsNothing(_tblMaterialeListeAnexe) Then _tblMaterialeListeAnexe.Clear()
        If Not IsNothing(_tblUtilajeListeAnexe) Then _tblUtilajeListeAnexe.Clear()

        If Not IsNothing(_tblMaterialeCAEN) Then _tblMaterialeCAEN.Clear()
        If Not IsNothing(_tblMatOfertaCAEN) Then _tblMatOfertaCAEN.Clear()
        If Not IsNothing(_tblUtOfertaJudet) Then _tblUtOfertaJudet.Clear()

        If Not IsNothing(_tblManoperaCOR) Then _tblManoperaCOR.Clear()

        If Not IsNothing(_tblUtilaje) Then _tblUtilaje.Clear()

        If Not IsNothing(_tblTransport) Then _tblTransport.Clear()
        If Not IsNothing(_tblMijloaceTransport) Then _tblMijloaceTransport.Clear()
        '------------------------------------------------Goleste DataTable-uri---------------------------------------------------

    End Sub

    '----------------------------------------------Actualizare Echipamente------------------------------------------------
    Private Sub configtblEchipamente()
        ' The table and its base columns are created only once; the sort by Denumire stays on the
        ' DefaultView for every later fill.
        If _tblEchipamente Is Nothing Then
            _tblEchipamente = New DataTable("Echipamente")
            With _tblEchipamente.Columns
                .Add("codEchipament", Type.GetType("System.Int64"))
                .Add("Simbol", Type.GetType("System.String"))
                .Add("Denumire", Type.GetType("System.String"))
                .Add("UM", Type.GetType("System.String"))
                .Add("codFisaTehnica", Type.GetType("System.Int64"))
                .Add("FisaTehnica", Type.GetType("System.String"))
            End With

            _tblEchipamente.DefaultView.Sort = "Denumire"
        End If
    End Sub

    ''' <summary>
    ''' Reloads every equipment row from sqlsFillEchipamente; the grid narrows them afterwards with
    ''' a RowFilter.
    ''' </summary>
    Public Sub fillEchipamente()
        Dim sqls As String = sqlsFillEchipamente

        configtblEchipamente()

        Try
            Dim da As New SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
            ' Clear comes before Fill because the table has no primary key, so a second Fill would
            ' otherwise append duplicate rows.
            _tblEchipamente.Clear()

            ' Fill also adds any query columns not defined above, such as codJudet, codPartener
            ' and DenumirePartener, which fillGridEchipamente later formats.
            da.Fill(_tblEchipamente)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillGridEchipamente()

        ' Only county and partner equipment nodes show anything; other node types leave the grid
        ' as it is.
        Dim tipNod As TipNodTree = CType(treeResurse.GetTipNod(), TipNodTree)

        Select Case tipNod
            Case TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                Dim codJudet As Int64

                Dim strFiltru As String

                Select Case tipNod
                    Case TipNodTree.EchipamenteJudet
                        codJudet = codJudetEchipamentReal(Me.treeResurse.SelectedDataSourceNode.codNod)
                    Case TipNodTree.EchipamenteParteneri
                        ' A partner node takes its county from its parent node.
                        codJudet = codJudetEchipamentReal(CType(Me.treeResurse.SelectedNode.Parent, GarneTo.DataSourceComponents.DataSourceTreeNode).codNod)
                End Select

                strFiltru = "codJudet=" & codJudet
                If treeResurse.GetTipNod = TipNodTree.EchipamenteParteneri Then
                    ' Example: county 12 under a partner node gives "codJudet=12 AND
                    ' codPartener=<partner code>".
                    strFiltru &= " AND codPartener=" & codFurnizorEchipamentReal(CInt(codJudet), treeResurse.GetCodNod())
                End If

                ' Reloads when there is no table yet, no row matches the filter, or the search
                ' list marks this county as changed.
                If _tblEchipamente Is Nothing OrElse _tblEchipamente.Select(strFiltru).GetUpperBound(0) = (-1) OrElse (Me._arrCoduriEchipamenteGrupaCautare IsNot Nothing AndAlso Me._arrCoduriEchipamenteGrupaCautare.IndexOf(Me.codJudetEchipamentReal) > -1) Then
                    fillEchipamente()
                    If Me._arrCoduriEchipamenteGrupaCautare IsNot Nothing Then
                        ' The entry is removed after the reload, so later visits use the cached
                        ' rows until a search adds it again.
                        Me._arrCoduriEchipamenteGrupaCautare.Remove(Me.codJudetEchipamentReal)
                    End If
                End If


                dgvResurse.DataSource = _tblEchipamente
                With dgvResurse.Columns
                    .Item("codEchipament").Visible = False
                    .Item("Simbol").Width = 100
                    .Item("Denumire").Width = 500

                    .Item("UM").Width = 50
                    .Item("codFisaTehnica").Visible = False

                    .Item("FisaTehnica").HeaderText = "Fisa Tehnica"

                    .Item("FisaTehnica").Width = 200

                    ' These columns exist only because Fill added them from the query; if the
                    ' query drops one of them, Item throws here.
                    .Item("codJudet").Visible = False
                    .Item("codPartener").Visible = False
                    .Item("DenumirePartener").HeaderText = "Denumire partener"
                End With

                tslblGridResurse.Text = "Echipamente"

                ' The filter is applied after binding, so one loaded table serves every county and
                ' partner node.
                _tblEchipamente.DefaultView.RowFilter = strFiltru

                ' With no current row, the first row's Denumire cell is made current so that the
                ' price grid has an equipment to show.
                If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
                    dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
                End If
        End Select

    End Sub

#Region "Functii preturi echipament"
    ''' <summary>
    ''' Loads the price history of the equipment in the current grid row; it does nothing unless an
    ''' equipment node is selected and a row is current.
    ''' </summary>
    Private Sub filltblPreturiEchipament()
        If treeResurse.GetTipNod = TipNodTree.EchipamenteJudet OrElse treeResurse.GetTipNod = TipNodTree.EchipamenteParteneri Then
            If dgvResurse.CurrentRow IsNot Nothing Then
                Dim sqls As String

                Dim codEchipament As Int64 = CInt(dgvResurse.CurrentRow.Cells("codEchipament").Value)
                sqls = "SELECT PE.codEchipament, PE.codPretEchipament, P.codPartener, PE.Data, " & vbNewLine & _
                vbTab & "PE.Pret, PE.Moneda" & vbNewLine & _
                "FROM PretEchipament PE INNER JOIN Echipamente E ON PE.codEchipament = E.codEchipament INNER JOIN Parteneri P ON E.codPartener = P.codPartener " & vbNewLine & _
                "WHERE PE.codEchipament = " & codEchipament

                If _tblPreturiEchipamente Is Nothing Then
                    _tblPreturiEchipamente = New DataTable("PreturiEchipament")
                    _tblPreturiEchipamente.Columns.Add("codPretEchipament", Type.GetType("System.Int64"))
                    ' The primary key on codPretEchipament makes Fill update rows that have the
                    ' same key instead of adding copies.
                    _tblPreturiEchipamente.PrimaryKey = New DataColumn() {_tblPreturiEchipamente.Columns("codPretEchipament")}
                    _tblPreturiEchipamente.DefaultView.Sort = ""
                End If

                ' Clearing first means the table only ever holds the prices of one equipment.
                _tblPreturiEchipamente.Clear()
                Try
                    Dim da As New SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
                    da.Fill(_tblPreturiEchipamente)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub fillGridPreturiEchipament()
        If dgvResurse.CurrentRow IsNot Nothing Then
            Dim codEchipament As Int64 = CInt(dgvResurse.CurrentRow.Cells("codEchipament").Value)

            ' Prices are queried again only when none are cached for this equipment. Because each
            ' load clears the table, moving to another equipment always triggers a query.
            If _tblPreturiEchipamente Is Nothing OrElse _tblPreturiEchipamente.Select("codEchipament=" & codEchipament).GetUpperBound(0) = -1 Then
                filltblPreturiEchipament()
            End If

            Me.dgvPreturi.DataSource = Me._tblPreturiEchipamente

            With dgvPreturi.Columns
                .Item("codEchipament").Visible = False
                .Item("codPretEchipament").Visible = False
                .Item("codPartener").Visible = False

                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 70

                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").Width = 60
            End With

            ' The filter hides rows of any other equipment the table may still hold.
            _tblPreturiEchipamente.DefaultView.RowFilter = "codEchipament=" & codEchipament
            tslblGridPreturi.Text = "Evolutia pretului la: " & dgvResurse.CurrentRow.Cells("Denumire").Value
        ElseIf _tblPreturiEchipamente IsNot Nothing Then
            ' With no current row the grid is emptied through a filter that no normal code should
            ' match, and the table keeps its rows.
            _tblPreturiEchipamente.DefaultView.RowFilter = "codEchipament = -1"
            tslblGridPreturi.Text = "Evolutia pretului la: "
        End If
    End Sub

#End Region

End Class
