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
    Inherits BazaDateStandIn

    Public Sub New()
        MyBase.New("Login")
        Try
            pregateste()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Private Sub pregateste()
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
        ' The columns of Structura that the log-out uses.
        Executa("CREATE TABLE Structura (codStructura bigint NOT NULL PRIMARY KEY, Nivel int NULL, codUtilizator int NULL)")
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

        ' The program's settings, as the start command writes them; no licence mode is set, so the
        ' log-in marks the account with the disk's serial, as a new user's does.
        Pastreaza("", "User")
        Pastreaza("", "Parola")
        Pastreaza("\Configurare Licenta", "ModConectare")
        Pastreaza("\Configurare Licenta", "ModDeLucru")
        Using cheie As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\GarneTo\ISDP\Optiuni de configurare\Configurare Licenta")
            cheie.DeleteValue("ModConectare", False)
            cheie.DeleteValue("ModDeLucru", False)
        End Using
        IndreaptaProgramulSpreBaza()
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

    <Fact>
    Public Sub SetLogout_FreesOnlyTheLeavingUsersGroupLocks()
        ' A labour group held by admin and a material group held by ana.
        _db.Executa("INSERT INTO Structura VALUES (10, " & enum_NivelStructuri.ManoperaGrup & ", 1)")
        _db.Executa("INSERT INTO Structura VALUES (11, " & enum_NivelStructuri.MaterialGrup & ", 2)")

        Utilizatori.setLogout(Utilizatori.criptare("ana"), False)

        Assert.Equal("1", _db.Valoare("SELECT codUtilizator FROM Structura WHERE codStructura = 10").ToString)
        Assert.True(IsDBNull(_db.Valoare("SELECT codUtilizator FROM Structura WHERE codStructura = 11")))
    End Sub

End Class
