' Drives the import and export windows as a user would, then checks the database and the messages
' shown. The xUnit fixture supplies one upgraded database shared by every test in the class, so
' each test seeds rows under codes of its own before running a window. The windows run inside
' mesajeInTimp or cuDa, whose returned lists of messages serve as assertions or failure text.
' ruleaza drives the investment wizard for both directions, and the first test uses it to export
' and then import into the same database. The other tests export resources to packages and import
' them back, unpack a zip package, and check how the export reacts to a missing folder or a double
' click.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

''' <summary>
''' The import/export wizard as the main menu opens it (frmImportExportNew2 for the active window's
''' kind), driven as a user does: the operation, the file and, in its tree, the structure.
''' </summary>
Public Class ImportExportTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' Built once by xUnit for the whole class and shared by all its tests, which is why each test
    ''' inserts under distinct codes (9010–9100, 9601–9642).
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>Chooses the operation, the file and the structure, then Next and the operation's button; waits for its end.</summary>
    Private Shared Function ruleaza(ByVal operatie As String, ByVal fisier As String, ByVal codStructura As Long) As List(Of String)
        ' Set inside the callback and read after it, so the outcome is asserted outside
        ' mesajeInTimp with the collected messages at hand.
        Dim stare As String = ""
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmImportExportNew2(enum_TipFereastraInvestitii.Oferte)
                    frm.Show()
                    ' operatie is the radio button's field name, rbExportInvestitii or
                    ' rbImportInvestitii here; for export the tree node is the investment written
                    ' out, for import the folder that receives it.
                    membru(Of RadioButton)(frm, operatie).Checked = True
                    membru(Of TextBox)(frm, "tbFisier").Text = fisier
                    ' selectNod reports whether it found the code, so a missing node fails here
                    ' before any button is pressed.
                    Assert.True(membru(Of Investitii_DataSourceTreeview)(frm, "trvStructura").selectNod(codStructura, True))
                    Dim btnNext As Button = membru(Of Button)(frm, "btnNext")
                    ' The one button is clicked twice, standing for the summary's Next and then
                    ' the operation's button.
                    btnNext.PerformClick()
                    btnNext.PerformClick()
                    Dim lbl As Label = membru(Of Label)(frm, "lblProgresAll")
                    ' Intrerupt also ends the wait, so an interrupted run fails on the assertion
                    ' below instead of waiting on for Realizat.
                    panaLaSfarsit(Function() lbl.Text = "Realizat" OrElse lbl.Text = "Intrerupt")
                    stare = lbl.Text
                End Using
            End Sub)
        ' Only Realizat passes; otherwise the messages, joined with " | ", become the failure
        ' text.
        Assert.True(stare = "Realizat", String.Join(" | ", mesaje))
        ' Both callers in this class ignore the returned messages.
        Return mesaje
    End Function

    ''' <summary>
    ''' Exports investment 9010 (object 9011, estimate node 9012, estimate 9100 with two lines) and
    ''' imports it under folder 9020 in the same database, where those codes are taken: the copy
    ''' needs fresh codes, all its lines, and an untouched source.
    ''' </summary>
    <Fact>
    Public Sub ArhivaInvestitiei_SeImportaSubAltaStructura_CuCoduriNoi()
        ' An investment of the offers window (object 9011, estimate 9012 with two articles) and a
        ' folder of the same window to import under.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9010, 0, 100, 1, 'Scoala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9011, 9010, 101, 1, 'Corp A', 'OB1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9012, 9011, 1001, 1, 'Fundatii', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie) VALUES (9020, 0, 1, 2, 'Dosar', 'F', 1)")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (9100, 9012, 'Fundatii', 5, 'lei', '2024-03-01')")
        ' g = 501 and 502 give positions 1 and 2 (g − 500) and symbols CA0501 and CA0502, each
        ' linked at quantity 10, hence the later counts of 2.
        For Each g As Integer In New Integer() {501, 502}
            _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, DenumireAlternativa, UM, Tip) VALUES (9100, " & g & ", " & (g - 500) & ", 1, 'CA0" & g & "', 'Beton', 'Beton', 'mc', 'A')")
            _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (9100, " & g & ", " & (g - 500) & ", " & (g - 500) & ", 10)")
        Next
        ' The estimate opened in the editor, saved and closed: its editing session stays behind (IstoricEditariDevize).
        FereastraPrincipalaTests.cuUtilizatorAutentificat(Sub() FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Using principala As New frmWinDoc()
                    Dim editor As frmDeviz = frmDeviz.getInstance(9100, enum_TipEditor.Deviz, False)
                    editor.Show()
                    ' The save is clicked only after incarcata, given the editor and its timer's
                    ' name, returns.
                    RapoarteContracteTests.incarcata(editor, "TimerEditorDeviz")
                    membru(Of ToolStripButton)(editor, "tsbtnSalvare").PerformClick()
                    editor.Close()
                End Using
            End Sub))
        ' Exactly one history row for 9100 exists before the export, so the round trip runs on an
        ' estimate carrying an editing session.
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM IstoricEditariDevize WHERE codDeviz = 9100")))
        ' A GUID name keeps runs apart; the Finally removes the archive even when an assertion
        ' fails.
        Dim arhiva As String = Path.Combine(Path.GetTempPath(), "inv_" & Guid.NewGuid.ToString("N") & ".isam")
        Try
            ruleaza("rbExportInvestitii", arhiva, 9010)
            Assert.True(File.Exists(arhiva))

            ' Into the same database, which holds the archive's codes: the rows take new ones.
            ruleaza("rbImportInvestitii", arhiva, 9020)
            Dim investitie As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = 9020 AND Denumire = 'Scoala'"))
            Assert.NotEqual(9010L, investitie)
            ' Each query follows codParinte down from the new investment, so the object, estimate
            ' node and estimate found are the copy's, not 9011, 9012 or 9100.
            Dim obiect As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = " & investitie))
            Dim structuraDeviz As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = " & obiect & " AND Denumire = 'Fundatii'"))
            Dim deviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura = " & structuraDeviz))
            Assert.NotEqual(9100L, deviz)
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM GrupResursa WHERE codDeviz = " & deviz)))
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Deviz_GrupResursa WHERE codDeviz = " & deviz)))
            ' The original stays as it was.
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM GrupResursa WHERE codDeviz = 9100")))
        Finally
            File.Delete(arhiva)
        End Try
    End Sub

    ''' <summary>
    ''' Exports every resource, then renames, reprices and deletes the source rows and a list's
    ''' links, and imports the packages back; each row must return to its exported values, deleted
    ''' ones included.
    ''' </summary>
    <Fact>
    Public Sub ResurseExportateDinDCIntern_ImportActualizari_RevinSiRaspunsulDaLeActualizeaza()
        ' Two materials, a labour, a machine, a transport and two lists, one with both materials and the labour.
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM, Pret449) VALUES (9601, 'MTB01', 'Ciment B test', 'kg', 0.5)")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM, Pret449) VALUES (9602, 'MTB02', 'Nisip B test', 'mc', 40)")
        _db.Executa("INSERT INTO Manopera (codManopera, codEx, Denumire, UM, Pret449) VALUES (9611, 'MNB01', 'Zidar B test', 'ora', 20)")
        _db.Executa("INSERT INTO Utilaj (codUtilaj, codEx, Denumire, UM, Pret449, ConsumCarburant, Tip) VALUES (9621, 'UTB01', 'Buldozer B test', 'ora', 150, 12, '1')")
        _db.Executa("INSERT INTO Transport (codTransport, codEx, Denumire, UM, Pret449) VALUES (9631, 'TRB01', 'Autobasculanta B test', 'tkm', 3)")
        _db.Executa("INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, UM, Tip) VALUES (9641, 'LRB01', 'Zidarie B test', 'mc', 1)")
        _db.Executa("INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, UM, Tip) VALUES (9642, 'LRB02', 'Tencuiala B test', 'mp', 1)")
        _db.Executa("INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport, Tip) VALUES (9641, 9601, 1, 1, 1)")
        _db.Executa("INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport, Tip) VALUES (9641, 9602, 2, 0.5, 1)")
        _db.Executa("INSERT INTO Link_ListaResurse_Manopera (codListaResurse, codManopera, Pozitie, Raport, Tip) VALUES (9641, 9611, 3, 2, 2)")
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dc_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            ' "DC Intern > Export": the folder and the version typed, every resource ticked.
            FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    Using frm As New frmExportIntern()
                        frm.Show()
                        membru(Of TextBox)(frm, "txtCale").Text = folder
                        membru(Of TextBox)(frm, "txtVersiune").Text = "12"
                        membru(Of Button)(frm, "btnExportResurse").PerformClick()
                        Dim bara As ProgressBar = membru(Of ProgressBar)(frm, "baraprogres")
                        ' The export's end is taken to be the moment the progress bar is hidden.
                        panaLaSfarsit(Function() Not bara.Visible)
                    End Using
                End Sub)
            Dim pachete As List(Of String) = Directory.GetFiles(folder).ToList()
            ' Exactly five packages, one per listed extension; sorting makes the check independent
            ' of the order GetFiles returns.
            Assert.Equal({".isls", ".ismn", ".ismt", ".istr", ".isut"}, pachete.Select(Function(f) Path.GetExtension(f)).OrderBy(Function(x) x).ToArray())

            _db.Executa("UPDATE MaterialTehnologic SET Denumire = 'Ciment schimbat', UM = 't', Pret449 = 9 WHERE codMaterial = 9601")
            _db.Executa("DELETE FROM MaterialTehnologic WHERE codMaterial = 9602")
            _db.Executa("UPDATE Manopera SET Pret449 = 99 WHERE codManopera = 9611")
            _db.Executa("UPDATE Utilaj SET Denumire = 'Utilaj schimbat', ConsumCarburant = 1 WHERE codUtilaj = 9621")
            _db.Executa("DELETE FROM Transport WHERE codTransport = 9631")
            _db.Executa("DELETE FROM ListaResurse WHERE codListaResurse = 9641")
            _db.Executa("DELETE FROM Link_ListaResurse_Material WHERE codListaResurse = 9641")
            _db.Executa("DELETE FROM Link_ListaResurse_Manopera WHERE codListaResurse = 9641")
            _db.Executa("UPDATE ListaResurse SET Denumire = 'Lista schimbata' WHERE codListaResurse = 9642")

            ' "DataConstruct > Import Actualizari": the window's constructor ends at its licence verdict;
            ' behind it, the order's tables its setup makes there and the packages the chosen archive
            ' holds, then "Start import", its question answered Yes.
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.cuDa(
                Sub()
                    ' Built but not shown; as the comment above says, its setup stops at the
                    ' licence verdict, so the tables it would make are added by hand.
                    Dim frm As New frmImportExportNewMain()
                    Dim comanda As DataSet = membru(Of DataSet)(frm, "datasetComanda")
                    comanda.Tables.Add("Oferte").Columns.Add("Denumire", GetType(String))
                    comanda.Tables.Add("HASP").Columns.Add("idHasp", GetType(String))
                    ' The exported package paths fill lista directly, sorted, in place of an
                    ' archive chosen by the user.
                    frm.lista.AddRange(pachete)
                    frm.lista.Sort()
                    ' btnImporta_Click is private, hence the reflection call with no sender; cuDa
                    ' answers its question Yes.
                    GetType(frmImportExportNewMain).GetMethod("btnImporta_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {Nothing, EventArgs.Empty})
                End Sub)
            ' Both messages must appear: the licence verdict from the constructor, then the end of
            ' a completed transfer.
            Assert.Contains("Importul Data construct este disponibil doar in prezenta Licentei USB", mesaje)
            Assert.Contains("Transfer resurse terminat cu succes!", mesaje)

            ' The changed rows take the packages' values, the deleted ones are back.
            Assert.Equal("Ciment B test|kg|0.5", CStr(_db.Valoare("SELECT Denumire + '|' + UM + '|' + CAST(Pret449 AS varchar(20)) FROM MaterialTehnologic WHERE codMaterial = 9601")))
            ' 9602 was deleted, so its name being back shows the row was recreated, not only
            ' updated.
            Assert.Equal("Nisip B test", CStr(_db.Valoare("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial = 9602")))
            Assert.Equal(20.0, CDbl(_db.Valoare("SELECT Pret449 FROM Manopera WHERE codManopera = 9611")))
            Assert.Equal("Buldozer B test|12", CStr(_db.Valoare("SELECT Denumire + '|' + CAST(ConsumCarburant AS varchar(20)) FROM Utilaj WHERE codUtilaj = 9621")))
            Assert.Equal("Autobasculanta B test|tkm|3", CStr(_db.Valoare("SELECT Denumire + '|' + UM + '|' + CAST(Pret449 AS varchar(20)) FROM Transport WHERE codTransport = 9631")))
            Assert.Equal("Zidarie B test", CStr(_db.Valoare("SELECT Denumire FROM ListaResurse WHERE codListaResurse = 9641")))
            Assert.Equal("Tencuiala B test", CStr(_db.Valoare("SELECT Denumire FROM ListaResurse WHERE codListaResurse = 9642")))
            ' The links of the deleted list 9641 return as inserted before the export: two
            ' materials and one labour.
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_ListaResurse_Material WHERE codListaResurse = 9641 AND codMaterial IN (9601, 9602)")))
            Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_ListaResurse_Manopera WHERE codListaResurse = 9641 AND codManopera = 9611")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unpacks the short-named a.zip through verificaFisiere; lista must name only the zipped
    ''' package, and an unrelated file already in the window's temp folder must survive.
    ''' </summary>
    <Fact>
    Public Sub PachetZipCuNumeScurt_SeDezarhiveazaInDosarulSau_CelelalteFisiereTemporareRaman()
        ' A package "a.zip" chosen in "DataConstruct > Import Actualizari" (or by the certificate
        ' prompt of FrmSelectDB), unpacked in the window's temp folder beside another file.
        Dim temp As String = Path.Combine(Path.GetTempPath(), "dct_" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar
        Dim sursa As String = Path.Combine(Path.GetTempPath(), "dcs_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(temp)
        Directory.CreateDirectory(sursa)
        ' alt.txt is placed in the temp folder before unpacking and must still be there
        ' afterwards.
        File.WriteAllText(Path.Combine(temp, "alt.txt"), "x")
        File.WriteAllText(Path.Combine(sursa, "resurse.ismt"), "x")
        Dim arhiva As String = Path.Combine(Path.GetTempPath(), "dcz_" & Guid.NewGuid.ToString("N"), "a.zip")
        Directory.CreateDirectory(Path.GetDirectoryName(arhiva))
        ' A non-recursive zip of the source folder, which holds only resurse.ismt.
        Call New ICSharpCode.SharpZipLib.Zip.FastZip().CreateZip(arhiva, sursa, False, "")
        Try
            Dim lista As List(Of String) = Nothing
            FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    Dim frm As New frmImportExportNewMain()
                    ' folderTemp is private, so reflection points it at the prepared folder before
                    ' unpacking.
                    GetType(frmImportExportNewMain).GetField("folderTemp", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frm, temp)
                    frm.verificaFisiere(arhiva, "a.zip")
                    lista = frm.lista
                End Sub)
            ' Compared by file name alone, since the unpacked path lies under the temp folder.
            Assert.Equal({"resurse.ismt"}, lista.Select(Function(f) Path.GetFileName(f)).ToArray())
            Assert.True(File.Exists(Path.Combine(temp, "alt.txt")))
        Finally
            Directory.Delete(temp, True)
            Directory.Delete(sursa, True)
            Directory.Delete(Path.GetDirectoryName(arhiva), True)
        End Try
    End Sub

    ''' <summary>
    ''' With an empty and then a nonexistent folder, the export must never announce Export Complet,
    ''' and must ask for a folder or report a failure naming the path.
    ''' </summary>
    <Fact>
    Public Sub ExportResurseDCIntern_FaraCaleSauInCaleLipsa_NuSeAnuntaComplet()
        ' "DC Intern > Export": no folder chosen, then a folder that does not exist, each with a version typed.
        For Each cale As String In {"", Path.Combine(Path.GetTempPath(), "lipsa_" & Guid.NewGuid.ToString("N"))}
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    Using frm As New frmExportIntern()
                        frm.Show()
                        membru(Of TextBox)(frm, "txtCale").Text = cale
                        membru(Of TextBox)(frm, "txtVersiune").Text = "12"
                        membru(Of Button)(frm, "btnExportResurse").PerformClick()
                        Dim bara As ProgressBar = membru(Of ProgressBar)(frm, "baraprogres")
                        panaLaSfarsit(Function() Not bara.Visible)
                    End Using
                End Sub)
            ' the request for a folder, or the failure that names it; no "Export Complet"
            Assert.True(Not mesaje.Contains("Export Complet") AndAlso mesaje.Exists(Function(m) If(cale = "", m = "Selecteaza Cale", m.Contains(cale))), String.Join(" | ", mesaje))
        Next
    End Sub

    ''' <summary>
    ''' Two quick clicks with no folder must yield a single Selecteaza Cale, so the second click
    ''' starts no second run.
    ''' </summary>
    <Fact>
    Public Sub ExportResurseDCIntern_ApasatDinNouInTimpulExportului_RuleazaOSinguraData()
        ' "DC Intern > Export" clicked twice: the second click comes while the first export runs.
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmExportIntern()
                    frm.Show()
                    membru(Of TextBox)(frm, "txtCale").Text = ""
                    membru(Of TextBox)(frm, "txtVersiune").Text = "12"
                    membru(Of Button)(frm, "btnExportResurse").PerformClick()
                    membru(Of Button)(frm, "btnExportResurse").PerformClick()
                    Dim bara As ProgressBar = membru(Of ProgressBar)(frm, "baraprogres")
                    panaLaSfarsit(Function() Not bara.Visible)
                End Using
            End Sub)
        ' The whole list is compared, so a repeated request or any other message fails.
        Assert.Equal({"Selecteaza Cale"}, mesaje.ToArray())
    End Sub

End Class
