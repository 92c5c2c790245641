Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The estimate editor behind the licence, on the database the program's upgrade builds: an
''' estimate made by the investments tree, opened in frmDeviz as openFolder opens it.
''' </summary>
Public Class EditorDevizTests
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

    <Fact>
    Public Sub Devizul_FacutInArbore_SeDeschideInEditorCuRecapitulatiaSiTotalul()
        Dim setari As String()() = {New String() {"", "User"}, New String() {"", "Parola"},
                                    New String() {"\Configurare Licenta", "ModConectare"}, New String() {"\Configurare Licenta", "ModDeLucru"}}
        Dim vechi As New List(Of Object)
        For Each s As String() In setari
            vechi.Add(clsFormatareCheckBox.regKey_DevizD_Value(s(0), s(1)))
        Next
        Dim mesaje As New List(Of String)
        Dim principala As frmWinDoc = Nothing
        Dim arb As frmInvestitii_2011 = Nothing
        Try
            clsFormatareCheckBox.regKey_DevizD_Value("", "User") = Utilizatori.criptare("admin")
            clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = Utilizatori.criptare("admin")
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare") = "server"
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModDeLucru") = "remote"
            Assert.True(frmLoginApp.TryLogin())
            SetariFormatare.IncarcaSetariFormatareDinRegistri()
            SetariFormatare.Fereastra_Initiala = TipuriFerestreInitiale.Nimic
            SetariFormatare.SalveazaSetariFormatareInRegistri()

            ' The estimate as the tree makes it: project, object, estimate.
            Dim radacina As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'"))
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    principala = New frmWinDoc()
                    arb = frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Antemasuratoare)
                    arb.Show()
                End Sub))
            Dim arbore As Investitii_DataSourceTreeview = CType(membru(arb, "trvInvestitii"), Investitii_DataSourceTreeview)
            Dim adauga = Function(nod As Long, item As String, nivel As Integer) As Long
                             mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                                 Sub()
                                     arbore.SelectedNode = arbore.getNod(nod)
                                     asteapta(200)
                                     CType(membru(arb, item), ToolStripMenuItem).PerformClick()
                                     asteapta(200)
                                 End Sub))
                             Return CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & nod & " AND Nivel=" & nivel))
                         End Function
            Dim proiect As Long = adauga(radacina, "tsmiAdaugareNou_Proiect_1", enum_NivelStructuri.Investitie)
            Dim obiect As Long = adauga(proiect, "tsmiAdaugareNou_Obiecte_1", enum_NivelStructuri.Obiect)
            Dim deviz As Long = adauga(obiect, "tsmiAdaugareNou_Devize_1", enum_NivelStructuri.Deviz)
            Dim codDeviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura=" & deviz))

            Dim editor As frmDeviz = Nothing
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    editor = frmDeviz.getInstance(codDeviz, enum_TipEditor.Deviz, False)
                    editor.Show()
                    asteapta(2000)
                End Sub))
            ' The editor's timer has read the (empty) body and built the totals: the offered row's
            ' total needs the recapitulation, which the estimate mode fills as it loads.
            Dim corp As DataTable = CType(membru(editor, "_dtCorpDeviz"), DataTable)
            Dim sumare As dsDeviz.TotaluriDecontDataTable = CType(membru(editor, "_dtSumare"), dsDeviz.TotaluriDecontDataTable)
            Assert.True(corp IsNot Nothing AndAlso sumare IsNot Nothing, String.Join(" | ", mesaje))
            Dim ofertat As dsDeviz.TotaluriDecontRow = sumare.FindByTip(frmDeviz.tipuriSumare.Ofertat.ToString)
            Assert.NotNull(ofertat)
            Assert.Equal(0D, ofertat.Total)
            ' The grid's captions and tooltips come from Meniuri.xml as the editor loads: the price
            ' column's full caption "Pret (moneda)" names the currency it calculates in.
            Dim pret As DataGridViewColumn = CType(membru(editor, "dgvCorpDeviz"), DataGridView).Columns("dgvCD_col_Pret")
            Assert.Contains(pret.ToolTipText, {"Pret (lei)", "Pret (euro)"})
            ' The editor's add-article command opens its chooser for adding into the estimate, with the
            ' article and resource kinds to pick from. The chooser's size as it stores it (Mono does not
            ' hold a form of the stored default 1x1 to its minimum size, as Windows does).
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = 845
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = 597
            Dim alege As frmAddArtNew = Nothing
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
                Sub()
                    CType(membru(editor, "tsbtnArticol"), ToolStripButton).PerformClick()
                    asteapta(1500)
                    alege = Application.OpenForms.OfType(Of frmAddArtNew)().FirstOrDefault()
                End Sub))
            Assert.NotNull(alege)
            Assert.True(alege.Visible AndAlso CType(membru(alege, "rdbArticol"), CheckBox).Enabled AndAlso CType(membru(alege, "rdbMaterial"), CheckBox).Enabled, String.Join(" | ", mesaje))
            If alege IsNot Nothing Then alege.Dispose()
            mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() editor.Dispose()))
        Finally
            If arb IsNot Nothing Then arb.Dispose()
            If principala IsNot Nothing Then principala.Dispose()
            For i As Integer = 0 To setari.Length - 1
                clsFormatareCheckBox.regKey_DevizD_Value(setari(i)(0), setari(i)(1)) = If(vechi(i), String.Empty)
            Next
        End Try
    End Sub

End Class
