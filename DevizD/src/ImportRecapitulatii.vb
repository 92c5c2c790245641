' Copies recapitulation data staged in four temporary tables into the permanent Recapitulatii,
' CategoriiIndici, IndiciRecapitulatii and Link_Recapitulatii_IndiciRecapitulatii tables, then
' drops the temporary tables. All of the work runs in the constructor inside one SQL transaction.
' For each target table it inserts rows whose key is missing, and it may also overwrite existing
' rows: always when the treatment is "suprascriu", and only after the user confirms in a dialog
' when it is "intreb". The chosen codes become SQL parameters on one shared command, so every
' statement that filters by code runs through that command. The helper functions read column names
' from sys.columns to build the INSERT and UPDATE column lists.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.ErrorReporting

Public Class ImportRecapitulatii

    ''' <summary>
    ''' Does the whole import when the object is constructed, so there is nothing to call
    ''' afterwards. Progress goes to bgw at each stage. Success and failure both end in a message
    ''' box, and a failure is not thrown to the caller. Any other tratament value only inserts
    ''' missing rows and updates nothing.
    ''' </summary>
    Sub New(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal ds As DataSet, ByVal _Recapitulatii As String, _
            ByVal _Link_Recapitulatii_IndiciRecapitulatii As String, ByVal _IndiciRecapitulatii As String, _
            ByVal coduriRecapitulatii As String, ByVal tratament As String, _
            ByVal _CategoriiIndiciRecap As String)
        Dim myCmd As SqlCommand
        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        myCmd = sqlConn.CreateCommand
        Dim sqlText As String = String.Empty

        Try

            sqlConn.Open()
            ' Every statement up to the commit runs in this transaction. If the commit is not
            ' reached, the Finally block rolls it back.
            Dim tran As SqlTransaction = sqlConn.BeginTransaction

            myCmd.Transaction = tran

            Try

                Dim dt As New DataTable
                Dim da As SqlDataAdapter = Nothing

                ' Bracket-quoted names are for use inside SQL text. The raw names are still passed
                ' to getSelectColoane, which compares them with sys.tables names.
                Dim tRecapitulatii As String = numeTabela(_Recapitulatii)
                Dim tLink As String = numeTabela(_Link_Recapitulatii_IndiciRecapitulatii)
                Dim tIndici As String = numeTabela(_IndiciRecapitulatii)
                Dim tCategorii As String = numeTabela(_CategoriiIndiciRecap)
                ' listaCoduri holds parameter names such as "@cod0,@cod1" that are bound to myCmd.
                ' Any statement that filters by code must therefore run through myCmd, either with
                ' executaComanda or with the adapter over myCmd, and not through utilDB.
                Dim listaCoduri As String = adaugaParametriCoduri(myCmd, coduriRecapitulatii)

                bgw.ReportProgress(1, New Class_Param_Progress(4, 1, "Import Recapitulatii..."))

                ' Every row of the staged summary table gets the smallest existing codColectie
                ' before it is copied, not only the rows for the chosen codes.
                sqlText = "SELECT MIN(codColectie) FROM ColectiiRecapitulatii"
                Dim codColectie As Long = Optim.getLongValue(utilDB.executeScalar(sqlText, sqlConn, tran))
                sqlText = "UPDATE " & tRecapitulatii & " SET codColectie=" & codColectie.ToString
                utilDB.executeNonQuery(sqlText, sqlConn, tran)

                ' The tratament checks use String.Equals, which is ordinal and case-sensitive even
                ' under Option Compare Text.
                If tratament.Equals("suprascriu") Then
                    ' This update runs before the insert, so it only matches summaries that
                    ' already exist.
                    sqlText = "UPDATE SC SET " & getSetColoane("Recapitulatii", "SC", "C") & _
                              " FROM " & tRecapitulatii & " AS C INNER JOIN Recapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & _
                              "WHERE C.codRecapitulatie IN (" & listaCoduri & ")"
                    executaComanda(myCmd, sqlText)
                End If

                ' exista stays False in every case except intreb with a Yes answer. It also stays
                ' False when no chosen summary already exists.
                Dim exista As Boolean = False
                If tratament.Equals("intreb") Then

                    ' This runs before the insert, so the list holds only summaries that already
                    ' exist.
                    sqlText = "SELECT SC.denumire FROM " & tRecapitulatii & " AS C INNER JOIN Recapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & _
                              "WHERE C.codRecapitulatie IN (" & listaCoduri & ")"
                    myCmd.CommandText = sqlText
                    ' The adapter wraps myCmd itself, so the @cod parameters bound earlier go with
                    ' the SELECT and it runs inside the open transaction.
                    da = New SqlDataAdapter(myCmd)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)

                    ' The dialog grid lists the names of the summaries that would be overwritten.
                    ' A No answer leaves those summaries unchanged, while new summaries are still
                    ' inserted below.
                    Using frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt

                    If dt.Rows.Count > 0 Then
                        ' exista is set only when the user agrees, so the indicator and link
                        ' updates below run only after a Yes answer.

                        If (frm.ShowDialog = Windows.Forms.DialogResult.Yes) Then
                            exista = True
                            sqlText = "UPDATE SC SET " & getSetColoane("Recapitulatii", "SC", "C") & _
                              " FROM " & tRecapitulatii & " AS C INNER JOIN Recapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & _
                              "WHERE C.codRecapitulatie IN (" & listaCoduri & ")"
                            executaComanda(myCmd, sqlText)
                        End If
                    End If
                    End Using
                End If

                ' This anti-join inserts only staged summaries whose code is absent from
                ' Recapitulatii, so a rerun adds no duplicates. The two column lists are paired by
                ' position, and both come in column_id order, so the staged table must have the
                ' target's columns in the same order.
                sqlText = "INSERT INTO Recapitulatii (" & getSelectColoane("Recapitulatii") & ") " & _
                          "SELECT " & getSelectColoane(_Recapitulatii, "C") & _
                          " FROM " & tRecapitulatii & " AS C LEFT JOIN Recapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & _
                          "WHERE SC.codRecapitulatie IS NULL " & _
                          "AND C.codRecapitulatie IN (" & listaCoduri & ")"
                executaComanda(myCmd, sqlText)

                '///////////////////////////////////////////////
                bgw.ReportProgress(1, New Class_Param_Progress(4, 2, "Import IndiciRecapitulatii..."))
                ' Categories are not filtered by the chosen codes: every staged category missing
                ' from CategoriiIndici is copied, and existing categories are never updated. This
                ' statement uses no code parameters, so it can run through utilDB.
                sqlText = "INSERT INTO CategoriiIndici (" & getSelectColoane("CategoriiIndici") & ") " & _
                            "SELECT " & getSelectColoane(_CategoriiIndiciRecap, "C") & _
                            " FROM " & tCategorii & " AS C LEFT JOIN CategoriiIndici AS SC ON C.codCategorie = SC.codCategorie " & _
                            "WHERE SC.codCategorie IS NULL "
                Dim nr As Integer = utilDB.executeNonQuery(sqlText, sqlConn, tran)

                ' An indicator is copied only if the staged link table ties it to at least one
                ' chosen summary and its code is not yet in IndiciRecapitulatii.
                sqlText = "INSERT INTO IndiciRecapitulatii (" & getSelectColoane("IndiciRecapitulatii") & ") " & _
                          "SELECT " & vbCrLf & _
                          getSelectColoane(_IndiciRecapitulatii, "C") & _
                          " FROM " & vbCrLf & _
                          tIndici & " AS C LEFT JOIN IndiciRecapitulatii AS SC ON C.codIndice = SC.codIndice " & vbCrLf & _
                          "WHERE SC.codIndice IS NULL " & vbCrLf & _
                          "AND C.CodIndice IN (SELECT codIndice FROM " & tLink & " WHERE codRecapitulatie IN (" & listaCoduri & ") GROUP BY codIndice)"
                nr = executaComanda(myCmd, sqlText)

                If tratament.Equals("suprascriu") Then
                    ' The join through the link table can match one indicator once for each linked
                    ' summary. For example, indicator 5 linked to summaries 1 and 2 matches twice,
                    ' but both matches carry the same staged row C, so the values written are the
                    ' same.
                    sqlText = "UPDATE SC SET " & getSetColoane("IndiciRecapitulatii", "SC", "C") & _
                                 " FROM " & tIndici & " AS C INNER JOIN IndiciRecapitulatii AS SC ON C.codIndice = SC.codIndice " & vbCrLf & _
                                 " INNER JOIN " & tLink & " AS LR ON C.CodIndice = LR.CodIndice " & vbCrLf & _
                                 "WHERE LR.codRecapitulatie IN (" & listaCoduri & ")"
                    executaComanda(myCmd, sqlText)
                End If

                If tratament.Equals("intreb") Then
                    ' Under intreb, existing indicators are overwritten only after a Yes in the
                    ' summary dialog. There is no separate question for indicators.
                    If exista Then
                        sqlText = "UPDATE SC SET " & getSetColoane("IndiciRecapitulatii", "SC", "C") & _
                                             " FROM " & tIndici & " AS C INNER JOIN IndiciRecapitulatii AS SC ON C.codIndice = SC.codIndice " & vbCrLf & _
                                             " INNER JOIN " & tLink & " AS LR ON C.CodIndice = LR.CodIndice " & vbCrLf & _
                                             "WHERE LR.codRecapitulatie IN (" & listaCoduri & ")"
                        executaComanda(myCmd, sqlText)
                    End If
                End If

                bgw.ReportProgress(1, New Class_Param_Progress(4, 3, "Import Link_Recapitulatii_IndiciRecapitulatii..."))
                ' Links are matched on the pair codRecapitulatie and CodIndice. A pair that is
                ' already present is skipped, while new pairs for the same summary are still
                ' added.
                sqlText = "INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (" & getSelectColoane("Link_Recapitulatii_IndiciRecapitulatii") & ") " & _
                            "SELECT " & vbCrLf & _
                            getSelectColoane(_Link_Recapitulatii_IndiciRecapitulatii, "C") & _
                            " FROM " & vbCrLf & _
                            tLink & " AS C LEFT JOIN Link_Recapitulatii_IndiciRecapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & vbCrLf & _
                            " AND C.CodIndice = SC.CodIndice " & vbCrLf & _
                            "WHERE SC.codRecapitulatie IS NULL AND C.codRecapitulatie IN (" & listaCoduri & ")"
                executaComanda(myCmd, sqlText)

                If tratament.Equals("suprascriu") Then
                    ' The SET list comes from the target table, so the key pair is also assigned,
                    ' to the values it already holds.
                    sqlText = "UPDATE SC SET " & getSetColoane("Link_Recapitulatii_IndiciRecapitulatii", "SC", "C") & _
                               " FROM " & tLink & " AS C INNER JOIN Link_Recapitulatii_IndiciRecapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & _
                               " AND C.CodIndice = SC.CodIndice " & vbCrLf & _
                               "WHERE C.codRecapitulatie IN (" & listaCoduri & ")"
                    executaComanda(myCmd, sqlText)
                End If


                If tratament.Equals("intreb") Then
                    If exista Then
                        sqlText = "UPDATE SC SET " & getSetColoane("Link_Recapitulatii_IndiciRecapitulatii", "SC", "C") & _
                                   " FROM " & tLink & " AS C INNER JOIN Link_Recapitulatii_IndiciRecapitulatii AS SC ON C.codRecapitulatie = SC.codRecapitulatie " & _
                                   " AND C.CodIndice = SC.CodIndice " & vbCrLf & _
                                   "WHERE C.codRecapitulatie IN (" & listaCoduri & ")"
                        executaComanda(myCmd, sqlText)
                    End If
                End If


                tran.Commit()
                sqlConn.Close()

                bgw.ReportProgress(1, New Class_Param_Progress(4, 4, "Stergere temporare..."))
                ' The temporary tables are dropped after the commit and outside the transaction,
                ' with ] doubled as in numeTabela. If a drop fails, the Catch reports a failed
                ' import even though the copied data is already committed.
                sqlText = "DROP TABLE [dbo].[" & _Recapitulatii.Replace("]", "]]") & "]"
                utilDB.executeNonQuery(sqlText, sqlConn)
                sqlText = "DROP TABLE [dbo].[" & _CategoriiIndiciRecap.Replace("]", "]]") & "]"
                utilDB.executeNonQuery(sqlText, sqlConn)
                sqlText = "DROP TABLE [dbo].[" & _Link_Recapitulatii_IndiciRecapitulatii.Replace("]", "]]") & "]"
                utilDB.executeNonQuery(sqlText, sqlConn)
                sqlText = "DROP TABLE [dbo].[" & _IndiciRecapitulatii.Replace("]", "]]") & "]"
                utilDB.executeNonQuery(sqlText, sqlConn)

                MessageBox.Show("Operatiunea de import a RECAPITULATIILOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                ' This Rollback runs on every exit. On failure it undoes all inserts and updates.
                ' After a commit it throws on the finished transaction, and the empty Catch hides
                ' that exception.
                Try : tran.Rollback() : Catch ex1 As Exception : End Try
                Try : sqlConn.Close() : Catch ex1 As Exception : End Try
            End Try

        Catch ex As Exception
            ' Failures from the metadata helpers and from the drops also end here. The exception
            ' is shown to the user and not rethrown.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            MessageBoxEroare.Show(Windows.Forms.MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Wraps a name in brackets and doubles any ]: for example, Temp]1 becomes [Temp]]1].
    ''' </summary>
    Private Function numeTabela(ByVal denTabela As String) As String
        Return "[" & denTabela.Replace("]", "]]") & "]"
    End Function

    Private Function adaugaParametriCoduri(ByVal cmd As SqlCommand, ByVal coduri As String) As String
        Dim nume As New List(Of String)
        For Each cod As String In coduri.Split(","c)
            Dim valoare As String = cod.Trim()
            If valoare.Length = 0 Then Continue For
            ' Only a value that both starts and ends with a quote is unquoted. Quotes do not
            ' protect commas: 'a,b' is split into 'a and b, and both keep their quote marks.
            If valoare.Length >= 2 AndAlso valoare.StartsWith("'") AndAlso valoare.EndsWith("'") Then
                valoare = valoare.Substring(1, valoare.Length - 2).Replace("''", "'")
            End If
            ' Numbering by nume.Count keeps the names unique within one call. The parameters stay
            ' on cmd for every later statement it runs.
            Dim numeParametru As String = "@cod" & nume.Count.ToString
            cmd.Parameters.AddWithValue(numeParametru, valoare)
            nume.Add(numeParametru)
        Next
        Return String.Join(",", nume)
    End Function

    Private Function executaComanda(ByVal cmd As SqlCommand, ByVal sqlText As String) As Integer
        cmd.CommandText = sqlText
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' Returns the comma-separated column names of the table, e.g. "C.a,C.b" with alias C. The
    ''' table is matched by name in any schema. The lookup uses its own connection, outside the
    ''' import transaction. Any error is passed on to the caller.
    ''' </summary>
    Private Function getSelectColoane(ByVal denTabela As String, Optional ByVal aliasTabela As String = "") As String
        Dim sqlText As String = String.Empty
        Dim res As String = String.Empty

        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim da As SqlDataAdapter = Nothing
        Dim dt As New DataTable

        ' ORDER BY column_id keeps the definition order that the INSERT...SELECT statements rely
        ' on to pair columns. If tables with this name exist in several schemas, the IN clause
        ' returns the columns of all of them.
        sqlText = "SELECT name" & vbCrLf & _
                  "FROM sys.columns" & vbCrLf & _
                  "WHERE object_id IN" & vbCrLf & _
                  "    (SELECT object_id" & vbCrLf & _
                  "     FROM sys.tables" & vbCrLf & _
                  "     WHERE name = @denTabela)" & vbCrLf & _
                  "ORDER BY column_id"
        Try
            da = New SqlDataAdapter(sqlText, sqlConn)
            da.SelectCommand.Parameters.AddWithValue("@denTabela", denTabela)
            da.Fill(dt)


            For Each dr As DataRow In dt.Rows
                ' Without an alias the bare names are returned, as used in the INSERT target
                ' lists. Each name gets a trailing comma, and the last one is cut off after the
                ' loop.
                If aliasTabela.Equals(String.Empty) Then
                    res &= CStr(dr("name")) & ","
                Else
                    res &= aliasTabela & "." & CStr(dr("name")) & ","
                End If
            Next
        Catch ex As Exception
            Throw
        End Try

        ' When no table matches, res stays empty and an empty string is returned.
        If (res.Length > 0) Then
            res = res.Substring(0, res.Length - 1)
        End If

        Return res
    End Function

    ''' <summary>
    ''' Builds "SC.a = C.a,SC.b = C.b" from the columns of denTabela, key columns included. The
    ''' source table must have every one of those columns. Errors are passed on to the caller.
    ''' </summary>
    Private Function getSetColoane(ByVal denTabela As String, ByVal aliasTabela1 As String, ByVal aliasTabela2 As String) As String
        Dim sqlText As String = String.Empty
        Dim res As String = String.Empty

        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim da As SqlDataAdapter = Nothing
        Dim dt As New DataTable

        ' This query has no ORDER BY, because the order of SET assignments does not matter.
        sqlText = "SELECT name" & vbCrLf & _
                  "FROM sys.columns" & vbCrLf & _
                  "WHERE object_id IN" & vbCrLf & _
                  "    (SELECT object_id" & vbCrLf & _
                  "     FROM sys.tables" & vbCrLf & _
                  "     WHERE name = @denTabela)"
        Try
            da = New SqlDataAdapter(sqlText, sqlConn)
            da.SelectCommand.Parameters.AddWithValue("@denTabela", denTabela)
            da.Fill(dt)

            For Each dr As DataRow In dt.Rows
                res &= aliasTabela1 & "." & CStr(dr("name")) & " = " & aliasTabela2 & "." & CStr(dr("name")) & ","
            Next
        Catch ex As Exception
            Throw
        End Try

        ' An unknown table name leaves res empty, which gives a SET clause with no assignments.
        If (res.Length > 0) Then
            res = res.Substring(0, res.Length - 1)
        End If

        Return res
    End Function

End Class
