' Drives dataSourceTreeView and Investitii_DataSourceTreeview on a shown form over a small
' investments table. The tests check that nodes follow the rows' parents and Pozitie, and that
' they react to rows added, changed or deleted after binding. They also check the label switches,
' the check boxes, the hidden levels and the ordering property. adauga fills a row with the plain
' defaults, tabelInvestitii builds the tree, and arbore docks a tree on a form, shows it and binds
' it.
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate

''' <summary>
''' The tree as the forms use it: a TreeViewSource table bound with DataSource under a
''' codParinteTop, then read through the nodes and the Get*/selectNod members.
''' </summary>
Public Class TreeViewTests

    ' The arguments after Simbol are those the forms pass for a plain row.
    Private Shared Function adauga(ByVal tabel As TreeViewSourceDataTable, ByVal codNod As Long, ByVal codParinte As Long, _
                                   ByVal denumire As String, ByVal pozitie As Integer, ByVal simbol As String, ByVal nivel As Integer) As TreeViewSourceRow
        ' Denumire is passed twice, for the name and the column after it; Pozitie and Simbol take
        ' the 9th and 10th places, and Nivel the 12th.
        Return tabel.AddTreeViewSourceRow(codNod, codParinte, denumire, denumire, "Black", 0, 0, False, pozitie, simbol, False, nivel, _
                                          False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0D)
    End Function

    ' Root 0 (under -1) with Beta (Pozitie 2) and Alfa (Pozitie 1), and Alfa with one child.
    Private Shared Function tabelInvestitii() As TreeViewSourceDataTable
        Dim tabel As New TreeViewSourceDataTable
        adauga(tabel, 0, -1, "Investitii", 0, "", 0)
        adauga(tabel, 20, 0, "Beta", 2, "B", 100)
        adauga(tabel, 10, 0, "Alfa", 1, "A", 100)
        adauga(tabel, 11, 10, "Obiect", 1, "O", 1001)
        Return tabel
    End Function

    Private Shared Function arbore(ByVal tabel As TreeViewSourceDataTable, ByVal forma As Form) As dataSourceTreeView
        Dim tree As New dataSourceTreeView
        tree.Dock = DockStyle.Fill
        forma.Controls.Add(tree)
        forma.Show()
        ' codParinteTop is set before DataSource, so the roots built on binding are the rows under
        ' -1.
        tree.codParinteTop = -1
        tree.DataSource = tabel
        Return tree
    End Function

    <Fact>
    Public Sub NodurileUrmeazaParintiiSiPozitia()
        Using forma As New Form
            Dim tabel As TreeViewSourceDataTable = tabelInvestitii()
            Dim tree As dataSourceTreeView = arbore(tabel, forma)

            Assert.Equal(1, tree.Nodes.Count)
            Dim radacina As DataSourceTreeNode = CType(tree.Nodes(0), DataSourceTreeNode)
            Assert.Equal(0L, radacina.codNod)
            Assert.Same(tabel.FindBycodNod(0), radacina.DataSource)
            ' Alfa comes first although it was added after Beta, because siblings follow Pozitie,
            ' 1 before 2.
            Assert.Equal(New String() {"Alfa", "Beta"}, New String() {radacina.Nodes(0).Text, radacina.Nodes(1).Text})
            Assert.Equal(11L, CType(radacina.Nodes(0).Nodes(0), DataSourceTreeNode).codNod)
            Assert.Equal(0, radacina.Nodes(1).Nodes.Count)

            ' A row added after binding takes its place among its siblings; a deleted one goes.
            adauga(tabel, 15, 0, "Intre", 2, "", 100)
            ' Intre is added with Pozitie 2, the same as Beta, so Beta moves to 3 to give the
            ' order Alfa, Intre, Beta.
            tabel.FindBycodNod(20).Pozitie = 3
            Assert.Equal(New String() {"Alfa", "Intre", "Beta"}, New String() {radacina.Nodes(0).Text, radacina.Nodes(1).Text, radacina.Nodes(2).Text})
            ' Deleting Alfa's row removes its node and the node of its child 11, leaving Intre and
            ' Beta under the root.
            tabel.FindBycodNod(10).Delete()
            Assert.Null(tree.getNod(10))
            Assert.Null(tree.getNod(11))
            Assert.Equal(2, radacina.Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SelectNodSelecteazaDupaCod()
        Using forma As New Form
            Dim tree As dataSourceTreeView = arbore(tabelInvestitii(), forma)

            ' selectNod reports whether a node with that code was found; the Get* members then
            ' read the selected row's code, its parent 10 and its Nivel 1001.
            Assert.True(tree.selectNod(11, True))
            Assert.Equal(11L, tree.SelectedDataSourceNode.codNod)
            Assert.Equal(11L, tree.GetCodNod)
            Assert.Equal(10L, tree.GetCodParinte)
            Assert.Equal(1001L, tree.GetNivel)
            Assert.True(tree.SelectedNode.Parent.IsExpanded)

            ' An unknown code leaves the selection alone.
            Assert.False(tree.selectNod(99))
            Assert.Equal(11L, tree.GetCodNod)
        End Using
    End Sub

    <Fact>
    Public Sub ComutatoareleSchimbaEtichetele()
        Using forma As New Form
            Dim tabel As TreeViewSourceDataTable = tabelInvestitii()
            Dim alfa As TreeViewSourceRow = tabel.FindBycodNod(10)
            alfa.WBS = "W1"
            alfa.PozitieConcatenat = "1.1"
            Dim tree As dataSourceTreeView = arbore(tabel, forma)
            Dim nod As DataSourceTreeNode = tree.getNod(10)

            Assert.Equal("Alfa", nod.Text)
            ' Each switch adds a part in front of the label: Simbol, then the position with a dot,
            ' which PozitieConcatenat then replaces, then WBS. A later change to Denumire shows in
            ' the label at once.
            tree.AfiseazaSimbol = True
            Assert.Equal("A Alfa", nod.Text)
            tree.AfiseazaPozitieInParinte = True
            Assert.Equal("1. A Alfa", nod.Text)
            tree.AfiseazaPozitieConcatenat = True
            Assert.Equal("1.1 A Alfa", nod.Text)
            tree.AfiseazaWBS = True
            Assert.Equal("W1 1.1 A Alfa", nod.Text)
            alfa.Denumire = "Alfa noua"
            Assert.Equal("W1 1.1 A Alfa noua", nod.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BifaSeScrieInRandSiTreceLaFii()
        Using forma As New Form
            Dim tabel As TreeViewSourceDataTable = tabelInvestitii()
            Dim tree As dataSourceTreeView = arbore(tabel, forma)
            tree.CheckBoxes = True
            tree.AutoCheckFii = True

            ' With AutoCheckFii on, ticking Alfa writes Checked into its row and passes the tick
            ' to child 11, so exactly two rows are ticked.
            tree.getNod(10).Checked = True
            Assert.True(tabel.FindBycodNod(10).Checked)
            Assert.True(tabel.FindBycodNod(11).Checked)
            Assert.True(tree.getNod(11).Checked)
            Assert.Equal(2, tabel.Select("Checked=True").Length)

            ' A tick set in the table shows on the node.
            tabel.FindBycodNod(20).Checked = True
            Assert.True(tree.getNod(20).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub NiveluriAscunseSiOrdonareaDinProprietate()
        Using forma As New Form
            Dim tabel As TreeViewSourceDataTable = tabelInvestitii()
            Dim tree As dataSourceTreeView = arbore(tabel, forma)
            ' Sorting by Denumire descending puts Beta ahead of Alfa, reversing the Pozitie order.
            tree.OrdonareNoduriInParinte = "Denumire DESC"
            Assert.Equal("Beta", tree.Nodes(0).Nodes(0).Text)
            ' Hiding level 1001 removes Obiect (11), the only node on that level, while its parent
            ' Alfa at level 100 stays.
            tree.NiveluriAscunse = "1001"
            Assert.Null(tree.getNod(11))
            Assert.NotNull(tree.getNod(10))
        End Using
    End Sub

    ''' <summary>
    ''' frmDosarRaportare sizes its codes from the investments tree's depth and widest node.
    ''' </summary>
    <Fact>
    Public Sub ArboreleInvestitiilorStieAdancimeaSiLatimea()
        Using forma As New Form
            Dim tree As New Investitii_DataSourceTreeview
            forma.Controls.Add(tree)
            forma.Show()
            ' MaxLevel is -1 before any data. After binding it is 2 (root, Alfa or Beta, Obiect),
            ' and the widest node is the root, with two children.
            Assert.Equal(-1, tree.MaxLevel)
            Dim tabel As TreeViewSourceDataTable = tabelInvestitii()
            tree.codParinteTop = -1
            tree.DataSource = tabel
            Assert.Equal(2, tree.MaxLevel)
            Assert.Equal(2, tree.MaxNumberOfChildrenPerNode)
            ' Two more children of Alfa make it the widest node, with three.
            adauga(tabel, 12, 10, "Obiect 2", 2, "", 1001)
            adauga(tabel, 13, 10, "Obiect 3", 3, "", 1001)
            Assert.Equal(3, tree.MaxNumberOfChildrenPerNode)
        End Using
    End Sub

End Class
