' Builds the typed DataSets of Utilitare in memory and checks what callers rely on between Fill
' and Update. It covers the typed row events and their order, the columns computed by expressions,
' the required columns, the primary keys, and the relations that tie child rows to their parents
' and carry deletes down. Each test works on a new data set of its own, so no state is shared
' between tests.
Imports System.Data
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The typed DataSets of Utilitare held in memory, as the estimate, price-list and undo code
''' uses them between Fill and Update.
''' </summary>
Public Class DataSetsTests

    ''' <summary>
    ''' Sets only the columns that AddcorpDevizRow refuses as null, with codDeviz fixed at 10; the
    ''' second test shows that a row with codDeviz alone is rejected.
    ''' </summary>
    Private Shared Function LinieDeviz(ByVal tabel As dsDeviz.corpDevizDataTable, ByVal codResursa As Long, ByVal spor1 As Decimal) As dsDeviz.corpDevizRow
        Dim r As dsDeviz.corpDevizRow = tabel.NewcorpDevizRow()
        r.codDeviz = 10
        r.codDecont = 0
        r.codResursa = codResursa
        r.Nivel = 1
        r.InaltimeLinie = 20
        r.Spor1 = spor1
        Return r
    End Function

    <Fact>
    Public Sub CorpDeviz_RandAdaugat_RidicaEvenimenteleTipizateSiCalculeazaExpresiile()
        Dim ds As New dsDeviz
        Dim actiuni As New List(Of DataRowAction)
        Dim randuri As New List(Of dsDeviz.corpDevizRow)
        ' RowChanging and RowChanged each fire once per added row, so two adds give the four Add
        ' actions asserted below, in that order.
        AddHandler ds.corpDeviz.corpDevizRowChanging, Sub(s, e) actiuni.Add(e.Action)
        AddHandler ds.corpDeviz.corpDevizRowChanged, Sub(s, e)
                                                         actiuni.Add(e.Action)
                                                         randuri.Add(e.Row)
                                                     End Sub

        Dim r1 As dsDeviz.corpDevizRow = LinieDeviz(ds.corpDeviz, 501, 5D)
        ds.corpDeviz.AddcorpDevizRow(r1)
        Dim r2 As dsDeviz.corpDevizRow = LinieDeviz(ds.corpDeviz, 502, 0D)
        ds.corpDeviz.AddcorpDevizRow(r2)

        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Add, DataRowAction.Add}, actiuni.ToArray())
        Assert.Same(r1, randuri(0))
        Assert.Same(r2, randuri(1))
        ' AutoNr numbers the lines, Spor1Afisat hides a zero markup (expressions set by the DataSet).
        Assert.NotEqual(r1.AutoNr, r2.AutoNr)
        ' A Spor1 of 5 comes through the expression as 5, while r2's Spor1 of 0 comes out as
        ' DBNull.
        Assert.Equal(5D, CDec(r1("Spor1Afisat")))
        Assert.True(IsDBNull(r2("Spor1Afisat")))

        ' A copy keeps its typed tables and recomputes the expressions.
        Dim copie As dsDeviz = CType(ds.Copy(), dsDeviz)
        Assert.Equal(2, copie.corpDeviz.Count)
        Assert.Equal(5D, CDec(copie.corpDeviz(0)("Spor1Afisat")))

        ' The Changing and Changed handlers stay attached, but Delete raises RowDeleting and
        ' RowDeleted rather than those two, so only the new handler records an action.
        actiuni.Clear()
        AddHandler ds.corpDeviz.corpDevizRowDeleted, Sub(s, e) actiuni.Add(e.Action)
        r2.Delete()
        Assert.Equal({DataRowAction.Delete}, actiuni.ToArray())
    End Sub

    <Fact>
    Public Sub CorpDeviz_RandFaraColoaneObligatorii_EsteRefuzat()
        Dim ds As New dsDeviz
        Dim r As dsDeviz.corpDevizRow = ds.corpDeviz.NewcorpDevizRow()
        r.codDeviz = 10
        ' The failed add must leave the table empty rather than holding a half-filled row.
        Assert.Throws(Of NoNullAllowedException)(Sub() ds.corpDeviz.AddcorpDevizRow(r))
        Assert.Equal(0, ds.corpDeviz.Count)
    End Sub

    <Fact>
    Public Sub ListaPreturi_RanduriAdaugate_RidicaEvenimenteleSiPastreazaCheile()
        Dim ds As New dsListaPreturi
        Dim adaugate As New List(Of dsListaPreturi.MaterialeRow)
        AddHandler ds.Materiale.MaterialeRowChanged, Sub(s, e)
                                                         ' Only Add is kept, because RowChanged fires for
                                                         ' other actions as well.
                                                         If e.Action = DataRowAction.Add Then adaugate.Add(e.Row)
                                                     End Sub
        Dim m As dsListaPreturi.MaterialeRow = ds.Materiale.NewMaterialeRow()
        m.codResursa = 77
        m.ResursaTransportataSantier = False
        ds.Materiale.AddMaterialeRow(m)
        Assert.Same(m, adaugate.Single())
        ' A column that is never assigned stays DBNull in the added row.
        Assert.True(m.IsPretUnitarNull())

        ' TabelOrdonare is keyed by cod.
        Dim o As dsListaPreturi.TabelOrdonareRow = ds.TabelOrdonare.NewTabelOrdonareRow()
        o.cod = 3
        ds.TabelOrdonare.AddTabelOrdonareRow(o)
        Assert.Same(o, ds.TabelOrdonare.FindBycod(3))
        Dim dublura As dsListaPreturi.TabelOrdonareRow = ds.TabelOrdonare.NewTabelOrdonareRow()
        dublura.cod = 3
        ' The second row with cod 3 breaks the primary key and throws at add time, not at
        ' AcceptChanges.
        Assert.Throws(Of ConstraintException)(Sub() ds.TabelOrdonare.AddTabelOrdonareRow(dublura))
    End Sub

    <Fact>
    Public Sub UndoDeviz_RelatiileLeagaResurseleDeDevizSiStergereaSeTransmite()
        Dim ds As New dsUndoDeviz
        Dim deviz As dsUndoDeviz.DevizRow = ds.Deviz.NewDevizRow()
        deviz.codDeviz = 10
        ds.Deviz.AddDevizRow(deviz)
        Dim res As dsUndoDeviz.ResursaRow = ds.Resursa.NewResursaRow()
        res.codDeviz = 10
        res.codResursa = 501
        ds.Resursa.AddResursaRow(res)

        Assert.Same(deviz, res.DevizRow)
        Assert.Same(res, deviz.GetResursaRows().Single())

        ' A resource of an estimate that is not in the set breaks FK_Deviz_Resursa.
        Dim orfan As dsUndoDeviz.ResursaRow = ds.Resursa.NewResursaRow()
        orfan.codDeviz = 11
        orfan.codResursa = 502
        ' The foreign key is checked as the row is added, so an estimate code with no parent row
        ' throws at once.
        Assert.Throws(Of InvalidConstraintException)(Sub() ds.Resursa.AddResursaRow(orfan))

        ' Both rows were only added and never accepted, so Delete detaches the parent outright,
        ' and the relation's cascade detaches the resource too instead of marking it Deleted.
        deviz.Delete()
        Assert.Equal(DataRowState.Detached, res.RowState)
    End Sub

    <Fact>
    Public Sub ConfigurareNew_ObiecteleSiDevizeleStauSubParinteleLor()
        Dim ds As New dsConfigurareNew
        Dim inv As dsConfigurareNew.StructuraRow = ds.Structura.NewStructuraRow()
        inv.codStructura = 1
        ds.Structura.AddStructuraRow(inv)
        Dim ob As dsConfigurareNew.ObiecteRow = ds.Obiecte.NewObiecteRow()
        ' codParinte is the column the relations follow: the object points at the investment's
        ' codStructura 1, and the estimate points at the object's 2.
        ob.codStructura = 2
        ob.codParinte = 1
        ds.Obiecte.AddObiecteRow(ob)
        Dim dev As dsConfigurareNew.DevizeRow = ds.Devize.NewDevizeRow()
        dev.codStructura = 3
        dev.codParinte = 2
        ds.Devize.AddDevizeRow(dev)

        Assert.Same(inv, ob.StructuraRow)
        Assert.Same(ob, inv.GetObiecteRows().Single())
        Assert.Same(dev, ob.GetDevizeRows().Single())
        Assert.Same(ob, dev.ObiecteRow)
    End Sub

    <Fact>
    Public Sub StiluriExcelSiTabeleCautare_SeGasescDupaCheieSiRefuzaDublurile()
        ' The export reuses a workbook style when every formatting attribute matches.
        Dim stiluri As New dsExportGridExcel.StiluriExcelDataTable
        ' The first argument is the style's Index, and the key is formed by the other nine
        ' attributes, so a row that differs only in Index is still a duplicate.
        stiluri.AddStiluriExcelRow(0, -1, -16777216, "N2", "Arial", 8.25F, False, False, 16, GetType(Decimal).ToString)
        Assert.Equal(0, stiluri.FindByCuloareFundal_ARGBCuloareText_ARGBFormatCelulaFontCelula_NumeFontCelula_SizeFontCelula_BoldFontCelula_ItalicAliniereTipValoare(-1, -16777216, "N2", "Arial", 8.25F, False, False, 16, GetType(Decimal).ToString).Index)
        ' Only the sixth attribute, the bold flag, differs here, and that is enough for no match.
        Assert.Null(stiluri.FindByCuloareFundal_ARGBCuloareText_ARGBFormatCelulaFontCelula_NumeFontCelula_SizeFontCelula_BoldFontCelula_ItalicAliniereTipValoare(-1, -16777216, "N2", "Arial", 8.25F, True, False, 16, GetType(Decimal).ToString))
        Assert.Throws(Of ConstraintException)(Sub() stiluri.AddStiluriExcelRow(1, -1, -16777216, "N2", "Arial", 8.25F, False, False, 16, GetType(Decimal).ToString))

        ' The search panel finds the searched table again by its name.
        Dim tabele As New dsCautare.TableInfoDataTable
        tabele.AddTableInfoRow("Materiale", "codMaterial", "codListaResurse", "", "codEx", "Denumire", "")
        ' TableInfo is keyed by nume, so the second add with the same name is refused whatever its
        ' other values are.
        Dim t As dsCautare.TableInfoRow = tabele.FindBynume("Materiale")
        Assert.Equal("codListaResurse", t.cheiaStraina)
        Assert.Equal("codEx", t.Simbol)
        Assert.Throws(Of ConstraintException)(Sub() tabele.AddTableInfoRow("Materiale", "codMaterial", "", "", "", "Denumire", ""))
    End Sub

End Class
