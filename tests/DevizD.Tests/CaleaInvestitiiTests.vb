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

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Function membru(ByVal obj As Object, ByVal nume As String) As Object
        Dim t As Type = obj.GetType
        Dim p As PropertyInfo = t.GetProperty(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
        Return t.GetField(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    Private Shared Sub asteapta(ByVal ms As Integer)
        Dim limita As Date = Now.AddMilliseconds(ms)
        Do While Now < limita
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Function cod(ByVal sql As String) As Long
        Return CLng(_db.Valoare(sql))
    End Function

    <Fact>
    Public Sub Arborele_ProiectObiectDevizSiSituatieDePlata_EditorulDevizului_CatalogulDeNorme()
        Dim setari As String()() = {New String() {"", "User"}, New String() {"", "Parola"},
                                    New String() {"\Configurare Licenta", "ModConectare"}, New String() {"\Configurare Licenta", "ModDeLucru"}}
        Dim vechi As New List(Of Object)
        For Each s As String() In setari
            vechi.Add(clsFormatareCheckBox.regKey_DevizD_Value(s(0), s(1)))
        Next
        Try
            ' The account the upgrade creates, remembered as the log-in keeps it; remote, as in LoginTests.
            clsFormatareCheckBox.regKey_DevizD_Value("", "User") = Utilizatori.criptare("admin")
            clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = Utilizatori.criptare("admin")
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare") = "server"
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModDeLucru") = "remote"
            Assert.True(frmLoginApp.TryLogin())
            SetariFormatare.IncarcaSetariFormatareDinRegistri()
            SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
            SetariFormatare.SalveazaSetariFormatareInRegistri()

            Dim radacina As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'")
            Dim principala As frmWinDoc = Nothing
            Dim frm As frmInvestitii_2011 = Nothing
            Dim mesaje As New List(Of String)
            Try
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        principala = New frmWinDoc()
                        frm = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                        frm.Show()
                    End Sub))
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                Dim grila As DataGridView = CType(membru(frm, "dgvInvestitiiStructura"), DataGridView)
                Dim comanda = Sub(nod As Long, item As String)
                                  mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                                      Sub()
                                          arbore.SelectedNode = arbore.getNod(nod)
                                          asteapta(200)
                                          CType(membru(frm, item), ToolStripMenuItem).PerformClick()
                                          asteapta(200)
                                      End Sub))
                              End Sub

                ' A project under the collection: its row is the grid's first, its name open for typing.
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                Dim proiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie)
                Assert.True(grila.IsCurrentCellInEditMode, String.Join(" | ", mesaje))
                Assert.Equal(proiect, CType(CType(grila.CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod)
                grila.EditingControl.Text = "Scoala"
                grila.EndEdit()
                Assert.Equal("Scoala", CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & proiect)))

                ' Its object, the object's estimate, and a settlement of the project (it hangs under it).
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                Dim obiect As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.Obiect)
                comanda(obiect, "tsmiAdaugareNou_Devize_1")
                Dim deviz As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & obiect & " AND Nivel=" & enum_NivelStructuri.Deviz)
                Dim codDeviz As Long = cod("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz)
                comanda(proiect, "tsmiAdaugareNou_DecontInvestitie_1")
                Dim situatie As Long = cod("SELECT codStructura FROM Structura WHERE codParinte=" & proiect & " AND Nivel=" & enum_NivelStructuri.DecontInvestitie)
                Assert.StartsWith("Situatie de plata", CStr(_db.Valoare("SELECT Denumire FROM Structura WHERE codStructura=" & situatie)))
                Assert.True(grila.Rows.Count >= 2, String.Join(" | ", mesaje))

                ' The estimate in its editor, as openFolder makes it.
                Dim editor As frmDeviz = Nothing
                mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        editor = frmDeviz.getInstance(codDeviz, enum_TipEditor.Deviz, False)
                        editor.Show()
                        asteapta(1500)
                    End Sub))
                Assert.True(editor.Visible, String.Join(" | ", mesaje))
                editor.Dispose()

                ' The norms catalogue, its tree's image lists as its designer names them.
                Using norme As frmIndicatoare = frmIndicatoare.getInstance()
                    Assert.NotNull(norme)
                End Using
            Finally
                If frm IsNot Nothing Then frm.Dispose()
                If principala IsNot Nothing Then principala.Dispose()
            End Try
        Finally
            For i As Integer = 0 To setari.Length - 1
                clsFormatareCheckBox.regKey_DevizD_Value(setari(i)(0), setari(i)(1)) = If(vechi(i), String.Empty)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ComponenteVariabile_CursurileAdaugatePePaginaDeDeschidere_SeSalveazaCandOParasesti()
        Dim inainte As Integer = CInt(_db.Valoare("SELECT COUNT(*) FROM CursEuro"))
        Using frm As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.CursEuro, False)
            Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    frm.Show()
                    asteapta(500)
                    ' Two rates typed into the euro page the window opens on.
                    Dim tabel As DataTable = CType(membru(frm, "_dtCursEuro"), DataTable)
                    For Each zi As Integer In New Integer() {5, 6}
                        Dim rand As DataRow = tabel.NewRow
                        tabel.Rows.Add(rand)
                        rand("Data") = New Date(2031, 1, zi)
                        rand("CursEuro") = 5 + zi / 100
                    Next
                    ' Leaving the page saves it.
                    Dim pagini As TabControl = CType(membru(frm, "TabControl1"), TabControl)
                    pagini.SelectedTab = CType(membru(frm, "tpICAEN"), TabPage)
                    asteapta(500)
                End Sub)
            Assert.True(inainte + 2 = CInt(_db.Valoare("SELECT COUNT(*) FROM CursEuro")), String.Join(" | ", mesaje))
        End Using
    End Sub

End Class
