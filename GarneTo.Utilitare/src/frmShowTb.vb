''' <summary>
''' Shows a DataTable in dgvTabel through DataView1, lets the user filter its rows and choose which
''' columns are visible. The table is either passed in directly or picked by name from a DataSet;
''' afisare looks up the name typed in the combo box and hands the table to setTabel, which rebinds
''' the view. Column visibility is edited in dgvColoane, which holds one checkbox row per grid
''' column. Button3 fills that list, and Button4 applies it by matching each row index to a column
''' index.
''' </summary>
Public Class frmShowTb
    Dim ds As DataSet
    Private Sub afisare()
        Dim tabela As String = cmbDataTables.Text.Trim
        Try
            ' ds.Tables(name) returns Nothing for an unknown name. Throwing sends that case into
            ' the same catch as other failures, so the caption asks for a correct name.
            If ds.Tables(tabela) Is Nothing Then Throw New ArgumentException(tabela)
            setTabel(ds.Tables(tabela))
            Me.Text = tabela & "OK "
        Catch exp As Exception
            Me.Text = "Scrie corect tabela!!!!!!!!!!!!!"
        End Try

    End Sub
    Public Sub New(ByVal dts As DataSet, ByVal tabela As String, ByVal Filtru As String)
        ' Initialize the form.
        InitializeComponent()
        ' Setting Text raises TextChanged, which runs afisare while ds is still Nothing. That
        ' exception is caught there, and the later afisare call, made after ds is assigned, does
        ' the real load.
        cmbDataTables.Text = tabela
        txtFiltru.Text = Filtru
        ds = dts
        afisare()

        For Each dt As DataTable In dts.Tables
            cmbDataTables.Items.Add(dt.TableName)
        Next
    End Sub

    Public Sub New(ByRef dt As DataTable)
        InitializeComponent()
        cmbDataTables.Enabled = False
        setTabel(dt)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        afisare()
    End Sub


    Private Sub setTabel(ByRef dt As DataTable)
        ' Clears the checkbox rows built for the previous table's columns.
        dgvColoane.Rows.Clear()
        dgvTabel.AutoGenerateColumns = True
        DataView1.Table = dt
    End Sub


    Private Sub cmbDataTables_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataTables.SelectionChangeCommitted
        afisare()
    End Sub



    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim filtruVechi As String = DataView1.RowFilter
        Try
            ' An invalid filter expression throws on assignment. The catch restores the previous
            ' filter, so the grid keeps its last valid filter.
            DataView1.RowFilter = txtFiltru.Text
        Catch exp As Exception
            MsgBox(exp.ToString)
            DataView1.RowFilter = filtruVechi
        End Try

    End Sub

    Private Sub cmbDataTables_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataTables.TextChanged
        afisare()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        dgvColoane.Rows.Clear()
        For Each column As DataGridViewColumn In dgvTabel.Columns
            dgvColoane.Rows.Add(True, column.HeaderText)
        Next
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        For Each column As DataGridViewColumn In dgvTabel.Columns
            ' Only columns that have a matching row in the list are changed. If the list is empty,
            ' no column is affected.
            If column.Index < dgvColoane.Rows.Count Then
                column.Visible = getBoolValue(dgvColoane.Rows(column.Index).Cells(0).Value)
            End If
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For Each column As DataGridViewRow In dgvColoane.Rows
            column.Cells(0).Value = True
        Next
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        For Each column As DataGridViewRow In dgvColoane.Rows
            column.Cells(0).Value = False
        Next
    End Sub

    Private Sub dgvColoane_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvColoane.CellContentClick
        If e.ColumnIndex = 0 Then
            ' The value read through getBoolValue is negated and written back, so each content
            ' click in column 0 flips the stored checkbox value.
            dgvColoane.Rows(e.RowIndex).Cells(0).Value = Not getBoolValue(dgvColoane.Rows(e.RowIndex).Cells(0).Value)
        End If
    End Sub
End Class
