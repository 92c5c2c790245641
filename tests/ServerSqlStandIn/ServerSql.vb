Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The SQL Server stand-in (stubs/SqlServer) for a test fixture: started here ("dotnet
''' stubs/SqlServer/bin/Debug/SqlServer.dll &lt;port&gt; &lt;folder&gt;") on a free port, or on the
''' port asked for once it is free, or the one already listening on SQLSERVER_STANDIN_PORT. One
''' started here ends at Dispose, and its data folder goes with it.
''' </summary>
Public NotInheritable Class ServerSql
    Implements IDisposable

    Private _proces As Process
    Private _folderDate As String

    Public ReadOnly Port As Integer

    ''' <param name="prefix">Names the stand-in's data folder.</param>
    ''' <param name="portCerut">The port the stand-in must take (the one the program's settings imply); 0 for a free one.</param>
    Public Sub New(ByVal prefix As String, Optional ByVal portCerut As Integer = 0)
        Dim env As String = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT")
        If Not String.IsNullOrEmpty(env) Then
            Port = Integer.Parse(env)
            Return
        End If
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
                If Not asculta() Then Exit For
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
        For i As Integer = 1 To 200
            If asculta() Then Return
            Threading.Thread.Sleep(100)
        Next
        Throw New InvalidOperationException("The stand-in did not start on port " & Port)
    End Sub

    ''' <summary>Whether a server answers on the port.</summary>
    Private Function asculta() As Boolean
        Using c As New TcpClient
            Try
                c.Connect(IPAddress.Loopback, Port)
            Catch ex As SocketException
            End Try
            Return c.Connected
        End Using
    End Function

    Public Function SirConectare(ByVal bazaDate As String) As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & bazaDate & ";User ID=sa;Password=x;Connection TimeOut=30;Pooling=False"
    End Function

    ''' <summary>A new empty database, named by the prefix and a number of its own.</summary>
    Public Function BazaDateNoua(ByVal prefix As String) As String
        Dim nume As String = prefix & "_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Executa("master", "CREATE DATABASE [" & nume & "]")
        Return nume
    End Function

    Public Sub Executa(ByVal bazaDate As String, ByVal sql As String)
        Using c As New SqlConnection(SirConectare(bazaDate))
            c.Open()
            Call New SqlCommand(sql, c).ExecuteNonQuery()
        End Using
    End Sub

    Public Function Valoare(ByVal bazaDate As String, ByVal sql As String) As Object
        Using c As New SqlConnection(SirConectare(bazaDate))
            c.Open()
            Return New SqlCommand(sql, c).ExecuteScalar
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If _proces Is Nothing Then Return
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
    End Sub

End Class
