' Event handlers on the main MDI window that act on whichever frmActivitati child is active. They
' delete resources, switch that child between a resource list and a Gantt view, filter the
' resource list by name or code, toggle the load chart, step the Gantt zoom and check the system
' clock. The view switches rebuild the child's controls and rearrange the shared toolstrips on
' main. The resource handlers all share the ctrlResurse field, which the list-view switch creates
' and replaces. The zoom helpers share the timerZI/timerZO timers and the downZI/downZO flags, and
' stop them when a zoom limit is reached.
#Region "Imports"
Imports GarneTo.PlangridEx
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports GarneTo.Utils
Imports GarneTo.PMDataSets
Imports System.Data.SqlTypes
Imports System.Threading
Imports GarneTo.PMClase
Imports PlexityHide.GTP
Imports GarneTo.LabelGradient
Imports GarneTo.MonthCalendar
Imports GarneTo.FormatareControale
Imports System.Runtime.CompilerServices
Imports GarneTo.Import
Imports Kennedy.ManagedHooks
Imports System.ComponentModel.Design
#End Region

#Region "Variabile globale"
Partial Public Class frmPrincipal
   Inherits System.Windows.Forms.Form
   ''' <summary>
   ''' Deletes the selected resource only after the user confirms. A resource attached to activities
   ''' needs a second confirmation. Declining either prompt leaves everything unchanged.
   ''' </summary>
   Public Sub tlsbStRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbStRes.Click
      ' sterg o resursa
      If ctrlResurse Is Nothing Then
         Exit Sub
      End If
      ' With no current row, or a negative row index, nothing is selected and the handler ends
      ' quietly.
      If ctrlResurse.dtgListaResurse.CurrentRow Is Nothing Then
         Exit Sub
      ElseIf ctrlResurse.dtgListaResurse.CurrentRow.Index < 0 Then
         Exit Sub
      Else
         Dim cr As DataRowView = _
            DirectCast(ctrlResurse.dtgListaResurse.CurrentRow.DataBoundItem, DataRowView)
         Dim idResursa As Long, resursaSel As Resursa, activ As Activitate
         idResursa = CInt(cr("idResursa"))
         ' The active MDI child must be a frmActivitati here, because this DirectCast is not
         ' preceded by a type check. The resource is read from that child's currentDS.Resursa
         ' table, passing the same 99 argument used by every resource call in this handler.
         resursaSel = Resursa.GetResursa(idResursa, 99, True, DirectCast(main.ActiveMdiChild, frmActivitati).currentDS.Resursa)
         If MessageBox.Show("Stergeti resursa '" & resursaSel.Denumire & "' ?", "Confirmare", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
            Windows.Forms.DialogResult.Yes Then
            ' Attachments are detached first so that no saved activity still refers to the deleted
            ' resource.
            If resursaSel.Atasari.Count > 0 Then
               If MessageBox.Show("Resursa este atasata la " _
                  & resursaSel.Atasari.Count.ToString _
                  & " activitati." & vbCrLf _
                  & "Sunteti sigur ca doriti sa o stergeti?", _
               "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = _
               Windows.Forms.DialogResult.Yes Then
                  Dim i As Integer
                  ' For each attachment, the owning activity is loaded from currentDS.Activitate,
                  ' the resource is removed from its Resurse by ID, and the activity is saved.
                  ' Only then is the resource itself deleted.
                  For i = 0 To resursaSel.Atasari.Count - 1
                     activ = Activitate.GetActivitate(resursaSel.Atasari.Item(i).IDActivitate, True, DirectCast(main.ActiveMdiChild, frmActivitati).currentDS.Activitate, True, False, 99)
                     activ.Resurse.Remove(resursaSel.IDResursa)
                     activ.Salvare(False)
                  Next
                  Resursa.DeleteResursa(resursaSel.IDResursa, 99, True, DirectCast(main.ActiveMdiChild, frmActivitati).currentDS.Resursa)
               End If
            Else
               ' An unattached resource needs no activity updates and is deleted right after the
               ' first confirmation.
               Resursa.DeleteResursa(resursaSel.IDResursa, 99, True, DirectCast(main.ActiveMdiChild, frmActivitati).currentDS.Resursa)
            End If
         End If
      End If
   End Sub
   ''' <summary>
   ''' Maps the group combo to a resource type. Indices 0–4 become types 1–5, so index 2 shows type
   ''' 3. Index 5 or above passes -1, which the list uses for all types. The search filter is
   ''' cleared on every group change.
   ''' </summary>
   Public Sub tscbGrup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tscbGrup.SelectedIndexChanged
      ' Selectie grup in lista de resurse.
      If Not ctrlResurse Is Nothing Then
         If main.cpm_tscbGrup.SelectedIndex < 5 Then
            ctrlResurse.RefreshTabel(CInt((main.cpm_tscbGrup.SelectedIndex + 1).ToString), False, ctrlListaResurse.sort, "")
         Else
            ctrlResurse.RefreshTabel(-1, False, ctrlListaResurse.sort, "")
         End If
      End If
   End Sub

   Private Sub tltbCaut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cpm_tltbCaut.KeyDown
   End Sub
   Public Sub tlsbListaResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbListaResurse.Click
      ' The list view can only be shown inside a frmActivitati. Any other active child gets the
      ' same "select a project" message as no child at all.
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         ' Checked means the user is switching to the resource list. Otherwise the click left the
         ' button unchecked, and the Else branch re-checks it so the current view stays selected.
         If main.cpm_tlsbListaResurse.CheckState = CheckState.Checked Then
            main.cpm_tmnuListaResursa.Checked = True
            main.cpm_tlsbGantt.CheckState = Windows.Forms.CheckState.Unchecked
            main.cpm_tlsbListaResurse.CheckState = Windows.Forms.CheckState.Checked
            main.cpm_mnuActivitati.Enabled = False
            main.cpm_mnuResurse.Enabled = True
            main.cpm_tmnuGantt.Checked = False
            ' The child's controls are cleared twice. The second attempt is in Finally, so it runs
            ' even if the first throws, and exceptions from both are ignored.
            Try
               DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Clear()
            Catch ex As Exception
            Finally
               Try
                  DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Clear()
               Catch ex As Exception
               End Try
            End Try
            ' Controls.Clear detaches without disposing. A previous list control left with no
            ' parent is therefore disposed here before the field is overwritten.
            If Not ctrlResurse Is Nothing AndAlso ctrlResurse.Parent Is Nothing Then
               ctrlResurse.Dispose()
            End If
            ' A new list control is built on every switch, bound to the active child's PmDataSet,
            ' and fills the whole child form.
            ctrlResurse = New ctrlListaResurse(DirectCast(main.ActiveMdiChild, frmActivitati), DirectCast(main.ActiveMdiChild, frmActivitati).PmDataSet)
            ctrlResurse.Dock = DockStyle.Fill
            DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Add(ctrlResurse)
            main.cpm_tlsResurse.Visible = True
            ' The panel is emptied and refilled with reports, resources and project strips. Join
            ' order sets their order on the panel, and the Gantt view uses the same order with the
            ' activity strip in the middle.
            main.cpm_ToolStripPanel2.Controls.Clear()
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsRapoarte)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsResurse)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsProiect)
            ' These Gantt-only buttons and separators are hidden here. tlsbGantt_Click shows the
            ' same set again, so the two lists must be kept in step.
            main.cpm_tlsbGrafic.Visible = False
            main.cpm_tsbZoomIn.Visible = False
            main.cpm_tsbZoomOut.Visible = False
            main.cpm_tsbIndent.Visible = False
            main.cpm_tsbOutdent.Visible = False
            main.cpm_tsbCautare.Visible = False
            main.cpm_tsbLink.Visible = False
            main.cpm_tsbUnlink.Visible = False
            main.cpm_ToolStripLabel1.Visible = False
            main.cpm_tscbGrupare.Visible = False
            main.cpm_ToolStripLabel2.Visible = False
            main.cpm_tscbFiltrare.Visible = False
            main.cpm_ToolStripSeparator10.Visible = False
            main.cpm_ToolStripSeparator16.Visible = False
            main.cpm_ToolStripSeparator21.Visible = False
            main.cpm_ToolStripSeparator15.Visible = False
            main.cpm_tsbSplit.Visible = False
            main.cpm_ToolStripSeparator22.Visible = False
         Else
            main.cpm_tlsbListaResurse.CheckState = Windows.Forms.CheckState.Checked
         End If
      Else
         MsgBox("Selectati un proiect!")
      End If
   End Sub
   Public Sub tlsbGantt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbGantt.Click
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         ' Mirrors the list-view switch: menus, check states and toolstrips are set for the Gantt
         ' view, and a click that unchecks the button re-checks it.
         If main.cpm_tlsbGantt.CheckState = CheckState.Checked Then
            main.cpm_tmnuListaResursa.Checked = False
            main.cpm_tmnuGantt.Checked = True
            main.cpm_tlsbListaResurse.CheckState = Windows.Forms.CheckState.Unchecked
            main.cpm_tlsbGantt.CheckState = Windows.Forms.CheckState.Checked
            main.cpm_mnuActivitati.Enabled = True
            main.cpm_mnuResurse.Enabled = False
            Try
               DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Clear()
            Catch ex As Exception
            Finally
               Try
                  DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Clear()
               Catch ex As Exception
               End Try
            End Try
            ' The Gantt view's own controls are re-added to the cleared child. Only the container
            ' and status strip are guarded, and any failure adding them is ignored.
            DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Add(DirectCast(main.ActiveMdiChild, frmActivitati).ToolStrip1)
            Try
               DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Add(DirectCast(main.ActiveMdiChild, frmActivitati).ToolStripContainer1)
               DirectCast(main.ActiveMdiChild, frmActivitati).Controls.Add(DirectCast(main.ActiveMdiChild, frmActivitati).StatusStrip1)
            Catch ex As Exception
            End Try
            main.cpm_tlsResurse.Visible = False
            ' Rebuilds the toolstrip panel with the activity/resource strip in place of the
            ' resource strip.
            main.cpm_ToolStripPanel2.Controls.Clear()
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsRapoarte)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsActivitatiResurse)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsProiect)
            main.cpm_tlsbGrafic.Visible = True
            main.cpm_tsbZoomIn.Visible = True
            main.cpm_tsbZoomOut.Visible = True
            main.cpm_tsbIndent.Visible = True
            main.cpm_tsbOutdent.Visible = True
            main.cpm_tsbLink.Visible = True
            main.cpm_tsbCautare.Visible = True
            main.cpm_tsbUnlink.Visible = True
            main.cpm_ToolStripLabel1.Visible = True
            main.cpm_tscbGrupare.Visible = True
            main.cpm_ToolStripLabel2.Visible = True
            main.cpm_tscbFiltrare.Visible = True
            main.cpm_ToolStripSeparator10.Visible = True
            main.cpm_ToolStripSeparator15.Visible = True
            main.cpm_ToolStripSeparator21.Visible = True
            main.cpm_ToolStripSeparator16.Visible = True
            main.cpm_tsbSplit.Visible = True
            main.cpm_ToolStripSeparator22.Visible = True
         Else
            main.cpm_tlsbGantt.CheckState = Windows.Forms.CheckState.Checked
         End If
      Else
         MsgBox("Selectati un proiect!")
      End If
   End Sub
   Public Sub tlsbComasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbComasare.Click
      ' Offers to save first, because merging only sees resources as of the last save. "No" skips
      ' the save, and the options dialog is shown either way, even with no active child.
      If Not main.ActiveMdiChild Is Nothing Then
         Dim rasp As DialogResult
         rasp = MessageBox.Show("Salvati proiectul inainte de a face comasarea ?" & vbCrLf & "(Daca nu salvati vor fi comasate doar resursele existente inainte de ultima salvare)", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
         Select Case rasp
            Case Windows.Forms.DialogResult.Yes
               DirectCast(main.ActiveMdiChild, frmActivitati).SalvarePM()
         End Select
      End If
      Dim foc As New frmOptComasare(Me)
      foc.ShowDialog()
   End Sub
   Public Sub tmnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tmnuClose.Click
      'inchid fereastra activa
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         DirectCast(main.ActiveMdiChild, frmActivitati).Close()
         ' Once the last MDI child has closed, the Close menu item is disabled.
         If Me.MdiChildren.Length = 0 Then
            main.cpm_tmnuClose.Enabled = False
         End If
      End If
   End Sub

#Region "Grafic"
   Public Sub tsmiGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiGrafic.Click
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         ' The menu item and the toolbar button for the load chart mirror each other. Each handler
         ' copies its own check state to the other before showing or hiding the chart, so both
         ' stay in agreement.
         main.cpm_tlsbGrafic.Checked = main.cpm_tsmiGrafic.Checked
         DirectCast(main.ActiveMdiChild, frmActivitati).AfiseazaGraficIncarcare(main.cpm_tsmiGrafic.Checked)
      Else
         MessageBox.Show("Selectati un proiect!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
   End Sub
   Private Sub tmnuAdAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         ' celula is the selected cell in the child's grid. Without a selection, the activity is
         ' added with Nothing as its reference.
         If Not DirectCast(main.ActiveMdiChild, frmActivitati).celula Is Nothing Then
            Dim baza, idActivitate As Object
            Dim activ As Activitate
            ' The node's bound list item is read, and its idActivitate value is taken through the
            ' currency manager's property descriptor rather than by casting the item.
            baza = DirectCast(main.ActiveMdiChild, frmActivitati).celula.Node.ListItemWhenDataBound()
            idActivitate = DirectCast(main.ActiveMdiChild, frmActivitati).celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(baza)

            ' The selected activity is loaded from the child's PmDataSet and passed as the
            ' reference for the new activity.
            activ = Activitate.GetActivitate(CInt(idActivitate), True, DirectCast(main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate, True, False, 99)
            DirectCast(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, activ, False)
         Else
            DirectCast(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, Nothing, False)
         End If
      Else
         MessageBox.Show("Selectati un proiect!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If

   End Sub

   Private Sub tmnuAdRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         DirectCast(main.ActiveMdiChild, frmActivitati).AdaugResursa()

      Else
         MessageBox.Show("Selectati un proiect!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If

   End Sub
   Public Sub tlsbGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tlsbGrafic.Click
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         ' Besides syncing the menu check, the toolbar button enables the load-chart menu only
         ' while the chart is shown.
         main.cpm_tsmiGrafic.Checked = main.cpm_tlsbGrafic.Checked
         main.cpm_GraficIncarcareToolStripMenuItem.Enabled = main.cpm_tlsbGrafic.Checked
         DirectCast(main.ActiveMdiChild, frmActivitati).AfiseazaGraficIncarcare(main.cpm_tlsbGrafic.Checked)
      Else
         MessageBox.Show("Selectati un proiect!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
   End Sub
#End Region


   ''' <summary>
   ''' Rebuilds the resource filter on every change of the search text. Combo index 0 searches by
   ''' name; any other index searches by a positive integer code. The group combo adds a type
   ''' condition for indices 0–4, just as in tscbGrup_SelectedIndexChanged.
   ''' </summary>
   Public Sub tltbCaut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cpm_tltbCaut.TextChanged
      ' modificare text cautare in tabela resurse.
      If ctrlResurse Is Nothing Then Exit Sub
      Dim oldfilter As String, filtru As String, intCod As Integer
      Dim codWindoc As String
      If main.cpm_tlcbCaut.SelectedIndex = 0 Then
         oldfilter = String.Empty
         If Not main.cpm_tscbGrup.SelectedIndex >= 5 Then
            ' Single quotes are doubled so the text stays one literal inside the filter
            ' expression. Typing O'Neil gives denumire LIKE '%O''Neil%'.
            filtru = "idSalvare = " & 99 & " and tip = " & (main.cpm_tscbGrup.SelectedIndex + 1).ToString & " AND denumire LIKE '%" & main.cpm_tltbCaut.Text.Replace("'", "''") & "%'"
            ctrlResurse.RefreshTabel(CInt(main.cpm_tscbGrup.SelectedIndex + 1), False, ctrlListaResurse.sort, filtru)
         Else
            filtru = "idSalvare = " & 99 & " AND denumire LIKE '%" & main.cpm_tltbCaut.Text.Replace("'", "''") & "%'"
            ctrlResurse.RefreshTabel(-1, False, ctrlListaResurse.sort, filtru)
         End If
      Else
         Try
            ' Empty or non-numeric text raises FormatException, and values beyond the Int32 range
            ' raise OverflowException. Each case shows a message and leaves the current filter in
            ' place.
            intCod = Integer.Parse(main.cpm_tltbCaut.Text)
         Catch err1 As System.FormatException
            MessageBox.Show("Introduceti un numar intreg!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
         Catch err2 As System.ArgumentNullException
            MessageBox.Show("Introduceti un numar intreg!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
         Catch err3 As System.OverflowException
            MessageBox.Show("Numarul depaseste domeniul de valori! Introduceti un numar mai mic", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
         End Try
         ' Zero and negative codes are rejected before any filter is applied.
         If intCod < 1 Then
            MessageBox.Show("Introduceti o valoare mai mare decat 0!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
         End If
         ' The text is rewritten in normalised form, so "007" becomes "7". This raises TextChanged
         ' once more, and the second pass produces the same text and filter.
         main.cpm_tltbCaut.Text = intCod.ToString
         codWindoc = String.Empty
         If Not main.cpm_tscbGrup.SelectedIndex >= 5 Then
            ' Only the re-formatted integer reaches the expression, so the code comparison is
            ' numeric and needs no quoting.
            filtru = "idSalvare = " & 99 & " and tip = " & (main.cpm_tscbGrup.SelectedIndex + 1).ToString & " AND codWindoc =" & main.cpm_tltbCaut.Text
            ctrlResurse.RefreshTabel(CInt(main.cpm_tscbGrup.SelectedIndex + 1), False, ctrlListaResurse.sort, filtru)
         Else
            filtru = "idSalvare = " & 99 & " AND codWindoc = " & main.cpm_tltbCaut.Text
            ctrlResurse.RefreshTabel(-1, False, ctrlListaResurse.sort, filtru)
         End If
      End If

   End Sub

   Public Sub tsmiListaPuncte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiListaPuncte.Click
      ' Delegates to the active project window; any other child, or none, only shows a message.
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         DirectCast(main.ActiveMdiChild, frmActivitati).ListaReferinte()
      Else
         MsgBox("Selectati un proiect!")
      End If
   End Sub
   Private Sub tsmiSalvPR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiSalvPR.Click
      If Not main.ActiveMdiChild Is Nothing AndAlso TypeOf main.ActiveMdiChild Is frmActivitati Then
         DirectCast(main.ActiveMdiChild, frmActivitati).SalvareReferinta()
      Else
         MsgBox("Selectati un proiect!")
      End If
   End Sub
#End Region
#Region "Zoom"
   ''' <summary>
   ''' Zooms the Gantt in by one step, but only while the visible span is at least 10 days. Each
   ''' step takes Days 4 days, Months 1 month, QuatersOfYears 6 months and Years 1 year from one
   ''' end. Hours resolution matches no branch and leaves the range unchanged.
   ''' </summary>
   Private Sub Maresc()
      Dim ac As frmActivitati
      ' The assignment relies on the active MDI child being a frmActivitati.
      ac = main.ActiveMdiChild
      main.cpm_tsbZoomOut.Enabled = True
      ' The span is checked before the step, so it can end below 10 days. With Days resolution and
      ' 12 days visible, one call leaves 8, and the next call hits the Else branch.
      If (ac.Gantt1.DateScaler.StopTime - ac.Gantt1.DateScaler.StartTime).Days >= 10 Then
         If ac.res = NonLinearTime.TimeResolution.Days Then
            ' When tinContDIDS equals "DI", the stop time moves and the start stays fixed;
            ' otherwise the start moves. The new value comes from DateScalerProperties and is
            ' written to DateScaler.
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddDays(-4)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddDays(4)
            End If
            ' dateScaler1 is kept equal to the Gantt's range after every step.
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.Months Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddMonths(-1)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddMonths(1)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.QuatersOfYears Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddMonths(-6)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddMonths(6)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.Years Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddYears(-1)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddYears(1)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         End If
      Else
         ' At the limit, zoom-in is disabled, the repeat timer is stopped and the held-button flag
         ' is cleared.
         main.cpm_tsbZoomIn.Enabled = False
         main.cpm_tsbZoomOut.Enabled = True
         timerZI.Enabled = False
         downZI = False
      End If
      ' diGantt and dsGantt record the current range on every call, including calls that reach the
      ' limit.
      ac.diGantt = ac.dateScaler1.StartTime
      ac.dsGantt = ac.dateScaler1.StopTime
   End Sub
   ''' <summary>
   ''' Zooms out by the same per-resolution steps as Maresc, plus one day for Hours. This continues
   ''' while the span is at most 1100 days.
   ''' </summary>
   Private Sub Micsorez()
      Dim ac As frmActivitati
      ac = main.ActiveMdiChild
      ' The check again comes before the step. With Years resolution and 1098 days visible, one
      ' call widens the span to about 1463 days, and the next call disables zoom-out.
      If (ac.Gantt1.DateScaler.StopTime - ac.Gantt1.DateScaler.StartTime).Days <= 1100 Then
         If ac.res = NonLinearTime.TimeResolution.Hours Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddDays(1)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddDays(-1)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.Days Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddDays(4)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddDays(-4)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.Months Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddMonths(1)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddMonths(-1)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.QuatersOfYears Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddMonths(6)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddMonths(-6)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         ElseIf ac.res = NonLinearTime.TimeResolution.Years Then
            If ac.tinContDIDS.Equals("DI") Then
               ac.Gantt1.DateScaler.StopTime = ac.Gantt1.DateScalerProperties.StopTime.AddYears(1)
            Else
               ac.Gantt1.DateScaler.StartTime = ac.Gantt1.DateScalerProperties.StartTime.AddYears(-1)
            End If
            ac.dateScaler1.StartTime = ac.Gantt1.DateScaler.StartTime
            ac.dateScaler1.StopTime = ac.Gantt1.DateScaler.StopTime
         End If
      Else
         ' At the limit, zoom-out is disabled and zoom-in enabled, and the zoom-out timer and flag
         ' are reset.
         main.cpm_tsbZoomOut.Enabled = False
         main.cpm_tsbZoomIn.Enabled = True
         timerZO.Enabled = False
         downZO = False
      End If
      ac.diGantt = ac.dateScaler1.StartTime
      ac.dsGantt = ac.dateScaler1.StopTime
   End Sub
   Private Sub MarireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_MarireToolStripMenuItem.Click
   End Sub
   Private Sub MicsorareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_MicsorareToolStripMenuItem.Click
   End Sub

#End Region
   ''' <summary>
   ''' The per-user stored value acts as a high-water mark of the clock, so a clock set back below
   ''' it is detected. Retry re-checks after a refresh. Cancel sets forced and returns without
   ''' updating the stored value.
   ''' </summary>
   Private Sub verifDataCurenta()
      ' Both sides are OLE Automation dates as Double. The loop runs only while the stored reading
      ' is later than the current clock.
      Do While Convert.ToDouble(UtilizatoriIni.GetInstance.DataCurenta(UtilizatoriIni.GetInstance.GetUserCurent)) > Now.ToOADate
         If MessageBox.Show("Data sistemului dumneavoastra a fost modificata.Reveniti la data initiala dupa care apasati butonul Retry! ", "Confirmare", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Retry Then
            Me.Refresh()
         Else
            Me.Refresh()
            forced = True
            Exit Sub
         End If
      Loop
      ' Reached only when the clock is not behind the stored value, which is then moved up to now.
      UtilizatoriIni.GetInstance.DataCurenta(UtilizatoriIni.GetInstance.GetUserCurent) = Date.Now.ToOADate
   End Sub
   Private Sub exitTry()
   End Sub
   ''' <summary>
   ''' The debugger steps over this handler. While the main window is active, the cautare window is
   ''' kept on top.
   ''' </summary>
   <System.Diagnostics.DebuggerStepThrough()> Private Sub frmPrincipal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
      activata = True
      If Not cautare Is Nothing Then
         cautare.TopMost = True
      End If
   End Sub

   ''' <summary>
   ''' Returns the decimal separator of the current thread's culture: "," under Romanian culture,
   ''' "." under en-US.
   ''' </summary>
   Public Shared Function SeparatorZecimal() As String
      Dim newFormat As System.Globalization.NumberFormatInfo = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
      Return newFormat.NumberDecimalSeparator
   End Function
End Class
