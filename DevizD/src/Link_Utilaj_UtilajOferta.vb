' Links a utilaj code to an offer utilaj code using the same check-then-insert pattern as the
' material link, but stores no ratio.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Public Class Link_Utilaj_UtilajOferta
    Public Shared Sub AdaugaLinkDacaNuEste(ByVal codUtilaj As Long, ByVal codUtilajOferta As Long)
        Dim existaLink As Integer
        Dim strCmd As String
        strCmd = "SELECT     COUNT(*) AS Expr1" & vbNewLine & _
        "FROM         Link_Utilaj_UtilajOferta" & vbNewLine & _
        "WHERE     (codUtilaj = " & codUtilaj & ") AND (codUtilajOferta = " & codUtilajOferta & ")"
        existaLink = CInt(executeScalar(strCmd))

        ' Only a zero count inserts, so repeated calls for one pair leave a single row. The count
        ' and the insert are two separate commands.
        If existaLink = 0 Then
            strCmd = "INSERT INTO Link_Utilaj_UtilajOferta" & vbNewLine & _
"                      (codUtilaj, codUtilajOferta)" & vbNewLine & _
"VALUES     (" & codUtilaj & "," & codUtilajOferta & ")"
            executeNonQuery(strCmd)
        End If
    End Sub
End Class
