' Drives the program's own windows through WinForms on a database shared by every fact in the
' class, to check the general estimate, the investment's schedule, the project's properties and
' the price base. Each fact runs inside inProgram, which logs the user in and builds the main
' window, and gathers every message shown into one list that the assertions print when they fail.
' Helpers build the data the way the user would: proiectCuDeviz adds a project, object and
' estimate through the tree's context menu, and sablonUtilizator builds a template in the
' templates window. devizGeneralDinSablon and editorDG turn the project's general estimate into an
' open editor. Dialogs are answered by handlers keyed on their form type and passed to
' cuDialoguri, and values are then checked both in the form's data and in the database rows
' written.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.DevizGeneral
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The general estimate and the investment's schedule as the investments tree opens them, behind
''' the licence, on the database the program's upgrade builds: the dialogs the commands show are
''' answered as the user would answer them.
''' </summary>
Public Class DevizGeneralProgramTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' One fixture instance serves every fact in this class, so rows made by earlier facts stay in
    ''' the database; lookups under a shared parent therefore take MAX(codStructura) to reach the
    ''' row just created.
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    ''' <summary>
    ''' xUnit passes in the class's shared database fixture, and every query below runs through it.
    ''' </summary>
    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>A window's texts, its controls' included (a non-modal message's).</summary>
    Private Shared Function texte(ByVal c As Control) As String
        ' Walks the control tree depth first, putting a space before each child's text, so a
        ' window "Eroare" with one label "X" gives "Eroare X"; used to show a non-modal message's
        ' wording in assertion output.
        Return c.Text & String.Concat(c.Controls.Cast(Of Control).Select(Function(f) " " & texte(f)))
    End Function

    Private Function cod(ByVal sql As String) As Long
        ' Reads one scalar through the fixture and converts it to Long; every code looked up below
        ' (node, template, estimate) goes through here.
        Return CLng(_db.Valoare(sql))
    End Function

    ''' <summary>The user logged in (the account the upgrade creates), the main window made up to its licence verdict.</summary>
    Private Sub inProgram(ByVal corp As Action(Of List(Of String)))
        ' Declared outside the lambda so the Finally block can still reach the main window after
        ' corp fails an assertion.
        Dim principala As frmWinDoc = Nothing
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                ' The Finally disposes the main window even when the body throws, so the next fact
                ' does not start with a window left over from this one.
                Try
                    FereastraPrincipalaTests.faraFereastraInitiala()
                    Dim mesaje As New List(Of String)
                    ' Messages shown while the main window is built, up to its licence verdict,
                    ' are collected first; corp then appends its own to the same list.
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                    corp(mesaje)
                Finally
                    If principala IsNot Nothing Then principala.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>Clicks a command of the tree's context menu on a node, confirming its messages.</summary>
    Private Shared Sub comanda(ByVal frm As frmInvestitii_2011, ByVal nod As Long, ByVal item As String, ByVal mesaje As List(Of String))
        ' The tree is reached by its member name and cast to its concrete type so getNod can look
        ' nodes up by their codStructura.
        Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
        mesaje.AddRange(cuDialoguri(Sub()
                                        ' Waits until the tree holds the node before selecting it,
                                        ' because a node the previous command just created may not
                                        ' be in the tree yet.
                                        panaLaSfarsit(Function() arbore.getNod(nod) IsNot Nothing)
                                        arbore.SelectedNode = arbore.getNod(nod)
                                        asteapta(200)
                                        ' The menu item is looked up by its member name and
                                        ' clicked, and the pauses let the selection and the
                                        ' command's work run through the message loop; no dialog
                                        ' handlers are passed, so only the messages shown are
                                        ' collected.
                                        CType(membru(frm, item), ToolStripMenuItem).PerformClick()
                                        asteapta(300)
                                    End Sub, New Dictionary(Of Type, Action(Of Form))))
    End Sub

    ''' <summary>A project, its object and the object's estimate made in the investments tree.</summary>
    Private Function proiectCuDeviz(ByVal frm As frmInvestitii_2011, ByVal mesaje As List(Of String), ByRef deviz As Long, Optional ByVal radacina As Long = 0) As Long
        ' A root of 0 stands for the Antemasuratoare root collection; the offers fact passes its
        ' own root instead.
        If radacina = 0 Then radacina = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
        comanda(frm, radacina, "tsmiAdaugareNou_Proiect_1", mesaje)
        Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
        ' Commits any cell edit the new project left open in the structure grid before the object
        ' is added under it.
        If grila.IsCurrentCellInEditMode Then grila.EndEdit()
        ' The root can already hold projects from earlier facts, so the newest investment-level
        ' child is the one just added.
        Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
        comanda(frm, proiect, "tsmiAdaugareNou_Obiecte_1", mesaje)
        ' The project is new, so it has a single object child and no MAX is needed; the same holds
        ' for the estimate under the new object.
        Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
        comanda(frm, obiect, "tsmiAdaugareNou_Devize_1", mesaje)
        deviz = cod("SELECT codStructura FROM Structura WHERE codParinte=" & obiect & " AND Nivel=" & enum_NivelStructuri.Deviz)
        ' The estimate's code goes back through ByRef and the project's code is returned, since
        ' the callers need both.
        Return proiect
    End Function

    <Fact>
    Public Sub DevizGeneral_DinSablonCuDouaCapitole_CuDevizAtasat_CalculeazaCampulFormula()
        inProgram(
            Sub(mesaje)
                ' A user's template: a chapter under the first, a field computed from Valoare.
                Dim codSablon As Long = sablonUtilizator(mesaje, New String() {"Dublu", "D", "[Val]*2"})
                ' Sets apart any rows named 'Cap invizibil' and expects two chapters in the new
                ' template; the joined messages explain a failure.
                Assert.True(2 = CInt(_db.Valoare("SELECT COUNT(*) FROM StructuraSablonDevizGeneral WHERE Denumire <> 'Cap invizibil' AND codSablonDevizGeneral=" & codSablon)), String.Join(" | ", mesaje))

                ' An estimate of 1000 in a project of the investments tree; the project's general estimate made
                ' from the template (as the tree's Adaugare deviz general does once its dialog picks it).
                Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                Dim deviz As Long
                Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz)
                ' The estimate's value is set straight in its Structura row, so the general
                ' estimate has 1000 to sum.
                _db.Executa("UPDATE Structura SET Valoare = 1000 WHERE codStructura = " & deviz)
                ' The tree's "Adaugare deviz general" on the project (disabled behind the licence): the user's template chosen in its dialog.
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(investitii, "trvInvestitii"), Investitii_DataSourceTreeview)
                arbore.SelectedNode = arbore.getNod(proiect)
                asteapta(200)
                Dim ales As Boolean = False
                mesaje.AddRange(cuDialoguri(Sub()
                                                ' The private Click handler is called through
                                                ' reflection because the menu item is disabled
                                                ' behind the licence, and clicking a disabled
                                                ' ToolStripItem does not raise Click.
                                                investitii.GetType.GetMethod("tsmiAdaugareNou_DevizGeneral_1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(investitii, New Object() {Nothing, EventArgs.Empty})
                                                asteapta(300)
                                            End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                                {GetType(frmSelectieEditare), Sub(f)
                                                                                  Dim lst As ListBox = CType(membru(f, "lstSelectie"), ListBox)
                                                                                  ' Setting SelectedValue to a code the list does not
                                                                                  ' hold leaves the value unchanged, so ales records
                                                                                  ' whether the template was really chosen; it is
                                                                                  ' asserted below so that a missing template fails
                                                                                  ' plainly.
                                                                                  lst.SelectedValue = codSablon
                                                                                  ales = CLng(lst.SelectedValue) = codSablon
                                                                                  CType(membru(f, "btnOK"), Button).PerformClick()
                                                                              End Sub}}))
                Assert.True(ales, String.Join(" | ", mesaje))
                ' The newest general-estimate node under the project is the one the command just
                ' made.
                Dim codDG As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.DevizGeneral)

                ' The general estimate as openFolder opens it; the estimate attached to the sub-chapter.
                Dim dg As frmEditareDevizGeneral = editorDG(codDG, "Fundatii", mesaje)
                ' The estimate is attached to the sub-chapter Fundatii, which editorDG made the
                ' current row.
                ataseazaDevize(dg, mesaje, deviz)
                Dim valori As DataTable = CType(membru(dg, "dtproprietati"), DataTable)
                ' Chapter names may carry text before them in Denumire, so the row is matched on
                ' its ending; Single fails unless exactly one row matches.
                Dim fundatii As DataRow = valori.Select("Denumire LIKE '%Fundatii'").Single
                ' Exactly one link row must tie this general estimate to the attached estimate.
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_DevizGeneralStructura_Structura WHERE codStructura=" & codDG & " AND codStructura_Deviz=" & deviz)))
                ' The chapter sums its estimate and computes its formula field from it.
                Assert.True(2000D = CDec(fundatii("Dublu_Calculat")), String.Join(" | ", mesaje))
                mesaje.AddRange(cuDialoguri(Sub()
                                                CType(membru(dg, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                dg.Close()
                                            End Sub, New Dictionary(Of Type, Action(Of Form))))
                ' No message starting with "Salvati" may have come up while saving and closing.
                Assert.DoesNotContain(mesaje, Function(m) m.StartsWith("Salvati"))
            End Sub)
    End Sub

    ''' <summary>The project's general estimate made from a template by the tree's "Adaugare deviz general" (disabled behind the licence).</summary>
    Private Function devizGeneralDinSablon(ByVal investitii As frmInvestitii_2011, ByVal proiect As Long, ByVal codSablon As Long, ByVal mesaje As List(Of String)) As Long
        ' Same path as in the first fact: select the project, call the disabled command's handler
        ' and pick the template in frmSelectieEditare, except that the choice is not checked.
        Dim arbore As Investitii_DataSourceTreeview = CType(membru(investitii, "trvInvestitii"), Investitii_DataSourceTreeview)
        arbore.SelectedNode = arbore.getNod(proiect)
        asteapta(200)
        mesaje.AddRange(cuDialoguri(Sub()
                                        investitii.GetType.GetMethod("tsmiAdaugareNou_DevizGeneral_1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(investitii, New Object() {Nothing, EventArgs.Empty})
                                        asteapta(300)
                                    End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                        {GetType(frmSelectieEditare), Sub(f)
                                                                          CType(membru(f, "lstSelectie"), ListBox).SelectedValue = codSablon
                                                                          CType(membru(f, "btnOK"), Button).PerformClick()
                                                                      End Sub}}))
        ' Returns the newest general-estimate node under the project; when the command adds none,
        ' this is the one the project already had.
        Return cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.DevizGeneral)
    End Function

    ''' <summary>The general estimate's editor as openFolder opens it, with the grid row of a chapter current.</summary>
    Private Shared Function editorDG(ByVal codDG As Long, ByVal capitol As String, ByVal mesaje As List(Of String)) As frmEditareDevizGeneral
        ' The editor is opened as openFolder opens it, and the second argument is passed as False.
        Dim dg As frmEditareDevizGeneral = frmEditareDevizGeneral.getInstance(codDG, False)
        Dim grila As DataGridView = CType(membru(dg, "dgvProprietati"), DataGridView)
        mesaje.AddRange(cuDialoguri(Sub()
                                        dg.Show()
                                        ' fillTree fills the editor, incarcata waits for it to
                                        ' finish loading, and only then can the chapter's row be
                                        ' found in the grid.
                                        dg.fillTree()
                                        RapoarteContracteTests.incarcata(dg)
                                        ' The current cell is set on the first row whose Denumire
                                        ' ends with the chapter's name; First throws when no row
                                        ' matches.
                                        grila.CurrentCell = grila.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Denumire").Value).EndsWith(capitol)).Cells("Denumire")
                                    End Sub, New Dictionary(Of Type, Action(Of Form))))
        Return dg
    End Function

    ''' <summary>A project whose object has two estimates, of 1000 and 500.</summary>
    Private Function proiectCuDouaDevize(ByVal investitii As frmInvestitii_2011, ByVal mesaje As List(Of String), ByRef deviz1 As Long, ByRef deviz2 As Long) As Long
        Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz1)
        ' The second estimate goes under the same object as the first, which is the first
        ' estimate's parent node.
        Dim obiect As Long = cod("SELECT codParinte FROM Structura WHERE codStructura=" & deviz1)
        comanda(investitii, obiect, "tsmiAdaugareNou_Devize_1", mesaje)
        ' The object already holds deviz1, so the newest estimate under it is the one just added.
        deviz2 = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & obiect & " AND Nivel=" & enum_NivelStructuri.Deviz)
        _db.Executa("UPDATE Structura SET Valoare = 1000 WHERE codStructura = " & deviz1)
        ' Values are written straight to Structura: 1000 and 500, which sum to 1500 in the
        ' chapter.
        _db.Executa("UPDATE Structura SET Valoare = 500 WHERE codStructura = " & deviz2)
        Return proiect
    End Function

    ''' <summary>The editor's "Ataseaza devize" on its current chapter: the estimates checked in its dialog, or Cancel when it does not list them all.</summary>
    Private Shared Sub ataseazaDevize(ByVal dg As frmEditareDevizGeneral, ByVal mesaje As List(Of String), ByVal ParamArray devize As Long())
        ' The menu item is clicked, and the handler answers the selection dialog that it shows.
        mesaje.AddRange(cuDialoguri(Sub()
                                        CType(membru(dg, "tsmiAtaseazaDevize"), ToolStripMenuItem).PerformClick()
                                        asteapta(500)
                                    End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                        {GetType(frmSelectieDevEchip), Sub(f)
                                                                           ' Answered once the dialog's timer has filled its tree.
                                                                           If membru(Of Timer)(f, "Timer1").Enabled Then Return
                                                                           ' The dialog's own tree holds the estimates it
                                                                           ' offers, looked up by codStructura.
                                                                           Dim selectie As Investitii_DataSourceTreeview = CType(membru(f, "trvSelectie"), Investitii_DataSourceTreeview)
                                                                           ' Every requested estimate must be listed; with none
                                                                           ' requested All is true and OK is pressed with
                                                                           ' nothing checked.
                                                                           Dim listate As Boolean = devize.All(Function(d) selectie.getNod(d) IsNot Nothing)
                                                                           ' The note joins the messages, so a later failed
                                                                           ' assertion shows why nothing was attached.
                                                                           If Not listate Then mesaje.Add("Ataseaza devize: nelistate")
                                                                           ' Nothing is checked when any estimate is missing,
                                                                           ' so the dialog is cancelled rather than attaching
                                                                           ' only part of them.
                                                                           For Each d As Long In If(listate, devize, New Long() {})
                                                                               selectie.getNod(d).Checked = True
                                                                           Next
                                                                           CType(membru(f, If(listate, "btnOK", "btnCancel")), Button).PerformClick()
                                                                       End Sub}}))
    End Sub

    ''' <summary>
    ''' The investments window shown, a project of two estimates (proiectCuDouaDevize) given its general
    ''' estimate from "Sablon HG 907.2016", whose editor has both estimates attached to the base investment's chapter.
    ''' </summary>
    Private Function editorDevizGeneralHG907CuDouaDevize(ByVal investitii As frmInvestitii_2011, ByVal mesaje As List(Of String), ByRef codDG As Long, ByRef proiect As Long, ByRef deviz1 As Long, ByRef deviz2 As Long) As frmEditareDevizGeneral
        ' Each step below depends on the one before: the window shown, then the project, then the
        ' general estimate and its editor, then the attachment.
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
        proiect = proiectCuDouaDevize(investitii, mesaje, deviz1, deviz2)
        ' The template is looked up by its name in the upgraded database rather than by a fixed
        ' code.
        codDG = devizGeneralDinSablon(investitii, proiect, cod("SELECT codSablonDevizGeneral FROM SablonDevizGeneral WHERE Denumire='Sablon HG 907.2016'"), mesaje)
        Dim dg As frmEditareDevizGeneral = editorDG(codDG, "investitia de baza", mesaje)
        ' Both estimates go to the chapter editorDG made current, the base investment's.
        ataseazaDevize(dg, mesaje, deviz1, deviz2)
        Return dg
    End Function

    <Fact>
    Public Sub DevizGeneral_DinSablonulHG907_DouaDevizeAtasateLaCapitol_SeInsumeaza()
        inProgram(
            Sub(mesaje)
                Dim codDG, proiect, deviz1, deviz2 As Long
                ' Both estimates attached to the chapter of the base investment.
                Dim dg As frmEditareDevizGeneral = editorDevizGeneralHG907CuDouaDevize(frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare), mesaje, codDG, proiect, deviz1, deviz2)
                ' Both attachments are written as links of this general estimate, one per
                ' estimate.
                Assert.True(2 = CInt(_db.Valoare("SELECT COUNT(*) FROM Link_DevizGeneralStructura_Structura WHERE codStructura=" & codDG)), String.Join(" | ", mesaje))
                Dim capitol As DataRow = CType(membru(dg, "dtproprietati"), DataTable).Select("Denumire LIKE '%investitia de baza'").Single
                ' The chapter's value is the sum of its estimates: 1000 + 500 = 1500.
                Assert.True(1500D = CDec(capitol("Valoare_Calculat")), String.Join(" | ", mesaje))
                ' Saved and closed, so the editor's instance is released before the fact ends.
                mesaje.AddRange(cuDialoguri(Sub()
                                                CType(membru(dg, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                dg.Close()
                                            End Sub, New Dictionary(Of Type, Action(Of Form))))
            End Sub)
    End Sub

    <Fact>
    Public Sub DevizGeneral_DinSablonulHG907CuDouaDevize_DatSablonulHG1179_DevizeleSeAtaseazaDinNou()
        inProgram(
            Sub(mesaje)
                Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                Dim codDG, proiect, deviz1, deviz2 As Long
                ' The estimate is saved and closed before the template is changed, so the second
                ' command works on data that is already stored.
                Dim dg As frmEditareDevizGeneral = editorDevizGeneralHG907CuDouaDevize(investitii, mesaje, codDG, proiect, deviz1, deviz2)
                mesaje.AddRange(cuDialoguri(Sub()
                                                CType(membru(dg, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                dg.Close()
                                            End Sub, New Dictionary(Of Type, Action(Of Form))))

                ' "Adaugare deviz general" again on the project: the same general estimate, from HG 1179; both estimates attached again.
                Assert.Equal(codDG, devizGeneralDinSablon(investitii, proiect, cod("SELECT codSablonDevizGeneral FROM SablonDevizGeneral WHERE Denumire='Sablon HG 1179.2002'"), mesaje))
                dg = editorDG(codDG, "investitia de baza", mesaje)
                ' The two estimates are attached again, now to the base investment chapter of the
                ' new template.
                ataseazaDevize(dg, mesaje, deviz1, deviz2)
                Dim capitol As DataRow = CType(membru(dg, "dtproprietati"), DataTable).Select("Denumire LIKE '%investitia de baza'").Single
                ' Prefixing "0" turns an empty or null value into "0", so the assertion fails on
                ' the value instead of on the conversion; "1500" becomes "01500", which is still
                ' 1500.
                Assert.True(1500D = CDec("0" & capitol("Valoare_Calculat").ToString), String.Join(" | ", mesaje))
                mesaje.AddRange(cuDialoguri(Sub()
                                                CType(membru(dg, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                dg.Close()
                                            End Sub, New Dictionary(Of Type, Action(Of Form))))
            End Sub)
    End Sub

    <Fact>
    Public Sub DevizGeneral_FormulaRefuzataInVedereaFormule_NuSeSalveazaSiSeRedeschide()
        inProgram(
            Sub(mesaje)
                ' Two editable fields with no formula; the chapter's price is given a formula
                ' below.
                Dim codSablon As Long = sablonUtilizator(mesaje, New String() {"Cantitate", "Q", ""}, New String() {"Pret unitar", "PU", ""})
                Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                Dim deviz As Long
                ' The project and its estimate are made first, then its general estimate from the
                ' template; the estimate's code is not used afterwards.
                Dim codDG As Long = devizGeneralDinSablon(investitii, proiectCuDeviz(investitii, mesaje, deviz), codSablon, mesaje)

                ' An incomplete formula typed as the chapter's price in the formulas view, then Save.
                Dim dg As frmEditareDevizGeneral = editorDG(codDG, "Fundatii", mesaje)
                Dim grila As DataGridView = CType(membru(dg, "dgvProprietati"), DataGridView)
                ' In the "Formule" view a cell holds the formula text, so what is typed below is
                ' taken as a formula and not as a value.
                CType(membru(dg, "tscmbAfisare"), ToolStripComboBox).SelectedItem = "Formule"
                Dim refuzat As List(Of String) = cuDialoguri(Sub()
                                                                grila.CurrentCell = grila.CurrentRow.Cells("Pret unitar")
                                                                grila.BeginEdit(True)
                                                                ' The formula is left with an open bracket, so it
                                                                ' cannot be valid.
                                                                grila.EditingControl.Text = "[Q]*("
                                                                grila.EndEdit()
                                                                asteapta(200)
                                                                CType(membru(dg, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                                ' These messages are kept apart from mesaje so that
                                                                ' the assertion below sees only what the edit, save
                                                                ' and close showed.
                                                                dg.Close()
                                                            End Sub, New Dictionary(Of Type, Action(Of Form)))
                ' No field of this general estimate holds text with "(" in it, so the refused
                ' formula was not stored.
                Assert.Equal(0, CInt(_db.Valoare("SELECT COUNT(*) FROM CampuriDGStructura WHERE Continut LIKE '%(%' AND codStructura=" & codDG)))
                ' Exactly one message came up, the refusal; any other, such as a save
                ' confirmation, would fail the comparison.
                Assert.Equal(New String() {"Formula nu este valida!"}, refuzat.ToArray)

                ' Reopened: its chapter shown.
                dg = editorDG(codDG, "Fundatii", mesaje)
                ' The reopened editor can still find and select the chapter, so the refused save
                ' left the chapter in place.
                Assert.EndsWith("Fundatii", CStr(CType(membru(dg, "dgvProprietati"), DataGridView).CurrentRow.Cells("Denumire").Value))
                dg.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' A user's template made in the templates' tree and window as openFolder makes it: a chapter, Fundatii,
    ''' and the fields given (name, symbol, formula; editable where the formula is empty).
    ''' </summary>
    Private Function sablonUtilizator(ByVal mesaje As List(Of String), ByVal ParamArray campuri As String()()) As Long
        ' The template collection is opened in the investments window of type Deviz_General, and
        ' incarcata waits on its "TimerStart" timer.
        Dim sabloane As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Deviz_General)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub()
                                                                  sabloane.Show()
                                                                  RapoarteContracteTests.incarcata(sabloane, "TimerStart")
                                                              End Sub))
        Dim colectie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Colectie Sabloane DG utilizator'")
        ' The new template is added under the users' template collection through the tree's
        ' context menu.
        comanda(sabloane, colectie, "tsmiAdaugareNou_SablonDG", mesaje)
        ' The template row is the one whose structure node is the newest of that level under the
        ' collection.
        Dim codSablon As Long = cod("SELECT codSablonDevizGeneral FROM SablonDevizGeneral WHERE codStructura=" &
                                    "(SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & colectie & " AND Nivel=1006)")
        Dim fereastraSablon As frmSabloaneDevizGeneral = frmSabloaneDevizGeneral.getInstance(codSablon)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub()
                                                                  fereastraSablon.Show()
                                                                  RapoarteContracteTests.incarcata(fereastraSablon)
                                                              End Sub))
        ' Fields are taken in the order given, one for each field dialog, and the loop below
        ' clicks "Camp nou" once per field, which keeps the queue and the dialogs in step.
        Dim deAdaugat As New Queue(Of String())(campuri)
        mesaje.AddRange(cuDialoguri(Sub()
                                        ' The chapter is added first, so the fields that follow
                                        ' belong to a template that already has Fundatii.
                                        CType(membru(fereastraSablon, "tsmiAdaugaCapitol"), ToolStripMenuItem).PerformClick()
                                        asteapta(300)
                                        For i As Integer = 1 To campuri.Length
                                            CType(membru(fereastraSablon, "tsmiCampNou"), ToolStripMenuItem).PerformClick()
                                            asteapta(300)
                                        Next
                                    End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                        {GetType(frmInformatii), Sub(f)
                                                                     ' The chapter's name is the only thing the
                                                                     ' information dialog is given before OK.
                                                                     CType(membru(f, "txtDenumire"), TextBox).Text = "Fundatii"
                                                                     CType(membru(f, "btnOK"), Button).PerformClick()
                                                                 End Sub},
                                        {GetType(frmAddModifCampuriDG), Sub(f)
                                                                            Dim camp As String() = deAdaugat.Dequeue
                                                                            CType(membru(f, "txtDenumire"), TextBox).Text = camp(0)
                                                                            CType(membru(f, "txtSimbol"), TextBox).Text = camp(1)
                                                                            ' An empty formula makes the field editable and any
                                                                            ' other makes it computed: {"Dublu", "D", "[Val]*2"}
                                                                            ' checks rbtnNeeditabil.
                                                                            CType(membru(f, If(camp(2) = "", "rbtnEditabil", "rbtnNeeditabil")), RadioButton).Checked = True
                                                                            CType(membru(f, "txtFormula"), TextBox).Text = camp(2)
                                                                            CType(membru(f, "btnOk"), Button).PerformClick()
                                                                        End Sub}}))
        ' Closed so that the template is reloaded from the database when the general estimate is
        ' made from it.
        fereastraSablon.Close()
        Return codSablon
    End Function

    <Fact>
    Public Sub DevizGeneral_DinSablon_CantitateSiPretTastateLaCapitol_CalculeazaValoareaCuTVA()
        inProgram(
            Sub(mesaje)
                ' Quantity and price are editable, and the VAT field computes Valoare times 1.19.
                Dim codSablon As Long = sablonUtilizator(mesaje, New String() {"Cantitate", "Q", ""}, New String() {"Pret unitar", "PU", ""}, New String() {"Valoare cu TVA", "TVA", "[Val]*1.19"})

                ' A project's general estimate made from the template by the tree's "Adaugare deviz general".
                Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                Dim deviz As Long
                Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz)
                Dim codDG As Long = devizGeneralDinSablon(investitii, proiect, codSablon, mesaje)

                ' The chapter's quantity and price typed in the grid's value cells, as the user types them.
                Dim deschide = Function() As DataRow
                                   Dim f As frmEditareDevizGeneral = frmEditareDevizGeneral.getInstance(codDG, False)
                                   mesaje.AddRange(cuDialoguri(Sub()
                                                                   f.Show()
                                                                   f.fillTree()
                                                                   RapoarteContracteTests.incarcata(f)
                                                               End Sub, New Dictionary(Of Type, Action(Of Form))))
                                   Return CType(membru(f, "dtproprietati"), DataTable).Select("Denumire LIKE '%Fundatii'").Single
                               End Function
                Dim dg As frmEditareDevizGeneral = Nothing
                Dim fundatii As DataRow = deschide()
                ' The editor is created inside the lambda, so it is found again among the open
                ' forms; Single also requires that only one is open.
                dg = Application.OpenForms.OfType(Of frmEditareDevizGeneral).Single
                Dim grila As DataGridView = CType(membru(dg, "dgvProprietati"), DataGridView)
                ' The code takes the chapter to be the grid's last row.
                Dim capitol As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).Last
                ' The chapter's Valoare formula typed in the formulas view, then its quantity and price in the values view.
                Dim afisare As ToolStripComboBox = CType(membru(dg, "tscmbAfisare"), ToolStripComboBox)
                ' First Valoare = [Q]*[PU] is typed in the formulas view, then 12 and 250 in the
                ' values view: Valoare = 12 × 250 = 3000, and the VAT field gives 3000 × 1.19 =
                ' 3570.
                For Each tastat In New String()() {New String() {"Formule", "Valoare", "[Q]*[PU]"}, New String() {"Valori", "Cantitate_Calculat", "12"}, New String() {"Valori", "Pret unitar_Calculat", "250"}}
                    afisare.SelectedItem = tastat(0)
                    grila.CurrentCell = capitol.Cells(tastat(1))
                    grila.BeginEdit(True)
                    grila.EditingControl.Text = tastat(2)
                    grila.EndEdit()
                    ' A pause after each edit lets the editor recompute before the view is changed
                    ' again.
                    asteapta(200)
                Next
                ' The row's values join the messages, so a failure shows every computed column.
                mesaje.Add(String.Join(";", fundatii.ItemArray.Select(Function(o) o.ToString)))
                ' Rounding to two decimals takes away any tail the computation leaves, and the "0"
                ' prefix turns an empty value into 0.
                Assert.True(3570D = Decimal.Round(CDec("0" & fundatii("Valoare cu TVA_Calculat").ToString), 2), String.Join(" | ", mesaje))
                mesaje.AddRange(cuDialoguri(Sub()
                                                CType(membru(dg, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                dg.Close()
                                            End Sub, New Dictionary(Of Type, Action(Of Form))))

                ' Kept on reopen.
                fundatii = deschide()
                Assert.True(3570D = Decimal.Round(CDec("0" & fundatii("Valoare cu TVA_Calculat").ToString), 2), String.Join(" | ", mesaje))
                Application.OpenForms.OfType(Of frmEditareDevizGeneral).Single.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ProgramulInvestitiei_DinMeniulInvestitiei_DouaActivitatiLegateSalvate_RamanLaRedeschidere()
        inProgram(
            Sub(mesaje)
                ' The main window closes at the licence verdict; the windows it would hold get a plain MDI host.
                Dim gazda As New Form With {.IsMdiContainer = True}
                Try
                    gazda.Show()
                    Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                    ' The investments window goes into the plain MDI host, so the windows it opens
                    ' have a host that stays open.
                    investitii.MdiParent = gazda
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                    Dim deviz As Long
                    Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz)
                    Dim codDeviz As Long = cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz)
                    ' Two articles in the object's estimate, as its editor saves them.
                    For Each a As Integer In New Integer() {1, 2}
                        ' Articles get codes 501 and 502, positions 1 and 2 and symbols CA01A1 and
                        ' CA01A2, all of type 'A', as rows of the estimate's own code.
                        _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, UM, Tip, ProcentMaterialMarunt) VALUES (" & codDeviz & ", " & 500 + a & ", " & a & ", 1, 'CA01A" & a & "', 'Beton " & a & "', 'mc', 'A', 0)")
                        ' Each article is linked into the estimate at its position with a quantity
                        ' of 10.
                        _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (" & codDeviz & ", " & 500 + a & ", " & a & ", " & a & ", 10)")
                    Next

                    ' The schedule as the tree's "Planificare (PM)" opens it on the project: the first time, after the merge dialog.
                    Dim arbore As Investitii_DataSourceTreeview = CType(membru(investitii, "trvInvestitii"), Investitii_DataSourceTreeview)
                    Dim deschide = Function() As frmPM
                                       arbore.SelectedNode = arbore.getNod(proiect)
                                       asteapta(200)
                                       Dim item As ToolStripMenuItem = CType(membru(investitii, "tsmiPM"), ToolStripMenuItem)
                                       ' Unlike the general estimate command, this item must be
                                       ' available and enabled, because PerformClick would do
                                       ' nothing otherwise.
                                       Assert.True(item.Available AndAlso item.Enabled, "tsmiPM")
                                       mesaje.AddRange(cuDialoguri(Sub()
                                                                       item.PerformClick()
                                                                       ' Its set-up, on the timer Shown starts, ends by hiding the loading label.
                                                                       panaLaSfarsit(Function() Application.OpenForms.OfType(Of frmPM).Any(Function(f) f.Visible AndAlso Not membru(Of Control)(f, "lgLoad").Visible))
                                                                   End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                                                       {GetType(frmComasare), Sub(f)
                                                                                                  Dim ok As Button = CType(membru(f, "btnOK"), Button)
                                                                                                  ' OK is pressed only once the merge dialog has
                                                                                                  ' enabled it; before that the handler leaves the
                                                                                                  ' dialog open.
                                                                                                  If ok.Enabled Then ok.PerformClick()
                                                                                              End Sub}}))
                                       ' Nothing when no schedule window opened, which the caller
                                       ' asserts; SingleOrDefault throws if two are open.
                                       Return Application.OpenForms.OfType(Of frmPM).SingleOrDefault
                                   End Function
                    Dim pm As frmPM = deschide()
                    Assert.True(pm IsNot Nothing, String.Join(" | ", mesaje))
                    Dim gantt As PlexityHide.GTP.Gantt = CType(membru(pm, "gantt1"), PlexityHide.GTP.Gantt)
                    ' Each visible node's bound row gives its Tip, the kind of activity in the
                    ' tree order of the schedule.
                    Dim activitati As List(Of String) = gantt.Grid.GridStructure.VisibleNodes.Select(Function(n) CStr(CType(n.ListItemWhenDataBound, DataRowView)("Tip"))).ToList
                    ' The investment, its object, the estimate and its two articles.
                    Assert.Equal(New String() {"Inv", "Ob", "Dev", "A", "A"}, activitati)

                    ' The two articles selected in the grid and linked, finish to start.
                    For Each n As PlexityHide.GTP.GridNode In gantt.Grid.GridStructure.VisibleNodes.Skip(3)
                        gantt.Grid.GridStructure.SelectedCells.Add(n.GetCell(0))
                    Next
                    mesaje.AddRange(cuDialoguri(Sub()
                                                    CType(membru(pm, "tsbtnLink"), ToolStripButton).PerformClick()
                                                    asteapta(300)
                                                End Sub, New Dictionary(Of Type, Action(Of Form))))
                    ' Single fails unless linking made exactly one link row in the window's
                    ' dataset.
                    Dim legatura As DataRow = CType(membru(pm, "DsGantt1"), DataSet).Tables("Link").Rows.Cast(Of DataRow).Single
                    Assert.Equal("FS", CStr(legatura("tipPrecedenta")))
                    ' Written to the working copy of the investment the window edits.
                    Assert.True(1 = CInt(_db.Valoare("SELECT COUNT(*) FROM PrecedentaGrupResursa WHERE codGrupResursaPredecesor = 501 AND codGrupResursaSuccesor = 502")), String.Join(" | ", mesaje))
                    ' SalvareEnabled set shows that the window holds unsaved changes.
                    Assert.True(CBool(membru(pm, "SalvareEnabled")))

                    ' Saved: the working copy goes back to the investment, the link with it.
                    CType(membru(pm, "tsbtnSalvare"), ToolStripButton).PerformClick()
                    ' The non-modal messages are read before the check, so a failed save shows
                    ' their wording.
                    Dim erori As String() = Application.OpenForms.OfType(Of MessageBoxNonModal).Select(Function(f) texte(f)).ToArray
                    Assert.False(CBool(membru(pm, "SalvareEnabled")), String.Join(" | ", erori))
                    ' After saving, the link is stored with the investment's own estimate code on
                    ' both its ends.
                    Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM PrecedentaGrupResursa WHERE codDevizPredecesor = " & codDeviz & " AND codGrupResursaPredecesor = 501 AND codDevizSuccesor = " & codDeviz & " AND codGrupResursaSuccesor = 502")))

                    ' Closed and opened again from the menu (a new working copy): the link is there.
                    mesaje.AddRange(cuDialoguri(Sub()
                                                    pm.Close()
                                                    asteapta(300)
                                                End Sub, New Dictionary(Of Type, Action(Of Form))))
                    ' deschide selects the project again, clicks the command and answers any merge
                    ' dialog, so the reopened window starts from a new working copy.
                    pm = deschide()
                    Assert.True(pm IsNot Nothing, String.Join(" | ", mesaje.Concat(Application.OpenForms.OfType(Of MessageBoxNonModal).Select(Function(f) texte(f)))))
                    legatura = CType(membru(pm, "DsGantt1"), DataSet).Tables("Link").Rows.Cast(Of DataRow).Single
                    Assert.Equal("FS", CStr(legatura("tipPrecedenta")))
                    pm.Close()
                Finally
                    gazda.Dispose()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ProprietatiProiect_DinProgramulInvestitiei_DataDeInceputSchimbata_SeSalveaza()
        inProgram(
            Sub(mesaje)
                Dim gazda As New Form With {.IsMdiContainer = True}
                Try
                    gazda.Show()
                    Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                    investitii.MdiParent = gazda
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                    Dim deviz As Long
                    Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz)
                    Dim arbore As Investitii_DataSourceTreeview = CType(membru(investitii, "trvInvestitii"), Investitii_DataSourceTreeview)
                    arbore.SelectedNode = arbore.getNod(proiect)
                    asteapta(200)
                    mesaje.AddRange(cuDialoguri(Sub()
                                                    CType(membru(investitii, "tsmiPM"), ToolStripMenuItem).PerformClick()
                                                    panaLaSfarsit(Function() Application.OpenForms.OfType(Of frmPM).Any(Function(f) f.Visible AndAlso Not membru(Of Control)(f, "lgLoad").Visible))
                                                End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                                    {GetType(frmComasare), Sub(f) CType(membru(f, "btnOK"), Button).PerformClick()}}))
                    Dim pm As frmPM = Application.OpenForms.OfType(Of frmPM).SingleOrDefault
                    Assert.True(pm IsNot Nothing, String.Join(" | ", mesaje))

                    ' The project's properties from the toolbar: the start moved a week on (the message it shows
                    ' confirmed), then OK.
                    Dim inceput As Date
                    ' The handler can run more than once for the same dialog, so these flags hold
                    ' its progress between calls.
                    Dim mutat As Boolean = False
                    mesaje.AddRange(cuDialoguri(Sub()
                                                    CType(membru(pm, "tsbtnProprietatiProiect"), ToolStripButton).PerformClick()
                                                    asteapta(300)
                                                End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                                    {GetType(frmProprietatiProiect), Sub(f)
                                                                                         Dim dtp As DateTimePicker = CType(membru(f, "dtpDataInceput"), DateTimePicker)
                                                                                         ' A Date left unset equals Nothing, so on the first
                                                                                         ' call the new start, a week after the picker's
                                                                                         ' date, is worked out and the change is posted to
                                                                                         ' run after the handler returns.
                                                                                         If inceput = Nothing Then
                                                                                             inceput = dtp.Value.Date.AddDays(7)
                                                                                             f.BeginInvoke(Sub()
                                                                                                               dtp.Value = inceput
                                                                                                               mutat = True
                                                                                                           End Sub)
                                                                                         ElseIf mutat Then
                                                                                             CType(membru(f, "btnOK"), Button).PerformClick()
                                                                                         End If
                                                                                     End Sub}}))
                    ' Written to the working copy of the investment the window edits.
                    Assert.Equal(inceput, CDate(_db.Valoare("SELECT DataInceputProiect FROM ProprietatiInvestitiePM WHERE codStructura=" & CLng(membru(pm, "_codInvestitieClona")))).Date)
                Finally
                    gazda.Dispose()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub BazaDePret_DinArbore_DouaPreturiSchimbateSalvate_RamanLaRedeschidere()
        inProgram(
            Sub(mesaje)
                ' No MDI host: the price base reads its host as the main window, which closes at the licence verdict.
                Dim investitii As frmInvestitii_2011 = Nothing
                Try
                    ' The offers window, where the price base is edited, from the root collection the template gives it.
                    Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_TipFereastraInvestitii.Oferte))
                    investitii = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                    Dim deviz As Long
                    ' The project is built under the offers root instead of the Antemasuratoare
                    ' one.
                    Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz, radacina)
                    Dim codDeviz As Long = cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz)
                    ' An article of three materials in the object's estimate, as its editor saves them.
                    _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, UM, Tip, ProcentMaterialMarunt) VALUES (" & codDeviz & ", 1, 1, 1, 'CA01A', 'Beton', 'mc', 'A', 0)")
                    _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (" & codDeviz & ", 1, 1, 1, 10)")
                    For i As Integer = 1 To 3
                        ' Materials M1 to M3 get codes 1 to 3, a price of 1 and quantity 2 each in
                        ' the article.
                        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (" & codDeviz & ", " & i & ", 1, 'M" & i & "', 'Material " & i & "', 'buc', 1, 'lei')")
                        _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate) VALUES (" & codDeviz & ", 1, " & i & ", 1, " & i & ", 2)")
                    Next

                    ' The tree's "Baza de pret" on the project, twice: prices typed and saved, then the window reopened.
                    For Each runda As Integer In New Integer() {1, 2}
                        mesaje.AddRange(cuDialoguri(Sub()
                                                        Dim arbore As Investitii_DataSourceTreeview = CType(membru(investitii, "trvInvestitii"), Investitii_DataSourceTreeview)
                                                        arbore.SelectedNode = arbore.getNod(proiect)
                                                        asteapta(200)
                                                        CType(membru(investitii, "tsmiBazaDePret"), ToolStripMenuItem).PerformClick()
                                                        ' Waits until a price-base list window exists and
                                                        ' its TimerStart timer has stopped, that is, until
                                                        ' it has finished loading.
                                                        panaLaSfarsit(Function() Application.OpenForms.OfType(Of frmLista_2012).Any(Function(l) Not membru(Of Timer)(l, "TimerStart").Enabled))
                                                    End Sub, New Dictionary(Of Type, Action(Of Form))))
                        Dim lista As frmLista_2012 = Application.OpenForms.OfType(Of frmLista_2012).SingleOrDefault
                        Assert.True(lista IsNot Nothing, runda & String.Join(" | ", mesaje))
                        ' Controls.Find searches nested controls, and the first match is taken as
                        ' the materials grid.
                        Dim dgv As DataGridView = CType(lista.Controls.Find("dgv_Material", True)(0), DataGridView)
                        ' The three materials inserted above must all be listed.
                        Assert.True(dgv.Rows.Count = 3, runda & ": " & String.Join(" | ", mesaje))
                        Dim bara As ToolStrip = CType(lista.Controls.Find("tsColoane", True)(0), ToolStrip)
                        ' The toolbar's ItemClicked handler is called directly with its "Preturi"
                        ' button, as a click on that button would call it.
                        lista.GetType.GetMethod("tsConfigurareSP_ItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lista, New Object() {bara, New ToolStripItemClickedEventArgs(bara.Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "Preturi"))})
                        ' The price column is found by the property it is bound to, not by the
                        ' column's name.
                        Dim pret As DataGridViewColumn = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "Pret")
                        ' Rows are found by the Simbol of their bound record, whatever order the
                        ' grid shows them in.
                        Dim randul = Function(simbol As String) dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Simbol")) = simbol)
                        If runda = 1 Then
                            ' M1 becomes 11.5 and M2 22.25, while M3 keeps its price of 1.
                            For Each p As KeyValuePair(Of String, String) In New Dictionary(Of String, String) From {{"M1", "11.5"}, {"M2", "22.25"}}
                                dgv.CurrentCell = randul(p.Key).Cells(pret.Index)
                                dgv.BeginEdit(True)
                                dgv.EditingControl.Text = p.Value
                                dgv.EndEdit()
                            Next
                            mesaje.AddRange(cuDialoguri(Sub()
                                                            CType(membru(lista, "tsbtnSalvare"), ToolStripButton).PerformClick()
                                                            asteapta(300)
                                                        End Sub, New Dictionary(Of Type, Action(Of Form))))
                            ' The save must show its confirmation and write M1's new price to
                            ' Resursa.
                            Assert.True(mesaje.Contains("Baza de pret a fost salvata."), String.Join(" | ", mesaje))
                            Assert.Equal(11.5, CDbl(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz=" & codDeviz & " AND Simbol='M1'")))
                        Else
                            ' Reopened (a new working copy of the project): the saved prices shown.
                            Assert.Equal(11.5, CDbl(CType(randul("M1").DataBoundItem, DataRowView)("Pret")))
                            Assert.Equal(22.25, CDbl(CType(randul("M2").DataBoundItem, DataRowView)("Pret")))
                            Assert.Equal(1.0, CDbl(CType(randul("M3").DataBoundItem, DataRowView)("Pret")))
                        End If
                        ' The list is closed at the end of each round, so the next round opens a
                        ' new one.
                        mesaje.AddRange(cuDialoguri(Sub()
                                                        lista.Close()
                                                        asteapta(300)
                                                    End Sub, New Dictionary(Of Type, Action(Of Form))))
                    Next
                    ' After both rounds M2 still holds 22.25 in the database, so the second
                    ' round's close did not undo the saved prices.
                    Assert.Equal(22.25, CDbl(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz=" & codDeviz & " AND Simbol='M2'")))
                Finally
                    ' Disposed in the Finally block because this fact has no host window to
                    ' dispose instead.
                    If investitii IsNot Nothing Then investitii.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The schedule merged at article level, on an article of quantity 10 with unit prices 2 for
    ''' materials and 3 for transport: its task's totals are 20 and 30.
    ''' </summary>
    <Fact>
    Public Sub ProgramulInvestitiei_ArticolCuCantitate10_TransportulEsteTotalCaMaterialele()
        inProgram(
            Sub(mesaje)
                Dim gazda As New Form With {.IsMdiContainer = True}
                Try
                    gazda.Show()
                    Dim investitii As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                    investitii.MdiParent = gazda
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() investitii.Show()))
                    Dim deviz As Long
                    Dim proiect As Long = proiectCuDeviz(investitii, mesaje, deviz)
                    Dim codDeviz As Long = cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz)
                    ' The article as the estimate's editor saves it.
                    _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, UM, Tip, ProcentMaterialMarunt, PretUnitarMateriale, PretUnitarTransport) VALUES (" & codDeviz & ", 601, 1, 1, 'CA02A1', 'Beton', 'mc', 'A', 0, 2, 3)")
                    ' The quantity of 10 is set on the article's link into the estimate.
                    _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (" & codDeviz & ", 601, 1, 1, 10)")

                    ' "Planificare (PM)" on the project, merged at article level (the dialog's default).
                    Dim arbore As Investitii_DataSourceTreeview = CType(membru(investitii, "trvInvestitii"), Investitii_DataSourceTreeview)
                    arbore.SelectedNode = arbore.getNod(proiect)
                    asteapta(200)
                    mesaje.AddRange(cuDialoguri(Sub()
                                                    CType(membru(investitii, "tsmiPM"), ToolStripMenuItem).PerformClick()
                                                    panaLaSfarsit(Function() Application.OpenForms.OfType(Of frmPM).Any(Function(f) f.Visible AndAlso Not membru(Of Control)(f, "lgLoad").Visible))
                                                End Sub, New Dictionary(Of Type, Action(Of Form)) From {
                                                    {GetType(frmComasare), Sub(f)
                                                                               Dim ok As Button = CType(membru(f, "btnOK"), Button)
                                                                               If ok.Enabled Then ok.PerformClick()
                                                                           End Sub}}))
                    Dim pm As frmPM = Application.OpenForms.OfType(Of frmPM).SingleOrDefault
                    Assert.True(pm IsNot Nothing, String.Join(" | ", mesaje))
                    ' Single fails unless the schedule holds exactly one task of type 'A', the
                    ' article.
                    Dim articol As DataRow = CType(membru(pm, "DsGantt1"), DataSet).Tables("Task").Select("Tip='A'").Single
                    ' Both totals are formatted with "0.##" in the invariant culture, so 20.00
                    ' gives "20": 10 × 2 = 20 for materials and 10 × 3 = 30 for transport, giving
                    ' "20 30".
                    Assert.Equal("20 30", CDec(articol("ValoareTotalaMateriale")).ToString("0.##", Globalization.CultureInfo.InvariantCulture) & " " & CDec(articol("ValoareTotalaTransport")).ToString("0.##", Globalization.CultureInfo.InvariantCulture))
                    pm.Close()
                Finally
                    ' Disposing the host also disposes the MDI children still open in it.
                    gazda.Dispose()
                End Try
            End Sub)
    End Sub

End Class
