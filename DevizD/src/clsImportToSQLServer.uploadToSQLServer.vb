Option Compare Text

Imports System.IO
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Odbc

Partial Public Class clsImportToSQLServer
    
#Region "Campuri/Proprietati Import/CrearBazaDate"
#End Region
#Region "Upload in SQL Server"
    ''' <summary>
    ''' Returns Nothing on success, tipRaportareProgres.Cancelled when a progress report is
    ''' cancelled, or a rezultatimport wrapping the exception on failure.
    ''' </summary>
    Public Function uploadToSQLServer()
        Try
            Try
                ' The backup service is stopped while the database is built. It is started again
                ' when the function returns. A failure to stop it does not block
                ' the transfer.
                Dim prc As Process = Process.Start("net", "stop ""Backup baze de date GarneTo""")
                ' Waiting lets the stop command finish before the source file is copied.
                prc.WaitForExit()
            Catch

            End Try
            ' A cancel here needs no cleanup because no file has been created yet.
            If RaporteazaProgres("", tipRaporteazaProgres.Inceput_PregatireImport) = _
                tipRaportareProgres.Cancelled Then
                Return tipRaportareProgres.Cancelled
            End If
            Dim tempDB As String = System.Windows.Forms.Application.StartupPath & "\_tempMain"
            Dim i As Integer = 0
            ' Leftover temporary files are deleted; a file that cannot be deleted is skipped by
            ' moving to the next index. Example: _tempMain0.mdb is locked and _tempMain1.mdb is
            ' absent, so _tempMain1.mdb is used. After a successful delete the same index is
            ' tested again and taken.
            Do While File.Exists(tempDB & CStr(i) & ".mdb")
                Try
                    File.Delete(tempDB & CStr(i) & ".mdb")
                Catch ex As Exception
                    i = i + 1
                End Try
            Loop
            tempDB &= CStr(i) & ".mdb"
            ' All later changes go to the copy, never to _caleDB. File.Copy fails if the target
            ' exists, which the loop above rules out.
            File.Copy(_caleDB, tempDB)
            'corectare neconcordante
            CorectareInformatiiEronate(tempDB)
            ' Corrections and table changes must finish before the imports read tempDB.
            ModificTabelePreImport(tempDB)
            If RaporteazaProgres("", tipRaporteazaProgres.Terminare_PregatireImport) = _
                    tipRaportareProgres.Cancelled Then
                Return tipRaportareProgres.Cancelled
            End If

            Dim sursaDB As String = String.Empty
            If _Surse Then
                If RaporteazaProgres("", tipRaporteazaProgres.Inceput_ImportSurse) = _
                    tipRaportareProgres.Cancelled Then
                    Return tipRaportareProgres.Cancelled
                End If
                ' Only a String result is used, as the path of the extracted sources database.
                ' Otherwise sursaDB stays empty and no table is created for it.
                Dim rez As Object = ImportSurse(tempDB)
                If TypeOf (rez) Is String Then
                    sursaDB = rez.ToString
                    createTabel(tempDB, sursaDB)
                End If
                If RaporteazaProgres("", tipRaporteazaProgres.Terminare_ImportSurse) = _
                   tipRaportareProgres.Cancelled Then
                    Try
                        If File.Exists(sursaDB) Then
                            File.Delete(sursaDB)
                        End If
                        File.Delete(tempDB)
                    Catch

                    End Try
                    Return tipRaportareProgres.Cancelled
                End If
            End If

            Dim sursaDBInvest As String = String.Empty
            ' Investments are skipped entirely when only stock is transferred.
            If Not _doarStock AndAlso _Investitii Then
                If RaporteazaProgres("", tipRaporteazaProgres.Inceput_ImportInvestitii) = _
                    tipRaportareProgres.Cancelled Then
                    Return tipRaportareProgres.Cancelled
                End If
                Dim Rezultat As Object = ImportInvestitii(tempDB)
                If TypeOf (Rezultat) Is String Then
                    sursaDBInvest = Rezultat.ToString
                End If
                If RaporteazaProgres("", tipRaporteazaProgres.Terminare_ImportInvestitii) = _
                    tipRaportareProgres.Cancelled Then
                    Try
                        If File.Exists(sursaDBInvest) Then
                            File.Delete(sursaDBInvest)
                        End If
                        If File.Exists(sursaDB) Then
                            File.Delete(sursaDB)
                        End If
                        File.Delete(tempDB)
                    Catch

                    End Try
                    Return tipRaportareProgres.Cancelled
                End If
            End If

            Dim Sir_Execute As String
            ' Takes the file name and drops its last four characters. Example: "C:\Date\Firma.mdb"
            ' has its last backslash at 7 and length 17, giving Substring(8, 5) = "Firma".
            Dim nume_DB As String = _caleDB.Substring(_caleDB.LastIndexOf("\") + 1, _caleDB.Length - _caleDB.LastIndexOf("\") - 5)

            Dim dt As New DataTable
            Dim cnn As New SqlConnection(utilDB.serverConnectionString(utilDB.caleServer(False), 180))
            ' dt is then searched by DATABASE_NAME to find names already used on the server.
            utilDB.fillDBServer(cnn, dt)
            Dim oldnr As String = ""
            ' Picks the first free suffix, with quotes doubled for the filter. If "Firma" exists,
            ' oldnr becomes "-1" then 0, giving "Firma0"; if that exists too, "Firma1", and so on.
            Do While dt.Select("DATABASE_NAME='" & nume_DB.Replace("'", "''") & oldnr & "'").Length > 0
                If oldnr = "" Then
                    oldnr = "-1"
                End If
                oldnr = CType(oldnr, Integer) + 1
            Loop
            nume_DB &= oldnr
            ' Closing brackets are doubled so the name stays one bracketed identifier.
            Sir_Execute = "   CREATE DATABASE [" & nume_DB.Replace("]", "]]") & "] "
            ' Explicit file locations and the Romanian collation are added only for an existing
            ' folder not starting with a backslash. Otherwise the server's default placement and
            ' collation apply.
            If _caleFolderSQLServer.Length > 0 Then
                If System.IO.Directory.Exists(_caleFolderSQLServer) Then
                    If _caleFolderSQLServer(0) <> "\"c Then
                        Dim numeSql As String = nume_DB.Replace("'", "''")
                        Dim folderSql As String = _caleFolderSQLServer.Replace("'", "''")
                        Sir_Execute &= " ON  PRIMARY  " & vbCrLf & "       ( NAME = N'" & numeSql & "'    , FILENAME = N'" & folderSql & "\" & numeSql & "\" & numeSql & ".mdf' )" & vbCrLf & "            LOG ON " & vbCrLf & "       ( NAME = N'" & numeSql & "_log', FILENAME = N'" & folderSql & "\" & numeSql & "\" & numeSql & "_log.LDF' )" & vbCrLf & "    COLLATE SQL_Romanian_Cp1250_CI_AS "
                    End If
                End If 
            End If
            ' This subfolder is where the FILENAME paths above point, so it must exist before
            ' CREATE DATABASE runs.
            If Not Directory.Exists(_caleFolderSQLServer & "\" & nume_DB) Then
                Directory.CreateDirectory(_caleFolderSQLServer & "\" & nume_DB)
            End If

            utilDB.executeNonQuery(Sir_Execute, cnn)


            Dim Sir_cnn As String = utilDB.dataBaseConnectionString(nume_DB)
            cnn = New SqlConnection(Sir_cnn)
            cnn.Open()
            ' The structures are uploaded in one transaction so a cancel can roll back everything
            ' uploaded.
            Dim trans As SqlTransaction = cnn.BeginTransaction
            If _Surse Then
                If RaporteazaProgres("", tipRaporteazaProgres.Inceput_UploadSurse) = _
                    tipRaportareProgres.Cancelled Then
                    trans.Rollback()
                    cnn.Close()
                    Return tipRaportareProgres.Cancelled
                End If
                ' sursaDB is empty here when ImportSurse returned no path.
                CreateStructure(cnn, trans, sursaDB)
                If RaporteazaProgres("", tipRaporteazaProgres.Terminare_UploadSurse) = _
                   tipRaportareProgres.Cancelled Then
                    Try
                        If File.Exists(sursaDBInvest) Then
                            File.Delete(sursaDBInvest)
                        End If
                        If File.Exists(sursaDB) Then
                            File.Delete(sursaDB)
                        End If
                        File.Delete(tempDB)
                    Catch

                    End Try
                    ' ClearPool drops pooled connections that would keep the database in use and
                    ' make DROP DATABASE fail. Directory.Delete without recursion succeeds only
                    ' once the folder is empty.
                    Try
                        trans.Rollback()
                        cnn.Close()
                        SqlConnection.ClearPool(cnn)
                        Sir_Execute = "DROP DATABASE [" & nume_DB.Replace("]", "]]") & "]"
                        utilDB.executeNonQuery(Sir_Execute, New SqlConnection(utilDB.serverConnectionString(utilDB.caleServer(False), 180)))
                        Directory.Delete(_caleFolderSQLServer & "\" & nume_DB)
                    Catch

                    End Try
                    Return tipRaportareProgres.Cancelled
                End If
            End If
            ' Both operands are plain Booleans, so And gives the same result as AndAlso here.
            If _Investitii And Not _doarStock Then
                If RaporteazaProgres("", tipRaporteazaProgres.Inceput_UploadInvestitii) = _
                    tipRaportareProgres.Cancelled Then
                    trans.Rollback()
                    cnn.Close()
                    Return tipRaportareProgres.Cancelled
                End If
                CreateStructure(cnn, trans, sursaDBInvest)
                If RaporteazaProgres("", tipRaporteazaProgres.Terminare_UploadInvestitii) = _
                    tipRaportareProgres.Cancelled Then
                    Try
                        If File.Exists(sursaDBInvest) Then
                            File.Delete(sursaDBInvest)
                        End If
                        If File.Exists(sursaDB) Then
                            File.Delete(sursaDB)
                        End If
                        File.Delete(tempDB)
                    Catch

                    End Try
                    Try
                        trans.Rollback()
                        cnn.Close()
                        SqlConnection.ClearPool(cnn)
                        Sir_Execute = "DROP DATABASE [" & nume_DB.Replace("]", "]]") & "]"
                        utilDB.executeNonQuery(Sir_Execute, New SqlConnection(utilDB.serverConnectionString(utilDB.caleServer(False), 180)))
                        Directory.Delete(_caleFolderSQLServer & "\" & nume_DB)
                    Catch

                    End Try
                    Return tipRaportareProgres.Cancelled
                End If
            End If
            If Not _doarStock Then
                ' The identifier is written only when more than stock was transferred.
                creareIdentificatorGarneTo(cnn, trans)
            End If
            ' The upload is committed before shrinking because DBCC SHRINKDATABASE cannot run
            ' inside a user transaction.
            trans.Commit()
            cnn.Close()
            CompactareDB(nume_DB, cnn)
            cnn.Open()
            If RaporteazaProgres("", tipRaporteazaProgres.Inceput_ActualizareBazaDate) = _
                    tipRaportareProgres.Cancelled Then
                Return tipRaportareProgres.Cancelled
            End If
            If RaporteazaProgres("Update DB client", tipRaporteazaProgres.PasIntermediar_Inceput) = _
                    tipRaportareProgres.Cancelled Then
                Return tipRaportareProgres.Cancelled
            End If
            ' A new transaction covers the client update and the list of estimate codes.
            trans = cnn.BeginTransaction
            If _Investitii AndAlso Not _doarStock Then
                Try
                    ' Sir_Execute still holds the CREATE DATABASE text here; the command text is
                    ' replaced before the query runs.
                    Dim cmdExe As New SqlClient.SqlCommand(Sir_Execute, cnn, trans)
                    cmdExe.CommandTimeout = cnn.ConnectionTimeout
                    Dim upDBC As New updateDBClient(cmdExe, "493", True)
                    Sir_Execute = "SELECT codDeviz FROM Deviz"
                    cmdExe.CommandText = Sir_Execute
                    dt = New DataTable
                    Dim dad As New SqlDataAdapter(cmdExe)
                    dad.Fill(dt)
                    ' The list starts with 0 so it is never empty and each code follows a comma.
                    ' Example: codes 12 and 15 give "0, 12, 15".
                    Sir_Execute = "0"
                    For Each dr As DataRow In dt.Select
                        Sir_Execute &= ", " & dr(0).ToString
                    Next
                    ' The update is committed and the database shrunk before the recalculation.
                    trans.Commit()
                    cnn.Close()
                    CompactareDB(nume_DB, cnn)
                    cnn.Open()
                    trans = cnn.BeginTransaction
                    ' The command must be tied to the new transaction, or SqlClient rejects it on
                    ' the reopened connection.
                    cmdExe.Transaction = trans
                    ' Recalculation errors are swallowed, so whatever it completed is still
                    ' committed.
                    Try
                        utilCalculDecontDeviz.CalculareDevize(Sir_Execute, cmdExe, True)
                    Catch

                    End Try
                    trans.Commit()
                Finally
                    Try
                        trans.Rollback()
                    Catch

                    End Try
                    cnn.Close()
                End Try
            End If

            ' Final shrink after all writes.
            CompactareDB(nume_DB, cnn)
            If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = _
                    tipRaportareProgres.Cancelled Then
                Return tipRaportareProgres.Cancelled
            End If
            If RaporteazaProgres("", tipRaporteazaProgres.Terminare_ActualizareBazaDate) = _
                    tipRaportareProgres.Cancelled Then
                Return tipRaportareProgres.Cancelled
            End If

            ' A failed delete only shows a message; the transfer is still reported as successful.
            Try
                File.Delete(tempDB)
                If _Investitii AndAlso Not _doarStock Then
                    File.Delete(sursaDBInvest)
                End If
                If File.Exists(sursaDB) Then
                    File.Delete(sursaDB)
                End If
            Catch
                MessageBox.Show("Bazele de date temporare nu au putut fi sterse...")
            End Try
            ' "#,#00" pads hours, minutes and seconds to two digits, and "000" pads milliseconds
            ' to three.
            MsgBox("Transfer Reusit." & vbCrLf & "Durata:" & _
                   Format(totaltime.Hours, "#,#00") & ":" & _
                   Format(totaltime.Minutes, "#,#00") & ":" & _
                   Format(totaltime.Seconds, "#,#00") & "." & _
                   Format(totaltime.Milliseconds, "000"))
            ' Nothing is the success value the caller tells apart from Cancelled and
            ' rezultatimport.
            Return Nothing
        Catch ex As Exception
            ' Carries _RezultatImportPasCuPas with the exception.
            Return New rezultatimport(_RezultatImportPasCuPas, ex)

        Finally
            ' Runs on every exit, including cancel returns and exceptions, so the backup service
            ' is always restarted.
            Try
                Dim prc As Process = Process.Start("net", "start ""Backup baze de date GarneTo""")
                prc.WaitForExit()
            Catch

            End Try
        End Try

    End Function
    ''' <summary>
    ''' Shrinks the database, then queries the Versiune table once per second until it succeeds, so
    ''' the caller continues only when the database answers queries again. Errors from the shrink
    ''' itself are ignored.
    ''' </summary>
    Private Sub CompactareDB(ByVal denumiredb As String, ByVal cnn As SqlClient.SqlConnection)
        Try
            Dim Sir_Execute As String = "DBCC SHRINKDATABASE(N'" & denumiredb.Replace("'", "''") & "' )"
            utilDB.executeNonQuery(Sir_Execute, cnn)
            Dim gasit As Boolean = False
            Do
                Try
                    Dim ob As String = utilDB.executeScalar("SELECT VersiuneStructura FROM Versiune", cnn).ToString
                    gasit = True
                Catch ex As Exception
                    System.Threading.Thread.Sleep(1000)
                End Try
            Loop While gasit = False
        Catch

        End Try
    End Sub
#End Region

End Class
