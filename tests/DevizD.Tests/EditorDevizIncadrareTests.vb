Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.CommonControlsSharp
Imports GarneTo.Utilitare

''' <summary>
''' Generic lines ("G", symbol, name, unit and quantity typed) framed by the editor's "Incadrare": a
''' line whose symbol names a catalogue norm directly, any other through the chooser, which opens in
''' framing mode on the norms, filtered by the first word of the line's name.
''' </summary>
Partial Public Class EditorDevizTests

    ''' <summary>
    ''' Catalogue norms ART01 (2 MTB01 at 0.5 + 0.05 MTB02 at 40) and ART02 (1 MTB01). With no line
    ''' "Incadrare" gives its message; with "ART01"/"Zidarie"/mc/4 and "XYZ9"/"Tencuiala"/mp/6 both
    ''' selected, the first is framed by ART01 at its place with its quantity and the second opens the
    ''' chooser, whose Cancel (confirmed) leaves it; double-clicked, it opens the chooser again, where
    ''' ART02 is chosen and stands at its place with its quantity: 4 x 3 + 6 x 0.5 = 15, kept after Save
    ''' and reopen, with no link row left without its line.
    ''' </summary>
    <Fact>
    Public Sub Devizul_ArticoleGenericeIncadrate_DirectDupaSimbolSiPrinAlegere()
        adaugaMaterialInCatalog(900681, "MTB01", "Ciment incadrare", 0.5D)
        adaugaMaterialInCatalog(900682, "MTB02", "Nisip incadrare", 40D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                normeCuSimbol(_db, mesaje, {"ART01", "ART02"}, {"Zidarie", "Tencuiala"}, {"900681:2,900682:0.05", "900681:1"})
                Dim meniu As ToolStripMenuItem = CType(membru(editor, "tsmiIncadrare"), ToolStripMenuItem)
                Assert.Equal({"Selectati o linie din antemasuratoare pentru a o putea incadra"}, FereastraPrincipalaTests.mesajeInTimp(Sub() meniu.PerformClick()))
                liniiGenericeScrise(editor, {New Object() {"ART01", "Zidarie", "mc", 4D}, New Object() {"XYZ9", "Tencuiala", "mp", 6D}}, mesaje)
                Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)

                Dim alegeri As New List(Of String)
                Dim incadreaza = Sub(alege As Boolean, comanda As Action)
                                     mesaje.AddRange(incadrareCuAlegerea(alegeri, If(alege, "Tencuiala", Nothing), comanda))
                                     calculeaza(editor)
                                 End Sub
                incadreaza(False, Sub()
                                      grid.CurrentCell = grid.Rows(0).Cells("dgvCD_col_cntDB")
                                      grid.ClearSelection()
                                      grid.Rows(0).Selected = True
                                      grid.Rows(1).Selected = True
                                      meniu.PerformClick()
                                  End Sub)
                Dim renuntat As String = liniiIncadrate(editor)
                Assert.True(renuntat = "1:A:ART01:4 / 2:G:XYZ9:6 = 12.00", renuntat & " | " & String.Join(" | ", mesaje))
                Dim rand As Integer = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("Sursa").ToString = "G").Index
                incadreaza(True, Sub()
                                     grid.CurrentCell = grid.Rows(rand).Cells("dgvCD_col_cntDB")
                                     grid.ClearSelection()
                                     grid.Rows(rand).Selected = True
                                     GetType(frmDeviz).GetMethod("dgvCorpDeviz_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {grid, New DataGridViewCellMouseEventArgs(grid.CurrentCell.ColumnIndex, rand, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))})
                                 End Sub)
                Assert.Equal({"Incadrare Articol generic:True:Tencuiala", "Renuntati la incadrarea resurselor ramase?", "Incadrare Articol generic:True:Tencuiala"}, alegeri)
                Dim incadrat As String = liniiIncadrate(editor)
                Assert.True(incadrat = "1:A:ART01:4 / 2:A:ART02:6 = 15.00", incadrat & " | " & String.Join(" | ", mesaje))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                calculeaza(redeschis)
                Assert.Equal(incadrat, liniiIncadrate(redeschis))
                For Each legatura As String In {"Link_Deviz_GrupResursa", "Link_GrupResursa_Resursa"}
                    Assert.Equal(0, CInt(_db.Valoare("SELECT COUNT(*) FROM " & legatura & " L WHERE L.codDeviz=" & coduri(2) &
                                                     " AND NOT EXISTS (SELECT 1 FROM GrupResursa G WHERE G.codDeviz=L.codDeviz AND G.codGrupResursa=L.codGrupResursa AND G.PozitieInDeviz=L.PozitieInDeviz)")))
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' The framing command run; the chooser it opens (title, Articol ticked, filter noted) searched for
    ''' the norm named and double-clicked, or, with none, left by its Cancel, the question confirmed.
    ''' </summary>
    Private Shared Function incadrareCuAlegerea(ByVal alegeri As List(Of String), ByVal denumire As String, ByVal comanda As Action) As List(Of String)
        Dim tratat As Boolean = False
        Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
        raspunsuri(GetType(MessageBoxCheckReference)) = Sub(f)
                                                              If f.DialogResult = DialogResult.None Then alegeri.Add(f.Controls.Cast(Of Control).Select(Function(x) x.Text).First(Function(t) t.EndsWith("?")))
                                                              f.DialogResult = DialogResult.Yes
                                                          End Sub
        raspunsuri(GetType(frmAddArtNew)) =
            Sub(alege)
                If tratat Then Return
                tratat = True
                alege.BeginInvoke(New MethodInvoker(
                    Sub()
                        RapoarteContracteTests.incarcata(alege)
                        alegeri.Add(alege.Text & ":" & CType(membru(alege, "rdbArticol"), CheckBox).Checked & ":" & CType(membru(alege, "cmbCriteriuCautare"), ComboBox).Text)
                        If denumire IsNot Nothing Then alesInAlegere(CType(alege, frmAddArtNew), "rdbArticol", denumire)
                        If alege.DialogResult = DialogResult.None Then CType(membru(alege, "btnCancel"), Button).PerformClick()
                    End Sub))
            End Sub
        Return FereastraPrincipalaTests.cuDialoguri(comanda, raspunsuri)
    End Function

    ''' <summary>The editor's lines (position, source, symbol, quantity) and its offered total.</summary>
    Private Shared Function liniiIncadrate(ByVal ed As frmDeviz) As String
        Dim linii As IEnumerable(Of String) = CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Poz_0").ToString & ":" & r("Sursa").ToString.Trim & ":" & r("Simbol").ToString.Trim & ":" & r("cntDB").ToString)
        Return String.Join(" / ", linii) & " = " & CType(membru(ed, "_dtSumare"), dsDeviz.TotaluriDecontDataTable).FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString).Total.ToString("0.00")
    End Function

    ''' <summary>
    ''' As many generic lines as given added by the context menu's count box (typed, then Enter), and
    ''' their symbol, name, unit and quantity typed in their cells.
    ''' </summary>
    Private Shared Sub liniiGenericeScrise(ByVal editor As frmDeviz, ByVal valori As Object()(), ByVal mesaje As List(Of String))
        Dim grid As DataGridView = CType(membru(editor, "dgvCorpDeviz"), DataGridView)
        Dim coloane As String() = {"dgvCD_col_Simbol", "dgvCD_col_DenumireAlternativa", "dgvCD_col_UM", "dgvCD_col_cntDB"}
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                CType(membru(editor, "tstbAdaugareNumarArticoleGenerice"), ToolStripTextBox).Text = valori.Length.ToString
                GetType(frmDeviz).GetMethod("tstbAdaugareNumarArticoleGenerice_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {Nothing, New KeyEventArgs(Keys.Enter)})
                For i As Integer = 0 To valori.Length - 1
                    For k As Integer = 0 To coloane.Length - 1
                        grid.CurrentCell = grid.Rows(i).Cells(coloane(k))
                        grid.Rows(i).Cells(coloane(k)).Value = valori(i)(k)
                    Next
                Next
            End Sub))
    End Sub

    ''' <summary>
    ''' Norms made in the norms catalogue (as CatalogNormeTests makes them), each with its symbol and
    ''' name as the catalogue's edit stores them and its recipe ("codMaterial:quantity,...") as the recipe
    ''' window stores it: their chapter's code.
    ''' </summary>
    Friend Shared Function normeCuSimbol(ByVal db As BazaDateActualizataFixture, ByVal mesaje As List(Of String), ByVal simboluri As String(), ByVal denumiri As String(), ByVal retete As String()) As Long
        Dim capitol As Long = DictionareTests.normeInCatalog(db, simboluri.Length, mesaje)
        Using c As New SqlConnection(utilDB.dataBaseConnectionString)
            c.Open()
            Dim variante As New List(Of Long)
            Using r As SqlDataReader = New SqlCommand("SELECT v.codVarianta FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol & " ORDER BY v.codVarianta", c).ExecuteReader()
                While r.Read() : variante.Add(r.GetInt64(0)) : End While
            End Using
            For i As Integer = 0 To simboluri.Length - 1
                Dim cmd As New SqlCommand("UPDATE Variante SET Simbol=@s, Denumire=@d WHERE codVarianta=@v", c)
                cmd.Parameters.AddWithValue("@s", simboluri(i))
                cmd.Parameters.AddWithValue("@d", denumiri(i))
                cmd.Parameters.AddWithValue("@v", variante(i))
                cmd.ExecuteNonQuery()
                For Each m As String In retete(i).Split(","c)
                    cmd = New SqlCommand("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) VALUES (@m, @v, @c, @p)", c)
                    cmd.Parameters.AddWithValue("@m", CLng(m.Split(":"c)(0)))
                    cmd.Parameters.AddWithValue("@v", variante(i))
                    cmd.Parameters.AddWithValue("@c", Decimal.Parse(m.Split(":"c)(1), Globalization.CultureInfo.InvariantCulture))
                    cmd.Parameters.AddWithValue("@p", Array.IndexOf(retete(i).Split(","c), m) + 1)
                    cmd.ExecuteNonQuery()
                Next
            Next
        End Using
        Return capitol
    End Function

End Class
