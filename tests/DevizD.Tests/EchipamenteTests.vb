' Tests for the equipment window that frmAtasareEchipamente.getInstance opens on an equipment-list
' node. Each test first inserts a chain of Structura rows through the shared database fixture:
' investment (level 100), object (level 101) and equipment list (level 1008). It also adds
' equipment or partner rows, then shows the window and drives it. Modal messages are caught by
' FereastraPrincipalaTests.mesajeInTimp or by a local timer, and their texts feed the assertion
' failures. Private controls are reached by reflection or the membru helper, and each test uses
' its own codStructura codes (9010, 9020, 9030 families).
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' The equipment list of an object as the investments tree opens it
''' (frmAtasareEchipamente.getInstance for the list's structure): its Load starts the timer that
''' loads the tree and the list.
''' </summary>
Public Class EchipamenteTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' One fixture instance serves every test of the class, so rows inserted by one test stay in
    ''' the database for the others; hence the distinct codes per test.
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    <Fact>
    Public Sub ListaDeEchipamente_SeUmpleLaDeschidere()
        ' An investment of the offers window, its object and the object's equipment list (level
        ' 1008) with two pieces of equipment.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9010, 0, 100, 1, 'Scoala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9011, 9010, 101, 1, 'Corp A', 'OB1', 1, 5, '2024-03-01', 'lei')")
        ' Position 2 under the object; the list is found by its code 9013 below, not by position.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9013, 9011, 1008, 2, 'Echipamente', 'E1', 1, 5, '2024-03-01', 'lei')")
        ' The two Echipament rows both point at 9013, so the grid is expected to show exactly two
        ' rows.
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (1, 9013, 1, 'P1', 'Pompa', 2, 'buc', 1500, 'lei')")
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (2, 9013, 2, 'C1', 'Centrala', 1, 'buc', 9000, 'lei')")

        Dim randuri As Integer = -1
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim frm As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(9013, enum_TipFereastraInvestitii.Oferte, True)
                ' The grid is read through a property, because a designer control declared
                ' WithEvents in VB is a property rather than a field.
                Dim grila As DataGridView = CType(GetType(frmAtasareEchipamente).GetProperty("dgvEchipamenteAtasate", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(frm, Nothing), DataGridView)
                frm.Show()
                ' The grid is filled by a timer that the Load starts, so messages are pumped until
                ' rows appear or 30 seconds pass; on timeout the count stays 0 and the assertion
                ' fails, showing the captured messages.
                Dim limita As Date = Now.AddSeconds(30)
                Do While grila.Rows.Count = 0 AndAlso Now < limita
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                randuri = grila.Rows.Count
                frm.Close()
            End Sub)
        ' Two rows expected, one per Echipament row inserted for 9013.
        Assert.True(randuri = 2, String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub InchidereCuModificari_RaspunsulCancel_LasaListaDeschisa()
        ' An object's equipment list with one piece of equipment, its quantity changed in the grid.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9030, 0, 100, 3, 'Liceu', 'INV3', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9031, 9030, 101, 1, 'Corp C', 'OB3', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9033, 9031, 1008, 1, 'Echipamente', 'E3', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Echipament (codEchipament, codStructura, Pozitie, Simbol, Denumire, Cantitate, UM, Pret, Moneda) VALUES (3, 9033, 1, 'P3', 'Pompa', 2, 'buc', 1500, 'lei')")

        Dim frm As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(9033, enum_TipFereastraInvestitii.Oferte, False)
        frm.Show()
        RapoarteContracteTests.incarcata(frm)
        membru(Of DataGridView)(frm, "dgvEchipamenteAtasate").Rows(0).Cells("dgvtbc_Cantitate").Value = 3
        Dim modificata As Boolean = membru(Of ToolStripButton)(frm, "tsbSalvare").Enabled
        ' "Salvati modificarile?" closed with its Cancel.
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() frm.Close())
        ' After Close is answered with Cancel, the window counts as kept open only if it is
        ' neither disposed nor hidden.
        Dim deschisa As Boolean = Not frm.IsDisposed AndAlso frm.Visible
        ' Closed a second time with Da, so the window does not outlive the test.
        If deschisa Then FereastraPrincipalaTests.cuDa(Sub() frm.Close())
        Assert.True(modificata AndAlso deschisa, String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub AdaugareNou_DouaEchipamenteDinAsistent_IntraInListaSiSeSalveaza()
        ' An object's empty equipment list and a supplier.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9020, 0, 100, 2, 'Gradinita', 'INV2', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9021, 9020, 101, 1, 'Corp B', 'OB2', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9023, 9021, 1008, 1, 'Echipamente', 'E2', 1, 5, '2024-03-01', 'lei')")
        ' The supplier is chosen by this exact name in the wizard's cboFurnizor.
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (99006, 'F', 'Utilaje Test SRL')")

        ' Each "Adaugare nou ..." opens the wizard as a dialog; it is filled and finished as the user does.
        Dim echipamente As String() = {"Pompa de caldura", "Centrala termica"}
        Dim adaugate As Integer = 0
        Dim mesaje As New List(Of String)
        Dim frm As frmAtasareEchipamente = Nothing
        ' The ticks run on the UI thread and keep firing while ShowDialog pumps the wizard's
        ' message loop.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' Only visible modal forms are handled: the wizard, or a
                                       ' message box.
                                       If Not f.Visible OrElse Not f.Modal Then Continue For
                                       Dim asistent As WizAdaugModifResurse = TryCast(f, WizAdaugModifResurse)
                                       ' Only the first two wizards are filled; any further wizard
                                       ' falls to the else branch and is recorded as a message,
                                       ' which fails the Assert.Empty check.
                                       If asistent IsNot Nothing AndAlso adaugate < echipamente.Length Then
                                           membru(Of TextBox)(asistent, "txtDenEchip").Text = echipamente(adaugate)
                                           Dim um As ComboBox = membru(Of ComboBox)(asistent, "cboUMechip")
                                           um.SelectedIndex = um.FindStringExact("buc")
                                           ' Prices come from the counter: 1000 for the first
                                           ' piece of equipment, 2000 for the second.
                                           membru(Of TextBox)(asistent, "txtPretEchip").Text = CStr(1000 * (adaugate + 1))
                                           Dim furnizor As ComboBox = membru(Of ComboBox)(asistent, "cboFurnizor")
                                           furnizor.SelectedIndex = furnizor.FindStringExact("Utilaje Test SRL")
                                           membru(Of TextBox)(asistent, "txtRetetaEchip").Text = "2"
                                           adaugate += 1
                                           ' Posted with BeginInvoke, so the finish runs after
                                           ' this tick returns rather than nested inside it.
                                           asistent.BeginInvoke(New MethodInvoker(AddressOf membru(Of Button)(asistent, "btnOKFinish").PerformClick))
                                       Else
                                           ' A form with a msgbox_text field gives that text; any
                                           ' other form gives its caption.
                                           Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           mesaje.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text))
                                           ' A message that comes back after each close would never end: the window's guard is lifted.
                                           If mesaje.Count > 10 Then GetType(frmAtasareEchipamente).GetField("permitSchimbareEnabled", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, True)
                                           ' Closed after the tick (as the wizard's finish), so a message the close raises finds the timer free.
                                           f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                                       End If
                                   Next
                               End Sub
        ' Started before the window opens, so the dialog that each menu click shows is already
        ' watched.
        timer.Start()
        Dim randuri As Integer = -1
        Try
            ' Assigned here and read by the tick handler's closure when it lifts the window's
            ' guard.
            frm = frmAtasareEchipamente.getInstance(9023, enum_TipFereastraInvestitii.Oferte, False)
            frm.Show()
            RapoarteContracteTests.incarcata(frm)
            For i As Integer = 1 To echipamente.Length
                ' Each click returns only after its wizard dialog closes, so the two additions
                ' happen one after the other.
                membru(Of ToolStripMenuItem)(frm, "AddEchipamentNouToolStripMenuItem").PerformClick()
            Next
            ' The grid's rows are counted before saving.
            randuri = membru(Of DataGridView)(frm, "dgvEchipamenteAtasate").Rows.Count
            membru(Of ToolStripButton)(frm, "tsbSalvare").PerformClick()
            frm.Close()
        Finally
            ' Inside Finally, so the timer stops and is disposed even when a step throws.
            timer.Stop()
            timer.Dispose()
        End Try
        Assert.Empty(mesaje)
        Assert.Equal(2, randuri)
        ' Both pieces of equipment must reach the Echipament table under the list's code 9023.
        Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Echipament WHERE codStructura = 9023")))
    End Sub

End Class
