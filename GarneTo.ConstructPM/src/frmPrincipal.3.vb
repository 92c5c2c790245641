' Part of the main MDI window: it drives press-and-hold zooming of the Gantt timeline in the
' active frmActivitati child, turns toolbar and menu commands on or off depending on whether such
' a project window is active, builds budget rows into a pmDataSet, keeps the grouping and
' filtering combo boxes in step with the child, and runs startup. Zooming needs a fixed order of
' calls: MouseDown arms a timer with m_initdelay and sets downZI or downZO, each Tick changes the
' visible date range, and MouseUp stops the timer and reloads the chart. Load sets up _setari and
' error reporting before any project is open, so the project-dependent commands start disabled.
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Imports GarneTo.ErrorReporting

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region " Zoom in / out "

    ''' <summary>
    ''' Repeats zoom-in while the button is held. Each tick runs the button's Click handler and then
    ''' narrows the shown date range of the active child's Gantt by a step that depends on its time
    ''' resolution. Once the shown span drops below 10 days, zoom-in is disabled and the repetition
    ''' ends.
    ''' </summary>
    Private Sub timerprocZI(ByVal o1 As Object, ByVal e1 As EventArgs) Handles timerZI.Tick
        ' The first tick comes after m_initdelay, set in MouseDown. From here on, ticks follow
        ' every m_repdelay, so a long press first pauses and then repeats at that rate.
        timerZI.Interval = m_repdelay
        ' MouseUp clears downZI, so a tick already queued after release does nothing.
        If downZI Then
            ' After the first time, just use the small value
            onceZI = True
            ' PerformClick raises the Click event of the zoom-in button as if the user had clicked
            ' it, before this method changes the range itself.
            main.cpm_tsbZoomIn.PerformClick()

            ' The active MDI child must be a frmActivitati here; DirectCast throws
            ' InvalidCastException for any other form type.
            Dim frm As frmActivitati = DirectCast(main.ActiveMdiChild, frmActivitati)
            main.cpm_tsbZoomOut.Enabled = True

            ' The lower limit for zooming in is a span of 10 whole days. For example, 1 Mar to 31
            ' Mar is 30 days, so the range is narrowed; 1 Mar to 8 Mar is 7 days, so the Else
            ' branch stops the repetition.
            If (frm.Gantt1.DateScaler.StopTime - frm.Gantt1.DateScaler.StartTime).Days >= 10 Then
                ' Step sizes for zooming in: Day removes 4 days, Month 1 month, Quart 6 months,
                ' Year 1 year. No other resolution has a branch, so with any other resolution the
                ' range is left unchanged.
                If frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Day Then
                    ' tinContDIDS decides which edge moves. With "DI" the stop time is pulled
                    ' earlier and the start stays put; with any other value the start time is
                    ' pushed later.
                    If frm.tinContDIDS.Equals("DI") Then
                        ' The new edge is computed from DateScalerProperties, not from DateScaler.
                        ' With a properties stop time of 31 Mar at Day resolution, the new stop is
                        ' 27 Mar.
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddDays(-4)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddDays(4)
                    End If
                    ' dateScaler1 is given the same range so that it stays in step with the
                    ' Gantt's own scaler.
                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime
                    ' Assigns the scaler's current start and stop times back to it; only the Day
                    ' branch does this.
                    frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScaler.StopTime
                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Month Then
                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddMonths(-1)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddMonths(1)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime


                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Quart Then
                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddMonths(-6)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddMonths(6)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime


                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Year Then

                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddYears(-1)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddYears(1)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime

                End If
            Else
                ' The range is already at the lower limit. Zoom-out stays available and the held
                ' press stops repeating.
                main.cpm_tsbZoomIn.Enabled = False
                main.cpm_tsbZoomOut.Enabled = True
                timerZI.Enabled = False
                downZI = False
            End If
            ' diGantt and dsGantt take their values from dateScaler1 on every tick, including the
            ' one that stops the repetition, where dateScaler1 is not changed first.
            frm.diGantt = frm.dateScaler1.StartTime
            frm.dsGantt = frm.dateScaler1.StopTime
        End If
    End Sub

    ''' <summary>
    ''' Mirror of timerprocZI that widens the range while zoom-out is held, up to a span of 1100
    ''' days. Step sizes: Hour6 adds 1 day, Day 4 days, Month 1 month, Quart 6 months; the Year
    ''' branch changes nothing.
    ''' </summary>
    Private Sub timerprocZO(ByVal o1 As Object, ByVal e1 As EventArgs) Handles timerZO.Tick
        ' The first tick uses m_initdelay, set in MouseDown; every later tick uses the repeat
        ' delay m_repdelay.
        timerZO.Interval = m_repdelay
        If downZO Then
            ' After the first time, just use the small value
            onceZO = True
            main.cpm_tsbZoomOut.PerformClick()

            Dim frm As frmActivitati = DirectCast(main.ActiveMdiChild, frmActivitati)
            main.cpm_tsbZoomIn.Enabled = True

            ' The range is widened only while the span is 1100 days or less. One step can
            ' therefore take it a little beyond that, for example 1099 days at Quart resolution
            ' plus 6 months.
            If (frm.Gantt1.DateScaler.StopTime - frm.Gantt1.DateScaler.StartTime).Days <= 1100 Then
                ' With "DI" the stop edge moves later; with any other value the start edge moves
                ' earlier. The new edge is computed from DateScalerProperties.
                If frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Hour6 Then
                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddDays(1)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddDays(-1)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime

                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Day Then
                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddDays(4)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddDays(-4)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime


                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Month Then
                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddMonths(1)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddMonths(-1)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime
                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Quart Then
                    If frm.tinContDIDS.Equals("DI") Then
                        frm.Gantt1.DateScaler.StopTime = frm.Gantt1.DateScalerProperties.StopTime.AddMonths(6)
                    Else
                        frm.Gantt1.DateScaler.StartTime = frm.Gantt1.DateScalerProperties.StartTime.AddMonths(-6)
                    End If

                    frm.dateScaler1.StartTime = frm.Gantt1.DateScaler.StartTime
                    frm.dateScaler1.StopTime = frm.Gantt1.DateScaler.StopTime


                ElseIf frm.res = PlexityHide.GTP.NonLinearTime.TimeResolution.Year Then
                End If
            Else
                ' Beyond the upper limit, zoom-out is disabled, zoom-in is re-enabled, and the
                ' held press stops repeating.
                main.cpm_tsbZoomOut.Enabled = False
                main.cpm_tsbZoomIn.Enabled = True
                timerZO.Enabled = False
                downZO = False
            End If
            ' diGantt and dsGantt are copied from dateScaler1 after every tick, as in zoom-in.
            frm.diGantt = frm.dateScaler1.StartTime
            frm.dsGantt = frm.dateScaler1.StopTime
        End If
    End Sub
    ''' <summary>
    ''' Arms the repeating zoom-in only when some MDI child is open. With no child the timer never
    ''' starts, so the tick handler's cast is never reached.
    ''' </summary>
    Public Sub tsbZoomIn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomIn.MouseDown
        If Not main.ActiveMdiChild Is Nothing Then
            ' Start the timer
            timerZI.Interval = m_initdelay
            timerZI.Start()
            downZI = True
        End If
    End Sub

    ''' <summary>
    ''' Ends the press whether or not a timer was running, then reloads the chart once, so the Gantt
    ''' is redrawn only after the user lets go.
    ''' </summary>
    Public Sub tsbZoomIn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomIn.MouseUp
        ' Stop the timer  :)
        timerZI.Stop()
        downZI = False

        ' The reload checks the child's type itself, so it is harmless when no project window is
        ' active.
        ReincarcareChartFrmActivitati()
    End Sub
    ''' <summary>
    ''' Same arming as for zoom-in: the first zoom-out tick follows after m_initdelay, and the tick
    ''' handler switches to m_repdelay.
    ''' </summary>
    Public Sub tsbZoomOut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomOut.MouseDown
        If Not main.ActiveMdiChild Is Nothing Then
            timerZO.Interval = m_initdelay
            ' Start the timer
            timerZO.Start()
            downZO = True
        End If
    End Sub

    ''' <summary>
    ''' Stops the repeat and redraws the chart once for the range reached.
    ''' </summary>
    Public Sub tsbZoomOut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cpm_tsbZoomOut.MouseUp
        ' Stop the timer  :)
        timerZO.Stop()
        downZO = False

        ReincarcareChartFrmActivitati()
    End Sub
    ''' <summary>
    ''' Reloads the active frmActivitati chart and does nothing for any other child or when none is
    ''' open.
    ''' </summary>
    Private Sub ReincarcareChartFrmActivitati()
        If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            ' The first argument is True only when the child's cmbTipRes has an item selected
            ' (SelectedIndex is -1 when nothing is selected). The other two arguments are always
            ' True and False.
            DirectCast(main.ActiveMdiChild, frmActivitati).ReincarcareChart(DirectCast(main.ActiveMdiChild, frmActivitati).cmbTipRes.SelectedIndex >= 0, True, False)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the options object that frmPrincipal_Load builds from the config file. It is Nothing
    ''' before Load runs.
    ''' </summary>
    Public ReadOnly Property Setari() As Optiuni
        Get
            Return _setari
        End Get
    End Property
    
    ''' <summary>
    ''' Passes the file path to the active project window to import it there. With no frmActivitati
    ''' active, it only tells the user that the chosen file holds an execution report and that the
    ''' target project must be opened first.
    ''' </summary>
    Public Sub ImportaRaportExecutie(ByVal cale As String)
        If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            DirectCast(main.ActiveMdiChild, frmActivitati).ImportRaportExecutie(cale)
        Else
            MsgBox("Fisierul selectat contine un raport de executie!" + vbCrLf + _
                   "Daca doriti sa importati acest raport intr-un proiect, deschideti proiectul dorit!")
        End If
    End Sub

    ''' <summary>
    ''' Switches every project-dependent command at once. It is called with False at startup and
    ''' whenever no frmActivitati is active, and with True when one becomes active.
    ''' </summary>
    Private Sub ActivareButoane(ByVal activare As Boolean)
        'grupare si filtrare
        main.cpm_tlsbListaResurse.Enabled = activare
        ' Close stays enabled in both states, unlike the commands that follow it.
        main.cpm_tmnuClose.Enabled = True
        main.cpm_tlsbSalvare.Enabled = activare
        main.cpm_tlsbGrafic.Enabled = activare
        ' The Grafic button's check mark is the inverse of its enabled state, so after a disable
        ' it shows as checked.
        main.cpm_tlsbGrafic.Checked = Not activare
        main.cpm_tsmiGrafic.Enabled = activare
        main.cpm_tmnuSave.Enabled = activare
        main.cpm_mnuActivitati.Enabled = activare
        ' The resources menu is inverted: it is available only while the project commands are off.
        main.cpm_mnuResurse.Enabled = Not activare
        main.cpm_tmnuListaResursa.Enabled = activare


        main.cpm_AfiseazaDrumCriticToolStripMenuItem.Enabled = activare
        main.cpm_GraficGanttComparativToolStripMenuItem.Enabled = activare
        main.cpm_tsmiSalvPR.Enabled = activare
        main.cpm_tsmiListaPuncte.Enabled = activare
        main.cpm_tsbListaRef.Enabled = activare
        main.cpm_tsbSalvRef.Enabled = activare
        main.cpm_tmnuProprietati.Enabled = activare
        main.cpm_tmnuImport.Enabled = activare
        main.cpm_GraficGantToolStripMenuItem.Enabled = activare
        main.cpm_RapoarteActivitatiToolStripMenuItem.Enabled = activare
        main.cpm_RaportCostToolStripMenuItem.Enabled = activare
        main.cpm_tsmiRecalculeaza.Enabled = activare
        main.cpm_CalendarToolStripMenuItem.Enabled = activare
        main.cpm_tsmiCampuri.Enabled = activare
        main.cpm_tsmiWBS.Enabled = activare
        main.cpm_tlsbListaResurse.Enabled = activare
        main.cpm_tlsbGantt.Enabled = activare
        main.cpm_tmnuSaveAs.Enabled = activare
        main.cpm_tsbLink.Enabled = activare
        main.cpm_tsbUnlink.Enabled = activare
        main.cpm_tsbZoomIn.Enabled = activare
        main.cpm_tsbZoomOut.Enabled = activare
        main.cpm_tsbSplit.Enabled = activare
        main.cpm_tsbMail.Enabled = activare
        main.cpm_tlsbSalvare.Enabled = activare
        main.cpm_tsbIndent.Enabled = activare
        main.cpm_tsbOutdent.Enabled = activare

        main.cpm_tsbSalvRef.Enabled = activare
        main.cpm_tsbListaRef.Enabled = activare

        main.cpm_tscbFiltrare.Enabled = activare
        main.cpm_tscbGrupare.Enabled = activare

        ' The child's own toolbar follows the same state, but only when the active child is a
        ' frmActivitati.
        If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).ToolStrip1.Enabled = activare
        End If

    End Sub
    ''' <summary>
    ''' seteaza starea butoanelor
    ''' </summary>
    ''' <param name="stare">true - activ, false - inactiv</param>
    ''' <remarks>martori folositi, butoane, meniuri</remarks>
    Public Sub StareButoane(ByVal stare As Boolean)
        ' The child's toolbar is changed only when a frmActivitati is active. The three main
        ' toolbars below are always changed.
        If Not main.ActiveMdiChild Is Nothing AndAlso _
                TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).ToolStrip1.Enabled = stare
        End If
        ' Unlike ActivareButoane, this disables whole toolbars rather than single buttons.
        main.cpm_tlsProiect.Enabled = stare
        main.cpm_tlsResurse.Enabled = stare
        main.cpm_tlsActivitatiResurse.Enabled = stare
    End Sub
    ''' <summary>
    ''' Seteaza starea meniurilor (activ, inactiv).
    ''' </summary>
    ''' <param name="stare">true - activ, false - inactiv</param>
    ''' <remarks>meniuri si butoanele din meniu</remarks>
    Public Sub StareMeniuri(ByVal stare As Boolean)
        ' The top-level menu item is always switched; the two context menus only when a
        ' frmActivitati is active.
        main.tsmiConstructProjectManager.Enabled = stare
        If Not main.ActiveMdiChild Is Nothing AndAlso _
                TypeOf main.ActiveMdiChild Is frmActivitati Then
            CType(main.ActiveMdiChild, frmActivitati).cmsGrid.Enabled = stare
            CType(main.ActiveMdiChild, frmActivitati).cmsTimeItem.Enabled = stare
        End If
    End Sub

    ''' <summary>
    ''' Activeaza sau dezactiveaza butoanele asociate grupare. (se da click pe o activitate sau o resursa
    ''' in grid)
    ''' </summary>
    ''' <param name="activare">True - activare, False - dezactivare</param>
    Private Sub ActivareButoaneGrupare(ByVal activare As Boolean)
        'grupare si filtrare
        main.cpm_tsbOutdent.Enabled = activare
        ' These are a subset of the commands in ActivareButoane, plus GraficIncarcare, set for the
        ' grouping and filtering case.
        main.cpm_tsbIndent.Enabled = activare
        main.cpm_mnuActivitati.Enabled = activare
        ' As in ActivareButoane, the resources menu takes the opposite state.
        main.cpm_mnuResurse.Enabled = Not activare
        main.cpm_tlsbGrafic.Enabled = activare
        main.cpm_tsmiGrafic.Enabled = activare
        main.cpm_tlsbSalvare.Enabled = activare
        main.cpm_tmnuSave.Enabled = activare
        main.cpm_tmnuSaveAs.Enabled = activare
        main.cpm_AfiseazaDrumCriticToolStripMenuItem.Enabled = activare
        main.cpm_GraficGanttComparativToolStripMenuItem.Enabled = activare
        main.cpm_tsmiSalvPR.Enabled = activare
        main.cpm_tsbSalvRef.Enabled = activare
        main.cpm_RaportCostToolStripMenuItem.Enabled = activare
        main.cpm_tsmiRecalculeaza.Enabled = activare
        main.cpm_CalendarToolStripMenuItem.Enabled = activare
        main.cpm_GraficIncarcareToolStripMenuItem.Enabled = activare
        main.cpm_tsmiWBS.Enabled = activare
        main.cpm_tsbLink.Enabled = activare
        main.cpm_tsbUnlink.Enabled = activare
        main.cpm_tsbSplit.Enabled = activare
    End Sub

    ''' <summary>
    ''' Shows the registration form and then calls the shared SalvareDateInINIsiDLL. Saving
    ''' therefore runs after Inregistrare returns, whatever the user did in it.
    ''' </summary>
    Public Sub showRegister()
        Dim frmInregistrare As New Protectie()
        frmInregistrare.Inregistrare()
        Protectie.SalvareDateInINIsiDLL()
    End Sub

    ''' <summary>
    ''' Adds one comparison row for an activity: the current totals per category (materials, labour,
    ''' machinery, transport, equipment, overall), then the same six totals from the baseline
    ''' activity, the position within the parent, and a final 0.
    ''' </summary>
    Private Sub addRowBugetComparativActivitati(ByVal activateCurenta As Activitate, _
                                                ByVal activitateEtalon As Activitate, _
                                                ByRef ds As pmDataSet)
        ' daca activitatea etalon este nula nu se doreste afisarea coloanelor corespunzatoare
        If activitateEtalon Is Nothing Then
            ' Without a baseline, the six baseline totals are written as 0, so the comparison
            ' columns show zero rather than being left empty.
            ds.BugetComparativ.AddBugetComparativRow(activateCurenta.IDActivitate, _
                                                 activateCurenta.SimbolActivitate, _
                                                 activateCurenta.Denumire, _
                                                 activateCurenta.DataInceput, _
                                                 activateCurenta.DataSfarsit, _
                                                 activateCurenta.TotalMateriale, _
                                                 activateCurenta.TotalManopera, _
                                                 activateCurenta.TotalUtilaje, _
                                                 activateCurenta.TotalTransport, _
                                                 activateCurenta.TotalEchipamente, _
                                                 activateCurenta.Total(), _
                                                 0, _
                                                 0, _
                                                 0, _
                                                 0, _
                                                 0, _
                                                 0, _
                                                 activateCurenta.IndexInParent, _
                                                 0)
        Else
            ' The baseline totals come from activitateEtalon. Its dates and identity are not used;
            ' the row's ID, symbol, name and dates are those of the current activity.
            ds.BugetComparativ.AddBugetComparativRow(activateCurenta.IDActivitate, _
                                                 activateCurenta.SimbolActivitate, _
                                                 activateCurenta.Denumire, _
                                                 activateCurenta.DataInceput, _
                                                 activateCurenta.DataSfarsit, _
                                                 activateCurenta.TotalMateriale, _
                                                 activateCurenta.TotalManopera, _
                                                 activateCurenta.TotalUtilaje, _
                                                 activateCurenta.TotalTransport, _
                                                 activateCurenta.TotalEchipamente, _
                                                 activateCurenta.Total(), _
                                                 activitateEtalon.TotalMateriale, _
                                                 activitateEtalon.TotalManopera, _
                                                 activitateEtalon.TotalUtilaje, _
                                                 activitateEtalon.TotalTransport, _
                                                 activitateEtalon.TotalEchipamente, _
                                                 activitateEtalon.Total(), _
                                                 activateCurenta.IndexInParent, _
                                                 0)
        End If

    End Sub

    ''' <summary>
    ''' Adds one budget row for an activity and labels its funding source "B" or "R" according to
    ''' whether its ID appears in listaFonturi.
    ''' </summary>
    Private Sub addRowBugetActivitati(ByVal activateCurenta As Activitate, _
                                        ByRef ds As pmDataSet, ByVal listaFonturi As ArrayList)
        Dim sursaFin As String = String.Empty

        ' ArrayList.Contains compares with Equals on the boxed values, so the list must hold
        ' Integer values: a boxed Long with the same number never matches. CInt throws
        ' OverflowException for an ID above Int32.MaxValue.
        If listaFonturi.Contains(CInt(activateCurenta.IDActivitate)) Then
            sursaFin = "B"
        Else
            sursaFin = "R"
        End If
        ' Apart from the funding source and CodObiect, the row has the same layout as the
        ' comparison row without baseline columns. The value after IndexInParent is always 0.
        ds.Buget.AddBugetRow(activateCurenta.IDActivitate, _
                             activateCurenta.SimbolActivitate, _
                             activateCurenta.Denumire, _
                             activateCurenta.DataInceput, _
                             activateCurenta.DataSfarsit, _
                             activateCurenta.TotalMateriale, _
                             activateCurenta.TotalManopera, _
                             activateCurenta.TotalUtilaje, _
                             activateCurenta.TotalTransport, _
                             activateCurenta.TotalEchipamente, _
                             activateCurenta.Total(), _
                             activateCurenta.IndexInParent, _
                             0,
                             activateCurenta.CodObiect, sursaFin)
    End Sub
    ''' <summary>
    ''' Adds a resource's cost to the comparison table as a row of its own. Price times quantity
    ''' goes into the materials total, and the baseline resource's price times cantitate1 goes into
    ''' the baseline materials total.
    ''' </summary>
    Private Sub addRowBugetResurse(ByVal resursaCurenta As Resursa, _
                                   ByVal resursaEtalon As Resursa, _
                                   ByVal cantitate As Decimal, _
                                   ByVal cantitate1 As Decimal, _
                                   ByRef ds As pmDataSet)
        Dim rowComp As DataRow
        ' Resource rows are looked up by the IDActivitate key, so resource IDs and activity IDs
        ' share one key space. A resource whose ID matches a row already present is added into
        ' that row rather than getting a new one.
        rowComp = ds.BugetComparativ.FindByIDActivitate(resursaCurenta.IDResursa)
        ' First occurrence of this ID: a new row is created, with today's date in both date
        ' columns.
        If rowComp Is Nothing Then ' la pozitia asta nu am resursa
            If resursaEtalon Is Nothing Then
                ' With no baseline resource, only the current materials cost is non-zero. For
                ' example, Pret 12.5 and cantitate 4 give 50.
                ds.BugetComparativ.AddBugetComparativRow(resursaCurenta.IDResursa, _
                                                     resursaCurenta.CodWindoc, _
                                                     resursaCurenta.Denumire, _
                                                     Date.Today, _
                                                     Date.Today, _
                                                     resursaCurenta.Pret * cantitate, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0)
            Else
                ' The baseline cost goes into the twelfth argument, the slot that carries the
                ' baseline materials total for activities.
                ds.BugetComparativ.AddBugetComparativRow(resursaCurenta.IDResursa, _
                                                   resursaCurenta.CodWindoc, _
                                                   resursaCurenta.Denumire, _
                                                   Date.Today, _
                                                   Date.Today, _
                                                   resursaCurenta.Pret * cantitate, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   resursaEtalon.Pret * cantitate1, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   0)
            End If
        Else
            ' Repeated IDs accumulate. Pret 10 with cantitate 3 first adds 30, and a later call
            ' with cantitate 2 brings the total to 50.
            rowComp("TotalMateriale") = CDec(rowComp("TotalMateriale")) + resursaCurenta.Pret * cantitate
            If Not resursaEtalon Is Nothing Then
                ' The baseline total is increased only when a baseline resource is given;
                ' otherwise it keeps its earlier value.
                rowComp("TotalMateriale_b") = CDec(rowComp("TotalMateriale_b")) + resursaEtalon.Pret * cantitate1
            End If
        End If
    End Sub
   
    ''' <summary>
    ''' Refills the grouping combo with the active child's possible groupings and shows its current
    ''' grouping. The handler is detached around this, so setting Text here does not apply a
    ''' grouping again.
    ''' </summary>
    Public Sub ActualizeazaListaGrupari()
        ' The grouping handler is wired to TextChanged, not SelectedIndexChanged, so it is that
        ' event that gets detached. The active child must be a frmActivitati because of the casts
        ' below.
        RemoveHandler main.cpm_tscbGrupare.TextChanged, AddressOf tscbGrupare_SelectedIndexChanged
        ' If the child's Campuri table has no rows, the combo is left as it was.
        If DirectCast(main.ActiveMdiChild, frmActivitati).DatasetLocal.Campuri.Rows.Count > 0 Then
            main.cpm_tscbGrupare.Items.Clear()
            For Each element As String In DirectCast(main.ActiveMdiChild, frmActivitati).PosibileGrupari()
                main.cpm_tscbGrupare.Items.Add(element)
            Next
            ' Set after filling the list, so that Text can match one of the new items.
            main.cpm_tscbGrupare.Text = DirectCast(main.ActiveMdiChild, frmActivitati).GrupareActuala
        End If
        ' Re-attached in every case, including when the list was not refilled.
        AddHandler main.cpm_tscbGrupare.TextChanged, AddressOf tscbGrupare_SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Shows the active child's current filter text without raising the filter handler, and keeps
    ''' it in _filtrareCurenta.
    ''' </summary>
    Public Sub ActualizeazaListaFiltrari()
        RemoveHandler main.cpm_tscbFiltrare.SelectedIndexChanged, AddressOf tscbFiltrare_SelectedIndexChanged
        main.cpm_tscbFiltrare.Text = DirectCast(main.ActiveMdiChild, frmActivitati).FiltrareActualaText
        ' _filtrareCurenta is read back from the combo's Text after the assignment, so it holds
        ' whatever text the combo accepted.
        _filtrareCurenta = main.cpm_tscbFiltrare.Text
        AddHandler main.cpm_tscbFiltrare.SelectedIndexChanged, AddressOf tscbFiltrare_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Startup order matters: the single-instance check comes first so that a second copy quits
    ''' before touching Temp; then Temp is prepared, the options are loaded, error reporting is
    ''' configured, and finally the project commands are disabled.
    ''' </summary>
    Public Sub frmPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mesaj As String

        Me.Text = "Construct Project Manager 3.8 SP31 Alfa 1"
        If demo Then
            Me.Text = Me.Text + " GRATUIT"
        End If
        ' The count includes this process, so any value above 1 means another copy with the same
        ' process name is already running.
        If Process.GetProcessesByName("GarneTo.ConstructPM").Length > 1 Then
            mesaj = "Aplicatia Construct PM este deschisa deja! Nu puteti deschide de doua ori aplicatia Construct PM!" + vbCrLf + _
                "Inchiderea aplicatiei se va face fie prin apelarea optiunii de Iesire - inchidere normala, " + vbCrLf + _
                "fie prin inchiderea de urgenta din Task Manager - daca este cazul."
            MessageBox.Show(mesaj, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            forced = True
            Me.Close()
            Return
        End If
        ' The Temp folder under the startup folder is created if missing, otherwise emptied of its
        ' files at every start once no other copy is running. Subfolders are left in place.
        If (Not System.IO.Directory.Exists(Application.StartupPath + "\Temp")) Then
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\Temp")
        Else
            For Each mesaj In System.IO.Directory.GetFiles(Application.StartupPath + "\Temp")
                System.IO.File.Delete(mesaj)
            Next
        End If
        Try
            ' Settings are read from the application's config file in the startup folder. Any
            ' exception is shown to the user and the window is closed.
            _setari = New Optiuni(Application.StartupPath + "\" + "ConstructPM.exe.config")
        Catch ex As Exception
            MsgBox(ex.Message)
            forced = True
            Me.Close()
        End Try


        ' The error log sits next to the executable, while the ini file is looked for one folder
        ' above the startup folder.
        frmSendEroare.LogFileLocation = Application.StartupPath + "\log.err"
        ' The file name appended to this path depends on demo, so trial and full installs use
        ' different ini files.
        frmSendEroare.IniFileLocation = Application.StartupPath + "\..\"
        If demo Then
            frmSendEroare.IniFileLocation += "IniTrial.is"
        Else
            frmSendEroare.IniFileLocation += "Ini.is"
        End If
        ' The error reporter's connection is always set to an empty string here, and its version
        ' label carries the demo suffix only in the demo build.
        frmSendEroare.Conexiune = ""
        If demo Then
            frmSendEroare.Versiune = "Construct Project Manager 268 GRATUIT"
        Else
            frmSendEroare.Versiune = "Construct Project Manager 268"
        End If
        ' No project is open yet, so every project-dependent command starts disabled.
        ActivareButoane(False)
    End Sub

    ''' <summary>
    ''' Runs on each change of the active MDI child and sets the commands from its type: any child
    ''' other than frmActivitati, or none, disables them.
    ''' </summary>
    Public Sub frmPrincipal_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        If main.ActiveMdiChild Is Nothing OrElse Not TypeOf main.ActiveMdiChild Is frmActivitati Then
            ActivareButoane(False)
        Else
            ActivareButoane(True)
            ' SelectedIndex -1 clears the grouping and filtering selections, so the values from
            ' the previous child are not shown for the new one.
            main.cpm_tscbGrupare.SelectedIndex = -1
            main.cpm_tscbFiltrare.SelectedIndex = -1
            ' The check marks follow the newly active child's own display state: load chart,
            ' critical path and comparative Gantt.
            main.cpm_tsmiGrafic.Checked = DirectCast(main.ActiveMdiChild, frmActivitati).GraficIncarcareAfisat
            main.cpm_AfiseazaDrumCriticToolStripMenuItem.Checked = DirectCast(main.ActiveMdiChild, frmActivitati).DrumCriticAfisat
            main.cpm_GraficGanttComparativToolStripMenuItem.Checked = DirectCast(main.ActiveMdiChild, frmActivitati).GraficComparativ
            ' The Gantt view is shown as selected and the resource list as not, each time a
            ' project window is activated.
            main.cpm_tlsbListaResurse.CheckState = CheckState.Unchecked
            main.cpm_tlsbGantt.CheckState = CheckState.Checked
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the second toolbar panel with exactly these two toolbars, makes the chart and zoom
    ''' buttons visible, and then blocks on the project selection dialog.
    ''' </summary>
    Public Sub frmPrincipal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The panel is emptied first, so only the two joined toolbars stay in it.
        main.cpm_ToolStripPanel2.Controls.Clear()
        main.cpm_ToolStripPanel2.Join(main.cpm_tlsActivitatiResurse)
        main.cpm_ToolStripPanel2.Join(main.cpm_tlsProiect)
        main.cpm_tlsbGrafic.Visible = True
        main.cpm_tsbZoomIn.Visible = True
        main.cpm_tsbZoomOut.Visible = True

        ' The dialog is modal and its result is not used here; whatever it opens is left to
        ' frmProiecte.
        Dim frm As New frmProiecte(Me)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the same project dialog as at startup. The OK result is tested but triggers nothing
    ''' here.
    ''' </summary>
    Public Sub DeschidePM()
        Dim frm As New frmProiecte(Me)
        If frm.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub tsmiGhid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tsmiGhid.Click
        ' Opens the HTML guide from the Ghid folder under the startup path with the shell's
        ' default program for .htm files.
        Process.Start(Application.StartupPath() + "\Ghid\GhidPM.htm", "")
    End Sub

    Public Sub DespreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_DespreToolStripMenuItem.Click
        ' The About item opens the registration flow, not a separate about box.
        showRegister()
    End Sub

    Private Sub PrinteazaFisierLogEroriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_PrinteazaFisierLogEroriToolStripMenuItem.Click
        ' Both log actions are delegated to frmSendEroare, which uses the log and ini paths set in
        ' Load.
        frmSendEroare.PrintLogEroare()
    End Sub

    Private Sub TrimiteFisierLogEroriPrinInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_TrimiteFisierLogEroriPrinInternetToolStripMenuItem.Click
        frmSendEroare.SendLog()
    End Sub

    Private Sub tmnuDeschide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuDeschide.Click
        DeschidePM()
    End Sub

    Public Sub tmnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuImport.Click
        If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            ' The active project is saved by SalvarePM before existaValori runs.
            DirectCast(main.ActiveMdiChild, frmActivitati).SalvarePM()
            DirectCast(main.ActiveMdiChild, frmActivitati).existaValori()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Private Sub tmnuIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuIesire.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds a basic activity to the active project. When a grid cell is selected, the activity of
    ''' that row is loaded with its resources and passed along; otherwise the activity is added with
    ''' no reference.
    ''' </summary>
    Private Sub tmnuAdaugActivitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
            If Not DirectCast(main.ActiveMdiChild, frmActivitati).celula Is Nothing Then
                Dim idActIns As Long
                ' ListItemWhenDataBound is the bound data item behind the selected node; its
                ' idActivitate value is read through the currency manager's property descriptors.
                Dim idAd As Object = DirectCast(main.ActiveMdiChild, frmActivitati).celula.Node.ListItemWhenDataBound
                Dim val As Object
                ' Find with True ignores case, so a column named IDActivitate or idActivitate
                ' matches. The call throws NullReferenceException if no such property exists.
                val = DirectCast(main.ActiveMdiChild, frmActivitati).celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties().Find("idActivitate", True).GetValue(idAd)
                idActIns = CType(val, Long)
                Dim incResurse As Boolean = True
                ' incResurse is True, so the activity is loaded with its resources from the
                ' child's Activitate table.
                Dim activ As Activitate = Activitate.GetActivitate(idActIns, incResurse, DirectCast(main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate)
                DirectCast(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, activ)
            Else
                ' Without a selected cell, the overload without an activity is used.
                DirectCast(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False)
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

End Class
