Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The estimate editor behind the licence, on the database the program's upgrade builds: an
''' estimate made by the investments tree, opened in frmDeviz as openFolder opens it.
''' </summary>
Public Class EditorDevizTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Behind the licence as the log-in leaves it, the tree makes a project, an object and an
    ''' estimate (the tree's own add commands) and the estimate opens in frmDeviz as openFolder
    ''' opens it; the job runs with the editor, the tree and the codes of the project, the estimate's
    ''' structure and the estimate, then the windows close and the settings are put back.
    ''' </summary>
    Private Sub cuDevizDeschis(ByVal mesaje As List(Of String), ByVal job As Action(Of frmDeviz, frmInvestitii_2011, Long()))
        Dim principala As frmWinDoc = Nothing
        Dim arb As frmInvestitii_2011 = Nothing
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                Try
                    FereastraPrincipalaTests.faraFereastraInitiala()

                    ' The estimate as the tree makes it: project, object, estimate.
                    Dim radacina As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'"))
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            principala = New frmWinDoc()
                            arb = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                            arb.Show()
                        End Sub))
                    Dim adauga = Function(nod As Long, item As String, nivel As Integer) As Long
                                     adaugaNou(arb, nod, item, mesaje)
                                     Return CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & nod & " AND Nivel=" & nivel))
                                 End Function
                    Dim proiect As Long = adauga(radacina, "tsmiAdaugareNou_Proiect_1", enum_NivelStructuri.Investitie)
                    Dim obiect As Long = adauga(proiect, "tsmiAdaugareNou_Obiecte_1", enum_NivelStructuri.Obiect)
                    Dim deviz As Long = adauga(obiect, "tsmiAdaugareNou_Devize_1", enum_NivelStructuri.Deviz)
                    Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz))

                    job(deschisInEditor(codDeviz, mesaje), arb, {proiect, deviz, codDeviz})
                Finally
                    For Each f As Form In Application.OpenForms.OfType(Of Form).Where(Function(x) TypeOf x Is frmDeviz OrElse TypeOf x Is frmAddArtNew OrElse TypeOf x Is frmSituatiiPlata).ToList()
                        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() f.Dispose()))
                    Next
                    If arb IsNot Nothing Then arb.Dispose()
                    If principala IsNot Nothing Then principala.Dispose()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Devizul_FacutInArbore_SeDeschideInEditorCuRecapitulatiaSiTotalul()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' The editor's timer has read the (empty) body and built the totals: the offered row's
                ' total needs the recapitulation, which the estimate mode fills as it loads.
                Dim corp As DataTable = CType(membru(editor, "_dtCorpDeviz"), DataTable)
                Dim sumare As dsDeviz.TotaluriDecontDataTable = CType(membru(editor, "_dtSumare"), dsDeviz.TotaluriDecontDataTable)
                Assert.True(corp IsNot Nothing AndAlso sumare IsNot Nothing, String.Join(" | ", mesaje))
                Dim ofertat As dsDeviz.TotaluriDecontRow = sumare.FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString)
                Assert.NotNull(ofertat)
                Assert.Equal(0D, ofertat.Total)
                ' The grid's captions and tooltips come from Meniuri.xml as the editor loads: the price
                ' column's full caption "Pret (moneda)" names the currency it calculates in.
                Dim pret As DataGridViewColumn = CType(membru(editor, "dgvCorpDeviz"), DataGridView).Columns("dgvCD_col_Pret")
                Assert.Contains(pret.ToolTipText, {"Pret (lei)", "Pret (euro)"})
                ' The editor's add-article command opens its chooser for adding into the estimate, with the
                ' article and resource kinds to pick from.
                Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                Assert.NotNull(alege)
                Assert.True(alege.Visible AndAlso CType(membru(alege, "rdbArticol"), CheckBox).Enabled AndAlso CType(membru(alege, "rdbMaterial"), CheckBox).Enabled, String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>The editor's add command, as the user clicks it: the chooser it opens.</summary>
    Private Shared Function deschideAlegerea(ByVal editor As frmDeviz, ByVal mesaje As List(Of String)) As frmAddArtNew
        ' The chooser's size as it stores it (Mono does not hold a form of the stored default 1x1 to
        ' its minimum size, as Windows does).
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = 845
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = 597
        Dim alege As frmAddArtNew = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                CType(membru(editor, "tsbtnArticol"), ToolStripButton).PerformClick()
                alege = Application.OpenForms.OfType(Of frmAddArtNew)().FirstOrDefault()
                If alege IsNot Nothing Then RapoarteContracteTests.incarcata(alege)
            End Sub))
        Return alege
    End Function

    ''' <summary>In the chooser, as the user: the resource kind checked, the name searched for and the one line found double-clicked.</summary>
    Friend Shared Sub alesInAlegere(ByVal alege As frmAddArtNew, ByVal tip As String, ByVal denumire As String)
        For Each r As CheckBox In {"rdbArticol", "rdbMaterial", "rdbManopera", "rdbUtilaj", "rdbTransport", "rdbNC", "rdbListeResurse", "rdbOferta", "rdbOfertaUt"}.Select(Function(n) CType(membru(alege, n), CheckBox))
            r.Checked = (r.Name = tip)
        Next
        ' "se termina cu ...", the chooser's default, over the search type it remembers from its last use.
        CType(membru(alege, "cmbTipCautare"), ComboBox).SelectedIndex = 3
        CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text = denumire
        CType(membru(alege, "btnCauta"), Button).PerformClick()
        Dim cautare As DataGridView = CType(membru(alege, "dtgvRezultatCautare"), DataGridView)
        Assert.Equal(1, cautare.Rows.Count)
        GetType(frmAddArtNew).GetMethod("dtgvRezultatCautare_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alege, {cautare, New DataGridViewCellEventArgs(0, 0)})
    End Sub

    ''' <summary>The estimate opened in frmDeviz as openFolder opens it.</summary>
    Friend Shared Function deschisInEditor(ByVal codDeviz As Long, ByVal mesaje As List(Of String), Optional ByVal tip As enum_TipEditor = enum_TipEditor.Deviz) As frmDeviz
        Dim editor As frmDeviz = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                editor = frmDeviz.getInstance(codDeviz, tip, False)
                editor.Show()
                RapoarteContracteTests.incarcata(editor, "TimerEditorDeviz")
            End Sub))
        Return editor
    End Function

    ''' <summary>The estimate saved and its editor closed, then opened again as the tree opens it.</summary>
    Private Shared Function salvatSiRedeschis(ByVal editor As frmDeviz, ByVal codDeviz As Long, ByVal mesaje As List(Of String), Optional ByVal tip As enum_TipEditor = enum_TipEditor.Deviz) As frmDeviz
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                editor.Close()
                asteapta(500)
            End Sub))
        Return deschisInEditor(codDeviz, mesaje, tip)
    End Function

    ''' <summary>The totals panel shown and the estimate calculated, as the user clicks them.</summary>
    Friend Shared Sub calculeaza(ByVal editor As frmDeviz)
        Dim panou As ToolStripMenuItem = CType(membru(editor, "tsmiPanouTotaluri"), ToolStripMenuItem)
        If Not panou.Checked Then panou.PerformClick()
        CType(membru(editor, "tsbtnCalcul"), ToolStripButton).PerformClick()
        asteapta(500)
    End Sub

    ''' <summary>The norms catalogue as the main window opens it.</summary>
    Friend Shared Function catalogNorme(ByVal mesaje As List(Of String)) As frmIndicatoare
        Dim norme As frmIndicatoare = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub()
                                                                 norme = frmIndicatoare.getInstance()
                                                                 norme.Show()
                                                                 asteapta(500)
                                                             End Sub))
        Return norme
    End Function

    ''' <summary>
    ''' One material and its price in the catalogue. The template ships no resources and adding them
    ''' to the catalogue is another job: parameterized INSERTs into the catalogue tables the upgrade
    ''' made, the price at the reference index that the settings row (Versiune.PrefixPretRef) names
    ''' as the current one.
    ''' </summary>
    Friend Shared Sub adaugaMaterialInCatalog(ByVal cod As Long, ByVal simbol As String, ByVal denumire As String, ByVal pret As Decimal)
        Using c As New SqlConnection(utilDB.dataBaseConnectionString)
            c.Open()
            Dim cmd As New SqlCommand("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM, Greutate) VALUES (@cod, @codEx, @den, 'kg', 1);" &
                                      "INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Moneda, Pret) SELECT @cod, PrefixPretRef, 'lei', @pret FROM Versiune", c)
            cmd.Parameters.AddWithValue("@cod", cod)
            cmd.Parameters.AddWithValue("@codEx", simbol)
            cmd.Parameters.AddWithValue("@den", denumire)
            cmd.Parameters.AddWithValue("@pret", pret)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The estimate's lines as the editor holds them (position, symbol, quantity) and the offered
    ''' total of its totals panel.
    ''' </summary>
    Friend Shared Function liniiSiTotal(ByVal ed As frmDeviz) As String
        Dim linii As IEnumerable(Of String) = CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Poz_0").ToString & ":" & r("Simbol").ToString.Trim & ":" & r("cntDB").ToString)
        Return String.Join(" / ", linii) & " = " & CType(membru(ed, "_dtSumare"), dsDeviz.TotaluriDecontDataTable).FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString).Total.ToString("0.00")
    End Function

    <Fact>
    Public Sub Devizul_CuOResursaCopiataSiLipita_SeSalveazaSiSeRedeschideCuAceleasiLiniiSiTotaluri()
        adaugaMaterialInCatalog(900001, "MAT001", "Ciment test", 12.5D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Ciment test", mesaje)
                ' The line copied, pasted after the last one and the totals panel recalculated.
                mesaje.AddRange(primaLinieCopiataSiLipita(editor, "tsmiPasteUltimaPozitie"))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() calculeaza(editor)))
                Dim inainte As String = liniiSiTotal(editor)
                Assert.True(inainte = "1:MAT001:3 / 2:MAT001:3 = 75.00", inainte & " | " & String.Join(" | ", mesaje))
                ' Saved, closed and opened again as the tree opens it: the same lines and total.
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                Assert.False(editor.Visible)
                Assert.Equal(inainte, liniiSiTotal(redeschis))
            End Sub)
    End Sub

    ''' <summary>
    ''' The editor's first line, 3 typed in its quantity cell, copied by the toolbar and pasted by the
    ''' paste command named; the paste's worker waited for to its end (a limit only against a hang).
    ''' </summary>
    Private Shared Function primaLinieCopiataSiLipita(ByVal ed As frmDeviz, ByVal lipire As String) As List(Of String)
        Dim grid As DataGridView = CType(membru(ed, "dgvCorpDeviz"), DataGridView)
        Dim lucru As System.ComponentModel.BackgroundWorker = CType(membru(ed, "bgwPaste"), System.ComponentModel.BackgroundWorker)
        Return FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                grid.Rows(0).Cells("dgvCD_col_cntDB").Value = 3D
                grid.ClearSelection()
                grid.Rows(0).Selected = True
                CType(membru(ed, "tsb___Copy"), ToolStripButton).PerformClick()
                CType(membru(ed, lipire), ToolStripItem).PerformClick()
                panaLaSfarsit(Function() Not lucru.IsBusy)
            End Sub)
    End Function

    ''' <summary>
    ''' The material searched for by its name in the chooser the editor's add command opens; a double
    ''' click on the found line adds it to the estimate. The editor's grid, with the line.
    ''' </summary>
    Friend Shared Function adaugaMaterial(ByVal editor As frmDeviz, ByVal denumire As String, ByVal mesaje As List(Of String), Optional ByVal linii As Integer = 1) As DataGridView
        Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                alesInAlegere(alege, "rdbMaterial", denumire)
                asteapta(500)
            End Sub))
        Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
        Assert.True(grid.Rows.Count = linii, String.Join(" | ", mesaje))
        Return grid
    End Function

    ''' <summary>
    ''' Two norms of the catalogue added by the editor's chooser (its article kind, TipResursa 0, which
    ''' clsAddInDeviz.AdaugareInDeviz adds as a Varianta), quantities set, saved and reopened.
    ''' </summary>
    <Fact>
    Public Sub Devizul_CuDouaArticoleDinCatalog_SeSalveazaSiSeRedeschideCuEleSiTotalul()
        adaugaMaterialInCatalog(900003, "MAT003", "Otel test", 2D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' Two norms made in the norms catalogue by its tree's "Adaugare" (cmnAdd_Click) on
                ' collection 1, its new indicator and chapter, as CatalogNormeTests makes them.
                Dim norme As frmIndicatoare = catalogNorme(mesaje)
                Dim adauga = Sub(nod As Long) CatalogNormeTests.adauga(norme, nod, "cmnAdd_Click", mesaje)
                adauga(1000000000000001)
                Dim indicator As Long = CLng(_db.Valoare("SELECT MAX(codIndicator) FROM Indicatoare WHERE codColectie=1"))
                adauga(2000000000000000 + indicator)
                Dim capitol As Long = CLng(_db.Valoare("SELECT MAX(codCapitol) FROM Capitole WHERE codIndicator=" & indicator))
                adauga(3000000000000000 + capitol)
                adauga(3000000000000000 + capitol)
                norme.Dispose()
                ' Their recipes: the material, 1 and 2 of it, as the recipe window stores them (CatalogNormeTests).
                Using c As New SqlConnection(utilDB.dataBaseConnectionString)
                    c.Open()
                    For Each f As String In {"MIN", "MAX"}
                        Dim cmd As New SqlCommand("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) SELECT 900003, " & f & "(v.codVarianta), @cant, 1 FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=@cap", c)
                        cmd.Parameters.AddWithValue("@cap", capitol)
                        cmd.Parameters.AddWithValue("@cant", If(f = "MIN", 1, 2))
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                ' Both found by the editor's chooser under their name ("Articol", as the catalogue names a
                ' new norm) and added, each by a double click on its line.
                For i As Integer = 0 To 1
                    Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                    Dim rand As Integer = i
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            For Each r As CheckBox In {"rdbArticol", "rdbMaterial", "rdbManopera", "rdbUtilaj", "rdbTransport", "rdbNC", "rdbListeResurse", "rdbOferta", "rdbOfertaUt"}.Select(Function(n) CType(membru(alege, n), CheckBox))
                                r.Checked = (r.Name = "rdbArticol")
                            Next
                            CType(membru(alege, "cmbTipCautare"), ComboBox).SelectedIndex = 0
                            CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text = "Articol"
                            CType(membru(alege, "btnCauta"), Button).PerformClick()
                            asteapta(500)
                            Dim cautare As DataGridView = CType(membru(alege, "dtgvRezultatCautare"), DataGridView)
                            Assert.Equal(2, cautare.Rows.Count)
                            GetType(frmAddArtNew).GetMethod("dtgvRezultatCautare_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alege, {cautare, New DataGridViewCellEventArgs(0, rand)})
                            asteapta(500)
                        End Sub))
                Next
                ' Their quantities typed in the article lines' quantity cells, the totals recalculated.
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        Dim articole As List(Of DataGridViewRow) = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CType(r.DataBoundItem, DataRowView)("Tip").ToString = "0").ToList()
                        Assert.Equal(2, articole.Count)
                        For i As Integer = 0 To 1
                            grid.CurrentCell = articole(i).Cells("dgvCD_col_cntDB")
                            articole(i).Cells("dgvCD_col_cntDB").Value = 3D + i
                        Next
                        calculeaza(editor)
                    End Sub))
                ' 3 x (1 x 2 lei) + 4 x (2 x 2 lei).
                Dim inainte As String = liniiSiTotal(editor)
                Assert.True(inainte = "1::3 / 2:[1]:4 = 22.00", inainte & " | " & String.Join(" | ", mesaje))
                ' Saved, closed and opened again as the tree opens it: the same article lines and total.
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                Assert.Equal(inainte, liniiSiTotal(redeschis))
            End Sub)
    End Sub

    ''' <summary>The investments tree's "Adaugare nou" item (its name) clicked on a node, as the user does.</summary>
    Private Shared Sub adaugaNou(ByVal arb As frmInvestitii_2011, ByVal parinte As Long, ByVal meniu As String, ByVal mesaje As List(Of String))
        Dim arbore As Investitii_DataSourceTreeview = CType(membru(arb, "trvInvestitii"), Investitii_DataSourceTreeview)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                arbore.SelectedNode = arbore.getNod(parinte)
                asteapta(200)
                CType(membru(arb, meniu), ToolStripMenuItem).PerformClick()
                asteapta(200)
            End Sub))
    End Sub

    ''' <summary>
    ''' A payment statement made in the tree under the project and opened as openFolder opens it (the
    ''' editors' right that openFolder asks for stays off behind the licence); the estimate attached
    ''' there gets its settlement, which opens in the editor: that editor.
    ''' </summary>
    Private Function situatiaInEditor(ByVal arb As frmInvestitii_2011, ByVal coduri As Long(), ByVal mesaje As List(Of String)) As frmDeviz
        adaugaNou(arb, coduri(0), "tsmiAdaugareNou_DecontInvestitie_1", mesaje)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim nod As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=" & coduri(0) & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie))
                Dim situatie As frmSituatiiPlata = frmSituatiiPlata.getInstance(nod)
                situatie.Show()
                RapoarteContracteTests.incarcata(situatie)
                Dim devize As Investitii_DataSourceTreeview = CType(membru(situatie, "trvInvestitiiDeviz"), Investitii_DataSourceTreeview)
                devize.SelectedNode = devize.getNod(coduri(1))
                CType(membru(situatie, "tsmiAtasareDeviz"), ToolStripMenuItem).PerformClick()
                Dim lucru As System.ComponentModel.BackgroundWorker = CType(membru(situatie, "bgwDevize"), System.ComponentModel.BackgroundWorker)
                panaLaSfarsit(Function() Not lucru.IsBusy)
                asteapta(500)
                devize.SelectedNode = devize.getNod(coduri(1))
                CType(membru(situatie, "tsmiEditareDecontDeviz"), ToolStripMenuItem).PerformClick()
                For Each ed As frmDeviz In Application.OpenForms.OfType(Of frmDeviz)().ToList()
                    RapoarteContracteTests.incarcata(ed, "TimerEditorDecont")
                Next
            End Sub))
        Return Application.OpenForms.OfType(Of frmDeviz)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' "Optiuni raportare" clicked in the estimate's editor, then in its settlement's: each opens the
    ''' configuration window, which the main window's bar lists after its editor with no message; an
    ''' option ticked over in the estimate's and applied is stored.
    ''' </summary>
    <Fact>
    Public Sub OptiuniRaportare_DinEditorulDevizuluiSiAlSituatiei_PeBaraDupaEditorFaraMesaj()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim principala As frmWinDoc = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                Dim configurare As GarneTo.ConstructPM.frmConfigurareInvestitie2 = Nothing
                ' The editor's command clicked (the window shows on the desktop, as the main window stays
                ' unshown behind the licence), then both in the main window, whose bar is refreshed.
                Dim deschide = Function(ed As frmDeviz) As List(Of String)
                                   Dim mesajeClic As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                                       Sub()
                                           CType(membru(ed, "MenuItem11"), ToolStripMenuItem).PerformClick()
                                           asteapta(500)
                                       End Sub)
                                   configurare = Application.OpenForms.OfType(Of GarneTo.ConstructPM.frmConfigurareInvestitie2).Single(Function(f) f.Visible)
                                   Return mesajeClic
                               End Function
                Dim peBara = Sub(ed As frmDeviz)
                                 Dim bara As New List(Of Form)
                                 Dim mesajeBara As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                                     Sub()
                                         ed.MdiParent = principala
                                         configurare.MdiParent = principala
                                         principala.refreshWindowList()
                                         asteapta(500)
                                         bara = ferestrePeBara(principala)
                                     End Sub)
                                 Assert.Empty(mesajeBara)
                                 Assert.Equal(bara.IndexOf(ed) + 1, bara.IndexOf(configurare))
                             End Sub
                Try
                    Assert.Empty(deschide(editor))
                    Dim optiuni As frmOptiuniRaportareNew = configurare.Controls.Find("OptiuniRaportare", True)(0).Controls.OfType(Of frmOptiuniRaportareNew).Single
                    Dim dgv As DataGridView = CType(membru(optiuni, "dgvPrototip"), DataGridView)
                    Dim optiune As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codOptiune")) > -1 AndAlso
                                                                                                   CInt(CType(r.DataBoundItem, DataRowView)("TipOptiune")) = TipOptiune.optiune_tip_check)
                    Dim valoare = Function() _db.Valoare("SELECT MAX(Valoare) FROM Link_OptiuniRaportare_Structura WHERE codStructura=" & coduri(0) & " AND codOptiune=" & CLng(CType(optiune.DataBoundItem, DataRowView)("codOptiune")))
                    Dim inainte As Object = valoare()
                    optiuni.GetType.GetMethod("dgvPrototip_CellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                        .Invoke(optiuni, New Object() {dgv, New DataGridViewCellEventArgs(dgv.Columns("colCheckBox").Index, optiune.Index)})
                    CType(configurare.Controls.Find("btnAplica", True)(0), Button).PerformClick()
                    Assert.NotEqual(inainte, valoare())
                    peBara(editor)
                    configurare.Close()
                    mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() editor.Close()))

                    ' The settlement's editor: its own window, after it too.
                    Dim decont As frmDeviz = situatiaInEditor(arb, coduri, mesaje)
                    Assert.Empty(deschide(decont))
                    peBara(decont)
                    configurare.Close()
                Finally
                    principala.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' An estimate made in the tree directly under the project (offered there as under an object):
    ''' "Optiuni raportare" in its editor opens on that project, in the same window as from the
    ''' estimate under the object, its options titled with the project's name.
    ''' </summary>
    <Fact>
    Public Sub OptiuniRaportare_DinEditorulDevizuluiDeSubProiect_PeProiect()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim deschide = Function(ed As frmDeviz) As GarneTo.ConstructPM.frmConfigurareInvestitie2
                                   mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                                       Sub()
                                           CType(membru(ed, "MenuItem11"), ToolStripMenuItem).PerformClick()
                                           asteapta(500)
                                       End Sub))
                                   Return Application.OpenForms.OfType(Of GarneTo.ConstructPM.frmConfigurareInvestitie2).Single(Function(f) f._formularDeviz Is ed)
                               End Function
                Dim dinObiect As GarneTo.ConstructPM.frmConfigurareInvestitie2 = deschide(editor)
                adaugaNou(arb, coduri(0), "tsmiAdaugareNou_Devize_1", mesaje)
                Dim deviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=(SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & coduri(0) & " AND Nivel=" & enum_NivelStructuri.Deviz & ")"))
                Dim configurare As GarneTo.ConstructPM.frmConfigurareInvestitie2 = deschide(deschisInEditor(deviz, mesaje))
                Try
                    Dim optiuni As frmOptiuniRaportareNew = configurare.Controls.Find("OptiuniRaportare", True)(0).Controls.OfType(Of frmOptiuniRaportareNew).Single
                    Assert.Equal("Setari Rapoarte - " & CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & coduri(0))), optiuni.Text)
                    Assert.Same(dinObiect, configurare)
                Finally
                    For Each f As Form In Application.OpenForms.OfType(Of GarneTo.ConstructPM.frmConfigurareInvestitie2).ToList() : f.Close() : Next
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SituatiaDePlata_AUneiDevizCuLinii_SeDeschideInEditorCuLiniileSale()
        adaugaMaterialInCatalog(900002, "MAT002", "Nisip test", 4D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Nisip test", mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        CType(membru(editor, "dgvCorpDeviz"), DataGridView).Rows(0).Cells("dgvCD_col_cntDB").Value = 5D
                        CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        asteapta(500)
                        editor.Close()
                        asteapta(500)
                    End Sub))
                Dim decont As frmDeviz = situatiaInEditor(arb, coduri, mesaje)
                Assert.True(decont IsNot Nothing, String.Join(" | ", mesaje))
                Assert.Equal(enum_TipEditor.Decont, decont.tipEditor)
                ' The estimate's line, with its offered quantity, as the settlement's realized view shows it.
                Dim linii As DataRow() = CType(membru(decont, "_dtCorpDeviz"), DataTable).Select("Tip=0")
                Assert.True(linii.Length = 1, String.Join(" | ", mesaje))
                Assert.Equal("MAT002", linii(0)("Simbol").ToString.Trim)
                Assert.Equal(5D, CDec(linii(0)("Ofertat")))
            End Sub)
    End Sub

    ''' <summary>
    ''' A take-off made under the node by the measurements window's "Adaugare nou" -> "Antemasuratoare",
    ''' opened with no message as openFolder opens its level (DevizS), the material added twice: its code.
    ''' </summary>
    Private Function antemasuratoareCuDouaLinii(ByVal arb As frmInvestitii_2011, ByVal parinte As Long, ByVal denumire As String, ByVal mesaje As List(Of String), ByRef am As frmDeviz) As Long
        adaugaNou(arb, parinte, "tsmiAdaugareNou_Antemasuratoare_1", mesaje)
        Dim codDeviz As Long = CLng(_db.Valoare("SELECT D.codDeviz FROM Deviz D JOIN Structura S ON S.codStructura=D.codStructura WHERE S.codParinte=" & parinte & " AND S.Nivel=" & enum_NivelStructuri.Antemasurator))
        Dim mesajeDeschidere As New List(Of String)
        am = deschisInEditor(codDeviz, mesajeDeschidere, enum_TipEditor.DevizS)
        Assert.Empty(mesajeDeschidere)
        adaugaMaterial(am, denumire, mesaje)
        adaugaMaterial(am, denumire, mesaje, 2)
        Return codDeviz
    End Function

    ''' <summary>
    ''' A take-off made by the measurements window's "Adaugare nou" -> "Antemasuratoare" under the
    ''' project and one under the object, each opened with no message as openFolder opens its level
    ''' (DevizS): a material added twice, one quantity typed and one from the line's calculation details
    ''' ("+" and a formula); saved and reopened it keeps both, and its AM report lists them.
    ''' </summary>
    <Fact>
    Public Sub Antemasuratoarea_SubProiectSiSubObiect_DouaLiniiSalvateSiInRaportulAM()
        adaugaMaterialInCatalog(900008, "MAT008", "Tigla test", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() editor.Close()))
                For Each parinte As Long In {coduri(0), CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(1)))}
                    Dim am As frmDeviz = Nothing
                    Dim codDeviz As Long = antemasuratoareCuDouaLinii(arb, parinte, "Tigla test", mesaje, am)
                    CType(membru(am, "dgvCorpDeviz"), DataGridView).Rows(0).Cells("dgvCD_col_cntDB").Value = 3D
                    mesaje.AddRange(calculCantitate(am, 1,
                        Sub(dlg)
                            asteapta(500)
                            CType(membru(dlg, "btnSum"), RadioButton).PerformClick()
                            Dim sir As DataGridView = CType(membru(dlg, "dgvSir"), DataGridView)
                            sir.BeginEdit(True)
                            sir.EditingControl.Text = "2*5"
                            sir.EndEdit()
                            CType(membru(dlg, "btnOK"), Button).PerformClick()
                        End Sub))
                    Dim redeschis As frmDeviz = salvatSiRedeschis(am, codDeviz, mesaje, enum_TipEditor.DevizS)
                    Dim linii As String = String.Join(" / ", CType(membru(redeschis, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Poz_0").ToString & ":" & r("Simbol").ToString.Trim & ":" & r("cntDB").ToString))
                    Assert.True(linii = "1:MAT008:3 / 2:MAT008:10", linii & " | " & String.Join(" | ", mesaje))
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(redeschis, "cmsC5AM"), ToolStripMenuItem).PerformClick()))
                    Dim raport As String = RapoarteContracteTests.exportPaginaDeschisa("AM", mesaje)
                    GarneTo.ReportTools.frmReportViewer.GetInstance().Close()
                    Assert.Contains("MAT008", raport)
                    Assert.Contains("2*5", raport)
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' The estimate with a material added by the chooser and saved, then the report menu's "P5": the
    ''' report opens in the viewer with the estimate's line.
    ''' </summary>
    <Fact>
    Public Sub Devizul_P5DinMeniulRapoarte_RaportulCuLiniaDevizului()
        adaugaMaterialInCatalog(900045, "MAT045", "Balast P5", 4D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Balast P5", mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        CType(membru(editor, "mnuP5"), ToolStripMenuItem).PerformClick()
                    End Sub))
                Dim raport As String = RapoarteContracteTests.exportPaginaDeschisa("P5", mesaje)
                GarneTo.ReportTools.frmReportViewer.GetInstance().Close()
                Assert.Contains("MAT045", raport)
            End Sub)
    End Sub

    ''' <summary>
    ''' A take-off under the object with two lines: the first copied and pasted by the toolbar, with no
    ''' message, is stored as a third line with its quantity, which Save keeps.
    ''' </summary>
    <Fact>
    Public Sub Antemasuratoarea_OLinieCopiataSiLipita_SeSalveazaCaLinieNoua()
        adaugaMaterialInCatalog(900009, "MAT009", "Parchet test", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() editor.Close()))
                Dim am As frmDeviz = Nothing
                Dim codDeviz As Long = antemasuratoareCuDouaLinii(arb, CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(1))), "Parchet test", mesaje, am)
                Assert.Empty(primaLinieCopiataSiLipita(am, "tsb___Paste"))
                salvatSiRedeschis(am, codDeviz, mesaje, enum_TipEditor.DevizS)
                Assert.True(CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Deviz_GrupResursa WHERE codDeviz=" & codDeviz)) = 3, String.Join(" | ", mesaje))
                Assert.Equal(3D, CDec(_db.Valoare("SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=3")))
            End Sub)
    End Sub

    ''' <summary>
    ''' The chooser's bottom grid (the application options' permanent buffer) with four materials
    ''' double-clicked into it: "Muta In Sus" on the second moves it above the first, "Muta In Jos" on
    ''' the third below the fourth.
    ''' </summary>
    <Fact>
    Public Sub Alegerea_MutaInSusSiInJos_ReordoneazaLiniileDeJos()
        For i As Integer = 0 To 3
            adaugaMaterialInCatalog(900021 + i, "MUT00" & i, "Mutare " & "ABCD"(i) & " test", 1D)
        Next
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                Dim jos As DataGridView = CType(membru(alege, "dtgvRezultatAdaugare"), DataGridView)
                Dim muta = Sub(simbol As String, comanda As String)
                               jos.ClearSelection()
                               jos.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("Simbol").ToString.Trim = simbol).Selected = True
                               GetType(frmAddArtNew).GetMethod(comanda, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alege, {Nothing, EventArgs.Empty})
                           End Sub
                Dim permanent As Boolean = SetariFormatare.AddArt_BufferPermanent
                SetariFormatare.AddArt_BufferPermanent = True
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            For Each r As CheckBox In {"rdbArticol", "rdbMaterial", "rdbManopera", "rdbUtilaj", "rdbTransport", "rdbNC", "rdbListeResurse", "rdbOferta", "rdbOfertaUt"}.Select(Function(n) CType(membru(alege, n), CheckBox))
                                r.Checked = (r.Name = "rdbMaterial")
                            Next
                            CType(membru(alege, "cmbTipCautare"), ComboBox).SelectedIndex = 0
                            CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text = "Mutare"
                            CType(membru(alege, "btnCauta"), Button).PerformClick()
                            asteapta(500)
                            For rand As Integer = 0 To 3
                                GetType(frmAddArtNew).GetMethod("dtgvRezultatCautare_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alege, {membru(alege, "dtgvRezultatCautare"), New DataGridViewCellEventArgs(0, rand)})
                            Next
                            muta("MUT001", "tsmi_Bottom_MutaInSus_Click")
                            muta("MUT002", "tsmi_Bottom_MutaInJos_Click")
                        End Sub))
                Finally
                    SetariFormatare.AddArt_BufferPermanent = permanent
                End Try
                Dim ordine As String = String.Join(" ", CType(membru(alege, "_dsSursaAdaugare"), dsDeviz).CautareResurse.Select("", "Pozitie").Select(Function(r) r("Simbol").ToString.Trim))
                Assert.True(ordine = "MUT001 MUT000 MUT003 MUT002", ordine & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The chooser's bottom grid (its "Buffer" on) with three materials double-clicked into it:
    ''' "Stergere" from its context menu on the second, the current row, leaves the other two, which
    ''' OK ("Adauga") adds to the estimate.
    ''' </summary>
    <Fact>
    Public Sub Alegerea_StergerePeRandulCurent_LasaCelelalteDouaSiOKLeAdauga()
        For i As Integer = 1 To 3
            adaugaMaterialInCatalog(900050 + i, "MTB0" & i, "Stergere " & "ABC"(i - 1) & " test", 1D)
        Next
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                Dim jos As DataGridView = CType(membru(alege, "dtgvRezultatAdaugare"), DataGridView)
                Dim buffer As CheckBox = CType(membru(alege, "rdbBuffer"), CheckBox)
                Dim permanent As Boolean = buffer.Checked
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            buffer.Checked = True
                            For Each denumire As String In {"Stergere A test", "Stergere B test", "Stergere C test"}
                                alesInAlegere(alege, "rdbMaterial", denumire)
                            Next
                            ' Row 2 clicked at its header: the current and the selected row.
                            jos.CurrentCell = jos.Rows(1).Cells(jos.CurrentCell.ColumnIndex)
                            jos.Rows(1).Selected = True
                            CType(membru(alege, "tsmi_Bottom_Stergere"), ToolStripMenuItem).PerformClick()
                            asteapta(300)
                            Assert.Equal(2, jos.Rows.Count)
                            CType(membru(alege, "btnAdauga"), Button).PerformClick()
                            asteapta(500)
                        End Sub))
                Finally
                    buffer.Checked = permanent
                End Try
                Dim linii As String = String.Join(" ", CType(membru(editor, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Simbol").ToString.Trim))
                Assert.True(linii = "MTB01 MTB03", linii & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' A norm's recipe given a list by its "Lista materiale" (named in its dialog) holding a material,
    ''' as the resources window links one: the list is a materials list, and the chooser's double click
    ''' on the norm adds the norm with the list's material.
    ''' </summary>
    <Fact>
    Public Sub RetetaCuListaMateriale_AlegereaAdaugaNormaCuMaterialulListei()
        adaugaMaterialInCatalog(900031, "LST001", "Lista test", 2D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim norme As frmIndicatoare = catalogNorme(mesaje)
                Dim adauga = Sub(nod As Long) CatalogNormeTests.adauga(norme, nod, "cmnAdd_Click", mesaje)
                adauga(1000000000000001)
                Dim indicator As Long = CLng(_db.Valoare("SELECT MAX(codIndicator) FROM Indicatoare WHERE codColectie=1"))
                adauga(2000000000000000 + indicator)
                Dim capitol As Long = CLng(_db.Valoare("SELECT MAX(codCapitol) FROM Capitole WHERE codIndicator=" & indicator))
                adauga(3000000000000000 + capitol)
                ' Named apart from the other tests' norms ("Articol", as the catalogue names a new one).
                _db.Executa("UPDATE Variante SET Denumire='Norma cu lista' WHERE codVarianta=(SELECT MAX(v.codVarianta) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol & ")")
                ' The norm's recipe as the chapter's context menu opens it; its "Lista materiale", 2 of it, saved.
                Dim reteta As frmRetetaArticol = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        CType(membru(norme, "trvIndicatoare"), dataSourceTreeView).selectNod(3000000000000000 + capitol, True)
                        asteapta(300)
                        Dim grila As DataGridView = CType(membru(norme, "dgvExplorer"), DataGridView)
                        grila.Focus()
                        GetType(frmIndicatoare).GetMethod("dgvExplorer_Enter", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(norme, {grila, EventArgs.Empty})
                        grila.CurrentCell = grila.Rows(0).Cells(grila.Columns("dgcolDenumire").Index)
                        GetType(frmIndicatoare).GetMethod("cmnReteta_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(norme, {Nothing, EventArgs.Empty})
                        reteta = Application.OpenForms.OfType(Of frmRetetaArticol)().FirstOrDefault()
                        If reteta IsNot Nothing Then RapoarteContracteTests.incarcata(reteta)
                    End Sub))
                Assert.True(reteta IsNot Nothing, String.Join(" | ", mesaje))
                mesaje.AddRange(cuDialog(Of frmAddDenLista)(Sub() GetType(frmRetetaArticol).GetMethod("tsmiNouListaResurse_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(reteta, {Nothing, EventArgs.Empty}),
                    Sub(dlg)
                        dlg.DenumireLista = "Lista test"
                        dlg.CodExLista = "LT1"
                        CType(membru(dlg, "btnOK"), Button).PerformClick()
                    End Sub))
                Dim lista As Long = CLng(_db.Valoare("SELECT MAX(codListaResurse) FROM ListaResurse"))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        Dim grilaReteta As DataGridView = CType(membru(reteta, "dgvReteta"), DataGridView)
                        Dim rand As DataGridViewRow = grilaReteta.Rows.Cast(Of DataGridViewRow)().First(Function(r) CType(r.DataBoundItem, DataRowView)("CodResursa").ToString = lista.ToString)
                        For Each col As DataGridViewColumn In grilaReteta.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.DataPropertyName.StartsWith("Cantitate") AndAlso c.Visible).ToList()
                            scrie(grilaReteta, rand.Index, col.Index, "2")
                        Next
                        GetType(frmRetetaArticol).GetMethod("tsbSalvare_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(reteta, {Nothing, EventArgs.Empty})
                        asteapta(300)
                    End Sub))
                reteta.Dispose()
                norme.Dispose()
                Assert.Equal(CLng(enum_TipLista.Materiale), CLng(_db.Valoare("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & lista)))
                _db.Executa("INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) VALUES (" & lista & ", 900031, 1, 1)")

                ' The norm found by the editor's chooser and double-clicked: the norm, its list and the list's material.
                Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        For Each r As CheckBox In {"rdbArticol", "rdbMaterial", "rdbManopera", "rdbUtilaj", "rdbTransport", "rdbNC", "rdbListeResurse", "rdbOferta", "rdbOfertaUt"}.Select(Function(n) CType(membru(alege, n), CheckBox))
                            r.Checked = (r.Name = "rdbArticol")
                        Next
                        CType(membru(alege, "cmbTipCautare"), ComboBox).SelectedIndex = 0
                        CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text = "Norma cu lista"
                        CType(membru(alege, "btnCauta"), Button).PerformClick()
                        asteapta(500)
                        GetType(frmAddArtNew).GetMethod("dtgvRezultatCautare_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alege, {membru(alege, "dtgvRezultatCautare"), New DataGridViewCellEventArgs(0, 0)})
                        asteapta(300)
                    End Sub))
                Dim jos As dsDeviz.CautareResurseDataTable = CType(membru(alege, "_dsSursaAdaugare"), dsDeviz).CautareResurse
                Assert.True(jos.Select("codResursaDinLista=900031").Length = 1, String.Join(" ", jos.Select().Select(Function(r) r("Simbol").ToString.Trim)) & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

End Class
