' Backs the ITPC tab: fillITPC loads table IndiceTotal into _dtITPC, dgvITPC shows it through
' _dvwITPC, and selecting a node in trvITPC filters that view via setFilter. Any column change
' flags tpITPC as modified. Editing a date calls propagareSchimbData on the row, then addNodInTree
' with the new date. A double click can save the tab and end the form with DialogResult.Retry; the
' public properties read the values of the grid's current row.
Option Compare Text

Partial Public Class frmComponenteVariabile

    ''' <summary>
    ''' With no current row, Return Nothing yields the default DateTime, DateTime.MinValue; the
    ''' Decimal properties below yield 0 in that case.
    ''' </summary>
    Public ReadOnly Property DataITPCSelectata() As DateTime
        Get
            If Not IsNothing(dgvITPC.CurrentRow) Then
                Return dgvITPC.CurrentRow.Cells(dgcolDataITPC.Name).Value
            Else
                Return Nothing
            End If

        End Get
    End Property
    Public ReadOnly Property ValoareITPCSelectata() As Decimal
        Get
            If Not IsNothing(dgvITPC.CurrentRow) Then
                Return dgvITPC.CurrentRow.Cells(dgcolValoareITPC.Name).Value
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property ValoareITPCCarburantSelectata() As Decimal
        Get
            If Not IsNothing(dgvITPC.CurrentRow) Then
                Return dgvITPC.CurrentRow.Cells(dgcolValoareCarburantITPC.Name).Value
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property ValoareITPCEnergieSelectata() As Decimal
        Get
            If Not IsNothing(dgvITPC.CurrentRow) Then
                Return dgvITPC.CurrentRow.Cells(dgcolValoareEnergieITPC.Name).Value
            Else
                Return Nothing
            End If
        End Get
    End Property
    Private Sub fillITPC()
        ' codNodLuna is year * 100 + month, computed in SQL; e.g. a date in March 2015 gives
        ' 201503, and An gives 2015.
        Dim strSelect As String = "   SELECT codIndiceTotal, Data, (YEAR(Data)) * 100 + MONTH(Data) AS codNodLuna, " & _
                "YEAR(Data) AS An, Valoare, ValoareCarburant, ValoareEnergie " & vbNewLine & _
                "   FROM IndiceTotal "
        Dim daITPC As New SqlClient.SqlDataAdapter(strSelect, GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        ' Cleared first, so calling fillITPC again replaces the rows instead of adding them after
        ' the old ones.
        _dtITPC.Clear()
        daITPC.Fill(_dtITPC)
        _dtITPC.DefaultView.Sort = "Data"
        ' Only the columns already defined on the grid are shown; none are generated from the
        ' table.
        dgvITPC.AutoGenerateColumns = False
        dgvITPC.DataSource = _dvwITPC
        GarneTo.Utilitare.utilControale.SetColumnWidth(dgvITPC, String.Empty)

        'cu cele de mai jos voi sti ca in aplicatie sunt punctate data de 0 ,daca nu sunt afisate cu 2 zecimale,
        ' afisarea ptr evaluarea inlocuirii este f importanta
        'Formatarea cu doua zecimale momentan tb lasata ca la DSPreturi cu cod comentariu T8 - insemnand ca este tip referinta. 
        GarneTo.Utilitare.utilControale.FormatareColoanaNumerica(dgcolValoareITPC, GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal)
        GarneTo.Utilitare.utilControale.FormatareColoanaNumerica(dgcolValoareCarburantITPC, GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal)
        GarneTo.Utilitare.utilControale.FormatareColoanaNumerica(dgcolValoareEnergieITPC, GarneTo.Utilitare.SetariFormatare.NumarZecimalePretTotal)
    End Sub
    Private Function existaITPCLaData() As Boolean
        ' DataInString turns the picker value into text for the filter, so rows match on the date
        ' held by PanDateTimePicker1.
        Dim drGasite As DataRow() = _dtITPC.Select("Data = " & GarneTo.Utilitare.Optim.DataInString(PanDateTimePicker1.Value))
        ' The row count converts to Boolean: 0 gives False, any other count gives True.
        Return drGasite.Length
    End Function

    Private Sub _dtITPC_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) _
     Handles _dtITPC.ColumnChanged
        ' A change to any column of any row marks the tab as modified.
        tpITPC.Modificat = True
    End Sub

    Private Sub trvITPC_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
        Handles trvITPC.AfterSelect
        setFilter(trvITPC, _dvwITPC)
    End Sub

    Private Sub dgvITPC_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgvITPC.CellContentClick
        Dim strColName As String = dgvITPC.Columns(e.ColumnIndex).Name
        Select Case strColName
            Case dgcolDataITPC.Name
                Dim dtData As DateTime
                ' If the cell text does not parse, TryParse leaves dtData at DateTime.MinValue and
                ' the picker opens with that value.
                DateTime.TryParse(dgvITPC.CurrentCell.Value.ToString, dtData)
                PanDateTimePicker1.Arata(dtData, dgvITPC, dgvITPC.CurrentCell)
        End Select
    End Sub
    Private Sub dgvITPC_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvITPC.MouseDown
        GarneTo.Utilitare.utilControale.DataGridViewClicDreapta(sender, e)
        ' Right-click handling runs first, then pozitionareDtp gets the mouse coordinates.
        pozitionareDtp(e.X, e.Y, dgvITPC)
    End Sub
    Private Sub dgvITPC_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) _
        Handles dgvITPC.CellValidating
        Dim strColName As String = dgvITPC.Columns(e.ColumnIndex).Name
        Select Case strColName
            Case dgcolValoareITPC.Name, dgcolValoareCarburantITPC.Name, dgcolValoareEnergieITPC.Name
                ' A wrong decimal format or non-numeric text is rejected with a warning, and
                ' CancelEdit restores the old value. Ok, and any other result of isDecimal, lets
                ' the edit stand.
                Select Case GarneTo.Utilitare.Validare.isDecimal(e.FormattedValue.ToString)
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.Zecimala
                        MessageBox.Show("Introduceti un numar in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dgvITPC.CancelEdit()
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.Literal
                        MessageBox.Show("Introduceti un numar", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dgvITPC.CancelEdit()
                    Case GarneTo.Utilitare.Validare.RaspunsNumeric.Ok
                End Select
        End Select
    End Sub

    Private Sub dgvITPC_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles dgvITPC.DoubleClick
        ' Acts only when DialogResultOnDoubleClick is Retry and a row is current. The tab is saved
        ' before the form's DialogResult is set.
        If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry AndAlso Not IsNothing(dgvITPC.CurrentRow) Then
            [Save](tpITPC)
            ' On a form shown modally, setting DialogResult closes it.
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If

    End Sub

    Private Sub dgvITPC_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
      Handles dgvITPC.CellEndEdit
        If e.ColumnIndex = dgcolDataITPC.Index Then
            Dim dtData As DateTime = dgvITPC.Rows(e.RowIndex).Cells(dgcolDataITPC.Name).Value
            ' propagareSchimbData gets the edited row before addNodInTree receives the date read
            ' from it.
            propagareSchimbData(dgvITPC.Rows(e.RowIndex))
            addNodInTree(trvITPC, dtData)
        End If
    End Sub

End Class
