' Exports the recipe rows of each selected norm node to a workbook sheet named Articole through
' the ACE OLE DB provider, reporting progress to a BackgroundWorker. For every node the
' constructor refills the ReteteExplicitate table of dsRap, derives the sheet columns from it with
' getColoane, recreates the workbook with creezExcelCuSheeturi, blanks repeated variant headings
' with rectificDenumireArticol and writes the rows with transferArticole. All four helpers read
' that one shared table, so they must run in this order after it is filled. Progress channel 1
' counts finished nodes, while channel 2 tracks the three sub-steps of the current node.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports GarneTo.Utilitare
Imports GarneTo.ErrorReporting
Imports GarneTo.DataSourceComponents
Public Class ExportNormeXLS
    ''' <summary>
    ''' Holds ReteteExplicitate, the single working table that is cleared, refilled and exported
    ''' once per node and read by every helper below.
    ''' </summary>
    Dim dsRap As New DSRapoarte
    Dim _dtList As New DSDate.TreeViewSourceDataTable
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal coduriNorme As List(Of DataSourceTreeNode), ByVal cale As String, ByVal obInd As frmIndicatoare)
        _dtList.Clear()
        Dim daList As New SqlDataAdapter(frmIndicatoare.getSQLSStructura(True, False, String.Empty), utilDB.dataBaseConnectionString)
        daList.Fill(_dtList)
        Dim _nr As Integer = 0
        obInd.DtList = _dtList
        For Each nod As DataSourceTreeNode In coduriNorme
            _nr += 1
            ' Only rows are cleared and the columns stay, so getColoane still sees a full schema
            ' when a node has no variant codes and no query runs.
            dsRap.ReteteExplicitate.Rows.Clear()
            Dim codVar As String = obInd.getCoduriVariante(nod.codNod)
            Dim CodNormeCompuse As String = obInd.getCoduriNormeCompuse(nod.codNod)
            Dim daRet As New SqlDataAdapter
            Dim sqlSRet As String = ""
            ' An empty variant code string skips the query, and that node then gets a workbook
            ' with a header row and no data rows.
            If codVar <> "" Then
                sqlSRet = obInd.getSQLSRaportReteta(codVar)
                ' Each node gets a fresh connection, which the adapter opens and closes during
                ' Fill. The command timeout copies the connection timeout in seconds, for example
                ' 15 when the connection string sets no Connect Timeout.
                daRet.SelectCommand = New SqlConnection(utilDB.dataBaseConnectionString).CreateCommand
                daRet.SelectCommand.CommandText = sqlSRet
                daRet.SelectCommand.CommandTimeout = daRet.SelectCommand.Connection.ConnectionTimeout
                daRet.Fill(dsRap.ReteteExplicitate)
            End If
            bgw.ReportProgress(2, New Class_Param_Progress(3, 1, "Umplu tabel retete..."))
            Dim getCreate As String = String.Empty
            Dim strCol As String = String.Empty
            Dim strMark As String = String.Empty
            ' getColoane appends to getCreate, so getCreate must start empty, and declaring it
            ' inside the loop resets it for each node.
            getColoane(getCreate, strCol, strMark)
            ' cale is the same path for every node, so each pass deletes the previous pass's
            ' workbook before writing its own. A False return ends the whole export without the
            ' success message.
            If creezExcelCuSheeturi(getCreate, cale) <> True Then
                bgw.ReportProgress(2, New Class_Param_Progress(3, 3, "Intrerupt..."))
                bgw.ReportProgress(1, New Class_Param_Progress(3, 3, "Intrerupt..."))
                Exit Sub
            End If
            bgw.ReportProgress(2, New Class_Param_Progress(3, 2, "Creez fisier XLS..."))
            ' This step must run after the fill and before the transfer, because it edits the rows
            ' that transferArticole copies.
            rectificDenumireArticol()
            transferArticole(strCol, strMark, cale)
            bgw.ReportProgress(2, New Class_Param_Progress(3, 3, "Transfer articolele..."))
            ' Channel 1 advances once per finished node, for example step 2 of 5, labelled with
            ' the node's name.
            bgw.ReportProgress(1, New Class_Param_Progress(coduriNorme.Count, _nr, nod.DataSource.Denumire & "..."))
        Next
        MessageBox.Show("Exportul in format excel s-a realizat cu succes!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Builds three strings from the columns of ReteteExplicitate, leaving out eight identifier and
    ''' heading columns: the column definitions for CREATE TABLE, a bracketed name list and a
    ''' bracketed placeholder list. For example, kept columns SimbolVarianta (String) and Cantitate
    ''' (Decimal) give "SimbolVarianta Memo, Cantitate Number", "(SimbolVarianta, Cantitate)" and
    ''' "(?,?)".
    ''' </summary>
    Private Sub getColoane(ByRef strCreate As String, ByRef strCol As String, ByRef strMark As String)
        strCol = "("
        strMark = "("
        For Each col As DataColumn In dsRap.ReteteExplicitate.Columns
            ' This exclusion list must match the one in transferArticole, or the sheet's columns
            ' and the inserted columns no longer line up.
            If col.ColumnName <> "SimbolIndicator" AndAlso col.ColumnName <> "SimbolCapitol" AndAlso col.ColumnName <> "SimbolArticol" AndAlso col.ColumnName <> "Simbol" AndAlso col.ColumnName <> "codVarianta" AndAlso col.ColumnName <> "Indicator" AndAlso col.ColumnName <> "Capitol" AndAlso col.ColumnName <> "Articol" Then
                strCreate = strCreate & col.ColumnName
                Select Case col.DataType.Name
                    Case "SByte", "Byte", "Int16", "Int32", "Int64", "Decimal", "Double", "Single"
                        strCreate = strCreate & " Number, "
                    Case "Boolean"
                        strCreate = strCreate & " Bit, "
                    Case "Char", "String"
                        strCreate = strCreate & " Memo, "
                    Case "DateTime"
                        strCreate = strCreate & " DateTime, "
                    ' Any .NET type not listed above is declared as Text.
                    Case Else
                        strCreate = strCreate & " Text, "
                End Select
                strCol = strCol & col.ColumnName & ", "
                strMark = strMark & "?,"
            End If
        Next

        ' This trims the trailing ", " from the first two strings and "," from the marks. If no
        ' column passes the filter, the strings are too short and Remove throws
        ' ArgumentOutOfRangeException.
        strCreate = strCreate.Remove(strCreate.Length - 2, 2)
        strCol = strCol.Remove(strCol.Length - 2, 2)
        strCol = strCol & ")"

        strMark = strMark.Remove(strMark.Length - 1, 1)
        strMark = strMark & ")"
    End Sub
    ''' <summary>
    ''' Deletes any file at caleXLS, then runs CREATE TABLE [Articole] through the ACE provider,
    ''' which creates the workbook with a header row of the given columns (HDR=1). Returns False
    ''' only when deletion fails, after warning the user. Errors while opening or creating the table
    ''' propagate to the caller.
    ''' </summary>
    Private Function creezExcelCuSheeturi(ByVal strCreate As String, ByVal caleXLS As String) As Boolean
        Do While File.Exists(caleXLS)
            Try
                File.Delete(caleXLS)
            Catch ex As Exception
                MessageBox.Show("Fisierul " & caleXLS & " nu poate fi sters!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        Loop
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        cn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source = " & caleXLS & "; Extended Properties='Excel 12.0;HDR=1';"
        Dim strCommand As String = "CREATE TABLE [Articole] (" & strCreate & ")"
        cmd = New OleDb.OleDbCommand(strCommand, cn)
        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
        Return True
    End Function
    ''' <summary>
    ''' Within each run of consecutive rows sharing SimbolVarianta, keeps the variant symbol, name
    ''' and unit only on the first row and blanks them on the rest. Only adjacent duplicates count:
    ''' A, A, B, B, B becomes A, "", B, "", "", while A, B, A stays unchanged.
    ''' </summary>
    Private Sub rectificDenumireArticol()
        ' This is a snapshot array of the rows in Select's order, and its elements are the table's
        ' own rows, so edits through it change the table.
        Dim dataRowArray() As DataRow = dsRap.ReteteExplicitate.Select()
        Dim i As Integer = 0
        Do While i <= dsRap.ReteteExplicitate.Select().Length - 1
            Dim vSimbol As String = dataRowArray(i)("SimbolVarianta").ToString
            For j As Integer = i + 1 To dsRap.ReteteExplicitate.Select().Length - 1
                If vSimbol = dataRowArray(j)("SimbolVarianta").ToString Then
                    dataRowArray(j)("SimbolVarianta") = ""
                    dataRowArray(j)("Varianta") = ""
                    dataRowArray(j)("UMart") = ""
                Else
                    ' At the first different symbol, the outer loop restarts at that row and skips
                    ' the rows already blanked.
                    i = j
                    Continue Do
                End If
            Next
            ' This line is reached only when no different symbol follows row i.
            i += 1
        Loop
    End Sub
    ''' <summary>
    ''' Builds a positional INSERT for sheet Articole and sends a copy of every ReteteExplicitate
    ''' row through it with OleDbDataAdapter.Update.
    ''' </summary>
    Private Sub transferArticole(ByVal strCol As String, ByVal strMark As String, ByVal caleXLS As String)
        Dim cn As New OleDbConnection
        cn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source = " & caleXLS & "; Extended Properties='Excel 12.0;HDR=1';"
        ' The select text is a placeholder, since Update below uses only InsertCommand.
        Dim adA As New OleDbDataAdapter(" ", cn)
        ' zzz and yyy mark where the next column name and "?" go. Each kept column is inserted
        ' before its marker, and the markers are stripped after the loop. With kept columns
        ' SimbolVarianta and Cantitate the text ends as INSERT INTO [Articole] (SimbolVarianta,
        ' Cantitate) VALUES (?, ?).
        adA.InsertCommand = New OleDbCommand("INSERT INTO [Articole] (zzz) VALUES (yyy)", cn)
        For Each col As DataColumn In dsRap.ReteteExplicitate.Columns
            If col.ColumnName <> "SimbolIndicator" AndAlso col.ColumnName <> "SimbolCapitol" AndAlso col.ColumnName <> "SimbolArticol" AndAlso col.ColumnName <> "Simbol" AndAlso col.ColumnName <> "codVarianta" AndAlso col.ColumnName <> "Indicator" AndAlso col.ColumnName <> "Capitol" AndAlso col.ColumnName <> "Articol" Then
                adA.InsertCommand.CommandText = adA.InsertCommand.CommandText.Replace("zzz", col.ColumnName & ", zzz")
                adA.InsertCommand.CommandText = adA.InsertCommand.CommandText.Replace("yyy", "?, yyy")
                Select Case col.DataType.Name

                    Case "SByte", "Byte", "Int16", "Int32", "Int64", "Single"
                        ' OLE DB binds "?" by position, so each parameter is added in the same
                        ' iteration and order as its column name, and the "@" names do not take
                        ' part in binding. SourceColumn tells Update which row column feeds the
                        ' parameter.
                        adA.InsertCommand.Parameters.Add("@" & col.ColumnName, OleDbType.Numeric, 100, col.ColumnName)
                    Case "Boolean"
                        adA.InsertCommand.Parameters.Add("@" & col.ColumnName, OleDbType.Boolean, 100, col.ColumnName)
                    Case "Decimal", "Double"
                        adA.InsertCommand.Parameters.Add("@" & col.ColumnName, OleDbType.Double, 100, col.ColumnName)
                    Case "Char", "String"
                        adA.InsertCommand.Parameters.Add("@" & col.ColumnName, OleDbType.Char, 65536, col.ColumnName)
                    Case "DateTime"
                        adA.InsertCommand.Parameters.Add("@" & col.ColumnName, OleDbType.DBTimeStamp, 100, col.ColumnName)
                    Case Else
                        adA.InsertCommand.Parameters.Add("@" & col.ColumnName, OleDbType.Char, 65536, col.ColumnName)
                End Select
            End If
        Next

        adA.InsertCommand.CommandText = adA.InsertCommand.CommandText.Replace(", zzz", "")
        adA.InsertCommand.CommandText = adA.InsertCommand.CommandText.Replace(", yyy", "")

        Dim ReteteCurate As New DataTable("ReteteCurate")
        ' Clone copies the schema without rows and replaces the table created above. codVarianta
        ' is dropped, and only the nine columns copied below get values, so any other kept column
        ' is written as DBNull.
        ReteteCurate = dsRap.ReteteExplicitate.Clone()
        ReteteCurate.Columns.Remove("codVarianta")
        ' Item throws ArgumentException if any of these nine columns is absent from the table.
        For Each row As DataRow In dsRap.ReteteExplicitate.Rows
            Dim rowNou As DataRow = ReteteCurate.NewRow
            rowNou.Item("SimbolVarianta") = row.Item("SimbolVarianta")
            rowNou.Item("Varianta") = row.Item("Varianta")
            rowNou.Item("UMart") = row.Item("UMart")
            rowNou.Item("Pozitie") = row.Item("Pozitie")
            rowNou.Item("Cod") = row.Item("Cod")
            rowNou.Item("TipResursa") = row.Item("TipResursa")
            rowNou.Item("Denumire") = row.Item("Denumire")
            rowNou.Item("Cantitate") = row.Item("Cantitate")
            rowNou.Item("UM") = row.Item("UM")
            ReteteCurate.Rows.Add(rowNou)
        Next
        For Each row As DataRow In ReteteCurate.Rows
            ' Rows.Add already marks new rows Added. This pass also marks any Unchanged row,
            ' because Update runs InsertCommand only for Added rows.
            If row.RowState = DataRowState.Unchanged Then row.SetAdded()
        Next
        ' Update opens the closed connection itself, runs one insert per row and then closes it.
        adA.Update(ReteteCurate)
    End Sub
End Class
