' Loads resource rows and their prices from SQL Server into cached DataTables and shows them in
' two grids: dgvResurse for labour rows and dgvPreturi for the prices of the row selected in
' dgvResurse. Each fillGrid method first checks the tree node type. It then uses Select on its
' cached table to see whether rows for the current key are already there, and calls the matching
' fill method only when they are not. Each fill method builds the table schema on first use and
' fills it through an SqlDataAdapter. The grid is then bound, its columns are hidden or formatted,
' and DefaultView.RowFilter narrows the view to the current key. The offer-price tables are
' cleared before each fetch, so they hold one key at a time, while the labour, labour-price and
' equipment tables have primary keys and build up rows across keys.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports Garneto.DataSourceComponents
Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Determina ce oferte sunt la materialul selectat si le adauga in dataTable-ul dgvPreturi
    ''' dgvPreturi.DataSource = _tblPreturiMaterialeCAEN
    ''' </summary>
    ''' <remarks>Creeaza _tblPreturiMaterialeCAEN daca nu este deja creat</remarks>
    Private Sub fillPreturiMaterialeCAEN()
        ' Without a selected resource row there is no codMaterial to query, so the cached table is
        ' left as it was.
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        ' The schema is built only once, and later calls reuse the same table object. The columns
        ' match the SELECT aliases, so Fill maps by name and adds no new columns.
        If _tblPreturiMaterialeCAEN Is Nothing Then
            _tblPreturiMaterialeCAEN = New DataTable
            _tblPreturiMaterialeCAEN.Columns.Add("codMaterial", Type.GetType("System.Int64"))
            _tblPreturiMaterialeCAEN.Columns.Add("codMaterialOferta", Type.GetType("System.Int64"))
            _tblPreturiMaterialeCAEN.Columns.Add("codPartener", Type.GetType("System.Int64"))
            _tblPreturiMaterialeCAEN.Columns.Add("codPretMaterialOferta", Type.GetType("System.Int64"))
            _tblPreturiMaterialeCAEN.Columns.Add("Denumire", Type.GetType("System.String"))
            _tblPreturiMaterialeCAEN.Columns.Add("UM", Type.GetType("System.String"))
            _tblPreturiMaterialeCAEN.Columns.Add("Pret", Type.GetType("System.Decimal"))
            _tblPreturiMaterialeCAEN.Columns.Add("Moneda", Type.GetType("System.String"))
            _tblPreturiMaterialeCAEN.Columns.Add("Furnizor", Type.GetType("System.String"))
            _tblPreturiMaterialeCAEN.Columns.Add("Data", Type.GetType("System.DateTime"))
            _tblPreturiMaterialeCAEN.Columns.Add("Raport", Type.GetType("System.Decimal"))
            _tblPreturiMaterialeCAEN.Columns.Add("IndexPretReferinta", Type.GetType("System.Int64"))
        End If
        Dim strSql As String = ""
        ' The selected material code is written into the SQL both as a filter and as a constant
        ' codMaterial column. That constant column is what lets fillGridPreturiMaterialeCAEN
        ' filter the table by material.
        Dim codMaterial As Long = dgvResurse.CurrentRow.Cells("codMaterial").Value
        'aducere oferte si preturi existente in supracontract material CAEN
        strSql = "SELECT " & codMaterial & " AS codMaterial, MO.codMaterialOferta, MO.codPartener,PMO.codPretMaterialOferta, " & vbCrLf & _
               "   MO.Denumire, MO.UM, P.Denumire AS Furnizor , Data, Pret, Moneda, IndexPretReferinta, Raport" & vbCrLf & _
               "FROM Link_MaterialTehnologic_MaterialOferta LMTMO INNER JOIN MaterialOferta MO ON" & vbCrLf & _
               "	LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN Parteneri P ON" & vbCrLf & _
               "	MO.codPartener = P.codPartener INNER JOIN PretMaterialOferta PMO ON " & vbCrLf & _
               "	Mo.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
               "WHERE LMTMO.codMaterial = " & codMaterial & " AND" & vbCrLf & _
               "	PMO.Data = (" & vbCrLf & _
               "		SELECT MAX(Data) AS Data" & vbCrLf & _
               "		FROM PretMaterialOferta						" & vbCrLf & _
               "		WHERE codMaterialOferta = LMTMO.codMaterialOferta	" & vbCrLf & _
               ")" & vbCrLf & _
               "UNION ALL " & vbCrLf & _
               "SELECT     " & codMaterial & " AS codMaterial, 0 AS codMaterialOferta, 0 AS codPartener, 0 AS codPretMaterialOferta, " & vbCrLf & _
               "                       MT.Denumire, MT.UM, 'Pret de referinta' AS Furnizor, IR.DataPretReferinta AS Data, " & vbCrLf & _
               "                      PMT.Pret, PMT.Moneda, PMT.IndexPretReferinta, 1.0 AS Raport" & vbCrLf & _
               "FROM         MaterialTehnologic AS MT INNER JOIN" & vbCrLf & _
               "                      PretMaterialTehnologic AS PMT ON MT.codMaterial = PMT.codMaterial INNER JOIN" & vbCrLf & _
               "                      IndexReferinta AS IR ON PMT.IndexPretReferinta = IR.IndexPretReferinta" & vbCrLf & _
               "WHERE     (MT.codMaterial = " & codMaterial & ")"
        Dim adapterPreturiMaterialeCAEN As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Me.Cursor = Cursors.WaitCursor
        ' Clearing before Fill means the table holds only the last material fetched. Any other
        ' material fails the Select check in the caller and causes a new query.
        _tblPreturiMaterialeCAEN.Rows.Clear()
        ' An exception from Fill is not handled here. It reaches the caller's Try block and is
        ' shown by MsgBox there.
        adapterPreturiMaterialeCAEN.Fill(_tblPreturiMaterialeCAEN)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Determina ce preturi exista pentru materialul selectat si le adauga in dataTable-ul dgvPreturi
    ''' dgvPreturi.DataSource = _tblPreturiMatOfertaCAEN
    ''' </summary>
    ''' <remarks>Creeaza _tblPreturiMatOfertaCAEN daca nu este deja creat</remarks>
    Private Sub fillPreturiMatOfertaCAEN()
        ' Needs a selected resource row, since the offer key is read from it.
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        If _tblPreturiMatOfertaCAEN Is Nothing Then
            _tblPreturiMatOfertaCAEN = New DataTable
            _tblPreturiMatOfertaCAEN.Columns.Add("codMaterialOferta", Type.GetType("System.Int64"))
            _tblPreturiMatOfertaCAEN.Columns.Add("codPartener", Type.GetType("System.Int64"))
            _tblPreturiMatOfertaCAEN.Columns.Add("codPretMaterialOferta", Type.GetType("System.Int64"))
            _tblPreturiMatOfertaCAEN.Columns.Add("Denumire", Type.GetType("System.String"))
            _tblPreturiMatOfertaCAEN.Columns.Add("UM", Type.GetType("System.String"))
            _tblPreturiMatOfertaCAEN.Columns.Add("Pret", Type.GetType("System.Decimal"))
            _tblPreturiMatOfertaCAEN.Columns.Add("Moneda", Type.GetType("System.String"))
            _tblPreturiMatOfertaCAEN.Columns.Add("Furnizor", Type.GetType("System.String"))
            _tblPreturiMatOfertaCAEN.Columns.Add("Data", Type.GetType("System.DateTime"))
            _tblPreturiMatOfertaCAEN.Columns.Add("IndexPretReferinta", Type.GetType("System.Int64"))
        End If
        Dim strSql As String = ""
        ' Unlike the material query, every price row of the offer is returned, with no latest-date
        ' restriction.
        Dim codMaterialOferta As Long = Optim.getLongValue(dgvResurse.CurrentRow.Cells("codMaterialOferta").Value)
        'aducere oferte si preturi existente in supracontract material CAEN
        strSql = "SELECT  MO.codMaterialOferta, MO.codPartener,PMO.codPretMaterialOferta, " & vbCrLf & _
               "   MO.Denumire, MO.UM, P.Denumire AS Furnizor , Data, Pret, Moneda, IndexPretReferinta" & vbCrLf & _
               "FROM MaterialOferta MO INNER JOIN Parteneri P ON" & vbCrLf & _
               "	MO.codPartener = P.codPartener INNER JOIN PretMaterialOferta PMO ON " & vbCrLf & _
               "	Mo.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
               "WHERE MO.codMaterialOferta = " & codMaterialOferta
        Dim adapterPreturiMatOfertaCAEN As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Me.Cursor = Cursors.WaitCursor
        ' As with the material table, rows from the previous offer are discarded, so the cache
        ' holds a single offer.
        _tblPreturiMatOfertaCAEN.Rows.Clear()
        adapterPreturiMatOfertaCAEN.Fill(_tblPreturiMatOfertaCAEN)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern as fillPreturiMatOfertaCAEN, but for equipment offers: it returns all price
    ''' rows of one codUtilajOferta, the same SQL shape against the UtilajOferta and
    ''' PretUtilajOferta tables.
    ''' </summary>
    Private Sub fillPreturiUtOferta()
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        ' Schema is created once. Its column names must match the query aliases and the column
        ' names configured in fillGridPreturiUtOferta.
        If _tblPreturiUtOfertaJudet Is Nothing Then
            _tblPreturiUtOfertaJudet = New DataTable
            _tblPreturiUtOfertaJudet.Columns.Add("codUtilajOferta", Type.GetType("System.Int64"))
            _tblPreturiUtOfertaJudet.Columns.Add("codPartener", Type.GetType("System.Int64"))
            _tblPreturiUtOfertaJudet.Columns.Add("codPretUtilajOferta", Type.GetType("System.Int64"))
            _tblPreturiUtOfertaJudet.Columns.Add("Denumire", Type.GetType("System.String"))
            _tblPreturiUtOfertaJudet.Columns.Add("UM", Type.GetType("System.String"))
            _tblPreturiUtOfertaJudet.Columns.Add("Pret", Type.GetType("System.Decimal"))
            _tblPreturiUtOfertaJudet.Columns.Add("Moneda", Type.GetType("System.String"))
            _tblPreturiUtOfertaJudet.Columns.Add("Furnizor", Type.GetType("System.String"))
            _tblPreturiUtOfertaJudet.Columns.Add("Data", Type.GetType("System.DateTime"))
            _tblPreturiUtOfertaJudet.Columns.Add("IndexPretReferinta", Type.GetType("System.Int64"))
        End If
        Dim strSql As String = ""
        Dim codUtilajOferta As Long = dgvResurse.CurrentRow.Cells("codUtilajOferta").Value
        strSql = "SELECT  MO.codUtilajOferta, MO.codPartener,PMO.codPretUtilajOferta, " & vbCrLf & _
               "   MO.Denumire, MO.UM, P.Denumire AS Furnizor , Data, Pret, Moneda, IndexPretReferinta" & vbCrLf & _
               "FROM UtilajOferta MO INNER JOIN Parteneri P ON" & vbCrLf & _
               "	MO.codPartener = P.codPartener INNER JOIN PretUtilajOferta PMO ON " & vbCrLf & _
               "	Mo.codUtilajOferta = PMO.codUtilajOferta" & vbCrLf & _
               "WHERE MO.codUtilajOferta = " & codUtilajOferta
        Dim adapterPreturiUtOfertaJudet As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        Me.Cursor = Cursors.WaitCursor
        ' The previous offer's rows are removed before filling, so a different offer always fails
        ' the cache check and is requeried.
        _tblPreturiUtOfertaJudet.Rows.Clear()
        adapterPreturiUtOfertaJudet.Fill(_tblPreturiUtOfertaJudet)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Aducere oferte de preturi la materiale din supracontractul CAEN
    ''' </summary>
    ''' <remarks>Se foloseste filterul dgvReesurse.rowfilter = codMaterial=selected codMaterial
    ''' </remarks>
    Private Sub fillGridPreturiMaterialeCAEN()
        ' Runs only for tree node types 31, 311 or 3. For any other node this grid is left
        ' untouched.
        If treeResurse.GetTipNod <> 31 AndAlso treeResurse.GetTipNod <> 311 AndAlso treeResurse.GetTipNod <> 3 Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        Try
            ' Select returns an empty array for a material that has no cached rows, and
            ' GetUpperBound(0) of an empty array is -1. That is the signal to query the database.
            If _tblPreturiMaterialeCAEN Is Nothing OrElse _
                _tblPreturiMaterialeCAEN.Select("codMaterial=" & CLng(dgvResurse.CurrentRow.Cells("codMaterial").Value)).GetUpperBound(0) = -1 Then
                fillPreturiMaterialeCAEN()
            End If
            ' Also covers the case where fillPreturiMaterialeCAEN exited early without creating
            ' the table.
            If _tblPreturiMaterialeCAEN Is Nothing Then Exit Sub
            ' Setting the source to Nothing first makes the grid drop the columns of whichever
            ' price table was bound before. The same grid shows materials, offers, equipment and
            ' labour prices, each with different columns.
            dgvPreturi.DataSource = Nothing
            dgvPreturi.DataSource = _tblPreturiMaterialeCAEN
            With dgvPreturi.Columns
                .Item("codMaterial").Visible = False
                .Item("codMaterialOferta").Visible = False
                .Item("codPartener").Visible = False
                .Item("codPretMaterialOferta").Visible = False
                .Item("Denumire").Width = 350
                .Item("UM").Width = 70
                ' Custom format with thousands separator and two fixed decimals, for example
                ' 1234.5 shows as 1,234.50.
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                ' The "d" format shows the short date pattern of the current culture.
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("Furnizor").Width = 150
                .Item("Raport").Width = 60
                .Item("Raport").DefaultCellStyle.Format = "#,##0.#0"
                .Item("IndexPretReferinta").Visible = False
            End With
            ' The row filter uses the same key as the cache check, so only the selected material's
            ' offers and reference prices are visible.
            _tblPreturiMaterialeCAEN.DefaultView.RowFilter = "codMaterial=" & CLng(dgvResurse.CurrentRow.Cells("codMaterial").Value)
            tslblGridPreturi.Text = "Oferte la materialul : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Aducere oferte de preturi la materiale din supracontractul CAEN
    ''' </summary>
    ''' <remarks>Se foloseste filterul dgvReesurse.rowfilter = codMaterial=selected codMaterialOferta
    ''' </remarks>
    Private Sub fillGridPreturiMatOfertaCAEN()
        ' Accepted node types are 91, 911, 9 and 9111. Any other selection leaves the price grid
        ' as it is.
        If treeResurse.GetTipNod <> 91 AndAlso treeResurse.GetTipNod <> 911 AndAlso treeResurse.GetTipNod <> 9 AndAlso treeResurse.GetTipNod <> 9111 Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        Try
            ' The key is read through Optim.getLongValue both here and in the row filter below, so
            ' the cache check and the filter compare the same value.
            If _tblPreturiMatOfertaCAEN Is Nothing OrElse _
                _tblPreturiMatOfertaCAEN.Select("codMaterialOferta=" & Optim.getLongValue(dgvResurse.CurrentRow.Cells("codMaterialOferta").Value)).GetUpperBound(0) = -1 Then
                fillPreturiMatOfertaCAEN()
            End If
            If _tblPreturiMatOfertaCAEN Is Nothing Then Exit Sub
            dgvPreturi.DataSource = Nothing
            dgvPreturi.DataSource = _tblPreturiMatOfertaCAEN
            With dgvPreturi.Columns
                .Item("codMaterialOferta").Visible = False
                .Item("codPartener").Visible = False
                .Item("codPretMaterialOferta").Visible = False
                .Item("Denumire").Width = 350
                .Item("UM").Width = 70
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("Furnizor").Width = 150
                .Item("IndexPretReferinta").Visible = False
            End With
            ' Filtering by codMaterialOferta keeps the view consistent with the Select check
            ' above.
            _tblPreturiMatOfertaCAEN.DefaultView.RowFilter = "codMaterialOferta=" & Optim.getLongValue(dgvResurse.CurrentRow.Cells("codMaterialOferta").Value)
            tslblGridPreturi.Text = "Oferte la materialul : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows all price rows of the selected equipment offer in dgvPreturi, fetching them only when
    ''' the cached table has none for that codUtilajOferta.
    ''' </summary>
    Private Sub fillGridPreturiUtOferta()
        ' Runs only for node types 10, 1011 or 101.
        If treeResurse.GetTipNod <> 10 AndAlso treeResurse.GetTipNod <> 1011 AndAlso treeResurse.GetTipNod <> 101 Then Exit Sub
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        Try
            If _tblPreturiUtOfertaJudet Is Nothing OrElse _
                _tblPreturiUtOfertaJudet.Select("codUtilajOferta=" & CLng(dgvResurse.CurrentRow.Cells("codUtilajOferta").Value)).GetUpperBound(0) = -1 Then
                fillPreturiUtOferta()
            End If
            If _tblPreturiUtOfertaJudet Is Nothing Then Exit Sub
            dgvPreturi.DataSource = Nothing
            dgvPreturi.DataSource = _tblPreturiUtOfertaJudet
            With dgvPreturi.Columns
                .Item("codUtilajOferta").Visible = False
                .Item("codPartener").Visible = False
                .Item("codPretUtilajOferta").Visible = False
                .Item("Denumire").Width = 350
                .Item("UM").Width = 70
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("Furnizor").Width = 150
                .Item("IndexPretReferinta").Visible = False
            End With
            ' The filter key is the same CLng conversion used for the cache check.
            _tblPreturiUtOfertaJudet.DefaultView.RowFilter = "codUtilajOferta=" & CLng(dgvResurse.CurrentRow.Cells("codUtilajOferta").Value)
            tslblGridPreturi.Text = "Oferte la utilajul : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Adds the labour rows of the current codCORReal to the shared _tblManoperaCOR. The primary
    ''' key on codManopera makes a repeated Fill update matching rows instead of duplicating them.
    ''' </summary>
    Public Sub filltblManoperaCOR()
        If _tblManoperaCOR Is Nothing Then
            _tblManoperaCOR = New DataTable
            _tblManoperaCOR.Columns.Add("codManopera", Type.GetType("System.Int64"))
            _tblManoperaCOR.PrimaryKey = New DataColumn() {_tblManoperaCOR.Columns("codManopera")}
        End If
        Dim strSql As String
        ' For example, with codCORReal 5 the query ends in WHERE Link_Manopera_COR.codCOR = 5,
        ' followed by any conditions added below.
        strSql = sqlsFillManoperaCor & vbCrLf & "WHERE Link_Manopera_COR.codCOR = " & codCORReal
        ' Node type 411 narrows by codCOR2 as well, matching the two-part filter built in
        ' fillGridManoperaCOR.
        If Me.treeResurse.GetTipNod = 411 Then
            strSql &= " AND Link_Manopera_COR.codCOR2 = " & Me.codCOR2Real
        End If
        ' When Filtrat is set, only labour rows flagged Filtrat = 1 are loaded.
        If Me.Filtrat Then
            strSql &= " AND Manopera.Filtrat = 1"
        End If
        Try
            Dim adapterManoperaCor As New SqlClient.SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            adapterManoperaCor.Fill(_tblManoperaCOR)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A table that still has only its key column never received the query schema. It is
            ' discarded so that the next call rebuilds it, and so that fillGridManoperaCOR exits
            ' instead of configuring columns that do not exist.
            If _tblManoperaCOR.Columns.Count = 1 Then _tblManoperaCOR = Nothing
        End Try
    End Sub

    Private Sub fillGridManoperaCOR()
        ' Only node types 41 and 411 show labour in the resource grid.
        If treeResurse.GetTipNod <> 41 AndAlso treeResurse.GetTipNod <> 411 Then Exit Sub
        Dim strFilter As String
        ' For example, codCORReal 5 on node 411 with codCOR2Real 7 gives the filter "codCOR=5 AND
        ' codCOR2=7". The same string is used for the cache check and for the row filter.
        strFilter = "codCOR=" & codCORReal
        If treeResurse.GetTipNod = 411 Then
            strFilter &= " AND codCOR2=" & codCOR2Real
        End If
        ' The data is reloaded when there is no table yet, when the filter matches no cached rows,
        ' or when the current COR code is listed in _arrCoduriCORCautare.
        If _tblManoperaCOR Is Nothing OrElse _
            _tblManoperaCOR.Select(strFilter).GetUpperBound(0) = -1 OrElse _
            (_arrCoduriCORCautare IsNot Nothing AndAlso _
             _arrCoduriCORCautare.IndexOf(codCORReal) > -1) Then
            filltblManoperaCOR()
            If _arrCoduriCORCautare IsNot Nothing Then
                ' Removing the code after reloading makes the forced refresh happen once, and
                ' later visits use the cache.
                _arrCoduriCORCautare.Remove(codCORReal)
            End If
        End If
        ' filltblManoperaCOR sets the table to Nothing when its first load fails, so nothing is
        ' bound.
        If _tblManoperaCOR Is Nothing Then Exit Sub
        dgvResurse.DataSource = _tblManoperaCOR
        With dgvResurse.Columns
            .Item("codManopera").Visible = False
            .Item("codCOR").Visible = False
            .Item("codCOR2").Visible = False
            .Item("Denumire").Width = 350
            .Item("UM").Width = 60
            .Item("codEx").Width = 90
            .Item("codEx").HeaderText = "Cod"
            ' The price columns are configured only if the loaded query included them, so a schema
            ' without them does not throw here.
            If .Contains("PretActual") Then
                .Item("PretActual").HeaderText = "Pret Actual (PA)"
                .Item("PretActual").Width = 60
                .Item("PretActual").DefaultCellStyle.Format = "#,##0.#0"
                .Item("PretActual").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If .Contains("MonedaPretActual") Then
                .Item("MonedaPretActual").HeaderText = "Moneda PA"
                .Item("MonedaPretActual").Width = 60
            End If
            If .Contains("PretActualFix") Then
                .Item("PretActualFix").HeaderText = "PA fix"
                .Item("PretActualFix").Width = 50
            End If
            If .Contains("TipPretActual") Then
                .Item("TipPretActual").HeaderText = "Tip PA"
                .Item("TipPretActual").Width = 80
            End If
            If .Contains("FurnizorPretActual") Then
                .Item("FurnizorPretActual").HeaderText = "Furnizor PA"
                .Item("FurnizorPretActual").Width = 90
            End If
            If .Contains("DataPretActual") Then
                .Item("DataPretActual").HeaderText = "Data PA"
                .Item("DataPretActual").Width = 80
                .Item("DataPretActual").DefaultCellStyle.Format = "d"
            End If
        End With
        _tblManoperaCOR.DefaultView.RowFilter = strFilter
        tslblGridResurse.Text = "Manopera"
        ' If no row is current after filtering and rows exist, the first row becomes current. This
        ' gives the price grid a codManopera to use.
        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If
    End Sub
    ''' <summary>
    ''' Adds the price history of the selected labour row to _tblPreturiManoperaCOR, keyed by
    ''' codPretManopera. Rows are not cleared, so prices of earlier labour rows stay cached and the
    ''' row filter picks the current one.
    ''' </summary>
    Private Sub fillPreturiManoperaCOR()
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        If _tblPreturiManoperaCOR Is Nothing Then
            _tblPreturiManoperaCOR = New DataTable
            _tblPreturiManoperaCOR.Columns.Add("codPretManopera", Type.GetType("System.Int64"))
            _tblPreturiManoperaCOR.PrimaryKey = New DataColumn() {_tblPreturiManoperaCOR.Columns("codPretManopera")}
        End If
        Dim strSql As String = ""
        Dim codManopera As Long = dgvResurse.CurrentRow.Cells("codManopera").Value
        strSql = "SELECT Manopera.codManopera, PretManopera.codPretManopera,  " & vbCrLf & _
               "   PretManopera.Data, PretManopera.Pret, PretManopera.Moneda, IndexPretReferinta " & vbCrLf & _
               "FROM Manopera INNER JOIN PretManopera ON Manopera.codManopera = PretManopera.codManopera " & vbCrLf & _
               "WHERE Manopera.codManopera = " & codManopera
        Dim adapterPreturiManoperaCOR As New SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
        adapterPreturiManoperaCOR.Fill(_tblPreturiManoperaCOR)
        ' A descending sort on Data puts the newest price first in the bound view.
        _tblPreturiManoperaCOR.DefaultView.Sort = "Data DESC"
    End Sub
    Private Sub fillGridPreturiManoperaCOR()
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        ' Accepts node types 41, 411 and 4. The current-row check comes first here, unlike the
        ' other grid methods.
        If treeResurse.GetTipNod <> 41 AndAlso treeResurse.GetTipNod <> 411 AndAlso treeResurse.GetTipNod <> 4 Then Exit Sub
        Try
            If _tblPreturiManoperaCOR Is Nothing OrElse _
                _tblPreturiManoperaCOR.Select("codManopera=" & CLng(dgvResurse.CurrentRow.Cells("codManopera").Value)).GetUpperBound(0) = -1 Then
                fillPreturiManoperaCOR()
            End If
            ' Defensive exit in case fillPreturiManoperaCOR returned early without creating the
            ' table.
            If _tblPreturiManoperaCOR Is Nothing Then Exit Sub
            dgvPreturi.DataSource = _tblPreturiManoperaCOR
            With dgvPreturi.Columns
                .Item("codManopera").Visible = False
                .Item("codPretManopera").Visible = False
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("IndexPretReferinta").Visible = False
            End With
            ' Because the table builds up rows for many labour items, this filter is what limits
            ' the grid to the selected item.
            _tblPreturiManoperaCOR.DefaultView.RowFilter = "codManopera=" & CLng(dgvResurse.CurrentRow.Cells("codManopera").Value)
            tslblGridPreturi.Text = "Evolutia pretului la manopera : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the equipment of group codUtilajGrupaReal into _tblUtilaje. The codUtilaj primary key
    ''' makes repeated loads update existing rows, and rows of other groups stay in the table.
    ''' </summary>
    Public Sub filltblUtilaje()
        If _tblUtilaje Is Nothing Then
            _tblUtilaje = New DataTable
            _tblUtilaje.Columns.Add("codUtilaj", Type.GetType("System.Int64"))
            _tblUtilaje.Columns.Add("codEx", Type.GetType("System.String"))
            _tblUtilaje.Columns.Add("Denumire", Type.GetType("System.String"))
            _tblUtilaje.Columns.Add("UM", Type.GetType("System.String"))
            _tblUtilaje.Columns.Add("Tip", Type.GetType("System.String"))
            _tblUtilaje.Columns.Add("ConsumCarburant", Type.GetType("System.Decimal"))
            ' The column is added as "Tipconsum" and is later looked up as "TipConsum".
            ' DataColumnCollection name lookup is case-insensitive when only one column matches.
            _tblUtilaje.Columns.Add("Tipconsum", Type.GetType("System.String"))
            _tblUtilaje.PrimaryKey = New DataColumn() {_tblUtilaje.Columns("codUtilaj")}
        End If
        Dim strSql As String
        strSql = sqlsFillUtilaj & vbCrLf & " WHERE Link_Utilaj_GrupUtilaj.codGrupUtilaj = " & codUtilajGrupaReal
        If Filtrat Then
            strSql &= " AND Utilaj.Filtrat = 1"
        End If
        Try
            Dim adapterUtilaje As New SqlClient.SqlDataAdapter(strSql, utilDB.dataBaseConnectionString)
            ' The computed expression is removed before Fill so the adapter is not writing into an
            ' expression column.
            _tblUtilaje.Columns("TipConsum").Expression = ""
            adapterUtilaje.Fill(_tblUtilaje)
            ' The expression is restored after loading. For example, ConsumCarburant 12 with Tip
            ' 'termic' shows 'litri/ora', any other Tip shows 'kWh', and a null consumption shows
            ' an empty string.
            _tblUtilaje.Columns("TipConsum").Expression = "IIF(ConsumCarburant IS NOT NULL," & _
                                                          "IIf(Tip = 'termic', 'litri/ora', 'kWh'),'')"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
