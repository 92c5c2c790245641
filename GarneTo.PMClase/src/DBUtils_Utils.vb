' Reads Access tables and column values. FillTabela, ReturnDataRow and ReturnDataRowResurse each
' build their own connection string from a file path and fill a new DataTable through an
' OleDbDataAdapter, returning the table or its rows. ReturnTipBD classifies a database by the tip
' value in its single Proiect row. The two Distinct overloads collect the distinct non-null values
' of one column of an in-memory table.
Imports System.Data.OleDb

Partial Public Class DBUtils
    ''' <summary>
    ''' conditie is pasted after WHERE as raw SQL text, for example idSalvare = 99; Fill opens the
    ''' closed connection and closes it again itself.
    ''' </summary>
    Public Function FillTabela(ByVal Denumiretabela As String, _
        ByVal caleBazaDate As String, _
        Optional ByVal conditie As String = "") As DataTable

        Dim StringConectare As String

        StringConectare = _
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & caleBazaDate _
            & ";Persist Security Info=False;Jet OLEDB:Database Password=" & DBPassword & ";"

        Dim conn As New OleDbConnection(StringConectare)
        Dim da As OleDbDataAdapter

        If conditie = "" Then
            da = New OleDbDataAdapter("SELECT * FROM " & Denumiretabela, conn)
        Else
            da = New OleDbDataAdapter("SELECT * FROM " & Denumiretabela & " WHERE " & conditie, conn)
        End If
        Dim dt As New DataTable("tabela")
        da.Fill(dt)
        conn.Close()
        Return dt
    End Function

    Public Function ReturnDataRow(ByVal Denumiretabela As String, _
       ByVal caleBazaDate As String, _
       Optional ByVal conditie As String = "") As DataRow()

        Dim StringConectare As String

        StringConectare = _
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & caleBazaDate _
            & ";Persist Security Info=False;Jet OLEDB:Database Password=" & DBPassword & ";"

        Dim conn As New OleDbConnection(StringConectare)
        Dim da As OleDbDataAdapter

        If conditie = "" Then
            da = New OleDbDataAdapter("SELECT * FROM " & Denumiretabela, conn)
        Else
            da = New OleDbDataAdapter("SELECT * FROM " & Denumiretabela & " WHERE " & conditie, conn)
        End If
        Dim dt As New DataTable("tabela")
        da.Fill(dt)
        conn.Close()
        ' Select with no filter returns every row of the filled table.
        Return dt.Select
    End Function


    Public Function ReturnDataRowResurse(ByVal stringInterogare As String, ByVal caleBazaDate As String) As DataRow()

        Dim StringConectare As String

        StringConectare = _
             "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & caleBazaDate _
             & ";Persist Security Info=False;Jet OLEDB:Database Password=" & DBPassword & ";"

        Dim conn As New OleDbConnection(StringConectare)
        Dim da As OleDbDataAdapter

        ' Runs whatever complete query text the caller passes.
        da = New OleDbDataAdapter(stringInterogare, conn)

        Dim dt As New DataTable("tabela")
        da.Fill(dt)
        conn.Close()
        Return dt.Select

    End Function

    Public Shared Function ReturnTipBD(ByVal caleBazaDeDate As String) As TipBazaDeDate
        ' returneaza tipul bazei de date
        ' testeaza care proprietate au existenta unica in tabelul Proiecte

        Dim conn As OleDbConnection
        Dim cmdProp As OleDbCommand
        Dim cnt As Integer
        Dim rez As String

        Try
            conn = New OleDbConnection(Fisier.StringConectare(caleBazaDeDate))
            conn.Open()
            Try
                cmdProp = New OleDbCommand("SELECT Count(*) FROM Proiect", conn)
                cnt = CType(cmdProp.ExecuteScalar, Integer)
                ' Zero or several Proiect rows give Invalid before tip is read.
                If cnt <> 1 Then
                    Return TipBazaDeDate.Invalid
                End If

                cmdProp = New OleDbCommand("SELECT tip FROM Proiect", conn)
                rez = CType(cmdProp.ExecuteScalar, String)

                ' PM, WinDoc and RE map to their types and any other text to Invalid; a null tip
                ' makes the cast above throw, which the inner Catch also turns into Invalid.
                Select Case rez
                    Case "PM"
                        Return TipBazaDeDate.PM
                    Case "WinDoc"
                        Return TipBazaDeDate.WD
                    Case "RE"
                        Return TipBazaDeDate.RE
                    Case Else
                        Return TipBazaDeDate.Invalid
                End Select

            Catch
                Return TipBazaDeDate.Invalid
            Finally
                ' Runs on each Return inside the Try as well.
                conn.Close()
            End Try
        Catch
            Return TipBazaDeDate.Invalid
        End Try
    End Function

    ''' <summary>
    ''' Each pass takes the first row whose value is not yet in a growing NOT IN list, so keys 1, 2,
    ''' 3 follow the order of first appearance. caracter wraps each value in the filter and is
    ''' doubled inside values to escape it. With values a, b, a and a single quote, the first filter
    ''' NOT IN ('a') finds b, and NOT IN ('a', 'b') then finds nothing, giving {1: a, 2: b}.
    ''' </summary>
    Public Shared Function Distinct(ByRef dt As DataTable, ByVal coloana As String, _
        ByVal caracter As String) As Hashtable
        ' creeaza o lista key-value a valorilor distincte
        ' pt. o coloana a unui tabel
        Dim filter, str As String
        Dim drvs() As DataRow
        Dim drv As DataRow
        Dim i As Integer = 1
        Dim h As New Hashtable

        str = ""
        drvs = dt.Select("NOT " & coloana & " IS NULL")
        Do While drvs.Length > 0
            drv = drvs(0)
            If str = "" Then
                str = str & caracter & Replace(CStr(drv(coloana)), caracter, caracter & caracter) & caracter
            Else
                str = str & ", " & caracter & Replace(CStr(drv(coloana)), caracter, caracter & caracter) & caracter
            End If
            h.Add(i, drv(coloana))
            filter = coloana & " NOT IN (" & str & ") AND NOT " & coloana & " IS NULL"
            drvs = dt.Select(filter)
            i += 1
        Loop
        Return h
    End Function

    ''' <summary>
    ''' Keys and values are both the column value, so the list comes back sorted by value; all
    ''' values must be comparable with each other, or SortedList throws.
    ''' </summary>
    Public Shared Function Distinct(ByRef dt As DataTable, ByVal coloana As String) As SortedList
        ' creeaza o lista key-value a valorilor distincte
        ' pt. o coloana a unui tabel
        Dim filter As String
        Dim drvs() As DataRow
        Dim drv As DataRow
        Dim i As Integer = 1
        Dim sl As New SortedList

        drvs = dt.Select("NOT " & coloana & " IS NULL")
        For Each drv In drvs
            If Not sl.ContainsValue(drv(coloana)) Then
                sl.Add(drv(coloana), drv(coloana))
                i += 1 ' increase the counter only if an item is added
            End If
        Next
        Return sl
    End Function
End Class
