' Loads the euro exchange-rate and CAEN index grids, filters them from tree selections, exposes
' the selected grid values, and writes edits to three other tables back to the database. Each fill
' method loads a DataTable with a SqlDataAdapter and binds the grid to a DataView, and tree
' selection then narrows that view through RowFilter. Edits raise the tab page's Modificat flag.
' Each save method walks its table's rows by RowState, sends one SQL statement per changed row,
' and then clears the flag. Option Compare Text makes string comparisons such as column-name
' matches and the Trim = "" test case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form



#Region "Review"


    ''' <summary>
    ''' Writes each pending change in _dtPretEnergie as its own statement. Added rows are inserted,
    ''' and Modified and Deleted rows are matched in PretEnergieElectrica by the calendar day of
    ''' their original Data. Skipped rows are collected so that acceptaModificarileFara can leave
    ''' them out when changes are accepted.
    ''' </summary>
    Private Sub savePretEnergie()
        Dim stradd, strUpd, strDel As String
        Dim rwSarite As New System.Collections.Generic.List(Of DataRow)

        For Each rwPretEnergie As DataRow In _dtPretEnergie.Rows
            Select Case rwPretEnergie.RowState
                Case DataRowState.Added
                    ' A new row with an empty price is not inserted. It stays Added, so a later
                    ' save inserts it.
                    If rwPretEnergie("PretEnergie").ToString.Length = 0 Then
                        rwSarite.Add(rwPretEnergie)
                        Continue For
                    End If

                    ' The price passes through Optim.FormatareNumar and then
                    ' utilDB.VirgulaInPunctDec before it is concatenated into the SQL text as a
                    ' numeric literal.
                    stradd = "INSERT INTO PretEnergieElectrica (Data, PretEnergie) VALUES (" _
                    & Optim.DataInString(rwPretEnergie("Data")) & "," _
                    & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwPretEnergie("PretEnergie").ToString)) & ")"
                    utilDB.executeNonQuery(stradd)

                Case DataRowState.Modified
                    ' Matching on DATEDIFF(day, ...) = 0 against the Original date lets a user
                    ' change a row's date: the stored row for the old day gets the new date. It
                    ' also means the time of day is ignored, and every stored row on that day is
                    ' updated.
                    strUpd = "UPDATE PretEnergieElectrica SET PretEnergie = " & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwPretEnergie("PretEnergie").ToString)) & ", Data = " & Optim.DataInString(rwPretEnergie("Data", DataRowVersion.Current).ToString) & " WHERE DATEDIFF(day,Data," & Optim.DataInString(rwPretEnergie("Data", DataRowVersion.Original).ToString) & ")=0"
                    utilDB.executeNonQuery(strUpd)

                Case DataRowState.Deleted
                    ' Only the Original version can be read from a Deleted DataRow; asking for the
                    ' current value would raise DeletedRowInaccessibleException.
                    strDel = "DELETE FROM PretEnergieElectrica  WHERE DATEDIFF(day,Data," & Optim.DataInString(rwPretEnergie("Data", DataRowVersion.Original).ToString) & ")=0"
                    utilDB.executeNonQuery(strDel)

            End Select
        Next

        acceptaModificarileFara(_dtPretEnergie, rwSarite)
        ' The modified flag is cleared only after every row has been sent and changes accepted.
        tpPretEnergie.Modificat = False
    End Sub

    ''' <summary>
    ''' Uses the same row-state pattern as savePretEnergie, applied to _dtSalariuMediu and the
    ''' SalariuMediu table. Rows are again identified by the day of their original Data.
    ''' </summary>
    Private Sub saveSalariuMediu()
        Dim stradd, strUpd, strDel As String
        Dim rwSarite As New System.Collections.Generic.List(Of DataRow)

        For Each rwSalariuMediu As DataRow In _dtSalariuMediu.Rows
            Select Case rwSalariuMediu.RowState
                Case DataRowState.Added
                    ' A new row with an empty salary is skipped and kept out of acceptance, just
                    ' like an empty energy price.
                    If rwSalariuMediu("Salariu").ToString.Length = 0 Then
                        rwSarite.Add(rwSalariuMediu)
                        Continue For
                    End If
                    stradd = "INSERT INTO SalariuMediu (Data, Salariu)  VALUES (" _
                    & Optim.DataInString(rwSalariuMediu("Data")) & "," _
                    & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSalariuMediu("Salariu").ToString)) & ")"
                    utilDB.executeNonQuery(stradd)

                Case DataRowState.Modified
                    ' The SET clause writes the Current date, while the WHERE clause finds the
                    ' stored row by its Original day.
                    strUpd = "UPDATE SalariuMediu SET Salariu = " & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSalariuMediu("Salariu").ToString)) & ", Data = " & Optim.DataInString(rwSalariuMediu("Data", DataRowVersion.Current)) & " WHERE DATEDIFF(day,Data," & Optim.DataInString(rwSalariuMediu("Data", DataRowVersion.Original)) & ") = 0"
                    utilDB.executeNonQuery(strUpd)

                Case DataRowState.Deleted
                    strDel = "DELETE FROM SalariuMediu WHERE DATEDIFF(day,Data," & Optim.DataInString(rwSalariuMediu("Data", DataRowVersion.Original)) & ") = 0"
                    utilDB.executeNonQuery(strDel)
            End Select

        Next

        acceptaModificarileFara(_dtSalariuMediu, rwSarite)
        tpSalariuMediu.Modificat = False
    End Sub

    ''' <summary>
    ''' Saves coefficient sets by their numeric key codSetCoeficienti rather than by date. For new
    ''' rows the key is generated locally before the insert and then stored back into the row.
    ''' </summary>
    Private Sub saveSetCoeficienti()
        Dim stradd, strUpd, strDel As String
        Dim rwSarite As New System.Collections.Generic.List(Of DataRow)

        For Each rwSetCoeficienti As DataRow In _dtSetCoeficienti.Rows
            Select Case rwSetCoeficienti.RowState
                Case DataRowState.Added
                    ' A new set with a blank or whitespace-only name is skipped. It stays Added,
                    ' so a later save inserts it.
                    If rwSetCoeficienti(_denDenumire).ToString.Trim = "" Then
                        rwSarite.Add(rwSetCoeficienti)
                        Continue For
                    End If
                    ' A key is fetched separately for each inserted row, and the INSERT runs right
                    ' after it, so the next row's getCodMax call sees this row in the table.
                    Dim codSet As Int64 = (New clsGetCod("SetCoeficienti", "codSetCoeficienti")).getCodMax
                    ' The name goes through utilDB.OptimizareStrForSql and is wrapped in single
                    ' quotes. All six Spor columns use the same numeric conversion as the other
                    ' save methods.
                    stradd = " INSERT INTO SetCoeficienti ( codSetCoeficienti, Data, Denumire, SporMaterial, SporManopera, SporUtilaj, SporTRA, SporFraht, SporSantier)  VALUES (" & codSet & "," _
                                  & Optim.DataInString(Optim.getDateValue(rwSetCoeficienti("Data"))) & ",'" _
                                  & utilDB.OptimizareStrForSql(rwSetCoeficienti(_denDenumire).ToString, True) & "'," _
                                  & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporMaterial").ToString)) & "," _
                                  & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporManopera").ToString)) & "," _
                                  & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporUtilaj").ToString)) & "," _
                                  & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporTRA").ToString)) & "," _
                                  & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporFraht").ToString)) & "," _
                                  & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporSantier").ToString)) & ")"
                    utilDB.executeNonQuery(stradd)
                    ' The row receives its new database key, so after acceptance a later update or
                    ' delete of the same row targets the right record.
                    rwSetCoeficienti("codSetCoeficienti") = codSet

                Case DataRowState.Modified
                    ' The WHERE clause reads the current codSetCoeficienti. This works because the
                    ' key is set only on insert and is not meant to be edited.
                    strUpd = " UPDATE SetCoeficienti SET Data=" & Optim.DataInString(Optim.getDateValue(rwSetCoeficienti("Data"))) & "," & _
                    "                           Denumire = '" & utilDB.OptimizareStrForSql(rwSetCoeficienti(_denDenumire).ToString, True) & "'," & _
                    "                           SporMaterial=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporMaterial").ToString)) & "," & _
                    "                           SporManopera=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporManopera").ToString)) & "," & _
                    "                           SporUtilaj=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporUtilaj").ToString)) & "," & _
                    "                           SporTRA=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporTRA").ToString)) & "," & _
                    "                           SporFraht=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporFraht").ToString)) & "," & _
                    "                           SporSantier=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(rwSetCoeficienti("SporSantier").ToString)) & _
                    " WHERE codSetCoeficienti = " & rwSetCoeficienti("codSetCoeficienti").ToString

                    utilDB.executeNonQuery(strUpd)

                Case DataRowState.Deleted
                    ' A deleted row exposes its key only through DataRowVersion.Original.
                    strDel = "DELETE FROM SetCoeficienti WHERE codSetCoeficienti = " & rwSetCoeficienti("codSetCoeficienti", DataRowVersion.Original).ToString
                    utilDB.executeNonQuery(strDel)

            End Select
        Next

        acceptaModificarileFara(_dtSetCoeficienti, rwSarite)
        tpSetCoeficienti.Modificat = False

    End Sub

#End Region


#Region "Interfaces"

#Region "Cursul Euro"
    ''' <summary>
    ''' With no current row this returns CType(Nothing, Date), which is Date.MinValue (1 January
    ''' 0001), so callers should check for that value.
    ''' </summary>
    Public ReadOnly Property DataCursEuro() As Date
        Get
            If Not IsNothing(dgvCursEuro.CurrentRow) Then
                Return CType(dgvCursEuro.CurrentRow.Cells(dgcolDataCursEuro.Name).Value, Date)
            End If
            Return CType(Nothing, Date)
        End Get
    End Property
    ''' <summary>
    ''' Returns -1 when no row is current. CellValidating rejects zero and negative rates, so a
    ''' valid rate can never be confused with -1.
    ''' </summary>
    Public ReadOnly Property ValoareCursEuro() As Decimal
        Get
            If Not IsNothing(dgvCursEuro.CurrentRow) Then
                Return CType(dgvCursEuro.CurrentRow.Cells(dgcolCursEuro.Name).Value, Decimal)
            End If
            Return -1
        End Get
    End Property
#End Region

#Region "Indice C.A.EN."

    ''' <summary>
    ''' Uses the same -1 convention for the value column of the CAEN index grid.
    ''' </summary>
    Public ReadOnly Property ValoareICAEN() As Decimal
        Get
            If Not IsNothing(dgvIndiciCAEN.CurrentRow) Then
                Return CType(dgvIndiciCAEN.CurrentRow.Cells(dgcolValoareCAEN.Name).Value, Decimal)
            End If
            Return -1
        End Get
    End Property

#End Region
#End Region

#Region "Cursul Euro"

    ''' <summary>
    ''' codNodLuna is YEAR*100+MONTH, so a rate dated 15 March 2023 gets 202303 and An = 2023. These
    ''' columns give the DataView numeric year and month keys to filter on.
    ''' </summary>
    Private Sub fillCursEuro()
        Dim strsql As String
        strsql = "SELECT Data, CursEuro AS CursEuro, (YEAR(Data)) * 100 + MONTH(Data) AS codNodLuna, YEAR(Data) AS An " & _
             " FROM CursEuro"

        ' The adapter opens and closes its own connection during Fill and is disposed straight
        ' afterwards. Rows are added to _dtCursEuro rather than replacing it.
        With New SqlClient.SqlDataAdapter(strsql, utilDB.dataBaseConnectionString)
            .Fill(_dtCursEuro)
            .Dispose()
        End With

        ' Turning off auto-generation keeps only the designer columns, such as dgcolDataCursEuro
        ' and dgcolCursEuro, whose names the handlers below use.
        dgvCursEuro.AutoGenerateColumns = False
        dgvCursEuro.DataSource = _dvwCursEuro

        utilControale.SetColumnWidth(dgvCursEuro, String.Empty)
    End Sub

    Private Function existaCursLaData() As Boolean
        ' This is an exact Data match on the table, so a stored date that carries a time of day
        ' will not match a picker value at midnight.
        Return _dtCursEuro.Select("Data = " & Optim.DataInString(PanDateTimePicker1.Value)).Length <> 0
    End Function


    ''' <summary>
    ''' Any column change in the rate table marks the page as modified, so Save knows it has pending
    ''' work.
    ''' </summary>
    Private Sub _dtCursEuro_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtCursEuro.ColumnChanged
        tpCursEuro.Modificat = True
    End Sub

    Private Sub trvCursEuro_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvCursEuro.AfterSelect
        setFilter(trvCursEuro, _dvwCursEuro)
    End Sub

    ''' <summary>
    ''' Acts only when the form was opened with DialogResultOnDoubleClick = Retry. EndEdit commits
    ''' the cell being edited before Save reads the table. Setting DialogResult then closes a
    ''' modally shown form with Retry.
    ''' </summary>
    Private Sub dgvCursEuro_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCursEuro.DoubleClick
        If Not IsNothing(dgvCursEuro.CurrentRow) Then
            If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry Then
                dgvCursEuro.EndEdit()

                Me.Save(tpCursEuro)
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the right-click behaviour first, then positions the date picker at the mouse
    ''' coordinates inside the grid.
    ''' </summary>
    Private Sub dgvCursEuro_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCursEuro.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
        pozitionareDtp(e.X, e.Y, dgvCursEuro)

    End Sub

    Private Sub dgvCursEuro_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCursEuro.CellContentClick

        Dim strColName As String
        Dim dtValue As Date
        strColName = dgvCursEuro.Columns(e.ColumnIndex).Name
        If strColName = dgcolDataCursEuro.Name Then
            ' If parsing fails, TryParse sets dtValue to Date.MinValue, so the picker opens at
            ' that date.
            Date.TryParse(dgvCursEuro.CurrentCell.Value.ToString, dtValue)
            PanDateTimePicker1.Arata(dtValue, dgvCursEuro, dgvCursEuro.CurrentCell)

        End If
    End Sub


    ''' <summary>
    ''' Only the rate column is checked. Any result other than ALL_GOOD shows a message and calls
    ''' CancelEdit, which puts back the cell's previous value; e.Cancel is not set, so focus is free
    ''' to leave the cell.
    ''' </summary>
    Private Sub dgvCursEuro_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCursEuro.CellValidating
        Dim strColName As String
        strColName = dgvCursEuro.Columns(e.ColumnIndex).Name

        If strColName = dgcolCursEuro.Name Then

            Select Case Validare.isDecimal(e.FormattedValue.ToString)
                Case Validare.RaspunsNumeric.ALL_GOOD
                Case Validare.RaspunsNumeric.Less0, Validare.RaspunsNumeric.LessEq0
                    MessageBox.Show("Introduceti un numar pozitiv", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    dgvCursEuro.CancelEdit()
                Case Validare.RaspunsNumeric.NotNumeric
                    MessageBox.Show("Introduceti un numar in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    dgvCursEuro.CancelEdit()
                Case Validare.RaspunsNumeric.Null
                    MessageBox.Show("Introduceti un numar", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    dgvCursEuro.CancelEdit()
            End Select

        End If

    End Sub

    ''' <summary>
    ''' After a date cell is committed, the new date is propagated to the row, and a node for that
    ''' date is added to trvCursEuro so the tree can filter to it.
    ''' </summary>
    Private Sub dgvCursEuro_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCursEuro.CellEndEdit
        If e.ColumnIndex = dgcolDataCursEuro.Index Then
            Dim newDate As Date = dgvCursEuro.Rows(e.RowIndex).Cells(dgcolDataCursEuro.Name).Value
            propagareSchimbData(dgvCursEuro.Rows(e.RowIndex))
            addNodInTree(trvCursEuro, newDate)
        End If
    End Sub

#End Region

#Region "Indice CAEN"




    ''' <summary>
    ''' Turns the selected tree node into a date. The root or no selection gives Now. A year node
    ''' builds 1 January of codNod. A month node builds day 1 with codParinte as the year and
    ''' ToolTip as the month, so codParinte 2023 with ToolTip 3 gives 1 March 2023. Deeper levels
    ''' match no Case and return Date.MinValue.
    ''' </summary>
    Private Shared ReadOnly Property DataSelectataTree(ByVal tree As dataSourceTreeView) As Date
        Get

            If Not IsNothing(tree.SelectedNode) Then
                Select Case tree.SelectedNode.Level
                    Case 0
                        Return Date.Now
                    Case 1
                        Return New Date(tree.SelectedDataSourceNode.DataSource.codNod, 1, 1)
                    Case 2
                        Return New Date(tree.SelectedDataSourceNode.DataSource.codParinte, tree.SelectedDataSourceNode.DataSource.ToolTip, 1)

                End Select
            Else
                Return Date.Now
            End If
        End Get
    End Property

    Private ReadOnly Property CuloareColoanaFiltrata() As System.Drawing.Color
        Get
            Return Color.LightYellow
        End Get
    End Property

    ''' <summary>
    ''' Reloads the CAEN grid from scratch by clearing the rows first. The RIGHT JOIN keeps every
    ''' CAEN code, even one with no index yet; such rows have null An, codNodLuna, Data and Valoare.
    ''' The view starts on _filtruTotal.
    ''' </summary>
    Private Sub fillGridICAEN()
        Dim strsql As String
        _dtGridCAEN.Rows.Clear()


        strsql = "SELECT     CAEN.codCAEN, CAEN.Denumire, IndiceCAEN.codIndice, CAEN.CuvantCheie, YEAR(IndiceCAEN.Data) AS An, (YEAR(Data)) * 100 + MONTH(Data) AS codNodLuna, IndiceCAEN.Data, IndiceCAEN.PrefixData, IndiceCAEN.Valoare" & vbCrLf & _
        "FROM         IndiceCAEN RIGHT JOIN" & vbCrLf & _
        "                      CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN"
        With New SqlClient.SqlDataAdapter(strsql, utilDB.dataBaseConnectionString)
            .Fill(_dtGridCAEN)
            .Dispose()
        End With

        _dvwCAEN.RowFilter = _filtruTotal

        dgvIndiciCAEN.AutoGenerateColumns = False
        dgvIndiciCAEN.DataSource = _dvwCAEN

        utilControale.SetColumnWidth(dgvIndiciCAEN, String.Empty)
        ' The value column is formatted with the decimal count set in
        ' SetariFormatare.NumarZecimalePretTotal.
        utilControale.FormatareColoanaNumerica(dgcolValoareCAEN, SetariFormatare.NumarZecimalePretTotal)


    End Sub

    Private Function existaAnInTree() As Boolean
        ' Year nodes use the plain year as codNod, matching how adaugareSetNouIndici creates them.
        Return _dtTreeCAEN.Select(_dtTreeCAEN.codNodColumn.ColumnName & " = " & PanDateTimePicker1.Value.Year).Length <> 0
    End Function

    Private Function existaLunaInTree() As Boolean
        ' Month nodes are looked up by the code PanDateTimePicker.TreeInfo.getcodLuna builds from
        ' the picked year and month.
        Return _dtTreeCAEN.Select(_dtTreeCAEN.codNodColumn.ColumnName & " = " & PanDateTimePicker.TreeInfo.getcodLuna(PanDateTimePicker1.Value.Year, PanDateTimePicker1.Value.Month)).Length <> 0
    End Function

    ''' <summary>
    ''' Creates the year node and then the month node for the picked date if they are missing. When
    ''' the month is new, it loads one row per CAEN code and name, dated day 1 of that month with
    ''' Valoare 100, so 17 June 2024 gives rows dated 1 June 2024. The page is marked modified even
    ''' if both nodes already existed.
    ''' </summary>
    Private Sub adaugareSetNouIndici()
        Dim luna As Integer = PanDateTimePicker1.Value.Month
        Dim An As Integer = PanDateTimePicker1.Value.Year
        If Not existaAnInTree() Then
            _dtTreeCAEN.AddTreeViewSourceRow(An, 0, An.ToString, An.ToString, "Black", 0, 0, True, 0, String.Empty, False, 0, False, False, 0, String.Empty, 0, 0, 0, False, "", Today, Today, Today, False, 0D)
        End If

        If Not existaLunaInTree() Then
            ' The prefix comes from the database function dbo.getPrefixDataIndiceCAEN for the
            ' picked date. It is then used to tag and find the rows loaded below.
            Dim longPrefix As Long = Optim.getLongValue(utilDB.executeScalar("SELECT dbo.getPrefixDataIndiceCAEN(" & Optim.DataInString(PanDateTimePicker1.Value) & ")"))
            Dim data As New DateTime(An, luna, 1)
            addNodInTree(trvICAEN, data)
            Dim strsql As String = "SELECT     codCAEN, Denumire, " & An & " AS An, " & Optim.DataInString(data) & " AS Data, " & PanDateTimePicker.TreeInfo.getcodLuna(An, luna) & " AS codNodLuna, " & longPrefix & " AS PrefixData, 100 AS Valoare" & vbCrLf & _
                        "FROM         CAEN" & vbCrLf & _
                        "GROUP BY codCAEN, Denumire"
            With New SqlClient.SqlDataAdapter(strsql, utilDB.dataBaseConnectionString)

                .Fill(_dtGridCAEN)
                Dim rwSet As DataRow
                ' Fill accepts changes by default, so loaded rows arrive Unchanged. SetAdded,
                ' which is allowed only on Unchanged rows, flips them to Added so a save treats
                ' them as new.
                For Each rwSet In _dtGridCAEN.Select("PrefixData = " & longPrefix)
                    rwSet.SetAdded()
                Next
                .Dispose()
            End With

        End If

        tpICAEN.Modificat = True

    End Sub

    ''' <summary>
    ''' setFilter runs first, and then RowFilter is replaced according to the node level. Root and
    ''' year nodes show _filtruTotal, and a month node keeps only rows whose codNodLuna equals the
    ''' node code. The name, keyword and value text filters are then added on top through
    ''' utilDB.addConditieLaDvw.
    ''' </summary>
    Private Sub setFilterICAEN()
        setFilter(trvICAEN, _dvwCAEN)
        If Not IsNothing(trvICAEN.SelectedNode) Then

            Select Case trvICAEN.SelectedNode.Level
                Case 0, 1
                    _dvwCAEN.RowFilter = _filtruTotal
                Case 2
                    _dvwCAEN.RowFilter = "codNodLuna = " & trvICAEN.SelectedDataSourceNode.codNod
            End Select
        Else
            _dvwCAEN.RowFilter = _filtruTotal
        End If

        With _dvwCAEN
            utilDB.addConditieLaDvw(.RowFilter, Me.strFiltruDenumire)
            utilDB.addConditieLaDvw(.RowFilter, Me.strFiltruCuvCheie)
            utilDB.addConditieLaDvw(.RowFilter, Me.strFiltruValoare)
        End With

    End Sub

#End Region

End Class
