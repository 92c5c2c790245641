' Drives the offer wizard, the material wizard and the vehicle edit wizard against the fixture's
' upgraded database by setting their controls and clicking their buttons, then reads back through
' the fixture what they saved. All tests of the class share one BazaDateActualizataFixture, so
' rows a test inserts remain for the tests after it, and each test inserts under codes no other
' test uses. Each form runs inside FereastraPrincipalaTests.mesajeInTimp or cuDialoguri, which
' return the messages shown in the meantime. cuDialoguri also hands each form of a listed type to
' its handler.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' The offers wizard as the price consultation opens it (frmWizardOferte "addofertaconsultarepret")
''' on the program's database: Next and Back move between the supplier, the offer and the price
''' pages, each checking the page it leaves, and Finish saves the offer with its price. The CAEN
''' classes both wizards list are those of the install files that have CPSA rows on a new database;
''' the estimate editor's add-material wizard saves a material with one of them.
''' </summary>
Public Class WizardOferteTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' xUnit gives every test of this class the same fixture instance, so this database and
    ''' whatever earlier tests wrote to it are shared.
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    <Fact>
    Public Sub DeLaFurnizorLaPret_InainteSiInapoi_FinishSalveazaOferta()
        ' A partner with attribute 'F' under code 99005, which the supplier list must offer and
        ' the saved offer is later checked against.
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (99005, 'F', 'Electrica Test SRL')")
        ' Set from the form's CodMaterialOferta after Finish and used outside the closure to find
        ' the saved rows.
        Dim oferta As Long

        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                ' This mode opens the wizard on its supplier page, index 0, as the next assert
                ' checks.
                Using frm As New frmWizardOferte("addofertaconsultarepret")
                    frm.Show()
                    Dim pagini As TabControl = membru(Of TabControl)(frm, "tbcAdaugOferta")
                    Dim btnNext As Button = membru(Of Button)(frm, "btnNext")
                    Dim btnBack As Button = membru(Of Button)(frm, "btnBack")
                    Assert.Equal(0, pagini.SelectedIndex)

                    ' The existing supplier: its name goes over to the next pages.
                    Dim furnizori As ListBox = membru(Of ListBox)(frm, "lstFurnizori")
                    ' If the inserted partner is not listed, FindStringExact gives -1, which
                    ' clears the selection, and the page 1 asserts below fail.
                    furnizori.SelectedIndex = furnizori.FindStringExact("Electrica Test SRL")
                    btnNext.PerformClick()
                    Assert.Equal(1, pagini.SelectedIndex)
                    Assert.Equal("Electrica Test SRL", membru(Of Label)(frm, "lblFurnbox1").Text)
                    Assert.True(btnBack.Enabled)

                    ' The offer page stays until it has a name; its CPSA list follows the CAEN chosen.
                    btnNext.PerformClick()
                    ' Next with no offer name keeps the wizard on page 1.
                    Assert.Equal(1, pagini.SelectedIndex)
                    membru(Of TextBox)(frm, "txtDenMat").Text = "Cablu CYY 3x2,5"
                    ' Label10 already shows the typed name, before any Next.
                    Assert.Equal("Cablu CYY 3x2,5", membru(Of Label)(frm, "Label10").Text)
                    Dim caen As ComboBox = membru(Of ComboBox)(frm, "cboCAEN")
                    ' Setting SelectedValue in code does not raise SelectionChangeCommitted, which
                    ' WinForms raises only on a user's choice. The protected
                    ' OnSelectionChangeCommitted is therefore invoked by reflection, so the form
                    ' reloads cboCPSA for CAEN 4321.
                    caen.SelectedValue = 4321
                    caen.GetType.GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(caen, New Object() {EventArgs.Empty})
                    Dim cpsa As ComboBox = membru(Of ComboBox)(frm, "cboCPSA")
                    ' For this CAEN the upgraded database lists exactly one CPSA entry.
                    Assert.Equal(1, cpsa.Items.Count)
                    cpsa.SelectedIndex = 0
                    Dim um As ComboBox = membru(Of ComboBox)(frm, "cmbUM")
                    um.SelectedIndex = um.FindStringExact("mc")
                    btnNext.PerformClick()
                    Assert.Equal(2, pagini.SelectedIndex)
                    Assert.Equal("Cablu CYY 3x2,5", membru(Of Label)(frm, "lblMCbox2").Text)
                    ' On the last page Next is disabled, so only Back or Finish leave it.
                    Assert.False(btnNext.Enabled)

                    ' Back leaves the price page only with a price and a currency.
                    btnBack.PerformClick()
                    ' Back with no price and no currency keeps the wizard on page 2.
                    Assert.Equal(2, pagini.SelectedIndex)
                    membru(Of TextBox)(frm, "txtPret").Text = "250"
                    membru(Of ComboBox)(frm, "txtMoneda").SelectedIndex = 0
                    btnBack.PerformClick()
                    Assert.Equal(1, pagini.SelectedIndex)
                    ' Once back on page 1, Finish is disabled.
                    Assert.False(membru(Of Button)(frm, "btnFinish").Enabled)
                    ' This returns to the price page. The price and currency typed before stay
                    ' filled, because Finish then saves 250 without their being typed again.
                    btnNext.PerformClick()

                    membru(Of Button)(frm, "btnFinish").PerformClick()
                    ' OK shows the save went through. CodMaterialOferta is read before the Using
                    ' block disposes the form.
                    Assert.Equal(DialogResult.OK, frm.DialogResult)
                    oferta = frm.CodMaterialOferta
                End Using
            End Sub)
        ' The whole walk, with its refused moves, shows no message.
        Assert.Empty(mesaje)
        Assert.Equal("Cablu CYY 3x2,5", CStr(_db.Valoare("SELECT Denumire FROM MaterialOferta WHERE codPartener = 99005 AND codMaterialOferta = " & oferta)))
        Assert.Equal(250D, CDec(_db.Valoare("SELECT Pret FROM PretMaterialOferta WHERE codMaterialOferta = " & oferta)))
        ' The CAEN chosen on the offer page ends up in the offer's CPSA link row.
        Assert.Equal(4321, CInt(_db.Valoare("SELECT codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = " & oferta)))
    End Sub

    <Fact>
    Public Sub FurnizorNou_CuJudetulAles_FinishIlSalveazaCuOferta()
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmWizardOferte("addofertaconsultarepret")
                    frm.Show()
                    Dim btnNext As Button = membru(Of Button)(frm, "btnNext")
                    ' A new supplier needs its county, from the counties the template gives.
                    membru(Of RadioButton)(frm, "rbtFurnNou").Checked = True
                    membru(Of TextBox)(frm, "txtDenFurn").Text = "Instal Nou SRL"
                    Dim judete As ComboBox = membru(Of ComboBox)(frm, "cboJudete")
                    ' "Cluj" has to be among the counties the template database fills cboJudete
                    ' with.
                    judete.SelectedIndex = judete.FindStringExact("Cluj")
                    btnNext.PerformClick()
                    Assert.Equal(1, membru(Of TabControl)(frm, "tbcAdaugOferta").SelectedIndex)
                    membru(Of TextBox)(frm, "txtDenMat").Text = "Teava PPR 20"
                    Dim caen As ComboBox = membru(Of ComboBox)(frm, "cboCAEN")
                    ' The same reflection call as in the first test makes cboCPSA reload for CAEN
                    ' 4322 before its first entry is picked.
                    caen.SelectedValue = 4322
                    caen.GetType.GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(caen, New Object() {EventArgs.Empty})
                    membru(Of ComboBox)(frm, "cboCPSA").SelectedIndex = 0
                    Dim um As ComboBox = membru(Of ComboBox)(frm, "cmbUM")
                    um.SelectedIndex = um.FindStringExact("m")
                    btnNext.PerformClick()
                    membru(Of TextBox)(frm, "txtPret").Text = "12"
                    membru(Of ComboBox)(frm, "txtMoneda").SelectedIndex = 0
                    membru(Of Button)(frm, "btnFinish").PerformClick()
                    Assert.Equal(DialogResult.OK, frm.DialogResult)
                End Using
            End Sub)
        Assert.Empty(mesaje)
        ' The chosen county is stored in the new partner's Localitate column.
        Assert.Equal("Cluj", CStr(_db.Valoare("SELECT Localitate FROM Parteneri WHERE Denumire = 'Instal Nou SRL'")))
        ' The join through codPartener checks the offer hangs under the partner the wizard
        ' created, whose code the test never sets.
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM MaterialOferta M INNER JOIN Parteneri P ON P.codPartener = M.codPartener WHERE P.Denumire = 'Instal Nou SRL' AND M.Denumire = 'Teava PPR 20'")))
    End Sub

    <Fact>
    Public Sub WizardulDeMaterial_DinEditorulDevizului_SalveazaMaterialulCuClasaCAEN()
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                ' As the estimate editor's "Nou > Resursa > Material" makes it.
                Using frm As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Adaugare material nou")
                    frm.Show()
                    ' Pending window messages are processed before the controls are filled.
                    Application.DoEvents()
                    membru(Of TextBox)(frm, "txtDenMatTeh").Text = "Tub PVC 110 de test"
                    Dim um As ComboBox = membru(Of ComboBox)(frm, "cboUMMatTeh")
                    um.SelectedIndex = um.FindStringExact("m")
                    Dim caen As ComboBox = membru(Of ComboBox)(frm, "cboCAEN")
                    caen.SelectedValue = 4322
                    ' Setting the value alone is checked, which confirms cboCAEN offers 4322. No
                    ' committed-selection call is made on this wizard.
                    Assert.Equal(4322, CInt(caen.SelectedValue))
                    membru(Of Button)(frm, "btnOKFinish").PerformClick()
                    Assert.Equal(DialogResult.OK, frm.DialogResult)
                End Using
            End Sub)
        Assert.Empty(mesaje)
        ' The material's CAEN class is stored in Link_MaterialTehnologic_CPSA, found here through
        ' the material's name.
        Assert.Equal(4322, CInt(_db.Valoare("SELECT L.codCAEN FROM Link_MaterialTehnologic_CPSA L INNER JOIN MaterialTehnologic M ON M.codMaterial = L.codMaterial WHERE M.Denumire = 'Tub PVC 110 de test'")))
    End Sub

    <Fact>
    Public Sub ConexiuneCuMaterialTehnologicDeAceeasiUM_SeSalveazaFaraRaport()
        ' an offer sold by the kg and a technological material measured in kg
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (99007, 'F', 'Depozit Test SRL')")
        ' The offer and the technological material below share the unit 'kg'.
        _db.Executa("INSERT INTO MaterialOferta (codMaterialOferta, Denumire, UM, codPartener) VALUES (99008, 'Ipsos de test', 'kg', 99007)")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM) VALUES (99009, 'Ipsos tehnologic de test', 'kg')")

        ' the offer's links window: "add a technological name", the material chosen in the search
        Dim raportCerut As Boolean = False
        ' Unlike mesajeInTimp, cuDialoguri takes per-type handlers. Here frmFindAdd picks material
        ' 99009, and frmRaportUM is recorded and closed.
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.cuDialoguri(
            Sub()
                ' The wizard is opened on the existing offer 99008 in its links mode.
                Using frm As New frmWizardOferte(99008L, "conexiuni")
                    frm.Show()
                    ' This menu item opens the frmFindAdd search that the handler below answers.
                    membru(Of ToolStripMenuItem)(frm, "AdaugareDenumireTehnologicaToolStripMenuItem").PerformClick()
                End Using
            End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                {GetType(frmFindAdd), Sub(f)
                                          Dim grila As DataGridView = membru(Of DataGridView)(f, "dgvRezultate")
                                          Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CLng(r.Cells("codMaterial").Value) = 99009)
                                          ' If 99009 is not in the results, nothing is chosen and
                                          ' no link row exists for the Raport assert.
                                          If rand Is Nothing Then Return
                                          grila.CurrentCell = rand.Cells("Denumire")
                                          ' The private setareRezultatAles is invoked by
                                          ' reflection on the current cell's row, standing for the
                                          ' user's choice.
                                          f.GetType.GetMethod("setareRezultatAles", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
                                      End Sub},
                {GetType(frmRaportUM), Sub(f)
                                           ' frmRaportUM appearing means the form asked for a unit
                                           ' ratio, which equal units should not need.
                                           raportCerut = True
                                           f.Close()
                                       End Sub}})
        ' The shown messages are joined into the failure text.
        Assert.False(raportCerut, String.Join(" | ", mesaje))
        ' With equal units the link is saved with a ratio of 1.
        Assert.Equal(1.0, CDbl(_db.Valoare("SELECT Raport FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterialOferta = 99008 AND codMaterial = 99009")))
    End Sub

    <Fact>
    Public Sub MijlocDeTransportModificat_CuAlteCheltuieliNenumerice_ArataEroareaPeCaseta()
        ' a vehicle with its price and its other costs
        _db.Executa("INSERT INTO TipAuto (codTipAuto, Denumire) VALUES (99010, 'Basculanta de test')")
        ' pretAlteChelt starts at 5, the value that must survive the failed edit.
        _db.Executa("INSERT INTO ParcAuto (codAuto, codTipAuto, Capacitatea, Denumire, Proprietatea, VitezaMedie, pretAlteChelt) VALUES (99011, 99010, 10, 'Camion de test', 'personala', 60, 5)")
        _db.Executa("INSERT INTO PretAuto (codPretAuto, codAuto, Data, Moneda, Pret) VALUES (99012, 99011, '2024-01-01', 'lei', 3)")

        ' the vehicle's edit wizard, its other costs typed as a word, its OK pressed and the save confirmed
        If Utilizatori.DrepturiAcces Is Nothing Then Utilizatori.DrepturiAcces = New Hashtable
        Dim eroare As String = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.cuDialoguri(
            Sub()
                Using wiz As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmijloctransport, 99011L)
                    ' The private Modificare field is set to True before Show, so the wizard runs
                    ' as an edit of vehicle 99011.
                    wiz.GetType.GetField("Modificare", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(wiz, True)
                    wiz.Show()
                    Dim alteCheltuieli As TextBox = membru(Of TextBox)(wiz, "txtAlteCheltMijTran")
                    alteCheltuieli.Text = "cinci"
                    membru(Of Button)(wiz, "btnOKFinish").PerformClick()
                    ' The error is read after OK, while the form is still open.
                    eroare = membru(Of ErrorProvider)(wiz, "ErrorProvider1").GetError(alteCheltuieli)
                End Using
            End Sub, New Dictionary(Of Type, Action(Of Form)) From {{GetType(GarneTo.Utilitare.msgSaveFull), Sub(f) f.AcceptButton.PerformClick()}})
        ' The exact message text set on the box is compared. On failure the error and the messages
        ' are shown.
        Assert.True(eroare = "Trebuie sa introduceti un numar real!", eroare & " | " & String.Join(" | ", mesaje))
        ' The word typed as other costs is not saved, so the stored value stays 5.
        Assert.Equal(5.0, CDbl(_db.Valoare("SELECT pretAlteChelt FROM ParcAuto WHERE codAuto = 99011")))
    End Sub

End Class
