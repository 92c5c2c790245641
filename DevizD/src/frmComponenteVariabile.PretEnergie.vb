' Backs the PretEnergie tab on the same pattern: table PretEnergieElectrica is loaded into
' _dtPretEnergie and shown by dgvPretEnergie through _dvwPretEnergie. Changes flag tpPretEnergie,
' and selecting a node in trvPretEnergie filters the view.
Option Compare Text

Partial Public Class frmComponenteVariabile



    Public ReadOnly Property DataPretEnergie() As DateTime
        Get
            If Not IsNothing(dgvPretEnergie.CurrentRow) Then
                Return dgvPretEnergie.CurrentRow.Cells(dgcolDataPretEnergie.Name).Value
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property ValoarePretEnergie() As Decimal
        Get
            If Not IsNothing(dgvPretEnergie.CurrentRow) Then
                Return dgvPretEnergie.CurrentRow.Cells(dgcolPretEnergie.Name).Value
            Else
                ' -1 is returned when no row is current, as for the fuel price; DataPretEnergie
                ' gives DateTime.MinValue in that case.
                Return Decimal.MinusOne
            End If
        End Get
    End Property
    Private Sub fillPretEnergie()
        ' codNodLuna is year * 100 + month; e.g. July 2016 gives 201607, and An gives 2016.
        Dim daPretEnergie As New SqlClient.SqlDataAdapter("SELECT Data,(YEAR(Data)) * 100 + MONTH(Data) AS codNodLuna, YEAR(Data) AS An, " & _
                                                          "PretEnergie FROM PretEnergieElectrica", GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        ' Fill adds the query rows to _dtPretEnergie as it stands.
        daPretEnergie.Fill(_dtPretEnergie)
        _dtPretEnergie.DefaultView.Sort = "Data"
        dgvPretEnergie.AutoGenerateColumns = False
        dgvPretEnergie.DataSource = _dvwPretEnergie
        GarneTo.Utilitare.utilControale.SetColumnWidth(dgvPretEnergie, String.Empty)
        GarneTo.Utilitare.utilControale.FormatareColoanaNumerica(dgcolPretEnergie, GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal)

    End Sub
    Private Function existaPretEnergieLaData() As Boolean
        Dim drGasite As DataRow() = _dtPretEnergie.Select("Data = " & GarneTo.Utilitare.Optim.DataInString(PanDateTimePicker1.Value))
        ' A nonzero row count converts to True, zero to False.
        Return drGasite.Length
    End Function

    Private Sub _dtPretEnergie_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) _
     Handles _dtPretEnergie.ColumnChanged
        tpPretEnergie.Modificat = True
    End Sub

    Private Sub trvPretEnergie_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
     Handles trvPretEnergie.AfterSelect
        setFilter(trvPretEnergie, _dvwPretEnergie)
    End Sub

    Private Sub dgvPretEnergie_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgvPretEnergie.CellContentClick
        Dim strColName As String = dgvPretEnergie.Columns(e.ColumnIndex).Name
        Select Case strColName
            Case dgcolDataPretEnergie.Name
                Dim dtData As DateTime
                ' An unparseable cell value leaves dtData at DateTime.MinValue for the picker.
                DateTime.TryParse(dgvPretEnergie.CurrentCell.Value.ToString, dtData)
                PanDateTimePicker1.Arata(dtData, dgvPretEnergie, dgvPretEnergie.CurrentCell)
        End Select
    End Sub

End Class
