' Loads the rows of a resource list into cached DataTables, shows them in dgvResurse, and loads
' prices for the row the user selects. The tree node type (21, 81 or 201) picks which list code to
' use. That list's Tip column, read from ListaResurse, then picks the SQL to run and the table
' that holds the result. filltblResurseListeAnexe fills the cached tables. The three fillGrid
' methods call it only when the table has no rows for the current list, then bind, filter and
' format the grid. fillPreturiListaAnexe reads the Tip and key cells of the current grid row, so
' it depends on a grid that one of the fillGrid methods has already bound.
Option Compare Text

Imports GarneTo.ReportTools
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]
Imports SpreadsheetGear

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a query for the list code chosen by the node type and stores the result in the cached
    ''' table for that list's Tip. For example, node type 81 uses codListaResurseUtilajReal; if that
    ''' list's Tip is 3, _tblUtilajeListeAnexe is refilled. Errors are shown in a message box and
    ''' are not rethrown.
    ''' </summary>
    Public Sub filltblResurseListeAnexe()
        Dim codListaResurse, tipListaResurse As Long
        ' Each node type maps to a separate list code held on the form. Any other node type leaves
        ' codListaResurse at 0, and the guard below then returns before any query runs.
        If treeResurse.GetTipNod = 21 Then
            codListaResurse = Me.codListaResurseMaterialReal
        ElseIf treeResurse.GetTipNod = 81 Then
            codListaResurse = Me.codListaResurseUtilajReal
        ElseIf treeResurse.GetTipNod = 201 Then
            codListaResurse = Me.codListaResurseArticolReal
        End If

        If treeResurse.GetTipNod <> 21 AndAlso treeResurse.GetTipNod <> 81 AndAlso _
           treeResurse.GetTipNod <> 201 Then Return

        Dim mySQLCom As SqlClient.SqlCommand
        Dim mySQLConn As SqlClient.SqlConnection
        Dim SQLCommString As String

        SQLCommString = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurse
        mySQLConn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        mySQLCom = New SqlClient.SqlCommand(SQLCommString, mySQLConn)

        ' Tip values start at 0 in the Select Case below, so -1 marks that no Tip was read.
        tipListaResurse = -1
        Try
            mySQLCom.Connection.Open()
            ' Nothing comes back when no list row matches, and tipListaResurse stays -1. A DBNull
            ' Tip throws and is caught below.
            Dim tipResult As Object = mySQLCom.ExecuteScalar()
            If tipResult IsNot Nothing Then tipListaResurse = CInt(tipResult)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Close runs even when Open failed, and closing a connection that is not open does not
            ' throw.
            mySQLCom.Connection.Close()
        End Try
        ' tipListaResurse keeps its initial -1 when the query throws, because the error is only
        ' shown in a message box. In that case the method stops here.
        If tipListaResurse = -1 Then Return

        Dim _SqlDataAdapter As SqlClient.SqlDataAdapter
        ' The Tip stored on the list decides the query and the target table. The node type only
        ' decided which list code was used.
        Select Case tipListaResurse
            Case 0
                ' The first three columns are codListaResurse, the item key and Tip. They become
                ' the primary key here, and the fillGrid methods hide them by position, so their
                ' order must stay first.
                SQLCommString = "SELECT DISTINCT ListaResurse.codListaResurse, Link_ListaResurse_Variante.codVarianta, ListaResurse.Tip, " & _
                                "   Link_ListaResurse_Variante.Pozitie, Variante.Simbol, Variante.Denumire, Variante.UM,  " & vbCrLf & _
                                "   Link_ListaResurse_Variante.Raport, Variante.ValoareEstimata as Pret  " & vbCrLf & _
                                "FROM ListaResurse INNER JOIN " & vbCrLf & _
                                "   Link_ListaResurse_Variante ON ListaResurse.codListaResurse = Link_ListaResurse_Variante.codListaResurse INNER JOIN " & vbCrLf & _
                                "   Variante ON Link_ListaResurse_Variante.codVarianta = Variante.codVarianta " & vbCrLf & _
                                "WHERE ListaResurse.codListaResurse = " & codListaResurse

                ' The table is created once and reused. Clear drops the previous list's rows but
                ' keeps the columns, so the cache only ever holds the most recently loaded list.
                If _tblVarianteListeAnexe Is Nothing Then _tblVarianteListeAnexe = New DataTable("ListeAnexe")
                _tblVarianteListeAnexe.Clear()

                Try
                    _SqlDataAdapter = New SqlClient.SqlDataAdapter(SQLCommString, utilDB.dataBaseConnectionString)
                    _SqlDataAdapter.Fill(_tblVarianteListeAnexe)
                    ' The grid binds to DefaultView, so this sort controls the row order on
                    ' screen. The fillGrid methods make every column NotSortable, so this order
                    ' stays.
                    _tblVarianteListeAnexe.DefaultView.Sort = "Pozitie ASC"
                    ' The key is set again after each Fill. If the same item appears twice in the
                    ' list with different Pozitie or Raport, DISTINCT keeps both rows, setting the
                    ' key throws, and the message box shows the error.
                    _tblVarianteListeAnexe.PrimaryKey = New DataColumn() {_tblVarianteListeAnexe.Columns(0), _
                                                                          _tblVarianteListeAnexe.Columns(1), _
                                                                          _tblVarianteListeAnexe.Columns(2)}
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case 1
                SQLCommString = "SELECT DISTINCT ListaResurse.codListaResurse, Link_ListaResurse_Material.codMaterial, ListaResurse.Tip, " & vbCrLf & _
                                "   Link_ListaResurse_Material.Pozitie, MaterialTehnologic.codEx, MaterialTehnologic.Denumire, " & vbCrLf & _
                                "   MaterialTehnologic.Greutate , MaterialTehnologic.UM, Link_ListaResurse_Material.Raport, " & vbCrLf & _
                                "   MaterialTehnologic.Fraht, MaterialTehnologic.MonedaFraht " & vbCrLf & _
                                "FROM ListaResurse INNER JOIN Link_ListaResurse_Material ON " & vbCrLf & _
                                "   ListaResurse.codListaResurse = Link_ListaResurse_Material.codListaResurse INNER JOIN " & vbCrLf & _
                                "   MaterialTehnologic ON Link_ListaResurse_Material.codMaterial = MaterialTehnologic.codMaterial " & vbCrLf & _
                                "WHERE ListaResurse.codListaResurse = " & codListaResurse

                ' Reused the same way as the variant table: created once, then cleared before each
                ' fill.
                If _tblMaterialeListeAnexe Is Nothing Then _tblMaterialeListeAnexe = New DataTable("ListeAnexe")
                _tblMaterialeListeAnexe.Clear()

                Try
                    _SqlDataAdapter = New SqlClient.SqlDataAdapter(SQLCommString, utilDB.dataBaseConnectionString)
                    _SqlDataAdapter.Fill(_tblMaterialeListeAnexe)
                    _tblMaterialeListeAnexe.DefaultView.Sort = "Pozitie ASC"
                    ' The key is the list code, codMaterial and Tip. These are the three columns
                    ' hidden by fillGridMaterialeListaAnexa.
                    _tblMaterialeListeAnexe.PrimaryKey = New DataColumn() {_tblMaterialeListeAnexe.Columns(0), _
                                                                           _tblMaterialeListeAnexe.Columns(1), _
                                                                           _tblMaterialeListeAnexe.Columns(2)}
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case 2
                SQLCommString = "SELECT DISTINCT ListaResurse.codListaResurse, Link_ListaResurse_Manopera.codManopera, ListaResurse.Tip, Link_ListaResurse_Manopera.Pozitie,  " & vbCrLf & _
                                "    Manopera.codEx, Manopera.Denumire, Manopera.UM, Link_ListaResurse_Manopera.Raport  " & vbCrLf & _
                                "FROM ListaResurse INNER JOIN " & vbCrLf & _
                                "   Link_ListaResurse_Manopera ON ListaResurse.codListaResurse = Link_ListaResurse_Manopera.codListaResurse INNER JOIN " & vbCrLf & _
                                "   Manopera ON Link_ListaResurse_Manopera.codManopera = Manopera.codManopera " & vbCrLf & _
                                "WHERE ListaResurse.codListaResurse = " & codListaResurse

            Case 3
                ' Utilaj.Tip is aliased to [Tip Utilaj] so it does not clash with
                ' ListaResurse.Tip. fillPreturiListaAnexe reads the "Tip" cell to choose its
                ' branch.
                SQLCommString = "SELECT DISTINCT ListaResurse.codListaResurse, Link_ListaResurse_Utilaj.codUtilaj, ListaResurse.Tip, " & _
                                "   Link_ListaResurse_Utilaj.Pozitie, Utilaj.codEx, Utilaj.Denumire, Utilaj.Tip AS [Tip Utilaj], Utilaj.UM,  " & vbCrLf & _
                                "   Link_ListaResurse_Utilaj.Raport  " & vbCrLf & _
                                "FROM ListaResurse INNER JOIN " & vbCrLf & _
                                "   Link_ListaResurse_Utilaj ON ListaResurse.codListaResurse = Link_ListaResurse_Utilaj.codListaResurse INNER JOIN " & vbCrLf & _
                                "   Utilaj ON Link_ListaResurse_Utilaj.codUtilaj = Utilaj.codUtilaj " & vbCrLf & _
                                "WHERE ListaResurse.codListaResurse = " & codListaResurse

                If _tblUtilajeListeAnexe Is Nothing Then _tblUtilajeListeAnexe = New DataTable("ListeAnexe")
                _tblUtilajeListeAnexe.Clear()

                Try
                    _SqlDataAdapter = New SqlClient.SqlDataAdapter(SQLCommString, utilDB.dataBaseConnectionString)
                    _SqlDataAdapter.Fill(_tblUtilajeListeAnexe)
                    _tblUtilajeListeAnexe.DefaultView.Sort = "Pozitie ASC"

                    ' The key is the list code, codUtilaj and Tip, which are the three columns
                    ' hidden by fillGridUtilajeListaAnexa.
                    _tblUtilajeListeAnexe.PrimaryKey = New DataColumn() {_tblUtilajeListeAnexe.Columns(0), _
                                                                         _tblUtilajeListeAnexe.Columns(1), _
                                                                         _tblUtilajeListeAnexe.Columns(2)}
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try


            Case 4

                SQLCommString = "SELECT DISTINCT ListaResurse.codListaResurse, Link_ListaResurse_Transport.codTransport, ListaResurse.Tip, Link_ListaResurse_Transport.Pozitie,  " & vbCrLf & _
                                "    Transport.codEx, Transport.Denumire, Transport.UM, Link_ListaResurse_Transport.Raport  " & vbCrLf & _
                                "FROM   ListaResurse INNER JOIN " & vbCrLf & _
                                "   Link_ListaResurse_Transport ON ListaResurse.codListaResurse = Link_ListaResurse_Transport.codListaResurse INNER JOIN " & vbCrLf & _
                                "   Transport ON Link_ListaResurse_Transport.codTransport = Transport.codTransport " & vbCrLf & _
                                "WHERE ListaResurse.codListaResurse = " & codListaResurse
        End Select

    End Sub
    ''' <summary>
    ''' Shows the list for a type-21 node in dgvResurse, but only when that list's Tip is 1.
    ''' Otherwise it returns and leaves the grid unchanged.
    ''' </summary>
    Private Sub fillGridMaterialeListaAnexa()
        Dim codListaResurse, tipListaResurse As Long

        If treeResurse.GetTipNod <> 21 Then Return
        codListaResurse = Me.codListaResurseMaterialReal

        ' Reads the Tip directly from the database to decide whether this method applies,
        ' separately from the read in filltblResurseListeAnexe.
        tipListaResurse = Convert.ToInt32(Optim.getDecimalValue(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurse), 0))
        If tipListaResurse <> 1 Then Return

        Select Case tipListaResurse
            Case 1
                ' Select returns an empty array, with upper bound -1, when no loaded row has this
                ' list code, so the table is refilled. OrElse stops Select from running when the
                ' table is still Nothing.
                If (_tblMaterialeListeAnexe Is Nothing) OrElse _
                    (_tblMaterialeListeAnexe.Select("codListaResurse=" & codListaResurse).GetUpperBound(0) = -1) Then
                    filltblResurseListeAnexe()
                End If

                ' The table can still be Nothing when filltblResurseListeAnexe returned early, for
                ' example after its own Tip query failed.
                If _tblMaterialeListeAnexe Is Nothing Then Return

                ' Clearing the source first makes the grid rebind and rebuild its generated
                ' columns, even when the same table object was already bound.
                dgvResurse.DataSource = Nothing
                dgvResurse.DataSource = _tblMaterialeListeAnexe
                ' The filter applies to the DefaultView the grid shows, which also keeps the
                ' Pozitie sort.
                _tblMaterialeListeAnexe.DefaultView.RowFilter = "codListaResurse=" & codListaResurse

        End Select

        ' Count is 0 when binding produced no columns. Named lookups other than Greutate assume
        ' the material query's columns exist and fail if one is missing.
        With dgvResurse.Columns
            If .Count > 0 Then
                ' Columns 0 to 2 are the key columns: list code, codMaterial and Tip.
                .Item(0).Visible = False
                .Item(1).Visible = False
                .Item(2).Visible = False

                .Item("Pozitie").HeaderText = ""
                .Item("Pozitie").Width = 30

                .Item("Denumire").Width = 300
                .Item("UM").Width = 60
                .Item("codEx").Width = 80
                .Item("codEx").HeaderText = "Cod"

                .Item("Raport").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Raport").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Raport").Width = 40

                ' Looking up a column by a name that does not exist returns Nothing, so this check
                ' skips Greutate when the query did not return it.
                If .Item("Greutate") IsNot Nothing Then
                    .Item("Greutate").DefaultCellStyle.Format = "#,##0.#0"
                End If


                .Item("Fraht").HeaderText = "Fraht"
                .Item("Fraht").Width = 60
                .Item("Fraht").DefaultCellStyle.Format = "#,##0.##0"
                .Item("MonedaFraht").HeaderText = "Moneda fraht"
                .Item("MonedaFraht").Width = 60
            End If
        End With

        Dim myDataGridViewColumn As DataGridViewColumn
        ' Turning off sorting stops users from reordering rows away from the Pozitie order.
        For Each myDataGridViewColumn In dgvResurse.Columns
            myDataGridViewColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        tslblGridResurse.Text = "Lista anexe"

        ' Makes a current row exist when the grid has rows, so fillPreturiListaAnexe does not
        ' return early. Denumire is chosen because the first three columns are hidden, and a
        ' hidden cell cannot be made current.
        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If

    End Sub
    ''' <summary>
    ''' Same steps as the material grid, for a type-81 node whose list has Tip 3. Its columns come
    ''' from the equipment query, including [Tip Utilaj].
    ''' </summary>
    Private Sub fillGridUtilajeListaAnexa()
        Dim codListaResurse, tipListaResurse As Long

        If treeResurse.GetTipNod <> 81 Then Return
        codListaResurse = Me.codListaResurseUtilajReal
        ' The Tip is read independently here, and anything other than 3 ends the method.
        tipListaResurse = Convert.ToInt32(Optim.getDecimalValue(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurse), 0))

        If tipListaResurse <> 3 Then Return
        Select Case tipListaResurse
            Case 3
                ' Reloads only when no cached row belongs to this list code. Because the table is
                ' cleared on every fill, switching to a different list always reloads.
                If (_tblUtilajeListeAnexe Is Nothing) OrElse _
                    (_tblUtilajeListeAnexe.Select("codListaResurse=" & codListaResurse).GetUpperBound(0) = -1) Then
                    filltblResurseListeAnexe()
                End If

                ' Nothing here means the fill stopped before creating the table.
                If _tblUtilajeListeAnexe Is Nothing Then Return

                dgvResurse.DataSource = Nothing
                dgvResurse.DataSource = _tblUtilajeListeAnexe
                ' The filter limits the view to this list code, on the same DefaultView that is
                ' sorted by Pozitie.
                _tblUtilajeListeAnexe.DefaultView.RowFilter = "codListaResurse=" & codListaResurse
        End Select

        With dgvResurse.Columns
            If .Count > 0 Then
                ' Hides the key columns: list code, codUtilaj and Tip.
                .Item(0).Visible = False
                .Item(1).Visible = False
                .Item(2).Visible = False

                .Item("Pozitie").HeaderText = ""
                .Item("Pozitie").Width = 30

                .Item("Denumire").Width = 300
                .Item("UM").Width = 60
                .Item("codEx").Width = 80
                .Item("codEx").HeaderText = "Cod"

                .Item("Raport").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Raport").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Raport").Width = 40


                ' The equipment query has no Greutate column, so the lookup returns Nothing and
                ' this block is skipped.
                If .Item("Greutate") IsNot Nothing Then
                    .Item("Greutate").DefaultCellStyle.Format = "#,##0.#0"
                End If
            End If
        End With

        Dim myDataGridViewColumn As DataGridViewColumn
        For Each myDataGridViewColumn In dgvResurse.Columns
            myDataGridViewColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        tslblGridResurse.Text = "Lista anexe"

        ' Moves to Denumire on the first row so there is a current row without pointing at a
        ' hidden key cell.
        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If
    End Sub
    ''' <summary>
    ''' Same steps for a type-201 node whose list has Tip 0, bound to the variant table. That table
    ''' shows Simbol and Pret instead of codEx.
    ''' </summary>
    Private Sub fillGridArticoleListaAnexa()
        Dim codListaResurse, tipListaResurse As Long

        If treeResurse.GetTipNod <> 201 Then Return
        codListaResurse = Me.codListaResurseArticolReal
        tipListaResurse = Convert.ToInt32(Optim.getDecimalValue(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurse), 0))

        ' Only Tip 0 lists are shown here. Tip 1 and Tip 3 are handled by the other two grid
        ' methods.
        If tipListaResurse <> 0 Then Return
        Select Case tipListaResurse
            Case 0
                ' The variant cache is refilled when no row with this list code is loaded.
                If (_tblVarianteListeAnexe Is Nothing) OrElse _
                    (_tblVarianteListeAnexe.Select("codListaResurse=" & codListaResurse).GetUpperBound(0) = -1) Then
                    filltblResurseListeAnexe()
                End If

                If _tblVarianteListeAnexe Is Nothing Then Return

                dgvResurse.DataSource = Nothing
                dgvResurse.DataSource = _tblVarianteListeAnexe
                ' Filters the bound view to the current list code.
                _tblVarianteListeAnexe.DefaultView.RowFilter = "codListaResurse=" & codListaResurse
        End Select

        With dgvResurse.Columns
            If .Count > 0 Then
                ' Hides the key columns: list code, codVarianta and Tip.
                .Item(0).Visible = False
                .Item(1).Visible = False
                .Item(2).Visible = False

                .Item("Pozitie").HeaderText = ""
                .Item("Pozitie").Width = 30

                .Item("Denumire").Width = 300
                .Item("UM").Width = 60
                .Item("Simbol").Width = 80

                .Item("Raport").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Raport").DefaultCellStyle.Format = "#,##0.#0"
                .Item("Raport").Width = 40
                ' Pret is the variant's ValoareEstimata, aliased in the Tip 0 query.
                .Item("Pret").Width = 40
                .Item("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item("Pret").DefaultCellStyle.Format = "#,##0.#0"
            End If
        End With

        Dim myDataGridViewColumn As DataGridViewColumn
        For Each myDataGridViewColumn In dgvResurse.Columns
            myDataGridViewColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        tslblGridResurse.Text = "Lista anexe"

        ' Gives the grid a current row on the visible Denumire column, since the first three
        ' columns are hidden.
        If dgvResurse.CurrentRow Is Nothing And dgvResurse.RowCount > 0 Then
            dgvResurse.CurrentCell = dgvResurse.Rows(0).Cells("Denumire")
        End If
    End Sub
    ''' <summary>
    ''' Loads prices for the item in the current grid row. The hidden Tip cell decides which key
    ''' column to read and which query to run. With no current row it does nothing.
    ''' </summary>
    Private Sub fillPreturiListaAnexe()
        If dgvResurse.CurrentRow Is Nothing Then Return
        Dim textSQLComm As String = ""
        ' Tip is the list's Tip, copied into every row by the list queries. Tip 0 rows have no
        ' price lookup and return.
        Select Case CInt(dgvResurse.CurrentRow.Cells("Tip").Value)
            Case 0
                Return
            Case 1
                ' The cell value is converted implicitly to Long and goes straight into the SQL
                ' text below.
                Dim codMaterial As Long = dgvResurse.CurrentRow.Cells("codMaterial").Value
                ' The schema and key are built once, so later Fill calls map query columns onto
                ' these columns by name.
                If _tblPreturiMaterialeListaAnexe Is Nothing Then
                    _tblPreturiMaterialeListaAnexe = New DataTable()

                    _tblPreturiMaterialeListaAnexe.Columns.Add("codMaterial", System.Type.GetType("System.Int64"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("codMaterialOferta", System.Type.GetType("System.Int64"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("codPartener", System.Type.GetType("System.Int64"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("codPretMaterialOferta", System.Type.GetType("System.Int64"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("Denumire", System.Type.GetType("System.String"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("UM", System.Type.GetType("System.String"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("Pret", System.Type.GetType("System.Decimal"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("Moneda", System.Type.GetType("System.String"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("Furnizor", System.Type.GetType("System.String"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("Data", System.Type.GetType("System.DateTime"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("Raport", System.Type.GetType("System.Decimal"))
                    _tblPreturiMaterialeListaAnexe.Columns.Add("IndexPretReferinta", System.Type.GetType("System.Int64"))

                    ' The key is codMaterialOferta alone, and the table is not cleared between
                    ' calls. When Fill meets a key that is already present, it updates that row
                    ' instead of adding one, so rows from earlier materials stay in the table. The
                    ' reference rows all use key 0, so only the most recently filled reference row
                    ' is kept.
                    _tblPreturiMaterialeListaAnexe.PrimaryKey = New DataColumn() {_tblPreturiMaterialeListaAnexe.Columns("codMaterialOferta")}
                End If

                ' The first SELECT lists each supplier offer linked to the material. Only price
                ' rows whose Data equals that offer's latest Data are included, so an offer priced
                ' on two dates yields just the later row. The second SELECT adds one
                ' reference-price row with zero keys and Raport 1.0, for the reference index named
                ' in Versiune.
                textSQLComm = "SELECT " & codMaterial & " AS codMaterial, MO.codMaterialOferta, MO.codPartener,PMO.codPretMaterialOferta, " & vbCrLf & _
                              "   MO.Denumire, MO.UM, P.Denumire AS Furnizor , Data, Pret, Moneda, IndexPretReferinta, Raport" & vbCrLf & _
                              "FROM Link_MaterialTehnologic_MaterialOferta LMTMO INNER JOIN MaterialOferta MO ON" & vbCrLf & _
                              vbTab & "LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN Parteneri P ON" & vbCrLf & _
                              vbTab & "MO.codPartener = P.codPartener INNER JOIN PretMaterialOferta PMO ON " & vbCrLf & _
                              vbTab & "Mo.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
                              "WHERE LMTMO.codMaterial = " & codMaterial & " AND" & vbCrLf & _
                              vbTab & "PMO.Data = (" & vbCrLf & _
                              vbTab & vbTab & "SELECT MAX(Data) AS Data" & vbCrLf & _
                              vbTab & vbTab & "FROM PretMaterialOferta" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbCrLf & _
                              vbTab & vbTab & "WHERE codMaterialOferta = LMTMO.codMaterialOferta" & vbTab & vbCrLf & _
                              ")" & vbCrLf & _
                              "UNION ALL " & vbCrLf & _
                              "SELECT " & codMaterial & " AS codMaterial,0 AS codMaterialOferta, 0 AS codPartener, 0 AS codPretMaterialOferta, " & vbCrLf & _
                              "   MT.Denumire, MT.UM, 'Pret de referinta' AS Furnizor, IR.DataPretReferinta AS Data, PMT.Pret, PMT.Moneda, PMT.IndexPretReferinta, 1.0 AS Raport" & vbCrLf & _
                              "FROM MaterialTehnologic MT INNER JOIN PretMaterialTehnologic PMT ON MT.codMaterial = PMT.codMaterial INNER JOIN IndexReferinta IR " & vbCrLf & _
                              "   ON PMT.IndexPretReferinta = IR.IndexPretReferinta" & vbCrLf & _
                              "WHERE PMT.IndexPretReferinta = (SELECT PrefixPretRef FROM Versiune) AND MT.codMaterial = " & codMaterial

                ' This branch has no Try, so a query error goes to the caller rather than to a
                ' message box.
                Dim _SqlDataAdapter As New SqlClient.SqlDataAdapter(textSQLComm, utilDB.dataBaseConnectionString)
                _SqlDataAdapter.Fill(_tblPreturiMaterialeListaAnexe)

            Case 2
                Dim codManopera As Long = dgvResurse.CurrentRow.Cells("codManopera").Value
                textSQLComm = "SELECT codPretManopera, Data, Pret, Moneda " & vbCrLf & _
                              "FROM PretManopera " & vbCrLf & _
                              "WHERE codManopera = " & codManopera
            Case 3
                Dim codUtilaj As Long = dgvResurse.CurrentRow.Cells("codUtilaj").Value
                ' Reference prices come from PretUtilaj, with zero partner and offer keys.
                ' Supplier offer prices for every date are then appended by UNION ALL, and the two
                ' SELECT lists must keep the same column order.
                textSQLComm = "SELECT codUtilaj, codPretUtilaj, Data, Pret, Moneda, IndexPretReferinta, 'Pret de referinta' AS Furnizor, 0 AS codPartener, 0 AS codPretUtilajOferta" & vbCrLf & _
                              "FROM PretUtilaj " & vbCrLf & _
                              "WHERE codUtilaj = " & codUtilaj & vbCrLf & _
                              "UNION ALL" & vbCrLf & _
                              "SELECT     Link_Utilaj_UtilajOferta.codUtilaj, 0 AS codPretUtilaj, PretUtilajOferta.Data, PretUtilajOferta.Pret, PretUtilajOferta.Moneda, 0 AS IndexPretReferinta, " & vbCrLf & _
                              "                      Parteneri.Denumire AS Furnizor, Parteneri.codPartener, PretUtilajOferta.codPretUtilajOferta" & vbCrLf & _
                              "FROM         PretUtilajOferta INNER JOIN" & vbCrLf & _
                              "                      UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf & _
                              "                      Parteneri ON UtilajOferta.codPartener = Parteneri.codPartener INNER JOIN" & vbCrLf & _
                              "                      Link_Utilaj_UtilajOferta ON UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta" & vbCrLf & _
                              "WHERE     (Link_Utilaj_UtilajOferta.codUtilaj = " & codUtilaj & ")"

                ' Unlike the material prices, this table is cleared on every call, so it holds
                ' only the current equipment's prices.
                If _tblPreturiUtilajeListaAnexe Is Nothing Then _tblPreturiUtilajeListaAnexe = New DataTable
                _tblPreturiUtilajeListaAnexe.Clear()
                Try
                    Dim _SqlDataAdapter As New SqlClient.SqlDataAdapter(textSQLComm, utilDB.dataBaseConnectionString)
                    _SqlDataAdapter.Fill(_tblPreturiUtilajeListaAnexe)
                    ' Sorting the view by Data DESC puts the newest price first, whether it is a
                    ' reference price or an offer price.
                    _tblPreturiUtilajeListaAnexe.DefaultView.Sort = "Data DESC"
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Case 4
                ' Reads the codTransport cell, a column produced by the Tip 4 list query.
                Dim codTransport As Long = dgvResurse.CurrentRow.Cells("codTransport").Value
                textSQLComm = "SELECT codPretTransport, Data, Pret, Moneda " & vbCrLf & _
                              "FROM PretTransport " & vbCrLf & _
                              "WHERE codTransport = " & codTransport

                Try
                    Dim _SqlDataAdapter As New SqlClient.SqlDataAdapter(textSQLComm, utilDB.dataBaseConnectionString)
                    _SqlDataAdapter.Fill(_tblPreturiMaterialeListaAnexe)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
        End Select

    End Sub

End Class
