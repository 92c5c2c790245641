Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The workbooks that the windows read from the program folder (DevizD\src\Instalare, copied
''' beside the program: the test runner here), read by the windows' own code.
''' </summary>
Public Class FisiereInstalareTests

    Shared Sub New()
        Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        For Each fisier As String In Directory.GetFiles(Path.Combine(radacina, "DevizD", "src", "Instalare"))
            File.Copy(fisier, Path.Combine(Application.StartupPath, Path.GetFileName(fisier)), True)
        Next
    End Sub

    <Fact>
    Public Sub BazaDePret_Materiale_ColoaneSiValoriDinMeniuBazaPret()
        ' As frmLista_2012 fills its materials page for a price base: the column sets, the grid's
        ' columns, then the expressions over the rows the query brought.
        Assert.True(utilListePreturi_2012.FillTabeleColoaneResurse(True))
        Dim dt As New dsLista_2012.MaterialDataTable
        Dim r As dsLista_2012.MaterialRow = dt.NewMaterialRow
        r.Simbol = "M1" : r.CantitateFaraSpor = 2D : r.SporConsum = 50D : r.Pret = 10D : r.Moneda = "euro" : r.CursEuro = 5D
        dt.AddMaterialRow(r)
        Dim r2 As dsLista_2012.MaterialRow = dt.NewMaterialRow
        r2.Simbol = "M2" : r2.CantitateFaraSpor = 1D : r2.Pret = 30D : r2.Moneda = "lei" : r2.CursEuro = 5D
        dt.AddMaterialRow(r2)

        Dim dgv As New DataGridViewExport With {.DataSource = dt}
        utilListePreturi_2012.GenerareColoane(dgv, utilListePreturi_2012.tipTabel.Material, enum_TipEditor.BazaPret, enum_tipDecont.Neactualizat)
        utilListePreturi_2012.SetareExpresiiMaterial(dt, "lei", enum_TipEditor.BazaPret, enum_tipDecont.Neactualizat)

        Dim coloane = dgv.Columns.Cast(Of DataGridViewColumn)().ToDictionary(Function(c) c.DataPropertyName)
        Assert.False(coloane("Pret").ReadOnly)
        Assert.True(coloane("ValoareIn").ReadOnly)
        Assert.False(coloane.ContainsKey("Decontare_Pret"))
        ' 2 x (1 + 50%) = 3 at 10 euro = 50 lei: 150 lei; 1 at 30 lei: 30 lei; weights of 180.
        Assert.Equal(150D, CDec(r("ValoareIn")))
        Assert.Equal(30D, CDec(r2("ValoareIn")))
        Assert.Equal(Math.Round(150D * 100 / 180, 4), Math.Round(CDec(r("Pondere")), 4))
    End Sub

End Class

''' <summary>
''' The windows that read the workbooks, opened as the program opens them on a database at 493.
''' The tests begin behind the licence check: the rights are those of a full licence.
''' </summary>
Public Class FereastreCuFisiereInstalareTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>While it lives, the program's message boxes, in the windows' own loops too, are
    ''' kept and closed, as a user reading them would.</summary>
    Private NotInheritable Class MesajeInchise
        Implements IDisposable
        Public ReadOnly Mesaje As New List(Of String)
        Private ReadOnly _timer As New Timer With {.Interval = 200}
        Public Sub New()
            AddHandler _timer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            If f.Visible AndAlso f.Modal Then FereastraPrincipalaTests.confirmaMesajul(f, Mesaje)
                                        Next
                                    End Sub
            _timer.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Stop()
            _timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub ListaResurse_DeschisaDinArbore_MeniulColoanelorDinColoaneListaRes()
        ' As the tree's "Baza de pret" opens the list of an offers investment.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9310, 0, 100, 1, 'Scoala', 'INV', 1, 5, '2024-03-01', 'lei')")
        Using mesaje As New MesajeInchise, frm As frmLista = frmLista.getInstance(9310, 9310, Nothing, enum_TipEditor.Editabil, enum_pornireInitialaListeResurse.BazaPret_3_Preturi, utilDB.dataBaseConnectionString, False)
            ' Each grid column's menu item is named from its row of the file.
            Assert.Equal("Vagonabil", CType(membru(frm, "tsmiMaterial_ResursaTransportataSantier"), ToolStripMenuItem).Text)
            Assert.Equal("Fraht (moneda/tona/km)", CType(membru(frm, "tsmiFraht_PretFraht"), ToolStripMenuItem).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Investitii_FiecareFereastraDinMeniulPrincipal_ArboreleCuMeniulNivelului()
        Dim licenta As clsDrepturiAplicatie.tipuriLicenta = clsDrepturiAplicatie.tipLicenta
        clsDrepturiAplicatie.tipLicenta = clsDrepturiAplicatie.tipuriLicenta.full
        Try
            ' The kinds the main window opens the tree for, and the item each root adds.
            For Each caz As Tuple(Of enum_TipFereastraInvestitii, String) In New Tuple(Of enum_TipFereastraInvestitii, String)() {
                    Tuple.Create(enum_TipFereastraInvestitii.Oferte, "tsmiAdaugareNou_Proiect"),
                    Tuple.Create(enum_TipFereastraInvestitii.Contracte, "tsmiAdaugareNou_Proiect"),
                    Tuple.Create(enum_TipFereastraInvestitii.Antemasuratoare, "tsmiAdaugareNou_Proiect"),
                    Tuple.Create(enum_TipFereastraInvestitii.Deviz_General, "tsmiAdaugareNou_SablonDG")}
                Using mesaje As New MesajeInchise, frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(caz.Item1)
                    frm.Show()
                    Dim arbore As TreeView = CType(membru(frm, "trvInvestitii"), TreeView)
                    asteapta(Function() arbore.Nodes.Count > 0)
                    Assert.True(arbore.Nodes.Count > 0, caz.Item1.ToString & ": " & String.Join(" | ", mesaje.Mesaje))

                    ' A root collection chosen with the mouse (the last but the recycle bin, which has a menu of
                    ' its own): the tree's menu is set for its level.
                    arbore.SelectedNode = arbore.Nodes.Cast(Of GarneTo.DataSourceComponents.DataSourceTreeNode)().Last(Function(n) n.DataSource.TipColectie <> enum_tipuriColectii.recycle)
                    arbore.GetType.GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(arbore, New Object() {New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0)})
                    Dim meniu As ContextMenuStrip = CType(membru(frm, "cmsInvestitii"), ContextMenuStrip)
                    Assert.Same(meniu, arbore.ContextMenuStrip)
                    Dim adaugare As ToolStripMenuItem = CType(meniu.Items("tsmiAdaugareNou"), ToolStripMenuItem)
                    Assert.True(adaugare.Available, caz.Item1.ToString)
                    Assert.Equal("Adaugare nou", adaugare.Text)
                    Assert.True(adaugare.DropDownItems(caz.Item2).Available, caz.Item1.ToString & " " & caz.Item2)
                    Assert.False(meniu.Items("tsmiRestaurare").Available, caz.Item1.ToString)
                    frm.Close()
                End Using
            Next
        Finally
            clsDrepturiAplicatie.tipLicenta = licenta
        End Try
    End Sub

    <Fact>
    Public Sub ListaResurse_PornitaPeUltimulTabDeschis_DeschideTabulAlesUltimaData()
        ' The user turns to the labour tab of one list; the next list, started on the last open
        ' tab, opens on the labour tab.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9311, 0, 100, 1, 'Pod', 'INV', 1, 5, '2024-03-01', 'lei')")
        Using mesaje As New MesajeInchise
            Using prima As frmLista = frmLista.getInstance(9311, 9311, Nothing, enum_TipEditor.Editabil, enum_pornireInitialaListeResurse.BazaPret_3_Preturi, utilDB.dataBaseConnectionString, False)
                Dim taburi As TabControl = CType(membru(prima, "tcListaResurse"), TabControl)
                ' The tab control tells of a change only once its handle exists, as on screen.
                Dim h As IntPtr = taburi.Handle
                CType(membru(prima, "rbtManopera"), RadioButton).Checked = True
            End Using
            Using frm As frmLista = frmLista.getInstance(9311, 9311, Nothing, enum_TipEditor.Editabil, enum_pornireInitialaListeResurse.ULTIMUL_TAB_DESCHIS, utilDB.dataBaseConnectionString, False)
                Assert.Same(membru(frm, "tabManopera"), CType(membru(frm, "tcListaResurse"), TabControl).SelectedTab)
            End Using
        End Using
    End Sub

End Class
