''' <summary>
''' Modal dialog asking how imported file data should be treated. OK maps the checked radio button
''' to an enum value, stores it and sets DialogResult to OK, so a caller using ShowDialog can then
''' read rezultatTratare. Cancel disposes the form without storing a choice.
''' </summary>
Public Class frmSelectTratament

#Region "Campuri"
    ''' <summary>
    ''' Written only by btnOk_Click; until then it holds the enum's default value.
    ''' </summary>
    Private tratament As GarneTo.Utilitare.enum_tratareDateImportFisier
#End Region

#Region "Proprietati"
    Public ReadOnly Property rezultatTratare() As GarneTo.Utilitare.enum_tratareDateImportFisier
        Get
            Return tratament
        End Get
    End Property
#End Region

#Region "Metode focus"

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        tratament = getTratament()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#End Region

#Region "Metode Interne"

    ''' <summary>
    ''' The checks run in order, so the first checked button wins. With none checked, the function
    ''' ends without a Return and yields the enum's default value.
    ''' </summary>
    Private Function getTratament() As GarneTo.Utilitare.enum_tratareDateImportFisier

        If radSuprascriu.Checked = True Then
            Return GarneTo.Utilitare.enum_tratareDateImportFisier.suprascriere
        ElseIf radIntreaba.Checked = True Then
            Return GarneTo.Utilitare.enum_tratareDateImportFisier.intrebaFiecare
        ElseIf radCompletare.Checked = True Then
            Return GarneTo.Utilitare.enum_tratareDateImportFisier.completare
        End If

    End Function

#End Region

End Class
