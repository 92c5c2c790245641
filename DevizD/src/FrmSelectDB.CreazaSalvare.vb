' Manages the database list of a form: it checks where each database's files sit, imports WinDoc
' databases, makes numbered backups and detaches databases. ValidareBazeDeDate splits each row's
' MDF path into folder fields and builds the FolderValid expression from them. The
' SetLabelFolderBazeDate_Text setter and ActivareDezactivareOperatiiFisiere turn the file commands
' on or off. The import runs on bgwImportWDD: the click handler builds the importer and the
' progress table, DoWork runs it, ProgressChanged updates the grid, and RunWorkerCompleted reports
' the result and reloads the list. CreazaSalvare, getFisiereSalvari, getDenumireSalvare and
' getNumarSalvare share the archive naming scheme S<number>-yyyy.MM.dd.ismdf. Option Compare Text
' makes the = and Select Case string comparisons in this file case-insensitive.
Option Compare Text

Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form


#Region "Drepturi"

    ''' <summary>
    '''  Verifica baza de date si metoda de stocare fisiere in functie de campul Salvare
    ''' </summary>
    Private Sub ValidareBazeDeDate(ByVal ServerName As String, ByVal createShare As Boolean, ByVal ValoareCampSalvare As Boolean)

        Dim serverNo As String
        Dim serverCompleto As String
        ' Keeps only the machine part of an instance name or of a name with a port: "PC1\SQLEXPRESS"
        ' or "PC1,14511" gives "PC1", which is then compared with this computer's name.
        serverNo = ServerName.Split(CType("\", Char), ","c)(0)
        serverCompleto = "" 'pentru ca join-ul in dataset o sa adauge oricum '\'

        ' Only rows whose Salvare flag equals ValoareCampSalvare get their folder fields rebuilt.
        ' Boolean.ToString yields True or False, which the DataTable filter accepts as a literal.
        Dim drBD As dsFileManagementNew.BazeDateRow

        Dim CampuriCale As String()
        For Each drBD In _dsFM.BazeDate.Select("Salvare=" & ValoareCampSalvare.ToString)
            ' convert location to vs join fields
            Dim CaleFisierMdf As String = drBD.LocatieFisierMDF
            ' Worked example: "C:\GarneTo-Date\SQLServer\Db1\Db1.mdf" splits into five parts. The
            ' code then gives NumeBazaFisier "Db1", NumeBazaFolder "Db1", NumeFolderSQLServer
            ' "SQLServer", NumeFolderGarnetoDate "GarneTo-Date" and CaleFolderDB "C:\".
            CampuriCale = CaleFisierMdf.Split(CType("\", Char))
            drBD.NumeBazaFisier = CampuriCale(CampuriCale.Length - 1)
            ' Removes everything from the last dot onward, so "Db1.mdf" becomes "Db1".
            drBD.NumeBazaFisier = drBD.NumeBazaFisier.Substring(0, drBD.NumeBazaFisier.LastIndexOf("."c))

            ' A path with fewer than five parts cannot hold the
            ' drive\GarneTo-Date\SQLServer\Db\file layout. Its folder fields are cleared, so the
            ' FolderValid expression built below evaluates false for it.
            If CampuriCale.Length < 5 Then
                drBD.NumeBazaFolder = ""
                drBD.NumeFolderSQLServer = ""
                drBD.NumeFolderGarnetoDate = ""
                drBD.CaleFolderDB = ""
                Continue For
            End If
            drBD.NumeBazaFolder = CampuriCale(CampuriCale.Length - 2)
            drBD.NumeFolderSQLServer = CampuriCale(CampuriCale.Length - 3)
            drBD.NumeFolderGarnetoDate = CampuriCale(CampuriCale.Length - 4)
            ' Joins every part before the GarneTo-Date folder and adds a trailing backslash. A
            ' deeper path such as "D:\Data\GarneTo-Date\..." gives "D:\Data\".
            drBD.CaleFolderDB = ConcateneazaStringuri(CampuriCale, 0, CampuriCale.Length - 5, "\") & "\"
            ' For a remote server, a drive-root folder (one backslash, as in "C:\") is replaced by
            ' the server's UNC root, for example "\\PC1\". Deeper folders contain more than one
            ' backslash and are kept as they are.
            If My.Computer.Name.Trim.ToLower <> serverNo.Trim.ToLower AndAlso drBD.CaleFolderDB.IndexOf("\"c) = drBD.CaleFolderDB.LastIndexOf("\"c) Then
                drBD.CaleFolderDB = "\\" & serverNo.Trim & "\"
            End If
        Next
        ' For a local server the folder is resolved through clsFormatareCombo; for a remote one
        ' the \\server\GarneTo-Date share is probed directly.
        If My.Computer.Name.Trim.ToLower = serverNo.Trim.ToLower Then
            GarneTo.FormatareControale.clsFormatareCombo.SetFolderBazeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, createShare)
            SetLabelFolderBazeDate_Text = GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo)
            GarneTo.FormatareControale.clsFormatareCombo.SetFolderBazeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, createShare)
        Else
            ' s-ar putea sa nu functioneze gettext pe un pc in retea
            Dim locFolderBazeDate As String = "\\" & serverNo.Trim & "\GarneTo-Date"
            ' Exists also returns False when the share is present but cannot be reached. In both
            ' cases the label setter receives "", which marks the folder invalid.
            If System.IO.Directory.Exists(locFolderBazeDate) = True Then
                SetLabelFolderBazeDate_Text = locFolderBazeDate
                'modificare pt ca daca se pastreaza aceleasi baze pe un alt laptop sa ramana pe ele
                GarneTo.FormatareControale.clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = "\\" & serverNo.Trim & "\"
                GarneTo.FormatareControale.clsFormatareCombo.createSubDirectories("\\" & serverNo.Trim & "\", createShare)
            Else
                SetLabelFolderBazeDate_Text = ""
            End If
        End If

        ' A row counts as valid only when its folders are exactly GarneTo-Date and SQLServer, its
        ' parent path equals the current parent folder, and both the database folder and the file
        ' name equal Denumire. With parent "C:\", the Db1 example above is valid.
        _dsFM.BazeDate.FolderValidColumn.Expression = "NumeFolderGarnetoDate='GarneTo-Date' AND NumeFolderSQLServer='SQLServer' AND CaleFolderDB='" & GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "' AND NumeBazaFolder=Denumire AND NumeBazaFisier=Denumire"
    End Sub

    ''' <summary>
    '''  Functie in lucru - Initial a fost conceputa pentru a putea obtine folderul partajat indiferent de denumirea acestuia
    ''' </summary>
    ''' <param name="Computername">Numele calculatorului pe care se tine folderul "GarneTo-Date" </param>
    ''' <returns>returneza locatia retea a folderului "GarneTo-Date" format "\\Numecalculator\GarneTo-Date" sau "" in caz ca nu s-a gasit share-ul</returns>
    Private Function getShareNameNetworkLocation_Nefunctional(ByVal Computername As String) As String
        ' Lists the Win32_Share instances of the given machine through WMI. It returns the
        ' Description of the share named GarneTo-Date and shows three message boxes for it. It
        ' returns "" when no such share exists, and also after any error has been reported.
        getShareNameNetworkLocation_Nefunctional = ""
        Try
            Dim wmiPath As String = "\\" & Computername & "\root\cimv2"
            Dim wmiNS As New System.Management.ManagementClass(wmiPath, "Win32_Share", Nothing)
            Dim wmiCol As System.Management.ManagementObjectCollection = wmiNS.GetInstances
            Dim wmiObj As System.Management.ManagementObject
            For Each wmiObj In wmiCol
                If wmiObj("Name").ToString = "GarneTo-Date" Then
                    getShareNameNetworkLocation_Nefunctional = wmiObj("Description").ToString

                    MessageBox.Show(wmiObj("Description").ToString)
                    MessageBox.Show(wmiObj("Name").ToString)
                    MessageBox.Show(wmiObj("Path").ToString)
                End If
            Next
        Catch ex As Exception
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare!", "Eroare!", ex)
        End Try
    End Function

    ''' <summary>
    ''' Set the location and validity of Date Folder
    ''' </summary>
    Private WriteOnly Property SetLabelFolderBazeDate_Text() As String
        Set(ByVal Value As String)
            ' An empty value clears the stored registry location, marks the folder invalid and
            ' clears _locatieGarneToDate. The other branch stores the displayed location in
            ' _locatieGarneToDate.
            If Value = "" Then
                GarneTo.FormatareControale.clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = ""
                lblFolderBazeDate.Text = "Locatie fisiere:   Locatie nespecificata sau inaccesibila"
                _FolderDBValid = False
                ActivareDezactivareOperatiiFisiere(False, False)
                _locatieGarneToDate = String.Empty
            Else
                'momentan in versiunea laptop nu se tine folderul GarneTo-Date
                Dim LocatieDBRol As String = Value & IIf(Value.StartsWith("\\") = True, "", "GarneTo-Date").ToString
                lblFolderBazeDate.Text = "Locatie fisiere:   " & LocatieDBRol
                _FolderDBValid = True
                ' Both branches pass False, False, so the per-database commands stay off. Only the
                ' three items that follow _FolderDBValid change here.
                ActivareDezactivareOperatiiFisiere(False, False)
                _locatieGarneToDate = LocatieDBRol
            End If
        End Set
    End Property

    ''' <summary>
    ''' The new-database, example-database and search items follow the _FolderDBValid field, not a
    ''' parameter. FolderValid drives detach, rename, description and save. Salvare turns restore on
    ''' and the automatic-backup service configuration off.
    ''' </summary>
    Private Sub ActivareDezactivareOperatiiFisiere(ByVal FolderValid As Boolean, ByVal Salvare As Boolean)
        BazaNouaToolStripMenuItem.Enabled = _FolderDBValid
        BazaExempluToolStripMenuItem.Enabled = _FolderDBValid
        tsmiCautare.Enabled = _FolderDBValid
        tsbDezatasare.Enabled = FolderValid
        tsmiDetasare.Enabled = FolderValid
        tsbRedenumire.Enabled = FolderValid
        tsmiRedenumire.Enabled = FolderValid
        tsbDescriere.Enabled = FolderValid
        tsmiDescriere.Enabled = FolderValid
        tsbtnSalvare.Enabled = FolderValid
        tsmiSalvare.Enabled = FolderValid
        tsbtnRestaurare.Enabled = Salvare
        tsmiRestaurare.Enabled = Salvare
        tsbtnConfigurareSalvareAutomataServiciu.Enabled = Not (Salvare)
    End Sub

    Private Function ConcateneazaStringuri(ByRef ArraySir() As String, ByVal indexStart As Integer, ByVal indexSfarsit As Integer, ByVal StringInterConcatenari As String) As String
        Dim rezultat As String = ""
        ' Each element is added with the separator in front, and the first separator is then
        ' stripped. For {"C:","D","E"} with 0 to 1 and "\", the result goes from "\C:\D" to
        ' "C:\D".
        If indexStart <> indexSfarsit Then
            ' Math.Sign gives a step of -1 when indexSfarsit is below indexStart, so the range is
            ' then walked backwards. Both ends are inclusive.
            For index As Integer = indexStart To indexSfarsit Step Math.Sign(indexSfarsit - indexStart)
                rezultat &= StringInterConcatenari & ArraySir(index)
            Next
            rezultat = rezultat.Substring(StringInterConcatenari.Length)
        Else
            ' Equal indexes return that single element with no separator; the zero step above
            ' could not be used here.
            rezultat = ArraySir(indexStart)
        End If
        Return rezultat
    End Function


#End Region

#Region "ImportDinWinDoc"

    Private Sub tsmiImportDinWinDocmdb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImportDinWinDocmdb.Click
        Dim initialDirectoryOfned As String = GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "Cale_Baze_de_Date_WinDoc").ToString()
        ' A registry read that finds no key or no value falls back to the C:\ root as the dialog's
        ' start folder.
        Select Case initialDirectoryOfned
            Case GarneTo.FormatareControale.clsFormatareCheckBox.noRegistryString, GarneTo.FormatareControale.clsFormatareCheckBox.noValueString
                initialDirectoryOfned = "C:\"
            Case Else
        End Select

        ofd.InitialDirectory = initialDirectoryOfned
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim locatieFisierBDWinDoc As String = ofd.FileName
            Dim outData As Boolean = True
            ' The imported database files go under the current parent folder. Example: "C:\" gives
            ' "C:\GarneTo-Date\SQLServer".
            Dim caleServerFolderSQLServer As String = "" & GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\SQLServer"
            Dim ImportBazaDate As New clsImportToSQLServer(locatieFisierBDWinDoc, False, bgwImportWDD, caleServerFolderSQLServer, outData)
            ' The import goes ahead only if outData is still True after the importer has been
            ' constructed.
            If Not outData Then
                Exit Sub
            End If

            ' The progress table is built fresh with one row, the only row ProgressChanged reads
            ' and updates. ActivareFereastra is set back to True in RunWorkerCompleted.
            _dtProgress = New GarneTo.DataSourceComponents.DSDate.ProgressBarSourceDataTable
            ActivareFereastra = False
            pnlImportWinDoc.Enabled = True
            pnlImportWinDoc.Visible = True
            _dtProgress.AddProgressBarSourceRow(0, 20, "Procent realizat:", 150, 0, 0, 100, "Green", "Silver")
            InitializareGridImportwinDoc()
            MultiProgressBar1.dataSource = _dtProgress
            ' The importer is the worker's argument, so DoWork runs uploadToSQLServer off the UI
            ' thread.
            bgwImportWDD.RunWorkerAsync(ImportBazaDate)
        End If
    End Sub

    Private Sub bgwImportWDD_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwImportWDD.DoWork
        ' The value returned here becomes e.Result, and RunWorkerCompleted picks the user message
        ' by its type.
        e.Result = DirectCast(e.Argument, clsImportToSQLServer).uploadToSQLServer()
    End Sub

    Private Sub bgwImportWDD_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwImportWDD.ProgressChanged
        Dim cptmpbar As GarneTo.Utilitare.clsPasteStructura.clsMultiProgressBarValue
        cptmpbar = CType(e.UserState, GarneTo.Utilitare.clsPasteStructura.clsMultiProgressBarValue)

        ' coloana either marks a step boundary or names the progress-row column to update; index
        ' selects the grid row of the current import step.
        Select Case cptmpbar.coloana
            Case "SfarsitSubProces"
                'Adaugare functionare progress bar
                dgvImportWinDoc.Rows(cptmpbar.index).Cells.Item(dgc_ColPasImport_Valoare.Name).Value = "100 %"
                dgvImportWinDoc.Rows(cptmpbar.index).Selected = False
            Case "InceputSubProces"
                dgvImportWinDoc.Rows(cptmpbar.index).Selected = True
            Case Else
                ' Any other coloana value is written into the progress row as a column name, and
                ' the percentage is then recomputed. Example: minimum 0, maximum 200, current 50
                ' gives a label of "25.00" and a cell of "25 %".
                Dim drPb As GarneTo.DataSourceComponents.DSDate.ProgressBarSourceRow = CType(_dtProgress.Select()(0), GarneTo.DataSourceComponents.DSDate.ProgressBarSourceRow)
                drPb(cptmpbar.coloana) = cptmpbar.valoare

                Dim pd As Decimal = ((CDec(drPb.ValoareActuala) - CDec(drPb.ValoareMinima)) / (CDec(drPb.ValoareMaxima) - CDec(drPb.ValoareMinima))) * 100
                drPb.Label = "Procent realizat: " & Format(pd, "#0.00")
                MultiProgressBar1.Refresh()
                dgvImportWinDoc.Rows(cptmpbar.index).Cells.Item(dgc_ColPasImport_Valoare.Name).Value = Format(pd, "#0") & " %"
        End Select
        dgvImportWinDoc.Refresh()
    End Sub

    Private Sub bgwImportWDD_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwImportWDD.RunWorkerCompleted
        ' A tipRaportareProgres result means the user stopped the transfer. A rezultatimport
        ' result carries the error text and the inner exception. When the result is Nothing, no
        ' message is shown.
        If Not e.Result Is Nothing Then
            If TypeOf e.Result Is clsImportToSQLServer.tipRaportareProgres Then
                MessageBox.Show("Transferul a fost oprit la cerere", "Transfer oprit", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf TypeOf e.Result Is clsImportToSQLServer.rezultatimport Then
                With CType(e.Result, clsImportToSQLServer.rezultatimport)
                    GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare Import...", _
                                                                   "Importul nu a putut fi efecutat cu succes." & vbNewLine & _
                                                                   "Daca eroarea persista contactati serviciul tehnic GarneTo!", _
                                                                   New Exception(.TextRezultat, .Exceptie))
                End With
            End If
        End If
        ActivareFereastra = True
        pnlImportWinDoc.Enabled = False
        pnlImportWinDoc.Visible = False
        Dim myServerConnection As System.Data.SqlClient.SqlConnection
        MultiProgressBar1.dataSource = Nothing

        ' The connection is never opened; it only supplies the connection string for reloading the
        ' database list.
        myServerConnection = New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString(GarneTo.Utilitare.utilDB.caleServer(False), 60))
        fillDBFromServer(myServerConnection.ConnectionString, False)
    End Sub

#End Region

#Region "Salvare"

    ''' <summary>
    ''' This limit is used both by the prompt in CreazaSalvare and by the trimming in
    ''' stergeSalvariVechi. It counts .ismdf archives and .isbak files together.
    ''' </summary>
    Private ReadOnly Property NumarMaximSalvariPermisePerDB() As Integer
        Get
            Return 5
        End Get
    End Property

    ''' <summary>
    ''' Handles both the save button and the tsmiDetasare menu item. It runs only for a selected row
    ''' that passes the FolderValid expression.
    ''' </summary>
    Private Sub tsbtnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvare.Click, tsmiDetasare.Click
        If dgvDB.CurrentRow Is Nothing Then
            MessageBox.Show("Pozitionati-va pe o baza de date pentru a putea efectua salvarea")
            Exit Sub
        End If

        Dim linieBD As dsFileManagementNew.BazeDateRow
        linieBD = CType(CType(dgvDB.CurrentRow.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
        If linieBD.FolderValid = False Then
            MessageBox.Show("Baza de date curenta nu corespunde cu formatul standard de baze de date garneto. Salvarea nu se poate efectua")
            Exit Sub
        End If

        Dim numeBD As String = linieBD.Denumire.ToString()
        Dim caleServer As String = GarneTo.FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\SQLServer"
        Dim myConnection As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(numeBD))

        ' Open runs before the Try, so if it fails, neither the close nor the list reload in
        ' Finally is reached.
        myConnection.Open()
        Try
            Dim com As New SqlClient.SqlCommand("", myConnection)
            ' Allows 300 seconds for the backup command, instead of the default 30.
            com.CommandTimeout = 300
            ' Example: parent "C:\" and database Db1 give "C:\GarneTo-Date\SQLServer\Db1\Db1".
            Dim locatieDestinatie As String = caleServer & "\" & numeBD & "\" & numeBD
            GarneTo.ConstanteBackupAutomat.UtilConstanteBackupAutomat.ExecutareBackupBazaDate_V1(com, locatieDestinatie, Now)
        Finally
            myConnection.Close()
            fillDBFromServer(GarneTo.Utilitare.utilDB.serverConnectionString("", 60), False)
        End Try
    End Sub

    Private Sub CreazaSalvare(ByVal linieDB As dsFileManagementNew.BazeDateRow, ByVal stergereSalvariVechi As Boolean)
        Dim myServerConnection As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString(GarneTo.Utilitare.utilDB.caleServer(False), 60))
        ' AUTO_CLOSE ON lets the server close the database files once no connection uses them.
        ' Clearing every pool drops this application's idle connections, so the .mdf and .ldf
        ' files can be copied. Each bracket in the name is doubled so the name stays inside the
        ' quoted identifier.
        Dim comandaSQLServer As String = "ALTER DATABASE [" & linieDB.Denumire.Replace("]", "]]") & "] SET AUTO_CLOSE ON"
        GarneTo.Utilitare.utilDB.executeNonQuery(comandaSQLServer, myServerConnection)
        SqlClient.SqlConnection.ClearAllPools()

        Dim caleFisierArhiva As String
        Dim caleFolderSalvareTemporara As String
        Dim taskDir As System.IO.DirectoryInfo

        ' Example: CaleFolderDB "C:\" with the standard folders and the Db1 database gives
        ' "C:\GarneTo-Date\SQLServer\Db1".
        Dim locatieFolderBazeDate As String = linieDB.CaleFolderDB & linieDB.NumeFolderGarnetoDate & "\" & linieDB.NumeFolderSQLServer & "\" & linieDB.NumeBazaFolder

        Dim listaFisiereSalvari As List(Of String) = getFisiereSalvari(locatieFolderBazeDate)
        ' The prompt appears once five or more files already exist. Declining switches AUTO_CLOSE
        ' back off before leaving, as the Finally block below does on the other path.
        If (listaFisiereSalvari.Count >= NumarMaximSalvariPermisePerDB) Then
            If (MessageBox.Show("Aplicatia permite doar " & CStr(NumarMaximSalvariPermisePerDB) & " salvari pentru fiecare baza de date." & vbNewLine & _
                        "Daca alegeti sa creati o salvare cele mai vechi salvari vor fi sterse!" & vbNewLine & _
                        "Continuati?", "Mai multe salvari", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes) Then
                comandaSQLServer = "ALTER DATABASE [" & linieDB.Denumire.Replace("]", "]]") & "] SET AUTO_CLOSE OFF"
                GarneTo.Utilitare.utilDB.executeNonQuery(comandaSQLServer, myServerConnection)
                Exit Sub
            End If
        End If

        caleFolderSalvareTemporara = locatieFolderBazeDate & "\TempSalvare"
        Dim index As Integer = 0
        ' Picks the first TempSalvareN folder that does not yet exist, starting from 1. If
        ' TempSalvare1 exists, TempSalvare2 is created.
        Do
            index += 1
        Loop While (System.IO.Directory.Exists(caleFolderSalvareTemporara & index.ToString))
        caleFolderSalvareTemporara &= index.ToString
        taskDir = System.IO.Directory.CreateDirectory(caleFolderSalvareTemporara)

        Dim splash As New GarneTo.Utilitare.SplashScreen2("Creare Salvare. Va rugam asteptati sa se incheie procesul de salvare.")
        splash.Show()
        Try
            Dim caleFisierBazaDate As String = locatieFolderBazeDate & "\" & linieDB.NumeBazaFolder
            ' The new name comes from the archives already present, so it is fixed before the new
            ' archive is written.
            Dim denumireSalvare As String = getDenumireSalvare(locatieFolderBazeDate)
            Dim caleDestinatieFisiereSalvare As String = caleFolderSalvareTemporara & "\" & denumireSalvare

            ' Each failed copy adds two to index and waits one second before retrying. A
            ' successful copy sets index to 10000, which ends the loop and skips the last attempt
            ' below.
            Do
                index += 1
                Try
                    System.IO.File.Copy(caleFisierBazaDate & ".mdf", caleDestinatieFisiereSalvare & ".mdf", True)
                    System.IO.File.Copy(caleFisierBazaDate & "_log.ldf", caleDestinatieFisiereSalvare & "_log.ldf", True)
                    index = 10000 ' forteaza iesirea din bucla
                Catch ex As Exception
                    index += 1
                    Threading.Thread.Sleep(1000)
                End Try
            Loop While index <= 60 'iese din bucla dupa aproximativ 1 minut
            ' When the counter stops exactly at 61, one more copy is tried outside the inner Try,
            ' so its exception reaches the outer handler.
            If index = 61 Then
                System.IO.File.Copy(caleFisierBazaDate & ".mdf", caleDestinatieFisiereSalvare & ".mdf", True)
                System.IO.File.Copy(caleFisierBazaDate & "_log.ldf", caleDestinatieFisiereSalvare & "_log.ldf", True)
            End If
            Dim listaCaleFisiere As New List(Of String)
            listaCaleFisiere.Add(caleDestinatieFisiereSalvare & ".mdf")
            listaCaleFisiere.Add(caleDestinatieFisiereSalvare & "_log.ldf")
            ' The archive is written into the database folder itself, with a name that matches the
            ' pattern getFisiereSalvari searches for.
            caleFisierArhiva = locatieFolderBazeDate & "\" & denumireSalvare & ".ismdf"
            arhivareFisiere(listaCaleFisiere, caleFisierArhiva, linieDB.Descriere)
            ' Trimming runs after the new archive exists, so at most five backup files remain
            ' afterwards.
            If stergereSalvariVechi Then
                stergeSalvariVechi(locatieFolderBazeDate)
            End If
        Catch ex As Exception
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare salvare!", _
                                                           "Salvarea nu a putut fi efectuata. " & vbNewLine & _
                                                           "Verificati sa nu mai fie conectat alt calculator din retea la aceasta baza de date." & vbNewLine & _
                                                           "Reporniti aplicatia si efectuati din nou salvarea bazei de date..." & vbNewLine & _
                                                           "Daca eroarea persista contactati serviciul tehnic GarneTo. ", _
                                                           ex)
        Finally
            splash.Close()
            Try
                ' Deletes the temporary copies recursively. A failure here is ignored so that
                ' AUTO_CLOSE is still switched off and the list reloaded.
                taskDir.Delete(True)
            Catch ex As Exception

            End Try
            comandaSQLServer = "ALTER DATABASE [" & linieDB.Denumire.Replace("]", "]]") & "] SET AUTO_CLOSE OFF"
            GarneTo.Utilitare.utilDB.executeNonQuery(comandaSQLServer, myServerConnection)
            fillDBFromServer(GarneTo.Utilitare.utilDB.serverConnectionString("", 60), False)
        End Try
    End Sub

    Private Sub stergeSalvariVechi(ByVal locatieFolderBazeDate As String)
        Dim listaFisiereSalvari As List(Of String) = getFisiereSalvari(locatieFolderBazeDate)
        ' The list is sorted by backup number, so the first entry is always deleted and the folder
        ' is read again after each delete. Example: S1 to S6 leaves S2 to S6.
        Do While (listaFisiereSalvari.Count > NumarMaximSalvariPermisePerDB)
            Dim fisierSalvare As String = listaFisiereSalvari(0)
            System.IO.File.Delete(locatieFolderBazeDate & "\" & fisierSalvare)
            listaFisiereSalvari = getFisiereSalvari(locatieFolderBazeDate)
        Loop

    End Sub

    Private Function getDenumireSalvare(ByVal locatieFolderBazeDate As String) As String
        ' The new name is the highest existing number plus one, followed by today's date as
        ' yyyy.MM.dd. With S1 and S3 present, the name starts with "S4-".
        Dim denumireSalvare As String = "S"
        Dim numarSalvare As Integer = 0
        For Each s As String In getFisiereSalvari(locatieFolderBazeDate)
            Dim nrSalvare As Integer = getNumarSalvare(s)
            If nrSalvare > numarSalvare Then
                numarSalvare = nrSalvare
            End If
        Next
        numarSalvare += 1
        denumireSalvare &= numarSalvare & "-"
        denumireSalvare &= Format(Today.Year, "0000") & "." & Format(Today.Month, "00") & "." & Format(Today.Day, "00")

        Return denumireSalvare
    End Function

    Private Function getFisiereSalvari(ByVal locatieFolderBazeDate As String) As List(Of String)
        Dim listaSalvari As New List(Of String)
        ' A temporary BazeDate table is used only so that Select can sort the file names by its
        ' Pozitie column.
        Dim dtsalvari As New dsFileManagementNew.BazeDateDataTable
        Dim usernameOfServer As String
        usernameOfServer = ""
        ' The user name is filled in only for the ServerWAN application type. A missing
        ' organization registry value is stored as "".
        If GarneTo.FormatareControale.clsDrepturiAplicatie.tipAplicatie = GarneTo.FormatareControale.clsDrepturiAplicatie.tipuriAplicatie.ServerWAN Then
            usernameOfServer = System.Environment.UserName
        End If
        Dim NumeOrganizatia As String = GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString()
        If NumeOrganizatia = GarneTo.FormatareControale.clsFormatareCheckBox.noValueString Then
            NumeOrganizatia = ""
        End If

        Dim numeFisierSalvare, caleFisierSalvare As String
        ' The pattern matches numbered archives such as S3-yyyy.MM.dd.ismdf, and each one is
        ' placed by the number after S.
        For Each caleFisierSalvare In System.IO.Directory.GetFiles(locatieFolderBazeDate, "S*-*.*.*.ismdf")
            ' GetFileName: Mono joins the folder and the name with "/", not "\".
            numeFisierSalvare = IO.Path.GetFileName(caleFisierSalvare)
            dtsalvari.AddBazeDateRow(getNumarSalvare(numeFisierSalvare), numeFisierSalvare, "", 0D, "", "", False, False, "", "", "", "", "", "", "", False, False, "", False, usernameOfServer, NumeOrganizatia)
        Next
        Dim numeFisierArhiva, caleFisierArhiva As String
        ' .isbak files carry no number, so each is given the position 7 and the description of an
        ' asynchronous automatic backup.
        For Each caleFisierArhiva In System.IO.Directory.GetFiles(locatieFolderBazeDate, "*.isbak")
            numeFisierArhiva = IO.Path.GetFileName(caleFisierArhiva)
            dtsalvari.AddBazeDateRow(7D, numeFisierArhiva, "", 0D, "", "Salvare automata asincrona", False, False, "", "", "", "", "", "", "", False, False, "", False, usernameOfServer, NumeOrganizatia)
        Next
        Dim drFolders As System.Data.DataRow()
        drFolders = dtsalvari.Select("", "Pozitie")
        Dim dr As dsFileManagementNew.BazeDateRow
        For Each dr In drFolders
            listaSalvari.Add(dr.Denumire)
        Next
        Return listaSalvari
    End Function

    Private Function getNumarSalvare(ByVal fisier As String) As Integer
        ' Takes the text between the leading S and the first hyphen: "S12-..." gives a start of 1
        ' and a length of 3 - 1 = 2, so the text is "12".
        Return GarneTo.Utilitare.Optim.getIntegerValue(fisier.Substring("S".Length, fisier.IndexOf("-") - ("S".Length)))
    End Function

    ''' <summary>
    ''' Arhivare fisiere cu nivel maxim de compresie
    ''' </summary>
    ''' <param name="CaleFisiere">Lista caile fisierelor care se vor arhiva</param>
    ''' <param name="denumireFisierDestinatie">Denumirea fisierul arhiva format</param>
    ''' <param name="descriere">Textul de descriere care ii va apartine arhivei la arhivare si dezarhivare</param>
    Private Sub arhivareFisiere(ByVal CaleFisiere As List(Of String), ByVal denumireFisierDestinatie As String, ByVal descriere As String)

        ' The archive file is created, or overwritten, at the given path. The outer Finally closes
        ' the zip stream even when a source file fails.
        Dim s As New ICSharpCode.SharpZipLib.Zip.ZipOutputStream(System.IO.File.Create(denumireFisierDestinatie))
        Try
        s.SetLevel(9) ' 0-9, 9 being the highest level of compression
        s.SetComment(descriere) ' text descrierele arhivei

        Dim buffer As Byte()
        Dim entry As ICSharpCode.SharpZipLib.Zip.ZipEntry
        Dim fi As System.IO.FileInfo
        Dim fs As System.IO.FileStream
        Dim sourceBytes As Integer
        For Each CaleFisier As String In CaleFisiere
            ' The entry name starts at the last backslash and includes it, so "...\S3-x.mdf" is
            ' stored as "\S3-x.mdf".
            entry = New ICSharpCode.SharpZipLib.Zip.ZipEntry(CaleFisier.Substring(CaleFisier.LastIndexOf("\")))

            fi = New System.IO.FileInfo(CaleFisier)
            entry.ExternalFileAttributes = fi.Attributes
            ' The entry size and attributes are copied from the source file before its data is
            ' written.
            entry.Size = fi.Length

            fs = System.IO.File.OpenRead(CaleFisier)
            Try
            s.PutNextEntry(entry)
            buffer = New Byte(8192 - 1) {}

            ' Using a fixed size buffer here makes no noticeable difference for output
            ' but keeps a lid on memory usage.
            Do
                ' Streams the file in 8192-byte chunks until Read returns 0.
                sourceBytes = fs.Read(buffer, 0, buffer.Length)
                If sourceBytes > 0 Then
                    s.Write(buffer, 0, sourceBytes)
                End If
            Loop While sourceBytes <> 0
            Finally
                ' Close the files.
                fs.Close()
            End Try
        Next
        Finally
            ' Closing the zip stream writes the end of the archive and closes the underlying file.
            s.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handles both detach controls. Only selected rows whose Salvare flag is False are compacted
    ''' and detached.
    ''' </summary>
    Private Sub tsmiDetasareGarneto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDetasareGarneto.Click, tsbDetasare.Click
        If dgvDB.CurrentRow Is Nothing Then
            MessageBox.Show("Pozitionati-va pe o baza de date pentru a putea efectua salvarea")
            Exit Sub
        End If

        If MessageBox.Show("Aceasta comanda va avea ca efect detasarea bazei/bazelor selectate, facand posibila mutarea in alta locatie. Continuati?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Dim procesOpreste As Process
        Dim serviciuPornit As Boolean = True
        Dim linieBD As dsFileManagementNew.BazeDateRow
        For Each dr As System.Windows.Forms.DataGridViewRow In GarneTo.Utilitare.utilControale.randuriCuSelectie(dgvDB)
            linieBD = CType(CType(dr.DataBoundItem, DataRowView).Row, dsFileManagementNew.BazeDateRow)
            If linieBD.Salvare = False Then
                compactare(linieBD.Denumire)
                ' The backup service is stopped through net at most once, just before the first
                ' qualifying database is detached. If no row qualifies, the service is left alone.
                If serviciuPornit Then
                    procesOpreste = Process.Start("net", "stop """ & "Backup baze de date GarneTo""")
                    procesOpreste.WaitForExit()
                    serviciuPornit = False
                End If

                Try
                    ' The detach goes through a master connection. An error is shown for that
                    ' database only, and the loop continues with the next one.
                    detasareBaza(linieBD.Denumire, True, New System.Data.SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString("master")))
                Catch ex As Exception
                    MessageBox.Show("Eroare la detasarea bazei de date '" & linieBD.Denumire & "'" & vbNewLine & ex.Message, "Detasare '" & linieBD.Denumire & "'", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If
        Next
        ' serviciuPornit is False only if this handler stopped the service, so the service is
        ' restarted only in that case.
        If serviciuPornit = False Then
            procesOpreste = Process.Start("net", "start """ & "Backup baze de date GarneTo""")
            procesOpreste.WaitForExit()
            serviciuPornit = True
        End If

        fillDBFromServer(GarneTo.Utilitare.utilDB.serverConnectionString("", 60), False)
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub


#End Region
End Class
