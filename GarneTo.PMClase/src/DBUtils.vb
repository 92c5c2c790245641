' Builds Jet OLE DB connection strings for password-protected Access files and hands out new
' OleDbConnection objects. The shared _connString names the current database, and
' ConnStringFromFile or the ConnString property must set it before Connection is called.
' ConnectionFromFile works on any path without touching _connString.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.IO

Public Class DBUtils
    Public Const Versiune As String = "268"
    Public Const DBPassword As String = "◙♫↕▬→▲♀►¶↑∟♂☼‼↨←♪◄§↓"

    Private Shared _connString As String = ""
    Public Shared Property ConnString() As String
        Get
            Return _connString
        End Get
        Set(ByVal value As String)
            _connString = value
        End Set
    End Property

    Public Shared Sub ConnStringFromFile(ByVal file As String)
        _connString = ConnectionStringFromFile(file)
    End Sub

    Public Shared Function ConnectionStringFromFile(ByVal file As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file & _
            ";Persist Security Info=False;Jet OLEDB:Database Password=" & DBPassword & ";"
    End Function

    ''' <summary>
    ''' Each call returns a new, unopened connection, which the caller opens and closes.
    ''' </summary>
    Public Shared Function Connection() As OleDbConnection
        Return New OleDbConnection(_connString)
    End Function

    Public Shared Function ConnectionFromFile(ByVal fis As String) As OleDbConnection
        Return New OleDbConnection(ConnectionStringFromFile(fis))
    End Function
End Class
