' Provides shared helpers for one technological material. One helper recomputes and stores its
' reference price Pret449 from a new price, and two read its codCAEN and codCPSA from
' Link_MaterialTehnologic_CPSA. The update is parameterised and runs on its own connection, which
' is opened just for that single statement and closed afterwards.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

Public Class MaterialTehnologic
    Public Shared Sub setarePretReferinta(ByVal codMaterialTehnologic As Long, ByVal pretNou As Decimal, ByVal moneda As String)
        Dim cmm As New SqlCommand
        ' The new price is converted to lei with the CursEuro rate for the latest Data, unless
        ' moneda is 'lei'. It is then divided by the product of the CAEN percentage columns and
        ' IndiceCAEN.Valoare, each divided by 100. The [00-05], [05-10] and [10-15] factors only
        ' count once Versiune.PrefixPretRef reaches 21, 70 and 130. Example: 100 lei with all
        ' applied factors multiplying to 0.4 is stored as 250. The inner joins mean no row is
        ' updated when the link, CAEN or matching IndiceCAEN row is absent.
        cmm.CommandText = "UPDATE    MaterialTehnologic" & vbNewLine & _
"SET              Pret449 = (@PretActual * (CASE WHEN @Moneda = 'lei' THEN 1 ELSE qCursEuro.CursEuro END)) " & vbNewLine & _
"                      / ((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & _
"                         (CASE WHEN Versiune.PrefixPretRef < 21 THEN 1 ELSE CAEN.[00-05] / 100 END) * " & _
"                         (CASE WHEN Versiune.PrefixPretRef < 70 THEN 1 ELSE CAEN.[05-10] / 100 END) * " & _
"                         (CASE WHEN Versiune.PrefixPretRef < 130 THEN 1 ELSE CAEN.[10-15] / 100 END) * " & _
"                         (IndiceCAEN.Valoare / 100)), " & vbNewLine & _
"                      DataActualizare = GETDATE()" & vbNewLine & _
"FROM         MaterialTehnologic INNER JOIN" & vbNewLine & _
"                      Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbNewLine & _
"                      CAEN ON Link_MaterialTehnologic_CPSA.codCAEN = CAEN.codCAEN INNER JOIN" & vbNewLine & _
"                      IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbNewLine & _
"                      Versiune ON IndiceCAEN.PrefixData = Versiune.PrefixPretRef CROSS JOIN" & vbNewLine & _
"                          (SELECT     CursEuro" & vbNewLine & _
"                            FROM          CursEuro" & vbNewLine & _
"                            WHERE      (Data =" & vbNewLine & _
"                                                       (SELECT     MAX(Data) AS Data" & vbNewLine & _
"                                                         FROM          CursEuro))) AS qCursEuro" & vbNewLine & _
"WHERE     (MaterialTehnologic.codMaterial = @codMaterial)"

        cmm.Connection = New SqlConnection(dataBaseConnectionString)
        cmm.CommandTimeout = cmm.Connection.ConnectionTimeout

        cmm.Parameters.AddWithValue("@codMaterial", codMaterialTehnologic)
        cmm.Parameters.AddWithValue("@PretActual", pretNou)
        cmm.Parameters.AddWithValue("@Moneda", moneda)
        Try
            cmm.Connection.Open()
            cmm.ExecuteNonQuery()
        Finally
            ' A failing Close is swallowed, so an exception thrown by the update itself is the one
            ' that reaches the caller.
            Try
                cmm.Connection.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Reads from the same link table the price update joins through. The scalar result is
    ''' converted to Long on return.
    ''' </summary>
    Public Shared Function getCodCaen(ByVal codMat As Long) As Long
        Dim strCmd As String
        strCmd = "SELECT codCAEN FROM Link_MaterialTehnologic_CPSA WHERE codMaterial=" & codMat
        Return executeScalar(strCmd)
    End Function

    Public Shared Function getCodCpsa(ByVal codMat As Long) As Long
        Dim strCmd As String
        strCmd = "SELECT codCPSA FROM Link_MaterialTehnologic_CPSA WHERE codMaterial=" & codMat
        Return executeScalar(strCmd)
    End Function
End Class
