' Keeps a process-wide, lazily filled copy of information_schema.columns, with table, column and
' type names stored both lowercased and in their original case. Either ReFillDataSet overload
' loads it, on the first call or when forced, and retries failed reads. Selecteaza then filters
' the cached rows without going to the database. Selecteaza loads nothing itself, so a
' ReFillDataSet call must come first or it finds no rows.
Imports System.Data.SqlClient
Imports GarneTo.utilDB

Public Class utileAplicatie

    Public Class Information__schema

        Public Class columns

            ''' <summary>
            ''' Shared by every caller in the process. Both ReFillDataSet overloads write it and
            ''' Selecteaza reads it.
            ''' </summary>
            Private Shared dtColoane As New dsUtileAplicatie.information_schema___columnsDataTable

            Public Shared Sub ReFillDataSet(ByVal fortat As Boolean)
                ' An empty cache is loaded even when fortat is False. A filled cache is reloaded
                ' only when fortat is True.
                If dtColoane.Select().Length = 0 Or fortat Then
                    Dim incercare As Integer
                    Dim strSql As String = "   SELECT lower(table_name)  AS table_name" & vbCrLf & _
                                           "        , lower(column_name) AS column_name" & vbCrLf & _
                                           "        , lower(data_type)   AS data_type" & vbCrLf & _
                                           "        , table_name  AS table_name_original" & vbCrLf & _
                                           "        , column_name AS column_name_original" & vbCrLf & _
                                           "        , data_type   AS data_type_original " & vbCrLf & _
                                           "   FROM information_schema.columns"
                    incercare = 0
                    ' Up to 11 attempts, for counter values 0 through 10. Success sets the
                    ' counter to Integer.MaxValue to leave the loop. A failure clears the
                    ' table so no partial fill stays behind. If every attempt fails, the cache
                    ' stays empty and the last error is passed to the caller; the next call
                    ' tries again.
                    Do While incercare <= 10
                        Try
                            Dim da As New SqlDataAdapter(strSql, dataBaseConnectionString(denumireBazaDate, 60))
                            ' Clearing before Fill makes a forced reload replace the cached rows
                            ' instead of adding a second copy of each column.
                            dtColoane.Clear()
                            da.Fill(dtColoane)
                            incercare = Integer.MaxValue
                        Catch ex As Exception
                            dtColoane.Clear()
                            incercare += 1
                            If incercare > 10 Then Throw
                        End Try
                    Loop
                End If
            End Sub

            ''' <summary>
            ''' Runs the same query with the same retry rule, but on the caller's command, so it
            ''' reads through that command's connection and transaction.
            ''' </summary>
            Public Shared Sub ReFillDataSet(ByVal fortat As Boolean, ByVal cmm As SqlCommand)
                If dtColoane.Select().Length = 0 Or fortat Then
                    Dim incercare As Integer
                    Dim strSql As String = "   SELECT lower(table_name)  AS table_name" & vbCrLf & _
                                           "        , lower(column_name) AS column_name" & vbCrLf & _
                                           "        , lower(data_type)   AS data_type" & vbCrLf & _
                                           "        , table_name  AS table_name_original" & vbCrLf & _
                                           "        , column_name AS column_name_original" & vbCrLf & _
                                           "        , data_type   AS data_type_original " & vbCrLf & _
                                           "   FROM information_schema.columns"
                    incercare = 0
                    Do While incercare <= 10
                        Try
                            Dim da As New SqlDataAdapter(cmm)
                            ' The caller's command is left holding this SELECT as its CommandText
                            ' after the call.
                            da.SelectCommand.CommandText = strSql
                            dtColoane.Clear()
                            da.Fill(dtColoane)
                            incercare = Integer.MaxValue
                        Catch ex As Exception
                            dtColoane.Clear()
                            incercare += 1
                            If incercare > 10 Then Throw
                        End Try
                    Loop
                End If
            End Sub

            Public Shared Function Selecteaza(ByVal conditie As String) As List(Of dsUtileAplicatie.information_schema___columnsRow)
                Dim rezultat As New List(Of dsUtileAplicatie.information_schema___columnsRow)
                Dim rand As dsUtileAplicatie.information_schema___columnsRow
                ' The whole condition is lowercased, literal values included, so it matches the
                ' lowercase columns whatever the case: "TABLE_NAME = 'Structura'" becomes
                ' "table_name = 'structura'". The list is empty when nothing matches or when the
                ' cache was never loaded.
                For Each rand In dtColoane.Select(conditie.ToLower)
                    rezultat.Add(rand)
                Next
                Return rezultat
            End Function

        End Class

    End Class

End Class
