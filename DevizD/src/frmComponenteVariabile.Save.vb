' Manages tabs of dated values, such as CursEuro, IndiceCAEN, IndiceTotal and PretCarburant, each
' pairing a grid table with a tree of year and month nodes. fillTreeData builds a tab's tree from
' its database table, and PanDateTimePicker1_ReturnData adds a node for a newly picked date
' through addNodInTree. setFilter narrows the grid's view to the selected year or month, using the
' An and codNodLuna columns that propagareSchimbData derives from Data. Save dispatches by tab to
' a routine that walks row states and sends INSERT, UPDATE or DELETE commands, and
' acceptaModificarileFara then accepts the written rows while skipped or failed ones stay pending.
Option Compare Text
Option Strict Off
Option Explicit On
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

#Region "private definitions"

#End Region

#Region "PanDateTimePicker"


    ''' <summary>
    ''' Runs when the picker returns a date, branching on the selected tab. Each branch first checks
    ''' that the tab has no entry for that date, then commits the picker and adds the tree node. On
    ''' a duplicate it warns and calls Arata on the picker again, so the user can pick another date.
    ''' </summary>
    Private Sub PanDateTimePicker1_ReturnData(ByVal Data As Date) Handles PanDateTimePicker1.ReturnData
        Select Case TabControl1.SelectedTab.Name
            Case tpCursEuro.Name
                If Not existaCursLaData() Then
                    PanDateTimePicker1.Commit()
                    addNodInTree(trvCursEuro, PanDateTimePicker1.Value)
                Else
                    MessageBox.Show("Exista deja un curs la aceasta data", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    PanDateTimePicker1.Arata()
                End If


            ' The CAEN tab checks the tree by month and hands over to adaugareSetNouIndici,
            ' without committing the picker or adding a node here.
            Case tpICAEN.Name
                If Not existaLunaInTree() Then
                    adaugareSetNouIndici()

                Else
                    MessageBox.Show("Exista deja indici la aceasta data", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    PanDateTimePicker1.Arata()
                End If


            Case tpITPC.Name

                If Not existaITPCLaData() Then
                    PanDateTimePicker1.Commit()
                    addNodInTree(trvITPC, PanDateTimePicker1.Value)

                Else
                    MessageBox.Show("Exista deja indici la aceasta data", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    PanDateTimePicker1.Arata()
                End If

            Case tpPretCarburant.Name
                If Not existaPretCarburantLaData() Then
                    PanDateTimePicker1.Commit()
                    addNodInTree(trvPretCarburant, PanDateTimePicker1.Value)
                Else
                    MessageBox.Show("Exista deja pret carburant la aceasta data", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    PanDateTimePicker1.Arata()
                End If

            Case tpPretEnergie.Name
                If Not existaPretEnergieLaData() Then
                    PanDateTimePicker1.Commit()
                    addNodInTree(trvPretEnergie, PanDateTimePicker1.Value)
                Else
                    MessageBox.Show("Exista deja pret energie la aceasta data", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    PanDateTimePicker1.Arata()
                End If

            Case tpSalariuMediu.Name
                If Not existaSalariuMediuLaData() Then
                    PanDateTimePicker1.Commit()
                    addNodInTree(trvSalariuMediu, PanDateTimePicker1.Value)
                Else
                    MessageBox.Show("Exista deja salariu mediu la aceasta data", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    PanDateTimePicker1.Arata()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Adds the year node and then the month node for a date to the tree's bound table, each only
    ''' if no row already has that codNod, then selects the month node. A year node's parent is the
    ''' codNod of the row whose codParinte equals codParinteTop, which is the root row that
    ''' fillTreeData builds with parent -1 and code 0.
    ''' </summary>
    Private Shared Sub addNodInTree(ByRef trv As dataSourceTreeView, data As Date)
        Dim codNod As Int64 = PanDateTimePicker.TreeInfo.getcodLuna(data.Year, data.Month)
        Dim dvwTree As DSDate.TreeViewSourceDataTable = trv.DataSource
        ' The (0) index throws if the table has no root row, so the tree must be filled before a
        ' node is added.
        Dim i As Int64 = dvwTree.Select("codParinte = " & trv.codParinteTop)(0)("codNod")

        ' Year nodes use the year itself as codNod, e.g. 2024, matching the YEAR(Data) codes that
        ' fillTreeData loads.
        If dvwTree.Select("codNod = " & data.Year).Length = 0 Then
            dvwTree.AddTreeViewSourceRow(data.Year, i, data.Year, data.Year,
                                                                           "Black", 0, 0, False, 0, String.Empty, False, 0,
                                                                           False, False, 0, String.Empty, 0, 0, 0, False, "",
                                                                           Today, Today, Today, False, 0)
        End If
        ' The month row is parented to the year code and named with DataRomaneasca.numeLuna.
        If dvwTree.Select("codNod = " & codNod).Length = 0 Then
            Dim numeLuna = DataRomaneasca.numeLuna(data.Month)
            dvwTree.AddTreeViewSourceRow(codNod, data.Year, numeLuna, data.Month,
                                                                           "Black", 0, 0, False, 0, String.Empty, False, 0,
                                                                           False, False, 0, String.Empty, 0, 0, 0, False, "",
                                                                           Today, Today, Today, False, 0)
        End If

        ' The month node is selected even when both rows already existed.
        trv.selectNod(codNod, False)

    End Sub

    ''' <summary>
    ''' Rebuilds dt as a three-level tree from numeTabelSursa by filling three queries one after
    ''' another into the same table: one root row, one row per distinct year of Data, and one row
    ''' per distinct year-month. For example, a row dated 15 March 2023 yields year node 2023 under
    ''' root 0 and month node 202303 under 2023. The table name is concatenated into the SQL text.
    ''' </summary>
    Private Shared Sub fillTreeData(ByRef trv As dataSourceTreeView, numeTabelSursa As String, ByRef dt As DSDate.TreeViewSourceDataTable)
        Dim sqlDA As SqlDataAdapter
        Dim commandText As String = String.Empty
        Dim nodYear As DataSourceTreeNode
        ' Fill appends rows, so clearing first keeps rows from an earlier fill from being
        ' duplicated.
        dt.Rows.Clear()
        ' The adapter starts with empty command text; each query is set on its SelectCommand
        ' before its Fill.
        sqlDA = New SqlDataAdapter(commandText, utilDB.dataBaseConnectionString)

        commandText = "SELECT     '0' AS codNod, '-1' AS codParinte, 'Data' AS Denumire, 'Data' AS ToolTip, 'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, " & vbCrLf &
                "                      'True' AS Expanded"

        sqlDA.SelectCommand.CommandText = commandText
        sqlDA.Fill(dt)

        commandText = "SELECT     YEAR(Data) AS codNod, CAST(0 AS Varchar) AS codParinte, CAST(YEAR(Data) AS Varchar) AS Denumire, CAST(YEAR(Data) AS Varchar) AS ToolTip, " & vbCrLf &
                      "                      'Black' AS CuloareFont, 0 AS ImageIndex, 0 AS SelectedImageIndex, 'True' AS Expanded" & vbCrLf &
                       "FROM         " & numeTabelSursa & vbCrLf &
"GROUP BY YEAR(Data)" & vbCrLf &
"ORDER BY codNod DESC"

        sqlDA.SelectCommand.CommandText = commandText
        sqlDA.Fill(dt)


        commandText = "SELECT     (YEAR(Data)) * 100 + MONTH(Data) AS codNod, YEAR(Data) AS codParinte, MONTH(Data) AS Denumire, MONTH(Data) AS ToolTip, 'Black' AS CuloareFont, " &
                                         "0 AS ImageIndex, 0 AS SelectedImageIndex, 'False' AS Expanded" & vbCrLf
        ' For IndiceCAEN the month rows also carry PrefixData as TipColectie and are grouped by
        ' it, so a month with several PrefixData values yields several rows with the same codNod.
        If numeTabelSursa = "IndiceCAEN" Then
            commandText += ", PrefixData AS TipColectie" & vbCrLf
        End If
        commandText += "FROM         " & numeTabelSursa & vbCrLf &
                     "GROUP BY (YEAR(Data)) * 100 + MONTH(Data), MONTH(Data), YEAR(Data)" & vbCrLf
        If numeTabelSursa = "IndiceCAEN" Then
            commandText += ", PrefixData" & vbCrLf

        End If
        commandText += "ORDER BY codNod DESC"

        sqlDA.SelectCommand.CommandText = commandText
        sqlDA.Fill(dt)


        sqlDA.Dispose()
        ' Only month rows have a year as their parent, so codParinte > 2000 selects them, since
        ' the root has -1 and years have 0. Their Denumire, loaded as the month number, becomes
        ' the month name built from ToolTip; for example, 3 becomes numeLuna(3).
        For Each row As DSDate.TreeViewSourceRow In dt

            If CInt(row.codParinte) > 2000 Then
                row.Denumire = DataRomaneasca.numeLuna(CInt(row.ToolTip))
            End If
        Next


        ' -1 matches the root row's codParinte, which is the value addNodInTree looks up.
        trv.codParinteTop = -1
        trv.DataSource = dt
        ' Nodes(0) needs the root row, and the first query always supplies it.
        trv.Nodes(0).Expand()

        ' Only the current and previous years are expanded; getNod returns Nothing when that year
        ' has no data, hence the checks.
        nodYear = trv.getNod(Now.Year)
        If Not IsNothing(nodYear) Then
            nodYear.Expand()
        End If

        nodYear = trv.getNod(Now.Year - 1)
        If Not IsNothing(nodYear) Then
            nodYear.Expand()
        End If

    End Sub

    ''' <summary>
    ''' Grid overload that works on the DataRow behind the grid row's DataRowView.
    ''' </summary>
    Private Shared Sub propagareSchimbData(ByRef dgvr As DataGridViewRow)
        Dim dr As DataRow = DirectCast(dgvr.DataBoundItem, DataRowView).Row
        propagareSchimbData(dr)
    End Sub

    ''' <summary>
    ''' Keeps An and codNodLuna in step with Data, since setFilter filters the grid on those
    ''' columns. An Unchanged row is first marked Modified so the save routines send an UPDATE for
    ''' it; SetModified is only allowed on an Unchanged row, hence the check. For Data 2023-03-15,
    ''' An becomes 2023 and codNodLuna gets getcodLuna(2023, 3).
    ''' </summary>
    Private Shared Sub propagareSchimbData(ByRef dr As DataRow)
        If dr.RowState = DataRowState.Unchanged Then
            dr.AcceptChanges()
            dr.SetModified()
        End If
        Dim dataIns As Date = dr("Data")
        dr("An") = dataIns.Year
        dr("codNodLuna") = PanDateTimePicker.TreeInfo.getcodLuna(dataIns.Year, dataIns.Month)
    End Sub

    ''' <summary>
    ''' Runs one non-query with the given parameters, inside trn when one is passed. It opens conn
    ''' only if it was closed and closes only what it opened. A caller holding an open connection
    ''' with a transaction, as saveITPC does, keeps it open across calls, while a caller passing a
    ''' fresh connection gets it opened and closed for each command.
    ''' </summary>
    Private Shared Sub executaComanda(commandText As String, conn As SqlConnection, trn As SqlTransaction, ParamArray parametri() As SqlParameter)
        Using cmd As New SqlCommand(commandText, conn, trn)
            cmd.Parameters.AddRange(parametri)
            Dim deschisa As Boolean = (conn.State = ConnectionState.Open)
            If Not deschisa Then conn.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Not deschisa Then conn.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Maps the tree level to a RowFilter. The root shows every row, a year node filters An to its
    ''' codNod (e.g. "An = 2023"), and a month node filters codNodLuna to its codNod. No selection
    ''' also clears the filter, while a level above 2 leaves the filter as it was.
    ''' </summary>
    Private Shared Sub setFilter(ByRef trv As dataSourceTreeView, ByRef dvwGrid As DataView)
        'filtreaza gridul dupa anul respectiv
        If IsNothing(trv.SelectedNode) = False Then

            Select Case trv.SelectedNode.Level
                Case 0
                    dvwGrid.RowFilter = ""
                Case 1
                    dvwGrid.RowFilter = "An = " & trv.SelectedDataSourceNode.codNod
                Case 2
                    dvwGrid.RowFilter = "codNodLuna = " & trv.SelectedDataSourceNode.codNod
            End Select
        Else
            dvwGrid.RowFilter = ""
        End If

    End Sub

#End Region

#Region "butoane"

    ''' <summary>
    ''' Does nothing when the tab is not marked Modificat; otherwise it shows the wait cursor and
    ''' runs the save routine matching the tab's name. Each routine decides for itself whether
    ''' Modificat is cleared.
    ''' </summary>
    Private Sub Save(tabPage As TabPageFilled)

        If tabPage.Modificat Then
            Me.Cursor = Cursors.WaitCursor
            Select Case tabPage.Name
                Case tpCursEuro.Name
                    saveCursEuro()
                Case tpICAEN.Name
                    saveICAEN()
                Case tpITPC.Name
                    saveITPC()
                Case tpPretCarburant.Name
                    savePretCarburant()
                Case tpPretEnergie.Name
                    savePretEnergie()
                Case tpSalariuMediu.Name
                    saveSalariuMediu()
                Case tpSetCoeficienti.Name
                    saveSetCoeficienti()
            End Select
            Me.Cursor = Cursors.Default
        End If


    End Sub

    ''' <summary>
    ''' Accepts the changes of every row of the table except the given ones, which stay pending
    ''' (Added, Modified or Deleted) for the next save.
    ''' </summary>
    Private Shared Sub acceptaModificarileFara(ByVal tabel As DataTable, ByVal randuriRamase As List(Of DataRow))
        ' A deleted row leaves the table when its change is accepted, so the rows are copied first.
        Dim randuri(tabel.Rows.Count - 1) As DataRow
        tabel.Rows.CopyTo(randuri, 0)
        For Each r As DataRow In randuri
            ' Contains compares DataRow references. With an empty list every row is accepted, and
            ' an accepted Deleted row is removed from the table.
            If Not randuriRamase.Contains(r) Then r.AcceptChanges()
        Next
    End Sub

    ''' <summary>
    ''' Writes CursEuro rows by state through executaComanda, which opens and closes this one
    ''' connection for each command. There is no transaction, so an exception leaves the method
    ''' before any change is accepted, and every row keeps its pending state.
    ''' </summary>
    Private Sub saveCursEuro()

        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim commandText As String
        Dim rwSarite As New List(Of DataRow)

        For Each r As DataRow In _dtCursEuro.Rows
            Select Case r.RowState
                Case DataRowState.Added
                    ' With Option Strict Off, a non-zero Length counts as True. An empty or DBNull
                    ' cell gives length 0, so that row is not inserted; it stays Added, so a later
                    ' save inserts it.
                    If r.Item("CursEuro").ToString.Length Then
                        commandText = _
                            "INSERT INTO CursEuro (Data, CursEuro)  VALUES (@Data, @CursEuro)"

                        ' The cell text passes through FormatareNumar and then CDec, which throws
                        ' if the result is not numeric.
                        executaComanda(commandText, conn, Nothing, _
                            New SqlParameter("@Data", r.Item("Data")), _
                            New SqlParameter("@CursEuro", CDec(FormatareNumar(r.Item("CursEuro").ToString))))
                    Else
                        rwSarite.Add(r)
                    End If

                ' Updated and deleted rows are found by their original date compared by calendar
                ' day, so the time part of either value does not matter; the UPDATE also moves the
                ' row to its new date.
                Case DataRowState.Modified
                    commandText = _
                        "Update CursEuro SET CursEuro.CursEuro = @CursEuro, " & _
                             "Data = @Data" & _
                             " WHERE DATEDIFF(day,data,@DataVeche)=0"

                    executaComanda(commandText, conn, Nothing, _
                        New SqlParameter("@CursEuro", CDec(FormatareNumar(r.Item("CursEuro").ToString))), _
                        New SqlParameter("@Data", r.Item("Data", DataRowVersion.Current)), _
                        New SqlParameter("@DataVeche", r.Item("Data", DataRowVersion.Original)))
                Case DataRowState.Deleted
                    commandText = "DELETE FROM CursEuro" & _
                                  " WHERE DATEDIFF(day,data,@DataVeche)=0"
                    executaComanda(commandText, conn, Nothing, _
                        New SqlParameter("@DataVeche", r.Item("Data", DataRowVersion.Original)))

            End Select
        Next

        ' Rows skipped for an empty value stay Added, yet Modificat is still cleared.
        acceptaModificarileFara(_dtCursEuro, rwSarite)
        tpCursEuro.Modificat = False

    End Sub

    ''' <summary>
    ''' Saves the CAEN index rows, each command on its own connection. An error on an insert or
    ''' update is shown and that row is kept pending. Afterwards the price data for each date in
    ''' _listaDatePreturiDeSters is deleted, the list is cleared and the other rows are accepted.
    ''' </summary>
    Private Sub saveICAEN()
        Dim commandText As String
        Dim randuriEsuate As New List(Of DataRow)
        For Each dr As DataRow In _dtGridCAEN.Rows
            Select Case dr.RowState
                Case DataRowState.Added
                    ' An Added row with an empty value is not put in randuriEsuate, so
                    ' acceptaModificarileFara marks it Unchanged and no later save inserts it.
                    If dr.Item(_denValoare).ToString.Length Then
                        Dim cmd As SqlCommand = utilDB.createSProcCommand("addIndiceCAEN")
                        ' The new codIndice comes from clsGetCod.getCodMax, and SalvareCod runs
                        ' after the connection opens but before the procedure executes.
                        cmd.Parameters.Add("@codIndice", SqlDbType.BigInt).Value = New clsGetCod("IndiceCAEN", "codIndice").getCodMax
                        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = dr.Item("Data")
                        cmd.Parameters.Add("@Valoare", SqlDbType.Decimal).Value = dr.Item(_denValoare)
                        cmd.Parameters.Add("@codCAEN", SqlDbType.Int).Value = dr.Item("codCAEN")
                        Try
                            cmd.Connection.Open()
                            clsGetCod.SalvareCod()
                            ' The scalar the procedure returns is written back as the row's
                            ' codIndice, which later updates and deletes match on.
                            dr.Item("codIndice") = CLng(cmd.ExecuteScalar)

                        Catch ex As Exception
                            MsgBox(ex.Message)
                            randuriEsuate.Add(dr)
                        Finally
                            cmd.Connection.Close()
                        End Try
                    End If

                Case DataRowState.Modified

                    commandText = "UPDATE IndiceCAEN SET Data=@Data,  Valoare=@Valoare, codCAEN=@codCAEN" &
                       vbCrLf & " WHERE codIndice=@codIndice"

                    Try
                        executaComanda(commandText, New SqlConnection(utilDB.dataBaseConnectionString), Nothing,
                            New SqlParameter("@Data", SqlDbType.DateTime) With {.Value = dr.Item("Data")},
                            New SqlParameter("@Valoare", SqlDbType.Decimal) With {.Value = dr.Item(_denValoare)},
                            New SqlParameter("@codCAEN", SqlDbType.Int) With {.Value = dr.Item("codCAEN")},
                            New SqlParameter("@codIndice", SqlDbType.BigInt) With {.Value = dr.Item("codIndice")})
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        ' After an update error, the row stays pending and the remaining rows
                        ' are still processed.
                        randuriEsuate.Add(dr)
                    End Try


                Case DataRowState.Deleted
                    commandText = "DELETE FROM IndiceCAEN WHERE codIndice=@codIndice"
                    ' Deletes run outside any Try, so a failure here leaves the method before the
                    ' price cleanup and before any row is accepted.
                    executaComanda(commandText, New SqlConnection(utilDB.dataBaseConnectionString), Nothing,
                        New SqlParameter("@codIndice", SqlDbType.BigInt) With {.Value = dr.Item("codIndice", DataRowVersion.Original)})
            End Select
        Next
e1:
        ' A single command with a single @Data parameter is reused, with its value and text
        ' changed for each date; its timeout is set equal to the connection timeout.
        Dim cmd1 As New SqlCommand("", New SqlConnection(utilDB.dataBaseConnectionString))
        cmd1.CommandTimeout = cmd1.Connection.ConnectionTimeout
        cmd1.Connection.Open()
        Try
        cmd1.Parameters.AddWithValue("@Data", Nothing)
        With cmd1
            For Each dat As Date In _listaDatePreturiDeSters
                .Parameters("@Data").Value = dat
                ' Rows in the four price tables are reached through the IndexReferinta row for
                ' that date. They are therefore deleted first and IndexReferinta last, because
                ' deleting IndexReferinta first would leave the joins nothing to match.
                .CommandText = "DELETE FROM PretMaterialTehnologic" & vbCrLf & _
                                "FROM         IndexReferinta INNER JOIN" & vbCrLf & _
                                "                      PretMaterialTehnologic ON IndexReferinta.IndexPretReferinta = PretMaterialTehnologic.IndexPretReferinta" & vbCrLf & _
                                            "WHERE     (IndexReferinta.DataPretReferinta = @Data)"

                .ExecuteNonQuery()
                .CommandText = "DELETE FROM PretManopera" & vbCrLf & _
                               "FROM         IndexReferinta INNER JOIN" & vbCrLf & _
                                            "                      PretManopera ON IndexReferinta.IndexPretReferinta = PretManopera.IndexPretReferinta" & vbCrLf & _
                           "WHERE     (IndexReferinta.DataPretReferinta = @Data)"
                .ExecuteNonQuery()
                .CommandText = "DELETE FROM PretUtilaj" & vbCrLf & _
                           "FROM         IndexReferinta INNER JOIN" & vbCrLf & _
                           "                      PretUtilaj ON IndexReferinta.IndexPretReferinta = PretUtilaj.IndexPretReferinta" & vbCrLf & _
                       "WHERE     (IndexReferinta.DataPretReferinta = @Data)"
                .ExecuteNonQuery()
                .CommandText = "DELETE FROM PretTransport" & vbCrLf & _
                           "FROM         IndexReferinta INNER JOIN" & vbCrLf & _
                           "                      PretTransport ON IndexReferinta.IndexPretReferinta = PretTransport.IndexPretReferinta" & vbCrLf & _
                       "WHERE     (IndexReferinta.DataPretReferinta = @Data)"
                .ExecuteNonQuery()

                .CommandText = "DELETE FROM IndexReferinta" & vbCrLf & _
                           "WHERE     (DataPretReferinta = @Data)"
                .ExecuteNonQuery()
            Next
        End With
        Finally
            cmd1.Connection.Close()
        End Try
        ' The list is cleared only after every date has been processed; an exception leaves it
        ' intact for the next save.
        _listaDatePreturiDeSters.Clear()
        acceptaModificarileFara(_dtGridCAEN, randuriEsuate)
        ' Modificat stays set while any row failed, so the next Save runs this routine again.
        If randuriEsuate.Count = 0 Then tpICAEN.Modificat = False
    End Sub

    ''' <summary>
    ''' Saves the IndiceTotal rows on one connection inside one transaction, passing conn and trn to
    ''' clsGetCod and to every command. On any error everything is rolled back, the message is shown
    ''' and the method returns before accepting rows, so all changes stay pending and Modificat
    ''' stays set.
    ''' </summary>
    Private Sub saveITPC()
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim trn As SqlTransaction = conn.BeginTransaction
        Dim rwSarite As New List(Of DataRow)
        Try
            For Each r As DataRow In _dtITPC.Rows
                Select Case r.RowState
                    Case DataRowState.Added
                        ' All three values must be non-empty; otherwise the row is skipped and
                        ' stays Added.
                        If r.Item(_denValoare).ToString.Length AndAlso r.Item("ValoareCarburant").ToString.Length AndAlso r.Item("ValoareEnergie").ToString.Length Then

                            Dim cmdIns As SqlCommand = utilDB.createSProcCommand("addIndiceTotal", conn)
                            cmdIns.Transaction = trn
                            cmdIns.Parameters.AddWithValue("@codIndiceTotal", New clsGetCod("IndiceTotal", "codIndiceTotal", conn, trn).getCodMax)
                            cmdIns.Parameters.AddWithValue("@Data", r.Item("Data"))
                            cmdIns.Parameters.AddWithValue("@Valoare", CDec(FormatareNumar(r.Item(_denValoare).ToString)))
                            cmdIns.Parameters.AddWithValue("@ValoareCarburant", CDec(FormatareNumar(r.Item("ValoareCarburant").ToString)))
                            cmdIns.Parameters.AddWithValue("@ValoareEnergie", CDec(FormatareNumar(r.Item("ValoareEnergie").ToString)))
                            'pentru a prelua imediat codul trebuie sa scriu valoare returnata trebuie pusa intr-un output

                            r("codIndiceTotal") = cmdIns.ExecuteScalar

                        Else
                            rwSarite.Add(r)
                        End If
                    Case DataRowState.Modified
                        Dim commandText As String = _
                        "UPDATE IndiceTotal SET Data=@Data, Valoare=@Valoare" & _
                        ", ValoareCarburant=@ValoareCarburant" & _
                        ", ValoareEnergie=@ValoareEnergie WHERE codIndiceTotal=@codIndiceTotal"

                        executaComanda(commandText, conn, trn, _
                            New SqlParameter("@Data", r.Item("Data")), _
                            New SqlParameter("@Valoare", CDec(FormatareNumar(r.Item(_denValoare).ToString))), _
                            New SqlParameter("@ValoareCarburant", CDec(FormatareNumar(r.Item("ValoareCarburant").ToString))), _
                            New SqlParameter("@ValoareEnergie", CDec(FormatareNumar(r.Item("ValoareEnergie").ToString))), _
                            New SqlParameter("@codIndiceTotal", r.Item("codIndiceTotal")))

                    Case DataRowState.Deleted
                        Dim commandText As String = "DELETE FROM IndiceTotal" & _
                            " WHERE codIndiceTotal=@codIndiceTotal"
                        executaComanda(commandText, conn, trn, _
                            New SqlParameter("@codIndiceTotal", r.Item("codIndiceTotal", DataRowVersion.Original)))

                End Select
            Next
            ' SalvareCod and the commit run only after every row has been written.
            clsGetCod.SalvareCod()
            trn.Commit()
        Catch ex As Exception
            trn.Rollback()
            MsgBox(ex.Message)
            Return
        Finally
            ' The Finally block still closes the connection when the Catch returns.
            conn.Close()
        End Try
        acceptaModificarileFara(_dtITPC, rwSarite)
        tpITPC.Modificat = False
    End Sub

    ''' <summary>
    ''' Saves PretCarburant rows, each command on a new connection and with no transaction, so an
    ''' exception leaves every row pending.
    ''' </summary>
    Private Sub savePretCarburant()

        Dim commandText As String
        Dim rwSarite As New List(Of DataRow)

        For Each r As DataRow In _dtPretCarburant.Rows
            Select Case r.RowState
                Case DataRowState.Added 'insert in BD
                    If r.Item("Pret").ToString.Length Then
                        commandText = _
                        "INSERT INTO PretCarburant (Data, Pret) " & _
                        "VALUES (@Data, @Pret)"
                        executaComanda(commandText, New SqlConnection(utilDB.dataBaseConnectionString), Nothing, _
                            New SqlParameter("@Data", r.Item("Data")), _
                            New SqlParameter("@Pret", CDec(FormatareNumar(r.Item("Pret").ToString))))
                    Else
                        rwSarite.Add(r)
                    End If
                Case DataRowState.Modified 'update in DB
                    ' The UPDATE matches the exact stored Data value, while the DELETE below
                    ' matches any time on the same day.
                    commandText = _
                    "UPDATE PretCarburant SET Pret = @Pret" & _
                        ", Data = @Data" & _
                    " WHERE Data = @DataVeche"
                    executaComanda(commandText, New SqlConnection(utilDB.dataBaseConnectionString), Nothing, _
                        New SqlParameter("@Pret", CDec(FormatareNumar(r.Item("Pret").ToString))), _
                        New SqlParameter("@Data", r.Item("Data", DataRowVersion.Current)), _
                        New SqlParameter("@DataVeche", r.Item("Data", DataRowVersion.Original)))

                Case DataRowState.Deleted
                    commandText = "DELETE FROM PretCarburant" & _
                                  " WHERE DATEDIFF(day,Data,@DataVeche)=0"
                    executaComanda(commandText, New SqlConnection(utilDB.dataBaseConnectionString), Nothing, _
                        New SqlParameter("@DataVeche", r.Item("Data", DataRowVersion.Original)))

            End Select
        Next

        ' As in saveCursEuro, rows with an empty Pret stay Added while Modificat is cleared.
        acceptaModificarileFara(_dtPretCarburant, rwSarite)
        tpPretCarburant.Modificat = False
    End Sub

#End Region

End Class
