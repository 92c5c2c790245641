' Tests of the estimate editor frmDeviz, each opening an estimate through cuDevizDeschis and
' driving commands through private members reached with membru or by reflection. Results are
' checked on the editor's body table, read through liniiCuStadii, on the grid selection, or by
' querying the database through _db. The message lists returned by mesajeInTimp and cuDialoguri
' must be empty unless a test expects a specific message. cuDialoguri also takes a map from form
' type to the action that answers that form. Several tests save and reopen the estimate with
' salvatSiRedeschis to show that the result persists.
Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' The editor's physical stage inserted by its context command, its transform of generic articles on an
''' estimate with no lines, and its automatic alias.
''' </summary>
Partial Public Class EditorDevizTests

    ''' <summary>The editor's lines in order: position, kind (Sursa) and name.</summary>
    Private Shared Function liniiCuStadii(ByVal ed As frmDeviz) As String
        ' Filters the body table to Tip=0 rows, sorted by Poz_0, and formats each as position,
        ' trimmed Sursa and trimmed DenumireAlternativa joined by colons. A stage with no name
        ' therefore reads "3:SF:", and the lines are joined with " / ", for example "1:SF:Stadiu
        ' Fizic / 2:D:Inserare stadiu".
        Return String.Join(" / ", CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Poz_0").ToString & ":" & r("Sursa").ToString.Trim & ":" & r("DenumireAlternativa").ToString.Trim))
    End Function

    ''' <summary>The positions of the editor's selected grid rows.</summary>
    Private Shared Function selectate(ByVal ed As frmDeviz) As String
        ' Reads Poz_0 from each selected row's bound DataRowView, so the result lists positions
        ' rather than grid indexes, in the order SelectedRows returns them.
        Return String.Join(",", CType(membru(ed, "dgvCorpDeviz"), DataGridView).SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)("Poz_0").ToString))
    End Function

    ''' <summary>
    ''' The context command on the second of two lines: a stage before it, selected, and one named "Stadiu Fizic"
    ''' at the top; Save keeps them.
    ''' </summary>
    <Fact>
    Public Sub Devizul_StadiuFizicInseratDinMeniulContextual_StaInainteaLinieiCurente()
        ' Catalogue material 900441 is what both adaugaMaterial calls below pick by the name
        ' "Inserare stadiu".
        adaugaMaterialInCatalog(900441, "ISF", "Inserare stadiu", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Inserare stadiu", mesaje)
                Dim grid As DataGridView = adaugaMaterial(editor, "Inserare stadiu", mesaje, 2)
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        ' Row index 1 is the second line, so the command acts on it. The expected
                        ' result puts the new stage at position 3 and pushes that line to 4, while
                        ' a stage named "Stadiu Fizic" appears at position 1.
                        grid.CurrentCell = grid.Rows(1).Cells("dgvCD_col_cntDB")
                        CType(membru(editor, "cmnInserareStadiuFizic"), ToolStripItem).PerformClick()
                    End Sub)
                Dim cuStadiu As String = liniiCuStadii(editor)
                ' The new stage must be the only selected row and no message may appear. The
                ' failure text shows the lines, the selection and any messages.
                Assert.True(cuStadiu = "1:SF:Stadiu Fizic / 2:D:Inserare stadiu / 3:SF: / 4:D:Inserare stadiu" AndAlso selectate(editor) = "3" AndAlso faraMesaj.Count = 0, cuStadiu & " [" & selectate(editor) & "] | " & String.Join(" | ", faraMesaj))
                ' Reopening must give exactly the same line string, so positions, kinds and names
                ' all survive Save.
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), faraMesaj)
                Assert.True(liniiCuStadii(redeschis) = cuStadiu AndAlso faraMesaj.Count = 0, liniiCuStadii(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    ''' <summary>"Mutare in sus" on an estimate whose only line is a physical stage: nothing moves and no error.</summary>
    <Fact>
    Public Sub Devizul_DoarStadiuFizic_MutareaInSusNuDaEroare()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' Calls a private event handler by name with a null sender and empty EventArgs, as
                ' a menu click would.
                Dim cuMetoda = Sub(nume As String) GetType(frmDeviz).GetMethod(nume, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(editor, {Nothing, EventArgs.Empty})
                ' Adding the stage on an empty estimate leaves a single line, which the later
                ' assert reads as "1:SF:", an unnamed stage.
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() cuMetoda("tsmiAdaugareSF_Click"))
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
                ' The only row is selected before moving it up, so the handler gets a selection
                ' with nothing above it.
                grid.Rows(0).Selected = True
                faraMesaj.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() cuMetoda("tsbMoveUp_Click")))
                ' The line must still be at position 1 and no error message may be shown.
                Assert.True(liniiCuStadii(editor) = "1:SF:" AndAlso faraMesaj.Count = 0, liniiCuStadii(editor) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    ''' <summary>"Transformare articole generice in resurse" on an estimate with no lines: the command's own message.</summary>
    <Fact>
    Public Sub Devizul_FaraLinii_TransformareaArticolelorGenericeCereOSelectie()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim mesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(editor, "tsmiTransformareAGInResurse"), ToolStripItem).PerformClick())
                ' The command must show exactly this one message and nothing else when there are
                ' no lines to act on.
                Assert.Equal({"Selectati cel putin un articol generic"}, mesaj)
            End Sub)
    End Sub

    ''' <summary>
    ''' "Alias" > "Preluare automata" on all lines: the line of a catalogue norm that was given an alias by
    ''' "Alias" > "Consulta Alias" > "Adauga" takes the alias as its name, kept after Save and reopening.
    ''' </summary>
    <Fact>
    Public Sub Devizul_PreluareAutomataAlias_LiniaNormeiIaAliasulEi()
        adaugaMaterialInCatalog(900451, "ALS01", "Material alias", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' Creates catalogue norm NAL01 whose recipe string refers to material 900451,
                ' added above.
                normeCuSimbol(_db, mesaje, {"NAL01"}, {"Norma alias"}, {"900451:1"})
                Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        alesInAlegere(alege, "rdbArticol", "Norma alias")
                        ' The wait lets the picker finish adding the norm before the line is
                        ' checked.
                        asteapta(500)
                    End Sub))
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
                ' The norm enters as a line of kind A, still under its catalogue name.
                Assert.True(liniiCuStadii(editor) = "1:A:Norma alias", liniiCuStadii(editor) & " | " & String.Join(" | ", mesaje))
                ' The norm's line current, "Consulta Alias", and in its window "Adauga", answered with the alias.
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
                ' Any ImputDenumire form that opens while the action runs gets the alias typed in
                ' and OK pressed.
                raspunsuri(GetType(ImputDenumire)) = Sub(f)
                                                         CType(membru(f, "txtInput"), TextBox).Text = "Alias norma"
                                                         CType(membru(f, "btnOK"), Button).PerformClick()
                                                     End Sub
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        ' Makes the first Tip 0 row current, so "Consulta Alias" works on the
                        ' norm's line.
                        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("Tip").ToString = "0").Cells("dgvCD_col_cntDB")
                        CType(membru(editor, "tsmiPreluareAlias"), ToolStripItem).PerformClick()
                        ' Single fails if the alias window did not open or opened twice.
                        Dim aliasuri As frmSelectViewAlias = Application.OpenForms.OfType(Of frmSelectViewAlias)().Single()
                        CType(membru(aliasuri, "AdaugaAliasToolStripMenuItem"), ToolStripItem).PerformClick()
                        asteapta(200)
                        aliasuri.Close()
                    End Sub, raspunsuri))
                ' Exactly one AliasVariante row must tie "Alias norma" to the variant of symbol
                ' NAL01. Otherwise "Preluare automata" would have no alias to take.
                Assert.True(1 = CInt(_db.Valoare("SELECT COUNT(*) FROM AliasVariante WHERE Alias='Alias norma' AND codVarianta=(SELECT codVarianta FROM Variante WHERE Simbol='NAL01')")), String.Join(" | ", mesaje))
                ' Every line selected, "Preluare automata".
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        ' With every row selected, the automatic command sees all lines at once.
                        grid.SelectAll()
                        CType(membru(editor, "tsmiPreluareAutomataAlias"), ToolStripItem).PerformClick()
                    End Sub)
                ' The line keeps kind A and takes the alias as its DenumireAlternativa.
                Assert.True(liniiCuStadii(editor) = "1:A:Alias norma" AndAlso faraMesaj.Count = 0, liniiCuStadii(editor) & " | " & String.Join(" | ", faraMesaj))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), faraMesaj)
                Assert.True(liniiCuStadii(redeschis) = "1:A:Alias norma" AndAlso faraMesaj.Count = 0, liniiCuStadii(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Transformare articole generice in resurse" in a settlement's editor, on the two generic lines of its
    ''' estimate, with 7-character symbols (materials, the dialog's defaults, OK): each becomes its own
    ''' resource of that settlement, linked to its line, with no message.
    ''' </summary>
    <Fact>
    Public Sub Situatia_TransformareaArticolelorGenerice_DaResurseleSituatiei()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' Each array gives a generic line's symbol, name, unit and quantity, with symbols
                ' of seven characters.
                liniiGenericeScrise(editor, {New Object() {"MTG0001", "Generic unu", "buc", 2D}, New Object() {"MTG0002", "Generic doi", "buc", 3D}}, mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        ' The estimate is saved and closed first, so the settlement opened next
                        ' starts from the stored lines.
                        CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        asteapta(500)
                        editor.Close()
                        asteapta(500)
                    End Sub))
                Dim decont As frmDeviz = situatiaInEditor(arb, coduri, mesaje)
                ' Stops early with the collected messages if no settlement editor opened, or if it
                ' is not of the Decont kind.
                Assert.True(decont IsNot Nothing AndAlso decont.tipEditor = GarneTo.Utilitare.enum_TipEditor.Decont, String.Join(" | ", mesaje))
                Dim grid As DataGridView = CType(membru(decont, "dgvCorpDeviz"), DataGridView)
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
                ' The transform dialog is accepted with its defaults by pressing OK.
                raspunsuri(GetType(frmTransformareResurseGenerice)) = Sub(f) CType(membru(f, "btnOK"), Button).PerformClick()
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        ' The current cell is set before the selection is cleared and rebuilt,
                        ' because moving the current cell can change the selection. Both generic
                        ' rows end up selected.
                        grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_Simbol")
                        grid.ClearSelection()
                        grid.Rows(0).Selected = True
                        grid.Rows(1).Selected = True
                        CType(membru(decont, "tsmiTransformareAGInResurse"), ToolStripItem).PerformClick()
                    End Sub, raspunsuri)
                Dim codDecont As Long = CLng(membru(decont, "_codDecont"))
                ' For each symbol, counts the settlement's resources that have a link row with the
                ' same codDecont, codDeviz and codResursa. "1,1" means each symbol gave exactly
                ' one linked resource.
                Dim resurse As String = String.Join(",", {"MTG0001", "MTG0002"}.Select(Function(s) _db.Valoare("SELECT COUNT(*) FROM ResursaDecont R WHERE R.codDecont=" & codDecont & " AND R.Simbol='" & s & "' AND EXISTS (SELECT 1 FROM Link_GrupResursaDecont_ResursaDecont L WHERE L.codDecont=R.codDecont AND L.codDeviz=R.codDeviz AND L.codResursa=R.codResursa)").ToString))
                Assert.True(resurse = "1,1" AndAlso faraMesaj.Count = 0, resurse & " | " & String.Join(" | ", faraMesaj) & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>ENTER on the editor's grid of an estimate with no lines (no current cell): no error.</summary>
    <Fact>
    Public Sub Devizul_FaraLinii_EnterPeGrilaNuDaEroare()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
                editor.ActiveControl = grid
                ' Checks the precondition of the test: the grid has focus but no current cell.
                Assert.True(editor.ActiveControl Is grid AndAlso grid.CurrentCell Is Nothing)
                ' Arguments for ProcessCmdKey(msg, keyData): an empty Message and the Enter key.
                Dim tasta As Object() = {New Message(), Keys.Enter}
                ' Calls ProcessCmdKey by reflection, since it is protected.
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() GetType(frmDeviz).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(editor, tasta))
                Assert.Empty(faraMesaj)
            End Sub)
    End Sub

    ''' <summary>The expert type button clicked three times: materials, machinery, then articles again.</summary>
    <Fact>
    Public Sub Devizul_ButonulTipAdaugareExpert_TreceLaMaterialeUtilajeSiArticole()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim buton As ToolStripButton = CType(membru(editor, "tsbtnTipAdaugareExpert"), ToolStripButton)
                Dim tipuri As New List(Of String)
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        For i As Integer = 1 To 3
                            buton.PerformClick()
                            ' The button text may span two lines, so line breaks are replaced with
                            ' spaces before comparing.
                            tipuri.Add(buton.Text.Replace(vbCrLf, " "))
                        Next
                    End Sub)
                ' After three clicks the button comes back to articles, which shows that it cycles
                ' through three kinds.
                Assert.Equal({"Expert: materiale", "Expert: utilaje", "Expert: articole"}, tipuri)
                Assert.Empty(faraMesaj)
            End Sub)
    End Sub

    ''' <summary>
    ''' The expert add walking the lists of an article whose recipe holds a labour list: its picker holds
    ''' no row of the list itself.
    ''' </summary>
    <Fact>
    Public Sub Devizul_AdaugareExpertCuListaDeManopera_NuAfiseazaListaInsasi()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim codDeviz As Long = CLng(membru(editor, "_codDeviz"))
                ' Catalogue list 990501, with Tip '2', holds one labour item, 990502, linked at
                ' position 1.
                _db.Executa("INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, Tip, UM) VALUES (990501, 'LM01', 'Lista: Zidari', '2', 'ore')")
                _db.Executa("INSERT INTO Manopera (codManopera, codEx, Denumire, UM) VALUES (990502, 'M01', 'Zidar', 'ore')")
                _db.Executa("INSERT INTO Link_ListaResurse_Manopera (codListaResurse, codManopera, Pozitie, Raport) VALUES (990501, 990502, 1, 1)")
                ' Article 501 at position 1 of this estimate. Its resource 9001 points through
                ' codSursa to list 990501 and is linked with Sursa 'L'.
                _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, codSursa, Simbol, Denumire, DenumireAlternativa, UM, Tip, ProcentMaterialMarunt) VALUES (" & codDeviz & ", 501, 1, 1, 0, 'ZID01', 'Zidarie', 'Zidarie', 'mc', 'A', 0)")
                _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, codSursa, Simbol, denumire, UM, pret, Moneda, tip, Greutate) VALUES (" & codDeviz & ", 9001, 990501, 'LM01', 'Lista: Zidari', 'ore', 0, 'lei', 5, 0)")
                _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, Cantitate, Sursa, R) VALUES (" & codDeviz & ", 501, 1, 9001, 1, 2, 'L', 'L')")
                Dim alese As New List(Of String)
                ' The handler is attached before the fill, so it records the name of any row the
                ' fill adds to the picker table.
                AddHandler CType(membru(editor, "_dtAdaugareExpert"), DataTable).RowChanged, Sub(s, e) If e.Action = DataRowAction.Add Then alese.Add(e.Row("Denumire").ToString)
                ' Arguments 1 and 501 match the article's PozitieInDeviz and codGrupResursa
                ' inserted above.
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() GetType(frmDeviz).GetMethod("fillDatasetAdaugareExpert_ListeArticol", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(editor, New Object() {1L, 501L}))
                Dim antet As String = CType(membru(editor, "lblAntetAdaugareExpert"), Label).Text
                ' The header must name the list, yet no row may be added for the list itself, and
                ' no message may appear.
                Assert.True(antet.Contains("Zidari") AndAlso alese.Count = 0 AndAlso faraMesaj.Count = 0, antet & " | " & String.Join(" / ", alese) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

End Class
