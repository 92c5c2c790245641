' Serves the main MDI window's menu and toolbar commands. The resource menus build a fresh
' WizAdaugModifResurse in frmWizAdModRes and show it modally, and that field's events carry the
' chosen resource into the active recipe (frmRetetaArticol) or estimate (frmDeviz). At startup
' FereastraStartInitial picks a module window from the saved setting, walks a fallback chain of
' application rights and then starts the _bgwWb check. The tsFerestreActive strip lists open
' windows, and every button on it carries a tsFerestreActiveTag holding the form, its module and
' its position. ModulDeschis and the timMDIChildActivate timer decide when refreshWindowList
' rebuilds that list.
Imports System.ComponentModel
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmWinDoc
    Inherits frmWinDocBase


#Region "Meniuri Active"
    ''' <summary>
    ''' Builds a new wizard on every click, so state from an earlier dialog is never reused. Because
    ''' frmWizAdModRes is the target of Handles clauses, assigning it moves the AdaugatManopera,
    ''' AdaugatUtilaj and AdaugatTransport handlers onto the new instance.
    ''' </summary>
    Private Sub MnuManoperaNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManoperaToolStripMenuItem.Click
        frmWizAdModRes = _
            New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmanopera, "Adaugare manopera")

        ' The checkbox is shown only when a recipe or estimate window is active, and its caption
        ' names which one would receive the resource. With any other child, or none, it is hidden.
        If TypeOf ActiveMdiChild Is frmRetetaArticol Then
            frmWizAdModRes.chkAdaugInReteta.Visible = True
            frmWizAdModRes.chkAdaugInReteta.Text = "Adaugare in reteta"
        ElseIf TypeOf ActiveMdiChild Is frmDeviz Then
            frmWizAdModRes.chkAdaugInReteta.Visible = True
            frmWizAdModRes.chkAdaugInReteta.Text = "Adaugare in deviz"
        Else
            frmWizAdModRes.chkAdaugInReteta.Visible = False
        End If
        ' ShowDialog blocks until the wizard closes, so AdaugatResursa is read only after the user
        ' has finished.
        frmWizAdModRes.ShowDialog()

        ' Refreshes the resource list only when one was added. Checking isInstanced first means
        ' getInstance is reached only when the list window already exists.
        If frmWizAdModRes.AdaugatResursa = True Then
            If frmResurse.isInstanced = True Then
                frmResurse.getInstance.mysetup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the manopera handler, with the addutilaj source and its own title.
    ''' </summary>
    Private Sub mnuUtilajNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilajToolStripMenuItem.Click
        frmWizAdModRes = _
            New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilaj, "Adauga utilaj")
        If TypeOf ActiveMdiChild Is frmRetetaArticol Then
            frmWizAdModRes.chkAdaugInReteta.Visible = True
            frmWizAdModRes.chkAdaugInReteta.Text = "Adaugare in reteta"
        ElseIf TypeOf ActiveMdiChild Is frmDeviz Then
            frmWizAdModRes.chkAdaugInReteta.Visible = True
            frmWizAdModRes.chkAdaugInReteta.Text = "Adaugare in deviz"
        Else
            frmWizAdModRes.chkAdaugInReteta.Visible = False
        End If
        frmWizAdModRes.ShowDialog()

        If frmWizAdModRes.AdaugatResursa = True Then
            If frmResurse.isInstanced = True Then
                frmResurse.getInstance.mysetup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow again, with the addtransport source.
    ''' </summary>
    Private Sub mnuTransportNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransportToolStripMenuItem.Click
        frmWizAdModRes = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addtransport, "Adauga transport")

        If TypeOf ActiveMdiChild Is frmRetetaArticol Then
            frmWizAdModRes.chkAdaugInReteta.Visible = True
            frmWizAdModRes.chkAdaugInReteta.Text = "Adaugare in reteta"
        ElseIf TypeOf ActiveMdiChild Is frmDeviz Then
            frmWizAdModRes.chkAdaugInReteta.Visible = True
            frmWizAdModRes.chkAdaugInReteta.Text = "Adaugare in deviz"
        Else
            frmWizAdModRes.chkAdaugInReteta.Visible = False
        End If
        frmWizAdModRes.ShowDialog()

        If frmWizAdModRes.AdaugatResursa = True Then
            If frmResurse.isInstanced = True Then
                frmResurse.getInstance.mysetup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the wizard raises AdaugatManopera and routes the quantity text to the active
    ''' child. A recipe gets the text parsed by Optim.getDecimalValue, while an estimate gets the
    ''' raw text, the resource code and the active frmDeviz passed explicitly.
    ''' </summary>
    Private Sub frmWizAdModRes_AdaugatManopera() Handles frmWizAdModRes.AdaugatManopera
        ' Both the child type and AdaugatResursa must hold; for any other active window, or if
        ' nothing was added, the event is ignored.
        If TypeOf ActiveMdiChild Is frmRetetaArticol AndAlso frmWizAdModRes.AdaugatResursa = True Then
            Dim reteta = DirectCast(ActiveMdiChild, frmRetetaArticol)
            Dim val = Optim.getDecimalValue(frmWizAdModRes.txtRetetaMan.Text)
            reteta.adaugareInReteta(val, frmWizAdModRes.codResursa, enum_TipResursaSelectat.Manopera)
        ElseIf TypeOf ActiveMdiChild Is frmDeviz AndAlso frmWizAdModRes.AdaugatResursa = True Then
            Dim dev = DirectCast(ActiveMdiChild, frmDeviz)
            frmDeviz.tratareEvenimentAdaugareRealizata(frmWizAdModRes.codResursa, _
                                                          frmWizAdModRes.txtRetetaMan.Text, _
                                                          enum_TipResursaSelectat.Manopera, dev)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the manopera handler but reads txtRetetaUti and tags the resource as Utilaj.
    ''' </summary>
    Private Sub frmWizAdModRes_AdaugatUtilaj() Handles frmWizAdModRes.AdaugatUtilaj
        If TypeOf ActiveMdiChild Is frmRetetaArticol AndAlso frmWizAdModRes.AdaugatResursa = True Then
            Dim reteta = DirectCast(ActiveMdiChild, frmRetetaArticol)
            ' Parsed with Optim.getDecimalValue, as the manopera handler does for the same field.
            Dim val = Optim.getDecimalValue(frmWizAdModRes.txtRetetaUti.Text)
            reteta.adaugareInReteta(val, frmWizAdModRes.codResursa, enum_TipResursaSelectat.Utilaj)
        ElseIf TypeOf ActiveMdiChild Is frmDeviz AndAlso frmWizAdModRes.AdaugatResursa = True Then
            Dim dev = DirectCast(ActiveMdiChild, frmDeviz)
            frmDeviz.tratareEvenimentAdaugareRealizata(frmWizAdModRes.codResursa, _
                                                          frmWizAdModRes.txtRetetaUti.Text, _
                                                          enum_TipResursaSelectat.Utilaj, dev)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the manopera handler but reads txtRetetaTra and tags the resource as Transport.
    ''' </summary>
    Private Sub frmWizAdModRes_AdaugatTransport() Handles frmWizAdModRes.AdaugatTransport
        If TypeOf ActiveMdiChild Is frmRetetaArticol AndAlso frmWizAdModRes.AdaugatResursa = True Then
            Dim reteta = DirectCast(ActiveMdiChild, frmRetetaArticol)
            ' Same parsing rule as the utilaj handler.
            Dim val = Optim.getDecimalValue(frmWizAdModRes.txtRetetaTra.Text)
            reteta.adaugareInReteta(val, frmWizAdModRes.codResursa, enum_TipResursaSelectat.Transport)
        ElseIf TypeOf ActiveMdiChild Is frmDeviz AndAlso frmWizAdModRes.AdaugatResursa = True Then
            Dim dev = DirectCast(ActiveMdiChild, frmDeviz)
            frmDeviz.tratareEvenimentAdaugareRealizata(frmWizAdModRes.codResursa, _
                                                          frmWizAdModRes.txtRetetaTra.Text, _
                                                          enum_TipResursaSelectat.Transport, dev)
        End If
    End Sub

    ''' <summary>
    ''' Each partner handler differs only in the one-letter code passed with the "adaugare" mode and
    ''' 0. A form shown with ShowDialog is not disposed when it closes, hence the explicit Dispose.
    ''' </summary>
    Private Sub mnuBeneficiarNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As WizAdaugModifPartener
        frm = New WizAdaugModifPartener("adaugare", "B", 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuExecutantNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As WizAdaugModifPartener
        frm = New WizAdaugModifPartener("adaugare", "E", 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuProiectantNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As WizAdaugModifPartener
        frm = New WizAdaugModifPartener("adaugare", "P", 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuFurnizorNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As WizAdaugModifPartener
        frm = New WizAdaugModifPartener("adaugare", "F", 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuAsociatNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As WizAdaugModifPartener
        frm = New WizAdaugModifPartener("adaugare", "A", 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuSubcontractantNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As WizAdaugModifPartener
        frm = New WizAdaugModifPartener("adaugare", "S", 0)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

#End Region

#Region "Taskuri generale"

#Region "Dictionare"

    ''' <summary>
    ''' Uses the single frmDictionare instance as an MDI child. Show followed by BringToFront also
    ''' brings an already open dictionary window forward rather than opening a second one.
    ''' </summary>
    Private Sub DictionareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDictionare.Click
        With frmDictionare.getInstance
            .MdiParent = Me
            .Show()
            .BringToFront()
        End With
    End Sub

#End Region

#End Region

#Region "Taskuri Tool Strip"

    ''' <summary>
    ''' Applies to every MDI child, not just the active one. The guard means nothing happens when
    ''' children exist but none is active.
    ''' </summary>
    Private Sub tsmiMinimizareFerestre_Click(sender As System.Object, e As System.EventArgs) Handles tsmiMinimizareFerestre.Click
        If ActiveMdiChild IsNot Nothing Then
            For Each frmActiv As Form In MdiChildren
                frmActiv.WindowState = FormWindowState.Minimized
            Next
        End If
    End Sub

    Private Sub tsmiRestaurareFerestre_Click(sender As System.Object, e As System.EventArgs) Handles tsmiRestaurareFerestre.Click
        If ActiveMdiChild IsNot Nothing Then
            For Each frmActiv As Form In MdiChildren
                frmActiv.WindowState = FormWindowState.Normal
            Next
        End If
    End Sub

    Private Sub tsmiMaximizareFerestre_Click(sender As System.Object, e As System.EventArgs) Handles tsmiMaximizareFerestre.Click
        If ActiveMdiChild IsNot Nothing Then
            For Each frmActiv As Form In MdiChildren
                frmActiv.WindowState = FormWindowState.Maximized
            Next
        End If
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array snapshot, so closing forms inside the loop does not disturb the
    ''' iteration. A child can still cancel its own close.
    ''' </summary>
    Private Sub tsmiInchideFerestre_Click(sender As System.Object, e As System.EventArgs) Handles tsmiInchideFerestre.Click
        If ActiveMdiChild IsNot Nothing Then
            For Each frmActiv As Form In MdiChildren
                frmActiv.Close()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Two buttons share this handler, and openWindow receives the form's name as a string.
    ''' </summary>
    Private Sub tsbInvestitii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDevizAnalitic.Click, tsbtnInvestitii.Click
        openWindow("frmOfertare")
    End Sub

    ''' <summary>
    ''' The contracts button and the execution report button both open frmContracte.
    ''' </summary>
    Private Sub tsbtnContracte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnContracte.Click, tsbtnRaportExecutie.Click
        openWindow("frmContracte")
    End Sub

    Private Sub tsbIndicatoare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIndicatoare.Click
        openWindow("frmIndicatoare")
    End Sub

    Private Sub tsbResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnResurse.Click
        openWindow("frmResurse")
    End Sub

    Private Sub tsbOferte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOferte.Click
        openWindow("frmOferte")
    End Sub

    ''' <summary>
    ''' Reached from both a toolbar button and a menu item. The dialog opens on the Parteneri page
    ''' and is disposed after it closes.
    ''' </summary>
    Private Sub tsbParteneri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnParteneri.Click, tsmiParteneri.Click
        Dim frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, False)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

#End Region

#Region "Verificare drepturi aplicatie"
    ''' <summary>
    ''' Returns the start window the rights allow, recursing along a fixed cycle: Antemasuratoare,
    ''' Estimator, Decont, DosarOfertare, ProjectManager, then back to Antemasuratoare. For example,
    ''' Estimator without Ofertare but with Decontare yields Decont. Values outside these five come
    ''' back unchanged. Because the chain is a cycle, the recursion ends only when some module in it
    ''' has its right.
    ''' </summary>
    Private Function getFereastraActiva(ByVal fereastraInitiala As TipuriFerestreInitiale) As TipuriFerestreInitiale
        Dim fereastraValidata As TipuriFerestreInitiale = fereastraInitiala

        Select Case fereastraInitiala
            Case TipuriFerestreInitiale.Antemasuratoare
                If Not clsDrepturiAplicatie.drepturiAplicatie.Antemasuratoare Then
                    fereastraValidata = getFereastraActiva(TipuriFerestreInitiale.Estimator)
                End If

            Case TipuriFerestreInitiale.Estimator
                If Not clsDrepturiAplicatie.drepturiAplicatie.Ofertare Then
                    fereastraValidata = getFereastraActiva(TipuriFerestreInitiale.Decont)
                End If

            Case TipuriFerestreInitiale.Decont
                If Not clsDrepturiAplicatie.drepturiAplicatie.Decontare Then
                    fereastraValidata = getFereastraActiva(TipuriFerestreInitiale.DosarOfertare)
                End If

            Case TipuriFerestreInitiale.DosarOfertare
                If Not clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral Then
                    fereastraValidata = getFereastraActiva(TipuriFerestreInitiale.ProjectManager)
                End If

            Case TipuriFerestreInitiale.ProjectManager
                If Not clsDrepturiAplicatie.drepturiAplicatie.ConstructPM Then
                    fereastraValidata = getFereastraActiva(TipuriFerestreInitiale.Antemasuratoare)
                End If
        End Select

        Return fereastraValidata
    End Function

    ''' <summary>
    ''' sender and e are forwarded unchanged to whichever click handler opens the start window. When
    ''' cuValidareDrepturi is set and no module is active, the method exits before opening anything
    ''' or starting _bgwWb.
    ''' </summary>
    Private Sub FereastraStartInitial(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal cuValidareDrepturi As Boolean)

        If cuValidareDrepturi AndAlso Not clsDrepturiAplicatie.areModuleActive Then Exit Sub
        ' The project manager toolbars start hidden; tsbtnConstructPM_Click shows them again if
        ' that module is opened.
        cpm_ToolStripPanel2.Visible = False
        tsmiConstructProjectManager.Visible = False

        Select Case SetariFormatare.Fereastra_Initiala
            Case TipuriFerestreInitiale.Gol, TipuriFerestreInitiale.Indicatoare, TipuriFerestreInitiale.Resurse, TipuriFerestreInitiale.Oferte, TipuriFerestreInitiale.Parteneri, TipuriFerestreInitiale.Soft
                'Nu fac nimic
            Case TipuriFerestreInitiale.Antemasuratoare, TipuriFerestreInitiale.Estimator, TipuriFerestreInitiale.Decont, TipuriFerestreInitiale.DosarOfertare, TipuriFerestreInitiale.ProjectManager
                If cuValidareDrepturi Then
                    ' The validated choice is written back into
                    ' SetariFormatare.Fereastra_Initiala, so the second Select and any later
                    ' reader see the substituted window.
                    SetariFormatare.Fereastra_Initiala = getFereastraActiva(SetariFormatare.Fereastra_Initiala)
                End If
        End Select

        Select Case SetariFormatare.Fereastra_Initiala
            Case TipuriFerestreInitiale.Gol
                Me.Cursor = Cursors.Default
            Case TipuriFerestreInitiale.Antemasuratoare
                ' With validation on, a user restricted from this module gets no start window at
                ' all; nothing falls back here. With validation off, the window opens regardless.
                If Not cuValidareDrepturi OrElse Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulAntemasuratoare) Then
                    tsbtnAntemasuratoare_Click(sender, e)
                End If
            Case TipuriFerestreInitiale.Estimator
                If Not cuValidareDrepturi OrElse Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulEstimator) Then
                    tsbInvestitii_Click(sender, e)
                End If
            Case TipuriFerestreInitiale.Decont
                If Not cuValidareDrepturi OrElse Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulDecont) Then
                    tsbtnContracte_Click(sender, e)
                End If
            Case TipuriFerestreInitiale.DosarOfertare
                If Not cuValidareDrepturi OrElse Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulDosarOfertare) Then
                    tsmiInvestitiiDevizGeneral_Click(sender, e)
                End If
            Case TipuriFerestreInitiale.ProjectManager
                If Not cuValidareDrepturi OrElse Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulProjectManager) Then
                    tsbtnConstructPM_Click(sender, e)
                End If
            ' Indicatoare, Resurse, Oferte, Parteneri and Soft open without any rights or user
            ' check.
            Case TipuriFerestreInitiale.Indicatoare
                tsbIndicatoare_Click(sender, e)
            Case TipuriFerestreInitiale.Resurse
                tsbResurse_Click(sender, e)
            Case TipuriFerestreInitiale.Oferte
                tsbOferte_Click(sender, e)
            Case TipuriFerestreInitiale.Parteneri
                tsbParteneri_Click(sender, e)
            Case TipuriFerestreInitiale.Soft
                tsbtnOnline_Click(sender, e)
        End Select

        ' Starts the online check in the background. RunWorkerAsync throws if the worker is still
        ' busy from an earlier call.
        _bgwWb.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and yields True when the last online post is newer than the last time
    ''' the online page was opened.
    ''' </summary>
    Private Sub _bgwWb_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles _bgwWb.DoWork
        e.Result = ISDPOnline.DataUltimeiPostari > ISDPOnline.DataUltimeiDeschideriIsdpOnline
    End Sub

    ''' <summary>
    ''' If DoWork threw, reading e.Result rethrows that error here. Otherwise True opens the online
    ''' page, which passes the completion args on as plain EventArgs.
    ''' </summary>
    Private Sub _bgwWb_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _bgwWb.RunWorkerCompleted
        If CBool(e.Result) Then
            tsbtnOnline_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Antemasuratoare"


    Private Sub tsbtnAntemasuratoare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAntemasuratoare.Click
        openWindow("frmAntemasuratoare")
    End Sub

    ''' <summary>
    ''' Opens the same frmDG window as the DevizGeneral handlers.
    ''' </summary>
    Private Sub InvToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        openWindow("frmDG")
    End Sub
#End Region

#Region "Prject manager"
    ''' <summary>
    ''' ModulDeschis is set before the search so that refreshWindowList, if it runs, lists the
    ''' project manager module.
    ''' </summary>
    Private Sub tsbtnConstructPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnConstructPM.Click
        ModulDeschis = enum_ModululFerestrei.ProjectManagerState

        ' An existing activities window is reused: the list is refreshed and the window is brought
        ' forward, and the method returns without re-running the frmPrincipal setup.
        For Each It As ToolStripItem In tsFerestreActive.Items
            ' Items without a tag are skipped. A tag of another type throws
            ' InvalidCastException here.
            If It.Tag Is Nothing Then Continue For
            Dim TagPozitie = DirectCast(It.Tag, tsFerestreActiveTag)
            If TypeOf TagPozitie.Formular Is ConstructPM.frmActivitati Then
                refreshWindowList()
                TagPozitie.Formular.Show()

                TagPozitie.Formular.BringToFront()
                Exit Sub
            End If
        Next

        cpm_ToolStripPanel2.Visible = True
        tsmiConstructProjectManager.Visible = True
        cpm_tlsActivitatiResurse.Visible = True
        cpm_tlsProiect.Visible = True
        tsmiConstructProjectManager.Visible = True
        ' Join docks both tool strips into cpm_ToolStripPanel2 so they show as one toolbar row.
        cpm_ToolStripPanel2.Join(cpm_tlsActivitatiResurse)
        cpm_ToolStripPanel2.Join(cpm_tlsProiect)
        cpm_tlsbGrafic.Visible = True
        cpm_tsbZoomIn.Visible = True
        cpm_tsbZoomOut.Visible = True
        ' princ is created once, with this form as its host. The two permission flags are computed
        ' only at that first creation.
        If princ Is Nothing Then
            princ = ConstructPM.frmPrincipal.getInstance(Me)
            ConstructPM.frmPrincipal.ArePermisiuneRapoarte = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteProjectManager)
            ConstructPM.frmPrincipal.ArePermisiuneEditarePreturi = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.EditarePreturiProjectManager)
        End If
        ' The Load and Shown handlers are invoked directly on each open, so frmPrincipal's setup
        ' runs every time this path is taken.
        princ.frmPrincipal_Load(sender, e)
        princ.frmPrincipal_Shown(sender, e)
    End Sub
#End Region

#Region "DevizGeneral"
    ''' <summary>
    ''' Forwards to the menu handler so the button and the menu item share one path.
    ''' </summary>
    Private Sub tsbtnDevizGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDevizGeneral.Click
        tsmiInvestitiiDevizGeneral_Click(sender, e)
    End Sub

    Private Sub tsmiInvestitiiDevizGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        openWindow("frmDG")
    End Sub
#End Region

#Region "Listare ferestre active"
    ''' <summary>
    ''' Enabling the timer defers refreshWindowList to the next tick, instead of rebuilding the list
    ''' inside the activation event. Activations of an activities window are also forwarded to
    ''' princ.
    ''' </summary>
    Private Sub frmWinDoc_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        timMDIChildActivate.Enabled = True
        If ActiveMdiChild IsNot Nothing Then
            If TypeOf Me.ActiveMdiChild Is ConstructPM.frmActivitati Then
                princ.frmPrincipal_MdiChildActivate(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Untagged items such as separators are ignored. The project manager toolbars are shown only
    ''' when the clicked window is an activities form and hidden for any other window.
    ''' </summary>
    Private Sub tsFerestreActive_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsFerestreActive.ItemClicked
        If e.ClickedItem.Tag Is Nothing Then Exit Sub

        Dim TagPozitie = DirectCast(e.ClickedItem.Tag, tsFerestreActiveTag)
        If TypeOf TagPozitie.Formular Is ConstructPM.frmActivitati Then
            cpm_ToolStripPanel2.Visible = True
            tsmiConstructProjectManager.Visible = True
            TagPozitie.Formular.BringToFront()
        Else
            cpm_ToolStripPanel2.Visible = False
            tsmiConstructProjectManager.Visible = False
            TagPozitie.Formular.BringToFront()
        End If

        ' Only the listed module values switch ModulDeschis and rebuild the list. Any other module
        ' leaves both unchanged even when it differs from the current one.
        If Not TagPozitie.Modul = ModulDeschis Then
            Select Case TagPozitie.Modul
                Case enum_ModululFerestrei.AntemasuratoareState, _
                     enum_ModululFerestrei.ConstructPMState, _
                     enum_ModululFerestrei.IndicatoareSysteHomeState, _
                     enum_ModululFerestrei.WinDocState, _
                     enum_ModululFerestrei.ProjectManagerState
                    ModulDeschis = TagPozitie.Modul
                    refreshWindowList()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A middle click closes the window under the cursor. Items without a tag are skipped, and the
    ''' form is brought to front before Close.
    ''' </summary>
    Private Sub tsFerestreActive_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tsFerestreActive.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            Dim Bara = DirectCast(sender, ToolStrip)
            If Not Bara.GetItemAt(e.X, e.Y) Is Nothing AndAlso Bara.GetItemAt(e.X, e.Y).Tag IsNot Nothing Then
                Dim TagPoATra = DirectCast(Bara.GetItemAt(e.X, e.Y).Tag, tsFerestreActiveTag)
                Dim frm As Form = TagPoATra.Formular
                frm.BringToFront()
                frm.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks each button as it is added: a button with text but without a tsFerestreActiveTag
    ''' throws. A Pozitie of 0 counts as unset and only shows an error, and the button stays on the
    ''' strip.
    ''' </summary>
    Private Sub tsFerestreActive_ItemAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemEventArgs) Handles tsFerestreActive.ItemAdded
        If TypeOf e.Item Is ToolStripButton Then
            If Not String.IsNullOrEmpty(DirectCast(e.Item, ToolStripButton).Text) Then
                If Not TypeOf DirectCast(e.Item, ToolStripButton).Tag Is tsFerestreActiveTag Then
                    Throw New Exception("Toate butoanele din bara tsFerestreActive trebuie sa aiba tag de tip corect")
                ElseIf DirectCast(DirectCast(e.Item, ToolStripButton).Tag, tsFerestreActiveTag).Pozitie = 0 Then
                    MessageBox.Show("Pozitia nu a fost setata pe butonul " & e.Item.Name, "Eroare", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disables itself first, so a burst of MDI activations costs a single refreshWindowList.
    ''' </summary>
    Private Sub timMDIChildActivate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timMDIChildActivate.Tick
        timMDIChildActivate.Enabled = False
        refreshWindowList()
    End Sub
#End Region

#Region "Constante"

    ''' <summary>
    ''' Returns a new 120 by 22 Size on each access.
    ''' </summary>
    Private Shared ReadOnly Property DimensiuneButonMare As Size
        Get
            Return New Size(120, 22)
        End Get
    End Property

    ''' <summary>
    ''' Returns a new 23 by 22 Size on each access; the height matches DimensiuneButonMare.
    ''' </summary>
    Private Shared ReadOnly Property DimensiuneButonMic() As Size
        Get
            Return New Size(23, 22)
        End Get
    End Property
#End Region

End Class
