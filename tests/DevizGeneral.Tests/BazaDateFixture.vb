Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Microsoft.Win32

''' <summary>
''' A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the one
''' listening on SQLSERVER_STANDIN_PORT) with the program's schema (010's Template\ISDP_Full.sql,
''' version "000") and the general-estimate tables as the later upgrade steps leave them. The
''' program reaches it through its own settings, which utilDB reads from the registry; the values
''' that stood there before are put back at the end.
''' </summary>
Public Class BazaDateFixture
    Implements IDisposable

    Private Const caleRegistru As String = "Software\GarneTo\ISDP\Optiuni de configurare"
    Private ReadOnly _numeSetari() As String = {"NumeServer", "ServerAuthenticationMode", "ServerUserName", "ServerPassword", "NumeBazaDate"}
    Private ReadOnly _setariVechi As New Dictionary(Of String, Object)
    Private _proces As Process
    Private _folderDate As String

    Public ReadOnly Port As Integer
    Public ReadOnly NumeBazaDate As String = "DG_" & Guid.NewGuid.ToString("N").Substring(0, 8)

    Public Sub New()
        Dim env As String = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT")
        If Not String.IsNullOrEmpty(env) Then
            Port = Integer.Parse(env)
        Else
            Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
            Dim dll As String = Path.Combine(radacina, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll")
            If Not File.Exists(dll) Then Throw New FileNotFoundException("Build the stand-in first: dotnet build stubs/SqlServer", dll)
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Port = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            _folderDate = Path.Combine(Path.GetTempPath(), "sqlstandin-dg-" & Guid.NewGuid.ToString("N"))
            Dim psi As New ProcessStartInfo("dotnet", """" & dll & """ " & Port & " """ & _folderDate & """")
            psi.UseShellExecute = False
            psi.RedirectStandardOutput = True
            psi.RedirectStandardError = True
            psi.CreateNoWindow = True
            _proces = Process.Start(psi)
            _proces.BeginOutputReadLine()
            _proces.BeginErrorReadLine()
            Dim pornit As Boolean = False
            For i As Integer = 1 To 200
                Try
                    Using c As New TcpClient
                        c.Connect(IPAddress.Loopback, Port)
                    End Using
                    pornit = True
                    Exit For
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            If Not pornit Then Throw New InvalidOperationException("The stand-in did not start on port " & Port)
        End If

        Try
            pregateste()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Private Sub pregateste()
        Using c As New SqlConnection(sirConectare("master"))
            c.Open()
            Call New SqlCommand("CREATE DATABASE [" & NumeBazaDate & "]", c).ExecuteNonQuery()
        End Using
        creeazaSchema()

        ' The program's settings, as the start command writes them.
        Dim cheie As RegistryKey = Registry.CurrentUser.CreateSubKey(caleRegistru)
        For Each nume As String In _numeSetari
            _setariVechi(nume) = cheie.GetValue(nume)
        Next
        cheie.Close()
        clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer") = "127.0.0.1," & Port
        clsFormatareCheckBox.regKey_DevizD_Value("", "ServerAuthenticationMode") = 1
        clsFormatareCheckBox.regKey_DevizD_Value("", "ServerUserName") = "sa"
        clsFormatareCheckBox.regKey_DevizD_Value("", "ServerPassword") = "x"
        clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate") = NumeBazaDate
        utilDB.caleServer(False).ToString()
        If utilDB.denumireBazaDate <> NumeBazaDate Then Throw New InvalidOperationException("utilDB does not reach " & NumeBazaDate)
    End Sub

    Private Function sirConectare(ByVal bazaDate As String) As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & bazaDate & ";User ID=sa;Password=x;Connection TimeOut=30;Pooling=False"
    End Function

    Public Sub Executa(ByVal sql As String)
        Using c As New SqlConnection(sirConectare(NumeBazaDate))
            c.Open()
            Dim cmd As New SqlCommand(sql, c)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Valoare(ByVal sql As String) As Object
        Using c As New SqlConnection(sirConectare(NumeBazaDate))
            c.Open()
            Return New SqlCommand(sql, c).ExecuteScalar
        End Using
    End Function

    Private Sub creeazaSchema()
        Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim script As String = File.ReadAllText(Path.Combine(radacina, "010_DevizD", "src", "Template", "ISDP_Full.sql"))
        For Each lot As String In Text.RegularExpressions.Regex.Split(script, "^GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
            If lot.Trim.Length > 0 AndAlso lot.Contains("CREATE") Then Executa(lot)
        Next
        ' What the upgrade steps add for the general estimate: the parameters (updateDBClient
        ' 104.0014, ValoareString later).
        Executa("CREATE TABLE ParametriSablonDevizGeneral (codSablonDevizGeneral bigint NOT NULL, Simbol VARCHAR(255) NOT NULL, Denumire VARCHAR(MAX) NOT NULL, Valoare float, ValoareString varchar(max) NULL, PRIMARY KEY (codSablonDevizGeneral, Simbol))")
        Executa("CREATE TABLE ParametriDevizGeneralStructura (codStructura bigint NOT NULL, Simbol VARCHAR(255) NOT NULL, Denumire VARCHAR(MAX) NOT NULL, Valoare float, ValoareString varchar(max) NULL, PRIMARY KEY (codStructura, Simbol))")
        Executa("INSERT INTO Versiune (Versiune) VALUES ('485')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim cheie As RegistryKey = Registry.CurrentUser.CreateSubKey(caleRegistru)
        For Each nume As String In _setariVechi.Keys
            If _setariVechi(nume) Is Nothing Then
                cheie.DeleteValue(nume, False)
            Else
                cheie.SetValue(nume, _setariVechi(nume))
            End If
        Next
        cheie.Close()
        If _proces IsNot Nothing Then
            Try
                If Not _proces.HasExited Then _proces.Kill()
                _proces.WaitForExit(5000)
            Catch
            End Try
            Try
                Directory.Delete(_folderDate, True)
            Catch
            End Try
        End If
    End Sub

End Class
