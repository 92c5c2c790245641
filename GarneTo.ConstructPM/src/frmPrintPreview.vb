''' <summary>
''' Shows a preview of a supplied PrintDocument, lets the user step through its pages and choose how
''' many page rows and columns to show at once, and sends it to a printer picked in a print dialog.
''' </summary>
Public Class frmPrintPreview

    Public Sub New(ByVal pd As System.Drawing.Printing.PrintDocument, ByVal setatiImprimanta As Drawing.Printing.PageSettings)
        MyBase.New
        InitializeComponent()
        PrintPreviewControl1.Document = pd

        DomainUpDown1.Items.Clear()
        DomainUpDown2.Items.Clear()
        ' Values go in descending order (5 down to 1), so index 4 holds 1.
        For i As Integer = 1 To 5
            DomainUpDown1.Items.Add(6 - i)
            DomainUpDown2.Items.Add(6 - i)
        Next

        ' Selecting index 4 starts the preview at one row by one column.
        DomainUpDown1.SelectedIndex = 4
        DomainUpDown2.SelectedIndex = 4
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Keeps the first shown page from going below zero.
        If PrintPreviewControl1.StartPage > 0 Then
            PrintPreviewControl1.StartPage = PrintPreviewControl1.StartPage - 1
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PrintPreviewControl1.StartPage = PrintPreviewControl1.StartPage + 1
    End Sub

    Private Sub DomainUpDown1_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainUpDown1.SelectedItemChanged
        ' SelectedItem is a boxed Integer and is converted implicitly to the row count.
        PrintPreviewControl1.Rows = DomainUpDown1.SelectedItem
    End Sub

    Private Sub DomainUpDown2_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainUpDown2.SelectedItemChanged
        PrintPreviewControl1.Columns = DomainUpDown2.SelectedItem
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The margins are saved before the printer settings are replaced and restored
            ' afterwards, so margins already set on the document are kept.
            Dim marginiSetate As System.Drawing.Printing.Margins = PrintPreviewControl1.Document.DefaultPageSettings.Margins
            PrintPreviewControl1.Document.PrinterSettings = PrintDialog1.PrinterSettings
            PrintPreviewControl1.Document.DefaultPageSettings.Margins = marginiSetate
            PrintPreviewControl1.Document.Print()
        End If
    End Sub
End Class
