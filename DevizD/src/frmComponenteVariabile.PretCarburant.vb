' Backs the PretCarburant tab on the same pattern as the ITPC partial: table PretCarburant is
' loaded into _dtPretCarburant and shown by dgvPretCarburant through _dvwPretCarburant. Any change
' flags tpPretCarburant, and trvPretCarburant filters the view. Date edits call
' propagareSchimbData and then addNodInTree, and a double click can save the tab and close the
' form with Retry. ValoarePretCarburant returns -1, not 0, when no row is current.
Option Compare Text

Partial Public Class frmComponenteVariabile


    Public ReadOnly Property DataPretCarburant() As DateTime
        Get
            If Not IsNothing(dgvPretCarburant.CurrentRow) Then
                Return dgvPretCarburant.CurrentRow.Cells(dgcolDataPretCarburant.Name).Value
            Else
                ' No current row gives DateTime.MinValue here.
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property ValoarePretCarburant() As Decimal
        Get
            If Not IsNothing(dgvPretCarburant.CurrentRow) Then
                Return dgvPretCarburant.CurrentRow.Cells(dgcolPretCarburant.Name).Value
            Else
                ' -1 is returned when no row is current, so callers can tell that case apart from
                ' a stored 0.
                Return Decimal.MinusOne
            End If
        End Get
    End Property
    Private Sub fillPretCarburant()

        ' Same month code as for ITPC, year * 100 + month; e.g. December 2014 gives 201412.
        Dim daPretCarburant As New SqlClient.SqlDataAdapter("SELECT Data,(YEAR(Data)) * 100 + MONTH(Data) AS codNodLuna, YEAR(Data) AS An, " & _
                                                            "Pret FROM PretCarburant", GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        ' Fill adds the query rows to _dtPretCarburant as it stands; nothing clears it first.
        daPretCarburant.Fill(_dtPretCarburant)
        ' The adapter is disposed once Fill returns; the loaded rows stay in the table.
        daPretCarburant.Dispose()
        _dtPretCarburant.DefaultView.Sort = "Data"
        dgvPretCarburant.AutoGenerateColumns = False
        dgvPretCarburant.DataSource = _dvwPretCarburant
        GarneTo.Utilitare.utilControale.SetColumnWidth(dgvPretCarburant, String.Empty)
        GarneTo.Utilitare.utilControale.FormatareColoanaNumerica(dgcolPretCarburant, GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal)

    End Sub
    Private Function existaPretCarburantLaData() As Boolean
        ' Matches rows on the picker date converted by DataInString; the count becomes True when
        ' it is nonzero.
        Dim drGasite As DataRow() = _dtPretCarburant.Select("Data = " & GarneTo.Utilitare.Optim.DataInString(PanDateTimePicker1.Value))
        Return drGasite.Length 'true daca exista deja
    End Function

    Private Sub _dtPretCarburant_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) _
     Handles _dtPretCarburant.ColumnChanged
        ' A change to any column marks the tab as modified.
        tpPretCarburant.Modificat = True
    End Sub

    Private Sub trvPretCarburant_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
      Handles trvPretCarburant.AfterSelect
        setFilter(trvPretCarburant, _dvwPretCarburant)
    End Sub

    Private Sub dgvPretCarburant_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgvPretCarburant.CellContentClick
        Dim strColName As String = dgvPretCarburant.Columns(e.ColumnIndex).Name
        Select Case strColName
            Case dgcolDataPretCarburant.Name
                ' Reads the clicked cell by e.RowIndex and e.ColumnIndex rather than through
                ' CurrentCell, and passes that same cell to the picker. An unparseable value
                ' leaves dtData at DateTime.MinValue.
                Dim dtgvcCelula As DataGridViewCell = dgvPretCarburant.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Dim dtData As DateTime
                DateTime.TryParse(dtgvcCelula.Value.ToString, dtData)
                PanDateTimePicker1.Arata(dtData, dgvPretCarburant, dtgvcCelula)
        End Select
    End Sub

    Private Sub dgvPretCarburant_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles dgvPretCarburant.DoubleClick
        ' Saves tpPretCarburant and closes with Retry only when DialogResultOnDoubleClick is Retry
        ' and a row is current.
        If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry AndAlso Not IsNothing(dgvPretCarburant.CurrentRow) Then
            [Save](tpPretCarburant)
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If

    End Sub

    Private Sub dgvPretCarburant_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvPretCarburant.MouseDown
        GarneTo.Utilitare.utilControale.DataGridViewClicDreapta(sender, e)
        ' Right-click handling runs first, then the picker is positioned at the mouse point.
        pozitionareDtp(e.X, e.Y, dgvPretCarburant)
    End Sub

    Private Sub dgvPretCarburant_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) _
      Handles dgvPretCarburant.CellValidating
        Dim strColName As String = dgvPretCarburant.Columns(e.ColumnIndex).Name
        Select Case strColName
            Case dgcolPretCarburant.Name
                ' Unlike the ITPC columns, the fuel price also rejects a number below or equal to
                ' zero. CancelEdit puts back the previous value.
                Select Case GarneTo.Utilitare.Validare.isDecimal(e.FormattedValue.ToString)
                    ' An Ok result needs no action; the edit stands.
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.Ok
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.Zecimala
                        MessageBox.Show("Introduceti un numar in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dgvPretCarburant.CancelEdit()
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.Literal
                        MessageBox.Show("Introduceti un numar", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dgvPretCarburant.CancelEdit()
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.NumarPozitiv, GarneTo.Utilitare.Validare.RaspunsNumeric.NumarZero
                        MessageBox.Show("Introduceti un numar pozitiv", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dgvPretCarburant.CancelEdit()
                End Select
        End Select
    End Sub

    Private Sub dgvPretCarburant_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
     Handles dgvPretCarburant.CellEndEdit
        If e.ColumnIndex = dgcolDataPretCarburant.Index Then
            Dim dtData As DateTime = dgvPretCarburant.Rows(e.RowIndex).Cells(dgcolDataPretCarburant.Name).Value
            ' addNodInTree is called with the date read before propagareSchimbData ran on the row.
            propagareSchimbData(dgvPretCarburant.Rows(e.RowIndex))

            addNodInTree(trvPretCarburant, dtData)
        End If
    End Sub

End Class
