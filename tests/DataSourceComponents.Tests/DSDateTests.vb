' Tests the tree-source helpers in DSDate: level counting, comma lists of descendant codes,
' cleaning of those lists, and PozitieConcatenat built through parent and grandparent relations.
' tabel builds five rows: 1 and 5 at the top, 2 and 4 under 1, and 3 under 2.
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate

Public Class DSDateTests

    Private Shared Function tabel() As TreeViewSourceDataTable
        Dim t As New TreeViewSourceDataTable
        For Each r As Long() In New Long()() {New Long() {1, -1}, New Long() {2, 1}, New Long() {3, 2}, New Long() {4, 1}, New Long() {5, -1}}
            t.AddTreeViewSourceRow(r(0), r(1), "n" & r(0), "", "Black", 0, 0, False, 0, "", False, 0, False, False, 0, "", 0, 0, 0, False, "", Today, Today, Today, False, 0D)
        Next
        Return t
    End Function

    <Fact>
    Public Sub NivelulSiSubstructurileUrmeazaParintii()
        Dim t As TreeViewSourceDataTable = tabel()
        Dim nivel As Long = 0
        ' The level comes back through the ByRef nivel, which is reset to 0 before each call; node
        ' 3 sits two parents below top node 1, giving 2.
        t.getLevel(t.FindBycodNod(3), nivel)
        Assert.Equal(2L, nivel)
        nivel = 0
        t.getLevel(t.FindBycodNod(5), nivel)
        Assert.Equal(0L, nivel)

        ' With True the list starts with the node itself, then its children 2 and 4, then
        ' grandchild 3. With False, node 2 gives only 3 and leaf 3 gives an empty string.
        Assert.Equal("1, 2, 4, 3", t.getCoduriParintiSubStructuri(1, True))
        Assert.Equal("3", t.getCoduriParintiSubStructuri(2, False))
        Assert.Equal("", t.getCoduriParintiSubStructuri(3, False))
        ' As frmIndicatoare filters: the rows under node 1.
        Assert.Equal(3, t.Select("codParinte IN (" & t.getCoduriParintiSubStructuri(1, True) & ")").Length)
    End Sub

    <Fact>
    Public Sub ScoateVirguleleLasaDoarCodurile()
        ' Empty entries and leading or trailing commas are dropped, leaving the codes joined by ",
        ' "; a list of only separators becomes empty.
        Assert.Equal("1, 2, 100, 5", TreeViewSourceDataTable.scoateVirgulele(", 1, 2, , 100, 5, "))
        Assert.Equal("", TreeViewSourceDataTable.scoateVirgulele(", "))
    End Sub

    ''' <summary>
    ''' As frmDosarRaportare loads a tree: the same rows in the table and in its parent and
    ''' grandparent copies, joined by relations, so PozitieConcatenat can read the parent's; a top
    ''' row whose parent was not loaded must not break the load.
    ''' </summary>
    <Fact>
    Public Sub RelatiileParinteBuneluDauPozitiaConcatenata()
        Dim ds As New DSDate
        ' The relations are added before the expressions below, because Parent in those
        ' expressions resolves through them.
        ds.Tables("TreeViewSource").ParentRelations.Add(New DataRelation("relatie", ds.Tables("TreeViewSourceParinte").Columns("codNod"), ds.Tables("TreeViewSource").Columns("codParinte")))
        ds.Tables("TreeViewSourceParinte").ParentRelations.Add(New DataRelation("relatie2", ds.Tables("TreeViewSourceBunelu").Columns("codNod"), ds.Tables("TreeViewSourceParinte").Columns("codParinte")))
        Dim surse As New DataTable
        surse.Columns.Add("codNod", GetType(Long))
        surse.Columns.Add("codParinte", GetType(Long))
        surse.Columns.Add("Nivel", GetType(Integer))
        surse.Columns.Add("PozitieGrid", GetType(String))
        ' Row 7 is the top row (Nivel 100), and its parent 99 is loaded into none of the tables.
        surse.Rows.Add(7L, 99L, 100, "2")
        surse.Rows.Add(8L, 7L, 101, "3")
        surse.Rows.Add(9L, 8L, 102, "1")
        For Each t As DataTable In New DataTable() {ds.TreeViewSource, ds.TreeViewSourceBunelu, ds.TreeViewSourceParinte}
            Using cititor As DataTableReader = surse.CreateDataReader
                t.Load(cititor, LoadOption.OverwriteChanges)
            End Using
        Next
        ds.TreeViewSourceBunelu.PozitieConcatenatColumn.Expression = "IIF(Nivel>100,'',PozitieGrid)"
        ds.TreeViewSourceParinte.PozitieConcatenatColumn.Expression = "IIF(Nivel=100,PozitieGrid, Parent.PozitieConcatenat+'.'+PozitieGrid )"
        ' Trace for row 9: Nivel 102 is not 100 and its parent 8 has Nivel 101, not below 100, so
        ' row 9 takes the parent's value plus '.1'. Parent 8 in TreeViewSourceParinte takes
        ' grandparent 7's '2' (Nivel 100 is not above 100) plus '.3', giving 2.3.1.
        ds.TreeViewSource.PozitieConcatenatColumn.Expression = "IIF(Nivel=100,PozitieGrid,IIF(Parent.Nivel<100,PozitieGrid,Parent.PozitieConcatenat+'.'+PozitieGrid))"

        Assert.Equal("2", ds.TreeViewSource.FindBycodNod(7).PozitieConcatenat)
        Assert.Equal("2.3", ds.TreeViewSource.FindBycodNod(8).PozitieConcatenat)
        Assert.Equal("2.3.1", ds.TreeViewSource.FindBycodNod(9).PozitieConcatenat)
    End Sub

End Class
