' Part of a form: lists the tab kinds, opens a technical specification for the current favourite
' row from a menu item, and re-enables Apply whenever the current row changes in five grids. The
' menu handler branches on the grid type that _lista reports.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

    Public Enum tipTabCurent
        Proprietati
        Referinta
        Favorite
        Furnizori
        Fraht
        Utilizare
        Calculat
        DenumireAlternativa
    End Enum


    Private Sub tsmiFisaTehnicaOferta_Click(sender As System.Object, e As System.EventArgs) Handles tsmiFisaTehnicaOferta.Click
        ' With no current cell there is no row to read, so nothing happens.
        If Me.dgv_Pret_Favorit.CurrentCell Is Nothing Then Exit Sub
        Select Case _lista.getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Favorite
                ' The grid is data-bound, so its row comes from the bound DataRowView; the offer
                ' material code and supplier columns select the specification.
                Dim randCurent As DataRow = DirectCast(Me.dgv_Pret_Favorit.CurrentRow.DataBoundItem, DataRowView).Row
                Dim codMaterialOferta As String = randCurent("codMaterialOferta").ToString
                Dim furnizor As String = randCurent("Furnizor").ToString
                clsSpecificatii.afiseazaSpecificatii(furnizor, GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, codMaterialOferta, True, Nothing)
            ' Material grids do nothing here; any other grid type shows a not-applicable message.
            Case utilListePreturi_2012.tipTabel.Materiale
            Case Else
                MessageBox.Show("neaplicabil: fisa tehnica oferta: " & _lista.getTipGridCurent)

        End Select
    End Sub

    Private Sub dgv_CurrentRowChanged(ByRef randVechi As DataGridViewRow, ByRef randNou As DataGridViewRow) Handles dgv_Pret_Favorit.CurrentRowChanged, dgv_Pret_Referinta.CurrentRowChanged, dgv_Alias.CurrentRowChanged, _
        dgv_Fraht.CurrentRowChanged, dgv_Pret_Furnizor.CurrentRowChanged
        ' Moving to another row in any of these grids enables Apply again.
        btnApply.Enabled = True
    End Sub

End Class
