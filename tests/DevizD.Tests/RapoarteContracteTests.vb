Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The contracts window's estimate and its settlement on the database the program's upgrade builds:
''' the tree (its context menu) makes a project under the window's root, its object and the object's
''' estimate; the estimate gets two lines as the editor adds them; the reports are opened from the
''' reports grid as the user opens them.
''' </summary>
Public Class RapoarteContracteTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture
    Private Shared _structuri As Long()

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>The window once the fill that its timer runs (started by its Load, or by a settlement chosen) has ended: the tick stops the timer first.</summary>
    Friend Shared Function incarcata(Of T As Form)(ByVal frm As T, Optional ByVal timer As String = "Timer1") As T
        panaLaSfarsit(Function() Not membru(Of Timer)(frm, timer).Enabled)
        Return frm
    End Function

    ''' <summary>The node chosen in the tree once the tree shows it, and opened.</summary>
    Friend Shared Sub selecteaza(ByVal arbore As GarneTo.DataSourceComponents.dataSourceTreeView, ByVal nod As Long)
        panaLaSfarsit(Function() arbore.getNod(nod) IsNot Nothing)
        arbore.SelectedNode = arbore.getNod(nod)
        Assert.True(arbore.SelectedNode IsNot Nothing, "no node " & nod)
        arbore.SelectedNode.Expand()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Two articles of one material each in the estimate, as the editor adds new ones (clsAddInDeviz,
    ''' utilEdDev), then the totals as the estimate's save computes them (frmDeviz.FillDateDeviz.vb).
    ''' </summary>
    Friend Shared Sub douaArticole(ByVal codDeviz As Long)
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand("", cn, cn.BeginTransaction)
            For Each a As String() In {New String() {"1", "CA01A1", "Beton turnat", "mc", "10", "300"}, New String() {"2", "CZ01A1", "Armatura", "t", "4", "4000"}}
                Dim articol As Long = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, codDeviz, CLng(a(0)), "A", a(2), a(1), a(3), CDec(a(4)), True)
                Dim resursa As Long = clsAddInDeviz.AdaugareResursaNoua(cmd, 0, codDeviz, enum_TipResursaSelectat.Material, a(2), "M" & a(1), a(3), 1000, CDec(a(5)), "lei", False)
                utilEdDev.AtasareResursaLaGrupResursa(cmd, 0, codDeviz, articol, CLng(a(0)), resursa, 1, 1, "R", "")
            Next
            utilCalculDecontDeviz.CalculareDevize(codDeviz.ToString, cmd, False)
            cmd.Transaction.Commit()
        End Using
    End Sub

    ''' <summary>Project, object and estimate (with its two lines) made once, logged in with the account the upgrade creates.</summary>
    Private Function structuri(ByVal mesaje As List(Of String)) As Long()
        If _structuri IsNot Nothing Then Return _structuri
        FereastraPrincipalaTests.cuUtilizatorAutentificat(Sub()
                                                          End Sub)
        Dim frm As frmInvestitii_2011 = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                frm = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
                frm.Show()
                _structuri = proiectCuDeviz(frm)
            End Sub))
        frm.Close()
        Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & _structuri(2)))
        douaArticole(codDeviz)
        Return _structuri
    End Function

    ''' <summary>A project under the window's root (of the collection given), its object and the object's estimate, each made from its parent's context menu in the shown window.</summary>
    Private Function proiectCuDeviz(ByVal frm As frmInvestitii_2011, Optional ByVal colectie As enum_tipuriColectii = enum_tipuriColectii.contracte) As Long()
        Dim radacina As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(colectie)))
        Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
        Dim comanda = Function(nod As Long, item As String, nivel As Integer) As Long
                          selecteaza(arbore, nod)
                          CType(membru(frm, item), ToolStripMenuItem).PerformClick()
                          Application.DoEvents()
                          Return CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & nod & " AND Nivel=" & nivel))
                      End Function
        Dim proiect As Long = comanda(radacina, "tsmiAdaugareNou_Proiect_1", 100)
        Dim obiect As Long = comanda(proiect, "tsmiAdaugareNou_Obiecte_1", 101)
        Return New Long() {proiect, obiect, comanda(obiect, "tsmiAdaugareNou_Devize_1", 1001)}
    End Function

    ''' <summary>
    ''' The nodes chosen in the contracts window's tree, then each report asked for opened from the reports grid's
    ''' menu, shown in the viewer and exported; returns each export's text.
    ''' </summary>
    Private Function deschideRapoarte(ByVal noduri As Long(), ByVal rapoarteCerute As String(), ByVal mesaje As List(Of String), ByVal ParamArray butoaneFiltru As String()) As Dictionary(Of String, String)
        Dim exporturi As New Dictionary(Of String, String)
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    frm.Show()
                    Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                    For Each nod As Long In noduri
                        selecteaza(arbore, nod)
                    Next
                    ' The reports grid's filter buttons pressed (Mono's PerformClick raises no ItemClicked: its handler is called).
                    Dim filtru As ToolStrip = CType(membru(frm, "tsFiltruRapoarte"), ToolStrip)
                    For Each buton As String In butoaneFiltru
                        Dim apasat As ToolStripItem = filtru.Items.Cast(Of ToolStripItem).First(Function(b) b.Text = buton)
                        GetType(frmInvestitii_2011).GetMethod("tsFiltruRapoarte_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {filtru, New ToolStripItemClickedEventArgs(apasat)})
                    Next
                End Sub))
            Dim rapoarte As DataGridView = CType(membru(frm, "dgvInvestitiiRapoarte"), DataGridView)
            Dim randuri As New Dictionary(Of String, DataGridViewRow)
            For Each r As DataGridViewRow In rapoarte.Rows
                randuri(CType(CType(r.DataBoundItem, DataRowView).Row, GarneTo.DataSourceComponents.DSDateGrid.RapoarteSourceRow).Simbol.Split("."c)(0)) = r
            Next
            For Each raportCerut As String In rapoarteCerute
                Assert.True(randuri.ContainsKey(raportCerut), raportCerut & " not listed: " & String.Join(", ", randuri.Keys) & " / " & String.Join(" | ", mesaje))
                rapoarte.CurrentCell = randuri(raportCerut).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Dim inainte As Integer = mesaje.Count
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(frm, "tsmiDeschidereRaport"), ToolStripMenuItem).PerformClick()))
                Assert.True(mesaje.Count = inainte, raportCerut & ": " & String.Join(" | ", mesaje))
                exporturi(raportCerut) = exportPaginaDeschisa(raportCerut, mesaje)
            Next
        Finally
            GarneTo.ReportTools.frmReportViewer.GetInstance().Close()
            frm.Close()
        End Try
        Return exporturi
    End Function

    ''' <summary>The viewer's page the report opened in, then its export's text.</summary>
    Friend Shared Function exportPaginaDeschisa(ByVal raportCerut As String, ByVal mesaje As List(Of String)) As String
        Dim pagina As Object = GarneTo.ReportTools.frmReportViewer.GetInstance().TabControlRapoarte.SelectedTab
        Assert.True(pagina IsNot Nothing AndAlso CStr(membru(pagina, "Text")).StartsWith(raportCerut), raportCerut & ": " & String.Join(" | ", mesaje))
        Dim raport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CType(CType(membru(pagina, "ReportView"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim fisier As String = Path.Combine(Path.GetTempPath(), raportCerut & "_" & Guid.NewGuid.ToString("N") & ".pdf")
        Try
            raport.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, fisier)
            Return File.ReadAllText(fisier)
        Finally
            File.Delete(fisier)
        End Try
    End Function

    <Fact>
    Public Sub DevizContract_RapoarteleC5LaC9SiF3_ListateGenerateAfisateSiExportate()
        Dim mesaje As New List(Of String)
        Dim exporturi As Dictionary(Of String, String) = deschideRapoarte(structuri(mesaje), {"C5", "C6", "C7", "C8", "C9", "F3"}, mesaje)
        For Each raport As String In {"C5", "F3"}
            Assert.Contains("CA01A1", exporturi(raport))
            Assert.Contains("CZ01A1", exporturi(raport))
        Next
        Assert.Contains("Beton turnat", exporturi("C6"))
    End Sub

    <Fact>
    Public Sub ObiectCuDeviz_C6DinAntemasuratori_CuOptiunileFisieruluiSau()
        ' Report 26 (the measurements window's C6) of the object, as the reports grid asks utilsRapoarte for it.
        Dim mesaje As New List(Of String)
        Dim obiect As Long = structuri(mesaje)(1)
        Dim rezultat As utilsRapoarte.RezultatRaport = utilsRapoarte.getRaport(1, 26, obiect, obiect, True, False, False, "C6.rpt", 1, False, False)
        Assert.IsType(Of crr6AM)(rezultat.Raport)
        Assert.Contains(rezultat.DataSource.Tabel_C6.Select(), Function(r) CStr(r("DenumireTehnologic")) = "Beton turnat")
    End Sub

    Private Shared _situatie As Long
    Private Shared _totaluri As dsDeviz.TotaluriDecontDataTable
    Private Shared _mesajeSituatie As New List(Of String)

    ''' <summary>
    ''' The project's settlement, made once from the project's context menu after the estimate's euro rate 5 was chosen
    ''' in its editor ("Moneda calcul", saved): its estimate attached, realised 6 and 2.5 typed, Calcul's totals kept;
    ''' then opened twice in its editor from the statement's menu and saved.
    ''' </summary>
    Private Function situatie() As Long
        If _situatie <> 0 Then Return _situatie
        Dim mesaje As List(Of String) = _mesajeSituatie
        Dim s As Long() = structuri(mesaje)
        SetariFormatare.IncarcaSetariFormatareDinRegistri()
        SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
        SetariFormatare.SalveazaSetariFormatareInRegistri()
        Dim principala As frmWinDoc = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
        Dim editorDeviz As frmDeviz = EditorDevizTests.deschisInEditor(CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & s(2))), mesaje)
        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
            Sub()
                CType(membru(editorDeviz, "tsbtnMonedaCalcul"), ToolStripButton).PerformClick()
                asteapta(500)
            End Sub, New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmComponenteVariabile), Sub(f) alegeCursEuro(f, 5D, #1/5/2026#)}}))
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                CType(membru(editorDeviz, "tsbtnSalvare"), ToolStripButton).PerformClick()
                editorDeviz.Dispose()
                asteapta(500)
            End Sub))
        ' The settlement made from the project's context menu, opened as openFolder opens it.
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Try
            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                Sub()
                    frm.Show()
                    selecteaza(CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView), s(0))
                    CType(membru(frm, "tsmiAdaugareNou_DecontInvestitie_1"), ToolStripMenuItem).PerformClick()
                    Application.DoEvents()
                End Sub, laData(New List(Of String))))
        Finally
            frm.Close()
        End Try
        _situatie = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & s(0) & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie))
        Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(_situatie)
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    ' The project's estimates attached from the tree's menu, then the realised quantities typed in the grid.
                    devizAtasat(sp)
                    Dim linii As dsDeviz.corpDevizDataTable = CType(membru(sp, "_dtGridDeviz"), dsDeviz.corpDevizDataTable)
                    For Each r As dsDeviz.corpDevizRow In linii.Select("Sursa='A'")
                        r("RzDB") = If(CStr(r("Simbol")) = "CA01A1", 6D, 2.5D)
                    Next
                    CType(membru(sp, "tsbtnCalcul"), ToolStripButton).PerformClick()
                    asteapta(500)
                End Sub))
            _totaluri = CType(membru(sp, "_dtSumareDeviz"), dsDeviz.TotaluriDecontDataTable)
        Finally
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() sp.Close()))
        End Try
        ' The settlement opened in its editor (an MDI child of the main window) from the statement's menu, saved and
        ' closed, then opened again.
        For i As Integer = 1 To 2
            Dim sp2 As frmSituatiiPlata = frmSituatiiPlata.getInstance(_situatie)
            Try
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        sp2.Show()
                        incarcata(sp2)
                        Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(sp2, "trvInvestitiiDeviz"), GarneTo.DataSourceComponents.dataSourceTreeView)
                        For Each nod As GarneTo.DataSourceComponents.DataSourceTreeNode In arbore.Nodes.Cast(Of TreeNode).SelectMany(Function(n) toate(n))
                            If nod.DataSource.Nivel = enum_NivelStructuri.DecontDeviz Then arbore.SelectedNode = nod
                        Next
                        CType(membru(sp2, "tsmiEditareDecontDeviz"), ToolStripMenuItem).PerformClick()
                        Dim editor As frmDeviz = incarcata(Application.OpenForms.OfType(Of frmDeviz)().First(), "TimerEditorDecont")
                        CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        editor.Close()
                        asteapta(500)
                    End Sub))
            Finally
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() sp2.Close()))
            End Try
        Next
        principala.Dispose()
        Return _situatie
    End Function

    <Fact>
    Public Sub SituatieDePlata_RealizatSalvatSiCalculat_TotaluriDinCantitatileDevizului()
        situatie()
        Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & _structuri(2)))
        Dim valoare = Function(tip As frmDeviz.tipuriSumare) CDec(_totaluri.FindByTip(tip.ToString.Replace("_", " ")).Material)
        Dim detalii As String = String.Join(", ", _totaluri.Select().Select(Function(r) r("Tip").ToString & "=" & r("Material").ToString)) & " / " & String.Join(" | ", _mesajeSituatie)
        Assert.True(10D * 300D + 4D * 4000D = valoare(frmDeviz.tipuriSumare.Ofertat), detalii)
        Assert.True(6D * 300D + 2.5D * 4000D = valoare(frmDeviz.tipuriSumare.Realizat), detalii)
        Assert.True(0D = valoare(frmDeviz.tipuriSumare.Suplimentat), detalii)
        Assert.True(valoare(frmDeviz.tipuriSumare.Realizat) = valoare(frmDeviz.tipuriSumare.Valoare_Actuala), detalii)
        ' One settlement of the estimate, kept under the settlement's structure.
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Decont_Deviz WHERE codDeviz=" & codDeviz)))
        Assert.True(0 = CInt(_db.Valoare("SELECT COUNT(*) FROM Decont WHERE codStructura NOT IN (SELECT codStructura FROM Structura)")), detalii)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_Editare_GrilaCorpuluiArataSimbolulSiCantitatile()
        Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(situatie())
        Dim mesaje As New List(Of String)
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    sp.Show()
                    incarcata(sp)
                    ' The statement's estimate chosen in its tree: the body grid shows its lines.
                    Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(sp, "trvInvestitiiDeviz"), GarneTo.DataSourceComponents.dataSourceTreeView)
                    For Each nod As GarneTo.DataSourceComponents.DataSourceTreeNode In arbore.Nodes.Cast(Of TreeNode).SelectMany(Function(n) toate(n))
                        If nod.DataSource.Nivel = enum_NivelStructuri.DecontDeviz Then arbore.SelectedNode = nod
                    Next
                    asteapta(500)
                End Sub))
            Dim randuri As String() = membru(Of DataGridView)(sp, "dgvCorpDeviz").Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", {"dgvCD_col_Simbol", "dgvCD_col_Ofertat", "dgvCD_col_RzDB"}.Select(Function(c) If(TypeOf r.Cells(c).Value Is Decimal, CDec(r.Cells(c).Value).ToString("0.##"), CStr(r.Cells(c).Value))))).ToArray
            Assert.True(randuri.Contains("CA01A1 10 6"), String.Join(", ", randuri) & " / " & String.Join(" | ", mesaje))
        Finally
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() sp.Close()))
        End Try
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ConfigurareaInContracte_CantitatileDinLegaturaDevizului()
        ' The settlement chosen in the contracts window's tree: its configuration grid's row of the estimate gives the
        ' realised value and the rest as Link_Decont_Deviz holds them, and 0 where nothing was renounced or added.
        Dim sit As Long = situatie()
        Dim ldd = Function(c As String) numar(CDec(_db.Valoare("SELECT " & c & " FROM Link_Decont_Deviz WHERE codDeviz IN (SELECT codDeviz FROM Deviz WHERE codStructura=" & _structuri(2) & ")")))
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Dim valori As String = Nothing, legate As String = Nothing
        Try
            frm.Show()
            Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
            selecteaza(arbore, _structuri(0))
            selecteaza(arbore, sit)
            incarcata(frm, "TimerConfigurareSP")
            Dim rand As DataGridViewRow = CType(membru(frm, "dgvConfigurareSP"), DataGridView).Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codStructura")) = _structuri(2))
            ' The quantities' columns shown by their group's button (Mono's PerformClick raises no ItemClicked: its handler is called).
            Dim bara As ToolStrip = CType(membru(frm, "tsConfigurareSP"), ToolStrip)
            Dim grup As ToolStripItem = bara.Items.OfType(Of ToolStripButton).First(Function(b) TypeOf b.Tag Is List(Of DataGridViewColumn) AndAlso CType(b.Tag, List(Of DataGridViewColumn)).Any(Function(c) c.Name = "dgColConfigurareSP_Realizat"))
            GetType(frmInvestitii_2011).GetMethod("tsConfigurareSP_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {bara, New ToolStripItemClickedEventArgs(grup)})
            Dim coloane As String() = {"RenuntatAnterior", "Renuntat", "RealizatAnterior", "Realizat", "Rest", "Adaugat"}
            valori = String.Join(" ", coloane.Select(Function(c) c & "=" & numar(Optim.getDecimalValue(rand.Cells("dgColConfigurareSP_" & c).Value))))
            legate = String.Join(" ", coloane.Select(Function(c) c & "=" & numar(Optim.getDecimalValue(CType(rand.DataBoundItem, DataRowView)(rand.Cells("dgColConfigurareSP_" & c).OwningColumn.DataPropertyName)))))
        Finally
            frm.Close()
        End Try
        Dim asteptat As String = "RenuntatAnterior=0 Renuntat=0 RealizatAnterior=0 Realizat=" & ldd("RealizatValoare") & " Rest=" & ldd("RestValoare") & " Adaugat=0"
        Assert.True(asteptat = valori, valori & " / " & legate & " / " & asteptat)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_C5SiC9_DinFolderelePlatiiDefalcatSiCumulat()
        ' The settlement chosen in the contracts window's tree, its reports grid filtered to "SP", Defalcat then Cumulat:
        ' C5 and C9 listed, generated, shown and exported (deschideRapoarte).
        Dim mesaje As New List(Of String)
        Dim sit As Long = situatie()
        For Each folder As String In {"Defalcat", "Cumulat"}
            Dim exporturi As Dictionary(Of String, String) = deschideRapoarte({_structuri(0), sit}, {"C5sp", "C9sp"}, mesaje, "SP", folder)
            ' The realised 6 of CA01A1 at its price 300, not the offered 10.
            Assert.Contains("CA01A1", exporturi("C5sp"))
            Assert.Contains(vbTab & "1800" & vbTab, exporturi("C5sp"))
        Next
    End Sub

    <Fact>
    Public Sub DosarRaportare_ButonulCSP_AdaugaRaportulCSP()
        ' A dossier under the project whose payment statement has the estimate attached, opened from the contracts window.
        situatie()
        Dim mesaje As New List(Of String)
        Dim dosar As frmDosarRaportare1 = RapoarteDevizTests.dosarNou(_structuri(0), enum_TipFereastraInvestitii.Contracte)
        Try
            Dim csp As ToolStripMenuItem = CType(membru(dosar, "btnCSP"), ToolStripMenuItem)
            Assert.True(csp.Available)
            ' The statement ticked in the dossier's tree, then "CSP".
            Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(dosar, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
            panaLaSfarsit(Function() arbore.getNod(_situatie) IsNot Nothing)
            arbore.getNod(_situatie).Checked = True
            csp.PerformClick()
            Assert.Contains("CSP", RapoarteDevizTests.fisiereListate(dosar))
        Finally
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() dosar.Close()))
        End Try
    End Sub

    ''' <summary>
    ''' The settlement's price base opened from an entry (deschide gives the window it is opened from): its two
    ''' materials listed, their settled prices typed and saved, then shown again by a new opening and kept in the
    ''' settlement's resources.
    ''' </summary>
    Private Sub bazaDePretSituatie(ByVal deschide As Func(Of Long, Form), ByVal preturi As Decimal())
        Dim sit As Long = situatie()
        Dim mesaje As New List(Of String)
        Dim simboluri As String() = {"MCA01A1", "MCZ01A1"}
        For Each redeschisa As Boolean In {False, True}
            Dim intrare As Form = Nothing
            Try
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        intrare = deschide(sit)
                        Dim lista As frmLista_2012 = incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                        Dim dgv As DataGridView = CType(membru(lista, "dgv_Material"), DataGridView)
                        Dim pret As Integer = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "Decontare_Pret").Index
                        Dim randuri = dgv.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) CStr(r.Cells("dgcol_Material_Simbol").Value))
                        Assert.True(simboluri.All(AddressOf randuri.ContainsKey), String.Join(", ", randuri.Keys) & " / " & String.Join(" | ", mesaje))
                        For i As Integer = 0 To 1
                            If redeschisa Then
                                Assert.Equal(preturi(i), CDec(randuri(simboluri(i)).Cells(pret).Value))
                            Else
                                randuri(simboluri(i)).Cells(pret).Value = preturi(i)
                                CType(randuri(simboluri(i)).DataBoundItem, Data.DataRowView).EndEdit()
                            End If
                        Next
                        If Not redeschisa Then CType(membru(lista, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        lista.Close()
                        asteapta(500)
                    End Sub))
            Finally
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() intrare?.Close()))
            End Try
        Next
        For i As Integer = 0 To 1
            Assert.Equal(preturi(i), CDec(_db.Valoare("SELECT MAX(DecontarePret) FROM ResursaDecont WHERE Simbol='" & simboluri(i) & "' AND codDecont IN (SELECT codDecont FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & sit & "))")))
        Next
        Assert.Equal("Baza de pret a fost salvata.", String.Join(" | ", mesaje))
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Decont_Deviz WHERE codDeviz IN (SELECT codDeviz FROM Deviz WHERE codStructura=" & _structuri(2) & ")")))
    End Sub

    <Fact>
    Public Sub SituatieDePlata_BazaDePretDinArboreleContractelor_PreturiSalvateSiRedeschise()
        bazaDePretSituatie(Function(sit)
                               Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
                               frm.Show()
                               Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                               selecteaza(arbore, _structuri(0))
                               selecteaza(arbore, sit)
                               CType(membru(frm, "tsmiBazaDePret"), ToolStripMenuItem).PerformClick()
                               Return frm
                           End Function, {310D, 4100D})
    End Sub

    <Fact>
    Public Sub SituatieDePlata_BazaPretDinFereastraSituatiei_PreturiSalvateSiRedeschise()
        bazaDePretSituatie(Function(sit)
                               Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(sit)
                               sp.Show()
                               incarcata(sp)
                               CType(membru(sp, "tsbtnListaResurse"), ToolStripButton).PerformClick()
                               Return sp
                           End Function, {320D, 4200D})
    End Sub

    ''' <summary>
    ''' The settlement's list (of the shared statement, or the one given) opened from the statement window's "Baza pret",
    ''' given to the body; closed after, its changes not saved (the question answered No), then the statement window.
    ''' </summary>
    Private Sub inListaSituatiei(ByVal mesaje As List(Of String), ByVal corp As Action(Of frmLista_2012), Optional ByVal sit As Long = 0)
        Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(If(sit = 0, situatie(), sit))
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    sp.Show()
                    incarcata(sp)
                    CType(membru(sp, "tsbtnListaResurse"), ToolStripButton).PerformClick()
                End Sub))
            corp(incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart"))
        Finally
            listeleSiSituatiaInchise(sp, mesaje)
        End Try
    End Sub

    ''' <summary>The lists left open closed, "No" to saving them, then the statement's window.</summary>
    Private Shared Sub listeleSiSituatiaInchise(ByVal sp As frmSituatiiPlata, ByVal mesaje As List(Of String))
        Dim nu As New Dictionary(Of Type, Action(Of Form)) From {{GetType(MessageBox).GetNestedType("MessageBoxForm", Reflection.BindingFlags.NonPublic), Sub(f) f.DialogResult = DialogResult.No}}
        For Each f As Form In Application.OpenForms.OfType(Of frmLista_2012).ToList()
            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() f.Close(), nu))
        Next
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() sp.Close()))
    End Sub

    ''' <summary>The rows of the list's page shown, all selected.</summary>
    Private Shared Function toateAlese(ByVal lista As frmLista_2012) As DataGridView
        For Each r As DataGridViewRow In lista.gridCurent.Rows
            r.Selected = True
        Next
        Return lista.gridCurent
    End Function

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_PreturiDeReferintaPeRandurileAlese()
        ' Both materials in the catalogue with a reference price; in the settlement's list both rows selected and
        ' "Preluare automata ... > Preturi de referinta > Actual": their settled prices are the reference ones.
        For Each m In {Tuple.Create(9861, "MCA01A1", "mc", 250), Tuple.Create(9862, "MCZ01A1", "t", 3900)}
            _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM) VALUES (" & m.Item1 & ", '" & m.Item2 & "', '" & m.Item2 & "', '" & m.Item3 & "')")
            _db.Executa("INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Moneda, Pret) SELECT " & m.Item1 & ", MAX(IndexPretReferinta), 'lei', " & m.Item4 & " FROM IndexPretReferinta")
        Next
        Dim mesaje As New List(Of String)
        Dim preturi As String = Nothing
        inListaSituatiei(mesaje,
            Sub(lista)
                Dim dgv As DataGridView = toateAlese(lista)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(lista, "tsmi_Material_Pret_Automat_Referinta_Actual"), ToolStripMenuItem).PerformClick()))
                preturi = String.Join(" ", dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).OrderBy(Function(r) CStr(r("Simbol"))).Select(Function(r) r("Simbol").ToString & "=" & numar(CDec(r("Decontare_Pret")))))
            End Sub)
        Assert.True(preturi = "MCA01A1=250 MCZ01A1=3900", preturi & " / " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_SalvarePreturiInBazaDePret_DialogulCuRandurileAlese()
        ' In the settlement's list both rows selected and "Salvare preturi intr-o baza de pret": its dialog opens with
        ' the two resources (left by its Cancel).
        Dim mesaje As New List(Of String)
        Dim resurse As String = Nothing
        inListaSituatiei(mesaje,
            Sub(lista)
                toateAlese(lista)
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub() CType(membru(lista, "tsmi_Material_SalveazaInBP"), ToolStripMenuItem).PerformClick(),
                    New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmPreluareSalvarePreturiBP_2012),
                        Sub(d)
                            resurse = String.Join(" ", membru(Of List(Of frmPreluareSalvarePreturiBP_2012.resurseSelectate))(d, "_liniiResurseSelectate").Select(Function(r) r.simbol).OrderBy(Function(x) x))
                            membru(Of Button)(d, "btnCancel").PerformClick()
                        End Sub}}))
            End Sub)
        Assert.True(resurse = "MCA01A1 MCZ01A1", resurse & " / " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_ColoanaTotalurilorAscunsaRamaneDupaCalcul()
        ' The settlement's list: "Calculare", then "Material" unticked (or ticked, as it stood) in the totals' columns
        ' menu (Mono's PerformClick raises no ItemClicked: its handler is called) hides (shows) the column; the next
        ' "Calculare" keeps it so. Ticked again after.
        Dim mesaje As New List(Of String)
        Dim inainte, dupaClic, dupaCalcul As Boolean
        inListaSituatiei(mesaje,
            Sub(lista)
                Dim meniu As ContextMenuStrip = membru(Of ContextMenuStrip)(lista, "cms_Totaluri_Afiseaza_Coloane")
                Dim clic = Sub() GetType(frmLista_2012).GetMethod("cmsTotaluriAfiseazaColoane_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {meniu, New ToolStripItemClickedEventArgs(meniu.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Material"))})
                Dim calcul = Sub() mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() membru(Of ToolStripButton)(lista, "tsbtnCalcul").PerformClick()))
                Dim coloana = Function() membru(Of DataGridView)(lista, "dgv_Totaluri").Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderText = "Material")
                calcul()
                inainte = coloana().Visible
                clic()
                dupaClic = coloana().Visible
                calcul()
                dupaCalcul = coloana().Visible
                clic()
            End Sub)
        Assert.True(inainte <> dupaClic AndAlso dupaCalcul = dupaClic, inainte & " " & dupaClic & " " & dupaCalcul & " / " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_PaginaFraht()
        ' The settlement's list, its "Fraht" page pressed: its two materials shown, no message.
        Dim mesaje As New List(Of String)
        Dim randuri As Integer = 0
        inListaSituatiei(mesaje,
            Sub(lista)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(lista, "rbtFraht"), ToolStripButton).PerformClick()))
                randuri = lista.gridCurent.Rows.Count
            End Sub)
        Assert.True(randuri = 2 AndAlso mesaje.Count = 0, randuri & " / " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_PretCalculatAutoFraht()
        ' The settlement's list: the material of its freight page's first row settled at 40 euro and saved; that row's
        ' "Pret calculat auto", its costs typed and Apply: 10 l/h x 5 lei/l + 20 lei/h labour + 5 lei/h other costs settle
        ' the freight at 75 lei. Saved (each save's message only), the material keeps its currency and price ("Pret unitar
        ' in" 200 at the settlement's rate 5) in the list opened again; the settlement's resources keep both settled
        ' currencies, and its calculation at settled prices, as the statement's C9 runs it, prices the material at 200.
        Dim mesaje As New List(Of String)
        Dim pret As Object = Nothing
        Dim simbol As String = Nothing
        Dim materiale As New List(Of String)
        Dim material = Function(lista As frmLista_2012) CType(membru(Of DataGridView)(lista, "dgv_Material").Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("dgcol_Material_Simbol").Value) = simbol).DataBoundItem, DataRowView)
        Dim retinut = Sub(lista As frmLista_2012) materiale.Add(material(lista)("Decontare_Moneda").ToString & " " & numar(CDec(material(lista)("Decontare_PretUnitarIn"))))
        inListaSituatiei(mesaje,
            Sub(lista)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        membru(Of ToolStripButton)(lista, "rbtFraht").PerformClick()
                        simbol = CStr(CType(lista.gridCurent.Rows(0).DataBoundItem, DataRowView)("Simbol"))
                        membru(Of ToolStripButton)(lista, "rbtMateriale").PerformClick()
                        Dim m As DataRowView = material(lista)
                        m("Decontare_Pret") = 40D
                        m("Decontare_Moneda") = "euro"
                        m.EndEdit()
                        membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()
                        retinut(lista)
                        CaracteristiciResursaTests.comandaPePagina(lista, "rbtFraht", "dgv_Fraht", "tsmi_Fraht_Pret_Calculat_Click")
                        asteapta(500)
                        CaracteristiciResursaTests.tasteazaSiAplica(frm_Caracteristici_2012.getInstance(lista), {{"txtConsumCarburant", "10"}, {"txtPretCarburant", "5"}, {"txtPretManopera", "20"}, {"txtAlteCheltuieli", "5"}})
                        pret = CType(lista.gridCurent.CurrentRow.DataBoundItem, DataRowView)("Decontare_PretAuto")
                        membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()
                    End Sub))
            End Sub)
        inListaSituatiei(mesaje, Sub(lista) retinut(lista))
        Dim codDecont As String = CStr(_db.Valoare("SELECT MAX(codDecont) FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & situatie() & ")"))
        Dim resursa As String = " FROM ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont L ON L.codResursa=R.codResursa AND L.codDeviz=R.codDeviz AND L.codDecont=R.codDecont" &
            " INNER JOIN GrupResursaDecont GR ON GR.codGrupResursa=L.codGrupResursa AND GR.PozitieInDeviz=L.PozitieInDeviz AND GR.codDeviz=L.codDeviz AND GR.codDecont=L.codDecont WHERE R.Simbol='" & simbol & "' AND R.codDecont=" & codDecont
        ' The settled currencies stored, then the calculation at settled prices in a transaction undone after, as fill_C9 runs it.
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tr As SqlTransaction = cn.BeginTransaction()
            Dim valoare = Function(sql As String) New SqlCommand("SELECT " & sql & resursa, cn, tr).ExecuteScalar()
            materiale.Add(CStr(valoare("ISNULL(MAX(R.DecontareMoneda), '') + ' ' + ISNULL(MAX(R.DecontareMonedaPretAuto), '')")))
            utilCalculDecontDeviz.CalculareDeconturi(cn, tr, codDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Decontare, True)
            materiale.Add(numar(CDec(valoare("MAX(GR.RealizatPretTotalMateriale/L.Realizat)"))))
            tr.Rollback()
        End Using
        Dim detalii As String = Convert.ToString(pret) & " " & simbol & " " & String.Join(", ", materiale) & " / " & String.Join(" | ", mesaje)
        Assert.True(Convert.ToString(pret, Globalization.CultureInfo.InvariantCulture) = "75" AndAlso String.Join(" | ", mesaje) = "Baza de pret a fost salvata. | Baza de pret a fost salvata.", detalii)
        Assert.True(String.Join(", ", materiale) = "euro 200, euro 200, euro lei, 200", detalii)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_PretCalculatUtilaj()
        ' A new project's estimate with a machine line besides its two materials, attached to its new statement; in the
        ' statement's list (its zero quantities shown) the machine's "Pret calculat", its costs typed and Apply: 10 l/h x
        ' 5 lei/l + 20 lei/h labour + 5 lei/h other costs settle it at 75, no message.
        Dim mesaje As New List(Of String)
        Dim pret As Object = Nothing
        Dim afisate As List(Of String) = Nothing
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        frm.Show()
                        s = proiectCuDeviz(frm)
                    End Sub))
                Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & s(2)))
                douaArticole(codDeviz)
                ' The machine's line, as douaArticole adds the materials'.
                Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
                    cn.Open()
                    Dim cmd As New SqlCommand("", cn, cn.BeginTransaction)
                    Dim articol As Long = clsAddInDeviz.adaugareGrupResursaNou(cmd, 0, codDeviz, 3, "A", "Sapatura mecanizata", "TS01A1", "mc", 10, True)
                    Dim resursa As Long = clsAddInDeviz.AdaugareResursaNoua(cmd, 0, codDeviz, enum_TipResursaSelectat.Utilaj, "Excavator", "UTS01", "ora", 0, 100, "lei", False)
                    utilEdDev.AtasareResursaLaGrupResursa(cmd, 0, codDeviz, articol, 3, resursa, 1, 1, "R", "")
                    utilCalculDecontDeviz.CalculareDevize(codDeviz.ToString, cmd, False)
                    cmd.Transaction.Commit()
                End Using
                Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(situatieNoua(frm, s(0), laData(New List(Of String)), mesaje))
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            devizAtasat(sp)
                            CType(membru(sp, "tsbtnListaResurse"), ToolStripButton).PerformClick()
                        End Sub))
                    Dim lista As frmLista_2012 = incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                    afisate = FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            membru(Of ToolStripButton)(lista, "tsbtnAfisareResurseCantitateZero").PerformClick()
                            CaracteristiciResursaTests.comandaPePagina(lista, "rbtUtilaj", "dgv_Utilaj", "tsmiPretulMeuCalculatUtilaj_Click")
                            asteapta(500)
                            CaracteristiciResursaTests.tasteazaSiAplica(frm_Caracteristici_2012.getInstance(lista), {{"txtConsumCarburant", "10"}, {"txtPretCarburant", "5"}, {"txtPretManopera", "20"}, {"txtAlteCheltuieli", "5"}})
                            pret = CType(lista.gridCurent.CurrentRow.DataBoundItem, DataRowView)("Decontare_Pret")
                        End Sub)
                Finally
                    listeleSiSituatiaInchise(sp, mesaje)
                End Try
            End Sub)
        Assert.True(Convert.ToString(pret, Globalization.CultureInfo.InvariantCulture) = "75" AndAlso afisate IsNot Nothing AndAlso afisate.Count = 0, Convert.ToString(pret) & " / " & String.Join(" | ", mesaje.Concat(If(afisate, New List(Of String)))))
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_FrahtValoareIn_CuGreutateSiDistanta()
        ' An offer's estimate (douaArticole: MCZ01A1 1,000 kg a unit) given MCZ01A1's freight distance 10 km on its list's
        ' Fraht page (the editor's "Lista resurse", its "Transport" columns shown) and saved there (its Salvare); its
        ' object copied into a new contracts project (a contracts estimate's list is its settlements' list), whose new
        ' statement takes it with MCZ01A1 realised 2.5 (situatieCalculata). In the statement's list MCZ01A1's freight
        ' settled at 53 lei and saved: its "Valoare in" is 2.5 x 1 t x 10 km x 53 = 1325, the freight of the settlement's
        ' calculation at settled prices (in a transaction undone after).
        Dim mesaje As New List(Of String)
        Dim valoareIn As Object = Nothing
        Dim calculat As Object = Nothing
        Dim sit As Long
        inContracte(mesaje,
            Sub(frm)
                Dim oferte As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                Dim comanda = Sub(f As frmInvestitii_2011, nod As Long, item As String)
                                  mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                                      Sub()
                                          f.Show()
                                          selecteaza(CType(membru(f, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView), nod)
                                          CaleaInvestitiiTests.clicDreapta(CType(membru(f, "trvInvestitii"), GarneTo.DataSourceComponents.Investitii_DataSourceTreeview), nod)
                                          CType(membru(f, item), ToolStripMenuItem).PerformClick()
                                          asteapta(300)
                                      End Sub))
                              End Sub
                Dim oferta As Long() = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        oferte.Show()
                        oferta = proiectCuDeviz(oferte, enum_tipuriColectii.oferte)
                    End Sub))
                Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & oferta(2)))
                douaArticole(codDeviz)
                Dim editor As frmDeviz = EditorDevizTests.deschisInEditor(codDeviz, mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        membru(Of ToolStripButton)(editor, "tsbtnListaResurse").PerformClick()
                        Dim lista As frmLista_2012 = incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                        membru(Of ToolStripButton)(lista, "rbtFraht").PerformClick()
                        ' The "Transport" group's button (Mono's PerformClick raises no ItemClicked: its handler is called).
                        Dim bara As ToolStrip = membru(Of ToolStrip)(lista, "tsColoane")
                        Dim grup As ToolStripItem = bara.Items.OfType(Of ToolStripButton).First(Function(b) TypeOf b.Tag Is List(Of DataGridViewColumn) AndAlso CType(b.Tag, List(Of DataGridViewColumn)).Any(Function(c) c.Name = "dgcol_Fraht_DistantaAuto"))
                        GetType(frmLista_2012).GetMethod("tsConfigurareSP_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {bara, New ToolStripItemClickedEventArgs(grup)})
                        Dim rand As DataGridViewRow = lista.gridCurent.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Simbol")) = "MCZ01A1")
                        lista.gridCurent.CurrentCell = rand.Cells("dgcol_Fraht_DistantaAuto")
                        rand.Cells("dgcol_Fraht_DistantaAuto").Value = 10D
                        CType(rand.DataBoundItem, DataRowView).EndEdit()
                        membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()
                        lista.Close()
                        editor.Dispose()
                        asteapta(500)
                    End Sub))
                ' The offer's object copied, pasted on a new contracts project.
                comanda(oferte, oferta(1), "tsmiCopy")
                Dim radacina As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.contracte)))
                comanda(frm, radacina, "tsmiAdaugareNou_Proiect_1")
                Dim proiect As Long = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie))
                comanda(frm, proiect, "tsmiPaste")
                panaLaSfarsit(Function() Not CType(membru(frm, "bgwPaste"), System.ComponentModel.BackgroundWorker).IsBusy)
                asteapta(500)
                oferte.Dispose()
                sit = situatieCalculata(frm, proiect, mesaje)
            End Sub)
        inListaSituatiei(mesaje,
            Sub(lista)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        membru(Of ToolStripButton)(lista, "rbtFraht").PerformClick()
                        Dim fraht = Function() CType(lista.gridCurent.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Simbol")) = "MCZ01A1").DataBoundItem, DataRowView)
                        Dim m As DataRowView = fraht()
                        m("Decontare_PretAuto") = 53D
                        m("Decontare_MonedaPretAuto") = "lei"
                        m.EndEdit()
                        membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()
                        valoareIn = fraht()("Decontare_ValoareIn")
                    End Sub))
            End Sub, sit)
        Dim codDecont As String = CStr(_db.Valoare("SELECT MAX(codDecont) FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & sit & ")"))
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            cn.Open()
            Dim tr As SqlTransaction = cn.BeginTransaction()
            utilCalculDecontDeviz.CalculareDeconturi(cn, tr, codDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.Decontare, True)
            calculat = New SqlCommand("SELECT MAX(GR.RealizatPretTotalTransportFraht) FROM ResursaDecont R INNER JOIN Link_GrupResursaDecont_ResursaDecont L ON L.codResursa=R.codResursa AND L.codDeviz=R.codDeviz AND L.codDecont=R.codDecont" &
                " INNER JOIN GrupResursaDecont GR ON GR.codGrupResursa=L.codGrupResursa AND GR.PozitieInDeviz=L.PozitieInDeviz AND GR.codDeviz=L.codDeviz AND GR.codDecont=L.codDecont WHERE R.Simbol='MCZ01A1' AND R.codDecont=" & codDecont, cn, tr).ExecuteScalar()
            tr.Rollback()
        End Using
        Dim detalii As String = Convert.ToString(valoareIn) & " / " & Convert.ToString(calculat) & " / " & String.Join(" | ", mesaje)
        Assert.True(numar(Optim.getDecimalValue(valoareIn)) = "1325" AndAlso numar(Optim.getDecimalValue(calculat)) = "1325", detalii)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_ListaResurse_ConversiePretLei_DinPretulDecontat()
        ' A new statement whose estimate has the rate 4.8 (situatieActualizata); in its list (the contracts tree's "Baza de
        ' pret") MCZ01A1 (its own price 4000 lei) settled at 40 euro and saved, its row selected, "Conversie pret > lei":
        ' Salvare enabled again by the conversion alone, and saved: settled at 40 x 4.8 lei.
        Dim mesaje As New List(Of String)
        Dim sit As Long, activ As Boolean
        inContracte(mesaje,
            Sub(frm)
                sit = situatieActualizata(frm, "rbtActIndividual", Nothing, mesaje)(2)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        selecteaza(CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView), sit)
                        CType(membru(frm, "tsmiBazaDePret"), ToolStripMenuItem).PerformClick()
                        Dim lista As frmLista_2012 = incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                        Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                        Dim rand = Function() dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("dgcol_Material_Simbol").Value) = "MCZ01A1")
                        Dim m As DataRowView = CType(rand().DataBoundItem, DataRowView)
                        m("Decontare_Pret") = 40D
                        m("Decontare_Moneda") = "euro"
                        m.EndEdit()
                        membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()
                        dgv.ClearSelection()
                        rand().Selected = True
                        membru(Of ToolStripMenuItem)(lista, "tsmi_Material_ConversiePret_Lei").PerformClick()
                        activ = membru(Of ToolStripButton)(lista, "tsbtnSalvare").Enabled
                        membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()
                        lista.Close()
                        asteapta(500)
                    End Sub))
            End Sub)
        Dim decontat As String = Convert.ToString(_db.Valoare("SELECT CAST(DecontarePret AS varchar(40)) + ' ' + DecontareMoneda FROM ResursaDecont WHERE Simbol='MCZ01A1' AND codDecont IN (SELECT codDecont FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & sit & "))"))
        Assert.True(decontat & " " & activ = "192 lei True", decontat & " " & activ & " / " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub SituatieDePlataFaraDeviz_DevizAtasatInConfigurare_ConfigurareaReafisataCuDevizulAtasat()
        ' A new project's settlement chosen in the contracts window's tree: its configuration lists the estimate, not
        ' attached. The estimate attached from the grid's menu and saved: the settlement's configuration is shown again,
        ' and once more when the settlement is chosen again.
        Dim mesaje As New List(Of String)
        structuri(mesaje)
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Dim s As Long() = Nothing, sit As Long
        Try
            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                Sub()
                    frm.Show()
                    s = proiectCuDeviz(frm)
                    Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                    selecteaza(arbore, s(0))
                    CType(membru(frm, "tsmiAdaugareNou_DecontInvestitie_1"), ToolStripMenuItem).PerformClick()
                    Application.DoEvents()
                    sit = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & s(0) & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie))
                    selecteaza(arbore, sit)
                    incarcata(frm, "TimerConfigurareSP")
                    Dim grila As DataGridView = CType(membru(frm, "dgvConfigurareSP"), DataGridView)
                    Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(CType(r.DataBoundItem, Data.DataRowView)("codStructura")) = s(2))
                    Assert.False(CBool(CType(rand.DataBoundItem, Data.DataRowView)("AtasatDecont")))
                    grila.ClearSelection()
                    rand.Cells("dgColConfigurareSP_AtasatDecont").Selected = True
                    CType(membru(frm, "tsmiConfigurareSP_AtaseazaDeviz"), ToolStripMenuItem).PerformClick()
                    CType(membru(frm, "tsbtnConfigurareSP_Salvare"), ToolStripButton).PerformClick()
                    panaLaSfarsit(Function() Not CType(membru(frm, "bgwConfigurareSP"), System.ComponentModel.BackgroundWorker).IsBusy)
                    incarcata(frm, "TimerConfigurareSP")
                    ' Its third set-up in the window: the project chosen, then the settlement again.
                    selecteaza(arbore, s(0))
                    selecteaza(arbore, sit)
                    incarcata(frm, "TimerConfigurareSP")
                End Sub, laData(New List(Of String))))
            Dim linie As Data.DataRow = CType(membru(frm, "_dtConfigurareSP_DevizeSP"), Data.DataTable).Select("codStructura=" & s(2)).SingleOrDefault()
            Assert.True(linie IsNot Nothing AndAlso CBool(linie("AtasatDecont")), String.Join(" | ", mesaje))
            Assert.Equal(_db.Valoare("SELECT Data FROM Structura WHERE codStructura=" & sit), linie("Data"))
            Assert.Empty(mesaje)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The answers to a new payment statement's date dialog ("Data situatie plata"): its title and the date it
    ''' proposes kept, the given date (or the proposed one) chosen and OK pressed; the warning of a date already
    ''' taken kept and answered OK.
    ''' </summary>
    Private Shared Function laData(ByVal cerute As List(Of String), Optional ByVal data As Date? = Nothing) As Dictionary(Of Type, Action(Of Form))
        Return New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmDateTimePicker), Sub(f)
                                             Dim alegere As DateTimePicker = membru(Of DateTimePicker)(f, "dtpData")
                                             cerute.Add(f.Text & " " & alegere.Value.ToString("yyyy-MM-dd"))
                                             If data.HasValue Then alegere.Value = data.Value
                                             membru(Of Button)(f, "btnOK").PerformClick()
                                         End Sub},
            {GetType(MessageBox).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm"), Sub(f)
                                                                                                         cerute.Add(CStr(membru(f, "msgbox_text")))
                                                                                                         f.DialogResult = DialogResult.OK
                                                                                                     End Sub}}
    End Function

    ''' <summary>"Adaugare nou > Decont investitie" on the project in the contracts window's tree, the dialogs answered: the new statement.</summary>
    Private Function situatieNoua(ByVal frm As frmInvestitii_2011, ByVal proiect As Long, ByVal raspunsuri As Dictionary(Of Type, Action(Of Form)), ByVal mesaje As List(Of String)) As Long
        Dim ultima = Function() CLng(_db.Valoare("SELECT COALESCE(MAX(codStructura), 0) FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie))
        Dim inainte As Long = ultima()
        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
            Sub()
                selecteaza(CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView), proiect)
                CType(membru(frm, "tsmiAdaugareNou_DecontInvestitie_1"), ToolStripMenuItem).PerformClick()
                Application.DoEvents()
            End Sub, raspunsuri))
        Return If(ultima() = inainte, 0L, ultima())
    End Function

    <Fact>
    Public Sub SituatieDePlata_DataCerutaLaAdaugare_SalvataCuEa_ADouaPeAceeasiDataDupaAvertisment()
        ' "Adaugare nou > Decont investitie" on a new project in the contracts window: the date dialog proposes
        ' today (no statement yet), the date chosen is stored; a second statement proposes the day after it, the
        ' same date chosen again: the warning asks, and answered OK the second statement is stored on it too.
        Dim mesaje As New List(Of String)
        structuri(mesaje)
        Dim data As Date = Today.AddDays(20)
        Dim cerute As New List(Of String)
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Try
            Dim proiect As Long
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    frm.Show()
                    proiect = proiectCuDeviz(frm)(0)
                End Sub))
            Dim prima As Long = situatieNoua(frm, proiect, laData(cerute, data), mesaje)
            Dim aDoua As Long = situatieNoua(frm, proiect, laData(cerute, data), mesaje)
            Dim detalii As String = String.Join(" | ", cerute) & " / " & String.Join(" | ", mesaje)
            Assert.True(cerute.Count = 3, detalii)
            Assert.Equal("Data situatie plata " & Today.ToString("yyyy-MM-dd"), cerute(0))
            Assert.Equal("Data situatie plata " & data.AddDays(1).ToString("yyyy-MM-dd"), cerute(1))
            Assert.StartsWith("Exista deja o situatie de plata la data selectata.", cerute(2))
            For Each situatie As Long In {prima, aDoua}
                Assert.True(situatie <> 0, detalii)
                Assert.Equal(data, CDate(_db.Valoare("SELECT Data FROM Structura WHERE codStructura=" & situatie)))
            Next
            Assert.True(prima <> aDoua, detalii)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The rates' window (frmComponenteVariabile) as the estimate's "Moneda calcul" opens it: all its dates
    ''' shown, a rate of the given value and date typed on a new row and that row double-clicked, which chooses it.
    ''' </summary>
    Friend Shared Sub alegeCursEuro(ByVal f As Form, ByVal curs As Decimal, Optional ByVal data As Date = #1/15/2026#)
        Dim arbore As TreeView = membru(Of TreeView)(f, "trvCursEuro")
        If arbore.Nodes.Count > 0 Then arbore.SelectedNode = arbore.Nodes(0)
        Dim tabel As DataTable = membru(Of DataTable)(f, "_dtCursEuro")
        Dim rand As DataRow = tabel.NewRow
        tabel.Rows.Add(rand)
        rand("Data") = data
        rand("CursEuro") = curs
        Dim grila As DataGridView = membru(Of DataGridView)(f, "dgvCursEuro")
        grila.CurrentCell = grila.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView).Row Is rand).Cells("dgcolCursEuro")
        f.GetType.GetMethod("dgvCursEuro_DoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {grila, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A new project in the contracts window with its estimate (douaArticole) at the offer euro rate 4.8, chosen in
    ''' the estimate's editor ("Moneda calcul") and saved; its payment statement ("Adaugare nou > Decont investitie",
    ''' the proposed date taken) with the estimate attached and realised 6 and 2.5 typed and calculated in the
    ''' statement's window; the settlement's material prices typed in its price base (preturiDecont, if given); then
    ''' in the statement's configuration the update method chosen in "Seteaza tip actualizare" (its option metoda)
    ''' and the settlement rate 5.1 typed, saved. Returns the project, the estimate's structure and the statement.
    ''' </summary>
    Private Function situatieActualizata(ByVal frm As frmInvestitii_2011, ByVal metoda As String, ByVal preturiDecont As Decimal(), ByVal mesaje As List(Of String)) As Long()
        Dim s As Long() = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                frm.Show()
                s = proiectCuDeviz(frm)
            End Sub))
        Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & s(2)))
        douaArticole(codDeviz)
        Dim editor As frmDeviz = EditorDevizTests.deschisInEditor(codDeviz, mesaje)
        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
            Sub()
                CType(membru(editor, "tsbtnMonedaCalcul"), ToolStripButton).PerformClick()
                asteapta(500)
            End Sub, New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmComponenteVariabile), Sub(f) alegeCursEuro(f, 4.8D)}}))
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                editor.Dispose()
                asteapta(500)
            End Sub))

        Dim sit As Long = situatieCalculata(frm, s(0), mesaje)

        Dim arb As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
        If preturiDecont IsNot Nothing Then listaSalvata(frm, sit, {"Decontare_Pret"}, Function(simbol, camp) preturiDecont(If(simbol = "MCA01A1", 0, 1)), mesaje)

        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
            Sub()
                selecteaza(arb, sit)
                incarcata(frm, "TimerConfigurareSP")
                Dim grila As DataGridView = CType(membru(frm, "dgvConfigurareSP"), DataGridView)
                Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codStructura")) = s(2))
                ' The settlement's columns shown by their group's button on the configuration's toolbar (Mono's PerformClick
                ' raises no ItemClicked: its handler is called).
                Dim bara As ToolStrip = CType(membru(frm, "tsConfigurareSP"), ToolStrip)
                Dim grup As ToolStripItem = bara.Items.OfType(Of ToolStripButton).First(Function(b) TypeOf b.Tag Is List(Of DataGridViewColumn) AndAlso CType(b.Tag, List(Of DataGridViewColumn)).Any(Function(c) c.Name = "dgColConfigurareSP_TipActualizare"))
                GetType(frmInvestitii_2011).GetMethod("tsConfigurareSP_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {bara, New ToolStripItemClickedEventArgs(grup)})
                grila.ClearSelection()
                grila.CurrentCell = rand.Cells("dgColConfigurareSP_TipActualizare")
                rand.Cells("dgColConfigurareSP_TipActualizare").Selected = True
                CType(membru(frm, "tsmiConfigurareSP_SeteazaTipActualizare"), ToolStripMenuItem).PerformClick()
                grila.CurrentCell = rand.Cells("dgColConfigurareSP_CursEuroDecont")
                rand.Cells("dgColConfigurareSP_CursEuroDecont").Value = 5.1D
                CType(rand.DataBoundItem, DataRowView).EndEdit()
                CType(membru(frm, "tsbtnConfigurareSP_Salvare"), ToolStripButton).PerformClick()
                panaLaSfarsit(Function() Not CType(membru(frm, "bgwConfigurareSP"), System.ComponentModel.BackgroundWorker).IsBusy)
                incarcata(frm, "TimerConfigurareSP")
            End Sub, New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmTipDecont), Sub(f)
                                                                                                membru(Of RadioButton)(f, metoda).Checked = True
                                                                                                membru(Of Button)(f, "btnOK").PerformClick()
                                                                                            End Sub}}))
        Return New Long() {s(0), s(2), sit}
    End Function

    ''' <summary>The project's new statement (situatieNoua, the proposed date taken), its estimate attached and realised 6 and 2.5 typed and calculated in its window.</summary>
    Private Function situatieCalculata(ByVal frm As frmInvestitii_2011, ByVal proiect As Long, ByVal mesaje As List(Of String)) As Long
        Dim sit As Long = situatieNoua(frm, proiect, laData(New List(Of String)), mesaje)
        Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(sit)
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    devizAtasat(sp)
                    For Each r As dsDeviz.corpDevizRow In CType(membru(sp, "_dtGridDeviz"), dsDeviz.corpDevizDataTable).Select("Sursa='A'")
                        r("RzDB") = If(CStr(r("Simbol")) = "CA01A1", 6D, 2.5D)
                    Next
                    CType(membru(sp, "tsbtnCalcul"), ToolStripButton).PerformClick()
                    asteapta(500)
                End Sub))
        Finally
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() sp.Close()))
        End Try

        Return sit
    End Function

    ''' <summary>The statement's window shown and loaded, the project's estimates attached from its tree's menu: the tree.</summary>
    Private Shared Function devizeAtasate(ByVal sp As frmSituatiiPlata) As GarneTo.DataSourceComponents.dataSourceTreeView
        sp.Show()
        incarcata(sp)
        Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(sp, "trvInvestitiiDeviz"), GarneTo.DataSourceComponents.dataSourceTreeView)
        arbore.SelectedNode = arbore.Nodes(0)
        CType(membru(sp, "tsmiAtasareDeviz"), ToolStripMenuItem).PerformClick()
        panaLaSfarsit(Function() Not CType(membru(sp, "bgwDevize"), System.ComponentModel.BackgroundWorker).IsBusy)
        asteapta(500)
        Return arbore
    End Function

    ''' <summary>The project's estimates attached in the statement's window (devizeAtasate) and the estimate's settlement chosen.</summary>
    Private Shared Sub devizAtasat(ByVal sp As frmSituatiiPlata)
        Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = devizeAtasate(sp)
        For Each nod As GarneTo.DataSourceComponents.DataSourceTreeNode In arbore.Nodes.Cast(Of TreeNode).SelectMany(Function(n) toate(n))
            If nod.DataSource.Nivel = enum_NivelStructuri.DecontDeviz Then arbore.SelectedNode = nod
        Next
        asteapta(500)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_CalculCuRealizatulInEditare_GrilaIsiPastreazaRandurileSiCantitateaIntraInCalcul()
        ' A new project's estimate (CA01A1 10 x 300, CZ01A1 4 x 4000) attached to its new statement, in the statement's window:
        ' 3 typed in CA01A1's realised cell, a click on CZ01A1's (which commits it), 2 typed there and "Calcul" pressed with it still in edit.
        Dim mesaje As New List(Of String)
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        frm.Show()
                        s = proiectCuDeviz(frm)
                    End Sub))
                Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & s(2)))
                douaArticole(codDeviz)
                Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(situatieNoua(frm, s(0), laData(New List(Of String)), mesaje))
                Dim simboluri As String = Nothing
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            devizAtasat(sp)
                            Dim grila As DataGridView = membru(Of DataGridView)(sp, "dgvCorpDeviz")
                            For Each realizat In {Tuple.Create("CA01A1", "3"), Tuple.Create("CZ01A1", "2")}
                                grila.CurrentCell = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("dgvCD_col_Simbol").Value) = realizat.Item1).Cells("dgvCD_col_RzDB")
                                grila.BeginEdit(True)
                                grila.EditingControl.Text = realizat.Item2
                            Next
                            CType(membru(sp, "tsbtnCalcul"), ToolStripButton).PerformClick()
                            asteapta(500)
                            simboluri = String.Join(" ", grila.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("dgvCD_col_Simbol").Value)))
                        End Sub))
                Finally
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() sp.Close()))
                End Try
                ' Both lines still shown; both quantities stored and taken by this Calcul: 3 x 300 + 2 x 4000.
                Assert.True(simboluri IsNot Nothing AndAlso simboluri.Contains("CA01A1") AndAlso simboluri.Contains("CZ01A1"), simboluri & " / " & String.Join(" | ", mesaje))
                Assert.Equal(8900D, CDec(_db.Valoare("SELECT Realizat FROM Link_Decont_Deviz WHERE codDeviz=" & codDeviz)))
            End Sub)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_CalculApoiBazaPret_SituatiaCalculataApoiNecalculata()
        ' A new project's estimate attached to its new statement, the contracts window open: in the statement's window
        ' "Calcul" marks the statement calculated, then its "Baza pret" (the prices may change) not calculated.
        Dim mesaje As New List(Of String)
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        frm.Show()
                        s = proiectCuDeviz(frm)
                    End Sub))
                douaArticole(CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & s(2))))
                Dim sit As Long = situatieNoua(frm, s(0), laData(New List(Of String)), mesaje)
                Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(sit)
                Dim stari As New List(Of Boolean)
                Dim calculata = Sub() stari.Add(Optim.getBoolValue(_db.Valoare("SELECT InvestitieCalculata FROM Structura WHERE codStructura=" & sit)))
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            devizAtasat(sp)
                            CType(membru(sp, "tsbtnCalcul"), ToolStripButton).PerformClick()
                            asteapta(500)
                            calculata()
                            CType(membru(sp, "tsbtnListaResurse"), ToolStripButton).PerformClick()
                            incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                            calculata()
                        End Sub))
                Finally
                    listeleSiSituatiaInchise(sp, mesaje)
                End Try
                Assert.True(stari.SequenceEqual({True, False}), String.Join(" ", stari) & " / " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_CuListaDeEchipamente_RecalculareValoareSituatiiPlata_CalculataInBazaSiInArbore()
        ' A new project's estimate and its object's new equipment list (its context menu) attached to the project's new
        ' statement in the statement's window, whose "Baza pret" makes it not calculated; then the project's
        ' "Recalculare valoare situatii plata" in the contracts window: the statement stored calculated, its icon too.
        Dim mesaje As New List(Of String)
        inContracte(mesaje,
            Sub(frm)
                Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                Dim s As Long() = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        frm.Show()
                        s = proiectCuDeviz(frm)
                        selecteaza(arbore, s(1))
                        CType(membru(frm, "tsmiAdaugareNou_ListaEchipamente_1"), ToolStripMenuItem).PerformClick()
                        Application.DoEvents()
                    End Sub))
                douaArticole(CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & s(2))))
                Dim sit As Long = situatieNoua(frm, s(0), laData(New List(Of String)), mesaje)
                Dim sp As frmSituatiiPlata = frmSituatiiPlata.getInstance(sit)
                Dim stari As New List(Of String)
                Dim stare = Sub() stari.Add(Optim.getBoolValue(_db.Valoare("SELECT InvestitieCalculata FROM Structura WHERE codStructura=" & sit)) & " " & arbore.getNod(sit).ImageIndex)
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            devizAtasat(sp)
                            Dim echipamente As GarneTo.DataSourceComponents.dataSourceTreeView = membru(Of GarneTo.DataSourceComponents.dataSourceTreeView)(sp, "trvInvestitiiEchip")
                            echipamente.SelectedNode = echipamente.Nodes(0)
                            CType(membru(sp, "tsmiAtasareListaEchipamente"), ToolStripMenuItem).PerformClick()
                            panaLaSfarsit(Function() Not CType(membru(sp, "bgwEchipamente"), System.ComponentModel.BackgroundWorker).IsBusy)
                            asteapta(500)
                            CType(membru(sp, "tsbtnListaResurse"), ToolStripButton).PerformClick()
                            incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                        End Sub))
                    stare()
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            selecteaza(arbore, s(0))
                            CType(membru(frm, "tsmiRecalculareValoareSituatiiPlata"), ToolStripMenuItem).PerformClick()
                            asteapta(500)
                            stare()
                            selecteaza(arbore, sit)
                            stare()
                        End Sub))
                Finally
                    listeleSiSituatiaInchise(sp, mesaje)
                End Try
                Dim detalii As String = String.Join(", ", stari) & " / " & String.Join(" | ", mesaje)
                Assert.True(1 = CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE Nivel=" & enum_NivelStructuri.DecontEchipament & " AND codParinte IN (SELECT codStructura FROM Structura WHERE codParinte=" & s(1) & ")")), detalii)
                Assert.Contains("Calculul celor 1 situatii de plata s-a incheiat cu succes!", mesaje)
                Assert.True(stari.SequenceEqual({"False 27", "True 26", "True 26"}), detalii)
            End Sub)
    End Sub

    ''' <summary>
    ''' The statement's list opened from the contracts tree's "Baza de pret": in each material row the cells of the
    ''' fields given typed (valoare of the row's code and the field), then saved and closed.
    ''' </summary>
    Private Shared Sub listaSalvata(ByVal frm As frmInvestitii_2011, ByVal sit As Long, ByVal campuri As String(), ByVal valoare As Func(Of String, String, Decimal), ByVal mesaje As List(Of String))
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                selecteaza(CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView), sit)
                CType(membru(frm, "tsmiBazaDePret"), ToolStripMenuItem).PerformClick()
                Dim lista As frmLista_2012 = incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
                Dim dgv As DataGridView = CType(membru(lista, "dgv_Material"), DataGridView)
                For Each r As DataGridViewRow In dgv.Rows
                    For Each camp As String In campuri
                        r.Cells(dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = camp).Index).Value = valoare(CStr(r.Cells("dgcol_Material_Simbol").Value), camp)
                        CType(r.DataBoundItem, DataRowView).EndEdit()
                    Next
                Next
                CType(membru(lista, "tsbtnSalvare"), ToolStripButton).PerformClick()
                lista.Close()
                asteapta(500)
            End Sub))
    End Sub

    ''' <summary>
    ''' The settlement of the estimate opened from the statement's configuration ("Editare avansata" on its row,
    ''' the row chosen by its header), loaded, its update panel shown.
    ''' </summary>
    Private Shared Function editareAvansata(ByVal frm As frmInvestitii_2011, ByVal devizStructura As Long, ByVal mesaje As List(Of String)) As frmDeviz
        Dim editor As frmDeviz = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim grila As DataGridView = CType(membru(frm, "dgvConfigurareSP"), DataGridView)
                Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codStructura")) = devizStructura)
                grila.ClearSelection()
                rand.Selected = True
                CType(membru(frm, "tsmiConfigurareSP_EditareAvansata"), ToolStripMenuItem).PerformClick()
                editor = incarcata(Application.OpenForms.OfType(Of frmDeviz)().Single(Function(f) f.Visible), "TimerEditorDecont")
                Dim panou As ToolStripMenuItem = CType(membru(editor, "tsmiPanouActualizariDecontare"), ToolStripMenuItem)
                If Not panou.Checked Then panou.PerformClick()
                asteapta(500)
            End Sub))
        Return editor
    End Function

    ''' <summary>A box of the editor's update panel: its value.</summary>
    Private Shared Function caseta(ByVal editor As frmDeviz, ByVal nume As String) As String
        Return numar(CType(membru(editor, nume), NumericTextBox).Valoare)
    End Function

    ''' <summary>The index and the updated total of the settlement's "Valoare Actuala" row.</summary>
    Private Shared Function actualizarea(ByVal editor As frmDeviz) As String
        Dim actuala As dsDeviz.TotaluriDecontRow = CType(membru(editor, "_dtSumare"), dsDeviz.TotaluriDecontDataTable).FindByTip(frmDeviz.tipuriSumare.Valoare_Actuala.ToString.Replace("_", " "))
        Return "indice " & numar(Optim.getDecimalValue(actuala("Indice_Actualizare"))) & ", total " & numar(CDec(actuala("Total"))) & " -> " & numar(CDec(actuala("Total_Actual")))
    End Function

    ''' <summary>A number as the tests write it: at most four decimals, no trailing zeros.</summary>
    Private Shared Function numar(ByVal valoare As Decimal) As String
        Return valoare.ToString("0.####", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The main window made (the editors tell it of their title) and the contracts window as it opens it, given to
    ''' the body; the editors and both windows closed after.
    ''' </summary>
    Private Sub inContracte(ByVal mesaje As List(Of String), ByVal corp As Action(Of frmInvestitii_2011))
        structuri(mesaje)
        FereastraPrincipalaTests.faraFereastraInitiala()
        Dim principala As frmWinDoc = Nothing
        Dim frm As frmInvestitii_2011 = Nothing
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    principala = New frmWinDoc()
                    frm = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
                End Sub))
            corp(frm)
        Finally
            For Each f As Form In Application.OpenForms.OfType(Of frmDeviz).ToList()
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() f.Dispose()))
            Next
            If frm IsNot Nothing Then frm.Close()
            If principala IsNot Nothing Then principala.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Decont_MetodaCursEuro_IndiceDinCursuri_PastratDupaSalvare()
        ' A settlement updated by "Metoda curs euro", offer rate 4.8 (the estimate's) and settlement rate 5.1 (set in
        ' the statement's configuration): "Editare avansata" opens it with both rates; "Calcul" gives the index
        ' (5.1 / 4.8 - 1) x 100 = 6.25 on the realised value 6 x 300 + 2.5 x 4000 = 11800, updated to 12537.5. Saved,
        ' closed and opened again: the same rates, and the same after "Calcul". The rate's date set in the panel's
        ' "Actualizare parametri decont" (its settlement date, applied) is the settlement's after the Save and reopening;
        ' the rate 5.1 of 2026-10-31 then chosen through the panel's chooser is stored with its date after the Save.
        Dim mesaje As New List(Of String)
        Dim dataCurs As New Date(2026, 2, 10)
        Dim dataAleasa As New Date(2026, 10, 31)
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = situatieActualizata(frm, "rbtActCurs", Nothing, mesaje)
                For Each redeschis As Boolean In {False, True}
                    Dim editor As frmDeviz = editareAvansata(frm, s(1), mesaje)
                    Try
                        If redeschis Then
                            Assert.Equal(dataCurs, membru(Of DateTimePicker)(editor, "dtpActualizareEuroDataCursDecont").Value.Date)
                            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                                Sub() CType(membru(editor, "btnActualizareCursSelCursDecont"), Button).PerformClick(),
                                New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmComponenteVariabile), Sub(f) alegeCursEuro(f, 5.1D, dataAleasa)}}))
                        Else
                            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                                Sub() CType(membru(editor, "btnActualizareParametriDecont"), Button).PerformClick(),
                                New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmProprietatiDecont), Sub(f)
                                                                                                                   incarcata(f)
                                                                                                                   membru(Of DateTimePicker)(f, "dtpCursDecont").Value = dataCurs
                                                                                                                   membru(Of Button)(f, "btnApply").PerformClick()
                                                                                                                   membru(Of Button)(f, "btnOK").PerformClick()
                                                                                                               End Sub}}))
                        End If
                        Dim cursuri As String = "curs " & caseta(editor, "txtActualizareEuroCursOferta") & " / " & caseta(editor, "txtActualizareEuroCursDecont")
                        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() EditorDevizTests.calculeaza(editor)))
                        Assert.Equal("curs 4.8 / 5.1; indice 6.25, total 11800 -> 12537.5", cursuri & "; " & actualizarea(editor))
                        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()))
                    Finally
                        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                            Sub()
                                editor.Close()
                                asteapta(500)
                            End Sub))
                    End Try
                    Assert.Equal(5.1D, CDec(_db.Valoare("SELECT CursEuro FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & s(2) & ")")))
                Next
                Assert.Equal(dataAleasa, CDate(_db.Valoare("SELECT DataCurs FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & s(2) & ")")))
            End Sub)
    End Sub

    <Fact>
    Public Sub Decont_ParametriDecont_ProcentEnergieDebifatSiAplicat_Salvat()
        ' The panel's "Actualizare parametri decont": an energy percentage of 5 checked, typed and applied; opened
        ' again, only its box unchecked, "Aplica": the settlement keeps 0.
        Dim mesaje As New List(Of String)
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = situatieActualizata(frm, "rbtActCurs", Nothing, mesaje)
                Dim editor As frmDeviz = editareAvansata(frm, s(1), mesaje)
                Dim codDecont As Long
                Try
                    For Each procent As Decimal In {5D, 0D}
                        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                            Sub() CType(membru(editor, "btnActualizareParametriDecont"), Button).PerformClick(),
                            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmProprietatiDecont), Sub(f)
                                                                                                               incarcata(f)
                                                                                                               codDecont = CLng(membru(f, "_codDecont"))
                                                                                                               membru(Of CheckBox)(f, "chkProcentEnergie").Checked = (procent <> 0D)
                                                                                                               If procent <> 0D Then membru(Of NumericTextBox)(f, "txtProcentEnergie").Valoare = procent
                                                                                                               membru(Of Button)(f, "btnApply").PerformClick()
                                                                                                               membru(Of Button)(f, "btnOK").PerformClick()
                                                                                                           End Sub}}))
                        Dim salvat As Decimal = CDec("0" & _db.Valoare("SELECT ProcentEnergieElectrica FROM Decont WHERE codDecont=" & codDecont).ToString)
                        Assert.True(procent = salvat, codDecont & ": " & salvat & " / " & String.Join(" | ", mesaje))
                    Next
                Finally
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            editor.Close()
                            asteapta(500)
                        End Sub))
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Decont_MetodaPolinomiala_IndiceDinCoeficienti()
        ' A settlement updated by "Metoda polinomiala", its materials settled at 330 and 4400 over the offer's 300 and
        ' 4000: "Editare avansata" opens it with its coefficients, and "Calcul" gives them again: materials only
        ' (a1 = 1) at k1 = 12980 / 11800 = 1.1 (realised 6 and 2.5 at the settlement's prices over the offer's), and
        ' the index from them, (a1 k1 + a2 k2 + a3 k3 + a4 k4 - 1) x 100 = 10: the realised 11800 updated to 12980,
        ' in "Valoare decont" too. A coefficient typed (k1 1.2) gives the index 20; the panel's "Calcul" the 10 again.
        Dim mesaje As New List(Of String)
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = situatieActualizata(frm, "rbtActPolinomial", {330D, 4400D}, mesaje)
                Dim editor As frmDeviz = editareAvansata(frm, s(1), mesaje)
                Dim coeficienti = Function() String.Join(" ", {"A1", "A2", "A3", "A4", "K1"}.Select(Function(c) c & "=" & caseta(editor, "txtActualizarePolin" & c)))
                Dim laDeschidere As String = coeficienti()
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() EditorDevizTests.calculeaza(editor)))
                Assert.True(laDeschidere = "A1=1 A2=0 A3=0 A4=0 K1=1.1", laDeschidere & " / " & String.Join(" | ", mesaje))
                Assert.Equal(laDeschidere, coeficienti())
                Dim decont = Function() actualizarea(editor) & "; decont " & caseta(editor, "txtActualizareValoareDecont")
                Assert.Equal("indice 10, total 11800 -> 12980; decont 12980", decont())
                Dim k1 As NumericTextBox = CType(membru(editor, "txtActualizarePolinK1"), NumericTextBox)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        editor.Activate()
                        k1.Focus()
                        asteapta(200)
                        k1.Text = "1.2"
                    End Sub))
                Assert.Equal("indice 20, total 11800 -> 14160", actualizarea(editor) & If(k1.Focused, "", " (k1 not focused)"))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(editor, "btnCalculPolin"), Button).PerformClick()))
                Assert.Equal("indice 10, total 11800 -> 12980; decont 12980", decont())
            End Sub)
    End Sub

    <Fact>
    Public Sub Decont_MetodaCAEN_CalculDinIndiciiCAEN()
        ' A settlement updated by "Metoda HG 411/05.05.2005", its materials' CAEN indices 100 at the offer and 110 at the
        ' settlement typed in the statement's list (its Material page, from the contracts tree's "Baza de pret") and
        ' saved: both materials' indices stored; the panel's "Calcul" gives the settlement's materials 19000 x 1.1 =
        ' 20900 over the offer's 19000 (10 x 300 + 4 x 4000), 10 % on them and on the total; the editor's "Calcul" gives
        ' the index, the realised 11800 updated to 12980, in "Valoare decont" too.
        Dim mesaje As New List(Of String)
        inContracte(mesaje,
            Sub(frm)
                Dim s As Long() = situatieActualizata(frm, "rbActCAEN", Nothing, mesaje)
                listaSalvata(frm, s(2), {"Decontare_IndiceCAENOferta", "Decontare_IndiceCAENDecont"}, Function(simbol, camp) If(camp.EndsWith("Oferta"), 100D, 110D), mesaje)
                Assert.True(2 = CInt(_db.Valoare("SELECT COUNT(*) FROM ResursaDecont WHERE Tip=1 AND IndiceCAENOferta=100 AND IndiceCAENDecont=110 AND codDecont IN (SELECT codDecont FROM Decont WHERE codStructura IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & s(2) & "))")), String.Join(" | ", mesaje))
                Dim editor As frmDeviz = editareAvansata(frm, s(1), mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(editor, "btnCalculCAEN"), Button).PerformClick()))
                Dim material As String = "material " & caseta(editor, "txtActualizareCAENMaterialOferta") & " -> " & caseta(editor, "txtActualizareCAENMaterialDecont") & " " & caseta(editor, "txtActualizareCAENDiferentaMaterial") & " %, total " & caseta(editor, "txtActualizareCAENDiferentaTotal") & " %"
                Assert.True(material = "material 19000 -> 20900 10 %, total 10 %", material & " / " & String.Join(" | ", mesaje))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() EditorDevizTests.calculeaza(editor)))
                Assert.Equal("indice 10, total 11800 -> 12980; decont 12980", actualizarea(editor) & "; decont " & caseta(editor, "txtActualizareValoareDecont"))
            End Sub)
    End Sub

    Private Shared Iterator Function toate(ByVal nod As TreeNode) As IEnumerable(Of TreeNode)
        Yield nod
        For Each copil As TreeNode In nod.Nodes
            For Each n As TreeNode In toate(copil)
                Yield n
            Next
        Next
    End Function

    <Fact>
    Public Sub CantitatileDecontului_NumeleDeColoanaSuntCeleDintai()
        ' The quantity kinds are column names (ToString): each value gives its first name, whatever names stand beside it.
        For Each nume As String In {"TotalOfertat", "RenuntatAnterior", "Renuntat", "RealizatAnterior", "Realizat", "Rest", "TotalAdaugat", "Cantitate", "Adaugat", "Ofertat"}
            Assert.Equal(nume, [Enum].Parse(GetType(utilCalculDecontDeviz.tipCantitateCalculDecont), nume).ToString)
        Next
        Assert.Equal("Cantitate", utilCalculDecontDeviz.tipCantitateCalculDecont.Q_SC.ToString)
        Assert.Equal("TotalAdaugat", utilCalculDecontDeviz.tipCantitateCalculDecont.Suplimentate.ToString)
    End Sub


    ''' <summary>
    ''' An object copied and pasted onto its project in the contracts window's tree (tsmiCopy, tsmiPaste): one whose
    ''' estimate has two lines is pasted with its estimate at the estimate's level, which opens with its lines; the
    ''' project's object, whose estimate is in the settlement (situatie) that the paste does not take, is not pasted.
    ''' </summary>
    <Fact>
    Public Sub ObiectLipitInContracte_DevizulLaNivelulSauCuLiniile_CelDinSituatieNu()
        Dim s As Long() = structuri(New List(Of String))
        situatie()
        CaleaInvestitiiTests.inArbore(
            Sub(frm, comanda, mesaje)
                Dim lipire As System.ComponentModel.BackgroundWorker = CType(membru(frm, "bgwPaste"), System.ComponentModel.BackgroundWorker)
                Dim obiecte = Function() CLng(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=" & s(0) & " AND Nivel=" & enum_NivelStructuri.Obiect))
                Dim lipeste = Sub(sursa As Long)
                                  comanda(sursa, "tsmiCopy")
                                  comanda(s(0), "tsmiPaste")
                                  panaLaSfarsit(Function() Not lipire.IsBusy)
                                  asteapta(500)
                              End Sub
                comanda(s(0), "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & s(0) & " AND Nivel=" & enum_NivelStructuri.Obiect))
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                douaArticole(CLng(_db.Valoare("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura WHERE S.codParinte=" & obiect)))

                lipeste(obiect)
                Dim copie As Long = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & s(0) & " AND Nivel=" & enum_NivelStructuri.Obiect))
                Assert.True(copie <> obiect, String.Join(" | ", mesaje))
                Dim devizCopiat As Long = CLng(_db.Valoare("SELECT S.codStructura FROM Structura S INNER JOIN Deviz D ON D.codStructura=S.codStructura WHERE S.codParinte=" & copie))
                Assert.Equal(CLng(enum_NivelStructuri.Deviz), CLng(_db.Valoare("SELECT Nivel FROM Structura WHERE codStructura=" & devizCopiat)))
                Dim editor As frmDeviz = EditorDevizTests.deschisInEditor(CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & devizCopiat)), mesaje)
                Try
                    Dim simboluri As String() = CType(membru(editor, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Simbol").ToString.Trim).ToArray()
                    Assert.Equal({"CA01A1", "CZ01A1"}, simboluri)
                Finally
                    editor.Dispose()
                End Try

                ' The object whose estimate is in the settlement: the paste is rolled back whole.
                Dim inainte As Long = obiecte()
                lipeste(s(1))
                Assert.Equal(inainte, obiecte())
            End Sub, enum_TipFereastraInvestitii.Contracte)
    End Sub

    <Fact>
    Public Sub SituatieDePlata_DetasareDevizCuContracteleDeschise_LegaturaStearsaCelalaltRamane()
        ' A new project's object with two estimates, its statement, both estimates attached from the statement window;
        ' the contracts window open, the second estimate detached from the statement window's tree, answered Yes.
        Dim mesaje As New List(Of String)
        structuri(mesaje)
        Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Dim sp As frmSituatiiPlata = Nothing
        Try
            Dim s As Long() = Nothing, deviz2 As Long
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    frm.Show()
                    s = proiectCuDeviz(frm)
                    selecteaza(CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView), s(1))
                    CType(membru(frm, "tsmiAdaugareNou_Devize_1"), ToolStripMenuItem).PerformClick()
                    Application.DoEvents()
                    deviz2 = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & s(1) & " AND Nivel=1001"))
                End Sub))
            Dim sit As Long = situatieNoua(frm, s(0), laData(New List(Of String)), mesaje)
            sp = frmSituatiiPlata.getInstance(sit)
            Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {{GetType(GarneTo.CommonControlsSharp.MessageBoxCheckReference), Sub(f) f.DialogResult = DialogResult.Yes}}
            mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                Sub()
                    Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = devizeAtasate(sp)
                    selecteaza(arbore, deviz2)
                    CType(membru(sp, "tsmiDetasareDeviz"), ToolStripMenuItem).PerformClick()
                    asteapta(500)
                End Sub, raspunsuri))
            Dim legate = Function(deviz As Long) CInt(_db.Valoare("SELECT COUNT(*) FROM Link_SituatiiPlata_Decont L INNER JOIN Structura S ON S.codStructura=L.codStructuraDecont WHERE L.codStructuraSituatiePlata=" & sit & " AND S.codParinte=" & deviz))
            Assert.True(legate(deviz2) = 0 AndAlso legate(s(2)) = 1, legate(deviz2) & " " & legate(s(2)) & " / " & String.Join(" | ", mesaje))
            Assert.Empty(mesaje)
        Finally
            If sp IsNot Nothing Then sp.Close()
            frm.Close()
        End Try
    End Sub

End Class
