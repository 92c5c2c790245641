' Checks that the enum values callers pass reach matching cases in the called code: one window per
' investment kind, dialog validation, registry paths per editor mode, name checks on resource
' pages, creating and copying structures, report folders, dictionary duplicates and euro-rate
' validation. Private methods, fields and properties are reached by reflection, through apel,
' membru and direct GetProperty or GetField calls. Tests that need data seed rows with high codes
' through the shared fixture. The copy test works inside a transaction that it rolls back.
' Messages raised while forms run are gathered through FereastraPrincipalaTests.mesajeInTimp, or
' by a timer that answers modal forms, and then compared with the expected text.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' Names added to the first commit's enums for their callers meet the names the called code
''' tests: the tree's window kinds, the dialog kinds, the editor modes and Validare's answers.
''' </summary>
Public Class EnumerariTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' Shared fixture for the class's tests, injected by xUnit through IClassFixture; its Executa
    ''' seeds rows and its Valoare reads back a single value.
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Finds a method by name among public and non-public instance members and invokes it with
    ''' args, returning its result, or Nothing for a Sub. A missing name makes GetMethod return
    ''' Nothing and the call throws NullReferenceException; an overloaded name throws
    ''' AmbiguousMatchException.
    ''' </summary>
    Private Shared Function apel(ByVal obj As Object, ByVal metoda As String, ParamArray args() As Object) As Object
        Return obj.GetType.GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(obj, args)
    End Function

    <Fact>
    Public Sub FereastraInvestitii_OferteSiContracte_DeschidFereastraCuMeniulEi()
        ' As the main window's Offers and Contracts items ask for them (frmWinDoc.Load.vb).
        Dim oferte As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
        ' Two kinds give two objects, while a second request for Oferte must return the first one,
        ' so getInstance keeps one instance per kind.
        Dim contracte As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Contracte)
        Try
            Assert.NotNull(oferte)
            Assert.NotNull(contracte)
            Assert.NotSame(oferte, contracte)
            Assert.Same(oferte, frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte))
            Assert.True(frmInvestitii_2011.isInstanced(enum_TipFereastraInvestitii.Contracte))
            ' Each kind finds its menu table, so its context menu is not hidden whole.
            Assert.NotNull(apel(oferte, "getTabelCurentConfigurareMeniu"))
            Assert.NotNull(apel(contracte, "getTabelCurentConfigurareMeniu"))
            ' Each call fetches the table again, so NotSame compares the tables the two kinds
            ' resolve to, not one cached object.
            Assert.NotSame(apel(oferte, "getTabelCurentConfigurareMeniu"), apel(contracte, "getTabelCurentConfigurareMeniu"))
            ' The window's column sets and settings stand under its first name.
            apel(oferte, "AdaugaButoaneColoane_Standard")
            ' No assertion follows these calls; the test fails here only if building a kind's
            ' standard columns throws.
            apel(contracte, "AdaugaButoaneColoane_Standard")
            ' Worked example: the Contracte kind maps to "\Proiecte\Contracte".
            Assert.Equal("\Proiecte\Contracte", clsProiecte.getCaleRegSetari(enum_TipFereastraInvestitii.Contracte))
        Finally
            ' If getInstance returned Nothing, the asserts above fail and ?. keeps Dispose from
            ' throwing over that failure.
            oferte?.Dispose()
            contracte?.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DialogGeneral_DenumireDictionar_EsteAcceptata()
        ' As frmDictionare asks for a dictionary's name: the duplicate check is the caller's.
        Using dlg As New DialogGeneral(enum_tipuriDialog.editText)
            ' Setting the private textbox directly lets Verifica judge the value without showing
            ' the dialog.
            CType(membru(dlg, "txtModificare"), TextBox).Text = "Dictionar nou"
            Assert.True(CBool(apel(dlg, "Verifica")))
        End Using
        ' A position is checked against its limit.
        Using dlg As New DialogGeneral(enum_tipuriDialog.MutarePozitie, 3)
            CType(membru(dlg, "txtModificare"), TextBox).Text = "4"
            Assert.False(CBool(apel(dlg, "Verifica")))
            CType(membru(dlg, "txtModificare"), TextBox).Text = "3"
            Assert.True(CBool(apel(dlg, "Verifica")))
        End Using
    End Sub

    <Fact>
    Public Sub EditorDeviz_ModurileApelantilorAjungLaCazurileLor()
        ' The modes the tree opens an estimate and a settlement with have their totals' settings.
        Assert.Equal("\Totaluri Ofertare", frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Deviz))
        ' Decont and EditareDecont0_incarcare share the same totals path, while DevizS has its
        ' own.
        Assert.Equal("\Totaluri Decontare", frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.Decont))
        Assert.Equal("\Totaluri Antemasuratoare", frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.DevizS))
        Assert.Equal("\Totaluri Decontare", frmDeviz.getLocatieRegistriTotaluri(enum_TipEditor.EditareDecont0_incarcare))
    End Sub

    <Fact>
    Public Sub WizardResurse_DenumireGoala_EsteRefuzataCuSemnulEi_CeaNouaTrece()
        ' The main menu's "Adaugare nou" items (frmWinDoc.Ferestre.vb), each page's name check.
        Dim cazuri As String()() = {
            New String() {"addmanopera", "txtDenMan", "verificaDenumireManopera"},
            New String() {"addtransport", "txtDenumireTransport", "verificaDenumireTransport"},
            New String() {"addutilaj", "txtDenUti", "verificaDenumireUtilaj"}}
        ' Each row holds the enum member name (also passed as the wizard's second argument), the
        ' name textbox field and the check method. Enum.Parse throws if the string is not a member
        ' name.
        For Each caz As String() In cazuri
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    Using wiz As New WizAdaugModifResurse(CType([Enum].Parse(GetType(WizAdaugModifResurse.enum_Sursa), caz(0)), WizAdaugModifResurse.enum_Sursa), caz(0))
                        Dim txt As TextBox = CType(membru(wiz, caz(1)), TextBox)
                        Dim semn As ErrorProvider = CType(membru(wiz, "ErrorProvider1"), ErrorProvider)
                        ' An empty name must return False and set the ErrorProvider text; a valid
                        ' name must return True and clear it back to "".
                        txt.Text = ""
                        Assert.False(CBool(apel(wiz, caz(2))), caz(0))
                        Assert.Equal("Trebuie sa introduceti o denumire!", semn.GetError(txt))
                        txt.Text = "Denumire noua " & caz(0)
                        Assert.True(CBool(apel(wiz, caz(2))), caz(0))
                        Assert.Equal("", semn.GetError(txt))
                    End Using
                End Sub)
            ' Errors on these pages must show only through the ErrorProvider, with no message
            ' windows.
            Assert.Empty(mesaje)
        Next
    End Sub

    <Fact>
    Public Sub ProiectNouDinArbore_StaLaNivelulInvestitiei()
        ' A collection of the offers window, where its tree adds a new project (frmInvestitii_2011.Cautare.vb).
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9110, 0, 1, 1, 'Colectie proiecte', 'C1', 1, 5, '2024-03-01', 'lei')")
        ' Declared outside the lambda so the assertion after mesajeInTimp can read it; if it is
        ' never set, CLng(Nothing) gives 0 and the assertion fails, showing the collected
        ' messages.
        Dim nivel As Object = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim frm As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                Try
                    frm.Show()
                    Dim arbore As GarneTo.DataSourceComponents.dataSourceTreeView = CType(membru(frm, "trvInvestitii"), GarneTo.DataSourceComponents.dataSourceTreeView)
                    ' The node for collection 9110 may appear only after Show returns. The loop
                    ' pumps messages every 20 ms for up to 60 seconds until getNod finds it.
                    Dim limita As Date = Now.AddSeconds(60)
                    Do While arbore.getNod(9110) Is Nothing AndAlso Now < limita
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    Loop
                    ' The new project is added under the selected node, so the selection must
                    ' succeed before the save.
                    Assert.True(arbore.selectNod(9110))
                    Application.DoEvents()
                    ' As the tree's "new project" item saves it (Adaugare_Proiect), without the step that
                    ' then puts the grid's first row in edit mode.
                    apel(frm, "AdaugareStructuraNouaDB", "Proiect", "proiecte", 9110L, CLng(enum_NivelStructuri.Proiect), apel(frm, "getTipColectie"), 1L, True, True, 0L, True)
                    ' Reads the level stored on the row created under collection 9110.
                    nivel = _db.Valoare("SELECT Nivel FROM Structura WHERE codParinte=9110")
                Finally
                    frm.Close()
                    frm.Dispose()
                End Try
            End Sub)
        ' The comparison offers the investments at this level (frmComparativ).
        Assert.True(CLng(nivel) = enum_NivelStructuri.Investitie, String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub CopiaStructurii_BazaDePretSiProiectulPM_IsiCopiazaDevizele()
        ' An investment with an object and its estimate.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9210, 0, 100, 1, 'Bloc', 'INV', 1, 5, '2024-03-01', 'lei')")
        ' Estimate row 9211 is a child of investment 9210, and Deviz 9310 is attached to it, so
        ' copying 9210 must also carry 9310.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9211, 9210, 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire) VALUES (9310, 9211, 'Deviz A')")
        ' The copies run on this connection's own transaction, which is rolled back at the end. If
        ' an assert throws first, disposing the connection discards the open transaction.
        Using cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
            ' Empty command text: DuplicareStructura receives the command only for its connection
            ' and transaction.
            Dim cmm As New SqlClient.SqlCommand("", cnn, tran)
            ' The price list of a price base works on the structure as it is (frmLista_2012.Load.vb).
            Dim echivalente As New dsLista_2012.EchivalenteCoduriDataTable
            ' For a price base with tipDuplicare curent, the returned code is 9210 itself, so no
            ' new root is made. The equivalence table must still map Deviz 9310.
            Assert.Equal(9210L, utilListePreturi_2012.DuplicareStructura(cmm, 9210, echivalente, enum_TipEditor.BazaPret, False, GarneTo.Utilitare.Structura.enum_TipDuplicare.curent, "test"))
            Assert.NotNull(echivalente.FindByTipcodSursa(utilListePreturi_2012.tipCodDuplicat.Deviz, 9310))
            ' The schedule of a project is made on a copy (frmPM.Fill.vb).
            echivalente = New dsLista_2012.EchivalenteCoduriDataTable
            ' For a PM project the copy gets a new root code, and echivalente maps source Deviz
            ' 9310 to its copy's code.
            Dim clona As Long = utilListePreturi_2012.DuplicareStructura(cmm, 9210, echivalente, enum_TipEditor.ProiectPM, True, GarneTo.Utilitare.Structura.enum_TipDuplicare.Proiect_PM, "test")
            Dim devizCopiat As Long = echivalente.FindByTipcodSursa(utilListePreturi_2012.tipCodDuplicat.Deviz, 9310).codDestinatie
            Assert.NotEqual(9210L, clona)
            ' The count runs on the same transaction, so it sees the uncommitted copy. Exactly one
            ' copied estimate must sit under a structure whose parent is the cloned root.
            Assert.Equal(1, CInt(New SqlClient.SqlCommand("SELECT COUNT(*) FROM Deviz D INNER JOIN Structura S ON D.codStructura=S.codStructura WHERE D.codDeviz=" & devizCopiat & " AND S.codParinte=" & clona, cnn, tran).ExecuteScalar))
            tran.Rollback()
        End Using
    End Sub

    <Fact>
    Public Sub DosarRaportare_DinFereastraOfertelor_SeDeschideCuRapoarteleEi()
        ' A report folder of an investment, opened from the offers window's tree (frmInvestitii_2011.OpenFolder.vb).
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9510, 0, 100, 1, 'Hala', 'INV', 1, 5, '2024-03-01', 'lei')")
        ' Estimate 9511 and folder structure 9512 are both children of investment 9510, and
        ' DosarRaportare 9610 belongs to 9512.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9511, 9510, 1001, 1, 'Deviz H', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9512, 9510, 1606, 999998, 'Dosar raportare', 'DR', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO DosarRaportare (codDosarRaportare, codStructura, Denumire) VALUES (9610, 9512, 'Dosar raportare')")
        ' Sentinels: if the lambda never reaches the form, -1 and False fail the final asserts.
        Dim rapoarte As Integer = -1
        Dim drept As Boolean = False
        ' A user logged in with no restricted right (as Utilizatori's login leaves them).
        If Utilizatori.DrepturiAcces Is Nothing Then Utilizatori.DrepturiAcces = New Hashtable
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As frmDosarRaportare1 = frmDosarRaportare1.GetInstance(9610, enum_NivelStructuri.LucrareExecutata, enum_TipFereastraInvestitii.Oferte, False)
                    ' Reads a non-public property by reflection; GetProperty returns Nothing if
                    ' the name is absent, and the call then throws.
                    drept = CBool(frm.GetType.GetProperty("AreDreptSaDeschidaRaport", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm, Nothing))
                    frm.Show()
                    Application.DoEvents()
                    ' The reports the folder can hold, filtered later by the structures the user checks.
                    rapoarte = CType(membru(frm, "_dtFisiere"), DataTable).Rows.Count
                End Using
            End Sub)
        Assert.Empty(mesaje)
        Assert.True(drept)
        Assert.True(rapoarte > 0)
    End Sub

    <Fact>
    Public Sub Dictionar_SeAdauga_DuplicatulEsteRefuzatCuMesajulLui()
        Dim mesaje As New List(Of String)
        Dim dialoguri As Integer = 0
        ' The dialogs answer as a user: the name twice, then Cancel once the duplicate is refused.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible OrElse Not f.Modal Then Continue For
                                       If TypeOf f Is DialogGeneral Then
                                           ' The count rises on each tick that finds a
                                           ' DialogGeneral. The first two get "Dictionar test" and
                                           ' OK; the first adds the dictionary, the second is the
                                           ' refused duplicate. A later one is cancelled.
                                           dialoguri += 1
                                           If dialoguri <= 2 Then
                                               CType(membru(f, "txtModificare"), TextBox).Text = "Dictionar test"
                                               CType(membru(f, "btnOK"), Button).PerformClick()
                                           Else
                                               f.DialogResult = DialogResult.Cancel
                                           End If
                                       Else
                                           ' Any other visible modal form is treated as a message
                                           ' window: its text is read from the private field
                                           ' msgbox_text when present, and then it is closed.
                                           Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           If text IsNot Nothing Then mesaje.Add(CStr(text.GetValue(f)))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            Dim frm As frmDictionare = frmDictionare.getInstance()
            frm.Show()
            Application.DoEvents()
            Dim adaugare As ToolStripMenuItem = CType(membru(frm, "tsmiAdaugareDictionar"), ToolStripMenuItem)
            ' The first click adds the dictionary; the second tries the same name again.
            adaugare.PerformClick()
            adaugare.PerformClick()
            frm.Close()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        ' Exactly one row means the duplicate was not saved.
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Dictionar WHERE Denumire='Dictionar test'")))
        Assert.Equal(New String() {"Introduceti alte denumire! Exista deja un dictionar cu aceasta denumire."}, mesaje.ToArray)
    End Sub

    <Fact>
    Public Sub CursEuro_ValoareNenumerica_PrimesteMesajul()
        ' As the estimate's "Curs euro" item opens it (frmDeviz.ActualizariDecont.vb).
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, True)
                    Dim grila As DataGridView = CType(membru(frm, "dgvCursEuro"), DataGridView)
                    Dim coloana As DataGridViewColumn = CType(membru(frm, "dgcolCursEuro"), DataGridViewColumn)
                    ' DataGridViewCellValidatingEventArgs has no public constructor, so Activator
                    ' creates it non-publicly with the column index, row 0 and value "abc". The
                    ' handler is then invoked directly instead of through editing the grid.
                    apel(frm, "dgvCursEuro_CellValidating", grila, Activator.CreateInstance(GetType(DataGridViewCellValidatingEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Object() {coloana.Index, 0, "abc"}, Nothing))
                End Using
            End Sub)
        ' Exactly one message is expected for the non-numeric value.
        Assert.Equal(New String() {"Introduceti un numar in format corect"}, mesaje.ToArray)
    End Sub

End Class
