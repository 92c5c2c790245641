''' <summary>
''' Dialog shown during a DocLib import to choose how estimate prices are set when the imported
''' articles lack recipes, or lack both recipes and prices. The constructor stores the import file
''' type, and the Load handler uses it to word the title and cancel option and, when prices are
''' missing, to hide the two spor options. The OK button only reports whether to go on; the caller
''' then reads the chosen pricing variant and procurement-value mode from the two public functions.
''' The CheckedChanged handlers enable each procurement group only while its spor option is checked,
''' which getTipValoareProcurare relies on.
''' </summary>
Public Class frmSetarePretDevizeDoclib
    Private _tipFisierO60 As frmImportDocLib.tipFisierO60
    Public Sub New(ByVal tipO60 As frmImportDocLib.tipFisierO60)
        InitializeComponent()
        _tipFisierO60 = tipO60
    End Sub

    Private Sub frmSetarePretDevizeDoclib_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case _tipFisierO60
            Case frmImportDocLib.tipFisierO60.faraReteta
                lblTitlu.Text = "Articolele de deviz din DocLib nu contin retetele!" & Chr(13) & Chr(10) & "Cum procedam mai departe?"
                rbtCancel.Text = "Cancel - anulez importul ca sa reexport din DocLib devizele cu tot cu retete"
            Case frmImportDocLib.tipFisierO60.faraRetetaFaraPreturi
                lblTitlu.Text = "Articolele de deviz din DocLib sunt fara preturi!" & Chr(13) & Chr(10) & "Cum procedam mai departe?"
                rbtCancel.Text = "Cancel - anulez importul ca sa reexport din DocLib devizele cu tot cu preturi si retete"
                rbtSporConsum.Visible = False
                rbtSporConsum.Enabled = False
                rbtSporPret.Visible = False
                rbtSporPret.Enabled = False
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Every choice other than rbtCancel yields OK, so the caller must ask variantaSelectata
        ' which one was picked.
        If rbtCancel.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub

    Public Function variantaSelectata() As DevizD.frmImportDocLib.tipSetarePret
        If (rbtPreturiISDP.Checked = True) Then
            Return frmImportDocLib.tipSetarePret.pretReferintaISDP
        ElseIf (rbtSporPret.Checked = True) Then
            Return frmImportDocLib.tipSetarePret.pretDoclibSporPret
        ElseIf (rbtSporConsum.Checked = True) Then
            Return frmImportDocLib.tipSetarePret.pretDoclibSporConsum
        End If
    End Function

    Public Function getTipValoareProcurare() As DevizD.frmImportDocLib.tipValoareResursaDinLista
        ' The Enabled test drops a stale choice: with rbtValMatListaInclusInArt_SpPret checked,
        ' switching to rbtSporConsum disables grbProcurareSpPret, so the result is
        ' exclusDinValArticol unless the consum group's own inclusion option is checked.
        If (rbtValMatListaInclusInArt_SpPret.Checked = True) AndAlso (grbProcurareSpPret.Enabled = True) Then
            Return frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol
        ElseIf (rbtValMatListaInclusInArt_SpCons.Checked = True) AndAlso (grbProcurareSporConsum.Enabled = True) Then
            Return frmImportDocLib.tipValoareResursaDinLista.inclusInValArticol
        Else
            Return frmImportDocLib.tipValoareResursaDinLista.exclusDinValArticol
        End If
    End Function

    Private Sub rbtSporPret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSporPret.CheckedChanged
        grbProcurareSpPret.Enabled = rbtSporPret.Checked
    End Sub

    Private Sub rbtSporConsum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtSporConsum.CheckedChanged
        grbProcurareSporConsum.Enabled = rbtSporConsum.Checked
    End Sub

End Class
