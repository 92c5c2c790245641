Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The price base's "Caracteristici" window (frm_Caracteristici_2012) of a project's material, as
''' the price list opens it on a database at 493: the offers of its suppliers and its aliases.
''' </summary>
Public Class CaracteristiciResursaTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>A project whose estimate uses the material "Ciment Portland" (CIM1 or the code given, kg) of the catalogue.</summary>
    Private Sub proiectCuCiment(ByVal codStructura As Long, ByVal codMaterial As Long, Optional ByVal simbol As String = "CIM1")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & codStructura & ", 0, 100, 1, 'Hala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & codStructura + 1 & ", " & codStructura & ", 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (" & codStructura + 2 & ", " & codStructura + 1 & ", 'Deviz A', 5)")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (" & codStructura + 2 & ", 1, 1, '" & simbol & "', 'Ciment Portland', 'kg', 1, 'lei')")
        _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (" & codStructura + 2 & ", 1, 1, 1, 1, 2, 2)")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM) VALUES (" & codMaterial & ", '" & simbol & "', 'Ciment Portland', 'kg')")
    End Sub

    ''' <summary>The project's second estimate "Deviz B": structure codStructura + 3, estimate codStructura + 4.</summary>
    Private Sub devizB(ByVal codStructura As Long)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & codStructura + 3 & ", " & codStructura & ", 1001, 2, 'Deviz B', 'D2', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (" & codStructura + 4 & ", " & codStructura + 3 & ", 'Deviz B', 5)")
    End Sub

    ''' <summary>
    ''' The user logged in, the main window made and the project's price base shown with its
    ''' materials page filled; the steps get the base, then the main window is disposed.
    ''' </summary>
    Private Shared Sub inBazaDePret(ByVal codStructura As Long, ByVal pasi As Action(Of frmLista_2012))
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Dim principala As frmWinDoc = Nothing
                Try
                    FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc())
                    Dim lista As frmLista_2012 = frmLista_2012.getInstanceInvestitie(codStructura, False, False)
                    lista.Show()
                    RapoarteContracteTests.incarcata(lista, "TimerStart")
                    pasi(lista)
                Finally
                    If principala IsNot Nothing Then principala.Dispose()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SeteazaPretLaResursa_DinDouaOferte_IaPretulFiecareiaImpartitLaRaportulUM()
        proiectCuCiment(9810, 98100)
        ' Two suppliers' offers: one in kg, one by the 40 kg bag, which the catalogue links to the material.
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire, Localitate) VALUES (98101, 'F', 'Depozit Vrac SRL', 'Cluj')")
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire, Localitate) VALUES (98102, 'F', 'Depozit Saci SRL', 'Cluj')")
        _db.Executa("INSERT INTO MaterialOferta (codEx, codMaterialOferta, codPartener, Denumire, UM) VALUES ('CV', 98111, 98101, 'Ciment Portland vrac', 'kg')")
        _db.Executa("INSERT INTO MaterialOferta (codEx, codMaterialOferta, codPartener, Denumire, UM) VALUES ('CS', 98112, 98102, 'Ciment Portland sac', 'sac')")
        _db.Executa("INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta) VALUES (98111, 98121, '2026-01-10', '2099-12-31', 'lei', 0.6, 0)")
        _db.Executa("INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta) VALUES (98112, 98122, '2026-02-10', '2099-12-31', 'lei', 30, 0)")
        _db.Executa("INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) VALUES (98100, 98112, 40)")

        Dim preturi As New List(Of Decimal)
        Dim furnizori As New List(Of String)
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9810,
            Sub(lista)
                mesaje = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        Dim dgv As DataGridView = CType(lista.Controls.Find("dgv_Material", True)(0), DataGridView)
                        Assert.Equal(1, dgv.Rows.Count)
                        Dim material As DataRow = CType(dgv.Rows(0).DataBoundItem, DataRowView).Row
                        ' The material's "Pret manual > Oferta": the Furnizori page of its characteristics.
                        lista.GetType.GetMethod("tsmi_Pret_Manual_Oferta_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, New Object() {Nothing, EventArgs.Empty})
                        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(lista)
                        asteapta(500)
                        Dim oferte As DataGridView = membru(Of DataGridView)(f, "dgv_Pret_Furnizor")
                        For Each denumire As String In {"Ciment Portland vrac", "Ciment Portland sac"}
                            Dim rand As DataGridViewRow = oferte.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Denumire")) = denumire)
                            oferte.CurrentCell = rand.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                            f.GetType.GetMethod("tsmiSeteazaPretLaResursa_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
                            preturi.Add(CDec(material("Pret")))
                            furnizori.Add(CStr(material("DenumirePartener")))
                        Next
                    End Sub)
                ' Closed, the base asks to be saved: Yes.
                Assert.Equal(New String() {"Baza de pret nu este salvata. Salvati?"}, cuDa(Sub() lista.Close()).ToArray)
            End Sub)
        Assert.Empty(mesaje)
        ' 30 lei for the 40 kg bag is 0.75 lei per kg.
        Assert.Equal(New Decimal() {0.6D, 0.75D}, preturi.ToArray)
        Assert.Equal(New String() {"Depozit Vrac SRL", "Depozit Saci SRL"}, furnizori.ToArray)
        Assert.Equal(0.75D, CDec(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = 9812")))
    End Sub

    <Fact>
    Public Sub AliasAdaugat_PePaginaAlias_EListatDinNou()
        proiectCuCiment(9830, 98300)
        Dim aliasuri As List(Of String) = Nothing
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9830,
            Sub(lista)
                ' The alias dialog gets the name the user types and OK.
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(ImputDenumire), Sub(d)
                                                 membru(Of TextBox)(d, "txtInput").Text = "Ciment gri"
                                                 membru(Of Button)(d, "btnOK").PerformClick()
                                             End Sub}}
                mesaje = FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        ' The material's "Alias > Consultare", then "Adauga" on the alias page.
                        lista.GetType.GetMethod("tsmiAliasMaterial_Consultare_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, New Object() {Nothing, EventArgs.Empty})
                        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(lista)
                        asteapta(500)
                        f.GetType.GetMethod("tsmi_Alias_Adauga_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
                        asteapta(500)
                        Dim grila As DataGridView = membru(Of DataGridView)(f, "dgv_Alias")
                        aliasuri = grila.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("dgcolAlias").Value)).ToList()
                    End Sub, raspunsuri)
                cuDa(Sub() lista.Close())
            End Sub)
        Assert.Empty(mesaje)
        Assert.Equal(New String() {"Ciment gri"}, aliasuri.ToArray)
        Assert.Equal("Ciment gri", CStr(_db.Valoare("SELECT Alias FROM AliasMateriale WHERE codMaterial = 98300")))
    End Sub

    ''' <summary>A resource of an estimate of the project, with its quantity.</summary>
    Private Sub resursaInDeviz(ByVal codDeviz As Long, ByVal codResursa As Long, ByVal tip As Integer, ByVal simbol As String, ByVal denumire As String, ByVal um As String, ByVal pret As Decimal, ByVal cantitate As Decimal)
        Dim c As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (" & codDeviz & ", " & codResursa & ", " & tip & ", '" & simbol & "', '" & denumire & "', '" & um & "', " & pret.ToString(c) & ", 'lei')")
        _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (" & codDeviz & ", 1, " & codResursa & ", " & codResursa & ", 1, " & cantitate.ToString(c) & ", " & cantitate.ToString(c) & ")")
    End Sub

    ''' <summary>The list's page shown by its button, its first row made current, then the command's handler run.</summary>
    Friend Shared Sub comandaPePagina(ByVal lista As frmLista_2012, ByVal pagina As String, ByVal grila As String, ByVal comanda As String)
        membru(Of ToolStripButton)(lista, pagina).PerformClick()
        Dim dgv As DataGridView = membru(Of DataGridView)(lista, grila)
        dgv.CurrentCell = dgv.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        dgv.Rows(0).Selected = True
        lista.GetType.GetMethod(comanda, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>The details window's boxes typed in, then its Apply.</summary>
    Friend Shared Sub tasteazaSiAplica(ByVal f As Form, ByVal valori As String(,))
        For i As Integer = 0 To valori.GetLength(0) - 1
            Dim caseta As GarneTo.Utilitare.NumericTextBox = membru(Of GarneTo.Utilitare.NumericTextBox)(f, valori(i, 0))
            caseta.Focus()
            caseta.Text = valori(i, 1)
        Next
        f.GetType.GetMethod("btnApply_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The machine's "Pret calculat" and the transport's "Calculat": the details window's calculated
    ''' page filled from the row, the costs typed there and Apply; the price stored is the calculation's.
    ''' </summary>
    <Fact>
    Public Sub PretCalculat_UtilajSiTransport_PretulCalculatEStocat()
        proiectCuCiment(9850, 98500, "CIM5")
        resursaInDeviz(9852, 2, 3, "UT1", "Excavator calculat", "ora", 100D, 10D)
        resursaInDeviz(9852, 3, 4, "TR1", "Camion calculat", "t", 10D, 25D)
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9850,
            Sub(lista)
                mesaje = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        ' 10 l/h x 5 lei/l + 20 lei/h labour + 5 lei/h other costs.
                        comandaPePagina(lista, "rbtUtilaj", "dgv_Utilaj", "tsmiPretulMeuCalculatUtilaj_Click")
                        asteapta(500)
                        tasteazaSiAplica(frm_Caracteristici_2012.getInstance(lista), {{"txtConsumCarburant", "10"}, {"txtPretCarburant", "5"}, {"txtPretManopera", "20"}, {"txtAlteCheltuieli", "5"}})
                        ' The window closed before the page changes; 25 t in trucks of 10 t: 3 trips of 2 h x 50 lei/h + 30 km x 3 lei/km, over the 25 t.
                        frm_Caracteristici_2012.getInstance(lista).Close()
                        comandaPePagina(lista, "rbtTransport", "dgv_Transport", "tsmi_Transport_Pret_Meu_Calculat_Click")
                        asteapta(500)
                        tasteazaSiAplica(frm_Caracteristici_2012.getInstance(lista), {{"txtCapacitateAuto", "10"}, {"txtOreFunctionare", "2"}, {"txtPretManoperaTRA", "50"}, {"txtKmParcursi", "30"}, {"txtCheltuieliTransport", "3"}})
                    End Sub)
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Dim preturi As String = Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = 9852 AND Simbol = 'UT1'"), Globalization.CultureInfo.InvariantCulture) & "/" & Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = 9852 AND Simbol = 'TR1'"), Globalization.CultureInfo.InvariantCulture)
        Assert.True(preturi = "75/22.8", preturi & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' The freight page's "Reinitializare greutate unitara": the material's unit weight taken again
    ''' from the catalogue (set there after the material went into the estimate) and stored.
    ''' </summary>
    <Fact>
    Public Sub ReinitializareGreutateUnitara_PeFraht_GreutateaCatalogului()
        proiectCuCiment(9860, 98600, "CIM6")
        _db.Executa("UPDATE MaterialTehnologic SET Greutate = 2.5 WHERE codMaterial = 98600")
        ' The freight page lists a material by its link's quantity with allowance.
        _db.Executa("UPDATE Link_GrupResursa_Resursa SET CantitateCuSpor = 2 WHERE codDeviz = 9862")
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9860,
            Sub(lista)
                mesaje = FereastraPrincipalaTests.mesajeInTimp(Sub() comandaPePagina(lista, "rbtFraht", "dgv_Fraht", "tsmi_Fraht_ReinitializareGreutate_Click"))
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Dim greutate As String = Convert.ToString(_db.Valoare("SELECT Greutate FROM Resursa WHERE codDeviz = 9862"), Globalization.CultureInfo.InvariantCulture)
        Assert.True(greutate = "2.5", greutate & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" on an offer's list, its dialog's choices as they open (all resources, the
    ''' weighted mean): the material at 1 lei in one estimate and at 2 lei in the other, 2 kg each, gets 1.5.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_OfertaCuDouaDevize_UnSingurPret()
        proiectCuCiment(9870, 98700, "CIM7")
        devizB(9870)
        resursaInDeviz(9874, 1, 1, "CIM7", "Ciment Portland", "kg", 2D, 2D)
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9870,
            Sub(lista)
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmTipUniformizarePreturi_2012), Sub(d) membru(Of Button)(d, "OK_Button").PerformClick()}}
                mesaje = FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        membru(Of ToolStripButton)(lista, "tsbUniformizarePreturi").PerformClick()
                        panaLaSfarsit(Function() Not membru(Of System.ComponentModel.BackgroundWorker)(lista, "bgwUniformizare").IsBusy)
                        asteapta(500)
                    End Sub, raspunsuri)
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Dim preturi As String = String.Join(",", {9872L, 9874L}.Select(Function(d) Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = " & d), Globalization.CultureInfo.InvariantCulture)))
        Assert.True(preturi = "1.5,1.5", preturi & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' In the offer's price base, the page given shown, "Uniformizare preturi" on all resources with "Pret maxim"
    ''' (or the price an option names) and the dialog's options given (comma separated) until its worker ends, the list closed; the worker's
    ''' error returned, the messages shown added to mesaje.
    ''' </summary>
    Private Function uniformizarePretMaxim(ByVal codStructura As Long, ByVal pagina As String, ByVal optiuni As String, ByVal mesaje As List(Of String)) As Exception
        Dim eroare As Exception = Nothing
        inBazaDePret(codStructura,
            Sub(lista)
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmTipUniformizarePreturi_2012), Sub(d)
                                                                 For Each optiune As String In ("rbt_PretDorit_Maxim,rbt_Aplica_ToateResursele," & optiuni).Split(","c).Where(Function(o) o <> "")
                                                                     membru(Of Object)(d, optiune).Checked = True
                                                                 Next
                                                                 membru(Of Button)(d, "OK_Button").PerformClick()
                                                             End Sub}}
                Dim bgw As System.ComponentModel.BackgroundWorker = membru(Of System.ComponentModel.BackgroundWorker)(lista, "bgwUniformizare")
                AddHandler bgw.RunWorkerCompleted, Sub(s, e) eroare = e.Error
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        membru(Of ToolStripButton)(lista, pagina).PerformClick()
                        membru(Of ToolStripButton)(lista, "tsbUniformizarePreturi").PerformClick()
                        panaLaSfarsit(Function() Not bgw.IsBusy)
                        asteapta(500)
                    End Sub, raspunsuri))
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Return eroare
    End Function

    ''' <summary>
    ''' Per estimate given, the columns given of its resource 2 (R, with its link LGRR), "-" for an empty value.
    ''' </summary>
    Private Function valoriResursa2(ByVal devize As Long(), ByVal ParamArray coloane As String()) As String
        Dim valoare As Func(Of Long, String, String) = Function(d, col) Convert.ToString(_db.Valoare("SELECT " & col & " FROM Resursa R INNER JOIN Link_GrupResursa_Resursa LGRR ON LGRR.codDeviz = R.codDeviz AND LGRR.codResursa = R.codResursa WHERE R.codDeviz = " & d & " AND R.codResursa = 2"), Globalization.CultureInfo.InvariantCulture)
        Return String.Join("|", devize.Select(Function(d) String.Join(" ", coloane.Select(Function(col) If(valoare(d, col) = "", "-", valoare(d, col))))))
    End Function

    ''' <summary>
    ''' "Uniformizare preturi" on all resources with "Pret maxim" and the options given, the page shown
    ''' first: a resource (1 material, 3 machine) at the price given (0.5 lei, or 1/3 lei, more digits than
    ''' the list's decimal) in one estimate and at 40 lei with a markup of 10 % (its link's index) and a
    ''' calculation text in the other. Per estimate: price, markup, text; with the markup kept, each row
    ''' stores its own (the low row's moved to 40 lei, the 40 lei row's kept).
    ''' </summary>
    <Theory>
    <InlineData(9880L, 1, "IndexMaterial", "rbtMateriale", "rbt_Uniformizare_PastrarePretSetareSporPret", "0.5", "0.5 7900 -|40 10 4 x 10")>
    <InlineData(9920L, 1, "IndexMaterial", "rbtMateriale", "rbt_Uniformizare_PastrarePretSetareSporPret", "0.3333333333333333", "0.33333333333333* 11900 -|40 10 4 x 10")>
    <InlineData(9890L, 1, "IndexMaterial", "rbtMateriale", "chkSetarePretCuSpor,chkResetareSporPret", "0.5", "44 0 -|44 0 4 x 10")>
    <InlineData(9900L, 3, "IndexUtilaj", "rbtUtilaj", "", "0.5", "40 - 4 x 10|40 10 4 x 10")>
    Public Sub UniformizarePreturi_PretMaxim_DouaPreturi(ByVal codStructura As Long, ByVal tip As Integer, ByVal index As String, ByVal pagina As String, ByVal optiuni As String, ByVal pret As String, ByVal asteptat As String)
        proiectCuCiment(codStructura, codStructura * 10, "C" & codStructura)
        devizB(codStructura)
        resursaInDeviz(codStructura + 2, 2, tip, "R" & codStructura, "Resursa uniformizata", "buc", Decimal.Parse(pret, Globalization.CultureInfo.InvariantCulture), 2D)
        resursaInDeviz(codStructura + 4, 2, tip, "R" & codStructura, "Resursa uniformizata", "buc", 40D, 2D)
        _db.Executa("UPDATE Link_GrupResursa_Resursa SET " & index & " = 10 WHERE codDeviz = " & codStructura + 4 & " AND codResursa = 2")
        _db.Executa("UPDATE Resursa SET StringCalcul = '4 x 10' WHERE codDeviz = " & codStructura + 4 & " AND codResursa = 2")
        Dim mesaje As New List(Of String)
        Dim eroare As Exception = uniformizarePretMaxim(codStructura, pagina, optiuni, mesaje)
        Dim valori As String = valoriResursa2({codStructura + 2, codStructura + 4}, "R.pret", "LGRR." & index, "R.StringCalcul")
        Assert.True(eroare Is Nothing AndAlso valori Like asteptat, valori & " | " & If(eroare Is Nothing, "", eroare.ToString) & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' The details window open on the material's "Preturi de referinta", then the machines page shown (its first
    ''' fill): the window shows the machine's reference price from the catalogue, with no message.
    ''' </summary>
    <Fact>
    Public Sub PreturiReferinta_PaginaSchimbata_PreturileDeReferintaAlePaginii()
        proiectCuCiment(9930, 99300, "CIM8")
        resursaInDeviz(9932, 2, 3, "UT8", "Excavator referinta", "ora", 100D, 10D)
        EditorDevizTests.adaugaUtilajInCatalog(99301, "UT8", "Excavator referinta", 50D)
        Dim preturi As String = Nothing
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9930,
            Sub(lista)
                mesaje = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        comandaPePagina(lista, "rbtMateriale", "dgv_Material", "tsmi_Pret_Manual_Referinta_Click")
                        asteapta(500)
                        membru(Of ToolStripButton)(lista, "rbtUtilaj").PerformClick()
                        asteapta(500)
                        Dim referinta As DataTable = CType(membru(Of DataGridView)(frm_Caracteristici_2012.getInstance(lista), "dgv_Pret_Referinta").DataSource, DataTable)
                        preturi = String.Join(",", referinta.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r("Pret"), Globalization.CultureInfo.InvariantCulture)))
                    End Sub)
                cuDa(Sub() lista.Close())
            End Sub)
        Assert.True(preturi = "50" AndAlso mesaje.Count = 0, preturi & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' The machine's "Preturi de referinta" open and its grid's column header double-clicked: the machine keeps
    ''' its price (only a row double-clicked gives the reference price).
    ''' </summary>
    <Fact>
    Public Sub PreturiReferinta_DubluClicPeAntet_PretulRamane()
        proiectCuCiment(9980, 99800, "CIM10")
        resursaInDeviz(9982, 2, 3, "UT10", "Excavator antet", "ora", 100D, 10D)
        EditorDevizTests.adaugaUtilajInCatalog(99801, "UT10", "Excavator antet", 50D)
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9980,
            Sub(lista)
                mesaje = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        comandaPePagina(lista, "rbtUtilaj", "dgv_Utilaj", "tsmi_Pret_Manual_Referinta_Click")
                        asteapta(500)
                        ' What the grid raises for a header double-click (row index -1).
                        Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(lista)
                        f.GetType.GetMethod("dgv_Pret_Referinta_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Nothing, New DataGridViewCellEventArgs(0, -1)})
                    End Sub)
                cuDa(Sub() lista.Close())
            End Sub)
        Dim pret As String = Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = 9982 AND Simbol = 'UT10'"), Globalization.CultureInfo.InvariantCulture)
        Assert.True(pret = "100" AndAlso mesaje.Count = 0, pret & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" on a selection: the material's two rows (1 and 2 lei, one in each estimate) selected
    ''' and "Selectie" chosen in the dialog (whose "page shown" choice names the materials page) get 1.5; the
    ''' other material (3 and 5 lei) keeps its prices.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_Selectie_DoarResursaAleasa()
        proiectCuCiment(9940, 99400, "CIM9")
        devizB(9940)
        resursaInDeviz(9944, 1, 1, "CIM9", "Ciment Portland", "kg", 2D, 2D)
        resursaInDeviz(9942, 2, 1, "NIS9", "Nisip uniformizare", "kg", 3D, 2D)
        resursaInDeviz(9944, 2, 1, "NIS9", "Nisip uniformizare", "kg", 5D, 2D)
        Dim mesaje As List(Of String) = Nothing
        Dim paginaAfisata As String = Nothing
        inBazaDePret(9940,
            Sub(lista)
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmTipUniformizarePreturi_2012), Sub(d)
                                                                  paginaAfisata = membru(Of RadioButton)(d, "rbt_Aplica_TabSelectat").Text
                                                                  membru(Of RadioButton)(d, "rbt_Aplica_Selectie").Checked = True
                                                                  membru(Of Button)(d, "OK_Button").PerformClick()
                                                              End Sub}}
                mesaje = FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                        dgv.ClearSelection()
                        For Each r As DataGridViewRow In dgv.Rows
                            r.Selected = CStr(CType(r.DataBoundItem, DataRowView)("Simbol")) = "CIM9"
                        Next
                        membru(Of ToolStripButton)(lista, "tsbUniformizarePreturi").PerformClick()
                        panaLaSfarsit(Function() Not membru(Of System.ComponentModel.BackgroundWorker)(lista, "bgwUniformizare").IsBusy)
                        asteapta(500)
                    End Sub, raspunsuri)
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Dim preturi As String = String.Join(",", {"CIM9", "NIS9"}.SelectMany(Function(s) {9942L, 9944L}.Select(Function(d) Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = " & d & " AND Simbol = '" & s & "'"), Globalization.CultureInfo.InvariantCulture))))
        Assert.True(preturi = "1.5,1.5,3,5", preturi & " | " & String.Join(" | ", mesaje))
        ' The dialog names the page shown by the page's own name.
        Assert.Equal("Material", paginaAfisata)
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" run twice: first on all resources as the dialog opens, then on a selection of the
    ''' material's two rows (1 and 2 lei) by "Simbol, UM": the machine of the same symbol named "A ..." at 10 lei in
    ''' one estimate and "B ..." at 30 lei in the other, kept apart by the first run, keeps its prices in the second.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_SelectieDupaToateResursele_DoarResursaAleasa()
        proiectCuCiment(8170, 81700, "C8170")
        devizB(8170)
        resursaInDeviz(8174, 1, 1, "C8170", "Ciment Portland", "kg", 2D, 2D)
        resursaInDeviz(8172, 2, 3, "UT8170", "A excavator", "ora", 10D, 2D)
        resursaInDeviz(8174, 2, 3, "UT8170", "B excavator", "ora", 30D, 2D)
        Dim mesaje As New List(Of String)
        inBazaDePret(8170,
            Sub(lista)
                Dim selectie As Boolean = False
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmTipUniformizarePreturi_2012), Sub(d)
                                                                  membru(Of RadioButton)(d, If(selectie, "rbt_Aplica_Selectie", "rbt_Aplica_ToateResursele")).Checked = True
                                                                  membru(Of RadioButton)(d, If(selectie, "rbt_Identificare_SimbUm", "rbt_Identificare_SimbDenUm")).Checked = True
                                                                  membru(Of Button)(d, "OK_Button").PerformClick()
                                                              End Sub}}
                For Each selectie In {False, True}
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                        Sub()
                            Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                            dgv.ClearSelection()
                            For Each r As DataGridViewRow In dgv.Rows
                                r.Selected = True
                            Next
                            membru(Of ToolStripButton)(lista, "tsbUniformizarePreturi").PerformClick()
                            panaLaSfarsit(Function() Not membru(Of System.ComponentModel.BackgroundWorker)(lista, "bgwUniformizare").IsBusy)
                            asteapta(500)
                        End Sub, raspunsuri))
                Next
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Dim preturi As String = String.Join(",", {"C8170", "UT8170"}.SelectMany(Function(s) {8172L, 8174L}.Select(Function(d) Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = " & d & " AND Simbol = '" & s & "'"), Globalization.CultureInfo.InvariantCulture))))
        Assert.True(preturi = "1.5,1.5,10,30", preturi & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" by "Simbol, UM" with "Pret maxim" and "Pastrare pret cu setare spor pret", the machines
    ''' page shown first: a machine named "A ..." with no price (as the catalogue gives one without a reference price)
    ''' and named "B ..." at 40 lei with a markup of 10 %. The pass ends without error; the row with no price keeps
    ''' its markup and takes the name of the 40 lei row. Per estimate: price, markup, name.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_PastrareSporPret_RandFaraPretIntai_FaraEroare()
        proiectCuCiment(8150, 81500, "C8150")
        devizB(8150)
        resursaInDeviz(8152, 2, 3, "UT8150", "A excavator fara pret", "ora", 0D, 2D)
        _db.Executa("UPDATE Resursa SET pret = NULL, SursaPret = 'Fara Pret' WHERE codDeviz = 8152 AND codResursa = 2")
        resursaInDeviz(8154, 2, 3, "UT8150", "B excavator", "ora", 40D, 2D)
        _db.Executa("UPDATE Link_GrupResursa_Resursa SET IndexUtilaj = 10 WHERE codDeviz = 8154 AND codResursa = 2")
        Dim mesaje As New List(Of String)
        Dim eroare As Exception = uniformizarePretMaxim(8150, "rbtUtilaj", "rbt_Identificare_SimbUm,rbt_Uniformizare_PastrarePretSetareSporPret", mesaje)
        Dim valori As String = valoriResursa2({8152L, 8154L}, "R.pret", "LGRR.IndexUtilaj", "R.DenumireAlternativa")
        Assert.True(eroare Is Nothing AndAlso valori = "- - B excavator|40 10 B excavator", valori & " | " & If(eroare Is Nothing, "", eroare.ToString) & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" with "Pret maxim" on a material whose symbol holds an apostrophe (D'16, at 0.5 lei
    ''' in one estimate and 40 lei in the other): the pass ends without error and both rows store 40 lei.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_SimbolCuApostrof_PretMaxim()
        proiectCuCiment(8160, 81600, "C8160")
        devizB(8160)
        resursaInDeviz(8162, 2, 1, "D''16", "Otel beton", "kg", 0.5D, 2D)
        resursaInDeviz(8164, 2, 1, "D''16", "Otel beton", "kg", 40D, 2D)
        Dim mesaje As New List(Of String)
        Dim eroare As Exception = uniformizarePretMaxim(8160, "rbtMateriale", "", mesaje)
        Dim valori As String = valoriResursa2({8162L, 8164L}, "R.pret")
        Assert.True(eroare Is Nothing AndAlso valori = "40|40", valori & " | " & If(eroare Is Nothing, "", eroare.ToString) & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' The freight page's "Pret calculat auto": the costs typed in the details window and Apply; the freight's
    ''' price stored is the calculation's (10 l/h x 5 lei/l + 20 lei/h labour + 5 lei/h other costs).
    ''' </summary>
    <Fact>
    Public Sub PretCalculatAuto_PeFraht_PretulCalculatEStocat()
        proiectCuCiment(9910, 99100, "CIM1")
        ' The freight page lists a material by its link's quantity with allowance.
        _db.Executa("UPDATE Link_GrupResursa_Resursa SET CantitateCuSpor = 2 WHERE codDeviz = 9912")
        Dim mesaje As List(Of String) = Nothing
        inBazaDePret(9910,
            Sub(lista)
                mesaje = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        comandaPePagina(lista, "rbtFraht", "dgv_Fraht", "tsmi_Fraht_Pret_Calculat_Click")
                        asteapta(500)
                        tasteazaSiAplica(frm_Caracteristici_2012.getInstance(lista), {{"txtConsumCarburant", "10"}, {"txtPretCarburant", "5"}, {"txtPretManopera", "20"}, {"txtAlteCheltuieli", "5"}})
                    End Sub)
                mesaje.AddRange(cuDa(Sub() lista.Close()))
            End Sub)
        Dim pret As String = Convert.ToString(_db.Valoare("SELECT PretAuto FROM Resursa WHERE codDeviz = 9912"), Globalization.CultureInfo.InvariantCulture)
        Assert.True(pret = "75", pret & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" on the freight page, "Pret maxim" and "Pastrare pret cu setare spor pret": the first
    ''' material's freight has no price in the first estimate and 3 in the other; the second material's freight at 2
    ''' and 4 has its 2 row's markup set to 100 % (2 x 2 = 4) and its 4 row's to 0 %, with no error.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_FrahtFaraPretPrimul_TreceLaResursaUrmatoare()
        proiectCuCiment(11830, 118300, "CF118")
        devizB(11830)
        resursaInDeviz(11834, 1, 1, "CF118", "Ciment Portland", "kg", 1D, 2D)
        resursaInDeviz(11832, 2, 1, "NF118", "Nisip fraht", "kg", 1D, 2D)
        resursaInDeviz(11834, 2, 1, "NF118", "Nisip fraht", "kg", 1D, 2D)
        ' The freight page lists a material by its link's quantity with allowance.
        _db.Executa("UPDATE Link_GrupResursa_Resursa SET CantitateCuSpor = 2 WHERE codDeviz IN (11832, 11834)")
        _db.Executa("UPDATE Resursa SET PretAuto = 3, MonedaPretAuto = 'lei' WHERE codDeviz = 11834 AND codResursa = 1")
        _db.Executa("UPDATE Resursa SET PretAuto = codDeviz - 11830, MonedaPretAuto = 'lei' WHERE codResursa = 2")
        Dim mesaje As New List(Of String)
        Dim eroare As Exception = uniformizarePretMaxim(11830, "rbtFraht", "rbt_Uniformizare_PastrarePretSetareSporPret", mesaje)
        Dim spor As String = String.Join(",", {11832L, 11834L}.Select(Function(d) Convert.ToString(_db.Valoare("SELECT IndexTransport FROM Link_GrupResursa_Resursa WHERE codDeviz = " & d & " AND codResursa = 2"), Globalization.CultureInfo.InvariantCulture)))
        Assert.True(eroare Is Nothing AndAlso spor = "100,0", spor & " | " & If(eroare Is Nothing, "", eroare.ToString) & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Uniformizare preturi" on the freight page with "Pret mediu ponderat": a material's freight at 2 lei (2,000 kg)
    ''' in one estimate and 3 lei (3,000 kg) in the other, 10 km each (2 x 2 x 10 + 3 x 3 x 10 = 130): both rows take
    ''' 130 / 50 t km = 2.6 and the freight's value stays 52 + 78 = 130. Per estimate: freight price, value.
    ''' </summary>
    <Fact>
    Public Sub UniformizarePreturi_FrahtPretMediuPonderat_PastreazaValoarea()
        proiectCuCiment(12100, 121000, "CF121")
        devizB(12100)
        resursaInDeviz(12102, 2, 1, "NF121", "Nisip fraht", "kg", 1D, 2000D)
        resursaInDeviz(12104, 2, 1, "NF121", "Nisip fraht", "kg", 1D, 3000D)
        ' The freight page lists a material by its link's quantity with allowance, its unit weight and its distance.
        _db.Executa("UPDATE Link_GrupResursa_Resursa SET CantitateCuSpor = Cantitate WHERE codDeviz IN (12102, 12104)")
        _db.Executa("UPDATE Resursa SET Greutate = 1, DistantaAuto = 10, PretAuto = (codDeviz - 12098) / 2, MonedaPretAuto = 'lei' WHERE codResursa = 2 AND codDeviz IN (12102, 12104)")
        Dim mesaje As New List(Of String)
        Dim eroare As Exception = uniformizarePretMaxim(12100, "rbtFraht", "rbt_PretDorit_MediuPonderat", mesaje)
        Dim valori As String = valoriResursa2({12102L, 12104L}, "R.PretAuto", "ROUND(R.Greutate * LGRR.CantitateCuSpor / 1000 * R.DistantaAuto * R.PretAuto, 2)")
        Assert.True(eroare Is Nothing AndAlso valori = "2.6 52|2.6 78", valori & " | " & If(eroare Is Nothing, "", eroare.ToString) & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' The "Proprietati" page of the details window ("Modificare material"): for the one row chosen its "Pret unitar"
    ''' typed and applied; for two rows chosen (the toolbar's "Caracteristici") the property ticked, typed and applied
    ''' to both; each stored by the list's "Salvare".
    ''' </summary>
    <Fact>
    Public Sub Proprietati_PretTastatPeUnRand_ApoiBifatPeDouaRanduri_SeSalveaza()
        proiectCuCiment(9960, 99600, "MTB01")
        resursaInDeviz(9962, 2, 1, "MTB02", "Nisip", "mc", 40D, 2D)
        Dim preturi As New List(Of String)
        Dim mesaje As New List(Of String)
        inBazaDePret(9960,
            Sub(lista)
                Dim dgv As DataGridView = membru(Of DataGridView)(lista, "dgv_Material")
                Dim aplica = Sub(bifeaza As Boolean, valoare As String)
                                 Dim f As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(lista)
                                 asteapta(500)
                                 Dim proprietati As DataGridView = membru(Of DataGridView)(f, "dgv_Proprietati")
                                 Dim rand As DataGridViewRow = proprietati.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("dgcol_Proprietati_DenumireProprietate").Value) = "Pret unitar")
                                 If bifeaza Then
                                     ' A click in the middle of the property's box in the tick column, shown for several rows.
                                     Dim bifa As DataGridViewColumn = proprietati.Columns("dgcol_Proprietati_Bifat")
                                     Assert.True(bifa.Visible)
                                     Dim loc As Drawing.Rectangle = proprietati.GetCellDisplayRectangle(bifa.Index, rand.Index, False)
                                     For Each m As String In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                                         GetType(Control).GetMethod(m, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(proprietati, New Object() {New MouseEventArgs(MouseButtons.Left, 1, loc.X + loc.Width \ 2, loc.Y + loc.Height \ 2, 0)})
                                     Next
                                 End If
                                 proprietati.CurrentCell = rand.Cells("dgcol_Proprietati_Valoare")
                                 proprietati.BeginEdit(True)
                                 proprietati.EditingControl.Text = valoare
                                 proprietati.EndEdit()
                                 membru(Of Button)(f, "btnApply").PerformClick()
                                 mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() membru(Of ToolStripButton)(lista, "tsbtnSalvare").PerformClick()))
                                 preturi.Add(String.Join("/", {1, 2}.Select(Function(r) Convert.ToString(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz = 9962 AND codResursa = " & r), Globalization.CultureInfo.InvariantCulture))))
                             End Sub
                ' The columns' group "Preturi" chosen on the list's toolbar (Mono's PerformClick raises no ItemClicked: its handler is called); "Valori" again at the end.
                Dim grup = Sub(nume As String)
                               Dim coloane As ToolStrip = membru(Of ToolStrip)(lista, "tsColoane")
                               lista.GetType.GetMethod("tsConfigurareSP_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {coloane, New ToolStripItemClickedEventArgs(coloane.Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = nume))})
                           End Sub
                grup("Preturi")
                dgv.CurrentCell = dgv.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                membru(Of ToolStripMenuItem)(lista, "tsmi_Material_Modificare").PerformClick()
                aplica(False, "0.55")
                dgv.Rows(0).Selected = True
                dgv.Rows(1).Selected = True
                membru(Of ToolStripButton)(lista, "tsbtnCaracteristici").PerformClick()
                aplica(True, "0.6")
                grup("Valori")
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() lista.Close()))
            End Sub)
        Assert.True(String.Join(" ", preturi) = "0.55/40 0.6/0.6", String.Join(" ", preturi) & " | " & String.Join(" | ", mesaje))
    End Sub

    ''' <summary>
    ''' "Configurare grupuri coloane" on the materials page (a kind with other names): "Set nou" with a
    ''' column, OK, and the set's button chosen. The list opened again chooses it again, and the set and
    ''' the chosen group stand under the page's key, where its widths are saved (issue 114).
    ''' </summary>
    <Fact>
    Public Sub SetDeColoane_PePaginaMateriale_AlesDinNouLaRedeschidere()
        proiectCuCiment(9970, 99700, "CIM7")
        Dim mesaje As New List(Of String)
        Dim cale As String = Nothing
        Dim numele As New Dictionary(Of Type, Action(Of Form)) From {{GetType(msgSchimbaDenumire), Sub(f)
                                                                                                 CType(f, msgSchimbaDenumire).Denumire = "Setul 114"
                                                                                                 membru(Of Button)(f, "btnDa").PerformClick()
                                                                                             End Sub}}
        Dim setNou As New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmLista_ConfigurareSeturiColoane), Sub(f)
                                                                                                                 RapoarteContracteTests.incarcata(f)
                                                                                                                 mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() membru(Of Button)(f, "btnSetNou").PerformClick(), numele))
                                                                                                                 Dim coloane As DataGridView = membru(Of DataGridView)(f, "dgvSeturiColoaneStandard")
                                                                                                                 coloane.CurrentCell = coloane.Rows(0).Cells(0)
                                                                                                                 membru(Of Button)(f, "btnAdauga").PerformClick()
                                                                                                                 membru(Of Button)(f, "btnOK").PerformClick()
                                                                                                             End Sub}}
        ' The set's button on the list's toolbar (named in lower case: Mono's registry); its handler called, as above.
        Dim butonul = Function(lista As frmLista_2012) membru(Of ToolStrip)(lista, "tsColoane").Items.Cast(Of ToolStripItem)().FirstOrDefault(Function(b) b.Text.ToLower = "setul 114")
        Try
            inBazaDePret(9970,
                Sub(lista)
                    cale = frmLista_ConfigurareSeturiColoane.getCaleRegistriColoane(lista._tipLista, membru(Of enum_tipDecont)(lista, "_tipActualizare"), lista.getTipGridCurent)
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() membru(Of ToolStripButton)(lista, "tsbConfigurareGrupuriColoaneConfigurareSP").PerformClick(), setNou))
                    lista.GetType.GetMethod("tsConfigurareSP_ItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {membru(Of ToolStrip)(lista, "tsColoane"), New ToolStripItemClickedEventArgs(butonul(lista))})
                    mesaje.AddRange(cuDa(Sub() lista.Close()))
                End Sub)
            inBazaDePret(9970,
                Sub(lista)
                    Dim ales As ToolStripButton = CType(butonul(lista), ToolStripButton)
                    Assert.True(ales IsNot Nothing AndAlso ales.Checked AndAlso CType(ales.Tag, List(Of DataGridViewColumn)).Single.Visible, String.Join(" | ", mesaje))
                    Dim cheiaPaginii As String = lista.LocatieRegistriSetari & "\Coloane\" & NumeDeBaza(lista.getTipGridCurent)
                    Assert.Equal("setul 114", clsFormatareCheckBox.regKey_DevizD_Value(cheiaPaginii, "GrupColoaneSelectat_ConfigurareSP").ToString.ToLower)
                    Assert.Contains("setareutilizator_01_setul 114", clsFormatareCheckBox.GetSubKeyRegistri_DevizD(cheiaPaginii).Select(Function(k) k.Nume.ToLower))
                    mesaje.AddRange(cuDa(Sub() lista.Close()))
                End Sub)
        Finally
            clsFormatareCheckBox.StergeSubCheieRegistru(cale & "\", "SetareUtilizator_01_Setul 114")
            clsFormatareCheckBox.StergereValoareRegistru(cale, "GrupColoaneSelectat_ConfigurareSP")
        End Try
    End Sub

    <Fact>
    Public Sub Cautare_Urmator_MergeLaRandulUrmator()
        proiectCuCiment(9990, 99900, "ZQ1")
        For r As Integer = 2 To 3
            _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (9992, " & r & ", 1, 'ZQ" & r & "', 'Var " & r & "', 'kg', 1, 'lei')")
            _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (9992, 1, " & r & ", " & r & ", " & r & ", 2, 2)")
        Next
        inBazaDePret(9990,
            Sub(lista)
                Dim grid As DataGridView = lista.gridCurent
                Assert.Equal(3, grid.RowCount)
                Dim coloana As DataGridViewColumn = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible AndAlso grid.Rows(1).Cells(c.Index).FormattedValue.ToString.ToLower.Contains("zq"))
                grid.CurrentCell = grid.Rows(1).Cells(coloana.Index)
                membru(Of ToolStripTextBox)(lista, "tsb___Cautare___tstbCautare").Text = "zq"
                lista.GetType.GetMethod("tsb___Cautare___btnUrmator_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {Nothing, EventArgs.Empty})
                Assert.Equal(2, grid.CurrentCell.RowIndex)
                cuDa(Sub() lista.Close())
            End Sub)
    End Sub
End Class
