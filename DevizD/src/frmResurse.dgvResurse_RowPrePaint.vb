' Assigns display styles to cells of each grid row just before it is painted, choosing the columns
' and styles from the node type the resource tree reports. Styles come from form fields shared by
' all rows.
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form


    Private Sub dgvResurse_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvResurse.RowPrePaint

        ' Only the row being painted is restyled, so each row picks up the current tree node type
        ' when it next repaints.
        Dim fRow As DataGridViewRow = dgvResurse.Rows(e.RowIndex)

        ' Node types matched by no branch below leave the cell styles untouched.
        Dim fTipNod As frmResurse.TipNodTree = CType(treeResurse.GetTipNod, frmResurse.TipNodTree)

        If fTipNod = frmResurse.TipNodTree.EchipamenteJudet OrElse fTipNod = frmResurse.TipNodTree.EchipamenteParteneri Then
            ' Cells are looked up by column name, so these columns must exist in the grid for this
            ' node type.
            fRow.Cells("Simbol").Style = _stilString
            fRow.Cells("Denumire").Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.MaterialeCAEN OrElse fTipNod = frmResurse.TipNodTree.MaterialeCPSA Then
            fRow.Cells("Denumire").Style = _stilString
            fRow.Cells("Greutate").Style = _stilCantitate
            fRow.Cells("CodEx").Style = _stilString
            fRow.Cells("Fraht").Style = _stilPret
            ' The currency column name is read from a field rather than written as a literal, so
            ' it can differ between grids.
            fRow.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.MatOfertaCAEN OrElse fTipNod = frmResurse.TipNodTree.MatOfertaParteneri Then
            fRow.Cells("Denumire").Style = _stilString
            fRow.Cells("CodEx").Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.UtOfertaJudet OrElse fTipNod = frmResurse.TipNodTree.UtOfertaParteneri Then
            fRow.Cells("Denumire").Style = _stilString
            fRow.Cells("CodEx").Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.ManoperaCOR OrElse fTipNod = frmResurse.TipNodTree.ManoperaCOR2 Then
            fRow.Cells("Denumire").Style = _stilString
            fRow.Cells("CodEx").Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.UtilajeGrupa Then
            fRow.Cells("Denumire").Style = _stilString
            fRow.Cells("CodEx").Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.TransportGrupa Then
            fRow.Cells("Denumire").Style = _stilString
            fRow.Cells("CodEx").Style = _stilString
        ElseIf fTipNod = frmResurse.TipNodTree.FrahtGrupa Then
            fRow.Cells("Denumire").Style = _stilString
        End If
    End Sub


End Class
