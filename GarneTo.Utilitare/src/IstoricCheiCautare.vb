' Records each distinct pair of table name and search key in the IstoricCautare table. It counts
' matching rows first and inserts only when there are none.
Imports GarneTo.DataSourceComponents

Public Class IstoricCheiCautare

    Public Shared Function insertIfNotExists(ByVal tabela As String, ByVal cheie As String) As Boolean

        ' Empty text skips the database and returns False, while Nothing throws on Length; True
        ' means a new row was inserted.
        If tabela.Length > 0 AndAlso cheie.Length > 0 Then
            If CInt(utilDB.executeScalar("SELECT COUNT(*) FROM IstoricCautare WHERE Tabela = '" & utilDB.OptimizareStrForSql(tabela, True) & "' AND Cheie = '" & utilDB.OptimizareStrForSql(cheie, True) & "'")) = 0 Then
                utilDB.executeNonQuery("INSERT INTO IstoricCautare (Tabela, Cheie) VALUES ('" & utilDB.OptimizareStrForSql(tabela, True) & "', '" & utilDB.OptimizareStrForSql(cheie, True) & "')")
                Return True
            End If
        End If
        Return False
    End Function

#Region "Proprietati"

    Private WithEvents _dtTree As New DSDate.TreeViewSourceDataTable
    Private WithEvents _dtGrid As New DataTable

#End Region

End Class
