Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' Estimates brought in and sent out behind the licence, on the database the program's upgrade
''' builds: the user logged in, the main window and the measurements window made as in
''' CaleaInvestitiiTests, the import/export wizard as the main menu opens it for that window, and
''' the imported estimates opened in frmDeviz as openFolder opens them.
''' </summary>
Public Class ImportDevizeTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Function cod(ByVal sql As String) As Long
        Return CLng(_db.Valoare(sql))
    End Function

    ''' <summary>
    ''' The user logged in (the account the upgrade creates), the main window and the
    ''' measurements window made, as CaleaInvestitiiTests.inArbore makes them; the steps get that
    ''' window and the messages shown so far. The editors are closed after.
    ''' </summary>
    Private Sub logat(ByVal pasi As Action(Of frmInvestitii_2011, List(Of String)))
        CaleaInvestitiiTests.inArbore(
            Sub(frm, comanda, mesaje)
                Try
                    pasi(frm, mesaje)
                Finally
                    For Each f As Form In Application.OpenForms.OfType(Of frmDeviz)().ToList()
                        FereastraPrincipalaTests.mesajeInTimp(Sub() f.Dispose())
                    Next
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The wizard for the window's kind: the operation, the file and the structure to import under,
    ''' Next (its importer reads the file and shows it; the check looks at the importer), the first
    ''' investment of the importer's tree checked, Next again, and the import waited for: its end
    ''' ("Realizat") or, for a refused one, the wizard closed ("Inchis").
    ''' </summary>
    Private Shared Sub importa(ByVal frm As frmInvestitii_2011, ByVal operatie As String, ByVal fisier As String, ByVal codStructura As Long,
                               ByVal mesaje As List(Of String), ByVal verifica As Action(Of Form), Optional ByVal sfarsit As String = "Realizat")
        Using asistent As New frmImportExportNew2(frm.TipFereastra)
            Dim stare As String = ""
            mesaje.AddRange(cuDa(
                Sub()
                    asistent.Show()
                    CType(membru(asistent, operatie), RadioButton).Checked = True
                    CType(membru(asistent, "tbFisier"), TextBox).Text = fisier
                    Assert.True(CType(membru(asistent, "trvStructura"), Investitii_DataSourceTreeview).selectNod(codStructura, True))
                    Dim inainte As Button = CType(membru(asistent, "btnNext"), Button)
                    inainte.PerformClick()
                    Dim importator As Form = CType(membru(asistent, "pnlImportator"), Panel).Controls.OfType(Of Form)().Single()
                    asteapta(200)
                    verifica(importator)
                    CType(membru(importator, "trvDevize"), TreeView).Nodes(0).Checked = True
                    inainte.PerformClick()
                    Dim eticheta As Label = CType(membru(asistent, "lblProgresAll"), Label)
                    panaLaSfarsit(Function() asistent.IsDisposed OrElse eticheta.Text = "Realizat")
                    stare = If(asistent.IsDisposed, "Inchis", eticheta.Text)
                End Sub))
            Assert.True(stare = sfarsit, String.Join(" | ", mesaje))
        End Using
    End Sub

    ''' <summary>The estimate opened in frmDeviz as openFolder opens it; its lines (symbol:quantity) as the editor holds them.</summary>
    Private Shared Function liniiInEditor(ByVal codDeviz As Long, ByVal mesaje As List(Of String)) As String
        Dim corp As DataTable = CType(membru(EditorDevizTests.deschisInEditor(codDeviz, mesaje), "_dtCorpDeviz"), DataTable)
        Assert.True(corp IsNot Nothing, String.Join(" | ", mesaje))
        Return String.Join(" / ", corp.Select("Tip=0", "Poz_0").Select(Function(r) r("Simbol").ToString.Trim & ":" & r("cntDB").ToString))
    End Function

    ''' <summary>
    ''' One estimate of a WinDev offer printout as the reader takes it: the heading (the DocLib
    ''' reader the window hands the file to splits it at the form's title and reads its investment,
    ''' object and estimate lines; the window reads its own OBIECTIV, object and works category), the
    ''' column captions under the currency line, the technical section with one direct resource on its
    ''' five lines (index, symbol, unit, quantity, unit price and material; labour; equipment;
    ''' transport; total), then the footer with its indirect costs, profit and VAT.
    ''' </summary>
    Private Shared Function devizWinDev(ByVal investitie As String, ByVal deviz As String, ByVal simbol As String, ByVal denumire As String,
                                        ByVal material As String, ByVal manopera As String) As String()
        Return {
            "Formularul C5",
            linie(0, "Obiectivul:", 40, investitie),
            linie(0, "OBIECTIV:", 15, investitie),
            linie(0, "Obiectul:", 40, "Corp A"),
            linie(19, "Deviz oferta", 39, deviz),
            linie(5, "Categoria de lucrari:", 27, deviz & " [ lei ]"),
            linie(1, "Nr.cr", 7, "Capitolul", 25, "U. M.", 32, "Cantitatea", 45, "Pretul unitar", 64, "Materiale", 76, "Manopera", 86, "Utilaj", 94, "Transport", 104, "TOTAL"),
            "Sectiunea tehnica",
            "SECTIUNE TEHNICA",
            linie(4, "1", 7, simbol, 22, If(material = "0.00", "ora", "mc"), 36, "10.000", 50, "20.00", 72, material),
            linie(76, manopera),
            linie(1, denumire, 86, "0.00"),
            linie(94, "0.00"),
            linie(98, "200.00"),
            "    TOTAL A:",
            linie(4, "Cheltuieli directe din articole:", 60, "200.00"),
            linie(4, "Alte cheltuieli directe:", 60, "0.00"),
            linie(4, "Total cheltuieli directe:", 60, "200.00"),
            linie(4, "Cheltuieli indirecte:"),
            linie(20, "200.00 * 0.10 = 20.00"),
            linie(4, "Profit:", 60, "11.00"),
            linie(20, "220.00 * 0.05 = 11.00"),
            linie(4, "TVA", 20, "231.00 * 19 % = 43.89")}
    End Function

    ''' <summary>The lines in a temporary WinDev offer file (.o60).</summary>
    Private Shared Function fisierWinDev(ByVal linii As IEnumerable(Of String)) As String
        Dim fisier As String = IO.Path.Combine(IO.Path.GetTempPath(), "windev_" & Guid.NewGuid.ToString("N") & ".o60")
        IO.File.WriteAllLines(fisier, linii.ToArray)
        Return fisier
    End Function

    <Fact>
    Public Sub ImportWinDev_DouaDevize_SeArataInFereastraSeImportaSiSeDeschidCuLiniileLor()
        logat(
            Sub(frm, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim fisier As String = fisierWinDev(devizWinDev("Scoala WinDev", "Zidarie", "100001", "Zidar categoria III", "0.00", "200.00") _
                                                    .Concat(devizWinDev("Scoala WinDev", "Betoane", "3400123", "Beton C12/15", "200.00", "0.00")))
                Try
                    importa(frm, "rbImportWinDev", fisier, radacina, mesaje,
                        Sub(importator)
                            ' The window shows what the reader found: the investment, its object and the two
                            ' estimates in the tree, the file's lines in the grid.
                            Dim arbore As TreeView = CType(membru(importator, "trvDevize"), TreeView)
                            Assert.True(arbore.Nodes.Count = 1, String.Join(" | ", mesaje))
                            Assert.Equal("Scoala WinDev", arbore.Nodes(0).Text)
                            Assert.Equal({"Zidarie", "Betoane"}, arbore.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
                            Assert.True(CType(membru(importator, "dgvWinDev"), DataGridView).Rows.Count > 0)
                        End Sub)
                Finally
                    IO.File.Delete(fisier)
                End Try

                ' The investment under the collection, its object and the two estimates, each opening with its line.
                Dim investitie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala WinDev'")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & investitie & " AND Denumire='Corp A'")
                For Each d As String() In {New String() {"Zidarie", "100001:10"}, New String() {"Betoane", "3400123:10"}}
                    Dim deviz As Long = cod("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura WHERE S.codParinte=" & obiect & " AND S.Denumire='" & d(0) & "'")
                    Assert.Equal(d(1), liniiInEditor(deviz, mesaje))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportWinDev_CantitateNevalida_LiniaSemnalataImportulRefuzatAsistentulSeInchide()
        logat(
            Sub(frm, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim fisier As String = fisierWinDev(devizWinDev("Scoala gresita", "Zidarie", "100001", "Zidar categoria III", "0.00", "200.00") _
                                                    .Select(Function(l) l.Replace("10.000", "doi   ")))
                Try
                    ' The reader flags the line with its check's message, on the lines the window's errors filter shows;
                    ' the import is refused as its message says, and the wizard closes with it.
                    importa(frm, "rbImportWinDev", fisier, radacina, mesaje,
                        Sub(importator)
                            Dim erori As DataRow() = CType(membru(importator, "dsImportWD"), DataSet).Tables("Fisier").Select("Eroare=True")
                            Assert.Equal({"Eroare : cantitatea nu este un numar valid!"}, erori.Select(Function(r) r.RowError).ToArray)
                        End Sub, "Inchis")
                Finally
                    IO.File.Delete(fisier)
                End Try
                Assert.True(mesaje.Any(Function(m) m.StartsWith("Importul se va inchide")) AndAlso Not mesaje.Any(Function(m) m.StartsWith("Importul s-a realizat")), String.Join(" | ", mesaje))
                Assert.Equal(0, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE Denumire='Scoala gresita'")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportWinDev_FaraSporuriInFisier_LiniaSeDeschideFaraSpor()
        logat(
            Sub(frm, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                ' The labour line carries no surcharges (no "Sp.mat" block): the line opens in the editor with none.
                Dim fisier As String = fisierWinDev(devizWinDev("Scoala fara spor", "Betoane", "3400123", "Beton C12/15", "200.00", "0.00"))
                Try
                    importa(frm, "rbImportWinDev", fisier, radacina, mesaje, Sub(importator) Return)
                Finally
                    IO.File.Delete(fisier)
                End Try
                Dim investitie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala fara spor'")
                Dim deviz As Long = cod("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura INNER JOIN Structura O ON O.codStructura=S.codParinte WHERE O.codParinte=" & investitie)
                Dim corp As DataTable = CType(membru(EditorDevizTests.deschisInEditor(deviz, mesaje), "_dtCorpDeviz"), DataTable)
                Assert.Equal("3400123:", String.Join(" / ", corp.Select("Tip=0", "Poz_0").Select(Function(r) r("Simbol").ToString.Trim & ":" & r("SporDB1").ToString)))
            End Sub)
    End Sub

    ''' <summary>
    ''' An offer estimate (form C5) as frmImportDocLib reads it, in a temporary file: the heading, then,
    ''' after the technical section's header, one labour resource on its four lines (index, symbol, unit,
    ''' quantity, unit price and material; name and labour; equipment; transport and total, in the
    ''' reader's default columns), then the footer with its indirect costs, profit and VAT.
    ''' </summary>
    Friend Shared Function fisierDocLib(ByVal investitie As String) As String
        Dim fisier As String = IO.Path.Combine(IO.Path.GetTempPath(), "doclib_" & Guid.NewGuid.ToString("N") & ".txt")
        IO.File.WriteAllLines(fisier, New String() {
            "Formularul C5",
            linie(0, "Obiectivul:", 40, investitie),
            linie(0, "Obiectul:", 40, "Corp A"),
            linie(19, "Deviz oferta", 39, "Zidarie"),
            "Sectiunea tehnica",
            linie(0, "Nr. Capitol", 40, "CANTITATEA"),
            linie(8, "  1", 12, "10001", 29, "ora", 41, "10.000", 56, "20.00", 71, "0.00"),
            linie(8, "Zidar", 80, "200.00"),
            linie(8, "categoria III", 95, "0.00"),
            linie(8, "lucrari de zidarie", 107, "0.00", 120, "200.00"),
            New String("-"c, 60),
            linie(4, "Cheltuieli directe din articole:", 60, "200.00"),
            linie(4, "Alte cheltuieli directe:", 60, "0.00"),
            linie(4, "Total cheltuieli directe:", 60, "200.00"),
            linie(4, "Cheltuieli indirecte:"),
            linie(20, "200.00 * 0.10 = 20.00"),
            linie(4, "Profit:", 60, "11.00"),
            linie(20, "220.00 * 0.05 = 11.00"),
            linie(4, "T.V.A.", 20, "231.00 * 19 % = 43.89")})
        Return fisier
    End Function

    <Fact>
    Public Sub ImportDocLib_DevizulImportat_SeDeschideInEditorCuLiniaSa()
        logat(
            Sub(frm, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                ' The import matches the resources to the catalogue and renumbers those it finds none for;
                ' the estimate's lines follow them.
                Dim fisier As String = fisierDocLib("Scoala DocLib deschisa")
                Try
                    importa(frm, "rbImportDoclib", fisier, radacina, mesaje, Sub(importator) Return)
                Finally
                    IO.File.Delete(fisier)
                End Try
                Dim investitie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala DocLib deschisa'")
                Dim deviz As Long = cod("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura INNER JOIN Structura O ON O.codStructura=S.codParinte WHERE O.codParinte=" & investitie)
                Assert.Equal("10001:10", liniiInEditor(deviz, mesaje))
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportDocLib_RandDeUnsprezeceCaractere_FaraEroareSiCuLiniaSa()
        logat(
            Sub(frm, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                ' A line of exactly eleven characters under the form's title (a page mark) is no resource line:
                ' the reader passes over it without an error message and the estimate keeps its line.
                Dim fisier As String = fisierDocLib("Scoala DocLib pagina")
                Dim linii As New List(Of String)(IO.File.ReadAllLines(fisier))
                linii.Insert(1, "   Pagina 2")
                IO.File.WriteAllLines(fisier, linii)
                Try
                    importa(frm, "rbImportDoclib", fisier, radacina, mesaje, Sub(importator) Return)
                Finally
                    IO.File.Delete(fisier)
                End Try
                Assert.False(mesaje.Any(Function(m) m.StartsWith("Eroare")), String.Join(" | ", mesaje))
                Dim investitie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala DocLib pagina'")
                Dim deviz As Long = cod("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura INNER JOIN Structura O ON O.codStructura=S.codParinte WHERE O.codParinte=" & investitie)
                Assert.Equal("10001:10", liniiInEditor(deviz, mesaje))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportMSProject_DevizulImportat_FisierulTineLiniaSa()
        logat(
            Sub(frm, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim fisier As String = fisierDocLib("Scoala MS Project")
                Try
                    importa(frm, "rbImportDoclib", fisier, radacina, mesaje, Sub(importator) Return)
                Finally
                    IO.File.Delete(fisier)
                End Try
                Dim investitie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala MS Project'")
                ' The wizard's MS Project export of the investment into an XML file.
                Dim xml As String = IO.Path.Combine(IO.Path.GetTempPath(), "mspm_" & Guid.NewGuid.ToString("N") & ".xml")
                Try
                    Using asistent As New frmImportExportNew2(frm.TipFereastra)
                        Dim stare As String = ""
                        mesaje.AddRange(cuDa(
                            Sub()
                                asistent.Show()
                                CType(membru(asistent, "rbExportMSPM"), RadioButton).Checked = True
                                CType(membru(asistent, "tbFisier"), TextBox).Text = xml
                                Assert.True(CType(membru(asistent, "trvStructura"), Investitii_DataSourceTreeview).selectNod(investitie, True))
                                Dim inainte As Button = CType(membru(asistent, "btnNext"), Button)
                                inainte.PerformClick()
                                inainte.PerformClick()
                                Dim eticheta As Label = CType(membru(asistent, "lblProgresAll"), Label)
                                panaLaSfarsit(Function() eticheta.Text = "Realizat" OrElse eticheta.Text = "Intrerupt")
                                stare = eticheta.Text
                            End Sub))
                        Assert.True(stare = "Realizat", stare & " | " & String.Join(" | ", mesaje))
                    End Using
                    ' The project's tasks (the estimate) and its resource: the estimate's line.
                    Dim text As String = IO.File.ReadAllText(xml)
                    Assert.True(text.Contains("Zidarie") AndAlso text.Contains("Zidar categoria III lucrari de zidarie"), text & " | " & String.Join(" | ", mesaje))
                Finally
                    IO.File.Delete(xml)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ArhiveleExemplu_ImportateLaActualizare_DauPrevizualizariiDevizulCuLiniileSale()
        logat(
            Sub(frm, mesaje)
                ' The reporting options window's preview reports on the sample project that the upgrade
                ' imported from PreviewOferte.isam and PreviewAntemasuratori.isam (steps 226.0000-226.0002),
                ' and on its first estimate; the window looks both up as its preview does.
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim proiect, structuraDeviz As Long
                Using optiuni As New frmOptiuniRaportareNew(radacina, enum_TipFereastraInvestitii.Antemasuratoare)
                    Dim metoda = Function(nume As String) GetType(frmOptiuniRaportareNew).GetMethod(nume, BindingFlags.Instance Or BindingFlags.NonPublic)
                    proiect = CLng(metoda("getCodProiectPreview").Invoke(optiuni, Nothing))
                    structuraDeviz = CLng(metoda("getCodDevizPreview").Invoke(optiuni, New Object() {proiect}))
                End Using
                Assert.Equal("Casa exemplu", CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & proiect)))
                Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=-777 AND Denumire='Casa exemplu'")))
                ' The estimate opens with its two lines.
                Assert.Equal("10001:10 / 3400123:2", liniiInEditor(cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & structuraDeviz), mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The recapitulation index dialog, as the DocLib and WinDev imports open it, for an index whose
    ''' name was read with a leading space and whose remembered choice is stored under the trimmed
    ''' name: it opens with that choice.
    ''' </summary>
    <Fact>
    Public Sub IndiceRecapitulatie_DenumireCuSpatiuInFata_SeDeschideCuAlegereaRetinuta()
        Dim ds As New dsStructuraImportDocLib
        ds.Exceptii.AddExceptiiRow("Profit", 0, 1, False, True, False, False, False, False, False)
        Using dialog As New frmEditIndiceRecapImpDocLib("Scoala", "Corp A", "Zidarie", "220.00 * 0.05 = 11.00", " Profit", 0.05D,
                                                        True, False, False, False, False, False, 1, ds.Recapitulatii, ds.Exceptii)
            Assert.True(CType(membru(dialog, "chkManopera"), CheckBox).Checked)
            Assert.False(CType(membru(dialog, "chkMaterial"), CheckBox).Checked)
        End Using
    End Sub

End Class
