' Lets the user preview rows from a chosen sheet of an Excel workbook, prune them, and copy the
' valid ones into a resource grid supplied by the caller. The constructor reads the sheet names
' through an ADODB schema query and fills cmbSheet. Picking a sheet loads it through OleDb into
' ListView1. Only rows with exactly four columns reach the preview. btnOK then appends the rows
' whose type is known to dgvResurse and closes the form.
Imports System.Data.OleDb
Imports GarneTo.Utilitare
Imports ADODB

Public Class frmPreviewImportXLS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Path of the workbook, reused by every sheet load after construction.
    ''' </summary>
    Private cale As String
    ''' <summary>
    ''' Caller's grid that receives the accepted rows. Rows are appended, never replaced.
    ''' </summary>
    Private dgvResurse As DataGridViewExport

    Public Sub New(ByVal cale As String, _
                   ByRef dgvResurse As DataGridViewExport)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.cale = cale
        Me.dgvResurse = dgvResurse

        ' If the workbook cannot be read, the list is empty and the combo stays empty, with no
        ' error shown.
        Dim lst As List(Of String) = DenumiriSheet(cale)
        For Each sheet As String In lst
            cmbSheet.items.add(sheet)
        Next

    End Sub

    ''' <summary>
    ''' Returns worksheet names without the trailing "$". Any failure is swallowed, so the result is
    ''' then empty or partial.
    ''' </summary>
    Private Function DenumiriSheet(ByVal cale As String) As List(Of String)
        Dim lstSheets As New List(Of String)

        Dim c As New ADODB.Connection
        c.ConnectionString _
                   = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                   & "Data Source = " & cale & ";" _
                   & "Extended Properties=""Excel 8.0;HRD=1;IMEX=1;"""

        Try
            c.Open()
            'creates the schema table to get worksheets properties
            Dim recSchema As ADODB.recordset = c.OpenSchema(SchemaEnum.adSchemaTables)
            'get count of worksheets
            Dim iRecordCount As Integer = recSchema.RecordCount
            'get count of fields
            Dim iFieldCount As Integer = recSchema.Fields.Count
            'copy whole snapshot to an array
            Dim varRecords As Object(,) = _
                          CType(recSchema.GetRows(-1, 0, "TABLE_NAME"), Object(,))
            Dim i As Integer
            ' GetRows returns a fields-by-records array, so dimension 1 runs over the tables
            ' found.
            For i = 0 To varRecords.GetLength(1) - 1
                ' Quoted names such as 'Foaie 1$' lose their first and last characters and become
                ' Foaie 1$. Any other name without a final "$" is also cut and then usually
                ' skipped below.
                If Not varRecords(0, i).ToString.EndsWith("$") Then
                    varRecords(0, i) = varRecords(0, i).ToString.Substring(1, varRecords(0, i).ToString.Length - 2)
                End If
                ' Only names ending in "$" are worksheets here. For example, Sheet1$ gives Sheet1.
                If varRecords(0, i).ToString.EndsWith("$") Then
                    lstSheets.Add(varRecords(0, i).ToString.Substring(0, varRecords(0, i).ToString.Length - 1))
                End If
            Next
        Catch ex As Exception
        Finally
            ' Closes only an opened connection, since Open may have failed.
            If c.State <> CInt(ObjectStateEnum.adStateClosed) Then c.Close()
        End Try

        Return lstSheets
    End Function

    ''' <summary>
    ''' HDR=Yes makes the first sheet row the column names, and IMEX=1 makes Jet read mixed columns
    ''' as text. Any error, including a missing sheet, returns Nothing.
    ''' </summary>
    Private Function getDataFromXLS(ByVal cale As String, ByVal sheet As String) As DataTable
        Try
            Dim connectionstring As String _
                   = "Provider=Microsoft.Jet.OLEDB.4.0;" _
                   & "Data Source=" & cale & ";" _
                   & "Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"""
            Dim excelConnection As OleDbConnection
            excelConnection = New OleDbConnection(connectionstring)
            excelConnection.Open()
            Dim cmdexcel As OleDbCommand _
                = New OleDbCommand("SELECT * FROM" _
                & " [" & sheet & "$]", excelConnection)
            Dim oleDBDataAdapter As New OleDbDataAdapter
            oleDBDataAdapter.SelectCommand = cmdexcel
            Dim dt As New DataTable
            Try
                oleDBDataAdapter.Fill(dt)
            Finally
                ' Closes the connection even when Fill throws. The outer Catch then returns
                ' Nothing.
                excelConnection.Close()
            End Try
            oleDBDataAdapter = Nothing
            Return dt
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub cmbSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheet.SelectedIndexChanged
        Dim dt As DataTable = getDataFromXLS(cale, CType(cmbSheet.SelectedItem, String))
        ' The list is cleared first, so a rejected sheet leaves an empty preview.
        Me.ListView1.Items.Clear()
        ' The layout must be exactly four columns: name, type, a third value, and unit.
        If dt IsNot Nothing AndAlso dt.Columns.Count = 4 Then
            For Each drow As DataRow In dt.Rows
                Me.ListView1.Items.Add(New ListViewItem(New String() {drow(0).ToString, drow(1).ToString, drow(2).ToString, drow(3).ToString}))
            Next
        Else
            MessageBox.Show("Fisierul EXCEL nu este formatat corespunzator.", _
                            "Atentie!", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Removed rows are dropped from the import, since btnOK reads only what remains in ListView1.
    ''' </summary>
    Private Sub btnSterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSterge.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            For Each lvitem As ListViewItem In Me.ListView1.SelectedItems
                Me.ListView1.Items.Remove(lvitem)
            Next
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim alTipuri As New ArrayList
        alTipuri.Add("material")
        alTipuri.Add("manopera")
        alTipuri.Add("utilaj")
        alTipuri.Add("transport")
        alTipuri.Add("echipamente")

        For Each lvitem As ListViewItem In Me.ListView1.Items
            ' The match uses the trimmed text and is case-sensitive, so "Material" is skipped. The
            ' untrimmed text is what gets stored.
            If alTipuri.Contains(lvitem.SubItems(1).Text.Trim) Then
                Dim um As String = lvitem.SubItems(3).Text
                Me.dgvResurse.Rows.Add(New Object() {lvitem.SubItems(0).Text, _
                               lvitem.SubItems(1).Text, _
                               lvitem.SubItems(2).Text, _
                               If(um.Length > 10, um.Substring(0, 10), um)})
            End If
        Next
        ' The form closes even when no row was accepted.
        Me.Close()
    End Sub

End Class
