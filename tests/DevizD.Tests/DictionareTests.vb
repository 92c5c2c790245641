Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The dictionaries window behind the licence, on the database the program's upgrade builds, as the
''' main menu opens it.
''' </summary>
Public Class DictionareTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Behind the licence as the log-in leaves it: the main window, the norms its job makes first, the
    ''' dictionaries window as the main menu opens it (its item stays hidden behind the licence) and a
    ''' dictionary of the name given added by its tree's "Adaugare dictionar"; then the job, given the
    ''' window, the dictionary's node and its code. Every dictionaries window the job leaves open is closed after.
    ''' </summary>
    Private Sub inDictionarNou(ByVal denumire As String, ByVal mesaje As List(Of String), ByVal norme As Action, ByVal job As Action(Of frmDictionare, TreeNode, Long))
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Dim principala As frmWinDoc = Nothing
                Try
                    Dim dictionare As frmDictionare = Nothing
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                        Sub()
                            principala = New frmWinDoc()
                            norme()
                            dictionare = frmDictionare.getInstance()
                            dictionare.Show()
                            RapoarteContracteTests.incarcata(dictionare)
                        End Sub))
                    Dim arbore As TreeView = CType(membru(dictionare, "trvDictionare"), TreeView)
                    Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
                    raspunsuri(GetType(DialogGeneral)) = Sub(f)
                                                             CType(membru(f, "txtModificare"), TextBox).Text = denumire
                                                             CType(membru(f, "btnOK"), Button).PerformClick()
                                                         End Sub
                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                        Sub()
                            arbore.SelectedNode = arbore.Nodes(0)
                            CType(membru(dictionare, "tsmiAdaugareDictionar"), ToolStripMenuItem).PerformClick()
                        End Sub, raspunsuri))
                    Dim codDictionar As Long = CLng(_db.Valoare("SELECT codDictionar FROM Dictionar WHERE Denumire='" & denumire & "'"))
                    job(dictionare, arbore.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = denumire), codDictionar)
                Finally
                    For Each f As frmDictionare In Application.OpenForms.OfType(Of frmDictionare)().ToList()
                        f.Dispose()
                    Next
                    If principala IsNot Nothing Then principala.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The names of the terms that the window lists for the node chosen in its tree: the dictionary named,
    ''' or its child of the name given; in order.
    ''' </summary>
    Private Shared Function termeniListati(ByVal dictionare As frmDictionare, ByVal denumire As String, Optional ByVal nod As String = Nothing) As String
        Dim arbore As TreeView = CType(membru(dictionare, "trvDictionare"), TreeView)
        Dim dictionar As TreeNode = arbore.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = denumire)
        arbore.SelectedNode = If(nod Is Nothing, dictionar, dictionar.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = nod))
        asteapta(200)
        Dim lista As IEnumerable(Of String) = CType(membru(dictionare, "dgvAliasuri"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)("Denumire").ToString)
        Return String.Join(" / ", lista.OrderBy(Function(d) d))
    End Function

    ''' <summary>
    ''' The main menu's "Dictionare": on a dictionary added by its tree's "Adaugare dictionar", then on its
    ''' "Norme" node, "Adaugare termen" opens the chooser, where a catalogue material, then a norm, searched
    ''' for and double-clicked, becomes a term of that dictionary, stored and listed under it; its "Norme"
    ''' node lists the norm and its "Material" node the material, and so again once the window is closed
    ''' and opened again.
    ''' </summary>
    <Fact>
    Public Sub Dictionarul_TermenNouAlesInAlegere_MaterialApoiNorma_SeStocheazaSiSeListeaza()
        EditorDevizTests.adaugaMaterialInCatalog(900071, "MAT071", "Gresie test", 1D)
        Dim mesaje As New List(Of String)
        inDictionarNou("Dictionar test", mesaje, Sub() normeInCatalog(_db, 1, mesaje),
            Sub(dictionare, dictionar, codDictionar)
                ' The chooser's size as it stores it (Mono holds no form of the stored default 1x1 to its minimum size).
                clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = 845
                clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = 597
                Dim arbore As TreeView = CType(membru(dictionare, "trvDictionare"), TreeView)
                ' The term's command on the node, its chooser answered as the user does.
                Dim termenNou = Sub(nod As TreeNode, tip As String, denumire As String)
                                    Dim tratat As Boolean = False
                                    Dim alese As New Dictionary(Of Type, Action(Of Form))
                                    alese(GetType(frmAddArtNew)) = Sub(alege)
                                                                       If tratat Then Return
                                                                       tratat = True
                                                                       alege.BeginInvoke(New MethodInvoker(Sub() EditorDevizTests.aleasaSauRenuntata(alege, denumire, tip)))
                                                                   End Sub
                                    mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                                        Sub()
                                            arbore.SelectedNode = nod
                                            asteapta(200)
                                            CType(membru(dictionare, "tsmiAdaugatermen"), ToolStripMenuItem).PerformClick()
                                            asteapta(200)
                                        End Sub, alese))
                                End Sub
                termenNou(dictionar, "rdbMaterial", "Gresie test")
                termenNou(dictionar.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Norme"), "rdbArticol", "Articol")

                ' Stored in the dictionary chosen: the material by its code, the norm by its symbol.
                Assert.True(1 = CInt(_db.Valoare("SELECT COUNT(*) FROM TermeniMaterial WHERE codDictionar=" & codDictionar & " AND codExMaterial='MAT071' AND Denumire='Gresie test'")), String.Join(" | ", mesaje))
                Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM TermeniVariante WHERE codDictionar=" & codDictionar & " AND SimbolVarianta=(SELECT Simbol FROM Variante WHERE Denumire='Articol') AND Denumire='Articol'")))
                ' And listed under the dictionary, the norm under its "Norme" node, the material under "Material".
                Assert.Equal("Articol / Gresie test", termeniListati(dictionare, "Dictionar test"))
                Assert.Equal("Articol", termeniListati(dictionare, "Dictionar test", "Norme"))
                Assert.Equal("Gresie test", termeniListati(dictionare, "Dictionar test", "Material"))
                ' The window closed, then opened again as the main menu opens it: its tree read from the stored dictionaries.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        dictionare.Close()
                        dictionare = frmDictionare.getInstance()
                        dictionare.Show()
                        RapoarteContracteTests.incarcata(dictionare)
                    End Sub))
                Assert.Equal("Articol", termeniListati(dictionare, "Dictionar test", "Norme"))
                Assert.Equal("Gresie test", termeniListati(dictionare, "Dictionar test", "Material"))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Preia termeni > Indicatoare" on a new dictionary's node: in the tree it opens, the chapter of two
    ''' catalogue norms ticked, with "Inclusiv resurse", then OK; once its transfer ends, the norms (by their
    ''' symbols) and their recipes' materials (by their codes) are the dictionary's terms, listed under its
    ''' "Norme" and "Material" nodes.
    ''' </summary>
    <Fact>
    Public Sub Dictionarul_TermeniPreluatiDinIndicatoareCuResurse_NormeleCapitoluluiSiMaterialeleLor()
        EditorDevizTests.adaugaMaterialInCatalog(900072, "MAT072", "Faianta test", 1D)
        EditorDevizTests.adaugaMaterialInCatalog(900073, "MAT073", "Adeziv test", 1D)
        Dim mesaje As New List(Of String)
        Dim capitol As Long
        inDictionarNou("Dictionar indicatoare", mesaje, Sub() capitol = EditorDevizTests.normeCuSimbol(_db, mesaje, {"DIC01", "DIC02"}, {"Placare faianta", "Lipire"}, {"900072:1,900073:0.5", "900073:1"}),
            Sub(dictionare, dictionar, codDictionar)
                Dim arbore As TreeView = CType(membru(dictionare, "trvDictionare"), TreeView)
                Dim lucru As System.ComponentModel.BackgroundWorker = CType(membru(dictionare, "bkwAduTermeniIndicatoare"), System.ComponentModel.BackgroundWorker)
                ' In the dialog, once its tree shows it, the chapter ticked, "Inclusiv resurse" ticked, OK.
                Dim bifat As Boolean = False
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
                raspunsuri(GetType(frmTreeCuCheck)) = Sub(f)
                                                          Dim nod As TreeNode = CType(membru(f, "trvIndicatoare"), GarneTo.DataSourceComponents.dataSourceTreeView).getNod(3000000000000000 + capitol)
                                                          If bifat OrElse nod Is Nothing Then Return
                                                          bifat = True
                                                          nod.Checked = True
                                                          CType(membru(f, "chkCuResurse"), CheckBox).Checked = True
                                                          CType(membru(f, "btnOk"), Button).PerformClick()
                                                      End Sub
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        arbore.SelectedNode = dictionar
                        asteapta(200)
                        CType(membru(dictionare, "tsmiPreiaTermeniIndicatoareTree"), ToolStripMenuItem).PerformClick()
                        panaLaSfarsit(Function() Not lucru.IsBusy)
                        asteapta(500)
                    End Sub, raspunsuri))
                Assert.True(bifat AndAlso mesaje.Contains("transfer terminat!"), String.Join(" | ", mesaje))
                ' Stored: the two norms by their symbols, the two materials by their codes.
                Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM TermeniVariante WHERE codDictionar=" & codDictionar & " AND (SimbolVarianta='DIC01' AND Denumire='Placare faianta' OR SimbolVarianta='DIC02' AND Denumire='Lipire')")))
                Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM TermeniMaterial WHERE codDictionar=" & codDictionar & " AND (codExMaterial='MAT072' AND Denumire='Faianta test' OR codExMaterial='MAT073' AND Denumire='Adeziv test')")))
                ' Listed under their nodes.
                Assert.Equal("Lipire / Placare faianta", termeniListati(dictionare, "Dictionar indicatoare", "Norme"))
                Assert.Equal("Adeziv test / Faianta test", termeniListati(dictionare, "Dictionar indicatoare", "Material"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Norms made in the norms catalogue by its tree's "Adaugare" on collection 1, its new indicator and
    ''' chapter, as the two norms' test makes them (the first named "Articol", the next "Articol [1]"):
    ''' the chapter's code.
    ''' </summary>
    Friend Shared Function normeInCatalog(ByVal db As BazaDateActualizataFixture, ByVal numar As Integer, ByVal mesaje As List(Of String)) As Long
        Dim norme As frmIndicatoare = EditorDevizTests.catalogNorme(mesaje)
        Dim adauga = Sub(nod As Long) CatalogNormeTests.adauga(norme, nod, "cmnAdd_Click", mesaje)
        adauga(1000000000000001)
        Dim indicator As Long = CLng(db.Valoare("SELECT MAX(codIndicator) FROM Indicatoare WHERE codColectie=1"))
        adauga(2000000000000000 + indicator)
        Dim capitol As Long = CLng(db.Valoare("SELECT MAX(codCapitol) FROM Capitole WHERE codIndicator=" & indicator))
        For i As Integer = 1 To numar
            adauga(3000000000000000 + capitol)
        Next
        norme.Dispose()
        Return capitol
    End Function

    ''' <summary>
    ''' On a new dictionary's node, "Adaugare termen" with a catalogue resource list chosen in the chooser
    ''' makes the list a term of the dictionary; its name changed in the terms' grid is stored.
    ''' </summary>
    <Fact>
    Public Sub Dictionarul_TermenListaResurseRedenumitInGrila_SeStocheaza()
        _db.Executa("INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, UM, Tip) VALUES (9651, 'LRD01', 'Lista dictionar test', 'mc', 1)")
        Dim mesaje As New List(Of String)
        inDictionarNou("Dictionar liste", mesaje, Sub() normeInCatalog(_db, 1, mesaje),
            Sub(dictionare, dictionar, codDictionar)
                clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = 845
                clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = 597
                Dim tratat As Boolean = False
                Dim alese As New Dictionary(Of Type, Action(Of Form))
                alese(GetType(frmAddArtNew)) = Sub(alege)
                                                   If tratat Then Return
                                                   tratat = True
                                                   alege.BeginInvoke(New MethodInvoker(Sub() EditorDevizTests.aleasaSauRenuntata(alege, "Lista dictionar test", "rdbListeResurse")))
                                               End Sub
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        CType(membru(dictionare, "trvDictionare"), TreeView).SelectedNode = dictionar
                        asteapta(200)
                        CType(membru(dictionare, "tsmiAdaugatermen"), ToolStripMenuItem).PerformClick()
                        asteapta(200)
                    End Sub, alese))
                Assert.True(1 = CInt(_db.Valoare("SELECT COUNT(*) FROM TermeniListaResurse WHERE codDictionar=" & codDictionar & " AND codExListaResurse='LRD01'")), String.Join(" | ", mesaje))
                ' The term's name changed in the grid.
                Dim rand As DataRowView = CType(membru(dictionare, "dgvAliasuri"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).Single(Function(r) CStr(r("Denumire")) = "Lista dictionar test")
                rand("Denumire") = "Lista redenumita"
                rand.EndEdit()
                Assert.Equal("Lista redenumita", CStr(_db.Valoare("SELECT Denumire FROM TermeniListaResurse WHERE codDictionar=" & codDictionar & " AND codExListaResurse='LRD01'")))
            End Sub)
    End Sub

End Class
