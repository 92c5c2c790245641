' Lists the SQL Server databases and their backups for the form and handles the toolbar actions on
' them: delete, refresh, connect toggle and compaction. Each action marks the rows selected in the
' grid through SelectatDelete, then filters the BazeDate table on that flag and works through the
' marked rows one at a time. Each action ends by calling fillDBFromServer to reload the grid. Load
' only asks for settings and starts Timer1, and the timer tick connects to the server and attaches
' databases. Option Compare Text makes every "=" and "<>" between strings in this file
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.UtilInv

Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

#Region "Stergere DB"

    ''' <summary>
    ''' Removes the selected rows. For a row with Salvare set, its backup file is deleted from disk.
    ''' For any other row, its database is dropped and then its folder is deleted. The backup
    ''' service is stopped before the loop and started again after it. The OKProces flag makes sure
    ''' it is started only if it was stopped here.
    ''' </summary>
    Private Sub tsbStergereDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStergereDB.Click, tsmiStergere.Click
        Dim _myProcess As System.Diagnostics.Process
        Dim OKProces As Boolean
        Dim fMsgBox_Click_tsbStergereDB As DialogResult

        ' An empty selection ends the handler before any confirmation is shown or any row is
        ' marked.
        If Me.dgvDB.SelectedRows.Count = 0 Then
            MessageBox.Show("Selectati cel putin o baza de date pentru a o putea sterge.", "Stergere")
            Return
        End If


        OKProces = True

        If Not Me.dgvDB.CurrentRow Is Nothing Then
            ' The No button is the default, so pressing Enter cancels the deletion.
            fMsgBox_Click_tsbStergereDB = MessageBox.Show("Stergerea bazei de date va avea ca efect si stergerea salvarilor acesteia si prin consecinta pierderea intregii informatii." & vbCrLf & " Continuam cu stergerea?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If fMsgBox_Click_tsbStergereDB = Windows.Forms.DialogResult.Yes Then

                ' Only the flag is set here; the loop below reads the marked rows back from the
                ' DataTable instead of from the grid.
                For Each row As DataGridViewRow In Me.dgvDB.SelectedRows
                    With CType(CType(row.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
                        .SelectatDelete = True
                    End With
                Next

                If OKProces Then
                    ' "net stop" runs with the quoted service name. WaitForExit blocks until the
                    ' command has finished, so the service is already stopped before any file or
                    ' database is removed.
                    _myProcess = System.Diagnostics.Process.Start("net", "stop ""Backup baze de date GarneTo""")
                    _myProcess.WaitForExit()
                    OKProces = False
                End If

                Dim ScServerConnection As String = GarneTo.Utilitare.utilDB.serverConnectionString(GarneTo.Utilitare.utilDB.caleServer(False), 60)

                Dim cpSer As SqlConnection = New SqlConnection(ScServerConnection)

                ' DataTable.Select with the filter "SelectatDelete=TRUE" returns only the marked
                ' rows, so each selected database is handled once.
                For Each _row As DataRow In Me._dsFM.BazeDate.Select(Me._dsFM.BazeDate.SelectatDeleteColumn.ColumnName & "=TRUE")
                    With CType(_row, dsFileManagementNew.BazeDateRow)
                        If .Salvare Then
                            Dim fCale As String

                            ' CaleFolderDB is joined without a separator, so it must end in a
                            ' backslash. For example, "D:\" & "GarneTo-Date" gives
                            ' "D:\GarneTo-Date".
                            fCale = .CaleFolderDB & .NumeFolderGarnetoDate & "\" & .NumeFolderSQLServer & "\" & .NumeBazaFolder
                            Try
                                ' A missing folder (DirectoryNotFoundException) is ignored without
                                ' a message. Any other failure is shown, and the loop goes on to
                                ' the next row.
                                File.Delete(fCale & "\" & .Denumire.Trim)
                            Catch ex As DirectoryNotFoundException
                            Catch ex As Exception
                                MessageBox.Show("Salvarea " + .Denumire.Trim + " nu poate fi stearsa." & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                            End Try
                        Else
                            Try
                                ' Releases the pooled connections this process holds. SQL Server
                                ' refuses to drop a database that still has open connections.
                                SqlConnection.ClearAllPools()
                                ' Each "]" in the name is doubled so the name stays one bracketed
                                ' identifier. For example, "a]b" becomes "[a]]b]".
                                Dim StrBackUpTabeleInv As String = "DROP DATABASE [" & .Denumire.Replace("]", "]]") & "]"
                                GarneTo.Utilitare.utilDB.executeNonQuery(StrBackUpTabeleInv, cpSer)
                            Catch ex As Exception
                                GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare stergere...", "Baza de date nu a putut fi stearsa.", ex)
                                ' If the drop fails, the folder deletion below is skipped, so the
                                ' files of a database that is still attached are left alone.
                                Continue For
                            End Try
                            If .FolderValid Then
                                Dim fCale As String = .CaleFolderDB & .NumeFolderGarnetoDate & "\" & .NumeFolderSQLServer & "\" & .NumeBazaFolder

                                Try
                                    ' The True argument deletes the folder together with
                                    ' everything inside it.
                                    IO.Directory.Delete(fCale, True)
                                Catch ex As Exception
                                    GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Stergere incompleta!", "Folder-ul bazei de date " & fCale & " nu a putut fi sters.", ex)
                                End Try
                            End If
                        End If
                    End With
                Next

                If Not OKProces Then
                    _myProcess = System.Diagnostics.Process.Start("net", "start ""Backup baze de date GarneTo""")
                    _myProcess.WaitForExit()
                    OKProces = True
                End If

                ' Reloads the grid so the dropped databases and deleted backups disappear from it.
                fillDBFromServer(ScServerConnection, False)
            End If
        End If
    End Sub

#End Region

#Region "Refresh"

    ''' <summary>
    ''' Attaching runs first, so databases found and attached on disk already show up in the list
    ''' filled right after.
    ''' </summary>
    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click, tsmiRefresh.Click
        AtasareBazeNeatasateSiValide(False)
        fillDBFromServer(utilDB.serverConnectionString("", 60), False)
    End Sub

    ''' <summary>
    ''' Builds the folder path where databases are searched for and hands it to utilDB, which
    ''' attaches those not yet on the server. The flag is passed on unchanged: Timer1_Tick passes
    ''' True and Refresh passes False.
    ''' </summary>
    Private Sub AtasareBazeNeatasateSiValide(ByVal TrateazaInternEroriAtasare As Boolean)
        Dim cpSer As SqlConnection = New SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString("", 60))

        Dim caleFolderBazeDeDate As String = "" ' valoare care va fi gasita pentru a fi trimisa la procedura de atasare a bazelor de date

        ' If the rights have not been loaded yet, they are populated here and Demo is forced to
        ' False. The folder chosen below then does not depend on Demo being set earlier.
        If IsNothing(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie) Then
            GarneTo.FormatareControale.clsDrepturiAplicatie.PopulareDrepturiAplicatie()
            GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo = False
        End If

        caleFolderBazeDeDate = GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\SQLServer"

        ' se cauta baze neatasate si valide
        GarneTo.Utilitare.utilDB.AtaseazaLaServerBazeleNeatasateSiValide(cpSer, caleFolderBazeDeDate, TrateazaInternEroriAtasare)
    End Sub

    ''' <summary>
    ''' Runs the server work that Load defers, once the form exists. The timer is switched off
    ''' first, so this runs once each time Load enables it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' ActivareFereastra stays False during the work. The Finally block sets it back to True
        ' even if something throws.
        ActivareFereastra = False

        Try

            Dim scConn As String = GarneTo.Utilitare.utilDB.serverConnectionString(GarneTo.Utilitare.utilDB.caleServer(False), 60)
            ' An empty connection string is treated as "no server": the toolbars are unmerged and
            ' Panel4 is disabled, so no database action is offered.
            If scConn = "" Then
                ToolStripManager.RevertMerge(ToolStrip1)
                Panel4.Enabled = False
                Me.lblServer.Text = "Server Curent:   Server Neconectat"
            Else
                ToolStripManager.Merge(ToolStrip1, Me.ToolStrip2)
                Panel4.Enabled = True
                Dim cn As SqlConnection
                cn = New SqlConnection(scConn)
                ' DataSource is read from the connection string itself; no connection is opened
                ' for the label.
                Me.lblServer.Text = "Server Curent:   " & cn.DataSource

                AtasareBazeNeatasateSiValide(True)

                Try
                    ' An exception while filling the list is swallowed here, so the form still
                    ' comes to the front with the server label set.
                    fillDBFromServer(scConn, True)
                Catch
                End Try
            End If

        Finally
            ActivareFereastra = True
        End Try

        ' The label shows a fixed literal. Compaction compares each database's VersiuneStructura
        ' against the same literal.
        lblVersiuneCurenta.Text = "Versiune actuala:" & vbCrLf & "493"
        Me.BringToFront()

    End Sub

    Private Sub FrmSelectDB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dispose()
        ' The form is disposed first. Then the collector runs on the form's own generation and
        ' then on all generations.
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()

    End Sub

    Private Sub FrmSelectDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initializareProprietati()

        ' The check applies only to the Retea application type. Under Option Compare Text, any
        ' casing of "Administrator" also skips the prompt.
        If GarneTo.FormatareControale.clsDrepturiAplicatie.tipAplicatie = GarneTo.FormatareControale.clsDrepturiAplicatie.tipuriAplicatie.Retea AndAlso Environment.UserName <> "Administrator" Then
            Dim denumireOrganizatie As String = GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString.Trim
            ' The prompt appears when the registry value is missing (noValueString) or blank after
            ' Trim.
            If denumireOrganizatie = GarneTo.FormatareControale.clsFormatareCheckBox.noValueString OrElse denumireOrganizatie = "" Then
                Dim _frmMsg As GarneTo.Utilitare.msgSchimbaDenumire
                Dim dt As DataTable = Nothing
                _frmMsg = New GarneTo.Utilitare.msgSchimbaDenumire(dt, "Text", "Introduceti numele organizatiei din care faceti parte, daca doriti lucrul in retea!")

                ' The name is stored only when the user confirms with OK and the trimmed text is
                ' not empty; cancelling leaves the registry unchanged.
                If _frmMsg.ShowDialog = Windows.Forms.DialogResult.OK AndAlso _frmMsg.Denumire.Trim <> "" Then
                    GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia") = _frmMsg.Denumire.Trim
                End If
            End If
        End If

        ' Starting the timer here defers connecting and attaching to Timer1_Tick.
        Me.Timer1.Enabled = True
    End Sub
#End Region

    Private Sub dgvDB_CurrentRowChanged(ByRef randVechi As System.Windows.Forms.DataGridViewRow, ByRef randNou As System.Windows.Forms.DataGridViewRow) Handles dgvDB.CurrentRowChanged
        ' With no current row, both copy commands are disabled and the handler exits.
        If IsNothing(Me.dgvDB.CurrentRow) Then Me.tsmiCopiere.Enabled = False : Me.tsbCopiere.Enabled = False : Exit Sub
        With CType(CType(Me.dgvDB.CurrentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
            ' Copying is enabled only when the current database is marked Conectat.
            Me.tsmiCopiere.Enabled = .Conectat
            Me.tsbCopiere.Enabled = .Conectat
        End With
    End Sub

    Private Sub dgvDB_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDB.MouseClick
        Dim HitTestInfo As DataGridView.HitTestInfo = Me.dgvDB.HitTest(e.X, e.Y)
        ' HitTest returns -1 as RowIndex for headers and empty space, so only left clicks on data
        ' rows pass.
        If HitTestInfo.RowIndex <> -1 AndAlso e.Button = MouseButtons.Left Then
            Dim i As Integer = HitTestInfo.RowIndex
            Dim j As Integer = HitTestInfo.ColumnIndex
            Dim myRow As dsFileManagementNew.BazeDateRow = CType(CType(Me.dgvDB.Rows(i).DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
            ' A click in the Conectat column flips that database's connection through conectareDB.
            ' Rows with Salvare set are ignored.
            If j = Me.ConectatDataGridViewCheckBoxColumn.Index AndAlso Not myRow.Salvare Then
                conectareDB(myRow.codDB, False) = Not myRow.Conectat
            End If
        End If
    End Sub

#Region "Compactare"

    ''' <summary>
    ''' For each selected database that is not a backup, an options dialog is shown. Then an
    ''' optional permanent removal and an optional history removal run, followed by the fixed
    ''' cleanup steps and compactare. Extra setup steps run only on databases whose structure
    ''' version matches the literal in the version label.
    ''' </summary>
    Private Sub tsbCompactare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCompactare.Click, tsmiCompactare.Click

        If Me.dgvDB.SelectedRows.Count = 0 Then
            MessageBox.Show("Selectati cel putin o baza de date pentru a o putea compacta.", "Compactare")
            Return
        End If

        Dim fMsgBox_tsbCompactare_Click As DialogResult
        fMsgBox_tsbCompactare_Click = MessageBox.Show("Compactarea nu este recomandata daca mai sunt conectati alti utilizatori din retea la oricare dintre bazele selectate din tabel." & vbCrLf & "Daca mai aveti utilizatori din retea conectati la baza de date amanati compactarea pana in momentul in care nu mai este nimeni conectat la baza de date." & vbCrLf & vbCrLf & "Continuati cu compactarea?", "Avertisment", MessageBoxButtons.YesNo)

        ' Any answer other than Yes leaves the handler before the cursor changes or any row is
        ' marked.
        If Not fMsgBox_tsbCompactare_Click = Windows.Forms.DialogResult.Yes Then Exit Sub


        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        For Each row As DataGridViewRow In Me.dgvDB.SelectedRows
            With CType(CType(row.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
                .SelectatDelete = True
            End With
        Next

        For Each BazeDateRow As dsFileManagementNew.BazeDateRow In Me._dsFM.BazeDate.Select(Me._dsFM.BazeDate.SelectatDeleteColumn.ColumnName & "=TRUE")
            With BazeDateRow
                ' Rows with Salvare set are marked but skipped, so backups are never compacted.
                If .Salvare Then Continue For


                cleanup(.Denumire)

                ' The dialog receives the two structure counts and Dimensiune divided by 1024.
                ' VB's "/" gives a Double, so for example 2560 becomes 2.5.
                Dim frmOptComp As New frmOptiuniCompactare(getNrStructuriMinus666(.Denumire), getNrStructuriMinus10000(.Denumire), .Dimensiune / 1024)
                frmOptComp.ShowDialog()
                Dim stergDefSt10k As Boolean
                ' The checkbox read through getCuratenieStructuriMinus666 decides whether
                ' stergereDefinitivaDinBaza runs for this database.
                stergDefSt10k = frmOptComp.getCuratenieStructuriMinus666
                Dim stergDefIstoricDevize As Boolean
                stergDefIstoricDevize = frmOptComp.getCuratenieIstoricEditariDevize

                If stergDefSt10k Then
                    stergereDefinitivaDinBaza(.Denumire)
                End If

                If stergDefIstoricDevize Then
                    stergereDefinitivaDinBaza_IstoricEditariDevize(.Denumire)
                End If

                stergTabeleXXX(.Denumire)

                stergIstoricEditariRatacite(.Denumire)

                corectareValori(.Denumire)

                ' compactare runs after all the deletions above, so the space those deletions
                ' freed is part of what it compacts.
                compactare(.Denumire)


                Dim srtStr_Verifica_Version As String = "SELECT VersiuneStructura FROM Versiune"
                Dim cnStr As New SqlConnection(utilDB.dataBaseConnectionString(.Denumire))
                ' A new connection to this database reads the single VersiuneStructura value as
                ' text.
                Dim strVersiuneDB As String = utilDB.executeScalar(srtStr_Verifica_Version, cnStr).ToString()
                If strVersiuneDB = "493" Then
                    SetareSablonOptiuniRaportareXML(.Denumire)
                    AdaugareSituatiiPlataLipsaPentruDeconturi(.Denumire)
                    SetarePozitieStructura(.Denumire)
                End If

            End With
        Next

        ' The grid is reloaded once, after every selected database has been processed.
        fillDBFromServer(utilDB.serverConnectionString("", 60), False)
        MessageBox.Show("Compactare terminata cu succes!", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub


    ''' <summary>
    ''' Opens a connection to the named database and passes a command to UtilInv, which fills in the
    ''' missing payment situations. The Finally block closes the connection even if the utility
    ''' throws.
    ''' </summary>
    Private Sub AdaugareSituatiiPlataLipsaPentruDeconturi(ByVal DenumireDB As String)
        Dim _cnSrc As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString(DenumireDB))
        _cnSrc.Open()
        Try

        Dim _cmSrc As SqlCommand = New SqlCommand("", _cnSrc)
        ' The command gets the same number of seconds as its connection's ConnectionTimeout.
        _cmSrc.CommandTimeout = _cnSrc.ConnectionTimeout

        GarneTo.Utilitare.UtilInv.AdaugareSituatiiPlataLipsaPentruDeconturi(_cmSrc)
        Finally
            _cnSrc.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Counts the Structura rows whose codParinte is -666. getIntegerValue converts the scalar
    ''' result to an Integer.
    ''' </summary>
    Private Function getNrStructuriMinus666(ByVal DenumireDB As String) As Integer
        Dim SqlConnection As SqlConnection = New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 100))
        Dim rezultat As Integer
        Dim scalarString As String = "SELECT COUNT(codStructura) FROM Structura WHERE codParinte=-666 "
        rezultat = GarneTo.Utilitare.Optim.getIntegerValue(GarneTo.Utilitare.utilDB.executeScalar(scalarString, SqlConnection))
        getNrStructuriMinus666 = rezultat
    End Function

    ''' <summary>
    ''' Same count as getNrStructuriMinus666, but for codParinte -10000.
    ''' </summary>
    Private Function getNrStructuriMinus10000(ByVal DenumireDB As String) As Integer
        Dim SqlConnection As SqlConnection = New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 100))
        Dim rezultat As Integer
        Dim scalarString As String = "SELECT COUNT(codStructura) FROM Structura WHERE codParinte=-10000 "
        rezultat = GarneTo.Utilitare.Optim.getIntegerValue(GarneTo.Utilitare.utilDB.executeScalar(scalarString, SqlConnection))
        getNrStructuriMinus10000 = rezultat
    End Function

    ''' <summary>
    ''' Asks for confirmation first. Answering No skips stergereDefinitivaDinBaza.
    ''' </summary>
    Private Sub stergGunoaie(ByVal DenumireDB As String)
        If MessageBox.Show("Doriti curatarea bazei de date de gunoaie ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        stergereDefinitivaDinBaza(DenumireDB)
    End Sub

    ''' <summary>
    ''' Calls the five removal helpers in order and keeps the count each one returns. The counters
    ''' with S2 in their names stay 0, so every line of the summary shows the first count alone.
    ''' </summary>
    Private Sub stergereDefinitivaDinBaza(ByVal DenumireDB As String)
        Dim NrAlteStructuriSterse As Integer = stergereAlteStructuri(DenumireDB)
        Dim NrAlteStructuriS2terse As Integer = 0
        Dim nrDevizeSterse10k As Integer = stergereDevize666(DenumireDB)
        Dim nrDevizeS2terse10k As Integer = 0
        Dim nrObiectiveSterse10k As Integer = stergereObiecte666(DenumireDB)
        Dim nrObiectiveS2terse10k As Integer = 0
        Dim nrInvSterse10k As Integer = stergereInvestitii666_local(DenumireDB)
        Dim nrInvS2Sterse10k As Integer = 0
        Dim nrColSterse10k As Integer = stergereColectii666_local(DenumireDB)
        Dim nrColS2terse10k As Integer = 0
        ' The summary appears only when at least one of the collection, investment, object or
        ' deviz counts is above zero. Other structures alone, for example 5 with the rest 0, show
        ' no message.
        If (nrColSterse10k > 0 OrElse nrInvSterse10k > 0 OrElse nrObiectiveSterse10k > 0 OrElse nrDevizeSterse10k > 0 OrElse nrColS2terse10k > 0 OrElse nrInvS2Sterse10k > 0 OrElse nrObiectiveS2terse10k > 0 OrElse nrDevizeS2terse10k > 0) Then
            Dim sir As String = ""
            sir = "Au fost indepartate urmatoarele tipuri de structuri <sterse>:"
            sir = sir & vbCrLf & "-colectii <sterse>: " & (CStr(nrColSterse10k + nrColS2terse10k))
            sir = sir & vbCrLf & "-investitii <sterse>: " & (CStr(nrInvSterse10k + nrInvS2Sterse10k))
            sir = sir & vbCrLf & "-obiecte <sterse>: " & (CStr(nrObiectiveSterse10k + nrObiectiveS2terse10k))
            sir = sir & vbCrLf & "-devize <sterse>: " & (CStr(nrDevizeSterse10k + nrDevizeS2terse10k))
            sir = sir & vbCrLf & "-alte structuri <sterse>: " & (CStr(NrAlteStructuriSterse + NrAlteStructuriS2terse))
            Dim mesaj As String = sir
            MessageBox.Show(mesaj, "Informare", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Removes, one transaction per row, each Structura row with codParinte -666 and Nivel below
    ''' 100, together with the rows that hang under it up to four levels deep. It returns how many
    ''' such rows were loaded, so a row whose transaction rolled back is still counted.
    ''' </summary>
    Private Function stergereColectii666_local(ByVal DenumireDB As String) As Integer
        Dim ScCol As SqlConnection = New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 200))
        Dim CodStructura As Long
        Dim strSel As String = "SELECT codStructura,codParinte FROM Structura WHERE codParinte=-666 AND Nivel<" & (100)
        Dim dtColectii10k As DataTable = New DataTable("Structura")
        Dim daColectii10k As SqlDataAdapter = New SqlDataAdapter(strSel, ScCol)
        daColectii10k.Fill(dtColectii10k)

        Dim nrInreg As Long
        For Each drr As DataRow In dtColectii10k.Rows

            CodStructura = CType(drr("codStructura"), Long)

            ' The connection is opened for each row and closed in Finally, so the next row's Open
            ' starts from a closed connection.
            ScCol.Open()
            Dim tr As SqlTransaction = ScCol.BeginTransaction()
            Try

                Dim scalarString As String

                ' Deletes the Resursa rows of Deviz records whose structure is three levels under
                ' the row. For example, with the row's code 7, the chain is S2.codParinte = 7, S1
                ' under S2, and the deviz structure S under S1.
                scalarString = "DELETE FROM R " & vbCrLf & _
                                "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                                "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                                "                   Structura AS S  ON D.codStructura = S.codStructura INNER JOIN" & vbCrLf & _
                                "                   Structura AS S1 ON S.codParinte = S1.codStructura INNER JOIN" & vbCrLf & _
                                "                   Structura AS S2 ON S1.codParinte = S2.codStructura " & vbCrLf & _
                                "WHERE     (S2.codParinte = " & CodStructura & ")"

                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                ' Same idea for ResursaDecont: Decont records sit on structures four levels down
                ' (SI, SO, SD, SSP) and are reached through Link_Decont_Deviz.
                scalarString = "DELETE FROM R " & vbCrLf & _
                                "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                                "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                                "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                                "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                                "                   Structura AS SD  ON SSP.codParinte = SD.codStructura INNER JOIN" & vbCrLf & _
                                "                   Structura AS SO ON SD.codParinte = SO.codStructura INNER JOIN" & vbCrLf & _
                                "                   Structura AS SI ON SO.codParinte = SI.codStructura " & vbCrLf & _
                                "WHERE     (SI.codParinte = " & CodStructura & ")"

                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                ' Link rows pointing at structures two levels down, DG under SI, are removed
                ' before those structures disappear.
                scalarString = " DELETE FROM L " & vbCrLf & _
                " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                "      Structura AS DG  ON  L.codStructura=DG.codStructura INNER JOIN" & vbCrLf & _
                "      Structura AS SI  ON DG.codParinte = SI.codStructura " & vbCrLf & _
                " WHERE SI.codParinte=" & CodStructura

                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                ' Link_DosarRaportare_Structura rows are found through DosarRaportare records
                ' whose structure DR is two levels down.
                scalarString = " DELETE FROM L " & vbCrLf & _
                " FROM Link_DosarRaportare_Structura AS L INNER JOIN" & vbCrLf & _
                "      DosarRaportare AS S ON L.codDosarRaportare=S.codDosarRaportare INNER JOIN " & vbCrLf & _
                "      Structura AS DR     ON S.codStructura=DR.codStructura INNER JOIN" & vbCrLf & _
                "      Structura AS SI     ON DR.codParinte=SI.codStructura" & vbCrLf & _
                " WHERE SI.codParinte=" & CodStructura

                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                ' The structure levels are removed from the bottom up: four levels below, then
                ' three levels below, then two levels below, then the direct children together
                ' with the collection itself.
                scalarString = "DELETE FROM S " & vbCrLf & _
                                "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                                "             Structura AS S1 ON S.codParinte = S1.codStructura  INNER JOIN" & vbCrLf & _
                                "             Structura AS S2 ON S1.codParinte = S2.codStructura  INNER JOIN" & vbCrLf & _
                                "             Structura AS S3 ON S2.codParinte = S3.codStructura" & vbCrLf & _
                                "WHERE     (S3.codParinte = " & CodStructura & ")"

                ' Each level is found by joining up to the row through its parents. Deleting a
                ' parent level first would break the join chain, and the rows under it could no
                ' longer be reached.
                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)
                scalarString = "DELETE FROM S " & vbCrLf & _
                                "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                                "             Structura AS S1 ON S.codParinte = S1.codStructura  INNER JOIN" & vbCrLf & _
                                "             Structura AS S2 ON S1.codParinte = S2.codStructura" & vbCrLf & _
                                "WHERE     (S2.codParinte = " & CodStructura & ")"

                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                scalarString = "DELETE FROM S " & vbCrLf & _
                                "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                                "             Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                                "WHERE     (S1.codParinte = " & CodStructura & ")"
                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                ' The last delete takes the direct children and the row itself in one statement.
                scalarString = "DELETE FROM Structura WHERE codParinte=" & CodStructura & " OR codStructura=" & CodStructura
                nrInreg = GarneTo.Utilitare.utilDB.executeNonQuery(scalarString, ScCol, tr)

                ' The commit happens only after all nine deletes succeed, so each row is removed
                ' either completely or not at all.
                tr.Commit()
                ScCol.Close()
            Catch ex As Exception
                Try
                    ' A failure in Rollback itself is ignored, so the message below shows the
                    ' error that first caused the failure. The loop then moves on to the next row.
                    tr.Rollback()
                Catch ex1 As Exception
                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    ScCol.Close()
                Catch
                End Try
            End Try
        Next

        ' The result is the number of rows the SELECT loaded. nrInreg, which holds the
        ' affected-row counts, is never returned.
        stergereColectii666_local = dtColectii10k.Rows.Count
    End Function

#End Region

End Class
