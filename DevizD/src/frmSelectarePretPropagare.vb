Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' The choice of price when a resource stands in several source estimates with different prices:
''' the query (one row per estimate, price and currency: codDeviz, Simbol, DenumireAlternativa, UM,
''' Tip, pret, moneda) runs at once, NumarPreturiDiferite tells the caller whether to ask, and the
''' chosen row gives codDevizSelectat, PretSelectat and MonedaSelectat. "Nu mai intreba" sets
''' stopBuggingMe, so that the caller asks no more.
''' </summary>
Public Class frmSelectarePretPropagare

    Private ReadOnly _dtPreturi As New DataTable

    Private _codDevizSelectat As Long
    Private _pretSelectat As Decimal
    Private _monedaSelectat As String = String.Empty

    Public Sub New(ByVal connectionString As String, ByVal sql As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Using cnn As New SqlConnection(connectionString)
            Dim da As New SqlDataAdapter(sql, cnn)
            da.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
            da.Fill(_dtPreturi)
        End Using
        dgvPreturi.DataSource = _dtPreturi
        If _dtPreturi.Columns.Contains("codDeviz") Then dgvPreturi.Columns("codDeviz").Visible = False
        If _dtPreturi.Rows.Count > 0 Then
            Dim dr As DataRow = _dtPreturi.Rows(0)
            lblResursa.Text = Optim.getStringValue(dr("Simbol")) & " - " & Optim.getStringValue(dr("DenumireAlternativa")) & " (" & Optim.getStringValue(dr("UM")) & ")"
        End If
    End Sub

    ''' <summary>How many different prices (price and currency) the query found.</summary>
    Public ReadOnly Property NumarPreturiDiferite() As Integer
        Get
            Dim preturi As New HashSet(Of String)
            For Each dr As DataRow In _dtPreturi.Rows
                preturi.Add(Optim.getDecimalValue(dr("pret")).ToString & "|" & Optim.getStringValue(dr("moneda")))
            Next
            Return preturi.Count
        End Get
    End Property

    Public ReadOnly Property codDevizSelectat() As Long
        Get
            Return _codDevizSelectat
        End Get
    End Property

    Public ReadOnly Property PretSelectat() As Decimal
        Get
            Return _pretSelectat
        End Get
    End Property

    Public ReadOnly Property MonedaSelectat() As String
        Get
            Return _monedaSelectat
        End Get
    End Property

    Public ReadOnly Property stopBuggingMe() As Boolean
        Get
            Return chkNuMaiIntreba.Checked
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If dgvPreturi.CurrentRow Is Nothing Then
            MessageBox.Show("Selectati pretul!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Dim dr As DataRow = CType(dgvPreturi.CurrentRow.DataBoundItem, DataRowView).Row
        _codDevizSelectat = Optim.getLongValue(dr("codDeviz"))
        _pretSelectat = Optim.getDecimalValue(dr("pret"))
        _monedaSelectat = Optim.getStringValue(dr("moneda"))
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dgvPreturi_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvPreturi.CellDoubleClick
        If e.RowIndex >= 0 Then btnOK.PerformClick()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
