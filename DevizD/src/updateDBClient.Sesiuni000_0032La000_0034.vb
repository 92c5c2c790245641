' Holds schema-update steps for a client database; two steps are empty, and one redefines the
' adaugaBazaPret stored procedure through executeNonQuery, keeping the affected-row count in the
' shared _NrLiniiAfectate field.
Option Compare Text
Partial Public Class updateDBClient

    Private Sub sesiunea_000_0032____000_0033_Galrilor_ModificareValoriProcentualeRecapitulatii()


    End Sub
    Private Sub sesiunea_000_0033____000_0034_Galrilor_AdaugColoane_LinkStructuraEchipament()



    End Sub
    Private Sub sesiunea_000_0034____000_0035_Dalrovio_ModificPRocS_AdaugaBP()
        ' The new code is the highest codBazaPret strictly between 50000000 and 100000000 plus
        ' one, or 50000001 if none exists; for example, a maximum of 50000007 yields 50000008,
        ' which is inserted and returned.
        Dim strSql As String = "" & _
        "ALTER PROCEDURE [dbo].[adaugaBazaPret] " & vbCrLf & _
        "   @Denumire varchar(255) " & vbCrLf & _
        "AS" & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "   SET NOCOUNT ON; " & vbCrLf & _
        "   DECLARE @cod int " & vbCrLf & _
        "   SELECT @cod = MAX(codBazaPret) FROM BazaPret " & vbCrLf & _
        "   WHERE codBazaPret > 50000000 AND codBazaPret < 100000000 " & vbCrLf & _
        "   IF @cod IS NULL " & vbCrLf & _
        "      SET @cod = 50000001 " & vbCrLf & _
        "   ELSE " & vbCrLf & _
        "      SET @cod = @cod + 1 " & vbCrLf & _
        "   INSERT INTO BazaPret (codBazaPret, Denumire) " & vbCrLf & _
        "   VALUES (@cod, @Denumire) " & vbCrLf & _
        "   SELECT @cod" & vbCrLf & _
        "END"

        ' ALTER needs adaugaBazaPret to already exist.
        _NrLiniiAfectate = executeNonQuery(strSql)
    End Sub

End Class
