' Restores a selected database from its saved copies and handles the related toolbar actions of
' the database selection form. Restore follows one of two paths. An entry ending in ".isbak" is a
' zipped .bak file, which is extracted and run through a SQL Server RESTORE. Any other entry is an
' archive of the data and log files: the database is detached, its files are set aside, the files
' from the archive are copied in, the database is reattached, and the chosen save and the saves
' after it are deleted. Option Compare Text makes the "=" string comparisons in this file ignore
' case, including the ".bak" extension test and the machine-name checks.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.Collections.Generic
Imports System.IO
Imports SpreadsheetGear.Advanced.Cells


Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

#Region "Optiuni interfata"

    Private Enum enum_TipBD
        Full = 0
        Trial = 1
        Nedeterminat = 2
        Modificat = 3
        EroareLaCitire = 4
    End Enum

    Private Enum enum_adaugareBaza
        noua = 0
        exemplu = 1
        aleasa = 2
        ISCP = 3
    End Enum

    Public Enum enum_tipColectie
        Arhiva = 0
        RecycleBin = 1
        ArhivaSiRecycleBin = 2
    End Enum

    ''' <summary>
    ''' Runs only after the user answers Yes, and No is the default button. It reads the current
    ''' grid row, so a row must be selected, and it always ends by reloading the grid from the
    ''' server.
    ''' </summary>
    Private Sub tsbtnRestaurare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRestaurare.Click, tsmiRestaurare.Click
        If MessageBox.Show("Atentie revenirea este ireversibila" & vbCrLf & "Doriti stergerea bazelor de date ulterioare acesteia inclusiv baza de date actuala?", "Stergere Ireversibila", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            Dim bazar As DevizD.dsFileManagementNew.BazeDateRow = CType(CType(dgvDB.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DevizD.dsFileManagementNew.BazeDateRow)
            ' No separator is added after CaleFolderDB, so that value must already end with a
            ' backslash.
            Dim caleBackup As String = bazar.CaleFolderDB & bazar.NumeFolderGarnetoDate & "\" & bazar.NumeFolderSQLServer & "\" & bazar.NumeBazaFolder
            Dim fisiereSalvare As List(Of String) = getFisiereSalvari(caleBackup)
            ' The selected save is looked up by its trimmed name. The saves from this index to the
            ' end of the list are deleted after a successful file restore, so the list order
            ' decides which saves count as later ones.
            Dim poz As Integer = fisiereSalvare.IndexOf(bazar.Denumire.Trim)
            Dim numeBaza As String = bazar.NumeBazaFolder
            ' Commands go through a connection to the server rather than to the database, because
            ' the database is set single-user, detached or replaced while they run.
            Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString("", 60))

            If bazar.Denumire.EndsWith(".isbak") Then

                Dim splashscreen As New GarneTo.Utilitare.SplashScreen2("Va rugam sa asteptati sa se incheie procesul de restaurare.")
                splashscreen.Show()

                restaurareBkpAutomat(caleBackup, bazar.Denumire, numeBaza, cnn)

                splashscreen.Close()
            Else
                Dim splashscreen As New GarneTo.Utilitare.SplashScreen2("Detasare in curs. Va rugam asteptati sa se incheie procesul de detasare.")
                splashscreen.Show()

                ' Detaching makes SQL Server release the .mdf and .ldf files so they can be
                ' renamed.
                detasareBaza(numeBaza, False, cnn)

                Dim i As Integer = 0
                ' Tries up to 120 times, one second apart. A successful rename sets i to 1000, so
                ' the loop leaves with i at 1001. Only when every attempt throws does i end at
                ' exactly 120.
                While (i < 120 AndAlso System.IO.File.Exists(caleBackup & "\" & bazar.NumeBazaFolder & ".mdf"))
                    Try
                        File.Move(caleBackup & "\" & bazar.NumeBazaFolder & ".mdf", caleBackup & "\" & "Temporar" & bazar.NumeBazaFolder & ".mdf")
                        File.Move(caleBackup & "\" & bazar.NumeBazaFolder & "_log.ldf", caleBackup & "\" & "Temporar" & bazar.NumeBazaFolder & "_log.ldf")
                        i = 1000
                    Catch
                        Threading.Thread.Sleep(1000)
                    End Try
                    i += 1
                End While

                ' All renames failed, so the database is reattached from its untouched files and
                ' the form returns without reloading the grid.
                If i = 120 Then
                    splashscreen.Close()
                    MessageBox.Show("Fisierele bazei de date nu pot if sterse.")
                    atasareBaza(cnn, bazar.NumeBazaFolder, caleBackup & "\" & bazar.NumeBazaFolder & ".mdf", caleBackup & "\" & bazar.NumeBazaFolder & "_log.ldf")
                    Return
                End If

                Dim numeArhivaDeRestaurat As String = fisiereSalvare(poz)
                ' The extraction folder is the archive name with its extension and dot removed. A
                ' name of N characters keeps its first N minus (extension length plus 1)
                ' characters.
                Dim caleFisSalvare As List(Of String) = dezarhivareFisiereSalvareDB(caleBackup, numeArhivaDeRestaurat, caleBackup & "\" & numeArhivaDeRestaurat.Substring(0, numeArhivaDeRestaurat.Length - (_extensieFisierSalvare.Length + 1)))
                ' The copies do not overwrite, which works because the original files were renamed
                ' aside with a "Temporar" prefix.
                For Each fis As String In caleFisSalvare
                    If fis.ToLower.EndsWith(".mdf") Then
                        File.Copy(fis, caleBackup & "\" & bazar.NumeBazaFolder & ".mdf")
                    End If
                    If fis.ToLower.EndsWith("_log.ldf") Then
                        File.Copy(fis, caleBackup & "\" & bazar.NumeBazaFolder & "_log.ldf")
                    End If
                Next
                atasareBaza(cnn, bazar.NumeBazaFolder, caleBackup & "\" & bazar.NumeBazaFolder & ".mdf", caleBackup & "\" & bazar.NumeBazaFolder & "_log.ldf")

                i = 0
                ' The loop runs while the restored .mdf exists, and it retries deleting the
                ' renamed files while they stay locked.
                While (i < 120 AndAlso System.IO.File.Exists(caleBackup & "\" & bazar.NumeBazaFolder & ".mdf"))
                    Try
                        File.Delete(caleBackup & "\" & "Temporar" & bazar.NumeBazaFolder & ".mdf")
                        File.Delete(caleBackup & "\" & "Temporar" & bazar.NumeBazaFolder & "_log.ldf")
                        i = 1000
                    Catch
                        Threading.Thread.Sleep(1000)
                    End Try
                    i += 1
                End While

                If i = 120 Then
                    splashscreen.Close()
                    MessageBox.Show("Fisierele temporare nu au putut fi sterse.")
                    ' The restored database is already attached; only the renamed files remain.
                    Return
                End If

                ' Removes the restored save and every save listed after it, as the confirmation
                ' message warns.
                For i = poz To fisiereSalvare.Count - 1
                    File.Delete(caleBackup & "\" & fisiereSalvare(i))
                Next

                ' The first extracted file gives the path of the extraction folder, which is then
                ' deleted with everything in it. This needs the archive to have held at least one
                ' entry.
                Dim fiSThemp As New System.IO.FileInfo(caleFisSalvare(0))
                Directory.Delete(fiSThemp.DirectoryName, True)

                splashscreen.Close()
            End If
            fillDBFromServer(cnn.ConnectionString, False)
        End If
    End Sub

    ''' <summary>
    ''' Unzips an archive into a new folder and returns the full paths of the extracted files in
    ''' archive order. Entry paths are flattened to bare file names, so two entries with the same
    ''' name in different folders end in one file, and the later one wins.
    ''' </summary>
    Private Function dezarhivareFisiereSalvareDB(ByVal caleFolderArhiva As String, ByVal numeArhiva As String, ByVal caleFolderDezarhivare As String) As List(Of String)
        Dim caleFisiereDezarhivare As New List(Of String)

        ' When the folder already exists, zeros are appended until the name is free, for example
        ' "x", then "x0", then "x00".
        While (System.IO.Directory.Exists(caleFolderDezarhivare))
            caleFolderDezarhivare &= "0"
        End While
        System.IO.Directory.CreateDirectory(caleFolderDezarhivare)

        Dim fosZ As FileStream
        Dim result As Integer = 0
        Dim caleFisierDeDezarhivat As String = caleFolderArhiva & "\" & numeArhiva
        Using zi As New ICSharpCode.SharpZipLib.Zip.ZipInputStream(File.OpenRead(caleFisierDeDezarhivat))

        ' GetNextEntry returns Nothing once the archive has no more entries, and that ends the
        ' loop.
        While (result = 0)
            Dim ze As ICSharpCode.SharpZipLib.Zip.ZipEntry = zi.GetNextEntry()
            If (Not IsNothing(ze)) Then
                Dim origZipName As String = Path.GetFileName(ze.Name)
                Dim caleFisierDeSalvat As String = caleFolderDezarhivare & "\" + Path.GetFileName(ze.Name)
                fosZ = File.Create(caleFisierDeSalvat)
                Using fosZ
                Dim size As Integer = 2048
                ' In VB the array bound is the upper index, so the buffer holds 2049 bytes.
                Dim data(size) As Byte
                Do
                    ' Read returns 0 at the end of the current entry, which ends the copy for that
                    ' file.
                    size = zi.Read(data, 0, data.Length)
                    If (size > 0) Then
                        fosZ.Write(data, 0, size)
                    End If
                Loop While (size <> 0)
                End Using
                caleFisiereDezarhivare.Add(caleFisierDeSalvat)
            Else
                result = 1
            End If
        End While
        End Using
        Return caleFisiereDezarhivare
    End Function

    ''' <summary>
    ''' Each time the current cell changes, the save, restore and service-backup buttons are turned
    ''' off. Any re-enabling comes only from ActivareDezactivareOperatiiFisiere, which receives
    ''' FolderValid (false when null) and the row's Salvare flag.
    ''' </summary>
    Private Sub dgvDB_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDB.CurrentCellChanged
        tsbtnSalvare.Enabled = False
        tsbtnRestaurare.Enabled = False
        tsbtnConfigurareSalvareAutomataServiciu.Enabled = False

        ActivareDezactivareOperatiiFisiere(False, False)


        If Not dgvDB.CurrentRow Is Nothing Then
            Dim bazar As DevizD.dsFileManagementNew.BazeDateRow = CType(CType(dgvDB.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DevizD.dsFileManagementNew.BazeDateRow)
            ActivareDezactivareOperatiiFisiere(If(bazar.IsFolderValidNull, False, bazar.FolderValid), bazar.Salvare)
        End If


    End Sub


#Region "Restaurare arhiva BAK"

    ''' <summary>
    ''' Extracts the .isbak archive into the database folder, overwriting existing files. It then
    ''' sets the database to single user with ROLLBACK IMMEDIATE, which drops other sessions so
    ''' RESTORE ... REPLACE can run, and sets it back to multi-user afterwards. Names are escaped by
    ''' doubling "]" and "'".
    ''' </summary>
    Private Sub restaurareBkpAutomat(ByVal locatieDB As String, ByVal numeSalvare As String, ByVal denbaza As String, ByVal cnn As SqlConnection)

        Dim command As String
        Try

            Using zip1 As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(locatieDB & "\" & numeSalvare.Trim)
                Dim e As Ionic.Zip.ZipEntry
                For Each e In zip1
                    e.Extract(locatieDB, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                Next
            End Using

            command = "ALTER DATABASE [" & denbaza.Replace("]", "]]") & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE"
            utilDB.executeNonQuery(command, cnn)

            ' The .bak name comes from dropping the last six characters, ".isbak", and adding
            ' ".bak": "Baza1.isbak" becomes "Baza1.bak". The restore is given a timeout of 240.
            command = "RESTORE DATABASE [" & denbaza.Replace("]", "]]") & "] FROM  DISK = N'" & (locatieDB & "\" & numeSalvare.Remove(numeSalvare.Length - 6, 6).Trim).Replace("'", "''") & ".bak' WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10;"
            utilDB.executeNonQuery(command, cnn, 240)

            command = "ALTER DATABASE [" & denbaza.Replace("]", "]]") & "] SET MULTI_USER"
            utilDB.executeNonQuery(command, cnn)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Try
                ' Tries to return the database to multi-user after a failure. A second error here
                ' is ignored so that the first message stays the one shown.
                utilDB.executeNonQuery("ALTER DATABASE [" & denbaza.Replace("]", "]]") & "] SET MULTI_USER", cnn)
            Catch
            End Try
        Finally
            ' The extracted .bak file is removed whether the restore succeeded or failed.
            Dim fi As New System.IO.FileInfo(locatieDB & "\" & numeSalvare.Remove(numeSalvare.Length - 6, 6).Trim & ".bak")
            fi.Delete()
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Zips each .bak file in the folder into an .isbak file beside it. The .bak file is deleted
    ''' only when zipping reports success, so a failed file stays in place.
    ''' </summary>
    Private Sub arhiveazaInFolderBk(ByVal caleFolderBackup As String)
        Dim di As New System.IO.DirectoryInfo(caleFolderBackup)
        For Each fi As System.IO.FileInfo In di.GetFiles()
            If fi.Extension = ".bak" Then
                If arhiveazaAutoBak(fi.FullName) Then
                    fi.Delete()
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Returns True once the zip is saved. The .bak file goes at the root of the archive, and
    ''' "Baza1.bak" produces "Baza1.isbak" in the same folder. Errors from zipping are shown (the
    ''' inner exception when there is one) and give False.
    ''' </summary>
    Private Function arhiveazaAutoBak(ByVal FileName As String) As Boolean
        Try
            Dim numeFisGz As String
            Dim numeBackup As String = System.IO.Path.GetFileNameWithoutExtension(FileName)

            numeFisGz = System.IO.Path.GetDirectoryName(FileName) & "\" & numeBackup & ".isbak"

            Dim fi As New System.IO.FileInfo(FileName)


            Try
                Using zip As New Ionic.Zip.ZipFile
                    zip.AddFile(FileName, "")
                    zip.Save(numeFisGz)
                End Using
            Catch exc1 As Exception

                MessageBox.Show(If(exc1.InnerException, exc1).ToString)
                Return False
            End Try
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function


    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click
        Me.Close()
    End Sub

    Private Sub btnCancelImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelImport.Click
        ' This only asks the worker to stop; the import ends when the worker checks for the
        ' cancellation request.
        bgwImportWDD.CancelAsync()
    End Sub

#End Region

    ''' <summary>
    ''' Sets Enabled on every top-level control. It then turns off the server tools when the
    ''' configured server is not on this computer, and turns off the admin-only tools when enabling
    ''' for a user without administrator rights. Tools turned off here are never turned back on by
    ''' this property.
    ''' </summary>
    Private WriteOnly Property ActivareFereastra() As Boolean
        Set(ByVal value As Boolean)
            For Each ctrl As Control In Me.Controls
                ctrl.Enabled = value
                ' The server name is read from the registry again for each control.
                Dim numeServer As String = clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer").ToString

                ' A server name in the form HOST\INSTANCE or HOST,PORT is compared by its host part. Tools
                ' that act on the server machine stay on only when that host is this computer.
                If numeServer.IndexOfAny("\,".ToCharArray) > -1 Then
                    ' For "SRV\SQLEXPRESS" or "SRV,1433" the host part "SRV" is compared with the
                    ' machine name, and the comparison ignores case under Option Compare Text.
                    If Not numeServer.Substring(0, numeServer.IndexOfAny("\,".ToCharArray)).ToString = System.Environment.MachineName Then
                        tsbtnUtilizatoriSQL.Enabled = False
                        tsbtnConfigurareSalvareAutomataSQLServer.Enabled = False

                        tsbtnConfigurareSalvareAutomataServiciu.Enabled = False
                        tsbEroriBackupAutomat.Enabled = False
                    End If
                Else
                    If Not numeServer.ToString = System.Environment.MachineName Then
                        tsbtnUtilizatoriSQL.Enabled = False
                        tsbtnConfigurareSalvareAutomataSQLServer.Enabled = False

                        tsbtnConfigurareSalvareAutomataServiciu.Enabled = False
                        tsbEroriBackupAutomat.Enabled = False
                    End If
                End If

                ' Checked only when enabling. Disabling already switched everything off through
                ' the loop above.
                If value And Not _dreptDeAdministrator Then
                    tsbtnOprireServer.Enabled = False
                    tsbRedenumire.Enabled = False
                    tsmiRedenumire.Enabled = False

                    tsbStergereDB.Enabled = False
                    tsmiStergere.Enabled = False
                    tsbtnUtilizatoriSQL.Enabled = False
                    tsbtnConfigurareSalvareAutomataSQLServer.Enabled = False
                    tsbtnConfigurareSalvareAutomataServiciu.Enabled = False
                    tsbEroriBackupAutomat.Enabled = False
                End If
            Next
        End Set
    End Property

    Private Sub tsbtnConfigurareSalvareAutomataSQLServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnConfigurareSalvareAutomataSQLServer.Click
        ' Opens the configuration form without blocking and passes it the BazeDate table of the
        ' loaded data set.
        Dim frm As New frmConfigurareBackupAutomat(_dsFM.BazeDate)
        frm.Show()
    End Sub

    Private Sub tsbtnConfigurareSalvareAutomataServiciu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnConfigurareSalvareAutomataServiciu.Click
        If Not dgvDB.CurrentRow Is Nothing Then
            Dim bazar As DevizD.dsFileManagementNew.BazeDateRow = CType(CType(dgvDB.CurrentRow.DataBoundItem, System.Data.DataRowView).Row, DevizD.dsFileManagementNew.BazeDateRow)
            ' The service form receives the connection string for the selected database, not its
            ' bare name.
            Dim numeaza As String = utilDB.dataBaseConnectionString(bazar.Denumire)
            frmConfigurareBackupAutomatServiciu.Show(numeaza)
        End If
    End Sub

    Private Sub tsbEroriBackupAutomat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEroriBackupAutomat.Click
        Dim frm As New frmEroriBackupAuto
        frm.Show()
    End Sub

    Private Sub tsbtnUtilizatoriSQL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnUtilizatoriSQL.Click
        Dim frm As New frmCreareLoginSQL
        ' Opens modally, so this form waits until the login form closes.
        frm.ShowDialog()
    End Sub

    Private Sub lblFolderBazeDate_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFolderBazeDate.LinkClicked
        ' Opens the data folder in the shell only when the folder is valid and a path is set. Any
        ' error is shown with its stack trace.
        If _FolderDBValid AndAlso Not String.IsNullOrEmpty(_locatieGarneToDate) Then
            Try
                Process.Start(_locatieGarneToDate)
            Catch ex As Exception
                MessageBox.Show("Nu se poate deschide folderul GarneTo-Date" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
    End Sub

End Class
