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
    Private ReadOnly _server As ServerSql

    Public ReadOnly Port As Integer
    Public ReadOnly NumeBazaDate As String

    ''' <param name="portCerut">The port the stand-in must take (the one the program's settings imply); 0 for a free one.</param>
    Protected Sub New(ByVal prefix As String, Optional ByVal portCerut As Integer = 0)
        _server = New ServerSql(prefix, portCerut)
        Port = _server.Port
        Try
            NumeBazaDate = _server.BazaDateNoua(prefix)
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

    ''' <summary>The tables of the program's schema (010's Template\ISDP_Full.sql): the script's CREATE batches.</summary>
    Protected Sub CreeazaSchema()
        Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim script As String = File.ReadAllText(Path.Combine(radacina, "DevizD", "src", "Template", "ISDP_Full.sql"))
        For Each lot As String In Text.RegularExpressions.Regex.Split(script, "^GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
            If lot.Trim.Length > 0 AndAlso lot.Contains("CREATE") Then Executa(lot)
        Next
    End Sub

    Public Sub Executa(ByVal sql As String)
        _server.Executa(NumeBazaDate, sql)
    End Sub

    Public Function Valoare(ByVal sql As String) As Object
        Return _server.Valoare(NumeBazaDate, sql)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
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
        _server.Dispose()
    End Sub

End Class
