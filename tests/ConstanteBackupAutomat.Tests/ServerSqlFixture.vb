Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The SQL Server stand-in (stubs/SqlServer), started here on a free port (or the one listening on
''' SQLSERVER_STANDIN_PORT), with one empty database of its own.
''' </summary>
Public Class ServerSqlFixture
    Implements IDisposable

    Private _proces As Process
    Private _folderDate As String

    Public ReadOnly Port As Integer
    Public ReadOnly NumeBazaDate As String = "BK_" & Guid.NewGuid.ToString("N").Substring(0, 8)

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
            _folderDate = Path.Combine(Path.GetTempPath(), "sqlstandin-bk-" & Guid.NewGuid.ToString("N"))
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
        Using c As New SqlConnection(SirConectare("master"))
            c.Open()
            Call New SqlCommand("CREATE DATABASE [" & NumeBazaDate & "]", c).ExecuteNonQuery()
        End Using
    End Sub

    Public Function SirConectare(ByVal bazaDate As String) As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & bazaDate & ";User ID=sa;Password=x;Connection TimeOut=30;Pooling=False"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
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
