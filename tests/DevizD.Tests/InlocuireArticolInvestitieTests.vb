Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare

''' <summary>
''' The investments tree's "Inlocuire articole in deviz" behind the licence, on the database the
''' program's upgrade builds.
''' </summary>
Public Class InlocuireArticolInvestitieTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>
    ''' Two catalogue norms (ART01 "Articol [1]" = 1 x the material, ART02 "Articol" = 2 x it, at 2 lei)
    ''' and a project whose estimate holds ART01, 3 of it. On the project, "Inlocuire articole in deviz":
    ''' the estimate's line found by its name and ticked, ART02 chosen by "Cauta articol" in the chooser,
    ''' "Inlocuieste" confirmed: the estimate holds ART02 with ART01's quantity, 3 x (2 x 2 lei) after
    ''' its Calcul.
    ''' </summary>
    <Fact>
    Public Sub Proiectul_ArticolInlocuitInDevize_DevizulAreArticolulNouCuCantitateaVechiului()
        EditorDevizTests.adaugaMaterialInCatalog(900081, "MAT081", "Caramida test", 2D)
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = 845
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = 597
        CaleaInvestitiiTests.inArbore(
            Sub(frm, comanda, mesaje)
                Dim capitol As Long = DictionareTests.normeInCatalog(_db, 2, mesaje)
                Dim norma = Function(f As String) CLng(_db.Valoare("SELECT " & f & "(v.codVarianta) FROM Variante v JOIN Articole a ON a.codArticol=v.codArticol WHERE a.codCapitol=" & capitol))
                Dim art01 As Long = norma("MAX"), art02 As Long = norma("MIN")
                ' Their recipes, as the recipe window stores them (CatalogNormeTests).
                For Each r As Long() In {New Long() {art01, 1}, New Long() {art02, 2}}
                    _db.Executa("INSERT INTO Link_Variante_Material (codMaterial, codVarianta, Cantitate, Pozitie) VALUES (900081, " & r(0) & ", " & r(1) & ", 1)")
                Next

                ' The project, its object and estimate, made by the tree's own commands.
                Dim radacina As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Antemasuratoare'"))
                comanda(radacina, "tsmiAdaugareNou_Proiect_1")
                Dim proiect As Long = CLng(_db.Valoare("SELECT MAX(codStructura) FROM Structura WHERE codParinte=" & radacina & " AND Nivel=" & enum_NivelStructuri.Investitie))
                comanda(proiect, "tsmiAdaugareNou_Obiecte_1")
                comanda(CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte=" & proiect)), "tsmiAdaugareNou_Devize_1")
                Dim codDeviz As Long = CLng(_db.Valoare("SELECT D.codDeviz FROM Deviz D JOIN Structura S ON S.codStructura=D.codStructura JOIN Structura O ON O.codStructura=S.codParinte WHERE O.codParinte=" & proiect))
                ' ART01 in it, 3 of it, as the editor's chooser adds a norm (clsAddInDeviz.AdaugareInDeviz).
                Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
                    cn.Open()
                    Dim cmd As New SqlCommand("", cn, cn.BeginTransaction)
                    clsAddInDeviz.AdaugareInDeviz(cmd, 0, codDeviz, art01, enum_TipResursaSelectat.Articol, 1, 1, 3D, 0, False)
                    cmd.Transaction.Commit()
                End Using

                ' The replace window, worked as the user does.
                Dim tratate As New HashSet(Of Type)
                Dim raspunsuri As New Dictionary(Of Type, Action(Of Form))
                raspunsuri(GetType(frmInlocuireArticolInInvestitie)) =
                    Sub(f)
                        If tratate.Add(f.GetType) Then f.BeginInvoke(New MethodInvoker(Sub() inlocuit(CType(f, frmInlocuireArticolInInvestitie))))
                    End Sub
                raspunsuri(GetType(frmAddArtNew)) =
                    Sub(f)
                        If tratate.Add(f.GetType) Then f.BeginInvoke(New MethodInvoker(Sub() EditorDevizTests.aleasaSauRenuntata(f, "Articol", "rdbArticol")))
                    End Sub
                raspunsuri(GetType(MessageBox).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")) =
                    Sub(f)
                        mesaje.Add(CStr(membru(f, "msgbox_text")))
                        f.DialogResult = If(CType(membru(f, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.YesNo, DialogResult.Yes, DialogResult.OK)
                    End Sub
                Dim arbore As Investitii_DataSourceTreeview = CType(membru(frm, "trvInvestitii"), Investitii_DataSourceTreeview)
                mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
                    Sub()
                        CaleaInvestitiiTests.clicDreapta(arbore, proiect)
                        CType(membru(frm, "tsmiInlocuireArticoleInDeviz"), ToolStripMenuItem).PerformClick()
                    End Sub, raspunsuri))
                Assert.True(mesaje.Contains("Inlocuire cu succes"), String.Join(" | ", mesaje))

                ' ART02 at the line's place with its quantity; Calcul in the editor: 3 x (2 x 2 lei).
                Assert.Equal(art02, CLng(_db.Valoare("SELECT GR.codSursa FROM GrupResursa GR JOIN Link_Deviz_GrupResursa L ON L.codDeviz=GR.codDeviz AND L.codGrupResursa=GR.codGrupResursa AND L.PozitieInDeviz=GR.PozitieInDeviz WHERE GR.codDeviz=" & codDeviz)))
                Dim editor As frmDeviz = EditorDevizTests.deschisInEditor(codDeviz, mesaje)
                Try
                    mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() EditorDevizTests.calculeaza(editor)))
                    Dim linii As String = EditorDevizTests.liniiSiTotal(editor)
                    Assert.True(linii.StartsWith("1:") AndAlso linii.EndsWith(":3 = 12.00") AndAlso Not linii.Contains(" / "), linii & " | " & String.Join(" | ", mesaje))
                Finally
                    editor.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' In the replace window: the estimates' lines named "Articol" searched for, the one found ticked,
    ''' the article chosen by "Cauta articol", "Inlocuieste" clicked; the window then closed.
    ''' </summary>
    Private Shared Sub inlocuit(ByVal frm As frmInlocuireArticolInInvestitie)
        Try
            RapoarteContracteTests.incarcata(frm)
            CType(membru(frm, "cmbCriteriuCautare"), ComboBox).Text = "Articol"
            CType(membru(frm, "btnCautaInDeviz"), Button).PerformClick()
            Dim articole As DataGridView = CType(membru(frm, "dgvArticole"), DataGridView)
            Assert.Equal(1, articole.Rows.Count)
            frm.GetType.GetMethod("dgvArticole_CellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {articole, New DataGridViewCellEventArgs(CType(membru(frm, "dgc_SelectatInlocuire"), DataGridViewColumn).Index, 0)})
            CType(membru(frm, "btnCautaArticol"), Button).PerformClick()
            CType(membru(frm, "btnInlocuieste"), Button).PerformClick()
        Finally
            frm.Close()
        End Try
    End Sub

End Class
