' Lets the user pick an Excel workbook, loads its rows into a DataSet table shown in a grid, then
' checks and imports them in two steps. The browse button stores the path and starts a background
' worker, whose DoWork builds clsImportExcelIntern over that path and the shared DataSet. On
' completion the grid is rebound and the action button's caption becomes "Verifica". A passed
' check switches it to "Import", which opens a second dialog over the same DataSet. Option Compare
' Text makes the caption comparisons case-insensitive.
Option Compare Text

Imports System.ComponentModel

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Erori


Public Class frmImportExcel

    Private _CaleExcel As String = ""
    ''' <summary>
    ''' Holds the single table "Lista" created in the constructor; the worker, the grid and both
    ''' dialogs steps all share it.
    ''' </summary>
    Private dtImport As DataSet
    ''' <summary>
    ''' Assigned by DoWork. The "Verifica" caption is set only after a load completes without error,
    ''' so the check step runs after this is assigned.
    ''' </summary>
    Private clasaExcel As clsImportExcelIntern
    ''' <summary>
    ''' Passes the chosen path to DoWork, which reads this field instead of the text box.
    ''' </summary>
    Private _caleFisier As String = ""
    Public Sub New()
        InitializeComponent()
        dtImport = New DataSet
        dtImport.Tables.Add("Lista")
        mysetup()
    End Sub

    Private Sub mysetup()
        dgvImport.DataSource = dtImport.Tables("Lista")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        Using CautaFisier As New OpenFileDialog
            CautaFisier.Filter = "Excel 2003|*.xls| Excel 2007|*.xlsx"
            If CautaFisier.ShowDialog = Windows.Forms.DialogResult.OK Then
                If CautaFisier.CheckFileExists = False Then
                    MessageBox.Show("Fisierul nu exista")
                End If
                If CautaFisier.CheckPathExists = False Then
                    MessageBox.Show("Calea catre fisier nu exista")
                End If
                txtCauta.Text = CautaFisier.FileName.ToString
                Dim CaleFisier As String = txtCauta.Text.Trim
                If CaleFisier = "" Then
                    MessageBox.Show("Este necesar sa selectati fisierul")
                    Exit Sub
                End If
                _caleFisier = CaleFisier
                ' RunWorkerAsync throws if the worker is already running, so a file picked during
                ' a load starts no new load.
                If Not bgw.IsBusy Then
                    ' The grid stays unbound while the worker fills the DataSet. bgw_RunWorkerCompleted
                    ' rebinds it once loading ends.
                    dgvImport.DataSource = Nothing
                    bgw.RunWorkerAsync()
                End If
            End If
        End Using
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' The caption decides which step this click performs.
        If btnImport.Text = "Import" Then
            btnCauta.Enabled = False
            Using f As New frmImportListaOfertaIntern(dtImport)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Runs only after the import dialog returns OK.
                    DevizD.PretMaterialOferta.StergePreturiDuplicateExpirate()
                    MessageBox.Show("Proces import succes")
                Else
                    MessageBox.Show("Ati anulat procesul fereastra se va inchide")
                    ' Cancelling the import dialog closes this form as well.
                    Me.Dispose()
                End If
            End Using
        ElseIf btnImport.Text = "Verifica" Then
            Dim verificare As Boolean
            Dim esteOk As Boolean = False
            ' A false result keeps the "Verifica" caption, so the user can run the check again.
            verificare = clasaExcel.VerificaInBaza(dtImport)
            If verificare = True Then
                btnImport.Text = "Import"
            End If
            btnCauta.Enabled = True
        End If
        btnCauta.Enabled = True
    End Sub

    Private Sub dgvImport_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvImport.DataError
        If (Not e.Exception Is Nothing) AndAlso e.Context = DataGridViewDataErrorContexts.Commit Then
        End If
    End Sub

    Private Sub dgvImport_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvImport.RowPrePaint

    End Sub

    Private Sub bgw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        Dim BackgroundWorker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim ContorDeLinie As Integer
        ContorDeLinie = 0
        If bgw.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If
        ' The grid was unbound before this, so filling dtImport here does not touch the control
        ' from the worker thread.
        Dim cImport As New clsImportExcelIntern(_caleFisier, dtImport, False)
        Me.clasaExcel = cImport
        Dim lo As Integer = Optim.getIntegerValue(dtImport.Tables(0).Rows.Count)
        ContorDeLinie = ContorDeLinie + 1
    End Sub

    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        pnlBgw.BringToFront()
        pnlBgw.Visible = True
        pnlBgw.Enabled = True
        progres.Visible = True
        progres.Enabled = True
        lblCeSeIntampla.Text = e.ProgressPercentage.ToString() & "%"
        progres.Value = e.ProgressPercentage
    End Sub

    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        pnlBgw.Visible = False
        pnlBgw.Enabled = False
        ' On failure the caption stays unchanged, so the check step is not offered for this load.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
            mysetup()
            Exit Sub
        End If
        btnImport.Text = "Verifica"
        mysetup()
    End Sub
End Class
