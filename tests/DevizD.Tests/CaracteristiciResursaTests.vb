Imports System.Windows.Forms
Imports DevizD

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

    ''' <summary>A project whose estimate uses the material "Ciment Portland" (CIM1, kg) of the catalogue.</summary>
    Private Sub proiectCuCiment(ByVal codStructura As Long, ByVal codMaterial As Long)
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & codStructura & ", 0, 100, 1, 'Hala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (" & codStructura + 1 & ", " & codStructura & ", 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (" & codStructura + 2 & ", " & codStructura + 1 & ", 'Deviz A', 5)")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (" & codStructura + 2 & ", 1, 1, 'CIM1', 'Ciment Portland', 'kg', 1, 'lei')")
        _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (" & codStructura + 2 & ", 1, 1, 1, 1, 2, 2)")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM) VALUES (" & codMaterial & ", 'CIM1', 'Ciment Portland', 'kg')")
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

End Class
