Imports GarneTo.Utilitare

Partial Public Class clsConstante

    ''' <summary>The structure version of the connected database, as Versiune keeps it ("493").</summary>
    Public Shared Function VersiuneDB() As String
        Return Optim.getStringValue(utilDB.executeScalar("SELECT VersiuneStructura FROM Versiune"))
    End Function

End Class
