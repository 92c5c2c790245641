''' <summary>
''' Lets the user regroup corpDeviz lines and equipment into a tree of activities, keeping
''' everything in one typed dataset that the caller supplies and reads back. On first load the
''' source tables are filled over an OLE DB connection built from the given file path. On later
''' loads the existing Activitate rows are turned back into the right-hand tree. The source trees
''' and the grid show only rows whose Mutat flag is False. Each grouping action therefore marks its
''' source rows Mutat = True, adds Activitate rows and tree nodes, and rebuilds the source trees;
''' un-grouping deletes those rows, clears the flags and rebuilds again. New Activitate ids are
''' max(idActivitate)+1 taken at the moment of each action, and node Tags carry the ids used to find
''' the matching rows.
''' </summary>
Public Class frmSelectieAvansata
    ''' <summary>
    ''' Code of the deviz whose corpDeviz rows the grid shows. IncarcaTreeObDev sets it to the first
    ''' unmoved deviz, and selecting a deviz node in trvObDev changes it.
    ''' </summary>
    Dim idDeviz As Integer
    ''' <summary>
    ''' KeyValue of the key held down in the grid, reset to 0 on release; only the row-header click
    ''' handler reads it.
    ''' </summary>
    Dim codTasta As Integer
    ''' <summary>
    ''' Path from which the OLE DB connection is built on a first load.
    ''' </summary>
    Dim calefis As String

    ''' <summary>
    ''' Assigned only when the user accepts, and it then refers to the dataset the form worked on.
    ''' </summary>
    Public dsActivitatiNoi As DataSet

    Public Sub New(ByVal dataSe As DataSet, ByVal calefisImport As String)
        InitializeComponent()
        ' DsReorganizareActivitati1 takes the dataset passed in before the binding source is
        ' attached, so the form works on the caller's tables.
        DsReorganizareActivitati1 = dataSe
        calefis = calefisImport

        CorpDevizBindingSource.DataSource = DsReorganizareActivitati1
    End Sub

    ''' <summary>
    ''' Binds the grid to corpDeviz through the binding source, limited to the current idDeviz and
    ''' to unmoved rows, and ordered by Pozitie. For example, idDeviz 42 gives the filter "codDeviz
    ''' = 42 AND Mutat = False".
    ''' </summary>
    Private Sub fillGrid()
        CorpDevizBindingSource.Filter = "codDeviz = " + idDeviz.ToString + " AND Mutat = False"
        ' With auto-generation off, only the designer columns appear, each mapped below to one
        ' corpDeviz field.
        dtgArticole.AutoGenerateColumns = False
        dtgArticole.DataSource = CorpDevizBindingSource

        dtgcDenumire.DataPropertyName = "Denumire"
        dtgcPozitie.DataPropertyName = "Pozitie"
        dtgcidArticol.DataPropertyName = "AutoNr"
        dtgcTip.DataPropertyName = "Provenienta"
        dtgcSelectare.DataPropertyName = "Selectat"
        dtgcMutat.DataPropertyName = "Mutat"

        dtgArticole.Sort(dtgcPozitie, System.ComponentModel.ListSortDirection.Ascending)
    End Sub
    ''' <summary>
    ''' Rebuilds trvObDev with one root per object row (tip 'O') and, under it, one node per unmoved
    ''' deviz row (tip 'D') of that object. Only the deviz nodes get a Tag (codDeviz).
    ''' </summary>
    Private Sub IncarcaTreeObDev()
        trvObDev.Nodes.Clear()
        Dim DenumireNode As TreeNode
        Dim i As Integer
        ' Local flag, so every call resets idDeviz to the first unmoved deviz found, in object
        ' order.
        Dim _idDeviz As Boolean

        For Each obiect As DataRow In DsReorganizareActivitati1.DetaliiInvObDev.Select("tip = 'O'")
            ' This sets the TreeView's own Tag, not the node's, so after the loop it holds the
            ' last object's code.
            trvObDev.Tag = obiect("codObiect")
            trvObDev.Nodes.Add(obiect("DenumireObiect").ToString)

            For Each deviz As DataRow In DsReorganizareActivitati1.DetaliiInvObDev.Select("codObiect = " + obiect("codObiect").ToString + "AND tip = 'D' AND Mutat = false")
                If Not _idDeviz Then
                    idDeviz = deviz("codDeviz")
                    _idDeviz = True
                End If

                DenumireNode = New TreeNode(deviz("DenumireDeviz").ToString)
                DenumireNode.Tag = deviz("codDeviz")

                ' The object node just added sits at index i, because roots are added in the same
                ' order that i counts.
                trvObDev.Nodes(i).Nodes.Add(DenumireNode)
            Next
            i += 1
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds trvEchipamente. Equipment nodes are red and tagged with Echipamente.AutoNr, while
    ''' object and deviz nodes keep the default color and carry codObiect or codDeviz.
    ''' tsmiAtaseaza_Click relies on that color to tell them apart.
    ''' </summary>
    Private Sub IncarcaTreeEchipamente()
        Dim i As Integer
        Dim arr1() As DataRow
        Dim arr() As DataRow
        trvEchipamente.Nodes.Clear()
        'incarca achipamente directe
        arr = DsReorganizareActivitati1.Echipamente.Select("Provenienta = 'I' AND Mutat = False")
        For Each rowEchipamente As DataRow In arr
            Dim echipamenteDirect As New TreeNode(rowEchipamente("Denumire").ToString)
            echipamenteDirect.ForeColor = Color.Red
            echipamenteDirect.Tag = rowEchipamente("AutoNr")
            trvEchipamente.Nodes.Add(echipamenteDirect)
        Next
        arr1 = DsReorganizareActivitati1.DetaliiInvObDev.Select("tip = 'O' ")
        'incarca echipamente pentru obiecte
        i = 0
        For Each obiect As DataRow In arr1
            ' Becomes True when the object has equipment either directly or through one of its
            ' devize. An object with neither is left out of the tree.
            Dim _gasitEchipament As Boolean = False
            Dim echipamenteObiect As New TreeNode(obiect("DenumireObiect").ToString)
            echipamenteObiect.Tag = obiect("codObiect")

            ' For Provenienta 'O' the cod column holds codObiect.
            For Each echip As DataRow In DsReorganizareActivitati1.Echipamente.Select("cod = " & obiect("codObiect") & " AND Provenienta = 'O' AND Mutat = False")
                _gasitEchipament = True
                Dim echipObiect As New TreeNode(echip("Denumire").ToString)
                echipObiect.ForeColor = Color.Red
                echipObiect.Tag = echip("AutoNr")
                echipamenteObiect.Nodes.Add(echipObiect)
            Next
            'incarca devize pentru echipamente
            Dim arrDevize() As DataRow
            Dim arrEchip() As DataRow
            ' Devize are taken here whether moved or not, so equipment under an already grouped
            ' deviz still shows.
            arrDevize = DsReorganizareActivitati1.DetaliiInvObDev.Select("codObiect = " + obiect("codObiect").ToString + "AND tip = 'D'")
            For Each deviz As DataRow In arrDevize
                Dim _gasitDevizCuEchip As Boolean = False
                Dim denumireNodeDeviz As New TreeNode(deviz("DenumireDeviz").ToString)
                denumireNodeDeviz.Tag = deviz("codDeviz")

                ' For Provenienta 'D' the cod column holds codDeviz.
                arrEchip = DsReorganizareActivitati1.Echipamente.Select("cod = " & deviz("codDeviz") & " AND Provenienta = 'D' AND Mutat = False")
                For Each echip As DataRow In arrEchip
                    _gasitDevizCuEchip = True
                    _gasitEchipament = True
                    Dim denumireNodeEchipDeviz As New TreeNode(echip("Denumire").ToString)
                    denumireNodeEchipDeviz.ForeColor = Color.Red
                    denumireNodeEchipDeviz.Tag = echip("AutoNr")
                    denumireNodeDeviz.Nodes.Add(denumireNodeEchipDeviz)
                Next
                'adauga deviz pentru obiect
                If _gasitDevizCuEchip Then
                    echipamenteObiect.Nodes.Add(denumireNodeDeviz)
                End If
            Next

            If _gasitEchipament Then
                trvEchipamente.Nodes.Add(echipamenteObiect)
            End If
        Next
    End Sub

    Private Sub btnAccepta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccepta.Click
        dsActivitatiNoi = New DataSet
        ' The caller reads back, through dsActivitatiNoi, the same dataset the form edited once
        ' DialogResult is OK.
        dsActivitatiNoi = DsReorganizareActivitati1
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        ' Closes without setting a DialogResult, and no change already made to the dataset rows is
        ' reverted.
        Me.Dispose()
    End Sub

    Private Sub frmSelectieAvansata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An empty Activitate table is taken as a first run, and the source tables are filled from
        ' the database. Otherwise the tables already in the dataset are reused and trvActivitati
        ' is rebuilt from Activitate.
        If DsReorganizareActivitati1.Activitate.Count = 0 Then
            Dim conn As OleDb.OleDbConnection
            ' One connection is shared by all three table adapters.
            conn = PMClase.DBUtils.ConnectionFromFile(calefis)
            DetaliiInvObDevTableAdapter.Connection = conn
            CorpDevizTableAdapter.Connection = conn
            EchipamenteTableAdapter.Connection = conn
            DetaliiInvObDevTableAdapter.Fill(DsReorganizareActivitati1.DetaliiInvObDev)
            CorpDevizTableAdapter.FillByProvenienta(DsReorganizareActivitati1.corpDeviz, "A", "D", "_NC")
            EchipamenteTableAdapter.Fill(DsReorganizareActivitati1.Echipamente)

            DsReorganizareActivitati1.Activitate.Clear()
        Else
            trvActivitati.Nodes.Clear()
            Dim NodeActivitate As TreeNode
            Dim NodeSubactivitate As TreeNode
            ' Roots are rows with codObiect = 0 and are tagged with their codWindoc. Children are
            ' the rows whose codObiect equals the parent's codWindoc.
            For Each dr As DataRow In DsReorganizareActivitati1.Activitate.Select("codObiect = 0")

                NodeActivitate = New TreeNode(dr("Denumire").ToString)
                NodeActivitate.Tag = CInt(dr("codWindoc"))
                trvActivitati.Nodes.Add(NodeActivitate)
                For Each rowSubactivitate As DataRow In DsReorganizareActivitati1.Activitate.Select("codObiect = " + dr("codWindoc").ToString)
                    NodeSubactivitate = New TreeNode(rowSubactivitate("denumire").ToString)
                    ' A child with idCorpDeviz 0 is a group: it is tagged with its codWindoc and
                    ' gets as children the rows pointing at it. Any other child is a single moved
                    ' line, tagged with its idCorpDeviz, which is the key
                    ' DegrupeazaToolStripMenuItem_Click uses to find the row again.
                    If CInt(rowSubactivitate("idCorpDeviz")) = 0 Then
                        NodeSubactivitate.Tag = CInt(rowSubactivitate("codWindoc"))
                        For Each rowLinie As DataRow In DsReorganizareActivitati1.Activitate.Select("codObiect = " + rowSubactivitate("codWindoc").ToString)
                            Dim NodeLinie As New TreeNode(rowLinie("Denumire").ToString)
                            NodeLinie.Tag = rowLinie("idCorpDeviz")
                            NodeSubactivitate.Nodes.Add(NodeLinie)
                        Next
                    Else
                        NodeSubactivitate.Tag = rowSubactivitate("idCorpDeviz")
                    End If
                    NodeActivitate.Nodes.Add(NodeSubactivitate)
                Next
            Next
            trvActivitati.Select()
        End If

        ' The handler stays detached while the trees are rebuilt and the grid bound, so no
        ' selection change raised meanwhile rewrites idDeviz or the grid filter before fillGrid
        ' uses them.
        RemoveHandler trvObDev.AfterSelect, AddressOf trvObDev_AfterSelect
        IncarcaTreeObDev()
        IncarcaTreeEchipamente()
        fillGrid()
        AddHandler trvObDev.AfterSelect, AddressOf trvObDev_AfterSelect

    End Sub

    ''' <summary>
    ''' Puts the selected grid rows under a new named group, which sits under an activity root for
    ''' the node selected in trvObDev; the root is created if no root already carries that Tag.
    ''' </summary>
    Private Sub ctmsGrupeaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsGrupeaza.Click
        Dim inputbox As PMClase.InputBox
        Dim NodeSubactivitate As TreeNode
        Dim cod As Integer
        Dim maxValue As Integer

        ' Commits a pending checkbox edit so the Selectat values read below are current.
        Dim result As Boolean = dtgArticole.EndEdit()
        If trvObDev.SelectedNode Is Nothing Then
            Return
        End If
        inputbox = New PMClase.InputBox("Introduceti Denumirea", "Denumire", Nothing, "text", 190, False)
        inputbox.StartPosition = FormStartPosition.CenterParent
        If inputbox.ShowDialog = Windows.Forms.DialogResult.OK And CStr(inputbox.Value) <> "" Then
            'creaza activitate
            Dim objMaxValue As Object
            ' The next id is one more than the largest idActivitate; on an empty table Compute
            ' returns DBNull and numbering starts at 1. For example, a maximum of 7 gives 8.
            objMaxValue = DsReorganizareActivitati1.Activitate.Compute("max(idActivitate)", "")
            If IsDBNull(objMaxValue) Then
                maxValue = 1
            Else
                maxValue = CType(objMaxValue, Integer) + 1
            End If
            'verificam daca nodul obiect este deja inclus in trv
            Dim gasit As Boolean = False
            Dim nodCurent As New TreeNode

            ' A root in trvActivitati whose Tag equals the selected node's Tag already stands for
            ' this selection, so it is reused.
            For Each _myNode As TreeNode In trvActivitati.Nodes
                nodCurent = _myNode
                If Not nodCurent.Tag Is Nothing AndAlso nodCurent.Tag.Equals(CInt(trvObDev.SelectedNode.Tag)) Then
                    gasit = True
                    Exit For
                End If
            Next

            If Not gasit Then
                ' The root row takes the selected node's Tag and text. Its id is then used up, so
                ' maxValue moves on.
                DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", CInt(trvObDev.SelectedNode.Tag), trvObDev.SelectedNode.Text, Date.Today, Date.Today, 0, 0, False, 0, 2, 0, 0, "A")
                trvActivitati.Nodes.Add(trvObDev.SelectedNode.Text)
                nodCurent = trvActivitati.Nodes(trvActivitati.Nodes.Count - 1)
                nodCurent.Tag = CInt(trvObDev.SelectedNode.Tag)
                maxValue += 1
            End If

            cod = trvObDev.SelectedNode.Tag
            ' The group row uses maxValue both as id and as code, and that value becomes the group
            ' node's Tag and the parent code (cod) of every line added below.
            DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", maxValue, inputbox.Value, Date.Today, Date.Today, 0, cod, False, 0, 1, CInt(trvObDev.SelectedNode.Tag), 0, "A")

            nodCurent.Nodes.Add(CStr(inputbox.Value))
            Dim indexNodCurent As Integer = nodCurent.Nodes.Count - 1
            nodCurent.Nodes(indexNodCurent).Tag = maxValue
            cod = maxValue

            'mutare corp deviz in activitate
            Dim arr() As DataRow
            ' Every selected, unmoved corpDeviz row is taken, not only the rows of the deviz shown
            ' in the grid.
            arr = DsReorganizareActivitati1.corpDeviz.Select("Selectat = True AND Mutat = False")
            For Each dr As DataRow In arr
                ' Mutat = True removes the row from the grid filter. Selectat stays True until the
                ' line is un-grouped.
                dr("Mutat") = True
                maxValue += 1

                ' Rows with Provenienta 'D' pass codResursa and others pass codArticol, and each
                ' row also records its Autonr, codDeviz and Pozitie. For example, group id 8 with
                ' two selected lines gives rows 9 and 10, both with parent code 8.
                If dr("Provenienta").ToString = "D" Then
                    DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", CInt(dr("codResursa")), dr("Denumire").ToString, Date.Today, Date.Today, 0, cod, False, CInt(dr("Autonr")), 0, CInt(dr("codDeviz")), dr("Pozitie"), "A")
                Else
                    DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", CInt(dr("codArticol")), dr("Denumire").ToString, Date.Today, Date.Today, 0, cod, False, CInt(dr("Autonr")), 0, CInt(dr("codDeviz")), dr("Pozitie"), "A")
                End If

                NodeSubactivitate = New TreeNode(dr("Denumire").ToString)
                ' The leaf Tag is the corpDeviz AutoNr, which DegrupeazaToolStripMenuItem_Click
                ' matches against idCorpDeviz.
                NodeSubactivitate.Tag = dr("AutoNr")
                nodCurent.Nodes(indexNodCurent).Nodes.Add(NodeSubactivitate)

            Next
        End If
    End Sub

    Private Sub trvObDev_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvObDev.AfterSelect
        ' Only deviz nodes, which have a parent, change the grid; selecting an object root leaves
        ' it as it is.
        If Not e.Node.Parent Is Nothing Then
            idDeviz = trvObDev.SelectedNode.Tag
            CorpDevizBindingSource.Filter = "codDeviz = " + idDeviz.ToString + " AND Mutat = False"
        End If
    End Sub

    Private Sub dtgArticole_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgArticole.CellContentClick

    End Sub

    Private Sub dtgArticole_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtgArticole.MouseDown
        Dim i As Integer
        Dim j As Integer

        Dim hti As DataGridView.HitTestInfo = dtgArticole.HitTest(e.X, e.Y)

        ' Presses outside any row, such as on column headers, give RowIndex -1 and are ignored.
        If hti.RowIndex = -1 Then
            Return
        End If

        i = hti.RowIndex
        j = hti.ColumnIndex

        ' A press in the column at index 4 flips Selectat directly on the bound DataRow.
        If j = 4 Then
            Dim dr As DataRow = CType(dtgArticole.Rows(i).DataBoundItem, DataRowView).Row
            dr("Selectat") = Not CType(dr("Selectat"), Boolean)
        End If

    End Sub

    Private Sub dtgArticole_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgArticole.SelectionChanged

    End Sub

    Private Sub dtgArticole_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgArticole.KeyUp
        codTasta = 0
    End Sub

    Private Sub dtgArticole_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgArticole.KeyDown
        ' Paired with KeyUp, so codTasta is non-zero only while a key is held in the grid.
        codTasta = e.KeyValue
    End Sub

    Private Sub dtgArticole_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dtgArticole.RowHeaderMouseClick
        ' Toggles Selectat on the grid's CurrentRow, not on e.RowIndex, and only while a key with
        ' KeyValue 17 is held.
        If codTasta = 17 Then
            Dim dr As DataRow = CType(dtgArticole.CurrentRow.DataBoundItem, DataRowView).Row
            If CType(dr.Item("Selectat"), Boolean) Then
                dr("Selectat") = False
            Else
                dr("Selectat") = True
            End If
        End If
    End Sub

    Private Sub dtgArticole_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgArticole.CellClick
        If dtgArticole.Rows.Count <> 0 Then
            Dim _selectat As Boolean = dtgArticole.CurrentRow.Cells.Item("dtgcSelectare").Value
            ' When the current row's Mutat cell is True, that cell is overwritten with the row's
            ' Selectat value inside an edit.
            If CType(dtgArticole.CurrentRow.Cells.Item("dtgcMutat").Value, Boolean) Then
                dtgArticole.BeginEdit(True)
                dtgArticole.CurrentRow.Cells.Item("dtgcMutat").Value = _selectat
                dtgArticole.EndEdit()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Undoes grouping for the selected activity node in one of three shapes: a leaf, a group of
    ''' leaves under a root, or a root group of leaves. A node whose first child has children of its
    ''' own matches no branch, and nothing happens.
    ''' </summary>
    Private Sub DegrupeazaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DegrupeazaToolStripMenuItem.Click

        If trvActivitati.SelectedNode Is Nothing Then
            Return
        End If

        Dim _selectedNode As TreeNode = trvActivitati.SelectedNode

        If _selectedNode.Nodes.Count = 0 Then
            'se sterge activitatea:
            Dim idCorpDeviz As Integer = trvActivitati.SelectedNode.Tag
            'echipament sau corp deviz
            If idCorpDeviz <= 1000000 Then
                Dim arrActivitati() As DataRow = DsReorganizareActivitati1.Activitate.Select("idCorpDeviz = " + idCorpDeviz.ToString)
                ' The first Activitate row with that idCorpDeviz is deleted; if there is none, the
                ' (0) index throws.
                Dim drActivitati As DataRow = arrActivitati(0)
                ' Delete removes a row still in the Added state at once, while a row loaded from
                ' the database is only marked Deleted.
                drActivitati.Delete()

                'se deselecteaza:
                ' la corp deviz mutat si selectat
                Dim arrCorpDeviz() As DataRow = DsReorganizareActivitati1.corpDeviz.Select("Autonr = " + idCorpDeviz.ToString)
                Dim drCorpDeviz As DataRow = arrCorpDeviz(0)
                drCorpDeviz("Selectat") = False
                ' Clearing both flags brings the line back into the grid, unselected.
                drCorpDeviz("Mutat") = False
                ' la deviz la care apartinea corpul deviz
                Dim drDetaliiInvobdev() As DataRow = DsReorganizareActivitati1.DetaliiInvObDev.Select("codDeviz = " & drCorpDeviz("codDeviz") & " AND Tip='D'")
                Dim drDetaliiInvObDev1 As DataRow = drDetaliiInvobdev(0)
                ' The deviz row becomes unmoved and reappears in trvObDev, even if other lines of
                ' it are still grouped.
                drDetaliiInvObDev1("Mutat") = False

                trvActivitati.SelectedNode.Remove()
                IncarcaTreeObDev()

            Else
                Dim arrActivitati() As DataRow = DsReorganizareActivitati1.Activitate.Select("idCorpDeviz = " + idCorpDeviz.ToString)
                Dim drActivitati As DataRow = arrActivitati(0)
                drActivitati.Delete()
                'echipament
                'se deselecteaza la echipament:
                ' se pune mutat = false pentru echipamentul inclus in aceasta activitate
                Dim arrEchipamente() As DataRow = DsReorganizareActivitati1.Echipamente.Select("Autonr = " + idCorpDeviz.ToString)
                Dim drEchipamente As DataRow = arrEchipamente(0)
                drEchipamente("Mutat") = False

                trvActivitati.SelectedNode.Remove()
                IncarcaTreeEchipamente()
            End If

        ElseIf _selectedNode.Nodes.Count > 0 And _selectedNode.Nodes(0).Nodes.Count = 0 Then
            'se sterge toata structura
            If Not (_selectedNode.Parent Is Nothing) Then
                Dim _selectedNode1 As New TreeNode
                _selectedNode1 = trvActivitati.SelectedNode
                ' Each child goes through the same undo as a single leaf; nodes are removed only
                ' after the loop, so the indexes stay valid.
                For i As Integer = 0 To _selectedNode1.Nodes.Count - 1

                    Dim idCorpDeviz As Integer = trvActivitati.SelectedNode.Nodes(i).Tag
                    'echipament sau corp deviz
                    If idCorpDeviz <= 1000000 Then
                        Dim arrActivitati() As DataRow = DsReorganizareActivitati1.Activitate.Select("idCorpDeviz = " + idCorpDeviz.ToString)
                        Dim drActivitati As DataRow = arrActivitati(0)
                        drActivitati.Delete()

                        'se deselecteaza:
                        ' la corp deviz mutat si selectat
                        Dim arrCorpDeviz() As DataRow = DsReorganizareActivitati1.corpDeviz.Select("Autonr = " + idCorpDeviz.ToString)
                        Dim drCorpDeviz As DataRow = arrCorpDeviz(0)
                        drCorpDeviz("Selectat") = False
                        drCorpDeviz("Mutat") = False
                        ' la deviz la care apartinea corpul deviz
                        Dim drDetaliiInvobdev() As DataRow = DsReorganizareActivitati1.DetaliiInvObDev.Select("codDeviz = " & drCorpDeviz("codDeviz") & " AND Tip='D'")
                        Dim drDetaliiInvObDev1 As DataRow = drDetaliiInvobdev(0)
                        drDetaliiInvObDev1("Mutat") = False

                    Else

                        Dim arrActivitati() As DataRow = DsReorganizareActivitati1.Activitate.Select("idCorpDeviz = " + idCorpDeviz.ToString)
                        Dim drActivitati As DataRow = arrActivitati(0)
                        drActivitati.Delete()
                        'echipament
                        'se deselecteaza la echipament:
                        ' se pune mutat = false pentru echipamentul inclus in aceasta activitate
                        Dim arrEchipamente() As DataRow = DsReorganizareActivitati1.Echipamente.Select("Autonr = " + idCorpDeviz.ToString)
                        Dim drEchipamente As DataRow = arrEchipamente(0)
                        drEchipamente("Mutat") = False


                    End If

                Next
                ' The group row is the one whose idActivitate and codWindoc both equal the node
                ' Tag and whose idCorpDeviz is 0. The root above it stays even when its last group
                ' is removed.
                For Each drActivitate As DataRow In DsReorganizareActivitati1.Activitate.Select("idActivitate = " & CInt(_selectedNode1.Tag).ToString & " AND codWindoc = " & CInt(_selectedNode1.Tag).ToString & " AND idCorpDeviz = 0")
                    drActivitate.Delete()
                Next
                trvActivitati.SelectedNode.Remove()
                ' Both source trees are rebuilt because the children may mix corpDeviz lines and
                ' equipment.
                IncarcaTreeObDev()
                IncarcaTreeEchipamente()
            Else
                Dim _selectedNode1 As New TreeNode
                _selectedNode1 = trvActivitati.SelectedNode
                ' Here the group row is deleted first. Child rows are found by idCorpDeviz, so
                ' this order does not affect them.
                For Each drActivitate As DataRow In DsReorganizareActivitati1.Activitate.Select("idActivitate = " & CInt(_selectedNode1.Tag).ToString & " AND codWindoc = " & CInt(_selectedNode1.Tag).ToString & " AND idCorpDeviz = 0")
                    drActivitate.Delete()
                Next
                For i As Integer = 0 To _selectedNode1.Nodes.Count - 1

                    Dim idCorpDeviz As Integer = trvActivitati.SelectedNode.Nodes(i).Tag
                    'echipament sau corp deviz
                    If idCorpDeviz <= 1000000 Then
                        Dim arrActivitati() As DataRow = DsReorganizareActivitati1.Activitate.Select("idCorpDeviz = " + idCorpDeviz.ToString)
                        Dim drActivitati As DataRow = arrActivitati(0)
                        drActivitati.Delete()

                        'se deselecteaza:
                        ' la corp deviz mutat si selectat
                        Dim arrCorpDeviz() As DataRow = DsReorganizareActivitati1.corpDeviz.Select("Autonr = " + idCorpDeviz.ToString)
                        Dim drCorpDeviz As DataRow = arrCorpDeviz(0)
                        drCorpDeviz("Selectat") = False
                        drCorpDeviz("Mutat") = False
                        ' la deviz la care apartinea corpul deviz
                        Dim drDetaliiInvobdev() As DataRow = DsReorganizareActivitati1.DetaliiInvObDev.Select("codDeviz = " & drCorpDeviz("codDeviz") & " AND Tip='D'")
                        Dim drDetaliiInvObDev1 As DataRow = drDetaliiInvobdev(0)
                        drDetaliiInvObDev1("Mutat") = False

                    Else

                        Dim arrActivitati() As DataRow = DsReorganizareActivitati1.Activitate.Select("idCorpDeviz = " + idCorpDeviz.ToString)
                        Dim drActivitati As DataRow = arrActivitati(0)
                        drActivitati.Delete()

                        'se deselecteaza la echipament:
                        ' se pune mutat = false pentru echipamentul inclus in aceasta activitate
                        Dim arrEchipamente() As DataRow = DsReorganizareActivitati1.Echipamente.Select("Autonr = " + idCorpDeviz.ToString)
                        Dim drEchipamente As DataRow = arrEchipamente(0)
                        drEchipamente("Mutat") = False


                    End If

                Next
                trvActivitati.SelectedNode.Remove()
                IncarcaTreeObDev()
                IncarcaTreeEchipamente()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps checks in trvObDev consistent one level down and one level up. The handler is detached
    ''' meanwhile, so the Checked changes made here do not re-enter it.
    ''' </summary>
    Private Sub trvObDev_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvObDev.AfterCheck
        RemoveHandler trvObDev.AfterCheck, AddressOf trvObDev_AfterCheck
        Dim myNode As New TreeNode
        myNode = e.Node
        For Each childNode As TreeNode In myNode.Nodes
            childNode.Checked = myNode.Checked
        Next

        If Not myNode.Parent Is Nothing Then
            Dim parinteNode As TreeNode = myNode.Parent
            ' The parent ends up checked only if every sibling now shares the node's state and
            ' that state is checked. For example, checking an object's last unchecked deviz checks
            ' the object, while one differing sibling unchecks it.
            Dim checkToat As Boolean = True
            For Each childNod As TreeNode In parinteNode.Nodes
                checkToat = checkToat AndAlso (childNod.Checked = myNode.Checked)
            Next
            If checkToat Then
                parinteNode.Checked = myNode.Checked
            Else
                parinteNode.Checked = False
            End If
        End If

        AddHandler trvObDev.AfterCheck, AddressOf trvObDev_AfterCheck
    End Sub

    ''' <summary>
    ''' Creates a root activity named by the user and moves into it every unmoved corpDeviz line
    ''' with Provenienta 'D' or 'A' of each checked deviz. The root row and node are created even
    ''' when no deviz is checked.
    ''' </summary>
    Private Sub tsmiGrupeaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGrupeaza.Click
        Dim inputbox As PMClase.InputBox
        If Not trvObDev.SelectedNode Is Nothing Then
            inputbox = New PMClase.InputBox("Introduceti Denumirea", "Denumire", trvObDev.SelectedNode.Text, "text", 190, False)
        Else
            inputbox = New PMClase.InputBox("Introduceti Denumirea", "Denumire", Nothing, "text", 190, False)
        End If
        inputbox.StartPosition = FormStartPosition.CenterParent

        If inputbox.ShowDialog = Windows.Forms.DialogResult.OK And CStr(inputbox.Value) <> "" Then
            'creaza activitate
            Dim objMaxValue As Object
            objMaxValue = DsReorganizareActivitati1.Activitate.Compute("max(idActivitate)", "")
            Dim maxValue As Integer
            If IsDBNull(objMaxValue) Then
                maxValue = 1
            Else
                maxValue = CType(objMaxValue, Integer) + 1
            End If

            Dim i As Integer
            ' i keeps the root id as the parent code of every line, while maxValue goes on
            ' numbering the line rows.
            i = maxValue
            DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", maxValue, inputbox.Value, Date.Today, Date.Today, 0, 0, False, 0, 1, 0, 0, "A")
            trvActivitati.Nodes.Add(CStr(inputbox.Value))

            Dim indexNouAdaugat As Integer = trvActivitati.Nodes.Count - 1
            trvActivitati.Nodes(indexNouAdaugat).Tag = maxValue
            Dim codsCorpDevize As String

            codsCorpDevize = ""
            ' Only second-level nodes (devize) are scanned. Checking an object root still counts,
            ' because AfterCheck checks its devize with it.
            For Each _treeNodeObiect As TreeNode In trvObDev.Nodes
                For Each _treeNode As TreeNode In _treeNodeObiect.Nodes
                    If _treeNode.Checked Then
                        If codsCorpDevize = "" Then
                            ' For example, checked devize 12 and 15 give "(12,15)", which is used
                            ' below as "codDeviz IN (12,15)".
                            codsCorpDevize = "(" & _treeNode.Tag
                        Else
                            codsCorpDevize &= "," & _treeNode.Tag
                        End If
                    End If
                Next
            Next
            If codsCorpDevize <> "" Then
                codsCorpDevize += ")"
            End If

            'modifcat 05.05.2008 - construit interogarea numai daca exista coduri de devize
            If codsCorpDevize <> "" Then

                Dim rowsToCopy() As DataRow = DsReorganizareActivitati1.corpDeviz.Select("codDeviz IN " + codsCorpDevize + " AND Mutat = False AND (Provenienta = 'D' OR Provenienta = 'A')")
                For Each dr As DataRow In rowsToCopy
                    dr("Mutat") = True
                    maxValue += 1
                    If dr("Provenienta").ToString = "D" Then
                        DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", CInt(dr("codResursa")), dr("Denumire").ToString, Date.Today, Date.Today, 0, i, False, CInt(dr("Autonr")), 0, CInt(dr("CodDeviz")), dr("Pozitie"), "A")
                    Else
                        DsReorganizareActivitati1.Activitate.AddActivitateRow(maxValue, 99, "0", CInt(dr("codArticol")), dr("Denumire").ToString, Date.Today, Date.Today, 0, i, False, CInt(dr("Autonr")), 0, CInt(dr("CodDeviz")), dr("Pozitie"), "A")
                    End If
                    Dim NodeSubactivitate As New TreeNode(dr("Denumire").ToString)
                    NodeSubactivitate.Tag = dr("AutoNr")
                    trvActivitati.Nodes(indexNouAdaugat).Nodes.Add(NodeSubactivitate)
                Next
                ' The devize themselves are marked moved, so IncarcaTreeObDev leaves them out.
                rowsToCopy = DsReorganizareActivitati1.DetaliiInvObDev.Select("codDeviz IN " + codsCorpDevize + " AND Tip = 'D'")

                For Each dr As DataRow In rowsToCopy
                    dr("Mutat") = True
                Next
                ' The rebuild runs with AfterSelect detached, as at load.
                RemoveHandler trvObDev.AfterSelect, AddressOf trvObDev_AfterSelect
                IncarcaTreeObDev()
                AddHandler trvObDev.AfterSelect, AddressOf trvObDev_AfterSelect
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves checked equipment into the selected activity, which must have children that are all
    ''' leaves (judged by its first child). An empty node or a node holding groups is rejected with
    ''' a message.
    ''' </summary>
    Private Sub tsmiAtaseaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAtaseaza.Click
        Dim codUnicAct As Integer
        Dim codsEchip As String
        Dim NodeSubactivitate As TreeNode
        Dim _selectedNode As TreeNode = trvActivitati.SelectedNode
        If _selectedNode Is Nothing Then
            MsgBox("Selectati o activitate in structura arborescenta din partea dreapta!")
            Return
        ElseIf _selectedNode.Nodes.Count = 0 OrElse _selectedNode.Nodes.Item(0).Nodes.Count > 0 Then
            MsgBox("Selectati o activitate in structura arborescenta din partea dreapta!")
            Return
        End If

        Dim objMaxValue As Object
        ' Ids are numbered as in the grouping handlers, from max(idActivitate)+1.
        objMaxValue = DsReorganizareActivitati1.Activitate.Compute("max(idActivitate)", "")
        If IsDBNull(objMaxValue) Then
            codUnicAct = 1
        Else
            codUnicAct = CType(objMaxValue, Integer) + 1
        End If

        codsEchip = ""
        ' Collects the checked equipment AutoNr values from all three levels of trvEchipamente.
        ' Third-level nodes are always equipment, while on the first two levels the red color
        ' separates equipment from object and deviz nodes, whose Tags hold other kinds of codes.
        For Each _treeNod As TreeNode In trvEchipamente.Nodes
            For Each _treeNodActivitati As TreeNode In _treeNod.Nodes
                For Each _treeNodeObiecte As TreeNode In _treeNodActivitati.Nodes
                    If _treeNodeObiecte.Checked Then
                        If codsEchip = "" Then
                            codsEchip = "(" & _treeNodeObiecte.Tag
                        Else
                            codsEchip &= "," & _treeNodeObiecte.Tag
                        End If
                    End If
                Next

                If _treeNodActivitati.Checked AndAlso _treeNodActivitati.ForeColor = Color.Red Then
                    If codsEchip = "" Then
                        codsEchip = "(" & _treeNodActivitati.Tag
                    Else
                        codsEchip &= "," & _treeNodActivitati.Tag
                    End If
                End If

            Next
            If _treeNod.Checked AndAlso _treeNod.ForeColor = Color.Red Then
                If codsEchip = "" Then
                    codsEchip = "(" & _treeNod.Tag
                Else
                    codsEchip &= "," & _treeNod.Tag
                End If
            End If
        Next

        If codsEchip <> "" Then
            codsEchip += ")"
        End If


        'modifcat 05.05.2008 - construit interogarea numai daca exista coduri de devize--off
        If codsEchip <> "" Then

            ' Already moved equipment is skipped. Each picked row is marked moved and gets an
            ' Activitate row of kind "E" whose parent code is the selected node's Tag, recording
            ' codEchipament, Autonr and cod.
            Dim rowsToCopy() As DataRow = DsReorganizareActivitati1.Echipamente.Select("AutoNr IN " + codsEchip + " AND Mutat = False")
            For Each dr As DataRow In rowsToCopy
                dr("Mutat") = True
                codUnicAct += 1
                DsReorganizareActivitati1.Activitate.AddActivitateRow(codUnicAct, 99, "0", CInt(dr("codEchipament")), dr("Denumire").ToString, Date.Today, Date.Today, 0, CInt(_selectedNode.Tag), False, CInt(dr("Autonr")), 0, CInt(dr("cod")), 0, "E")
                NodeSubactivitate = New TreeNode(dr("Denumire").ToString)
                NodeSubactivitate.Tag = dr("AutoNr")
                ' The leaf Tag is the equipment AutoNr. DegrupeazaToolStripMenuItem_Click treats
                ' it as equipment only when it is above 1000000.
                _selectedNode.Nodes.Add(NodeSubactivitate)
            Next
            ' The rebuild clears the tree, which drops the moved equipment along with every check
            ' mark.
            IncarcaTreeEchipamente()
        End If


    End Sub

End Class
