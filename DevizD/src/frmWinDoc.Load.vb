' Handles startup, shutdown and the main menu of the MDI main window. Load formats the form and
' arms a one-shot timer that finishes the splash and opens the initial module window. When the
' hardware key was present at startup, Load also starts a periodic key check that runs on a
' background worker, and the worker's completion re-enables that timer. The Activated handler runs
' a stored-date check for the case without a key, and Closing releases the key session through
' operatiuniFinaleHasp. The singleton returned by clsFormatareCelulaGrid.GetInstance carries the
' key state shared by all these handlers.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.ComponentModel

Partial Public Class frmWinDoc
    Inherits frmWinDocBase

#Region "Variabile Globale"
#End Region


#Region "Functii Private"
    ''' <summary>
    ''' Maps a command-line switch to the initial window stored in
    ''' SetariFormatare.Fereastra_Initiala. Because of Option Compare Text, the Select Case matches
    ''' strings case-insensitively, so "-OF" also selects the offer window.
    ''' </summary>
    Private Sub setParametriiDeschidereAplicatie(ByVal parametru As String)
        Select Case parametru
            Case "-am"
                SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.tipFereastra_antemasuratori 'punem ca fereastra initial a aplicatiei fereastra de adaugare antemasuratori
            Case "-of"
                SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.tipFereastra_oferta
            Case "-ct"
                SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.tipFereastra_contract
            Case "-dg"
                SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.tipFereastra_Deviz_General
            Case "-pm"
                SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.tipFereastra_PM
            Case "-administrare"
                SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.TipAdministrare
            ' An unknown switch assigns the current value back to itself, so the initial window
            ' already configured stays in effect.
            Case Else
                SetariFormatare.Fereastra_Initiala = SetariFormatare.Fereastra_Initiala
        End Select
    End Sub
    Private Function validareLicentaLaDeschidere() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Drives the splash progress bar according to action. "ini" sets the maximum to range. "up"
    ''' advances one step and returns range + 1, so the caller can keep a running count. "end" moves
    ''' back by range to reset the bar. For example, after "ini" with 10, three "up" calls passing
    ''' 0, 1 and 2 return 1, 2 and 3, and "end" with 3 moves the bar back three steps. Any other
    ''' action only refreshes and returns range unchanged.
    ''' </summary>
    Private Function ProgressBar(ByVal action As String, ByVal range As Integer, ByVal txt As String) As Integer
        Select Case action
            Case "ini"
                splash.prbWinDoc.Maximum = range
            Case "up"
                splash.prbWinDoc.Increment(1)
                range += 1
                splash.Refresh()
            Case "end"
                splash.prbWinDoc.Increment(-range)
                splash.Refresh()
        End Select
        splash.prbWinDoc.Refresh()
        Me.Refresh()
        Return range
    End Function
#End Region

    ''' <summary>
    ''' Sizes the spacer panel stpPauza so it fills the status bar width left over after all the
    ''' fixed panels.
    ''' </summary>
    Private Sub redimStatusBar()
        Dim latimePauza, w As Integer
        w = Width
        If Not (WindowState = FormWindowState.Maximized) Then
            ' When the window is not maximized, 20 pixels are held back from the form width before
            ' the panels are subtracted.
            w = w - 20
        End If
        Dim grid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        ' The stpLei panel is given 27 pixels only when the key is present and the panel currently
        ' has zero width, so a nonzero width set elsewhere is kept. Without the key the panel is
        ' collapsed to 0.
        If grid._HASPprezent Then
            If stpLei.Width = 0 Then
                stpLei.Width = 27
            End If
        Else
            stpLei.Width = 0
        End If

        ' Example: a maximized width of 1000 with fixed panels summing to 900 gives a 100-pixel
        ' spacer. If the panels sum to more than the width, the spacer is clamped to 0 below.
        latimePauza = w - stpCale.Width - stpModConectare.Width - stpLei.Width - stpPreturi.Width - stpVersiuneDB.Width - stpVersiuneApp.Width - stpFunctie.Width - stpUser.Width
        If latimePauza > 0 Then
            stpPauza.Width = latimePauza
        Else
            stpPauza.Width = 0
        End If
    End Sub

    ''' <summary>
    ''' The registration menu item reapplies the component formatting with its flag set to True.
    ''' </summary>
    Private Sub InregistrareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InregistrareToolStripMenuItem.Click
        Me.modificareFormatariComponente(True)
    End Sub

    ''' <summary>
    ''' Clicking the bare main form makes the general toolbar visible again.
    ''' </summary>
    Private Sub frmWinDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.tsGeneral.Visible = True
    End Sub

    ''' <summary>
    ''' If _closeApp is already set when the form loads, the form closes instead of initializing.
    ''' FormatariFrmDD("ini") must run before timStartWD is enabled, because that timer's tick calls
    ''' FormatariFrmDD("end").
    ''' </summary>
    Private Sub frmWinDoc_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Me._closeApp = False Then
            Me.FormatariFrmDD("ini")
            Me.Cursor = Cursors.Default
            timStartWD.Enabled = True
            ' User rights are checked only when user information has been loaded.
            If Utilizatori.InfoUser IsNot Nothing Then
                VerificareDrepturi()
            End If
            Dim v1 As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            ' The periodic key check starts only for a valid setup with the key present at
            ' startup. Without the key, the Activated handler performs the date check instead.
            If _mysetupValid And v1.getPrezentaHASP_laPornire = True Then
                timCheckHASP.Enabled = True
            End If
        Else
            Me.Close()
        End If
        ' The auto-save timer is initialized on both branches, including the close branch. It is
        ' initialized again after the options dialog closes.
        InitializareTimerSalvareAutomataDeviz()

    End Sub



    Private Sub frmWinDoc_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.redimStatusBar()
    End Sub

    ''' <summary>
    ''' Builds a parameter string for frmFormatareCheckBox and continues only when its Protectie
    ''' result is fantoma.
    ''' </summary>
    Private Sub frmWinDoc_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Dim vGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Dim v1 As New frmFormatareCheckBox

        ' The parameters are constants and configuration strings joined with spaces and "/"
        ' prefixes. Each IIf call has a constant condition, so it always yields the same value.
        v1.setParametrii = "intern " & "/11 /14 /" & clsConstante.VariantaString.Trim & " /" & 493 & " /" & clsConstante.released.Trim & " /" & IIf(True, 14, 13) & " /" & IIf(False, 14, 13) & " /" & IIf(False, 14, 13) & " /c:\tmp\Ini.is"

        If v1.Protectie = frmFormatareCheckBox.RezultatProtectie.fantoma Then
            Dim stt As clsFormatareCelulaGrid.StatutCheieHARD = vGrid.getStatutCheieHASP(False)

            ' With the key working, a network-type key has this user's license slot released
            ' first, but only when the settings ask for the license to be freed on exit.
            If stt = clsFormatareCelulaGrid.StatutCheieHARD.Ok Then
                If vGrid.getTipHASP = clsFormatareCelulaGrid.tipuriHASP.HASP_NET50 AndAlso SetariFormatare.EliberareProgramInchidereAplicate_DePeLicentaServer = True Then
                    vGrid.deconectareUtilizator_HASP_NET50(vGrid.getPozitieLicentaInReg_NET50)
                End If
                ' The current user's stored date is moved forward to now. The OA date is
                ' multiplied by 1000 and truncated with Fix, so 45000.5 is written as 45000500.
                If vGrid.DataCurenta(vGrid.GetUserCurent) < Now.ToOADate Then
                    vGrid.setDataCurenta_HASP(Fix(Now.ToOADate * 1000))
                End If
                operatiuniFinaleHasp(vGrid)
            Else
                ' When the key status is not Ok, the key cleanup still runs and the settings are
                ' then saved through SalvareDateInINIsiDLL.
                operatiuniFinaleHasp(vGrid)
                v1.SalvareDateInINIsiDLL()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Logs out of the key, destroys the key handle and then clears the reference. Because the
    ''' parameter is ByRef, the caller's variable becomes Nothing after the call.
    ''' </summary>
    Private Sub operatiuniFinaleHasp(ByRef gUseri As clsFormatareCelulaGrid)

        gUseri.tryLogout()
        gUseri.distrugeHasp()

        gUseri = Nothing

        ' A collection is forced right after the key objects are released.
        GC.Collect()

    End Sub

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this handler, which runs on every
    ''' activation.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub frmWinDoc_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not _mysetupValid Then Return

        Dim grid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        ' Applies only when the key was absent at startup and a current user index exists (greater
        ' than -1).
        If Not grid.getPrezentaHASP_laPornire AndAlso grid.GetUserCurent > -1 Then
            Dim dataCurenta As Double = grid.DataCurenta(grid.GetUserCurent)
            ' If the stored date's string form contains no decimal separator, it is rewritten
            ' through ModificareSeparatorZecimal before the comparison.
            If dataCurenta.ToString.IndexOf(Optim.getSeparatorZecimal) = -1 Then
                grid.DataCurenta(grid.GetUserCurent) = Optim.ModificareSeparatorZecimal(grid.DataCurenta(grid.GetUserCurent).ToString)
            End If
            ' While the stored date is later than the system clock, the user must set the clock
            ' forward and press Retry. Cancel closes the main form.
            While grid.DataCurenta(grid.GetUserCurent) > Now.ToOADate
                If MessageBox.Show("Data sistemului dvs nu poate fi modificata deoarece aveti licenta GRATUITA !" & vbNewLine & "Modificati data dupa care apasati Retry, altfel aplicatia se va inchide." & vbNewLine & "Data la care tb sa reveniti tb sa fie mai mare de " & Format(DateTime.FromOADate(grid.DataCurenta(grid.GetUserCurent)), "dd/MM/yyyy hh:mm"), "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Retry Then
                    Me.Close()
                    Return
                End If
            End While
            ' After the check passes, the stored date is set to now, so each activation moves the
            ' recorded time forward.
            grid.DataCurenta(grid.GetUserCurent) = Now.ToOADate
        End If
    End Sub

#Region "Hasp"
    ''' <summary>
    ''' Acts as a one-shot timer: it disables itself first, so its work runs once after Load.
    ''' </summary>
    Private Sub timStartWD_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timStartWD.Tick
        Me.timStartWD.Enabled = False

        Me.FormatariFrmDD("end")
        Me.Cursor = Cursors.Default

        ' Turning ShowInTaskbar off and back on makes Windows Forms recreate the window handle and
        ' its taskbar entry.
        Me.ShowInTaskbar = False
        Me.ShowInTaskbar = True

        ' The splash is closed and disposed before the initial window opens, so the splash does
        ' not cover that window.
        Me.splash.Close()
        Me.splash.Dispose()

        ' Passing True opens the window chosen earlier in SetariFormatare.Fereastra_Initiala.
        Me.FereastraStartInitial(sender, e, True) ' Deschide o fereastra principala in functie de iniul aplicatiei

    End Sub

    ''' <summary>
    ''' Each tick starts the key check on the worker. If the worker is still busy, the exception
    ''' carrying that message is ignored and this tick is skipped. Any other error is thrown again
    ''' as a new exception built from its message.
    ''' </summary>
    Private Sub timCheckHASP_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timCheckHASP.Tick

        Try
            bgwHASP.RunWorkerAsync()
        Catch ex As Exception
            If ex.Message.IndexOf("This BackgroundWorker is currently busy and cannot run multiple tasks concurrently") > -1 Then
            Else
                Throw New Exception(ex.Message)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and reads its state from the key singleton.
    ''' </summary>
    Private Sub bgwHASP_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgwHASP.DoWork
        Dim gUseri As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        If gUseri.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Ok Then
            Dim numeLic As String = String.Empty
            Dim lic_hasp As Integer

            ' For keys that are not the network type, the date check applies only when the
            ' earliest module expiry falls within 45 days of the key's stored date. For example,
            ' an expiry of 45100 against a current value of 45060 leaves 40 days, which is 45 or
            ' less, so the check runs.
            If gUseri.getTipHASP() <> clsFormatareCelulaGrid.tipuriHASP.HASP_NET50 AndAlso gUseri.getMinDataExpirareAplicatii(New Byte() {}, CInt(gUseri.getDataCurenta_HASP(New Byte() {}, True, True)), True, numeLic) - CInt(gUseri.getDataCurenta_HASP(New Byte() {}, True, True)) <= 45 Then
                ' While the key's stored date is later than the system clock, the user is asked to
                ' correct the clock and retry. Cancel closes the main form.
                While CDbl(gUseri.getDataCurenta_HASP(New Byte() {}, False, True)) > Now.ToOADate
                    If MessageBox.Show("Data sistemului dvs nu poate fi modificata deoarece aveti licenta pe anumite module limitata in timp !" & vbNewLine & "Modificati data dupa care apasati Retry, altfel aplicatia se va inchide." & vbNewLine & "Data la care tb sa reveniti tb sa fie mai mare de " & Format(DateTime.FromOADate(CDbl(gUseri.getDataCurenta_HASP(New Byte() {}, False, True))), "dd/MM/yyyy hh:mm"), "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Retry Then
                        Me.Close()
                        Return
                    End If
                End While
                ' Once the clock is accepted, the key's date is written as now multiplied by 1000
                ' and truncated with Fix.
                gUseri.setDataCurenta_HASP(Fix(Now.ToOADate * 1000))
            ElseIf gUseri.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.HASP_NET50 Then
                lic_hasp = gUseri.getPozitieLicentaInReg_NET50
                If CInt(gUseri.getInterogarePrezenta_HASP_NET50(Nothing, Type.GetType("System.Int64"), lic_hasp, True)) = 1 Then
                    gUseri.setInterogarePrezenta_HASP_NET50(lic_hasp, 0)
                End If
            End If
        Else
            ' If the key is missing, the user keeps being prompted until it is reconnected. Retry
            ' sets the check interval to 150000 ms. Cancel sets it to 10000 ms and closes the main
            ' form.
            While gUseri.getStatutCheieHASP(False) <> clsFormatareCelulaGrid.StatutCheieHARD.Ok

                If MessageBox.Show("Licenta USB nu este conectata, desi la pornirea aplicatiei era prezenta!" & vbNewLine & "Reconectati licenta USB dupa care apasati Retry, altfel aplicatia se va inchide.", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Retry Then
                    Me.timCheckHASP.Interval = 150000
                Else
                    timCheckHASP.Interval = 10000
                    Me.Close()
                    Return
                End If
            End While
        End If

    End Sub

    ''' <summary>
    ''' After every check, the timer is re-enabled and a collection is forced.
    ''' </summary>
    Private Sub bgwHASP_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgwHASP.RunWorkerCompleted
        Me.timCheckHASP.Enabled = True
        GC.Collect()
    End Sub


#End Region

#Region "Menu"
    ''' <summary>
    ''' Closes the main form when no database can be selected. Otherwise it finishes the form
    ''' formatting with "end".
    ''' </summary>
    Private Sub AdministrareDBIfAutorizat(ByVal cuMesajIfNeautorizat As Boolean)
        If selectServer() = False Then Me.Close()

        FormatariFrmDD("end")
    End Sub

    Private Function selectServer() As Boolean

        ' Closes every open module before the database dialog. A child that cancels its closing
        ' stays active, and the database is then kept with the remaining windows open.
        While ActiveMdiChild IsNot Nothing
            Dim copil As Form = ActiveMdiChild
            copil.Close()
            ' If a child window refuses to close, the method returns True without showing the
            ' database dialog.
            If ActiveMdiChild Is copil Then Return True
        End While

        ' The splash is taken out of topmost mode so the database dialog can appear above it, and
        ' the mode is restored after the dialog.
        splash.TopMost = False

        Dim act As String
        Dim v1 As New FrmSelectDB

        v1.ShowDialog()

        ' Once a database has been chosen, the cached save-as and selection instances held by
        ' frmIndicatoare are discarded.
        frmIndicatoare.DistrugeInstanteSaveAsSelectVar()

        splash.TopMost = True
        act = utilDB.dataBaseConnectionString(utilDB.denumireBazaDate)

        ' An empty connection string for the current database name returns False, which makes
        ' AdministrareDBIfAutorizat close the main form.
        If act = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Shows the options dialog modally and disposes it afterwards. The auto-save timer is then
    ''' initialized again, so it uses the options as they now stand.
    ''' </summary>
    Private Sub mnuOptiuni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptiuniToolStripMenuItem.Click
        Dim v1 As New frmOptiuniAplicatie
        v1.ShowDialog()
        Me.Refresh()
        v1.Dispose()
        InitializareTimerSalvareAutomataDeviz()
    End Sub


    ''' <summary>
    ''' Both database administration menu items share this handler.
    ''' </summary>
    Private Sub mnuAdministrareDB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AdministrareBazeDeDateToolStripMenuItem.Click, AdministrareBazeDeDateToolStripMenuItem1.Click

        Me.AdministrareDBIfAutorizat(False)
    End Sub

    ''' <summary>
    ''' Closes only the active child window when one exists, so repeated clicks close the children
    ''' one at a time. The main form closes and is disposed only when no child is open.
    ''' </summary>
    Private Sub tsbIesire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IesireToolStripMenuItem.Click, tsbtnIesire.Click

        If Me.ActiveMdiChild IsNot Nothing Then
            Me.ActiveMdiChild.Close()
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Maps a window name to its form instance and shows it as an MDI child. The investment windows
    ''' and the project manager also record ModulDeschis. The project manager's report and
    ''' price-editing permissions are set from the user's access restrictions. Any unrecognized name
    ''' creates a new frmWinDoc.
    ''' </summary>
    Private Sub openWindow(ByVal fDeschisa As String)

        Cursor = Cursors.WaitCursor
        Dim f As System.Windows.Forms.Form = Nothing

        Select Case fDeschisa
            Case "frmAntemasuratoare"
                f = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                ModulDeschis = enum_ModululFerestrei.Antemasuratoare

            Case "frmOfertare"
                f = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                ModulDeschis = enum_ModululFerestrei.Oferte

            Case "frmContracte"
                f = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
                ModulDeschis = enum_ModululFerestrei.Contracte

            Case "frmIndicatoare"
                f = frmIndicatoare.getInstance()
                f.WindowState = FormWindowState.Maximized

            Case "frmDG"
                f = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Deviz_General)
                ModulDeschis = enum_ModululFerestrei.Deviz_General

            Case "frmResurse"
                f = frmResurse.getInstance()

            Case "frmCPM"
                f = GarneTo.ConstructPM.frmPrincipal.getInstance(Me)
                GarneTo.ConstructPM.frmPrincipal.ArePermisiuneRapoarte = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteProjectManager)
                GarneTo.ConstructPM.frmPrincipal.ArePermisiuneEditarePreturi = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiProjectManager)
                Cursor = Cursors.Default
                ModulDeschis = enum_ModululFerestrei.PM
            Case Else
                f = New frmWinDoc()
        End Select
        ' Every window opened here becomes a child of the main form. It is brought to the front,
        ' and if it was minimized it is maximized.
        f.MdiParent = Me

        f.Show()
        f.BringToFront()
        If f.WindowState = FormWindowState.Minimized Then
            f.WindowState = FormWindowState.Maximized
        End If


        Cursor = Cursors.Default
    End Sub

    Private Sub frmWinDocBase_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub


#Region "Investitii"

    ''' <summary>
    ''' These menu items delegate to the matching toolbar button handlers, so the menu and the
    ''' toolbar take the same path.
    ''' </summary>
    Private Sub AntemasuratoareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAntemasuratori.Click
        tsbtnAntemasuratoare_Click(sender, e)
    End Sub

    Private Sub OferteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiOfertari.Click
        tsbInvestitii_Click(sender, e)
    End Sub

    Private Sub ContracteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiDecontari.Click
        tsbtnContracte_Click(sender, e)
    End Sub

    Private Sub DevizGeneralToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiDevizGeneral.Click
        tsbtnDevizGeneral_Click(sender, e)
    End Sub

    Private Sub ProjectManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiProjectManager.Click
        tsbtnConstructPM_Click(sender, e)
    End Sub

#End Region

#Region "Normative"

    ''' <summary>
    ''' Each reference-data page is shown modally through frmComponenteVariabile with its page type
    ''' and False, then disposed once the dialog closes.
    ''' </summary>
    Private Sub mnuCurs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiCursEuro.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuSalMed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiSalariuMediu.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.SalariuMediu, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuPretCarb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretCarburant.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.PretCarburant, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Chooses the window type for the import/export dialog. The default is Oferte. The first
    ''' tagged toolbar button for an offer or a quantity-estimate module can change that default,
    ''' and an active investment child window overrides both.
    ''' </summary>
    Private Sub ImportExportDataDevizDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportExportDataDevizDToolStripMenuItem.Click
        Dim f As Form = Me.ActiveMdiChild
        Dim fTmp As frmImportExportNew2
        Dim tipFereastra As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Oferte
        If tsFerestreActive.Items.Count > 0 Then
            For Each btn As ToolStripItem In tsFerestreActive.Items
                If TypeOf btn Is ToolStripButton Then
                    ' This cast relies on every ToolStripButton in tsFerestreActive carrying a
                    ' tsFerestreActiveTag in its Tag property.
                    Dim opt As tsFerestreActiveTag = DirectCast(btn.Tag, tsFerestreActiveTag)
                    Select Case opt.Modul
                        Case enum_ModululFerestrei.Oferte
                            tipFereastra = enum_TipFereastraInvestitii.Oferte
                            Exit For
                        Case enum_ModululFerestrei.Antemasuratoare
                            tipFereastra = enum_TipFereastraInvestitii.Antemasuratoare
                            Exit For
                    End Select
                End If
            Next
        End If
        If TypeOf f Is frmInvestitii_2011 Then
            Dim finv As frmInvestitii_2011 = DirectCast(f, frmInvestitii_2011)
            tipFereastra = finv.TipFereastra
        End If
        fTmp = New frmImportExportNew2(tipFereastra)
        fTmp.ShowDialog()


    End Sub

    ''' <summary>
    ''' Opens the updates page in the default browser by passing the address to Process.Start.
    ''' </summary>
    Private Sub DescarcaActualizariToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescarcaActualizariToolStripMenuItem.Click

        System.Diagnostics.Process.Start("https://www.updates.example/dataconstruct/dataconstruct.php")
    End Sub


    ''' <summary>
    ''' Import is offered only to users allowed to edit the normative data. The export tab is
    ''' removed, so only the import page is shown, and the form opens without being modal.
    ''' Exceptions raised while preparing the form are ignored.
    ''' </summary>
    Private Sub ImportActualizariToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportActualizariToolStripMenuItem.Click
        If Utilizatori.PermiteEditareaNormelorRepublicane = True Then
            Dim f As New frmImportExportNewMain
            Try
                f.tabPagini.TabPages.Remove(f.tabExport)

                f.Show()
            Catch ex As Exception

            End Try

        Else
            MessageBox.Show("Drepturile dumneavoastra de acces nu permit importul din Data Construct", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub mnuPretEnEl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretEnergieElectrica.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.PretEnergie, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The annex pages use frmComponenteAnexe with their starting page and False. The modal pages
    ''' are disposed after closing, while the pages opened with Show stay open alongside the main
    ''' form.
    ''' </summary>
    Private Sub mnuUM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiUM.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)

        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuTransp_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.CategMijlTr, False)
        f.ShowDialog()
        f.Dispose()
    End Sub
    Private Sub mnuIndiciCAEN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiIndiciCAEN.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.ICAEN, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuIndiciTotalGrupa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiIndiceTotalPreturiDeConsum.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.ITPC, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuCpv_click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiCpv.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CPV, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuCategoriiLucrari_click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiCategoriiDeLucrari.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CategoriiLucrari, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuSetCoeficienti_click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiSetCoeficienti.Click
        Dim f As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.SetCoeficienti, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub mnuRecapitulatii_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiRecapitulatii.Click
        Dim f As New frmRecapitulatii
        f.ShowDialog()
    End Sub

    Private Sub mniFiseTehnice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiFiseTehnice.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.FiseTehnice, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub tsmiDocumenteExterne_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiDocumenteExterne.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.DocumenteExterne, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub tsmiIndiciRecapitulatii_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiIndiciRecapitulatii.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.IndiciRecapitulatii, False)
        f.Show()
    End Sub

    Private Sub tsmiCriteriiFiltare_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiCriteriiFiltare.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.CriteriiFiltrare, False)
        f.Show()
    End Sub
    Private Sub tsmiParametrii_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiParametrii.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parametrii, False)
        f.Show()
    End Sub
    Private Sub tsmiRapoarte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiRapoarte.Click
        Dim f As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Rapoarte, False)
        f.Show()
    End Sub


#End Region
#End Region


#Region "UTILITAR"


    ''' <summary>
    ''' The wizard is held in a WithEvents field so its AdaugatMaterial event reaches the handler
    ''' below while the dialog is open.
    ''' </summary>
    Private WithEvents frmWizAdModMatTehnOf As WizAdaugModifResurse
    Private WithEvents frmWizAdModRes As WizAdaugModifResurse

    ''' <summary>
    ''' Opens the add-material wizard. Its "add into" checkbox is labelled for the active recipe or
    ''' estimate window. With neither type active, the checkbox is disabled and removed from its
    ''' container.
    ''' </summary>
    Private Sub mnuMaterialNou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaterialToolStripMenuItem.Click
        Me.frmWizAdModMatTehnOf = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Adaugare material nou")
        frmWizAdModMatTehnOf.lblLista.Visible = True
        frmWizAdModMatTehnOf.cboLista.Visible = True

        If TypeOf Me.ActiveMdiChild Is frmRetetaArticol Then
            frmWizAdModMatTehnOf.chkAdaugIn.Text = "Adauga in reteta"
        ElseIf TypeOf Me.ActiveMdiChild Is frmDeviz Then
            frmWizAdModMatTehnOf.chkAdaugIn.Text = "Adauga in deviz"
        Else
            frmWizAdModMatTehnOf.chkAdaugIn.Enabled = False
            frmWizAdModMatTehnOf.chkAdaugIn.Parent.Controls.Remove(frmWizAdModMatTehnOf.chkAdaugIn)
        End If
        frmWizAdModMatTehnOf.chkAdaugIn.Visible = True
        frmWizAdModMatTehnOf.ShowDialog()

        ' After the wizard closes, the resources window reloads through mysetup, but only when a
        ' resource was added and that window already exists.
        If frmWizAdModMatTehnOf.AdaugatResursa AndAlso frmResurse.isInstanced = True Then
            frmResurse.getInstance.mysetup()
        End If
    End Sub

    ''' <summary>
    ''' When the checkbox is ticked, the new material's code and the quantity text are added into
    ''' the active recipe window or the active estimate window, depending on which type is active.
    ''' </summary>
    Private Sub frmWizAdModMatTehnOf_AdaugareRealizata() Handles frmWizAdModMatTehnOf.AdaugatMaterial
        If TypeOf Me.ActiveMdiChild Is frmRetetaArticol AndAlso frmWizAdModMatTehnOf.chkAdaugIn.Checked Then
            Dim frmRetetaArticolCurent As frmRetetaArticol = DirectCast(Me.ActiveMdiChild, frmRetetaArticol)
            frmRetetaArticolCurent.adaugareInReteta(frmWizAdModMatTehnOf.txtCantitatea.Text, frmWizAdModMatTehnOf.codResursa, GarneTo.Utilitare.enum_TipResursaSelectat.TR_Materiale)
        ElseIf TypeOf Me.ActiveMdiChild Is frmDeviz AndAlso frmWizAdModMatTehnOf.chkAdaugIn.Checked Then
            Dim deviz As frmDeviz = DirectCast(Me.ActiveMdiChild, frmDeviz)
            frmDeviz.tratareEvenimentAdaugareRealizata(frmWizAdModMatTehnOf.codResursa, frmWizAdModMatTehnOf.txtCantitatea.Text, GarneTo.Utilitare.enum_TipResursaSelectat.TR_Materiale, deviz)
        End If
    End Sub

#End Region

End Class
