Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The estimate editor's dialogs: a compound norm's parameters, the recapitulation and its
''' indices, a quantity from a CAD drawing.
''' </summary>
Partial Public Class EditorDevizTests

    Private Shared ReadOnly _dialoguriInLucru As New HashSet(Of Type)

    ''' <summary>
    ''' Runs the action while a timer hands the first visible modal T to the dialog's job, once, and
    ''' another confirms each other modal message, keeping its text (as
    ''' FereastraPrincipalaTests.mesajeInTimp); dialogs that an outer call handles are left to it.
    ''' </summary>
    Private Shared Function cuDialog(Of T As Form)(ByVal actiune As Action, ByVal dialog As Action(Of T)) As List(Of String)
        Dim mesaje As New List(Of String)
        Dim facut As Boolean = False
        Dim inchide As New Timer With {.Interval = 200}
        Dim lucru As New Timer With {.Interval = 200}
        AddHandler inchide.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         If Not f.Visible OrElse Not f.Modal OrElse _dialoguriInLucru.Contains(f.GetType) Then Continue For
                                         Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                         mesaje.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))))
                                         f.Close()
                                     Next
                                 End Sub
        AddHandler lucru.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                   If facut OrElse f Is Nothing Then Return
                                   facut = True
                                   lucru.Stop()
                                   Try
                                       dialog(f)
                                   Catch ex As Exception
                                       mesaje.Add(ex.ToString)
                                       f.Close()
                                   End Try
                               End Sub
        _dialoguriInLucru.Add(GetType(T))
        inchide.Start()
        lucru.Start()
        Try
            actiune()
        Finally
            _dialoguriInLucru.Remove(GetType(T))
            inchide.Stop()
            lucru.Stop()
            inchide.Dispose()
            lucru.Dispose()
        End Try
        If Not facut Then mesaje.Add("no " & GetType(T).Name)
        Return mesaje
    End Function

    ''' <summary>A value typed in a cell of the grid, as the user edits it.</summary>
    Private Shared Sub scrie(ByVal grid As DataGridView, ByVal rand As Integer, ByVal coloana As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(rand).Cells(coloana)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ''' <summary>
    ''' A compound norm with the parameters L, H and S = [L]*[H] and a material of [S]*50, added by
    ''' the chooser with 4 and 2.5 typed in its parameters dialog; then L set to 6 from the line's
    ''' "Setare parametrii norma compusa", and its editor opened in the main window.
    ''' </summary>
    <Fact>
    Public Sub NormaCompusaCuParametrii_AdaugataSiReparametrizata_LiniileUrmeazaFormulele()
        adaugaMaterialInCatalog(900004, "MAT004", "Caramida test", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' The norm made in the catalogue by its chapter's "Adaugare norma compusa".
                Dim norme As frmIndicatoare = catalogNorme(mesaje)
                Dim adauga = Sub(nod As Long, comanda As String) CatalogNormeTests.adauga(norme, nod, comanda, mesaje)
                adauga(1000000000000001, "cmnAdd_Click")
                Dim indicator As Long = CLng(_db.Valoare("SELECT MAX(codIndicator) FROM Indicatoare WHERE codColectie=1"))
                adauga(2000000000000000 + indicator, "cmnAdd_Click")
                Dim capitol As Long = CLng(_db.Valoare("SELECT MAX(codCapitol) FROM Capitole WHERE codIndicator=" & indicator))
                adauga(3000000000000000 + capitol, "cmnAdaugareNorma_Click")
                norme.Dispose()
                Dim norma As Long = CLng(_db.Valoare("SELECT MAX(n.codNormaCompusa) FROM NormaCompusa n JOIN Articole a ON a.codArticol=n.codArticol WHERE a.codCapitol=" & capitol))
                ' Its parameters and content as the norms import writes them (ParametriiNC, the
                ' content's quantity a formula over them).
                Using c As New SqlConnection(utilDB.dataBaseConnectionString)
                    c.Open()
                    Dim cmd As New SqlCommand("INSERT INTO ParametriiNC (codNormaCompusa, codParametruNC, Denumire, Simbol, UM, Formula, Pozitie) VALUES (@nc, 9801, 'Lungime', 'L', 'm', NULL, 1), (@nc, 9802, 'Inaltime', 'H', 'm', NULL, 2), (@nc, 9803, 'Suprafata', 'S', 'mp', '[L]*[H]', 3);" &
                                              "INSERT INTO Link_NormaCompusa_Material (codNormaCompusa, codMaterial, Cantitate, Pozitie) VALUES (@nc, 900004, '[S]*50', 1)", c)
                    cmd.Parameters.AddWithValue("@nc", norma)
                    cmd.ExecuteNonQuery()
                End Using

                ' Found by the chooser's compound-norm kind and added by a double click; its
                ' parameters dialog gets 4 and 2.5 typed in its set's column, then the outer OK.
                Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
                mesaje.AddRange(cuDialog(Of frmEditareNormaCompusa)(
                    Sub()
                        For Each r As CheckBox In {"rdbArticol", "rdbMaterial", "rdbManopera", "rdbUtilaj", "rdbTransport", "rdbNC", "rdbListeResurse", "rdbOferta", "rdbOfertaUt"}.Select(Function(n) CType(membru(alege, n), CheckBox))
                            r.Checked = (r.Name = "rdbNC")
                        Next
                        CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text = CStr(_db.Valoare("SELECT Denumire FROM NormaCompusa WHERE codNormaCompusa=" & norma))
                        CType(membru(alege, "btnCauta"), Button).PerformClick()
                        asteapta(500)
                        Dim cautare As DataGridView = CType(membru(alege, "dtgvRezultatCautare"), DataGridView)
                        Assert.Equal(1, cautare.Rows.Count)
                        GetType(frmAddArtNew).GetMethod("dtgvRezultatCautare_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alege, {cautare, New DataGridViewCellEventArgs(0, 0)})
                    End Sub,
                    Sub(dlg)
                        Dim param As DataGridView = CType(membru(dlg.frmValPar, "dgvParam"), DataGridView)
                        Dim set1 As Integer = param.Columns.Count - 1
                        scrie(param, 0, set1, "4")
                        scrie(param, 1, set1, "2.5")
                        CType(membru(dlg, "btnOK"), Button).PerformClick()
                    End Sub))
                Dim valori = Function() String.Join(" ", CType(membru(editor, "_dtCorpDeviz"), DataTable).Select("TRIM(Simbol)='MAT004'").Select(Function(r) CDec(r("cntDB")).ToString("0.##", Globalization.CultureInfo.InvariantCulture))) & " / " &
                                 String.Join(" ", Enumerable.Range(9801, 3).Select(Function(p) CDec(_db.Valoare("SELECT Valoare FROM Valori_ParametriNC WHERE codParametruNC=" & p)).ToString("0.##", Globalization.CultureInfo.InvariantCulture)))
                ' Its material's line, 4 x 2.5 x 50, and the values as the estimate keeps them.
                Assert.True(valori() = "500 / 4 2.5 10", valori() & " | " & String.Join(" | ", mesaje))

                ' Changed from the norm's line: L to 6 in the estimate's parameters dialog, its OK, after
                ' a value that is no number and an empty one, both refused with L kept.
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
                Dim refuzat As Object = Nothing
                mesaje.AddRange(cuDialog(Of frmValoriParametriiNorma)(
                    Sub()
                        Dim nc As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CType(r.DataBoundItem, DataRowView)("Tip").ToString = "0")
                        grid.ClearSelection()
                        grid.CurrentCell = nc.Cells("dgvCD_col_cntDB")
                        nc.Selected = True
                        GetType(frmDeviz).GetMethod("tsmiSetareParametriiNormaCompusa_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {Nothing, EventArgs.Empty})
                    End Sub,
                    Sub(dlg)
                        Dim param As DataGridView = CType(membru(dlg, "dgvParam"), DataGridView)
                        scrie(param, 0, param.Columns.Count - 1, "abc")
                        scrie(param, 0, param.Columns.Count - 1, "")
                        refuzat = param.Rows(0).Cells(param.Columns.Count - 1).Value
                        scrie(param, 0, param.Columns.Count - 1, "6")
                        CType(membru(dlg, "btnOK"), Button).PerformClick()
                    End Sub))
                Assert.True(valori() = "750 / 6 2.5 15", valori() & " | " & String.Join(" | ", mesaje))
                Assert.Equal("4", refuzat)
                Assert.Equal(1, mesaje.Where(Function(m) m = "Sunt acceptate doar valori numerice.").Count)

                ' The estimate in the main window (as the tree opens it), the norm's line opened in its
                ' editor ("Editare reteta"): the main window's bar places it after the estimate and its chooser, with no message.
                Dim principala As frmWinDoc = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                Dim mesajeBara As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        editor.MdiParent = principala
                        Dim nc As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CType(r.DataBoundItem, DataRowView)("Tip").ToString = "0")
                        grid.ClearSelection()
                        grid.CurrentCell = nc.Cells("dgvCD_col_cntDB")
                        nc.Selected = True
                        GetType(frmDeviz).GetMethod("tsmiEditareReteta_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {Nothing, EventArgs.Empty})
                        principala.refreshWindowList()
                        asteapta(500)
                    End Sub)
                Dim normaInDeviz As frmEditareNormaCompusa = principala.MdiChildren.OfType(Of frmEditareNormaCompusa)().Single()
                Dim bara As List(Of Form) = ferestrePeBara(principala)
                normaInDeviz.Close()
                principala.Dispose()
                Assert.Empty(mesajeBara)
                Assert.Equal(New Form() {editor, alege, normaInDeviz}, bara)
            End Sub)
    End Sub

    ''' <summary>
    ''' The estimate's "Recapitulatii" button: a collection and a recapitulation made in its dialog's
    ''' tree, the index picker opened and closed (behind the licence its indices page is off with the
    ''' prices right), OK: both are stored and the estimate takes the recapitulation. With two
    ''' indices on it (as the indices window and the dialog store them), chosen again from the
    ''' dialog, the estimate's grid shows them with the total they give.
    ''' </summary>
    <Fact>
    Public Sub Recapitulatia_FacutaInDialogulDevizului_SeSalveazaSiSeAtaseazaCuIndiciiSiTotalul()
        adaugaMaterialInCatalog(900005, "MAT005", "Var test", 100D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim linii As DataGridView = adaugaMaterial(editor, "Var test", mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        linii.Rows(0).Cells("dgvCD_col_cntDB").Value = 1D
                        calculeaza(editor)
                    End Sub))
                recapitulatieCuDouaIndici(editor, mesaje)
                Dim grila As DataGridView = CType(membru(editor, "DataGridViewExempluRecapitulatie1"), DataGridView)
                Dim total As String = String.Join(" ", CType(membru(grila, "_dtExemplu"), DataTable).DefaultView.Cast(Of DataRowView).Select(Function(r) r("Denumire").ToString.Trim & "=" & r("Total").ToString))
                ' 100 lei of material, 10% and 5% of it on level 2.
                Assert.True(total.Contains("Total cheltuieli directe=100 Cheltuieli indirecte= Indice 0=10 Indice 1=5 Total cheltuieli indirecte=115"), total & " | " & String.Join(" | ", mesaje))

                ' The user types 20 over the 10% of "Indice 0" in that grid and leaves the cell: the total follows.
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        Dim rand As DataGridViewRow = grila.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("dgcolDenumire").Value.ToString.Trim = "Indice 0")
                        grila.Focus()
                        grila.CurrentCell = rand.Cells("dgcolValoare")
                        grila.BeginEdit(True)
                        grila.EditingControl.Text = "20"
                        grila.EndEdit()
                        grila.CurrentCell = grila.Rows(0).Cells("dgcolDenumire")
                        asteapta(300)
                    End Sub))
                total = String.Join(" ", CType(membru(grila, "_dtExemplu"), DataTable).DefaultView.Cast(Of DataRowView).Select(Function(r) r("Denumire").ToString.Trim & "=" & r("Total").ToString))
                Assert.True(total.Contains("Indice 0=20 Indice 1=5 Total cheltuieli indirecte=125"), total & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' A recapitulation with 10% on level 2 and 5% on level 5, none on level 4: the level 5 total
    ''' builds on the level 3 total, so the grid ends at 110 + 5.5.
    ''' </summary>
    <Fact>
    Public Sub Recapitulatia_FaraIndiciPeNivelul4_TotalulNivelului5PleacaDinNivelul3()
        adaugaMaterialInCatalog(900011, "MAT011", "Bitum test", 100D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim linii As DataGridView = adaugaMaterial(editor, "Bitum test", mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        linii.Rows(0).Cells("dgvCD_col_cntDB").Value = 1D
                        calculeaza(editor)
                    End Sub))
                recapitulatieCuDouaIndici(editor, mesaje, 501)
                Dim grila As DataGridViewRecapitulatie = CType(membru(editor, "DataGridViewExempluRecapitulatie1"), DataGridViewRecapitulatie)
                Assert.True(grila.TotalGeneral = 115.5D, grila.TotalGeneral & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The estimate's "Recapitulatii" button: a collection and a recapitulation made in its dialog's
    ''' tree, the index picker opened and closed, OK; two indices put on it, 10% and 5% on the
    ''' materials of its level 2 (the second one at pozitie2), and the recapitulation chosen again from the dialog.
    ''' </summary>
    Private Sub recapitulatieCuDouaIndici(ByVal editor As frmDeviz, ByVal mesaje As List(Of String), Optional ByVal pozitie2 As Integer = 202)
        Dim apel = Sub(obj As Object, nume As String) obj.GetType.GetMethod(nume, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(obj, {Nothing, If(nume.EndsWith("Opening"), New System.ComponentModel.CancelEventArgs, EventArgs.Empty)})
        Dim recapitulatii = Function(dialog As Action(Of frmRecapitulatii)) cuDialog(Of frmRecapitulatii)(Sub() apel(editor, "btnRecapitulatii_Click"),
            Sub(rec)
                dialog(rec)
                CType(membru(rec, "btnOK"), Button).PerformClick()
            End Sub)
        Dim ataseata = Function() CType(membru(editor, "_dtRecapitulatie"), dsDeviz.RecapitulatiiDataTable).FindByAutoNr(CLng(CType(membru(editor, "cmbRecap"), ComboBox).SelectedValue)).codRecapitulatie
        mesaje.AddRange(recapitulatii(
            Sub(rec)
                Dim arbore As dataSourceTreeView = CType(membru(rec, "trvColectiiRecapitulatii"), dataSourceTreeView)
                ' The tree's "Adaugare colectie" on its root, then "Adaugare recapitulatie" on the collection.
                arbore.selectNod(0, True)
                For i As Integer = 0 To 1
                    apel(rec, "cmsColectiiRecapitulatii_Opening")
                    apel(rec, "tsmiAddTree_Click")
                    asteapta(300)
                Next
                Dim exemplu As DataGridView = CType(membru(rec, "dgvExemplu"), DataGridView)
                exemplu.CurrentCell = exemplu.Rows(0).Cells(exemplu.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
                mesaje.AddRange(cuDialog(Of frmComponenteAnexe)(Sub() apel(rec, "tsmiAdaugareIndici_Click"),
                    Sub(anexe)
                        anexe.Close()
                    End Sub))
            End Sub))
        Dim recap As Long = CLng(_db.Valoare("SELECT MAX(r.codRecapitulatie) FROM Recapitulatii r JOIN ColectiiRecapitulatii c ON c.codColectie=r.codColectie"))
        Assert.True(ataseata() = recap, ataseata() & " | " & String.Join(" | ", mesaje))

        ' Two indices on the materials of its level 2, 10% and 5%.
        Using c As New SqlConnection(utilDB.dataBaseConnectionString)
            c.Open()
            Dim cmd As New SqlCommand("INSERT INTO IndiciRecapitulatii (CodIndice, Aplicat, Denumire, Tip) VALUES (@i, '1', 'Indice 0', 1), (@i + 1, '1', 'Indice 1', 1);" &
                                      "INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (CodIndice, CodRecapitulatie, Pozitie, TipValoare, Valoare) VALUES (@i, @r, 201, '%', 10), (@i + 1, @r, @p, '%', 5)", c)
            cmd.Parameters.AddWithValue("@r", recap)
            cmd.Parameters.AddWithValue("@p", pozitie2)
            cmd.Parameters.AddWithValue("@i", 9901 + CLng(_db.Valoare("SELECT COUNT(*) FROM IndiciRecapitulatii WHERE CodIndice > 9900")))
            cmd.ExecuteNonQuery()
        End Using
        ' The dialog again: the recapitulation is there, chosen in its tree, OK.
        mesaje.AddRange(recapitulatii(
            Sub(rec)
                CType(membru(rec, "trvColectiiRecapitulatii"), dataSourceTreeView).selectNod(frmRecapitulatii.indexRecapitulatii + recap, True)
                asteapta(300)
            End Sub))
        Assert.Equal(recap, ataseata())
    End Sub

    ''' <summary>
    ''' An estimate whose recapitulation of two indices is attached in the editor, saved and reopened:
    ''' its C5 shows both indices with their values.
    ''' </summary>
    <Fact>
    Public Sub Recapitulatia_CuDouaIndiciSalvataSiRedeschisa_C5ArataIndicii()
        adaugaMaterialInCatalog(900007, "MAT007", "Pietris test", 100D)
        Dim mesaje As New List(Of String)
        Dim deviz As Long
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                deviz = coduri(1)
                adaugaMaterial(editor, "Pietris test", mesaje).Rows(0).Cells("dgvCD_col_cntDB").Value = 1D
                recapitulatieCuDouaIndici(editor, mesaje)
                salvatSiRedeschis(editor, coduri(2), mesaje)
            End Sub)
        ' 10% and 5% of the 100 lei of material.
        Assert.Equal("Indice 0=10%:10 Indice 1=5%:5", RapoarteDevizTests.indiciC5(deviz, "ValoareRecapMateriale"))
    End Sub

    ''' <summary>
    ''' The main menu's "Recapitulatii" on a recapitulation with an index on its level 2: "Stergere" on
    ''' the index's row deletes it, and OK saves the recapitulation without it.
    ''' </summary>
    <Fact>
    Public Sub Recapitulatii_StergerePeRandulIndicelui_IlSterge()
        Dim mesaje As New List(Of String)
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Dim principala As frmWinDoc = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                Dim apel = Sub(obj As Object, nume As String) obj.GetType.GetMethod(nume, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(obj, {Nothing, If(nume.EndsWith("Opening"), New System.ComponentModel.CancelEventArgs, EventArgs.Empty)})
                Dim recapitulatii = Function(dialog As Action(Of frmRecapitulatii)) cuDialog(Of frmRecapitulatii)(Sub() apel(principala, "mnuRecapitulatii_Click"),
                    Sub(rec)
                        dialog(rec)
                        CType(membru(rec, "btnOK"), Button).PerformClick()
                    End Sub)
                Dim recap, indice As Long
                Try
                    ' A collection and a recapitulation made by the tree's "Adaugare", then an index on its level 2.
                    mesaje.AddRange(recapitulatii(
                        Sub(rec)
                            CType(membru(rec, "trvColectiiRecapitulatii"), dataSourceTreeView).selectNod(0, True)
                            For i As Integer = 0 To 1
                                apel(rec, "cmsColectiiRecapitulatii_Opening")
                                apel(rec, "tsmiAddTree_Click")
                                asteapta(300)
                            Next
                        End Sub))
                    recap = CLng(_db.Valoare("SELECT MAX(codRecapitulatie) FROM Recapitulatii"))
                    indice = 9951 + CLng(_db.Valoare("SELECT COUNT(*) FROM IndiciRecapitulatii WHERE CodIndice > 9950"))
                    _db.Executa("INSERT INTO IndiciRecapitulatii (CodIndice, Aplicat, Denumire, Tip) VALUES (" & indice & ", '1', 'Indice sters', 1)")
                    _db.Executa("INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (CodIndice, CodRecapitulatie, Pozitie, TipValoare, Valoare) VALUES (" & indice & ", " & recap & ", 201, '%', 10)")

                    mesaje.AddRange(recapitulatii(
                        Sub(rec)
                            CType(membru(rec, "trvColectiiRecapitulatii"), dataSourceTreeView).selectNod(frmRecapitulatii.indexRecapitulatii + recap, True)
                            asteapta(300)
                            Dim exemplu As DataGridView = CType(membru(rec, "dgvExemplu"), DataGridView)
                            exemplu.CurrentCell = exemplu.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("dgcolDenumire").Value.ToString.Trim = "Indice sters").Cells("dgcolDenumire")
                            apel(rec, "tsmiStergere_Click")
                            Assert.DoesNotContain("Indice sters", exemplu.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("dgcolDenumire").Value.ToString.Trim))
                        End Sub))
                Finally
                    principala.Dispose()
                End Try
                Assert.True(CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Recapitulatii_IndiciRecapitulatii WHERE CodRecapitulatie=" & recap)) = 0, String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>
    ''' The main menu's "Recapitulatii" on a recapitulation whose level 2 holds three indices, their
    ''' codes not in the order of their places: "Stergere" on the first moves the other two up in
    ''' their order, and OK saves them at 201 and 202.
    ''' </summary>
    <Fact>
    Public Sub Recapitulatii_StergereaPrimuluiIndice_CeilaltiUrcaInOrdine()
        Dim mesaje As New List(Of String)
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Dim principala As frmWinDoc = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                Dim apel = Sub(obj As Object, nume As String) obj.GetType.GetMethod(nume, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(obj, {Nothing, If(nume.EndsWith("Opening"), New System.ComponentModel.CancelEventArgs, EventArgs.Empty)})
                Dim recapitulatii = Function(dialog As Action(Of frmRecapitulatii)) cuDialog(Of frmRecapitulatii)(Sub() apel(principala, "mnuRecapitulatii_Click"),
                    Sub(rec)
                        dialog(rec)
                        CType(membru(rec, "btnOK"), Button).PerformClick()
                    End Sub)
                Dim recap, indice As Long
                Try
                    mesaje.AddRange(recapitulatii(
                        Sub(rec)
                            CType(membru(rec, "trvColectiiRecapitulatii"), dataSourceTreeView).selectNod(0, True)
                            For i As Integer = 0 To 1
                                apel(rec, "cmsColectiiRecapitulatii_Opening")
                                apel(rec, "tsmiAddTree_Click")
                                asteapta(300)
                            Next
                        End Sub))
                    recap = CLng(_db.Valoare("SELECT MAX(codRecapitulatie) FROM Recapitulatii"))
                    ' A at 201, C at 202, B at 203.
                    indice = 9971 + CLng(_db.Valoare("SELECT COUNT(*) FROM IndiciRecapitulatii WHERE CodIndice > 9970"))
                    _db.Executa("INSERT INTO IndiciRecapitulatii (CodIndice, Aplicat, Denumire, Tip) VALUES (" & indice & ", '1', 'Indice A', 1), (" & indice + 1 & ", '1', 'Indice B', 1), (" & indice + 2 & ", '1', 'Indice C', 1)")
                    _db.Executa("INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (CodIndice, CodRecapitulatie, Pozitie, TipValoare, Valoare) VALUES (" & indice & ", " & recap & ", 201, '%', 10), (" & indice + 2 & ", " & recap & ", 202, '%', 5), (" & indice + 1 & ", " & recap & ", 203, '%', 2)")

                    mesaje.AddRange(recapitulatii(
                        Sub(rec)
                            CType(membru(rec, "trvColectiiRecapitulatii"), dataSourceTreeView).selectNod(frmRecapitulatii.indexRecapitulatii + recap, True)
                            asteapta(300)
                            Dim exemplu As DataGridView = CType(membru(rec, "dgvExemplu"), DataGridView)
                            exemplu.CurrentCell = exemplu.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("dgcolDenumire").Value.ToString.Trim = "Indice A").Cells("dgcolDenumire")
                            apel(rec, "tsmiStergere_Click")
                        End Sub))
                Finally
                    principala.Dispose()
                End Try
                ' C, then B.
                Dim pozitii As String = String.Join(" ", New Long() {indice + 2, indice + 1}.Select(Function(i) _db.Valoare("SELECT Pozitie FROM Link_Recapitulatii_IndiciRecapitulatii WHERE CodRecapitulatie=" & recap & " AND CodIndice=" & i).ToString))
                Assert.True(pozitii = "201 202", pozitii & " | " & String.Join(" | ", mesaje))
            End Sub)
    End Sub

    ''' <summary>The quantity calculation of the editor's line (its "Calcul cantitate"), the dialog handed to its job as cuDialog does.</summary>
    Private Shared Function calculCantitate(ByVal ed As frmDeviz, ByVal rand As Integer, ByVal dialog As Action(Of frmCalculCantitate)) As List(Of String)
        Return cuDialog(Of frmCalculCantitate)(
            Sub()
                Dim g As DataGridView = CType(membru(ed, "dgvCorpDeviz"), DataGridView)
                g.CurrentCell = g.Rows(rand).Cells("dgvCD_col_cntDB")
                GetType(frmDeviz).GetMethod("tsmiCalculCantitate_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ed, {Nothing, EventArgs.Empty})
            End Sub, dialog)
    End Function

    ''' <summary>
    ''' A line's quantity from a DXF drawing: the quantity calculation of the line (its context menu's
    ''' "Calcul cantitate"), its ACAD tab with a drawing holding a dimension of 28, the layer's
    ''' dimensions searched and added as a line, OK; the estimate saved and reopened keeps 28 and
    ''' its calculation opens again with that line.
    ''' </summary>
    <Fact>
    Public Sub CantitateaDinDesenDxf_SeSalveazaSiSeRedeschide()
        adaugaMaterialInCatalog(900006, "MAT006", "Gresie test", 3D)
        Dim dxf As String = Path.Combine(Path.GetTempPath(), "b37_" & Guid.NewGuid.ToString("N") & ".dxf")
        File.WriteAllText(dxf, String.Join(vbLf, {"0", "SECTION", "2", "ENTITIES", "0", "DIMENSION", "8", "Cote", "10", "28", "20", "1", "11", "14", "21", "1", "70", "32", "1", "", "42", "28", "13", "0", "23", "0", "14", "28", "24", "0", "0", "ENDSEC", "0", "EOF", ""}))
        Dim mesaje As New List(Of String)
        Try
            cuDevizDeschis(mesaje,
                Sub(editor, arb, coduri)
                    Dim grid As DataGridView = adaugaMaterial(editor, "Gresie test", mesaje)
                    mesaje.AddRange(calculCantitate(editor, 0,
                        Sub(dlg)
                            Dim pagini As TabControl = CType(membru(dlg, "tbPagini"), TabControl)
                            pagini.SelectedTab = CType(membru(dlg, "tbAcad"), TabPage)
                            asteapta(300)
                            Dim cad As dalreNor.frmCadImport = CType(membru(dlg, "frmCAD"), dalreNor.frmCadImport)
                            cad.LoadFile(dxf)
                            asteapta(300)
                            Dim element = Function(nume As String) cad.Controls.Find("tsbbcontrol", True).Concat(cad.Controls.Find("tsbLinii", True)).Cast(Of ToolStrip).Select(Function(t) t.Items(nume)).First(Function(i) i IsNot Nothing)
                            CType(element("cbLayere"), ToolStripComboBox).SelectedItem = "Cote"
                            element("txtCauta").Text = "Cautare dupa simbolul dimensiunii"
                            element("btnCauta").PerformClick()
                            element("tsbAddLiniePlus").PerformClick()
                            pagini.SelectedTab = CType(membru(dlg, "tbCalcul"), TabPage)
                            asteapta(300)
                            CType(membru(dlg, "btnOK"), Button).PerformClick()
                        End Sub))
                    Dim cantitate = Function(ed As frmDeviz) CDec(CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("TRIM(Simbol)='MAT006'")(0)("cntDB"))
                    Assert.True(cantitate(editor) = 28D, cantitate(editor) & " | " & String.Join(" | ", mesaje))
                    ' Saved, closed and opened again: 28, and its calculation opens with its line.
                    Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                    Assert.True(cantitate(redeschis) = 28D, cantitate(redeschis) & " | " & String.Join(" | ", mesaje))
                    Dim sir As String = Nothing
                    mesaje.AddRange(calculCantitate(redeschis, 0,
                        Sub(dlg)
                            sir = String.Join(";", CType(membru(dlg, "dsSir"), DataSet).Tables("dtSir").Select().Select(Function(r) r("Sir").ToString))
                            dlg.Close()
                        End Sub))
                    Assert.True(sir = "28", sir & " | " & String.Join(" | ", mesaje))
                End Sub)
        Finally
            File.Delete(dxf)
        End Try
    End Sub

    ''' <summary>
    ''' The main window's "Parteneri" opens the annexes window (frmComponenteAnexe, every page of it);
    ''' closed again, it closes with no error from the note editor of its notes page, never opened.
    ''' </summary>
    <Fact>
    Public Sub FereastraAnexelor_DeschisaSiInchisa_NuDaEroare()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim principala As frmWinDoc = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc()))
                Dim inainte As Integer = mesaje.Count
                Try
                    mesaje.AddRange(cuDialog(Of frmComponenteAnexe)(
                        Sub() GetType(frmWinDoc).GetMethod("tsbParteneri_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principala, {Nothing, EventArgs.Empty}),
                        Sub(anexe)
                            anexe.Close()
                        End Sub))
                Finally
                    principala.Dispose()
                End Try
                Assert.Empty(mesaje.Skip(inainte))
            End Sub)
    End Sub

    ''' <summary>
    ''' The annexes window (frmComponenteAnexe) as a handler of a new main window opens it, the user
    ''' logged in: the first node of a page's tree clicked, the job done on the page's grid and column,
    ''' then Apply and the window closed; the messages it showed.
    ''' </summary>
    Private Shared Function cuPaginaAnexelor(ByVal handler As String, ByVal numeArbore As String, ByVal numeGrid As String, ByVal numeColoana As String, ByVal lucru As Action(Of frmComponenteAnexe, DataGridView, Integer)) As List(Of String)
        Dim mesaje As New List(Of String)
        FereastraPrincipalaTests.cuUtilizatorAutentificat(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Dim principala As frmWinDoc = Nothing
                FereastraPrincipalaTests.mesajeInTimp(Sub() principala = New frmWinDoc())
                Try
                    mesaje.AddRange(cuDialog(Of frmComponenteAnexe)(
                        Sub() GetType(frmWinDoc).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principala, {Nothing, EventArgs.Empty}),
                        Sub(anexe)
                            Dim arbore As dataSourceTreeView = CType(membru(anexe, numeArbore), dataSourceTreeView)
                            Dim nod As Drawing.Rectangle = arbore.Nodes(0).Nodes(0).Bounds
                            clic(anexe, arbore.PointToScreen(New Drawing.Point(nod.X + nod.Width \ 2, nod.Y + nod.Height \ 2)))
                            asteapta(200)
                            lucru(anexe, CType(membru(anexe, numeGrid), DataGridView), CType(membru(anexe, numeColoana), DataGridViewColumn).Index)
                            CType(membru(anexe, "btnApply"), Button).PerformClick()
                            anexe.Close()
                        End Sub))
                Finally
                    principala.Dispose()
                End Try
            End Sub)
        Return mesaje
    End Function

    ''' <summary>
    ''' A left click at a point of the screen, given to the control the window shows there (the first
    ''' visible one in z-order at each level).
    ''' </summary>
    Private Shared Sub clic(ByVal fereastra As Form, ByVal ecran As Drawing.Point)
        Dim c As Control = fereastra
        Do While c.GetChildAtPoint(c.PointToClient(ecran), GetChildAtPointSkip.Invisible) IsNot Nothing
            c = c.GetChildAtPoint(c.PointToClient(ecran), GetChildAtPointSkip.Invisible)
        Loop
        Dim p As Drawing.Point = c.PointToClient(ecran)
        For Each metoda As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
        Next
    End Sub

    ''' <summary>The names of the annexes window's pages that show, in their order.</summary>
    Private Shared Function paginiVizibile(ByVal anexe As frmComponenteAnexe) As String
        Return String.Join(",", CType(membru(anexe, "TabControl1"), TabControl).TabPages.Cast(Of TabPage).Where(Function(p) p.Visible).Select(Function(p) p.Name))
    End Function

    ''' <summary>
    ''' The annexes window from the main window's "Note de subsol" shows its footnotes page alone, the
    ''' first click on the page's tree picks its first collection, and a footnote added there is stored.
    ''' </summary>
    <Fact>
    Public Sub NoteSubsol_DinMeniu_PaginaSinguraRaspundeLaClicSiSalveazaNota()
        Dim pagini As String = Nothing, ales As Object = Nothing
        Dim mesaje As List(Of String) = cuPaginaAnexelor("ToolStripMenuItem5_Click", "trvNoteSubsol", "dgvNoteSubsol", "dgcolDenumireNota",
            Sub(anexe, grid, coloana)
                pagini = paginiVizibile(anexe)
                ales = CType(membru(anexe, "trvNoteSubsol"), TreeView).SelectedNode?.Level
                CType(membru(anexe, "tsmiAdaugareGrid"), ToolStripMenuItem).PerformClick()
                asteapta(200)
                scrie(grid, grid.CurrentCell.RowIndex, coloana, "Nota Din Meniu")
                asteapta(300)
            End Sub)
        Assert.Equal("tpNoteSubsol", pagini)
        Assert.Equal(1, ales)
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM NotaSubsol WHERE Denumire = 'Nota Din Meniu'")))
        Assert.Empty(mesaje)
    End Sub

    ''' <summary>
    ''' The partners dictionary from the main window's "Parteneri", its page shown alone and the first
    ''' click on its tree picking its first collection: a supplier added in its grid and applied; a
    ''' second one typed with its name is refused and keeps none, then given another name; applied,
    ''' each name is stored once.
    ''' </summary>
    <Fact>
    Public Sub PartenerCuNumeExistent_EsteRefuzatSiNuSeSalveaza()
        Dim refuzat As Object = Nothing, pagini As String = Nothing, ales As Object = Nothing
        Dim mesaje As List(Of String) = cuPaginaAnexelor("tsbParteneri_Click", "trvParteneri", "dgvParteneri", "dgcolDenumirePartener",
            Sub(anexe, grid, coloana)
                pagini = paginiVizibile(anexe)
                ales = CType(membru(anexe, "trvParteneri"), TreeView).SelectedNode?.Level
                Dim adauga = Sub(nume As String)
                                 CType(membru(anexe, "tsmiAdaugareGrid"), ToolStripMenuItem).PerformClick()
                                 asteapta(200)
                                 scrie(grid, grid.CurrentCell.RowIndex, coloana, nume)
                                 asteapta(300)
                             End Sub
                adauga("Furnizor Dublura")
                CType(membru(anexe, "btnApply"), Button).PerformClick()
                adauga("Furnizor Dublura")
                refuzat = grid.CurrentRow.Cells(coloana).Value
                scrie(grid, grid.CurrentCell.RowIndex, coloana, "Furnizor Unic")
                asteapta(300)
            End Sub)
        Assert.True(CInt(_db.Valoare("SELECT COUNT(*) FROM Parteneri WHERE Denumire = 'Furnizor Dublura'")) = 1, String.Join(" | ", mesaje))
        Assert.True(IsDBNull(refuzat) OrElse CStr(refuzat) = "", refuzat.ToString & " | " & String.Join(" | ", mesaje))
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Parteneri WHERE Denumire = 'Furnizor Unic'")))
        Assert.Equal("tpParteneri", pagini)
        Assert.Equal(1, ales)
        Assert.Equal({"Denumirea exista deja pentru alt furnizor"}, mesaje)
    End Sub

    ''' <summary>
    ''' The main window's units of measure (the annexes window's "UM" page): a 25-character symbol
    ''' typed in a new unit's row is cut to its first 20 with one message; applied, the unit keeps them.
    ''' </summary>
    <Fact>
    Public Sub SimbolUMPreaLung_SePastreazaPrimele20Caractere()
        Const simbol As String = "ABCDEFGHIJKLMNOPQRSTUVWXY"
        Dim mesaje As List(Of String)
        Dim inCelula As Object = Nothing
        ' A hang (the message coming back without end) ends the run with this test named instead of
        ' blocking it (an abort is caught by the grid's commit and the message loop).
        Using paza As New Threading.Timer(Sub(x) Environment.FailFast("SimbolUMPreaLung_SePastreazaPrimele20Caractere: no end after 300 s"), Nothing, 300000, Threading.Timeout.Infinite)
            mesaje = cuPaginaAnexelor("mnuUM_Click", "trvUM", "dgvUM", "dgcolSimbolUM",
                Sub(anexe, grid, coloana)
                    CType(membru(anexe, "tsmiAdaugareGrid"), ToolStripMenuItem).PerformClick()
                    asteapta(200)
                    scrie(grid, grid.CurrentCell.RowIndex, coloana, simbol)
                    asteapta(300)
                    inCelula = grid.CurrentRow.Cells(coloana).Value
                End Sub)
        End Using
        Assert.Equal({"Simbolul trebuie sa aiba maxim 20 de caractere"}, mesaje)
        Assert.Equal(simbol.Substring(0, 20), CStr(inCelula))
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM UM WHERE Simbol = '" & simbol.Substring(0, 20) & "'")))
    End Sub

    ''' <summary>
    ''' The annexes window from the main window's "UM", a unit typed on its page, then its "Parteneri"
    ''' tab clicked: "Anulare" on the save question keeps the page shown with the unit, unsaved, asked
    ''' once; the tab clicked again and "Da": the unit is stored and Parteneri shows.
    ''' </summary>
    <Fact>
    Public Sub AnulareLaSchimbareaPaginii_PastreazaModificarileIarDaLaUrmatoareaLeSalveaza()
        Dim intrebari As New List(Of Integer), pagini As New List(Of String), stocate As New List(Of Integer), inGrid As Object = Nothing
        Dim mesaje As List(Of String) = cuPaginaAnexelor("mnuUM_Click", "trvUM", "dgvUM", "dgcolSimbolUM",
            Sub(anexe, grid, coloana)
                CType(membru(anexe, "tsmiAdaugareGrid"), ToolStripMenuItem).PerformClick()
                asteapta(200)
                scrie(grid, grid.CurrentCell.RowIndex, coloana, "UMANUL")
                asteapta(300)
                Dim tab As TabControl = CType(membru(anexe, "TabControl1"), TabControl)
                Dim antet As Drawing.Rectangle = tab.GetTabRect(tab.TabPages.IndexOf(CType(membru(anexe, "tpParteneri"), TabPage)))
                ' Each question counted and answered as given, Yes from the third, so one coming back ends.
                _dialoguriInLucru.Add(GetType(GarneTo.CommonControlsSharp.MessageBoxCheckReference))
                For Each raspuns As DialogResult In {DialogResult.Cancel, DialogResult.Yes}
                    Dim n As Integer = 0
                    Using t As New Timer With {.Interval = 200}
                        AddHandler t.Tick, Sub()
                                               For Each q As Form In Application.OpenForms.OfType(Of GarneTo.CommonControlsSharp.MessageBoxCheckReference)().Where(Function(f) f.Visible AndAlso f.DialogResult = DialogResult.None).ToList()
                                                   n += 1
                                                   q.DialogResult = If(n < 3, raspuns, DialogResult.Yes)
                                               Next
                                           End Sub
                        t.Start()
                        clic(anexe, tab.PointToScreen(New Drawing.Point(antet.X + antet.Width \ 2, antet.Y + antet.Height \ 2)))
                        asteapta(300)
                    End Using
                    intrebari.Add(n)
                    pagini.Add(paginiVizibile(anexe))
                    stocate.Add(CInt(_db.Valoare("SELECT COUNT(*) FROM UM WHERE Simbol = 'UMANUL'")))
                    If raspuns = DialogResult.Cancel Then inGrid = grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) "UMANUL".Equals(r.Cells(coloana).Value))
                Next
                _dialoguriInLucru.Remove(GetType(GarneTo.CommonControlsSharp.MessageBoxCheckReference))
            End Sub)
        Assert.Equal({1, 1}, intrebari)
        Assert.Equal({"tpUM", "tpParteneri"}, pagini)
        Assert.Equal({0, 1}, stocate)
        Assert.Equal(1, inGrid)
        Assert.Empty(mesaje)
    End Sub

End Class
