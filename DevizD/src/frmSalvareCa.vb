' Dialog that shows the level-1 collection rows of Structura in a grid and lets the user edit a
' symbol and a name. The constructor stores the original structure code and fills the two text
' boxes. Load then fills the grid and preselects the original's parent. OK or a double-click on a
' data cell closes the dialog with DialogResult OK, after which the caller reads the three get
' properties.
Imports System.Windows.Forms
Imports GarneTo.Utilitare

Public Class frmSalvareCa

    Private _dtGrid As New DataTable
    ''' <summary>
    ''' Used only in Init, to look up which parent row to preselect.
    ''' </summary>
    Private _codStructuraOriginal As Long

    Public Sub New(ByVal codStructuraOriginal As Long, ByVal simbolOriginal As String, ByVal denumireOriginal As String)
        InitializeComponent()
        _codStructuraOriginal = codStructuraOriginal
        txtSimbol.Text = simbolOriginal
        txtDenumire.Text = denumireOriginal
    End Sub

    Private Sub Init()
        Dim sqlGrid As String
        Dim codParintele As Long

        sqlGrid = "SELECT     codStructura, Denumire" & vbCrLf & _
                  "FROM         Structura" & vbCrLf & _
                  "WHERE     (Nivel = 1) AND (TipColectie = 1) AND (codStructura NOT IN (50, 51, 52)) AND (codParinte NOT IN (3, 5))" & vbCrLf & _
                  "ORDER BY Pozitie"

        utilDB.FillDataTable(sqlGrid, _dtGrid)
        Me.dgvColectii.DataSource = _dtGrid

        codParintele = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura = " & _codStructuraOriginal))

        utilControale.selectLinieInGrid(dgvColectii, "codStructura", codParintele, False)
    End Sub

    Public ReadOnly Property getCodStructura() As Long
        Get
            ' Reads the code from whichever row is current when the dialog closes.
            Return Optim.getLongValue(dgvColectii.CurrentRow.Cells(dgcolCodStructura.Name).Value)
        End Get
    End Property

    Public ReadOnly Property getSimbol() As String
        Get
            ' The caller gets the text as processed by OptimizareStrForSql, not the raw box text.
            Return utilDB.OptimizareStrForSql(txtSimbol.Text, True)
        End Get
    End Property

    Public ReadOnly Property getDenumire() As String
        Get
            Return utilDB.OptimizareStrForSql(txtDenumire.Text, True)
        End Get
    End Property

    Private Sub frmSalvareCa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dgvColectii_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvColectii.CellContentDoubleClick
        ' Header cells report an index of -1, so only clicks on data cells close the dialog.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
