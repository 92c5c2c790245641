' Maintenance actions for the database selection form, all run against a database chosen by name.
' They permanently delete structure trees under parent codes 3 or 5 at three levels (100, 101 to
' 1000, and 1001), purge estimate editing history under parent -10000, drop temporary tables,
' shrink a database, reset one value, and stop or start the SQL Server service through sc. Each
' tree deletion first fills a DataTable with the root rows. Then, for each root, it opens the
' connection, runs its DELETE statements inside one transaction from the dependent tables up to
' Structura, and commits. On failure it rolls back and shows the error. The file also colours the
' rows of the database grid.
Imports System
Imports System.Data
Imports System.Data.SqlClient


'-----------------------------------------------------------------------------------
'-----------------------------------------------------------------------------------
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilZip
Imports GarneTo.Utilitare.clsStere


Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

#Region "Stergere Arhiva"

    ''' <summary>
    ''' Deletes level-100 roots and their subtrees. Estimates sit on grandchildren of the root, and
    ''' settled resources hang off the great-grandchildren. Returns the number of roots selected,
    ''' which still counts roots whose transaction was rolled back.
    ''' </summary>
    Public Shared Function stergereInvestitiiArhDel(ByVal DenumireDB As String, ByVal tipColectie As enum_tipColectie) As Integer
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        Dim dacTmp As SqlDataAdapter
        Dim codStructura, rezTmp As Long
        Dim com As String
        Dim dtTmp As DataTable
        Dim drv As DataRow
        ' The filter comes from tipColectie. Arhiva gives "codParinte=3", RecycleBin gives
        ' "codParinte=5", and any other value gives both. IIf returns Object, hence the ToString
        ' before concatenation.
        com = "SELECT codStructura,codParinte" & _
                            " FROM Structura WHERE " & _
                            IIf(tipColectie = enum_tipColectie.Arhiva, "codParinte=3", _
                                IIf(tipColectie = enum_tipColectie.RecycleBin, "codParinte=5", "(codParinte=3 OR codParinte=5)")).ToString & _
                            " AND Nivel=100"
        dtTmp = New DataTable("Structura")
        dacTmp = New SqlDataAdapter(com, cnn)
        ' Fill opens and closes the connection itself when it is closed. This leaves cnn closed,
        ' so the loop below can call Open for each root.
        dacTmp.Fill(dtTmp)


        For Each drv In dtTmp.Rows
            codStructura = CLng(drv("codStructura"))
            ' Open throws if the connection is already open. Both the success path and the Finally
            ' block close it, so the next iteration starts from a closed connection.
            cnn.Open()
            Dim trn As SqlTransaction
            trn = cnn.BeginTransaction

            ' Every statement below finds its rows by joining through Structura. The Structura
            ' rows must therefore be deleted last, or the earlier joins would no longer match
            ' anything.
            Try
                '       Se sterg resurse		
                com = "DELETE FROM R " & vbCrLf & _
                        "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                        "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                        "                   Structura AS S  ON D.codStructura = S.codStructura INNER JOIN" & vbCrLf & _
                        "                   Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                        "WHERE     (S1.codParinte = " & codStructura & ")"
                ' Example for the resource delete: with root 7, Resursa rows are removed when
                ' their Deviz belongs to a structure S whose parent S1 has codParinte = 7.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)
                '       Se sterg resursele decontate
                com = "DELETE FROM R " & vbCrLf & _
                        "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                        "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                        "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                        "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                        "                   Structura AS SD   ON SSP.codParinte = SD.codStructura INNER JOIN" & vbCrLf & _
                        "                   Structura AS SO   ON SD.codParinte = SO.codStructura " & vbCrLf & _
                        "WHERE     (SO.codParinte = " & codStructura & ")"
                ' Settled resources are reached through Link_Decont_Deviz and Decont. The Decont's
                ' structure must sit three levels below the root (SSP under SD under SO under the
                ' root).
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)
                '       Se sterge din tabela de legaturi dintre devizele generale/devize
                '           si obiectele de investitii
                com = " DELETE FROM L " & vbCrLf & _
                    " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                    "      Structura AS S  ON  L.codStructura=S.codStructura " & vbCrLf & _
                    " WHERE S.codParinte=" & codStructura

                ' Link rows are matched on L.codStructura of a direct child of the root.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                '       Se sterg legaturile cu dosarele de raportare
                com = " DELETE FROM L " & vbCrLf & _
                        " FROM Link_DosarRaportare_Structura AS L INNER JOIN" & vbCrLf & _
                        "      DosarRaportare AS S ON L.codDosarRaportare=S.codDosarRaportare INNER JOIN " & vbCrLf & _
                        "      Structura AS S1     ON S.codStructura=S1.codStructura" & vbCrLf & _
                        " WHERE S1.codParinte=" & codStructura

                ' Reporting-folder links are matched through DosarRaportare rows whose structure
                ' is a direct child of the root.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)


                '       Se sterg structurile	
                com = "DELETE FROM S " & vbCrLf & _
                        "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                        "             Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                        "WHERE     (S1.codParinte = " & codStructura & ")"
                ' This removes the grandchildren first. The next statement then removes the direct
                ' children and the root row itself.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                com = "DELETE FROM Structura WHERE codParinte=" & codStructura & " OR codStructura=" & codStructura
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                ' The commit only happens after every DELETE succeeds, so a root is either removed
                ' entirely or left untouched.
                trn.Commit()
                cnn.Close()

            Catch ex As Exception
                ' Rollback is wrapped because it can itself throw, for example when the connection
                ' was lost. Its error is discarded in favour of the original message.
                Try
                    trn.Rollback()
                Catch ex1 As Exception

                End Try
                ' The error is shown and the loop moves on to the next root. One failing root does
                ' not stop the others.
                MessageBox.Show(ex.Message)
            Finally
                Try
                    ' Close on an already closed SqlConnection does nothing, so this second close
                    ' after a successful commit is harmless.
                    cnn.Close()
                Catch ex1 As Exception

                End Try
            End Try
        Next

        Return dtTmp.Rows.Count

    End Function

    ''' <summary>
    ''' Deletes object-level roots (Nivel 101 to 1000) directly under parent 3 or 5, whatever
    ''' tipColectie holds. Here the estimates belong to direct children of the root, one level
    ''' shallower than for investments. Returns the number of roots selected.
    ''' </summary>
    Public Shared Function stergereObiecteArhDel(ByVal DenumireDB As String, ByVal tipColectie As enum_tipColectie) As Integer
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        Dim dacTmp As SqlDataAdapter
        Dim codStructura, rezTmp As Long
        Dim com As String
        Dim dtTmp As DataTable
        Dim drv As DataRow
        com = " SELECT codStructura,codParinte" & _
                            " FROM Structura WHERE (codParinte=3 OR codParinte=5)" & _
                            " AND Nivel>100" & _
                            " AND Nivel<=1000"
        dtTmp = New DataTable("Structura")
        dacTmp = New SqlDataAdapter(com, cnn)
        dacTmp.Fill(dtTmp)


        For Each drv In dtTmp.Rows
            codStructura = CLng(drv("codStructura"))
            cnn.Open()
            Dim trn As SqlTransaction
            trn = cnn.BeginTransaction

            Try
                '       Se sterg resurse
                com = "DELETE FROM R " & vbCrLf & _
                        "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                        "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                        "                   Structura AS S  ON D.codStructura = S.codStructura " & vbCrLf & _
                        "WHERE     (S.codParinte = " & codStructura & ")"
                ' Resources are matched through Deviz rows whose structure's codParinte equals the
                ' root.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)


                '       Se sterg resursele decontate
                com = "DELETE FROM R " & vbCrLf & _
                        "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                        "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                        "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                        "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                        "                   Structura AS SD  ON SSP.codParinte = SD.codStructura " & vbCrLf & _
                        "WHERE     (SD.codParinte = " & codStructura & ")"
                ' Settled resources are matched when the Decont's structure is a grandchild of the
                ' root (SSP under SD under the root).
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                '       Se sterge din tabela de legaturi dintre devizele generale/devize si obiective
                com = " DELETE FROM L " & vbCrLf & _
                        " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                        "      Structura AS S  ON  L.codStructura_Deviz=S.codStructura" & vbCrLf & _
                        " WHERE S.codParinte=" & codStructura

                ' Unlike the investment case, link rows are matched on codStructura_Deviz of a
                ' direct child of the root.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)
                '       Se sterg structurile	
                com = "DELETE FROM Structura WHERE codParinte=" & codStructura & " OR codStructura=" & codStructura
                ' Removes the direct children and the root together. Any deeper Structura rows are
                ' not touched by this statement.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                trn.Commit()
                cnn.Close()

            Catch ex As Exception
                Try
                    trn.Rollback()
                Catch ex1 As Exception

                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex1 As Exception

                End Try
            End Try
        Next

        Return dtTmp.Rows.Count

    End Function

    ''' <summary>
    ''' Deletes estimate roots (Nivel 1001) directly under parent 3 or 5, whatever tipColectie
    ''' holds. The Deviz rows point at the root itself, so no Structura joins are needed for the
    ''' resources. Returns the number of roots selected.
    ''' </summary>
    Public Shared Function stergereDevizeArhDel(ByVal DenumireDB As String, ByVal tipColectie As enum_tipColectie) As Integer
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        Dim dacTmp As SqlDataAdapter
        Dim codStructura, rezTmp As Long
        Dim com As String
        Dim dtTmp As DataTable
        Dim drv As DataRow
        com = " SELECT codStructura,codParinte" & _
                            " FROM Structura WHERE (codParinte=3 OR codParinte=5)" & _
                            " AND Nivel=1001"
        dtTmp = New DataTable("Structura")
        dacTmp = New SqlDataAdapter(com, cnn)
        dacTmp.Fill(dtTmp)


        For Each drv In dtTmp.Rows
            codStructura = CLng(drv("codStructura"))
            cnn.Open()
            Dim trn As SqlTransaction
            trn = cnn.BeginTransaction

            Try
                '       Se sterg resurse
                com = "DELETE FROM R " & vbCrLf & _
                        "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                        "             Deviz AS D ON R.codDeviz = D.codDeviz " & vbCrLf & _
                        "WHERE     D.codStructura = " & codStructura.ToString
                ' Resources are matched on D.codStructura equal to the root, with no intermediate
                ' levels.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                '       Se sterg resursele decontate
                com = "DELETE FROM R " & vbCrLf & _
                        "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                        "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                        "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                        "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura " & vbCrLf & _
                        "WHERE     (SSP.codParinte = " & codStructura & ")"
                ' Settled resources are matched when the Decont's structure is a direct child of
                ' the root.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                '       Se sterge legatura cu obiectul/obiectele de investitii
                com = " DELETE FROM Link_DevizGeneralStructura_Structura " & vbCrLf & _
                        " WHERE codStructura_Deviz=" & codStructura.ToString
                ' Link rows are removed where this root appears as codStructura_Deviz.
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                '       Se sterg structurile	
                com = "DELETE FROM Structura WHERE codParinte=" & codStructura & " OR codStructura=" & codStructura
                rezTmp = utilDB.executeNonQuery(com, cnn, trn)

                trn.Commit()
                cnn.Close()

            Catch ex As Exception
                Try
                    trn.Rollback()
                Catch ex1 As Exception

                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex1 As Exception

                End Try
            End Try
        Next

        Return dtTmp.Rows.Count

    End Function

#End Region

#Region "Stergere Istoric editari devize"

    Private Sub stergIstoricEditariDeviz(ByVal DenumireDB As String)
        ' Answering No returns without touching the database. Closing the box is not possible with
        ' YesNo buttons, so Yes is the only other path.
        If MessageBox.Show("Doriti stergerea istoricului de editari devize ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        stergereDefinitivaDinBaza_IstoricEditariDevize(DenumireDB)
    End Sub

    ''' <summary>
    ''' rez2 is fixed at 0, so the message appears only when the selection under -10000 found at
    ''' least one root. The count it reports is the number of roots selected, including any that
    ''' were rolled back.
    ''' </summary>
    Private Sub stergereDefinitivaDinBaza_IstoricEditariDevize(ByVal DenumireDB As String)
        Dim rez1, rez2 As Integer
        rez1 = stergereDevizeMinus10000(DenumireDB)
        rez2 = 0
        If rez1 > 0 OrElse rez2 > 0 Then
            Dim mesaj As String = ""
            mesaj = "Au fost sterse un numar de " & (rez1 + rez2).ToString & " devize de tip istoric editari"
            MessageBox.Show(mesaj, "Informare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    Private Function stergereDevizeMinus10000(ByVal DenumireDB As String) As Integer
        ' Uses the connection string overload with an extra argument of 200. The per-root
        ' transaction pattern is the same as in the archive deletions above.
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB, 200))
        Dim dacTmp As SqlDataAdapter
        Dim codStructura, rezTmp As Long
        Dim com As String
        Dim dtTmp As DataTable
        Dim drv As DataRow
        ' Selects roots directly under parent -10000 at Nivel 1001 or 1005. Both levels are purged
        ' by the same statement set.
        com = " SELECT codStructura,codParinte" & _
                            " FROM Structura WHERE codParinte=-10000" & _
                            " AND (Nivel=1001" & _
                            " OR Nivel=1005)"
        dtTmp = New DataTable("Structura")
        dacTmp = New SqlDataAdapter(com, cnn)
        dacTmp.Fill(dtTmp)


        For Each drv In dtTmp.Rows
            codStructura = CLng(drv("codStructura"))
            cnn.Open()
            Dim trn As SqlTransaction
            trn = cnn.BeginTransaction

            Try
                ' All statements for one root run on the caller's connection and transaction. The
                ' caller decides whether to commit or roll back.
                interogariStergereDevizeMinus10000(cnn, trn, codStructura)

                trn.Commit()
                cnn.Close()

            Catch ex As Exception
                Try
                    trn.Rollback()
                Catch ex1 As Exception

                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex1 As Exception

                End Try
            End Try
        Next

        Return dtTmp.Rows.Count

    End Function

    ''' <summary>
    ''' Runs the delete statements for one history root, in this order: resources, settled
    ''' resources, IstoricEditariDevize, EditariDevize, then Structura. The parameters are ByRef but
    ''' none is reassigned. The returned value is only the row count of the final Structura delete.
    ''' </summary>
    Private Function interogariStergereDevizeMinus10000(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByRef codStructura As Long) As Integer
        Dim rezTmp As Integer
        Dim com As String
        '       Se sterg resurse
        com = "DELETE FROM R " & vbCrLf & _
                "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                "             Deviz AS D ON R.codDeviz = D.codDeviz " & vbCrLf & _
                "WHERE     D.codStructura = " & codStructura.ToString
        rezTmp = utilDB.executeNonQuery(com, cnn, tran)

        '       Se sterg resursele decontate
        com = "DELETE FROM R " & vbCrLf & _
                "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura " & vbCrLf & _
                "WHERE     (SSP.codParinte = " & codStructura & ")"
        rezTmp = utilDB.executeNonQuery(com, cnn, tran)

        '       Se sterg istoric editari
        com = " DELETE FROM I  " & _
                "FROM IstoricEditariDevize I INNER JOIN " & _
                "         Deviz D ON I.codDevizEditare=D.codDeviz " & _
                " WHERE  D.codStructura = " & codStructura.ToString
        ' Both history tables are reached through Deviz rows of the root. They must be cleared
        ' before anything that would break that join.
        rezTmp = utilDB.executeNonQuery(com, cnn, tran)

        com = " DELETE FROM I  " & _
                "FROM EditariDevize I INNER JOIN " & _
                "         Deviz D ON I.codDevizEditare=D.codDeviz " & _
                " WHERE  D.codStructura = " & codStructura.ToString
        rezTmp = utilDB.executeNonQuery(com, cnn, tran)

        '       Se sterg structurile	
        com = "DELETE FROM Structura WHERE codParinte=" & codStructura & " OR codStructura=" & codStructura
        rezTmp = utilDB.executeNonQuery(com, cnn, tran)

        Return rezTmp
    End Function


#End Region

    ''' <summary>
    ''' Drops every table whose name starts with xxx. Names come from information_schema and are
    ''' bracket-quoted, with any closing bracket doubled. The Try surrounds the whole loop, so the
    ''' first failed DROP stops the remaining ones and shows the error with its stack trace.
    ''' </summary>
    Private Sub stergTabeleXXX(ByVal DenumireDB As String)
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        Dim dac As New SqlClient.SqlDataAdapter("select TABLE_NAME from information_schema.tables where TABLE_NAME LIKE 'xxx%'", cnn)
        Dim dt As New DataTable

        dac.Fill(dt)
        dac.Dispose()

        Try
            For Each dr As DataRow In dt.Select
                utilDB.executeNonQuery("DROP TABLE [" & dr(0).ToString.Replace("]", "]]") & "]", cnn)
            Next
        Catch ex As Exception
            MessageBox.Show("Eroare la stergere: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try


    End Sub
#Region "Stergere lucrari ratacite din istoric"

    ''' <summary>
    ''' Removes history rows whose codDevizEditare no longer matches any Deviz. The LEFT JOIN with
    ''' D.codDeviz IS NULL keeps only those orphans. The two deletes run without a transaction, so
    ''' if the second one fails, the first stays applied.
    ''' </summary>
    Private Sub stergIstoricEditariRatacite(ByVal DenumireDB As String)
        Dim rez As System.Int64
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        Try


            Dim com As String = " DELETE FROM I " & _
                   " FROM IstoricEditariDevize I LEFT JOIN" & _
                                                           "          Deviz D ON I.codDevizEditare=D.codDeviz " & _
                   " WHERE  D.codDeviz IS NULL"
            rez = utilDB.executeNonQuery(com, cnn)
            com = " DELETE FROM I " & _
                   " FROM EditariDevize I LEFT JOIN" & _
                                                         "          Deviz D ON I.codDevizEditare=D.codDeviz " & _
                   " WHERE  D.codDeviz IS NULL"
            rez = utilDB.executeNonQuery(com, cnn)
        Catch ex As Exception
            MessageBox.Show("Eroare la stergere: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Resets CheltDirTransportResursa to 0 on every Nivel 1008 structure where it holds a non-zero
    ''' value. Rows that are NULL or already 0 are left out. Errors are shown and not rethrown.
    ''' </summary>
    Private Sub corectareValori(ByVal DenumireBD As String)

        Try

            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(DenumireBD))
            utilDB.executeNonQuery("UPDATE    Structura" & _
                             " SET              CheltDirTransportResursa = 0" & _
                             " WHERE     (CheltDirTransportResursa IS NOT NULL) AND (CheltDirTransportResursa <> 0) AND (Nivel = 1008)", cnn)

        Catch ex As Exception
            MessageBox.Show("Eroare la corectare valori: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try


    End Sub

#Region "Compactare"

    ''' <summary>
    ''' Connects at server level rather than to the database and issues DBCC SHRINKDATABASE for the
    ''' given name. Apostrophes are doubled so the name stays a valid N'' literal.
    ''' </summary>
    Private Sub compactare(ByVal DenumireDB As String)

        Dim cnn As New SqlConnection(utilDB.serverConnectionString(utilDB.caleServer(False), 60))
        Try

            Dim com As String = "DBCC SHRINKDATABASE(N'" & Replace(DenumireDB, "'", "''") & "' )"
            ' Clearing all pools closes this process's idle pooled connections before the shrink
            ' runs.
            System.Data.SqlClient.SqlConnection.ClearAllPools()
            utilDB.executeNonQuery(com, cnn)
        Catch ex As Exception
            MessageBox.Show("Eroare la compactare: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Drops the user tables whose names begin with the temporary resource prefix or the temporary
    ''' estimate calculation prefix. Prefix apostrophes are doubled in the LIKE patterns, and table
    ''' names are bracket-quoted. There is no Try here, so a failed DROP throws to the caller and
    ''' stops the loop.
    ''' </summary>
    Private Sub cleanup(ByVal DenumireDB As String)
        Dim cnn As SqlClient.SqlConnection
        Dim dac As SqlClient.SqlDataAdapter
        Dim dt As DataTable

        Dim comanda As String = "   SELECT Name" & _
                                "    FROM sys.tables" & _
                                "    WHERE type_desc='USER_TABLE' AND Name LIKE '" & Replace(denumTabelResursaTMP, "'", "''") & "%'" & _
                                " OR Name LIKE '" & Replace(utilEdDev.denumireTabelTempCalculDeviz, "'", "''") & "%'"
        cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        dac = New SqlClient.SqlDataAdapter(comanda, cnn)
        dt = New DataTable
        dac.Fill(dt)
        ' Pools are cleared after reading the table list and before any DROP runs.
        SqlClient.SqlConnection.ClearAllPools()
        For Each dr As DataRow In dt.Select
            utilDB.executeNonQuery("DROP TABLE [" & dr("Name").ToString.Replace("]", "]]") & "]", cnn)
        Next
    End Sub

    ''' <summary>
    ''' A single SqlCommand carries the open connection and its transaction into
    ''' SetareOptiuniRaportareXML, with the command timeout copied from the connection timeout. If
    ''' that call throws, no commit happens. Closing the connection in Finally then discards the
    ''' pending transaction, and the exception reaches the caller.
    ''' </summary>
    Private Sub SetareSablonOptiuniRaportareXML(ByVal DenumireDB As String)
        Dim cm As New SqlCommand("", New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB)))
        cm.Connection.Open()
        cm.CommandTimeout = cm.Connection.ConnectionTimeout

        cm.Transaction = cm.Connection.BeginTransaction

        Try
            updateDBClient.SetareOptiuniRaportareDupaXML(cm)

            cm.Transaction.Commit()
        Finally
            cm.Connection.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Same transaction pattern as SetareSablonOptiuniRaportareXML, calling
    ''' RecalculeazaPozitiiStructura with an empty second argument. Nothing is committed unless the
    ''' recalculation returns normally.
    ''' </summary>
    Private Sub SetarePozitieStructura(ByVal DenumireDB As String)
        Dim cm As New SqlCommand("", New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB)))
        cm.Connection.Open()
        cm.CommandTimeout = cm.Connection.ConnectionTimeout

        cm.Transaction = cm.Connection.BeginTransaction

        Try
            UtilInv_2011.RecalculeazaPozitiiStructura(cm, "")

            cm.Transaction.Commit()
        Finally
            cm.Connection.Close()
        End Try
    End Sub

#Region "Optimizeaza BD"

#End Region

    Private Sub tsbtnOprireServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOprireServer.Click
        ' The default button is No (Button2), so pressing Enter does not stop the server.
        If MessageBox.Show("Oprirea server-ului va avea ca efect incetarea functionarii aplicatiei de pe toate calculatoarele care sunt conectate la acest server." & vbCrLf & "Doriti sa continuati oprirea server-ului?", "Oprire server", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' ActivareFereastra is cleared while the service is being stopped. The Finally block
            ' restores it even if reading the registry or starting sc throws.
            ActivareFereastra = False
            Try
                ' The server name is read through regKey_DevizD_Value for "NumeServer" and trimmed
                ' before it is split into host and instance.
                Dim numeServer As String = CStr(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer")).Trim
                StopSQLServer(numeServer)
            Finally
                ActivareFereastra = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stops the SQL Server service through sc on the host. For "HOST\INST" the arguments become
    ''' "\\HOST stop mssql$INST", and for "HOST" they become "\\HOST stop mssqlserver". Only the
    ''' first two parts of the split are used.
    ''' </summary>
    Private Sub StopSQLServer(ByVal server As String)
        Dim idProces As Integer
        Dim inExecutie As Boolean
        Dim argumente As String
        Dim ex As Exception
        If server.Contains("\") Then
            argumente = "\\" & server.Split("\"c)(0) & " stop mssql$" & server.Split("\"c)(1)
        Else
            argumente = "\\" & server & " stop mssqlserver"
        End If
        idProces = Process.Start("sc", argumente).Id
        inExecutie = True
        ' Waits for sc to exit by polling GetProcessById until it throws for a process that no
        ' longer exists. This loop keeps the calling thread busy until then.
        While inExecutie
            Try
                Process.GetProcessById(idProces)
            Catch ex
                inExecutie = False
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Mirror of StopSQLServer with "start" in place of "stop". It uses the same host and instance
    ''' parsing and the same busy wait for sc to finish.
    ''' </summary>
    Private Sub StartSQLServer(ByVal server As String)
        Dim idProces As Integer
        Dim inExecutie As Boolean
        Dim argumente As String
        Dim ex As Exception
        If server.Contains("\") Then
            argumente = "\\" & server.Split("\"c)(0) & " start mssql$" & server.Split("\"c)(1)
        Else
            argumente = "\\" & server & " start mssqlserver"
        End If
        idProces = Process.Start("sc", argumente).Id
        inExecutie = True
        While inExecutie
            Try
                Process.GetProcessById(idProces)
            Catch ex
                inExecutie = False
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Both the toolbar button and the menu item open the same technical assistance form as a modal
    ''' dialog.
    ''' </summary>
    Private Sub tsbAsistenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAsistenta.Click, tsmiAsistentaTehnica.Click
        Dim frmTmp As New frmAsistentaTehnica
        frmTmp.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs CorectiiDB in one transaction on the default database. Rollback in Finally always runs.
    ''' After a successful Commit it throws because the transaction is already complete, and that
    ''' error is swallowed. After a failure it undoes the changes, and the original exception
    ''' propagates.
    ''' </summary>
    Private Sub tsbtnCorectii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim trn As SqlTransaction = cnn.BeginTransaction
        Try
            utilDB.CorectiiDB(cnn, trn)
            trn.Commit()
        Finally
            Try
                trn.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try
    End Sub

    Private Sub AfiseazaTabelCompletToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfiseazaTabelCompletToolStripMenuItem.Click
        ' Shows the BazeDate table of _dsFM in a non-modal window.
        Dim frmTmp As New frmShowTb(_dsFM, "BazeDate", "")
        frmTmp.Show()
    End Sub

    ''' <summary>
    ''' Colours each row before painting it. Rows marked Salvare turn aquamarine. Otherwise, rows
    ''' whose FolderValid is set and false turn coral. All other rows keep their current back
    ''' colour.
    ''' </summary>
    Private Sub dgvDB_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvDB.RowPrePaint
        Dim currentRow As DataGridViewRow = Me.dgvDB.Rows(e.RowIndex)
        ' The bound item is expected to be a DataRowView over a BazeDateRow. Any other binding
        ' makes the cast throw.
        Dim currentDataRow As dsFileManagementNew.BazeDateRow = CType(DirectCast(currentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
        If currentDataRow.Salvare Then
            currentRow.DefaultCellStyle.BackColor = Color.Aquamarine

        ElseIf (Not currentDataRow.IsFolderValidNull) AndAlso Not currentDataRow.FolderValid Then
            currentRow.DefaultCellStyle.BackColor = Color.Coral
        End If
    End Sub
End Class
