Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' The resource list of an estimate of the offers window (frmLista_2012, opened by the editor's
''' tsbtnListaResurse): its replace and its add, through the resource chooser they open.
''' </summary>
Partial Public Class EditorDevizTests

    <Fact>
    Public Sub ListaResurse_MaterialInlocuit_DevizulIlPoartaCuPretulLui()
        adaugaMaterialInCatalog(900701, "MTL01", "Caramida lista", 0.5D)
        adaugaMaterialInCatalog(900702, "MTL02", "Mortar lista", 40D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                ' MTL02's row of the list, replaced by the material the chooser finds; the list saved as it closes.
                Dim lista As frmLista_2012 = listaCuMaterial(editor, "Mortar lista", mesaje)
                Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                Dim titlu As String = prinAlegere(mesaje, "Caramida lista",
                    Sub()
                        dgv.CurrentCell = dgv.Rows(0).Cells("dgcol_Material_Simbol")
                        dgv.Rows(0).Selected = True
                        membru(Of ToolStripMenuItem)(lista, "tsmi_Material_Inlocuire").PerformClick()
                    End Sub)
                Assert.True(titlu = "Inlocuire material in Lista Preturi:rdbMaterial", titlu & " | " & String.Join(" | ", mesaje))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() calculeaza(editor)))
                Assert.True(pretLinie(editor, "Caramida lista") = "0.5" AndAlso pretLinie(editor, "Mortar lista") = "", String.Join(" | ", mesaje))
                Assert.EndsWith("= 5.00", liniiSiTotal(editor))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(1), mesaje)
                calculeaza(redeschis)
                Assert.True(pretLinie(redeschis, "Caramida lista") = "0.5" AndAlso liniiSiTotal(redeschis).EndsWith("= 5.00"), liniiSiTotal(redeschis) & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The machine's replace: its handler takes the rows of the grid shown (the list's machine button
    ''' clicked) and its chooser Case is named manopera, one name with the callers' Manopera.
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_UtilajInlocuit_DevizulIlPoartaCuPretulLui()
        adaugaUtilajInCatalog(900712, "UTL02", "Macara lista", 50D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                resursaNouaDinMeniu(editor, "tsmiNouResursaUtilaj", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenUti").Text = "Betoniera lista"
                        membru(Of TextBox)(f, "txtUMUti").Text = "ora"
                        membru(Of TextBox)(f, "txtPretUti").Text = "30"
                        membru(Of ComboBox)(f, "cboCateg").SelectedIndex = 0
                    End Sub)
                Dim grid As DataGridView = membru(Of DataGridView)(editor, "dgvCorpDeviz")
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                        grid.Rows(0).Cells("dgvCD_col_cntDB").Value = 10D
                    End Sub))
                Dim lista As frmLista_2012 = listaResurse(editor, mesaje)
                Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Utilaj")
                Dim titlu As String = prinAlegere(mesaje, "Macara lista",
                    Sub()
                        membru(Of ToolStripButton)(lista, "rbtUtilaj").PerformClick()
                        dgv.CurrentCell = dgv.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                        dgv.Rows(0).Selected = True
                        membru(Of ToolStripMenuItem)(lista, "tsmi_Utilaj_Inlocuire").PerformClick()
                    End Sub, "rdbUtilaj")
                Assert.True(titlu = "Inlocuire utilaj in Lista Preturi:rdbUtilaj", titlu & " | " & String.Join(" | ", mesaje))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() calculeaza(editor)))
                ' 10 x 50.
                Assert.True(pretLinie(editor, "Macara lista") = "50" AndAlso pretLinie(editor, "Betoniera lista") = "" AndAlso liniiSiTotal(editor).EndsWith("= 500.00"), liniiSiTotal(editor) & " | " & String.Join(" | ", mesaje))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(1), mesaje)
                calculeaza(redeschis)
                Assert.True(pretLinie(redeschis, "Macara lista") = "50" AndAlso liniiSiTotal(redeschis).EndsWith("= 500.00"), liniiSiTotal(redeschis) & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    <Fact>
    Public Sub ListaResurse_Adaugare_ResursaAleasaIntraInDevizCuPretulEi()
        adaugaMaterialInCatalog(900703, "MTL03", "Gresie lista", 40D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim lista As frmLista_2012 = listaResurse(editor, mesaje)
                Dim titlu As String = prinAlegere(mesaje, "Gresie lista", Sub() membru(Of ToolStripButton)(lista, "tsbtnAdaugare").PerformClick())
                Assert.True(titlu = "Adaugare resursa in Baza de Pret:rdbMaterial,rdbManopera,rdbUtilaj,rdbTransport,rdbListeResurse", titlu & " | " & String.Join(" | ", mesaje))
                ' The list saved as it closes (the editor's save), the estimate saved and reopened.
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                salvatSiRedeschis(editor, coduri(1), mesaje)
                Assert.True(CDec(_db.Valoare("SELECT MAX(Pret) FROM Resursa WHERE Simbol='MTL03' AND codDeviz=" & coduri(1))) = 40D, String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' A node added in the offers tree while the estimate's editor is open: the tree's corrections give
    ''' the editor's working copy (codParinte -10000) the estimate's kind, which the list reads again.
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_DupaUnNodAdaugatInArbore_SeRedeschideCuResurseleDevizului()
        adaugaMaterialInCatalog(900704, "MTL04", "Var lista", 7D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim materiale = Function(l As frmLista_2012) String.Join(",", membru(Of DataGridView)(l, "dgv_Material").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("dgcol_Material_Simbol").Value.ToString))
                Dim lista As frmLista_2012 = listaCuMaterial(editor, "Var lista", mesaje)
                Assert.True(materiale(lista) = "MTL04", lista.Text & " | " & String.Join(" | ", mesaje))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                ' "Adaugare nou > Obiecte" on the estimate's project, the editor still open.
                Dim proiect As Long = CLng(_db.Valoare("SELECT o.codParinte FROM Structura o JOIN Structura d ON d.codParinte=o.codStructura WHERE d.codStructura=" & coduri(0)))
                adaugaNou(frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte), proiect, "tsmiAdaugareNou_Obiecte_1", mesaje)
                lista = listaResurse(editor, mesaje)
                Assert.True(materiale(lista) = "MTL04", lista.Text & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The list's "Salvare preturi in baza de pret" into a price base made in the offers window ("Baze
    ''' De Pret" > "Adaugare nou > Baza de pret"): the estimate's material stored there at the price
    ''' typed in the list; then another estimate's list takes it back ("Preluare din BP").
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_SalvareInBazaDePret_PretulDevizuluiSePastreazaSiSePreiaInAltDeviz()
        adaugaMaterialInCatalog(900721, "MTL21", "Ciment baza pret", 12.5D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                ' Another estimate of the object and a price base, made in the offers window; the estimate saved and opened again after them.
                Dim arb As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                Dim obiect As Long = CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(0)))
                adaugaNou(arb, obiect, "tsmiAdaugareNou_Devize_1", mesaje)
                Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=(SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & obiect & ")"))
                Dim bazaPret As Long = bazaDePretNoua(mesaje)
                Dim codBazaPret As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & bazaPret))
                Dim lista As frmLista_2012 = listaCuMaterial(salvatSiRedeschis(editor, coduri(1), mesaje), "Ciment baza pret", mesaje)
                ' The price typed in the list's materials page (15 over the catalogue's 12.5).
                Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                Dim pret As DataGridViewColumn = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "Pret")
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        dgv.CurrentCell = dgv.Rows(0).Cells(pret.Index)
                        dgv.Rows(0).Cells(pret.Index).Value = 15D
                        CType(dgv.Rows(0).DataBoundItem, DataRowView).EndEdit()
                    End Sub))
                mesaje.AddRange(prinTransfer(lista, "tsbtnSalvarePreturiInBP", bazaPret))
                Dim inBaza As String = _db.Valoare("SELECT COUNT(*) FROM Resursa WHERE Simbol='MTL21' AND codDeviz=" & codBazaPret).ToString & ":" & _db.Valoare("SELECT MAX(Pret) FROM Resursa WHERE Simbol='MTL21' AND codDeviz=" & codBazaPret).ToString
                Assert.True(inBaza = "1:15", inBaza & " | " & String.Join(" | ", mesaje))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                ' The other estimate, with the material at the catalogue's price (the first estimate's chooser closed): its list takes the base's.
                For Each f As Form In Application.OpenForms.OfType(Of frmAddArtNew).ToList()
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() f.Close()))
                Next
                Dim altul As frmDeviz = deschisInEditor(codDeviz, mesaje)
                lista = listaCuMaterial(altul, "Ciment baza pret", mesaje)
                mesaje.AddRange(prinTransfer(lista, "tsbtnPreluarePretDinBazaPret", bazaPret))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                salvatSiRedeschis(altul, codDeviz, mesaje)
                Assert.True(CDec(_db.Valoare("SELECT MAX(Pret) FROM Resursa WHERE Simbol='MTL21' AND codDeviz=" & codDeviz)) = 15D, String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Salvare preturi in baza de pret" into a price base that already holds the material (same symbol, name
    ''' and unit) under another resource code: that row takes the estimate's price and no second row is added.
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_SalvareInBazaDePretCuResursaExistenta_FaraRandDublat()
        adaugaMaterialInCatalog(900722, "MTL22", "Ciment baza dubla", 12.5D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim bazaPret As Long = bazaDePretNoua(mesaje)
                Dim codBazaPret As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & bazaPret))
                _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (" & codBazaPret & ", 7, 1, 'MTL22', 'Ciment baza dubla', 'kg', 10, 'lei')")
                Dim lista As frmLista_2012 = listaCuMaterial(salvatSiRedeschis(editor, coduri(1), mesaje), "Ciment baza dubla", mesaje)
                mesaje.AddRange(prinTransfer(lista, "tsbtnSalvarePreturiInBP", bazaPret))
                Dim inBaza As String = _db.Valoare("SELECT COUNT(*) FROM Resursa WHERE Simbol='MTL22' AND codDeviz=" & codBazaPret).ToString & ":" & Convert.ToString(_db.Valoare("SELECT MAX(Pret) FROM Resursa WHERE Simbol='MTL22' AND codDeviz=" & codBazaPret), Globalization.CultureInfo.InvariantCulture)
                Assert.True(inBaza = "1:12.5", inBaza & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Calcul invers de pret" on the transport page: the percent computed from the value typed in the
    ''' dialog moves the selected transport's price, as on the material page.
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_CalculInversPretTransport_PretulCresteCuProcentulCalculat()
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                resursaNouaDinMeniu(editor, "tsmiNouResursaTransport", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenumireTransport").Text = "Camion lista"
                        membru(Of ComboBox)(f, "cmbUMTransport").Text = "t"
                        membru(Of TextBox)(f, "txtPretTransport").Text = "10"
                        membru(Of ComboBox)(f, "cboCategTra").SelectedIndex = 0
                    End Sub)
                Dim grid As DataGridView = membru(Of DataGridView)(editor, "dgvCorpDeviz")
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                        grid.Rows(0).Cells("dgvCD_col_cntDB").Value = 2D
                    End Sub))
                Dim lista As frmLista_2012 = listaResurse(editor, mesaje)
                Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Transport")
                Dim procent As Decimal = 0
                ' The transport's value raised by a fifth in the dialog's transport box, its percent computed from it.
                mesaje.AddRange(cuDialog(Of frmCalculSporuri)(
                    Sub()
                        membru(Of ToolStripButton)(lista, "rbtTransport").PerformClick()
                        dgv.CurrentCell = dgv.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                        dgv.Rows(0).Selected = True
                        membru(Of ToolStripMenuItem)(lista, "tsmi_Transport_CalculInversPret").PerformClick()
                    End Sub,
                    Sub(d)
                        RapoarteContracteTests.incarcata(d)
                        Dim sporita As NumericTextBox = membru(Of NumericTextBox)(d, "txtValSporitaDirTransport")
                        sporita.Focus()
                        sporita.Text = (membru(Of NumericTextBox)(d, "txtValIniDirTransport").Valoare * 1.2D).ToString()
                        membru(Of Button)(d, "btnCalculeazaSporuriDinPret").PerformClick()
                        procent = membru(Of NumericTextBox)(d, "txtSporTransport_TRA").Valoare
                        membru(Of Button)(d, "btnOK").PerformClick()
                    End Sub))
                Assert.True(procent = 20D, procent & " | " & String.Join(" | ", mesaje))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() calculeaza(editor)))
                Assert.True(pretLinie(editor, "Camion lista") = "12", pretLinie(editor, "Camion lista") & " | " & String.Join(" | ", mesaje))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(1), mesaje)
                Assert.True(pretLinie(redeschis, "Camion lista") = "12", pretLinie(redeschis, "Camion lista") & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The labour page's "Salvare preturi in baza de pret": the dialog takes the page the list passes
    ''' (Manopera) and stores the estimate's labour in the price base at its price.
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_SalvareManoperaInBazaDePret_ManoperaDevizuluiIntraInBaza()
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim bazaPret As Long = bazaDePretNoua(mesaje)
                Dim deviz As frmDeviz = salvatSiRedeschis(editor, coduri(1), mesaje)
                resursaNouaDinMeniu(deviz, "tsmiNouResursaManopera", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenMan").Text = "Zidar baza pret"
                        membru(Of TextBox)(f, "txtUMMan").Text = "ora"
                        membru(Of ComboBox)(f, "cboCOR1").SelectedIndex = 0
                        membru(Of ComboBox)(f, "cboCOR2").SelectedIndex = 0
                        membru(Of TabControl)(f, "tabResurse").SelectedIndex = 1
                        membru(Of TextBox)(f, "txtPretMan").Text = "20"
                    End Sub)
                Dim lista As frmLista_2012 = listaResurse(deviz, mesaje)
                mesaje.AddRange(prinTransfer(lista, "tsbtnSalvarePreturiInBP", bazaPret, "rbtManopera"))
                Dim codBazaPret As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & bazaPret))
                Dim inBaza As String = _db.Valoare("SELECT COUNT(*) FROM Resursa WHERE Tip=2 AND codDeviz=" & codBazaPret).ToString & ":" & Convert.ToString(_db.Valoare("SELECT MAX(Pret) FROM Resursa WHERE Tip=2 AND DenumireAlternativa='Zidar baza pret' AND codDeviz=" & codBazaPret))
                Assert.True(inBaza = "1:20", inBaza & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The freight page's "Salvare in BP" and "Preluare din BP": the freight price typed on an estimate's
    ''' freight page saved into a price base, then taken from there by another estimate's freight page.
    ''' </summary>
    <Fact>
    Public Sub ListaResurse_PreluareFrahtDinBazaDePret_PretulFrahtuluiDinBaza()
        adaugaMaterialInCatalog(900791, "MTF91", "Caramida fraht", 0.5D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim obiect As Long = CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(0)))
                adaugaNou(frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte), obiect, "tsmiAdaugareNou_Devize_1", mesaje)
                Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=(SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & obiect & ")"))
                Dim bazaPret As Long = bazaDePretNoua(mesaje)
                Dim lista As frmLista_2012 = listaCuMaterial(salvatSiRedeschis(editor, coduri(1), mesaje), "Caramida fraht", mesaje)
                ' 3 lei/t/km typed in the freight page's price cell.
                Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Fraht")
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        membru(Of ToolStripButton)(lista, "rbtFraht").PerformClick()
                        dgv.CurrentCell = dgv.Rows(0).Cells("dgcol_Fraht_PretAuto")
                        dgv.Rows(0).Cells("dgcol_Fraht_PretAuto").Value = 3D
                        CType(dgv.Rows(0).DataBoundItem, DataRowView).EndEdit()
                    End Sub))
                mesaje.AddRange(prinTransfer(lista, "tsbtnSalvarePreturiInBP", bazaPret, "rbtFraht"))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                For Each f As Form In Application.OpenForms.OfType(Of frmAddArtNew).ToList()
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() f.Close()))
                Next
                Dim altul As frmDeviz = deschisInEditor(codDeviz, mesaje)
                lista = listaCuMaterial(altul, "Caramida fraht", mesaje)
                mesaje.AddRange(prinTransfer(lista, "tsbtnPreluarePretDinBazaPret", bazaPret, "rbtFraht"))
                mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() lista.Close()))
                salvatSiRedeschis(altul, codDeviz, mesaje)
                Dim fraht As String = Convert.ToString(_db.Valoare("SELECT MAX(PretAuto) FROM Resursa WHERE Simbol='MTF91' AND codDeviz=" & codDeviz), Globalization.CultureInfo.InvariantCulture)
                Assert.True(fraht = "3", fraht & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>"Articole de provenienta" on the beneficiary page: the usage window lists the estimate's line that uses the material.</summary>
    <Fact>
    Public Sub ListaResurse_ArticoleDeProvenientaPeBeneficiar_ArticolulCuMaterialul()
        adaugaMaterialInCatalog(900792, "MTB92", "Mortar beneficiar", 40D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim lista As frmLista_2012 = listaCuMaterial(editor, "Mortar beneficiar", mesaje)
                Dim utilizare As DataGridView = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        membru(Of ToolStripButton)(lista, "rbtBeneficiar").PerformClick()
                        Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Beneficiar")
                        dgv.CurrentCell = dgv.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                        dgv.Rows(0).Selected = True
                        membru(Of ToolStripMenuItem)(lista, "tsmi_Beneficiar_ArticoleDeProvenienta").PerformClick()
                        Dim f As Form = membru(Of Panel)(frm_Caracteristici_2012.getInstance(lista), "pnlMatBenef").Controls.OfType(Of frmMaterialBeneficiar_2012)().Single()
                        utilizare = membru(Of DataGridView)(RapoarteContracteTests.incarcata(f), "dgv_ArticoleProvenienta")
                    End Sub))
                Dim linii As String = String.Join(" / ", utilizare.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView)("Simbol").ToString & ":" & CType(r.DataBoundItem, DataRowView)("CantitateTotal").ToString))
                Assert.True(linii = "MTB92:10", linii & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>"AutoSize coloane" on the materials page: the name column as wide as the material's name.</summary>
    <Fact>
    Public Sub ListaResurse_AutoSizeColoane_ColoanaEsteCatContinutul()
        adaugaMaterialInCatalog(900731, "MTL31", "Caramida plina presata autosize", 0.5D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                Dim lista As frmLista_2012 = listaCuMaterial(editor, "Caramida plina presata autosize", mesaje)
                Dim denumire As DataGridViewCell = membru(Of DataGridView)(lista, "dgv_Material").Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) Convert.ToString(c.FormattedValue) = "Caramida plina presata autosize")
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() membru(Of ToolStripButton)(lista, "tsbtnConfigurareSP_AutosizeColoane").PerformClick()))
                Dim continut As Integer = TextRenderer.MeasureText(CStr(denumire.FormattedValue), denumire.InheritedStyle.Font).Width
                Assert.True(denumire.OwningColumn.Width >= continut, denumire.OwningColumn.Width & " < " & continut & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>The details window ("Caracteristici") open on a material, the machines page chosen: it shows the page's machine, with no message.</summary>
    <Fact>
    Public Sub ListaResurse_PaginaSchimbataCuCaracteristicileDeschise_FaraMesaj()
        adaugaMaterialInCatalog(900732, "MTL32", "Nisip caracteristici", 3D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                resursaNouaDinMeniu(editor, "tsmiNouResursaUtilaj", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenUti").Text = "Excavator caracteristici"
                        membru(Of TextBox)(f, "txtUMUti").Text = "ora"
                        membru(Of TextBox)(f, "txtPretUti").Text = "30"
                        membru(Of ComboBox)(f, "cboCateg").SelectedIndex = 0
                    End Sub)
                Dim grid As DataGridView = adaugaMaterial(editor, "Nisip caracteristici", mesaje, 2)
                For Each rand As DataGridViewRow In grid.Rows
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            grid.CurrentCell = rand.Cells("dgvCD_col_cntDB")
                            rand.Cells("dgvCD_col_cntDB").Value = 10D
                        End Sub))
                Next
                Dim lista As frmLista_2012 = listaResurse(editor, mesaje)
                Dim afisate As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        membru(Of ToolStripButton)(lista, "tsbtnCaracteristici").PerformClick()
                        asteapta(500)
                        membru(Of ToolStripButton)(lista, "rbtUtilaj").PerformClick()
                        asteapta(500)
                    End Sub)
                Dim titlu As String = membru(Of Label)(frm_Caracteristici_2012.getInstance(lista), "lblTitlu").Text
                Assert.True(titlu.Contains("Excavator caracteristici") AndAlso afisate.Count = 0, titlu & " | " & String.Join(" | ", afisate))
            End Sub)
    End Sub

    ''' <summary>
    ''' A project of the offers window whose estimate has 5 of a material at 0.5 lei and 2 of one at 40, saved;
    ''' its price base opened as the tree's "Baza de pret" opens it, the two price cells selected in its grid:
    ''' the sum the main window's status bar shows ("Suma", calculeazaSuma) is theirs. (The main window itself
    ''' closes at the licence verdict.)
    ''' </summary>
    <Fact>
    Public Sub BazaDePret_DouaPreturiSelectate_SumaLor()
        adaugaMaterialInCatalog(900741, "MTS01", "Caramida suma", 0.5D)
        adaugaMaterialInCatalog(900742, "MTS02", "Mortar suma", 40D)
        Dim mesaje As New List(Of String)
        cuDevizOfertaDeschis(mesaje,
            Sub(editor, coduri)
                adaugaMaterial(editor, "Caramida suma", mesaje)
                Dim grid As DataGridView = adaugaMaterial(editor, "Mortar suma", mesaje, 2)
                Dim proiect As Long = CLng(_db.Valoare("SELECT o.codParinte FROM Structura d JOIN Structura o ON o.codStructura=d.codParinte WHERE d.codStructura=" & coduri(0)))
                Dim lista As frmLista_2012 = Nothing
                Dim suma As String = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        For i As Integer = 0 To 1
                            grid.CurrentCell = grid.Rows(i).Cells("dgvCD_col_cntDB")
                            grid.Rows(i).Cells("dgvCD_col_cntDB").Value = If(i = 0, 5D, 2D)
                        Next
                        membru(Of ToolStripButton)(editor, "tsbtnSalvare").PerformClick()
                        lista = frmLista_2012.getInstanceInvestitie(proiect, False, True)
                        lista.Show()
                        RapoarteContracteTests.incarcata(lista, "TimerStart")
                        Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                        dgv.Focus()
                        dgv.ClearSelection()
                        For Each r As DataGridViewRow In dgv.Rows
                            r.Cells("dgcol_Material_Pret").Selected = True
                        Next
                        suma = lista.calculeazaSuma()
                    End Sub))
                Assert.True(Optim.getDecimalValue(suma) = 40.5D, suma & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>A price base made by the offers window's tree ("Baze De Pret" > "Adaugare nou > Baza de pret"): its structure's code.</summary>
    Private Function bazaDePretNoua(ByVal mesaje As List(Of String)) As Long
        Dim baze As Long = CLng(_db.Valoare("SELECT MIN(codStructura) FROM Structura WHERE Nivel=" & enum_NivelStructuri.ColectieBP))
        adaugaNou(frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte), baze, "tsmiAdaugareNou_BazaDePret_1", mesaje)
        Return CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & baze & " AND Nivel=" & enum_NivelStructuri.BazaDePret))
    End Function

    ''' <summary>The material added to the estimate by the editor's chooser, 10 of it typed, and the editor's resource list.</summary>
    Private Shared Function listaCuMaterial(ByVal editor As frmDeviz, ByVal denumire As String, ByVal mesaje As List(Of String)) As frmLista_2012
        Dim grid As DataGridView = adaugaMaterial(editor, denumire, mesaje)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                grid.Rows(0).Cells("dgvCD_col_cntDB").Value = 10D
            End Sub))
        Return listaResurse(editor, mesaje)
    End Function

    ''' <summary>
    ''' The list's transfer command (its button) run; in the dialog it opens, the price base's node
    ''' clicked (to save into it) or ticked (to take from it) and OK pressed, the transfer waited for
    ''' as the dialog closes at its end. The messages shown.
    ''' </summary>
    Private Shared Function prinTransfer(ByVal lista As frmLista_2012, ByVal buton As String, ByVal bazaPret As Long, Optional ByVal pagina As String = "rbtMateriale") As List(Of String)
        Dim ales As Boolean = False
        Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
        raspunsuri(GetType(frmPreluareSalvarePreturiBP_2012)) =
            Sub(dialog)
                If ales Then Return
                ales = True
                Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = membru(Of GarneTo.DataSourceComponents.dataSourceTreeView)(dialog, "trvInvestitii")
                Dim nod As TreeNode = arbore.getNod(bazaPret)
                If nod IsNot Nothing AndAlso arbore.CheckBoxes Then
                    nod.Checked = True
                ElseIf nod IsNot Nothing Then
                    GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(arbore, {New TreeNodeMouseClickEventArgs(nod, MouseButtons.Left, 1, 0, 0)})
                End If
                ' A dialog with no such node or no OK is left by its Cancel.
                Dim ok As Button = membru(Of Button)(dialog, "btnOK")
                membru(Of Button)(dialog, If(nod IsNot Nothing AndAlso ok.Visible AndAlso ok.Enabled, "btnOK", "btnCancel")).PerformClick()
            End Sub
        Return FereastraPrincipalaTests.cuDialoguri(
            Sub()
                membru(Of ToolStripButton)(lista, pagina).PerformClick()
                membru(Of ToolStripButton)(lista, buton).PerformClick()
            End Sub, raspunsuri)
    End Function

    ''' <summary>
    ''' An estimate of the offers window, made by its tree's add commands (project, object, estimate)
    ''' behind the licence, opened in the editor; the job runs with the editor and the codes of the
    ''' estimate's structure and of the estimate.
    ''' </summary>
    Private Sub cuDevizOfertaDeschis(ByVal mesaje As List(Of String), ByVal job As Action(Of frmDeviz, Long()))
        cuDevizDeschis(mesaje,
            Sub(editorAM, arbAM, coduriAM)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() editorAM.Close()))
                Dim arb As frmInvestitii_2011 = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        arb = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                        arb.Show()
                    End Sub))
                Try
                    Dim nod As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)))
                    For Each n As KeyValuePair(Of String, enum_NivelStructuri) In {New KeyValuePair(Of String, enum_NivelStructuri)("tsmiAdaugareNou_Proiect_1", enum_NivelStructuri.Investitie), New KeyValuePair(Of String, enum_NivelStructuri)("tsmiAdaugareNou_Obiecte_1", enum_NivelStructuri.Obiect), New KeyValuePair(Of String, enum_NivelStructuri)("tsmiAdaugareNou_Devize_1", enum_NivelStructuri.Deviz)}
                        adaugaNou(arb, nod, n.Key, mesaje)
                        nod = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & nod & " AND Nivel=" & n.Value))
                    Next
                    Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & nod))
                    job(deschisInEditor(codDeviz, mesaje), {nod, codDeviz})
                Finally
                    For Each f As Form In Application.OpenForms.OfType(Of frmLista_2012).ToList()
                        mesaje.AddRange(FereastraPrincipalaTests.cuDa(Sub() f.Dispose()))
                    Next
                    arb.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>The editor's resource-list button clicked: the list, once its start has filled it.</summary>
    Private Shared Function listaResurse(ByVal editor As frmDeviz, ByVal mesaje As List(Of String)) As frmLista_2012
        Dim lista As frmLista_2012 = Nothing
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                membru(Of ToolStripButton)(editor, "tsbtnListaResurse").PerformClick()
                lista = RapoarteContracteTests.incarcata(Application.OpenForms.OfType(Of frmLista_2012)().Single(), "TimerStart")
            End Sub))
        Return lista
    End Function

    ''' <summary>
    ''' The list's command run; in the chooser it opens, the material (or the kind given) searched for
    ''' by its name and double-clicked, and a chooser shown again (or left open) left by its Cancel.
    ''' The chooser's title and the kinds it offered.
    ''' </summary>
    Private Shared Function prinAlegere(ByVal mesaje As List(Of String), ByVal denumire As String, ByVal comanda As Action, Optional ByVal tip As String = "rdbMaterial") As String
        Dim titlu As String = Nothing
        Dim ales As Boolean = False
        Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
        raspunsuri(GetType(frmAddArtNew)) =
            Sub(alege)
                ' The timer's turns while the pick runs leave it alone; a chooser shown after it is left.
                If ales Then CType(membru(alege, "btnCancel"), Button).PerformClick()
                If titlu IsNot Nothing Then Return
                titlu = alege.Text & ":" & String.Join(",", {"rdbArticol", "rdbNC", "rdbMaterial", "rdbManopera", "rdbUtilaj", "rdbTransport", "rdbListeResurse"}.Where(Function(n) CType(membru(alege, n), CheckBox).Enabled))
                alege.BeginInvoke(New MethodInvoker(
                    Sub()
                        aleasaSauRenuntata(alege, denumire, tip)
                        ales = True
                    End Sub))
            End Sub
        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(comanda, raspunsuri))
        Return titlu
    End Function

End Class
