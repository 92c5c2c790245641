''' <summary>
''' Modal dialog that shows a caller-supplied DataTable in a grid under a title, with a row-count
''' label, and returns OK or Cancel from its two buttons.
''' </summary>
Public Class frmGridUniversalUtil
    Dim _dtUniversal As DataTable
    Public Sub New(ByVal titlu As String, ByVal dtUniversal As DataTable)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        lblTitlu.Text = titlu
        'Add any initialization after the InitializeComponent() call
        _dtUniversal = dtUniversal
        MySetup()
    End Sub
    Public Sub MySetup()
        dgvUniversal.DataSource = _dtUniversal
        ' The count is read once, so the label does not follow later changes to the table until
        ' MySetup is called again.
        lblNrInreg.Text = "Nr linii: " & _dtUniversal.Rows.Count.ToString
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
