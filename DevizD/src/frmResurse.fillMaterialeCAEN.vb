' Fills the form's resource grid (dgvResurse) and price grid (dgvPreturi) with rows that depend on
' the node selected in treeResurse. Each fillGrid method first checks the node type and builds a
' DataView row filter from the form's current codes. It reloads its cached DataTable through the
' matching filltbl method only when that cache is missing, has no rows for the filter, or the code
' is on a search list. It then binds the table and sets column visibility, widths, headers,
' formats and editability. The filltbl methods add WHERE clauses to shared SQL text, fill a table
' held in a form field through a SqlDataAdapter, and show any error in a message box.
Option Compare Text

Imports System.Data.SqlClient
Imports System.ComponentModel
Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region " Table definitions "

#End Region

#Region " Table definitions "
#End Region

#Region " Functions "
    ''' <summary>
    ''' Acts only for the four list node types, and only when the resource grid has a current row.
    ''' fillPreturiListaAnexe runs before either annex price table is read. The selected row's Tip
    ''' cell then picks the case: 1 and 3 rebind dgvPreturi to a table and filter it to the selected
    ''' resource, while 2 and 4 only restyle the columns already bound.
    ''' </summary>
    Private Sub fillGridPreturiListaAnexe()
        With Me
            If Not ((.treeResurse.getTipNod = TipNodTree.ListaMateriale) OrElse (.treeResurse.getTipNod = TipNodTree.ListaUtilaje) OrElse (.treeResurse.getTipNod = TipNodTree.ListeAnexeUtilaje) OrElse (.treeResurse.getTipNod = TipNodTree.ListeAnexeMateriale)) Then
                Exit Sub
            End If
            If .dgvResurse.CurrentRow IsNot Nothing Then
                fillPreturiListaAnexe()
                Select Case CInt(.dgvResurse.CurrentRow.Cells("Tip").Value)
                    Case 1  'materiale
                        If _tblPreturiMaterialeListaAnexe Is Nothing Then Exit Sub
                        ' Clearing DataSource before assigning the table makes the grid regenerate
                        ' its columns even when the same table is bound again, so the settings
                        ' below apply to fresh columns.
                        .dgvPreturi.DataSource = Nothing
                        .dgvPreturi.DataSource = _tblPreturiMaterialeListaAnexe
                        .dgvPreturi.Columns("codMaterial").Visible = False
                        .dgvPreturi.Columns("codMaterialOferta").Visible = False
                        .dgvPreturi.Columns("codPartener").Visible = False
                        .dgvPreturi.Columns("codPretMaterialOferta").Visible = False

                        ' In .NET the trailing 0 after the decimal point forces two decimals, so
                        ' 1234.5 shows as 1,234.50 with the current culture's separators.
                        .dgvPreturi.Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                        .dgvPreturi.Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .dgvPreturi.Columns("Pret").HeaderText = "Pret Actual"
                        .dgvPreturi.Columns("Pret").Width = 60

                        .dgvPreturi.Columns("Denumire").Width = 360
                        .dgvPreturi.Columns("Moneda").Width = 60
                        .dgvPreturi.Columns("Furnizor").Width = 150
                        .dgvPreturi.Columns("Data").Width = 80
                        .dgvPreturi.Columns("Data").DefaultCellStyle.Format = "d"

                        .dgvPreturi.Columns("Raport").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .dgvPreturi.Columns("Raport").DefaultCellStyle.Format = "#,##0.#0"
                        .dgvPreturi.Columns("Raport").Width = 60

                        .dgvPreturi.Columns("IndexPretReferinta").Visible = False

                        .tslblGridPreturi.Text = "Ofertele la materialul : " & CStr(.dgvResurse.CurrentRow.Cells("Denumire").Value)
                        ' Shows only the offers for the selected material; a row with codMaterial
                        ' 42 gives the filter "codMaterial=42".
                        _tblPreturiMaterialeListaAnexe.DefaultView.RowFilter = "codMaterial=" & .dgvResurse.CurrentRow.Cells("codMaterial").Value.ToString

                    ' No rebinding happens here, so every column named below must already exist in
                    ' whatever dgvPreturi is currently bound to, or Item throws.
                    Case 2  'manopera
                        .dgvPreturi.Columns("codPretManopera").Visible = False

                        .dgvPreturi.Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                        .dgvPreturi.Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .dgvPreturi.Columns("Pret").HeaderText = "Pret Actual"
                        .dgvPreturi.Columns("Data").DefaultCellStyle.Format = "d"

                        .tslblGridPreturi.Text = "Evolutia pretului la manopera : " & CStr(.dgvResurse.CurrentRow.Cells("Denumire").Value)

                    Case 3  'utilaje
                        If _tblPreturiUtilajeListaAnexe Is Nothing Then Exit Sub
                        .dgvPreturi.DataSource = Nothing
                        .dgvPreturi.DataSource = _tblPreturiUtilajeListaAnexe
                        .dgvPreturi.Columns("codPretUtilaj").Visible = False
                        .dgvPreturi.Columns("codUtilaj").Visible = False

                        .dgvPreturi.Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                        ' DataGridView column lookup by name ignores case, so "pret" and "Pret"
                        ' address the same column.
                        .dgvPreturi.Columns("pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .dgvPreturi.Columns("Pret").HeaderText = "Pret Actual"
                        .dgvPreturi.Columns("Data").DefaultCellStyle.Format = "d"
                        .dgvPreturi.Columns("IndexPretReferinta").Visible = False
                        .dgvPreturi.Columns("Furnizor").Width = 150
                        .dgvPreturi.Columns("codPartener").Visible = False
                        .dgvPreturi.Columns("codPretUtilajOferta").Visible = False
                        .tslblGridPreturi.Text = "Evolutia pretului la utilajul : " & CStr(.dgvResurse.CurrentRow.Cells("Denumire").Value)

                        ' Filters to the selected resource; a row with codUtilaj 7 gives
                        ' "codUtilaj=7".
                        _tblPreturiUtilajeListaAnexe.DefaultView.RowFilter = "codUtilaj=" & .dgvResurse.CurrentRow.Cells("codUtilaj").Value.ToString

                    Case 4  'transport
                        .dgvPreturi.Columns("codPretTransport").Visible = False

                        .dgvPreturi.Columns("Pret").DefaultCellStyle.Format = "#,##0.#0"
                        .dgvPreturi.Columns("pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .dgvPreturi.Columns("Pret").HeaderText = "Pret Actual"
                        .dgvPreturi.Columns("Data").DefaultCellStyle.Format = "d"

                        .tslblGridPreturi.Text = "Evolutia pretului la transport : " & CStr(.dgvResurse.CurrentRow.Cells("Denumire").Value)
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Creates the cache table on first use with codMaterial (Int64) as primary key; the other
    ''' columns are added by Fill from the query's result. Because a key exists, Fill updates a row
    ''' whose key is already present instead of adding a duplicate, so a result that repeats a
    ''' codMaterial keeps a single row for it.
    ''' </summary>
    Public Sub filltblMaterialeCAEN()
        If _tblMaterialeCAEN Is Nothing Then
            _tblMaterialeCAEN = New DataTable
            _tblMaterialeCAEN.Columns.Add("codMaterial", System.Type.GetType("System.Int64"))
            _tblMaterialeCAEN.PrimaryKey = New DataColumn() {_tblMaterialeCAEN.Columns("codMaterial")}
        End If

        ' The base query gets a WHERE clause only for the CAEN and CPSA nodes; for any other node
        ' type the whole base query is loaded. The codCAEN column is qualified with LMTC when the
        ' SQL text contains that alias in any letter case, and with MT otherwise.
        Dim strsql As String = sqlsFillMaterialeCpsa
        Select Case CType(treeResurse.getTipNod, frmResurse.TipNodTree)
            Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                'atentie: nu se mai pot rezolva criteriul  LMTC.codCAEN = 0 decat daca se asigura codul 
                If (strsql.ToLower.IndexOf("lmtc") > -1) Then
                    strsql &= vbCrLf & " WHERE LMTC.codCAEN = " & codCAENReal
                Else
                    strsql &= vbCrLf & " WHERE   MT.codCAEN = " & codCAENReal
                End If

                If treeResurse.getTipNod = TipNodTree.MaterialeCPSA Then
                    ' For a CPSA node with codCAENReal 5 and codCPSAReal 12 and the LMTC alias
                    ' present, the text ends with " WHERE LMTC.codCAEN = 5 AND LMTC.codCPSA = 12".
                    strsql &= " AND LMTC.codCPSA = " & codCPSAReal
                End If
        End Select


        ' When Filtrat is set, the condition MT.Filtrat = 1 is passed to utilDB.addConditieLaSql
        ' together with the query text.
        If Filtrat Then utilDB.addConditieLaSql(strsql, " MT.Filtrat = 1")

        Try
            Dim DaCurs As New SqlClient.SqlDataAdapter(strsql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            ' Clearing before Fill leaves the cache holding only this query's rows. Because the
            ' clear happens inside the Try, a failed query leaves the table empty and the error is
            ' shown in a message box instead of being raised.
            _tblMaterialeCAEN.Clear()
            DaCurs.Fill(_tblMaterialeCAEN)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reuses the cached table, emptied, or creates it on first use. The WHERE clause depends on
    ''' modGrupareOferte; any other mode throws NotImplementedException before the Try, so that
    ''' exception reaches the caller instead of a message box.
    ''' </summary>
    Public Sub filltblMatOferta()
        If _tblMatOfertaCAEN Is Nothing Then
            _tblMatOfertaCAEN = New DataTable
        Else
            _tblMatOfertaCAEN.Clear()
        End If

        Dim StrSql As String = sqlsFillMatOfertaCpsa(Me.modGrupareOferte)
        Select Case modGrupareOferte
            Case enum_grupareOferte.CAEN
                ' With codCAENOfertaReal 4 and codPartenerOfertaRealNou 9 the text ends with "
                ' WHERE Link_MaterialOferta_CPSA.codCAEN = 4 AND Parteneri.codPartener = 9".
                StrSql &= vbCrLf & " WHERE Link_MaterialOferta_CPSA.codCAEN = " & Me.codCAENOfertaReal
                StrSql &= " AND Parteneri.codPartener = " & Me.codPartenerOfertaRealNou
            Case enum_grupareOferte.Judete
                StrSql &= vbCrLf & " WHERE Judete.codJudet = " & Me.codJudetOfertaReal
                StrSql &= " AND MaterialOferta.CodPartener = " & Me.codPartenerOfertaRealNou
            Case Else
                Throw New NotImplementedException(Me.modGrupareOferte.ToString)
        End Select

        Try
            Dim da As New SqlClient.SqlDataAdapter(StrSql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            da.Fill(_tblMatOfertaCAEN)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reuses the cached table, emptied, or creates it on first use, then loads the rows for
    ''' codJudetUtOfertaReal. Errors are shown in a message box, which leaves the table empty.
    ''' </summary>
    Public Sub filltblUtOfertaJudet()
        If _tblUtOfertaJudet Is Nothing Then
            _tblUtOfertaJudet = New DataTable
        Else
            _tblUtOfertaJudet.Clear()
        End If

        Dim StrSql As String = frmResurse.sqlsFillUtOferta
        StrSql &= vbCrLf & " WHERE Judete.codJudet = " & Me.codJudetUtOfertaReal
        If Me.treeResurse.getTipNod = frmResurse.TipNodTree.UtOfertaParteneri Then
            Dim codParinteSaved As Integer = CInt(Me.treeResurse.getCodParinte)
            Dim codNodSaved As Int64 = Me.treeResurse.getCodNod

            ' Only for the UtOfertaParteneri node: the partner code comes from
            ' codFurnizorUtOfertaReal applied to the selected tree node's code.
            StrSql &= " AND Parteneri.codPartener = " & codFurnizorUtOfertaReal(codNodSaved)
        End If

        Try
            Dim da As New SqlClient.SqlDataAdapter(StrSql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            da.Fill(_tblUtOfertaJudet)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Handles the Materiale, MaterialeCAEN and MaterialeCPSA nodes and does nothing for any other
    ''' node. It works out the filter, refreshes the cache when needed, binds it to dgvResurse,
    ''' styles the columns, sets which columns can be edited, and applies the filter last.
    ''' </summary>
    Private Sub fillGridMaterialeCAEN()
        Select Case CType(treeResurse.getTipNod, frmResurse.TipNodTree)
            Case TipNodTree.MaterialeCAEN, TipNodTree.Materiale, TipNodTree.MaterialeCPSA
                ' The plain Materiale node keeps an empty filter, so every loaded row shows. A
                ' CPSA node with codCAENReal 7 and codCPSAReal 3 gets "codCAEN=7 AND codCPSA=3".
                Dim strFiltru As String = String.Empty
                Select Case CType(treeResurse.getTipNod, frmResurse.TipNodTree)
                    Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                        strFiltru = "codCAEN=" & codCAENReal
                        If treeResurse.getTipNod = TipNodTree.MaterialeCPSA Then strFiltru &= " AND codCPSA=" & codCPSAReal
                End Select
                ' Reload when nothing is cached, when no cached row matches this CAEN/CPSA filter,
                ' when this CAEN code is on the search list, or for the plain Materiale node. Because the table is cleared
                ' before each load, it only ever holds the last query's rows, so moving to another
                ' CAEN code always misses and reloads.
                If _tblMaterialeCAEN Is Nothing OrElse _tblMaterialeCAEN.Select(strFiltru).GetUpperBound(0) = -1 OrElse (Not _arrCoduriCAENCautare Is Nothing AndAlso _arrCoduriCAENCautare.IndexOf(codCAENReal) > -1) OrElse treeResurse.getTipNod = TipNodTree.Materiale Then
                    filltblMaterialeCAEN()
                    ' Once reloaded, the code leaves the search list, so the next visit to the
                    ' same CAEN code uses the cache unless its filter finds no rows.
                    If Not _arrCoduriCAENCautare Is Nothing Then _arrCoduriCAENCautare.Remove(codCAENReal)
                End If

                If _tblMaterialeCAEN Is Nothing Then Exit Sub
                dgvResurse.DataSource = _tblMaterialeCAEN

                With dgvResurse.Columns
                    ' When Utilizatori.eHaspDataConstruct is true, codMaterial stays visible and
                    ' is right-aligned; otherwise both codMaterial and codCAEN are hidden.
                    If Utilizatori.eHaspDataConstruct Then
                        .Item("codMaterial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Else
                        .Item("codMaterial").Visible = False
                        .Item("codCAEN").Visible = False
                    End If

                    .Item("Denumire").Width = 350

                    .Item("Greutate").HeaderText = "Greutate/UM"
                    .Item("Greutate").Width = 60
                    .Item("Greutate").DefaultCellStyle.Format = "#,##0.##0"

                    .Item("Fraht").HeaderText = "Fraht"
                    .Item("Fraht").Width = 60
                    .Item("Fraht").DefaultCellStyle.Format = "#,##0.##0"

                    ' The bound MonedaFraht column is swapped for the DgColMoneda combo column at
                    ' the same position. The combo is bound through DataPropertyName, so it still
                    ' reads and writes the MonedaFraht field.
                    Dim dgColMonedaFraht As DataGridViewColumn = dgvResurse.Columns("MonedaFraht")
                    Dim idxMoneda As Integer = .IndexOf(dgColMonedaFraht)
                    .Remove(dgColMonedaFraht)

                    Dim dg As DataGridViewComboBoxColumn = DgColMoneda
                    dg.DataPropertyName = "MonedaFraht"
                    dg.HeaderText = "Moneda fraht"
                    If dgvResurse.DataSource IsNot Nothing Then
                        dgvResurse.Columns.Insert(idxMoneda, dg)
                    End If
                    ' The column is found by the name in _denumireColoanaMoneda, which must exist
                    ' in the grid at this point or Item throws.
                    .Item(_denumireColoanaMoneda).Width = 60

                    .Item("UM").Width = 60
                    .Item("codEx").Width = 90
                    .Item("codEx").HeaderText = "Cod"
                    .Item("Vagonabil").Width = 71

                    ' The Contains checks let the same code style result sets that have or lack
                    ' each of these optional columns.
                    If .Contains("DenumireGrupaMateriale") Then
                        .Item("DenumireGrupaMateriale").HeaderText = "Grupa materiale"
                        .Item("DenumireGrupaMateriale").Width = (.Item("DenumireGrupaMateriale").GetPreferredWidth(DataGridViewAutoSizeColumnMode.DisplayedCells, False))
                    End If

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
                    If .Contains("GrupaMateriale") Then
                        .Item("GrupaMateriale").HeaderText = "Grupa materiale"
                        .Item("GrupaMateriale").Width = (.Item("GrupaMateriale").GetPreferredWidth(DataGridViewAutoSizeColumnMode.DisplayedCells, False))
                    End If
                    If .Contains("Pret") Then
                        ' The number of decimals comes from the settings: with
                        ' NumarZecimalePretUnitar 4 the format is "N4", and 1234.5 shows as
                        ' 1,234.5000.
                        .Item("Pret").DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretUnitar
                        .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    If .Contains("PretulMeu") Then
                        .Item("PretulMeu").DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretUnitar
                        .Item("PretulMeu").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    If .Contains("IndexPret_DC") Then
                        .Item("IndexPret_DC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    If .Contains("WebSite_DC") Then
                        .Item("WebSite_DC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    End If
                    If .Contains("Grupa_DC") Then
                        .Item("Grupa_DC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    If .Contains("Obs_DC") Then
                        .Item("Obs_DC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    End If
                End With

                ' Runs after the combo column is inserted, so that column follows the same rule.
                ' Columns named in _coloaneMaterialEditabile become writable and get the editable
                ' background colour; every other column is read-only.
                For Each dgc As DataGridViewColumn In dgvResurse.Columns
                    If _coloaneMaterialEditabile.IndexOf(dgc.Name) > -1 Then
                        dgc.ReadOnly = False
                        dgc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                    Else
                        dgc.ReadOnly = True
                        dgc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                    End If
                Next

                ' The filter is applied after any reload, so the view shows only the rows for the
                ' current CAEN/CPSA codes.
                _tblMaterialeCAEN.DefaultView.RowFilter = strFiltru
                tslblGridResurse.Text = "Materiale"

                ' When rows exist but none is current, the first row's Denumire cell becomes
                ' current.
                If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
                    dgvResurse.CurrentCell = dgvResurse.Rows.Item(0).Cells("Denumire")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same cache scheme as the material grid, applied to the utilaj offer table and keyed
    ''' by judet. A UtOfertaParteneri node also filters by partner; codJudet 3 with partner 15 gives
    ''' "codJudet=3 AND codPartener=15".
    ''' </summary>
    Private Sub fillGridUtOfertaJudet()
        If treeResurse.getTipNod <> TipNodTree.UtOfertaJudet AndAlso treeResurse.getTipNod <> TipNodTree.UtOfertaParteneri Then Exit Sub

        Dim strFiltru As String = String.Empty

        strFiltru = "codJudet=" & codJudetUtOfertaReal
        If treeResurse.getTipNod = TipNodTree.UtOfertaParteneri Then
            strFiltru &= " AND codPartener=" & codFurnizorUtOfertaReal(treeResurse.getCodNod)
        End If

        ' Reloads when nothing is cached, when no cached row matches the filter, or when this
        ' judet code is on the search list. The code is then removed from that list.
        If _tblUtOfertaJudet Is Nothing OrElse _tblUtOfertaJudet.Select(strFiltru).GetUpperBound(0) = -1 OrElse (Not _arrCoduriJudetUtOfertaCautare Is Nothing AndAlso _arrCoduriJudetUtOfertaCautare.IndexOf(codJudetUtOfertaReal) > -1) Then
            filltblUtOfertaJudet()
            If Not _arrCoduriJudetUtOfertaCautare Is Nothing Then _arrCoduriJudetUtOfertaCautare.Remove(codJudetUtOfertaReal)
        End If
        If _tblUtOfertaJudet Is Nothing Then Exit Sub
        dgvResurse.DataSource = _tblUtOfertaJudet

        With dgvResurse.Columns
            .Item("codUtilajOferta").Visible = False
            .Item("codPartener").Visible = False
            .Item("codJudet").Visible = False

            .Item("Denumire").Width = 350
            .Item("UM").Width = 60
            .Item("codEx").Width = 90
            .Item("codEx").HeaderText = "Cod"
            If .Contains("codPretUtilajOferta") Then
                .Item("codPretUtilajOferta").Visible = False
            End If
            If .Contains("Pret") Then
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' Pret is the only column here made editable and given the editable colour. Data
                ' stays read-only.
                .Item("Pret").DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                .Item("Pret").ReadOnly = False
                .Item("Pret").Width = 60
            End If
            If .Contains("Data") Then
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").ReadOnly = True
                .Item("Data").Width = 90
            End If
            If .Contains("Moneda") Then
                ' The bound Moneda column is replaced by the DgColMoneda combo column at the same
                ' index, keeping the column order.
                Dim idxMoneda As Integer = .IndexOf(.Item("Moneda"))
                .Remove("Moneda")
                Dim dg As DataGridViewComboBoxColumn = DgColMoneda
                .Insert(idxMoneda, dg)
            End If
        End With

        _tblUtOfertaJudet.DefaultView.RowFilter = strFiltru
        tslblGridResurse.Text = "Oferte de utilaje"

        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows.Item(0).Cells("Denumire")
        End If
    End Sub
    ''' <summary>
    ''' The filter depends on modGrupareOferte: by CAEN or by judet, combined with the partner each
    ''' time. Any other mode throws NotImplementedException. Unlike the other grids, the reload
    ''' depends only on a missing cache or an empty match, with no search list.
    ''' </summary>
    Private Sub fillGridMatOferta()
        If treeResurse.getTipNod <> frmResurse.TipNodTree.MatOfertaCAEN AndAlso treeResurse.getTipNod <> frmResurse.TipNodTree.MatOfertaJudet AndAlso treeResurse.getTipNod <> frmResurse.TipNodTree.MatOfertaParteneri Then Exit Sub

        Dim strFiltru As String = String.Empty

        Select Case Me.modGrupareOferte
            Case enum_grupareOferte.CAEN
                strFiltru = "codCAEN=" & codCAENOfertaReal
                strFiltru &= " AND CodPartener=" & Me.codPartenerOfertaRealNou
            Case enum_grupareOferte.Judete
                strFiltru = "codJudet=" & codJudetOfertaReal
                strFiltru &= " AND CodPartener=" & Me.codPartenerOfertaRealNou
            Case Else
                Throw New NotImplementedException(Me.modGrupareOferte.ToString)
        End Select

        ' filltblMatOferta clears the table before filling it, so it holds only the last loaded
        ' key's rows, and a switch to another CAEN, judet or partner finds no match and reloads.
        If _tblMatOfertaCAEN Is Nothing OrElse _tblMatOfertaCAEN.Select(strFiltru).GetUpperBound(0) = -1 Then
            filltblMatOferta()
        End If
        If _tblMatOfertaCAEN Is Nothing Then Exit Sub
        dgvResurse.DataSource = _tblMatOfertaCAEN

        With dgvResurse.Columns
            .Item("codMaterialOferta").Visible = False
            .Item("codPartener").Visible = False
            ' Which of these code columns exist depends on the loaded query, so each is hidden
            ' only when present.
            If .Contains("codCAEN") Then .Item("codCAEN").Visible = False
            If .Contains("codCPSA") Then .Item("codCPSA").Visible = False
            If .Contains("codJudet") Then .Item("codJudet").Visible = False
            .Item("Denumire").Width = 350
            .Item("UM").Width = 60
            .Item("codEx").Width = 90
            .Item("codEx").HeaderText = "Cod"
            If .Contains("codPretMaterialOferta") Then
                .Item("codPretMaterialOferta").Visible = False
            End If
            If .Contains("Pret") Then
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                .Item("Pret").ReadOnly = False
                .Item("Pret").Width = 60
            End If
            If .Contains("Data") Then
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").ReadOnly = True
                .Item("Data").Width = 90
            End If
            If .Contains("DataMax") Then
                .Item("DataMax").DefaultCellStyle.Format = "d"
                .Item("DataMax").ReadOnly = True
                .Item("DataMax").Width = 90
                .Item("DataMax").HeaderText = "Data expirare"
            End If
            If .Contains("Furnizor") Then
                .Item("Furnizor").Width = 150
            End If
            If .Contains("Moneda") Then
                Dim idxMoneda As Integer = .IndexOf(.Item("Moneda"))
                .Remove("Moneda")
                Dim dg As DataGridViewComboBoxColumn = DgColMoneda
                .Insert(idxMoneda, dg)
            End If
        End With

        ' With CAEN mode, codCAENOfertaReal 4 and partner 9, the view shows only rows matching
        ' "codCAEN=4 AND CodPartener=9".
        _tblMatOfertaCAEN.DefaultView.RowFilter = strFiltru
        tslblGridResurse.Text = "Oferte de materiale"

        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows.Item(0).Cells("Denumire")
        End If
    End Sub

#End Region
#Region " Proprietati grid "
    ''' <summary>
    ''' Name of the column that fillGridMaterialeCAEN sizes as the currency column once the combo
    ''' column has been inserted.
    ''' </summary>
    Private Const _denumireColoanaMoneda As String = "dtcTip"
#End Region
End Class
