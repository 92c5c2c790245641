Option Compare Text
Imports GarneTo
Imports GarneTo.ConstanteBackupAutomat
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports Ionic.Zip
Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two phases. The Select Case sets denumireBD, the database name, and cale, the path
    ''' of the .mdf/_log.ldf pair without its extension. The code after it then finds a free name
    ''' and file names, copies the pair into the data folder, attaches it and may connect to it. The
    ''' .isbak branch is the only one that returns early after a restore; every other source goes
    ''' through the shared attach path.
    ''' </summary>
    Private Sub AdaugareBaza(ByVal tip As enum_adaugareBaza)
        ' Set only when the chosen .mdf already sits at its standard place. It suppresses the
        ' file-suffix search and, when the name is kept, the copy.
        Dim atasatDeja As Boolean = False
        Dim denumireBD As String
        Dim cale As String
        Select Case tip
            Case enum_adaugareBaza.aleasa
                cale = Me.getBazaSelectata
                If String.IsNullOrEmpty(cale) Then Exit Sub
                Dim fi As IO.FileInfo = New IO.FileInfo(cale)
                If fi.Extension = ".isbak" Then
                    ' Takes the archive name without its extension as the starting database name,
                    ' e.g. "Firma.isbak" gives "Firma".
                    Dim numeBazaTemp As String = fi.Name.Substring(0, fi.Name.LastIndexOf(fi.Extension))
                    Dim folderGarnetoDate As String = (GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\SQLServer")

                    ' The sp_databases result lists the names already on the server, so the loop
                    ' below can avoid both an existing database and an existing folder with the
                    ' same name.
                    Dim cnnServer As New SqlConnection(Utilitare.utilDB.serverConnectionString("", 60))
                    Dim adpt As New SqlDataAdapter("", cnnServer)
                    adpt.SelectCommand.CommandText = "sp_databases"
                    Dim dt As New DataTable
                    adpt.Fill(dt)

                    ' verifica existenta bazelor de date
                    Dim extensie As String = ""
                    ' Repeats while the candidate name clashes with a server database or a folder.
                    ' The single quote is doubled for the DataTable filter.
                    While dt.Select("DATABASE_NAME='" & (numeBazaTemp & extensie).Replace("'", "''") & "'").Length <> 0 Or IO.Directory.Exists(folderGarnetoDate & "\" & numeBazaTemp & extensie)
                        ' Builds the next " (n)" suffix: spaces and parentheses are stripped from
                        ' the current suffix, and the remaining digits are passed to getLongValue
                        ' and incremented.
                        extensie = " (" & (Utilitare.Optim.getLongValue(extensie.Replace(" ", "").Replace("(", "").Replace(")", "")) + 1).ToString & ")"
                    End While
                    numeBazaTemp &= extensie

                    ' The folder is named after the final unique name and receives the extracted
                    ' archive entries.
                    Dim caleBazaDeVerificat As String = folderGarnetoDate & "\" & numeBazaTemp
                    If Not IO.Directory.Exists(caleBazaDeVerificat) Then
                        IO.Directory.CreateDirectory(caleBazaDeVerificat)
                    End If
                    Dim numeBazaTempBak As String = ""
                    ' Ended by the system's separator, the one GetFullPath joins the entries with (under Mono "/").
                    Dim folderDestinatieComplet As String = IO.Path.GetFullPath(caleBazaDeVerificat).TrimEnd("\"c, IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
                    Using arhivaZip As ZipFile = ZipFile.Read(cale)
                        For Each entryISBAK As ZipEntry In arhivaZip
                            ' Resolves each entry path against the destination folder so that
                            ' "..\" parts or rooted names become visible before anything is
                            ' written.
                            Dim caleDestinatieEntry As String = IO.Path.GetFullPath(IO.Path.Combine(caleBazaDeVerificat, entryISBAK.FileName))
                            ' The prefix includes the trailing separator, so an entry resolving to
                            ' a sibling folder such as "...\Firma (1)x\a.bak" does not pass as
                            ' being inside "...\Firma (1)". Any entry outside the folder rejects
                            ' the whole archive.
                            If Not caleDestinatieEntry.StartsWith(folderDestinatieComplet, StringComparison.OrdinalIgnoreCase) Then
                                MessageBox.Show("Arhiva selectata nu este o salvare de baza de date GarneTo. Nu se poate adauga baza noua.")
                                Exit Sub
                            End If
                            entryISBAK.Extract(caleBazaDeVerificat, ExtractExistingFileAction.OverwriteSilently)
                            ' Only the last entry's path is kept, so the .bak test below checks
                            ' the final entry. An empty archive leaves the string empty and fails
                            ' that test.
                            numeBazaTempBak = caleBazaDeVerificat & "\" & entryISBAK.FileName
                        Next
                    End Using
                    If Not numeBazaTempBak.EndsWith(".bak") Then
                        MessageBox.Show("Arhiva selectata nu este o salvare de baza de date GarneTo. Nu se poate adauga baza noua.")
                        Exit Sub
                    End If
                    ' The server connection is opened only for the restore and is closed in
                    ' Finally even if AdaugareBazaNouaDinBak throws.
                    cnnServer.Open()
                    Try
                        Dim cmd As New SqlClient.SqlCommand("", cnnServer)
                        ' The restore command uses the connection's timeout instead of the default
                        ' command timeout.
                        cmd.CommandTimeout = cnnServer.ConnectionTimeout
                        UtilConstanteBackupAutomat.AdaugareBazaNouaDinBak(cmd, folderGarnetoDate, True, numeBazaTemp, numeBazaTempBak)
                    Finally
                        cnnServer.Close()
                    End Try
                    ' Reloads the grid and ends here: a restored backup skips the template check
                    ' and copy steps below.
                    Me.fillDBFromServer(Utilitare.utilDB.serverConnectionString("", 60), False)
                    Exit Sub
                ElseIf fi.Extension = ".ismdf" Then
                    Dim ii As Integer = 0


                    ' Finds the first unused temp folder index, e.g. with "temporar0…" and
                    ' "temporar1…" present, ii ends at 2.
                    While IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Temp + "\temporar" & ii & _extensieFisierSalvare)
                        ii += 1
                    End While
                    IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp + "\temporar" & ii & _extensieFisierSalvare)
                    ' Among the extracted files, the last one ending in ".mdf" replaces fi. If
                    ' none is found, fi still refers to the archive itself.
                    For Each fisier As String In Me.dezarhivareFisiereSalvareDB(fi.DirectoryName, fi.Name, My.Computer.FileSystem.SpecialDirectories.Temp + "\temporar" & ii & _extensieFisierSalvare)
                        If fisier.EndsWith(".mdf") Then
                            fi = New IO.FileInfo(fisier)
                        End If
                    Next

                End If

                ' structure de atasare 
                If cale.Replace("/", "\").ToLower = _
                    (GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\SQLServer\" & fi.Name.Replace(".mdf", String.Empty) & "\" & fi.Name).Replace("/", "\").ToLower Then
                    ' The extension is dropped because later code appends ".mdf" and "_log.ldf"
                    ' itself.
                    cale = fi.FullName.Replace(".mdf", String.Empty)
                    ' Reached when the chosen file already is
                    ' GarneTo-Date\SQLServer\<name>\<name>.mdf under the data parent folder;
                    ' slashes are normalised and case is folded for the comparison.
                    denumireBD = fi.Name.Replace(".mdf", String.Empty)
                    atasatDeja = True
                ElseIf fi.Exists AndAlso IO.File.Exists(fi.FullName.Replace(".mdf", "_log.ldf")) Then
                    cale = fi.FullName.Replace(".mdf", String.Empty)
                    denumireBD = fi.Name.Replace(".mdf", String.Empty)
                Else
                    MessageBox.Show("Nu exista fisierele .mdf sau .ldf in folderul specificat")
                    denumireBD = String.Empty
                    cale = String.Empty
                End If
            ' Template cases point cale at the pair shipped under the application's Template
            ' folder, without an extension.
            Case enum_adaugareBaza.exemplu
                denumireBD = "MainExemplu"
                cale = Application.StartupPath & "\Template\MainExemplu\MainExemplu"
            Case enum_adaugareBaza.noua
                denumireBD = Me.insertDenumireBD(String.Empty)
                cale = Application.StartupPath & "\Template\Main\Main"
            Case enum_adaugareBaza.ISCP
                denumireBD = Me.insertDenumireBD(String.Empty)
                Dim g As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance
                ' The full template is used when _HASPprezent is set or the application was
                ' launched with "-administrare"; otherwise the free template is used.
                If g._HASPprezent OrElse frmWinDoc.getParametriiDeschidereAplicatie = "-administrare" Then
                    cale = Application.StartupPath & "\Template\ISDP_Full\ISDP_Full"
                Else
                    cale = Application.StartupPath & "\Template\ISDP_Gratuit\ISDP_Gratuit"
                End If
            Case Else
                denumireBD = String.Empty
                cale = String.Empty
        End Select

        ' Every source that reaches this point must supply both cale.mdf and cale_log.ldf.
        If Not (IO.File.Exists(cale & ".mdf") AndAlso IO.File.Exists(cale & "_log.ldf")) Then
            MessageBox.Show("Lipsesc fisierele model pentru baza de date. Adaugarea unei baze noi nu poate continua. Reinstalati aplicatia!", "Adaugare baza noua", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An empty name, for example from a cancelled name dialog, ends the sub without a message.
        If Not String.IsNullOrEmpty(denumireBD) AndAlso Not String.IsNullOrEmpty(cale) Then

            Dim dtBaze As New DataTable
            Dim cnn As New SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString(Utilitare.utilDB.caleServer(False), 60))

            GarneTo.Utilitare.utilDB.fillDBServer(cnn, dtBaze)
            Dim extensie As String
            ' On a clash, contor counts up from 0 and the first free candidate is offered: with
            ' "Main" and "Main1" on the server, "Main2" is suggested. A name typed by the user
            ' that is also taken makes the loop continue with the next number and ask again.
            ' Answering No or cancelling stops the whole addition.
            If dtBaze.Select("DATABASE_NAME = '" & denumireBD.Replace("'", "''") & "'").Length > 0 Then
                extensie = String.Empty
                Dim contor As Long = 0
                Dim denum As String
                Dim dr() As DataRow
                Do
                    ' Assigning the Long counter to a String gives its decimal text, so the
                    ' candidates are "Main", "Main1", "Main2"….
                    If contor = 0 Then denum = String.Empty Else denum = contor
                    dr = dtBaze.Select("DATABASE_NAME = '" & (denumireBD & denum).Replace("'", "''") & "'")
                    If dr.Length = 0 Then
                        extensie = denumireBD & denum
                        If MessageBox.Show("Exista deja o baza de date cu aceeasi denumire. Alegem alta?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                            Dim denumireAux As String = Me.insertDenumireBD(extensie)
                            If String.IsNullOrEmpty(denumireAux) Then Exit Sub
                            dr = dtBaze.Select("DATABASE_NAME = '" & denumireAux.Replace("'", "''") & "'")
                            If dr.Length = 0 Then
                                extensie = denumireAux
                                Exit Do
                            End If
                        Else
                            Exit Sub
                        End If
                    End If


                    contor += 1
                Loop While contor <= Long.MaxValue
            Else
                extensie = denumireBD
            End If

            Dim calea As String
            Dim numArh As String
            Dim numeBazaCale As String
            Dim numeBazaMDF As String, numeBazaLDF As String
            Dim i As Integer = 0
            ' The folder keeps the database name, but the file names get a numeric suffix while a
            ' file already exists there. For example, with Main\Main.mdf present the files become
            ' Main1.mdf and Main1_log.ldf. Files that are already in place stop at the first try.
            While True
                If i = 0 Then
                    numArh = String.Empty
                Else
                    numArh = i
                End If
                calea = Me.selectCaleBD
                numeBazaCale = calea & "\" & extensie
                numeBazaMDF = numeBazaCale & "\" & extensie & numArh & ".mdf"
                numeBazaLDF = numeBazaCale & "\" & extensie & numArh & "_log.ldf"
                If Not atasatDeja And (IO.File.Exists(numeBazaMDF) OrElse IO.File.Exists(numeBazaLDF)) Then
                    i += 1
                Else
                    Exit While
                End If
            End While
            If Not String.IsNullOrEmpty(calea) Then
                Me.Cursor = Cursors.WaitCursor
                If Not IO.Directory.Exists(numeBazaCale) Then
                    IO.Directory.CreateDirectory(numeBazaCale)
                End If
                ' Copying is skipped when source and target are the same file. Otherwise File.Copy
                ' with overwrite False throws if the target exists, which the loop above avoids.
                If (cale & ".mdf").Replace("/", "\").ToLower <> numeBazaMDF.Replace("/", "\").ToLower Then
                    IO.File.Copy(cale & ".mdf", numeBazaMDF, False)
                    IO.File.Copy(cale & "_log.ldf", numeBazaLDF, False)
                End If

                Me.atasareBaza(cnn, extensie, numeBazaMDF, numeBazaLDF)
                ' In administration mode the database is only attached. Otherwise the connection
                ' property for the new name is set so the form connects to it.
                If frmWinDoc.getParametriiDeschidereAplicatie <> "-administrare" Then
                    Me.conectareBazaDate(extensie, False) = True
                End If
                Me.fillDBFromServer(Utilitare.utilDB.serverConnectionString("", 60), False)
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the SQLServer data folder and tries to create it if it is missing. A failed creation
    ''' shows an error but the path is still returned.
    ''' </summary>
    Private Function selectCaleBD() As String
        Dim ret As String = GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\SQLServer"
        If Not IO.Directory.Exists(ret) Then
            Try
                IO.Directory.CreateDirectory(ret)
            Catch ex As Exception
                MessageBox.Show("Nu s-a putut crea directorul " & ret & "!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Shows the rename dialog with textInitial as the proposed name, when one is given, and
    ''' returns the typed name or an empty string on cancel.
    ''' </summary>
    Private Function insertDenumireBD(ByVal textInitial As String) As String
        Dim f As New Utilitare.msgSchimbaDenumire(_dsFM.BazeDate, "Denumire", "Introduceti denumirea bazei de date noi")
        If Not String.IsNullOrEmpty(textInitial) Then
            f.Denumire = textInitial
        End If
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return f.Denumire
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Lets the user pick one .mdf, .ismdf or .isbak file. It returns an empty string on cancel,
    ''' which AdaugareBaza treats as abort.
    ''' </summary>
    Private Function getBazaSelectata() As String
        Dim dlg As New OpenFileDialog
        dlg.CheckFileExists = True
        dlg.CheckPathExists = True
        dlg.Filter = "Baza de date GarneTo (*.mdf; *.ismdf;*.isbak)|*.mdf;*.ismdf;*.isbak|Baza de date SQLServer GarneTo (*.mdf)|*.mdf|Baze de date GarneTo Arhivata (*.ismdf)|*.ismdf|Backup baza de date garneto (*.isbak)|*.isbak"
        dlg.Multiselect = False
        dlg.Title = "Alegeti fisierul care contine baza de date"
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return dlg.FileName
        Else
            Return String.Empty
        End If

    End Function


    Private Sub BazaExempluToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BazaExempluToolStripMenuItem.Click
        Me.AdaugareBaza(enum_adaugareBaza.exemplu)
    End Sub
    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCautare.Click
        Me.AdaugareBaza(enum_adaugareBaza.aleasa)
    End Sub
    Private Sub tsbDezatasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDezatasare.Click, tsmiSalvare.Click
        If Not IsNothing(dgvDB.CurrentRow) Then
            ' Marks the row as disconnected before the database is detached.
            If CBool(dgvDB.CurrentRow.Cells(ConectatDataGridViewCheckBoxColumn.Name).Value) Then dgvDB.CurrentRow.Cells(ConectatDataGridViewCheckBoxColumn.Name).Value = False

            If True Or Not CBool(dgvDB.CurrentRow.Cells(ConectatDataGridViewCheckBoxColumn.Name).Value) Then
                Dim dr As dsFileManagementNew.BazeDateRow = DirectCast(DirectCast(dgvDB.CurrentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
                ' Only a database in the standard folder layout asks for a target. When
                ' FolderValid is false, no archive is written, but the database is still detached
                ' and the reattach step below still runs.
                If dr.FolderValid Then
                    sfd.Filter = "Salvari baze de date Garneto|*.ismdf"
                    If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' A target path containing "GarneTo-Date" after its first character is
                        ' refused.
                        If sfd.FileName.IndexOf("GarneTo-Date") > 0 Then
                            MessageBox.Show("NU este permisa salvarea in folder-ul GarneTo-Date")
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                End If
                Dim splash As New Utilitare.SplashScreen2("Salvare ca in curs. Va rugam asteptati sa se incheie procesul de salvare.")
                splash.Show()
                Me.Cursor = Cursors.WaitCursor
                Dim denumireBD As String = dr.Denumire
                Dim forceRollback As Boolean = False
                ' SQL Server keeps an attached database's files open, so detaching comes first and
                ' lets the .mdf and .ldf be read into the archive.
                Me.detasareBaza(denumireBD, forceRollback, New SqlConnection(Utilitare.utilDB.dataBaseConnectionString("master")))
                If dr.FolderValid Then
                    Dim cale As String = dr.CaleFolderDB & dr.NumeFolderGarnetoDate & "\" & dr.NumeFolderSQLServer & "\" & dr.NumeBazaFolder
                    ' An existing archive with the chosen name is deleted before the new one is
                    ' written.
                    If IO.File.Exists(sfd.FileName) Then
                        System.IO.File.Delete(sfd.FileName)
                    End If
                    Dim listaFisiere As New List(Of String)
                    listaFisiere.Add(cale & "\" & dr.NumeBazaFolder & ".mdf")
                    listaFisiere.Add(cale & "\" & dr.NumeBazaFolder & "_log.ldf")

                    arhivareFisiere(listaFisiere, sfd.FileName, dr.Denumire)
                End If

                ' Brings the detached database back by attaching every valid but unattached
                ' database found in its SQLServer folder.
                utilDB.AtaseazaLaServerBazeleNeatasateSiValide(New SqlConnection(Utilitare.utilDB.serverConnectionString("", 60)), dr.CaleFolderDB & dr.NumeFolderGarnetoDate & "\" & dr.NumeFolderSQLServer, False)
                Me.fillDBFromServer(Utilitare.utilDB.serverConnectionString("", 60), False)
                splash.Close()
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Attaches the pair under denumireBdComplet. A path starting with "\" is treated as a network
    ''' path: the data parent folder's length is cut off both paths, and the rest is tried behind
    ''' each drive letter A: to Z: (Chr 65 to 90). For example, with a parent "\\srv\d\",
    ''' "\\srv\d\GarneTo-Date\SQLServer\X\X.mdf" is tried as "A:\GarneTo-Date\SQLServer\X\X.mdf",
    ''' then "B:\…". The first attempt that does not throw ends the search, even if it returns
    ''' False.
    ''' </summary>
    Private Sub atasareBaza(ByVal cnn As SqlConnection, ByVal denumireBdComplet As String, ByVal caleMDFNou As String, ByVal caleLDFNou As String)
        Dim atasat As Boolean = False
        If caleMDFNou(0) = "\" Then
            Dim calea_ As String = caleMDFNou.Substring(GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo).Length)
            Dim caleLDF As String = caleLDFNou.Substring(GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo).Length)
            For i As Integer = 65 To 91
                ' Reaching 91 means every letter from A to Z threw.
                If i = 91 Then
                    MessageBox.Show("Folder-ul din retea nu corespunde standardului GarneTo.", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Try
                    atasat = utilDB.AtasarePropriuzisa(cnn, denumireBdComplet, Chr(i) & ":\" & calea_, Chr(i) & ":\" & caleLDF)
                Catch ex As Exception
                    Continue For
                End Try
                Exit For
            Next
        Else
            atasat = utilDB.AtasarePropriuzisa(cnn, denumireBdComplet, caleMDFNou, caleLDFNou)
        End If
        ' A freshly attached database is checked through its own connection. If structuraCorecta
        ' rejects it, it is detached again over the same server connection.
        If atasat AndAlso Not Me.structuraCorecta(New SqlConnection(Utilitare.utilDB.dataBaseConnectionString(denumireBdComplet))) Then
            detasareBaza(denumireBdComplet, False, cnn)
            MessageBox.Show("Baza de date " & denumireBdComplet & " nu este baza de date Garneto!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Detaches numeBD. First it clears idCalculator and NumeCalculator on every Utilizatori row.
    ''' When deblochezToateStructurile is set, it also deletes the structure links whose code is
    ''' outside 50, 51 and 52; both shown callers pass False. The name is quoted with doubled single
    ''' quotes for sp_detach_db.
    ''' </summary>
    Private Shared Sub detasareBaza(ByVal numeBD As String, ByVal deblochezToateStructurile As Boolean, ByRef cnn As SqlConnection)
        Dim sqlString As String = "UPDATE    Utilizatori" & vbCrLf & _
                                    "SET              idCalculator = NULL, NumeCalculator = NULL"
        utilDB.executeNonQuery(sqlString, New SqlConnection(utilDB.dataBaseConnectionString(numeBD)))
        If deblochezToateStructurile Then
            sqlString = "DELETE FROM Link_Structura_Utilizatori" & vbCrLf & _
                         "WHERE     (NOT (codStructura IN (50, 51, 52)));" & vbCrLf & vbCrLf & _
                         "DELETE FROM Link_Structura_GrupuriSecuritate" & vbCrLf & _
                         "WHERE     (NOT (codStructura IN (50, 51, 52)))"
            utilDB.executeNonQuery(sqlString, New SqlConnection(utilDB.dataBaseConnectionString(numeBD)))
        End If
        sqlString = "sp_detach_db '" & Replace(numeBD, "'", "''") & "'"
        ' Pooled connections to the database would keep it in use and block the detach, so all
        ' pools are cleared first.
        System.Data.SqlClient.SqlConnection.ClearAllPools()
        utilDB.executeNonQuery(sqlString, cnn)
    End Sub
    Private Sub tsbRedenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedenumire.Click, tsmiRedenumire.Click
        If Not IsNothing(dgvDB.CurrentRow) Then
            ' The connected state is read before the cell is cleared, so redenumireBaza can still
            ' update the current database name afterwards.
            Dim conectat As Boolean = CBool(dgvDB.CurrentRow.Cells(ConectatDataGridViewCheckBoxColumn.Name).Value)
            If conectat Then dgvDB.CurrentRow.Cells(ConectatDataGridViewCheckBoxColumn.Name).Value = False

            If True Or Not conectat Then
                Dim s As String = "Inainte de redenumire asigurati-va ca nu exista alti utilizatori conectati la aceasta baza de date!" & vbCrLf & "Putem redenumi?"
                If MessageBox.Show(s, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    Me.redenumireBaza(conectat)
                End If
            End If
        End If
    End Sub
    Private Sub tsbDescriere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDescriere.Click, tsmiDescriere.Click
        If Not IsNothing(dgvDB.CurrentRow) Then
            Dim dr As dsFileManagementNew.BazeDateRow = DirectCast(DirectCast(dgvDB.CurrentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
            Dim f As New Utilitare.msgSchimbaDenumire(Nothing, "", "Introduceti o descriere a bazei de date!")
            f.Denumire = dr.Descriere
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Writes the description into every row of the selected database's Versiune table,
                ' then reloads the grid to show it.
                Dim sqlString As String = "UPDATE Versiune SET Descriere='" & utilDB.OptimizareStrForSql(f.Denumire, True) & "'"
                utilDB.executeNonQuery(sqlString, New SqlConnection(utilDB.dataBaseConnectionString(dr.Denumire)))
                Me.fillDBFromServer(Utilitare.utilDB.serverConnectionString("", 60), False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renames by moving files. It detaches the database, renames its folder and then its two files
    ''' to the new name, and attaches the result. For example, cale\Alfa\Alfa.mdf becomes
    ''' cale\Beta\Beta.mdf and Alfa_log.ldf becomes Beta_log.ldf. Only databases in the standard
    ''' folder layout are accepted.
    ''' </summary>
    Private Sub redenumireBaza(ByVal conectat As Boolean)
        Dim dr As dsFileManagementNew.BazeDateRow = DirectCast(DirectCast(dgvDB.CurrentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
        If dr.FolderValid Then
            Dim numeNou As String = Me.insertDenumireBD(dr.Denumire)
            If Not String.IsNullOrEmpty(numeNou) Then
                Dim retValue As Boolean = True
                Dim splash As New Utilitare.SplashScreen2("Redenumire in curs. Va rugam asteptati sa se incheie procesul de redenumire.")
                splash.Show()
                Dim cale As String = dr.CaleFolderDB & dr.NumeFolderGarnetoDate & "\" & dr.NumeFolderSQLServer
                If retValue Then
                    ' Stops the "Backup baze de date GarneTo" Windows service and waits, so it
                    ' does not work on the files while they move. retValue set to False records
                    ' that it must be restarted.
                    Dim proc As Process = Process.Start("net", "stop ""Backup baze de date GarneTo""")
                    proc.WaitForExit()
                    retValue = False
                End If
                Dim denumireBDOriginala As String = dr.Denumire
                Dim forceRollback As Boolean = False
                Me.detasareBaza(denumireBDOriginala, forceRollback, New SqlConnection(Utilitare.utilDB.dataBaseConnectionString("master")))
                ' The folder is moved first, so the files are looked up under the new folder but
                ' still with the old file names.
                IO.Directory.Move(cale & "\" & dr.Denumire, cale & "\" & numeNou)
                Dim FLDF As New IO.FileInfo(cale & "\" & numeNou & "\" & dr.Denumire & ".mdf")
                Dim FMDF As New IO.FileInfo(cale & "\" & numeNou & "\" & dr.Denumire & "_log.ldf")
                Dim path As String = cale & "\" & numeNou & "\" & numeNou & ".mdf"
                Dim pathldf As String = cale & "\" & numeNou & "\" & numeNou & "_log.ldf"
                ' FLDF holds the .mdf and FMDF the _log.ldf, so each goes to its matching new
                ' path.
                FLDF.MoveTo(path)

                FMDF.MoveTo(pathldf)
                Me.atasareBaza(New SqlConnection(Utilitare.utilDB.serverConnectionString("", 60)), numeNou, path, pathldf)
                denumireBDOriginala = dr.Denumire
                If conectat Then

                    ' Points the application's current database name at the new name when the
                    ' renamed database was the connected one.
                    utilDB.denumireBazaDate = numeNou
                End If
                If Not retValue Then
                    ' Restarts the backup service that was stopped above, again waiting for net to
                    ' finish.
                    Dim proc As Process = Process.Start("net", "start ""Backup baze de date GarneTo""")
                    proc.WaitForExit()
                    retValue = True
                End If
                Me.fillDBFromServer(Utilitare.utilDB.serverConnectionString("", 60), False)
                splash.Close()
            End If
        Else
            MessageBox.Show("Baza de date nu corespunde cu formatul standard de baze de date GarneTo." & vbCrLf & _
                            "Redenumirea nu poate continua.", "Format invalid", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub tsbCopiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopiere.Click, tsmiCopiere.Click
        If IsNothing(dgvDB.CurrentRow) Then Exit Sub
        Dim dr As dsFileManagementNew.BazeDateRow = DirectCast(DirectCast(dgvDB.CurrentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
        ' Copying needs a live connection to the source database.
        If dr.Conectat Then
            Dim codInvestitii As String = Me.getCoduriInvestitiiDeAdus(dr.Denumire)
            If Not String.IsNullOrEmpty(codInvestitii) Then
                Me.Cursor = Cursors.WaitCursor
                ' Copiaza returns the new database's name, or an empty string, in which case no
                ' refresh and no message follow.
                Dim denumireBdCopiata As String = CopiereBD.Copiaza(dr.Denumire, codInvestitii)
                If Not String.IsNullOrEmpty(denumireBdCopiata) Then
                    Me.fillDBFromServer(Utilitare.utilDB.serverConnectionString("", 60), False)
                    MessageBox.Show("Copiere terminata cu succes", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
            End If
        Else
            MessageBox.Show("Trebuie sa fiti conectat la baza de date pentru a putea realiza copia!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Shows the investment tree up to level 100 with checkboxes that also tick child nodes. It
    ''' returns the codNod values of the checked level-100 rows joined with commas, e.g. ", 12, 15"
    ''' before stergeVirgulaInitiala is applied. A cancelled dialog gives an empty string, which
    ''' makes the caller do nothing.
    ''' </summary>
    Private Shared Function getCoduriInvestitiiDeAdus(ByVal numeBazaSursa As String) As String
        Dim f As New frmTreeCuCheck(frmTreeCuCheck.enum_SursaTree.Investitii, False)
        f._conditieNivel = "Nivel <= " & 100L
        f._TipFereastraInvestitii = Utilitare.enum_TipFereastraInvestitii.Vizualizare
        f.chkCuResurse.Visible = False
        f.Label1.Text = "Alegeti structurile care vor fi pastrate in noua baza:"
        f.trvInvestitii.CheckBoxes = True
        f.trvInvestitii.AutoCheckFii = True
        f.Text = "Investitii"
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ret As String
            Dim tree As DataSourceComponents.DSDate.TreeViewSourceDataTable = CType(f.trvInvestitii.DataSource, DataSourceComponents.DSDate.TreeViewSourceDataTable)
            ret = String.Empty
            For Each dr As DataSourceComponents.DSDate.TreeViewSourceRow In tree.Select(tree.CheckedColumn.ColumnName & " = True AND Nivel = " & 100L)
                ret &= ", " & dr.codNod
            Next
            Return Utilitare.Optim.stergeVirgulaInitiala(ret)
        End If
        Return String.Empty
    End Function
End Class
