Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class EditorDevizTests

    ''' <summary>
    ''' One machine and its price in the catalogue, as adaugaMaterialInCatalog puts a material:
    ''' parameterized INSERTs, the price at the current reference index (Versiune.PrefixPretRef).
    ''' </summary>
    Friend Shared Sub adaugaUtilajInCatalog(ByVal cod As Long, ByVal simbol As String, ByVal denumire As String, ByVal pret As Decimal)
        Using c As New SqlConnection(utilDB.dataBaseConnectionString)
            c.Open()
            Dim cmd As New SqlCommand("INSERT INTO Utilaj (codUtilaj, codEx, Denumire, UM) VALUES (@cod, @codEx, @den, 'ora');" &
                                      "INSERT INTO PretUtilaj (codPretUtilaj, codUtilaj, IndexPretReferinta, Moneda, Pret) SELECT @cod, @cod, PrefixPretRef, 'lei', @pret FROM Versiune", c)
            cmd.Parameters.AddWithValue("@cod", cod)
            cmd.Parameters.AddWithValue("@codEx", simbol)
            cmd.Parameters.AddWithValue("@den", denumire)
            cmd.Parameters.AddWithValue("@pret", pret)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
