Imports ServerSqlStandIn

''' <summary>
''' The SQL Server stand-in (stubs/SqlServer), started here on a free port (or the one listening on
''' SQLSERVER_STANDIN_PORT), with one empty database of its own.
''' </summary>
Public Class ServerSqlFixture
    Implements IDisposable

    Private ReadOnly _server As New ServerSql("bk")

    Public ReadOnly Port As Integer = _server.Port
    Public ReadOnly NumeBazaDate As String = _server.BazaDateNoua("BK")

    Public Function SirConectare(ByVal bazaDate As String) As String
        Return _server.SirConectare(bazaDate)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _server.Dispose()
    End Sub

End Class
