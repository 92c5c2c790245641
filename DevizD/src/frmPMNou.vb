' Part of the project planning form: it drives a Gantt chart bound to the task table `_dtTask` and
' the link table `_dtLink`, where task rows appear as grid nodes and bars and links appear as time
' item links. Edits reach those tables from the activity property form, from cut and copy through
' the shared clipboard component, and from drags and link drawing in the chart; after each change
' the affected parents are recalculated and the grid is refilled. Copies run one at a time on
' `_bgwCopiere`, fed from the `_coduriCopy` queue. `Setup` is deferred until the form has been
' shown. `Option Compare Text` makes every `=` string comparison here case-insensitive, including
' the task-code checks.
Option Compare Text

Imports DevizD.frmPM
#Region " Imports "

Imports PlexityHide.GTP
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms

#End Region

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form

#Region " Declaratii "




    ''' <summary>
    ''' Retine posibile tipariri ale formularului in background.
    ''' </summary>
    ''' <remarks></remarks>
#End Region


#Region "MDIchildren and ToolStrip behavior"
    ''' <summary>
    ''' Moves the grid selection to the node before or after `nodReper` and returns that node's task
    ''' code. It returns an empty string when there is no such node, for example before the first
    ''' node, or for any other direction value. Only visible columns get selected.
    ''' </summary>
    Private Function selectRand(ByVal nodReper As GridNode, ByVal sens As GarneTo.Utilitare.enum_MutarePozitie) As String
        Dim gn As GridNode
        Select Case sens
            Case GarneTo.Utilitare.enum_MutarePozitie.inainte
                gn = gantt1.Grid.GridStructure.PreviousNode(nodReper)
            Case GarneTo.Utilitare.enum_MutarePozitie.dupa
                gn = gantt1.Grid.GridStructure.NextNode(nodReper)
            Case Else
                gn = Nothing
        End Select

        If IsNothing(gn) = True Then Return String.Empty

        gantt1.Grid.GridStructure.ClearSelections()

        For icol As Integer = 0 To gantt1.Grid.GridStructure.Columns.Count - 1
            If gantt1.Grid.GridStructure.Columns(icol).Hide = False Then
                gn.GetCell(icol).Selected = True
            End If
        Next

        gantt1.Grid.MakeSureVisible(gn)
        ' The node is data-bound, so its list item is a row view over a task row, and the code is
        ' read from that row.
        Return DirectCast(gn.ListItemWhenDataBound(), DataRowView).Row.Item(_dtTask.codTaskColumn.Ordinal)
    End Function
#End Region
    ''' <summary>
    ''' Writes the values of the property form `_frmPA` back into the task row whose code that form
    ''' shows. If `_frmPA` was never created, it reports an error with the stack trace and changes
    ''' nothing.
    ''' </summary>
    Private Sub ActualizareDateInFormular()
        If IsNothing(_frmPA) Then
            MessageBox.Show("Neinitializat formular editare proprietati activitate!" & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim codActivitate As String = _frmPA.CodActivitate

        With _dtTask.FindBycodTask(codActivitate)
            .SimbolBD = _frmPA.Simbol
            .DenumireBD = _frmPA.Denumire
            ' The display name is rebuilt right after the symbol and name are stored, so it
            ' reflects the values just entered.
            actualizareDenumire(_dtTask.FindBycodTask(codActivitate))

            .Start = _frmPA.DataInceput
            ._Stop = _frmPA.DataSfarsit

            .ProcentRealizat = _frmPA.ProcentRealizat
            .IsMileStone = _frmPA.PunctIntermediar

            .DataFixa = _frmPA.DataFixa

            .Cantitate = _frmPA.Cantitate
            .UM = _frmPA.UM

            .OreManoperaUtilizator = _frmPA.OreManoperaNecesare
            .DurataZile = _frmPA.DurataZile
            .NumarMuncitoriUtilizator = _frmPA.NumarMuncitoriEchipa
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the display name of every task row in the table, for example after the display mode
    ''' changes.
    ''' </summary>
    Private Sub actualizareDenumire()
        For Each dr As DataRow In _dtTask.Select
            actualizareDenumire(DirectCast(dr, dsGantt.TaskRow))
        Next
    End Sub

    ''' <summary>
    ''' Sets `Denumire` from the stored symbol and name according to `ProiectPM.elementeAfisare`. In
    ''' the combined mode, symbol "A1" and name "Zidarie" give "A1-Zidarie". The dash appears only
    ''' when both parts are non-empty, so an empty symbol gives just "Zidarie".
    ''' </summary>
    Private Sub actualizareDenumire(ByVal drTask As dsGantt.TaskRow)
        Select Case ProiectPM.elementeAfisare

            Case ProiectPM.enum_elementeAfisare.Simbol
                drTask.Denumire = drTask.SimbolBD
            Case ProiectPM.enum_elementeAfisare.Denumire
                drTask.Denumire = drTask.DenumireBD
            Case Else
                drTask.Denumire = drTask.SimbolBD & _
                GarneTo.Utilitare.Optim.IIF((drTask.SimbolBD.Length > 0 AndAlso drTask.DenumireBD.Length > 0), "-", "") & _
                drTask.DenumireBD
        End Select
    End Sub
    ''' <summary>
    ''' Confirming the property form is the only point in this file where its values are copied back
    ''' into the table.
    ''' </summary>
    Private Sub _frmPA_OKClicked() Handles _frmPA.OKClicked
        ActualizareDateInFormular()
    End Sub
    ''' <summary>
    ''' Shared setter for `_EnablePaste`, so any caller can change it for all instances of the form
    ''' without holding one.
    ''' </summary>
    Public Shared WriteOnly Property EnablePaste() As Boolean
        Set(ByVal value As Boolean)
            _EnablePaste = value
        End Set
    End Property


    Private Sub tsmiCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCut.Click
        AddToClipboard_SelectedItems(Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere.clsDataRowTaiate)
    End Sub

    Private Sub tsmiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click
        AddToClipboard_SelectedItems(Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere.clsDataRowCopiat)
    End Sub
    ''' <summary>
    ''' Puts the selected activities on the shared clipboard, as either cut or copy rows, with this
    ''' form recorded as the source. The clipboard is emptied and every paste target disabled first.
    ''' Paste is re-enabled only for this source, and only when at least one row was added.
    ''' </summary>
    Private Sub AddToClipboard_SelectedItems(ByVal tipClipboard As Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere)
        Dim cb As Garneto.ClipboardValues.ClipboardComponents = Garneto.ClipboardValues.ClipboardComponents.getClipboard
        cb.clearClipboard()
        cb.TipCopiere = tipClipboard
        cb.SursaCopiere = Garneto.ClipboardValues.ConstanteClipboardValues.SursaResursaCopiata.frmPM


        clsCopyPaste.disableAllPaste()

        Dim str As String
        Dim dtCop As New dsGantt.SortareDataTable
        ' `str` is used inside an SQL-style `IN (...)` filter, so it holds the selected codes
        ' already formatted as a list.
        str = getCoduriActivitatiSelectate(dtCop, False)
        Dim codMutat As String = String.Empty
        ' Rows are added only when all selected activities share one parent. A selection spanning
        ' several parents leaves the clipboard empty and paste disabled.
        If Not String.IsNullOrEmpty(str) AndAlso _
         activitatileSelectateAuAcelasiParinte(str, codMutat) = True Then

            ' Sorting by `Pozitie` keeps the clipboard items in their on-screen order, which paste
            ' relies on when it assigns consecutive positions.
            For Each dr As dsGantt.TaskRow In _dtTask.Select(_dtTask.codTaskColumn.ColumnName & " IN (" & str & ")", _
            _dtTask.PozitieColumn.ColumnName)
                Dim it As New Garneto.ClipboardValues.clipboardItem
                it.ObiectCopiat = dr
                cb.Add(it)

            Next
        End If
        If cb.items.Count <> 0 Then
            clsCopyPaste.enablePasteBySource(Garneto.ClipboardValues.ConstanteClipboardValues.SursaResursaCopiata.frmPM)
        End If
    End Sub
    Private Sub tsmiPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPaste.Click
        PasteItems()
    End Sub
    ''' <summary>
    ''' Pastes the clipboard under the activity selected in the grid. Cut rows are moved
    ''' synchronously, while copied rows are queued and duplicated on the background worker. Both
    ''' branches leave the clipboard empty when they finish.
    ''' </summary>
    Private Sub PasteItems()
        Dim cb As Garneto.ClipboardValues.ClipboardComponents = Garneto.ClipboardValues.ClipboardComponents.getClipboard

        Dim codTaskSelectat As String = getCodTaskGrid()
        ParintiActivitatiSelectate.Clear()
        ParintiActivitatiSelectate.Add(codTaskSelectat)
        Select Case cb.TipCopiere
            Case Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere.clsDataRowTaiate
                Try
                    Cursor = Cursors.WaitCursor
                    If Not String.IsNullOrEmpty(codTaskSelectat) Then

                        ' Moved rows are appended after the last existing child of the target. If
                        ' the target has children at positions 1 to 4, the first pasted row gets
                        ' 5. If it has no children, the maximum is null, so the fallback 0 applies
                        ' and the first row gets 1.
                        Dim pozitieInitiala As Long = GarneTo.Utilitare.Optim.getLongValue(_dtTask.Compute("MAX(" & _dtTask.PozitieColumn.ColumnName & ")", _
                                                                                                        _dtTask.codParinteColumn.ColumnName & " = '" & codTaskSelectat & "'"), 0L) + 1

                        For Each it As Garneto.ClipboardValues.clipboardItem In cb.items
                            Dim drTask As dsGantt.TaskRow = DirectCast(it.ObiectCopiat, dsGantt.TaskRow)

                            ' An activity is never moved under itself or under one of its own descendants.
                            If esteInSubarbore(codTaskSelectat, drTask.codTask) Then Continue For
                            Dim Pozitie As Long = drTask.Pozitie
                            Dim codParinte As String = drTask.codParinte

                            ' The row passes through `Integer.MaxValue` before its parent and
                            ' final position are set. As a result, it never takes a position that
                            ' a sibling already uses under either the old or the new parent while
                            ' it changes parent.
                            drTask.Pozitie = Integer.MaxValue
                            drTask.codParinte = codTaskSelectat
                            drTask.Pozitie = pozitieInitiala

                            ' This closes the gap left under the old parent. If that parent had
                            ' children at 1, 2 and 3 and the row at 2 moved away, the row at 3
                            ' becomes 2.
                            For Each dr As dsGantt.TaskRow In _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = '" & codParinte _
                                                                             & "' AND " & _dtTask.PozitieColumn.ColumnName & " > " & Pozitie)
                                dr.Pozitie -= 1
                            Next
                            RecalculareIntervaleParinte(codParinte, String.Empty)

                            ' Each further pasted row goes one position lower, so two rows cut
                            ' after a last child at 4 land at 5 and 6.
                            pozitieInitiala += 1
                        Next

                    End If
                    ' A cut can be pasted once. The clipboard is cleared even when no target was
                    ' selected and nothing moved.
                    cb.clearClipboard()
                    RecalculareIntervaleParinte(codTaskSelectat, String.Empty)
                Finally
                    Me.Cursor = Cursors.Default
                    ' The refill and reselection sit in `Finally`, so the grid is rebuilt even if
                    ' a move throws partway.
                    Fill()
                    SelectareActivitatiAnteriorSelectate()
                End Try
            Case Garneto.ClipboardValues.ConstanteClipboardValues.TipCopiere.clsDataRowCopiat
                ' While an earlier copy is still running, the items only join the queue and
                ' RunWorkerCompleted starts them in turn.
                For Each it As Garneto.ClipboardValues.clipboardItem In cb.items
                    Dim drTask As dsGantt.TaskRow = DirectCast(it.ObiectCopiat, dsGantt.TaskRow)
                    ' Each queued job pairs the source task row with the destination row, which is
                    ' looked up now while the target selection is known.
                    _coduriCopy.Enqueue(New clsCopiere(drTask, _dtTask.FindBycodTask(codTaskSelectat)))
                Next

                If _bgwCopiere.IsBusy = False AndAlso _coduriCopy.Count > 0 Then
                    ExecutaPasteLaCopy(_coduriCopy.Dequeue)
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Runs on the worker thread and copies one activity structure under its destination. The job
    ''' object is returned as the result so that the completion handler knows the destination.
    ''' </summary>
    Private Sub _bgwCopiere_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _bgwCopiere.DoWork
        Dim ob As clsCopiere = DirectCast(e.Argument, clsCopiere)
        CopierePM.Copiaza(ob._drActivitate, ob._drParinteDestinatie, CopierePM.enum_contextCopiere.CopiereStructuraInProiect)
        e.Result = e.Argument
    End Sub


    Private Sub _bgwCopiere_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles _bgwCopiere.ProgressChanged

    End Sub

    ''' <summary>
    ''' Called back after each copy. While jobs remain, it shows any error and starts the next job,
    ''' so one failure does not stop the rest. After the last job, it clears the clipboard, reloads
    ''' the structure codes, refills the grid, and recalculates the last job's destination parent
    ''' unless that job failed. It then re-enables the controls and restores the selection.
    ''' </summary>
    Private Sub _bgwCopiere_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _bgwCopiere.RunWorkerCompleted
        If _coduriCopy.Count > 0 Then
            If Not IsNothing(e.Error) Then
                MessageBox.Show(e.Error.Message & vbCrLf & e.Error.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ExecutaPasteLaCopy(_coduriCopy.Dequeue)
        Else
            Garneto.ClipboardValues.ClipboardComponents.getClipboard.clearClipboard()
            Dim codParinteDestinatie As String = String.Empty
            ' When the last job failed, `e.Result` cannot be read. The destination then stays
            ' empty, and no recalculation happens.
            If IsNothing(e.Error) Then codParinteDestinatie = DirectCast(e.Result, clsCopiere)._drParinteDestinatie.codTask
            _coduriStructuri = ProiectPM.getCoduriToateStructurile(_codInvestitieClona)
            Fill()

            If IsNothing(e.Error) Then RecalculareIntervaleParinte(codParinteDestinatie, String.Empty)

            ActivareDezactivareControale(True)
            SelectareActivitatiAnteriorSelectate()
            If Not IsNothing(e.Error) Then
                MessageBox.Show(e.Error.Message & vbCrLf & e.Error.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub ExecutaPasteLaCopy(ByVal obiectCopiat As clsCopiere)
        _bgwCopiere.RunWorkerAsync(obiectCopiat)
    End Sub
    ''' <summary>
    ''' Setting `Enabled` on the form's direct children also disables or enables every control
    ''' nested inside them.
    ''' </summary>
    Private Sub ActivareDezactivareControale(ByVal enable As Boolean)
        For Each cnt As Control In Me.Controls
            cnt.Enabled = enable
        Next
    End Sub
    Private Sub tsmiSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSplit.Click
        MsgBox("Neimplementat Split")
    End Sub

    ''' <summary>
    ''' Recalculates each activity collected into the sort table from the current selection.
    ''' </summary>
    Private Sub tsmiRecalculare_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiRecalculare.Click
        Dim dt As New dsGantt.SortareDataTable
        getCoduriActivitatiSelectate(dt, True)
        For Each dr As dsGantt.SortareRow In dt.Select
            recalculareActivitati(_dtTask.FindBycodTask(dr.codTask))
        Next
    End Sub

    Private Sub frmPM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        setareInaltimeLiniiGridIfVisible()
    End Sub

    ''' <summary>
    ''' Unregisters this instance and releases the lock on the related estimates that was taken when
    ''' the form loaded.
    ''' </summary>
    Private Sub frmPM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        m_instances.Remove(Me)
        Utilizatori.DeblocareDevizeVerishori(_codInvestitieSursa)
    End Sub

    ''' <summary>
    ''' Asks whether to save only when saving is enabled. "Yes" and "No" both close the linked list
    ''' editor and call `Salvare`, differing only in the first argument, while "Cancel" keeps the
    ''' form open. With saving disabled, the "No" path runs without asking.
    ''' </summary>
    Private Sub frmPM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SalvareEnabled Then
            Select Case MessageBox.Show("Salvati proiectul?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    inchidereBPPM()
                    Salvare(True, True)
                Case Windows.Forms.DialogResult.No
                    inchidereBPPM()
                    Salvare(False, True)
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        Else
            inchidereBPPM()
            Salvare(False, True)
        End If
    End Sub

    Private Sub inchidereBPPM()
        Dim bppm As frmLista_2012 = frmLista_2012.getInstanceIfExistsEditorPM(Me)
        If Not IsNothing(bppm) Then bppm.Close()
    End Sub

    ''' <summary>
    ''' The lock on the related estimates is taken only when the form is not read-only.
    ''' </summary>
    Private Sub frmPM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not _doarInCitire Then
            Utilizatori.BlocareDevizeVerishori(_codInvestitieSursa)
        End If

        Init()
    End Sub

    ''' <summary>
    ''' The timer defers `Setup` until after the form is first painted. The tick handler stops the
    ''' timer before calling `Setup`, so each start of the timer runs `Setup` once.
    ''' </summary>
    Private Sub frmPM_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        tmrInitializare.Enabled = True
        tmrInitializare.Start()
    End Sub

    Private Sub tmrInitializare_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInitializare.Tick
        tmrInitializare.Stop()
        tmrInitializare.Enabled = False
        Setup()
    End Sub

#Region "Actiuni in Gantt"

    ''' <summary>
    ''' Runs as each task row is bound to a grid node. Only on the first binding of a node, which is
    ''' when it has no child data source yet, it attaches the child rows through the "SubTasks"
    ''' relation sorted by position. It also picks cell layouts and binds the node's bar layer to a
    ''' one-row view of the same task.
    ''' </summary>
    Private Sub gantt1_OnEachListItemWhenDataBound_GridNode(ByVal GTPComponent As Object, ByVal e As PlexityHide.GTP.EachListItemWhenDataBoundArgs) Handles gantt1.OnEachListItemWhenDataBound_GridNode
        Dim GridNodeSource As GridNode
        GridNodeSource = e.GTPObject
        If IsNothing(GridNodeSource.SubNodes_DataSource) Then

            Dim RowCurrent As DataRowView
            RowCurrent = e.CurrencyManagerListItem
            Dim dvSubtasks As DataView
            ' Subtasks table

            ' Set the SubNodes.DataSource of this GridNode, to get a Bar
            dvSubtasks = RowCurrent.CreateChildView("SubTasks")
            dvSubtasks.Sort = _dtTask.PozitieColumn.ColumnName
            GridNodeSource.SubNodes_DataSource = dvSubtasks

            Dim tEdit As String
            For Each clm As GridColumn In gantt1.Grid.GridStructure.Columns
                Select Case clm.DataSourceColumnType.Name
                    ' Decimal, integer and date columns use the "Numeric" layout variant. For
                    ' example, a date cell on a node that has children gets "CollectionNumeric",
                    ' and on a leaf node it gets "NormalNumeric".
                    Case "Decimal", "Int32", "DateTime"
                        tEdit = "Numeric"
                    Case Else
                        tEdit = String.Empty
                End Select
                If dvSubtasks.Count > 0 Then
                    GridNodeSource.GetCell(clm.Index).Layout = gantt1.Grid.CellLayouts.GetFromName("Collection" & tEdit)
                Else
                    GridNodeSource.GetCell(clm.Index).Layout = gantt1.Grid.CellLayouts.GetFromName("Normal" & tEdit)
                End If


            Next


            ' Set the DataSource of this GridNode's Gantt-Row, to get Chart Bar and Label
            Dim ganttrow1 As GanttRow
            ganttrow1 = GanttRow.FromGridNode(GridNodeSource)

            Dim rp As New DataView(DsGantt1.Task)
            ' The bar layer sees only the row with this node's `codTask`, so each Gantt row draws
            ' exactly its own task's start and stop.
            rp.RowFilter = DsGantt1.Task.codTaskColumn.ColumnName & "='" & CType(e.CurrencyManagerListItem, DataRowView)(DsGantt1.Task.codTaskColumn.ColumnName) & "'"
            rp.Sort = _dtTask.PozitieColumn.ColumnName

            Dim layer1 As Layer = ganttrow1.Layers(0)
            layer1.NameInDS_Start = DsGantt1.Task.StartColumn.ColumnName
            layer1.NameInDS_Stop = DsGantt1.Task.StopColumn.ColumnName
            layer1.NameInDS_Identity = DsGantt1.Task.codTaskColumn.ColumnName
            layer1.DataSource = rp

        End If
        ' While `primaData` is set, every binding expands all root nodes fully. Any mouse press in
        ' the grid or the chart area clears the flag, so later refills keep the user's expand
        ' state.
        If primaData Then


            For Each gn As GridNode In gantt1.Grid.GridStructure.RootNodes
                gn.GetCell(0).Node.Expand(True, True)
            Next
        End If

    End Sub

    Private Sub gantt1_OnEachListItemWhenDataBound_TimeItem(ByVal GTPComponent As Object, ByVal e As PlexityHide.GTP.EachListItemWhenDataBoundArgs) Handles gantt1.OnEachListItemWhenDataBound_TimeItem
        Dim TimeItem1 As TimeItem = e.GTPObject
        Dim dr As dsGantt.TaskRow = CType(CType(e.CurrencyManagerListItem, DataRowView).Row, dsGantt.TaskRow)

        SetTimeItemLayout(dr, TimeItem1)

    End Sub
    ''' <summary>
    ''' Chooses the bar style in order of precedence. A task with child tasks gets "Collection";
    ''' otherwise a milestone gets "Milestone", a critical task gets "Red", and any other task gets
    ''' "Blue". Because `activitatePrincipala` is `True`, each comparison below simply tests whether
    ''' the condition holds.
    ''' </summary>
    Private Sub SetTimeItemLayout(ByVal dr As dsGantt.TaskRow, ByVal ti As TimeItem)
        Dim activitatePrincipala As Boolean = True

        Select Case activitatePrincipala = (DsGantt1.Task.Select(DsGantt1.Task.codParinteColumn.ColumnName & " = '" & dr.codTask & "'").Length > 0)
            Case True
                ti.TimeItemLayout = gantt1.TimeItemLayouts.GetFromName("Collection")
            Case Else
                If activitatePrincipala = dr.IsMileStone Then
                    ti.TimeItemLayout = gantt1.TimeItemLayouts.GetFromName("Milestone")
                ElseIf activitatePrincipala = dr.critica Then
                    ti.TimeItemLayout = gantt1.TimeItemLayouts.GetFromName("Red")
                Else

                    ti.TimeItemLayout = gantt1.TimeItemLayouts.GetFromName("Blue")
                End If
        End Select


    End Sub

    Private Sub gantt1_OnEachListItemWhenDataBound_TimeItemLink(ByVal GTPComponent As Object, ByVal e As PlexityHide.GTP.EachListItemWhenDataBoundArgs) Handles gantt1.OnEachListItemWhenDataBound_TimeItemLink
        Dim TimeItemLink1 As TimeItemLink
        TimeItemLink1 = e.GTPObject

        TimeItemLink1.TimeItemLinkDrawStyle = TimeItemLinkDrawStyle.StepLine
        TimeItemLink1.Color = Color.BlueViolet
    End Sub

    ''' <summary>
    ''' Link creation by dragging is always refused to the chart (`e.Allow = False`); the link is
    ''' instead written into `_dtLink` and reaches the chart through binding. Summary tasks cannot
    ''' be either end of a link, and a link that would close a cycle is rejected with a warning.
    ''' </summary>
    Private Sub gantt1_OnTimeItem_LinkCreate(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_LinkCreate
        e.Allow = False

        Dim drTask As dsGantt.TaskRow = CType(CType(e.TimeItem.ListItemWhenDataBound, DataRowView).Row, dsGantt.TaskRow)
        Dim codPredecesor As String = drTask.codTask
        Dim codSuccesor As String = CType(e.LinkTargetTimeItem.ListItemWhenDataBound, DataRowView)(_dtTask.codTaskColumn.ColumnName)

        If _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = '" & codPredecesor & "'").Length > 0 Then
            MessageBox.Show("Nu puteti avea ca si predecesor o activitate care contine subactivitati.", "Atentie!", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = '" & codSuccesor & "'").Length > 0 Then
            MessageBox.Show("Nu puteti avea ca si succesor o activitate care contine subactivitati.", "Atentie!", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If RelatieCirculara(codPredecesor, codSuccesor) = True Then
            MessageBox.Show("Nu puteti adauga aceasta legatura deoarece se formeaza o relatie circulara.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Dim drLink As dsGantt.linkRow
            ' If the same predecessor/successor pair already exists, nothing is added or changed,
            ' and no message is shown.
            If IsNothing(_dtLink.FindBycodPredecesorcodSuccesor(codPredecesor, codSuccesor)) Then
                If IsNothing(e.LinkUnderEdit) Then
                    drLink = _dtLink.NewLinkRow
                    drLink.codPredecesor = codPredecesor
                    drLink.codSuccesor = codSuccesor
                    With drLink
                        ' New and re-targeted links always start as finish-to-start with zero
                        ' delay, and take their source table from the predecessor task.
                        .tipPrecedenta = "FS"
                        .intarziere = 0
                        .TabelSursa = drTask.TabelSursa

                    End With
                    _dtLink.Rows.Add(drLink)
                    ' The new-row handler is invoked directly once the row is in the table and
                    ' holds its codes and defaults.
                    _dtLink_TableNewRow(_dtLink, New System.Data.DataTableNewRowEventArgs(drLink))
                Else

                    drLink = DirectCast(DirectCast(e.LinkUnderEdit.ListItemWhenDataBound(), System.Data.DataRowView).Row, dsGantt.linkRow)

                    With drLink
                        .codPredecesor = codPredecesor
                        .codSuccesor = codSuccesor
                        .tipPrecedenta = "FS"
                        .intarziere = 0
                        .TabelSursa = drTask.TabelSursa
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports whether following existing links forward from `codSuccesor` can reach
    ''' `codPredecesor`, which is a depth-first search. With links A→B and B→C, adding C→A searches
    ''' from A: A→B leads to B, and B→C reaches C, the predecessor, so the result is `True`.
    ''' </summary>
    Private Function RelatieCirculara(codPredecesor As String, ByVal codSuccesor As String) As Boolean
        Dim RelCirc As Boolean = False

        Dim drLink As dsGantt.linkRow
        For Each drLink In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & codSuccesor & "'")
            If drLink.codSuccesor = codPredecesor Then Return True
            RelCirc = RelCirc OrElse RelatieCirculara(codPredecesor, drLink.codSuccesor)
        Next
        Return RelCirc
    End Function

    Private Sub gantt1_OnGridDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gantt1.OnGridDoubleClick
        EditareActivitateSelectata(getCodTaskGrid)
    End Sub

    Private Sub gantt1_OnTimeItem_UserDraw(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_UserDraw

        If e.TimeItem.TimeItemLayout.ExtraAddOnDraw = True Then
            Try


                Dim drTask As dsGantt.TaskRow = DirectCast(DirectCast(e.TimeItem.ListItemWhenDataBound, DataRowView).Row, dsGantt.TaskRow)
                Dim procentRealizat As Integer = Convert.ToInt32(Fix(drTask.ProcentRealizat))
                Dim latime As Integer = CInt(Fix(Math.Round(e.Rect.Width * procentRealizat / 100)))

                Dim halfy As Integer = CInt(Fix(e.Rect.Top + e.Rect.Height / 2))


                e.G.FillRectangle(Brushes.Black, Rectangle.FromLTRB(e.Rect.Left, halfy - 2, e.Rect.Left + latime, halfy + 2))

            Catch ex As Exception
                'nu face nimic
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A double click on a bar edits that activity. Otherwise, if a link is selected, a dialog
    ''' edits the link's precedence type and delay, which are written back only on OK.
    ''' </summary>
    Private Sub gantt1_OnTimeItemAreaDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gantt1.OnTimeItemAreaDoubleClick
        If gantt1.GetSelectedTimeItems().Length > 0 Then
            EditareActivitateSelectata(getCodTaskTimeItem())
        ElseIf Not IsNothing(gantt1.TimeItemLinks.SelectedLink) Then
            Dim l As TimeItemLink = gantt1.TimeItemLinks.SelectedLink
            If Not IsNothing(l) Then

                Dim source As TimeItem = l.Start
                Dim target As TimeItem = l.Target

                Dim drLink As dsGantt.linkRow = DirectCast(l.ListItemWhenDataBound(), System.Data.DataRowView).Row

                Dim drS As dsGantt.TaskRow = DirectCast(source.ListItemWhenDataBound(), System.Data.DataRowView).Row
                Dim drT As dsGantt.TaskRow = DirectCast(target.ListItemWhenDataBound(), System.Data.DataRowView).Row

                Dim fdm As New frmModifica(drS.Denumire, drT.Denumire, drLink.tipPrecedenta, drLink.intarziere)

                If fdm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    drLink.tipPrecedenta = fdm.TipPrecedenta
                    drLink.intarziere = fdm.intarziere
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the context menu by where the click lands. A press below the header cell's minimum
    ''' height gets the task menu, and one at or above it gets the header menu. With a minimum
    ''' height of 20, a click at Y 15 shows the header menu.
    ''' </summary>
    Private Sub gantt1_OnGridMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gantt1.OnGridMouseDown
        primaData = False
        If e.Y > gantt1.Grid.GridStructure.Columns(0).ColumnCell.Layout.MinHeight Then
            gantt1.Grid.ContextMenuStrip = cmsPM
        Else
            gantt1.Grid.ContextMenuStrip = cmsAntetPM
        End If
    End Sub

    Private Sub gantt1_OnTimeItemAreaMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gantt1.OnTimeItemAreaMouseDown
        primaData = False
    End Sub

    ''' <summary>
    ''' Rebuilds the worker allocation table on zoom, but only after the grid has been filled and
    ''' never while printing.
    ''' </summary>
    Private Sub gantt1_OnScaleChangeEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles gantt1.OnScaleChangeEvent
        If _fillat AndAlso Not _proprietatiTiparire.Printing Then
            fillTabelAlocareMuncitori(_dtAlocareGrid, False, True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Refreshes the bar style of the row whose cell changed, and focuses that bar when the cell
    ''' becomes selected. Rows without a bar in layer 0 throw inside the `Try` and are ignored.
    ''' </summary>
    Private Sub gantt1_OnGridCellSelectChanged(ByVal cell As PlexityHide.GTP.Cell, ByVal cellSelectChanged As PlexityHide.GTP.CellSelectChangedEventArgs) Handles gantt1.OnGridCellSelectChanged
        Try
            Dim ganttrow As GanttRow = Gantt.GanttRowFromGridNode(cell.Node)
            Dim ti As TimeItem = ganttrow.Layers(0)(0)
            SetTimeItemLayout(DirectCast(DirectCast(ti.ListItemWhenDataBound, DataRowView).Row, dsGantt.TaskRow), ti)
            If cell.Selected Then
                gantt1.FocusedTimeItem = ti
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors a bar selection in the grid. It clears the grid selection and selects every column
    ''' cell of the bar's node, including hidden ones, unlike `selectRand`.
    ''' </summary>
    Private Sub gantt1_OnTimeItem_SelectionChanged(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_SelectionChanged
        If e.TimeItem.Selected Then

            gantt1.Grid.GridStructure.ClearSelections()
            gantt1.Grid.GridStructure.FocusedCell = e.TimeItem.GanttRow.GridNode.GetCell(0)
            ' selectie gridNode
            For icol As Integer = 0 To gantt1.Grid.GridStructure.Columns.Count - 1
                gantt1.Grid.GridStructure.FocusedCell.Node.GetCell(icol).Selected = True
            Next


        End If
    End Sub
    ''' <summary>
    ''' After a drag, `Stop` is recalculated from the new `Start` plus `DurataZile` days through the
    ''' project calendar, so the working duration stays the same. For example, a 3-day task dropped
    ''' before a weekend ends after the weekend.
    ''' </summary>
    Private Sub gantt1_OnTimeItem_AfterMove(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_AfterMove

        Dim drTask As dsGantt.TaskRow = CType(CType(e.TimeItem.ListItemWhenDataBound, DataRowView).Row, dsGantt.TaskRow)
        drTask._Stop = _pr.calendar.CalculateEffectiveStop(drTask.Start, TimeSpan.FromDays(drTask.DurataZile), _pr.calendar.CalendarEntries)
        _recalculezDurata = True
    End Sub
    Private Sub gantt1_OnTimeItem_BeforeMove(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_BeforeMove
        ' `_recalculezDurata` is `False` for the duration of a drag and becomes `True` again in
        ' the after-move handler.
        _recalculezDurata = False
    End Sub
    Private Sub gantt1_OnTimeItem_StartChange(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_StartChange



        Dim DateValue As Date = e.TimeItemPropertyChange_NewValue

        ' A new start is refused when the 24 hours starting at it contain any hidden calendar
        ' time. This rejects, for example, a start on a non-working day.
        If _pr.calendar.HiddenTimeInInterval(DateValue, DateValue.AddDays(1)) > TimeSpan.Zero Then
            e.Allow = False
        Else
            If primaData Then
                Exit Sub
            End If
        End If

    End Sub
    Private Sub gantt1_OnTimeItem_StopChange(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_StopChange
        If primaData Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns `True` when `codStramos` is `codTask` itself or any ancestor of it, found by walking
    ''' parent codes upward. A null parent or a code missing from the table ends the walk with
    ''' `False`. Paste calls it with the target first, so an activity is never moved under itself or
    ''' below itself.
    ''' </summary>
    Private Function esteInSubarbore(ByVal codTask As String, ByVal codStramos As String) As Boolean
        Dim dr As dsGantt.TaskRow = _dtTask.FindBycodTask(codTask)
        While Not IsNothing(dr)
            If dr.codTask = codStramos Then Return True
            If dr.IsNull(_dtTask.codParinteColumn) Then Return False
            dr = _dtTask.FindBycodTask(dr.codParinte)
        End While
        Return False
    End Function

    ''' <summary>
    ''' Rounds a date to midnight. Times whose hour is after 12 go to the next day, so 14:30 becomes
    ''' the next midnight, while 12:59 stays on the same day because its hour is 12.
    ''' </summary>
    Private Function AjustareData(ByVal dataPropusa As DateTime) As DateTime
        Dim res As DateTime = dataPropusa.Date

        If dataPropusa.Hour > 12 Then
            res = res.AddDays(1)
        End If
        Return res

    End Function

End Class
