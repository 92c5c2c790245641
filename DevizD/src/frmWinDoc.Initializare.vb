' Builds the main MDI window at start-up and keeps its menus, title and status bar in line with
' the loaded settings, the application's rights, the user's access rights and the licence key
' state. The constructor loads formatting settings from the registry, settles the application
' type, and then either shows only the database selection dialog and flags the program to end, or
' sets menu images, shows the splash and runs setup. FormatariFrmDD is called with "ini" for a
' small borderless window and with "end" to maximize and fill the status bar from database
' queries. A keyboard hook is installed in runMain and removed in FormClosed. Closing can launch
' an updater when the update button set the shared flag. Option Compare Text makes the string
' equality tests and Select Case here case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare.Optim
Imports FormatareControale.clsFormatareCelulaGrid
Imports Utilitare
Imports GarneTo.FormatareControale.clsDrepturiAplicatie
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports Kennedy.ManagedHooks
Imports Utilizatori
Imports utilDB = GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Partial Public Class frmWinDoc
    Inherits GarneTo.Utilitare.frmWinDocBase

    ''' <summary>
    ''' Order matters: the settings must be loaded before Fereastra_Initiala is tested and before
    ''' InitCuloriAplicatie reads the background colour.
    ''' </summary>
    Sub New()
        MyBase.New()
        ' Stores a delegate to frmOptiuniRaportareNew.getInstance in a shared field of
        ' frmConfigurareInvestitie2, so that form gets its reporting-options window by calling the
        ' delegate.
        GarneTo.ConstructPM.frmConfigurareInvestitie2.fereastraOptiuniRaportare = AddressOf frmOptiuniRaportareNew.getInstance
        GarneTo.Utilitare.SetariFormatare.IncarcaSetariFormatareDinRegistri()
        Me.setParametriiDeschidereAplicatie(Me.getParametriiDeschidereAplicatie())
        Me.setTipAplicatie()
        ' In select-database mode the dialog is modal; after it closes the constructor returns
        ' early, so no menu images, splash, setup or keyboard hook are set up and CloseApp reports
        ' True.
        If SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.ShowSelectDBForm Then
            Dim fr As New FrmSelectDB
            fr.ShowDialog()
            _closeApp = True
            Exit Sub
        End If
        

        Me.InregistrareToolStripMenuItem.Image = My.Resources.Diverse_Activare
        Me.tsmiComponenteAnexe.Image = My.Resources.aaaaaa___Componente_anexe
        Me.MaterialToolStripMenuItem.Image = My.Resources.Resurse_Adaugare_1_Material
        Me.ManoperaToolStripMenuItem.Image = My.Resources.Resurse_Adaugare_2_Manopera
        Me.UtilajToolStripMenuItem.Image = My.Resources.Resurse_Adaugare_3_Utilaj
        Me.TransportToolStripMenuItem.Image = My.Resources.Resurse_Adaugare_4_Transport
        Me.tsmiResurse.Image = My.Resources.aaaaaa___Resurse
        Me.tsmiIndicatoare.Image = My.Resources.Indicatoare
        Me.AdministrareBazeDeDateToolStripMenuItem.Image = My.Resources.Diverse_AdministrareBazeDate
        ' runMain shows the splash, publishes this instance and installs the hook; colours are
        ' applied only after that.
        runMain()

        InitCuloriAplicatie()
    End Sub


    ''' <summary>
    ''' Applies the one background colour from SetariFormatare to the main menu, the three tool
    ''' strips and the form itself, reading the setting afresh on each call.
    ''' </summary>
    Public Sub InitCuloriAplicatie()
        Me.MainMenuStrip.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tsGeneral.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tsFerestreActive.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tsStare.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    ''' <summary>
    ''' Each item's Visible and Enabled come from the same rights expression, so a hidden item is
    ''' also disabled. Most items need both Preturi and Editoare, Import needs only Import,
    ''' Componente anexe needs only Editoare, and Deviz general needs DevizGeneral and Editoare.
    ''' </summary>
    Private Sub InitComponenteActiveLicente()
        '=================================================================================================
        Me.ImportToolStripMenuItem.Visible = clsDrepturiAplicatie.drepturiAplicatie.Import
        Me.ImportToolStripMenuItem.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Import
        '=================================================================================================
        Me.tsmiIndiciRecapitulatii.Visible = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiIndiciRecapitulatii.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '=================================================================================================
        Me.tsmiFiseTehnice.Visible = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiFiseTehnice.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '=================================================================================================
        Me.tsmiDocumenteExterne.Visible = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiDocumenteExterne.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '=================================================================================================
        Me.tsmiComponenteValoriVariabile.Visible = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiComponenteValoriVariabile.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '=================================================================================================
        Me.tsmiComponenteAnexe.Visible = clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiComponenteAnexe.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '------------------------------------------------------------------------------------------------------
        Me.tsmiRecapitulatii.Visible = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiRecapitulatii.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '=================================================================================================
        Me.tsmiDevizGeneral.Visible = clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.tsmiDevizGeneral.Enabled = clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        '=================================================================================================
        Me.FisierToolStripMenuItem.Visible = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Me.FisierToolStripMenuItem.Enabled = clsDrepturiAplicatie.drepturiAplicatie.Preturi And clsDrepturiAplicatie.drepturiAplicatie.Editoare
    End Sub

    ''' <summary>
    ''' Minutes are converted to milliseconds, e.g. 5 minutes gives 5 * 60 * 1000 = 300000. A value
    ''' of 0 or less leaves the timer's interval and enabled state untouched.
    ''' </summary>
    Private Sub InitializareTimerSalvareAutomataDeviz()
        If GarneTo.Utilitare.SetariFormatare.NrMinuteSaveAutomatDeviz > 0 Then
            timSalvareAutomataDeviz.Interval = _
                   GarneTo.Utilitare.SetariFormatare.NrMinuteSaveAutomatDeviz * 60 * 1000
            timSalvareAutomataDeviz.Enabled = True
        End If
    End Sub

    Private Sub timSalvareAutomataDeviz_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timSalvareAutomataDeviz.Tick

        ' Re-reading the setting on every tick lets a changed number of minutes take effect from
        ' the next interval.
        InitializareTimerSalvareAutomataDeviz()

        ' Only three child window types are saved; any other MDI child is skipped. frmLista saves
        ' through its read-only-aware method with no background worker, frmLista_2012 through
        ' salvare(True, False), and frmDeviz only when it reports that a save is required.
        For Each var As Form In Me.MdiChildren
            If TypeOf var Is frmLista Then
                DirectCast(var, frmLista).salvareModificariDacaNuReadOnly(False, CType(Nothing, BackgroundWorker))
            End If
            If TypeOf var Is DevizD.frmLista_2012 Then
                DirectCast(var, DevizD.frmLista_2012).salvare(True, False)
            End If
            If TypeOf var Is frmDeviz Then
                If DirectCast(var, frmDeviz).GetSaveRequired Then
                    DirectCast(var, frmDeviz).Salvare()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The getter reflects only tsmiAdminConturi, while the setter drives both the accounts item
    ''' and the users item together.
    ''' </summary>
    Private Property AdministrareConturiEnabled() As Boolean
        Get
            Return Me.tsmiAdminConturi.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.tsmiAdminConturi.Enabled = value

            Me.AdministrareUtilizatoriToolStripMenuItem.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Every module button is enabled only when the user is not restricted for that module and the
    ''' application right is set. Deviz general is always hidden and disabled here.
    ''' </summary>
    Private Sub VerificareDrepturi()

        Dim message As String = ""

        AdministrareConturiEnabled = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AdministrareConturi)
        '..................................................................................................        
        tsbtnAntemasuratoare.Enabled = (Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulAntemasuratoare)) And drepturiAplicatie.Antemasuratoare
        tsmiAntemasuratori.Enabled = tsbtnAntemasuratoare.Enabled
        '..................................................................................................
        tsbtnDevizAnalitic.Enabled = (Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulEstimator)) And drepturiAplicatie.Ofertare
        '..................................................................................................
        tsbtnRaportExecutie.Enabled = (Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulDecont)) And drepturiAplicatie.Decontare
        '..................................................................................................
        tsbtnDevizGeneral.Visible = False
        tsbtnDevizGeneral.Enabled = False
        '..................................................................................................
        tsbtnConstructPM.Enabled = (Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulProjectManager)) And drepturiAplicatie.ConstructPM

        ' The DC intern menu appears only when the licence key is present and its ID, read as an
        ' Int64 and turned into text, equals one of the two listed values. In every other case it
        ' is hidden and disabled.
        Dim hasp As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance

        If hasp._HASPprezent Then
            Dim hasp_id As String = hasp.getID_HASP(Type.GetType("System.Int64")).ToString
            If hasp_id = "934504003" OrElse hasp_id = "2020221449" Then
                Me.DCInternToolStripMenuItem.Visible = True
                Me.DCInternToolStripMenuItem.Enabled = True
            Else
                Me.DCInternToolStripMenuItem.Visible = False
                Me.DCInternToolStripMenuItem.Enabled = False
            End If
        Else
            Me.DCInternToolStripMenuItem.Visible = False
            Me.DCInternToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The application type becomes Master only when both tests pass: the trimmed, lower-cased
    ''' computer name equals the literal and the named file exists in the startup folder. Otherwise
    ''' tipAplicatie keeps whatever value it already had.
    ''' </summary>
    Private Sub setTipAplicatie()
        Dim name As String = My.Computer.Name
        If name.ToLower.Trim = "garnetopro" _
           AndAlso _
           File.Exists(Application.StartupPath + "\DevizD.exe.cloufig") Then
            clsDrepturiAplicatie.tipAplicatie = tipuriAplicatie.Master
        End If
    End Sub

    ''' <summary>
    ''' The main window is hidden from Estimator's toolbar before setup, and the splash is refreshed
    ''' so it paints before the setup work blocks the thread.
    ''' </summary>
    Private Sub runMain()
        '..................................................................................................
        Me.tsDevizAnalitic.Visible = False
        splash.Show()
        splash.Refresh()
        '..................................................................................................
        frmWinDoc.singleUniqueInstance = Me
        '..................................................................................................
        Me.MySetup()
        '..................................................................................................
        _keyboardHook.InstallHook()
    End Sub

#Region "Member variables."

    Private _closeApp As Boolean = False
    Private splash As SplashScreen1 = New SplashScreen1

#End Region

    ''' <summary>
    ''' Set by the constructor when the start-up asks the program to end: the start then does not
    ''' run the window.
    ''' </summary>
    Friend ReadOnly Property CloseApp() As Boolean
        Get
            Return _closeApp
        End Get
    End Property

#Region "Properties"

    Public Shared ReadOnly Property InfoUser() As Hashtable
        Get
            Return frmWinDoc._InfoUser
        End Get
    End Property

#End Region
    Public Shared Function getUniqueInstance() As frmWinDoc
        Return frmWinDoc.singleUniqueInstance
    End Function

#Region "Frames proprietati"

    Private Sub tsbtnActualizare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnActualizare.Click
        If MessageBox.Show("Pentru actualizare aplicatia se va inchide. Continuati?", _
                        "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' The shared flag survives the Close call, so FormClosed knows to start the updater.
            _PornescUpdateLaInchidere = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The keyboard hook is uninstalled on every close, whether or not an update follows.
    ''' </summary>
    Private Sub frmWinDoc_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _keyboardHook.UninstallHook()
        If frmWinDoc._PornescUpdateLaInchidere Then
            Try

                ' The updater is looked for one folder above the startup folder. A failure to
                ' start it is only reported in a message box with the stack trace; closing goes
                ' on.
                Dim dinf As New DirectoryInfo(Application.StartupPath)
                Process.Start(dinf.Parent.FullName + "\updater.exe")
            Catch ex As Exception
                MessageBox.Show("Eroare la deschiderea aplicatiei de update: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, _
                                "Eroare", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End Try
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The package name and version string come from clsConstante. Setting VariantaString writes
    ''' straight through to it.
    ''' </summary>
    Public Shared ReadOnly Property NumePachet() As String
        Get
            Return clsConstante.numePachet
        End Get
    End Property


    Public Shared Property VariantaString() As String
        Get
            Return clsConstante.VariantaString
        End Get
        Set(ByVal value As String)
            clsConstante.VariantaString = value
        End Set
    End Property

    Public Shared ReadOnly Property released() As String
        Get
            Return clsConstante.released
        End Get
    End Property

    Public Shared ReadOnly Property MyDbPassword() As String
        Get
            Return "◙♫↕▬→▲♀►¶↑∟♂☼‼↨←♪◄§↓"
        End Get
    End Property

    Public Shared ReadOnly Property Internal() As String
        Get
            Return (493).ToString()
        End Get
    End Property

    ''' <summary>
    ''' Position of the progress bar, passed to ProgressBar and replaced by its return value on each
    ''' FormatariFrmDD call.
    ''' </summary>
    Private indexPB As Int32 = 0
    Private _mysetupValid As Boolean = False
    Private WithEvents _bgwWb As New BackgroundWorker
    Public _tickTerminat As Boolean = False
    Public _timeTickAnt As DateTime = Now

    ''' <summary>
    ''' Both stages set the wait cursor and advance the progress bar; any other stage value does
    ''' only that before the cursor is reset at the end.
    ''' </summary>
    Private Sub FormatariFrmDD(ByVal stadiul As String)
        Me.Cursor = Cursors.WaitCursor
        indexPB = ProgressBar("up", indexPB, "SetareStatusBar")

        Select Case stadiul
            Case "ini"
                setNumeFereastra("", "", clsDrepturiAplicatie.tipAplicatie.ToString)
                ' The "ini" stage uses a fixed 560 x 320 borderless window with a title built from
                ' the application type alone.
                Me.Width = 560
                Me.Height = 320
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Case "end"
                ' The window is maximized and refreshed before the border becomes sizable, then
                ' the status bar is resized and all its panels are cleared. Any panel not reached
                ' later because of an error stays empty.
                Me.WindowState = Windows.Forms.FormWindowState.Maximized
                Me.Refresh()
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                'redimensionare status bar
                redimStatusBar()
                'initializari componente statusbar
                stpCale.Text = ""
                stpPauza.Text = ""
                stpFunctie.Text = ""
                stpModConectare.Text = ""
                stpLei.Text = ""
                stpVersiuneDB.Text = ""
                stpPreturi.Text = ""
                stpVersiuneApp.Text = ""

                ' An exception anywhere in the database section is caught and dropped, so the
                ' window still finishes the "end" stage and comes to the front.
                Try
                    Dim cSql As New SqlConnection(utilDB.dataBaseConnectionString)
                    Dim numeServer As String = utilDB.caleServer(False)
                    ' Only the part before the last backslash is kept, so a server given as
                    ' HOST\INSTANCE shows as HOST.
                    If numeServer.LastIndexOf("\"c) > -1 Then
                        numeServer = numeServer.Substring(0, numeServer.LastIndexOf("\"c))
                    End If
                    ' sectiune db
                    Dim numeCaleDB As String = utilDB.executeScalar("SELECT physical_name FROM sys.database_files WHERE type_desc='ROWS'", cSql).ToString
                    If numeCaleDB.LastIndexOf("\"c) > -1 Then
                        numeCaleDB = numeCaleDB.Substring(0, numeCaleDB.LastIndexOf("\"c))
                    End If
                    Me.stpCale.Text = "SERVER: \\" & numeServer & vbCrLf & _
                                      numeCaleDB
                    Dim hasp As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance
                    ' " build " in the commercial version text becomes a dot, e.g. "5.2 build 17"
                    ' would show as "5.2.17".
                    stpVersiuneDB.Text = "Versiune: " & vbCrLf & clsConstante.getVariantaComerciala(utilDB.executeScalar("SELECT VersiuneStructura FROM Versiune", cSql).ToString, False).Replace(" build ", ".")

                    ' With a key of type HASP_LPT the label reads as a server licence, gets
                    ' "/REMOTE" in NetworkUsersComsumer mode, and the title is rebuilt with the
                    ' licence name from the registry. Other key types get the plain label, and
                    ' without a key the version panel gains "-GRATUITA".
                    If hasp._HASPprezent Then
                        Dim tip_hasp As GarneTo.FormatareControale.clsFormatareCelulaGrid.tipuriHASP = hasp.getTipHASP
                        '----------------------------------------------------------------------
                        Dim eticheta As String = ""

                        If (tip_hasp = GarneTo.FormatareControale.clsFormatareCelulaGrid.tipuriHASP.HASP_LPT) Then
                            eticheta = "Lic. USB SERVER" & (IIf(hasp.getModDeLucru = GarneTo.FormatareControale.clsFormatareCelulaGrid.moduriDeLucru.NetworkUsersComsumer, "/REMOTE", "")).ToString & ": " & vbCrLf & _
                                            hasp.getID_HASP(Type.GetType("System.Int64")).ToString
                            setNumeFereastra(hasp.getNumeLicentaInReg_NET50, tipLicenta.ToString, tipAplicatie.ToString)
                        Else
                            eticheta = "Lic. USB: " & vbCrLf & _
                                       hasp.getID_HASP(Type.GetType("System.Int64")).ToString
                        End If
                        Me.stpLei.Text = eticheta
                        Me.stpLei.ToolTipText = "Licenta USB"
                    Else
                        stpLei.Text = ""
                        stpLei.ToolTipText = ""
                        stpVersiuneDB.Text &= "-GRATUITA"
                    End If
                    ' The user name is stored encrypted in InfoUser and is decrypted only for
                    ' display.
                    stpUser.Text = "User: " & vbCrLf & Utilizatori.decriptare(Me.InfoUser("User").ToString)

                    '..................................................
                    'Luare date preturi standard
                    Dim dataPRef As Date = getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune", cSql))
                    stpPreturi.Text = "Data Referinta: " & vbCrLf & Format(dataPRef, "MMM yyyy")
                    ' Only indices above 10 are read, newest index first. At most the first 8 rows
                    ' fill the menu items tsmiDataRef1 to tsmiDataRef8, and each item's Tag holds
                    ' the date itself.
                    Dim stmt As String = "SELECT DataPretReferinta FROM IndexReferinta WHERE IndexPretReferinta>10 ORDER BY IndexPretReferinta DESC"
                    Dim tbl As New DataTable("PreturiReferinta")
                    Dim adap As New SqlDataAdapter(stmt, cSql)
                    adap.Fill(tbl)

                    Dim i As Integer = 0
                    For Each rw As DataRow In tbl.Rows
                        i += 1
                        If i > 8 Then Exit For
                        DirectCast(stpPreturi.DropDownItems("tsmiDataRef" & i), ToolStripMenuItem).Text = Format(rw("DataPretReferinta"), "MMM yyyy")
                        DirectCast(stpPreturi.DropDownItems("tsmiDataRef" & i), ToolStripMenuItem).Tag = getDateValue(rw("DataPretReferinta"))
                        ' An item is checked when its year and month equal the reference date's;
                        ' the day is ignored.
                        If dataPRef.Year = getDateValue(rw("DataPretReferinta")).Year Then
                            If dataPRef.Month = getDateValue(rw("DataPretReferinta")).Month Then
                                DirectCast(stpPreturi.DropDownItems("tsmiDataRef" & i), ToolStripMenuItem).Checked = True
                            End If
                        End If
                    Next
                    ' Each pass removes whatever now sits at position i, so 8 - i items go from
                    ' that position onward. With 3 rows, for example, five removals at position 3
                    ' happen. With no rows at all, eight removals happen at position 0.
                    If i < 8 Then
                        For i2 As Int32 = i + 1 To 8
                            stpPreturi.DropDownItems.RemoveAt(i)
                        Next
                    End If

                Catch ex As Exception

                End Try
                stpVersiuneApp.Text = ""

                BringToFront()
        End Select

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' sp is the 5 characters starting at "SP" in the version string, e.g. "... SP2.1" gives " -
    ''' SP2.1". " CLOUD " is added when the application type text contains "Cloud".
    ''' </summary>
    Private Sub setNumeFereastra(ByVal numeProgram As String, ByVal tipLicenta As String, ByVal tipAplicatie As String)
        Dim sp As String = ""

        If frmWinDoc.VariantaString.IndexOf("SP") > -1 Then
            sp = " - " + frmWinDoc.VariantaString.Substring(frmWinDoc.VariantaString.IndexOf("SP"), 5)
        End If

        ' When the application is in Demo mode the title ignores numeProgram and tipLicenta.
        ' Otherwise the program name is shown in brackets when not empty, and the licence type
        ' maps Single, Demo, Studenti and ReadOnly to FULL, GRATUIT, STUDENT and READ ONLY. Any
        ' other licence type adds no suffix.
        If clsDrepturiAplicatie.drepturiAplicatie.Demo Then
            'text fereastra principala
            Me.Text = frmWinDoc.NumePachet + (IIf(tipAplicatie.IndexOf("Cloud") > -1, " CLOUD ", "")).ToString + sp + " - GRATUIT"
        Else
            'text fereastra principala
            Me.Text = frmWinDoc.NumePachet + (IIf(tipAplicatie.IndexOf("Cloud") > -1, " CLOUD ", "")).ToString + sp + _
                (IIf(numeProgram = "", "", " [ " + numeProgram.Trim + " ]")).ToString + _
                (IIf(tipLicenta = clsDrepturiAplicatie.tipuriLicenta.Single.ToString, " - FULL", _
                     (IIf(tipLicenta = clsDrepturiAplicatie.tipuriLicenta.Demo.ToString, " - GRATUIT", _
                          (IIf(tipLicenta = clsDrepturiAplicatie.tipuriLicenta.Studenti.ToString, " - STUDENT", _
                               (IIf(tipLicenta = clsDrepturiAplicatie.tipuriLicenta.ReadOnly.ToString, " - READ ONLY", "")).ToString)).ToString)).ToString)).ToString
        End If

    End Sub

    Private Sub setLimitariDEMO()
    End Sub

End Class
