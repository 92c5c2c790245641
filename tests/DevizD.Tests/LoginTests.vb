Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the one
''' listening on SQLSERVER_STANDIN_PORT) with the account tables as the upgrade steps leave them,
''' reached through the program's own settings in the registry; the values that stood there
''' before are put back at the end.
''' </summary>
Public Class LoginFixture
    Implements IDisposable

    Private Const caleRegistru As String = "Software\GarneTo\ISDP\Optiuni de configurare"
    Private ReadOnly _numeSetari() As String = {"NumeServer", "ServerAuthenticationMode", "ServerUserName", "ServerPassword", "NumeBazaDate", "User", "Parola", _
                                                "Configurare Licenta\ModConectare", "Configurare Licenta\ModDeLucru"}
    Private ReadOnly _setariVechi As New Dictionary(Of String, Object)
    Private _proces As Process
    Private _folderDate As String

    Public ReadOnly Port As Integer
    Public ReadOnly NumeBazaDate As String = "Login_" & Guid.NewGuid.ToString("N").Substring(0, 8)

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
            _folderDate = Path.Combine(Path.GetTempPath(), "sqlstandin-login-" & Guid.NewGuid.ToString("N"))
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
        ' utilDB takes a database as the program's once it has Versiune.
        Executa("CREATE TABLE Versiune (Versiune varchar(50) NULL)")
        ' The account tables after the upgrade steps (000.0074 creates them, 138.0002 codes the
        ' names and passwords, 274.0014 adds Vizibil, 298.0001 renames the keys).
        Executa("CREATE TABLE Utilizatori (idUtilizator int NOT NULL PRIMARY KEY, [User] varchar(50) NULL, Parola varchar(50) NULL, Prenume varchar(50) NULL, Nume varchar(50) NULL, " & _
                "idCalculator varchar(max) NULL, NumeCalculator varchar(max) NULL, NumeUtilizatorWindows varchar(max) NULL, Vizibil bit NOT NULL DEFAULT 1)")
        Executa("CREATE TABLE GrupuriSecuritate (idGrupSecuritate int NOT NULL PRIMARY KEY, Nume varchar(50) NULL, NumeAfisat varchar(50) NULL)")
        Executa("CREATE TABLE GrupuriSecuritateAtribuite (IdUtilizator int NOT NULL, IdGrupuriSecuritate int NOT NULL, PRIMARY KEY (IdUtilizator, IdGrupuriSecuritate))")
        Executa("CREATE TABLE DrepturiAcces (codGrup int NULL, ID int NOT NULL PRIMARY KEY, DreptAcces varchar(50) NULL)")
        Executa("CREATE TABLE DrepturiAccesAtribuite (IdGrupuriSecuritate int NOT NULL, IdDrepturiAcces int NOT NULL)")
        ' As 000.0074 seeds them: admin in Administrator, the group Utilizator restricted from both
        ' administration rights.
        Executa("INSERT INTO GrupuriSecuritate VALUES (1, 'Administrator', 'Administrator')")
        Executa("INSERT INTO GrupuriSecuritate VALUES (2, 'Utilizator', 'Utilizator')")
        Executa("INSERT INTO DrepturiAcces VALUES (1, 1, 'Administrare baze de date')")
        Executa("INSERT INTO DrepturiAcces VALUES (1, 2, 'Administrare conturi')")
        Executa("INSERT INTO DrepturiAccesAtribuite VALUES (2, 1)")
        Executa("INSERT INTO DrepturiAccesAtribuite VALUES (2, 2)")
        Executa("INSERT INTO Utilizatori (idUtilizator, [User], Parola, Prenume, Nume) VALUES (1, '" & Utilizatori.criptare("admin") & "', '" & Utilizatori.criptare("admin") & "', '', '')")
        Executa("INSERT INTO Utilizatori (idUtilizator, [User], Parola, Prenume, Nume) VALUES (2, '" & Utilizatori.criptare("ana") & "', '" & Utilizatori.criptare("Secret7") & "', 'Ana', 'Pop')")
        Executa("INSERT INTO GrupuriSecuritateAtribuite VALUES (1, 1)")
        Executa("INSERT INTO GrupuriSecuritateAtribuite VALUES (2, 2)")

        ' The program's settings, as the start command writes them; the account is remote, so
        ' the log-in marks it with the Windows user rather than the disk's serial.
        For Each nume As String In _numeSetari
            Dim cheie As RegistryKey = Registry.CurrentUser.CreateSubKey(caleRegistru & subCheie(nume))
            _setariVechi(nume) = cheie.GetValue(numeValoare(nume))
            cheie.Close()
        Next
        clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer") = "127.0.0.1," & Port
        clsFormatareCheckBox.regKey_DevizD_Value("", "ServerAuthenticationMode") = 1
        clsFormatareCheckBox.regKey_DevizD_Value("", "ServerUserName") = "sa"
        clsFormatareCheckBox.regKey_DevizD_Value("", "ServerPassword") = "x"
        clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate") = NumeBazaDate
        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare") = "server"
        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModDeLucru") = "remote"
        utilDB.caleServer(False).ToString()
        If utilDB.denumireBazaDate <> NumeBazaDate Then Throw New InvalidOperationException("utilDB does not reach " & NumeBazaDate)
    End Sub

    Private Shared Function subCheie(ByVal nume As String) As String
        Return If(nume.Contains("\"), "\" & nume.Substring(0, nume.LastIndexOf("\"c)), String.Empty)
    End Function

    Private Shared Function numeValoare(ByVal nume As String) As String
        Return nume.Substring(nume.LastIndexOf("\"c) + 1)
    End Function

    Private Function sirConectare(ByVal bazaDate As String) As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & bazaDate & ";User ID=sa;Password=x;Connection TimeOut=30;Pooling=False"
    End Function

    Public Sub Executa(ByVal sql As String)
        Using c As New SqlConnection(sirConectare(NumeBazaDate))
            c.Open()
            Call New SqlCommand(sql, c).ExecuteNonQuery()
        End Using
    End Sub

    Public Function Valoare(ByVal sql As String) As Object
        Using c As New SqlConnection(sirConectare(NumeBazaDate))
            c.Open()
            Return New SqlCommand(sql, c).ExecuteScalar
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each nume As String In _setariVechi.Keys
            Dim cheie As RegistryKey = Registry.CurrentUser.CreateSubKey(caleRegistru & subCheie(nume))
            If _setariVechi(nume) Is Nothing Then
                cheie.DeleteValue(numeValoare(nume), False)
            Else
                cheie.SetValue(numeValoare(nume), _setariVechi(nume))
            End If
            cheie.Close()
        Next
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

''' <summary>
''' The program's log-in (frmLoginApp.TryLogin, as frmWinDoc runs it at start): no account is
''' remembered, so it asks for one; the answers are typed into the dialog as a user would.
''' </summary>
Public Class LoginTests
    Implements IClassFixture(Of LoginFixture)

    Private ReadOnly _db As LoginFixture

    Public Sub New(ByVal db As LoginFixture)
        _db = db
        clsFormatareCheckBox.regKey_DevizD_Value("", "User") = String.Empty
        clsFormatareCheckBox.regKey_DevizD_Value("", "Parola") = String.Empty
        _db.Executa("UPDATE Utilizatori SET idCalculator = NULL")
    End Sub

    ''' <summary>Runs TryLogin while each step in turn acts on the open log-in dialog.</summary>
    Private Shared Function TryLoginCu(ByVal ParamArray pasi() As Action(Of Form)) As Boolean
        Dim pas As Integer = 0
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim frm As Form = Nothing
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is frmLoginApp AndAlso f.Visible Then frm = f
                                   Next
                                   If frm Is Nothing OrElse pas >= pasi.Length Then Return
                                   pas += 1
                                   pasi(pas - 1)(frm)
                               End Sub
        timer.Start()
        Try
            Return frmLoginApp.TryLogin()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Function

    Private Shared Function Camp(ByVal frm As Form, ByVal nume As String) As Control
        Return frm.Controls.Find(nume, True)(0)
    End Function

    Private Shared Function Raspunde(ByVal user As String, ByVal parola As String) As Action(Of Form)
        Return Sub(frm As Form)
                   Camp(frm, "tbUser").Text = user
                   Camp(frm, "tbParola").Text = parola
                   CType(Camp(frm, "btnOK"), Button).PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub TryLogin_RightPassword_LogsTheUserInWithHisRestrictions()
        Assert.True(TryLoginCu(Raspunde("ana", "Secret7")))

        Assert.Equal(2, Utilizatori.codUtilizator)
        Assert.Equal("Pop", Utilizatori.InfoUser("Nume"))
        ' Her only group carries both administration rights, so both are restricted.
        Assert.True(Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AdministrareBazeDeDate))
        Assert.False(Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesModulDecont))
        Assert.True(Threading.Thread.CurrentPrincipal.IsInRole("Utilizator"))
        ' The account is remembered for the next start, and marked as in use.
        Assert.Equal(Utilizatori.criptare("ana"), clsFormatareCheckBox.regKey_DevizD_Value("", "User"))
        Assert.False(IsDBNull(_db.Valoare("SELECT idCalculator FROM Utilizatori WHERE idUtilizator = 2")))

        ' The next start logs in from the remembered account without asking.
        Assert.True(TryLoginCu())
    End Sub

    <Fact>
    Public Sub TryLogin_WrongPassword_KeepsAskingAndFailsOnCancel()
        Dim mesaj As String = Nothing
        Dim rezultat As Boolean = TryLoginCu(Raspunde("ana", "secret7"),
                                             Sub(frm As Form)
                                                 mesaj = Camp(frm, "lblMesaj").Text
                                                 CType(Camp(frm, "btnRenunta"), Button).PerformClick()
                                             End Sub)

        Assert.False(rezultat)
        Assert.Equal("Nume utilizator sau parola gresita!", mesaj)
        Assert.Equal(String.Empty, clsFormatareCheckBox.regKey_DevizD_Value("", "User"))
        Assert.True(IsDBNull(_db.Valoare("SELECT idCalculator FROM Utilizatori WHERE idUtilizator = 2")))
    End Sub

End Class
