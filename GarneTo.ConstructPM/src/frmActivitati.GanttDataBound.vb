' Handles the activity Gantt chart on the form: deleting selected activities, toggling grid
' columns, print preview, and the data-bound callbacks that set up grid rows, bars and links as
' the chart binds. Activity rows live in currentDS.Activitate, with some child lookups made
' against PmDataSet.Activitate. An activity's children are the rows whose codObiect equals its
' idActivitate. Rows with idSalvare 99 are the ones edited and shown as the main schedule, while
' in comparative mode a reference save from DBUtils.ReferintaSelectataDS is drawn on a second
' layer. The GridNode handler binds child rows and bar layers per node, the TimeItem handler picks
' each bar's layout, and BeforeMove snapshots dates into dtModificate and then decides what a drag
' does.
Imports PlexityHide.GTP
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Imports GarneTo.ErrorReporting
Imports System.Drawing.Printing

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region " Membrii "
    ''Clasa care se incarca la inceput sis e samva la iesire 
    ''contine tote setarile 
    'Dataset privat care va prelua datele din datasetul
    'general doar pentru obiectul curent si salvarile in care
    'participa obiectul cuent

#End Region

#Region "Stergere activitati"
    ''' <summary>
    ''' Deletes every activity behind the current grid selection after one confirmation. Selected
    ''' cells are first reduced to one cell per bound row, so selecting several cells of the same
    ''' row deletes that row only once. After each deletion, RecalculeazaDateObiecte1 runs for that
    ''' activity's id.
    ''' </summary>
    Public Sub StergeActivitate()
        Dim listaCelule As New ArrayList
        Dim listaItems As New ArrayList

        For Each celulaSel As Cell In Gantt1.Grid.GridStructure.SelectedCells
            Dim uneleItems As Object = celulaSel.Node.ListItemWhenDataBound
            If (Not uneleItems Is Nothing) Then
                ' Contains compares the bound DataRowView objects, so two cells on the same row
                ' count once, and cells with no bound item are skipped.
                If (Not listaItems.Contains(uneleItems)) Then
                    listaItems.Add(uneleItems)
                    listaCelule.Add(celulaSel)
                End If
            End If

        Next

        ' With nothing bound in the selection, no prompt is shown and nothing happens.
        If listaCelule.Count > 0 Then
            If MessageBox.Show("Stergeti activitatile selectate?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                For Each celulaSel As Cell In listaCelule
                    If (Not IsNothing(celulaSel.Node)) Then
                        Dim currentRowView As DataRowView = celulaSel.Node.ListItemWhenDataBound
                        Dim currentRow As DataRow
                        If (Not currentRowView Is Nothing) Then
                            currentRow = currentRowView.Row
                            If (Not currentRow Is Nothing) Then
                                ' codObiect holds the parent's idActivitate and idActivitate holds
                                ' the row's own id; a DBNull in either column fails the Integer
                                ' conversion here.
                                Dim codObiect As Integer = currentRow("codObiect")
                                If (Not currentRow Is Nothing) Then
                                    Dim idActivitate As Integer = currentRow("idActivitate")
                                    'Obtinem activitatea apare in grafic
                                    Dim act As Activitate = Activitate.GetActivitate(codObiect, True, currentDS.Activitate, False, False, 99)
                                    'Verificam daca mai are si alte subactivitati
                                    If PmDataSet.Activitate.Select("codObiect = " & idActivitate & " AND idSalvare = " & 99).Length > 0 Then
                                        ' Children are counted in PmDataSet rather than currentDS,
                                        ' and only those in save 99 count; for example, 3 such
                                        ' rows make the message read "... are 3 subactivitati."
                                        ' before a second confirmation.
                                        Dim numarSubactivitati As Integer = PmDataSet.Activitate.Select("codObiect = " & idActivitate & " AND idSalvare = " & 99).Length
                                        ''verifica daca vrea sa stearga activitatea
                                        Dim mesaj As String = "Activitatea " & currentRow("denumire").ToString & " are " & numarSubactivitati.ToString & " subactivitati." & vbCrLf & "Sunteti sigur ca doriti sa o stergeti?"
                                        ' Exit Sub rather than skipping this row: declining here
                                        ' ends the loop, so later selected activities are not
                                        ' deleted, while activities already deleted in earlier
                                        ' iterations stay deleted.
                                        If MsgBox(mesaj, MsgBoxStyle.YesNo, "Confirmare") <> MsgBoxResult.Yes Then
                                            Exit Sub
                                        End If
                                        Dim activ As Activitate
                                        activ = Activitate.GetActivitate(idActivitate, True, currentDS.Activitate, False, True, 99)
                                        Dim indexASters As Integer = activ.IndexInParent
                                        ''
                                        ''aici trebuie sa sterg activitatea si toate activitatile copii ale acesteia la toate salvarile
                                        ''
                                        ''stergerea activitatii din salvarea cea mai de jos
                                        StergeActivitate(idActivitate)
                                        'stergerea activitatilor copii ale acestei activitati
                                        StergeCopii(idActivitate)
                                    Else
                                        Dim activ As Activitate
                                        activ = Activitate.GetActivitate(idActivitate, True, currentDS.Activitate, False, True, 99)
                                        Dim indexASters As Integer = activ.IndexInParent
                                        ''
                                        ''aici trebuie sa sterg activitatea si toate activitatile copii ale acesteia la toate salvarile
                                        ''
                                        ''stergerea activitatii din salvarea cea mai de jos
                                        StergeActivitate(idActivitate)
                                    End If
                                    'se recalculeaza datele obiectelor direct proportional anterior cu care este legat
                                    'obiectul care a fost modificat
                                    RecalculeazaDateObiecte1(idActivitate)

                                End If
                            End If
                        End If
                    End If
                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the form field celula refers to a cell, but the deletion itself works from
    ''' the grid's whole selection, not from celula.
    ''' </summary>
    Private Sub StergeActivitateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeAct.Click
        If Not celula Is Nothing Then
            StergeActivitate()
        End If


    End Sub
#End Region


    ''' <summary>
    ''' Adds a sub-activity under the activity of the cell held in celula. The id is read through
    ''' the currency manager's property descriptor for idActivitate, so it does not depend on the
    ''' concrete type of the bound item. An activity with at least one resource cannot receive
    ''' sub-activities through this handler.
    ''' </summary>
    Private Sub AdaugaActivitateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not celula Is Nothing Then
            Dim item As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(DirectCast(item, Object)), Integer)
            ' This lookup reads PmDataSet rather than currentDS, using save 99.
            Dim activit As Activitate = Activitate.GetActivitate(id, True, PmDataSet.Activitate, True, False, 99)
            If activit.Resurse.Count = 0 Then
                AdaugaActivitate(id)
            Else
                MessageBox.Show("Nu puteti adauga subactivitati la activitatile ce contin resurse!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the activity of the node held in nod after a confirmation. Unlike
    ''' StergeActivitate(), this calls only the id overload, without StergeCopii or
    ''' RecalculeazaDateObiecte1.
    ''' </summary>
    Private Sub tsmiStergeActivitateItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeActivitateItem.Click
        If Not nod Is Nothing Then
            Dim item As Object = nod.ListItemWhenDataBound
            Dim id As Object = nod.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(DirectCast(item, Object))
            If MessageBox.Show("Stergeti activitatea?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                StergeActivitate(CType(id, Integer))
            End If
        End If

    End Sub

    Private Sub tsmiProprietatiItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProprietatiItem.Click
        Proprietati()
    End Sub

    Private Sub tsmiSimbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSimbol.Click
        ' Each column toggle follows one pattern: the new Hide value is the old Checked state, and
        ' then Checked flips. For example, Checked True sets Hide True and unchecks the item. The
        ' scheme relies on Checked starting in step with the column's visibility.
        Gantt1.GridProperties.Columns.Item(1).Hide = tsmiSimbol.Checked
        tsmiSimbol.Checked = Not tsmiSimbol.Checked
    End Sub

    Private Sub tsmiDenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDenumire.Click
        Gantt1.GridProperties.Columns.Item(2).Hide = tsmiDenumire.Checked
        tsmiDenumire.Checked = Not tsmiDenumire.Checked
    End Sub

    Private Sub tsmiDataInceput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDataInceput.Click
        Gantt1.GridProperties.Columns.Item(3).Hide = tsmiDataInceput.Checked
        tsmiDataInceput.Checked = Not tsmiDataInceput.Checked
    End Sub

    Private Sub tsmiDataSfarsit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDataSfarsit.Click
        Gantt1.GridProperties.Columns.Item(4).Hide = tsmiDataSfarsit.Checked
        tsmiDataSfarsit.Checked = Not tsmiDataSfarsit.Checked
    End Sub

    Private Sub tsmiProcentRealizat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProcentRealizat.Click
        ' Columns 1 to 5 are toggled by these five items; column 0 has no toggle here.
        Gantt1.GridProperties.Columns.Item(5).Hide = tsmiProcentRealizat.Checked
        tsmiProcentRealizat.Checked = Not tsmiProcentRealizat.Checked
    End Sub

    'Afiseaza graficul in Print Preview
    Public Sub PrinteazaGraficGantt(ByVal setatiImprimanta As PageSettings)
        ' Shows the preview modally with PrintDocument1 and the caller's page settings. Any
        ' exception is reported twice, first through MessageBoxEroare with the exception, then
        ' through a plain MessageBox that receives ex.ToString() as its caption.
        Try
            Dim frm As New frmPrintPreview(PrintDocument1, setatiImprimanta)
            frm.ShowDialog()

        Catch ex As Exception
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            MessageBox.Show("An error occurred while printing", ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Styles each bar as the chart binds it to an activity row. Milestones take the Milestone
    ''' layout. Other bars in save 99 take a depth-based obiect layout when they have children, or
    ''' Red/Blue by criticality with colours from _setari. Bars from any other save take obiectcomp
    ''' or devizcomp.
    ''' </summary>
    Private Sub Gantt1_OnEachListItemWhenDataBound_TimeItem(ByVal GTPComponent As Object, ByVal e As PlexityHide.GTP.EachListItemWhenDataBoundArgs) Handles Gantt1.OnEachListItemWhenDataBound_TimeItem

        Dim rowActivitate As DataRow = CType(e.CurrencyManagerListItem, DataRowView).Row
        Dim isCritica As Object = rowActivitate("critica")
        ' A missing critica value counts as not critical; isCritica stays an Object and is
        ' converted to Boolean late-bound at the If tests below.
        If Convert.IsDBNull(isCritica) Then
            isCritica = False
        End If

        '' verificam daca este activitatea este milestone verificand ca valoarile date de inceput si sfarsit coincida
        Dim isMilestone As Boolean = False
        ' A milestone is any row of the same idActivitate whose dataInceput equals dataSfarsit;
        ' the filter does not check idSalvare, so a matching row in any save marks the bar.
        Dim iMilestone As Integer = Me.currentDS.Activitate.Select("idActivitate = " & rowActivitate("idActivitate") & " AND dataInceput = dataSfarsit").Length
        If iMilestone > 0 Then
            isMilestone = True
        End If

        Dim idSalvare As Integer = rowActivitate("idSalvare")

        If isMilestone Then
            ' The colour and resize flags are set after the layout is assigned, so the CuloarePH
            ' setting overrides whatever colour the named layout carries.
            DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("Milestone")
            '' rezolvam problema schimbarii culorii milestone-ului
            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloarePH"))
            '' setam permisiunile pentru mutarea si redimensionearea activitatii milestone
            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.AllowResizeEast = False
            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.AllowResizeWest = False
            '' daca nu avem activitate milestone
        Else
            ' Children are counted across all saves here, unlike the save-99 count used when
            ' deleting.
            Dim iSubAct As Integer = Me.currentDS.Activitate.Select("codObiect = " & rowActivitate("idActivitate")).Length

            If idSalvare = 99 Then
                If iSubAct > 0 Then
                    Dim nrParinti As Integer = 0
                    ' The value left in nrParinti after NumarParinti selects the layout: 0 to 3
                    ' map to obiect, obiect1, obiect2 and obiect3. Any other value keeps the
                    ' layout the bar already had.
                    NumarParinti(rowActivitate("codObiect"), nrParinti)
                    If nrParinti = 0 Then
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("obiect")
                    ElseIf nrParinti = 1 Then
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("obiect1")
                    ElseIf nrParinti = 2 Then
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("obiect2")
                    ElseIf nrParinti = 3 Then
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("obiect3")
                    End If
                Else
                    ' For leaf bars, the frame copies the fill colour, except on a selected bar,
                    ' where it takes CuloareMargineSel.
                    If isCritica Then
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("Red")
                        Dim layoutDeviz As TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("deviz")

                        If Not DirectCast(e.GTPObject, TimeItem).Selected Then
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color
                        Else
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloareMargineSel"))
                        End If
                    Else
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("Blue")
                        If Not DirectCast(e.GTPObject, TimeItem).Selected Then
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color
                        Else
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloareMargineSel"))
                        End If
                    End If
                    '' rezolvam problema schimbarii culorii pentu vizor
                    If isCritica Then
                        ' The fill is then overwritten from the settings (CuloareDC if critical,
                        ' CuloareA otherwise) and the frame is recomputed afterwards. This is
                        ' needed because the earlier frame assignment copied the named layout's
                        ' colour, not the settings colour.
                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloareDC"))
                        If Not DirectCast(e.GTPObject, TimeItem).Selected Then
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color
                        Else
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloareMargineSel"))
                        End If
                    Else

                        DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloareA"))
                        If Not DirectCast(e.GTPObject, TimeItem).Selected Then
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = DirectCast(e.GTPObject, TimeItem).TimeItemLayout.Color
                        Else
                            DirectCast(e.GTPObject, TimeItem).TimeItemLayout.FrameColor = System.Drawing.Color.FromArgb(_setari.GetOptiune("CuloareMargineSel"))
                        End If
                    End If
                End If
            Else

                ' Bars from another save use the comparison layouts, chosen only by whether the
                ' activity has children.
                If iSubAct > 0 Then
                    DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("obiectcomp")
                Else
                    DirectCast(e.GTPObject, TimeItem).TimeItemLayout = Me.Gantt1.TimeItemLayouts.GetFromName("devizcomp")

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Every dependency link is drawn blue with block ends, whatever its data.
    ''' </summary>
    Private Sub Gantt1_OnEachListItemWhenDataBound_TimeItemLink(ByVal GTPComponent As Object, ByVal e As PlexityHide.GTP.EachListItemWhenDataBoundArgs) Handles Gantt1.OnEachListItemWhenDataBound_TimeItemLink
        DirectCast(e.GTPObject, TimeItemLink).TimeItemLinkDrawStyle = TimeItemLinkDrawStyle.BlockEnds
        DirectCast(e.GTPObject, TimeItemLink).Color = Color.Blue
    End Sub

    ''' <summary>
    ''' Prepares each grid node as it binds: the layers of its Gantt row, its child rows and its
    ''' cell layout. Cell 0 supplies the id used for this row and its children. In comparative mode,
    ''' a second layer shows the same activity from the reference save.
    ''' </summary>
    Private Sub Gantt1_OnEachListItemWhenDataBound_GridNode(ByVal GTPComponent As Object, ByVal e As PlexityHide.GTP.EachListItemWhenDataBoundArgs) Handles Gantt1.OnEachListItemWhenDataBound_GridNode
        ' setez datasource-ul pentru Layer cu un view doar valorile salvarii curente
        ' looks like : c'est moche
        ' fara GanttRowFromGridNode() looks like : c'est trop moche
        ' acces doar la codObiect, idActivitate, idSalvare si idProiect
        'variabila folosita pentru a pastra numarul salvarii in cazul in care avem filtrare
        'dupa codObiect
        Dim codObiect As String
        codObiect = CType(e.GTPObject, GridNode).GetCell(0).Content.Value.ToString
        Dim nrSal As Integer = -1


        '' Se filtreaza datele dupa codObiect si idSalvare, iar apoi aceasta lista noua va fi ordonata!!
        Dim viewAct As New DataView(Me.currentDS.Activitate)
        ' If cell 0 is not an integer, viewAct keeps no filter and spans the whole Activitate
        ' table. viewAct is used only below, to pick the comparison layer's layout.
        If Integer.TryParse(codObiect, nrSal) Then
            viewAct.RowFilter = "codObiect=" & codObiect.ToString & " and idSalvare=" & 99 & " AND afisata = true"
        End If

        viewAct.Sort = "indexInParent asc"

        Dim idSal As Integer
        If Me._graficComparativ Then
            ' idSal stays 0 outside comparative mode; in comparative mode, a reference of 0 or
            ' less leaves the layers untouched.
            idSal = DBUtils.ReferintaSelectataDS(currentDS.Salvari)
        End If

        Dim fltType As String = "idActivitate=" & codObiect.ToString & " and idSalvare=" & 99 & " and afisata = True"

        Dim gRow As GanttRow = Gantt.GanttRowFromGridNode(CType(e.GTPObject, GridNode))
        'sortament dar merge
        If Me._graficComparativ Then
            If idSal > 0 Then
                ''schimbam inaltimea layerelor
                If (Gantt1.TimeItemLayouts.Item(0).BottomInset = 0) Then
                    ' The first two layouts get a BottomInset of 50 only while it is still 0, so
                    ' later nodes do not reset a value already set.
                    Gantt1.TimeItemLayouts.Item(0).BottomInset = 50
                End If
                If (Gantt1.TimeItemLayouts.Item(1).BottomInset = 0) Then
                    Gantt1.TimeItemLayouts.Item(1).BottomInset = 50
                End If
                fltType = "idActivitate=" & codObiect.ToString & " and idSalvare=" & idSal.ToString
                Dim view As New DataView(Me.currentDS.Activitate)
                view.RowFilter = fltType
                view.Sort = "indexInParent asc"
                ' At most one extra layer is added, so binding the node again reuses layer 1
                ' instead of stacking more.
                If gRow.Layers.Count = 1 Then
                    gRow.Layers.AddLayer()
                End If

                gRow.Layers(1).NameInDS_Start = "dataInceput" '' Nume coloana data
                gRow.Layers(1).NameInDS_Stop = "dataSfarsit"  '' Nume coloana data
                gRow.Layers(1).DataSourceList = view
                ' viewAct holds the displayed save-99 children of this id, so a parent gets
                ' obiectcomp and a leaf gets devizcomp on the comparison layer.
                If viewAct.Count > 0 Then
                    gRow.Layers(1).TimeItemLayout = "obiectcomp"
                Else
                    gRow.Layers(1).TimeItemLayout = "devizcomp"
                End If
            End If
        Else
            ' Outside comparative mode, the comparison layer is removed from rows that have one.
            If gRow.Layers.Count = 2 Then
                gRow.Layers.RemoveAt(1)
            End If
        End If

        ''verificam daca nodul are subnod 
        ''si idSalvare al nodului = Me.idSalvareSel
        If (CType(e.GTPObject, GridNode).SubNodes_DataSource Is Nothing) Then
            ' Child binding happens once per node, while SubNodes_DataSource is still Nothing, and
            ' only when cell 7's text equals "99".
            If (CType(e.GTPObject, GridNode).GetCell(7).Content.Value.ToString.Equals("" & 99 & "")) Then
                Dim uneleItemsCurente As Object = CType(e.GTPObject, GridNode).ListItemWhenDataBound
                Dim rowCurenta As System.Data.DataRow
                Dim rowCurentaView As System.Data.DataRowView = CType(uneleItemsCurente, System.Data.DataRowView)
                rowCurenta = rowCurentaView.Row
                Dim iSubAct As Integer = Me.currentDS.Activitate.Select("codObiect = " & rowCurenta.Item("idActivitate")).Length

                Dim relationSubNodes As DataView

                'idSalvarea Curenta
                relationSubNodes = CType(e.CurrencyManagerListItem, DataRowView).CreateChildView("SubTask")

                ' Children come from this row's SubTask relation, sorted by indexInParent and
                ' limited to displayed save-99 rows, and they become the node's
                ' SubNodes_DataSource.
                relationSubNodes.Sort = "indexInParent asc"

                'filtrare activitati pe salvarea curenta
                relationSubNodes.RowFilter = "idSalvare = " & "" & 99 & "" & " AND afisata = True"
                CType(e.GTPObject, GridNode).SubNodes_DataSource = relationSubNodes
                ' In both branches, layer 0 is bound to a view holding only this activity's
                ' displayed save-99 row, with the start, stop and identity columns named, so the
                ' bar is drawn from that row.
                If iSubAct > 0 Then
                    Dim viewAct1 As New DataView(Me.currentDS.Activitate)
                    viewAct1.RowFilter = "idActivitate = " & rowCurenta.Item("idActivitate").ToString & " AND idSalvare = " & 99 & " AND afisata = True"

                    viewAct1.Sort = "indexInParent asc"
                    Dim layerCreatScheduleModificat1 As Layer = GanttRow.FromGridNode(CType(e.GTPObject, GridNode)).Layers(0)
                    layerCreatScheduleModificat1.NameInDS_Start = "dataInceput" '' Nume coloana data
                    layerCreatScheduleModificat1.NameInDS_Stop = "dataSfarsit"  '' Nume coloana data
                    layerCreatScheduleModificat1.NameInDS_Identity = "idActivitate"
                    layerCreatScheduleModificat1.DataSource = viewAct1
                Else
                    Dim viewAct2 As New DataView(Me.currentDS.Activitate)
                    viewAct2.RowFilter = "idActivitate = " & rowCurenta.Item("idActivitate").ToString & " AND idSalvare = " & 99 & " AND afisata = True"

                    viewAct2.Sort = "indexInParent asc"
                    Dim layerCreatScheduleModificat2 As Layer = GanttRow.FromGridNode(CType(e.GTPObject, GridNode)).Layers(0)
                    layerCreatScheduleModificat2.NameInDS_Start = "dataInceput" '' Nume coloana data
                    layerCreatScheduleModificat2.NameInDS_Stop = "dataSfarsit"  '' Nume coloana data
                    layerCreatScheduleModificat2.NameInDS_Identity = "idActivitate"
                    layerCreatScheduleModificat2.DataSource = viewAct2
                End If

                ' Cell layout is grid2 for rows with children and for rows whose codObiect is 0 or
                ' less, and grid1 for leaf rows with a positive codObiect.
                If iSubAct > 0 Then
                    CType(e.GTPObject, GridNode).SetCellLayoutOnAll(Gantt1.Grid.CellLayouts.GetFromName("grid2"))
                Else
                    If rowCurenta.Item("codObiect") > 0 Then
                        CType(e.GTPObject, GridNode).SetCellLayoutOnAll(Gantt1.Grid.CellLayouts.GetFromName("grid1"))
                    Else
                        CType(e.GTPObject, GridNode).SetCellLayoutOnAll(Gantt1.Grid.CellLayouts.GetFromName("grid2"))
                    End If


                End If
            End If
        End If
        ' While primaData is set, every node bind expands all root nodes again.
        If Me.primaData Then
            For Each rootNode As GridNode In Me.Gantt1.Grid.GridStructure.RootNodes
                rootNode.GetCell(0).Node.Expand(False, True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs before a bar is dragged. It snapshots the activities into dtModificate, then decides
    ''' from the pointer position whether the drag moves the bar (modCreareLink 2), creates a link
    ''' (1) or works on an edge (3). Changes are refused while grouping or filtering other than the
    ''' defaults is active.
    ''' </summary>
    Private Sub Gantt1_OnTimeItem_BeforeMove(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_BeforeMove
        inBeforeMove = True
        ' Clearing first keeps only the state just before this drag. Deleted rows are skipped
        ' because reading their field values throws.
        dtModificate.Rows.Clear()
        For Each row As DataRow In Me.currentDS.Activitate.Rows
            If Not row.RowState = DataRowState.Deleted Then
                dtModificate.Rows.Add(row("idActivitate"), row("dataInceput"), row("dataSfarsit"), row("durata"))
            End If
        Next


        '' interzice modificarea daca avem filtrare si grupare
        If Me._grupare.Equals(String.Empty) OrElse Me._grupare.Equals("Fara grupare") Then
            If Me._filtrare.Equals(String.Empty) OrElse Me._filtrare.Equals("Toate activitatile") Then
                Dim modificat As TimeItem = e.TimeItem
                Dim item As Object = e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound
                Dim idAct As Integer = CType(e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(DirectCast(item, Object)), Integer)
                Dim act As Activitate = Activitate.GetActivitate(idAct, True, currentDS.Activitate, False, False, 99)

                ' Only activities with no children in PmDataSet can be moved or linked; a parent
                ' bar cannot move, and link mode is turned off.
                If Not modificat Is Nothing AndAlso PmDataSet.Activitate.Select("codObiect=" & act.IDActivitate).Length = 0 Then
                    If act.DataInceput = act.DataSfarsit Then
                        ' Milestone bars use vertical zones: within 4 pixels of the top or bottom
                        ' starts a link, and anywhere else moves the bar. For example, with Top 20
                        ' and Bottom 36, Y 20..24 or 32..36 links, and Y 25..31 moves.
                        If (e.Y >= modificat.DrawRect.Bottom - 4 And e.Y <= modificat.DrawRect.Bottom) Or (e.Y >= modificat.DrawRect.Top And e.Y <= modificat.DrawRect.Top + 4) Then
                            modificat.TimeItemLayout.AllowMove = False
                            Gantt1.EnterLinkCreateMode(True)
                            modCreareLink = 1

                        Else

                            modificat.TimeItemLayout.AllowMove = True
                            Gantt1.EnterLinkCreateMode(False)
                            modCreareLink = 2
                        End If
                    Else
                        ' Normal bars use horizontal zones, tested in order. With Left 100 and
                        ' Right 200: X 192..198 or 102..108 starts a link; X 199..200 or 100..101
                        ' is an edge zone, since 198 and 102 are already caught by the link test;
                        ' any other X moves the bar.
                        If (e.X >= modificat.DrawRect.Right - 8 And e.X <= modificat.DrawRect.Right - 2) Or (e.X >= modificat.DrawRect.Left + 2 And e.X <= modificat.DrawRect.Left + 8) Then
                            modificat.TimeItemLayout.AllowMove = False
                            Gantt1.EnterLinkCreateMode(True)
                            modCreareLink = 1
                        ElseIf (e.X >= modificat.DrawRect.Right - 2 And e.X <= modificat.DrawRect.Right) Then
                            ' The right edge acts only when the first Proiect row's tinContDIDS is
                            ' DI, and the left edge only when it is DS. Otherwise, AllowMove, link
                            ' mode and modCreareLink keep their previous values.
                            If CType(Me.currentDS.Proiect.Rows(0), pmDataSet.ProiectRow)("tinContDIDS").Equals("DI") Then
                                Gantt1.EnterLinkCreateMode(False)
                                modCreareLink = 3
                            End If
                        ElseIf (e.X >= modificat.DrawRect.Left And e.X <= modificat.DrawRect.Left + 2) Then
                            If CType(Me.currentDS.Proiect.Rows(0), pmDataSet.ProiectRow)("tinContDIDS").Equals("DS") Then
                                Gantt1.EnterLinkCreateMode(False)
                                modCreareLink = 3
                            End If
                        Else
                            modificat.TimeItemLayout.AllowMove = True
                            Gantt1.EnterLinkCreateMode(False)
                            modCreareLink = 2
                        End If
                    End If
                Else
                    modificat.TimeItemLayout.AllowMove = False
                    Gantt1.EnterLinkCreateMode(False)
                End If
            Else
                ' The warning appears only while inMouseDown is set, and clearing it stops later
                ' BeforeMove calls in the same press from showing it again.
                e.Allow = False
                If Me.inMouseDown Then
                    Windows.Forms.MessageBox.Show("Pentru a putea efectua modificari asupra activitatilor trebuie sa " & Environment.NewLine & " eliminati criteriile de filtrare si grupare alese.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.inMouseDown = False
                End If
            End If
        Else
            e.Allow = False
            If Me.inMouseDown Then
                Windows.Forms.MessageBox.Show("Pentru a putea efectua modificari asupra activitatilor trebuie sa " & Environment.NewLine & " eliminati criteriile de filtrare si grupare alese.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.inMouseDown = False
            End If
        End If
    End Sub

End Class
