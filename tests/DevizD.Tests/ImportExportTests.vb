Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

''' <summary>
''' The import/export wizard as the main menu opens it (frmImportExportNew2 for the active window's
''' kind), driven as a user does: the operation, the file and, in its tree, the structure.
''' </summary>
Public Class ImportExportTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    ''' <summary>Chooses the operation, the file and the structure, then Next and the operation's button; waits for its end.</summary>
    Private Shared Function ruleaza(ByVal operatie As String, ByVal fisier As String, ByVal codStructura As Long) As List(Of String)
        Dim stare As String = ""
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmImportExportNew2(enum_TipFereastraInvestitii.Oferte)
                    frm.Show()
                    membru(Of RadioButton)(frm, operatie).Checked = True
                    membru(Of TextBox)(frm, "tbFisier").Text = fisier
                    Assert.True(membru(Of Investitii_DataSourceTreeview)(frm, "trvStructura").selectNod(codStructura, True))
                    Dim btnNext As Button = membru(Of Button)(frm, "btnNext")
                    btnNext.PerformClick()
                    btnNext.PerformClick()
                    Dim lbl As Label = membru(Of Label)(frm, "lblProgresAll")
                    panaLaSfarsit(Function() lbl.Text = "Realizat" OrElse lbl.Text = "Intrerupt")
                    stare = lbl.Text
                End Using
            End Sub)
        Assert.True(stare = "Realizat", String.Join(" | ", mesaje))
        Return mesaje
    End Function

    <Fact>
    Public Sub ArhivaInvestitiei_SeImportaSubAltaStructura_CuCoduriNoi()
        ' An investment of the offers window (object 9011, estimate 9012 with two articles) and a
        ' folder of the same window to import under.
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9010, 0, 100, 1, 'Scoala', 'INV', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9011, 9010, 101, 1, 'Corp A', 'OB1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie, CursEuro, Data, Moneda) VALUES (9012, 9011, 1001, 1, 'Fundatii', 'D1', 1, 5, '2024-03-01', 'lei')")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie) VALUES (9020, 0, 1, 2, 'Dosar', 'F', 1)")
        _db.Executa("INSERT INTO Deviz (codDeviz, codStructura, Denumire, CursEuro, Moneda, Data) VALUES (9100, 9012, 'Fundatii', 5, 'lei', '2024-03-01')")
        For Each g As Integer In New Integer() {501, 502}
            _db.Executa("INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Nivel, Simbol, Denumire, DenumireAlternativa, UM, Tip) VALUES (9100, " & g & ", " & (g - 500) & ", 1, 'CA0" & g & "', 'Beton', 'Beton', 'mc', 'A')")
            _db.Executa("INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, Cantitate) VALUES (9100, " & g & ", " & (g - 500) & ", " & (g - 500) & ", 10)")
        Next
        ' The estimate opened in the editor, saved and closed: its editing session stays behind (IstoricEditariDevize).
        FereastraPrincipalaTests.cuUtilizatorAutentificat(Sub() FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                FereastraPrincipalaTests.faraFereastraInitiala()
                Using principala As New frmWinDoc()
                    Dim editor As frmDeviz = frmDeviz.getInstance(9100, enum_TipEditor.Deviz, False)
                    editor.Show()
                    RapoarteContracteTests.incarcata(editor, "TimerEditorDeviz")
                    membru(Of ToolStripButton)(editor, "tsbtnSalvare").PerformClick()
                    editor.Close()
                End Using
            End Sub))
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM IstoricEditariDevize WHERE codDeviz = 9100")))
        Dim arhiva As String = Path.Combine(Path.GetTempPath(), "inv_" & Guid.NewGuid.ToString("N") & ".isam")
        Try
            ruleaza("rbExportInvestitii", arhiva, 9010)
            Assert.True(File.Exists(arhiva))

            ' Into the same database, which holds the archive's codes: the rows take new ones.
            ruleaza("rbImportInvestitii", arhiva, 9020)
            Dim investitie As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = 9020 AND Denumire = 'Scoala'"))
            Assert.NotEqual(9010L, investitie)
            Dim obiect As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = " & investitie))
            Dim structuraDeviz As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = " & obiect & " AND Denumire = 'Fundatii'"))
            Dim deviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura = " & structuraDeviz))
            Assert.NotEqual(9100L, deviz)
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM GrupResursa WHERE codDeviz = " & deviz)))
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_Deviz_GrupResursa WHERE codDeviz = " & deviz)))
            ' The original stays as it was.
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM GrupResursa WHERE codDeviz = 9100")))
        Finally
            File.Delete(arhiva)
        End Try
    End Sub

End Class
