' Dialog that, on OK, formats the chosen date as day - month - year and hands it to
' clsExportRecapitulatii; Cancel just closes the form.
Option Compare Text

Public Class frmExportRecapitulatii

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim UpdateCoduri As clsExportRecapitulatii
        Dim perioada As String = dtpData.Value.Day & " - " & dtpData.Value.Month & " - " & dtpData.Value.Year
        UpdateCoduri = New clsExportRecapitulatii(perioada)
    End Sub
End Class
