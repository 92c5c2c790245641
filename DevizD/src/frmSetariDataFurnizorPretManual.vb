''' <summary>
''' A settings dialog where each check box enables its matching input: chkBifaData toggles the date
''' picker and chkBifaParteneri the supplier combo. OK calls SalvareSetari and then closes the form,
''' while Cancel closes it without that call.
''' </summary>
Public Class frmSetariDataFurnizorPretManual

    Private Sub SalvareSetari()

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SalvareSetari()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkBifaData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBifaData.CheckedChanged
        dtpData.Enabled = chkBifaData.Checked
    End Sub

    Private Sub chkBifaParteneri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBifaParteneri.CheckedChanged
        cmbFurnizor.Enabled = chkBifaParteneri.Checked
    End Sub
End Class
