' Deletes price rows from PretMaterialOferta in the code range 17000000000 to 20020000000. For
' each offer material, only rows whose Data equals one of the retained maxima are kept. The
' parameterless overload opens its own connection and always closes it. The other overload runs on
' the caller's command, whose connection must already be open.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Public Class PretMaterialOferta
    Public Shared Sub StergePreturiDuplicateExpirate()
        Dim cmm As New SqlCommand
        cmm.Connection = New SqlConnection(dataBaseConnectionString)
        cmm.CommandTimeout = cmm.Connection.ConnectionTimeout

        Try
            cmm.Connection.Open()
            StergePreturiDuplicateExpirate(cmm)
        Finally
            Try
                cmm.Connection.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' The derived table unions three per-material maxima of Data: among rows with DataMax NULL or
    ''' not yet passed, among materials having exactly one dated row, and among all rows. A price
    ''' row matching any of these survives, and the LEFT JOIN with the IS NULL test selects the rest
    ''' for deletion. Example: dates d1 &lt; d2 &lt; d3, where d3 has expired and d2 has no DataMax,
    ''' keeps d2 and d3 and deletes d1. The deletion is bounded by codPretMaterialOferta, the price
    ''' row's own code, lying in the range.
    ''' </summary>
    Public Shared Sub StergePreturiDuplicateExpirate(ByVal cmm As SqlCommand)
        cmm.CommandText = "DELETE FROM PretMaterialOferta" & vbNewLine & _
"FROM         PretMaterialOferta LEFT OUTER JOIN" & vbNewLine & _
"                          (SELECT     codMaterialOferta, MAX(Data) AS Data" & vbNewLine & _
"                            FROM          PretMaterialOferta AS PretMaterialOferta_1" & vbNewLine & _
"                            WHERE      (DataMax IS NULL) OR" & vbNewLine & _
"                                                   (DataMax >= GETDATE()) AND (codMaterialOferta BETWEEN 17000000000 AND 20020000000)" & vbNewLine & _
"                            GROUP BY codMaterialOferta" & vbNewLine & _
"                            UNION" & vbNewLine & _
"                            SELECT     codMaterialOferta, MAX(Data) AS Data" & vbNewLine & _
"                            FROM         PretMaterialOferta AS PretMaterialOferta_1" & vbNewLine & _
"                            WHERE     (codMaterialOferta BETWEEN 17000000000 AND 20020000000)" & vbNewLine & _
"                            GROUP BY codMaterialOferta" & vbNewLine & _
"                            HAVING      (COUNT(Data) = 1)" & vbNewLine & _
"                            UNION" & vbNewLine & _
"                            SELECT     codMaterialOferta, MAX(Data) AS Data" & vbNewLine & _
"                            FROM         PretMaterialOferta AS PretMaterialOferta_1" & vbNewLine & _
"                            WHERE     (codMaterialOferta BETWEEN 17000000000 AND 20020000000)" & vbNewLine & _
"                            GROUP BY codMaterialOferta) AS qPretMaterialOfertaActual ON PretMaterialOferta.codMaterialOferta = qPretMaterialOfertaActual.codMaterialOferta AND " & vbNewLine & _
"                      PretMaterialOferta.Data = qPretMaterialOfertaActual.Data" & vbNewLine & _
"WHERE     (qPretMaterialOfertaActual.codMaterialOferta IS NULL) AND (PretMaterialOferta.codPretMaterialOferta BETWEEN 17000000000 AND 20020000000)"
        Dim intRowsAffected As Integer
        intRowsAffected = cmm.ExecuteNonQuery()
    End Sub
End Class
