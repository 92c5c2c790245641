' Handles the user actions of a reporting-folder window: selecting file types, reordering folder
' positions, adding page breaks and blank pages, checking tree nodes in bulk, printing, exporting
' and saving. Toggling a file in dgvFisiere marks matching rows of _dtRapoartePosibile under the
' selected tree nodes and then renumbers pages. The reordering commands write consecutive Pozitia
' values into _dtDosarRaportare by walking _dtTree depth first, using a counter that is passed
' ByRef across recursive calls. Bulk changes to tree checks run with _incarcatDinCod set and are
' followed by filterRes, and usually filterCheck. The save button's Enabled state is changed only
' through SalvareEnabled, which works with the EnabledChanged guard.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports ReportTools.frmReportSettings
Imports ReportTools.clsUrlDefaults
Imports GarneTo.Diagnoza

Partial Public Class frmDosarRaportare1
    Inherits System.Windows.Forms.Form

#Region "Grid Events"

    ''' <summary>
    ''' Flips the clicked file's Selectat flag, treating DBNull as unselected so the first click
    ''' sets it True. The new value is copied to every possible report of that file type under each
    ''' selected tree node whose level matches the row's NivelStructura.
    ''' </summary>
    Private Sub dgvFisiere_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFisiere.CellContentClick
        ' The flag is cleared while report rows change and set again just before the single
        ' explicit renumbering at the end of the handler.
        _renumerotarePagini = False

        Dim dr As DataRow = CType(dgvFisiere.Rows(e.RowIndex).DataBoundItem, DataRowView).Row()
        If IsDBNull(dr.Item("Selectat")) Then
            dr.Item("Selectat") = True
        Else
            dr.Item("Selectat") = Not CBool(dr.Item("Selectat"))
        End If

        Dim nivelStructuraVerificare As Long
        For Each dsnode As DataSourceTreeNode In getNoduriSelectate()
            nivelStructuraVerificare = dsnode.DataSource.Nivel

            'Aici lucreassza daca vreau sa tipaers la investitiu scoti toate obeictele atasate
            If dsnode.DataSource.Nivel > 100 AndAlso dsnode.DataSource.Nivel < 1000 Then
                nivelStructuraVerificare = 101
            Else
                nivelStructuraVerificare = dsnode.DataSource.Nivel
            End If

            ' Levels 101 to 999 are all compared as 101. For example, a selected node at level 150
            ' matches a file row whose NivelStructura is 101, while a node at level 1002 must
            ' match 1002 exactly.
            If Optim.getLongValue(dr.Item("NivelStructura")) = nivelStructuraVerificare Then
                ' The filter combines three values: the node's codNod as parent, the file code as
                ' ImageIndex, and the node's uncollapsed level as NivelParinte.
                For Each drf As DSDate.TreeViewSourceRow In _dtRapoartePosibile.Select("codParinte IN(" & dsnode.DataSource.codNod & ") AND ImageIndex=" & dr.Item("codFisier").ToString & " AND NivelParinte IN(" & dsnode.DataSource.Nivel & ")", "")
                    ' Every matching report takes the file's current Selectat value, so it is set,
                    ' not toggled, and repeated clicks stay consistent.
                    drf.Selected = CBool(dr.Item("Selectat"))
                Next
            End If
        Next

        ' Page renumbering runs once for the whole click, and then the grid position is restored.
        _renumerotarePagini = True
        renumerotarePagini()
        setPozitiegrid()
    End Sub


    Private Sub dgvFisiere_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvFisiere.MouseDown
        ' Right-button handling of the grid is passed to utilControale with the original sender
        ' and mouse arguments.
        If Not e Is Nothing Then
            utilControale.DataGridViewClicDreapta(sender, e)
        End If
    End Sub

#End Region

#Region "Modificare Pozitii"

    Private Sub tsmiMutarePozitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMutarePozitie.Click
        ' The selected positions arrive as a comma-separated string, and an empty result means no
        ' folder rows are selected.
        Dim pozitiiSelectate As String = getPozitiiSelectate()
        If Not String.IsNullOrEmpty(pozitiiSelectate) Then
            MutareDirecta(pozitiiSelectate)
        End If

        ' The context menu is closed whether or not a move took place.
        cmsDosarRaportare.Close()
    End Sub

    ''' <summary>
    ''' The first selected position is taken as the current position of the block, and the move is
    ''' carried out as single-step MutarePozitie calls.
    ''' </summary>
    Private Sub MutareDirecta(ByVal pozitiiSelectate As String)
        Dim randuriSelectate() As String = pozitiiSelectate.Split(CType(",", Char))

        Dim pozitieCurenta As Long = Optim.getLongValue(randuriSelectate(0))
        Dim pozitieNoua As Long = 0
        ' The upper limit keeps the selected block inside the folder. For example, with a highest
        ' Pozitia of 20 and three selected rows, the limit is 20 - 3 + 1 = 18.
        Dim maxPozitiaDisponibila As Long = Optim.getLongValue(_dtDosarRaportare.Compute("MAX(" & _dtDosarRaportare.PozitiaColumn.ColumnName & ")", "")) - randuriSelectate.Length + 1
        Dim frmMutarePozitii As New DialogGeneral(enum_tipuriDialog.txtBox, maxPozitiaDisponibila)

        frmMutarePozitii.txtModificare.Text = pozitieCurenta.ToString

        ' Any dialog result other than Cancel is treated as acceptance of the typed value.
        If frmMutarePozitii.ShowDialog(Me) <> System.Windows.Forms.DialogResult.Cancel Then
            pozitieNoua = Optim.getLongValue(frmMutarePozitii.ValoareNoua)

            If pozitieNoua <> pozitieCurenta Then
                ' The sign of the difference chooses the direction. For example, moving from 2 to
                ' 5 gives +3, which means three steps down; moving from 5 to 2 gives -3, which
                ' means three steps up.
                Dim difPozitii As Long = pozitieNoua - pozitieCurenta

                If difPozitii > 0 Then
                    For i As Long = 1 To difPozitii
                        MutarePozitie(enum_MutarePozitie.MutarePozitieJos)
                    Next
                Else
                    For i As Long = 1 To -difPozitii
                        MutarePozitie(enum_MutarePozitie.MutarePozitieSus)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renumbers every folder row from 1 in tree order. The table of contents, page break and blank
    ''' page rows are then placed after all reports.
    ''' </summary>
    Private Sub tsmiPozitieStructura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPozitieStructura.Click
        Dim i As Integer = 1
        startAddRapoartele(i)
        setPozitieRapoarteSpeciale(i)
    End Sub

    ''' <summary>
    ''' Files are visited in their grid Pozitie order, and the whole tree is walked once per file.
    ''' As a result, all reports of the first file type get the lowest positions, then those of the
    ''' next type, and so on.
    ''' </summary>
    Private Sub tsmiPozitieTipRapoarte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPozitieTipRapoarte.Click
        Dim i As Integer = 1

        Dim dr As DataRow
        For Each dr In _dtFisiere.Select("", "Pozitie")
            ' The counter is ByRef, so numbering continues across files instead of restarting at
            ' 1.
            startAddRapoartele(i, Optim.getLongValue(dr.Item("codFisier")))
        Next

        setPozitieRapoarteSpeciale(i)
    End Sub

    ''' <summary>
    ''' Long.MinValue means "no file filter". The walk starts from the top-level nodes, whose
    ''' codParinte equals the tree's codParinteTop.
    ''' </summary>
    Private Sub startAddRapoartele(ByRef i As Integer, Optional ByVal codFisier As Long = Long.MinValue)
        Dim drParinte As DSDate.TreeViewSourceRow
        For Each drParinte In _dtTree.Select(_dtTree.codParinteColumn.ColumnName & " = " & CType(trvInvestitii, dataSourceTreeView).codParinteTop)
            addRapoartele(drParinte, i, codFisier)
        Next
    End Sub

    ''' <summary>
    ''' Pre-order recursion: a node's own reports are numbered before any of its children, and
    ''' children are visited sorted by Nivel and then Pozitie.
    ''' </summary>
    Private Sub addRapoartele(ByVal drParinte As DSDate.TreeViewSourceRow, ByRef i As Integer, ByVal codFisier As Long)
        Dim filtruRapoarte As String = _dtRapoartePosibile.codParinteColumn.ColumnName & " = " & drParinte.codNod
        If codFisier <> Long.MinValue Then
            filtruRapoarte &= " AND " & _dtRapoartePosibile.ImageIndexColumn.ColumnName & " = " & codFisier
        End If

        Dim drCurent As DSDate.TreeViewSourceRow
        ' The reports of one node are ordered by NivelParinte and then by their Pozitie in the
        ' possible-reports table.
        For Each drCurent In _dtRapoartePosibile.Select(filtruRapoarte, "NivelParinte, " & _dtRapoartePosibile.PozitieColumn.ColumnName)
            Dim drDosarRap As dsDosarRaportare.dtDosarRaportareRow
            ' Each folder row that has the report's structure code and file code takes the next
            ' counter value. Folder rows with no matching possible report keep their previous
            ' Pozitia.
            For Each drDosarRap In _dtDosarRaportare.Select(_dtDosarRaportare.codStructuraColumn.ColumnName & " = " & drCurent.codParinte _
                                                            & " AND " & _dtDosarRaportare.codFisierColumn.ColumnName & " = " & drCurent.ImageIndex)
                drDosarRap.Pozitia = i
                i += 1
            Next
        Next

        Dim drFiu As DSDate.TreeViewSourceRow
        For Each drFiu In _dtTree.Select(_dtTree.codParinteColumn.ColumnName & " = " & drParinte.codNod, _dtTree.NivelColumn.ColumnName & ", " & _dtTree.PozitieColumn.ColumnName)
            addRapoartele(drFiu, i, codFisier)
        Next
    End Sub

    ''' <summary>
    ''' The special rows are picked by their file code and keep their existing relative order,
    ''' because they are sorted by the current Pozitia before being renumbered from the counter.
    ''' </summary>
    Private Sub setPozitieRapoarteSpeciale(ByRef i As Integer)
        Dim dr As dsDosarRaportare.dtDosarRaportareRow
        For Each dr In _dtDosarRaportare.Select(_dtDosarRaportare.codFisierColumn.ColumnName & " IN (" & enum_SimbolFisier.Cuprins & ", " & enum_SimbolFisier.SaltInPagina & ", " & enum_SimbolFisier.PaginaAlba & ")", _dtDosarRaportare.PozitiaColumn.ColumnName)
            dr.Pozitia = i
            i += 1
        Next
    End Sub

#End Region

#Region "Tiparire"
    Private Sub tsmiTipareste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTipareste.Click
        Dim dgvRow As DataGridViewRow
        ' Sets the print flag of each selected folder grid row to the menu item's Checked state.
        For Each dgvRow In utilControale.randuriCuSelectie(dgvDosarRaportare)
            dgvRow.Cells(dgvtbc_Tipareste.Name).Value = tsmiTipareste.Checked
        Next
    End Sub

#End Region

#Region "Butoane Meniu Rapid"

    Private Sub tsb___Cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cut.Click

    End Sub

    Private Sub tsb___Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Copy.Click

    End Sub

    Private Sub tsb___Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Paste.Click

    End Sub

    Private Sub tsb___Stergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Stergere.Click

    End Sub

    Private Sub tsb___MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveUp.Click
        MutarePozitie(enum_MutarePozitie.MutarePozitieSus)
    End Sub

    Private Sub tsb___MoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveDown.Click
        MutarePozitie(enum_MutarePozitie.MutarePozitieJos)
    End Sub

    Private Sub tsb___Expand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Expand.Click
        ' Expands only the branch under the selected node.
        If trvInvestitii.SelectedNode IsNot Nothing Then trvInvestitii.SelectedNode.ExpandAll()

    End Sub

    Private Sub tsb___Colapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Colapse.Click
        ' Collapses the whole tree, not just one branch, and then selects the first root node.
        ' Nothing happens when no node is selected.
        If trvInvestitii.SelectedNode IsNot Nothing Then
            trvInvestitii.CollapseAll()
            trvInvestitii.SelectedNode = trvInvestitii.Nodes(0)
        End If

    End Sub

    Private Sub tsb___Cautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare.Click

    End Sub


    Private Sub tsbtnArataAscundeTree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnArataAscundeTree.CheckedChanged
        ' The tree panel and its splitter are shown and hidden together.
        panTree.Visible = tsbtnArataAscundeTree.Checked
        Splitter1.Visible = tsbtnArataAscundeTree.Checked
    End Sub

    ''' <summary>
    ''' Builds one option row per distinct tree level and shows them in the selection-options
    ''' dialog. On OK, the tree's Checked flags are applied per level.
    ''' </summary>
    Private Sub tsbtnOptiuniSelectieTree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnOptiuniSelectieTree.Click
        Dim dsOptiuniSelectie As New dsOptiuniRaportare.OptiuniSelectieDosarRaportareDataTable
        For Each dr As DSDate.TreeViewSourceRow In _dtTree
            If dsOptiuniSelectie.FindByNivel(dr.Nivel) Is Nothing Then
                ' A new level starts unchecked, with the date range inverted (MaxValue as start,
                ' MinValue as end), so the first date seen replaces both ends.
                dsOptiuniSelectie.AddOptiuniSelectieDosarRaportareRow(dr.Nivel, False, Date.MaxValue, Date.MinValue)
                dsOptiuniSelectie.AcceptChanges()
            End If

            ' Levels 1002 and 1009 widen their date range with the node's own Data. The grouped
            ' 12xx, 13xx and 145x levels use their parent node's Data instead.
            Select Case dr.Nivel
                Case 1002, 1009
                    Dim drOptiuni As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow = dsOptiuniSelectie.FindByNivel(dr.Nivel)

                    If drOptiuni.DataInceput > dr.Data Then drOptiuni.DataInceput = dr.Data
                    If drOptiuni.DataSfarsit < dr.Data Then drOptiuni.DataSfarsit = dr.Data
                Case 1203, 1202, 1201, 1205, 1204, _
                     1303, 1302, 1301, 1305, 1304, _
                     1451, 1452, 1453, 1454, 1455
                    Dim drOptiuni As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow = dsOptiuniSelectie.FindByNivel(dr.Nivel)
                    Dim drparinte As DSDate.TreeViewSourceRow = _dtTree.FindBycodNod(dr.codParinte)
                    If drOptiuni.DataInceput > drparinte.Data Then drOptiuni.DataInceput = drparinte.Data
                    If drOptiuni.DataSfarsit < drparinte.Data Then drOptiuni.DataSfarsit = drparinte.Data
            End Select
        Next

        Dim frmOptiuniSelectieTree As New frmOptiuniSelectieTreeDosarRap(dsOptiuniSelectie)

        ' The two group boxes are hidden for the proposal and initial-data window types and shown
        ' for Executie. For any other window type, the dialog keeps its own defaults.
        If _tipFereastra = GarneTo.Utilitare.enum_TipFereastraInvestitii.Propunere OrElse _
            _tipFereastra = GarneTo.Utilitare.enum_TipFereastraInvestitii.DateInitIntroducere OrElse _
            _tipFereastra = GarneTo.Utilitare.enum_TipFereastraInvestitii.DateInitModificare Then
            frmOptiuniSelectieTree.GroupBox4.Visible = False
            frmOptiuniSelectieTree.GroupBox4.Enabled = False
            frmOptiuniSelectieTree.GroupBox7.Visible = False
            frmOptiuniSelectieTree.GroupBox7.Enabled = False
        ElseIf _tipFereastra = GarneTo.Utilitare.enum_TipFereastraInvestitii.Executie Then
            frmOptiuniSelectieTree.GroupBox4.Visible = True
            frmOptiuniSelectieTree.GroupBox4.Enabled = True
            frmOptiuniSelectieTree.GroupBox7.Visible = True
            frmOptiuniSelectieTree.GroupBox7.Enabled = True
        End If

        Dim dr1 As DSDate.TreeViewSourceRow

        If frmOptiuniSelectieTree.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The selected node is cleared and _incarcatDinCod stays set while every node's
            ' Checked flag is rewritten. The filters run only after the flag is reset.
            _incarcatDinCod = True
            trvInvestitii.SelectedNode = Nothing
            For Each dr1 In _dtTree
                Select Case dr1.Nivel
                    Case 1002, 1203, 1202, 1201, 1205, 1204, _
                         1009, 1303, 1302, 1301, 1305, 1304, _
                         1451, 1452, 1453, 1454, 1455

                        Dim drOptiuni As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow = dsOptiuniSelectie.FindByNivel(dr1.Nivel)

                        ' For the dated levels, each node's own Data is compared with its level's
                        ' range using the date part only. A node outside the range is unchecked
                        ' even if its level is checked.
                        If dr1.Data.Date() >= drOptiuni.DataInceput.Date AndAlso dr1.Data.Date() <= drOptiuni.DataSfarsit.Date Then
                            dr1.Checked = dsOptiuniSelectie.FindByNivel(dr1.Nivel).Checked
                        Else
                            dr1.Checked = False
                        End If
                    Case Else
                        dr1.Checked = dsOptiuniSelectie.FindByNivel(dr1.Nivel).Checked
                End Select
            Next
            _incarcatDinCod = False

            filterRes()
            filterCheck()
        End If
    End Sub

    Private Sub tsbtnDeselAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnDeselAll.Click
        ' Only rows that are currently checked are touched, under _incarcatDinCod. Afterwards only
        ' filterRes runs, not filterCheck.
        _incarcatDinCod = True

        Dim dr As DSDate.TreeViewSourceRow
        For Each dr In _dtTree.Select("Checked=True")
            dr.Checked = False
        Next
        _incarcatDinCod = False

        filterRes()
    End Sub

    Private Sub tsbtnSelInv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnSelInv.Click
        ' The button flips its own Checked state before SelectareItemsTree and filterRes run. The
        ' same pattern is used by the three handlers that follow.
        tsbtnSelInv.Checked = Not tsbtnSelInv.Checked
        SelectareItemsTree()
        filterRes()
    End Sub

    Private Sub tsbtnSelOb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnSelOb.Click
        tsbtnSelOb.Checked = Not tsbtnSelOb.Checked
        SelectareItemsTree()
        filterRes()
    End Sub

    Private Sub tsbtnSelDev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnSelDev.Click
        tsbtnSelDev.Checked = Not tsbtnSelDev.Checked
        SelectareItemsTree()
        filterRes()
    End Sub

    Private Sub tsbtnSelRapPart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnSelRapPart.Click
        tsbtnSelRapPart.Checked = Not tsbtnSelRapPart.Checked
        SelectareItemsTree()
        filterRes()
    End Sub

    ''' <summary>
    ''' Appends a page break after the last position, using the page count entered in the
    ''' msgSaltPagina dialog. Nothing is added if the dialog is not confirmed with OK.
    ''' </summary>
    Private Sub tsbAdaugareSaltPaginaUltimaPozitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdaugareSaltPaginaUltimaPozitie.Click
        Dim msgSapusPagina As New msgSaltPagina
        If msgSapusPagina.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim maxPozitie As Long = 0
            Dim drDosarRap As dsDosarRaportare.dtDosarRaportareRow
            ' The highest Pozitia is found among rows at position 0 or above; with no such rows it
            ' stays 0. For example, a highest position of 12 gives the new row position 13, and an
            ' empty folder gives 1.
            For Each drDosarRap In _dtDosarRaportare.Select("Pozitia >= " & maxPozitie, "Pozitia DESC")
                If drDosarRap.Pozitia > maxPozitie Then maxPozitie = drDosarRap.Pozitia
            Next

            maxPozitie += 1

            ' The row uses file code 6001 and the current structure code, with the dialog's
            ' numarPagini passed as text.
            _dtDosarRaportare.AdddtDosarRaportareRow(_codStructuraInvestitie, 6001, "Salt in pagina", "Salt in pagina", True, True, maxPozitie, "0", msgSapusPagina.numarPagini.ToString, 0, 0, "", "", 0, "", "")

            SalvareEnabled = True
            ' Adding the row enables saving and renumbers pages so that later start pages shift.
            renumerotarePagini()
        End If
    End Sub

    ''' <summary>
    ''' Appends a single blank page (file code 7001, page count "1") after the highest position,
    ''' found the same way as for page breaks.
    ''' </summary>
    Private Sub tsbAdaugarePaginaAlbaUltimaPoz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdaugarePaginaAlbaUltimaPoz.Click

        Dim maxPozitie As Long = 0
        Dim drDosarRap As dsDosarRaportare.dtDosarRaportareRow
        For Each drDosarRap In _dtDosarRaportare.Select("Pozitia >= " & maxPozitie, "Pozitia DESC")
            If drDosarRap.Pozitia > maxPozitie Then maxPozitie = drDosarRap.Pozitia
        Next

        maxPozitie += 1

        _dtDosarRaportare.AdddtDosarRaportareRow(_codStructuraInvestitie, 7001, "Pagina alba", "Pagina alba", True, True, maxPozitie, "0", "1", 0, 0, "", "", 0, "", "")

        SalvareEnabled = True
        renumerotarePagini()
    End Sub

#End Region

#Region "Butoane DosarRaportare"

    Private Sub btnOptiuniRaportare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptiuniRaportare.Click
        ' A structure code of 0 means there is no investment to configure.
        If _codStructuraInvestitie = 0 Then Exit Sub

        ' Opens the configuration window on its reporting-options tab as an MDI child of the same
        ' parent, and restores it if it is minimized.
        Dim frmConfigurare As frmConfigurareInvestitie2 = frmConfigurareInvestitie2.getInstance(_codStructuraInvestitie, _codStructuraInvestitie, _tipFereastra, frmConfigurareInvestitie2.tabPageInitial.OptiuniRaportare)
        frmConfigurare.MdiParent = Me.MdiParent
        frmConfigurare.Show()
        frmConfigurare.BringToFront()

        If frmConfigurare.WindowState = FormWindowState.Minimized Then frmConfigurare.WindowState = FormWindowState.Normal
    End Sub
    Private Sub btnTipareste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipareste.Click
        ' An empty folder has nothing to print, and its start page is read from the first row.
        If dgvDosarRaportare.RowCount = 0 Then Exit Sub
        Dim pdPrint As New System.Windows.Forms.PrintDialog()
        Dim printSetupResult As DialogResult


        pdPrint.AllowPrintToFile = False
        pdPrint.AllowSelection = False
        ' Printing to file and printing a selection are disabled, and the dialog starts from a new
        ' PrinterSettings object.
        pdPrint.PrinterSettings = New System.Drawing.Printing.PrinterSettings()

        printSetupResult = pdPrint.ShowDialog()

        If printSetupResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

        startProgress("Tiparire Rapoarte", _
                      "       Procesul de tiparire al rapoartelor selectate este in curs. Va rugam asteptati.")

        Dim calculAutomatPagini As Boolean = True

        ' Asks about automatic page counting when any row has an empty NrPaginiRaport, or when no
        ' row has a value other than '0'.
        If _dtDosarRaportare.Select("NrPaginiRaport = ''").Length > 0 OrElse _
           _dtDosarRaportare.Select("NrPaginiRaport <>'0'").Length = 0 Then
            If MessageBox.Show("Rapoartele din dosarul de raportare nu au numarul de pagini calculate. " & _
                               "Doriti ca in timpul procesului de printare sa se faca si calculul automat de pagini?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                calculAutomatPagini = False
            End If
        End If
        ' The worker receives the print action, the chosen print dialog, the demo flag and the
        ' page-count choice. The start page and total page count are set on the object before
        ' RunWorkerAsync.
        objDeschrap = New clsOpenRapoarteDosarRaportare(enum_actiuneDosarRaportare_TipRaportare.Tiparire, pdPrint, _demo, calculAutomatPagini, False)
        ' The start page comes from the first row; the check above leaves at least one row.
        objDeschrap.paginaStartCurenta = Optim.getLongValue(dgvDosarRaportare.Rows(0).Cells(dgvtbc_PaginaStart.Name).Value)
        objDeschrap.nrPaginiTotale = getNumarPaginiTotale()
        bgwDosarRaportare.RunWorkerAsync(objDeschrap)

        ' The UI thread blocks for two seconds after the worker starts, and then the cursor is
        ' reset to the default.
        System.Threading.Thread.Sleep(2000)


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' An empty folder has nothing to export, and its start page is read from the first row.
        If dgvDosarRaportare.RowCount = 0 Then Exit Sub
        Dim frmEx As New frmExportRaport

        If frmEx.ShowDialog() = Windows.Forms.DialogResult.OK Then
            startProgress("Export Rapoarte", _
                          "       Procesul de export al rapoartelor selectate este in curs. Va rugam asteptati.")

            Dim calculAutomatPagini As Boolean = True

            ' Unlike printing, the question here is asked only when no row has a non-empty page
            ' count, or when no row has a value other than '0'.
            If _dtDosarRaportare.Select("NrPaginiRaport <>''").Length = 0 OrElse _
               _dtDosarRaportare.Select("NrPaginiRaport <>'0'").Length = 0 Then
                If MessageBox.Show("Rapoartele din dosarul de raportare nu au numarul de pagini calculate. " & _
                                   "Doriti ca in timpul procesului de export sa se faca si calculul automat de pagini?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    calculAutomatPagini = False
                End If

            End If

            ' Export hands the export dialog itself to the worker object instead of a print
            ' dialog. The rest of the setup matches printing.
            objDeschrap = New clsOpenRapoarteDosarRaportare(enum_actiuneDosarRaportare_TipRaportare.Export, frmEx, _demo, calculAutomatPagini, False)
            objDeschrap.paginaStartCurenta = Optim.getLongValue(dgvDosarRaportare.Rows(0).Cells(dgvtbc_PaginaStart.Name).Value)
            objDeschrap.nrPaginiTotale = getNumarPaginiTotale()
            bgwDosarRaportare.RunWorkerAsync(objDeschrap)

            System.Threading.Thread.Sleep(2000)


            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Reading the property returns the button's real Enabled state.
    ''' </summary>
    Private Property SalvareEnabled() As Boolean
        Get
            Return btnSalvare.Enabled
        End Get
        Set(ByVal value As Boolean)

            _permitSchimbareEnabled = True
            ' Both statements after Then are conditional. Disabling always applies, enabling
            ' applies only when _doarInCitire is False, and _salvareEnabledSetat records the value
            ' that was actually applied.
            If value = False OrElse _doarInCitire = False Then btnSalvare.Enabled = value : _salvareEnabledSetat = value

            ' _permitSchimbareEnabled is raised only for the duration of this setter, so the
            ' EnabledChanged handler does not report the change.
            _permitSchimbareEnabled = False
        End Set
    End Property

    Private Sub btnSalvare_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvare.EnabledChanged
        ' Any Enabled change made outside SalvareEnabled shows this error; a change that comes from
        ' the window's Enabled (Mono's dialogs) leaves the button's own state.
        If _permitSchimbareEnabled = False AndAlso btnSalvare.Owner.Enabled AndAlso btnSalvare.Enabled <> _salvareEnabledSetat Then
            MessageBox.Show("Schimbarea proprietatii Enabled se poate face numai prin proprietatea speciala", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvare.Click
        SalveazaDosar()
        ' The button is disabled only after SalveazaDosar returns.
        SalvareEnabled = False
    End Sub

    ''' <summary>
    ''' Creates a new folder record named "Dosar Raportare" and moves the current rows to it in
    ''' memory, then saves and reloads the window.
    ''' </summary>
    Private Sub btnSalvareCa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvareCa.Click
        Dim numeDosrar As String = "Dosar Raportare"
        Dim connectionDB As New SqlConnection(utilDB.dataBaseConnectionString)
        connectionDB.Open()

        Dim SqlTransaction1 As SqlTransaction = connectionDB.BeginTransaction()
        Try
            Dim codDosarRaportareNou As Long = UtilInv.addDosarRaportareNou(_codStructuraInvestitie,
                                                                               numeDosrar, connectionDB,
                                                                               SqlTransaction1, _nivel, True, 0)
            ' The insert is committed before the rows are re-pointed. A result of -1 means no new
            ' folder was created, and in that case nothing else changes.
            SqlTransaction1.Commit()

            If codDosarRaportareNou <> -1 Then
                ' Only rows that belong to the current folder code take the new code.
                ' _codDosarRaportare is updated afterwards, so SalveazaDosar and MySetup work with
                ' the new folder.
                For Each drDosarRap As dsDosarRaportare.dtDosarRaportareRow In _dtDosarRaportare.Select("codDosarRaportare = " & _codDosarRaportare)
                    drDosarRap("codDosarRaportare") = codDosarRaportareNou
                Next
                _codDosarRaportare = codDosarRaportareNou

                SalveazaDosar()
                MySetup()
            End If

        Finally

            Try
                ' Rollback runs on every path. After a successful Commit it throws, and the empty
                ' Catch discards that exception; if an exception skipped Commit, the insert is
                ' undone here.
                SqlTransaction1.Rollback()
            Catch
            End Try

            ' The connection is closed whether or not creating the folder succeeded.
            connectionDB.Close()
        End Try
    End Sub

    Private Sub btnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIesire.Click
        Close()
    End Sub


#End Region

#Region "Tree Select Items"
    ''' <summary>
    ''' Checks every node at the investment level under _incarcatDinCod. The flag stays set through
    ''' both filters, and the frmCronometru calls record the time of each stage.
    ''' </summary>
    Private Sub tsbTreeSelectInvestitie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbTreeSelectInvestitie.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        For Each dr As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel=" & enum_NivelStructuri.Investitie)
            dr.Checked = True
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")

        filterRes()
        filterCheck()

        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Investitii")
        _incarcatDinCod = False
    End Sub

    Private Sub tsbTreeSelectObiecte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbTreeSelectObiecte.Click
        _incarcatDinCod = True
        frmWinDocBase.frmCronometru_startCronometrare()
        ' The bounds are exclusive: nodes at the investment level and at StructuraMax are not
        ' checked, only the levels between them.
        For Each dr As DSDate.TreeViewSourceRow In _dtTree.Select("Nivel>" & enum_NivelStructuri.Investitie & " AND Nivel<" & enum_NivelStructuri.StructuraMax)
            dr.Checked = True
        Next
        frmWinDocBase.frmCronometru_timpIntermediar("Gata for cici")

        filterRes()
        filterCheck()

        frmWinDocBase.frmCronometru_timpIntermediar("Gata filtrele")
        frmWinDocBase.frmCronometru_stopCronometrare("Select Obiecte")
        _incarcatDinCod = False
    End Sub
#End Region


End Class
