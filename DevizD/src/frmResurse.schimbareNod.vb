' Handles the resource tree, the resource grid, the price grid, the search panel, the context
' menus and the toolbar of frmResurse, passing most work on to helper methods of the form.
' Selecting a tree node with the arrow keys or the mouse runs schimbareNod, which reloads the
' search tables and repeats an earlier search for the new node. Moving to another row in
' dgvResurse restarts timerFillGridPreturi, and its tick fills the price grid, so the price grid
' loads once after the user stops moving. ControlSelectat is set when the tree or the price grid
' gets focus and decides where toolbar cut, copy and paste go. Option Compare Text makes the
' string "=" tests in this file ignore letter case.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilControale
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.Constante
Imports System.Data.SqlDbType
Imports GarneTo.FormatareControale

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Cautare"
#End Region

#Region "setari Fonturi"
#End Region

    ''' <summary>
    ''' Sets which panels and buttons are shown for the node type of treeResurse and for
    ''' CategorieNodSelectat, so it must run after both reflect the current selection.
    ''' </summary>
    Private Sub AfisareAscundereComponenteSpecifice()

        ' For offer nodes and the article list nodes the second panel of scGriduri is collapsed;
        ' every other node type shows it.
        Select Case CType(treeResurse.GetTipNod, TipNodTree)
            Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, _
            TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, _
            TipNodTree.MatOfertaParteneri, TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, _
            TipNodTree.UtOfertaParteneri, TipNodTree.ListaArticole, TipNodTree.ListeAnexeArticole
                scGriduri.Panel2Collapsed = True
            Case Else
                scGriduri.Panel2Collapsed = False
        End Select

        ' The move up and move down buttons appear only for the material list and machine list
        ' nodes.
        Select Case CType(treeResurse.GetTipNod, TipNodTree)
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                tsbtnSus.Visible = True
                tsbtnJos.Visible = True
            Case Else
                tsbtnSus.Visible = False
                tsbtnJos.Visible = False
        End Select

        tscmbFiltre.Visible = eNodSelectatFiltrabil()

        ' One shared instance, from GetInstance, supplies the presence flag and the ID used by the
        ' three button checks below.
        Dim ob As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        ' Each of the three buttons below uses the same gate: _HASPprezent must be True, and then
        ' the ID must equal one of two fixed values or the Utilizatori check must pass; if any
        ' step fails the button is hidden and disabled.
        With tsbtnStergeOferte
            If ob._HASPprezent = True Then
                ' The ID is read as Int64 and turned into a string, so the checks that follow are
                ' plain text comparisons.
                Dim idHASP As String = ob.getID_HASP(Type.GetType("System.Int64")).ToString
                If idHASP = "934504003" OrElse idHASP = "2020221449" OrElse Utilizatori.eCalculatorulLuiMelrerix() Then
                    Dim vizibil As Boolean
                    ' Inside the gate, this button is shown only when CategorieNodSelectat is 11
                    ' or 12.
                    Select Case CategorieNodSelectat
                        Case 11, 12
                            vizibil = True
                        Case Else
                            vizibil = False
                    End Select
                    ' Visible and Enabled always get the same value, so a shown button is also
                    ' usable.
                    .Visible = vizibil
                    .Enabled = vizibil
                Else
                    .Visible = False
                    .Enabled = False
                End If
            Else
                .Visible = False
                .Enabled = False
            End If
        End With

        ' Same gate as the delete offers button, but shown only for the TermenBirouri category.
        With tsbtnSetarePreturi
            If ob._HASPprezent = True Then
                Dim idHASP As String = ob.getID_HASP(Type.GetType("System.Int64")).ToString
                If idHASP = "934504003" OrElse idHASP = "2020221449" OrElse Utilizatori.eCalculatorulLuiMelrerix() Then
                    Dim vizibil As Boolean
                    Select Case CategorieNodSelectat
                        Case enum_TipResursaSelectat.TermenBirouri
                            vizibil = True
                        Case Else
                            vizibil = False
                    End Select
                    .Visible = vizibil
                    .Enabled = vizibil
                Else
                    .Visible = False
                    .Enabled = False
                End If
            Else
                .Visible = False
                .Enabled = False
            End If
        End With

        ' Same gate and the same TermenBirouri rule as tsbtnSetarePreturi.
        With tsbtnPreluareDateExcel
            If ob._HASPprezent = True Then
                Dim idHASP As String = ob.getID_HASP(Type.GetType("System.Int64")).ToString
                If idHASP = "934504003" OrElse idHASP = "2020221449" OrElse Utilizatori.eCalculatorulLuiMelrerix() Then
                    Dim vizibil As Boolean
                    Select Case CategorieNodSelectat
                        Case enum_TipResursaSelectat.TermenBirouri
                            vizibil = True
                        Case Else
                            vizibil = False
                    End Select
                    .Visible = vizibil
                    .Enabled = vizibil
                Else
                    .Visible = False
                    .Enabled = False
                End If
            Else
                .Visible = False
                .Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Children are added only when a node is about to expand, through addTreeCopii with the event
    ''' args, so the tree loads one level at a time.
    ''' </summary>
    Private Sub treeResurse_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treeResurse.BeforeExpand
        addTreeCopii(e)
    End Sub

    ''' <summary>
    ''' Remembers the tree as the last focused control; the toolbar copy and paste handlers rely on
    ''' it.
    ''' </summary>
    Private Sub treeResurse_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeResurse.Enter
        ControlSelectat = treeResurse
    End Sub

    ''' <summary>
    ''' Wired to KeyUp, so it runs after the tree has already moved its selection; only the four
    ''' arrow keys trigger a refresh.
    ''' </summary>
    Private Sub treeResurse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles treeResurse.KeyUp
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                schimbareNod()
        End Select
    End Sub

    ''' <summary>
    ''' Wired to MouseUp, so it runs on every mouse release over the tree, for any button, even when
    ''' the selected node has not changed.
    ''' </summary>
    Private Sub treeResurse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles treeResurse.MouseUp
        schimbareNod()
    End Sub

    ''' <summary>
    ''' Reloads the search tables for the new node, then repeats the search using the new node's
    ''' code.
    ''' </summary>
    Private Sub schimbareNod()

        getTabeleCautare()

        ' A bound results grid means a search was already run; without one no search is started
        ' just because the node changed.
        If IsNothing(CType(ColapPanelCautare1.dgvRezultate, DataGridView).DataSource) = False Then
            cauta2(treeResurse.GetCodNod)
        End If

    End Sub

#Region "grid resurse"

    Private Sub dgvResurse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvResurse.DoubleClick
        modificareResursa()
    End Sub

    Private Sub dgvResurse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvResurse.MouseDown
        DataGridViewClicDreapta(sender, e)
    End Sub


    ''' <summary>
    ''' Debounces price loading: each move to a different row stops and restarts the timer, so fast
    ''' scrolling through many rows fills dgvPreturi only once, after the timer interval passes with
    ''' no further move.
    ''' </summary>
    Private Sub dgvResurse_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvResurse.CurrentCellChanged

        If IsNothing(dgvResurse.CurrentRow) = False AndAlso dgvResurse.CurrentRow.Equals(randulVeki) = False Then
            timerFillGridPreturi.Stop()
            timerFillGridPreturi.Start()
            timerFillGridPreturi.Enabled = True
        End If

        ' randulVeki is updated even when CurrentRow is Nothing, so returning to a row after the
        ' grid was cleared counts as a change.
        randulVeki = dgvResurse.CurrentRow
    End Sub
#End Region

#Region "grid Preturi"

    ''' <summary>
    ''' An empty handler still counts as handling the event, so the DataGridView does not show its
    ''' default error dialog when a price cell fails to format or parse.
    ''' </summary>
    Private Sub dgvPreturi_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPreturi.DataError

    End Sub

    Private Sub dgvPreturi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvPreturi.Enter
        ControlSelectat = dgvPreturi
    End Sub

    ''' <summary>
    ''' A right click first makes the row under the pointer current, with its "Data" cell, so the
    ''' context menu acts on that row; clicks on the header row or on empty space give RowIndex -1
    ''' and leave the selection unchanged.
    ''' </summary>
    Private Sub dgvPreturi_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvPreturi.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hitTest As DataGridView.HitTestInfo = dgvPreturi.HitTest(e.X, e.Y)
            If hitTest.RowIndex <> -1 Then
                dgvPreturi.CurrentCell = dgvPreturi.Rows(hitTest.RowIndex).Cells("Data")
                dgvPreturi.Rows(hitTest.RowIndex).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer is switched off first so it works as a one-shot and cannot tick again while
    ''' fillgridPreturi is running.
    ''' </summary>
    Private Sub timerFillGridPreturi_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFillGridPreturi.Tick
        timerFillGridPreturi.Enabled = False
        fillgridPreturi()
    End Sub
#End Region

    ''' <summary>
    ''' Expanding the panel raises CollapsedChanged, whose handler shows the panel and its splitter.
    ''' </summary>
    Public Sub tsbtnCauta_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ColapPanelCautare1.Collapsed = False
    End Sub

    Public Sub tsbtnAnuleazaCautarea_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ColapPanelCautare1.Collapsed = True
    End Sub

    Private Sub tsbtnCauta2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ColapPanelCautare1.Collapsed = False

    End Sub

    ''' <summary>
    ''' The key settings form opens as a modal dialog on its search keys page and is disposed by
    ''' Using once it closes.
    ''' </summary>
    Private Sub ColapPanelCautare1_DeschidereCheiCautareSolicitat() Handles ColapPanelCautare1.DeschidereCheiCautareSolicitat
        Using permisiuniBesic As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.CheiCautare, False)
            permisiuniBesic.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Key presses and system results from the search panel both lead to the same search in cauta.
    ''' </summary>
    Private Sub ColapPanelCautare1_Rezultat(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ColapPanelCautare1.RezultatKey

        cauta()
    End Sub

    Private Sub ColapPanelCautare1_RezultatSys(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColapPanelCautare1.RezultatSys
        cauta()

    End Sub

    ''' <summary>
    ''' The search starts from _obCautare.codNodStart when a search object exists and its start code
    ''' is set; otherwise it starts from the tree's current node.
    ''' </summary>
    Private Sub cauta()
        If IsNothing(_obCautare) = False AndAlso _obCautare.codNodStart <> Nothing Then
            cauta2(_obCautare.codNodStart)
        Else
            cauta2(treeResurse.GetCodNod)
        End If

    End Sub

    ''' <summary>
    ''' Panel visibility mirrors its collapsed state, and the splitter follows the panel, so a
    ''' hidden panel never leaves a splitter behind.
    ''' </summary>
    Private Sub ColapPanelCautare1_CollapsedChanged() Handles ColapPanelCautare1.CollapsedChanged
        ColapPanelCautare1.Visible = Not ColapPanelCautare1.Collapsed

        Splitter1.Visible = ColapPanelCautare1.Visible
    End Sub

#Region "context menu"
    ''' <summary>
    ''' Each menu passes its CancelEventArgs to a config method, which can set up the menu items or
    ''' cancel the opening.
    ''' </summary>
    Private Sub cmsTreeResurse_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTreeResurse.Opening
        configContextMenuTreeResurse(e)
    End Sub

    Private Sub cmsGridResurse_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGridResurse.Opening
        configContextMenuGridResurse(e)
    End Sub

    Private Sub cmsPreturiResurse_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsPreturiResurse.Opening
        configContextMenuGridPreturi(e)
    End Sub

#Region "Grid Resurse"
    Private Sub tsmiAdaugareGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareGridRes.Click
        adaugareResursa()
    End Sub

    Private Sub tsmiModificareGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareGridRes.Click
        modificareResursa()
    End Sub

    ''' <summary>
    ''' For offer nodes a price row is deleted on its own while the offer still has other prices;
    ''' the last remaining price deletes the whole resource through stergeResursa. Every other node
    ''' type goes straight to stergeResursa.
    ''' </summary>
    Private Sub tsmiStergereGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereGridRes.Click
        Dim tipNod As TipNodTree = treeResurse.GetTipNod
        Select Case tipNod
            Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, _
            TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaParteneri, _
            TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                Dim sqlUpdate, numeTabelaPret, coloanaPretMaterialUtilajReferinta, coloanaPretMaterialUtilajPret As String
                Dim dt As DataTable
                ' Material offers use the PretMaterialOferta table and the _tblMatOfertaCAEN
                ' cache; machine offers use PretUtilajOferta and _tblUtOfertaJudet.
                Select Case tipNod
                    Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, _
                    TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, TipNodTree.MatOfertaParteneri
                        numeTabelaPret = "PretMaterialOferta"
                        coloanaPretMaterialUtilajPret = "codMaterialOferta"
                        coloanaPretMaterialUtilajReferinta = "codPretMaterialOferta"
                        dt = _tblMatOfertaCAEN
                    Case TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, _
                    TipNodTree.UtOfertaParteneri
                        numeTabelaPret = "PretUtilajOferta"
                        coloanaPretMaterialUtilajPret = "codUtilajOferta"
                        coloanaPretMaterialUtilajReferinta = "codPretUtilajOferta"
                        dt = _tblUtOfertaJudet
                    Case Else
                        numeTabelaPret = String.Empty
                        coloanaPretMaterialUtilajPret = String.Empty
                        coloanaPretMaterialUtilajReferinta = String.Empty
                        dt = Nothing
                End Select

                ' Needs a current grid row bound to a DataRowView. The cached table is then
                ' filtered on the offer code; for example, if codMaterialOferta 7 has two rows,
                ' Select returns 2, which is more than 1, so only the selected price is deleted;
                ' with a single row the resource itself is deleted.
                Dim ofertaSelectata As DataRow = CType(CType(dgvResurse.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)

                'daca mai sunt alte preturi?
                If dt.Select(coloanaPretMaterialUtilajPret & " = " & ofertaSelectata(coloanaPretMaterialUtilajPret).ToString).Length > 1 Then

                    If MessageBox.Show("Stergeti pretul selectat?", "Stergere", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                        ' The database row is removed by its price key first, and Delete then
                        ' marks the cached DataRow, so the grid drops the row without a reload.
                        sqlUpdate = "DELETE FROM " & numeTabelaPret & " WHERE " & coloanaPretMaterialUtilajReferinta & " = " & ofertaSelectata(coloanaPretMaterialUtilajReferinta).ToString
                        utilDB.executeNonQuery(sqlUpdate)

                        ofertaSelectata.Delete()
                    End If
                Else
                    stergeResursa(tipNod)
                End If

            Case Else
                stergeResursa(tipNod)
        End Select
    End Sub
#End Region

#Region "Tree Resurse"
    Private Sub tsmiAdaugareTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareTree.Click
        adaugareInTree()
    End Sub

    Private Sub tsmiStergereTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereTree.Click
        stergereInTree()
    End Sub

    Private Sub tsmiModificareTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareTree.Click
        modificareInTree()
    End Sub


    ''' <summary>
    ''' The grid menu item and the tree menu item call the same method.
    ''' </summary>
    Private Sub tsmiAdaugareMaterialNouInListaGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareMaterialNouInListaGridRes.Click
        adaugareMaterialNouInLista()
    End Sub
    Private Sub tsmiAdaugareMaterialNouInListaTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareMaterialNouInListaTree.Click
        adaugareMaterialNouInLista()
    End Sub
    Private Sub tsmiConsultareOfertaGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultareOfertaGridRes.Click
        consultareOferta()
    End Sub

    Private Sub tsmiConsultareOfertaTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultareOfertaTree.Click
        consultareOferta()
    End Sub


#End Region

#Region "Grid preturi"
    Private Sub tsmiAdaugareUtilajGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareUtilajGridRes.Click
        adaugaUtilajLista()
    End Sub

    ''' <summary>
    ''' The price grid menu item and the resource grid menu item share this handler.
    ''' </summary>
    Private Sub tsmiAdaugareGridPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareGridPreturi.Click, tsmiAddPretGridRes.Click
        adaugarePret()
    End Sub

    Private Sub tsmiModificareGridPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificareGridPreturi.Click
        modificarePret()
    End Sub
    Private Sub tsmiStergereGridPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereGridPreturi.Click
        stergePret()
    End Sub

#End Region

    ''' <summary>
    ''' indexare grid resurse
    ''' </summary>
    Private Sub tsmiIndexarePreturiReferintaGridRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiReferintaGridRes.Click
        indexarePreturiReferinta(dgvResurse, "resursa_selectata")
    End Sub

    ''' <summary>
    ''' indexare grid preturi
    ''' </summary>
    Private Sub tsmiIndexarePreturiReferintaGridPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiReferintaGridPreturi.Click
        indexarePreturiReferinta(dgvPreturi, "pret_selectat")
    End Sub

    ''' <summary>
    ''' indexare arbore / indexeaza toate materialele cu acest cod
    ''' </summary>
    Private Sub tsmiIndexarePreturiReferintaTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiReferintaTree.Click
        ' Passing no grid and an empty label selects the tree-wide form of indexing.
        indexarePreturiReferinta(Nothing, String.Empty)
    End Sub

    ''' <summary>
    ''' Moves the selected materials into a group chosen by the user. Groups are listed as "group -
    ''' transport" with their codes, and each selected row gets its link row updated or inserted.
    ''' </summary>
    Private Sub tsmiReincadrareMateriale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReincadrareMateriale.Click
        Dim dtReincadrari As New DataTable
        Dim query As String = _
        "SELECT     DenumireGrupa + ' - ' + DenumireTransport AS Denumire, codGrupaMateriale" & vbCrLf & _
        "FROM         GrupeMateriale"
        utilDB.FillDataTable(query, dtReincadrari)
        Dim ob As New frmComboBox(dtReincadrari, "Denumire", "codGrupaMateriale", "Grupe de materiale", "Alegeti grupa din care vor face parte materialele selectate")
        If ob.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Optim.getLongValue turns the dialog's SelectedValue into the group code written to
            ' every selected material.
            Dim codGrupaMateriale As Int64 = Optim.getLongValue(ob.SelectedValue)
            Dim codMaterial As Int64

            For Each r As DataGridViewRow In randuriCuSelectie(dgvResurse)
                codMaterial = Optim.getLongValue(r.Cells("codMaterial").Value)

                query = _
                "UPDATE    Link_MaterialTehnologic_GrupeMateriale" & vbCrLf & _
                "SET              codGrupaMateriale = " & codGrupaMateriale & _
                vbCrLf & "WHERE     (codMaterial = " & codMaterial & ")"

                ' The UPDATE works as an upsert together with the INSERT: a result of 0 means the
                ' material had no link row yet. For example, material 15 with no link updates
                ' nothing, so the pair (15, chosen group) is inserted.
                If utilDB.executeNonQuery(query) = 0 Then
                    query = "" & _
                    "INSERT INTO Link_MaterialTehnologic_GrupeMateriale" & vbCrLf & _
                    "                      (codMaterial, codGrupaMateriale)" & vbCrLf & _
                    "VALUES     (" & codMaterial & "," & codGrupaMateriale & ")"
                    utilDB.executeNonQuery(query)
                End If
            Next

            ' The material cache is reloaded after all writes; fillGrid runs only when the grid
            ' has no rows after that reload.
            filltblMaterialeCAEN()

            If dgvResurse.Rows.Count = 0 Then
                fillGrid()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes the chosen date, with the time part removed, into the DataMax cell of every selected
    ''' row; this method sends no database command itself.
    ''' </summary>
    Private Sub tsmiSetareDataExpirareOferte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetareDataExpirareOferte.Click
        Dim frm As New frmDateTimePicker
        frm.Text = "Data expirare oferta"
        frm.lblExplicatii.Text = "Alegeti data la care expira ofertele selectate"
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each r As DataGridViewRow In utilControale.randuriCuSelectie(dgvResurse)
                r.Cells("DataMax").Value = frm.dtpData.Value.Date
            Next

        End If
    End Sub
    ''' <summary>
    ''' Three menu items, from the price grid and from the resource grid, share this handler.
    ''' </summary>
    Private Sub tsmiConsultaOfertaGridPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConsultaOfertaGridPreturi.Click, tsmiAddOfertaGridPret.Click, tsmiAddOfertaFavGridRes.Click
        consultareOfertaGridPreturi()
    End Sub

    Private Sub tsmiRaportGridPreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRaportGridPreturi.Click
        modificareRaportMaterialTehnologic_MaterialOferta()
    End Sub
#End Region

#Region "toolbar"

    ''' <summary>
    ''' Cut works only when the resource grid was the last focused control and has a current cell.
    ''' </summary>
    Private Sub tsbtnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCut.Click
        If ControlSelectat Is dgvResurse AndAlso IsNothing(dgvResurse.CurrentCell) = False Then
            tsmiCut_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Copy is sent to the tree or to the grid according to ControlSelectat, and only when the
    ''' matching menu item is enabled, so the toolbar follows the same rules as the context menus.
    ''' </summary>
    Private Sub tsbtnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCopy.Click
        If ControlSelectat Is treeResurse AndAlso tsmiCopyTree.Enabled = True Then
            tsmiCopyTree_Click(sender, e)
        ElseIf ControlSelectat Is dgvResurse AndAlso cmnCopy.Enabled = True Then
            cmnCopy_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Paste is offered only for the tree.
    ''' </summary>
    Private Sub tsbtnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPaste.Click
        If ControlSelectat Is treeResurse AndAlso tsmiPaste.Enabled = True Then
            tsmiPaste_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete looks at ActiveControl rather than ControlSelectat, and each branch also requires the
    ''' matching menu item to be enabled.
    ''' </summary>
    Private Sub tsbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDelete.Click
        If Me.ActiveControl Is treeResurse Then
            If tsmiStergereTree.Enabled Then
                tsmiStergereTree_Click(sender, e)
            End If
        ElseIf Me.ActiveControl Is dgvResurse Then
            If tsmiStergereGridRes.Enabled Then
                tsmiStergereGridRes_Click(sender, e)
            End If
        ElseIf Me.ActiveControl Is dgvPreturi Then
            If tsmiStergereGridPreturi.Enabled Then
                tsmiStergereGridPreturi_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expanding here raises BeforeExpand, so the children are loaded the same way as when
    ''' expanding by hand.
    ''' </summary>
    Private Sub tsbtnExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExpand.Click
        If IsNothing(treeResurse.SelectedNode) = False Then
            treeResurse.SelectedNode.Expand()
        End If
    End Sub
    Private Sub tsbtnCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCollapse.Click
        If IsNothing(treeResurse.SelectedNode) = False Then
            treeResurse.SelectedNode.Collapse()
        End If
    End Sub

#End Region


    Private Sub tsbtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnFind.Click
        ColapPanelCautare1.Collapsed = Not ColapPanelCautare1.Collapsed
    End Sub

    ''' <summary>
    ''' Rebuilds the form while keeping the user's place. The codes of the selected node and of each
    ''' ancestor are pushed on a stack, the tables are cleared and set up again, and the codes are
    ''' popped from the root downward to reselect each level. For example, selecting 105 under 10
    ''' under 1 pushes 105, 10, 1 and reselects 1, 10, 105.
    ''' </summary>
    Private Sub tsbtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnRefresh.Click
        Cursor = Cursors.WaitCursor

        Dim st As New Stack(Of Int64)
        Dim nod As GarneTo.DataSourceComponents.DataSourceTreeNode = treeResurse.SelectedDataSourceNode
        Do Until IsNothing(nod)
            st.Push(nod.codNod)
            nod = nod.Parent
        Loop

        golireTabeleGrid()
        mysetup()

        Do While st.Count > 0
            treeResurse.selectNod(st.Pop, True)
        Loop
        Cursor = Cursors.Default
    End Sub

    Private Sub tsbtnCancelFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCancelFind.Click
        ColapPanelCautare1.Collapsed = True
    End Sub

    ''' <summary>
    ''' Picks the dictionary type and resource code from the tree node type of the current grid row.
    ''' Node type 21 reads the Tip column of the ListaResurse row codListaResurseMaterialReal: 1
    ''' gives TermenBirouri, 3 gives TermenSantiere, and any other value leaves codEx empty. Node
    ''' types not listed also leave it empty.
    ''' </summary>
    Private Sub TermeniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgvResurse.CurrentRow Is Nothing Then Exit Sub

        Dim codEx As String = ""
        Dim ob As frmDictionare
        Dim tip As enum_TipResursaSelectat
        Select Case treeResurse.GetTipNod
            Case 31, 311
                codEx = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
                tip = enum_TipResursaSelectat.TermenBirouri
            Case 21
                Dim sql As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurseMaterialReal
                Dim CN As New SqlConnection(dataBaseConnectionString)
                Dim val As Int32 = executeScalar(sql, CN)
                If val = 1 Then
                    tip = enum_TipResursaSelectat.TermenBirouri
                    codEx = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
                ElseIf val = 3 Then
                    tip = enum_TipResursaSelectat.TermenSantiere
                    codEx = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
                End If

            Case 4, 41, 411 'tree
                tip = enum_TipResursaSelectat.TermenFurniz
                codEx = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
            Case 5 'tree
                tip = enum_TipResursaSelectat.TermenSantiere
                codEx = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
            Case 6
                tip = enum_TipResursaSelectat.TermenAfiliati
                codEx = dgvResurse.CurrentRow.Cells("codEx").Value.ToString
        End Select

        ' An empty code, whether from the cell or from an unmatched case, shows a message and
        ' opens nothing.
        If codEx = "" Then
            MessageBox.Show("Nu se poate consulta lista de termeni pentru o resursa care nu are cod!")
            Exit Sub
        End If

        ' The dictionary form comes from getInstance with the code and the type, then opens as a
        ' child of this form's MDI parent and is brought to the front.
        ob = frmDictionare.getInstance(codEx, tip)
        ob.MdiParent = Me.MdiParent
        ob.Show()
        ob.BringToFront()
    End Sub

    ''' <summary>
    ''' Tree version: only node type 21 does anything. It reads codEx of the current resource list,
    ''' where ISNULL turns a null into an empty code that triggers the message, and always uses
    ''' TermenLat.
    ''' </summary>
    Private Sub tsmiTermeniTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTermeniTree.Click
        Dim codEx As String = ""
        Dim ob As frmDictionare
        Dim tip As enum_TipResursaSelectat

        Select Case treeResurse.GetTipNod
            Case 21
                Dim sql As String = "SELECT ISNULL(codEx,'') FROM ListaResurse WHERE codListaResurse = " & codListaResurseMaterialReal
                Dim cn As New SqlConnection(dataBaseConnectionString)
                codEx = executeScalar(sql, cn).ToString
                tip = enum_TipResursaSelectat.TermenLat
                If codEx = "" Then
                    MessageBox.Show("Nu se poate consulta lista de termeni pentru o resursa care nu are cod!")
                    Exit Sub
                End If

                ob = frmDictionare.getInstance(codEx, tip)
                ob.MdiParent = Me.MdiParent
                ob.Show()
                ob.BringToFront()
        End Select
    End Sub

End Class
