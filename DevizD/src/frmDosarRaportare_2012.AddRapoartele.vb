' Handles the report-folder form's grid, toolbar and menu events. Ticking a file type in
' dgvFisiere marks the matching possible reports for the checked tree nodes. Several commands
' renumber the folder's Pozitia values, either by stepping the selection with MutarePozitie or by
' walking the structure tree depth-first and then appending the special rows. Tree checks are set
' in bulk from per-level options, and new page-break or blank-page rows go after the highest
' position. Printing and export hand a clsOpenRapoarteDosarRaportare object to bgwDosarRaportare,
' column widths are kept in registry values, and the Save button's Enabled state changes only
' through SalvareEnabled.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Imports CrystalDecisions.CrystalReports.Engine
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports Microsoft.Office.Interop.Word 'from microsoft word 
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare.Optim
Imports System.Threading
Imports CarlosAg.ExcelXmlWriter


Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles a file type's Selectat flag and copies the new value onto every possible-report row
    ''' of that type under each checked tree node whose level matches the file's NivelStructura.
    ''' _renumerotarePagini is off while the rows change and back on before renumerotarePagini runs
    ''' once at the end.
    ''' </summary>
    Private Sub dgvFisiere_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFisiere.CellContentClick
        Me._renumerotarePagini = False
        Dim drSelectat As DataRow = CType(CType(dgvFisiere.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, DataRow)

        ' A DBNull flag counts as unselected, so the first click on a fresh row always sets it to
        ' True.
        If IsDBNull(drSelectat("Selectat")) Then
            drSelectat("Selectat") = True
        Else
            drSelectat("Selectat") = Not CBool(drSelectat("Selectat"))
        End If

        Dim drItemsCheckedTree As DSDate.TreeViewSourceRow
        For Each nodCurent As DataSourceTreeNode In getNoduriSelectate()
            Dim nivelInvestitie As Long = nodCurent.DataSource.Nivel
            ' Levels strictly between 100 and 1000 are all compared as 101, so a node at level 250
            ' matches a file with NivelStructura 101. Levels 100, 1000 and above are compared as
            ' they are, for example 1002.
            If nodCurent.DataSource.Nivel > 100 AndAlso nodCurent.DataSource.Nivel < 1000 Then
                nivelInvestitie = 101
            Else
                nivelInvestitie = nodCurent.DataSource.Nivel
            End If
            If getLongValue(drSelectat("NivelStructura")) = nivelInvestitie Then
                ' The filter uses the node's real level in NivelParinte, not the collapsed 101.
                ' The node code, file code and level are concatenated straight into the DataTable
                ' filter expression.
                For Each drItemsCheckedTree In Me._dtRapoartePosibile.Select("codParinte IN(" & nodCurent.DataSource.codNod & ") AND ImageIndex=" & drSelectat("codFisier").ToString & " AND NivelParinte IN(" & nodCurent.DataSource.Nivel & ")", "")
                    drItemsCheckedTree.Selected = CBool(drSelectat("Selectat"))
                Next
            End If
        Next
        Me._renumerotarePagini = True
        renumerotarePagini()

        setPozitiegrid()
    End Sub

    Private Sub dgvFisiere_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvFisiere.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    ''' <summary>
    ''' getPozitiiSelectate gives a comma-separated list. When it is empty nothing moves, but the
    ''' context menu is closed in both cases.
    ''' </summary>
    Private Sub tsmiMutarePozitie_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiMutarePozitie.Click
        Dim pozitiiSelectate As String = getPozitiiSelectate()

        If Not String.IsNullOrEmpty(pozitiiSelectate) Then
            MutareDirecta(pozitiiSelectate)
        End If

        Me.cmsDosarRaportare.Close()
    End Sub

    ''' <summary>
    ''' Only the first listed position is used as the starting point. The move is done as repeated
    ''' one-step calls to MutarePozitie rather than by writing Pozitia directly.
    ''' </summary>
    Private Sub MutareDirecta(ByVal pozitiiSelectate As String)
        Dim poz As Long = 0
        Dim pozitiiAles() As String = pozitiiSelectate.Split(","c)

        Dim pozIn As Long = getLongValue(pozitiiAles(0))
        ' The highest allowed target leaves room for the whole selected block: with a maximum
        ' Pozitia of 10 and 3 selected rows, valMax is 10 - 3 + 1 = 8.
        Dim valMax As Long = getLongValue(Me._dtDosarRaportare.Compute("MAX(" & Me._dtDosarRaportare.PozitiaColumn.ColumnName & ")", String.Empty)) - pozitiiAles.Length + 1

        Dim frmDiag As New DialogGeneral(enum_tipuriDialog.MutarePozitie, valMax)
        frmDiag.txtModificare.Text = pozIn.ToString

        If frmDiag.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            poz = getLongValue(frmDiag.ValoareNoua)

            ' Cancel, or a target equal to the start, makes no call. Otherwise, for example, a
            ' start of 3 and a target of 6 gives dif = 3, so three Jos steps; a target of 1 gives
            ' two Sus steps.
            If poz <> pozIn Then
                Dim dif As Long = poz - pozIn

                If dif > 0 Then
                    For i As Long = 1 To dif
                        Me.MutarePozitie(enum_MutarePozitie.Jos)
                    Next
                Else
                    For i As Long = 1 To -dif
                        Me.MutarePozitie(enum_MutarePozitie.Sus)
                    Next

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Numbers every folder row reached through the structure tree from 1 upward. The same counter,
    ''' passed ByRef, then continues through the special rows so they come last.
    ''' </summary>
    Private Sub tsmiPozitieStructura_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPozitieStructura.Click
        Dim i As Int32 = 1
        startAddRapoartele(i)
        setPozitieRapoarteSpeciale(i)
    End Sub

    ''' <summary>
    ''' Runs the whole tree walk once per file type, taken in the Pozitie order of _dtFisiere. The
    ''' folder ends up grouped by report type first and by structure inside each type, with the
    ''' special rows numbered after all of them.
    ''' </summary>
    Private Sub tsmiPozitieTipRapoarte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPozitieTipRapoarte.Click
        Dim i As Int32 = 1
        For Each dr As DataRow In Me._dtFisiere.Select("", "Pozitie")
            startAddRapoartele(i, getLongValue(dr("codFisier")))
        Next
        setPozitieRapoarteSpeciale(i)
    End Sub

    ''' <summary>
    ''' Long.MinValue is the sentinel for "no file-type filter". The walk starts from the tree rows
    ''' whose parent is the tree control's codParinteTop.
    ''' </summary>
    Private Sub startAddRapoartele(ByRef i As Int32, Optional ByVal codFisier As Long = Long.MinValue)
        Dim drTree As DSDate.TreeViewSourceRow

        For Each drTree In Me._dtTree.Select(Me._dtTree.codParinteColumn.ColumnName & " = " & Me.trvInvestitii.codParinteTop)
            addRapoartele(drTree, i, codFisier)
        Next

    End Sub

    ''' <summary>
    ''' Depth-first numbering: first the reports attached directly to this node, ordered by
    ''' NivelParinte then Pozitie, then each child node recursively, ordered by Nivel then Pozitie.
    ''' Only folder rows matched by codStructura and codFisier receive a new number; the counter
    ''' advances once per matched row.
    ''' </summary>
    Private Sub addRapoartele(ByVal drParinte As DSDate.TreeViewSourceRow, ByRef i As Int32, ByVal codFisier As Long)
        Dim filterString As String = Me._dtRapoartePosibile.codParinteColumn.ColumnName & " = " & drParinte.codNod

        If codFisier <> Long.MinValue Then
            filterString &= " AND " & Me._dtRapoartePosibile.ImageIndexColumn.ColumnName & " = " & codFisier
        End If

        Dim drRapPoss As DSDate.TreeViewSourceRow
        Dim dRowRapoarte As dsDosarRaportare.dtDosarRaportareRow

        For Each drRapPoss In Me._dtRapoartePosibile.Select(filterString, "NivelParinte, " & Me._dtRapoartePosibile.PozitieColumn.ColumnName)
            For Each dRowRapoarte In Me._dtDosarRaportare.Select(Me._dtDosarRaportare.codStructuraColumn.ColumnName & " = " & drRapPoss.codParinte & " AND " & _
                                                                  Me._dtDosarRaportare.codFisierColumn.ColumnName & " = " & drRapPoss.ImageIndex)
                dRowRapoarte.Pozitia = i
                i += 1
            Next
        Next

        Dim drStructuri As DSDate.TreeViewSourceRow

        For Each drStructuri In Me._dtTree.Select(Me._dtTree.codParinteColumn.ColumnName & " = " & drParinte.codNod, Me._dtTree.NivelColumn.ColumnName & ", " & Me._dtTree.PozitieColumn.ColumnName)
            addRapoartele(drStructuri, i, codFisier)
        Next

    End Sub

    ''' <summary>
    ''' Cuprins, page-break and blank-page rows are taken in their current Pozitia order, so their
    ''' relative order is kept while they are moved after every number already given out.
    ''' </summary>
    Private Sub setPozitieRapoarteSpeciale(ByRef i As Int32)
        Dim dRowRapoarte As dsDosarRaportare.dtDosarRaportareRow

        For Each dRowRapoarte In Me._dtDosarRaportare.Select(Me._dtDosarRaportare.codFisierColumn.ColumnName & " IN (" & enum_SimbolFisier.Cuprins & ", " & enum_SimbolFisier.SaltInPagina & ", " & enum_SimbolFisier.PaginaAlba & ")", _
                                                              Me._dtDosarRaportare.PozitiaColumn.ColumnName)
            dRowRapoarte.Pozitia = i
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Writes the menu item's current Checked state into the Tipareste cell of each row that
    ''' utilControale.randuriCuSelectie returns for dgvDosarRaportare.
    ''' </summary>
    Private Sub tsmiTipareste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiTipareste.Click
        For Each row As DataGridViewRow In utilControale.randuriCuSelectie(dgvDosarRaportare)
            row.Cells(dgvtbc_Tipareste.Name).Value = Me.tsmiTipareste.Checked
        Next
    End Sub

#Region "Salvare/Incarcare dimensiune coloane"

    ''' <summary>
    ''' Widths are read from registry key "\DosarRaportare\" plus the form name, value "&lt;column
    ''' name&gt;_Width". The column's current width is passed as the second argument of
    ''' getIntegerValue.
    ''' </summary>
    Private Sub incarcareInformatiiRegistri()
        Dim numeFormular As String = Me.Name

        setDimensiuneColoana(colIcon, numeFormular)
        setDimensiuneColoana(dgvtbc_Pozitia, numeFormular)
        setDimensiuneColoana(colWBSStructura, numeFormular)
        setDimensiuneColoana(dgvtbc_StructuraRaport, numeFormular)
        setDimensiuneColoana(colDescriereRaport, numeFormular)
        setDimensiuneColoana(dgvtbc_Tipareste, numeFormular)
        setDimensiuneColoana(dgvtbc_PaginaStart, numeFormular)
        setDimensiuneColoana(dgvtbcNumarPagini, numeFormular)
    End Sub

    Private Shared Sub setDimensiuneColoana(ByVal coloana As DataGridViewColumn, ByVal numeFormular As String)
        coloana.Width = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\DosarRaportare\" & numeFormular, coloana.Name & "_Width"), coloana.Width)
    End Sub

    Private Sub tsmiSalvareDimensiuneColoane_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiSalvareDimensiuneColoane.Click
        salvareInformatiiRegistri()

        Me.cmsDosarRaportare.Close()
    End Sub

    ''' <summary>
    ''' Must list the same eight columns as incarcareInformatiiRegistri, because both build the
    ''' value names from the column Name, and a column left out here is never stored.
    ''' </summary>
    Private Sub salvareInformatiiRegistri()
        Dim numeFormular As String = Me.Name
        salvareDimensiuneColoana(colIcon, numeFormular)
        salvareDimensiuneColoana(dgvtbc_Pozitia, numeFormular)
        salvareDimensiuneColoana(colWBSStructura, numeFormular)
        salvareDimensiuneColoana(dgvtbc_StructuraRaport, numeFormular)
        salvareDimensiuneColoana(colDescriereRaport, numeFormular)
        salvareDimensiuneColoana(dgvtbc_Tipareste, numeFormular)
        salvareDimensiuneColoana(dgvtbc_PaginaStart, numeFormular)
        salvareDimensiuneColoana(dgvtbcNumarPagini, numeFormular)
    End Sub

    Private Shared Sub salvareDimensiuneColoana(ByVal coloana As DataGridViewColumn, ByVal numeFormular As String)
        clsFormatareCheckBox.regKey_DevizD_Value("\DosarRaportare\" & numeFormular, coloana.Name & "_Width") = coloana.Width
    End Sub

#End Region

#Region "meniu-click"

    Private Sub tsb___Cut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Cut.Click

    End Sub

    Private Sub tsb___Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Copy.Click

    End Sub

    Private Sub tsb___Paste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Paste.Click

    End Sub

    Private Sub tsb___Stergere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Stergere.Click

    End Sub

    Private Sub tsb___MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveUp.Click
        MutarePozitie(enum_MutarePozitie.Sus)
    End Sub

    Private Sub tsb___MoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___MoveDown.Click
        MutarePozitie(enum_MutarePozitie.Jos)
    End Sub

    Private Sub tsb___Expand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Expand.Click
        If Me.trvInvestitii.SelectedNode IsNot Nothing Then
            Me.trvInvestitii.SelectedNode.ExpandAll()
        End If

    End Sub

    ''' <summary>
    ''' Only acts when a node is selected, which also means Nodes(0) exists. The whole tree
    ''' collapses, not just the selected branch, and the selection moves to the first root node.
    ''' </summary>
    Private Sub tsb___Colapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Colapse.Click
        If Me.trvInvestitii.SelectedNode IsNot Nothing Then
            Me.trvInvestitii.CollapseAll()
            Me.trvInvestitii.SelectedNode = Me.trvInvestitii.Nodes(0)

        End If

    End Sub

    Private Sub tsb___Cautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare.Click

    End Sub

    ''' <summary>
    ''' The tree panel and its splitter are shown or hidden together, following the toggle button.
    ''' </summary>
    Private Sub tsbtnArataAscundeTree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnArataAscundeTree.CheckedChanged
        Me.panTree.Visible = Me.tsbtnArataAscundeTree.Checked
        Me.Splitter1.Visible = Me.tsbtnArataAscundeTree.Checked

    End Sub

#End Region

    ''' <summary>
    ''' Builds one option row per distinct tree level, unchecked, with DataInceput set to
    ''' Date.MaxValue and DataSfarsit set to Date.MinValue so the first date seen replaces both. For
    ''' levels 1002 and 1009 the range spans the nodes' own Data. For the fifteen listed 12xx, 13xx
    ''' and 145x levels it spans the Data of each node's parent row.
    ''' </summary>
    Private Sub tsbtnOptiuniSelectieTree_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnOptiuniSelectieTree.Click
        Dim dsOptiuni As New dsOptiuniRaportare.OptiuniSelectieDosarRaportareDataTable
        Dim nivelCurent As Long
        Dim drNod As DSDate.TreeViewSourceRow

        For Each drTree As DSDate.TreeViewSourceRow In Me._dtTree
            If dsOptiuni.FindByNivel(drTree.Nivel) Is Nothing Then
                ' AcceptChanges right after each Add leaves the options table with no pending
                ' changes when it reaches the dialog.
                dsOptiuni.AddOptiuniSelectieDosarRaportareRow(drTree.Nivel, False, Date.MaxValue, Date.MinValue)
                dsOptiuni.AcceptChanges()

            End If

            nivelCurent = drTree.Nivel
            Select Case nivelCurent
                Case 1002, 1009
                    Dim drCur As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow = dsOptiuni.FindByNivel(drTree.Nivel)

                    If drCur.DataInceput > drTree.Data Then
                        drCur.DataInceput = drTree.Data
                    End If

                    If drCur.DataSfarsit < drTree.Data Then
                        drCur.DataSfarsit = drTree.Data
                    End If

                Case 1203, 1202, 1201, 1205, 1204, 1303, 1302, 1301, 1305, 1304, _
                     1451, 1452, 1453, 1454, 1455

                    Dim drCur As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow = dsOptiuni.FindByNivel(drTree.Nivel)
                    drNod = Me._dtTree.FindBycodNod(drTree.codParinte)

                    If drCur.DataInceput > drNod.Data Then
                        drCur.DataInceput = drNod.Data
                    End If

                    If drCur.DataSfarsit < drNod.Data Then
                        drCur.DataSfarsit = drNod.Data
                    End If

            End Select

        Next

        Dim frmOptiune As New frmOptiuniSelectieTreeDosarRap(dsOptiuni)
        ' GroupBox4 and GroupBox7 are hidden and disabled for the SerieNoua and both Indicatori
        ' window types and shown for Contracte. Any other type leaves the dialog's own settings.
        If Me._tipFereastra = enum_TipFereastraInvestitii.SerieNoua OrElse Me._tipFereastra = enum_TipFereastraInvestitii.Indicatori OrElse Me._tipFereastra = enum_TipFereastraInvestitii.Indicatori_Old Then
            frmOptiune.GroupBox4.Visible = False
            frmOptiune.GroupBox4.Enabled = False

            frmOptiune.GroupBox7.Visible = False
            frmOptiune.GroupBox7.Enabled = False
        ElseIf Me._tipFereastra = enum_TipFereastraInvestitii.Contracte Then
            frmOptiune.GroupBox4.Visible = True
            frmOptiune.GroupBox4.Enabled = True

            frmOptiune.GroupBox7.Visible = True
            frmOptiune.GroupBox7.Enabled = True
        End If

        If frmOptiune.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' _incarcatDinCod stays True while the tree rows are rewritten, and the selected node
            ' is cleared. setCheckedGridFisiere and filterCheck run only after the flag is reset.
            Me._incarcatDinCod = True
            Me.trvInvestitii.SelectedNode = Nothing
            Dim dr As DSDate.TreeViewSourceRow
            Dim drOp As dsOptiuniRaportare.OptiuniSelectieDosarRaportareRow

            For Each dr In Me._dtTree
                Select Case dr.Nivel
                    Case 1002, 1203, 1202, 1201, 1205, 1204, 1009, 1303, 1302, 1301, 1305, 1304, _
                         1451, 1452, 1453, 1454, 1455

                        drOp = dsOptiuni.FindByNivel(dr.Nivel)
                        ' For the dated levels, a row takes its level's Checked value only when
                        ' its own Data falls inside the chosen range. Both ends are inclusive and
                        ' the time of day is ignored. Rows outside the range are always unchecked.
                        If dr.Data.Date >= drOp.DataInceput.Date AndAlso dr.Data.Date <= drOp.DataSfarsit.Date Then
                            dr.Checked = dsOptiuni.FindByNivel(dr.Nivel).Checked
                        Else
                            dr.Checked = False
                        End If

                    Case Else
                        ' Every other level simply copies the option's Checked flag. FindByNivel
                        ' finds a row here because the first loop added one for every level
                        ' present in _dtTree.
                        dr.Checked = dsOptiuni.FindByNivel(dr.Nivel).Checked

                End Select

            Next

            Me._incarcatDinCod = False
            setCheckedGridFisiere()
            filterCheck()
        End If
    End Sub

    ''' <summary>
    ''' Unchecks every checked tree row under the _incarcatDinCod flag, then refreshes the file grid
    ''' once instead of once per row.
    ''' </summary>
    Private Sub tsbtnDeselAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnDeselAll.Click
        Me._incarcatDinCod = True
        Dim drTree As DSDate.TreeViewSourceRow

        For Each drTree In Me._dtTree.Select("Checked=True")
            drTree.Checked = False
        Next

        Me._incarcatDinCod = False
        setCheckedGridFisiere()

    End Sub

    Private Sub tsbtnSelInv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnSelInv.Click
        ' The toggle's Checked state is flipped by hand before the tree selection and the file
        ' grid are refreshed; the same pattern repeats for the three buttons below.
        Me.tsbtnSelInv.Checked = Not Me.tsbtnSelInv.Checked
        Me.SelectareItemsTree()
        setCheckedGridFisiere()
    End Sub

    Private Sub tsbtnSelOb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnSelOb.Click
        Me.tsbtnSelOb.Checked = Not Me.tsbtnSelOb.Checked
        Me.SelectareItemsTree()
        setCheckedGridFisiere()
    End Sub

    Private Sub tsbtnSelDev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnSelDev.Click
        Me.tsbtnSelDev.Checked = Not Me.tsbtnSelDev.Checked
        Me.SelectareItemsTree()
        setCheckedGridFisiere()
    End Sub

    Private Sub tsbtnSelRapPart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnSelRapPart.Click
        Me.tsbtnSelRapPart.Checked = Not Me.tsbtnSelRapPart.Checked
        Me.SelectareItemsTree()
        setCheckedGridFisiere()
    End Sub


#Region "Butoane Adaugare SaltPagina, Pagina Alba"


    ''' <summary>
    ''' Appends a page-break row after the user confirms the page count. The row gets codFisier
    ''' 6001, both flags True, page start "0", and the dialog's numarPagini as its page count.
    ''' </summary>
    Private Sub tsbAdaugareSaltPaginaUltimaPozitie_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbAdaugareSaltPaginaUltimaPozitie.Click
        Dim msgSaltPag As New msgSaltPagina

        If msgSaltPag.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim pozitia As Long = 0
            Dim dr As dsDosarRaportare.dtDosarRaportareRow

            ' Finds the highest Pozitia at or above 0 and adds 1: rows at 1 to 7 give 8. An empty
            ' table gives 1, and rows with negative positions are ignored.
            For Each dr In Me._dtDosarRaportare.Select("Pozitia >= " & pozitia, "Pozitia DESC")
                If dr.Pozitia > pozitia Then
                    pozitia = dr.Pozitia
                End If
            Next
            pozitia += 1

            Me._dtDosarRaportare.AdddtDosarRaportareRow(Me._codInvestitie, 6001, "Salt in pagina", "Salt in pagina", True, True, pozitia, "0", msgSaltPag.numarPagini.ToString, 0, 0, "", "", 0, "", "")
            Me.SalvareEnabled = True
            Me.renumerotarePagini()
        End If

    End Sub

    ''' <summary>
    ''' Same as the page-break button but with no dialog: a code 7001 row with a page count of "1"
    ''' goes after the highest position, then Save is enabled and pages are renumbered.
    ''' </summary>
    Private Sub tsbAdaugarePaginaAlbaUltimaPoz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbAdaugarePaginaAlbaUltimaPoz.Click
        Dim pozitia As Long = 0
        Dim dr As dsDosarRaportare.dtDosarRaportareRow

        For Each dr In Me._dtDosarRaportare.Select("Pozitia >= " & pozitia, "Pozitia DESC")
            If dr.Pozitia > pozitia Then
                pozitia = dr.Pozitia
            End If
        Next
        pozitia += 1

        Me._dtDosarRaportare.AdddtDosarRaportareRow(Me._codInvestitie, 7001, "Pagina alba", "Pagina alba", True, True, pozitia, "0", "1", 0, 0, "", "", 0, "", "")
        Me.SalvareEnabled = True
        renumerotarePagini()

    End Sub


#End Region  'Butoane Adaugare SaltPagina, Pagina Alba


    ''' <summary>
    ''' Does nothing while _codInvestitie is 0. Otherwise the configuration form opens on its
    ''' reporting-options page as a child of this form's MDI parent and is restored if minimized.
    ''' </summary>
    Private Sub btnOptiuniRaportare_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptiuniRaportare.Click
        If Me._codInvestitie <> 0 Then
            Dim frmConfig As frmConfigurareInvestitie2 = frmConfigurareInvestitie2.getInstance(Me._codInvestitie, Me._codInvestitie, Me._tipFereastra, frmConfigurareInvestitie2.tabPageInitial.OptiuniRaportare)

            frmConfig.MdiParent = Me.MdiParent
            frmConfig.Show()
            frmConfig.BringToFront()

            If frmConfig.WindowState = FormWindowState.Minimized Then
                frmConfig.WindowState = FormWindowState.Normal
            End If

        End If
    End Sub

#Region "Printare"

    Private Sub btnTipareste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTipareste.Click
        ' An empty folder has nothing to print, and its start page is read from the first row.
        If Me.dgvDosarRaportare.RowCount = 0 Then Exit Sub
        ' Print-to-file and selection printing are turned off, and the dialog starts from a new
        ' PrinterSettings object.
        Dim printDialog1 As New PrintDialog()
        printDialog1.AllowPrintToFile = False
        printDialog1.AllowSelection = False
        printDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        If printDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then

            Exit Sub
        End If

        startProgress("Tiparire Rapoarte", "       Procesul de tiparire al rapoartelor selectate este in curs. Va rugam asteptati.")


        Dim calculareAutomat As Boolean = True
        ' Asks about page counting when any NrPaginiRaport is empty or when none differs from '0'.
        ' Rows '3', '0', '' trigger the question because of the empty value; rows '0', '0' trigger
        ' it because none is nonzero; rows '3', '5' do not.
        If Me._dtDosarRaportare.Select("NrPaginiRaport = ''").Length > 0 OrElse Me._dtDosarRaportare.Select("NrPaginiRaport <>'0'").Length = 0 Then

            If MessageBox.Show("Rapoartele din dosarul de raportare nu au numarul de pagini calculate. Doriti ca in timpul procesului de printare sa se faca si calculul automat de pagini?", _
                                "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                calculareAutomat = False
            End If

        End If


        Dim actiunePrintare As enum_actiuneDosarRaportare_TipRaportare
        actiunePrintare = enum_actiuneDosarRaportare_TipRaportare.Printare

        Me.objDeschrap = New clsOpenRapoarteDosarRaportare(actiunePrintare, printDialog1, _demo, calculareAutomat, False)
        ' Reads the start page from the first grid row; the check above leaves at least one row.
        Me.objDeschrap.paginaStartCurenta = getLongValue(Me.dgvDosarRaportare.Rows(0).Cells(Me.dgvtbc_PaginaStart.Name).Value)
        Me.objDeschrap.nrPaginiTotale = Me.getNumarPaginiTotale()
        ' RunWorkerAsync throws if bgwDosarRaportare is still busy with an earlier run.
        ' Thread.Sleep blocks the UI thread for two seconds before the cursor is reset.
        Me.bgwDosarRaportare.RunWorkerAsync(Me.objDeschrap)
        Thread.Sleep(2000)

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        ' An empty folder has nothing to export, and its start page is read from the first row.
        If Me.dgvDosarRaportare.RowCount = 0 Then Exit Sub
        Dim frmExportRap As New frmExportRaport

        If frmExportRap.ShowDialog = DialogResult.OK Then


            startProgress("Export Rapoarte", "       Procesul de export al rapoartelor selectate este in curs. Va rugam asteptati.")


            Dim calcularePagini As Boolean = True

            ' The test differs from printing: it asks only when no row has a non-empty count or no
            ' row has a count other than '0'. Rows '3' and '' pass both tests, so no question is
            ' asked, while printing would ask.
            If Me._dtDosarRaportare.Select("NrPaginiRaport <>''").Length = 0 OrElse Me._dtDosarRaportare.Select("NrPaginiRaport <>'0'").Length = 0 Then
                If MessageBox.Show("Rapoartele din dosarul de raportare nu au numarul de pagini calculate. Doriti ca in timpul procesului de export sa se faca si calculul automat de pagini?", _
                                    "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    calcularePagini = False

                End If
            End If

            Dim actiuneExport As enum_actiuneDosarRaportare_TipRaportare
            actiuneExport = enum_actiuneDosarRaportare_TipRaportare.Export

            ' The export dialog itself is passed where printing passes the PrintDialog. The start
            ' page, total pages and worker start follow the same steps as printing.
            Me.objDeschrap = New clsOpenRapoarteDosarRaportare(actiuneExport, frmExportRap, _demo, calcularePagini, False)
            Me.objDeschrap.paginaStartCurenta = getLongValue(Me.dgvDosarRaportare.Rows(0).Cells(Me.dgvtbc_PaginaStart.Name).Value)
            Me.objDeschrap.nrPaginiTotale = Me.getNumarPaginiTotale()
            Me.bgwDosarRaportare.RunWorkerAsync(Me.objDeschrap)
            Thread.Sleep(2000)

            Me.Cursor = Cursors.Default

        End If

    End Sub


#End Region


#Region "Functions for Save button changing - da instancing"

    ''' <summary>
    ''' The only sanctioned way to change btnSalvare.Enabled. The setter opens the
    ''' _permitSchimbareEnabled window around the change, so btnSalvare_EnabledChanged stays silent.
    ''' While _doarInCitire is True, enabling is ignored but disabling still applies.
    ''' </summary>
    Private Property SalvareEnabled() As Boolean
        Set(ByVal value As Boolean)
            Me._permitSchimbareEnabled = True
            If value = True AndAlso Me._doarInCitire = True Then
            Else
                Me.btnSalvare.Enabled = value
            End If
            Me._permitSchimbareEnabled = False
        End Set
        Get
            Return Me.btnSalvare.Enabled
        End Get
    End Property

    ''' <summary>
    ''' Any change to Enabled made outside SalvareEnabled shows this error message. EnabledChanged
    ''' only fires when the value actually changes.
    ''' </summary>
    Private Sub btnSalvare_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalvare.EnabledChanged
        If Me._permitSchimbareEnabled = False Then
            MessageBox.Show("Schimbarea proprietatii Enabled se poate face numai prin proprietatea speciala", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

#Region "Click - Save, SaveAs, Exit"

    ''' <summary>
    ''' Saves the folder first and only then disables the Save button.
    ''' </summary>
    Private Sub btnSalvare_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalvare.Click

        SalveazaDosar()

        Me.SalvareEnabled = False

    End Sub

    ''' <summary>
    ''' Creates a new folder record named "Dosar Raportare" inside a transaction and commits it. If
    ''' addDosarRaportareNou returns anything but -1, the current rows are moved to the new code
    ''' before SalveazaDosar and MySetup run. SalveazaDosar is not given this connection or
    ''' transaction.
    ''' </summary>
    Private Sub btnSalvareCa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalvareCa.Click
        Dim sqlConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sqlTran As SqlTransaction

        Dim numeNouDosar As String

        numeNouDosar = "Dosar Raportare"

        sqlConn.Open()
        sqlTran = sqlConn.BeginTransaction

        Try
            Dim codNou As Long
            codNou = UtilInv.addDosarRaportareNou(Me._codInvestitie, numeNouDosar, sqlConn, sqlTran, Me._nivel, True, 0)
            sqlTran.Commit()

            If codNou <> -1 Then
                For Each dr As dsDosarRaportare.dtDosarRaportareRow In Me._dtDosarRaportare.Select("codDosarRaportare = " & Me._codDosarRaportare)
                    ' Rows are retargeted before _codDosarRaportare changes, because the filter
                    ' above selects them by the old code.
                    dr("codDosarRaportare") = codNou
                Next

                Me._codDosarRaportare = codNou
                SalveazaDosar()

                MySetup()
            End If

        Finally
            Try
                ' After a successful Commit, Rollback throws and the exception is swallowed. If an
                ' earlier step failed, this undoes the insert, and the original exception still
                ' propagates once the connection is closed.
                sqlTran.Rollback()
            Catch ex As Exception

            End Try

            sqlConn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Only closes the form; anything that happens on close is handled elsewhere.
    ''' </summary>
    Private Sub btnIesire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIesire.Click

        Me.Close()

    End Sub

#End Region

End Class
