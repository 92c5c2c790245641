' Handles the search grids' right-click menus, their row filters and the user-built price tabs.
' populeazaMeniuCapTabelConsultare rebuilds the column items of cmsCapTabelCautare from the
' selected tab's list of columns, and ItemCapTabel_Click shows or hides a column from its item.
' compuneFiltru turns an operator label and typed text into a DataView RowFilter clause. Per-tab
' dictionaries keyed by column header text hold these clauses; the removal handlers join what is
' left with AND into the RowFilter, and the CellPainting handlers paint keyed columns light green.
' tsmiListaNoua_Click clones the offers grid into a new tab whose Tag holds the search key,
' registering its column list and filter dictionary before cmbDupaCrit_SelectedIndexChanged or the
' filter handlers use them.
Option Compare Text

Imports <xmlns:ns="SmartMobileApplication.xsd">

Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare.Optim
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    'meniul pentru inserare col
    Private Sub populeazaMeniuCapTabelConsultare()

        Dim tsi As ToolStripItem
        Dim dgvc As DataGridViewColumn
        Dim tsmi As ToolStripMenuItem
        Select Case tcCaracteristici.SelectedTab.Name
            Case tbpagPreturiFurnizori.Name
                ' Removes the column items between separatorInitial and separatorInserare, walking
                ' backward so earlier indices stay valid; with the separators at 2 and 6 it
                ' removes items 5, 4 and 3, and with them adjacent the loop runs zero times.
                For i As Integer = cmsCapTabelCautare.Items.IndexOf(separatorInserare) - 1 To cmsCapTabelCautare.Items.IndexOf(separatorInitial) + 1 Step -1
                    tsi = cmsCapTabelCautare.Items(i)
                    cmsCapTabelCautare.Items.Remove(tsi)
                Next
                For Each tsi In cmsCapTabelCautare.Items
                    If Not tsi.Tag Is Nothing Then
                        cmsCapTabelCautare.Items.Remove(tsi)
                    End If
                Next
                For Each dgvc In _lstColVizibileOferte
                    tsmi = New ToolStripMenuItem
                    tsmi.Text = dgvc.HeaderText
                    tsmi.Tag = dgvc
                    tsmi.CheckOnClick = True
                    tsmi.Checked = dgvc.Visible
                    ' IndexOf is recomputed on each pass, so every new item lands just before
                    ' separatorInserare and the items keep the order of the column list.
                    cmsCapTabelCautare.Items.Insert(cmsCapTabelCautare.Items.IndexOf(separatorInserare), tsmi)
                    ' ItemCapTabel_Click finds the column again through the item's Tag.
                    AddHandler tsmi.Click, AddressOf ItemCapTabel_Click
                Next


            Case tbpagPreturiFavorite.Name
                For i As Integer = cmsCapTabelCautare.Items.IndexOf(separatorInserare) - 1 To cmsCapTabelCautare.Items.IndexOf(separatorInitial) + 1 Step -1
                    tsi = cmsCapTabelCautare.Items(i)
                    cmsCapTabelCautare.Items.Remove(tsi)
                Next
                For Each dgvc In _lstColVizibileFavorite
                    tsmi = New ToolStripMenuItem
                    tsmi.Text = dgvc.HeaderText
                    tsmi.Tag = dgvc
                    tsmi.CheckOnClick = True
                    tsmi.Checked = dgvc.Visible
                    cmsCapTabelCautare.Items.Insert(cmsCapTabelCautare.Items.IndexOf(separatorInserare), tsmi)
                    AddHandler tsmi.Click, AddressOf ItemCapTabel_Click
                Next

            Case tbpagPreturiReferinta.Name
                For i As Integer = cmsCapTabelCautare.Items.IndexOf(separatorInserare) - 1 To cmsCapTabelCautare.Items.IndexOf(separatorInitial) + 1 Step -1
                    tsi = cmsCapTabelCautare.Items(i)
                    cmsCapTabelCautare.Items.Remove(tsi)
                Next
                For Each dgvc In _lstColVizibileReferinta
                    tsmi = New ToolStripMenuItem
                    tsmi.Text = dgvc.HeaderText
                    tsmi.Tag = dgvc
                    tsmi.CheckOnClick = True
                    tsmi.Checked = dgvc.Visible
                    cmsCapTabelCautare.Items.Insert(cmsCapTabelCautare.Items.IndexOf(separatorInserare), tsmi)
                    AddHandler tsmi.Click, AddressOf ItemCapTabel_Click
                Next
            Case tbpagFraht.Name
                For i As Integer = cmsCapTabelCautare.Items.IndexOf(separatorInserare) - 1 To cmsCapTabelCautare.Items.IndexOf(separatorInitial) + 1 Step -1
                    tsi = cmsCapTabelCautare.Items(i)
                    cmsCapTabelCautare.Items.Remove(tsi)
                Next
                For Each dgvc In _lstColVizibileFraht
                    tsmi = New ToolStripMenuItem
                    tsmi.Text = dgvc.HeaderText
                    tsmi.Tag = dgvc
                    tsmi.CheckOnClick = True
                    tsmi.Checked = dgvc.Visible
                    cmsCapTabelCautare.Items.Insert(cmsCapTabelCautare.Items.IndexOf(separatorInserare), tsmi)
                    AddHandler tsmi.Click, AddressOf ItemCapTabel_Click
                Next
            ' The alias tabs get no column items, and the menu is left as it is.
            Case tbpagAliasuriSingleSelection.Name, tbpagAliasuriMultipleSelection.Name
                Return
            Case Else
                'daca exista tag inseamna ca este tabui creat din filtrele construite de utilizator
                If Not tcCaracteristici.SelectedTab.Tag Is Nothing Then
                    For i As Integer = cmsCapTabelCautare.Items.IndexOf(separatorInserare) - 1 To cmsCapTabelCautare.Items.IndexOf(separatorInitial) + 1 Step -1
                        tsi = cmsCapTabelCautare.Items(i)
                        cmsCapTabelCautare.Items.Remove(tsi)
                    Next
                    ' The lookup is keyed by the TabPage object and throws KeyNotFoundException
                    ' for a tagged tab that tsmiListaNoua_Click did not register.
                    For Each dgvc In _dictionarListeColVizibileTabNou(tcCaracteristici.SelectedTab)
                        tsmi = New ToolStripMenuItem
                        tsmi.Text = dgvc.HeaderText
                        tsmi.Tag = dgvc
                        tsmi.CheckOnClick = True
                        tsmi.Checked = dgvc.Visible
                        cmsCapTabelCautare.Items.Insert(cmsCapTabelCautare.Items.IndexOf(separatorInserare), tsmi)
                        AddHandler tsmi.Click, AddressOf ItemCapTabel_Click
                    Next
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Items without a Tag are the menu's fixed entries and set _inchideMeniu to True; column items
    ''' set it to False and apply their check state.
    ''' </summary>
    Private Sub ItemCapTabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tsmi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        If tsmi.Tag Is Nothing Then
            _inchideMeniu = True
        Else
            _inchideMeniu = False
            ' With CheckOnClick set, Checked is toggled before Click is raised, so Visible takes
            ' the state the user just chose.
            CType(tsmi.Tag, DataGridViewColumn).Visible = tsmi.Checked
        End If

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted RowFilter literal: O'Neil becomes
    ''' O''Neil. Nothing passes through unchanged.
    ''' </summary>
    Private Shared Function escapeazaValoareFiltru(ByVal valoare As String) As String
        If valoare Is Nothing Then Return Nothing
        Return valoare.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the clause for the column of dgv.CurrentCell, which must not be Nothing, and returns
    ''' "" when the label's operator does not fit the cell's type or the label is not one of the
    ''' cases.
    ''' </summary>
    Private Function compuneFiltru(ByVal dgv As DataGridView, ByVal tsmi As LabelTextBox) As String
        Dim strFiltru As String

        Dim strTextLabel As String = tsmi.TextLabelPanou
        Dim strCampDataPatternProperty As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName
        Dim strTextPanou As String = tsmi.TextPanou
        strFiltru = ""

        Select Case strTextLabel
            ' Option Compare Text makes these Case matches ignore letter case, but the trailing
            ' spaces must match exactly.
            Case "Camp < ", "Camp > ", "Camp >= ", "Camp <= ", "Camp = "
                ' The comparison operators refuse string columns.
                If dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    Return ""
                End If
                ' With label "Camp >= " and field Pret this gives "Pret >= ".
                strFiltru = strTextLabel.Replace("Camp", strCampDataPatternProperty)
                If dgv.CurrentCell.ValueType Is System.Type.GetType("System.DateTime") Then
                    ' A date value is wrapped in single quotes as typed.
                    strFiltru = strFiltru & "'" & escapeazaValoareFiltru(strTextPanou) & "'"
                Else
                    ' Any other value goes through getDecimalValue and utilDB.VirgulaInPunctDec
                    ' and is appended unquoted.
                    strFiltru = strFiltru & utilDB.VirgulaInPunctDec(getDecimalValue(strTextPanou))
                End If
            Case "Incepe cu ... "
                If Not dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    Return ""
                End If
                ' Prefix match: typing abc on field Denumire gives "Denumire LIKE 'abc%'".
                strFiltru = strCampDataPatternProperty & " LIKE '" & escapeazaValoareFiltru(strTextPanou) & "%'"
            Case "Incepe cu ... si contine ... "
                If Not dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    Return ""
                End If
                ' The first word becomes the prefix, and the rest is joined back into one contains
                ' term: "tub cupru 22" gives "F LIKE 'tub%' AND F LIKE '%cupru 22%'". Runs of
                ' spaces yield empty parts, which are kept, so the inner spacing is rebuilt as
                ' typed.
                Dim parti() As String = strTextPanou.Split(" "c)
                strFiltru = strCampDataPatternProperty & " LIKE '" & escapeazaValoareFiltru(parti(0)) & "%'"
                If parti.Length > 1 Then
                    Dim strPartSiContine As String = ""
                    For i As Integer = 1 To parti.Length - 1
                        strPartSiContine = strPartSiContine & " " & parti(i)
                    Next
                    ' Drops the single space the loop put before the first part.
                    strPartSiContine = strPartSiContine.Substring(1)
                    strFiltru = strFiltru & " AND " & strCampDataPatternProperty & " LIKE '%" & escapeazaValoareFiltru(strPartSiContine) & "%'"
                End If
            Case "Contine ... "
                If Not dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    Return ""
                End If
                Dim parti() As String = strTextPanou.Split(" "c)
                ' The whole panel text, spaces included, is one contains term.
                strFiltru = strCampDataPatternProperty & " LIKE '%" & escapeazaValoareFiltru(strTextPanou) & "%'"
        End Select
        Return strFiltru
    End Function

    ''' <summary>
    ''' Clears every filter on the fixed tab shown: an empty RowFilter shows all rows, the column
    ''' tooltips are blanked, and the dictionary is emptied, which also ends the green header
    ''' painting. Other tabs fall to Case Else and are left alone.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        Select Case tcCaracteristici.SelectedTab.Name
            Case tbpagPreturiFurnizori.Name
                _tblOferte.DefaultView.RowFilter = ""
                For Each dgvc As DataGridViewColumn In dgvCautareTotMat.Columns
                    dgvc.ToolTipText = ""
                Next
                _filtreConsultPrOferte.Clear()

            Case tbpagPreturiFavorite.Name
                _tblFavorite.DefaultView.RowFilter = ""
                For Each dgvc As DataGridViewColumn In dgvCautareFav.Columns
                    dgvc.ToolTipText = ""
                Next
                _filtreConsulPrFavorite.Clear()

            Case tbpagFraht.Name
                _tblFraht.DefaultView.RowFilter = ""
                For Each dgvc As DataGridViewColumn In dgvCautareFraht.Columns
                    dgvc.ToolTipText = ""
                Next
                _filtreFraht.Clear()
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Only for user-built tabs, which carry a Tag. The last DataGridView among the tab's controls
    ''' is used, and its DataSource must be a DataTable. The tab must also be registered in
    ''' _dictionarFiltreListe, or the lookup throws.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminaFiltru.Click
        Dim dgvLista As DataGridView = Nothing
        Dim dictFiltre As Dictionary(Of String, String) = Nothing
        Dim dtsLista As DataTable = Nothing
        Dim tbpLista As TabPage = tcCaracteristici.SelectedTab
        If tbpLista.Tag Is Nothing Then Exit Sub
        For Each ctrl As Control In tbpLista.Controls
            If TypeOf ctrl Is DataGridView Then
                dgvLista = CType(ctrl, DataGridView)
                dtsLista = CType(dgvLista.DataSource, DataTable)
            End If
        Next
        dictFiltre = _dictionarFiltreListe(tbpLista)
        dtsLista.DefaultView.RowFilter = ""
        For Each dgvc As DataGridViewColumn In dgvLista.Columns
            dgvc.ToolTipText = ""
        Next
        dictFiltre.Clear()
    End Sub

    ''' <summary>
    ''' The sender's Text is the header text of the filtered column, and it is both the dictionary
    ''' key and the way to find the column whose tooltip is cleared. The RowFilter is then rebuilt
    ''' from the clauses that are left.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColConsultarePrOf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _filtreConsultPrOferte.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each dgvc As DataGridViewColumn In dgvCautareTotMat.Columns
            ' Under Option Compare Text this header match ignores case.
            If dgvc.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                dgvc.ToolTipText = ""
            End If
        Next
        Dim strFiltru As String = ""
        For Each str As String In _filtreConsultPrOferte.Keys
            ' Each clause is prefixed with " AND ", so two clauses give " AND A>1 AND B<2".
            strFiltru = strFiltru & " AND " & _filtreConsultPrOferte(str)
        Next
        ' With no clauses left, the empty filter shows all rows.
        If strFiltru = "" Then
            _tblOferte.DefaultView.RowFilter = strFiltru
        Else
            ' Substring(4) removes " AND" and leaves a leading space, " A>1 AND B<2", which the
            ' RowFilter parser accepts.
            strFiltru = strFiltru.Substring(4)
            _tblOferte.DefaultView.RowFilter = strFiltru
        End If
    End Sub

    ''' <summary>
    ''' Same as the offers handler, for the freight tab's grid, table and dictionary.
    ''' </summary>
    Private Sub tsmiEliminaFiltruFraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _filtreFraht.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each dgvc As DataGridViewColumn In dgvCautareFraht.Columns
            If dgvc.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                dgvc.ToolTipText = ""
            End If
        Next
        Dim strFiltru As String = ""
        For Each str As String In _filtreFraht.Keys
            strFiltru = strFiltru & " AND " & _filtreFraht(str)
        Next
        If strFiltru = "" Then
            _tblFraht.DefaultView.RowFilter = strFiltru
        Else
            strFiltru = strFiltru.Substring(4)
            _tblFraht.DefaultView.RowFilter = strFiltru
        End If
    End Sub

    ''' <summary>
    ''' Same as the offers handler, for the favourites tab.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColConsultarePrFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _filtreConsulPrFavorite.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each dgvc As DataGridViewColumn In dgvCautareFav.Columns
            If dgvc.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                dgvc.ToolTipText = ""
            End If
        Next
        Dim strFiltru As String = ""
        For Each str As String In _filtreConsulPrFavorite.Keys
            strFiltru = strFiltru & " AND " & _filtreConsulPrFavorite(str)
        Next
        If strFiltru = "" Then
            _tblFavorite.DefaultView.RowFilter = strFiltru
        Else
            strFiltru = strFiltru.Substring(4)
            _tblFavorite.DefaultView.RowFilter = strFiltru
        End If
    End Sub

    Private Sub dgvCautareTotMat_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvCautareTotMat.CellPainting
        ' Index -1 is the row header column, and Columns(-1) would throw.
        If e.ColumnIndex = -1 Then Exit Sub
        ' Every cell of a column whose header text is a filter key is painted, the header cell
        ' included.
        If _filtreConsultPrOferte.ContainsKey(dgvCautareTotMat.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Same painting rule for the favourites grid.
    ''' </summary>
    Private Sub dgvCautareFav_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvCautareFav.CellPainting
        If e.ColumnIndex = -1 Then Exit Sub
        If _filtreConsulPrFavorite.ContainsKey(dgvCautareFav.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Same painting rule for the freight grid.
    ''' </summary>
    Private Sub dgvCautareFrahtt_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvCautareFraht.CellPainting
        If e.ColumnIndex = -1 Then Exit Sub
        If _filtreFraht.ContainsKey(dgvCautareFraht.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Shows frmCriteriuTabPreturi modally and, on OK, builds a tab that mirrors the offers tab,
    ''' filled from the dialog's Cheie.
    ''' </summary>
    Private Sub tsmiListaNoua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiListaNoua.Click
        Dim frmFrs As New frmCriteriuTabPreturi
        Dim memoAlwaysOnTop As Boolean = chkAlwaysOnTop.Checked
        ' Always-on-top is turned off while the dialog is open and restored afterwards, whatever
        ' the dialog's result.
        chkAlwaysOnTop.Checked = False
        If frmFrs.ShowDialog = Windows.Forms.DialogResult.OK Then
            chkAlwaysOnTop.Checked = memoAlwaysOnTop


            Dim tbpLista As New TabPage(frmFrs.Denumire)
            Dim dgv As New DataGridView
            For Each dgvc As DataGridViewColumn In dgvCautareTotMat.Columns
                ' Clone copies the column settings but not the data; rows come from
                ' fillRezultateGridSuplimentar.
                dgv.Columns.Add(CType(dgvc.Clone, DataGridViewColumn))
            Next
            Dim lstColVizibile As New List(Of DataGridViewColumn)
            For Each dgvc As DataGridViewColumn In dgv.Columns
                ' The codmaterialoferta and codpret columns keep their cloned visibility and are
                ' left out of the column menu. Every other column is forced visible.
                If dgvc.DataPropertyName.ToLower = "codmaterialoferta" Then Continue For
                If dgvc.DataPropertyName.ToLower = "codpret" Then Continue For
                dgvc.Visible = True
                lstColVizibile.Add(dgvc)
            Next
            _dictionarListeColVizibileTabNou.Add(tbpLista, lstColVizibile)

            Dim cmbDupaCrit As New ComboBox
            For Each val As Object In cmbDupaCriteriulFurnizor.Items
                cmbDupaCrit.Items.Add(val)
            Next
            cmbDupaCrit.Location = cmbDupaCriteriulFurnizor.Location
            cmbDupaCrit.Size = cmbDupaCriteriulFurnizor.Size
            ' This needs the source combo to have at least one item. The handler is attached after
            ' the index is set, so the first selection starts no search.
            cmbDupaCrit.SelectedIndex = 0
            AddHandler cmbDupaCrit.SelectedIndexChanged, AddressOf cmbDupaCrit_SelectedIndexChanged
            tbpLista.Controls.Add(cmbDupaCrit)

            Dim cmbCriteriuFreelancer As New ComboBox
            For Each val As Object In cmbCriteriuFurnizor.Items
                cmbCriteriuFreelancer.Items.Add(val)
            Next
            cmbCriteriuFreelancer.Location = cmbCriteriuFurnizor.Location
            cmbCriteriuFreelancer.Size = cmbCriteriuFurnizor.Size
            ' The name combo's Tag points to its tab, and the criterion combo's Tag points to the
            ' name combo; cmbDupaCrit_SelectedIndexChanged follows this chain.
            cmbCriteriuFreelancer.Tag = tbpLista
            tbpLista.Controls.Add(cmbCriteriuFreelancer)
            _lstTextCombos.Add(cmbCriteriuFreelancer)

            cmbDupaCrit.Tag = cmbCriteriuFreelancer

            ' Assigns the offers grid's own DefaultCellStyle object, not a copy.
            dgv.DefaultCellStyle = dgvCautareTotMat.DefaultCellStyle
            dgv.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
            dgv.Left = 10
            dgv.Top = 20
            ' Sized from the offers tab, since the new tab has no layout of its own yet.
            dgv.Width = tbpagPreturiFurnizori.Width - 20
            dgv.Height = tbpagPreturiFurnizori.Height - dgv.Top
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToAddRows = False
            dgv.ReadOnly = True
            dgv.BringToFront()
            dgv.ContextMenuStrip = cmsFiltru
            AddHandler dgv.MouseDoubleClick, AddressOf dgv_MouseDoubleClick
            AddHandler dgv.CellPainting, AddressOf dgv_CellPainting
            ' The MouseDown handler swaps the context menu by where the user clicks.
            AddHandler dgv.MouseDown, AddressOf dgv_MouseDown

            Dim dictionarTab As New Dictionary(Of String, String)
            ' An empty filter dictionary is registered so the filter code and
            ' ToolStripMenuItem13_Click can find it by tab.
            _dictionarFiltreListe.Add(tbpLista, dictionarTab)

            fillRezultateGridSuplimentar(frmFrs.Cheie, dgv)

            ' A non-Nothing Tag marks the tab as user-built, and the key is later ANDed onto every
            ' search from cmbDupaCrit.
            tbpLista.Tag = frmFrs.Cheie


            tcCaracteristici.TabPages.Add(tbpLista)
            ' The grid is added after the combos, so it is the last DataGridView among the tab's
            ' controls.
            tbpLista.Controls.Add(dgv)
            tcCaracteristici.SelectedTab = tbpLista
        End If

        chkAlwaysOnTop.Checked = memoAlwaysOnTop
        ' The dialog is disposed whether it returned OK or not.
        frmFrs.Dispose()

    End Sub

    ''' <summary>
    ''' Finds the user-built tab that holds the sender, builds a search on Denumire from the two
    ''' combos, ANDs the tab's Tag key and refills that tab's first grid. An empty name combo does
    ''' nothing.
    ''' </summary>
    Private Sub cmbDupaCrit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each tbp As TabPage In tcCaracteristici.TabPages
            If tbp.Tag Is Nothing Then Continue For
            If tbp.Controls.IndexOf(CType(sender, Control)) <> -1 Then
                Dim cmbDupaCrit As ComboBox = CType(sender, ComboBox)
                Dim cmbNume As ComboBox = CType(CType(sender, ComboBox).Tag, ComboBox)
                If cmbNume.Text = "" Then Exit Sub
                Dim strCautare As String = obtineSirCautare(cmbNume, cmbDupaCrit, "Denumire")
                ' Keeps the new search inside the tab's original criterion, for example "<search>
                ' AND <Cheie>".
                strCautare = strCautare & " AND " & tbp.Tag.ToString
                For Each ctrl As Control In tbp.Controls
                    If TypeOf ctrl Is DataGridView Then
                        fillRezultateGridSuplimentar(strCautare, CType(ctrl, DataGridView))
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' On right-click over a data row, the clicked cell becomes current so compuneFiltru reads that
    ''' column. Setting ContextMenuStrip here picks which menu opens for this click.
    ''' </summary>
    Private Sub dgv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim dgv As DataGridView = CType(sender, DataGridView)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hitinfo As DataGridView.HitTestInfo = dgv.HitTest(e.X, e.Y)
            If hitinfo.RowIndex > -1 Then
                dgv.ContextMenuStrip = cmsFiltru
                Dim ColIndex As Integer = hitinfo.ColumnIndex
                ' A click on the row header hits column -1, so the first visible column is used.
                If ColIndex = -1 Then
                    For Each dgvc As DataGridViewColumn In dgv.Columns
                        If dgvc.Visible Then
                            ColIndex = dgvc.Index
                            Exit For
                        End If
                    Next
                End If
                dgv.CurrentCell = dgv.Rows(hitinfo.RowIndex).Cells(ColIndex)
                dgv.CurrentCell.Selected = True
            Else
                ' Outside a data row, an empty area gets the filter menu and anything else, such
                ' as a column header, gets the column menu.
                If hitinfo Is DataGridView.HitTestInfo.Nowhere Then
                    dgv.ContextMenuStrip = cmsFiltru
                Else
                    dgv.ContextMenuStrip = cmsCapTabelCautare
                End If

            End If

        End If
    End Sub

End Class
