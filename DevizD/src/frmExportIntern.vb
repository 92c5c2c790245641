' A window that gathers the internal exports. Most buttons open a separate export window, while
' the resources export runs on the BackgroundWorker bgw. The button click passes a tipExp value to
' bgw, and DoWork branches on it. DoWork copies the path, the version and the checkbox states from
' the window, checks them, and then builds the exporter, handing it bgw. ProgressChanged moves
' baraprogres, and RunWorkerCompleted reports the outcome and hides the bar. Option Compare Text
' makes the string tests case-insensitive.
Option Compare Text
Public Class frmExportIntern
    ''' <summary>
    ''' Set to 0 at the start of each DoWork branch.
    ''' </summary>
    Dim procentProgres As Integer
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    
    Private Sub btnExportOferteIntern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportOferteIntern.Click
        ' Show is modeless and each click creates a new instance, so several copies of a window
        ' can be open at once.
        Dim f As New frmExportOferteIntern()
        f.Show()
    End Sub

    Private Sub btnExportNorme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportNorme.Click
        Dim f As New frmExportIndicatoareIntern()
        f.Show()
    End Sub

    Private Sub btnExportRecapitulatii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportRecapitulatii.Click
        Dim f As New frmExportRecapitulatii()
        f.Show()
    End Sub

    Private Sub btnExportIndici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportIndici.Click
        ' Only the constructor runs here. The instance isn't kept and no window is shown.
        Dim clsIndici As New clsExportIndici()
    End Sub

    Private Sub btnExportNC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportNC.Click
        ' Opens the same window as btnExportNorme, but through its constructor overload that takes
        ' True.
        Dim f As New frmExportIndicatoareIntern(True)
        f.Show()
    End Sub

    ''' <summary>
    ''' Bifeaza toate optiunile Export Resurse
    ''' </summary>
    Private Sub ckbToate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbToate.CheckedChanged
        ' The resource boxes follow the state of this box both ways, so unchecking it clears all
        ' five, including any that were checked one by one.
        If ckbToate.Checked = True Then
            ckbMateriale.Checked = True
            ckbManopera.Checked = True
            ckbUtilaj.Checked = True
            ckbTransport.Checked = True
            ckbListaResurse.Checked = True
        Else
            ckbMateriale.Checked = False
            ckbManopera.Checked = False
            ckbUtilaj.Checked = False
            ckbTransport.Checked = False
            ckbListaResurse.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Pentru exportul de Resurse si Preturi Actuale
    ''' </summary>
    Private Sub btnExportResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportResurse.Click
        ' A second click during an export is ignored (RunWorkerAsync throws while bgw is busy).
        If Me.bgw.IsBusy Then Exit Sub
        baraprogres.Visible = True
        Dim tE As New tipExport()
        ' The enum value arrives in DoWork as e.Argument.
        Me.bgw.RunWorkerAsync(tipExport.tipExp.resurse)
    End Sub
    ''' <summary>
    ''' DoWork tests the enum as the integers 0 and 1, so the order of these members decides which
    ''' branch runs: resurse is 0 and preturiActuale is 1.
    ''' </summary>
    Public Class tipExport
        Public Enum tipExp
            resurse
            preturiActuale
        End Enum
    End Class
    ''' <summary>
    ''' Are rolul de a pregati entitatea care face exportul in fisier Excel
    ''' </summary>
    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        ' The boxed enum from RunWorkerAsync converts to its underlying value, so tipExp.resurse
        ' arrives here as 0.
        If CInt(e.Argument) = 0 Then
            procentProgres = 0  ' exportul de resurse
            Dim exportMaterile, exportManopera, exportUtilajele, exportTransportul, exportLR As Boolean
            exportMaterile = False
            exportManopera = False
            exportUtilajele = False
            exportTransportul = False
            exportLR = False

            ' DoWork runs on the worker's thread: the boxes are read, and the messages shown, on the
            ' window's own.
            Dim cale As String = "", versiune As String = ""
            ' Invoke blocks until the lambda has run, and the lambda writes the captured locals,
            ' so they hold the window's values before validation starts.
            Me.Invoke(New Action(Sub()
                                     exportMaterile = ckbMateriale.Checked
                                     exportManopera = ckbManopera.Checked
                                     exportUtilajele = ckbUtilaj.Checked
                                     exportTransportul = ckbTransport.Checked
                                     exportLR = ckbListaResurse.Checked
                                     cale = txtCale.Text
                                     versiune = txtVersiune.Text
                                 End Sub))

            ' The checks run in order: path, then a version that is empty or still "versiune..."
            ' (matched case-insensitively, so "VERSIUNE..." also fails), then a numeric version.
            ' Only the first failure is shown. For example, "12" passes and "v2" fails. Setting
            ' e.Cancel makes RunWorkerCompleted see Cancelled, so "Export Complet" is skipped.
            If cale = "" Then
                Me.Invoke(New Action(Sub() MessageBox.Show(Me, "Selecteaza Cale")))
                e.Cancel = True
                Exit Sub
            ElseIf versiune = "" OrElse versiune.Trim = "versiune..." Then
                Me.Invoke(New Action(Sub() MessageBox.Show(Me, "Trebuie sa precizezi o versiune")))
                e.Cancel = True
                Exit Sub
            ElseIf IsNumeric(versiune) = False Then
                Me.Invoke(New Action(Sub() MessageBox.Show(Me, "Versiunea trebuie sa fie numeric")))
                e.Cancel = True
                Exit Sub
            Else
                ' Only the constructor is called and the instance isn't kept. The path is trimmed,
                ' but the version is passed as typed.
                Dim e1 As New clsExportResurseIntern(exportMaterile, exportManopera, exportUtilajele, exportTransportul, exportLR, bgw, cale.Trim(), versiune)
            End If

        ElseIf CInt(e.Argument) = 1 Then
            procentProgres = 0  ' exportul preturilor actuale

            Dim exportMaterile, exportManopera, exportUtilajele, exportTransportul As Boolean
            exportMaterile = False
            exportManopera = False
            exportUtilajele = False
            exportTransportul = False

            ' This branch fixes the choice to materials only and doesn't read the checkboxes. Only
            ' the path and version come from the window.
            exportMaterile = True
            exportManopera = False
            exportUtilajele = False
            exportTransportul = False
            Dim cale As String = "", versiune As String = ""
            Me.Invoke(New Action(Sub()
                                     cale = txtCale.Text
                                     versiune = txtVersiune.Text
                                 End Sub))
            If cale = "" Then
                Me.Invoke(New Action(Sub() MessageBox.Show(Me, "Selecteaza Cale")))
                e.Cancel = True
                Exit Sub
            ElseIf versiune = "" OrElse versiune.Trim = "versiune..." Then
                Me.Invoke(New Action(Sub() MessageBox.Show(Me, "Trebuie sa precizezi o versiune")))
                e.Cancel = True
                Exit Sub
            ElseIf IsNumeric(versiune) = False Then
                Me.Invoke(New Action(Sub() MessageBox.Show(Me, "Versiunea trebuie sa fie numeric")))
                e.Cancel = True
                Exit Sub
            Else
                Dim e2 As New clsExportPreturiActualeIntern(exportMaterile, exportManopera, exportUtilajele, exportTransportul, bgw, cale.Trim(), versiune)
            End If
        End If
    End Sub

    Private Sub bgw_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        ' BackgroundWorker raises this on the window's thread, so the bar is set directly. A
        ' percentage outside the bar's Minimum..Maximum range makes ProgressBar throw
        ' ArgumentOutOfRangeException.
        baraprogres.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' This also runs when DoWork left early after a validation message (cancelled) or failed.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        ' Errors are tested first, and Cancelled is consulted only when there is no error. The bar
        ' is hidden in every outcome.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
        ElseIf Not e.Cancelled Then
            MessageBox.Show("Export Complet")
        End If
        baraprogres.Visible = False
    End Sub

    Private Sub btnCale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCale.Click
        Dim f As New FolderBrowserDialog()
        ' Only OK replaces the path. Cancelling the dialog keeps the previous text.
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCale.Text = f.SelectedPath
        End If
    End Sub

    Private Sub txtVersiune_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVersiune.Click
        ' Bound to Click, so every click empties the box. This removes the "versiune..." text that
        ' DoWork rejects, but it also erases a version that was already typed.
        txtVersiune.Text = ""
    End Sub

    Private Sub btnExportPreturiActuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportPreturiActuale.Click
    End Sub
End Class
