' Reads a euro exchange rate together with its date. The rate comes either from the newest
' CursEuro row dated on or before a given day, or from the rate stored on one Structura row. The
' parameterless and date-only GetLastCurs calls open their own connection and wrap it in an empty
' command. They pass that command to the command overload, which hands its connection and
' transaction to the last overload; only that last overload runs the query. Callers already inside
' a transaction can call the later overloads directly. When no row is found, both GetLastCurs and
' GetStructuraCursEuro return a rate of 1 dated today rather than Nothing.
Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.utilDB

Partial Public Class ClasaCursEuro

    ''' <summary>
    ''' The rate and the day it applies to. After the parameterless constructor they keep their
    ''' defaults, 0 and Date.MinValue, until a reader fills them.
    ''' </summary>
    Public curs As Decimal
    Public data As Date

    Public Sub New()
    End Sub

    Public Sub New(ByVal curs As Decimal, ByVal data As Date)
        Me.curs = curs
        Me.data = data
    End Sub

    Public Shared Function GetLastCurs() As ClasaCursEuro
        Dim rezultat As New ClasaCursEuro
        Dim con As New SqlConnection(dataBaseConnectionString)
        Dim cmm As SqlCommand = Nothing
        Try
            con.Open()
            cmm = New SqlCommand("", con)
            cmm.CommandTimeout = con.ConnectionTimeout
            ' Date.MaxValue lets every row pass the on-or-before filter, so the newest rate
            ' overall comes back. The command holds no SQL of its own; only its connection and
            ' transaction are used further on.
            rezultat = GetLastCurs(Date.MaxValue, cmm)
        Finally
            If cmm IsNot Nothing Then cmm.Dispose()
            con.Close()
            con.Dispose()
        End Try
        Return rezultat
    End Function

    Public Shared Function GetLastCurs(ByVal data As Date) As ClasaCursEuro
        Dim rezultat As New ClasaCursEuro
        Dim con As New SqlConnection(dataBaseConnectionString)
        Dim cmm As SqlCommand = Nothing
        Try
            con.Open()
            cmm = New SqlCommand("", con)
            cmm.CommandTimeout = con.ConnectionTimeout
            rezultat = GetLastCurs(data, cmm)
        Finally
            If cmm IsNot Nothing Then cmm.Dispose()
            con.Close()
            con.Dispose()
        End Try
        Return rezultat
    End Function

    ''' <summary>
    ''' The latest rate of the CursEuro table dated on or before the given day, read on the
    ''' command's connection and transaction. With no such rate the result is 1, dated today.
    ''' </summary>
    Public Shared Function GetLastCurs(ByVal data As Date, ByVal cmm As SqlCommand) As ClasaCursEuro
        Return GetLastCurs(data, cmm.Connection, cmm.Transaction)
    End Function

    Public Shared Function GetLastCurs(ByVal data As Date, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As ClasaCursEuro
        Dim rezultat As New ClasaCursEuro
        ' DATEDIFF counts day boundaries, so the time of day on either side is ignored. With rates
        ' dated day 3 and day 5, asking for day 4 at noon gives the day 3 row, and asking for day
        ' 5 gives the day 5 row.
        Dim cmd As New SqlCommand("SELECT TOP 1 CursEuro, Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0 ORDER BY Data DESC", cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = data.Date
        Dim dtCurs As New DataTable
        Using da As New SqlDataAdapter(cmd)
            da.Fill(dtCurs)
        End Using
        If dtCurs.Rows.Count > 0 Then
            rezultat.curs = Optim.getDecimalValue(dtCurs.Rows(0).Item("CursEuro"))
            rezultat.data = Optim.getDateValue(dtCurs.Rows(0).Item("Data"))
        Else
            rezultat.data = Date.Today
            rezultat.curs = 1
        End If
        Return rezultat
    End Function

    Public Shared Function GetStructuraCursEuro(ByVal codStructura As Long) As ClasaCursEuro
        ' codStructura is a Long, so its text is only digits. Fill opens and closes the connection
        ' by itself because it is handed a closed one.
        Dim strSql As String = "SELECT CursEuro, DataCurs FROM Structura WHERE codStructura = " & codStructura.ToString
        Dim rezultat As New ClasaCursEuro
        Dim con As New SqlConnection(dataBaseConnectionString)
        Dim daCursEuro As New SqlDataAdapter(strSql, con)
        Dim dtCurs As New DataTable

        daCursEuro.Fill(dtCurs)
        If dtCurs.Rows.Count > 0 Then
            rezultat.curs = Optim.getDecimalValue(dtCurs.Rows(0).Item("CursEuro"))
            rezultat.data = Optim.getDateValue(dtCurs.Rows(0).Item("DataCurs"))

        Else
            rezultat.data = Date.Today
            rezultat.curs = 1
        End If

        Return rezultat

    End Function

End Class
