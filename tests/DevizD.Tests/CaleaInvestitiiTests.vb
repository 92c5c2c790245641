' Drives the investments window the way a user does, on the database the class fixture provides,
' and checks both the rows stored and the controls shown. inArbore builds the session and the
' windows and gives each test a command that right-clicks a tree node and clicks a context-menu
' item named by its field. The other helpers add grid clicks, column-group clicks, Consulta
' choosers and project creation on top of it. Private handlers, fields and protected mouse methods
' are reached through reflection, and modal dialogs are answered by their type through the
' dictionaries passed to cuDialoguri. Each step looks up the code of the row it has just made, so
' the steps of a test must run in their written order.
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The investments tree's path behind the licence, on the database the program's upgrade builds:
''' the user logged in, the main window made (its constructor ends at the licence verdict), then the
''' measurements window as the main window opens it, its context menu's commands clicked on the
''' tree's nodes, and the windows the nodes open made as openFolder makes them.
''' </summary>
Public Class CaleaInvestitiiTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' xUnit makes the fixture once for the class (IClassFixture) and hands the same instance to
    ''' every test's constructor. Whatever it holds is shared by all the tests here, and every SQL
    ''' read and write below goes through it.
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so _db is the only state carried
    ''' from one test to the next.
    ''' </summary>
    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Runs a scalar query through the fixture and converts the result to Long. Queries that may
    ''' match no row are written as ISNULL(MAX(...), 0), so they yield a number that the later
    ''' "&lt;&gt; 0" asserts can test, with the messages as the failure text.
    ''' </summary>
    Private Function cod(ByVal sql As String) As Long
        Return CLng(_db.Valoare(sql))
    End Function

    ''' <summary>
    ''' The user logged in (the account the upgrade creates, remembered as the log-in keeps it; remote,
    ''' as in LoginTests), the main window made and the measurements window as it opens it; the steps
    ''' get the window, a command (a right click on a tree node, then a click on a context-menu item)
    ''' and the messages shown so far. The settings are put back after.
    ''' </summary>
    Friend Shared Sub inArbore(ByVal pasi As Action(Of frmInvestitii_2011, Action(Of Long, String), List(Of String)),
                         Optional ByVal fereastra As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Antemasuratoare)
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()

                Dim principala As frmWinDoc = Nothing
                Dim frm As frmInvestitii_2011 = Nothing
                Dim mesaje As New List(Of String)
                Try
                    ' The two windows are built and shown inside mesajeInTimp, so any message
                    ' raised while they load joins the same list that the later asserts print on
                    ' failure.
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            principala = New frmWinDoc()
                            ' The window kind comes from the optional argument. The offers and
                            ' contracts tests pass theirs, and the rest get the measurements
                            ' window.
                            frm = frmInvestitii_2011.getInstance(fereastra)
                            frm.Show()
                            ' A pause after Show, so the tree is filled before the tests read it
                            ' and click on it.
                            asteapta(500)
                        End Sub))
                    ' The tree is taken once, and comanda closes over it and over frm. For that
                    ' reason the tests that close and reopen the window (randulDupaRedeschidere,
                    ' the group test) do it as their last step.
                    Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                    ' comanda is the whole command: select the node with a right click, then click
                    ' the item found by its field name through PerformClick. The 200 ms wait lets
                    ' the item's handler and any tree refresh finish. Whatever messages appear go
                    ' into mesaje, so a failing assert can show what the program said.
                    Dim comanda = Sub(nod As Long, item As String)
                                      mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                                          Sub()
                                              clicDreapta(arbore, nod)
                                              CType(membru(frm, item), ToolStripMenuItem).PerformClick()
                                              asteapta(200)
                                          End Sub))
                                  End Sub
                    ' The test's steps run inside the Try, so both windows are disposed even when
                    ' an assert throws.
                    pasi(frm, comanda, mesaje)
                Finally
                    ' Each window is disposed only if it was made, in the reverse order of
                    ' creation. They are declared before the Try so this Finally can see whichever
                    ' of them a throwing constructor left behind.
                    If frm IsNot Nothing Then frm.Dispose()
                    If principala IsNot Nothing Then principala.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>A right click on the node, as the user opens the tree's context menu on it.</summary>
    Friend Shared Sub clicDreapta(ByVal arbore As Investitii_DataSourceTreeview, ByVal cod As Long)
        ' getNod finds the node by its Structura code. For a code the tree doesn't hold it gives
        ' Nothing (the bin test asserts exactly that), and the EnsureVisible call below then
        ' throws, so a missing node fails the test at once.
        Dim nod As TreeNode = arbore.getNod(cod)
        ' Setting SelectedNode raises the tree's selection events. The window reacts to the node
        ' as chosen before the mouse press arrives, which is why selecting a node alone sets up
        ' the settlement's grid in the first test.
        arbore.SelectedNode = nod
        ' EnsureVisible expands the node's parents and scrolls to it, so nod.Bounds is a real
        ' on-screen rectangle for the press coordinates below.
        nod.EnsureVisible()
        asteapta(200)
        ' OnMouseDown is protected on Control, so it is called through reflection. The press lands
        ' 2 px inside the node's left edge, halfway down it. For Bounds (40, 18, 60, 16) that is
        ' (42, 18 + 16 \ 2) = (42, 26), where the tree's own mouse-down handling finds this node.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(arbore, New Object() {New MouseEventArgs(MouseButtons.Right, 1, nod.Bounds.X + 2, nod.Bounds.Y + nod.Bounds.Height \ 2, 0)})
        asteapta(200)
    End Sub

    ''' <summary>
    ''' A right click on the node, its context menu then set as SeteazaMeniuContextTree sets it behind the
    ''' licence's menu right (off here): for the level setNivelCorectatTree gives the node, which is returned.
    ''' </summary>
    Private Shared Function meniulNodului(ByVal frm As frmInvestitii_2011, ByVal cod As Long) As Long
        ' The same tree field comanda uses. Here the menu is set up directly instead of through an
        ' item's click.
        Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
        clicDreapta(arbore, cod)
        ' MethodBase.Invoke writes ByRef results back into its argument array, so this array is
        ' how setNivelCorectatTree hands out its results. Element 0 starts at 0L, and after the
        ' call it holds the level that both the next call and the return value use.
        Dim nivelMeniu As Object() = {0L, False, Nothing}
        frm.GetType.GetMethod("setNivelCorectatTree", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, nivelMeniu)
        ' The menu's items are given the corrected level from element 0, the node's own Nivel and
        ' its code, so the items' Enabled and Available states are set for this node. The tests
        ' then read those states without opening the menu.
        frm.GetType.GetMethod("SeteazaVizibilitateContextMeniu", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm,
            New Object() {CType(membru(frm, "cmsInvestitii"), ContextMenuStrip).Items, nivelMeniu(0), arbore.SelectedDataSourceNode.DataSource.Nivel, cod})
        Return CLng(nivelMeniu(0))
    End Function

    ''' <summary>The paste's worker let finish: a limit only against a hang.</summary>
    Private Shared Sub lipireTerminata(ByVal frm As frmInvestitii_2011)
        ' The paste runs on the bgwPaste worker, so the database checks that follow must wait
        ' until IsBusy turns false. The tests also call this after "Salvare ca sablon" and after a
        ' project made from a template, before counting the rows those commands write.
        panaLaSfarsit(Function() Not CType(membru(frm, "bgwPaste"), System.ComponentModel.BackgroundWorker).IsBusy)
    End Sub

    ''' <summary>
    ''' One walk down the measurements tree: a top collection, a project named in the grid, its
    ''' object, estimate, settlement and take-off, then the settlement's statement grid, the
    ''' estimate's editor, the norms catalogue and the root's menu. Every step finds the code of the
    ''' row just made, so the order matters.
    ''' </summary>
    <Fact>
    Public Sub Arborele_ProiectObiectDevizSiSituatieDePlata_EditorulDevizului_CatalogulDeNorme()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' The measurements root is the top-level row named 'Antemasuratoare'. Most tests
                ' here find it the same way, directly or through proiectNou.
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)

                ' A collection at the tree's top takes the window's collection kind, so the tree lists it.
                comanda(radacina, "tsmiAdaugareNou_ColectieAntemasuratori_1")
                ' MAX takes the collection just added, the top-level row of that level with the
                ' highest code. The NotEqual check rules out MAX landing on the root itself, which
                ' would mean no row was added.
                Dim colectie As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=" & enum_NivelStructuri.Colectii_de_obiecte)
                Assert.NotEqual(radacina, colectie)
                Assert.NotNull(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(colectie))

                ' A project under the collection: its row is the grid's first, its name open for typing.
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                ' The project is added from the root's menu and lands under it. MAX picks it as
                ' the newest project there, which is why most tests read a new project's code this
                ' way.
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                ' The add leaves the new row's name cell in edit mode. The messages serve as the
                ' failure text, so a message box raised during the add shows in the report.
                Assert.True(grila.IsCurrentCellInEditMode, String.Join(" | ", mesaje))
                ' The current row's bound item is a DataRowView over a TreeViewSourceRow. Its
                ' codNod ties the grid row to the Structura code of the project just added.
                Assert.Equal(proiect, CType(CType(grila.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod)
                ' Text goes into the editing control, and EndEdit commits it as leaving the cell
                ' does. The next two asserts check that the commit reached both the database row
                ' and the node's text in the tree.
                grila.EditingControl.Text = "Scoala"
                grila.EndEdit()
                ' The name saved, and shown by the project's node in the tree.
                Assert.Equal("Scoala", CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & proiect)))
                Assert.Equal("Scoala", CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(proiect).Text)

                ' Its object, the object's estimate, and a settlement of the project (it hangs under it).
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                Dim deviz As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & obiect & " AND Nivel=" & enum_NivelStructuri.Deviz)
                ' codDeviz is the Deviz table's key for the estimate, separate from its Structura
                ' code. frmDeviz.getInstance below takes this key.
                Dim codDeviz As Long = cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz)
                comanda(proiect, "tsmiAdaugareNou_DecontInvestitie_1")
                Dim situatie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie)
                ' Only the beginning of the settlement's name is fixed, so StartsWith is used and
                ' the rest of the name is ignored.
                Assert.StartsWith("Situatie de plata", CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & situatie)))
                Assert.True(grila.Rows.Count >= 2, String.Join(" | ", mesaje))
                ' A take-off beside the estimate; each node shows its kind's icon (the settlement's, not calculated).
                comanda(obiect, "tsmiAdaugareNou_Antemasuratoare_1")
                Dim antemasuratoare As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & obiect & " AND Nivel=" & enum_NivelStructuri.Antemasurator)
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                ' The three image indexes are compared as one array, so a failure shows all three
                ' at once: estimate, take-off, then settlement.
                Assert.Equal({24, 23, 27}, {arbore.getNod(deviz).ImageIndex, arbore.getNod(antemasuratoare).ImageIndex, arbore.getNod(situatie).ImageIndex})
                ' The settlement chosen in the tree: its statement grid is set up, its column groups merged into its toolbar.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), situatie)))
                Assert.DoesNotContain(mesaje, Function(m) m.Contains("sourceToolStrip"))
                Assert.NotEqual(0, CType(membru(frm, "tsConfigurareSP"), ToolStrip).Items.Count)
                ' Its "Configurare grupuri coloane" stays on its toolbar.
                Assert.Same(membru(frm, "tsConfigurareSP"), CType(membru(frm, "tsbConfigurareGrupuriColoaneConfigurareSP"), ToolStripItem).Owner)

                ' The estimate in its editor, as openFolder makes it.
                Dim editor As frmDeviz = Nothing
                ' The editor is opened by its Deviz key inside mesajeInTimp, so any message from
                ' its load is printed if the Visible assert fails.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        editor = frmDeviz.getInstance(codDeviz, enum_TipEditor.Deviz, False)
                        editor.Show()
                        RapoarteContracteTests.incarcata(editor, "TimerEditorDeviz")
                    End Sub))
                Assert.True(editor.Visible, String.Join(" | ", mesaje))
                ' Disposed right away, so the editor doesn't stay open through the remaining
                ' steps.
                editor.Dispose()

                ' The norms catalogue, its tree's image lists as its designer names them.
                Using norme As frmIndicatoare = frmIndicatoare.getInstance()
                    Assert.NotNull(norme)
                End Using

                ' The root's menu offers the collection, for the level setNivelCorectatTree gives the root of this collection kind.
                Dim nivelMeniu As Long = meniulNodului(frm, radacina)
                Assert.True(CType(membru(frm, "tsmiAdaugareNou_ColectieAntemasuratori_1"), ToolStripMenuItem).Enabled, "nivel " & nivelMeniu)
            End Sub)
    End Sub

    ''' <summary>
    ''' The offers window on a new database: its root collection is in the tree, and the root's menu
    ''' adds a sibling collection and a project under the root.
    ''' </summary>
    <Fact>
    Public Sub ArboreleOfertelor_PeOBazaNoua_PornesteDeLaColectiaRadacina()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' The offers' root collection of a new database stands at the tree's top.
                Dim radacina As Long = cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                Assert.NotNull(arbore.getNod(radacina))

                ' Its context menu's "Colectie oferte" adds a collection of offers beside it.
                comanda(radacina, "tsmiAdaugareNou_ColectieOferte_1")
                ' MIN picks the offers root that the database starts with, and MAX picks the
                ' newest offers collection. Other tests add more collections of this kind, so they
                ' use the same MIN/MAX pair to tell the root from the collection they made.
                Dim colectie As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Assert.NotEqual(radacina, colectie)
                Assert.NotNull(arbore.getNod(colectie))

                ' And a project under it.
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                ' Exactly one project is expected under the root, so this step relies on the
                ' offers root having no project before it.
                Assert.Equal(1L, cod("SELECT COUNT(*) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' An object is copied from one project to another, the copy is deleted to the recycle bin, and
    ''' it is then restored to a destination picked in the selection dialog. Each stage checks both
    ''' the database and the tree.
    ''' </summary>
    <Fact>
    Public Sub Arborele_ObiectCopiatLipitPeAltProiectSiSters()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                ' This local lambda hides the class's proiectNou inside the test. It finds the
                ' project by its name instead of by MAX, so it relies on "Pod" and "Podet" each
                ' being unique under the root.
                Dim proiectNou = Function(nume As String) As Long
                                     comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                                     grila.EditingControl.Text = nume
                                     grila.EndEdit()
                                     Return cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='" & nume & "'")
                                 End Function
                Dim sursa As Long = proiectNou("Pod")
                comanda(sursa, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & sursa & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                Dim destinatie As Long = proiectNou("Podet")

                ' The object copied and pasted onto the other project: a copy with its estimate, the source kept.
                comanda(obiect, "tsmiCopy")
                ' Paste on the destination's node, after tsmiCopy on the object. The worker is
                ' waited for before any row is read.
                comanda(destinatie, "tsmiPaste")
                lipireTerminata(frm)
                ' The destination was empty, so the only Obiect row under it is the pasted copy.
                Dim copie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & destinatie & " AND Nivel=" & enum_NivelStructuri.Obiect)
                ' The copy must hold exactly one child that has a Deviz row, the copied estimate.
                ' The next line checks that the source object still has its one child, so the copy
                ' did not take the source's estimate away.
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura S INNER JOIN Deviz D ON D.codStructura=S.codStructura WHERE S.codParinte=" & copie)))
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=" & obiect)))

                ' The pasted estimate is a take-off here, as the paste makes it in this window: its node (the level openFolder
                ' opens it by) and its row (the node's level once the window is reopened) agree on it.
                Dim devizCopiat As Long = cod("SELECT S.codStructura FROM Structura S INNER JOIN Deviz D ON D.codStructura=S.codStructura WHERE S.codParinte=" & copie)
                ' The level is read twice: from the Structura row and from the node's DataSource.
                ' Both must be Antemasurator, so the tree and a reopened window agree on how to
                ' open it.
                Assert.Equal(CLng(enum_NivelStructuri.Antemasurator), cod("SELECT Nivel FROM Structura WHERE codStructura=" & devizCopiat))
                Assert.Equal(CLng(enum_NivelStructuri.Antemasurator), CLng(arbore.getNod(devizCopiat).DataSource.Nivel))
                ' Opened right after the paste as openFolder opens that level: the take-off's editor, with no message.
                Dim mesajeEditor As New List(Of String)
                ' A list of its own collects the messages, so only those shown while the editor
                ' opens count toward the "no message" condition. DevizS is the editor kind for
                ' that level.
                Dim editor As frmDeviz = EditorDevizTests.deschisInEditor(cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & devizCopiat), mesajeEditor, enum_TipEditor.DevizS)
                Assert.True(editor.Visible AndAlso mesajeEditor.Count = 0, String.Join(" | ", mesajeEditor))
                editor.Dispose()

                ' The copy deleted: it leaves the project for the recycle bin, in the base and in the tree; the source stays.
                mesaje.AddRange(cuDa(Sub()
                                         ' cuDa returns the messages shown while the delete runs,
                                         ' and they are added to mesaje. The bin test further down
                                         ' expects the delete's confirmation question among such
                                         ' messages.
                                         clicDreapta(arbore, copie)
                                         CType(membru(frm, "tsmiStergere"), ToolStripMenuItem).PerformClick()
                                     End Sub))
                ' Assert.True with a message is used instead of Assert.Equal, so the messages are
                ' printed when the destination still has children.
                Assert.True(0 = CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=" & destinatie)), String.Join(" | ", mesaje))
                Assert.Equal(0, arbore.getNod(destinatie).Nodes.Count)
                ' The recycle bin is the top-level row of TipColectie recycle. The delete moves
                ' the copy under it instead of removing the row, as the next assert shows.
                Dim cos As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.recycle))
                Assert.Equal(cos, cod("SELECT codParinte FROM Structura WHERE codStructura=" & copie))
                ' The node moves too: the copy's node now hangs under the bin's node in the same
                ' tree.
                Assert.Same(arbore.getNod(cos), arbore.getNod(copie).Parent)
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=" & sursa)))

                ' Restored from the bin in one try: the destination chosen in the selection dialog the
                ' object's level asks for, once its tree is filled; the object is back under it, in the base and in the tree.
                Dim alegere As New Timer With {.Interval = 200}
                ' Set once the dialog's destination has been chosen. The tick handler checks it,
                ' so the dialog is answered only once, and the assert after the restore requires
                ' it.
                Dim ales As Boolean = False
                ' The restore opens a modal dialog, and PerformClick does not return until that
                ' dialog closes. The answer therefore comes from this Windows Forms timer, whose
                ' ticks are processed by the dialog's own message loop every 200 ms.
                AddHandler alegere.Tick, Sub()
                                             ' OpenForms is copied with ToList first, because
                                             ' closing a form while enumerating the live
                                             ' collection would change it mid-loop.
                                             For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                 ' Only visible modal forms are handled. The
                                                 ' investments window and any other window that isn't
                                                 ' shown modally are left alone.
                                                 If Not f.Visible OrElse Not f.Modal Then Continue For
                                                 If TypeOf f Is frmSelectieNod_2011 Then
                                                     Dim arboreDialog As Investitii_DataSourceTreeview = CType(membru(f, "trvDevize"), Investitii_DataSourceTreeview)
                                                     ' Until the dialog's tree holds the destination's
                                                     ' node, this tick does nothing and the next one
                                                     ' tries again. After the first answer, later ticks
                                                     ' skip the dialog.
                                                     If ales OrElse arboreDialog.getNod(destinatie) Is Nothing Then Continue For
                                                     ales = True
                                                     arboreDialog.SelectedNode = arboreDialog.getNod(destinatie)
                                                     CType(membru(f, "btnAccepta"), Button).PerformClick()
                                                 Else
                                                     ' Any other modal form is treated as a message: the
                                                     ' text comes from its private msgbox_text field when
                                                     ' its type has one, otherwise from its caption. The
                                                     ' form is then closed, so the restore is not held
                                                     ' up.
                                                     Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                     mesaje.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text))
                                                     f.Close()
                                                 End If
                                             Next
                                         End Sub
                ' Started before the click, because the click blocks until the dialog is answered.
                alegere.Start()
                Try
                    clicDreapta(arbore, copie)
                    CType(membru(frm, "tsmiRestaurare"), ToolStripMenuItem).PerformClick()
                    asteapta(500)
                Finally
                    ' Stopped and disposed in Finally, so the timer can't tick into the later
                    ' asserts or tests even when the restore throws.
                    alegere.Stop()
                    alegere.Dispose()
                End Try
                ' ales must be True: the selection dialog appeared and its destination was chosen.
                ' A dialog that never opened fails here, with the messages collected on the way.
                Assert.True(ales, String.Join(" | ", mesaje))
                Assert.Equal(destinatie, cod("SELECT codParinte FROM Structura WHERE codStructura=" & copie))
                Assert.Same(arbore.getNod(destinatie), arbore.getNod(copie).Parent)
            End Sub)
    End Sub

    ''' <summary>
    ''' The contracts window: a top collection with a project "Hala" is copied and pasted into the
    ''' root collection, and the copy keeps the project.
    ''' </summary>
    <Fact>
    Public Sub ArboreleContractelor_ColectieCuProiectCopiataSiLipita()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.contracte))
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                ' A collection at the tree's top, beside the root collection, with a project.
                comanda(radacina, "tsmiAdaugareNou_ColectieContracte_1")
                ' MAX finds the collection just added: it is top-level and of the same TipColectie
                ' as the root, with the highest code.
                Dim colectie As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.contracte))
                comanda(colectie, "tsmiAdaugareNou_Proiect_1")
                ' The new project's name cell is still open for typing after the add, so the text
                ' goes straight into the editing control.
                grila.EditingControl.Text = "Hala"
                grila.EndEdit()

                ' Copied, then pasted into the root collection: a copy of the collection with its project.
                comanda(colectie, "tsmiCopy")
                comanda(radacina, "tsmiPaste")
                lipireTerminata(frm)
                ' An extra pause after the worker finishes, so the tree shows the pasted node
                ' before getNod is asked for it.
                asteapta(500)
                ' The pasted copy is a Colectie-level child of the root. ISNULL turns "no such
                ' row" into 0, which the next assert reports together with the messages.
                Dim copie As Long = cod("SELECT ISNULL(MAX(codStructura), 0) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Colectie)
                Assert.True(copie <> 0, String.Join(" | ", mesaje))
                ' The copied collection's project must carry the name "Hala", so the copy includes
                ' the collection's children.
                Assert.Equal("Hala", CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codParinte=" & copie & " AND Nivel=" & enum_NivelStructuri.Investitie)))
                Assert.NotNull(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(copie))
            End Sub, enum_TipFereastraInvestitii.Contracte)
    End Sub

    ''' <summary>
    ''' Two pastes in a row: a project with its object and estimate into another collection, then
    ''' that collection into the root. The second copy must contain the first copy, estimate
    ''' included.
    ''' </summary>
    <Fact>
    Public Sub Arborele_ProiectCopiatInAltaColectie_ColectiaCopiataCuProiectul()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                ' A second collection at the tree's top; a project of the root, with an object and its estimate.
                comanda(radacina, "tsmiAdaugareNou_ColectieAntemasuratori_1")
                ' MAX of top-level Colectie rows is the collection just added.
                Dim colectie As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=" & enum_NivelStructuri.Colectie)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EditingControl.Text = "Baraj"
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Baraj'")
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                ' The project's only child is the object added on the line above, so this subquery
                ' finds it without a level filter.
                comanda(cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect), "tsmiAdaugareNou_Devize_1")
                ' Copied, then pasted from the target's menu; the paste's worker let finish.
                Dim lipeste = Sub(sursa As Long, tinta As Long)
                                  ' lipeste copies, sets up the target's menu for its level
                                  ' through meniulNodului, pastes, then waits for the worker and
                                  ' the tree.
                                  comanda(sursa, "tsmiCopy")
                                  meniulNodului(frm, tinta)
                                  comanda(tinta, "tsmiPaste")
                                  lipireTerminata(frm)
                                  asteapta(500)
                              End Sub
                ' The estimate under a project's object (0 if none), in the base.
                Dim devizul = Function(p As Long) cod("SELECT ISNULL(MAX(S.codStructura), 0) FROM Structura O INNER JOIN Structura S ON S.codParinte=O.codStructura " &
                                                      "INNER JOIN Deviz D ON D.codStructura=S.codStructura WHERE O.codParinte=" & p)

                ' The project into the other collection: its copy with the object and the estimate, in the base and in the tree.
                lipeste(proiect, colectie)
                ' The copy is the newest project under the second collection. ISNULL gives 0 if
                ' the paste made nothing.
                Dim copie As Long = cod("SELECT ISNULL(MAX(codStructura), 0) FROM Structura WHERE codParinte=" & colectie & " AND Nivel=" & enum_NivelStructuri.Investitie)
                Assert.True(copie <> 0, String.Join(" | ", mesaje))
                ' devizul joins an object under the copied project with an estimate row under that
                ' object. It gives 0 when there is none, and getNod(0) then finds no node, so the
                ' NotNull check also covers the database side.
                Assert.NotNull(arbore.getNod(devizul(copie)))

                ' That collection into the root: its copy with the project, its object and estimate.
                lipeste(colectie, radacina)
                ' This MAX is the pasted collection: the root's only Colectie-level child made in
                ' this step.
                Dim copieColectie As Long = cod("SELECT ISNULL(MAX(codStructura), 0) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Colectie)
                Assert.True(copieColectie <> 0, String.Join(" | ", mesaje))
                ' The copied collection holds 'Baraj' because the first paste put a copy of the
                ' project into the collection before it was copied. The project's estimate must
                ' then have a node in the tree.
                Assert.NotNull(arbore.getNod(devizul(cod("SELECT codStructura FROM Structura WHERE codParinte=" & copieColectie & " AND Denumire='Baraj'"))))
            End Sub)
    End Sub

    ''' <summary>
    ''' An offer estimate file is imported through the Import/Export wizard into the measurements
    ''' root, and the test checks the investment, object, estimate, its labour resource and its
    ''' quantity, plus the tree node.
    ''' </summary>
    <Fact>
    Public Sub Arborele_DevizOfertaDocLibImportatSubColectie()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                ' An offer estimate (form C5) as frmImportDocLib reads it, in a temporary file.
                Dim fisier As String = ImportDevizeTests.fisierDocLib("Scoala DocLib")
                ' The temporary file is deleted in Finally, whether or not the import succeeds.
                Try
                    ' The main menu's Import/Export with the tree's window active: the wizard for its kind.
                    Using asistent As New frmImportExportNew2(frm.TipFereastra)
                        ' The wizard's final status is copied out of the lambda, so the assert
                        ' after cuDa can check it.
                        Dim stare As String = ""
                        mesaje.AddRange(cuDa(
                            Sub()
                                asistent.Show()
                                CType(membru(asistent, "rbImportDoclib"), RadioButton).Checked = True
                                CType(membru(asistent, "tbFisier"), TextBox).Text = fisier
                                ' selectNod returns whether the node was found and selected. The
                                ' destination root must be present in the wizard's own tree before
                                ' Next.
                                Assert.True(CType(membru(asistent, "trvStructura"), Investitii_DataSourceTreeview).selectNod(radacina, True))
                                Dim inainte As Button = CType(membru(asistent, "btnNext"), Button)
                                ' The first Next loads the importer, a Form hosted in
                                ' pnlImportator, and Single requires exactly one. The second Next,
                                ' once the first file node is checked, starts the import.
                                inainte.PerformClick()
                                ' The estimates the file holds, in the importer's tree: the investment checked.
                                Dim importator As Form = CType(membru(asistent, "pnlImportator"), Panel).Controls.OfType(Of Form)().Single()
                                CType(membru(importator, "trvDevize"), TreeView).Nodes(0).Checked = True
                                inainte.PerformClick()
                                Dim eticheta As Label = CType(membru(asistent, "lblProgresAll"), Label)
                                ' Polls until the progress label reads "Realizat".
                                panaLaSfarsit(Function() eticheta.Text = "Realizat")
                                stare = eticheta.Text
                            End Sub))
                        Assert.True(stare = "Realizat", String.Join(" | ", mesaje))
                    End Using
                Finally
                    IO.File.Delete(fisier)
                End Try

                ' The investment under the collection, its object and estimate, the labour resource in it; the tree shows them.
                Dim investitie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala DocLib'")
                ' The rows are found by the names the file carries: investment 'Scoala DocLib',
                ' object 'Corp A', estimate 'Zidarie'.
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & investitie & " AND Denumire='Corp A'")
                Dim deviz As Long = cod("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura WHERE S.codParinte=" & obiect & " AND S.Denumire='Zidarie'")
                Assert.Equal("Zidar categoria III lucrari de zidarie", CStr(_db.Valoare("SELECT Denumire FROM GrupResursa WHERE codDeviz=" & deviz & " AND Simbol='10001'")))
                ' The link table is read by estimate only, so this expects the estimate to have
                ' exactly one resource line, with quantity 10.
                Assert.Equal(10D, CDec(_db.Valoare("SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codDeviz=" & deviz)))
                Assert.True(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(investitie) IsNot Nothing, String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' Two euro rates added on the page the window opens on must be stored when the user switches
    ''' to another page.
    ''' </summary>
    <Fact>
    Public Sub ComponenteVariabile_CursurileAdaugatePePaginaDeDeschidere_SeSalveazaCandOParasesti()
        ' The count taken before the window opens is the baseline: after leaving the page there
        ' must be exactly two more rows.
        Dim inainte As Integer = CInt(_db.Valoare("SELECT COUNT(*) FROM CursEuro"))
        Using frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, False)
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    frm.Show()
                    asteapta(500)
                    ' Two rates typed into the euro page the window opens on.
                    Dim tabel As DataTable = CType(membru(frm, "_dtCursEuro"), DataTable)
                    ' Two different days, so the two rows don't share a date. The rates are 5 + 5
                    ' / 100 = 5.05 and 5 + 6 / 100 = 5.06, where / is floating-point division.
                    For Each zi As Integer In New Integer() {5, 6}
                        ' The rows are added straight to the window's private table, as typing in
                        ' its grid would add them, before any save.
                        Dim rand As DataRow = tabel.NewRow
                        tabel.Rows.Add(rand)
                        rand("Data") = New Date(2031, 1, zi)
                        rand("CursEuro") = 5 + zi / 100
                    Next
                    ' Leaving the page saves it.
                    Dim pagini As TabControl = CType(membru(frm, "TabControl1"), TabControl)
                    ' Selecting another tab is the "leaving" that has to trigger the save. The
                    ' wait lets that save complete before the count.
                    pagini.SelectedTab = CType(membru(frm, "tpICAEN"), TabPage)
                    asteapta(500)
                End Sub)
            ' The counts are compared with Assert.True so that the messages are printed on
            ' failure.
            Assert.True(inainte + 2 = CInt(_db.Valoare("SELECT COUNT(*) FROM CursEuro")), String.Join(" | ", mesaje))
        End Using
    End Sub

    ''' <summary>
    ''' "Optiuni raportare" on a project: the options shown match the template, two check options
    ''' are ticked over and applied, and a reopened window shows the stored values.
    ''' </summary>
    <Fact>
    Public Sub OptiuniRaportare_DinArbore_ArataOptiunileSiPastreazaDouaSchimbate()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                grila.EditingControl.Text = "Spital"
                grila.EndEdit()

                ' "Optiuni raportare" on the project: the configuration window, the options on its page.
                Dim configurare As Form = Nothing
                ' deschide runs the command, takes the single visible frmConfigurareInvestitie2,
                ' and finds the frmOptiuniRaportareNew hosted in the control named
                ' OptiuniRaportare, searching nested controls. configurare is kept for the later
                ' Close.
                Dim deschide = Function() As frmOptiuniRaportareNew
                                   comanda(proiect, "tsmiConfigurareRapoarte")
                                   configurare = Application.OpenForms.OfType(Of GarneTo.ConstructPM.frmConfigurareInvestitie2).Single(Function(f) f.Visible)
                                   Return configurare.Controls.Find("OptiuniRaportare", True)(0).Controls.OfType(Of frmOptiuniRaportareNew).Single
                               End Function
                ' The options window is opened, and every template option (an OptiuniRap row) must
                ' then have an own row in the prototype table, where codOptiune > -1 and codFisier
                ' = -1. Rows with codFisier > -1 are that option's file rows.
                Dim optiuni As frmOptiuniRaportareNew = deschide()
                ' Every option of the template stands in the window, each with its default value.
                Assert.Equal(CType(membru(optiuni, "DsRapoarte1"), dsOptiuniRaportare).OptiuniRap.Count,
                             CType(membru(optiuni, "_dtOptiuniPrototip"), DataTable).Select("codOptiune>-1 AND codFisier=-1").Length)
                ' Rows are read from the prototype grid of the window passed in, so the lambda
                ' works for either opening.
                Dim randuri = Function(f As frmOptiuniRaportareNew) CType(membru(f, "dgvPrototip"), DataGridView).Rows.Cast(Of DataGridViewRow).ToList
                ' The stored value of an option for this project, as MAX over its link rows, so
                ' rows that differ can't go unnoticed in the later comparisons.
                Dim valoare = Function(codOptiune As Long) CStr(_db.Valoare("SELECT MAX(Valoare) FROM Link_OptiuniRaportare_Structura WHERE codStructura=" & proiect & " AND codOptiune=" & codOptiune))
                ' The first two check-type options, taken from their own rows (codOptiune > -1).
                ' Fewer than two fails the Count assert below.
                Dim bifabile = randuri(optiuni).Where(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codOptiune")) > -1 AndAlso
                                                                 CInt(CType(r.DataBoundItem, DataRowView)("TipOptiune")) = TipOptiune.optiune_tip_check).Take(2).ToList
                Assert.True(2 = bifabile.Count, String.Join(" | ", mesaje))
                Dim coduri As Long() = bifabile.Select(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codOptiune"))).ToArray
                ' The values before the click, so the assert after "Aplica" can require a change
                ' in each.
                Dim inainte As String() = coduri.Select(Function(c) valoare(c)).ToArray

                ' Both ticked over, as the user clicks their check cells, then applied.
                Dim dgv As DataGridView = CType(membru(optiuni, "dgvPrototip"), DataGridView)
                For Each r As DataGridViewRow In bifabile
                    ' The grid's private CellContentClick handler is called through reflection
                    ' with the check column and the row index, as a click on the check box raises
                    ' it.
                    optiuni.GetType.GetMethod("dgvPrototip_CellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                        .Invoke(optiuni, New Object() {dgv, New DataGridViewCellEventArgs(dgv.Columns("colCheckBox").Index, r.Index)})
                Next
                ' The button is searched for anywhere in the configuration window, since the
                ' options window is nested inside it.
                CType(configurare.Controls.Find("btnAplica", True)(0), Button).PerformClick()
                ' Each of the two stored values must differ from its earlier value, so both clicks
                ' reached the database through "Aplica".
                For i As Integer = 0 To 1
                    Assert.NotEqual(inainte(i), valoare(coduri(i)))
                Next
                Dim dupa As String() = coduri.Select(Function(c) valoare(c)).ToArray
                configurare.Close()
                asteapta(200)

                ' Reopened: a new window, whose options show the values kept.
                Dim prima As frmOptiuniRaportareNew = optiuni
                ' Opened again through the same command. NotSame shows it is a new options window,
                ' so its table holds values read back from the database.
                optiuni = deschide()
                Assert.NotSame(prima, optiuni)
                Dim link As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraDataTable = CType(membru(optiuni, "DsRapoarte1"), dsOptiuniRaportare).Link_OptiuniRaportare_Structura
                For i As Integer = 0 To 1
                    ' The link table of the new window must hold the same Valoare for each option
                    ' that the database had after "Aplica".
                    Assert.Equal(dupa(i), link.Select("codOptiune=" & coduri(i)).First()("Valoare").ToString)
                Next
                configurare.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' Choosing C6 in the preview shows the sample project's data and its options, "&gt;|" goes to
    ''' the last page, and ticking off the option with code 215 and previewing again changes the
    ''' report.
    ''' </summary>
    <Fact>
    Public Sub OptiuniRaportare_RaportulAles_SeVedePeProiectulExempluCuOptiunileSetate()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                CType(membru(frm, "dgvInvestitiiStructura"), DataGridView).EndEdit()
                comanda(cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie), "tsmiConfigurareRapoarte")
                Dim configurare As Form = Application.OpenForms.OfType(Of GarneTo.ConstructPM.frmConfigurareInvestitie2).Single(Function(f) f.Visible)
                Dim optiuni As frmOptiuniRaportareNew = configurare.Controls.Find("OptiuniRaportare", True)(0).Controls.OfType(Of frmOptiuniRaportareNew).Single
                Dim bara As ToolStrip = CType(configurare.Controls.Find("tsPrevizualizare", True)(0), ToolStrip)
                ' The pages of the report in the preview panel, each a grid of one of its tables.
                Dim pagini = Function() CType(CType(optiuni._fReportViewer.TabControlRapoarte.SelectedTab, Garneto.ReportTools.reportViewTabPage).ReportView _
                                                  .Controls.OfType(Of CrystalDecisions.Windows.Forms.PageView).Single.Controls(0), TabControl)
                ' buton finds a toolbar item by its text, such as ">|" or "Previzualizare".
                Dim buton = Function(text As String) bara.Items.Cast(Of ToolStripItem).Single(Function(b) b.Text = text)
                ' pagini re-reads the selected report tab's page view on every call, so after a
                ' new preview the fresh pages are seen. rand takes the tab named after a table,
                ' whose first control is a grid bound to a DataTable, and returns that table's
                ' first row.
                Dim rand = Function(tabel As String) CType(CType(pagini().TabPages.Cast(Of TabPage).Single(Function(p) p.Text = tabel).Controls(0), DataGridView).DataSource, DataTable).Rows(0)

                ' C6 chosen: the materials of the sample project's estimate, under its name.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() CType(bara.Items("cmbRaport"), ToolStripComboBox).SelectedItem = "C6"))
                ' The viewer must exist and sit inside panPreview, so selecting C6 alone built the
                ' preview.
                Assert.True(optiuni._fReportViewer IsNot Nothing AndAlso optiuni.Controls.Find("panPreview", True)(0).Contains(optiuni._fReportViewer), String.Join(" | ", mesaje))
                Assert.Equal("Casa exemplu", rand("AntetRaport")("Investitie"))
                Assert.Equal("3400123", rand("Tabel_C6")("Simbol").ToString)
                Assert.Equal(True, rand("OptiuniRaportare")("Data_Afisare"))
                ' After ">|", the selected page index must be the last one: TabCount - 1.
                buton(">|").PerformClick()
                Assert.Equal(pagini().TabCount - 1, pagini().SelectedIndex)

                ' "Data" ticked off in the options, then shown again: the report follows.
                Dim dgv As DataGridView = CType(membru(optiuni, "dgvPrototip"), DataGridView)
                ' Single picks the option's own row, where codFisier = -1, not one of its file
                ' rows.
                Dim optiune As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codOptiune")) = 215 AndAlso CLng(CType(r.DataBoundItem, DataRowView)("codFisier")) = -1)
                optiuni.GetType.GetMethod("dgvPrototip_CellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                    .Invoke(optiuni, New Object() {dgv, New DataGridViewCellEventArgs(dgv.Columns("colCheckBox").Index, optiune.Index)})
                ' "Previzualizare" builds the report again from the current options, and
                ' Data_Afisare must then read False.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() buton("Previzualizare").PerformClick()))
                Assert.Equal(False, rand("OptiuniRaportare")("Data_Afisare"))
                configurare.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' The reporting options of a new measurements project, as "Optiuni raportare" on it opens them; the
    ''' steps get the options window, its configuration window (closed after them if still open), a click
    ''' on a cell of a row of the grid, as the user clicks it, the rows of an option (its own row, then its
    ''' files' rows when opened) and the messages shown.
    ''' </summary>
    Private Sub inOptiuniRaportare(ByVal pasi As Action(Of frmOptiuniRaportareNew, Form, Action(Of DataGridViewRow, String), Func(Of Long, List(Of DataGridViewRow)), List(Of String)))
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                ' A project is added under the measurements root with its default name, and its
                ' edit is ended before the options command runs on the newest project.
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                CType(membru(frm, "dgvInvestitiiStructura"), DataGridView).EndEdit()
                comanda(cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie), "tsmiConfigurareRapoarte")
                Dim configurare As Form = Application.OpenForms.OfType(Of GarneTo.ConstructPM.frmConfigurareInvestitie2).Single(Function(f) f.Visible)
                Try
                    Dim optiuni As frmOptiuniRaportareNew = configurare.Controls.Find("OptiuniRaportare", True)(0).Controls.OfType(Of frmOptiuniRaportareNew).Single
                    Dim dgv As DataGridView = CType(membru(optiuni, "dgvPrototip"), DataGridView)
                    ' clic makes the clicked cell the grid's current cell before the private
                    ' handler runs, as it is after a real click. Then it waits for any redraw.
                    Dim clic = Sub(r As DataGridViewRow, coloana As String)
                                   dgv.CurrentCell = r.Cells(coloana)
                                   optiuni.GetType.GetMethod("dgvPrototip_CellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                                       .Invoke(optiuni, New Object() {dgv, New DataGridViewCellEventArgs(dgv.Columns(coloana).Index, r.Index)})
                                   asteapta(200)
                               End Sub
                    ' randuri keeps an option's rows and orders them by whether codFisier > -1.
                    ' False sorts before True, so the own row comes first, then the file rows in
                    ' grid order. For example, rows at indexes 7, 8 and 9 with codFisier -1, 3 and
                    ' 5 come out in that order.
                    Dim randuri = Function(codOptiune As Long) dgv.Rows.Cast(Of DataGridViewRow) _
                                      .Where(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codOptiune")) = codOptiune) _
                                      .OrderBy(Function(r) CLng(CType(r.DataBoundItem, DataRowView)("codFisier")) > -1).ThenBy(Function(r) r.Index).ToList
                    pasi(optiuni, configurare, clic, randuri, mesaje)
                Finally
                    ' Disposed in Finally whether or not the steps already closed it. Disposing a
                    ' closed form does nothing more.
                    configurare.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' An option whose files disagree shows "Nedefinit" on its own row. Ticking the own row then
    ''' sets every file, and "Aplica" stores that.
    ''' </summary>
    <Fact>
    Public Sub OptiuniRaportare_OptiuneDaNuDiferitaIntreFisiere_ArataNedefinitSiBifataLeSeteazaPeToate()
        inOptiuniRaportare(
            Sub(optiuni, configurare, clic, randuri, mesaje)
                ' "Simbol investitie(WBS)" (Da/Nu), opened on its files and ticked over in the first of them only:
                ' its own row shows the three-state box's "Nedefinit".
                clic(randuri(10)(0), "colExtinsRestrans")
                ' The own row's expand cell opens its file rows. A count above 2 means the own row
                ' plus at least two files, so one file can differ from another.
                Assert.True(randuri(10).Count > 2)
                clic(randuri(10)(1), "colCheckBox")
                ' Only the first file row was ticked over, so the files now disagree and the own
                ' row's three-state cell must show "Nedefinit".
                Assert.Equal("Nedefinit", randuri(10)(0).Cells("colCheckBox").Value)
                ' Its own row ticked: every file ticked, and so stored by "Aplica".
                clic(randuri(10)(0), "colCheckBox")
                CType(configurare.Controls.Find("btnAplica", True)(0), Button).PerformClick()
                Assert.All(randuri(10), Sub(r) Assert.Equal(True, r.Cells("colCheckBox").Value))
                ' MIN and MAX of the stored values are joined with a space, so "True True" means
                ' every stored row is True. A single False would give "False True".
                Assert.Equal("True True", CStr(_db.Valoare("SELECT MIN(Valoare) + ' ' + MAX(Valoare) FROM Link_OptiuniRaportare_Structura WHERE codOptiune=10 AND codStructura=" & CLng(membru(optiuni, "_codStructura")))))
            End Sub)
    End Sub

    ''' <summary>
    ''' A numeric option shows its value in the number box when its value cell is clicked, and
    ''' closing the window with that row current raises no message.
    ''' </summary>
    <Fact>
    Public Sub OptiuniRaportare_OptiuneNumerica_ArataNumarulSiFereastraSeInchide()
        inOptiuniRaportare(
            Sub(optiuni, configurare, clic, randuri, mesaje)
                ' "Cumulare articole resurse cu pondere mica" (a number, 0 in every file): its value clicked, the
                ' number box shows it.
                clic(randuri(212)(0), "colValoare")
                Assert.Equal("0", CType(membru(optiuni, "txtValoareNumerica"), TextBox).Text)
                ' The window closed with that row current: no message, closed.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() configurare.Close()))
                ' A form shown without ShowDialog is disposed when it closes, so IsDisposed shows
                ' that the close went through.
                Assert.True(configurare.IsDisposed, String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' A comparison added next to an offers project is opened in the main window, the project is
    ''' ticked and a note is added on a line. The notes window opens as an MDI child with no
    ''' message, its bar button follows the comparison's, and the note is saved.
    ''' </summary>
    <Fact>
    Public Sub Comparativ_NotaAdaugataInFereastraPrincipala_SeDeschideFaraMesajSiSeSalveaza()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A collection of offers of its own, with a project.
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EditingControl.Text = "Scoala"
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Scoala'")
                ' Its object with an estimate, and a report folder.
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                comanda(proiect, "tsmiAdaugareNou_DosarRaportare_1")
                ' Exactly one report folder under the project. The comparison's list checked later
                ' must leave it out.
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.DosarRaportare)))
                ' A comparison beside it, as its "Adaugare nou" item's handler adds it (the item is enabled by the licence's comparison right).
                clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), radacina)
                ' The menu handler is called directly, with no sender, once the root is selected.
                ' The item's licence-driven Enabled state therefore doesn't stop the add.
                frm.GetType.GetMethod("tsmiAdaugareNou_ComparativInvestitii_1_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {Nothing, EventArgs.Empty})
                ' The comparison's key is found through its Structura row, which the handler puts
                ' under the collection.
                Dim codComparativ As Long = cod("SELECT CI.codComparativ FROM ComparativInvestitii CI INNER JOIN Structura S ON S.codStructura=CI.codStructura WHERE S.codParinte=" & radacina)

                ' The comparison in the main window, as openFolder makes it; the project ticked, "Adauga nota" on its line.
                Dim principala As frmWinDoc = Nothing
                ' A main window of the test's own, separate from the one inArbore made. The
                ' comparison and its notes become its MDI children, and it is disposed at the end.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                Dim comparativ As Garneto.ComparativInvestitii.frmComparativ = Garneto.ComparativInvestitii.frmComparativ.getInstance(codComparativ, False)
                Dim randuri As String() = Nothing
                Dim mesajeNota As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        comparativ.MdiParent = principala
                        comparativ.Show()
                        asteapta(500)
                        ' The drop-down item whose text is the project's name is clicked, ticking
                        ' the project into the comparison.
                        CType(membru(comparativ, "tsddbInvestitii"), ToolStripDropDownButton).DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Scoala").PerformClick()
                        Dim investitii As DataGridView = CType(membru(CType(membru(comparativ, "tcComparativ"), TabControl).SelectedTab, "Grid"), DataGridView)
                        ' The names in the project's column "Denumire_" & code are sorted, so they
                        ' can be compared with the expected names regardless of grid order.
                        randuri = investitii.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("Denumire_" & proiect).Value)).OrderBy(Function(n) n).ToArray
                        ' The current cell is put on the first row's name before "Adauga nota", so
                        ' the note belongs to that line.
                        investitii.CurrentCell = investitii.Rows(0).Cells("Denumire_" & proiect)
                        CType(membru(comparativ, "tsmiAdaugaNota"), ToolStripMenuItem).PerformClick()
                        ' The main window lists its windows on its bar as a child activates (its MdiChildActivate timer).
                        principala.refreshWindowList()
                        ' A pause after the refresh, so the bar lists both windows before they are
                        ' looked up.
                        asteapta(500)
                    End Sub)
                ' The notes window, in the main window with no message; its button follows its comparison's.
                Dim note As Garneto.ComparativInvestitii.frmRaportComparativ = Garneto.ComparativInvestitii.frmRaportComparativ.getInstance(codComparativ, proiect)
                ' The notes window for this comparison and project must have the test's main
                ' window as its MDI parent. Its open gave no message.
                Assert.Same(principala, note.MdiParent)
                Assert.Empty(mesajeNota)
                ' Its "Investitii" tab listed the project, its object and estimate, not the folder.
                Dim nume = Function(sql As String) CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE " & sql))
                ' Expected, after sorting: the project's name, its object's name, and the name of
                ' the row under the object, which is the estimate.
                Assert.Equal({"Scoala", nume("codStructura=" & obiect), nume("codParinte=" & obiect)}.OrderBy(Function(n) n), randuri)
                Dim bara As List(Of Form) = ferestrePeBara(principala)
                ' On the main window's bar, the notes window must come right after its comparison.
                Assert.Equal(bara.IndexOf(comparativ) + 1, bara.IndexOf(note))

                ' The note written and saved.
                CType(membru(note, "_dsRaportComparativ"), DataSet).Tables("ComparativInvestitiiRaport").Rows(0)("Observatie") = "pret mai mic"
                ' The note is written straight into the notes data set's row, then saved through
                ' the toolbar button. The query checks the stored Observatie.
                CType(membru(note, "tsbSalvare"), ToolStripButton).PerformClick()
                Assert.Equal("pret mai mic", CStr(_db.Valoare("SELECT Observatie FROM ComparativInvestitiiRaport WHERE codComparativ=" & codComparativ & " AND codInvestitie=" & proiect)))
                ' Both windows are closed and the test's main window disposed, so nothing stays
                ' open for later tests.
                note.Close()
                comparativ.Close()
                principala.Dispose()
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' On an offers project's row: the name typed in the properties panel, a material coefficient
    ''' typed in the grid, then a coefficient set chosen through Consulta. Each value must reach
    ''' Structura.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_DenumireDinProprietati_CoeficientTastat_SetDeCoeficienti_SeSalveaza()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A collection of offers of its own, with a project.
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                ' valoare reads one Structura column of the project by name. The column names
                ' differ from the grid's (IndexMaterialArticol for dgcolSporPretMat).
                Dim valoare = Function(coloana As String) _db.Valoare("SELECT " & coloana & " FROM Structura WHERE codStructura=" & proiect)

                ' The name typed in the properties panel, shown by its button: stored, and the node shows it.
                Dim butonProprietati As ToolStripButton = CType(membru(frm, "tsbtnHideProperties"), ToolStripButton)
                ' The panel button toggles, so it is clicked only when the panel is not already
                ' shown. A second click would hide it.
                If Not butonProprietati.Checked Then butonProprietati.PerformClick()
                ' With the name cell current, the properties grid lists that column as a row whose
                ' first cell holds "dgcolDenumire". asteapta polls until that row appears.
                grila.CurrentCell = grila.CurrentRow.Cells("dgcolDenumire")
                Dim proprietati As DataGridView = CType(membru(frm, "dgvProprietati"), DataGridView)
                Dim randDenumire = Function() proprietati.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells(0).Value) = "dgcolDenumire")
                asteapta(Function() randDenumire() IsNot Nothing)
                ' The fourth cell of that row is the one edited. BeginEdit(True) selects its text
                ' before the new text replaces it.
                proprietati.CurrentCell = randDenumire().Cells(3)
                proprietati.BeginEdit(True)
                proprietati.EditingControl.Text = "Bloc C1"
                proprietati.EndEdit()
                Assert.Equal("Bloc C1", CStr(valoare("Denumire")))
                Assert.Equal("Bloc C1", CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(proiect).Text)

                ' A material price coefficient typed in the project's row.
                grupulColoanei(frm, "dgcolSporPretMat")
                ' A cell of a hidden DataGridView column can't be made current, and trying throws,
                ' so grupulColoanei first shows the group that holds the column.
                grila.CurrentCell = grila.CurrentRow.Cells("dgcolSporPretMat")
                grila.BeginEdit(True)
                grila.EditingControl.Text = "1.07"
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() grila.EndEdit()))
                ' The coefficient is compared as a Double, with the messages as failure text in
                ' case the commit raised one.
                Assert.True(1.07 = CDbl(valoare("IndexMaterialArticol")), String.Join(" | ", mesaje))

                ' A set chosen through "Seturi de coeficienti" (the Consulta menu set as it opens on the set's cell): its name and values stored.
                _db.Executa("INSERT INTO SetCoeficienti (codSetCoeficienti, Data, Denumire, SporMaterial, SporManopera, SporUtilaj, SporTRA, SporFraht, SporSantier) " &
                            "VALUES (9001, '2026-01-01', 'Set test', 1.11, 1.12, 1.13, 1.14, 1.15, 1.16)")
                ' A set row with key 9001 and six coefficients has just been inserted. The last
                ' assert maps three of them onto the project: material 1.11, fraht 1.15 and
                ' santier 1.16.
                grupulColoanei(frm, "dgcolSetCoeficienti")
                grila.CurrentCell = grila.CurrentRow.Cells("dgcolSetCoeficienti")
                ' SeteazaMeniuConsulta is run for the current cell, so the Consulta items are set
                ' as they are when the menu opens there.
                frm.GetType.GetMethod("SeteazaMeniuConsulta", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
                ' When the chooser opens, the row named "Set test" is made current and the grid's
                ' private double-click handler is called, as a double click picks the set.
                Dim alege As New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmComponenteVariabile),
                    Sub(f)
                        Dim seturi As DataGridView = CType(membru(f, "dgvSetCoeficienti"), DataGridView)
                        seturi.CurrentCell = seturi.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("dgcolDenumireSetCoef").Value) = "Set test").Cells("dgcolDenumireSetCoef")
                        f.GetType.GetMethod("dgvSetCoeficienti_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {seturi, EventArgs.Empty})
                    End Sub}}
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(frm, "tsmiConsultaSeturiDeCoeficienti"), ToolStripMenuItem).PerformClick(), alege))
                Assert.True("Set test" = CStr(valoare("DenumireSetCoeficienti")), String.Join(" | ", mesaje))
                ' The set's 1.11 must replace the 1.07 typed earlier in the material column, with
                ' fraht and santier taken from the set too.
                Assert.Equal({1.11, 1.15, 1.16}, {CDbl(valoare("IndexMaterialArticol")), CDbl(valoare("SporPretFraht")), CDbl(valoare("SporPretSantier"))})
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    <Fact>
    Public Sub RandulProiectului_CodCPVSiCoeficientTastate_SeRecitescDupaRedeschidereaFerestrei()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A collection of offers of its own, with a project.
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)

                ' A CPV code and a material price coefficient typed in the project's row.
                Dim tasteaza = Sub(coloana As String, text As String)
                                   ' tasteaza shows the column's group, makes the project's cell
                                   ' current, types into the editing control and commits inside
                                   ' mesajeInTimp, so any message from the commit is kept.
                                   grupulColoanei(frm, coloana)
                                   grila.CurrentCell = grila.CurrentRow.Cells(coloana)
                                   grila.BeginEdit(True)
                                   grila.EditingControl.Text = text
                                   mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() grila.EndEdit()))
                               End Sub
                tasteaza("dgcolCodCPV", "45000000-7")
                tasteaza("dgcolSporPretMat", "1.11")

                ' The window closed and opened again, the project selected: its row in the grid's table.
                Dim rand As DataRow = randulDupaRedeschidere(frm, proiect, mesaje)
                ' The reopened window's grid table uses codCPV and SporPretMat for the two values,
                ' and both must come back as typed.
                Assert.Equal("45000000-7", CStr(rand("codCPV")))
                Assert.Equal(1.11, CDbl(rand("SporPretMat")))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>The window closed and opened again (of its kind), the node selected in its tree: the node's row in the grid's table.</summary>
    Private Shared Function randulDupaRedeschidere(ByVal frm As frmInvestitii_2011, ByVal nod As Long, ByVal mesaje As List(Of String)) As DataRow
        ' The kind is read from the private field, so the window opened again is of the same kind
        ' as the one closed.
        Dim fereastra As enum_TipFereastraInvestitii = CType(membru(frm, "_tipFereastra"), enum_TipFereastraInvestitii)
        ' Closed first, then asked for again by kind. The old frm is still disposed later by
        ' inArbore's Finally.
        frm.Close()
        Dim redeschisa As frmInvestitii_2011 = frmInvestitii_2011.getInstance(fereastra)
        Dim randuri As DataRow()
        Try
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    redeschisa.Show()
                    asteapta(500)
                    ' Selecting the node in the reopened tree loads its row into the grid's table.
                    clicDreapta(CType(membru(redeschisa, "trvInvestitii"), Investitii_DataSourceTreeview), nod)
                End Sub))
            ' The rows are read before the window is disposed. Select returns an array, so the
            ' rows can be handed out after the Finally.
            randuri = CType(membru(redeschisa, "_dtGridStructura"), DataTable).Select("codNod=" & nod)
        Finally
            redeschisa.Dispose()
        End Try
        ' Exactly one row for the node: none means it wasn't loaded, and two would mean a
        ' duplicate.
        Assert.True(randuri.Length = 1, String.Join(" | ", mesaje))
        Return randuri(0)
    End Function

    <Fact>
    Public Sub GrilaStructurii_ClicDreaptaPeProiect_DeschideMeniulCuAdaugareNou()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' The grid's menu is a right of the full licence (the read-only one the main window leaves here has none), as FisiereInstalareTests sets it.
                Dim licenta As clsDrepturiAplicatie.tipuriLicenta = clsDrepturiAplicatie.tipLicenta
                ' tipLicenta is shared state. It is set to full only for this test, and the
                ' Finally puts back the value saved above.
                clsDrepturiAplicatie.tipLicenta = clsDrepturiAplicatie.tipuriLicenta.full
                Try
                    Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                    Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                    comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                    grila.EndEdit()
                    ' A right press on the project's name, the menu shown at its release: "Adaugare nou" in it, no message.
                    Dim celula As Rectangle = grila.GetCellDisplayRectangle(grila.Columns("dgcolDenumire").Index, 0, False)
                    ' The cell's display rectangle gives the press point, 5 px inside its top-left
                    ' corner, and the place where the menu is shown.
                    Dim meniu As ContextMenuStrip = CType(membru(frm, "cmsInvestitii"), ContextMenuStrip)
                    Dim mesajeClic As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
                                .Invoke(grila, New Object() {New MouseEventArgs(MouseButtons.Right, 1, celula.X + 5, celula.Y + 5, 0)})
                            ' Shown only if the grid has a context menu after the press, as a
                            ' release would show it. The assert then requires cmsInvestitii to be
                            ' the visible one.
                            If grila.ContextMenuStrip IsNot Nothing Then grila.ContextMenuStrip.Show(grila, celula.Location)
                            asteapta(200)
                        End Sub)
                    Assert.True(meniu.Visible AndAlso mesajeClic.Count = 0, String.Join(" | ", mesajeClic))
                    ' Available is the item's own setting, whether or not its owner is on screen,
                    ' so the check doesn't depend on how the menu is drawn.
                    Assert.True(meniu.Items("tsmiAdaugareNou").Available)
                    ' Closed, so the open menu doesn't linger into later steps or tests.
                    meniu.Close()
                Finally
                    clsDrepturiAplicatie.tipLicenta = licenta
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' A work category code typed in the project's row must be stored unchanged in
    ''' CodCategorieLucrari.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_CodCategorieLucrariTastat_SeSalveazaCaText()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                ' "CL07" typed in the project's work category code cell: stored as typed.
                grupulColoanei(frm, "dgcolCodCategorieLucrari")
                ' The column's group is shown first, because its cell can't be made current while
                ' the column is hidden.
                grila.CurrentCell = grila.CurrentRow.Cells("dgcolCodCategorieLucrari")
                grila.BeginEdit(True)
                grila.EditingControl.Text = "CL07"
                grila.EndEdit()
                Assert.Equal("CL07", Convert.ToString(_db.Valoare("SELECT CodCategorieLucrari FROM Structura WHERE codStructura=" & proiect)))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Configurare grupuri coloane" is closed with OK three times, and after each time the last
    ''' group button shows its columns and hides the first group's others.
    ''' </summary>
    <Fact>
    Public Sub ConfigurareGrupuriColoane_DeTreiOri_GrupulAlesIsiArataColoanele()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A click on a toolbar's button, as the mouse gives it.
                Dim clic = Sub(strip As ToolStrip, buton As ToolStripItem)
                               ' The press point is the button's centre, by integer division.
                               ' Bounds (100, 2, 23, 22) gives (100 + 11, 2 + 11) = (111, 13). The
                               ' move comes first so the strip knows the item under the mouse
                               ' before the press and release.
                               Dim p As New Point(buton.Bounds.X + buton.Bounds.Width \ 2, buton.Bounds.Y + buton.Bounds.Height \ 2)
                               For Each m As String In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
                                   GetType(ToolStrip).GetMethod(m, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(strip, New Object() {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
                               Next
                           End Sub
                Dim configurare As ToolStripButton = CType(membru(frm, "tsbConfigurareGrupuriColoane"), ToolStripButton)
                ' The configure button's own strip, which may differ from the bar that carries the
                ' group buttons.
                Dim baraConfigurare As ToolStrip = configurare.Owner
                Dim bara As ToolStrip = CType(membru(frm, "tsButoaneStandard"), ToolStrip)
                Dim ok As New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmInvestitii_ConfigurareSeturiColoane), Sub(f) CType(membru(f, "btnOK"), Button).PerformClick()}}
                ' Mono's third revert of the groups' merge threw, so the dialog is used three times.
                For i As Integer = 1 To 3
                    ' "Configurare grupuri coloane", its dialog closed with OK; then the last group's button on the toolbar.
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() clic(baraConfigurare, configurare), ok))
                    ' Every button on the standard bar except the configure button counts as a
                    ' group. At least two are needed so the first and last differ.
                    Dim grupuri As List(Of ToolStripButton) = bara.Items.OfType(Of ToolStripButton).Where(Function(b) b IsNot configurare).ToList
                    Assert.True(grupuri.Count > 1, String.Join(" | ", mesaje))
                    clic(bara, grupuri.Last)
                    ' Its columns shown, the first group's others hidden.
                    Dim coloane = Function(b As ToolStripButton) CType(b.Tag, List(Of DataGridViewColumn))
                    ' Each group button's Tag is its column list. The last group's columns must
                    ' all be visible, and the first group's columns that are not in the last group
                    ' must all be hidden.
                    Assert.True(coloane(grupuri.Last).All(Function(c) c.Visible) AndAlso
                                coloane(grupuri(0)).Except(coloane(grupuri.Last)).All(Function(c) Not c.Visible), String.Join(" | ", mesaje))
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' A project's name still in edit when the grid's mouse-down handler runs, and the grid menu's
    ''' "Obiecte" is clicked: the name is saved, the object is added, and the grid shows the name
    ''' again.
    ''' </summary>
    <Fact>
    Public Sub GrilaProiectelor_DenumireInEditare_AdaugareObiecteDinMeniulGrilei_DenumireaSalvataSiObiectulAdaugat()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                ' The name typed, its cell still in edit; a right click on the row's symbol cell, then the grid's menu "Adaugare nou > Obiecte".
                grila.EditingControl.Text = "Bloc C1"
                ' The private mouse-down handler gets a right press at (2, 2), the grid's top-left
                ' corner, followed by the menu item's click, all inside mesajeInTimp.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        frm.GetType.GetMethod("dgvInvestitiiStructura_MouseDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
                            .Invoke(frm, New Object() {grila, New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0)})
                        CType(membru(frm, "tsmiAdaugareNou_Obiecte_1"), ToolStripMenuItem).PerformClick()
                        asteapta(200)
                    End Sub))
                ' The name typed but never ended with EndEdit must still be stored, so the grid's
                ' own handling committed it.
                Assert.True("Bloc C1" = CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & proiect)), String.Join(" | ", mesaje))
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)))
                ' The grid shows the project's row again, its name in its cell.
                Assert.Contains("Bloc C1", grila.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("dgcolDenumire").Value)))
            End Sub)
    End Sub

    ''' <summary>
    ''' A symbol typed in the project's row is stored, the reloaded grid shows symbol and name, and
    ''' the reports grid lists its reports.
    ''' </summary>
    <Fact>
    Public Sub GrilaProiectelor_SimbolTastat_SeSalveaza_GrilaSiRapoarteleArataRandurile()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EditingControl.Text = "Bloc C1"
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                ' A symbol typed in the project's row.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        ' The symbol cell is made current and typed into, with a pause after
                        ' EndEdit so the grid and the reports list are filled again before they
                        ' are read.
                        grila.CurrentCell = grila.CurrentRow.Cells("dgcolSimbol")
                        grila.BeginEdit(True)
                        grila.EditingControl.Text = "P01"
                        grila.EndEdit()
                        asteapta(500)
                    End Sub))
                ' Compared with Assert.True, so the messages are printed if the symbol wasn't
                ' stored.
                Assert.True("P01" = CStr(_db.Valoare("SELECT Simbol FROM Structura WHERE codStructura=" & proiect)), String.Join(" | ", mesaje))
                ' The grid filled again shows the project's row, its symbol and name in their cells.
                Assert.Contains("P01 Bloc C1", grila.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("dgcolSimbol").Value) & " " & Convert.ToString(r.Cells("dgcolDenumire").Value)))
                ' The reports list, filled with it, shows its reports' names.
                Dim rapoarte As DataGridView = CType(membru(frm, "dgvInvestitiiRapoarte"), DataGridView)
                ' Symbol and name of each report row are joined with one space and must match
                ' exactly, including the double space inside the expected name.
                Assert.Contains("AMcp.rpt AMcp - Antemasuratoare -  cumulat proiect", rapoarte.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("dgcolGridRapSimbol").Value) & " " & Convert.ToString(r.Cells("dgcolGridRapDenumire").Value)))
            End Sub)
    End Sub

    ''' <summary>
    ''' A project whose estimate holds two catalogue materials must show, after a reload, its direct
    ''' costs, totals and TVA from the query, along with the transport coefficient typed earlier.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_CeluleleArataCheltuielileSiTotalurileInterogarii_SiCoeficientulSantierDupaReincarcare()
        ' Two catalogue materials with unit prices 0.5 and 40 are added before the windows open,
        ' so the editor can find them by name.
        EditorDevizTests.adaugaMaterialInCatalog(900951, "MTB01", "Ciment bloc", 0.5D)
        EditorDevizTests.adaugaMaterialInCatalog(900952, "MTB02", "Nisip bloc", 40D)
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A collection of offers of its own, with project "Bloc C1"; 1.08 typed as its site transport price coefficient.
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                grila.EditingControl.Text = "Bloc C1"
                grila.EndEdit()
                Dim proiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Bloc C1'")
                grupulColoanei(frm, "dgcolSporPretTransportSantier")
                grila.CurrentCell = grila.CurrentRow.Cells("dgcolSporPretTransportSantier")
                grila.BeginEdit(True)
                grila.EditingControl.Text = "1.08"
                ' The coefficient 1.08 is committed before the estimate is added. It must still be
                ' in the row read after the reload.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() grila.EndEdit()))

                ' Its object's estimate: 5 x MTB01 at 0.5 and 2 x MTB02 at 40 added in its editor, calculated and saved.
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                Dim editor As frmDeviz = EditorDevizTests.deschisInEditor(cod("SELECT D.codDeviz FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura WHERE S.codParinte=" & obiect), mesaje)
                ' Each tuple is name, row number and quantity. adaugaMaterial returns the editor's
                ' grid, and row Item2 - 1 (0, then 1) gets the quantity Item3, 5 and then 2.
                For Each material In {Tuple.Create("Ciment bloc", 1, 5D), Tuple.Create("Nisip bloc", 2, 2D)}
                    EditorDevizTests.adaugaMaterial(editor, material.Item1, mesaje, material.Item2).Rows(material.Item2 - 1).Cells("dgvCD_col_cntDB").Value = material.Item3
                Next
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        ' Calculated before saving, so the totals are stored before the editor
                        ' closes and the project's row is read again.
                        EditorDevizTests.calculeaza(editor)
                        CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        editor.Close()
                        asteapta(500)
                    End Sub))

                ' The collection chosen, then the project: its row read again from the base. Its cells show its name, the
                ' query's direct costs and totals (82.5; 98.175 with its 19 % TVA) and the coefficient.
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                clicDreapta(arbore, radacina)
                clicDreapta(arbore, proiect)
                Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(CType(r.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod = proiect)
                ' The cells are formatted with the invariant culture, so decimals use a point
                ' whatever the user's culture. Material 5 × 0.5 + 2 × 40 = 2.5 + 80 = 82.5, which
                ' is also the direct cost and totals. With 19 % TVA the general total is 82.5 ×
                ' 1.19 = 98.175.
                Dim celule As String = String.Join(" ", {"dgcolDenumire", "dgcolChDirMaterial", "dgcolChDirManopera", "dgcolChDirUtilaj", "dgcolChDirTransport", "dgcolChDir", "dgcolValoareRecapitulatie",
                                                         "dgcolTotalValoareDevize", "dgcolTotalValoareEchipamente", "dgcolTotalValoare", "dgcolTotalGeneral", "dgcolSporPretTransportSantier"} _
                                                         .Select(Function(c) Convert.ToString(rand.Cells(c).Value, Globalization.CultureInfo.InvariantCulture)))
                Assert.True(celule = "Bloc C1 82.5 0 0 0 82.5 0 82.5 0 82.5 98.175 1.08", celule & " | " & String.Join(" | ", mesaje))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub
    ''' <summary>
    ''' An offers project with a two-line estimate is saved as a template, and a new project made
    ''' from that template under the collection has the same lines.
    ''' </summary>
    <Fact>
    Public Sub SablonDeProiect_SalvatDinOferte_ProiectNouDinElCuLiniileDevizului()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A collection of offers of its own, beside the root one.
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim proiect As Long = proiectNou(frm, comanda, radacina, "Bloc T1")
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                ' The estimate is filled by douaArticole. linii, written just below, counts the
                ' resource lines of all estimates under a project's objects, and 2 is expected for
                ' both the template and the new project.
                RapoarteContracteTests.douaArticole(cod("SELECT D.codDeviz FROM Structura S INNER JOIN Deviz D ON D.codStructura=S.codStructura WHERE S.codParinte=" & obiect))
                ' The lines of the estimates under a project's objects.
                Dim linii = Function(p As Long) CInt(_db.Valoare("SELECT COUNT(*) FROM Structura O INNER JOIN Structura S ON S.codParinte=O.codStructura " &
                                                                 "INNER JOIN Deviz D ON D.codStructura=S.codStructura INNER JOIN GrupResursa G ON G.codDeviz=D.codDeviz WHERE O.codParinte=" & p))

                ' Saved as a template: its copy under the offers' template collection, with the estimate's lines.
                comanda(proiect, "tsmiSabloaneDeProiect_SalvareCaSablon")
                ' Saving as a template is followed by the same wait for the paste worker before
                ' the template is looked for.
                lipireTerminata(frm)
                ' The templates collection is the top-level row of TipColectie
                ' sabloanepredefiniteinvestitii, and the template is the newest row named 'Bloc
                ' T1' under it.
                Dim sabloane As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.sabloanepredefiniteinvestitii))
                Dim sablon As Long = cod("SELECT ISNULL(MAX(codStructura), 0) FROM Structura WHERE codParinte=" & sabloane & " AND Denumire='Bloc T1'")
                Assert.True(sablon <> 0, String.Join(" | ", mesaje))
                Assert.Equal(2, linii(sablon))

                ' Listed in the collection's "Din sablon de proiect"; chosen there, a new project made from it with its lines.
                meniulNodului(frm, radacina)
                ' The template slots are items numbered 1 to 10. After meniulNodului sets the
                ' collection's menu, the first enabled slot whose text is the template's name is
                ' taken.
                Dim slot As ToolStripMenuItem = Enumerable.Range(1, 10).Select(Function(i) CType(membru(frm, "tsmiAdaugareNou_Sablon_Sablon_" & i), ToolStripMenuItem)) _
                                                    .FirstOrDefault(Function(item) item.Enabled AndAlso item.Text = "Bloc T1")
                Assert.True(slot IsNot Nothing, String.Join(" | ", mesaje))
                ' comanda looks the item up by its Name, so this relies on the slot's Name
                ' matching its field name.
                comanda(radacina, slot.Name)
                lipireTerminata(frm)
                ' The newest 'Bloc T1' under the collection must be a new row, not the project the
                ' template was made from.
                Dim nou As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Denumire='Bloc T1'")
                Assert.True(nou <> proiect, String.Join(" | ", mesaje))
                Assert.Equal(2, linii(nou))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' "Modifica pozitie" and "Recalculare simbol" are enabled on an offers project and disabled on
    ''' its collection.
    ''' </summary>
    <Fact>
    Public Sub ModificaPozitiaSiRecalculeazaSimbolurile_OferitePeProiect_NuPeColectie()
        inArbore(
            Sub(frm, comanda, mesaje)
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim proiect As Long = proiectNou(frm, comanda, radacina)
                ' oferite sets the node's menu for its level and returns the two items' Enabled
                ' flags in that fixed order.
                Dim oferite = Function(nod As Long) As Boolean()
                                  meniulNodului(frm, nod)
                                  Return {"tsmiModificaPozitie", "tsmiRecalculareSimbol"}.Select(Function(n) CType(membru(frm, n), ToolStripMenuItem).Enabled).ToArray()
                              End Function
                Assert.Equal({True, True}, oferite(proiect))
                Assert.Equal({False, False}, oferite(radacina))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' A contracts project is finished, then unfinished, each through its menu item, and the log-in
    ''' dialog that asks for the password again is answered. The project stays in the tree with its
    ''' one object.
    ''' </summary>
    <Fact>
    Public Sub FinalizareSiDefinalizareInvestitie_ProiectulRamaneInArbore()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' MIN picks the contracts root. The project is added under it with its default
                ' name.
                Dim proiect As Long = proiectNou(frm, comanda, cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.contracte)))
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                ' The user's password asked again, as the log-in window asks it.
                Dim parola As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmLoginApp), Sub(f)
                                               ' The log-in dialog is filled with the default
                                               ' account's password and confirmed with OK.
                                               CType(membru(f, "tbParola"), TextBox).Text = "admin"
                                               CType(membru(f, "btnOK"), Button).PerformClick()
                                           End Sub}}
                ' Finishing runs first, so the second pass finds a finished project and its menu
                ' must then offer "Definalizare".
                For Each item As String In {"tsmiSecuritate_FinalizareInvestitie", "tsmiSecuritate_DefinalizareInvestitie"}
                    ' Offered on the project's menu (the finished project's for the second), chosen there.
                    meniulNodului(frm, proiect)
                    Assert.True(CType(membru(frm, item), ToolStripMenuItem).Enabled, item & " | " & String.Join(" | ", mesaje))
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                        Sub()
                            clicDreapta(arbore, proiect)
                            CType(membru(frm, item), ToolStripMenuItem).PerformClick()
                            asteapta(200)
                        End Sub, parola))
                    ' The node must still be there with exactly one child, the object added above,
                    ' so neither command removed it from the tree.
                    Assert.True(arbore.getNod(proiect) IsNot Nothing AndAlso arbore.getNod(proiect).Nodes.Count = 1, item & " | " & String.Join(" | ", mesaje))
                    ' Finalizat follows the item just run: True after _FinalizareInvestitie, False
                    ' after _DefinalizareInvestitie.
                    Assert.Equal(item.EndsWith("_FinalizareInvestitie"), CBool(_db.Valoare("SELECT Finalizat FROM Structura WHERE codStructura=" & proiect)))
                Next
            End Sub, enum_TipFereastraInvestitii.Contracte)
    End Sub

    ''' <summary>
    ''' "Setare drepturi" on a project: the logged-in user attached with OK, then, the dialog opened again, taken off and
    ''' put back before OK; the project keeps its one link, with no error.
    ''' </summary>
    <Fact>
    Public Sub SetareDrepturi_UtilizatorScosSiPusInapoi_LegaturaRamaneFaraEroare()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                Dim mesajeDrepturi As New List(Of String)
                ' The first pass adds the user, and the second removes the user and adds them back
                ' in the same dialog. Each array lists the buttons in the order they are pressed.
                For Each butoane As String() In {New String() {"tsbAdaugare"}, New String() {"tsbEliminare", "tsbAdaugare"}}
                    ' Reset for each pass, so each pass's dialog is answered once. A dialog still
                    ' open after OK is closed on its next appearance.
                    Dim apasat As Boolean = False
                    Dim dialog As New Dictionary(Of Type, Action(Of Form)) From {
                        {GetType(frmUtilizatoriInvestitie), Sub(d)
                                                               ' Answered once; a dialog still open after OK is closed.
                                                               If apasat Then d.Close() : Return
                                                               apasat = True
                                                               For Each buton As String In butoane
                                                                   ' Adding reads from the grid of users not yet added,
                                                                   ' and removing reads from the grid of those added.
                                                                   Dim grila As DataGridView = CType(membru(d, If(buton = "tsbAdaugare", "dgvNeadaugati", "dgvAdaugati")), DataGridView)
                                                                   Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("Id")) = Utilizatori.codUtilizator)
                                                                   ' The first visible cell is made current, because a
                                                                   ' hidden column's cell can't be. The button then
                                                                   ' acts on the current user's row.
                                                                   grila.CurrentCell = rand.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                                                                   CType(membru(d, buton), ToolStripButton).PerformClick()
                                                               Next
                                                               CType(membru(d, "btnOK"), Button).PerformClick()
                                                           End Sub}}
                    mesajeDrepturi.AddRange(FereastraPrincipalaTests.cuDialoguri(
                        Sub()
                            clicDreapta(arbore, proiect)
                            CType(membru(frm, "tsmiSecuritate_SetareDrepturi"), ToolStripMenuItem).PerformClick()
                            asteapta(200)
                        End Sub, dialog))
                Next
                Assert.Empty(mesajeDrepturi)
                ' Exactly one link row: putting the user back did not store a second one.
                Assert.Equal(1L, cod("SELECT COUNT(*) FROM Link_Structura_Utilizatori WHERE codStructura=" & proiect & " AND codUtilizator=" & Utilizatori.codUtilizator))
            End Sub)
    End Sub

    ''' <summary>The column brought into view as the user does: a click on the toolbar's first group button that shows it.</summary>
    Private Shared Sub grupulColoanei(ByVal frm As frmInvestitii_2011, ByVal coloana As String)
        Dim bara As ToolStrip = CType(membru(frm, "tsButoaneStandard"), ToolStrip)
        ' The first standard-bar button whose Tag is a column list containing the column. If no
        ' group holds it, the method returns without a click, and the column's visibility stays as
        ' it was.
        Dim grup As ToolStripButton = bara.Items.OfType(Of ToolStripButton).FirstOrDefault(Function(b) TypeOf b.Tag Is List(Of DataGridViewColumn) AndAlso CType(b.Tag, List(Of DataGridViewColumn)).Any(Function(c) c.Name = coloana))
        If grup Is Nothing Then Return
        ' The same move, press and release at the button's centre as the group test uses, so the
        ' strip treats it as a real click.
        For Each m As String In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
            GetType(ToolStrip).GetMethod(m, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bara, New Object() {New MouseEventArgs(MouseButtons.Left, 1, grup.Bounds.X + grup.Bounds.Width \ 2, grup.Bounds.Y + grup.Bounds.Height \ 2, 0)})
        Next
        asteapta(200)
    End Sub

    ''' <summary>A press and release of the mouse's button on the cell, as the grid gets them: the cell's rectangle.</summary>
    Private Shared Function clicPeCelula(ByVal celula As DataGridViewCell, ByVal buton As MouseButtons) As Rectangle
        ' The cell's display rectangle, where the press and release land 5 px inside its top-left
        ' corner. consulta shows its menu at this rectangle's corner.
        Dim loc As Rectangle = celula.DataGridView.GetCellDisplayRectangle(celula.ColumnIndex, celula.RowIndex, False)
        For Each m As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(m, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(celula.DataGridView, New Object() {New MouseEventArgs(buton, 1, loc.X + 5, loc.Y + 5, 0)})
        Next
        Return loc
    End Function

    ''' <summary>
    ''' A right click on the node's cell of the column in the structure grid, the grid's "Consulta" menu opened
    ''' there and its item clicked, the chooser of the given type answered; the menu closed.
    ''' </summary>
    Private Shared Sub consulta(ByVal frm As frmInvestitii_2011, ByVal nod As Long, ByVal coloana As String, ByVal item As String, ByVal alegere As Type, ByVal raspuns As Action(Of Form), ByVal mesaje As List(Of String))
        Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
        ' Single requires exactly one grid row bound to the node, so the node must already be
        ' listed in the grid.
        Dim celula As DataGridViewCell = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(CType(r.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod = nod).Cells(coloana)
        ' The column's group is shown before the cell is made current, since a hidden column's
        ' cell can't be current.
        grupulColoanei(frm, coloana)
        grila.CurrentCell = celula
        Dim loc As Rectangle = clicPeCelula(celula, MouseButtons.Right)
        Dim meniu As ContextMenuStrip = CType(membru(frm, "cmsConsultaGrid"), ContextMenuStrip)
        ' The menu is shown explicitly at the cell, so the click on its item doesn't depend on how
        ' the press opens it.
        meniu.Show(grila, loc.Location)
        ' The chooser of the given type is answered by raspuns inside cuDialoguri, and any
        ' messages go into the caller's list.
        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(frm, item), ToolStripMenuItem).PerformClick(), New Dictionary(Of Type, Action(Of Form)) From {{alegere, raspuns}}))
        meniu.Close()
    End Sub

    ''' <summary>
    ''' A project added from the tree's menu under the root given (the measurements window's root if none is), its name
    ''' typed in the grid if one is given, its name's edit ended.
    ''' </summary>
    Private Function proiectNou(ByVal frm As frmInvestitii_2011, ByVal comanda As Action(Of Long, String), Optional ByVal radacina As Long = 0, Optional ByVal denumire As String = Nothing) As Long
        ' A root of 0 means "not given" and stands for the measurements root. The contracts and
        ' offers tests pass their own.
        If radacina = 0 Then radacina = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
        Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
        comanda(radacina, "tsmiAdaugareNou_Proiect_1")
        ' Without a name nothing is typed, yet EndEdit still runs, so the project keeps its
        ' default name.
        If denumire IsNot Nothing Then grila.EditingControl.Text = denumire
        grila.EndEdit()
        ' MAX gives the newest project under the root, the one just added.
        Return cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
    End Function

    ''' <summary>
    ''' "Consulta &gt; CPV" and "Consulta &gt; Categorii de lucrari" on the project's code cells:
    ''' the chosen codes and their names are stored and read back after a reopen.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_CPVSiCategoriaAleseDinConsulta_SalvateCuDenumirileLor()
        ' The chooser tables of a new database are empty: two rows in each.
        _db.Executa("INSERT INTO CPV_Structura (codCpv, Denumire) VALUES ('45000000-7', 'Lucrari de constructii'), ('45210000-2', 'Lucrari de constructii de cladiri')")
        ' Two rows in each chooser table, so the test's pick has to be the one chosen, not the
        ' only one there.
        _db.Executa("INSERT INTO Categorii_Lucrari_Structura (codCategorie, Denumire) VALUES ('CL01', 'Terasamente'), ('CL09', 'Instalatii')")
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                ' "Consulta > CPV" and "Consulta > Categorii de lucrari" on the project's code cells, a row of each double-clicked.
                Dim alege = Function(grila As String, camp As String, valoare As String, handler As String) _
                    New Action(Of Form)(Sub(f)
                                            ' alege builds the chooser's answer: the row whose
                                            ' field has the value is made current on its first
                                            ' visible cell, and the handler named for that grid is
                                            ' called as a double click.
                                            Dim g As DataGridView = CType(membru(f, grila), DataGridView)
                                            g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)(camp)) = valoare).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                                            f.GetType.GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {g, EventArgs.Empty})
                                        End Sub)
                consulta(frm, proiect, "dgcolCodCPV", "tsmiConsultaCPV", GetType(frmComponenteVariabile), alege("dgvCpv", "codCpv", "45210000-2", "dgvCpv_DoubleClick"), mesaje)
                consulta(frm, proiect, "dgcolCodCategorieLucrari", "tsmiConsultaCatagoriiDeLucrari", GetType(frmComponenteVariabile), alege("dgvCategoriiLucrari", "codCategorie", "CL09", "dgvCATL_DoubleClick"), mesaje)
                ' Codes and names stored, and shown after the window is opened again.
                Dim rand As DataRow = randulDupaRedeschidere(frm, proiect, mesaje)
                ' The four columns of the reread row are joined with spaces, code and then name
                ' for each, and must match the picks 45210000-2 and CL09.
                Assert.Equal("45210000-2 Lucrari de constructii de cladiri CL09 Instalatii", String.Join(" ", {"codCPV", "CPV", "codCategorieLucrari", "CategorieLucrari"}.Select(Function(c) Convert.ToString(rand(c)))))
            End Sub)
    End Sub

    ''' <summary>
    ''' A new set made while the user has none is listed in its dialog, gets its own button on the
    ''' bar, and is listed again when the dialog is reopened.
    ''' </summary>
    <Fact>
    Public Sub SeturiDeColoane_SetNouFaraAltSetAlUtilizatorului_EsteFacutSiListat()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' "Configurare grupuri coloane", then "Set nou" with a name while the user has no set; the dialog closed with OK.
                Dim inainte As Integer = -1
                ' inainte starts at -1, so the assert fails if the dialog was never answered.
                ' listate receives the set names the dialog lists.
                Dim listate As List(Of String) = Nothing
                Dim numele As New Dictionary(Of Type, Action(Of Form)) From {{GetType(msgSchimbaDenumire), Sub(f)
                                                                                                         CType(f, msgSchimbaDenumire).Denumire = "Setul meu"
                                                                                                         CType(membru(f, "btnDa"), Button).PerformClick()
                                                                                                     End Sub}}
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmInvestitii_ConfigurareSeturiColoane), Sub(f)
                                                                           Dim seturi As ComboBox = CType(membru(RapoarteContracteTests.incarcata(f), "cmbSeturiColoaneUtilizator"), ComboBox)
                                                                           ' The user's set count is taken each time the dialog
                                                                           ' opens. The first opening must find 0, and only
                                                                           ' then is a set made.
                                                                           inainte = seturi.Items.Count
                                                                           If inainte = 0 Then
                                                                               mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(f, "btnSetNou"), Button).PerformClick(), numele))
                                                                               ' A column added to it (a set with none is stored nowhere).
                                                                               Dim coloane As DataGridView = CType(membru(f, "dgvSeturiColoaneStandard"), DataGridView)
                                                                               coloane.CurrentCell = coloane.Rows(0).Cells(0)
                                                                               ' The first standard column is added to the new set,
                                                                               ' so the set has something to store.
                                                                               CType(membru(f, "btnAdauga"), Button).PerformClick()
                                                                           End If
                                                                           listate = seturi.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Denumire"))).ToList
                                                                           CType(membru(f, "btnOK"), Button).PerformClick()
                                                                       End Sub}}
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(frm, "tsbConfigurareGrupuriColoane"), ToolStripButton).PerformClick(), raspunsuri))
                    ' The set made and listed in its dialog.
                    Assert.True(inainte = 0 AndAlso listate IsNot Nothing AndAlso listate.SequenceEqual({"Setul meu"}), inainte & " | " & String.Join(" | ", mesaje))
                    ' Then a button of its own on the toolbar, and listed again when the dialog is reopened (in lower case: Mono's registry names).
                    Dim butoane = CType(membru(frm, "tsButoaneStandard"), ToolStrip).Items.Cast(Of ToolStripItem).Select(Function(b) b.Text.ToLower).ToList
                    Assert.True(butoane.Contains("setul meu"), String.Join(" | ", butoane))
                    ' The same answers run again. With one set now listed, no set is made and
                    ' inainte must be 1.
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(frm, "tsbConfigurareGrupuriColoane"), ToolStripButton).PerformClick(), raspunsuri))
                    Assert.True(inainte = 1 AndAlso listate.Select(Function(d) d.ToLower).SequenceEqual({"setul meu"}), inainte & " | " & String.Join(" | ", mesaje))
                Finally
                    ' The set's registry subkey is deleted afterwards, so a later run again starts
                    ' with no user set, which the first assert requires.
                    clsFormatareCheckBox.StergeSubCheieRegistru(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.Antemasuratoare) & "\", "SetareUtilizator_01_Setul meu")
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' After a set A with one column is saved, "Set nou" B becomes the chosen set with no columns,
    ''' and the dialog is cancelled.
    ''' </summary>
    <Fact>
    Public Sub SeturiDeColoane_SetNouDupaUnSetSalvat_EsteAlesFaraColoane()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' "Set nou" A with a column, saved, then "Set nou" B: B is the set chosen, with no column yet.
                Dim ales As String = Nothing
                ' -1 until the dialog is answered, so the assert also fails if it never opened.
                Dim coloaneB As Integer = -1
                Dim setNou = Function(nume As String) New Dictionary(Of Type, Action(Of Form)) From {{GetType(msgSchimbaDenumire), Sub(f)
                                                                                                                                    CType(f, msgSchimbaDenumire).Denumire = nume
                                                                                                                                    CType(membru(f, "btnDa"), Button).PerformClick()
                                                                                                                                End Sub}}
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmInvestitii_ConfigurareSeturiColoane), Sub(f)
                                                                           Dim seturi As ComboBox = CType(membru(RapoarteContracteTests.incarcata(f), "cmbSeturiColoaneUtilizator"), ComboBox)
                                                                           mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(f, "btnSetNou"), Button).PerformClick(), setNou("Setul A")))
                                                                           Dim coloane As DataGridView = CType(membru(f, "dgvSeturiColoaneStandard"), DataGridView)
                                                                           coloane.CurrentCell = coloane.Rows(0).Cells(0)
                                                                           CType(membru(f, "btnAdauga"), Button).PerformClick()
                                                                           CType(membru(f, "btnSalvare"), Button).PerformClick()
                                                                           mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(f, "btnSetNou"), Button).PerformClick(), setNou("Setul B")))
                                                                           ' Read just after B is made: the combo's text must
                                                                           ' name B, and the user set's grid must have no rows.
                                                                           ales = seturi.Text
                                                                           coloaneB = CType(membru(f, "dgvSeturiColoaneUtilizator"), DataGridView).RowCount
                                                                           ' Cancel, so nothing more is stored beyond A's save.
                                                                           ' Both subkeys are removed in the Finally.
                                                                           CType(membru(f, "btnCancel"), Button).PerformClick()
                                                                       End Sub}}
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(Sub() CType(membru(frm, "tsbConfigurareGrupuriColoane"), ToolStripButton).PerformClick(), raspunsuri))
                    Assert.True(ales = "Setul B" AndAlso coloaneB = 0, ales & " / " & coloaneB & " | " & String.Join(" | ", mesaje))
                Finally
                    clsFormatareCheckBox.StergeSubCheieRegistru(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.Antemasuratoare) & "\", "SetareUtilizator_01_Setul A")
                    clsFormatareCheckBox.StergeSubCheieRegistru(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.Antemasuratoare) & "\", "SetareUtilizator_02_Setul B")
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The window opens with its column groups on the bar and the saved group (or else the first)
    ''' chosen. Only that group's columns are visible, and the totals use the user's decimals.
    ''' </summary>
    <Fact>
    Public Sub FereastraDeschisa_ArataGrupurileDeColoane_GrupulSalvatSiFormatulValorilor()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' The saved group's name is read from the window kind's registry path before the
                ' buttons are looked at.
                Dim salvat As String = clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.Antemasuratoare), "GrupColoaneSelectat").ToString
                Dim grupuri = CType(membru(frm, "tsButoaneStandard"), ToolStrip).Items.OfType(Of ToolStripButton).Where(Function(b) TypeOf b.Tag Is List(Of DataGridViewColumn)).ToList
                Dim coloane = Function(b As ToolStripButton) CType(b.Tag, List(Of DataGridViewColumn))
                ' If() with two arguments takes the button named like the saved group, or the
                ' first group when none matches.
                Dim ales As ToolStripButton = If(grupuri.FirstOrDefault(Function(b) b.Text = salvat), grupuri.FirstOrDefault)
                ' The group buttons on the toolbar as the window opens, the saved group (else the first) chosen: its columns shown, the other groups' hidden.
                Assert.True(grupuri.Count > 1 AndAlso grupuri.Single(Function(b) b.Checked) Is ales AndAlso coloane(ales).All(Function(c) c.Visible) AndAlso
                            grupuri.SelectMany(coloane).Except(coloane(ales)).All(Function(c) Not c.Visible), grupuri.Count & " | " & String.Join(" | ", mesaje))
                ' The values in the user's decimals.
                Assert.Equal(SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimalePretTotal), CType(membru(frm, "dgcolTotalValoare"), DataGridViewColumn).DefaultCellStyle.Format)
            End Sub)
    End Sub

    ''' <summary>
    ''' The "Valori" group chosen in the offers window is chosen again after the window is closed
    ''' and reopened. The registry value it changes is put back afterwards.
    ''' </summary>
    <Fact>
    Public Sub GrupulDeColoaneAles_FereastraInchisaSiRedeschisa_ArataAcelGrup()
        Dim cale As String = clsProiecte.getCaleRegistriColoane(enum_TipFereastraInvestitii.Oferte)
        ' The previous value is saved first, and the Finally writes it back, or an empty string if
        ' there was none.
        Dim vechi As Object = clsFormatareCheckBox.regKey_DevizD_Value(cale, "GrupColoaneSelectat")
        Try
            inArbore(
                Sub(frm, comanda, mesaje)
                    ' grupAles lists the texts of the checked buttons on a window's bar, so
                    ' exactly one checked group gives a one-item list.
                    Dim grupAles = Function(f As frmInvestitii_2011) CType(membru(f, "tsButoaneStandard"), ToolStrip).Items.OfType(Of ToolStripButton).Where(Function(b) b.Checked).Select(Function(b) b.Text).ToList
                    ' The "Valori" group chosen on the toolbar, the window closed and opened again: that group chosen.
                    grupulColoanei(frm, "dgcolTotalValoare")
                    Dim ales As List(Of String) = grupAles(frm)
                    frm.Close()
                    Dim redeschisa As frmInvestitii_2011 = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Oferte)
                    Try
                        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub()
                                                                                  redeschisa.Show()
                                                                                  asteapta(500)
                                                                              End Sub))
                        ' Both lists are checked in one assert: the first must be exactly
                        ' {"Valori"} and the reopened window's must equal it.
                        Assert.True(ales.SequenceEqual({"Valori"}) AndAlso grupAles(redeschisa).SequenceEqual(ales), String.Join(" | ", grupAles(redeschisa).Concat(mesaje)))
                    Finally
                        redeschisa.Dispose()
                    End Try
                End Sub, enum_TipFereastraInvestitii.Oferte)
        Finally
            clsFormatareCheckBox.regKey_DevizD_Value(cale, "GrupColoaneSelectat") = If(vechi, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' A beneficiary picked through Consulta after a right click on the project's cell stays stored
    ''' after a left click on another cell, and shows in the row read after a reopen.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_BeneficiarAlesDupaClicDreapta_RamaneDupaUnClicPeAltaCelulaSiLaRedeschidere()
        ' The chooser tables of a new database are empty: two partners.
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (98301, 'BEP', 'Beneficiar Unu'), (98302, 'BEP', 'Beneficiar Doi')")
        ' Two partners with the same Atribute value are inserted, so the pick has to be the one
        ' named "Beneficiar Doi".
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                ' "Consulta beneficiar" after a right click on the project's beneficiary cell, "Beneficiar Doi" chosen with OK.
                consulta(frm, proiect, "dgcolBeneficiar", "tsmiConsultaBeneficiar", GetType(frmComponenteAnexe),
                         Sub(f)
                             Dim parteneri As DataGridView = CType(membru(f, "dgvParteneri"), DataGridView)
                             parteneri.CurrentCell = parteneri.Rows.Cast(Of DataGridViewRow).Single(Function(r) Convert.ToString(r.Cells("dgcolDenumirePartener").Value) = "Beneficiar Doi").Cells("dgcolDenumirePartener")
                             CType(membru(f, "btnOK"), Button).PerformClick()
                         End Sub, mesaje)
                ' Then a click on the project's name cell.
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                ' A left press and release on the name cell moves the current cell away from the
                ' beneficiary's. The stored value is read only after that.
                clicPeCelula(grila.CurrentRow.Cells("dgcolDenumire"), MouseButtons.Left)
                asteapta(200)
                Dim stocat As String = Convert.ToString(_db.Valoare("SELECT Beneficiar FROM Structura WHERE codStructura=" & proiect))
                Assert.True("Beneficiar Doi" = stocat, "'" & stocat & "' | " & String.Join(" | ", mesaje))
                ' The reread row's DenumireBeneficiar must hold the same name.
                Assert.Equal("Beneficiar Doi", Convert.ToString(randulDupaRedeschidere(frm, proiect, mesaje)("DenumireBeneficiar")))
            End Sub)
    End Sub

    ''' <summary>
    ''' A euro rate picked on the project's row reaches both its estimate's grid row and the
    ''' estimate's Deviz row.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_CursEuroAles_AjungeLaRandulDevizuluiSiLaDeviz()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                ' The object's only child is the estimate just added, so no level filter is
                ' needed.
                Dim deviz As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & obiect)
                ' The project chosen in the tree, "Consulta curs euro" on its rate cell: 4.9733 of 10.12.2026 chosen.
                clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), proiect)
                consulta(frm, proiect, "dgcolCursEuro", "tsmiConsultaCursEuro", GetType(frmComponenteVariabile), Sub(f) RapoarteContracteTests.alegeCursEuro(f, 4.9733D, #12/10/2026#), mesaje)
                ' The estimate's row shows it, and its Deviz holds it.
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                ' The estimate's own grid row, found by its node code, must show the rate picked
                ' on the project's row.
                Dim randDeviz As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(CType(r.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod = deviz)
                Assert.True(4.9733 = CDbl(randDeviz.Cells("dgcolCursEuro").Value), Convert.ToString(randDeviz.Cells("dgcolCursEuro").Value) & " | " & String.Join(" | ", mesaje))
                Assert.Equal(4.9733, CDbl(_db.Valoare("SELECT CursEuro FROM Deviz WHERE codStructura=" & deviz)))
            End Sub)
    End Sub

    ''' <summary>
    ''' A recapitulation picked twice on the project's cell: the second pick (71) is stored with its
    ''' name on both the project and its object.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_RecapitulatieAleasa_SeSalveazaCuDenumireaEi()
        ' The chooser tables of a new database are empty: two recapitulations.
        _db.Executa("INSERT INTO Recapitulatii (CodRecapitulatie, Denumire) VALUES (71, 'Recapitulatie A'), (72, 'Recapitulatie B')")
        ' Two recapitulations, so the second pick has to replace the first.
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), proiect)
                ' Chosen on the project's cell twice: 72, then 71.
                For Each recapitulatie As Long In {72L, 71L}
                    ' The same consulta runs once per key, first 72 and then 71. The chooser's
                    ' combo is set by SelectedValue, then OK.
                    consulta(frm, proiect, "dgcolDenumireRecapitulatie", "tsmiConsultaRecapitulatie", GetType(frmSelectConfigConsult),
                             Sub(f)
                                 CType(membru(f, "cmbRecapitulatia"), ComboBox).SelectedValue = recapitulatie
                                 CType(membru(f, "btnOk"), Button).PerformClick()
                             End Sub, mesaje)
                Next
                ' The second stored, and reaching the object.
                Dim valoare = Function(nod As Long, c As String) Convert.ToString(_db.Valoare("SELECT " & c & " FROM Structura WHERE codStructura=" & nod))
                Dim stocata As String = String.Join(" ", {proiect, obiect}.Select(Function(nod) valoare(nod, "codRecapitulatie") & " " & valoare(nod, "DenumireRecapitulatie")))
                ' Code and name of the project, then of the object, joined with spaces: "71
                ' Recapitulatie A" twice, so the last pick reached both rows.
                Assert.True("71 Recapitulatie A 71 Recapitulatie A" = stocata, stocata & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' A recapitulation with code 2 is stored under that code with its name.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_RecapitulatiaCuCodul2_SeSalveazaCuCodulEi()
        _db.Executa("INSERT INTO Recapitulatii (CodRecapitulatie, Denumire) VALUES (2, 'Recapitulatie 2')")
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), proiect)
                consulta(frm, proiect, "dgcolDenumireRecapitulatie", "tsmiConsultaRecapitulatie", GetType(frmSelectConfigConsult),
                         Sub(f)
                             ' The value is a Long, matching the type used for the keys in the
                             ' previous test.
                             CType(membru(f, "cmbRecapitulatia"), ComboBox).SelectedValue = 2L
                             CType(membru(f, "btnOk"), Button).PerformClick()
                         End Sub, mesaje)
                ' The code is cast to text in SQL, so code and name come back as one string.
                Dim stocata As String = Convert.ToString(_db.Valoare("SELECT CAST(codRecapitulatie AS varchar(20)) + ' ' + DenumireRecapitulatie FROM Structura WHERE codStructura=" & proiect))
                Assert.True("2 Recapitulatie 2" = stocata, stocata & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' A partner picked on the object's own Executant cell stays when the project's chooser is
    ''' opened again and cancelled.
    ''' </summary>
    <Fact>
    Public Sub RandulProiectului_ConsultaAnulat_ObiectulIsiPastreazaExecutantul()
        ' The chooser tables of a new database are empty: two partners.
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (98311, 'BEP', 'Alfa'), (98312, 'BEP', 'Beta')")
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda)
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), proiect)
                ' "Consulta executant": 'Beta' chosen with OK on the project's cell, then 'Alfa' on the object's own.
                Dim alege = Function(denumire As String) _
                    New Action(Of Form)(Sub(f)
                                            Dim parteneri As DataGridView = CType(membru(f, "dgvParteneri"), DataGridView)
                                            parteneri.CurrentCell = parteneri.Rows.Cast(Of DataGridViewRow).Single(Function(r) Convert.ToString(r.Cells("dgcolDenumirePartener").Value) = denumire).Cells("dgcolDenumirePartener")
                                            CType(membru(f, "btnOK"), Button).PerformClick()
                                        End Sub)
                ' Beta on the project first, then Alfa on the object, so the object has a value of
                ' its own that differs from its project's.
                consulta(frm, proiect, "dgcolExecutant", "tsmiConsultaExecutant", GetType(frmComponenteAnexe), alege("Beta"), mesaje)
                consulta(frm, obiect, "dgcolExecutant", "tsmiConsultaExecutant", GetType(frmComponenteAnexe), alege("Alfa"), mesaje)
                ' The project's cell again, the chooser cancelled: the object keeps its own.
                consulta(frm, proiect, "dgcolExecutant", "tsmiConsultaExecutant", GetType(frmComponenteAnexe), Sub(f) CType(membru(f, "btnCancel"), Button).PerformClick(), mesaje)
                ' Read after the cancel: the object must still hold Alfa, not its project's Beta.
                Dim stocat As String = Convert.ToString(_db.Valoare("SELECT Executant FROM Structura WHERE codStructura=" & obiect))
                Assert.True("Alfa" = stocat, "'" & stocat & "' | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' In the contracts window a project's menu has no "Salvare ca sablon", which the template test
    ''' uses in the offers window.
    ''' </summary>
    <Fact>
    Public Sub MeniulProiectuluiInContracte_FaraSalvareCaSablon()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda, cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.contracte)))
                meniulNodului(frm, proiect)
                ' Available is false for an item set not to show, whatever Visible reads while the
                ' menu is closed.
                Assert.False(CType(membru(frm, "tsmiSabloaneDeProiect_SalvareCaSablon"), ToolStripMenuItem).Available, String.Join(" | ", mesaje))
            End Sub, enum_TipFereastraInvestitii.Contracte)
    End Sub

    ''' <summary>A project "Bloc C1" made from the offers tree's root, its name typed in the grid.</summary>
    Private Function proiectOferte(ByVal frm As frmInvestitii_2011, ByVal comanda As Action(Of Long, String)) As Long
        ' MIN picks the offers root. The project gets the name "Bloc C1".
        Return proiectNou(frm, comanda, cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "Bloc C1")
    End Function

    ''' <summary>
    ''' "Arhiveaza" on the project's node: the file name typed in the save dialog once it has shown its folder (Mono's dialog
    ''' closed while it makes the thumbnail of a picture there hangs), and its button pressed; the worker let finish, its
    ''' messages confirmed and returned.
    ''' </summary>
    Private Shared Function arhiveaza(ByVal frm As frmInvestitii_2011, ByVal proiect As Long, ByVal arhiva As String) As List(Of String)
        ' The save dialog and the FileDialog private fields for its name box and its save button
        ' are reached through reflection, and this assumes those fields exist on the running
        ' platform.
        Dim dialog As SaveFileDialog = CType(membru(frm, "sfdWxportStructura"), SaveFileDialog)
        Dim camp = Function(nume As String) GetType(FileDialog).GetField(nume, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)
        Dim scris As Boolean = False
        Dim raspunsuri As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic), Sub(f)
                                                                                             ' scris lets the dialog's form be answered only
                                                                                             ' once, even if cuDialoguri sees it again.
                                                                                             If scris Then Return
                                                                                             scris = True
                                                                                             asteapta(2000)
                                                                                             CType(camp("fileNameComboBox"), ComboBox).Text = arhiva
                                                                                             ' The file name is typed into the name box and the
                                                                                             ' dialog's own save button is pressed, as the user
                                                                                             ' does.
                                                                                             CType(camp("openSaveButton"), Button).PerformClick()
                                                                                         End Sub}}
        Return FereastraPrincipalaTests.cuDialoguri(
            Sub()
                clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), proiect)
                CType(membru(frm, "tsmiArhivare"), ToolStripMenuItem).PerformClick()
                ' Archiving runs on bgwArhivare. The messages that cuDialoguri returns are taken
                ' once IsBusy is false and a short pause has passed.
                panaLaSfarsit(Function() Not CType(membru(frm, "bgwArhivare"), System.ComponentModel.BackgroundWorker).IsBusy)
                asteapta(500)
            End Sub, raspunsuri)
    End Function

    ''' <summary>
    ''' Archiving a project writes the file, moves the project to the recycle bin and shows exactly
    ''' one message, the success text.
    ''' </summary>
    <Fact>
    Public Sub Arhivare_ProiectDinArbore_ArhivaScrisaSiProiectulInCos()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectOferte(frm, comanda)
                ' A unique file in the temp folder: Guid "N" gives 32 hex digits with no dashes.
                ' The Finally deletes it.
                Dim arhiva As String = IO.Path.Combine(IO.Path.GetTempPath(), "arhiva_" & Guid.NewGuid.ToString("N") & ".isam")
                Try
                    Dim mesajeArhivare As List(Of String) = arhiveaza(frm, proiect, arhiva)
                    Assert.True(IO.File.Exists(arhiva), String.Join(" | ", mesajeArhivare))
                    ' The project's parent must now be the recycle bin, so archiving also deletes
                    ' the project to the bin.
                    Assert.Equal(cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.recycle)),
                                 cod("SELECT codParinte FROM Structura WHERE codStructura=" & proiect))
                    Assert.Equal({"Fisierul a fost arhivat cu succes"}, mesajeArhivare)
                Finally
                    IO.File.Delete(arhiva)
                End Try
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' A project deleted once goes to the bin. Deleted again from there, it is gone for good:
    ''' codParinte takes the expected value, its node leaves the tree, and only the question is
    ''' shown.
    ''' </summary>
    <Fact>
    Public Sub CosulDeGunoi_StergereDefinitivaDinArbore_FaraMesaj()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectOferte(frm, comanda)
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                ' sterge returns the messages of one delete. The first call's messages are not
                ' checked, and the second call's must be just the question.
                Dim sterge = Function() cuDa(Sub()
                                                 clicDreapta(arbore, proiect)
                                                 CType(membru(frm, "tsmiStergere"), ToolStripMenuItem).PerformClick()
                                                 asteapta(200)
                                             End Sub)
                sterge()
                ' Deleted again, from the recycle bin: for good, its node gone, and only the question shown.
                Dim mesajeCos As List(Of String) = sterge()
                ' After the second delete the row is still in Structura, with codParinte -666.
                Assert.Equal(-666L, cod("SELECT codParinte FROM Structura WHERE codStructura=" & proiect))
                Assert.Null(arbore.getNod(proiect))
                Assert.Equal({"Sunteti sigur ca doriti stergerea?"}, mesajeCos)
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' Logged in through the program's log-in (his account remembered, as it keeps it) as "ion", whose group is restricted
    ''' from the investments windows' reports and deletes, the rows as the accounts and groups windows store them; the
    ''' steps run, then the upgrade's account logged in again.
    ''' </summary>
    Private Sub caIon(ByVal pasi As Action)
        ' The group, its rights, the account and its group link are inserted only when no such
        ' account exists yet, so several tests can call caIon without writing the same keys twice.
        If cod("SELECT COUNT(*) FROM Utilizatori WHERE Nume='Ionescu'") = 0 Then
            Dim drepturi As Utilizatori.enum_DrepturiAcces() = {Utilizatori.enum_DrepturiAcces.AccesRapoarteAntemasuratoare, Utilizatori.enum_DrepturiAcces.AccesRapoarteEstimator, Utilizatori.enum_DrepturiAcces.AccesRapoarteDecont,
                Utilizatori.enum_DrepturiAcces.StergereStructuriAntemasuratoare, Utilizatori.enum_DrepturiAcces.StergereStructuriEstimator, Utilizatori.enum_DrepturiAcces.StergereStructuriDecont}
            _db.Executa("INSERT INTO GrupuriSecuritate ([Nume], NumeAfisat, idGrupSecuritate) VALUES ('Restrictionati', 'Restrictionati', 109)")
            ' The group gets exactly the six rights listed above: reports and structure deletes
            ' for the three window kinds.
            _db.Executa("INSERT INTO DrepturiAccesAtribuite (IdGrupuriSecuritate, IdDrepturiAcces) SELECT 109, ID FROM DrepturiAcces WHERE ID IN (" & String.Join(",", drepturi.Select(Function(d) CInt(d))) & ")")
            ' The user name and password are stored encrypted with Utilizatori.criptare, the same
            ' routine logare uses for the remembered values.
            _db.Executa("INSERT INTO Utilizatori ([User], Parola, Prenume, Nume, idUtilizator) VALUES ('" & Utilizatori.criptare("ion") & "', '" & Utilizatori.criptare("Parola9") & "', 'Ion', 'Ionescu', 109)")
            _db.Executa("INSERT INTO GrupuriSecuritateAtribuite (idUtilizator, idGrupuriSecuritate) VALUES (109, 109)")
        End If
        ' logare writes the encrypted user and password to the registry values the log-in reads,
        ' then TryLogin must succeed with them.
        Dim logare = Sub(user As String, parola As String)
                         clsFormatareCheckBox.regKey_DevizD_Value("", "User") = Utilizatori.criptare(user)
                         clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = Utilizatori.criptare(parola)
                         Assert.True(frmLoginApp.TryLogin())
                     End Sub
        logare("ion", "Parola9")
        Try
            pasi()
        Finally
            ' In Finally, so the default account is logged in again even when the steps fail, and
            ' later tests run as that user.
            logare("admin", "admin")
        End Try
    End Sub

    ''' <summary>
    ''' Without the right to delete, archiving a contracts project still writes the archive but
    ''' refuses the move, so the project keeps its parent.
    ''' </summary>
    <Fact>
    Public Sub DrepturiDeAcces_FaraStergereInContracte_ArhivareaRefuzataSiProiectulRamane()
        inArbore(
            Sub(frm, comanda, mesaje)
                Dim proiect As Long = proiectNou(frm, comanda, cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND TipColectie=" & CInt(enum_tipuriColectii.contracte)), "Bloc W1")
                ' The parent before archiving, compared after it.
                Dim parinte As Long = cod("SELECT codParinte FROM Structura WHERE codStructura=" & proiect)
                Dim arhiva As String = IO.Path.Combine(IO.Path.GetTempPath(), "arhiva_" & Guid.NewGuid.ToString("N") & ".isam")
                Try
                    caIon(Sub()
                              Dim mesajeArhivare As List(Of String) = arhiveaza(frm, proiect, arhiva)
                              ' The archive is written before the delete's rights are checked; the project is not moved.
                              Assert.Equal({"Drepturile dumneavoastra de acces nu va permit stergerea de structuri", "Fisierul a fost arhivat cu succes"}, mesajeArhivare)
                              ' The rights message comes first, then the success message, and the
                              ' project is still under the same parent.
                              Assert.Equal(parinte, cod("SELECT codParinte FROM Structura WHERE codStructura=" & proiect))
                          End Sub)
                Finally
                    IO.File.Delete(arhiva)
                End Try
            End Sub, enum_TipFereastraInvestitii.Contracte)
    End Sub

    ''' <summary>
    ''' Without report rights, opening a report from the reports grid's menu shows only the rights
    ''' message.
    ''' </summary>
    <Fact>
    Public Sub DrepturiDeAcces_FaraRapoarteInOferte_RaportulRefuzat()
        inArbore(
            Sub(frm, comanda, mesaje)
                caIon(Sub()
                          ' The offers' root chosen in the tree, a report of its list opened from the reports grid's menu.
                          clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)))
                          ' The offers root's reports list is shown once the root is selected, and
                          ' its first row's first visible cell becomes the current report.
                          Dim rapoarte As DataGridView = CType(membru(frm, "dgvInvestitiiRapoarte"), DataGridView)
                          rapoarte.CurrentCell = rapoarte.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                          Dim mesajeRaport As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(frm, "tsmiDeschidereRaport"), ToolStripMenuItem).PerformClick())
                          Assert.Equal({"Drepturile dumneavoastra de acces nu va permit deschiderea rapoartelor"}, mesajeRaport)
                      End Sub)
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' "Calcul invers" > "Spor la consumul de resurse" on an offer project with an estimate: 10 % typed as the detailed
    ''' transport's (TRA) surcharge, the estimate and the project keep a 10 % transport surcharge, applied once.
    ''' </summary>
    <Fact>
    Public Sub CalculInvers_SporConsumTransport_ProcentulAplicatOData()
        inArbore(
            Sub(frm, comanda, mesaje)
                ' A collection of offers of its own, with a project, its object and the object's estimate.
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                ' MAX is the collection just added beside the offers root, and the project goes
                ' under it.
                Dim radacina As Long = cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte))
                Dim proiect As Long = proiectNou(frm, comanda, radacina, "Bloc S1")
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        clicDreapta(arbore, proiect)
                        CType(membru(frm, "tsmiCalculInvers_SporConsumDeResurse"), ToolStripMenuItem).PerformClick()
                    End Sub,
                    New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmCalculSporuri),
                        Sub(d)
                            ' Detailed transport and the TRA surcharge are ticked before 10 is
                            ' typed, and the dialog is confirmed with OK.
                            membru(Of CheckBox)(d, "chkTransportDetaliat").Checked = True
                            membru(Of CheckBox)(d, "ckbCalculeazaSporTransport_TRA").Checked = True
                            Dim procent As NumericTextBox = membru(Of NumericTextBox)(d, "txtSporTransport_TRA")
                            procent.Focus()
                            procent.Text = "10"
                            membru(Of Button)(d, "btnOK").PerformClick()
                        End Sub}}))
                ' The estimate's and the project's SporTransportArticol are printed with the
                ' invariant culture and joined, so "10 10" means both hold exactly 10.
                Dim spor As String = Convert.ToString(_db.Valoare("SELECT D.SporTransportArticol FROM Deviz D INNER JOIN Structura S ON S.codStructura=D.codStructura WHERE S.codParinte=" & obiect), Globalization.CultureInfo.InvariantCulture) &
                                     " " & Convert.ToString(_db.Valoare("SELECT SporTransportArticol FROM Structura WHERE codStructura=" & proiect), Globalization.CultureInfo.InvariantCulture)
                Assert.True(spor = "10 10", spor & " | " & String.Join(" | ", mesaje))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

    ''' <summary>
    ''' "Calcul invers" > "Spor la consumul de resurse" on an offer project of 10 lei of materials, 2 kg and 3 hours, at
    ''' 19 % TVA, "Include TVA" ticked: the materials' value takes the TVA, the weight and the hours do not.
    ''' </summary>
    <Fact>
    Public Sub CalculInvers_IncludeTVA_GreutateaSiOreleFaraTVA()
        inArbore(
            Sub(frm, comanda, mesaje)
                comanda(cod("SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "tsmiAdaugareNou_ColectieOferte_1")
                Dim proiect As Long = proiectNou(frm, comanda, cod("SELECT MAX(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND TipColectie=" & CInt(enum_tipuriColectii.oferte)), "Bloc TVA")
                ' The values are written straight to the project's row: 10 of materials, a weight
                ' of 2, 3 hours and 19 % TVA.
                _db.Executa("UPDATE Structura SET CheltDirMaterial=10, GreutateMateriale=2, OreManopera=3, Tva=19 WHERE codStructura=" & proiect)
                Dim valori As New List(Of Decimal)
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        clicDreapta(CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview), proiect)
                        CType(membru(frm, "tsmiCalculInvers_SporConsumDeResurse"), ToolStripMenuItem).PerformClick()
                    End Sub,
                    New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmCalculSporuri),
                        Sub(d)
                            membru(Of CheckBox)(d, "chkIncludeTVA").Checked = True
                            ' The three starting values are read after "Include TVA" is ticked,
                            ' and the dialog is then cancelled, so nothing is stored.
                            valori.AddRange({"txtValIniDirMaterial", "txtValIniGreutate", "txtValIniOre"}.Select(Function(n) membru(Of NumericTextBox)(d, n).Valoare))
                            membru(Of Button)(d, "btnCancel").PerformClick()
                        End Sub}}))
                ' Materials 10 × 1.19 = 11.9, while the weight 2 and the hours 3 are unchanged.
                Assert.True(valori.SequenceEqual({11.9D, 2D, 3D}), String.Join(" ", valori) & " | " & String.Join(" | ", mesaje))
            End Sub, enum_TipFereastraInvestitii.Oferte)
    End Sub

End Class
