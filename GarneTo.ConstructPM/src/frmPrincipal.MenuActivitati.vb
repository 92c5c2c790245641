' Connects the main window's menus and toolbar buttons to the activity (Gantt) child window and to
' the resources panel. Most handlers cast main.ActiveMdiChild to frmActivitati and delegate to a
' method on it. Some first check that the child has that type and otherwise show "Selectati un
' proiect!"; others cast directly. Handlers that need a reference activity read idActivitate from
' the selected Gantt node's bound row, load the Activitate from the child's dataset, and pass it
' on. Long operations disable buttons and menus, start one of the child's BackgroundWorkers, and
' then block on a modal frmProgres tied to that worker.
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports GarneTo.PMDatasets
Imports PlexityHide.GTP

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the decimal separator with the current culture's one before converting, so a value
    ''' written with either "," or "." is parsed by CDec under the current culture. Only the first
    ''' separator is kept, and any later ones are dropped from the fractional part. For example,
    ''' "3,25" is read as 3.25, and "1,000,5" as 1.0005. A string with no separator goes straight
    ''' to CDec, so an empty string throws.
    ''' </summary>
    Shared Function ModificareSeparatorZecimal(ByVal nr As String) As Double
        ' CDec produces a Decimal, which is widened to Double on return.
        Dim intreg, fractional As String
        If nr.IndexOf(",") > -1 Then
            intreg = nr.Substring(0, nr.IndexOf(","))
            fractional = nr.Substring(nr.IndexOf(",") + 1, nr.Length - nr.IndexOf(",") - 1)
            Return CDec(intreg + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + fractional.Replace(",", ""))
        ElseIf nr.IndexOf(".") > -1 Then
            intreg = nr.Substring(0, nr.IndexOf("."))
            fractional = nr.Substring(nr.IndexOf(".") + 1, nr.Length - nr.IndexOf(".") - 1)
            Return CDec(intreg + System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + fractional.Replace(".", ""))
        Else
            Return CDec(nr)
        End If
    End Function

#Region " Butoane Principale "

    ''' <summary>
    ''' Runs when the main window loses focus, so the search window stops staying above other
    ''' applications' windows.
    ''' </summary>
    Private Sub frmPrincipal_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        activata = False
        With CType(main.ActiveMdiChild, frmActivitati)
            ' cautare has no leading dot, so it is this form's member; the With block only
            ' performs the cast of the active child.
            If cautare IsNot Nothing Then
                cautare.TopMost = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Adds an activity, using the selected node's activity as the reference when a bound row is
    ''' selected. With a selected cell but no bound row, nothing is added.
    ''' </summary>
    Public Sub tsmiAdAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiAdAct.Click
        Dim id As Long = 0
        If CType(main.ActiveMdiChild, frmActivitati).celula IsNot Nothing Then
            Dim listitem As Object = CType(main.ActiveMdiChild, frmActivitati).celula.Node.ListItemWhenDataBound
            If listitem IsNot Nothing Then
                ' Reads the idActivitate property of the bound row through the grid's
                ' CurrencyManager descriptors. Find with True matches the name ignoring case.
                Dim iditem As Object = _
                    CType(main.ActiveMdiChild, frmActivitati).celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(listitem)
                ' CInt limits the id to the Int32 range before it is widened to Long.
                Dim idAct As Long = CInt(iditem)
                Dim act As Activitate = Activitate.GetActivitate(idAct, True, CType(main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate(), True, False, 99)
                id = act.CodObiect
                CType(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, act, False)
            End If
        Else
            CType(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, Nothing, False)
        End If
    End Sub

    Public Sub tsmiComasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiComasare.Click
        CType(main.ActiveMdiChild, frmActivitati).Comasare()
    End Sub

    Public Sub MutaInSusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_MutaInSusToolStripMenuItem.Click
        CType(main.ActiveMdiChild, frmActivitati).MutaSus()
    End Sub

    Public Sub MutaInJosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_MutaInJosToolStripMenuItem.Click
        CType(main.ActiveMdiChild, frmActivitati).MutaJos()
    End Sub

    Public Sub tsmiPropr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPropr.Click
        CType(main.ActiveMdiChild, frmActivitati).Proprietati()
    End Sub

    Public Sub tsmiElDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiElDec.Click
        CType(main.ActiveMdiChild, frmActivitati).EliminareDecalajePredecesor()
    End Sub

    Public Sub tsmiElDecTot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiElDecTot.Click
        CType(main.ActiveMdiChild, frmActivitati).EliminareDecalajeTotal()
    End Sub

#End Region

    ''' <summary>
    ''' Unlike the grid handlers, this one checks the child's type first and reports an error
    ''' instead of failing on the cast.
    ''' </summary>
    Public Sub tsmiAdRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiAdRes.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).AdaugResursa()
        Else
            MessageBox.Show("Selectati un proiect!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the resource editor for the resource in the resources grid's current row, on the
    ''' active child's currentDS. Nothing happens when the panel or a current row is absent.
    ''' </summary>
    Public Sub tsmiModRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiModRes.Click
        If ctrlResurse IsNot Nothing Then
            ' A new-row placeholder or an empty grid gives no usable CurrentRow, so the handler
            ' stops here.
            If ctrlResurse.dtgListaResurse.CurrentRow IsNot Nothing AndAlso ctrlResurse.dtgListaResurse.CurrentRow.Index >= 0 Then
                Dim dr As DataRowView = ctrlResurse.dtgListaResurse.CurrentRow.DataBoundItem
                Dim frmRes As New frmResursa(CType(main.ActiveMdiChild, frmActivitati).currentDS, _
                            CInt(dr("idResursa")), True)
                If frmRes.ShowDialog = DialogResult.OK Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current resource after confirmation. A resource still attached to activities
    ''' needs a second, warning-level confirmation, and declining either prompt leaves everything
    ''' unchanged.
    ''' </summary>
    Public Sub tsmiStergRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiStergRes.Click
        If ctrlResurse IsNot Nothing Then
            If ctrlResurse.dtgListaResurse.CurrentRow IsNot Nothing AndAlso ctrlResurse.dtgListaResurse.CurrentRow.Index >= 0 Then
                Dim dr As DataRowView = ctrlResurse.dtgListaResurse.CurrentRow.DataBoundItem
                Dim res As Resursa = Resursa.GetResursa(CInt(dr("idResursa")), 99, True, CType(Me.main.ActiveMdiChild, frmActivitati).currentDS.Resursa)
                If MessageBox.Show("Stergeti resursa '" & res.Denumire & "' ?", "Confirmare", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Example: a resource attached to 3 activities triggers "Resursa este atasata
                    ' la 3 activitati." If the user confirms, the loop detaches and saves 3
                    ' activities before the resource row is deleted.
                    If res.Atasari.Count > 0 Then
                        If MessageBox.Show("Resursa este atasata la " & res.Atasari.Count.ToString & " activitati." & ControlChars.CrLf & _
                                "Sunteti sigur ca doriti sa o stergeti?", "Confirmare", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                            ' Each attached activity is loaded, loses this resource, and is saved
                            ' before the resource is deleted, so no saved activity still lists the
                            ' removed resource.
                            For i As Integer = 0 To res.Atasari.Count - 1
                                Dim act As Activitate = Activitate.GetActivitate(res.Atasari(i).IDActivitate, True, CType(Me.main.ActiveMdiChild, frmActivitati).currentDS.Activitate, True, False, 99)
                                act.Resurse.Remove(res.IDResursa)
                                act.Salvare(False)
                            Next
                            Resursa.DeleteResursa(res.IDResursa, 99, True, CType(Me.main.ActiveMdiChild, frmActivitati).currentDS.Resursa)
                        End If
                    Else
                        Resursa.DeleteResursa(res.IDResursa, 99, True, CType(Me.main.ActiveMdiChild, frmActivitati).currentDS.Resursa)
                    End If
                End If

            End If
        End If
    End Sub
    Public Sub tsmiComRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiComRes.Click
        ' The merge-options dialog receives this form, so it can reach the active child and panels
        ' itself.
        Dim fComRes As New frmOptComasare(Me)
        fComRes.ShowDialog()
    End Sub

    ''' <summary>
    ''' Outdents the selected rows in a background worker. The selected ids are put in tree order
    ''' and then reversed, so the worker handles the last row first.
    ''' </summary>
    Public Sub tsbOutdent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbOutdent.Click
        Dim activ As frmActivitati = CType(main.ActiveMdiChild, frmActivitati)
        If activ IsNot Nothing Then
            ' Buttons and menus stay disabled while the worker runs; this handler does not
            ' re-enable them.
            StareButoane(False)
            StareMeniuri(False)
            Dim nodurile As New ArrayList
            ' Flattens the whole tree into nodurile. OrdonareCelule uses this list to sort the
            ' selected ids by their position in the grid.
            activ.ToateNodurile(CType(main.ActiveMdiChild, frmActivitati).Gantt1.Grid.GridStructure.RootNodes, nodurile)
            ' selectate is shared with the child form; it is rebuilt from the current selection
            ' each time so the worker sees only these cells.
            activ.selectate.Clear()
            Dim celulele As ArrayList = activ.Gantt1.Grid.GridStructure.SelectedCells
            Dim id_celule As New ArrayList
            Dim cell As Cell
            For Each cell In celulele
                CType(main.ActiveMdiChild, frmActivitati).selectate.Add(cell)
                ' Each selected cell adds its row's first-cell value, so a row with several
                ' selected cells contributes that value once per cell.
                If cell.Node.GetCell(0) IsNot Nothing Then
                    id_celule.Add(cell.Node.GetCell(0).Content.Value.ToString)
                End If
            Next
            Dim ordonate As New ArrayList
            ordonate = CType(main.ActiveMdiChild, frmActivitati).OrdonareCelule(id_celule, nodurile)
            ' Outdent reverses the order; indent (below) keeps the tree order.
            ordonate.Reverse()
            ' The progress form is created around the same worker it monitors. The worker is
            ' started before ShowDialog, which then blocks this handler until the progress form
            ' closes.
            activ.prog = New frmProgres(activ.bgwOutdent, True)
            activ.prog.pbProgres.Value = 0
            activ.bgwOutdent.RunWorkerAsync(ordonate)
            activ.prog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Indents the selected rows. It follows the same steps as outdent, with bgwIndent and without
    ''' reversing the ordered list.
    ''' </summary>
    Public Sub tsbIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbIndent.Click
        Dim activ As frmActivitati = CType(main.ActiveMdiChild, frmActivitati)
        If activ IsNot Nothing Then
            StareButoane(False)
            StareMeniuri(False)
            Dim nodurile As New ArrayList
            CType(main.ActiveMdiChild, frmActivitati).ToateNodurile(CType(main.ActiveMdiChild, frmActivitati).Gantt1.Grid.GridStructure.RootNodes, nodurile)
            CType(main.ActiveMdiChild, frmActivitati).selectate.Clear()
            Dim celulele As ArrayList = CType(main.ActiveMdiChild, frmActivitati).Gantt1.Grid.GridStructure.SelectedCells
            Dim id_celule As New ArrayList
            Dim cell As Cell
            For Each cell In celulele
                CType(main.ActiveMdiChild, frmActivitati).selectate.Add(cell)
                If cell.Node.GetCell(0) IsNot Nothing Then
                    id_celule.Add(cell.Node.GetCell(0).Content.Value.ToString)
                End If
            Next
            Dim ordonate As New ArrayList
            ordonate = CType(main.ActiveMdiChild, frmActivitati).OrdonareCelule(id_celule, nodurile)
            activ.prog = New frmProgres(activ.bgwIndent, True)
            activ.prog.pbProgres.Value = 0
            activ.bgwIndent.RunWorkerAsync(ordonate)
            activ.prog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Manual resource merge is delegated to the resources panel, if it is open.
    ''' </summary>
    Public Sub tsbComManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbComManual.Click
        If ctrlResurse IsNot Nothing Then
            ctrlResurse.ComasareManuala()
        End If
    End Sub

    Public Sub tsbComAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbComAuto.Click
        If ctrlResurse IsNot Nothing Then
            ctrlResurse.ComasareAutomata()
        End If
    End Sub

    ''' <summary>
    ''' Copy, cut and paste forward to the child's own toolbar handlers with the same sender and
    ''' arguments. They rely on an implicit conversion of ActiveMdiChild to frmActivitati.
    ''' </summary>
    Public Sub tsmiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiCopy.Click
        Dim f As frmActivitati = Me.main.ActiveMdiChild
        If f IsNot Nothing Then
            f.tsbCopy_Click(sender, e)
        End If
    End Sub
    Public Sub tsmiCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiCut.Click
        Dim f As frmActivitati = Me.main.ActiveMdiChild
        If f IsNot Nothing Then
            f.tsbCut_Click(sender, e)
        End If
    End Sub
    Public Sub tsmiPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPaste.Click
        Dim f As frmActivitati = Me.main.ActiveMdiChild
        If f IsNot Nothing Then
            f.tsbPaste_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Same action as the automatic-merge toolbar button.
    ''' </summary>
    Public Sub ComasareaResurselorInCategorieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ComasareaResurselorInCategorieToolStripMenuItem.Click
        If ctrlResurse IsNot Nothing Then
            ctrlResurse.ComasareAutomata()
        End If
    End Sub

    ''' <summary>
    ''' Same action as the manual-merge toolbar button.
    ''' </summary>
    Public Sub ComasareaIntroResursaNouaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ComasareaIntroResursaNouaToolStripMenuItem.Click
        If ctrlResurse IsNot Nothing Then
            ctrlResurse.ComasareManuala()
        End If
    End Sub

    Public Sub tsmiStergeAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiStergeAct.Click
        Dim f As frmActivitati = Me.main.ActiveMdiChild
        If f IsNot Nothing Then
            f.StergeActivitate()
        End If
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ToolStripLabel2.Click
    End Sub

    ''' <summary>
    ''' Opens the recurring-activity dialog. With a bound selection, the parent passed is the
    ''' selected activity's CodObiect; without a selection, 0 is passed. After OK, the dates are
    ''' recalculated and the view is refiltered around that same parent.
    ''' </summary>
    Public Sub tsmiAddActRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiAddActRec.Click
        ' fres keeps its default value (DialogResult.None) when a cell is selected but has no
        ' bound row, so the final refresh block is skipped.
        Dim fres As DialogResult
        Dim fAct As frmActivitati = Me.main.ActiveMdiChild
        If fAct IsNot Nothing Then
            Dim idAct As Long = 0
            If fAct.celula IsNot Nothing Then
                Dim listitem As Object = fAct.celula.Node.ListItemWhenDataBound
                If listitem IsNot Nothing Then
                    Dim iditem As Object = _
                        fAct.celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(listitem)
                    Dim idActivitate As Long = CInt(iditem)
                    Dim act As Activitate = Activitate.GetActivitate(idActivitate, True, fAct.PmDataSet.Activitate(), True, False, 99)
                    ' idAct holds the parent code (CodObiect), not the selected activity's id; it
                    ' is later used for filtering and symbol rebuilding.
                    idAct = act.CodObiect
                    Dim frm As New AddActRec(fAct.PmDataSet, act.CodObiect, -1)
                    fres = frm.ShowDialog
                    ' RecalculeazaDateObiecte1 runs only for a nonzero parent. A top-level
                    ' selection (CodObiect 0) gets no recalculation on this branch.
                    If act.CodObiect <> 0 AndAlso fres = Windows.Forms.DialogResult.OK Then
                        fAct.RecalculeazaDateObiecte1(act.CodObiect)
                    End If
                End If
            Else
                Dim frm As New AddActRec(fAct.PmDataSet, 0, -1)
                fres = frm.ShowDialog
                If fres = Windows.Forms.DialogResult.OK Then
                    ' With no selection, the recalculation starts from 0 through
                    ' RecalculeazaDateObiecte, not the "1" variant.
                    fAct.RecalculeazaDateObiecte(0)
                End If
            End If
            ' Example: the selected activity has CodObiect 12 and the dialog returns OK. Then
            ' Filtrare(12, "") and RefaceSimbol(12) run; with no selection, both receive 0.
            If fres = Windows.Forms.DialogResult.OK Then
                fAct.Filtrare(idAct, "")
                fAct.RefaceSimbol(idAct)

            End If
        End If
    End Sub
#Region " Import - Export "
    Public Sub tsmiMPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiMPP.Click
        ' The import dialog receives this form rather than the active child, so it can be opened
        ' without a project selected.
        Dim importMSP As New ImportMPP(Me)
        importMSP.ShowDialog()
    End Sub

    Public Sub tsmiExportInMSPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExportInMSPM.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            ' The export dialog works on the active child's PmDataSet.
            Dim f As New frmExportMSPM(DirectCast(Me.main.ActiveMdiChild, frmActivitati).PmDataSet)
            f.ShowDialog()
        End If
    End Sub

    Public Sub ExportPlanificareInSIGRIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPlanificareInSIGRIDToolStripMenuItem.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            ' Runs the export only when an activity window is active; otherwise the click does
            ' nothing and shows no message.
            ExportPlanificareInSIGRID()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The wizard receives this form as its owner context.
    ''' </summary>
    Public Sub tsmiWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiWizard.Click
        Dim w As New Wizard(Me)
        w.ShowDialog()
    End Sub

    Public Sub tsmiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPrint.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            ' Prints with _setatiImprimanta, the page settings cached by the page-setup handler
            ' below. Before that handler has run, the field's initial value is passed.
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).PrinteazaGraficGantt(_setatiImprimanta)
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    ''' <summary>
    ''' Page setup creates a new dialog each time, bound to the child's PrintDocument1.
    ''' </summary>
    Public Sub tsmiProprListare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiProprListare.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).PageSetupDialog1 = New PageSetupDialog
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).PageSetupDialog1.Document = DirectCast(Me.main.ActiveMdiChild, frmActivitati).PrintDocument1
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).PageSetupDialog1.ShowDialog()
            ' The dialog result is not checked, so the dialog's page settings are copied to
            ' pdIncarcare and cached for printing even when the user cancels.
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).pdIncarcare.DefaultPageSettings = DirectCast(Me.main.ActiveMdiChild, frmActivitati).PageSetupDialog1.PageSettings
            _setatiImprimanta = DirectCast(Me.main.ActiveMdiChild, frmActivitati).PageSetupDialog1.PageSettings
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

#Region "Legaturi, Split, Mail"

    ''' <summary>
    ''' Links activities in bgwLink with a modal progress form. The worker is started without an
    ''' argument.
    ''' </summary>
    Public Sub tsbLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbLink.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            StareButoane(False)
            StareMeniuri(False)
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).prog = New frmProgres(DirectCast(Me.main.ActiveMdiChild, frmActivitati).bgwLink, True)
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).prog.pbProgres.Value = 0
            ' RunWorkerAsync comes before ShowDialog, because ShowDialog does not return until the
            ' progress form is closed.
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).bgwLink.RunWorkerAsync()
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).prog.ShowDialog()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    ''' <summary>
    ''' Unlinking follows the same steps as linking, using bgwUnlink.
    ''' </summary>
    Public Sub tsbUnlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbUnlink.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            StareButoane(False)
            StareMeniuri(False)
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).prog = New frmProgres(DirectCast(Me.main.ActiveMdiChild, frmActivitati).bgwUnlink, True)
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).prog.pbProgres.Value = 0
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).bgwUnlink.RunWorkerAsync()
            DirectCast(Me.main.ActiveMdiChild, frmActivitati).prog.ShowDialog()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    ''' <summary>
    ''' Splits one leaf activity. It takes the first selected bound row that has no children, and
    ''' stops with a warning if a parent row is met first.
    ''' </summary>
    Public Sub tsbSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbSplit.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            Dim idActivitate As New List(Of Integer)
            For Each celula As Cell In DirectCast(Me.main.ActiveMdiChild, frmActivitati).Gantt1.Grid.GridStructure.SelectedCells
                Dim listitem As Object = celula.Node.ListItemWhenDataBound
                If listitem IsNot Nothing Then
                    Dim dr As pmDataSet.ActivitateRow = DirectCast(CType(listitem, DataRowView).Row, pmDataSet.ActivitateRow)
                    ' A row is a parent when some activity has codObiect equal to its
                    ' idActivitate; such rows cannot be split.
                    If DirectCast(Me.main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate.Select("codObiect=" & CStr(dr("idActivitate"))).Length > 0 Then
                        MessageBox.Show("Nu puteti selecta decat activitati de pe ultimul nivel!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    Else
                        If Not idActivitate.Contains(CInt(dr("idActivitate"))) Then
                            idActivitate.Add(CInt(dr("idActivitate")))
                            ' The loop ends at the first leaf found, so later selected rows are
                            ' never checked. Example: selection [leaf A, parent B] splits A;
                            ' selection [parent B, leaf A] shows the warning.
                            Exit For
                        End If
                    End If
                End If
            Next
            ' Reached with an empty list when no selected cell has a bound row.
            If idActivitate.Count < 1 Then
                MessageBox.Show("Trebuie sa selectati o activitate!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            Else
                Dim d As Activitate = Activitate.GetActivitate(idActivitate(0), True, DirectCast(Me.main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate, True, True, 99)
                ' Example: a duration of 1 is rejected and a duration of 2 opens the split dialog,
                ' so each part can get at least one unit.
                If d.Durata < 2 Then
                    MessageBox.Show("Durata activitatii trebuie sa fie de minim doua zile!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                Else
                    ' The split dialog receives the loaded activity and the child form, so it can
                    ' apply changes to that window.
                    Dim fp As New frmSplitTask(d, CType(Me.main.ActiveMdiChild, frmActivitati))
                    fp.ShowDialog()
                End If
            End If
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

    Public Sub tsbMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbMail.Click
        If Me.main.ActiveMdiChild IsNot Nothing AndAlso TypeOf Me.main.ActiveMdiChild Is frmActivitati Then
            ' The mail dialog receives the active child window.
            Dim tMail As New TrimiteMail(CType(Me.main.ActiveMdiChild, frmActivitati))
            tMail.ShowDialog()
        Else
            MsgBox("Selectati un proiect!")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Same flow as adding an activity, but passes True as the first argument to
    ''' AdaugaActivitateDeBaza. The bound row is not checked for Nothing before the idActivitate
    ''' lookup.
    ''' </summary>
    Public Sub tsmiJalon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiJalon.Click
        Dim f As frmActivitati
        f = CType(main.ActiveMdiChild, frmActivitati)
        If f IsNot Nothing Then
            If f.celula IsNot Nothing Then
                Dim listitem As Object = f.celula.Node.ListItemWhenDataBound
                Dim iditem As Object = _
                    f.celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(listitem)
                Dim idAct As Long = CInt(iditem)
                Dim act As Activitate = Activitate.GetActivitate(idAct, True, f.PmDataSet.Activitate(), True, False, 99)
                f.AdaugaActivitateDeBaza(True, act, False)
            Else
                f.AdaugaActivitateDeBaza(True, Nothing, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' With a selection, it passes True as the third argument. Without one, it makes the same call
    ''' as the plain add handler.
    ''' </summary>
    Public Sub tsmiInsertAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiInsertAB.Click
        Dim id As Long = 0
        If CType(main.ActiveMdiChild, frmActivitati).celula IsNot Nothing Then
            Dim listitem As Object = CType(main.ActiveMdiChild, frmActivitati).celula.Node.ListItemWhenDataBound
            Dim iditem As Object = _
                CType(main.ActiveMdiChild, frmActivitati).celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(listitem)
            Dim idAct As Long = CInt(iditem)
            Dim act As Activitate = Activitate.GetActivitate(idAct, True, CType(main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate(), True, False, 99)
            id = act.CodObiect
            CType(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, act, True)
        Else
            CType(main.ActiveMdiChild, frmActivitati).AdaugaActivitateDeBaza(False, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' Combines the two variants above: with a selection, both the first and third arguments are
    ''' True. Without one, only the first argument is True.
    ''' </summary>
    Public Sub tsmiInsertPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiInsertPI.Click
        Dim f As frmActivitati
        f = CType(main.ActiveMdiChild, frmActivitati)
        If f IsNot Nothing Then
            If f.celula IsNot Nothing Then
                Dim listitem As Object = f.celula.Node.ListItemWhenDataBound
                Dim iditem As Object = _
                    f.celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(listitem)
                Dim idAct As Long = CInt(iditem)
                Dim act As Activitate = Activitate.GetActivitate(idAct, True, f.PmDataSet.Activitate(), True, False, 99)
                f.AdaugaActivitateDeBaza(True, act, True)
            Else
                f.AdaugaActivitateDeBaza(True, Nothing, False)
            End If
        End If
    End Sub


End Class
