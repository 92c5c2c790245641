' Lets the user edit the rows of the dataset's Campuri table, one category at a time. A single
' view of that table feeds the list, the header text box and the used check box. The radio buttons
' narrow that view by the start of denumire, and OK commits the selected row's edits.
Imports GarneTo.PMDatasets

Public Class frmCampuri
    Private _ds As pmDataSet

    Public Sub New(ByRef ds As pmDataSet)
        Me.InitializeComponent()
        _ds = ds

    End Sub



    Private Sub frmCampuri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' All three controls bind to this one view, so they share its current row and filter.
        DataView1 = New DataView(_ds.Campuri)
        Me.ListBox1.DataSource = DataView1

        txtHeader.DataBindings.Add(New Binding("Text", Me.DataView1, "header", True))
        chkUtilizat.DataBindings.Add(New Binding("Checked", Me.DataView1, "utilizat", True))
        rbtText.Checked = True
    End Sub

    Private Sub rbtText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtText.CheckedChanged
        If rbtText.Checked Then
            ' Keeps only rows whose denumire starts with text, such as text1. The numeric and data
            ' handlers do the same with their own prefixes.
            DataView1.RowFilter = "denumire like 'text%'"
        End If
    End Sub

    Private Sub rbtNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNumeric.CheckedChanged
        If rbtNumeric.Checked Then
            DataView1.RowFilter = "denumire like 'numeric%'"
        End If
    End Sub

    Private Sub rbtData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtData.CheckedChanged
        If rbtData.Checked Then
            DataView1.RowFilter = "denumire like 'data%'"
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If ListBox1.SelectedItem IsNot Nothing Then
            ' Ends the pending edit that the bindings opened on the selected row. With no
            ' selection, nothing is committed.
            CType(ListBox1.SelectedItem, DataRowView).Row.EndEdit()
        End If
    End Sub


End Class
