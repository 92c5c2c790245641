Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

''' <summary>The estimate editor's "Salvare ca" and its quantity index by a percent.</summary>
Partial Public Class EditorDevizTests

    ''' <summary>
    ''' "Salvare ca" of an estimate with one line, its dialog answered as the user does: the object
    ''' chosen in its tree and a new name typed. No refusal; the copy stands under the object, in
    ''' the investments window's tree and in the editor's title, and opens with the line.
    ''' </summary>
    <Fact>
    Public Sub SalvareCa_DevizulCuNumeNou_CopiaSubObiectInArboreSiCuLinia()
        adaugaMaterialInCatalog(900040, "MAT040", "Creta salvare", 3D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Creta salvare", mesaje)
                Dim obiect As Long = CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(1)))
                Dim mesajeSalvare As List(Of String) = salvatCa(editor, obiect, "Copie deviz")
                Assert.True(mesajeSalvare.Count = 0, String.Join(" | ", mesajeSalvare))
                Dim copie As Long = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & obiect & " AND Denumire='Copie deviz'"))
                Assert.NotNull(CType(membru(arb, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(copie))
                Assert.Contains("Copie deviz", editor.Text)
                Dim redeschis As frmDeviz = deschisInEditor(CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & copie)), mesaje)
                Assert.Equal("MAT040", String.Join(" / ", CType(membru(redeschis, "_dtCorpDeviz"), DataTable).Select("Tip=0").Select(Function(r) r("Simbol").ToString.Trim)))
            End Sub)
    End Sub

    ''' <summary>
    ''' "Salvare ca" of a take-off with two lines: the copy is a take-off under the object, in the
    ''' tree, and opens with both lines.
    ''' </summary>
    <Fact>
    Public Sub SalvareCa_AntemasuratoareaCuNumeNou_CopiaEAntemasuratoareCuLiniile()
        adaugaMaterialInCatalog(900042, "MAT042", "Gresie salvare", 2D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() editor.Close()))
                Dim obiect As Long = CLng(_db.Valoare("SELECT codParinte FROM Structura WHERE codStructura=" & coduri(1)))
                Dim am As frmDeviz = Nothing
                antemasuratoareCuDouaLinii(arb, obiect, "Gresie salvare", mesaje, am)
                Dim mesajeSalvare As List(Of String) = salvatCa(am, obiect, "Copie AM")
                Assert.True(mesajeSalvare.Count = 0, String.Join(" | ", mesajeSalvare))
                Dim copie As Long = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & obiect & " AND Denumire='Copie AM' AND Nivel=" & enum_NivelStructuri.Antemasurator))
                Assert.NotNull(CType(membru(arb, "trvInvestitii"), Investitii_DataSourceTreeview).getNod(copie))
                Dim redeschis As frmDeviz = deschisInEditor(CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & copie)), mesaje, enum_TipEditor.DevizS)
                Assert.Equal(2, CType(membru(redeschis, "_dtCorpDeviz"), DataTable).Select("Tip=0").Length)
            End Sub)
    End Sub

    ''' <summary>
    ''' The editor's "Salvare ca" clicked and its dialog answered as the user does: the node chosen
    ''' in its tree once it has loaded, a new name typed, OK. The messages shown meanwhile.
    ''' </summary>
    Private Shared Function salvatCa(ByVal editor As frmDeviz, ByVal nod As Long, ByVal nume As String) As List(Of String)
        Return cuDialog(Of frmSalvareCaDeviz)(
            Sub() CType(membru(editor, "tsbtnSalvareCa"), ToolStripButton).PerformClick(),
            Sub(d)
                asteapta(Function() CType(membru(d, "_dtFolder"), DataTable).Rows.Count > 0)
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(d, "treeInvestitii"), Investitii_DataSourceTreeview)
                arbore.SelectedNode = arbore.getNod(nod)
                CType(membru(d, "txtDenumire"), TextBox).Text = nume
                CType(membru(d, "btnOK"), Button).PerformClick()
            End Sub)
    End Function

    ''' <summary>
    ''' "Indexare cantitate articole" on the selected line, 50 typed in its percent box and OK: the
    ''' line's quantity is raised by half, and the dialog's increased total followed the percent.
    ''' </summary>
    <Fact>
    Public Sub IndexareCantitate_50LaSuta_CantitateaCresteCuJumatate()
        adaugaMaterialInCatalog(900041, "MAT041", "Ipsos indexare", 4D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' One line of 2 at 4, calculated (8), and selected.
                Dim grid As DataGridView = adaugaMaterial(editor, "Ipsos indexare", mesaje)
                grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                grid.Rows(0).Cells("dgvCD_col_cntDB").Value = 2D
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() calculeaza(editor)))
                grid.ClearSelection()
                grid.Rows(0).Selected = True
                Dim sporit As Decimal = 0
                Dim mesajeIndex As List(Of String) = cuDialog(Of frmCalculSporuri)(
                    Sub() CType(membru(editor, "tsmiCalculeazaIndexCantitateArticole"), ToolStripMenuItem).PerformClick(),
                    Sub(d)
                        RapoarteContracteTests.incarcata(d)
                        Dim procent As NumericTextBox = CType(membru(d, "txtIndexareCantArticole"), NumericTextBox)
                        ' Typed: the box has the focus.
                        procent.Focus()
                        procent.Text = "50"
                        sporit = CType(membru(d, "txtValSporitaCheltuieliDirecte"), NumericTextBox).Valoare
                        CType(membru(d, "btnOK"), Button).PerformClick()
                    End Sub)
                Assert.True(mesajeIndex.Count = 0, String.Join(" | ", mesajeIndex))
                Assert.Equal(12D, sporit)
                Assert.Equal(3D, CDec(CType(membru(editor, "_dtCorpDeviz"), DataTable).Select("Tip=0")(0)("cntDB")))
            End Sub)
    End Sub
End Class
