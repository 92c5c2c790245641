' Renumbers start pages in the report grid by giving each row, from the chosen row down, a running
' start page that grows by the page count in the next column of each row marked for printing.
Imports System.Windows.Forms
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare
Imports DevizD.MainModul

Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

    Private Sub RenumeroteazaCustom( _
        ByVal rowIndex As Integer, _
        ByVal colIndex As Integer)

        Me.paginaStart = Optim.getLongValue(Me.dgvDosarRaportare.Rows(0).Cells(Me.dgvtbc_PaginaStart.Name).Value, 1)
        'start page numbers count
        Dim pages As Integer
        ' The count is seeded from the edited row's own value, so rows above it keep their
        ' numbers.
        pages = Me.dgvDosarRaportare.Rows(rowIndex).Cells(colIndex).Value
        'iterate through all rows
        Dim i As Integer
        For i = rowIndex To Me.dgvDosarRaportare.Rows.Count - 1
            'set current row start page
            Me.dgvDosarRaportare.Rows(i).Cells(colIndex).Value = pages
            Dim strNoPages As String
            ' A row that is not printed still gets a start page but adds none; for example, start
            ' 5 with 3 pages gives 8 next, or 5 if unprinted.
            If Me.dgvDosarRaportare.Rows(i).Cells(Me.dgvtbc_Tipareste.Name).Value Then
                'get current row pages count
                strNoPages = Convert.ToString(Me.dgvDosarRaportare.Rows(i).Cells(colIndex + 1).Value)
            Else
                strNoPages = "0"
            End If
            ' An empty page count is taken as zero.
            If String.IsNullOrEmpty(strNoPages) Then
                strNoPages = "0"
            End If
            'add pages count to total pages
            pages = pages + CType(strNoPages, Integer)
        Next
    End Sub

End Class
