' Sets up and tears down the activity form of the project Gantt window, and validates grid edits.
' When the form is shown, it rebuilds the parent's toolbars, loads the data, archives the dataset,
' and sizes the date scale. The size of the date scale depends on whether the project keeps its
' start date fixed ("DI") or its end date fixed ("DS"). OnBeforeEditCell records the cell and its
' old value in ultimaValoare, and OnAfterEditCell puts that value back whenever an edit is
' rejected. Closing goes through Iesire, which saves or discards the project, unlocks it and
' deletes its working files.
Imports GarneTo.Utilitare.CalendarColumn
Imports PlexityHide.GTP
Imports PlexityHide.GTP.GridNodes
Imports PlexityHide.GTP.Internal
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.GanttColumns
Imports Microsoft.Office.Interop
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Imports System.Data.SqlClient
Imports GarneTo.FormatareControale
Imports System.Threading
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports GarneTo.Utilitare.ModuleUtil
Imports System.ComponentModel

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub frmActivitati_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' A wait cursor and the lgLoad indicator, centred on the primary screen, show while the
        ' form is minimized. DoEvents lets them paint before the slow Fill below.
        Me.Cursor = Cursors.WaitCursor
        lgLoad.Visible = True
        lgLoad.Parent = Me.MdiParent
        lgLoad.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (lgLoad.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (lgLoad.Height / 2))
        Me.WindowState = FormWindowState.Minimized
        Application.DoEvents()

        ' The toolbars are rebuilt only when the resource toolbar is docked in the panel, so the
        ' Gantt buttons and the grouping and filtering combos are swapped in only when coming from
        ' the resource view.
        If main.cpm_ToolStripPanel2.Contains(main.cpm_tlsResurse) = True Then
            main.cpm_ToolStripPanel2.Controls.Clear()
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsRapoarte)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsActivitatiResurse)
            main.cpm_ToolStripPanel2.Join(main.cpm_tlsProiect)
            main.cpm_tlsbGrafic.Visible = True
            main.cpm_tsbZoomIn.Visible = True
            main.cpm_tsbZoomOut.Visible = True
            main.cpm_tsbIndent.Visible = True
            main.cpm_tsbOutdent.Visible = True
            main.cpm_ToolStripLabel1.Visible = True
            main.cpm_tscbGrupare.Visible = True
            main.cpm_ToolStripLabel2.Visible = True
            main.cpm_tscbFiltrare.Visible = True
        End If

        Fill()
        Dim actualizare As DateTime = DateTime.Now
        ' The archive name is the current tick count, a "#", and the working file's name without
        ' its extension. The tick count keeps each snapshot's name distinct.
        Dim NumeArhiva As String = actualizare.Ticks & "#" & System.IO.Path.GetFileNameWithoutExtension(caleBDAplicationData) & ".zip"
        Arhivare.arhiveaza(NumeArhiva, currentDS)

        ' A project with no mode recorded is treated as start-driven ("DI").
        If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").ToString.Equals(String.Empty) Then
            currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS") = "DI"
        End If

        ' In DI mode, time items can be stretched only to the east (later end) and never dragged
        ' at their west edge, so the start stays fixed. The first four TimeItemLayouts get the
        ' same setting.
        If currentDS.Tables("Proiect").Rows.Count > 0 AndAlso currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI") Then
            tinContDIDS = "DI"
            Me.Gantt1.TimeItemLayouts(0).AllowResizeWest = False
            Me.Gantt1.TimeItemLayouts(1).AllowResizeWest = False
            Me.Gantt1.TimeItemLayouts(2).AllowResizeWest = False
            Me.Gantt1.TimeItemLayouts(3).AllowResizeWest = False

            Me.Gantt1.TimeItemLayouts(0).AllowResizeEast = True
            Me.Gantt1.TimeItemLayouts(1).AllowResizeEast = True
            Me.Gantt1.TimeItemLayouts(2).AllowResizeEast = True
            Me.Gantt1.TimeItemLayouts(3).AllowResizeEast = True
            ' rezolutieGantt holds space-separated tick values: the view span, the start, and the
            ' stop. For example, a span of 6048000000000 (seven days in 100-ns ticks) gives a
            ' one-week window from the saved start.
            If currentDS.Tables("Proiect").Rows(0).Item("rezolutieGantt").ToString.Equals(String.Empty) = False Then
                Dim rez() As String
                Dim cc As String = currentDS.Tables("Proiect").Rows(0).Item("rezolutieGantt").ToString
                rez = cc.Split(" ")

                Gantt1.DateScaler.StartTime = New DateTime(rez(1))
                Gantt1.DateScaler.StopTime = Gantt1.DateScaler.StartTime.AddTicks(rez(0))
            Else
                ' With no saved view, the window opens one day before the project start and spans
                ' one month.
                Gantt1.DateScaler.StartTime = CDate(currentDS.Proiect(0)("dataInceput")).AddDays(-1)
                Gantt1.DateScaler.StopTime = Gantt1.DateScaler.StartTime.AddMonths(1)
            End If

        Else
            ' In DS mode the resize rules are mirrored: only the west edge moves, which keeps the
            ' end date anchored.
            tinContDIDS = "DS"
            Me.Gantt1.TimeItemLayouts(0).AllowResizeEast = False
            Me.Gantt1.TimeItemLayouts(1).AllowResizeEast = False
            Me.Gantt1.TimeItemLayouts(2).AllowResizeEast = False
            Me.Gantt1.TimeItemLayouts(3).AllowResizeEast = False

            Me.Gantt1.TimeItemLayouts(0).AllowResizeWest = True
            Me.Gantt1.TimeItemLayouts(1).AllowResizeWest = True
            Me.Gantt1.TimeItemLayouts(2).AllowResizeWest = True
            Me.Gantt1.TimeItemLayouts(3).AllowResizeWest = True
            If currentDS.Tables("Proiect").Rows(0).Item("rezolutieGantt").ToString.Equals(String.Empty) = False Then
                Dim rez() As String
                Dim cc As String = currentDS.Tables("Proiect").Rows(0).Item("rezolutieGantt").ToString
                rez = cc.Split(" ")

                ' The window is anchored on the saved stop tick and extends back by the saved
                ' span, mirroring the DI case.
                Gantt1.DateScaler.StopTime = New DateTime(rez(2))
                Gantt1.DateScaler.StartTime = Gantt1.DateScaler.StopTime.AddTicks(-CLng(rez(0)))
            Else
                ' The default window ends one day after the project end and reaches back one
                ' month.
                Gantt1.DateScaler.StopTime = CDate(currentDS.Proiect(0)("dataSfarsit")).AddDays(1)
                Gantt1.DateScaler.StartTime = Gantt1.DateScaler.StopTime.AddMonths(-1)
            End If
        End If
        ' diGantt and dsGantt keep the starting view range for later use.
        diGantt = Gantt1.DateScaler.StartTime
        dsGantt = Gantt1.DateScaler.StopTime
        Me.Text = Me.PmDataSet.Proiect.Rows(0)("denumireProiect")
        DirectCast(MdiParent, frmWinDocBase).cpm_tsmiGrafic.Checked = GraficIncarcareAfisat
        DirectCast(MdiParent, frmWinDocBase).cpm_AfiseazaDrumCriticToolStripMenuItem.Checked = DrumCriticAfisat
        ' The handlers are attached only after the combos are filled in Load. Setting Text to
        ' "Manopere", an existing item, then changes the selection and runs
        ' cmbTipRes_SelectedIndexChanged once with that resource type.
        AddHandler cmbTipRes.SelectedIndexChanged, AddressOf cmbTipRes_SelectedIndexChanged
        AddHandler cmbDenRes.SelectedIndexChanged, AddressOf cmbDenRes_SelectedIndexChanged
        cmbTipRes.Text = "Manopere"
        Me.Cursor = Cursors.Default
        Me.lgLoad.Visible = False
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub grid1_OnBeforeEditCell(ByVal grid As PlexityHide.GTP.Grid, ByVal beforeEdit As PlexityHide.GTP.BeforeEditEventArgs) Handles gridGantt.OnBeforeEditCell
        ' The cell and its prior text are kept so OnAfterEditCell can restore them. An empty value
        ' is stored as Nothing, which later branches treat as "no previous value".
        ultimaCelula = beforeEdit.Cell
        If beforeEdit.Cell.Content.Value.ToString.Equals(String.Empty) = False Then
            ultimaValoare = beforeEdit.Cell.Content.Value.ToString
        Else
            ultimaValoare = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns the idActivitate of the row bound to the node of the field celula. The value is read
    ''' through the CurrencyManager's property descriptors, so any bound item type exposing that
    ''' property works. Returns -1 when there is no cell or the node is not data-bound.
    ''' </summary>
    Private Function getIdActivitateSelectat() As Integer
        If celula IsNot Nothing Then
            Dim o As Object
            o = celula.Node.ListItemWhenDataBound
            If o IsNot Nothing Then
                Dim values As Object = celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(o)
                Return CType(values, Integer)
            End If
        End If
        Return -1
    End Function

    ''' <summary>
    ''' While this timer is enabled, the "parent activity" warning in the duration branch is not
    ''' shown again. It switches itself off on its first tick.
    ''' </summary>
    Private WithEvents timerMesajDurata As New System.Windows.Forms.Timer
    Private Sub timerMesajDurata_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerMesajDurata.Tick
        timerMesajDurata.Enabled = False
    End Sub

    Private Sub grid1_OnAfterEditCell(ByVal grid As PlexityHide.GTP.Grid, ByVal afterEdit As PlexityHide.GTP.AfterEditEventArgs) Handles gridGantt.OnAfterEditCell
        ' The edited column's title chooses the validation. A rejected value is replaced by
        ' ultimaValoare captured before the edit.
        If afterEdit.Cell.Column.Title.Equals("Durata") Then
            Dim idA As Integer = getIdActivitateSelectat()
            ' Any activity whose codObiect equals this id is a child of it. A non-empty result
            ' therefore means the edited row is a parent, whose duration cannot be typed in. With
            ' id -1 no row matches, so validation continues below.
            Dim rowsFiind() As PMDatasets.pmDataSet.ActivitateRow = DirectCast(currentDS.Activitate, DataTable).Select(currentDS.Activitate.codObiectColumn.ColumnName & " = " & idA)
            If rowsFiind.Length > 0 Then
                If timerMesajDurata.Enabled = False Then
                    MessageBox.Show("Nu puteti edita durata pe o activitate parinte", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    afterEdit.Cell.Content.Value = ultimaValoare
                    timerMesajDurata.Enabled = True
                End If
            Else
                ' A numeric duration triggers RecalculeazaDateObiecte1 for the activity's parent
                ' (codObiect), found by id with save version 99, so parent dates follow the child.
                Dim raspuns As Validare.RaspunsNumeric = Validare.isInteger(afterEdit.Cell.Content.Value.ToString)
                If raspuns = Validare.RaspunsNumeric.NotNumeric Then
                    MessageBox.Show("Introduceti valori numerice", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    afterEdit.Cell.Content.Value = ultimaValoare
                Else
                    If idA <> -1 Then
                        RecalculeazaDateObiecte1(Me.currentDS.Activitate.FindByidActivitateidSalvare(idA, 99).codObiect)
                    End If
                End If
            End If
        ElseIf afterEdit.Cell.Column.Title.Equals("Activitate") Then
            ' Clearing an activity name to blanks restores the old name. An edit made when no old
            ' value was captured is left as typed.
            If ultimaValoare Is Nothing = False Then
                If afterEdit.Cell.Content.Value.ToString.Trim().Equals(String.Empty) Then
                    afterEdit.Cell.Content.Value = ultimaValoare
                End If
            End If
        ElseIf afterEdit.Cell.Column.Title.Equals("Data inceput") Then
            Dim dataE As Date = CType(afterEdit.Cell.Content.Value, Date)
            ' Start dates can be edited only in DI mode. A date before the project start, or any
            ' start edit in DS mode, is reverted.
            If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI") Then
                If dataE < CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date) Then
                    afterEdit.Cell.Content.Value = ultimaValoare
                Else
                    Dim t As TimeItem = Gantt1.FocusedTimeItem
                    If celula Is Nothing = False Then
                        Dim o As Object
                        o = celula.Node.ListItemWhenDataBound
                        If o Is Nothing = False Then
                            Dim values As Object = celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(o)


                            Dim act As Activitate = Activitate.GetActivitate(CType(values, Integer), True, currentDS.Activitate, False, True, 99)
                            ' The new start must be a working day. The end is then computed
                            ' forward from the start by DurataOre with SetareDataSfarsit and "+".
                            ' The activity is saved and its parent recalculated, and non-working
                            ' days are reverted.
                            Dim arr As Boolean = IsZiLucratoare(dataE)
                            If arr Then
                                act.DataInceput = dataE
                                act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                Dim da As Boolean = False
                                If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI") Then
                                    da = True
                                Else
                                    da = False
                                End If
                                If da = True Then
                                    act.DataInceput = dataE
                                    act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                    act.Salvare(False)
                                Else
                                    act.DataSfarsit = dataE
                                    act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                                    act.SalvareInvers(False)
                                End If
                                RecalculeazaDateObiecte1(act.CodObiect)
                            Else
                                afterEdit.Cell.Content.Value = ultimaValoare
                            End If
                        End If
                    End If

                End If
            Else
                afterEdit.Cell.Content.Value = ultimaValoare
            End If
        ElseIf afterEdit.Cell.Column.Title.Equals("Data sfarsit") Then
            Try
                Dim dataE As Date = CType(afterEdit.Cell.Content.Value, Date)
                ' End dates are accepted only in DS mode and never past the project end. A valid
                ' working-day end is fixed, and the start is computed backward with "-" and saved
                ' through SalvareInvers.
                If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DS") Then
                    If dataE > CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date) Then
                        afterEdit.Cell.Content.Value = ultimaValoare
                        Exit Sub
                    Else
                        Dim t As TimeItem = Gantt1.FocusedTimeItem
                        If celula Is Nothing = False Then
                            Dim o As Object
                            o = celula.Node.ListItemWhenDataBound
                            If o Is Nothing = False Then
                                Dim values As Object = celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(o)
                                Dim act As Activitate = Activitate.GetActivitate(CType(values, Integer), True, CType(currentDS.Activitate, DataTable), False, True, 99)
                                Dim arr As Boolean = IsZiLucratoare(dataE)
                                If arr = True Then
                                    Dim da As Boolean = False
                                    If da = True Then
                                        act.DataInceput = dataE
                                        act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                        act.Salvare(False)
                                    Else
                                        act.DataSfarsit = dataE
                                        act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                                        act.SalvareInvers(False)
                                    End If
                                    RecalculeazaDateObiecte1(act.CodObiect)
                                Else
                                    afterEdit.Cell.Content.Value = ultimaValoare
                                End If
                            End If
                        End If
                    End If
                Else
                    afterEdit.Cell.Content.Value = ultimaValoare
                End If
            Catch ex As Exception
            End Try
        ElseIf afterEdit.Cell.Column.Title.Equals("Realizat") Then
            Dim valoare As Integer
            ' Completion must be a whole number from 0 to 100. For example, "45" is accepted and
            ' "150" or "4.5" reverts. The check runs only when a previous value existed.
            Dim bul As Boolean = Integer.TryParse(afterEdit.Cell.Content.Value.ToString, valoare)
            If ultimaValoare IsNot Nothing Then
                If bul AndAlso valoare >= 0 AndAlso valoare <= 100 Then
                    Dim t As TimeItem = Gantt1.FocusedTimeItem
                    If Me.Gantt1.Grid.GridStructure.FocusedCell IsNot Nothing Then
                        Dim o As Object
                        o = CType(Me.Gantt1.Grid.GridStructure.FocusedCell.Node.ListItemWhenDataBound, Object)
                        If o IsNot Nothing Then
                            Dim values As Object = Me.Gantt1.Grid.GridStructure.FocusedCell.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(o)
                            Dim a As Activitate = Activitate.GetActivitate(CType(values, Integer), True, currentDS.Activitate, False, True, 99)
                            RecalculeazaDateObiecte1(a.CodObiect)
                            ' The percentage is stored on the Gantt row's grid node UserReference,
                            ' and Refresh redraws the bars with it.
                            t.GanttRow.GridNode.UserReference = valoare
                            Me.Gantt1.Refresh()
                        End If
                    End If
                Else
                    afterEdit.Cell.Content.Value = ultimaValoare
                End If
            End If
        ElseIf afterEdit.Cell.Column.DataSourceColumn = "cantitate" Then
            Dim colIndex As Integer = afterEdit.Cell.Column.Index
            Dim val As String = afterEdit.Cell.GridNode.CellValueAsString(colIndex)
            ' A non-numeric quantity shows a message and reverts, or blanks the cell if there was
            ' no earlier value. A numeric one is written straight into the bound row's cantitate
            ' column as text.
            If Not IsNumeric(val) Then
                MessageBox.Show("Introduceti doar valori numerice", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If ultimaValoare IsNot Nothing Then
                    afterEdit.Cell.Content.Value = ultimaValoare.ToString
                Else
                    afterEdit.Cell.Content.Value = String.Empty
                End If
            Else
                CType(afterEdit.Cell.GridNode.ListItemWhenDataBound, DataRowView).Row("cantitate") = val
            End If
        ElseIf afterEdit.Cell.Column.Index = 1 Then
            afterEdit.Cell.Content.Value = ultimaValoare
            Exit Sub
        Else
            Dim o As Object
            o = celula.Node.ListItemWhenDataBound
            If o IsNot Nothing Then
                Dim values As Object = celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(o)
                Dim a As Activitate = Activitate.GetActivitate(CType(values, Integer), True, currentDS.Activitate, False, True, 99)
                'numeric
                For Each campR As DataRow In CType(currentDS.Campuri, DataTable).Select
                    If afterEdit.Cell.Column.Title.Equals(campR("header")) AndAlso campR("denumire").ToString.Contains("numeric") AndAlso CType(campR("utilizat"), Boolean) = True Then
                        Dim valoare As Single
                        Dim bul As Boolean = Single.TryParse(afterEdit.Cell.Content.Value.ToString, valoare)
                        If bul = False Then
                            If ultimaValoare IsNot Nothing Then
                                afterEdit.Cell.Content.Value = ultimaValoare
                            Else
                                afterEdit.Cell.Content.Value = String.Empty
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The debugger steps over this handler, which runs each time the form gains focus. It keeps
    ''' the MDI parent's chart menu check in step with this form.
    ''' </summary>
    <DebuggerStepThrough()>
    Private Sub frmActivitati_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DirectCast(MdiParent, frmWinDocBase).cpm_tsmiGrafic.Checked = GraficIncarcareAfisat
    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items are added in a fixed order, so "Manopere" is index 2. The Shown handler selects it
        ' by text after hooking the change handler.
        AddHandler Gantt1.Grid.SizeChanged, AddressOf Gantt1Grid_OnSizeChanged
        Gantt1.GridWidth = 240
        Me.cmbScala.SelectedIndex = 1
        ' The chart panel starts collapsed.
        Me.scGrafic.Panel2Collapsed = True
        cmbTipRes.Items.Clear()
        cmbTipRes.Items.Add("Toate")
        cmbTipRes.Items.Add("Materiale")
        cmbTipRes.Items.Add("Manopere")
        cmbTipRes.Items.Add("Utilaje")
        cmbTipRes.Items.Add("Transporturi")
        cmbTipRes.Items.Add("Echipamente")
    End Sub

#End Region
    ''' <summary>
    ''' Handles closing or saving. ies = False cancels the close even after Yes or No, so the form
    ''' stays open. The Cancel result always cancels. When salvezFaraIntrebare is set, the prompt is
    ''' skipped and the Yes path runs.
    ''' </summary>
    Public Sub Iesire(ByVal e As System.Windows.Forms.FormClosingEventArgs, ByVal val As MessageBoxButtons, ByVal ies As Boolean)
        Dim raspuns As DialogResult

        If salvezFaraIntrebare = True Then
            raspuns = Windows.Forms.DialogResult.Yes
        Else
            raspuns = MessageBox.Show("Salvati modificarile facute ?", "Atentie!", val, MessageBoxIcon.Question)
        End If

        Select Case raspuns
            Case Windows.Forms.DialogResult.Yes
                SalvarePM()
                ' After saving, the project leaves the open-projects list, its working copy at
                ' caleBDAplicationData is deleted, and the lock is released.
                frmProiecte._listaProiecte.Remove(stringSalvareFisier)
                Fisier.StergereFisier(caleBDAplicationData)
                Me.BlocareProiect(False)
                ' The temporary file name inserts "TMP" before the last four characters of the
                ' save path, so "lucrare.pmx" becomes "lucrareTMP.pmx". Failures deleting it are
                ' ignored.
                Dim BDAplicationDataTMP = Me.stringSalvareFisier.Insert(Me.stringSalvareFisier.Length - 4, "TMP")
                Try
                    Dim f As New FileInfo(BDAplicationDataTMP)
                    If f.Exists Then
                        f.Delete()
                    End If
                Catch ex As Exception

                End Try
                If ies = False Then
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.No
                ' Discarding does the same cleanup as Yes without calling SalvarePM, so unsaved
                ' changes are lost.
                Fisier.StergereFisier(caleBDAplicationData)
                frmProiecte._listaProiecte.Remove(stringSalvareFisier)
                Me.BlocareProiect(False)
                Dim BDAplicationDataTMP = Me.stringSalvareFisier.Insert(Me.stringSalvareFisier.Length - 4, "TMP")
                Try
                    Dim f As New FileInfo(BDAplicationDataTMP)
                    If f.Exists Then
                        f.Delete()
                    End If
                Catch ex As Exception

                End Try
                If ies = False Then
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Cancel
                e.Cancel = True
        End Select
    End Sub
    ''' <summary>
    ''' YesNoCancel lets the user abort, and ies = True lets Yes or No close the form.
    ''' </summary>
    Private Sub frmActivitati_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Iesire(e, MessageBoxButtons.YesNoCancel, True)
    End Sub
    ''' <summary>
    ''' Recursively collects the leaf activities under cell c. Their ids go into lista and their
    ''' cells into lista1, with ids already present skipped. An activity counts as a parent when
    ''' some row's codObiect equals its id.
    ''' </summary>
    Private Sub Frunzele(ByVal idAct As Integer, ByVal c As PlexityHide.GTP.Cell, ByRef lista As List(Of Long), ByRef lista1 As ArrayList)

        Dim daca As Integer = DirectCast(PmDataSet.Activitate, DataTable).Select("codObiect=" & idAct).Length
        Dim nodes As GridNodes = c.GridNode.SubNodes
        Dim g As GridNode
        Dim aR As PMDatasets.pmDataSet.ActivitateRow
        If daca > 0 Then
            For Each g In nodes
                aR = CType(CType(g.GetCell(0).Node.ListItemWhenDataBound, DataRowView).Row, PMDatasets.pmDataSet.ActivitateRow)
                ' cTemp holds the parent cell of the node being visited, so when a leaf is
                ' reached, every cell of every sub-node of that parent gets selected across all
                ' grid columns.
                cTemp = c
                Frunzele(aR("idActivitate"), g.GetCell(0), lista, lista1)

            Next
        Else
            If lista.Contains(idAct) = False Then
                lista.Add(idAct)
                lista1.Add(c)
                For Each g In cTemp.GridNode.SubNodes
                    Dim i As Integer
                    For i = 0 To Me.Gantt1.Grid.GridStructure.Columns.Count - 1
                        g.GetCell(i).Selected = True
                    Next

                Next

            End If
        End If
    End Sub

    Private Sub ProprietatiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPropr.Click
        ' The Properties menu item opens the project properties through Proprietati.
        Proprietati()
    End Sub

End Class
