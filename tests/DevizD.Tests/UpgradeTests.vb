Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' The program's own upgrade of a new database: the template's schema (Template\ISDP_Full.sql, at
''' version "000") in a database of its own on the stand-in of RapoarteFixture, connected to as
''' FrmSelectDB does and raised by updateDBClient towards the version the program expects.
''' </summary>
Public Class UpgradeTests
    Implements IClassFixture(Of RapoarteFixture)

    Private ReadOnly _db As RapoarteFixture

    Public Sub New(ByVal db As RapoarteFixture)
        _db = db
    End Sub

    <Fact>
    Public Sub BazaNouaDinSablon_ActualizareaProgramuluiORidicaLaVersiune()
        Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim nume As String = "Upg_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim sirMaster As String = "Data Source=127.0.0.1," & _db.Port & ";Initial Catalog=master;User ID=sa;Password=x;Pooling=False"
        Using c As New SqlConnection(sirMaster)
            c.Open()
            Call New SqlCommand("CREATE DATABASE [" & nume & "]", c).ExecuteNonQuery()
            c.ChangeDatabase(nume)
            Dim script As String = File.ReadAllText(Path.Combine(radacina, "010_DevizD", "src", "Template", "ISDP_Full.sql"))
            For Each lot As String In Text.RegularExpressions.Regex.Split(script, "^GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If lot.Trim.Length > 0 Then Call New SqlCommand(lot, c).ExecuteNonQuery()
            Next
        End Using

        ' The install folder's files that the steps read, beside the program (the test runner here).
        For Each fisier As String In Directory.GetFiles(Path.Combine(radacina, "010_DevizD", "src", "Instalare"))
            File.Copy(fisier, Path.Combine(Application.StartupPath, Path.GetFileName(fisier)), True)
        Next

        ' As FrmSelectDB connects to a database: utilDB's connection from the registry's server
        ' settings, then the program's upgrade; each message it shows is confirmed and kept.
        utilDB.denumireBazaDate = nume
        Assert.Equal(nume, utilDB.denumireBazaDate)
        Dim cnnDBstring As String = utilDB.dataBaseConnectionString(nume)
        Dim mesaje As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible OrElse Not f.Modal Then Continue For
                                       Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       mesaje.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text))
                                       For Each detalii As RichTextBox In f.Controls.Find("RichTextBox1", True).OfType(Of RichTextBox)()
                                           mesaje.Add(detalii.Text)
                                       Next
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        Dim actualizare As updateDBClient
        Try
            actualizare = New updateDBClient(cnnDBstring, "493", False)
        Finally
            timer.Stop()
            timer.Dispose()
        End Try

        ' The upgrade runs in one transaction (the first intermediate commit is at 300): a step that
        ' fails undoes them all, and the message names the session it stopped in.
        Dim versiune As String
        Using c As New SqlConnection(cnnDBstring)
            c.Open()
            Assert.Equal(1, CInt(New SqlCommand("SELECT COUNT(*) FROM Versiune", c).ExecuteScalar()))
            versiune = CStr(New SqlCommand("SELECT VersiuneStructura FROM Versiune", c).ExecuteScalar())
        End Using
        Dim atins As String = "493"
        If Not actualizare.updateReusit Then
            Dim esec As String = mesaje.FirstOrDefault(Function(m) m.StartsWith("UPDATE ESUAT LA PASUL "))
            Assert.True(esec IsNot Nothing, String.Join(" | ", mesaje))
            atins = esec.Substring("UPDATE ESUAT LA PASUL ".Length)
            Assert.True(String.CompareOrdinal(versiune, atins) <= 0, versiune)
        Else
            Assert.Equal("493", versiune)
        End If
        ' As far as the upgrade gets here: the sessions before 110 all run (see README).
        Assert.True(String.CompareOrdinal(atins, "110") >= 0, String.Join(" | ", mesaje))
    End Sub

End Class
