Partial Public Class clsConstante

    ''' <summary>The database structure version this program works with, as versDbCompatibil gives it.</summary>
    Public Shared Function VersiuneDB() As String
        Return versDbCompatibil
    End Function

End Class
