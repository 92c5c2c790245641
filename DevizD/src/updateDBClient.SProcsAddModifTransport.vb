' Installs two SQL Server stored procedures by building each CREATE PROCEDURE script as a string
' and passing it to executeNonQuery, one after the other. addPretTransport adds one price row for
' an existing transport, while addTransport inserts a new Transport row together with two
' PretTransport rows. Both procedures hand out new codes the same way: one above the largest
' existing code greater than 50000000, or 50000001 when there is none. Each procedure ends with a
' SELECT of the new code, so callers read that code from a result set rather than from an output
' parameter.
Option Compare Text

Partial Public Class updateDBClient

#Region "version 0.0.0.488 (Transport)"

#Region "sesiunea_038"
    ''' <summary>
    ''' Adauga procedurile addTransport si addPretTransport
    ''' </summary>
    Private Sub sesiunea_000_0036____000_0037_Galrilor_SProcs_AddModifTransport()
        ' Holds each script in turn, because the same variable is reused for the second procedure.
        Dim sqlSProc As String

        ' addPretTransport picks its code by MAX plus one, so existing codes 50000003 and 50000007
        ' give 50000008, and only codes above 50000000 count. Its row always gets
        ' IndexPretReferinta 0, unlike the reference-date row that addTransport writes.
        sqlSProc = "CREATE PROCEDURE [dbo].[addPretTransport] " & vbCrLf & _
                        "	@codTransport int, " & vbCrLf & _
                        "	@Data datetime, " & vbCrLf & _
                        "	@Moneda varchar(255), " & vbCrLf & _
                        "	@Pret FLOAT " & vbCrLf & _
                        "AS " & vbCrLf & _
                        "BEGIN " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SET NOCOUNT ON; " & vbCrLf & _
                        "	 " & vbCrLf & _
                        "	DECLARE @codPretNou int " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SELECT @codPretNou = MAX(codPretTransport) FROM PretTransport " & vbCrLf & _
                        "	WHERE codPretTransport > 50000000 " & vbCrLf & _
                        "	 " & vbCrLf & _
                        "	IF @codPretNou IS NULL " & vbCrLf & _
                        "		SET @codPretNou = 50000001 " & vbCrLf & _
                        "	ELSE " & vbCrLf & _
                        "		SET @codPretNou = @codPretNou + 1 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                        "	VALUES ( @codTransport, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbCrLf & vbCrLf & _
                        "	SELECT @codPretNou" & vbCrLf & _
                        " " & vbCrLf & _
                        "END "

        ' The value stored here in _NrLiniiAfectate is replaced by the second call below, so after
        ' this method only the result for addTransport remains.
        _NrLiniiAfectate = executeNonQuery(sqlSProc)

        ' addTransport turns @Pret into lei, multiplying by the CursEuro rate of the latest Data
        ' on or before @Data when LOWER(@Moneda) is 'euro'. It then divides by the product of the
        ' three CAEN indices and the IndiceCAEN value for codCAEN 0 on the Versiune reference
        ' date, divided by 100000000. For example, 20 euro at a rate of 5 is 100 lei, and indices
        ' 200, 100, 100 and 100 give a factor of 2, so Pret449 is 50. If no matching rate or index
        ' row exists, the variable stays NULL and Pret449 becomes NULL. The procedure then inserts
        ' two price rows, each coded by a fresh MAX lookup, so with 50000010 as the current
        ' maximum they get 50000011 and 50000012. The first is dated DataPretRef with
        ' IndexPretReferinta PrefixPretRef, and the second is dated @Data with 0. If @codEx is
        ' omitted, it is stored as NULL.
        sqlSProc = "CREATE PROCEDURE [dbo].[addTransport] " & vbCrLf & _
                        "	@Denumire varchar(255), " & vbCrLf & _
                        "    @UM varchar(25), " & vbCrLf & _
                        "    @Pret FLOAT, " & vbCrLf & _
                        "	@Moneda varchar(255), " & vbCrLf & _
                        "    @Data datetime, " & vbCrLf & _
                        "	@codEx varchar(255) = null " & vbCrLf & _
                        "AS " & vbCrLf & _
                        "BEGIN " & vbCrLf & _
                        "	 " & vbCrLf & _
                        "	SET NOCOUNT ON; " & vbCrLf & _
                        " " & vbCrLf & _
                        "	DECLARE @codTransportNou int " & vbCrLf & _
                        "	DECLARE @codPretTransport int " & vbCrLf & _
                        "	DECLARE @codPretTransportReferinta int " & vbCrLf & _
                        "	DECLARE @dataPretRef datetime " & vbCrLf & _
                        "	DECLARE @prefixPretRef int " & vbCrLf & _
                        "	DECLARE @indice90_92 FLOAT " & vbCrLf & _
                        "	DECLARE @indice92_97 FLOAT " & vbCrLf & _
                        "	DECLARE @indice97_2000 FLOAT " & vbCrLf & _
                        "	DECLARE @indiceref FLOAT " & vbCrLf & _
                        "	DECLARE @pret449 FLOAT " & vbCrLf & _
                        "	DECLARE @pretLei FLOAT " & vbCrLf & _
                        "	DECLARE @cursEuro FLOAT " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SELECT @codTransportNou = MAX(codTransport)  " & vbCrLf & _
                        "	FROM Transport " & vbCrLf & _
                        "	WHERE codTransport > 50000000 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	IF @codTransportNou IS NULL " & vbCrLf & _
                        "		SET @codTransportNou = 50000001 " & vbCrLf & _
                        "	ELSE " & vbCrLf & _
                        "		SET @codTransportNou = @codTransportNou + 1 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbCrLf & _
                        "	FROM CAEN WHERE codCAEN = 0 -- resursa transport este introdusa in Diverse" & vbCrLf & _
                        "	 " & vbCrLf & _
                        "	SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbCrLf & _
                        "	FROM Versiune " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SELECT @indiceref = valoare FROM IndiceCAEN  " & vbCrLf & _
                        "	WHERE codCAEN = 0 AND DATEDIFF(day,data,@datapretref) = 0 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SET @pretLei = @Pret " & vbCrLf & _
                        "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
                        "	BEGIN " & vbCrLf & _
                        "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
                        "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf & _
                        "				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
                        " " & vbCrLf & _
                        "		SET @pretLei = @pretLei * @cursEuro " & vbCrLf & _
                        "	END " & vbCrLf & _
                        "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000) " & vbCrLf & _
                        " " & vbCrLf & _
                        "	INSERT INTO Transport (codTransport, codEx, Denumire, Pret449, UM) " & vbCrLf & _
                        "	VALUES ( @codTransportNou, @codEx, @Denumire, @pret449, @UM) " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SELECT @codPretTransportReferinta = MAX(codPretTransport) " & vbCrLf & _
                        "	FROM PretTransport " & vbCrLf & _
                        "	WHERE codPretTransport > 50000000 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	IF @codPretTransportReferinta IS NULL " & vbCrLf & _
                        "		SET @codPretTransportReferinta = 50000001 " & vbCrLf & _
                        "	ELSE " & vbCrLf & _
                        "		SET @codPretTransportReferinta = @codPretTransportReferinta + 1 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                        "	VALUES (@codTransportNou, @codPretTransportReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbCrLf & _
                        " " & vbCrLf & _
                        "	SELECT @codPretTransport = MAX(codPretTransport) " & vbCrLf & _
                        "	FROM PretTransport" & vbCrLf & _
                        "	WHERE codPretTransport > 50000000 " & vbCrLf & _
                        " " & vbCrLf & _
                        "	IF @codPretTransport IS NULL " & vbCrLf & _
                        "		SET @codPretTransport= 50000001 " & vbCrLf & _
                        "	ELSE " & vbCrLf & _
                        "		SET @codPretTransport = @codPretTransport + 1 " & vbCrLf & _
                        " 	 " & vbCrLf & _
                        "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                        "	VALUES (@codTransportNou, @codPretTransport, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
                        "  " & vbCrLf & _
                        "	SELECT @codTransportNou " & vbCrLf & _
                        "END"

        ' Creates addTransport. It does not call addPretTransport but repeats that code allocation
        ' inline, so the two scripts can run in either order.
        _NrLiniiAfectate = executeNonQuery(sqlSProc)
    End Sub
#End Region

#End Region

End Class
