' Records a link between a technological material and an offer material with a ratio. A COUNT
' query runs first, and the INSERT runs only when that pair has no row yet.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Public Class Link_MaterialTehnologic_MaterialOferta
    Public Shared Sub AdaugaLinkDacaNuEste(ByVal codMaterialTehnologic As Long, ByVal codMaterialOferta As Long, ByVal Raport As Decimal)
        Dim existaLink As Integer
        Dim strCmd As String
        strCmd = "SELECT     COUNT(*) AS Expr1" & vbNewLine & _
        "FROM         Link_MaterialTehnologic_MaterialOferta" & vbNewLine & _
        "WHERE     (codMaterial = " & codMaterialTehnologic & ") AND (codMaterialOferta = " & codMaterialOferta & ")"
        existaLink = CInt(executeScalar(strCmd))

        If existaLink = 0 Then
            ' Raport is formatted with the invariant culture so the SQL text always carries a dot
            ' decimal point. For example, 2.5 under a comma culture would become "2,5" and read as
            ' two values.
            strCmd = "INSERT INTO Link_MaterialTehnologic_MaterialOferta" & vbNewLine & _
"                      (codMaterial, codMaterialOferta, Raport)" & vbNewLine & _
"VALUES     (" & codMaterialTehnologic & "," & codMaterialOferta & "," & Raport.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
            executeNonQuery(strCmd)
        End If
    End Sub
End Class
