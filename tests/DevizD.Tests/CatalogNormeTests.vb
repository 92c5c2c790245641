Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The norms catalogue behind the licence, on the database the program's upgrade builds.
''' </summary>
Public Class CatalogNormeTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Function apel(ByVal obj As Object, ByVal nume As String, ParamArray args As Object()) As Object
        Return obj.GetType.GetMethod(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(obj, args)
    End Function

    ''' <summary>
    ''' Behind the licence as CaleaInvestitiiTests logs in: the main window made, the catalogue opened as
    ''' its own getInstance gives it, an indicator under collection 1 and a chapter under it added by the
    ''' tree's "Adaugare" (cmnAdd_Click); then the job, given the window, its chapter and the messages.
    ''' </summary>
    Private Sub inCatalog(ByVal job As Action(Of frmIndicatoare, Long, List(Of String)))
        Dim mesaje As New List(Of String)
        Dim norme As frmIndicatoare = Nothing
        Dim principala As frmWinDoc = Nothing
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            principala = New frmWinDoc()
                            norme = frmIndicatoare.getInstance()
                            norme.Show()
                            asteapta(500)
                        End Sub))
                    adauga(norme, 1000000000000001, "cmnAdd_Click", mesaje)
                    Dim indicator As Long = CLng(_db.Valoare("SELECT MAX(codIndicator) FROM Indicatoare WHERE codColectie=1"))
                    adauga(norme, 2000000000000000 + indicator, "cmnAdd_Click", mesaje)
                    job(norme, CLng(_db.Valoare("SELECT MAX(codCapitol) FROM Capitole WHERE codIndicator=" & indicator)), mesaje)
                Finally
                    If norme IsNot Nothing Then norme.Dispose()
                    If principala IsNot Nothing Then principala.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>The tree's node selected, then one of its context menu's commands under it.</summary>
    Friend Shared Sub adauga(ByVal norme As frmIndicatoare, ByVal nod As Long, ByVal comanda As String, ByVal mesaje As List(Of String))
        Dim arbore As dataSourceTreeView = CType(membru(norme, "trvIndicatoare"), dataSourceTreeView)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                arbore.selectNod(nod, True)
                arbore.Focus()
                asteapta(200)
                apel(norme, comanda, Nothing, EventArgs.Empty)
                asteapta(200)
            End Sub))
    End Sub

    <Fact>
    Public Sub Catalogul_IndicatorCapitolDouaArticole_RetetaPrimesteOResursa()
        inCatalog(
            Sub(norme, capitol, mesaje)
                Dim arbore As dataSourceTreeView = CType(membru(norme, "trvIndicatoare"), dataSourceTreeView)
                Dim grila As DataGridView = CType(membru(norme, "dgvExplorer"), DataGridView)
                ' Two norms (Variante, under the chapter's article) added from the chapter.
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol)))
                Assert.Equal(2, grila.Rows.Count)

                ' The reference price index that the main window's "Data referinta" stores (a new database
                ' has none set), and a material priced at it as addMaterialTehnologicNou stores it.
                _db.Executa("UPDATE Versiune SET PrefixPretRef = (SELECT MAX(IndexPretReferinta) FROM IndexReferinta)")
                _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, codEx) VALUES (9701, 'Ciment', 'kg', 'MT01')")
                _db.Executa("INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Pret, Moneda) SELECT 9701, PrefixPretRef, 0.5, 'lei' FROM Versiune")
                ' The chooser's size as it stores it (Mono holds no form of the stored default 1x1 to its minimum size).
                clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = 845
                clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = 597

                ' The chapter's recipes, as its context menu opens them, and the recipe's chooser.
                Dim reteta As frmRetetaArticol = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        arbore.selectNod(3000000000000000 + capitol, True)
                        asteapta(300)
                        ' Both norms selected in the grid.
                        grila.Focus()
                        apel(norme, "dgvExplorer_Enter", grila, EventArgs.Empty)
                        grila.CurrentCell = grila.Rows(0).Cells(grila.Columns("dgcolDenumire").Index)
                        grila.SelectAll()

                        apel(norme, "cmnReteta_Click", Nothing, EventArgs.Empty)
                        reteta = Application.OpenForms.OfType(Of frmRetetaArticol)().FirstOrDefault()
                        If reteta IsNot Nothing Then RapoarteContracteTests.incarcata(reteta)
                    End Sub))
                Assert.NotNull(reteta)
                Dim alege As frmAddArtNew = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        apel(reteta, "tsmiAdaugare_Click", Nothing, EventArgs.Empty)
                        alege = RapoarteContracteTests.incarcata(Application.OpenForms.OfType(Of frmAddArtNew)().FirstOrDefault())
                        CType(membru(alege, "rdbMaterial"), CheckBox).Checked = True
                        CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text = "Ciment"
                        CType(membru(alege, "btnCauta"), Button).PerformClick()
                        asteapta(500)
                        ' Its row double-clicked into the chooser's buffer, then "Adauga".
                        Dim gasite As DataGridView = CType(membru(alege, "dtgvRezultatCautare"), DataGridView)
                        apel(alege, "dtgvRezultatCautare_CellDoubleClick", gasite, New DataGridViewCellEventArgs(0, 0))
                        asteapta(300)
                        CType(membru(alege, "btnAdauga"), Button).PerformClick()
                        asteapta(300)
                    End Sub))
                ' The recipe holds the material the chooser found, in its materials' group.
                Dim reteta0 As DataRow() = CType(membru(reteta, "_dtReteta"), DataTable).Select("CodResursa=9701")
                Assert.True(reteta0.Length = 1, String.Join(" | ", mesaje))
                Assert.Equal("Ciment", reteta0(0)("Denumire"))
                alege.Dispose()
                ' Its quantity typed in each norm's column of the recipe, then saved.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        Dim grilaReteta As DataGridView = CType(membru(reteta, "dgvReteta"), DataGridView)
                        Dim rand As DataGridViewRow = grilaReteta.Rows.Cast(Of DataGridViewRow)().First(Function(r) CType(r.DataBoundItem, DataRowView)("CodResursa").ToString = "9701")
                        For Each col As DataGridViewColumn In grilaReteta.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.DataPropertyName.StartsWith("Cantitate") AndAlso c.Visible).ToList()
                            grilaReteta.CurrentCell = rand.Cells(col.Index)
                            grilaReteta.BeginEdit(True)
                            grilaReteta.EditingControl.Text = "2"
                            grilaReteta.EndEdit()
                        Next
                        apel(reteta, "tsbSalvare_Click", Nothing, EventArgs.Empty)
                        asteapta(300)
                    End Sub))
                ' Both norms' recipes hold it with its quantity.
                Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Variante_Material WHERE codMaterial=9701 AND Cantitate=2")))
                reteta.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub RetetaNorma_DeschideParametriiNormeiCompuseAlese()
        inCatalog(
            Sub(norme, capitol, mesaje)
                Dim grila As DataGridView = CType(membru(norme, "dgvExplorer"), DataGridView)
                ' On the chapter while it has none, its message.
                Dim inainte As Integer = mesaje.Count
                adauga(norme, 3000000000000000 + capitol, "cmnRetetaNorma_Click", mesaje)
                Assert.Equal({"Capitolul nu are norme compuse."}, mesaje.Skip(inainte))
                ' A compound norm added from the chapter ("Adaugare norma compusa"), chosen in the grid.
                adauga(norme, 3000000000000000 + capitol, "cmnAdaugareNorma_Click", mesaje)
                Dim norma As Long = CLng(_db.Valoare("SELECT MAX(n.codNormaCompusa) FROM NormaCompusa n JOIN Articole a ON a.codArticol=n.codArticol WHERE a.codCapitol=" & capitol))
                Dim editor As frmEditareNormaCompusa = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        grila.Focus()
                        apel(norme, "dgvExplorer_Enter", grila, EventArgs.Empty)
                        grila.CurrentCell = grila.Rows(0).Cells(grila.Columns("dgcolDenumire").Index)
                        apel(norme, "cmnRetetaNorma_Click", Nothing, EventArgs.Empty)
                        asteapta(500)
                        editor = frmEditareNormaCompusa.getInstanceIfExists(norma)
                    End Sub))
                ' Its editor, with the parameters of that norm.
                Assert.True(editor IsNot Nothing, String.Join(" | ", mesaje))
                Assert.Equal(norma, CLng(membru(editor.frmValPar, "_codNormaCompusa")))
                Dim denumire As String = CStr(_db.Valoare("SELECT Denumire FROM NormaCompusa WHERE codNormaCompusa=" & norma))
                Assert.StartsWith(denumire, CType(membru(editor.frmValPar, "tbDenUnit"), TextBox).Text)
                ' Its first set of values, a column of the parameters' grid named after the norm.
                Assert.True(CType(membru(editor.frmValPar, "dgvParam"), DataGridView).Columns.Contains(denumire.Split()(0) & "1"), String.Join(" | ", mesaje))
                editor.Dispose()
            End Sub)
    End Sub

    ''' <summary>
    ''' In the catalogue (inCatalog), a norm and a composite norm added from the chapter ("Adaugare",
    ''' "Adaugare norma compusa"), the composite holding the norm as the catalogue's save of estimate
    ''' lines links them (Link_NormaCompusa_Variante); then the job, given also their codes. The norm
    ''' goes afterwards: the recipe editor's save checks a norm's name against every norm's.
    ''' </summary>
    Private Sub cuNormaSiNormaCompusa(ByVal job As Action(Of frmIndicatoare, Long, List(Of String), Long()))
        inCatalog(
            Sub(norme, capitol, mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdaugareNorma_Click", mesaje)
                Dim varianta As Long = CLng(_db.Valoare("SELECT MAX(v.codVarianta) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol))
                Dim compusa As Long = CLng(_db.Valoare("SELECT MAX(n.codNormaCompusa) FROM NormaCompusa n JOIN Articole a ON a.codArticol=n.codArticol WHERE a.codCapitol=" & capitol))
                _db.Executa("INSERT INTO Link_NormaCompusa_Variante (Cantitate, codNormaCompusa, codVarianta, Pozitie) VALUES (2, " & compusa & ", " & varianta & ", 1)")
                Try
                    job(norme, capitol, mesaje, {varianta, compusa})
                Finally
                    _db.Executa("DELETE FROM Link_NormaCompusa_Variante WHERE codVarianta=" & varianta)
                    _db.Executa("DELETE FROM Variante WHERE codVarianta=" & varianta)
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The chapter's grid row of the given image index (4 a norm, 5 a composite norm) right-clicked: the
    ''' grid made the control in use and the row current, then its context menu opened; the menu.
    ''' </summary>
    Private Function meniuPeRand(ByVal norme As frmIndicatoare, ByVal capitol As Long, ByVal imagine As Integer, ByVal mesaje As List(Of String)) As ContextMenuStrip
        Dim arbore As dataSourceTreeView = CType(membru(norme, "trvIndicatoare"), dataSourceTreeView)
        Dim grila As DataGridView = CType(membru(norme, "dgvExplorer"), DataGridView)
        Dim meniu As ContextMenuStrip = CType(membru(norme, "cmnTrvInd"), ContextMenuStrip)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                arbore.selectNod(3000000000000000 + capitol, True)
                asteapta(300)
                grila.Focus()
                apel(norme, "dgvExplorer_Enter", grila, EventArgs.Empty)
                Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("ImageIndex")) = imagine)
                ' Its row header clicked: the row current and selected.
                grila.CurrentCell = rand.Cells(grila.Columns("dgcolDenumire").Index)
                grila.ClearSelection()
                rand.Selected = True
                meniu.Show(grila, New Drawing.Point(40, 40))
                asteapta(300)
                meniu.Close()
                asteapta(100)
            End Sub))
        Return meniu
    End Function

    <Fact>
    Public Sub EditareNorma_PeRandulNormei_DeschideRetetaEi()
        cuNormaSiNormaCompusa(
            Sub(norme, capitol, mesaje, coduri)
                Dim meniu As ContextMenuStrip = meniuPeRand(norme, capitol, 4, mesaje)
                Dim editare As ToolStripItem = meniu.Items("cmnReteta")
                ' "Editare norma" offered on the norm, "Editare norma compusa" not.
                Assert.True(editare.Available AndAlso editare.Enabled, String.Join(" | ", mesaje))
                Assert.False(meniu.Items("cmnRetetaNorma").Available)
                Dim reteta As frmRetetaArticol = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        editare.PerformClick()
                        reteta = Application.OpenForms.OfType(Of frmRetetaArticol)().FirstOrDefault()
                        If reteta IsNot Nothing Then RapoarteContracteTests.incarcata(reteta)
                    End Sub))
                ' The recipe editor of that norm.
                Assert.True(reteta IsNot Nothing, String.Join(" | ", mesaje))
                Assert.Equal(coduri(0).ToString, reteta.coduriVariante)
                reteta.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub Utilizare_PeRandulNormei_ListeazaNormaCompusaCareOFoloseste()
        cuNormaSiNormaCompusa(
            Sub(norme, capitol, mesaje, coduri)
                Dim meniu As ContextMenuStrip = meniuPeRand(norme, capitol, 4, mesaje)
                Dim utilizare As ToolStripItem = meniu.Items("tsmiUtilizare")
                Assert.True(utilizare.Available AndAlso utilizare.Enabled, String.Join(" | ", mesaje))
                Dim fereastra As frmUtilizareResurse = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        utilizare.PerformClick()
                        asteapta(300)
                        fereastra = Application.OpenForms.OfType(Of frmUtilizareResurse)().FirstOrDefault()
                    End Sub))
                ' The usage window lists the composite norm holding it, with its quantity there.
                Assert.True(fereastra IsNot Nothing, String.Join(" | ", mesaje))
                Dim randuri As DataTable = CType(membru(fereastra, "_dtResurse"), DataTable)
                Assert.True(randuri.Rows.Count = 1, String.Join(" | ", mesaje))
                Assert.Equal(coduri(1), CLng(randuri.Rows(0)("codParinte")))
                Assert.Equal(CStr(_db.Valoare("SELECT Denumire FROM NormaCompusa WHERE codNormaCompusa=" & coduri(1))), CStr(randuri.Rows(0)("Denumire")))
                Assert.Equal(2.0, CDbl(randuri.Rows(0)("Cantitate")))
                fereastra.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub EditareNormaCompusa_PeRandulNormeiCompuse_DeschideEditorulEi()
        cuNormaSiNormaCompusa(
            Sub(norme, capitol, mesaje, coduri)
                Dim meniu As ContextMenuStrip = meniuPeRand(norme, capitol, 5, mesaje)
                Dim editare As ToolStripItem = meniu.Items("cmnRetetaNorma")
                ' "Editare norma compusa" offered on the composite norm, "Editare norma" not.
                Assert.True(editare.Available AndAlso editare.Enabled, String.Join(" | ", mesaje))
                Assert.False(meniu.Items("cmnReteta").Available)
                Dim editor As frmEditareNormaCompusa = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        editare.PerformClick()
                        asteapta(500)
                        editor = frmEditareNormaCompusa.getInstanceIfExists(coduri(1))
                    End Sub))
                Assert.True(editor IsNot Nothing, String.Join(" | ", mesaje))
                editor.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub Cut_PeNormaSiPeNormaCompusa_IntreabaDeFelulRandului()
        cuNormaSiNormaCompusa(
            Sub(norme, capitol, mesaje, coduri)
                Try
                    For Each caz As KeyValuePair(Of Integer, String) In {New KeyValuePair(Of Integer, String)(4, "norme"), New KeyValuePair(Of Integer, String)(5, "norme compuse")}
                        Dim meniu As ContextMenuStrip = meniuPeRand(norme, capitol, caz.Key, mesaje)
                        Dim intrebari As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() meniu.Items("cmnCut").PerformClick())
                        Assert.Equal({"Sunteti sigur ca doriti stergerea a 1 " & caz.Value & "?"}, intrebari)
                    Next
                Finally
                    ' Paste is the catalogue's shared flag: off again for the next window.
                    clsCopyPaste.disableAllPaste()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub TiparireReteta_PeCapitol_ListeazaReteteleNormeiSiNormeiCompuse()
        cuNormaSiNormaCompusa(
            Sub(norme, capitol, mesaje, coduri)
                ' The norm's recipe holds a material, as the recipe editor's save links it.
                _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, codEx) VALUES (9702, 'Nisip', 'mc', 'MT02')")
                _db.Executa("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) VALUES (9702, " & coduri(0) & ", 3, 1)")
                Try
                    ' "Tiparire reteta" on the chapter's node: the viewer's recipes hold the norm's material and the composite norm's norm.
                    adauga(norme, 3000000000000000 + capitol, "cmnPrintRetete_Click", mesaje)
                    Dim text As String = RapoarteContracteTests.exportPaginaDeschisa("Retete", mesaje)
                    Assert.Contains("Nisip", text)
                    Assert.Contains(CStr(_db.Valoare("SELECT Denumire FROM NormaCompusa WHERE codNormaCompusa=" & coduri(1))), text)
                Finally
                    GarneTo.ReportTools.frmReportViewer.GetInstance().Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' "Tiparire reteta" on the indicator, a second chapter added after the first and still empty: the
    ''' viewer's recipes hold the first chapter's composite norm.
    ''' </summary>
    <Fact>
    Public Sub TiparireReteta_PeIndicatorCuUltimulCapitolGol_ListeazaNormaCompusa()
        cuNormaSiNormaCompusa(
            Sub(norme, capitol, mesaje, coduri)
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))
                adauga(norme, 2000000000000000 + indicator, "cmnAdd_Click", mesaje)
                Try
                    adauga(norme, 2000000000000000 + indicator, "cmnPrintRetete_Click", mesaje)
                    Dim text As String = RapoarteContracteTests.exportPaginaDeschisa("Retete", mesaje)
                    Assert.Contains(CStr(_db.Valoare("SELECT Denumire FROM NormaCompusa WHERE codNormaCompusa=" & coduri(1))), text)
                Finally
                    GarneTo.ReportTools.frmReportViewer.GetInstance().Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Once the catalogue's dialog has loaded (its Timer1), the tree's nodes on the path clicked in turn, as
    ''' the user opens them (a node's children load as it is selected).
    ''' </summary>
    Private Shared Sub alesInArbore(ByVal f As Form, ByVal cale As Long())
        asteapta(Function() Not CType(membru(f, "Timer1"), Timer).Enabled)
        Dim arbore As dataSourceTreeView = CType(membru(f, "trvIndicatoare"), dataSourceTreeView)
        For Each nod As Long In cale
            Assert.True(arbore.selectNod(nod, True), nod.ToString)
        Next
    End Sub

    ''' <summary>
    ''' The save's options (OK) and the catalogue's save dialog (frmIndicatoare in SaveAs mode) answered:
    ''' the node chosen in its tree, the norm's symbol and name typed, OK.
    ''' </summary>
    Private Shared Function salvareIn(ByVal cale As Long(), Optional ByVal simbol As String = Nothing) As Dictionary(Of Type, Action(Of Form))
        Dim ales As Boolean = False
        Return New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmConfigurareSalvare), Sub(f) CType(membru(f, "btnOK"), Button).PerformClick()},
            {GetType(frmIndicatoare), Sub(f)
                                          If ales Then Return
                                          ales = True
                                          alesInArbore(f, cale)
                                          If simbol IsNot Nothing Then CType(membru(f, "txtSimbol"), TextBox).Text = simbol : CType(membru(f, "txtDenumire"), TextBox).Text = "Norma " & simbol
                                          ' Clicked once this tick has ended, so that the timer confirms the messages it may show.
                                          f.BeginInvoke(New MethodInvoker(Sub()
                                                                              CType(membru(f, "btnOKTree"), Button).PerformClick()
                                                                              If f.Visible Then f.Close()
                                                                          End Sub))
                                      End Sub}}
    End Function

    ''' <summary>The chapter's first norm (or all its norms) chosen in its grid and its recipe opened ("Editare norma", cmnReteta_Click).</summary>
    Private Shared Function retetaDeschisa(ByVal norme As frmIndicatoare, ByVal capitol As Long, ByVal mesaje As List(Of String), Optional ByVal toate As Boolean = False) As frmRetetaArticol
        Dim grila As DataGridView = CType(membru(norme, "dgvExplorer"), DataGridView)
        Dim reteta As frmRetetaArticol = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                CType(membru(norme, "trvIndicatoare"), dataSourceTreeView).selectNod(3000000000000000 + capitol, True)
                asteapta(300)
                grila.Focus()
                apel(norme, "dgvExplorer_Enter", grila, EventArgs.Empty)
                grila.CurrentCell = grila.Rows(0).Cells(grila.Columns("dgcolDenumire").Index)
                If toate Then grila.SelectAll()
                apel(norme, "cmnReteta_Click", Nothing, EventArgs.Empty)
                reteta = Application.OpenForms.OfType(Of frmRetetaArticol)().FirstOrDefault()
                If reteta IsNot Nothing Then RapoarteContracteTests.incarcata(reteta)
            End Sub))
        Assert.True(reteta IsNot Nothing, String.Join(" | ", mesaje))
        Return reteta
    End Function

    ''' <summary>
    ''' The investments tree's "Preluare articole din deviz" (clsSalvatorArticoleDeviz) on an estimate of one
    ''' article, as its editor saves it (SablonTests): saved into the chapter chosen, then, its symbol
    ''' changed, into the indicator, which gets a new chapter for it.
    ''' </summary>
    <Fact>
    Public Sub PreluareArticoleDinDeviz_InCapitolulAlesSiInCapitolNouSubIndicator()
        inCatalog(
            Sub(norme, capitol, mesaje)
                _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, CursEuro, Data, Moneda) VALUES (881000, 0, 100, 1, 'Scoala', 5, '2024-03-01', 'lei'), (881001, 881000, 101, 1, 'Corp A', 5, '2024-03-01', 'lei'), (881002, 881001, 1001, 1, 'Fundatii', 5, '2024-03-01', 'lei')")
                _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (88100, 881002, 'Fundatii', 5, 'lei', '2024-03-01')")
                _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, codSursa, Simbol, Denumire, DenumireAlternativa, UM, Tip, ProcentMaterialMarunt) VALUES (88100, 501, 1, 1, 88101, 'CA01A1', 'Beton turnat', 'Beton turnat', 'mc', 'A', 0)")
                _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (88100, 501, 1, 1, 10)")
                _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, Simbol, denumire, UM, pret, Moneda, tip, Greutate) VALUES (88100, 9001, '2600001', 'Beton C16/20', 'mc', 300, 'lei', 1, 2400)")
                _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, Sursa, R) VALUES (88100, 501, 1, 9001, 1, 1, 'M', 'M')")
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))
                Dim capitolNorma = Function(simbol As String) CLng(_db.Valoare("SELECT a.codCapitol FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE v.Simbol='" & simbol & "'"))

                Dim salvate As List(Of String) = FereastraPrincipalaTests.cuDialoguri(Sub() clsSalvatorArticoleDeviz.salveaza(881002), salvareIn({1000000000000001, 2000000000000000 + indicator, 3000000000000000 + capitol}))
                Assert.True(salvate.SequenceEqual({"Articolele s-au salvat cu succes!"}), String.Join(" | ", salvate))
                Assert.Equal(capitol, capitolNorma("CA01A1"))

                _db.Executa("UPDATE GrupResursa SET Simbol='CA01A2', codSursa=88102 WHERE codDeviz=88100")
                salvate = FereastraPrincipalaTests.cuDialoguri(Sub() clsSalvatorArticoleDeviz.salveaza(881002), salvareIn({1000000000000001, 2000000000000000 + indicator}))
                Assert.True(salvate.SequenceEqual({"Articolele s-au salvat cu succes!"}), String.Join(" | ", salvate))
                Dim capitolNou As Long = capitolNorma("CA01A2")
                Assert.NotEqual(capitol, capitolNou)
                Assert.Equal(indicator, CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitolNou)))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Preluare articole din deviz" on a project whose object holds no estimate: the save ends with its
    ''' message, as there is nothing to take.
    ''' </summary>
    <Fact>
    Public Sub PreluareArticoleDinDeviz_StructuraFaraDevize_SeIncheieFaraEroare()
        inCatalog(
            Sub(norme, capitol, mesaje)
                _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, CursEuro, Data, Moneda) VALUES (883000, 0, 100, 1, 'Scoala', 5, '2024-03-01', 'lei'), (883001, 883000, 101, 1, 'Corp A', 5, '2024-03-01', 'lei')")
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))
                Dim salvate As New List(Of String)
                Dim eroare As Exception = Record.Exception(Sub() salvate = FereastraPrincipalaTests.cuDialoguri(Sub() clsSalvatorArticoleDeviz.salveaza(883000), salvareIn({1000000000000001, 2000000000000000 + indicator, 3000000000000000 + capitol})))
                Assert.True(eroare Is Nothing AndAlso salvate.SequenceEqual({"Articolele s-au salvat cu succes!"}), If(eroare Is Nothing, "", eroare.Message & " | ") & String.Join(" | ", mesaje.Concat(salvate)))
            End Sub)
    End Sub

    ''' <summary>
    ''' The recipe editor of a norm (ART01, mc) with a material (2 of it), "Salvare ca" into its chapter
    ''' under a new symbol and name: the chapter holds the new norm with the recipe.
    ''' </summary>
    <Fact>
    Public Sub RetetaSalvareCa_InCapitol_StocheazaNormaNouaCuReteta()
        inCatalog(
            Sub(norme, capitol, mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                _db.Executa("UPDATE Variante SET Simbol='ART01', Um='mc' WHERE codArticol IN (SELECT codArticol FROM Articole WHERE codCapitol=" & capitol & ")")
                _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, codEx) VALUES (9703, 'Var', 'kg', 'MT03')")
                _db.Executa("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) SELECT 9703, v.codVarianta, 2, 1 FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol)
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))
                Dim reteta As frmRetetaArticol = retetaDeschisa(norme, capitol, mesaje)
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() apel(reteta, "tsbSalvareCa_Click", Nothing, EventArgs.Empty), salvareIn({1000000000000001, 2000000000000000 + indicator, 3000000000000000 + capitol}, "ART01N1")))
                    Assert.True(1 = CInt(_db.Valoare("SELECT COUNT(*) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol JOIN Link_Variante_Material l ON l.codVarianta=v.codVarianta WHERE v.Simbol='ART01N1' AND l.codMaterial=9703 AND l.Cantitate=2 AND a.codCapitol=" & capitol)), String.Join(" | ", mesaje))
                Finally
                    reteta.Dispose()
                    ' The norms go afterwards: the recipe editor's save checks a norm's name against every norm's.
                    _db.Executa("DELETE FROM Link_Variante_Material WHERE codMaterial=9703")
                    _db.Executa("DELETE FROM Variante WHERE codArticol IN (SELECT codArticol FROM Articole WHERE codCapitol=" & capitol & ")")
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The recipe editor on the chapter's two norms (ART01 with 2 of a material, ART02 with 3), the second
    ''' chosen in its norms grid, "Salvare norma ca" into the chapter: the new norm is the second's, its
    ''' symbol and its recipe.
    ''' </summary>
    <Fact>
    Public Sub SalvareNormaCa_ADouaNormaAleasa_NormaNouaOCopiazaPeEa()
        inCatalog(
            Sub(norme, capitol, mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                Dim varianta = Function(f As String) CLng(_db.Valoare("SELECT " & f & "(v.codVarianta) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol))
                Dim a1 As Long = varianta("MIN"), a2 As Long = varianta("MAX")
                _db.Executa("UPDATE Variante SET Simbol='ART01' WHERE codVarianta=" & a1)
                _db.Executa("UPDATE Variante SET Simbol='ART02' WHERE codVarianta=" & a2)
                _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, codEx) VALUES (9705, 'Pietris', 'mc', 'MT05')")
                _db.Executa("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) VALUES (9705, " & a1 & ", 2, 1), (9705, " & a2 & ", 3, 1)")
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))
                Dim reteta As frmRetetaArticol = retetaDeschisa(norme, capitol, mesaje, True)
                Try
                    Dim variante As DataGridView = CType(membru(reteta, "dgvVarianteVizibile"), DataGridView)
                    Dim rand As DataGridViewRow = variante.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codVarianta")) = a2)
                    variante.CurrentCell = rand.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    variante.ClearSelection()
                    rand.Selected = True
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() apel(reteta, "tsmiSalvareNormaCa_Click", Nothing, EventArgs.Empty), salvareIn({1000000000000001, 2000000000000000 + indicator, 3000000000000000 + capitol})))
                    Dim noua As Long = CLng(_db.Valoare("SELECT MAX(codVarianta) FROM Variante"))
                    Assert.True(noua > a2 AndAlso 1 = CInt(_db.Valoare("SELECT COUNT(*) FROM Variante v JOIN Link_Variante_Material l ON l.codVarianta=v.codVarianta WHERE v.codVarianta=" & noua & " AND v.Simbol LIKE 'ART02%' AND l.codMaterial=9705 AND l.Cantitate=3")),
                                Convert.ToString(_db.Valoare("SELECT Simbol FROM Variante WHERE codVarianta=" & noua)) & " | " & String.Join(" | ", mesaje))
                Finally
                    reteta.Dispose()
                    _db.Executa("DELETE FROM Link_Variante_Material WHERE codMaterial=9705")
                    _db.Executa("DELETE FROM Variante WHERE codArticol IN (SELECT codArticol FROM Articole WHERE codCapitol=" & capitol & ")")
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The recipe editor's "Adaugare norma la editor": in the catalogue's chooser the chapter and its second
    ''' norm chosen, OK under the grid: the editor holds that norm too.
    ''' </summary>
    <Fact>
    Public Sub AdaugareNormaLaEditor_OKPeNormaAleasa_EditorulOPrimeste()
        inCatalog(
            Sub(norme, capitol, mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                Dim a2 As Long = CLng(_db.Valoare("SELECT MAX(v.codVarianta) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol))
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))
                Dim reteta As frmRetetaArticol = retetaDeschisa(norme, capitol, mesaje)
                Dim ales As Boolean = False
                Dim alegere As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmIndicatoare), Sub(f)
                                                  If ales Then Return
                                                  ales = True
                                                  alesInArbore(f, {1000000000000001, 2000000000000000 + indicator, 3000000000000000 + capitol})
                                                  Dim grila As DataGridView = CType(membru(f, "dgvExplorer"), DataGridView)
                                                  Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codNod")) = 4000000000000000 + a2)
                                                  grila.CurrentCell = rand.Cells(grila.Columns("dgcolDenumire").Index)
                                                  grila.ClearSelection()
                                                  rand.Selected = True
                                                  f.BeginInvoke(New MethodInvoker(Sub()
                                                                                      CType(membru(f, "btnOKGrid"), Button).PerformClick()
                                                                                      If f.Visible Then f.Close()
                                                                                  End Sub))
                                              End Sub}}
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() apel(reteta, "tsmiAdaugareNorme_Click", Nothing, EventArgs.Empty), alegere))
                    Assert.True(reteta.coduriVariante.Split(","c).Select(Function(c) CLng(c)).Contains(a2), reteta.coduriVariante & " | " & String.Join(" | ", mesaje))
                Finally
                    reteta.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The recipe editor on the chapter's two norms (both rows chosen), the first with 2 of a material and the
    ''' second with 3, "Eliminare norma" on the first: the second's column shows its quantity.
    ''' </summary>
    <Fact>
    Public Sub EliminareNorma_InEditor_ColoanaCeleilalteNormeIsiArataCantitatile()
        inCatalog(
            Sub(norme, capitol, mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                Dim varianta = Function(f As String) CLng(_db.Valoare("SELECT " & f & "(v.codVarianta) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol))
                Dim a1 As Long = varianta("MIN"), a2 As Long = varianta("MAX")
                _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, codEx) VALUES (9704, 'Nisip', 'mc', 'MT04')")
                _db.Executa("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) VALUES (9704, " & a1 & ", 2, 1), (9704, " & a2 & ", 3, 1)")
                Dim reteta As frmRetetaArticol = retetaDeschisa(norme, capitol, mesaje, True)
                Try
                    Dim variante As DataGridView = CType(membru(reteta, "dgvVarianteVizibile"), DataGridView)
                    Dim rand As DataGridViewRow = variante.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codVarianta")) = a1)
                    variante.CurrentCell = rand.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    rand.Selected = True
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() apel(reteta, "tsmiEliminareNorma_Click", Nothing, EventArgs.Empty)))
                    Dim grila As DataGridView = CType(membru(reteta, "dgvReteta"), DataGridView)
                    Dim cantitati As List(Of String) = grila.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("Cantitate" & a2).Value)).ToList
                    Assert.True(grila.Columns("Cantitate" & a1) Is Nothing AndAlso cantitati.Select(Function(c) Val(c)).Contains(3), String.Join(", ", cantitati) & " / " & String.Join(" | ", mesaje))
                Finally
                    reteta.Dispose()
                    _db.Executa("DELETE FROM Link_Variante_Material WHERE codMaterial=9704")
                    _db.Executa("DELETE FROM Variante WHERE codArticol IN (SELECT codArticol FROM Articole WHERE codCapitol=" & capitol & ")")
                End Try
            End Sub)
    End Sub

    ''' <summary>A chapter chosen (with a norm): its grid shows the price column, headed by the stored kind, Actual by default.</summary>
    <Fact>
    Public Sub Capitolul_ColoanaPretului_SeVedeCuAntetulPretActual()
        inCatalog(
            Sub(norme, capitol, mesaje)
                adauga(norme, 3000000000000000 + capitol, "cmnAdd_Click", mesaje)
                Dim pret As DataGridViewColumn = CType(membru(norme, "dgcolValoareEstimata"), DataGridViewColumn)
                Assert.True(pret.Visible)
                Assert.Equal("Pret actual", pret.HeaderText)
            End Sub)
    End Sub

    ''' <summary>
    ''' "Preluare articole din deviz" with the catalogue's save dialog cancelled, then again with "Articole"
    ''' unchecked in its options: the second save writes none of the articles the first one read.
    ''' </summary>
    <Fact>
    Public Sub PreluareArticoleDinDeviz_FaraArticoleDupaAnulare_NuSalveazaArticolele()
        inCatalog(
            Sub(norme, capitol, mesaje)
                _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, CursEuro, Data, Moneda) VALUES (882000, 0, 100, 1, 'Scoala', 5, '2024-03-01', 'lei'), (882001, 882000, 101, 1, 'Corp A', 5, '2024-03-01', 'lei'), (882002, 882001, 1001, 1, 'Fundatii', 5, '2024-03-01', 'lei')")
                _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (88200, 882002, 'Fundatii', 5, 'lei', '2024-03-01')")
                _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, codSursa, Simbol, Denumire, DenumireAlternativa, UM, Tip, ProcentMaterialMarunt) VALUES (88200, 501, 1, 1, 88201, 'CA02B1', 'Beton turnat', 'Beton turnat', 'mc', 'A', 0)")
                _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (88200, 501, 1, 1, 10)")
                Dim indicator As Long = CLng(_db.Valoare("SELECT codIndicator FROM Capitole WHERE codCapitol=" & capitol))

                Dim anulat As Boolean = False
                Dim anulare As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmConfigurareSalvare), Sub(f) CType(membru(f, "btnOK"), Button).PerformClick()},
                    {GetType(frmIndicatoare), Sub(f)
                                                  If anulat Then Return
                                                  anulat = True
                                                  alesInArbore(f, New Long() {})
                                                  f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                                              End Sub}}
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() clsSalvatorArticoleDeviz.salveaza(882002), anulare))

                Dim faraArticole As Dictionary(Of Type, Action(Of Form)) = salvareIn({1000000000000001, 2000000000000000 + indicator, 3000000000000000 + capitol})
                faraArticole(GetType(frmConfigurareSalvare)) = Sub(f)
                                                                   CType(membru(f, "cbArticole"), CheckBox).Checked = False
                                                                   CType(membru(f, "btnOK"), Button).PerformClick()
                                                               End Sub
                Dim salvate As List(Of String) = FereastraPrincipalaTests.cuDialoguri(Sub() clsSalvatorArticoleDeviz.salveaza(882002), faraArticole)
                Assert.True(salvate.SequenceEqual({"Articolele s-au salvat cu succes!"}), String.Join(" | ", mesaje.Concat(salvate)))
                Assert.Equal(0, CInt(_db.Valoare("SELECT COUNT(*) FROM Variante WHERE Simbol='CA02B1'")))
            End Sub)
    End Sub

End Class
