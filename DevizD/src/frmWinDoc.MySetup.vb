' Runs the form's startup sequence as a chain of checks: licence formatting, active modules, DLL
' versions, a second running instance, the data folder and Crystal Reports. Each check is shown on
' the splash label and progress bar and timed with the frmCronometru calls, and any failure sets
' _closeApp and returns. It then settles the SQL server and database names in the shared utilDB
' state (registry values, theNewFunc, then selectServer as a fallback) before building connection
' strings from them. After that it validates the database, runs the client database update, logs
' the user in, sets the error-report file paths and enables the module menus. The helper region
' probes servers with isALive, attaches database files from the local data folder, or copies a
' template database when a local server has none.
Option Compare Text
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports GarneTo.ErrorReporting
Imports DevizGeneral
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Diverse
Imports GarneTo.Utilitare.FuncUtile
Imports GarneTo.PMClase.clsUtilParteDesen
Imports GarneTo.PMClase.clsProiecteM
Imports GarneTo.PMClase.utils7
Imports System.IO
Imports System.Security.AccessControl
Imports GarneTo.FormatareControale.clsFormatareCombo

Partial Public Class frmWinDoc : Inherits GarneTo.Utilitare.frmWinDocBase

    ''' <summary>
    ''' _mysetupValid is set only at the very end, so every early Exit Sub leaves it untouched and
    ''' sets _closeApp instead. The outer Catch also sets _closeApp, after showing the pas step
    ''' trace together with the exception.
    ''' </summary>
    Private Sub MySetup()

        Try
            Dim param As String = ""
            MultiProgressBar1.Height = 0

            ' Starts the timing; each frmCronometru_timpIntermediar call below records a named
            ' split, and frmCronometru_stopCronometrare("Initializare") closes the measurement
            ' once login and the error-report file locations are set.
            frmCronometru_startCronometrare()


            ' The connection string switch happens before any step below reads server settings or
            ' opens a connection.
            clsSchimbaCnnString.ChangeConnectionString()


            ' ProgressBar is first called with "ini" and a count of 10, then with "up" and indexPB
            ' at each later stage, each time with the stage text that also goes to the splash
            ' label.
            ProgressBar("ini", 10, "Initializarea aplicatiei")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Initializarea aplicatiei ... "
            ' Refresh repaints the splash at once, because the checks that follow run on the same
            ' thread and would otherwise keep the new text from showing.
            splash.Refresh()
            'SPLASH SCREEN
            ProgressBar("up", indexPB, "Initializarea aplicatiei")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Initializarea aplicatiei ... "
            splash.Refresh()
            'SPLASH SCREEN
            ProgressBar("up", indexPB, "Validare licenta")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Validare licenta ... "
            splash.Refresh()
            'SPLASH SCREEN
            If Not vizualizareFormatariComponente() Then
                'asta mai jos e o solutie deloc optimista
                Dim f As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
                f.tryLogout()

                _closeApp = True

                'form close
                Exit Sub
            End If
            frmCronometru_timpIntermediar("ValidareLicentaLaDeschidere")


            ' controleaza daca exista cel putin un modul 
            If Not GarneTo.FormatareControale.clsDrepturiAplicatie.areModuleActive Then
                MessageBox.Show("Nici o aplicatie nu e activa. Reactivati aplicatia pentru a continua")
                _closeApp = True
                Exit Sub
            End If


            ProgressBar("up", indexPB, "Verificare Versiune DLL")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Verificare Versiune DLL ... "
            splash.Refresh()
            'SPLASH SCREEN
            If Not clsConstante.verificareVersiuniDLLDB() Then
                _closeApp = True

                'form close
                Exit Sub
            End If
            frmCronometru_timpIntermediar("Verificare versiuni DLL-uri instalate")


            ProgressBar("up", indexPB, "Verificare ISDP deschisa")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Verificare ISDP deschisa ... "
            splash.Refresh()
            'SPLASH SCREEN
            If verificareWindocOpen() Then

                _closeApp = True

                'form close
                Exit Sub
            End If
            frmCronometru_timpIntermediar("Verificare aplicatie deja deschisa")


            ProgressBar("up", indexPB, "Verificare locatie GarneTo - Date")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Verificare locatie GarneTo - Date ... "
            splash.Refresh()
            'SPLASH SCREEN
            If clsFormatareCombo.validareNumarFolderGarneTo_Date = False Then
                _closeApp = True

                'form close
                Exit Sub
            End If
            frmCronometru_timpIntermediar("Verificare locatii GarneTo-Date")


            ProgressBar("up", indexPB, "Verificare CrystalReports")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Verificare CrystalReports ... "
            splash.Refresh()
            'SPLASH SCREEN
            If verificareCrystalReportsInstalat() = False Then
                _closeApp = True

                'form close
                Exit Sub
            End If
            frmCronometru_timpIntermediar("Verificare Crystal reports instalat")


            ProgressBar("up", indexPB, "Verificare SQL Server")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Verificare SQL Server ... "
            splash.Refresh()
            'SPLASH SCREEN
            Dim demandareServer As Boolean = True
            Dim frmDB As FrmSelectDB
            ' eServerLocal holds the negation of the ServerLocal registry flag, which is read with
            ' True as its default. When it ends up True, the failure message adds the extra reason
            ' about a network server.
            Dim eServerLocal As Boolean = False
            Try

                ' Reading caleServer(False) gives the current server name; assigning to it, as
                ' below, stores a new one.
                Dim caleServer As String = utilDB.caleServer(False)
                frmCronometru_timpIntermediar("Conectare BD - obtinere cale server")

                Dim denumireDB As String = denumireBazaDate
                frmCronometru_timpIntermediar("Conectare BD - obtinere denumire DB")

                eServerLocal = Not Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("", "ServerLocal"), True)


                ' The server name is rebuilt only when the database cannot be opened and
                ' ServerLocal is true. It keeps the instance or port part of the registry name and puts
                ' this computer's name in front. For example, "OLDPC\GARNETO" on computer "NEWPC"
                ' gives "NEWPC\GARNETO", "OLDPC,14511" gives "NEWPC,14511", and a name with neither
                ' gives just the computer name.
                If denumireDB = unableOpenDBCNN Then

                    ' Here ServerLocal is read with False as its default, unlike the read above,
                    ' so a missing value skips the rebuild.
                    If Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("", "ServerLocal"), False) Then

                        Dim valNumeServerInRegistry As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer"))
                        Dim numeServer As String
                        Dim ss As String = ""
                        If valNumeServerInRegistry.IndexOfAny("\,".ToCharArray) > -1 Then
                            ss = valNumeServerInRegistry.Substring(valNumeServerInRegistry.IndexOfAny("\,".ToCharArray))
                        End If

                        numeServer = (My.Computer.Name & ss)
                        ' The new name is stored first, then both the server and database names
                        ' are read back so they reflect the rebuilt server.
                        utilDB.caleServer(False) = numeServer
                        caleServer = utilDB.caleServer(False)
                        denumireDB = denumireBazaDate
                    End If

                End If
                ' theNewFunc runs whether or not the rebuild happened, and it may replace the
                ' server, the database name and the authentication settings. Its second argument
                ' is the registry value name from which the stored server is read.
                theNewFunc("ServerLocal", "NumeServer")
            Catch ex As Exception
                ' An exception during server resolution is only shown; startup continues and the
                ' connection strings below are built from whatever is stored.
                MessageBox.Show(ex.ToString)
            End Try

            ProgressBar("up", indexPB, "Conectare la baza de date")

            'SPLASH SCREEN.
            splash.lblPbar.Text = "            Conectare la baza de date ... "
            splash.Refresh()
            'SPLASH SCREEN

            Dim connectionStringServer As String = serverConnectionString(caleServer(False), 60)
            frmCronometru_timpIntermediar("Conectare BD - obtinere denumire server")

            Dim connectionStringDB As String = dataBaseConnectionString(denumireBazaDate)
            frmCronometru_timpIntermediar("Conectare BD - obtinere denumire baza de date")

            If connectionStringServer = "" Or connectionStringDB = "" Then
                If demandareServer Then
                    Dim msg As String = "Probleme privind conectarea la server sau baza de date." & vbNewLine & _
                            "Aceasta poate fi din mai multe motive:" & vbNewLine & _
                            "       - Instanta GarneTo a server-ului SQL nu e instalata, nu e pornita sau nu e accesibila din retea (in cazul in care e localizata prin retea)" & vbNewLine & _
                            "       - Baza de date nu e atasata la server." & vbNewLine & _
                            "       - Aveti instalat un Firewall care blocheaza accesul la instanta GarneTo SQLServer"
                    If eServerLocal Then
                        msg = msg & vbNewLine & _
                            "       - Serverul din retea nu raspunde sau un firewall de pe server a blocat accesul la instanta GarneTo SQLServer"
                    End If

                    MessageBox.Show(msg, "Problema", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    frmCronometru_timpIntermediar("Conectare BD - timp mort mesaj conectare la baza de date server")

                End If


                ' False from selectServer means the user gave up. After a success both strings are
                ' rebuilt without passing a server or database name, unlike the first attempt.
                If selectServer() = False Then
                    'form close
                    _closeApp = True
                    Exit Sub
                End If
                frmCronometru_timpIntermediar("Conectare BD - timp mort selectare baza de date din administrare DB")

                connectionStringServer = serverConnectionString("", 60)
                frmCronometru_timpIntermediar("Conectare BD - obtinere denumire server")

                connectionStringDB = dataBaseConnectionString
                frmCronometru_timpIntermediar("Conectare BD - obtinere denumire baza de date")
            End If

            frmCronometru_timpIntermediar("Conectare BD")

            ' The ElseIf chain runs each check only if the one before it passed, and every failing
            ' branch is empty, so it falls through to clearing the database name and asking for
            ' another server. Only when all checks pass does GoTo skip that part.
            frmDB = New FrmSelectDB
            If Not FrmSelectDB.TipBDCorect(connectionStringDB) Then
            ElseIf Not frmDB.validareDataConstructLaConectare(connectionStringDB) Then
            ElseIf clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Cloud AndAlso Environment.UserName <> "Administrator" AndAlso Not frmDB.validareCloudLaConectare(connectionStringDB) Then
            Else
                GoTo theEnd
            End If

            'Utilizatorul a renuntat sa aleaga din baza listata sau nu exista bazare de date instalata
            utilDB.denumireBazaDate = ""
            If selectServer() = False Then
                'form close
                _closeApp = True
                Exit Sub
            End If
            connectionStringServer = serverConnectionString("", 60)
            connectionStringDB = dataBaseConnectionString

theEnd:
            frmCronometru_timpIntermediar("Validare Data Construct")

            ' Actualizare DB client
            Dim updateDB As New updateDBClient(connectionStringDB, "493", False)
            frmCronometru_timpIntermediar("Actualizare baza de date (daca e nevoie)")

            ' Bug #12076 - blocare imposibila a datei de final constructie (DEVIZ)
            If Not updateDB.updateReusit Then
                Dim oldDB As String = utilDB.denumireBazaDate
                utilDB.denumireBazaDate = ""
                If _PornescUpdateLaInchidere OrElse Not selectServer() Then
                    If _PornescUpdateLaInchidere AndAlso oldDB <> "" Then utilDB.denumireBazaDate = oldDB
                    'form close
                    _closeApp = True
                    Exit Sub
                Else
                    connectionStringServer = serverConnectionString("", 60)
                    connectionStringDB = dataBaseConnectionString
                End If
            End If

            ' A failed login ends the whole process at once with exit code -1, bypassing the
            ' _closeApp route used elsewhere.
            If Not frmLoginApp.TryLogin() Then
                'quit
                System.Environment.Exit(-1)
            End If
            frmCronometru_timpIntermediar("Logare user")

            ' The log goes beside the executable, while the ini file is looked for one folder up.
            ' For example, a startup path of C:\App\bin gives C:\App\bin\..\Ini.is, or IniTrial.is
            ' under Demo rights.
            frmSendEroare.LogFileLocation = Application.StartupPath & "\log.err"

            ' cauta ini relativ la cal poate fi mai bine absolut pe o locatie utilizator
            frmSendEroare.IniFileLocation = Application.StartupPath & "\..\"
            If clsDrepturiAplicatie.drepturiAplicatie.Demo Then
                frmSendEroare.IniFileLocation = frmSendEroare.IniFileLocation & "IniTrial.is"
            Else
                frmSendEroare.IniFileLocation = frmSendEroare.IniFileLocation & "Ini.is"
            End If
            frmCronometru_stopCronometrare("Initializare")

            ' Menus are set only after login.
            setMeniuriModule()
            param &= vbNewLine & "p10"

            _mysetupValid = True
        Catch ex As Exception
            ' pas collects the step names appended by the checks, such as verificareWindocOpen, so
            ' the dialog shows how far startup got.
            Dim delex As New msgErr(pas & vbNewLine & ex.ToString(), "Eroare initializare aplicatie")
            delex.ShowDialog()
            _closeApp = True
        End Try
    End Sub

#Region " Update DB client "

    ''' <summary>
    ''' Prefers the server stored in the registry. If it answers, its last database is kept only
    ''' while that database still answers; otherwise it is marked DBNespecificat. If the stored
    ''' server does not answer, this computer is probed for the GARNETO and then the INTERSOFT
    ''' instance. Finally, a local server without a usable database gets one created or selected.
    ''' </summary>
    Private Sub theNewFunc(ByVal serverLocal As String, ByVal numeServer As String)
        ' citeste din registru daca exista server local !
        Dim myKey As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("", numeServer))
        ' An empty user name makes isALive use Windows authentication instead of a SQL login.
        Dim userServer As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("", "ServerUserName"), String.Empty)
        Dim passServer As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("", "ServerPassword"), String.Empty)

        ' The first probe checks only the server, with no catalog; the second one below also opens
        ' the stored database.
        If isALive(myKey, "", userServer, passServer) Then
            ' merge pe ce ne-am ales in registru
            caleServer(False) = myKey

            ' incercam conexiunea default
            Dim defBD As String = denumireBazaDate
            ' A stored name equal to either marker value is treated as no database at all.
            If defBD = DBNespecificat OrElse defBD = unableOpenDBCNN Then
                ' BD-ul ales de noi nu a mai fost gasit
                denumireBazaDate = DBNespecificat
            Else
                ' Exista conexiune intre aplicatie si Server
                If isALive(myKey, defBD, userServer, passServer) Then
                    denumireBazaDate = defBD
                Else
                    denumireBazaDate = DBNespecificat
                End If
            End If

            ' if DBNespecificat try reattach baza de date only if is Local
            If (denumireBazaDate = DBNespecificat OrElse denumireBazaDate = unableOpenDBCNN) AndAlso SvIsLocal(myKey) Then
                AtaseazaBaze(serverConnectionString(myKey, 60))
            End If


        Else
            ' serverul din registry nu mai exista; trebuie facuta o cautare

            'cautam intre instantele sale
            Dim srvExit As Boolean = False
            Dim eachServer As String
            Dim eachInstantaServer As String


            ' The outer list holds only this computer. Exit For stops at the first instance that
            ' answers, so GARNETO wins over INTERSOFT. A SQL login is tried first
            ' (ServerAuthenticationMode 1), then Windows authentication (0).
            For Each eachServer In {My.Computer.Name}
                If srvExit Then Exit For
                For Each eachInstantaServer In {"GARNETO", "INTERSOFT"}
                    ' The first instance to answer stores its authentication mode, and for a SQL
                    ' login also the credentials, in the shared server settings, so later
                    ' connection strings use them.
                    If isALive(eachServer & "\" & eachInstantaServer, , "garneto", "<parola_server_sql>") Then
                        ServerAuthenticationMode = 1
                        ServerUserName = "garneto"
                        ServerPassword = "<parola_server_sql>"
                        caleServer(False) = eachServer & "\" & eachInstantaServer
                        srvExit = True
                        Exit For
                    ElseIf isALive(eachServer & "\" & eachInstantaServer) Then
                        ServerAuthenticationMode = 0
                        caleServer(False) = eachServer & "\" & eachInstantaServer
                        srvExit = True
                        Exit For
                    End If
                Next
            Next

            ' serverNespecificat means no server was found. Here the timeout comes from
            ' SetariFormatare rather than the fixed 60 used in the first branch.
            If caleServer(False) <> serverNespecificat Then
                AtaseazaBaze(serverConnectionString(caleServer(False), SetariFormatare.DbConnectionTimeout()))
            End If

        End If

        ' After either branch, a local server whose database name is still a marker or
        ' noValueString gets createDBorModify; any real name skips it through GoTo.
        If caleServer(False) <> serverNespecificat Then
            ' trying reconnect only if new Server is local.
            If SvIsLocal(caleServer(False)) Then
                If denumireBazaDate <> DBNespecificat AndAlso denumireBazaDate <> unableOpenDBCNN AndAlso denumireBazaDate <> clsFormatareCheckBox.noValueString Then
                    GoTo theEnd
                End If
                'Creaza baza de date si atasez la server
                createDBorModify(serverConnectionString(caleServer(False), SetariFormatare.DbConnectionTimeout()))
            End If
theEnd:
        End If
    End Sub

    ''' <summary>
    ''' The argument is used as a connection string. The folder is the parent folder, which depends
    ''' on Demo rights, plus "GarneTo-Date\SQLServer".
    ''' </summary>
    Private Sub AtaseazaBaze(ByVal numeServer As String)
        Dim folderParinte As String = getFolderParinteBazeDeDate(clsDrepturiAplicatie.drepturiAplicatie.Demo)
        createSubDirectories(folderParinte, True)
        Dim cnn As New SqlConnection(numeServer)
        ' folderParinte has to end with a path separator, because the subfolder is appended
        ' without adding one.
        Dim caledir As String = folderParinte & "GarneTo-Date\SQLServer"
        utilDB.AtaseazaLaServerBazeleNeatasateSiValide(cnn, caledir, True)
    End Sub

    ''' <summary>
    ''' Counts the databases listed by fillDBServer. With 0 it copies a template, attaches it and
    ''' selects it if exactly one then exists; with 1 it selects that one; with 2 or more it does
    ''' nothing and leaves the database name unchanged.
    ''' </summary>
    Private Sub createDBorModify(ByVal server As String)
        Dim folderParinte As String = getFolderParinteBazeDeDate(clsDrepturiAplicatie.drepturiAplicatie.Demo)
        Dim _locationDB As String = folderParinte & "GarneTo-Date\SQLServer"

        Dim DBToAttach As String
        Dim DBTemplateName As String

        Dim cnn As New SqlConnection(server)
        Dim DBLogToAttach As String

        Dim dtBaze As New DataTable
        utilDB.fillDBServer(cnn, dtBaze)

        With dtBaze
            Select Case .Select().Length
                Case 0 ' Not Exist any DB : Copy Template and ATTACH
                    Dim ver As String
                    ' DBTemplateName gets the same value in both branches. Only ver, the target
                    ' folder and file name, depends on _HASPprezent or the "-administrare" start
                    ' switch.
                    If clsFormatareCelulaGrid.GetInstance()._HASPprezent OrElse getParametriiDeschidereAplicatie() = "-administrare" Then
                        ver = FrmSelectDB.DenumireTemplateFull_now
                        DBTemplateName = "ISDP_Full"
                    Else
                        ver = FrmSelectDB.DenumireTemplateGratuit_now
                        DBTemplateName = "ISDP_Full"
                    End If
                    ' create the directory if not exists()
                    DBToAttach = _locationDB & "\" & ver & "\" & ver & ".mdf"
                    DBLogToAttach = _locationDB & "\" & ver & "\" & ver & "_log.ldf"

                    System.IO.Directory.CreateDirectory(_locationDB & "\" & ver & "")

                    ' Copying with overwrite False throws if the target file already exists. The
                    ' exception leaves theNewFunc and is shown by the inner Catch in MySetup.
                    System.IO.File.Copy(Application.StartupPath + "\Template\" & DBTemplateName & "\" & DBTemplateName & ".mdf", DBToAttach, False)
                    System.IO.File.Copy(Application.StartupPath + "\Template\" & DBTemplateName & "\" & DBTemplateName & "_log.LDF", DBLogToAttach, False)

                    ' Daca userul ruleaza serviciul SQLServer cu cont de domeniu 
                    ' atunci nu va avea acces la fisiere
                    'Add Full Control to ALL Authenticated users
                    UtilInv.AddFileSecurity(DBToAttach, "Authenticated Users", FileSystemRights.FullControl, AccessControlType.Allow)
                    UtilInv.AddFileSecurity(DBLogToAttach, "Authenticated Users", FileSystemRights.FullControl, AccessControlType.Allow)

                    ' attach back the database
                    utilDB.AtaseazaLaServerBazeleNeatasateSiValide(cnn, _locationDB, True)

                    ' Finaly select DB for working only if exist 1 DB
                    utilDB.fillDBServer(cnn, dtBaze)
                    ' The list is read again after attaching, and a database is chosen only when
                    ' exactly one exists; otherwise the message shows the actual count.
                    If dtBaze.Select().Length = 1 Then
                        utilDB.denumireBazaDate = dtBaze.Rows(0)("DATABASE_NAME").ToString
                        Dim f As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
                        ' The fixed Tip updates run on the new database only when _HASPprezent is
                        ' False, the same flag that chose the template version above.
                        If f._HASPprezent = False Then

                            Dim cnnToValidation As New SqlConnection(utilDB.dataBaseConnectionString(utilDB.denumireBazaDate))


                            ' SQL execution 'UPDATE [ISUQID_NOSELXXXDATA] set Tip = 'G'
                            Dim delagcom As String = "UPDATE [ISUQID_NOSELXXXDATA] SET Tip='G'"
                            utilDB.executeNonQuery(delagcom, cnnToValidation)

                            Dim delcom As String = "UPDATE Versiune SET Tip='I'"
                            utilDB.executeNonQuery(delcom, cnnToValidation)
                        End If

                    Else
                        MessageBox.Show("Probleme privind crearea bazei de date . Numar baze de date atasate la server local: " & dtBaze.Select().Length)
                    End If
                    frmCronometru_timpIntermediar("Conectare BD - conectare la baza nou adaugata")
                Case 1 ' Exist One DataBase: Select it automatic
                    utilDB.denumireBazaDate = dtBaze.Rows(0)("DATABASE_NAME").ToString
                    frmCronometru_timpIntermediar("Conectare BD - conectare automata la singura baza de date din folder")
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Builds one of four connection strings: a SQL login when username is not empty, otherwise
    ''' Integrated Security, each with or without Initial Catalog. password is used only together
    ''' with username. An empty server returns False without trying; any exception on Open returns
    ''' False.
    ''' </summary>
    Private Function isALive(ByVal serverName As String, Optional ByVal db As String = "", Optional ByVal username As String = "", Optional ByVal password As String = "") As Boolean
        If String.IsNullOrEmpty(serverName) Then Return False

        Dim str_conect As String = String.Empty
        If Not String.IsNullOrEmpty(username) Then
            If String.IsNullOrEmpty(db) Then
                str_conect = String.Format("Data Source= {0}; User ID= {1}; Password= {2} ; Connection TimeOut= {3} ;Pooling= True", serverName, username, password, SetariFormatare.DbConnectionTimeout())
            Else
                str_conect = String.Format("Data Source= {0}; Initial Catalog = {1} ; User ID= {2}; Password= {3} ; Connection TimeOut= {4} ;Pooling= True", serverName, db, username, password, SetariFormatare.DbConnectionTimeout())
            End If
        Else
            If String.IsNullOrEmpty(db) Then
                str_conect = String.Format("Data Source= {0}; Integrated Security=True ; Connection TimeOut= {1} ; Pooling= True", serverName, SetariFormatare.DbConnectionTimeout())
            Else
                str_conect = String.Format("Data Source= {0}; Initial Catalog = {1} ; Integrated Security=True ; Connection TimeOut= {2} ;Pooling= True", serverName, db, SetariFormatare.DbConnectionTimeout())
            End If
        End If

        Dim cnn As New SqlConnection(str_conect)
        Try
            cnn.Open()
            cnn.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function SvIsLocal(ByVal numeServer As String) As Boolean
        ' Only the part before "\" is compared, ignoring case. "." counts as local, while
        ' "(local)" and "localhost" do not. For example, "PC1\GARNETO" on computer PC1 gives
        ' True.
        Dim shortServerName As String = numeServer.Split("\"c)(0)

        If My.Computer.Name.ToLower = shortServerName.ToLower OrElse "." = shortServerName.ToLower Then Return True
        Return False
    End Function
#End Region


    ''' <summary>
    ''' Each module menu is enabled and shown only when its licence right is set. The reports menu
    ''' stays visible and is only enabled or disabled by the user's access restriction.
    ''' </summary>
    Private Sub setMeniuriModule()
        tsmiAntemasuratori.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Antemasuratoare
        tsmiAntemasuratori.Visible = tsmiAntemasuratori.Enabled

        tsmiOfertari.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Ofertare
        tsmiOfertari.Visible = tsmiOfertari.Enabled

        tsmiDecontari.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Decontare
        tsmiDecontari.Visible = tsmiDecontari.Enabled

        tsmiProjectManager.Enabled = clsDrepturiAplicatie.drepturiAplicatie.ConstructPM
        tsmiProjectManager.Visible = tsmiProjectManager.Enabled

        cpm_mnuRapoarte.Enabled = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteProjectManager)
    End Sub

    ''' <summary>
    ''' Returns True when another copy of the executable is running and multiple instances are not
    ''' allowed. The name is the executable file name, lower-cased and without ".exe"; for example
    ''' C:\App\Prog.exe gives prog.
    ''' </summary>
    Private Function verificareWindocOpen() As Boolean
        'Bug #11186: PM - deschidereMultipla
        nPas += 1
        pas &= vbNewLine & nPas & ".  verificareISDPopen"

        'inchidere in caz de isdp deschis deja
        'ver cate procese sunt pentru ISDP - verificam modul de rulare
        ' daca e LOCAL & server -> deschidere multipla; nu inchis
        Dim appName As String = Application.ExecutablePath.Replace(Application.StartupPath & "\", "").ToLower.Replace(".exe", "")

        Dim strMesaj As String

        Dim strMDL As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModDeLucru"))
        Dim strMDC As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare"))

        ' The count includes the current process, so a value above 1 means another copy is
        ' running.
        Dim nr As Integer = Process.GetProcessesByName(appName).Length

        ' Under Option Compare Text these comparisons ignore case, so only "remote" together with
        ' "server", in any casing, allows several instances; the Cloud type is never blocked.
        If nr > 1 AndAlso (strMDL <> "remote" OrElse strMDC <> "server") Then
            If clsDrepturiAplicatie.tipAplicatie <> clsDrepturiAplicatie.tipuriAplicatie.Cloud Then
                ' e normal daca rulam pe server sa avem mai multe instante
                strMesaj = "Aplicatia Deviz Profesional este deschisa deja!" & vbNewLine & _
                                                   "Nu puteti deschide de doua ori aplicatia pentru ca nu lucrati in Mod remote!" & vbNewLine & vbNewLine & _
                                                   "Inchiderea aplicatiei se va face:" & vbNewLine & _
                                                   "- fie prin apelarea optiunii de Iesire - inchidere normala" & vbNewLine & _
                                                   "- fie prin inchiderea de urgenta din Task Manager - daca este cazul"

                MessageBox.Show(strMesaj, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If
        End If
        Return False
    End Function

    Private Function verificareCrystalReportsInstalat() As Boolean
        Dim ret As Boolean = True
        Dim hk As Microsoft.Win32.RegistryKey

        ' A missing key or an empty Path value both count as the component not being installed.
        hk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Business Objects\10.5\Crystal Reports", False)

        If Not hk Is Nothing Then
            Dim path As String = CStr(hk.GetValue("Path", ""))
            hk.Close()
            If path = "" Then ret = False
        Else
            ret = False
        End If

        If Not ret Then
            ' Choosing Yes lets startup continue without the component; only No returns False.
            If MessageBox.Show("Va lipseste componenta Crystal Reports for .NET Framework 2.0(x86)" + vbNewLine + "Instalati componentele .NET fie de pe CD-ul cu kitul " & NumePachet & vbNewLine + "sau de pe site-ul nostru" & vbNewLine + "https://www.producator-software.example/alte-softuri - Software suport Microsoft: CRRedist2008_x86.msi" + vbNewLine + "Continuati fara aceasta componenta?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the first recognised switch after args(0), which is the executable path, or an empty
    ''' string if none is found. Under Option Compare Text the Select Case match ignores case, but
    ''' the argument is returned exactly as it was typed.
    ''' </summary>
    Public Shared Function getParametriiDeschidereAplicatie() As String
        Dim args As String() = System.Environment.GetCommandLineArgs

        Dim hasArg As Boolean = False

        For i As Integer = 1 To args.Length - 1
            Select Case args(i)
                Case "-am", "-of", "-ct", "-dg", "-pm", "-administrare"
                    Return args(i)
            End Select
        Next

        Return String.Empty
    End Function

End Class
