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
    Implements IClassFixture(Of RapoarteFixture)

    Private ReadOnly _db As RapoarteFixture

    Public Sub New(ByVal db As RapoarteFixture)
        _db = db
    End Sub

    Private Shared Function membru(Of T)(ByVal frm As Form, ByVal nume As String) As T
        Return CType(frm.GetType.GetProperty(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(frm, Nothing), T)
    End Function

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
                    Dim limita As Date = Now.AddMinutes(2)
                    Do While lbl.Text <> "Realizat" AndAlso lbl.Text <> "Intrerupt" AndAlso Now < limita
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    Loop
                    stare = lbl.Text
                End Using
            End Sub)
        Assert.True(stare = "Realizat", String.Join(" | ", mesaje))
        Return mesaje
    End Function

    <Fact>
    Public Sub ArhivaInvestitiei_SeImportaSubAltaStructura_CuCoduriNoi()
        ' The offers window's collection, and a folder of it to import under.
        _db.Executa("UPDATE Structura SET TipColectie = 1")
        ' Columns the upgrade steps add, which the tree reads.
        _db.Executa("ALTER TABLE Structura ADD Finalizat bit NULL, InvestitieCalculata int NULL, codUtilizator int NULL")
        _db.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Denumire, Simbol, TipColectie) VALUES (20, 0, 1, 2, 'Dosar', 'F', 1)")
        Dim arhiva As String = Path.Combine(Path.GetTempPath(), "inv_" & Guid.NewGuid.ToString("N") & ".isam")
        Try
            ruleaza("rbExportInvestitii", arhiva, 10)
            Assert.True(File.Exists(arhiva))

            ' Into the same database, which holds the archive's codes: the rows take new ones.
            ruleaza("rbImportInvestitii", arhiva, 20)
            Dim investitie As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = 20 AND Denumire = 'Scoala'"))
            Assert.NotEqual(10L, investitie)
            Dim obiect As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = " & investitie))
            Dim structuraDeviz As Long = CLng(_db.Valoare("SELECT codStructura FROM Structura WHERE codParinte = " & obiect & " AND Denumire = 'Fundatii'"))
            Dim deviz As Long = CLng(_db.Valoare("SELECT codDeviz FROM Deviz WHERE codStructura = " & structuraDeviz))
            Assert.NotEqual(100L, deviz)
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM GrupResursa WHERE codDeviz = " & deviz)))
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Link_GrupResursa_Resursa WHERE codDeviz = " & deviz)))
            ' The original stays as it was.
            Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM GrupResursa WHERE codDeviz = 100")))
        Finally
            File.Delete(arhiva)
        End Try
    End Sub

End Class
