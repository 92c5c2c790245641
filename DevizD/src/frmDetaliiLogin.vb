''' <summary>
''' Shows a modal dialog with a message, a title and a grid bound to the given table, after
''' decrypting each row's "User" value in place. The shared Show builds the form, blocks until it
''' closes, disposes it and returns its dialog result.
''' </summary>
Public Class frmDetaliiLogin
#Region "Fields"

    Dim _dt As DataTable

#End Region

#Region "Constructors"

    Public Overloads Shared Function Show(ByVal mesaj As String, ByVal titlu As String, _
                                          ByVal tabel As DataTable) As DialogResult
        Using k As New frmDetaliiLogin(mesaj, titlu, tabel)
            Return k.ShowDialog()
        End Using
    End Function

    Private Sub New(ByVal mesaj As String, ByVal titlu As String, _
                                          ByVal tabel As DataTable)
        InitializeComponent()
        lblDetalii.Text = mesaj
        Me.Text = titlu
        ' Populam DataGridView-ul
        _dt = tabel
        ' Avem nevoie de decriptare
        For Each _row As DataRow In _dt.Select
            ' The decrypted text is written back into the caller's DataTable, so that table is
            ' changed too.
            _row("User") = Utilizatori.decriptare(_row("User").ToString)
        Next

        ' An empty filter makes the view show every row.
        _dt.DefaultView.RowFilter = String.Empty
        ' Only the grid's predefined columns are displayed.
        dgvDetalii.AutoGenerateColumns = False
        dgvDetalii.DataSource = _dt.DefaultView

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Expandam panelul 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDetalii_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles btnDetalii.Click
        panJos.Visible = Not panJos.Visible
    End Sub 'btnDetalii_Click

#End Region

End Class
