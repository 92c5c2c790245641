Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' The offers wizard as the price consultation opens it (frmWizardOferte "addofertaconsultarepret"),
''' on a database with one supplier, one CAEN/CPSA pair and one unit: Next and Back move between
''' the supplier, the offer and the price pages, each checking the page it leaves.
''' </summary>
Public Class WizardOferteTests
    Implements IClassFixture(Of RapoarteFixture)

    Private ReadOnly _db As RapoarteFixture

    Public Sub New(ByVal db As RapoarteFixture)
        _db = db
    End Sub

    Private Shared Function membru(Of T)(ByVal frm As Form, ByVal nume As String) As T
        Return CType(frm.GetType.GetProperty(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(frm, Nothing), T)
    End Function

    <Fact>
    Public Sub InainteSiInapoi_TrecPrinPagini_DoarCuPaginaCompletata()
        _db.Executa("INSERT INTO CAEN (codCAEN, Denumire) VALUES (23, 'Fabricarea betonului')")
        _db.Executa("INSERT INTO CPSA (codCAEN, codCPSA, Denumire) VALUES (23, 2361, 'Beton gata preparat')")
        _db.Executa("INSERT INTO UM (codUM, Denumire, Simbol) VALUES (1, 'metru cub', 'mc')")
        _db.Executa("INSERT INTO Judete (codJudet, Judet) VALUES (1, 'Cluj')")
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (5, 'F', 'Beton SRL')")

        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmWizardOferte("addofertaconsultarepret")
                    frm.Show()
                    Dim pagini As TabControl = membru(Of TabControl)(frm, "tbcAdaugOferta")
                    Dim btnNext As Button = membru(Of Button)(frm, "btnNext")
                    Dim btnBack As Button = membru(Of Button)(frm, "btnBack")
                    Assert.Equal(0, pagini.SelectedIndex)

                    ' The existing supplier: its name goes over to the next pages.
                    membru(Of ListBox)(frm, "lstFurnizori").SelectedIndex = 0
                    btnNext.PerformClick()
                    Assert.Equal(1, pagini.SelectedIndex)
                    Assert.Equal("Beton SRL", membru(Of Label)(frm, "lblFurnbox1").Text)
                    Assert.True(btnBack.Enabled)

                    ' The offer page stays until it has a name.
                    btnNext.PerformClick()
                    Assert.Equal(1, pagini.SelectedIndex)
                    membru(Of TextBox)(frm, "txtDenMat").Text = "Beton C20/25"
                    Assert.Equal("Beton C20/25", membru(Of Label)(frm, "Label10").Text)
                    btnNext.PerformClick()
                    Assert.Equal(2, pagini.SelectedIndex)
                    Assert.Equal("Beton C20/25", membru(Of Label)(frm, "lblMCbox2").Text)
                    Assert.False(btnNext.Enabled)
                    Assert.True(membru(Of Button)(frm, "btnFinish").Enabled)

                    ' Back leaves the price page only with a price and a currency.
                    btnBack.PerformClick()
                    Assert.Equal(2, pagini.SelectedIndex)
                    membru(Of TextBox)(frm, "txtPret").Text = "250"
                    membru(Of ComboBox)(frm, "txtMoneda").SelectedIndex = 0
                    btnBack.PerformClick()
                    Assert.Equal(1, pagini.SelectedIndex)
                    Assert.False(membru(Of Button)(frm, "btnFinish").Enabled)

                    membru(Of Button)(frm, "btnCancel").PerformClick()
                    Assert.Equal(DialogResult.Cancel, frm.DialogResult)
                End Using
            End Sub)
        Assert.Empty(mesaje)
    End Sub

End Class
