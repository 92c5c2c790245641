' Loads equipment, transport items and vehicles into dgvResurse, and the price history of the
' selected item into dgvPreturi, caching each in a form-level DataTable. For each kind, a fillGrid
' method reloads the list table when it holds no rows for the selected tree group or when that
' group's code is in the matching search list. It then binds the table, sets up columns and
' filters the view to the group. A fillGridPreturi method then loads prices for the current
' dgvResurse row when the price table has none for it, and filters that table to the item. Every
' method exits unless treeResurse reports the node type it serves; Option Compare Text makes
' string comparisons here case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region " Declaratii "

#End Region

#Region " Subs & Functii "

    ''' <summary>
    ''' Shows the equipment of the selected group; the group code from codUtilajGrupaReal becomes
    ''' both the Select test and the final RowFilter, so a code of 12 gives "codGrupUtilaj=12".
    ''' </summary>
    Private Sub fillGridUtilaje()
        If treeResurse.GetTipNod <> eTipNod.Utilaj Then Exit Sub

        Dim sFilter As String = "codGrupUtilaj=" & Me.codUtilajGrupaReal
        ' A group counts as stale when the table is missing, has no rows for the group (Select
        ' returns an empty array, upper bound -1), or its code sits in the search list.
        If _tblUtilaje Is Nothing OrElse _tblUtilaje.Select(sFilter).GetUpperBound(0) = -1 OrElse _
        (_arrCoduriUtilajeGrupaCautare IsNot Nothing AndAlso _
        _arrCoduriUtilajeGrupaCautare.IndexOf(Me.codUtilajGrupaReal) > -1) Then
            ' Taking the code out of the search list means the list can force at most one reload
            ' per group.
            If _arrCoduriUtilajeGrupaCautare IsNot Nothing Then
                _arrCoduriUtilajeGrupaCautare.Remove(Me.codUtilajGrupaReal)
            End If
        End If
        ' Runs on every call, whatever the check above decided; that check only prunes the search
        ' list here.
        filltblUtilaje()

        ' With no table or no rows the grid keeps its previous DataSource and columns.
        If _tblUtilaje Is Nothing Then Exit Sub
        If _tblUtilaje.Rows.Count = 0 Then Exit Sub

        dgvResurse.DataSource = _tblUtilaje

        With dgvResurse.Columns
            .Item("codUtilaj").Visible = False
            .Item("Denumire").Width = 350
            .Item("UM").Width = 60
            .Item("Tip").Width = 60
            .Item("ConsumCarburant").Width = 60
            .Item("ConsumCarburant").HeaderText = "Consum"
            .Item("TipConsum").HeaderText = ""
            .Item("TipConsum").Width = 60
            .Item("codEx").Width = 90
            .Item("codEx").HeaderText = "Cod"
            .Item("codGrupUtilaj").Visible = False
            ' Price columns are set up only when the loaded query returned them, so a missing one
            ' is skipped instead of raising an error from Item.
            If .Contains("PretActual") Then
                .Item("PretActual").HeaderText = "Pret Actual (PA)"
                .Item("PretActual").Width = 60
                ' Custom format: 1234.5 shows as 1,234.50 with the current culture's separators,
                ' because the trailing 0 forces a second decimal.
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

        tslblGridResurse.Text = "Utilaje"
        ' The table can hold rows of groups loaded earlier, so the view is narrowed to this group
        ' after binding.
        _tblUtilaje.DefaultView.RowFilter = sFilter

        ' Uses And, so both sides are evaluated; the first row's Denumire cell becomes current
        ' only when nothing is selected yet.
        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If
    End Sub

    ''' <summary>
    ''' Loads all prices of the equipment in the current dgvResurse row into _tblPreturiUtilaje,
    ''' replacing whatever was there.
    ''' </summary>
    Private Sub fillPreturiUtilaje()
        If dgvResurse.CurrentRow Is Nothing OrElse treeResurse.GetTipNod <> eTipNod.Utilaj Then Exit Sub
        ' The schema is declared once; codPretUtilaj is not declared and is added by the first
        ' Fill, because the adapter's default missing-schema action adds unknown columns.
        If _tblPreturiUtilaje Is Nothing Then
            _tblPreturiUtilaje = New DataTable
            _tblPreturiUtilaje.Columns.Add("codUtilaj", Type.GetType("System.Int64"))
            _tblPreturiUtilaje.Columns.Add("codUtilajOferta", Type.GetType("System.Int64"))
            _tblPreturiUtilaje.Columns.Add("codPartener", Type.GetType("System.Int64"))
            _tblPreturiUtilaje.Columns.Add("codPretUtilajOferta", Type.GetType("System.Int64"))
            _tblPreturiUtilaje.Columns.Add("Denumire", Type.GetType("System.String"))
            _tblPreturiUtilaje.Columns.Add("UM", Type.GetType("System.String"))
            _tblPreturiUtilaje.Columns.Add("Pret", Type.GetType("System.Decimal"))
            _tblPreturiUtilaje.Columns.Add("Moneda", Type.GetType("System.String"))
            _tblPreturiUtilaje.Columns.Add("Furnizor", Type.GetType("System.String"))
            _tblPreturiUtilaje.Columns.Add("Data", Type.GetType("System.DateTime"))
            _tblPreturiUtilaje.Columns.Add("IndexPretReferinta", Type.GetType("System.Int64"))
        End If

        Dim dataAdapter As SqlDataAdapter
        Dim codUtilaj As Long


        Dim sqlS As String = ""
        ' The cell value is converted implicitly to Long; an empty (DBNull) cell throws, which
        ' fillGridPreturiUtilaje's Try reports.
        codUtilaj = dgvResurse.CurrentRow.Cells("codUtilaj").Value

        ' Two row sets joined by UNION ALL: reference prices from PretUtilaj, dated through
        ' IndexReferinta and labelled 'Pret de referinta' with zero offer and partner codes, then
        ' for each linked supplier offer only its rows at that offer's latest Data. Every row
        ' carries the selected code as codUtilaj so the later RowFilter matches them all.
        sqlS = "SELECT     " & codUtilaj & " AS codUtilaj, 0 AS codUtilajOferta, 0 AS codPartener, 0 AS codPretUtilajOferta, U.Denumire, U.UM, 'Pret de referinta' AS Furnizor, IR.DataPretReferinta AS Data, PU.Pret, " & _
                    vbCrLf & "                      PU.Moneda, PU.IndexPretReferinta, PU.codPretUtilaj" & _
                    vbCrLf & "FROM         Utilaj AS U INNER JOIN" & _
                    vbCrLf & "                      PretUtilaj AS PU ON U.codUtilaj = PU.codUtilaj INNER JOIN" & _
                    vbCrLf & "                      IndexReferinta AS IR ON PU.IndexPretReferinta = IR.IndexPretReferinta" & _
                    vbCrLf & "WHERE     (U.codUtilaj = " & codUtilaj & ")" & _
                    vbCrLf & "UNION ALL" & _
                    vbCrLf & "SELECT     " & codUtilaj & " AS codUtilaj, LUUO.codUtilajOferta, P.codPartener, PUO.codPretUtilajOferta, UO.Denumire, UO.UM, P.Denumire AS Furnizor, PUO.Data, PUO.Pret, " & _
                    vbCrLf & "                      PUO.Moneda, PUO.IndexPretReferinta, 0 AS codPretUtilaj" & _
                    vbCrLf & "FROM         Link_Utilaj_UtilajOferta AS LUUO INNER JOIN" & _
                    vbCrLf & "                      UtilajOferta AS UO ON LUUO.codUtilajOferta = UO.codUtilajOferta INNER JOIN" & _
                    vbCrLf & "                      Parteneri AS P ON UO.codPartener = P.codPartener INNER JOIN" & _
                    vbCrLf & "                      PretUtilajOferta AS PUO ON UO.codUtilajOferta = PUO.codUtilajOferta" & _
                    vbCrLf & "WHERE     (LUUO.codUtilaj = " & codUtilaj & ") AND (PUO.Data =" & _
                    vbCrLf & "                          (SELECT     MAX(Data) AS Data" & _
                    vbCrLf & "                            FROM          PretUtilajOferta" & _
                    vbCrLf & "                            WHERE      (codUtilajOferta = LUUO.codUtilajOferta)))"

        ' The table has no primary key, so it is cleared before filling to avoid duplicate rows;
        ' it therefore holds one equipment's prices at a time.
        _tblPreturiUtilaje.Clear()
        dataAdapter = New SqlDataAdapter(sqlS, utilDB.dataBaseConnectionString)
        dataAdapter.Fill(_tblPreturiUtilaje)
        _tblPreturiUtilaje.DefaultView.Sort = "Data DESC"
    End Sub

    ''' <summary>
    ''' Binds the selected equipment's prices to dgvPreturi, loading them first if needed.
    ''' </summary>
    Private Sub fillGridPreturiUtilaje()
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        If treeResurse.GetTipNod <> eTipNod.Utilaj Then Exit Sub

        Try
            ' Since fillPreturiUtilaje clears the table, moving to another equipment always finds
            ' no matching rows and reloads; equipment with no prices reloads on every call.
            If _tblPreturiUtilaje Is Nothing OrElse _
            _tblPreturiUtilaje.Select("codUtilaj=" & CLng(dgvResurse.CurrentRow.Cells("codUtilaj").Value)).GetUpperBound(0) = -1 Then
                fillPreturiUtilaje()
            End If
            If _tblPreturiUtilaje Is Nothing Then Exit Sub

            dgvPreturi.DataSource = _tblPreturiUtilaje
            With dgvPreturi.Columns
                .Item("codUtilaj").Visible = False
                ' This column exists only after a Fill has added it from the query.
                .Item("codPretUtilaj").Visible = False
                .Item("codUtilajOferta").Visible = False
                .Item("Furnizor").Width = 150
                .Item("Furnizor").ReadOnly = True
                .Item("codPartener").Visible = False
                .Item("codPretUtilajOferta").Visible = False
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("IndexPretReferinta").Visible = False
            End With

            ' Narrows the view to the selected equipment; the Data DESC sort set at load time
            ' keeps newest prices on top.
            _tblPreturiUtilaje.DefaultView.RowFilter = "codUtilaj=" & CLng(dgvResurse.CurrentRow.Cells("codUtilaj").Value)
            tslblGridPreturi.Text = "Evolutia pretului la utilajul : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            ' Any failure here, from a bad cell value to a query error, is only shown to the user,
            ' and the grid may be left partly configured.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the transport items of the group in codTransportGrupaReal to _tblTransport without
    ''' clearing it, so groups accumulate across calls.
    ''' </summary>
    Public Sub filltblTransport()
        If _tblTransport Is Nothing Then
            _tblTransport = New DataTable
            _tblTransport.Columns.Add("codTransport", Type.GetType("System.Int64"))
            ' With codTransport as primary key, Fill updates rows already present instead of
            ' adding duplicates when a group is loaded again.
            _tblTransport.PrimaryKey() = New DataColumn() {_tblTransport.Columns("codTransport")}
        End If

        Dim sqlS As String = sqlsFillTransport & vbCrLf & " WHERE Link_Transport_GrupTransport.codGrupTransport = " & Me.codTransportGrupaReal
        ' When Filtrat is True only rows with Transport.Filtrat = 1 are loaded.
        If Filtrat = True Then sqlS = sqlS & " AND Transport.Filtrat = 1"
        Try
            Dim dataAdapter As New SqlDataAdapter(sqlS, utilDB.dataBaseConnectionString)
            dataAdapter.Fill(_tblTransport)
        Catch ex As Exception
            ' On failure the message is shown and the table keeps what it held before.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as fillGridUtilaje for transport, except the table is reloaded only when the
    ''' staleness check holds.
    ''' </summary>
    Private Sub fillGridTransport()
        If treeResurse.GetTipNod <> eTipNod.Transport Then Exit Sub

        Dim sFilter As String = "codGrupTransport=" & Me.codTransportGrupaReal
        ' Stale when the table is missing, has no rows for the group, or the group code is in the
        ' transport search list.
        If _tblTransport Is Nothing OrElse _tblTransport.Select(sFilter).GetUpperBound(0) = -1 OrElse _
        (_arrCoduriTransportGrupaCautare IsNot Nothing AndAlso _
        _arrCoduriTransportGrupaCautare.IndexOf(Me.codTransportGrupaReal) > -1) Then
            filltblTransport()
            If _arrCoduriTransportGrupaCautare IsNot Nothing Then
                ' Clearing the code after the reload stops later calls from reloading the group
                ' again for that reason.
                _arrCoduriTransportGrupaCautare.Remove(Me.codTransportGrupaReal)
            End If
        End If


        ' An empty table leaves dgvResurse bound to whatever it showed before.
        If _tblTransport Is Nothing Then Exit Sub
        If _tblTransport.Rows.Count = 0 Then Exit Sub

        dgvResurse.DataSource = _tblTransport

        With dgvResurse.Columns
            .Item("codTransport").Visible = False
            .Item("Denumire").Width = 350
            .Item("UM").Width = 60
            .Item("codEx").Width = 90
            .Item("codEx").HeaderText = "Cod"
            .Item("codGrupTransport").Visible = False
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

            tslblGridResurse.Text = "Transport"
            ' The cached table spans several groups, so the view shows only the selected one.
            _tblTransport.DefaultView.RowFilter = sFilter
        End With

        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If
    End Sub

    ''' <summary>
    ''' Adds price rows of the current transport item to _tblPreturiTransport; rows for other items
    ''' stay, so the table grows as items are visited.
    ''' </summary>
    Private Sub fillPreturiTransport()
        If dgvResurse.CurrentRow Is Nothing OrElse treeResurse.GetTipNod <> eTipNod.Transport Then Exit Sub

        Dim dataAdapter As SqlDataAdapter
        Dim sqlS As String

        If _tblPreturiTransport Is Nothing Then
            _tblPreturiTransport = New DataTable
            _tblPreturiTransport.Columns.Add("codPretTransport", Type.GetType("System.Int64"))
            ' The codPretTransport key lets a repeated Fill refresh existing prices instead of
            ' duplicating them.
            _tblPreturiTransport.PrimaryKey() = New DataColumn() {_tblPreturiTransport.Columns("codPretTransport")}
        End If

        sqlS = ""
        ' The code is read with CLng, so an empty cell throws here and is reported by the caller's
        ' Try.
        sqlS = "SELECT codPretTransport, codTransport, Data, Pret, Moneda, IndexPretReferinta " & vbCrLf & _
               "FROM PretTransport " & vbCrLf & _
               "WHERE codTransport=" & CLng(dgvResurse.CurrentRow.Cells("codTransport").Value)

        dataAdapter = New SqlDataAdapter(sqlS, utilDB.dataBaseConnectionString)
        dataAdapter.Fill(_tblPreturiTransport)
        _tblPreturiTransport.DefaultView.Sort = "Data DESC"
    End Sub

    ''' <summary>
    ''' Shows the current transport item's prices, querying only when the cache holds none for it.
    ''' </summary>
    Private Sub fillGridPreturiTransport()
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        If treeResurse.GetTipNod <> eTipNod.Transport Then Exit Sub

        Try
            ' Because rows accumulate, a visited item is not queried again; an item without prices
            ' is queried on every call.
            If _tblPreturiTransport Is Nothing OrElse _
            _tblPreturiTransport.Select("codTransport=" & CLng(dgvResurse.CurrentRow.Cells("codTransport").Value)).GetUpperBound(0) = -1 Then
                fillPreturiTransport()
            End If
            If _tblPreturiTransport Is Nothing Then Exit Sub

            dgvPreturi.DataSource = _tblPreturiTransport
            With dgvPreturi.Columns
                .Item("codTransport").Visible = False
                .Item("codPretTransport").Visible = False
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("IndexPretReferinta").Visible = False
            End With

            _tblPreturiTransport.DefaultView.RowFilter = "codTransport=" & CLng(dgvResurse.CurrentRow.Cells("codTransport").Value)
            tslblGridPreturi.Text = "Evolutia pretului la transportul : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills _tblMijloaceTransport with vehicles, merging on codAuto, and only while a
    ''' GrupaParcAuto node is selected.
    ''' </summary>
    Public Sub filltblMijloaceTransport()
        If treeResurse.GetTipNod <> eTipNod.GrupaParcAuto Then Exit Sub

        If _tblMijloaceTransport Is Nothing Then
            _tblMijloaceTransport = New DataTable
            _tblMijloaceTransport.Columns.Add("codAuto", Type.GetType("System.Int64"))
            _tblMijloaceTransport.PrimaryKey() = New DataColumn() {_tblMijloaceTransport.Columns("codAuto")}
        End If

        ' The query gets no group condition here; grouping is applied afterwards by the RowFilter
        ' in fillGridMijloaceTransport.
        Dim sqlS As String = sqlsFillMijloaceTransport
        Try
            Dim dataAdapter As New SqlDataAdapter(sqlS, utilDB.dataBaseConnectionString)
            dataAdapter.Fill(_tblMijloaceTransport)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the vehicles of the group in codMijlocTransportGrupaReal, reloading under the same
    ''' stale rules as transport.
    ''' </summary>
    Private Sub fillGridMijloaceTransport()
        If treeResurse.GetTipNod <> eTipNod.GrupaParcAuto Then Exit Sub

        Dim sFilter As String = "codGrupParcAuto=" & Me.codMijlocTransportGrupaReal
        ' Stale when the table is missing, has no row with this codGrupParcAuto, or the code is in
        ' the vehicle search list.
        If _tblMijloaceTransport Is Nothing OrElse _tblMijloaceTransport.Select(sFilter).GetUpperBound(0) = -1 OrElse _
        (_arrCoduriMijlocTransportGrupaCautare IsNot Nothing AndAlso _
        _arrCoduriMijlocTransportGrupaCautare.IndexOf(Me.codMijlocTransportGrupaReal) > -1) Then
            filltblMijloaceTransport()
            If _arrCoduriMijlocTransportGrupaCautare IsNot Nothing Then
                _arrCoduriMijlocTransportGrupaCautare.Remove(Me.codMijlocTransportGrupaReal)
            End If
        End If

        If _tblMijloaceTransport Is Nothing Then Exit Sub

        If _tblMijloaceTransport.Rows.Count = 0 Then Exit Sub

        dgvResurse.DataSource = _tblMijloaceTransport

        With dgvResurse.Columns
            .Item("codAuto").Visible = False
            .Item("codTipAuto").Visible = False
            .Item("Denumire").Width = 350
            .Item("Capacitatea").Width = 90
            ' The characters " to" are copied literally, so 12.6 shows as "13 to" after rounding
            ' to a whole number.
            .Item("Capacitatea").DefaultCellStyle.Format = "####0 to"
            .Item("Capacitatea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("VitezaMedie").Width = 90
            ' Literal suffix as well: 65 shows as "65 km/h".
            .Item("VitezaMedie").DefaultCellStyle.Format = "####0 km/h"
            .Item("VitezaMedie").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Proprietatea").Width = 90
            .Item("Tip").Width = 120
        End With

        tslblGridResurse.Text = "Fraht"
        _tblMijloaceTransport.DefaultView.RowFilter = sFilter

        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If
    End Sub

    ''' <summary>
    ''' Adds the current vehicle's price rows to _tblPreturiMijloaceTransport, keyed on codPretAuto
    ''' so reloading merges instead of duplicating.
    ''' </summary>
    Private Sub fillPreturiMijloaceTransport()
        If dgvResurse.CurrentRow Is Nothing OrElse treeResurse.GetTipNod <> eTipNod.GrupaParcAuto Then Exit Sub

        Dim dataAdapter As SqlDataAdapter
        Dim sqlS As String

        If _tblPreturiMijloaceTransport Is Nothing Then
            _tblPreturiMijloaceTransport = New DataTable
            _tblPreturiMijloaceTransport.Columns.Add("codPretAuto", Type.GetType("System.Int64"))
            _tblPreturiMijloaceTransport.PrimaryKey() = New DataColumn() {_tblPreturiMijloaceTransport.Columns("codPretAuto")}
        End If

        sqlS = ""
        ' Unlike the other price queries this one has no IndexPretReferinta column, which is why
        ' that column is not hidden below.
        sqlS = "SELECT codPretAuto, codAuto, Data, Moneda, Pret " & vbCrLf & _
               "FROM PretAuto " & vbCrLf & _
               "WHERE codAuto=" & CLng(dgvResurse.CurrentRow.Cells("codAuto").Value)

        dataAdapter = New SqlDataAdapter(sqlS, utilDB.dataBaseConnectionString)
        dataAdapter.Fill(_tblPreturiMijloaceTransport)
        _tblPreturiMijloaceTransport.DefaultView.Sort = "Data DESC"
    End Sub

    ''' <summary>
    ''' Shows the current vehicle's prices, querying only when none are cached for its codAuto.
    ''' </summary>
    Private Sub fillGridPreturiMijloaceTransport()
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub
        If treeResurse.GetTipNod <> eTipNod.GrupaParcAuto Then Exit Sub

        Try
            If _tblPreturiMijloaceTransport Is Nothing OrElse _
            _tblPreturiMijloaceTransport.Select("codAuto=" & CLng(dgvResurse.CurrentRow.Cells("codAuto").Value)).GetUpperBound(0) = -1 Then
                fillPreturiMijloaceTransport()
            End If
            If _tblPreturiMijloaceTransport Is Nothing Then Exit Sub

            ' Assigning the same table again would not rebind, so clearing first makes the grid
            ' rebuild its columns from this table.
            dgvPreturi.DataSource = Nothing
            dgvPreturi.DataSource = _tblPreturiMijloaceTransport
            With dgvPreturi.Columns
                .Item("codPretAuto").Visible = False
                .Item("codAuto").Visible = False
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").Width = 60
                .Item("Data").DefaultCellStyle.Format = "d"
                .Item("Data").Width = 90
                .Item("Moneda").Width = 60
            End With

            _tblPreturiMijloaceTransport.DefaultView.RowFilter = "codAuto=" & CLng(dgvResurse.CurrentRow.Cells("codAuto").Value)
            tslblGridPreturi.Text = "Evolutia pretului la mijlocul de transport : " & dgvResurse.CurrentRow.Cells("Denumire").Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

End Class
