Imports GarneTo.PMDatasets

''' <summary>
''' Edits the project's WBS table (the symbol type of each level). Modificat tells the caller
''' whether OK was pressed with changes, so that the activity symbols are rebuilt.
''' </summary>
Public Class frmWBS
    Private _ds As pmDataSet
    Private _modificat As Boolean = False

    Public Sub New(ByVal ds As pmDataSet)
        InitializeComponent()
        _ds = ds
        dgvWBS.DataSource = _ds.WBS
    End Sub

    Public ReadOnly Property Modificat() As Boolean
        Get
            Return _modificat
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        dgvWBS.EndEdit()
        _modificat = _ds.WBS.GetChanges() IsNot Nothing
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        dgvWBS.CancelEdit()
        _ds.WBS.RejectChanges()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
