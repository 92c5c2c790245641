''' <summary>
''' Keeps the ConexiuneDB setting, which the typed TableAdapters read, on the database the
''' program is connected to: the one utilDB's connection string names.
''' </summary>
Public Class clsSchimbaCnnString

    Public Shared Function BuildConnectionString() As String
        Return utilDB.dataBaseConnectionString
    End Function

    ''' <summary>
    ''' Called after the program connects to another database, so the TableAdapters follow it.
    ''' </summary>
    Public Shared Sub ChangeConnectionString()
        My.Settings("ConexiuneDB") = BuildConnectionString()
    End Sub

End Class
