Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' The editor's line commands on an estimate of three lines: a line's link rows follow its
''' GrupResursa row (the template's keys), so the undo points, the grid and the saved estimate
''' keep the lines the command leaves.
''' </summary>
Partial Public Class EditorDevizTests

    ''' <summary>
    ''' Three materials of the catalogue (prices 1, 10 and 100) added to the editor's estimate by its
    ''' chooser, 1 typed in each line's quantity cell and the totals calculated.
    ''' </summary>
    Private Sub treiLinii(ByVal editor As frmDeviz, ByVal prefix As String, ByVal cod As Long, ByVal mesaje As List(Of String))
        For i As Integer = 1 To 3
            adaugaMaterialInCatalog(cod + i, prefix & i, "Linii " & prefix & i, CDec(10 ^ (i - 1)))
            adaugaMaterial(editor, "Linii " & prefix & i, mesaje, i)
        Next
        Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                For Each r As DataGridViewRow In grid.Rows
                    grid.CurrentCell = r.Cells("dgvCD_col_cntDB")
                    r.Cells("dgvCD_col_cntDB").Value = 1D
                Next
                calculeaza(editor)
            End Sub))
    End Sub

    ''' <summary>The grid's lines at the given row indices selected, as the user selects them, and the command clicked.</summary>
    Private Shared Function comanda(ByVal editor As frmDeviz, ByVal nume As String, ParamArray ByVal randuri As Integer()) As List(Of String)
        Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
        Return FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                grid.CurrentCell = grid.Rows(randuri(0)).Cells("dgvCD_col_cntDB")
                grid.ClearSelection()
                For Each r As Integer In randuri
                    grid.Rows(r).Selected = True
                Next
                CType(membru(editor, nume), ToolStripItem).PerformClick()
                calculeaza(editor)
            End Sub)
    End Function

    <Fact>
    Public Sub Devizul_OLinieStearsa_DispareSiRevineLaUndo()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                treiLinii(editor, "LS", 900400, mesaje)
                Dim inainte As String = liniiSiTotal(editor)
                Assert.True(inainte = "1:LS1:1 / 2:LS2:1 / 3:LS3:1 = 111.00", inainte & " | " & String.Join(" | ", mesaje))
                ' The second line deleted by the toolbar: the others stay, with their total.
                Dim faraMesaj As New List(Of String)
                faraMesaj.AddRange(comanda(editor, "tsb___Stergere", 1))
                Dim sters As String = liniiSiTotal(editor)
                Assert.True(sters = "1:LS1:1 / 3:LS3:1 = 101.00" AndAlso faraMesaj.Count = 0, sters & " | " & String.Join(" | ", faraMesaj))
                ' Undo brings it back.
                faraMesaj.AddRange(comanda(editor, "tsbUndo", 0))
                Assert.True(liniiSiTotal(editor) = inainte AndAlso faraMesaj.Count = 0, liniiSiTotal(editor) & " | " & String.Join(" | ", faraMesaj))
                ' The deletion again, saved, closed and opened again: the same two lines and total.
                faraMesaj.AddRange(comanda(editor, "tsb___Stergere", 1))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), faraMesaj)
                calculeaza(redeschis)
                Assert.True(liniiSiTotal(redeschis) = sters AndAlso faraMesaj.Count = 0, liniiSiTotal(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    ''' <summary>
    ''' The settlement of an estimate of two generic lines: its second line deleted comes back at Undo.
    ''' </summary>
    <Fact>
    Public Sub Situatia_OLinieStearsa_RevineLaUndo()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                liniiGenericeScrise(editor, {New Object() {"UND01", "Generic unu", "buc", 2D}, New Object() {"UND02", "Generic doi", "buc", 3D}}, mesaje)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        CType(membru(editor, "tsbtnSalvare"), ToolStripButton).PerformClick()
                        asteapta(500)
                        editor.Close()
                        asteapta(500)
                    End Sub))
                Dim decont As frmDeviz = situatiaInEditor(arb, coduri, mesaje)
                Assert.True(decont IsNot Nothing AndAlso decont.tipEditor = enum_TipEditor.Decont, String.Join(" | ", mesaje))
                Dim simboluri = Function() String.Join(",", CType(membru(decont, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Simbol").ToString.Trim))
                Dim inainte As String = simboluri()
                Dim faraMesaj As New List(Of String)
                faraMesaj.AddRange(comanda(decont, "tsb___Stergere", 1))
                Dim sters As String = simboluri()
                faraMesaj.AddRange(comanda(decont, "tsbUndo", 0))
                Assert.True(inainte = "UND01,UND02" AndAlso sters = "UND01" AndAlso simboluri() = inainte AndAlso faraMesaj.Count = 0, inainte & " / " & sters & " / " & simboluri() & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    <Fact>
    Public Sub Devizul_OLinieMutataInSus_IsiSchimbaLocul()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                treiLinii(editor, "LM", 900410, mesaje)
                ' The third line moved up by the toolbar: it stands second, the total unchanged.
                Dim faraMesaj As List(Of String) = comanda(editor, "tsb___MoveUp", 2)
                Dim mutat As String = liniiSiTotal(editor)
                Assert.True(mutat = "1:LM1:1 / 2:LM3:1 / 3:LM2:1 = 111.00" AndAlso faraMesaj.Count = 0, mutat & " | " & String.Join(" | ", faraMesaj))
                ' Saved, closed and opened again: the same order.
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), faraMesaj)
                calculeaza(redeschis)
                Assert.True(liniiSiTotal(redeschis) = mutat AndAlso faraMesaj.Count = 0, liniiSiTotal(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    <Fact>
    Public Sub Devizul_DouaLiniiAdiacenteGrupateSiDegrupate()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                treiLinii(editor, "LG", 900420, mesaje)
                ' The first two lines grouped by the toolbar as a composite norm named in its dialog: its line
                ' holds them at its position.
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
                Dim dialog As New Dictionary(Of Type, Action(Of Form)) From {
                    {GetType(frmModificareIndicator),
                     Sub(f)
                         CType(membru(f, "txtDenumire"), TextBox).Text = "Grupare linii"
                         CType(membru(f, "txtSimbol"), TextBox).Text = "NC01"
                         CType(membru(f, "txtCantitateInDeviz"), TextBox).Text = "1"
                         CType(membru(f, "btnOK"), Button).PerformClick()
                     End Sub}}
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                        grid.ClearSelection()
                        grid.Rows(0).Selected = True
                        grid.Rows(1).Selected = True
                        CType(membru(editor, "tsbtnGrupare"), ToolStripItem).PerformClick()
                        calculeaza(editor)
                    End Sub, dialog)
                Dim grupat As String = liniiSiTotal(editor)
                Assert.True(grupat = "1:NC01:1 / 1:LG1:1 / 1:LG2:1 / 2:LG3:1 = 111.00" AndAlso faraMesaj.Count = 0, grupat & " | " & String.Join(" | ", faraMesaj))
                ' Ungrouped again by the toolbar: the two lines stand in its place (the lines after it shifted
                ' by their count, as the ungrouping makes room).
                faraMesaj.AddRange(comanda(editor, "tsbtnDegrupare", 0))
                Dim degrupat As String = liniiSiTotal(editor)
                Assert.True(degrupat = "1:LG1:1 / 2:LG2:1 / 4:LG3:1 = 111.00" AndAlso faraMesaj.Count = 0, degrupat & " | " & String.Join(" | ", faraMesaj))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), faraMesaj)
                calculeaza(redeschis)
                Assert.True(liniiSiTotal(redeschis) = degrupat AndAlso faraMesaj.Count = 0, liniiSiTotal(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    ''' <summary>
    ''' A take-off with the same material on two lines (one GrupResursa code at two positions): the physical stage
    ''' added by the toolbar stands last, selected, and one named "Stadiu Fizic" takes the first position, moving
    ''' both lines down by one, which Save keeps.
    ''' </summary>
    <Fact>
    Public Sub Antemasuratoarea_StadiuFizicAdaugat_MutaLiniileSubEl()
        adaugaMaterialInCatalog(900431, "LSF", "Linii stadiu", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() editor.Close()))
                Dim am As frmDeviz = Nothing
                Dim codDeviz As Long = antemasuratoareCuDouaLinii(arb, CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(1))), "Linii stadiu", mesaje, am)
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(am, "tsbtnAdaugareSF"), ToolStripItem).PerformClick())
                Dim cuStadiu As String = liniiCuStadii(am)
                Assert.True(cuStadiu = "1:SF:Stadiu Fizic / 2:D:Linii stadiu / 3:D:Linii stadiu / 4:SF:" AndAlso selectate(am) = "4" AndAlso faraMesaj.Count = 0, cuStadiu & " [" & selectate(am) & "] | " & String.Join(" | ", faraMesaj))
                Dim redeschis As frmDeviz = salvatSiRedeschis(am, codDeviz, faraMesaj, enum_TipEditor.DevizS)
                Assert.True(liniiCuStadii(redeschis) = cuStadiu AndAlso faraMesaj.Count = 0, liniiCuStadii(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

End Class
