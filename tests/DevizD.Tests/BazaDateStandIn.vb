Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Microsoft.Win32

''' <summary>
''' What the database fixtures share: the SQL Server stand-in (stubs/SqlServer, started here on a
''' free port, or the one listening on SQLSERVER_STANDIN_PORT), a new database on it, and the
''' program's own settings in the registry pointed at it; the values that stood there before are
''' put back at the end.
''' </summary>
Public MustInherit Class BazaDateStandIn
    Implements IDisposable

    Private Const caleRegistru As String = "Software\GarneTo\ISDP\Optiuni de configurare"
    Private ReadOnly _setariVechi As New Dictionary(Of Tuple(Of String, String), Object)
    Private _proces As Process
    Private _folderDate As String

    Public ReadOnly Port As Integer
    Public ReadOnly NumeBazaDate As String

    ''' <param name="portCerut">The port the stand-in must take (the one the program's settings imply); 0 for a free one.</param>
    Protected Sub New(ByVal prefix As String, Optional ByVal portCerut As Integer = 0)
        NumeBazaDate = prefix & "_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim env As String = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT")
        If Not String.IsNullOrEmpty(env) Then
            Port = Integer.Parse(env)
        Else
            Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
            Dim dll As String = Path.Combine(radacina, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll")
            If Not File.Exists(dll) Then Throw New FileNotFoundException("Build the stand-in first: dotnet build stubs/SqlServer", dll)
            If portCerut = 0 Then
                Dim l As New TcpListener(IPAddress.Loopback, 0)
                l.Start()
                Port = CType(l.LocalEndpoint, IPEndPoint).Port
                l.Stop()
            Else
                ' The port asked for may be held by another run's stand-in: it is awaited, up to ten minutes.
                Port = portCerut
                For i As Integer = 1 To 600
                    Using c As New TcpClient
                        Try
                            c.Connect(IPAddress.Loopback, Port)
                        Catch ex As SocketException
                        End Try
                        If Not c.Connected Then Exit For
                    End Using
                    If i = 600 Then Throw New InvalidOperationException("Another server listens on port " & Port)
                    Threading.Thread.Sleep(1000)
                Next
            End If
            _folderDate = Path.Combine(Path.GetTempPath(), "sqlstandin-" & prefix.ToLower & "-" & Guid.NewGuid.ToString("N"))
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
            Using c As New SqlConnection(sirConectare("master"))
                c.Open()
                Call New SqlCommand("CREATE DATABASE [" & NumeBazaDate & "]", c).ExecuteNonQuery()
            End Using
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>Keeps a setting's value, to be put back at the end.</summary>
    Protected Sub Pastreaza(ByVal subCheie As String, ByVal nume As String)
        Dim k As Tuple(Of String, String) = Tuple.Create(caleRegistru & subCheie, nume)
        If _setariVechi.ContainsKey(k) Then Return
        Using cheie As RegistryKey = Registry.CurrentUser.CreateSubKey(k.Item1)
            _setariVechi(k) = cheie.GetValue(nume)
        End Using
    End Sub

    ''' <summary>Writes one of the program's settings, as the start command does.</summary>
    Protected Sub Seteaza(ByVal subCheie As String, ByVal nume As String, ByVal valoare As Object)
        Pastreaza(subCheie, nume)
        clsFormatareCheckBox.regKey_DevizD_Value(subCheie, nume) = valoare
    End Sub

    ''' <summary>Points the program's utilDB at the database through the settings it reads.</summary>
    Protected Sub IndreaptaProgramulSpreBaza()
        Seteaza("", "NumeServer", "127.0.0.1," & Port)
        Seteaza("", "ServerAuthenticationMode", 1)
        Seteaza("", "ServerUserName", "sa")
        Seteaza("", "ServerPassword", "x")
        Seteaza("", "NumeBazaDate", NumeBazaDate)
        utilDB.caleServer(False).ToString()
        If utilDB.denumireBazaDate <> NumeBazaDate Then Throw New InvalidOperationException("utilDB does not reach " & NumeBazaDate)
    End Sub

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
        For Each p As KeyValuePair(Of Tuple(Of String, String), Object) In _setariVechi
            Using cheie As RegistryKey = Registry.CurrentUser.CreateSubKey(p.Key.Item1)
                If p.Value Is Nothing Then
                    cheie.DeleteValue(p.Key.Item2, False)
                Else
                    cheie.SetValue(p.Key.Item2, p.Value)
                End If
            End Using
        Next
        _setariVechi.Clear()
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
            _proces = Nothing
        End If
    End Sub

End Class
