' Shows and edits the table-header settings stored in the CapDeTabel table of Meniuri.mdb for one
' form, with one grid row per column name and one grid column per header type. Init builds a
' pivoting Access query, fills _tabel, binds it to the grid and adds the read-only columns, then
' the editable ones. Any edit to _tabel enables Apply. Salvare writes the editable values back
' with parameterized UPDATEs and then calls Init again to reload.
Option Compare Text
Imports GarneTo.Utilitare
Public Class frmConfigurareCapTabel

    Private _formName As String
    ''' <summary>
    ''' Header types (TipHeader values) that can be edited. Each one becomes a query alias, a grid
    ''' column and an UPDATE target.
    ''' </summary>
    Private _editableColumns As List(Of String)
    Private _reaconlyColumns As List(Of String)
    Private WithEvents _tabel As DataTable = New DataTable()

    Public Sub New(ByVal formName As String, ByVal reaconlyColumns As List(Of String), ByVal editableColumns As List(Of String))
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetariFormatare.FormateazaDataGridViewExport(DataGridView1)

        _formName = formName
        _reaconlyColumns = reaconlyColumns
        _editableColumns = editableColumns


        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(DataGridView1)
    End Sub

    ''' <summary>
    ''' Runs once from the first timer tick and again after each save.
    ''' </summary>
    Private Sub Init()


        DataGridView1.Columns.Clear()
        DataGridView1.AutoGenerateColumns = False


        ' The SELECT keyword is added only at the end, because each header type is prepended as an
        ' output column. The marker shows where the opening parentheses for the nested joins go.
        Dim Query As String = "       ColoaneDisponibile.NumeFormular, " & vbCrLf & _
                              "       ColoaneDisponibile.NumeColoana" & vbCrLf & _
                              "   FROM " & vbCrLf & _
                              "       <parantezadecacao>(" & vbCrLf & _
                              "           SELECT NumeFormular, NumeColoana " & vbCrLf & _
                              "           FROM CapDeTabel " & vbCrLf & _
                              "           WHERE NumeFormular='" & _formName & "' " & vbCrLf & _
                              "           GROUP BY NumeFormular, NumeColoana" & vbCrLf & _
                              "       ) AS ColoaneDisponibile"


        Dim _coloaneMapate As New List(Of String)
        _coloaneMapate.AddRange(_reaconlyColumns)
        _coloaneMapate.AddRange(_editableColumns)

        ' Each pass prepends Valori_col.col, adds one "(" at the marker and appends an INNER JOIN
        ' closed by ")", the nested form Access needs. With A then B, the query becomes SELECT
        ' Valori_B.B, Valori_A.A, ... FROM ((( ... ) AS ColoaneDisponibile INNER JOIN ... Valori_A
        ' ...) INNER JOIN ... Valori_B ...). Because the joins are inner, only column names that
        ' have a value for every header type are returned.
        For Each col As String In _coloaneMapate
            Query = "       Valori_" & col & "." & col & ", " & vbCrLf & _
                     "       " & Query.Replace("<parantezadecacao>", "<parantezadecacao>(") & vbCrLf & _
                     "       INNER JOIN " & vbCrLf & _
                     "           (" & vbCrLf & _
                     "               SELECT NumeFormular, NumeColoana, Valoare AS " & col & vbCrLf & _
                     "               FROM CapDeTabel " & vbCrLf & _
                     "               WHERE NumeFormular='" & _formName & "' AND TipHeader= '" & col & "'" & vbCrLf & _
                     "           ) AS Valori_" & col & vbCrLf & _
                     "                ON ColoaneDisponibile.NumeFormular=Valori_" & col & ".NumeFormular" & vbCrLf & _
                     "               AND ColoaneDisponibile.NumeColoana=Valori_" & col & ".NumeColoana)"

        Next

        Query = "    SELECT " & Query.Replace("<parantezadecacao>", "")

        _tabel.Clear()
        Using da As New System.Data.OleDb.OleDbDataAdapter(Query, utilDBMSAccess.CnnStringISDP(Application.StartupPath & "\Meniuri.mdb"))
            da.Fill(_tabel)
        End Using

        DataGridView1.DataSource = _tabel

        ' The grid columns are added in list order, even though the query lists them in reverse.
        ' They are matched by DataPropertyName.
        For Each col As String In _reaconlyColumns
            AdaugareColoaneInGrid(col, False)
        Next

        For Each col As String In _editableColumns
            AdaugareColoaneInGrid(col, True)
        Next


        ' Apply is reset after the reload, so it starts disabled until the user edits a cell.
        btnApply.Enabled = False

    End Sub

    Private Sub AdaugareColoaneInGrid(ByVal dataSourceName As String, ByVal editabil As Boolean)
        Dim newCol As New DataGridViewTextBoxColumn
        newCol.HeaderText = dataSourceName
        ' The prefix keeps grid column names apart from the data property names.
        newCol.Name = "dgv_col_" & dataSourceName
        newCol.DataPropertyName = dataSourceName
        newCol.ReadOnly = Not editabil
        If editabil Then
            newCol.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            newCol.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If
        DataGridView1.Columns.Add(newCol)

    End Sub

    Private Sub frmConfigurareCapTabel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Init is deferred to the first timer tick, so it runs after Load has returned.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so Init runs only once.
        Timer1.Enabled = False
        Init()
    End Sub
    Private Sub _tabel_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _tabel.ColumnChanging
        btnApply.Enabled = True
    End Sub
    Private Sub Salvare()
        Dim _cnnVal As New System.Data.OleDb.OleDbConnection(utilDBMSAccess.CnnStringISDP(Application.StartupPath & "\Meniuri.mdb"))
        _cnnVal.Open()
        Try
            ' Only rows changed since the last load are written. Each changed row gets one UPDATE
            ' for every editable header type, whether or not that cell changed.
            For Each row As DataRow In _tabel.GetChanges.Rows
                Dim Query As String
                For Each col As String In _editableColumns
                    Query = "   UPDATE CapDeTabel " & vbCrLf & _
                                   "   SET Valoare=? " & vbCrLf & _
                                   "   WHERE NumeFormular=?" & vbCrLf & _
                                   "       AND TipHeader=?" & vbCrLf & _
                                   "       AND NumeColoana=?"
                    Using cmd As New System.Data.OleDb.OleDbCommand(Query, _cnnVal)
                        ' OleDb binds "?" placeholders by position, so the parameters must be
                        ' added in the same order as in the SQL.
                        cmd.Parameters.AddWithValue("@Valoare", row(col).ToString)
                        cmd.Parameters.AddWithValue("@NumeFormular", If(_formName, ""))
                        cmd.Parameters.AddWithValue("@TipHeader", col)
                        cmd.Parameters.AddWithValue("@NumeColoana", row("NumeColoana").ToString)
                        cmd.ExecuteNonQuery()
                    End Using
                Next

            Next
        Finally
            _cnnVal.Close()
        End Try

        ' The reload discards the row states and disables Apply again.
        Init()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If btnApply.Enabled Then
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Disabling Apply before closing drops any pending edits without saving them.
        Me.btnApply.Enabled = False
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Salvare()
    End Sub
End Class
