' Tests that drive the price-base window frmLista_2012 of a project as a user would, on the
' class's one upgraded database. Each test inserts its own project, estimate and resources, then
' opens the window through getInstanceInvestitie and lets it load through
' RapoarteContracteTests.incarcata. It then presses the window's buttons, page switches and menu
' items. Private handlers are reached by reflection through Apasa, and controls by name through
' Control. File dialogs and messages are answered by UtilizatorFereastra instances, and a path
' must be queued before the click that opens its dialog. ScrieRegistru writes the NPOI workbooks
' that the import reads, and results are checked in the grid and, where the window saves, in the
' Resursa table.
Imports System.Reflection
Imports System.Windows.Forms
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports NPOI.SS.UserModel

''' <summary>
''' Prices taken from a workbook into the price-base window's grid through frmPreluareDateDinExcel,
''' opened from the window's own button on a database at 493; the workbooks are written here. The
''' grid's automatic prices from the catalogue's reference prices and representative offers.
''' </summary>
Public Class PreluareExcelTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    ''' <summary>
    ''' xUnit gives one fixture instance to every test of the class, so rows one test inserts stay
    ''' for the others; each test therefore uses its own range of codes (9700s, 9730s, 9740s, 9760s
    ''' and up).
    ''' </summary>
    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Calls a non-public event handler by name with a null sender and empty arguments, as a click
    ''' on its control would, without needing the control to be visible. A misspelt name makes
    ''' GetMethod return Nothing and the call fails with a null reference.
    ''' </summary>
    Private Shared Sub Apasa(ByVal f As Object, ByVal handler As String)
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Find searches nested containers too and the first match is taken; no match throws on the
    ''' index, and a control of another type throws on the cast.
    ''' </summary>
    Private Shared Function Control(Of T As Control)(ByVal f As Form, ByVal nume As String) As T
        Return CType(f.Controls.Find(nume, True)(0), T)
    End Function

    ''' <summary>
    ''' Writes one sheet named "Resurse": the header row at index 0, then each entry of randuri on
    ''' the next row.
    ''' </summary>
    Private Shared Sub ScrieRegistru(ByVal cale As String, ByVal wb As IWorkbook, ByVal antet As String(), ByVal randuri As List(Of Object()))
        Dim foaie As ISheet = wb.CreateSheet("Resurse")
        ' The upper bound is the count, not count - 1, because row 0 is the header: three data
        ' rows give rows 0 to 3, with row i taking randuri(i - 1).
        For i As Integer = 0 To randuri.Count
            Dim rand As IRow = foaie.CreateRow(i)
            Dim valori As Object() = If(i = 0, antet, randuri(i - 1))
            For j As Integer = 0 To valori.Length - 1
                ' Decimal values become numeric cells (through Double, so 11.5D is stored as the
                ' number 11.5); everything else is written as text.
                If TypeOf valori(j) Is Decimal Then
                    rand.CreateCell(j).SetCellValue(CDbl(valori(j)))
                Else
                    rand.CreateCell(j).SetCellValue(CStr(valori(j)))
                End If
            Next
        Next
        ' File.Create overwrites an existing file, and the stream is closed before the import
        ' window opens it.
        Using fs As FileStream = File.Create(cale)
            wb.Write(fs)
        End Using
    End Sub

    <Fact>
    Public Sub PreluareDinExcel_XlsxSiXlsPotrivitePeCod_FisierulCareNuERegistruPrimesteMesajulProgramului()
        ' A project with an estimate that uses three materials, and a project without estimates.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9710, 0, 100, 1, 'Scoala', 'INV', 1, 5, '2024-03-01', 'lei')")
        ' The estimate's node sits under the project (codParinte 9710), and the Deviz row hangs on
        ' that node.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9711, 9710, 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (9720, 9711, 'Deviz A', 5)")
        For i As Integer = 1 To 3
            ' All three materials start at price 1, so each price the import writes is told apart
            ' from the start value.
            _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (9720, " & i & ", 1, 'M" & i & "', 'Material " & i & "', 'buc', 1, 'lei')")
            _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (9720, 1, " & i & ", 1, " & i & ", 2, 2)")
        Next
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9700, 0, 100, 2, 'Gradinita', 'INV2', 1, 5, '2024-03-01', 'lei')")
        ' The second project, with no estimate under it, whose window must open with an empty
        ' grid.
        Dim exemplu As Long = 9700

        ' A folder unique to this run, made from a GUID without hyphens, holds the three files; it
        ' is deleted with its contents at the end.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "preluareExcel" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' u works the import window; r, on its own timer, answers the windows that it opens.
        Using u As New UtilizatorFereastra, r As New UtilizatorFereastra With {.Actiune = Sub(f)
                                                                                        End Sub}
            ' The account the upgrade creates, logged in as the program does at its start.
            FereastraPrincipalaTests.cuUtilizatorAutentificat(
                Sub()
                    ' The tree's "Baza de pret" of the project without estimates: it opens with its columns and no rows.
                    Dim gol As frmLista_2012 = frmLista_2012.getInstanceInvestitie(exemplu, False, False)
                    gol.Show()
                    RapoarteContracteTests.incarcata(gol, "TimerStart")
                    Dim dgvGol As DataGridView = Control(Of DataGridView)(gol, "dgv_Material")
                    ' The failure text joins the messages both windows' users collected, so a
                    ' failed load shows what the program said.
                    Assert.True(dgvGol.Columns.Count > 0, String.Join(" | ", u.Mesaje.Concat(r.Mesaje)))
                    Assert.Equal(0, dgvGol.Rows.Count)
                    gol.Close()

                    ' The tree's "Baza de pret" of the project: its materials page lists the estimate's materials.
                    Dim lista As frmLista_2012 = frmLista_2012.getInstanceInvestitie(9710, False, False)
                    lista.Show()
                    Dim dgv As DataGridView = Control(Of DataGridView)(lista, "dgv_Material")
                    RapoarteContracteTests.incarcata(lista, "TimerStart")
                    Assert.True(dgv.Rows.Count = 3, String.Join(" | ", u.Mesaje.Concat(r.Mesaje)))
                    ' The prices' group of columns shown, as the user picks it on the window's strip.
                    Dim bara As ToolStrip = Control(Of ToolStrip)(lista, "tsColoane")
                    ' Calls the strip's ItemClicked handler with the item whose text is "Preturi";
                    ' First throws if the strip has no such item.
                    lista.GetType.GetMethod("tsConfigurareSP_ItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lista, New Object() {bara, New ToolStripItemClickedEventArgs(bara.Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "Preturi"))})
                    ' Columns are looked up by their bound property, so the workbook headers below
                    ' are the grid's own header texts and the import can match them.
                    Dim coloana = Function(proprietate As String) dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = proprietate)
                    Dim pret As String = coloana("Pret").HeaderText
                    Dim furnizor As String = coloana("DenumirePartener").HeaderText
                    Dim antet As String() = {"Cod", "Denumire", "UM", pret, furnizor}

                    Dim xlsx As String = Path.Combine(folder, "preturi.xlsx")
                    ScrieRegistru(xlsx, New NPOI.XSSF.UserModel.XSSFWorkbook(), antet, New List(Of Object()) From {
                                  New Object() {"M1", "a", "buc", 11.5D, "Depozit A"}, New Object() {"M2", "b", "buc", 22.25D, "Depozit A"}, New Object() {"M9", "c", "buc", 99D, "Depozit A"}})
                    Dim xls As String = Path.Combine(folder, "preturi.xls")
                    ScrieRegistru(xls, New NPOI.HSSF.UserModel.HSSFWorkbook(), antet, New List(Of Object()) From {
                                  New Object() {"M2", "b", "buc", 8.5D, "Depozit B"}, New Object() {"M3", "c", "buc", 7D, "Depozit B"}})
                    Dim text As String = Path.Combine(folder, "preturi.txt")
                    ' Not a workbook: one header line and one row separated by a line feed, to get
                    ' the program's message for such a file.
                    File.WriteAllText(text, "Cod;" & pret & vbLf & "M1;1")

                    ' As a user does: the file, Cod to match on, the price and supplier to take, all rows, import.
                    Dim comune As New List(Of String)
                    ' For the import window, both workbooks are taken in turn and the text file
                    ' last; any other window u sees is only closed.
                    u.Actiune = Sub(f)
                                    If TypeOf f Is frmPreluareDateDinExcel Then
                                        For Each cale As String In New String() {xlsx, xls}
                                            ' The path is queued before the browse handler runs,
                                            ' so r has it ready when the file dialog opens.
                                            r.Raspunsuri.Enqueue(cale)
                                            Apasa(f, "btnBrowse_Click")
                                            Dim lst As ListBox = Control(Of ListBox)(f, "lstColoaneComune")
                                            comune.Add(String.Join(",", lst.Items.Cast(Of Object)))
                                            ' The list shows each column as "[ name ]", so the
                                            ' items are selected by that form.
                                            lst.SelectedItem = "[ Cod ]"
                                            Apasa(f, "btnAddColWHERE_Click")
                                            ' Cod is unselected before the price and supplier are
                                            ' added, so only those two go to the columns to set
                                            ' while Cod stays the match column.
                                            lst.ClearSelected()
                                            lst.SelectedItems.Add("[ " & pret & " ]")
                                            lst.SelectedItems.Add("[ " & furnizor & " ]")
                                            Apasa(f, "btnAddColSET_Click")
                                            Control(Of RadioButton)(f, "rbtToate").Checked = True
                                            Apasa(f, "btnImport_Click")
                                        Next
                                        r.Raspunsuri.Enqueue(text)
                                        Apasa(f, "btnBrowse_Click")
                                    End If
                                    ' Setting DialogResult on a modal form closes it, which
                                    ' returns control to the window that opened it.
                                    f.DialogResult = DialogResult.Cancel
                                End Sub
                    ' Opens the import window modally; u's action above does all the work inside
                    ' it before this call returns.
                    Apasa(lista, "tsbtnImportDinExcel_Click")

                    ' Both workbooks are read and offer the editable columns they share with the page.
                    Dim oferite As String = String.Join(",", {"Cod", pret, furnizor}.Select(Function(c) "[ " & c & " ]"))
                    ' Exactly two entries, one per workbook, each listing Cod, price and supplier
                    ' in that order; the sheet's Denumire and UM columns are not offered.
                    Assert.True(comune.SequenceEqual({oferite, oferite}), String.Join(" | ", comune.Concat(u.Mesaje).Concat(r.Mesaje)))
                    ' u's messages come first, then r's: two successes for the workbooks, then the
                    ' text file's refusal.
                    Assert.Equal(New String() {"Preluare date incheiata cu succes!", "Preluare date incheiata cu succes!", "Excelul nu contine coloane comune cu extrasul de resurse din BP!"}, u.Mesaje.Concat(r.Mesaje).ToArray)
                    ' Each resource took the price and supplier of its code's last row, in the grid and, as the
                    ' window saves each edit, in the estimate's resources; M9 is no resource of the base.
                    Dim randuri = dgv.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(x) CStr(x.Cells(coloana("Simbol").Index).Value))
                    ' M2 shows the order: the xlsx gives it 22.25, then the xls, imported second,
                    ' gives 8.5, and the last value stays. M9 is in no row, so nothing takes its
                    ' 99.
                    For Each caz In {Tuple.Create("M1", 11.5D, "Depozit A"), Tuple.Create("M2", 8.5D, "Depozit B"), Tuple.Create("M3", 7D, "Depozit B")}
                        Assert.Equal(caz.Item2, CDec(randuri(caz.Item1).Cells(coloana("Pret").Index).Value))
                        Assert.Equal(caz.Item3, randuri(caz.Item1).Cells(coloana("DenumirePartener").Index).Value)
                        ' The same values must be in the estimate's Resursa rows, which checks
                        ' that the edits were saved and not only shown.
                        Assert.Equal(caz.Item2, CDec(_db.Valoare("SELECT pret FROM Resursa WHERE codDeviz=9720 AND Simbol='" & caz.Item1 & "'")))
                        Assert.Equal(caz.Item3, _db.Valoare("SELECT DenumirePartener FROM Resursa WHERE codDeviz=9720 AND Simbol='" & caz.Item1 & "'"))
                    Next
                    lista.Close()
                End Sub)
        End Using
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub PretAutomat_DinReferintaSiOferteReprezentative_FiecareFelDaPretulLuiMaterialuluiSiUtilajului()
        ' A project with an estimate that uses a material and a machine.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9760, 0, 100, 1, 'Hala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9761, 9760, 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (9770, 9761, 'Deviz A', 5)")
        ' Type 1 lists on the materials page and type 3 on the machines' page, as the row counts
        ' in these tests show.
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (9770, 1, 1, 'PA-M1', 'Nisip', 'mc', 1, 'lei')")
        _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (9770, 2, 3, 'PA-U1', 'Buldozer', 'ora', 1, 'lei')")
        For i As Integer = 1 To 2
            _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (9770, 1, " & i & ", 1, " & i & ", 2, 2)")
        Next
        ' Both in the catalogue, each with two reference prices (the newer the higher) and two offers of
        ' two suppliers linked to it (the newer the lower).
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (9781, 'F', 'Furnizor A')")
        _db.Executa("INSERT INTO Parteneri (codPartener, Atribute, Denumire) VALUES (9782, 'F', 'Furnizor B')")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM) VALUES (9783, 'PA-M1', 'Nisip', 'mc')")
        _db.Executa("INSERT INTO Utilaj (codUtilaj, codEx, Denumire, UM) VALUES (9784, 'PA-U1', 'Buldozer', 'ora')")
        ' Each tuple: code suffix, date, material reference price (the machine's is twice it),
        ' material offer price, machine offer price.
        For Each p In {Tuple.Create(1, "2021-01-01", 40, 90, 170), Tuple.Create(2, "2022-01-01", 60, 70, 150)}
            ' The price takes its index key from the IndexPretReferinta row of that date, so it is
            ' added only if the upgraded base holds such a row.
            _db.Executa("INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Moneda, Pret) SELECT 9783, IndexPretReferinta, 'lei', " & p.Item3 & " FROM IndexPretReferinta WHERE Data = '" & p.Item2 & "'")
            _db.Executa("INSERT INTO PretUtilaj (codPretUtilaj, codUtilaj, IndexPretReferinta, Moneda, Pret) SELECT 979" & p.Item1 & ", 9784, IndexPretReferinta, 'lei', " & (p.Item3 * 2) & " FROM IndexPretReferinta WHERE Data = '" & p.Item2 & "'")
            ' The offer's partner code 978 & suffix is 9781 or 9782, the two suppliers inserted
            ' above, so each offer belongs to a different supplier.
            _db.Executa("INSERT INTO MaterialOferta (codMaterialOferta, codPartener, codEx, Denumire, UM) VALUES (978" & p.Item1 & ", 978" & p.Item1 & ", 'N" & p.Item1 & "', 'Nisip', 'mc')")
            _db.Executa("INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta) VALUES (9783, 978" & p.Item1 & ")")
            _db.Executa("INSERT INTO PretMaterialOferta (codPretMaterialOferta, codMaterialOferta, Data, DataMax, Moneda, Pret) VALUES (978" & p.Item1 & ", 978" & p.Item1 & ", '" & p.Item2 & "', '2030-01-01', 'lei', " & p.Item4 & ")")
            _db.Executa("INSERT INTO UtilajOferta (codUtilajOferta, codPartener, codEx, Denumire, UM) VALUES (979" & p.Item1 & ", 978" & p.Item1 & ", 'B" & p.Item1 & "', 'Buldozer', 'ora')")
            _db.Executa("INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta) VALUES (9784, 979" & p.Item1 & ")")
            _db.Executa("INSERT INTO PretUtilajOferta (codPretUtilajOferta, codUtilajOferta, Data, Moneda, Pret) VALUES (979" & p.Item1 & ", 979" & p.Item1 & ", '" & p.Item2 & "', 'lei', " & p.Item5 & ")")
        Next

        Using r As New UtilizatorFereastra
            FereastraPrincipalaTests.cuUtilizatorAutentificat(
                Sub()
                    Dim lista As frmLista_2012 = frmLista_2012.getInstanceInvestitie(9760, False, False)
                    lista.Show()
                    RapoarteContracteTests.incarcata(lista, "TimerStart")
                    ' On each page, its line selected and, from its context menu's "Preluare automata ...", each source
                    ' as it stands (the window's start sets "Actual"), then each of its kinds.
                    For Each pagina In {Tuple.Create("rbtMateriale", "Material", "60 40 60 50 60 70 70 90 80 70"),
                                        Tuple.Create("rbtUtilaj", "Utilaj", "120 80 120 100 120 150 150 170 160 150")}
                        ' Clicking the page's strip button switches gridCurent to that page's
                        ' grid.
                        membru(Of ToolStripButton)(lista, pagina.Item1).PerformClick()
                        Dim dgv As DataGridView = lista.gridCurent
                        Assert.True(dgv.Rows.Count = 1, String.Join(" | ", r.Mesaje))
                        dgv.Rows(0).Selected = True
                        Dim linie As DataRow = CType(dgv.Rows(0).DataBoundItem, DataRowView).Row
                        Dim preturi As New List(Of String)
                        For Each sursa As String In {"Referinta", "Favorit"}
                            For Each tip As String In {"", "_Minim", "_Maxim", "_Mediu", "_Actual"}
                                ' Pret is set to 0 before each click, so each reading comes from
                                ' that menu item alone and not from the one before.
                                linie("Pret") = 0D
                                membru(Of ToolStripMenuItem)(lista, "tsmi_" & pagina.Item2 & "_Pret_Automat_" & sursa & tip).PerformClick()
                                ' "0.##" drops trailing zeros, so 60.00 reads as "60" and 50.5 as
                                ' "50.5".
                                preturi.Add(CDec(linie("Pret")).ToString("0.##"))
                            Next
                        Next
                        ' For the material, reference prices 40 and 60 give 60, min 40, max 60,
                        ' mean 50 and current 60; offers 90 and 70 give 70, 70, 90, 80, 70. The
                        ' machine doubles the references (80, 120) and has offers 170 and 150.
                        Assert.Equal(pagina.Item3, String.Join(" ", preturi))
                    Next
                    ' No message window was answered during all twenty clicks.
                    Assert.Empty(r.Mesaje)
                    lista.Close()
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PaginaUtilaje_ApasataInFereastra_ArataUtilajeleSiInapoiMaterialele()
        ' A project with an estimate that uses a material and two machines.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9730, 0, 100, 1, 'Pod', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9731, 9730, 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (9735, 9731, 'Deviz A', 5)")
        For i As Integer = 1 To 3
            ' R1 is a material and R2 and R3 are machines, so the machines' page must show 2 rows
            ' and the materials' page 1.
            _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (9735, " & i & ", " & If(i = 1, 1, 3) & ", 'R" & i & "', 'Resursa " & i & "', 'ora', 1, 'lei')")
            _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (9735, 1, " & i & ", 1, " & i & ", 2, 2)")
        Next
        Using r As New UtilizatorFereastra
            FereastraPrincipalaTests.cuUtilizatorAutentificat(
                Sub()
                    Dim lista As frmLista_2012 = frmLista_2012.getInstanceInvestitie(9730, False, False)
                    lista.Show()
                    RapoarteContracteTests.incarcata(lista, "TimerStart")
                    ' As a user does: the machines' page button, then the materials' again, the window at work.
                    For Each pagina In {Tuple.Create("rbtUtilaj", "dgv_Utilaj", 2), Tuple.Create("rbtMateriale", "dgv_Material", 1)}
                        membru(Of ToolStripButton)(lista, pagina.Item1).PerformClick()
                        ' Lets queued window messages run after the switch, so a window that
                        ' closed itself would show as disposed below.
                        Application.DoEvents()
                        Assert.False(lista.IsDisposed)
                        ' The window's current grid must be the very grid named for the page just
                        ' chosen, not merely one with the right row count.
                        Assert.Same(Control(Of DataGridView)(lista, pagina.Item2), lista.gridCurent)
                        Assert.True(lista.gridCurent.Rows.Count = pagina.Item3, String.Join(" | ", r.Mesaje))
                    Next
                    Assert.Empty(r.Mesaje)
                    lista.Close()
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ExportInExcel_DinBaraBazeiDePret_ScrieGrilaInFisierulAles()
        ' A project with an estimate that uses two materials.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9740, 0, 100, 1, 'Spital', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9741, 9740, 1001, 1, 'Deviz A', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro) VALUES (9750, 9741, 'Deviz A', 5)")
        For i As Integer = 1 To 2
            _db.Executa("INSERT INTO Resursa (codDeviz, codResursa, tip, Simbol, DenumireAlternativa, UM, pret, Moneda) VALUES (9750, " & i & ", 1, 'X" & i & "', 'Caramida " & i & "', 'buc', 1, 'lei')")
            _db.Executa("INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInDeviz, PozitieInArticol, Cantitate, CantitateFaraSpor) VALUES (9750, 1, " & i & ", 1, " & i & ", 2, 2)")
        Next
        ' A unique .xls name in the temp folder; the Finally block below deletes it even when an
        ' assertion fails, and File.Delete does nothing if the file was never written.
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "exportBP" & Guid.NewGuid.ToString("N") & ".xls")
        Using r As New UtilizatorFereastra
            Try
                FereastraPrincipalaTests.cuUtilizatorAutentificat(
                    Sub()
                        Dim lista As frmLista_2012 = frmLista_2012.getInstanceInvestitie(9740, False, False)
                        lista.Show()
                        Dim dgv As DataGridView = Control(Of DataGridView)(lista, "dgv_Material")
                        RapoarteContracteTests.incarcata(lista, "TimerStart")
                        Assert.True(dgv.Rows.Count = 2, String.Join(" | ", r.Mesaje))
                        ' The user works in the grid, then presses "Export in Excel" and names the file.
                        dgv.Focus()
                        Assert.True(dgv.Focused)
                        ' Queued before the click, so r names this file in the save dialog the
                        ' export opens.
                        r.Raspunsuri.Enqueue(fisier)
                        Apasa(lista, "tsbtnExportToExcel_Click")
                        Assert.True(File.Exists(fisier), String.Join(" | ", r.Mesaje))
                        ' The file is read as plain text; the resource names must appear in it.
                        Dim continut As String = File.ReadAllText(fisier)
                        Assert.Contains("Caramida 1", continut)
                        Assert.Contains("Caramida 2", continut)
                        lista.Close()
                    End Sub)
            Finally
                File.Delete(fisier)
            End Try
        End Using
    End Sub

End Class
