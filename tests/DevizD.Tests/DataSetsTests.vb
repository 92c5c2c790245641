' Tests the typed DataSets DSRapoarte, dsInvestitii and dsImportExportRecapitulatie in memory,
' with no database or window involved. Each test builds a fresh DataSet, fills it through the
' generated New…Row and Add…Row methods, then checks one behaviour of the generated schema:
' computed grid marks and AutoNr, their survival through Copy and Clone, typed row events, parent
' lookups through relations, the foreign-key and cascade rule between structures and estimates,
' and round trips through XmlSerializer and BinaryFormatter. LinieCorpDeviz is the shared way to
' add report-body lines.
Imports System.Data
Imports DevizD
Imports Xunit

''' <summary>
''' The report and investment DataSets as the program fills them: the schema they build
''' (expressions, relations, constraints) and the events their tables raise.
''' </summary>
Public Class DataSetsTests

    ''' <summary>
    ''' Sets only Tip and Expandat, which the grid marks are computed from, plus a Denumire, and
    ''' returns the row after it is added, so callers read the expression columns from a row
    ''' attached to the table.
    ''' </summary>
    Private Shared Function LinieCorpDeviz(ByVal ds As DSRapoarte, ByVal tip As Long, ByVal expandat As Boolean) As DSRapoarte.tmpCorpDevizRow
        Dim r As DSRapoarte.tmpCorpDevizRow = ds.tmpCorpDeviz.NewtmpCorpDevizRow()
        r.Tip = tip
        r.Expandat = expandat
        r.Denumire = "linie"
        ds.tmpCorpDeviz.AddtmpCorpDevizRow(r)
        Return r
    End Function

    <Fact>
    Public Sub CorpDeviz_GridMarksFollowTipAndExpandat()
        Dim ds As New DSRapoarte()
        Dim capitol = LinieCorpDeviz(ds, 0, False)
        Dim restrans = LinieCorpDeviz(ds, 1, False)
        Dim desfacut = LinieCorpDeviz(ds, 1, True)

        ' Cases traced here: Tip 0 gives an empty expand mark; Tip 1 collapsed gives "+" and "v";
        ' Tip 1 expanded gives "-" and a single space.
        Assert.Equal("", capitol.ExpandatGridd)
        Assert.Equal("+", restrans.ExpandatGridd)
        Assert.Equal("-", desfacut.ExpandatGridd)
        Assert.Equal("v", restrans.ExplicitatGridd)
        Assert.Equal(" ", desfacut.ExplicitatGridd)

        ' The marks are computed, so a change of Expandat shows at once.
        restrans.Expandat = True
        Assert.Equal("-", restrans.ExpandatGridd)
        ' Each new line takes the next AutoNr.
        Assert.Equal(capitol.AutoNr + 1, restrans.AutoNr)
    End Sub

    <Fact>
    Public Sub CorpDeviz_CopyAndCloneKeepTheExpressions()
        Dim ds As New DSRapoarte()
        LinieCorpDeviz(ds, 1, False)

        ' Copy carries schema and data, so the collapsed Tip 1 row still evaluates to "+" in the
        ' copy.
        Dim copie As DSRapoarte = CType(ds.Copy(), DSRapoarte)
        Assert.Equal("+", copie.tmpCorpDeviz(0).ExpandatGridd)

        ' Clone carries only the schema, so the expression is checked on a row added afterwards,
        ' and the Same check shows the typed property points at the clone's own table.
        Dim clona As DSRapoarte = CType(ds.Clone(), DSRapoarte)
        Dim r = LinieCorpDeviz(clona, 1, True)
        Assert.Equal("-", r.ExpandatGridd)
        Assert.Same(clona.tmpCorpDeviz, clona.Tables("tmpCorpDeviz"))
    End Sub

    <Fact>
    Public Sub TablesRaiseTypedRowEvents()
        Dim ds As New DSRapoarte()
        Dim actiuni As New List(Of String)
        ' Only RowChanged is hooked on Recapitulatie, and only RowChanging and RowDeleted on
        ' tmpCorpDeviz, which fixes which actions can appear in the list.
        AddHandler ds.Recapitulatie.RecapitulatieRowChanged, Sub(s, e) actiuni.Add("recap " & e.Action.ToString() & " " & e.Row.Denumire)
        AddHandler ds.tmpCorpDeviz.tmpCorpDevizRowChanging, Sub(s, e) actiuni.Add("corp " & e.Action.ToString())
        AddHandler ds.tmpCorpDeviz.tmpCorpDevizRowDeleted, Sub(s, e) actiuni.Add("corp sters")

        Dim rec As DSRapoarte.RecapitulatieRow = ds.Recapitulatie.NewRecapitulatieRow()
        rec.codDeviz = 1
        rec.Denumire = "Materiale"
        ds.Recapitulatie.AddRecapitulatieRow(rec)
        rec.Denumire = "Manopera"
        Dim corp = LinieCorpDeviz(ds, 1, False)
        corp.Delete()

        ' Deleting a row raises RowDeleting and RowDeleted, not RowChanging, so the tmpCorpDeviz
        ' delete shows up only as "corp sters" and its add only as "corp Add".
        Assert.Equal(New String() {"recap Add Materiale", "recap Change Manopera", "corp Add", "corp sters"}, actiuni.ToArray())
    End Sub

    <Fact>
    Public Sub DPU_RowsFindTheirParentsThroughTheRelations()
        ' Rows are linked by matching key values alone: PozitieDeviz 7 ties the GR row to the
        ' deviz row, and PozitieDeviz 7 with PozitieArticol 3 ties the R row to the GR row.
        Dim ds As New DSRapoarte()
        Dim deviz As DSRapoarte.Tabel_DPU_DevizRow = ds.Tabel_DPU_Deviz.NewTabel_DPU_DevizRow()
        deviz.PozitieDeviz = 7
        ds.Tabel_DPU_Deviz.AddTabel_DPU_DevizRow(deviz)
        Dim gr As DSRapoarte.Tabel_DPU_GRRow = ds.Tabel_DPU_GR.NewTabel_DPU_GRRow()
        gr.PozitieDeviz = 7
        gr.PozitieArticol = 3
        ds.Tabel_DPU_GR.AddTabel_DPU_GRRow(gr)
        Dim res As DSRapoarte.Tabel_DPU_RRow = ds.Tabel_DPU_R.NewTabel_DPU_RRow()
        res.PozitieDeviz = 7
        res.PozitieArticol = 3
        res.PozitieResursa = 1
        ds.Tabel_DPU_R.AddTabel_DPU_RRow(res)

        Assert.Same(deviz, gr.Tabel_DPU_DevizRow)
        Assert.Same(gr, res.Tabel_DPU_GRRow)
        Assert.Equal(1, deviz.GetTabel_DPU_GRRows().Length)
        ' FindByPozitieDeviz works only because PozitieDeviz is the primary key of
        ' Tabel_DPU_Deviz.
        Assert.Same(deviz, ds.Tabel_DPU_Deviz.FindByPozitieDeviz(7))
    End Sub

    <Fact>
    Public Sub Investitii_DeletingAStructureRemovesItsEstimates()
        Dim ds As New dsInvestitii()
        Dim s As dsInvestitii.StructuraRow = ds.Structura.NewStructuraRow()
        s.codStructura = 10
        ds.Structura.AddStructuraRow(s)
        Dim d As dsInvestitii.DevizRow = ds.Deviz.NewDevizRow()
        d.codStructura = 10
        d.codDeviz = 5
        ds.Deviz.AddDevizRow(d)
        Dim c As dsInvestitii.ComparativInvestitiiRow = ds.ComparativInvestitii.NewComparativInvestitiiRow()
        c.codStructura = 10
        c.codComparativ = 1
        ds.ComparativInvestitii.AddComparativInvestitiiRow(c)

        Assert.Same(s, c.StructuraRow)
        Assert.Equal(1, s.GetComparativInvestitiiRows().Length)
        ' An estimate whose structure does not exist is refused.
        Dim orfan As dsInvestitii.DevizRow = ds.Deviz.NewDevizRow()
        orfan.codStructura = 99
        orfan.codDeviz = 6
        ' No structure has code 99, so the foreign-key constraint rejects the add.
        Assert.Throws(Of InvalidConstraintException)(Sub() ds.Deviz.AddDevizRow(orfan))

        ' The delete cascades to the estimate with codStructura 10; Select with no arguments skips
        ' deleted rows, hence zero.
        s.Delete()
        Assert.Equal(0, ds.Deviz.Select().Length)
    End Sub

    <Fact>
    Public Sub ImportExportRecapitulatie_CititPrinXmlSerializer_IsiPastreazaRandurile()
        Dim ds As New dsImportExportRecapitulatie()
        ds.Recapitulatii.AddRecapitulatiiRow(1, 71, "Recapitulatie A", 0)
        ' Round trip through text: the typed DataSet must come back as dsImportExportRecapitulatie
        ' with its row intact.
        Dim serializator As New Xml.Serialization.XmlSerializer(GetType(dsImportExportRecapitulatie))
        Dim scris As New IO.StringWriter()
        serializator.Serialize(scris, ds)

        Dim citit As dsImportExportRecapitulatie = CType(serializator.Deserialize(New IO.StringReader(scris.ToString())), dsImportExportRecapitulatie)
        Assert.Equal("Recapitulatie A", citit.Recapitulatii(0).Denumire)
    End Sub

    <Fact>
    Public Sub ImportExportRecapitulatie_CititPrinBinaryFormatter_IsiPastreazaRandurile()
        Dim ds As New dsImportExportRecapitulatie()
        ds.Recapitulatii.AddRecapitulatiiRow(1, 71, "Recapitulatie A", 0)
        Dim formatare As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        Dim flux As New MemoryStream()
        formatare.Serialize(flux, ds)
        ' Rewind the stream so Deserialize reads from the first byte written.
        flux.Position = 0

        Dim citit As dsImportExportRecapitulatie = CType(formatare.Deserialize(flux), dsImportExportRecapitulatie)
        Assert.Equal("Recapitulatie A", citit.Recapitulatii(0).Denumire)
    End Sub

End Class
