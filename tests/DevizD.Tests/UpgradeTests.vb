Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' A database as the program builds it: the template's schema and data (Template\ISDP_Full.sql, at
''' version "000") in a new database on the stand-in, raised by the program's own upgrade as
''' FrmSelectDB runs it when it connects (utilDB's connection from the registry's settings, then
''' updateDBClient to "493"), with the install files beside the program and the regedt32 stand-in
''' where step 169.0027 starts it. Every message the upgrade shows is confirmed and kept in Mesaje.
''' Tests that need a database at 493 take it as IClassFixture(Of BazaDateActualizataFixture); the
''' program's settings point at it (NumeBazaDate) until the fixture is disposed. The first fixture of
''' the test process builds and upgrades it and keeps a copy (BACKUP DATABASE, in a folder of this
''' process); each later one gets a new database restored from that copy, with the first one's
''' messages and result, and what the upgrade leaves outside the database done again.
''' </summary>
Public Class BazaDateActualizataFixture
    Inherits BazaDateStandIn

    Public ReadOnly Mesaje As New List(Of String)
    Public ReadOnly ActualizareReusita As Boolean

    ' The first fixture's upgraded database (its BACKUP file), messages and result.
    Private Shared _copie As String
    Private Shared _mesajeCopie As List(Of String)
    Private Shared _reusitaCopie As Boolean

    Public Sub New()
        MyBase.New("Upg")
        Try
            Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
            If _copie IsNot Nothing Then
                copie("RESTORE DATABASE [" & NumeBazaDate & "] FROM DISK = @cale WITH REPLACE", _copie)
            Else
                Dim script As String = File.ReadAllText(Path.Combine(radacina, "DevizD", "src", "Template", "ISDP_Full.sql"))
                For Each lot As String In Text.RegularExpressions.Regex.Split(script, "^GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                    If lot.Trim.Length > 0 Then Executa(lot)
                Next
            End If
            ' The install folder's files that the steps read, beside the program (the test runner here).
            For Each fisier As String In Directory.GetFiles(Path.Combine(radacina, "DevizD", "src", "Instalare"))
                File.Copy(fisier, Path.Combine(Application.StartupPath, Path.GetFileName(fisier)), True)
            Next
            pozitioneazaRegedt32(radacina)
            ' The column settings that resetDefaultColoane.reg removes are put back at the end.
            For Each fereastra As String In New String() {"Oferte", "Contracte", "Antemasuratoare", "DevizGeneral"}
                Pastreaza("\Proiecte\" & fereastra & "\Coloane", "GrupColoaneSelectat")
            Next
            Pastreaza("\Proiecte\ConfigurareSP\Coloane", "GrupColoaneSelectat_ConfigurareSP")
            IndreaptaProgramulSpreBaza()
            If _copie IsNot Nothing Then
                Mesaje.AddRange(_mesajeCopie)
                ActualizareReusita = _reusitaCopie
                ' What step 169.0027 leaves outside the database: the column settings that regedt32 removes.
                Using regedt32 As Process = Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\regedt32.exe", "/s """ & Application.StartupPath & "\resetDefaultColoane.reg""")
                    regedt32.WaitForExit()
                End Using
            Else
                ActualizareReusita = actualizeaza()
                Dim folder As String = Path.Combine(Path.GetTempPath(), "upg-copie-" & Guid.NewGuid.ToString("N"))
                copie("BACKUP DATABASE [" & NumeBazaDate & "] TO DISK = @cale", Path.Combine(folder, "Upg493.bak"))
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Directory.Delete(folder, True)
                _mesajeCopie = Mesaje
                _reusitaCopie = ActualizareReusita
                _copie = Path.Combine(folder, "Upg493.bak")
            End If
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>As the start script does: the stand-in goes where the program starts regedt32.</summary>
    Friend Shared Sub pozitioneazaRegedt32(ByVal radacina As String)
        Dim cale As String = (Environment.GetFolderPath(Environment.SpecialFolder.System) & "\regedt32.exe").Replace("\", "/")
        Dim sursa As String = Path.Combine(radacina, "stubs", "regedt32", "regedt32.cs")
        If File.Exists(cale) AndAlso File.GetLastWriteTimeUtc(cale) > File.GetLastWriteTimeUtc(sursa) Then Return
        Using mcs As Process = Process.Start(New ProcessStartInfo("mcs", "-nologo -out:""" & cale & """ """ & sursa & """") With {.UseShellExecute = False})
            mcs.WaitForExit()
            If mcs.ExitCode <> 0 Then Throw New InvalidOperationException("mcs could not build " & cale)
        End Using
    End Sub

    ''' <summary>A BACKUP or RESTORE of the database on its server, the copy's file given as @cale.</summary>
    Private Sub copie(ByVal sql As String, ByVal cale As String)
        Using c As New SqlConnection("Data Source=127.0.0.1," & Port & ";User ID=sa;Password=x;Pooling=False")
            c.Open()
            Dim cmd As New SqlCommand(sql, c) With {.CommandTimeout = 600}
            cmd.Parameters.AddWithValue("@cale", cale)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>As FrmSelectDB.conectareBazaDate: the connection from utilDB, then the upgrade.</summary>
    Private Function actualizeaza() As Boolean
        utilDB.denumireBazaDate = NumeBazaDate
        Dim cnnDBstring As String = utilDB.dataBaseConnectionString(NumeBazaDate)
        Dim reusit As Boolean
        Mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(Sub() reusit = New updateDBClient(cnnDBstring, "493", False).updateReusit))
        Return reusit
    End Function

End Class

''' <summary>The program's own upgrade of a new database, and what its steps leave in it.</summary>
Public Class UpgradeTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    <Fact>
    Public Sub BazaNouaDinSablon_ActualizareaProgramuluiORidicaLa493()
        Dim mesaje As String = String.Join(" | ", _db.Mesaje)
        Assert.True(_db.ActualizareReusita, mesaje)
        Assert.DoesNotContain(_db.Mesaje, Function(m) m.StartsWith("UPDATE ESUAT"))
        Assert.Contains(_db.Mesaje, Function(m) m.EndsWith("build 493"))
        Assert.Equal(1, CInt(_db.Valoare("SELECT COUNT(*) FROM Versiune")))
        Assert.Equal("493", CStr(_db.Valoare("SELECT VersiuneStructura FROM Versiune")))
        ' The sample project of both install archives: imported under -666 at 169, then at 226 the
        ' one found by name, level and kind is removed and the archive imported again under -777.
        Assert.Equal(0, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=-666 AND Denumire='Casa exemplu'")))
        Assert.Equal(2, CInt(_db.Valoare("SELECT COUNT(*) FROM Structura WHERE codParinte=-777 AND Denumire='Casa exemplu' AND Nivel=100 AND TipColectie IN (" & enum_tipuriColectii.Deviz & ", " & enum_tipuriColectii.ProiectPreview & ")")))
    End Sub

    <Fact>
    Public Sub FunctiileModificatePeDrum_RaspundCaInProgram()
        ' 110.0008 adds the tens that the first version of the function left out (14 gave IV).
        Assert.Equal(CifreRomane.ToRomanNumeral(14, True), CStr(_db.Valoare("SELECT dbo.ToRomanNumeral(14, 1)")))
        Assert.Equal(CifreRomane.ToRomanNumeral(1994, False), CStr(_db.Valoare("SELECT dbo.ToRomanNumeral(1994, 0)")))
        ' 119.0007: the month's index from IndexPretReferinta (step 490 starts July 2022 at 184);
        ' a month without a row gives -100.
        Assert.Equal(184L, CLng(_db.Valoare("SELECT dbo.getPrefixDataIndiceCAEN('2022-07-15')")))
        Assert.Equal(-100L, CLng(_db.Valoare("SELECT dbo.getPrefixDataIndiceCAEN('2000-01-01')")))
    End Sub

    <Fact>
    Public Sub LitereleWBSDupaZ_CaInProgram()
        ' 000.0077: the letter code the WBS triggers give position 27 carries past z (aa, not a again).
        Assert.Equal(UtilInv.IncrementLitere("z", False), CStr(_db.Valoare("SELECT dbo.IncrementLitere('z', 0)")))
        Assert.Equal(UtilInv.IncrementLitere("Z", True), CStr(_db.Valoare("SELECT dbo.IncrementLitere('Z', 1)")))
    End Sub

End Class
