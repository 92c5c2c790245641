' A form for inspecting data: the user picks an entry in ComboBox1 and Button1 shows the matching
' table in DataGridView1. Each constructor fills the combo in its own way and records in sursaDate
' how an entry maps back to data. In mode 0 the entries are table names of a DataSet. In mode 1
' they are positions in a list of import datasets. In mode 2 they are deviz names looked up in a
' Devize table. Button2 and Button3 act only in mode 2, showing only error rows of the chosen
' import or all rows again.
Imports System.Data

Public Class frmTestImport

    Private _ds As DataSet
    Private _arr As ArrayList
    Private _tipImpExp As frmImportExportNew2.tipuriImpExp
    ''' <summary>
    ''' Set last in each constructor and branched on by every button handler, so a new constructor
    ''' must set it as well.
    ''' </summary>
    Private sursaDate As Integer

    Sub New(ByVal arr As ArrayList, ByVal dsdevize As DataSet, ByVal tipImpExp As frmImportExportNew2.tipuriImpExp)
        InitializeComponent()

        _arr = arr
        _tipImpExp = tipImpExp
        ' Entries are added in list order, so an entry's combo position equals its import's
        ' position in _arr, which mode 2 relies on.
        If _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib Or _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib Then
            For Each ds As dsImportDocLib In _arr
                ' Takes the Denumire of the first Devize row whose codDeviz equals the coddeviz of
                ' the import's first Fisier row; indexing (0) fails when Fisier is empty or no
                ' Devize row matches.
                Me.ComboBox1.Items.Add(dsdevize.Tables("Devize").[Select]("codDeviz=" + ds.Fisier(0)("coddeviz").ToString())(0)("Denumire").ToString())
            Next
        ElseIf _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev Then
            For Each ds As dsImportWinDev In _arr
                Me.ComboBox1.Items.Add(dsdevize.Tables("Devize").[Select]("codDeviz=" + ds.Fisier(0)("coddeviz").ToString())(0)("Denumire").ToString())
            Next
        End If
        sursaDate = 2
        
    End Sub

    Sub New(ByVal arr As ArrayList)
        InitializeComponent()

        _arr = arr
        ' The import type is inferred from the first element only, and an empty list adds no
        ' entries.
        If _arr.Count > 0 Then
            If TypeOf _arr(0) Is dsImportWinDev Then
                _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev
            ElseIf TypeOf _arr(0) Is dsImportDocLib Then
                _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib
            End If
        End If
        If _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib Or _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib Then
            For Each ds As dsImportDocLib In _arr
                
                ' Entries are list positions, e.g. 0, 1, 2 for three imports; IndexOf returns the
                ' first equal element, so equal elements share a number.
                Me.ComboBox1.Items.Add(_arr.IndexOf(ds))
            Next

        ElseIf _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev Then
            For Each ds As dsImportWinDev In _arr
                Me.ComboBox1.Items.Add(_arr.IndexOf(ds))
            Next
        End If
        sursaDate = 1
    End Sub
    Sub New(ByVal ds As DataSet)
        InitializeComponent()
        _ds = ds
        ' Entries are table names, which mode 0 later uses to look the table up by name.
        For Each tbl As DataTable In _ds.Tables
            Me.ComboBox1.Items.Add(tbl.TableName)
        Next
        sursaDate = 0

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.ComboBox1.SelectedIndex > -1 Then
            If sursaDate = 0 Then
                Dim tblName As String = ComboBox1.SelectedItem.ToString
                ' IndexOf gives -1 for a name no longer in the DataSet, and the grid then keeps
                ' its previous source.
                If _ds.Tables.IndexOf(tblName) > -1 Then
                    DataGridView1.DataSource = _ds.Tables(tblName)
                End If
            ElseIf sursaDate = 1 Then
                If _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib Or _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib Then
                    Dim ds As dsImportDocLib
                    ' The entry's text is parsed back to a list index, e.g. entry "2" selects
                    ' _arr(2).
                    ds = _arr(CInt(ComboBox1.SelectedItem.ToString))
                    DataGridView1.DataSource = ds.Fisier
                ElseIf _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev Then
                    Dim ds As dsImportWinDev
                    ds = _arr(CInt(ComboBox1.SelectedItem.ToString))
                    DataGridView1.DataSource = ds.Fisier

                End If
            ElseIf sursaDate = 2 Then
                If _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib Or _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib Then
                    Dim ds As dsImportDocLib
                    ds = _arr(ComboBox1.SelectedIndex)
                    DataGridView1.DataSource = ds.Fisier
                ElseIf _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev Then
                    Dim ds As dsImportWinDev
                    ds = _arr(ComboBox1.SelectedIndex)
                    DataGridView1.DataSource = ds.Fisier
                End If
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If sursaDate = 2 Then
            If Me.ComboBox1.SelectedIndex > -1 Then
                If _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib Or _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib Then

                    Dim ds As dsImportDocLib
                    ds = _arr(Me.ComboBox1.SelectedIndex)
                    ' A grid bound to a DataTable shows its DefaultView, so once Button1 has bound
                    ' this Fisier, only rows whose Eroare is True remain visible.
                    ds.Fisier.DefaultView.RowFilter = "Eroare=True"
                ElseIf _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev Then
                    Dim ds As dsImportWinDev
                    ds = _arr(Me.ComboBox1.SelectedIndex)
                    ds.Fisier.DefaultView.RowFilter = "Eroare=True"
                End If
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If sursaDate = 2 Then
            If Me.ComboBox1.SelectedIndex > -1 Then
                If _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportDoclib Or _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportSituatiiPlataDoclib Then

                    Dim ds As dsImportDocLib
                    ds = _arr(Me.ComboBox1.SelectedIndex)
                    ' An empty filter shows every row of Fisier again.
                    ds.Fisier.DefaultView.RowFilter = ""
                ElseIf _tipImpExp = frmImportExportNew2.tipuriImpExp.ImportWinDev Then
                    Dim ds As dsImportWinDev
                    ds = _arr(Me.ComboBox1.SelectedIndex)
                    ds.Fisier.DefaultView.RowFilter = ""
                End If
            End If
        End If
    End Sub
End Class
