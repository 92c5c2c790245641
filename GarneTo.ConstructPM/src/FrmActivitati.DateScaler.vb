' Reschedules activities along their dependency links and handles the activities form's Gantt
' grid, link and date-scaler events. It also keeps the second date scaler and the load chart
' aligned with the Gantt time area, and moves selected rows up among their siblings. The first
' Proiect row's tinContDIDS value decides the scheduling direction. With "DI", dates are pushed
' forward from predecessors and the project start; any other value places them back from the
' project end, and link removal then saves with SalvareInvers instead of Salvare. The field res is
' written by the draw-string handler and read by the arrow-button stepping and the mouse-up
' snapping, so both follow the resolution last recorded. Activities are loaded through
' Activitate.GetActivitate and written back with Save or Salvare.
Option Strict Off

#Region "Imports"
Imports GarneTo.PMClase
Imports PlexityHide.GTP
Imports GarneTo.Utilitare
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
#End Region

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region "Functii de miscare pe diagrama"

    ''' <summary>
    ''' Recomputes start and end dates for each activity ID in listaAct, in list order. In forward
    ''' mode each activity is placed after its predecessors plus their lag in working days. In
    ''' backward mode it is placed against only the first entry of its Precede list, with no lag.
    ''' Each change is saved as soon as it is made, and RecalculeazaDateObiecte(0) is called once
    ''' after the whole list.
    ''' </summary>
    Private Sub EliminDecalaj(ByVal listaAct As List(Of Integer))
        Dim i As Integer
        Dim act As PMClase.Activitate
        Dim actPred As PMClase.Activitate
        Dim DataIntarziata As Date
        Dim DataInceputActPred As Date
        Dim eDI As Boolean
        Dim EsteDataInceput As Boolean = False
        Dim dataMinima As Date
        Dim dataMinimaInc As Date
        Dim dataMinimaSf As Date
        'det tipul de cont al proiectului
        eDI = False
        ' Any value other than "DI" takes the backward branch; the value comes from the first
        ' Proiect row, so that table must hold at least one row.
        If Me.currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").ToString.Equals("DI") Then
            eDI = True
        Else
            eDI = False
        End If

        For i = 0 To listaAct.Count - 1
            ' Reset for each activity, so a floor set by an SF_SF link of one activity never
            ' applies to the next; Date.MinValue means no floor is set.
            dataMinima = Date.MinValue
            If eDI Then
                'Mergem in jos
                act = Activitate.GetActivitate(listaAct.Item(i), True, CType(PmDataSet.Activitate, DataTable), True, True, 99)
                ' With no predecessors, the activity starts on the project's dataInceput and its
                ' end is derived forward from DurataOre.
                If act.Predecesori.Count = 0 Then
                    act.DataInceput = CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date)
                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                    act.Save()
                    Continue For
                End If

                'actualizez datele activitatii cu data de sfarsit a predecesorului cu cea mai mare intarziere
                actPred = Activitate.GetActivitate(act.Predecesori(0).IDPredecesor, True, CType(PmDataSet.Activitate, DataTable), False, False, 99)

                'stabilire data predecesor
                If act.Predecesori(0).TipPrecedenta = TipPrecedenta.SF_SF Then
                    ' SF_SF and IS_SF links compare against the predecessor's end, while SS_INC
                    ' and IS_INC compare against its start. The value seeded here equals the first
                    ' link's own date, so that link always passes its >= test in the loop below.
                    DataInceputActPred = actPred.DataSfarsit
                ElseIf act.Predecesori(0).TipPrecedenta = TipPrecedenta.SS_INC Then
                    DataInceputActPred = actPred.DataInceput
                ElseIf act.Predecesori(0).TipPrecedenta = TipPrecedenta.IS_INC Then
                    DataInceputActPred = actPred.DataInceput
                ElseIf act.Predecesori(0).TipPrecedenta = TipPrecedenta.IS_SF Then
                    DataInceputActPred = actPred.DataSfarsit
                End If

                ' A link wins only if its predecessor date is at or after the running date, which
                ' after a win holds the lag-shifted date. Example: the first predecessor ends on
                ' day 10 with lag 2 and days 10 to 12 are working, so the running date becomes day
                ' 12. A second predecessor ending on day 11 is then ignored, while one ending on
                ' day 12 or later takes over.
                For j As Integer = 0 To act.Predecesori.Count - 1
                    actPred = Activitate.GetActivitate(act.Predecesori(j).IDPredecesor, True, CType(PmDataSet.Activitate, DataTable), False, False, 99)

                    'stabilire data predecesor existent
                    If act.Predecesori(j).TipPrecedenta = TipPrecedenta.SF_SF Then
                        If actPred.DataSfarsit >= DataInceputActPred Then
                            dataMinima = DataInceputActPred
                            ' SF_SF: the activity starts on the predecessor's end shifted by the
                            ' lag. The running date from before the shift is kept in dataMinima as
                            ' a floor for later IS_SF links of this activity.
                            DataInceputActPred = getDataIntarziata(actPred, actPred.DataSfarsit, act.Predecesori(j).Intarziere)
                            act.DataInceput = DataInceputActPred
                            act.DataSfarsit = act.SetareDataSfarsit(DataInceputActPred, act.DurataOre, "+", False)
                            act.Save()
                        End If
                    ElseIf act.Predecesori(j).TipPrecedenta = TipPrecedenta.SS_INC Then
                        If actPred.DataInceput >= DataInceputActPred Then
                            ' SS_INC: the start follows the predecessor's start plus lag, and the
                            ' end is derived forward.
                            DataInceputActPred = getDataIntarziata(actPred, actPred.DataInceput, act.Predecesori(j).Intarziere)
                            act.DataInceput = DataInceputActPred
                            act.DataSfarsit = act.SetareDataSfarsit(DataInceputActPred, act.DurataOre, "+", False)
                            act.Save()
                        End If
                    ElseIf act.Predecesori(j).TipPrecedenta = TipPrecedenta.IS_INC Then
                        If actPred.DataInceput >= DataInceputActPred Then
                            dataMinimaInc = DataInceputActPred
                            DataInceputActPred = getDataIntarziata(actPred, actPred.DataInceput, act.Predecesori(j).Intarziere)
                            ' IS_INC: the activity must finish before the predecessor's
                            ' lag-shifted start. Its end is the working day before that date,
                            ' taken from the predecessor's calendar, and its start is derived
                            ' backward from DurataOre.
                            act.DataSfarsit = actPred.AnterioaraZiLucratoare(DataInceputActPred)

                            act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                            If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").ToString.Equals("DI") Then
                                ' Backward derivation can put the start before the project start.
                                ' The start is then clamped to the project start and the end
                                ' recomputed forward, which moves the end later than the link
                                ' placed it.
                                If act.DataInceput < CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date) Then
                                    act.DataInceput = CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date)
                                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                End If
                            End If
                            act.Save()
                        End If
                    ElseIf act.Predecesori(j).TipPrecedenta = TipPrecedenta.IS_SF Then
                        If actPred.DataSfarsit >= DataInceputActPred Then
                            dataMinimaSf = DataInceputActPred
                            DataInceputActPred = getDataIntarziata(actPred, actPred.DataSfarsit, act.Predecesori(j).Intarziere)
                            ' IS_SF: the activity ends on the predecessor's lag-shifted end, and
                            ' its start is derived backward.
                            act.DataSfarsit = DataInceputActPred
                            act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                            ' dataMinima is set only in the SF_SF branch. The floor applies only
                            ' when it was set for the current activity.
                            If dataMinima <> Date.MinValue Then
                                ' Example: an earlier SF_SF link set dataMinima to day 8 and the
                                ' backward start lands on day 6. The start moves to the working
                                ' day after day 8, as given by UrmatoareaZiLucratoare, and the end
                                ' is recomputed forward.
                                If act.DataInceput < dataMinima Then
                                    act.DataInceput = act.UrmatoareaZiLucratoare(dataMinima)
                                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                End If
                            End If
                            If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").ToString.Equals("DI") Then
                                ' This is the same project-start clamp as for IS_INC. It runs
                                ' after the dataMinima floor, so the final start of this branch is
                                ' never before the project start.
                                If act.DataInceput < CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date) Then
                                    act.DataInceput = CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date)
                                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                End If
                            End If
                            act.Save()
                        End If
                    End If
                Next
            Else
                'Mergem in sus

                act = Activitate.GetActivitate(listaAct.Item(i), True, CType(PmDataSet.Activitate, DataTable), True, True, 99)

                ' Backward mode: an activity with an empty Precede list finishes on the project's
                ' dataSfarsit, and its start is derived backward.
                If act.Precede.Count = 0 Then
                    act.DataSfarsit = CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date)
                    act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                    act.Save()
                    Continue For
                End If

                'actualizez datele activitatii cu data de sfarsit a predecesorului cu cea mai mare intarziere

                actPred = Activitate.GetActivitate(act.Precede(0).IDActivitate, True, CType(PmDataSet.Activitate, DataTable), False, False, 99)

                ' Only the first Precede entry is used, and no lag applies. SF_SF and IS_SF tie
                ' this activity's end to the linked activity's start or end. SS_INC and IS_INC tie
                ' its start, and those two branches pull an end past the project end back to it
                ' and derive the start backward again.
                If act.Precede(0).TipPrecedenta = TipPrecedenta.SF_SF Then
                    act.DataSfarsit = actPred.DataInceput
                    act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                    act.Save()
                ElseIf act.Precede(0).TipPrecedenta = TipPrecedenta.IS_SF Then
                    act.DataSfarsit = actPred.DataSfarsit
                    act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                    act.Save()
                ElseIf act.Precede(0).TipPrecedenta = TipPrecedenta.SS_INC Then
                    act.DataInceput = actPred.DataInceput
                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                    If act.DataSfarsit > CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date) Then
                        act.DataSfarsit = CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date)
                        act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                    End If
                    act.Save()
                ElseIf act.Precede(0).TipPrecedenta = TipPrecedenta.IS_INC Then
                    act.DataInceput = actPred.DataSfarsit
                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                    If act.DataSfarsit > CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date) Then
                        act.DataSfarsit = CType(Me.currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date)
                        act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                    End If
                    act.Save()
                End If
            End If
        Next
        ' Called once, after every activity in the list has been processed.
        RecalculeazaDateObiecte(0)
    End Sub
    ''' <summary>
    ''' Adds intarziere calendar days to data, raising the count by one for each non-working day met
    ''' according to act.IsZiLucratoare; offset 0, the date itself, is also checked. Example: data
    ''' is working, data+1 is not, data+2 is, and the lag is 1. Offset 1 raises the lag to 2, offset
    ''' 2 passes, and the result is data+2. A lag of 0 on a non-working day moves to the next
    ''' working day. A negative lag skips the loop and returns data minus that many days.
    ''' </summary>
    Public Shared Function getDataIntarziata(ByVal act As Activitate, ByVal data As Date, ByVal intarziere As Integer) As Date

        Dim it As Integer = 0

        Do While it <= intarziere
            If act.IsZiLucratoare(data.AddDays(it)) = False Then
                intarziere += 1
            End If
            it += 1
        Loop
        Return data.AddDays(intarziere)

    End Function

#End Region

#Region "Mouse Events"

    ''' <summary>
    ''' On every grid press, focuses the first time item of the pressed row and stores the cell in
    ''' celula (Nothing when no cell was hit). The menu and dialog handling below follows from that
    ''' cell, and any exception raised here is shown in a message box.
    ''' </summary>
    Private Sub Gantt1_OnGridMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gantt1.OnGridMouseDown
        primaData = False
        Try
            Dim aCell As Cell = Gantt1.Grid.GridStructure.CellFromXY(e.X, e.Y)
            If aCell IsNot Nothing Then
                Dim aRow As GanttRow = Gantt.GanttRowFromGridNode(aCell.Node)
                Gantt1.FocusedTimeItem = aRow.Layers(0)(0)
            End If
            celula = aCell
            ' All context-menu and double-click handling is skipped while a filter is set; only
            ' the focusing and celula assignment above still happen.
            If _filtrare.Trim.Equals(String.Empty) Then
                If e.Clicks = 1 AndAlso e.Button = System.Windows.Forms.MouseButtons.Right Then
                    If aCell IsNot Nothing Then

                        celula = aCell

                        ' A top-level node differs from a nested one only in that tsmiPropr is
                        ' hidden while a grouping is set.
                        If aCell.Node.SubLevel = 0 Then
                            Me.AdaugaActivitateBazaToolStripMenuItem.Visible = True
                            Me.tsmiRecurent.Visible = True
                            Me.tsmiPI.Visible = True
                            Me.tsmiInsertRec.Visible = True
                            Me.tsmiInsertPI.Visible = True
                            If Not Me._grupare = "" Then
                                Me.tsmiPropr.Visible = False
                            Else
                                Me.tsmiPropr.Visible = True
                            End If
                        Else

                            Me.AdaugaActivitateBazaToolStripMenuItem.Visible = True
                            Me.tsmiRecurent.Visible = True
                            Me.tsmiPI.Visible = True
                            Me.tsmiInsertRec.Visible = True
                            Me.tsmiInsertPI.Visible = True
                            Me.tsmiPropr.Visible = True
                        End If
                        Me.tsmiInsertAB.Visible = True
                        Me.tsmiInsertPI.Visible = True
                        Me.tsmiStergeAct.Visible = True
                        Me.tsmiIns.Visible = True
                        Me.ToolStripSeparator7.Visible = True
                        Me.ToolStripSeparator8.Visible = True
                        Me.tsmiComasare.Visible = True
                        Me.tsmiElimin.Visible = True
                        Me.ToolStripSeparator5.Visible = True
                        Me.tsmiMutaSus.Visible = True
                        Me.tsmiMutaJos.Visible = True
                        Me.ToolStripSeparator6.Visible = True
                        Me.ToolStripSeparator10.Visible = True
                        Me.tsmCopy.Visible = True
                        Me.tsmCut.Visible = True
                        Me.tsmPaste.Visible = True
                    Else
                        ' Right click on an empty area: the adding items stay visible and the
                        ' editing items are hidden. tsmiInsertPI is shown and then hidden again,
                        ' so it ends hidden.
                        Me.AdaugaActivitateBazaToolStripMenuItem.Visible = True
                        Me.tsmiRecurent.Visible = True
                        Me.tsmiPI.Visible = True
                        Me.tsmiInsertRec.Visible = True
                        Me.tsmiInsertPI.Visible = True
                        Me.tsmiInsertAB.Visible = False
                        Me.tsmiInsertPI.Visible = False
                        Me.tsmiIns.Visible = False
                        Me.AdaugaActivitateToolStripMenuItem.Visible = False
                        Me.tsmiStergeAct.Visible = False
                        Me.tsmiPropr.Visible = False
                        Me.ToolStripSeparator7.Visible = False
                        Me.ToolStripSeparator8.Visible = False
                        Me.tsmiComasare.Visible = False
                        Me.tsmiElimin.Visible = False
                        Me.ToolStripSeparator5.Visible = False
                        Me.tsmiMutaSus.Visible = False
                        Me.tsmiMutaJos.Visible = False
                        Me.ToolStripSeparator6.Visible = False
                        Me.ToolStripSeparator10.Visible = False

                        Me.tsmCopy.Visible = False
                        Me.tsmCut.Visible = False
                        Me.tsmPaste.Visible = False
                    End If
                ElseIf aCell IsNot Nothing AndAlso e.Clicks = 2 AndAlso e.Button = System.Windows.Forms.MouseButtons.Left Then
                    If Me.ToolStrip1.Enabled Then
                        ' The grid control is disabled for the duration of Proprietati and
                        ' re-enabled once it returns.
                        aCell.GridNode.GridControl.Enabled = False
                        Me.Proprietati()
                        aCell.GridNode.GridControl.Enabled = True
                        If Not _grupare = "" Then
                            If aCell.Node.SubLevel = 0 Then

                            End If
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Edits or removes the selected dependency link on double click, only when no grouping and no
    ''' filter apply. The link's start row is the predecessor and its target row the dependent
    ''' activity. Both idActivitate values are read from the bound list items through the grid's
    ''' CurrencyManager property descriptors.
    ''' </summary>
    Private Sub Gantt1_OnTimeItemAreaDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gantt1.OnTimeItemAreaDoubleClick
        ' Both the empty string and the literal option texts count as no grouping or no filtering.
        If _grupare.Equals(String.Empty) OrElse _grupare.Equals("Fara grupare") Then
            If _filtrare.Equals(String.Empty) OrElse _filtrare.Equals("Toate activitatile") Then

                Dim link As TimeItemLink = Me.Gantt1.TimeItemLinks.SelectedLink
                If link Is Nothing Then
                    Exit Sub
                End If
                Dim actC As Activitate
                Dim dialogModif As frmModifica

                Dim startTimeItem As TimeItem = link.Start
                Dim targetTimeItem As TimeItem = link.Target
                Dim startLI As Object = startTimeItem.GanttRow.GridNode.ListItemWhenDataBound
                Dim startIdAct As Integer = CInt(startTimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(startLI))
                Dim targetLI As Object = targetTimeItem.GanttRow.GridNode.ListItemWhenDataBound
                Dim targetIdAct As Integer = CInt(targetTimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(targetLI))
                actC = Activitate.GetActivitate(targetIdAct, True, Me.currentDS.Activitate, False, True, 99)
                ' The dialog edits the target's predecessor entry keyed by the start activity's
                ' ID. OK saves the target and reloads the links. Abort removes that entry and
                ' saves with Salvare in DI mode or SalvareInvers otherwise. Any other result
                ' changes nothing.
                dialogModif = New frmModifica(actC.Predecesori.Item(CLng(startIdAct), True), Me.currentDS, True, actC.Denumire, True)
                If dialogModif.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    actC.Salvare(False)
                    Me.IncarcaLinkuri()
                ElseIf dialogModif.DialogResult = Windows.Forms.DialogResult.Abort Then
                    actC.Predecesori.Remove(CLng(startIdAct))
                    If Me.currentDS.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
                        actC.Salvare(False)
                    Else
                        actC.SalvareInvers(False)
                    End If

                    Me.IncarcaLinkuri()
                End If
                ' Leaving here means the warning below appears only when grouping or filtering
                ' blocks the edit, and inMouseDown is reset only on that path.
                Exit Sub
            End If
        End If

        MessageBox.Show("Pentru a putea efectua modificari legaturilor intre activitati trebuie sa " & vbCrLf & _
                           " eliminati criteriile de filtrare si grupare alese.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        inMouseDown = False
    End Sub


#End Region

#Region "Sizing Events"
    ''' <summary>
    ''' Aligns the second date scaler and the load chart with the Gantt time area after a resize.
    ''' Example: a Gantt width of 1000, split position 300 and splitter width 4 give a scaler width
    ''' of 696 starting at x = 304. The chart's X axis also starts at 304 and takes the Gantt
    ''' scaler's scale factor, so chart columns match the time columns.
    ''' </summary>
    Private Sub Gantt1Grid_OnSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'aliniem
        'adaptare chart
        Chart1.Title.PozY = Chart1.Height - 30

        Me.dateScaler1.Width = Me.Gantt1.Width - Gantt1.Splitter.SplitPosition - Gantt1.Splitter.Width

        Me.Gantt1.DateScaler.Location = New Point(Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width, Me.dateScaler1.Location.Y + 1)
        Me.Gantt1.DateScaler.Width = dateScaler1.Width


        Chart1.XAxis.Scale.ScaleFactor = Gantt1.DateScaler.BackgroundScaleFactor
        Chart1.XAxis.Scale.MinimumScalePosition = Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width
        chkProiectii.Checked = False

        ' Width and location are set again after the chart axis update. The second location write
        ' builds on the Gantt scaler's own Y, so its final Y is dateScaler1's Y plus 2.
        Me.dateScaler1.Width = Me.Gantt1.Width - Gantt1.Splitter.SplitPosition - Gantt1.Splitter.Width

        ' dateScaler1 takes the Gantt scaler's span, so both scalers show the same dates.
        dateScaler1.StartTime = Gantt1.DateScaler.StartTime
        dateScaler1.StopTime = Gantt1.DateScaler.StopTime

        Me.Gantt1.DateScaler.Width = dateScaler1.Width
        Me.Gantt1.DateScaler.Location = New Point(Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width, Me.Gantt1.DateScaler.Location.Y + 1)

        If Me.CheckBoxHide.Checked = False Then
            ' While CheckBoxHide is unchecked and the container is taller than 71 pixels, the
            ' lower panel gets 71 pixels; otherwise the splitter goes to the container's full
            ' height.
            If Me.scIncarcare.Height - 71 > 0 Then
                Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height - 71
            Else
                Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height
            End If
        Else
            Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height
        End If
        Chart1.Title.PozY = Chart1.Height - 30
        ' The chart is reloaded with its first flag true only when a resource type is selected.
        ReincarcareChart(Me.cmbTipRes.SelectedIndex >= 0, False, False)
    End Sub
#End Region

#Region "Scroll  Navigate Events"
    Private Sub Gantt1_OnGridClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gantt1.OnGridClick
        ' The first flag is true only when rbtCurenta is checked, a resource type is selected and
        ' GraficRealTime is on.
        Me.ReincarcareChart(Me.rbtCurenta.Checked AndAlso Me.cmbTipRes.SelectedIndex >= 0 AndAlso Me.GraficRealTime, False, False)
    End Sub
#End Region

#Region "Date Scaler Events"
    ''' <summary>
    ''' Records the resolution being drawn into res only for Month, Trimestru, Years and Day; any
    ''' other resolution leaves the previous value. res then decides how the arrow buttons step and
    ''' how the mouse-up handler snaps.
    ''' </summary>
    Private Sub Gantt1_OnDateScalerDrawString(ByVal dateScaler As PlexityHide.GTP.DateScaler, ByVal e As PlexityHide.GTP.DateScalerDrawStringEventArgs) Handles Gantt1.OnDateScalerDrawString
        Select Case e.Resolution
            Case DateScaler.TimeResolution.Month
                res = e.Resolution
            Case DateScaler.TimeResolution.Trimestru
                res = e.Resolution
            Case DateScaler.TimeResolution.Years
                res = e.Resolution
            Case DateScaler.TimeResolution.Day
                res = e.Resolution
        End Select
    End Sub


    ''' <summary>
    ''' Replaces the requested span with dateScaler1's current span, so a requested change keeps its
    ''' current dates.
    ''' </summary>
    Private Sub dateScaler1_OnBeforeScaleOrSpanChange(ByVal dateScaler As PlexityHide.GTP.DateScaler, ByVal e As PlexityHide.GTP.BeforeScaleOrSpanChangeArgs) Handles dateScaler1.OnBeforeScaleOrSpanChange
        e.NewStartTime = Me.dateScaler1.StartTime
        e.NewStopTime = Me.dateScaler1.StopTime
    End Sub

    Private Sub gantt1_OnBeforeScaleOrSpanChange(ByVal dateScaler As PlexityHide.GTP.DateScaler, ByVal e As PlexityHide.GTP.BeforeScaleOrSpanChangeArgs) Handles dateScaler1.OnBeforeScaleOrSpanChange

    End Sub


    ''' <summary>
    ''' This handler is also attached to dateScaler1's event, not the Gantt scaler's, and writes the
    ''' Gantt scaler's span into the same arguments as the handler above. Whichever of the two runs
    ''' last decides the span.
    ''' </summary>
    Private Sub GanttDateScaler_OnBeforeScaleOrSpanChange(ByVal dateScaler As PlexityHide.GTP.DateScaler, ByVal e As PlexityHide.GTP.BeforeScaleOrSpanChangeArgs) Handles dateScaler1.OnBeforeScaleOrSpanChange
        e.NewStartTime = Me.Gantt1.DateScaler.StartTime
        e.NewStopTime = Me.Gantt1.DateScaler.StopTime

    End Sub

    ''' <summary>
    ''' deplasare multiplies its steps by CInt(directie), so the enum's numeric value sets both the
    ''' direction and the size of the move.
    ''' </summary>
    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        deplasare(enum_MutarePozitie.Back)

    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.Click
        deplasare(enum_MutarePozitie.Forward)
    End Sub

    ''' <summary>
    ''' Shifts the Gantt span by CInt(directie) units of the recorded resolution: days for Day,
    ''' months for Month, years for Years. Every other resolution, including Week and Hour, leaves
    ''' the span as it is. dateScaler1 then mirrors the moved span, and diGantt and dsGantt record
    ''' the Gantt span in every case.
    ''' </summary>
    Private Sub deplasare(ByVal directie As enum_MutarePozitie)
        Select Case res
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Hour
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Slice
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.TSHour
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Day
                Me.Gantt1.DateScaler.TimeSpanSet(Gantt1.DateScaler.StartTime.AddDays(CInt(directie)), Gantt1.DateScaler.StopTime.AddDays(CInt(directie)))
                Me.dateScaler1.StartTime = Me.Gantt1.DateScaler.StartTime
                Me.dateScaler1.StopTime = Me.Gantt1.DateScaler.StopTime
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Week
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Month  'nu se foloseste pentru definirea activitatilor!
                Me.Gantt1.DateScaler.TimeSpanSet(Gantt1.DateScaler.StartTime.AddMonths(CInt(directie)), Gantt1.DateScaler.StopTime.AddMonths(CInt(directie)))

                Me.dateScaler1.StartTime = Me.Gantt1.DateScaler.StartTime
                Me.dateScaler1.StopTime = Me.Gantt1.DateScaler.StopTime
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Trimestru  'nu se foloseste pentru definirea activitatilor!
                ' Each Trimestru step moves six months per unit of directie.
                Me.Gantt1.DateScaler.TimeSpanSet(Gantt1.DateScaler.StartTime.AddMonths(CInt(directie) * 6), Gantt1.DateScaler.StopTime.AddMonths(CInt(directie) * 6))
                Me.dateScaler1.StartTime = Me.Gantt1.DateScaler.StartTime
                Me.dateScaler1.StopTime = Me.Gantt1.DateScaler.StopTime
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Years  'nu se foloseste pentru definirea activitatilor!
                Me.Gantt1.DateScaler.TimeSpanSet(Gantt1.DateScaler.StartTime.AddYears(CInt(directie)), Gantt1.DateScaler.StopTime.AddYears(CInt(directie)))
                Me.dateScaler1.StartTime = Me.Gantt1.DateScaler.StartTime
                Me.dateScaler1.StopTime = Me.Gantt1.DateScaler.StopTime
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.SemiYears
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Century
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.FlexYears
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.SevenDays
            Case PlexityHide.GTP.NonLinearTime.TimeResolution.Milliseconds
        End Select
        diGantt = Me.Gantt1.DateScaler.StartTime
        dsGantt = Me.Gantt1.DateScaler.StopTime
    End Sub

    Private Sub Gantt1_OnDateScalerScaleChangeEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gantt1.OnDateScalerScaleChangeEvent
        If Me.Gantt1.DateScaler.StopTime < dsGantt AndAlso Me.Gantt1.DateScaler.StartTime <= diGantt Then
        End If
    End Sub

#End Region

#Region "Mouse up events"
    ''' <summary>
    ''' Snaps the Gantt span to the period boundary of res when the mouse is released on the scaler.
    ''' Both ends drop to the period start (first of month, the month from getLunaInceputTrimestru,
    ''' 1 January, or midnight), then move on one period if the start lay past the period's middle.
    ''' Example, Month: a start of 20 March 10:00 drops to 1 March; day 20 is past 15, so both ends
    ''' advance a month and the span starts on 1 April.
    ''' </summary>
    Private Sub Gantt1_OnDateScalerMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gantt1.OnDateScalerMouseUp
        Dim currStart As Date = Gantt1.DateScaler.StartTime
        Dim currStop As Date = Gantt1.DateScaler.StopTime
        Dim newStart As Date
        Dim newStop As Date
        Dim half As Boolean

        Select Case res
            Case DateScaler.TimeResolution.Month
                newStart = New Date(currStart.Year, currStart.Month, 1)
                newStop = New Date(currStop.Year, currStop.Month, 1)
                half = (currStart.Day > 15)

            Case DateScaler.TimeResolution.Trimestru
                newStart = New Date(currStart.Year, getLunaInceputTrimestru(currStart), 1)
                newStop = New Date(currStop.Year, getLunaInceputTrimestru(currStop), 1)
                ' Trimestru counts as past the middle after more than 46 whole days from the
                ' quarter's first day, and rounding forward adds 3 months.
                half = (currStart - newStart).Days > 46

            Case DateScaler.TimeResolution.Years
                newStart = New Date(currStart.Year, 1, 1)
                newStop = New Date(currStop.Year, 1, 1)
                half = (currStart.Month > 6)

            Case Else
                newStart = currStart.Date
                newStop = currStop.Date
                half = currStart.Hour > 12
        End Select
        Dim diff As TimeSpan = currStart - newStart

        ' When the start is already on a boundary, nothing is set, even if the stop is not
        ' aligned. The stop always moves with the start's half flag, not its own.
        If diff.Ticks > 0 Then
            If half Then
                Select Case res
                    Case DateScaler.TimeResolution.Month
                        newStart = newStart.AddMonths(1)
                        newStop = newStop.AddMonths(1)

                    Case DateScaler.TimeResolution.Trimestru
                        newStart = newStart.AddMonths(3)
                        newStop = newStop.AddMonths(3)

                    Case DateScaler.TimeResolution.Years
                        newStart = newStart.AddYears(1)
                        newStop = newStop.AddYears(1)

                    Case Else
                        newStart = newStart.AddDays(1)
                        newStop = newStop.AddDays(1)
                End Select
            End If

            Gantt1.DateScaler.TimeSpanSet(newStart, newStop)
        End If
    End Sub

    Private Sub Gantt1_OnTimeItemAreaScalerPaintBackground(ByVal aOffscreenDraw As PlexityHide.GTP.OffscreenDraw, ByVal e As PlexityHide.GTP.OffscreenDrawArgs) Handles Gantt1.OnTimeItemAreaScalerPaintBackground
        ' Paints the time area background through DoBack, with a height 1000 pixels beyond the
        ' current time area height.
        Me.DoBack(e.G, Me.Gantt1.TimeItemArea.Height + 1000)
    End Sub
#End Region

    ''' <summary>
    ''' Moves each selected bound row up one place among rows sharing its codObiect, by swapping
    ''' indexInParent with the row just above. Selected cells are first bubble-sorted by ascending
    ''' indexInParent, and this order matters. With rows 3 and 4 selected, 3 swaps with 2, then 4
    ''' swaps with the old row 2 now at 3, leaving the pair at 2 and 3. In descending order, the
    ''' second swap would undo the first.
    ''' </summary>
    Public Sub MutaSus()
        Dim listaSelect As New ArrayList
        Dim listaCelule As ArrayList = Gantt1.Grid.GridStructure.SelectedCells
        For i As Integer = 0 To listaCelule.Count - 1
            For j As Integer = 0 To listaCelule.Count - 2
                ' Any exception while comparing two cells is swallowed, and the pass moves on to
                ' the next pair.
                Try
                    Dim cell As Cell = CType(listaCelule.Item(j), Cell)
                    Dim obiectD As Object = cell.Node.ListItemWhenDataBound
                    If Not obiectD Is Nothing Then
                        Dim rowD As DataRow = CType(obiectD, DataRowView).Row
                        Dim indexD As Integer = rowD.Item("indexInParent")
                        Dim cell2 As Cell = CType(listaCelule.Item(j + 1), Cell)
                        Dim obiectD2 As Object = cell2.Node.ListItemWhenDataBound
                        If obiectD2 Is Nothing Then Continue For
                        Dim rowD2 As DataRow = CType(obiectD2, DataRowView).Row
                        Dim indexD2 As Integer = rowD2.Item("indexInParent")
                        If indexD > indexD2 Then
                            Dim aux As Object = listaCelule.Item(j)
                            listaCelule.Item(j) = listaCelule.Item(j + 1)
                            listaCelule.Item(j + 1) = aux
                        End If
                    Else
                        ' A cell without a bound row is removed from the list during sorting, so
                        ' it takes no part in the swaps.
                        listaCelule.Remove(cell)

                    End If

                Catch ex As Exception

                End Try
            Next
        Next
        For j As Integer = 0 To listaCelule.Count - 1
            Dim cell As Cell = CType(listaCelule.Item(j), Cell)
            listaSelect.Add(cell)

            If Not cell Is Nothing AndAlso Not cell.Node.ListItemWhenDataBound Is Nothing Then
                Dim rowD As DataRow = CType(cell.Node.ListItemWhenDataBound, DataRowView).Row
                Dim indexD As Integer = rowD.Item("indexInParent")
                Dim idObiect As Integer = rowD.Item("codObiect")

                ' A row with indexInParent 1 is first among its siblings and does not move. The
                ' sibling above is found by its index, the same codObiect and idSalvare 99 in
                ' currentDS.Activitate.
                If indexD > 1 Then
                    Dim rowPred As DataRow = Me.currentDS.Activitate.Select("indexInParent = " & (indexD - 1).ToString & _
                                                                                " AND codObiect = " & idObiect.ToString & " AND idSalvare = " & 99 & "")(0)
                    Dim idPred As Integer = CInt(CStr(rowPred.Item("indexInParent")))
                    rowPred.Item("indexInParent") = rowD.Item("indexInParent")
                    rowD.Item("indexInParent") = idPred
                End If

            End If

        Next
        ' After the link reload and a full clear of the grid selection, the same Cell objects
        ' gathered in sorted order are selected again.
        Me.IncarcaLinkuri()
        Gantt1.Grid.GridStructure.ClearSelections()
        For j As Integer = 0 To listaSelect.Count - 1
            CType(listaSelect.Item(j), Cell).Selected = True

        Next
    End Sub
    ''' <summary>
    ''' Toolbar entry point for moving the selected rows up one place.
    ''' </summary>
    Public Sub tsbSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSus.Click
        Me.MutaSus()

    End Sub
End Class
