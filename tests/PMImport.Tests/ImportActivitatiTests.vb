Imports System.ComponentModel
Imports System.Data
Imports System.Reflection
Imports GarneTo.PMDatasets
Imports GarneTo.PMImport
Imports Xunit

''' <summary>
''' frmImportActivitati on an estimate read into dsReorganizareActivitati in memory: the file
''' itself is Jet (OleDb), so the tables its adapters fill are loaded here the way Fill leaves them.
''' </summary>
Public Class ImportActivitatiTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Membru(Of T)(ByVal frm As frmImportActivitati, ByVal nume As String) As T
        Return CType(GetType(frmImportActivitati).GetProperty(nume, Flags).GetValue(frm, Nothing), T)
    End Function

    Private Shared Sub Apel(ByVal frm As frmImportActivitati, ByVal nume As String, ByVal ParamArray args() As Object)
        GetType(frmImportActivitati).GetMethod(nume, Flags).Invoke(frm, args)
    End Sub

    Private Shared Sub Rand(ByVal t As DataTable, ByVal ParamArray perechi() As Object)
        Dim valori(t.Columns.Count - 1) As Object
        For i As Integer = 0 To perechi.Length - 1 Step 2
            valori(t.Columns(CStr(perechi(i))).Ordinal) = perechi(i + 1)
        Next
        t.LoadDataRow(valori, True)
    End Sub

    ''' <summary>
    ''' One investment with one object and two devize. Deviz 20 holds article 500 twice, article
    ''' 600 that belongs to norm 900, the norm line itself and a direct resource; deviz 21 is empty.
    ''' </summary>
    Private Shared Function Formular() As frmImportActivitati
        Dim frm As New frmImportActivitati("pm.mdb", "deviz.mdb")
        Dim ds As dsReorganizareActivitati = Membru(Of dsReorganizareActivitati)(frm, "DsReorganizareActivitati")
        Dim luni As New Date(2026, 1, 5)
        Rand(ds.DetaliiInvObDev, "CodInvestitie", 100L, "DenumireInvestitie", "Scoala", "codObiect", 10L, "SimbolObiect", "1", "DenumireObiect", "Corp A",
             "dataInceput", luni, "dataSfarsit", luni.AddDays(4), "Cantitate", 1.0, "UM", "buc", "Tip", "O")
        Rand(ds.DetaliiInvObDev, "CodInvestitie", 100L, "DenumireInvestitie", "Scoala", "codObiect", 10L, "codDeviz", 21L, "SimbolDeviz", "1.2", "DenumireDeviz", "Instalatii",
             "dataInceput", luni, "dataSfarsit", luni.AddDays(4), "Cantitate", 1.0, "UM", "buc", "Tip", "D")
        Rand(ds.DetaliiInvObDev, "CodInvestitie", 100L, "DenumireInvestitie", "Scoala", "codObiect", 10L, "codDeviz", 20L, "SimbolDeviz", "1.1", "DenumireDeviz", "Structura",
             "dataInceput", luni, "dataSfarsit", luni.AddDays(2), "Cantitate", 1.0, "UM", "buc", "Tip", "D")
        Rand(ds.corpDeviz, "AutoNr", 1, "CodDeviz", 20L, "Pozitie", 1, "Provenienta", "A", "CodArticol", 500L, "Denumire", "Sapatura", "UM", "mc", "CantitateCuSpor", 10.0, "Tip", 0)
        Rand(ds.corpDeviz, "AutoNr", 2, "CodDeviz", 20L, "Pozitie", 2, "Provenienta", "A", "CodArticol", 500L, "Denumire", "Sapatura adanca", "UM", "mc", "CantitateCuSpor", 4.0, "Tip", 0)
        Rand(ds.corpDeviz, "AutoNr", 3, "CodDeviz", 20L, "Pozitie", 3, "Provenienta", "A", "CodArticol", 600L, "codNC", 900L, "Denumire", "Armare", "UM", "kg", "Tip", 0)
        Rand(ds.corpDeviz, "AutoNr", 4, "CodDeviz", 20L, "Pozitie", 4, "Provenienta", "NC", "CodArticol", 900L, "codNC", 900L, "Denumire", "Beton armat", "UM", "mc", "CantitateCuSpor", 2.0, "Tip", 0)
        Rand(ds.corpDeviz, "AutoNr", 5, "CodDeviz", 20L, "Pozitie", 5, "Provenienta", "D", "codResursa", 4711L, "Denumire", "Ciment", "UM", "kg", "CantitateCuSpor", 50.0, "Tip", 1, "TipCorectat", 1,
             "PretUnitarMaterialeMonedaLucru", 0.5)
        Return frm
    End Function

    <Fact>
    Public Sub ArboreleArataObiecteleDevizeleSiArticolele()
        Dim frm As frmImportActivitati = Formular()
        Apel(frm, "loadInTree", 3)
        Dim tree As TreeView = Membru(Of TreeView)(frm, "TreeObiect")

        Dim inv As TreeNode = tree.Nodes.Cast(Of TreeNode).Single()
        Assert.Equal("Scoala", inv.Text)
        Dim obiect As TreeNode = inv.Nodes.Cast(Of TreeNode).Single()
        Assert.Equal("Corp A", obiect.Text)
        ' Devize in SimbolDeviz order; the article of norm 900 shows only through the norm line.
        Assert.Equal(New String() {"Structura", "Instalatii"}, obiect.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        Assert.Equal(New String() {"Sapatura", "Sapatura adanca", "Beton armat", "Ciment"}, obiect.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
        Assert.Empty(obiect.Nodes(1).Nodes)

        Apel(frm, "loadInTree", 1)
        Assert.Empty(tree.Nodes(0).Nodes(0).Nodes)
    End Sub

    ''' <summary>
    ''' What bgw_DoWork reads from the file before Import: the article resources (two labour lines
    ''' of the same worker and price) and the deviz equipment, then the project row it adds.
    ''' </summary>
    Private Shared Function Pregatit() As frmImportActivitati
        Dim frm As frmImportActivitati = Formular()
        Dim ds As dsReorganizareActivitati = Membru(Of dsReorganizareActivitati)(frm, "DsReorganizareActivitati")
        Rand(ds.corpDevizResurse, "CodDeviz", 20L, "Pozitie", 1, "CodArticol", 500L, "codResursa", 1L, "Denumire", "Muncitor cat. II", "UM", "ora", "CantitateCuSpor", 20.0,
             "PretUnitarManoperaMonedaLucru", 30.0, "TipCorectat", 2, "CodObiect", 10L)
        Rand(ds.corpDevizResurse, "CodDeviz", 20L, "Pozitie", 2, "CodArticol", 500L, "codResursa", 1L, "Denumire", "Muncitor cat. II", "UM", "ora", "CantitateCuSpor", 13.0,
             "PretUnitarManoperaMonedaLucru", 30.0, "TipCorectat", 2, "CodObiect", 10L)
        Rand(ds.Echipamente, "AutoNr", 1000001, "cod", 20L, "Provenienta", "D", "codEchipament", 7000L, "Denumire", "Pompa", "UM", "buc", "Cantitate", 2.0, "Pret", 1000.0)
        Membru(Of pmDataSet)(frm, "PmDataSet").Proiect.AddProiectRow("", "268", "PM", Today, Today, 8, 1, "", "", "", True, "", "12345", 0, 0, 0, "DI", "", Date.Now, 8)
        Return frm
    End Function

    Private Shared Function Copii(ByVal pm As pmDataSet, ByVal parinte As Integer) As pmDataSet.ActivitateRow()
        Return pm.Activitate.Select("codObiect = " & parinte, "indexInParent").Cast(Of pmDataSet.ActivitateRow).ToArray
    End Function

    <Fact>
    Public Sub ImportulPeArticoleCreeazaActivitatileSiResursele()
        Dim frm As frmImportActivitati = Pregatit()
        Dim pm As pmDataSet = Membru(Of pmDataSet)(frm, "PmDataSet")
        Apel(frm, "Import", 3, New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing), 0, 1, 6)

        Dim obiect As pmDataSet.ActivitateRow = Copii(pm, 0).Single()
        Assert.Equal("Corp A", obiect.denumire)
        Assert.Equal(10L, obiect.codWindoc)
        Dim devize() As pmDataSet.ActivitateRow = Copii(pm, obiect.idActivitate)
        Assert.Equal(New String() {"Structura", "Instalatii"}, devize.Select(Function(a) a.denumire).ToArray)

        ' One activity per shown line, then the deviz equipment; article 500 occurs twice, so each
        ' line's code is offset by its position.
        Dim linii() As pmDataSet.ActivitateRow = Copii(pm, devize(0).idActivitate)
        Assert.Equal(New String() {"Sapatura", "Sapatura adanca", "Beton armat", "Ciment", "Montarea echipamentelor la devizul Structura"}, linii.Select(Function(a) a.denumire).ToArray)
        Assert.Equal(501L, linii(0).codWindoc)
        Assert.Equal(502L, linii(1).codWindoc)
        Assert.Equal(4711L, linii(3).codWindoc)
        Assert.All(linii, Sub(a) Assert.Equal(CInt(GarneTo.PMClase.TipCalcul.Automat), a.TipCalcul))
        Assert.Empty(Copii(pm, devize(1).idActivitate))

        ' The worker shared by both lines is one resource; each line keeps its own hours.
        Dim muncitor As pmDataSet.ResursaRow = pm.Resursa.Select("denumire = 'Muncitor cat. II'").Cast(Of pmDataSet.ResursaRow).Single()
        Assert.Equal(New Double() {20, 13}, muncitor.GetAtasataRows().OrderBy(Function(a) a.idActivitate).Select(Function(a) a.cantitate).ToArray)
        Assert.Equal(20.0, linii(0).durataOre)
        Assert.Equal(3, linii(0).durata)
        Assert.Equal(50.0, linii(3).GetAtasataRows().Single().cantitate)
        Dim pompa As pmDataSet.AtasataRow = linii(4).GetAtasataRows().Single()
        Assert.Equal(CShort(GarneTo.PMClase.TipResursa.Echipament), pompa.tip)
        Assert.Equal(2.0, pompa.cantitate)
    End Sub

    <Fact>
    Public Sub ImportulPeDevizeStrangeResurseleSiComaseazaLiniile()
        Dim frm As frmImportActivitati = Pregatit()
        Dim pm As pmDataSet = Membru(Of pmDataSet)(frm, "PmDataSet")
        Apel(frm, "Import", 2, New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing), 0, 0, 3)

        Dim obiect As pmDataSet.ActivitateRow = Copii(pm, 0).Single()
        Dim structura As pmDataSet.ActivitateRow = Copii(pm, obiect.idActivitate)(0)
        Assert.Equal("Structura", structura.denumire)
        Assert.Empty(Copii(pm, structura.idActivitate))
        ' All the deviz's labour lands on the deviz activity as one attachment of 20 + 13 hours.
        Assert.Equal(33.0, structura.GetAtasataRows().Single().cantitate)
        ' Its lines are recorded as merged into the deviz.
        For Each cod As Long In New Long() {501, 502, 4711}
            Assert.NotNull(pm.Comasate.FindByCodWindocparinte(cod, 20))
        Next
    End Sub

    <Fact>
    Public Sub ImportulPeDevizeComaseazaResursaDirectaFaraCodDupaArticol()
        Dim frm As frmImportActivitati = Pregatit()
        Dim pm As pmDataSet = Membru(Of pmDataSet)(frm, "PmDataSet")
        ' A direct resource line with no resource code, beside the coded one of deviz 20.
        Rand(Membru(Of dsReorganizareActivitati)(frm, "DsReorganizareActivitati").corpDeviz, "AutoNr", 6, "CodDeviz", 20L, "Pozitie", 6, "Provenienta", "D", "CodArticol", 800L,
             "Denumire", "Nisip", "UM", "mc", "CantitateCuSpor", 3.0, "Tip", 1, "TipCorectat", 1)
        Apel(frm, "Import", 2, New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing), 0, 0, 3)

        ' Like the article level, the line goes by its article code.
        Assert.NotNull(pm.Comasate.FindByCodWindocparinte(800, 20))
        Assert.NotNull(pm.Comasate.FindByCodWindocparinte(4711, 20))
    End Sub

    <Fact>
    Public Sub ImportulCareEsueazaNuSeSalveazaSiNuSeAnuntaReusit()
        Dim frm As frmImportActivitati = Formular()
        Dim mesaje As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal).ToList()
                                       mesaje.Add(CStr(f.GetType().GetField("msgbox_text", Flags)?.GetValue(f)))
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            Apel(frm, "bgw_RunWorkerCompleted", Nothing, New RunWorkerCompletedEventArgs(Nothing, New InvalidCastException("Conversion from type 'DBNull' to type 'Long' is not valid."), False))
        End Using

        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        Assert.Contains(mesaje, Function(m) m.Contains("DBNull"))
        Assert.DoesNotContain(mesaje, Function(m) m.Contains("succes"))
    End Sub
End Class
