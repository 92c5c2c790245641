' Replaces the bodies of thirteen existing SQL Server stored procedures, sending one ALTER
' PROCEDURE batch per procedure, so that every row they insert into PretMaterialOferta,
' PretUtilaj, PretManopera or PretTransport also gets a value for IndexPretReferinta. Most of them
' write 0 there. The two that create a price for a codPartener 10 offer copy PrefixPretRef and
' DataPretRef from Versiune instead. Most new keys are the largest existing key in the
' 50000000–100000000 band plus one, starting at 50000001 when the band is empty. ALTER PROCEDURE
' only works on procedures already present, so all thirteen must exist before this runs.
Partial Public Class updateDBClient

    ''' <summary>
    ''' Sends the batches one after another. SQL Server requires ALTER PROCEDURE to be the first
    ''' statement of its batch, which is why each procedure is a separate string and a separate
    ''' executeNonQuery call. None of the procedures calls another, so the order of the calls does
    ''' not change any procedure's definition.
    ''' </summary>
    Private Sub sesiunea_000_0022____000_0023_Galrilor_AdaugarePopulareColoanaIndexPretReferinta()

        ' Holds one full ALTER PROCEDURE statement at a time and is overwritten before each
        ' executeNonQuery call; the vbCrLf separators keep the procedure text split into lines on
        ' the server.
        Dim SQL As String


         ' addMaterialTehnologicNouLista creates a new technological material and a matching offer
         ' for partner 10 in one call. Each new key is the largest key in the 50000000–100000000
         ' band plus one, or 50000001 when none exists, so MAX 50000041 gives 50000042. Pret449
         ' divides @Pret by the product of the CAEN row's three period indices and the latest
         ' IndiceCAEN value, scaled down by 100000000. Indices 110, 100, 100 and 100 give a
         ' product of 110000000 and a divisor of 1.1, so @Pret 220 becomes 200. A missing CAEN or
         ' IndiceCAEN row leaves an index NULL, and so Pret449 is NULL.
         SQL = " ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista] " & vbCrLf & _
  "	@Denumire varchar(255), " & vbCrLf & _
  "	@Pret FLOAT, " & vbCrLf & _
  "	@Moneda varchar(255), " & vbCrLf & _
  "	@Greutate FLOAT, " & vbCrLf & _
  "	@codCAEN int, " & vbCrLf & _
  "	@codCPSA int, " & vbCrLf & _
  "	@codLista int = NULL, " & vbCrLf & _
  "	@Raport FLOAT = NULL, " & vbCrLf & _
  "	@codEx varchar(255), " & vbCrLf & _
  "	@UM varchar(255) " & vbCrLf & _
  "AS " & vbCrLf & _
  "BEGIN " & vbCrLf & _
  "	 " & vbCrLf & _
  "	SET NOCOUNT ON; " & vbCrLf & _
  " " & vbCrLf & _
  "    DECLARE @codMaterial int " & vbCrLf & _
  "	DECLARE @codMaterialOferta int " & vbCrLf & _
  "	DECLARE @codPretMaterialOferta int " & vbCrLf & _
  "	DECLARE @Pozitie int " & vbCrLf & _
  "	DECLARE @indice90_92 FLOAT" & vbCrLf & _
  "	DECLARE @indice92_97 FLOAT" & vbCrLf & _
  "	DECLARE @indice97_2000 FLOAT" & vbCrLf & _
  "	DECLARE @indice2000_now FLOAT" & vbCrLf & _
  "	DECLARE @pret449 FLOAT" & vbCrLf & _
  "   DECLARE @DataPretRef datetime" & vbCrLf & _
  " " & vbCrLf & _
  "	SELECT @codMaterial = MAX(codMaterial)  " & vbCrLf & _
  "	FROM MaterialTehnologic  " & vbCrLf & _
  "	WHERE codMaterial BETWEEN 50000000 AND 100000000 " & vbCrLf & _
  " " & vbCrLf & _
  "	IF @codMaterial IS NULL " & vbCrLf & _
  "		SET @codMaterial = 50000001 " & vbCrLf & _
  "	ELSE " & vbCrLf & _
  "		SET @codMaterial = @codMaterial + 1 " & vbCrLf & _
  "" & vbCrLf & _
  "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000] " & vbCrLf & _
  "	FROM CAEN WHERE codCAEN = @codCAEN" & vbCrLf & _
  "	 " & vbCrLf & _
  "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN" & vbCrLf & _
  "	WHERE codCAEN = @codCAEN" & vbCrLf & _
  "	ORDER BY Data DESC" & vbCrLf & _
  "	SET @pret449 = @Pret/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)" & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449) " & vbCrLf & _
  "	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449) " & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)" & vbCrLf & _
  "	VALUES (@codMaterial, @codCAEN, @codCPSA)" & vbCrLf & _
  " " & vbCrLf & _
  "	SELECT @codMaterialOferta = MAX(codMaterialOferta)  " & vbCrLf & _
  "	FROM MaterialOferta " & vbCrLf & _
  "	WHERE codMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
  " " & vbCrLf & _
  "	IF @codMaterialOferta IS NULL " & vbCrLf & _
  "		SET @codMaterialOferta = 50000001 " & vbCrLf & _
  "	ELSE " & vbCrLf & _
  "		SET @codMaterialOferta = @codMaterialOferta + 1 " & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx) " & vbCrLf & _
  "	VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx) " & vbCrLf & _
  " " & vbCrLf & _
  "	SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)  " & vbCrLf & _
  "	FROM PretMaterialOferta " & vbCrLf & _
  "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
  " " & vbCrLf & _
  "	IF @codPretMaterialOferta IS NULL " & vbCrLf & _
  "		SET @codPretMaterialOferta = 50000001 " & vbCrLf & _
  "	ELSE " & vbCrLf & _
  "		SET @codPretMaterialOferta = @codPretMaterialOferta + 1 " & vbCrLf & _
  "	 " & vbCrLf & _
  "	DECLARE @prefixPretRef int" & vbCrLf & _
  " " & vbCrLf & _
  "    SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune" & vbCrLf & _
  "	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
  "	VALUES (@codMaterialOferta, @codPretMaterialOferta, @DataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
  "	VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf & _
  "" & vbCrLf & _
  "	IF @codLista IS NOT NULL" & vbCrLf & _
  "	BEGIN" & vbCrLf & _
  " " & vbCrLf & _
  "		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material " & vbCrLf & _
  "		WHERE codListaResurse = @codLista " & vbCrLf & _
  "	 " & vbCrLf & _
  "		IF @Pozitie IS NULL " & vbCrLf & _
  "			SET @Pozitie = 1 " & vbCrLf & _
  "		ELSE " & vbCrLf & _
  "			SET @Pozitie = @Pozitie + 1 " & vbCrLf & _
  "	 " & vbCrLf & _
  "		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf & _
  "		VALUES (@codLista, @codMaterial, @Pozitie, @Raport) " & vbCrLf & _
  "	 " & vbCrLf & _
  "		DECLARE @tipLista int " & vbCrLf & _
  "		 " & vbCrLf & _
  "		SELECT @tipLista = Tip FROM ListaResurse " & vbCrLf & _
  "		WHERE codListaResurse = @codLista " & vbCrLf & _
  "	 " & vbCrLf & _
  "		IF @tipLista = 0 " & vbCrLf & _
  "			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista " & vbCrLf & _
  "	END" & vbCrLf & _
  " " & vbCrLf & _
  "END"

        ' Once altered, addMaterialTehnologicNouLista dates the offer price with
        ' Versiune.DataPretRef and stores Versiune.PrefixPretRef as IndexPretReferinta. It reads
        ' Versiune without a filter, so with several rows the values from the last row read win,
        ' and with no rows both stay NULL. The material and the offer are linked with Raport 1.0.
        ' When @codLista is given, the material is appended to that list at MAX(Pozitie) + 1 (or
        ' at 1 for an empty list) with @Raport, and a list whose Tip is 0 is changed to Tip 1.
        _NrLiniiAfectate = executeNonQuery(SQL)


        ' addOfertaMaterialListaResurse records a supplier offer for an existing material. When
        ' @CodPartener is NULL it first creates a partner, taking MAX over every codPartener: NULL
        ' or anything below 50000000 gives 50000001, so MAX 42 gives 50000001 and MAX 50000010
        ' gives 50000011. @Judet is stored in the Localitate column. The offer key follows the
        ' same rule over the whole MaterialOferta table, while the price key only looks at keys
        ' below 100000000. The offer is linked to its CAEN and CPSA codes before the price row is
        ' added.
        SQL = " ALTER PROCEDURE [dbo].[addOfertaMaterialListaResurse] " & vbCrLf & _
  "	@CodPartener int = NULL, " & vbCrLf & _
  "	@codMaterial int," & vbCrLf & _
  "	@Raport FLOAT," & vbCrLf & _
  "	@DenumirePartener varchar(255) = NULL, " & vbCrLf & _
  "	@Atribute varchar(255) = NULL, " & vbCrLf & _
  "	@Judet varchar(255) = null, " & vbCrLf & _
  "	@CodCAEN int, " & vbCrLf & _
  "	@CodCPSA int, " & vbCrLf & _
  "	@DenumireOferta varchar(255), " & vbCrLf & _
  "	@UM varchar(255), " & vbCrLf & _
  "	@CodEx varchar(255) = NULL, " & vbCrLf & _
  "	@Pret FLOAT, " & vbCrLf & _
  "	@Moneda varchar(255), " & vbCrLf & _
  "	@DataPret datetime " & vbCrLf & _
  "AS " & vbCrLf & _
  "BEGIN " & vbCrLf & _
  "	 " & vbCrLf & _
  "	SET NOCOUNT ON; " & vbCrLf & _
  " " & vbCrLf & _
  "	DECLARE @codPNou int " & vbCrLf & _
  " " & vbCrLf & _
  "    IF @CodPartener IS NULL " & vbCrLf & _
  "	BEGIN " & vbCrLf & _
  "		SELECT @codPNou = MAX(codPartener) FROM Parteneri " & vbCrLf & _
  "		IF @codPNou IS NULL OR @codPNou < 50000000 " & vbCrLf & _
  "			SET @codPNou = 50000001 " & vbCrLf & _
  "		ELSE " & vbCrLf & _
  "			SET @codPNou = @codPNou + 1 " & vbCrLf & _
  "		SET @CodPartener = @codPNou " & vbCrLf & _
  "		INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate) " & vbCrLf & _
  "		VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet) " & vbCrLf & _
  "	END " & vbCrLf & _
  "	 " & vbCrLf & _
  "	DECLARE @codMONou int " & vbCrLf & _
  "	 " & vbCrLf & _
  "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf & _
  "	IF @codMONou IS NULL OR @codMONou < 50000000 " & vbCrLf & _
  "		SET @codMONou = 50000001 " & vbCrLf & _
  "	ELSE " & vbCrLf & _
  "		SET @codMONou = @codMONou + 1 " & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM) " & vbCrLf & _
  "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM) " & vbCrLf & _
  "	 " & vbCrLf & _
  "	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf & _
  "	VALUES (@CodCAEN, @CodCPSA, @codMONou) " & vbCrLf & _
  " " & vbCrLf & _
  "	DECLARE @codPMONou int " & vbCrLf & _
  " " & vbCrLf & _
  "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
  "	WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
  " " & vbCrLf & _
  "	IF @codPMONou IS NULL OR @codPMONou < 50000000 " & vbCrLf & _
  "		SET @codPMONou = 50000001 " & vbCrLf & _
  "	ELSE " & vbCrLf & _
  "		SET @codPMONou = @codPMONou + 1 " & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
  "	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret, 0) " & vbCrLf & _
  " " & vbCrLf & _
  "	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial,codMaterialOferta,Raport) " & vbCrLf & _
  "	VALUES(@codMaterial, @codMONou, @Raport) " & vbCrLf & _
  "END  "

        ' Once altered, addOfertaMaterialListaResurse always writes IndexPretReferinta 0 and dates
        ' the price with the caller's @DataPret. Unlike adaugaOferta below, it finishes by linking
        ' @codMaterial to the new offer with the caller's @Raport rather than a fixed value.
        _NrLiniiAfectate = executeNonQuery(SQL)

         ' adaugaOferta performs the same partner, offer, CPSA link and price inserts as
         ' addOfertaMaterialListaResurse but links no technological material, and it searches for
         ' its price key only inside the 50000000–100000000 band. The closing SELECT @codPartener
         ' returns a one-row result holding either the partner passed in or the one just created.
         ' That result is the only way a caller learns a new partner's key. SET NOCOUNT ON keeps
         ' row-count messages from arriving ahead of it.
         SQL = " ALTER PROCEDURE [dbo].[adaugaOferta] " & vbCrLf & _
" 	@CodPartener int = NULL, " & vbCrLf & _
" 	@DenumirePartener varchar(255) = NULL, " & vbCrLf & _
" 	@Atribute varchar(255) = NULL, " & vbCrLf & _
" 	@Judet varchar(255) = null, " & vbCrLf & _
" 	@CodCAEN int, " & vbCrLf & _
" 	@CodCPSA int, " & vbCrLf & _
" 	@DenumireOferta varchar(255), " & vbCrLf & _
" 	@UM varchar(255), " & vbCrLf & _
" 	@CodEx varchar(255) = NULL, " & vbCrLf & _
" 	@Pret FLOAT, " & vbCrLf & _
" 	@Moneda varchar(255), " & vbCrLf & _
" 	@DataPret datetime " & vbCrLf & _
" AS " & vbCrLf & _
" BEGIN " & vbCrLf & _
" 	 " & vbCrLf & _
" 	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
" 	DECLARE @codPNou int " & vbCrLf & _
" " & vbCrLf & _
"     IF @CodPartener IS NULL " & vbCrLf & _
" 	BEGIN " & vbCrLf & _
" 		SELECT @codPNou = MAX(codPartener) FROM Parteneri " & vbCrLf & _
" 		IF @codPNou IS NULL OR @codPNou < 50000000 " & vbCrLf & _
" 			SET @codPNou = 50000001 " & vbCrLf & _
" 		ELSE " & vbCrLf & _
" 			SET @codPNou = @codPNou + 1 " & vbCrLf & _
" 		SET @CodPartener = @codPNou " & vbCrLf & _
" 		INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate) " & vbCrLf & _
" 		VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet) " & vbCrLf & _
" 	END " & vbCrLf & _
" 	 " & vbCrLf & _
" 	DECLARE @codMONou int " & vbCrLf & _
" 	 " & vbCrLf & _
" 	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf & _
" 	IF @codMONou IS NULL OR @codMONou < 50000000 " & vbCrLf & _
" 		SET @codMONou = 50000001 " & vbCrLf & _
" 	ELSE " & vbCrLf & _
" 		SET @codMONou = @codMONou + 1 " & vbCrLf & _
" " & vbCrLf & _
" 	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM) " & vbCrLf & _
" 	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM) " & vbCrLf & _
" 	 " & vbCrLf & _
" 	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf & _
" 	VALUES (@CodCAEN, @CodCPSA, @codMONou) " & vbCrLf & _
" " & vbCrLf & _
" 	DECLARE @codPMONou int " & vbCrLf & _
" " & vbCrLf & _
" 	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
" 	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
" 	IF @codPMONou IS NULL " & vbCrLf & _
" 		SET @codPMONou = 50000001 " & vbCrLf & _
" 	ELSE " & vbCrLf & _
" 		SET @codPMONou = @codPMONou + 1 " & vbCrLf & _
" " & vbCrLf & _
" 	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
" 	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret, 0) " & vbCrLf & _
" " & vbCrLf & _
" 	SELECT @codPartener " & vbCrLf & _
" END  "

        ' Once altered, adaugaOferta gives every price it creates IndexPretReferinta 0 and the
        ' caller's @DataPret, whether the partner was passed in or just created.
        _NrLiniiAfectate = executeNonQuery(SQL)

           ' adaugaPretMaterialOferta appends one price to an offer that already exists, so it
           ' touches only PretMaterialOferta. Its key comes from the band rule: MAX 50000099 gives
           ' 50000100, and an empty band gives 50000001. IndexPretReferinta is fixed at 0, and
           ' @Data is stored as passed without looking at prices the offer already has on that
           ' date.
           SQL = " ALTER PROCEDURE [dbo].[adaugaPretMaterialOferta] " & vbCrLf & _
 "	@codMaterialOferta int, " & vbCrLf & _
 "	@Pret FLOAT, " & vbCrLf & _
 "	@Data datetime, " & vbCrLf & _
 "	@Moneda varchar(255) " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SET NOCOUNT ON; " & vbCrLf & _
 " " & vbCrLf & _
 "    DECLARE @codPMONou int " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
 "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "	IF @codPMONou IS NULL" & vbCrLf & _
 "		SET @codPMONou = 50000001 " & vbCrLf & _
 "	ELSE " & vbCrLf & _
 "		SET @codPMONou = @codPMONou + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
 "	VALUES (@codMaterialOferta, @codPMONou, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
 " " & vbCrLf & _
 "END "

        ' Once altered, adaugaPretMaterialOferta inserts @codMaterialOferta as passed; the
        ' procedure itself reads no MaterialOferta row, so the offer's existence is not checked
        ' here.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' addMaterialOfertaListaAnexe attaches an offer to a technological material and,
        ' optionally, to a resource list. The whole body runs only when the list's Tip is 0 or 1.
        ' With @codLista NULL, or a list that does not exist, @tipLista stays NULL, the test is
        ' not true and nothing is written. A material whose Denumire equals @denumMaterialOferta
        ' is reused; with several such materials, the last row read wins. The offer link and the
        ' list entry are each inserted only if not already present, so a repeated call adds
        ' nothing.
        SQL = " ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe] " & vbCrLf & _
 "	@codLista int = null, " & vbCrLf & _
 "	@codMaterialOferta int, " & vbCrLf & _
 "	@codPretMaterialOferta int, " & vbCrLf & _
 "	@denumMaterialOferta varchar(255), " & vbCrLf & _
 "	@Greutate FLOAT, " & vbCrLf & _
 "	@codEx varchar(255), " & vbCrLf & _
 "	@raportMaterialLista FLOAT = null " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SET NOCOUNT ON; " & vbCrLf & _
 "	DECLARE @tipLista int " & vbCrLf & _
 "	DECLARE @codMaterial int " & vbCrLf & _
 "	DECLARE @UM varchar(255) " & vbCrLf & _
 "	DECLARE @Pozitie int " & vbCrLf & _
 "	DECLARE @codCAEN int " & vbCrLf & _
 "	DECLARE @codCPSA int " & vbCrLf & _
 "	DECLARE @indice90_92 FLOAT" & vbCrLf & _
 "	DECLARE @indice92_97 FLOAT" & vbCrLf & _
 "	DECLARE @indice97_2000 FLOAT" & vbCrLf & _
 "	DECLARE @indice2000_now FLOAT" & vbCrLf & _
 "	DECLARE @pret449 FLOAT" & vbCrLf & _
 "	 " & vbCrLf & _
 "	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista " & vbCrLf & _
 " " & vbCrLf & _
 "	IF @tipLista = 0 OR @tipLista = 1 " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		SELECT @codMaterial = codMaterial FROM MaterialTehnologic  " & vbCrLf & _
 "		WHERE Denumire = @denumMaterialOferta " & vbCrLf & _
 "	     " & vbCrLf & _
 "		IF @codMaterial IS NOT NULL " & vbCrLf & _
 "		BEGIN	" & vbCrLf & _
 "			IF NOT EXISTS(	" & vbCrLf & _
 "							SELECT * FROM Link_MaterialTehnologic_MaterialOferta  " & vbCrLf & _
 "							WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta " & vbCrLf & _
 "						)	 " & vbCrLf & _
 "				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
 "				VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf & _
 " " & vbCrLf & _
 "			IF @codLista IS NOT NULL" & vbCrLf & _
 "			BEGIN" & vbCrLf & _
 "				IF NOT EXISTS ( " & vbCrLf & _
 "								SELECT * FROM Link_ListaResurse_Material  " & vbCrLf & _
 "								WHERE codMaterial = @codMaterial AND codListaResurse = @codLista " & vbCrLf & _
 "							)	 " & vbCrLf & _
 "				BEGIN	 " & vbCrLf & _
 "					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material	 " & vbCrLf & _
 "					WHERE codListaResurse = @codLista	 " & vbCrLf & _
 "					 " & vbCrLf & _
 "					IF @Pozitie IS NULL	 " & vbCrLf & _
 "						SET @Pozitie = 1	 " & vbCrLf & _
 "					ELSE		 " & vbCrLf & _
 "						SET @Pozitie = @Pozitie + 1 " & vbCrLf & _
 " 	" & vbCrLf & _
 "					INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf & _
 "					VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista) " & vbCrLf & _
 " 	" & vbCrLf & _
 "				END	 " & vbCrLf & _
 "			END		 " & vbCrLf & _
 "		END	 " & vbCrLf & _
 "		ELSE	 " & vbCrLf & _
 "		BEGIN	 " & vbCrLf & _
 "			 " & vbCrLf & _
 " " & vbCrLf & _
 "			-- obtinerea codurilor CAEN si CPSA	 " & vbCrLf & _
 "			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
 "			 " & vbCrLf & _
 "			IF @codCAEN IS NULL " & vbCrLf & _
 "			BEGIN	 " & vbCrLf & _
 "				SET @codCAEN = 0 " & vbCrLf & _
 "				SET @codCPSA = 0 " & vbCrLf & _
 "			END		 " & vbCrLf & _
 "			ELSE	 " & vbCrLf & _
 "			BEGIN	 " & vbCrLf & _
 "				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
 "				IF @codCPSA IS NULL " & vbCrLf & _
 "					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN " & vbCrLf & _
 "			END	 " & vbCrLf & _
 " " & vbCrLf & _
 "			 " & vbCrLf & _
 " " & vbCrLf & _
 "			-- crearea unui material oferta la partenerul pret de referinta " & vbCrLf & _
 " " & vbCrLf & _
 "			DECLARE @codMaterialOfertaReferinta int " & vbCrLf & _
 "			DECLARE @codPretMaterialOfertaReferinta int " & vbCrLf & _
 " " & vbCrLf & _
 "			 " & vbCrLf & _
 "			SELECT @codMaterialOfertaReferinta = MAX(codMaterialOferta) FROM MaterialOferta	 " & vbCrLf & _
 "			WHERE codMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "			IF @codMaterialOfertaReferinta IS NULL " & vbCrLf & _
 "				SET @codMaterialOfertaReferinta = 50000001 " & vbCrLf & _
 "			ELSE " & vbCrLf & _
 "				SET @codMaterialOfertaReferinta = @codMaterialOfertaReferinta + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
 "			INSERT INTO MaterialOferta (codMaterialOferta, codEx, codPartener, Denumire, UM) " & vbCrLf & _
 "			VALUES (@codMaterialOfertaReferinta, @codEx, 10, @denumMaterialOferta, @UM) " & vbCrLf & _
 " " & vbCrLf & _
 "			-- adaugarea unui pret pentru materialul oferta creat " & vbCrLf & _
 " " & vbCrLf & _
 "			SELECT @codPretMaterialOfertaReferinta = MAX(codPretMaterialOferta) FROM PretMaterialOferta	 " & vbCrLf & _
 "			WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "			IF @codPretMaterialOfertaReferinta IS NULL " & vbCrLf & _
 "				SET @codPretMaterialOfertaReferinta = 50000001 " & vbCrLf & _
 "			ELSE " & vbCrLf & _
 "				SET @codPretMaterialOfertaReferinta = @codPretMaterialOfertaReferinta + 1 " & vbCrLf & _
 "			 " & vbCrLf & _
 "			DECLARE @Data datetime " & vbCrLf & _
 "			DECLARE @Moneda varchar(255) " & vbCrLf & _
 "			DECLARE @Pret FLOAT " & vbCrLf & _
 "			 " & vbCrLf & _
 "			DECLARE @prefixPretRef int " & vbCrLf & _
 "			SELECT @Data = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune" & vbCrLf & _
 "              " & vbCrLf & _
 "			SELECT @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf & _
 " " & vbCrLf & _
 "			INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
 "			VALUES (@codMaterialOfertaReferinta, @codPretMaterialOfertaReferinta, @Data, @Moneda, @Pret, @prefixPretRef) " & vbCrLf & _
 " " & vbCrLf & _
 "			-- adaugarea materialului oferta de la referinta la CAEN\CPSA " & vbCrLf & _
 "			INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta, codCAEN, codCPSA) " & vbCrLf & _
 "			VALUES (@codMaterialOfertaReferinta, @codCAEN, @codCPSA) " & vbCrLf & _
 " " & vbCrLf & _
 "			-- adaugare material tehnologic  " & vbCrLf & _
 "			-- obtinere UM " & vbCrLf & _
 "			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
 " " & vbCrLf & _
 "			SELECT @codMaterial = MAX(codMaterial) FROM MaterialTehnologic	 " & vbCrLf & _
 "			WHERE codMaterial BETWEEN 50000000 AND 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "			IF @codMaterial IS NULL " & vbCrLf & _
 "				SET @codMaterial = 50000001 " & vbCrLf & _
 "			ELSE " & vbCrLf & _
 "				SET @codMaterial = @codMaterial + 1 " & vbCrLf & _
 "	" & vbCrLf & _
 "			SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000] " & vbCrLf & _
 "			FROM CAEN WHERE codCAEN = @codCAEN" & vbCrLf & _
 "			 " & vbCrLf & _
 "			SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN" & vbCrLf & _
 "			WHERE codCAEN = @codCAEN" & vbCrLf & _
 "			ORDER BY Data DESC" & vbCrLf & _
 "			SET @pret449 = @Pret/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)" & vbCrLf & _
 " " & vbCrLf & _
 "			INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, Greutate, UM, Pret449) " & vbCrLf & _
 "			VALUES (@codMaterial, @codEx, @denumMaterialOferta, @Greutate, @UM, @Pret449) " & vbCrLf & _
 "			 " & vbCrLf & _
 "			-- inserarea conexiunii intre material tehnologic si material oferta " & vbCrLf & _
 "			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
 "			VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf & _
 " " & vbCrLf & _
 "			-- inregistrarea mat tehn la un caen si un cpsa " & vbCrLf & _
 "			INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA) " & vbCrLf & _
 "			VALUES (@codMaterial, @codCAEN, @codCPSA) " & vbCrLf & _
 " " & vbCrLf & _
 " " & vbCrLf & _
 "			-- adaugarea conexiunii dintre materialul oferta (de la partenerul pret referinta) si materialul tehnologic " & vbCrLf & _
 "			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
 "			VALUES (@codMaterial, @codMaterialOfertaReferinta, 1.0) " & vbCrLf & _
 "			 " & vbCrLf & _
 "			IF @codLista IS NOT NULL" & vbCrLf & _
 "			BEGIN" & vbCrLf & _
 "				-- adaugarea materialului tehnologic la lista de resurse " & vbCrLf & _
 "				SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material  " & vbCrLf & _
 "				WHERE codListaResurse = @codLista " & vbCrLf & _
 " 	" & vbCrLf & _
 "				IF @Pozitie IS NULL " & vbCrLf & _
 "					SET @Pozitie = 1 " & vbCrLf & _
 "				ELSE " & vbCrLf & _
 "					SET @Pozitie = @Pozitie + 1 " & vbCrLf & _
 " 	" & vbCrLf & _
 "				INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf & _
 "				VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista) " & vbCrLf & _
 "			END	 " & vbCrLf & _
 "					 " & vbCrLf & _
 "		END	 " & vbCrLf & _
 "		 " & vbCrLf & _
 "		IF @codLista IS NOT NULL" & vbCrLf & _
 "		BEGIN" & vbCrLf & _
 "			SELECT @tipLista = Tip FROM ListaResurse  " & vbCrLf & _
 "			WHERE codListaResurse = @codLista " & vbCrLf & _
 " 	" & vbCrLf & _
 "			IF @tipLista = 0 " & vbCrLf & _
 "				UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista " & vbCrLf & _
 "		END	 " & vbCrLf & _
 " 	END	 " & vbCrLf & _
 "END  "

        ' When no material has that name, the procedure builds one. CAEN and CPSA come from the
        ' offer's own link: both are 0 when it has none, and when only CPSA is missing a CPSA row
        ' of that CAEN is taken with TOP 1 and no ordering. A copy of the offer is created for
        ' partner 10, with a price that copies Moneda and Pret from @codPretMaterialOferta but
        ' takes its date and IndexPretReferinta from Versiune. The new material gets Pret449 by
        ' the same index division as addMaterialTehnologicNouLista, is linked with Raport 1.0 to
        ' both offers, and is appended to the list. In either branch, a Tip 0 list then becomes
        ' Tip 1.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' addPretUtilaj adds one equipment price for @codUtilaj. Its key comes from the band rule
        ' (MAX 50000500 gives 50000501, an empty band gives 50000001), @Data is stored as given,
        ' and IndexPretReferinta is 0. Unlike pretulMeuUtilajBP further down, it neither reuses an
        ' equal price nor moves the date off a day already taken.
        SQL = " ALTER PROCEDURE [dbo].[addPretUtilaj] " & vbCrLf & _
 "	@codUtilaj int, " & vbCrLf & _
 "	@Data datetime, " & vbCrLf & _
 "	@Pret FLOAT, " & vbCrLf & _
 "	@Moneda varchar(255) " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	DECLARE @codPretNou int " & vbCrLf & _
 " 	 " & vbCrLf & _
 "	SELECT @codPretNou = MAX(codPretUtilaj) FROM PretUtilaj " & vbCrLf & _
 "	WHERE codPretUtilaj BETWEEN 50000000 AND 100000000 " & vbCrLf & _
 "	 " & vbCrLf & _
 "	IF @codPretNou IS NULL " & vbCrLf & _
 "		SET @codPretNou = 50000001 " & vbCrLf & _
 "	ELSE " & vbCrLf & _
 "		SET @codPretNou = @codPretNou + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Pret, Moneda, IndexPretReferinta) " & vbCrLf & _
 "	VALUES (@codUtilaj, @codPretNou, @Data, @Pret, @Moneda, 0) " & vbCrLf & _
 " " & vbCrLf & _
 "END "

        ' No price base link is updated here; pointing a price base at an equipment price is done
        ' by pretulMeuUtilajBP.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' indexarePreturiMaterialOferta scales the prices of all offers of @codPartener by
        ' @ValoareIndexare percent, rounded to four decimals. Pret 12.5 with 8 becomes ROUND(12.5
        ' * 1.08, 4) = 13.5, and -10 lowers prices by a tenth. @PreturiRecente = 1 limits the work
        ' to each offer's latest-dated price, found by the MAX(Data) subquery. Any other non-NULL
        ' value takes every price, and NULL matches neither branch, so nothing happens.
        ' @Suprascriere = 1 updates the chosen rows in place; otherwise they are copied to
        ' #Preturi and new rows are inserted instead.
        SQL = " ALTER PROCEDURE [dbo].[indexarePreturiMaterialOferta]  " & vbCrLf & _
 "	@codPartener int, " & vbCrLf & _
 "	@ValoareIndexare FLOAT, " & vbCrLf & _
 "	@PreturiRecente bit, " & vbCrLf & _
 "	@Suprascriere bit, " & vbCrLf & _
 "	@DataInceput Datetime = NULL " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 " " & vbCrLf & _
 "	CREATE TABLE #Preturi " & vbCrLf & _
 "	( " & vbCrLf & _
 "		codMaterialOferta int, " & vbCrLf & _
 "		codPretMaterialOferta int, " & vbCrLf & _
 "		Pret FLOAT, " & vbCrLf & _
 "		Data datetime, " & vbCrLf & _
 "		Moneda varchar(255) " & vbCrLf & _
 "	) " & vbCrLf & _
 " " & vbCrLf & _
 "	DECLARE @codMatOf int " & vbCrLf & _
 "	DECLARE @codPrMatOf int " & vbCrLf & _
 "	DECLARE @pr FLOAT " & vbCrLf & _
 "	DECLARE @dt datetime " & vbCrLf & _
 "	DECLARE @mon varchar(255) " & vbCrLf & _
 " " & vbCrLf & _
 "	DECLARE @codPrNou int " & vbCrLf & _
 "	DECLARE @dtPrNou DateTime " & vbCrLf & _
 " " & vbCrLf & _
 "    IF @PreturiRecente = 1  " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		IF @Suprascriere = 1 " & vbCrLf & _
 "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4) " & vbCrLf & _
 "			FROM Parteneri P INNER JOIN " & vbCrLf & _
 "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
 "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
 "			WHERE P.codPartener = @codPartener  " & vbCrLf & _
 "				AND PMO.Data =  " & vbCrLf & _
 "					( " & vbCrLf & _
 "						SELECT MAX(Data)  " & vbCrLf & _
 "						FROM PretMaterialOferta " & vbCrLf & _
 "						WHERE codMaterialOferta = MO.codMaterialOferta " & vbCrLf & _
 "					)		 " & vbCrLf & _
 "		ELSE " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			 " & vbCrLf & _
 "			INSERT INTO #Preturi " & vbCrLf & _
 "			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data, " & vbCrLf & _
 "				PMO.Moneda " & vbCrLf & _
 "			FROM Parteneri P INNER JOIN " & vbCrLf & _
 "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
 "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
 "			WHERE P.codPartener = @codPartener  " & vbCrLf & _
 "				AND PMO.Data =  " & vbCrLf & _
 "					( " & vbCrLf & _
 "						SELECT MAX(Data)  " & vbCrLf & _
 "						FROM PretMaterialOferta " & vbCrLf & _
 "						WHERE codMaterialOferta = MO.codMaterialOferta " & vbCrLf & _
 "					)  " & vbCrLf & _
 "			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR " & vbCrLf & _
 "			SELECT * FROM #Preturi " & vbCrLf & _
 "			 " & vbCrLf & _
 "			OPEN cursor_inserarePreturiNoi " & vbCrLf & _
 "			FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
 "			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
 "			 " & vbCrLf & _
 "			WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
 "			BEGIN " & vbCrLf & _
 "				 " & vbCrLf & _
 "				 " & vbCrLf & _
 "			 " & vbCrLf & _
 "				SELECT @codPrNou = MAX(codPretMaterialOferta)  " & vbCrLf & _
 "				FROM PretMaterialOferta " & vbCrLf & _
 "				WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "				IF @codPrNou < 50000000 " & vbCrLf & _
 "					SET @codPrNou = 50000001 " & vbCrLf & _
 "				ELSE " & vbCrLf & _
 "					SET @codPrNou = @codPrNou + 1 " & vbCrLf & _
 "				 " & vbCrLf & _
 "				 " & vbCrLf & _
 "				SET @dtPrNou = @DataInceput " & vbCrLf & _
 "				 " & vbCrLf & _
 "				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou) " & vbCrLf & _
 "				BEGIN " & vbCrLf & _
 "					SET @dtPrNou = DATEADD(d,1,@dtPrNou) " & vbCrLf & _
 "				END " & vbCrLf & _
 "				 " & vbCrLf & _
 "				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)" & vbCrLf & _
 "				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4),0) " & vbCrLf & _
 " " & vbCrLf & _
 "				FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
 "				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
 "			END  -- WHILE " & vbCrLf & _
 "			CLOSE cursor_inserarePreturiNoi " & vbCrLf & _
 "			DEALLOCATE cursor_inserarePreturiNoi " & vbCrLf & _
 " " & vbCrLf & _
 "		END -- ELSE " & vbCrLf & _
 "	END -- IF " & vbCrLf & _
 "	ELSE " & vbCrLf & _
 "	IF @PreturiRecente <> 1 " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		IF @Suprascriere = 1 " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4) " & vbCrLf & _
 "			FROM Parteneri P INNER JOIN " & vbCrLf & _
 "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
 "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
 "			WHERE P.codPartener = @codPartener 		 " & vbCrLf & _
 "		END -- IF " & vbCrLf & _
 "		ELSE " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			 " & vbCrLf & _
 "			INSERT INTO #Preturi " & vbCrLf & _
 "			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data, " & vbCrLf & _
 "				PMO.Moneda " & vbCrLf & _
 "			FROM Parteneri P INNER JOIN " & vbCrLf & _
 "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
 "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
 "			WHERE P.codPartener = @codPartener  " & vbCrLf & _
 "				 " & vbCrLf & _
 "			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR " & vbCrLf & _
 "			SELECT * FROM #Preturi " & vbCrLf & _
 "			 " & vbCrLf & _
 "			OPEN cursor_inserarePreturiNoi " & vbCrLf & _
 "			FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
 "			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
 "			 " & vbCrLf & _
 "			WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
 "			BEGIN " & vbCrLf & _
 "				 " & vbCrLf & _
 "				 " & vbCrLf & _
 "			 " & vbCrLf & _
 "				SELECT @codPrNou = MAX(codPretMaterialOferta)  " & vbCrLf & _
 "				FROM PretMaterialOferta " & vbCrLf & _
 "				WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "				IF @codPrNou < 50000000 " & vbCrLf & _
 "					SET @codPrNou = 50000001 " & vbCrLf & _
 "				ELSE " & vbCrLf & _
 "					SET @codPrNou = @codPrNou + 1 " & vbCrLf & _
 "				 " & vbCrLf & _
 "				 " & vbCrLf & _
 "				SET @dtPrNou = @DataInceput " & vbCrLf & _
 "				 " & vbCrLf & _
 "				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou) " & vbCrLf & _
 "				BEGIN " & vbCrLf & _
 "					SET @dtPrNou = DATEADD(d,1,@dtPrNou) " & vbCrLf & _
 "				END " & vbCrLf & _
 "				 " & vbCrLf & _
 "				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)" & vbCrLf & _
 "				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4),0) " & vbCrLf & _
 " " & vbCrLf & _
 "				FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
 "				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
 "			END  -- WHILE " & vbCrLf & _
 "			CLOSE cursor_inserarePreturiNoi " & vbCrLf & _
 "			DEALLOCATE cursor_inserarePreturiNoi " & vbCrLf & _
 " " & vbCrLf & _
 "		END -- ELSE " & vbCrLf & _
 "		 " & vbCrLf & _
 "		 " & vbCrLf & _
 "	END -- IF " & vbCrLf & _
 "	 " & vbCrLf & _
 "END  "

        ' In the insert mode, each copied price gets a key equal to the MAX below 100000000 plus
        ' one, or 50000001 when that MAX is below 50000000. Its date starts at @DataInceput and
        ' moves forward a day while the same offer already has a price at exactly that datetime.
        ' In the all-prices mode, an offer with three old prices and day D free therefore gets new
        ' prices on D, D+1 and D+2, because the next check sees each insert. Inserted prices keep
        ' the old currency and get IndexPretReferinta 0. The temporary table is dropped when the
        ' procedure ends.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' pretGrupaManopera gives one price to every labour item in price base @codBazaPret whose
        ' Denumire starts with @CuvantGrupa, via LIKE @CuvantGrupa + '%'. An empty word therefore
        ' matches all items, and % or _ inside it act as wildcards. For each item, an existing
        ' PretManopera row with exactly the same FLOAT Pret and the same currency ignoring case is
        ' reused; a new row is created only when none exists. Either way, the item's
        ' Link_BazaPret_Manopera row is pointed at that price and DataSetarePret is set to now.
        SQL = " ALTER PROCEDURE [dbo].[pretGrupaManopera] " & vbCrLf & _
" 	@codBazaPret int, " & vbCrLf & _
" 	@Pret FLOAT, " & vbCrLf & _
" 	@Moneda varchar(255), " & vbCrLf & _
" 	@CuvantGrupa varchar(255) " & vbCrLf & _
" AS " & vbCrLf & _
" BEGIN " & vbCrLf & _
" 	DECLARE cursor_manopera CURSOR FAST_FORWARD FOR " & vbCrLf & _
" 		SELECT Manopera.codManopera FROM Manopera INNER JOIN Link_BazaPret_Manopera ON  " & vbCrLf & _
" 			Manopera.codManopera = Link_BazaPret_Manopera.codManopera  " & vbCrLf & _
" 		WHERE Link_BazaPret_Manopera.codBazaPret = @codBazaPret AND Denumire LIKE @CuvantGrupa+'%' " & vbCrLf & _
" 	 " & vbCrLf & _
" 	OPEN cursor_manopera " & vbCrLf & _
" 	 " & vbCrLf & _
" 	DECLARE @codManopera int " & vbCrLf & _
" " & vbCrLf & _
" 	FETCH NEXT FROM cursor_manopera " & vbCrLf & _
" 	INTO @codManopera " & vbCrLf & _
" " & vbCrLf & _
" 	WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
" 	BEGIN " & vbCrLf & _
" 		 " & vbCrLf & _
" 		DECLARE @codPretManopera int " & vbCrLf & _
" 		 " & vbCrLf & _
"        SET @codPretManopera = NULL" & vbCrLf & _
" 		 " & vbCrLf & _
" 		SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
" 		WHERE Pret = @Pret AND codManopera = @codManopera AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
" 	 " & vbCrLf & _
" 		IF @codPretManopera IS NULL " & vbCrLf & _
" 		BEGIN " & vbCrLf & _
" 			SELECT @codPretManopera = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
" 			WHERE codPretManopera > 50000000 AND codPretManopera < 100000000 " & vbCrLf & _
" " & vbCrLf & _
" 			IF @codPretManopera IS NULL " & vbCrLf & _
" 				SET @codPretManopera = 50000001 " & vbCrLf & _
" 			ELSE " & vbCrLf & _
" 				SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
" " & vbCrLf & _
" 			DECLARE @Data DateTime " & vbCrLf & _
" 			SET @Data = GETDATE() " & vbCrLf & _
" 			WHILE EXISTS(SELECT Data FROM PretManopera WHERE codManopera = @codManopera AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
" 			BEGIN " & vbCrLf & _
" 				SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
" 			END " & vbCrLf & _
" 			INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
" 			VALUES( @codManopera, @codPretManopera, CONVERT(DateTime,@Data,104) , @Moneda, @Pret, 0) " & vbCrLf & _
" 		END " & vbCrLf & _
" " & vbCrLf & _
" 		UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
" 		WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
" 	 " & vbCrLf & _
" 		FETCH NEXT FROM cursor_manopera " & vbCrLf & _
" 		INTO @codManopera " & vbCrLf & _
" 	END " & vbCrLf & _
" 	CLOSE cursor_manopera " & vbCrLf & _
" 	DEALLOCATE cursor_manopera " & vbCrLf & _
" END  "

        ' The reset of @codPretManopera to NULL at the top of each loop pass is needed. A T-SQL
        ' variable declared inside a loop keeps its value between passes, and a SELECT that finds
        ' no row leaves it unchanged, so without the reset an item with no matching price would
        ' reuse the previous item's key. New keys lie strictly between 50000000 and 100000000. The
        ' new date starts at GETDATE() and moves forward a day at a time while the item already
        ' has a price on that calendar day, since DATEDIFF(day, ...) = 0 ignores the time.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' pretIdenticToataManopera applies the same reuse-or-create logic to every labour item
        ' linked to @codBazaPret, with no name filter, reading the keys straight from
        ' Link_BazaPret_Manopera. An item linked twice to the base is visited twice. On the second
        ' pass Pret and Moneda match, so it finds the price created by the first pass and only
        ' repeats the link update.
        SQL = " ALTER PROCEDURE [dbo].[pretIdenticToataManopera] " & vbCrLf & _
  "	@codBazaPret int, " & vbCrLf & _
  "	@Pret FLOAT, " & vbCrLf & _
  "	@Moneda varchar(255) " & vbCrLf & _
  "AS " & vbCrLf & _
  "BEGIN " & vbCrLf & _
  "	DECLARE cursor_manopera CURSOR FAST_FORWARD FOR " & vbCrLf & _
  "		SELECT codManopera FROM Link_BazaPret_Manopera  " & vbCrLf & _
  "		WHERE Link_BazaPret_Manopera.codBazaPret = @codBazaPret  " & vbCrLf & _
  "	 " & vbCrLf & _
  "	OPEN cursor_manopera " & vbCrLf & _
  "	 " & vbCrLf & _
  "	DECLARE @codManopera int " & vbCrLf & _
  " " & vbCrLf & _
  "	FETCH NEXT FROM cursor_manopera " & vbCrLf & _
  "	INTO @codManopera " & vbCrLf & _
  "	 " & vbCrLf & _
  "	WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
  "	BEGIN " & vbCrLf & _
  "		 " & vbCrLf & _
  "		DECLARE @codPretManopera int " & vbCrLf & _
  " " & vbCrLf & _
  "		SET @codPretManopera = NULL " & vbCrLf & _
  "		 " & vbCrLf & _
  "		SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
  "		WHERE Pret = @Pret AND codManopera = @codManopera AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
  "	 " & vbCrLf & _
  "		IF @codPretManopera IS NULL " & vbCrLf & _
  "		BEGIN " & vbCrLf & _
  "			SELECT @codPretManopera = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
  "			WHERE codPretManopera > 50000000 AND codPretManopera < 100000000 " & vbCrLf & _
  " " & vbCrLf & _
  "			IF @codPretManopera IS NULL " & vbCrLf & _
  "				SET @codPretManopera = 50000001 " & vbCrLf & _
  "			ELSE " & vbCrLf & _
  "				SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
  " " & vbCrLf & _
  "			 " & vbCrLf & _
  " " & vbCrLf & _
  "			DECLARE @Data DateTime " & vbCrLf & _
  "			SET @Data = GETDATE() " & vbCrLf & _
  "			WHILE EXISTS(SELECT Data FROM PretManopera WHERE codManopera = @codManopera AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
  "			BEGIN " & vbCrLf & _
  "				SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
  "			END " & vbCrLf & _
  "			INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
  "			VALUES( @codManopera, @codPretManopera, CONVERT(DateTime,@Data,104) , @Moneda, @Pret, 0) " & vbCrLf & _
  "		END " & vbCrLf & _
  "		 " & vbCrLf & _
  "		 " & vbCrLf & _
  " " & vbCrLf & _
  "		UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
  "		WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
  "	 " & vbCrLf & _
  "		FETCH NEXT FROM cursor_manopera " & vbCrLf & _
  "		INTO @codManopera " & vbCrLf & _
  "	END " & vbCrLf & _
  "	CLOSE cursor_manopera " & vbCrLf & _
  "	DEALLOCATE cursor_manopera " & vbCrLf & _
  "END  "

        ' When an item already has prices today and tomorrow, the new price lands on the day after
        ' tomorrow, while the link row still gets DataSetarePret = GETDATE() rather than the moved
        ' date.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' pretulMeuManoperaBP sets the price of one labour item in one price base, reusing a
        ' PretManopera row with the same Pret and a case-insensitively equal Moneda when one
        ' exists. Here @codPretManopera is declared once and starts NULL, so no reset is needed.
        ' With several matching rows, the last one read becomes the value.
        SQL = " ALTER PROCEDURE [dbo].[pretulMeuManoperaBP] " & vbCrLf & _
 "	@codBazaPret int, " & vbCrLf & _
 "	@codManopera int, " & vbCrLf & _
 "	@Pret FLOAT, " & vbCrLf & _
 "	@Moneda varchar(255) " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	DECLARE @codPretManopera int	 " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
 "	WHERE Pret = @Pret AND codManopera = @codManopera AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
 " " & vbCrLf & _
 "	IF @codPretManopera IS NULL " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		SELECT @codPretManopera = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
 "		WHERE codPretManopera > 50000000 AND codPretManopera < 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "		IF @codPretManopera IS NULL " & vbCrLf & _
 "			SET @codPretManopera = 50000001 " & vbCrLf & _
 "		ELSE " & vbCrLf & _
 "			SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "		DECLARE @Data DateTime " & vbCrLf & _
 "		SET @Data = GETDATE() " & vbCrLf & _
 "		WHILE EXISTS(SELECT Data FROM PretManopera WHERE codManopera = @codManopera AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
 "		END " & vbCrLf & _
 "		INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
 "		VALUES( @codManopera, @codPretManopera, CONVERT(DateTime,@Data,104) , @Moneda, @Pret, 0) " & vbCrLf & _
 "	END " & vbCrLf & _
 " " & vbCrLf & _
 "	UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
 "	WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
 "	 " & vbCrLf & _
 " " & vbCrLf & _
 "END  "

        ' The UPDATE changes nothing when @codManopera is not linked to @codBazaPret, while a
        ' newly created price row stays in PretManopera.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' pretulMeuMaterialBP sets the price of material @codMaterial from partner @codPartener in
        ' price base @codBazaPret. It first looks, through the material-offer links, for an offer
        ' price of that partner with exactly the same Pret and a case-insensitively equal Moneda.
        ' Failing that, it reuses the partner's offer with the material's Denumire and UM, or
        ' creates one whose codEx is its own new key. It then adds a price dated today, or the
        ' next day free for that offer, with Moneda stored in lower case and IndexPretReferinta 0,
        ' and links material and offer with Raport 1 if they are not linked yet.
        SQL = " ALTER PROCEDURE [dbo].[pretulMeuMaterialBP] " & vbCrLf & _
 "	@codBazaPret int, " & vbCrLf & _
 "	@codMaterial int, " & vbCrLf & _
 "	@codPartener int, " & vbCrLf & _
 "	@Pret FLOAT, " & vbCrLf & _
 "	@Moneda varchar(255) " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	DECLARE @codPretMaterialOferta int	 " & vbCrLf & _
 "	 " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SELECT @codPretMaterialOferta = codPretMaterialOferta FROM MaterialTehnologic MT INNER JOIN " & vbCrLf & _
 "		Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial INNER JOIN " & vbCrLf & _
 "		MaterialOferta MO ON LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO " & vbCrLf & _
 "		ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
 "	WHERE PMO.Pret = @Pret AND MT.codMaterial = @codMaterial AND LOWER(PMO.Moneda) = LOWER(@Moneda) AND MO.codPartener = @codPartener " & vbCrLf & _
 " " & vbCrLf & _
 "	IF @codPretMaterialOferta IS NULL " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		 " & vbCrLf & _
 "		DECLARE @Denum varchar(255), @UM varchar(255) " & vbCrLf & _
 "		 " & vbCrLf & _
 "		SELECT @Denum = Denumire, @UM = UM FROM MaterialTehnologic WHERE codMaterial = @codMaterial " & vbCrLf & _
 " " & vbCrLf & _
 "		DECLARE @codMatOf int " & vbCrLf & _
 "		 " & vbCrLf & _
 "		SELECT @codMatOf = codMaterialOferta FROM MaterialOferta  " & vbCrLf & _
 "		WHERE codPartener = @codPartener AND Denumire = @Denum AND UM = @UM " & vbCrLf & _
 "		 " & vbCrLf & _
 "		IF @codMatOf IS NULL " & vbCrLf & _
 "		BEGIN		 " & vbCrLf & _
 "			SELECT @codMatOf = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf & _
 "			WHERE codMaterialOferta < 100000000 AND codMaterialOferta > 50000000 " & vbCrLf & _
 " " & vbCrLf & _
 "			IF @codMatOf IS NULL " & vbCrLf & _
 "				SET @codMatOf = 50000001 " & vbCrLf & _
 "			ELSE " & vbCrLf & _
 "				SET @codMatOf = @codMatOf + 1 " & vbCrLf & _
 "		 " & vbCrLf & _
 "			INSERT INTO MaterialOferta (codEx, codMaterialOferta, codPartener, Denumire, UM) " & vbCrLf & _
 "			VALUES (@codMatOf, @codMatOf, @codPartener, @Denum, @UM) " & vbCrLf & _
 "		END " & vbCrLf & _
 "		 " & vbCrLf & _
 " " & vbCrLf & _
 "		SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
 "		WHERE codPretMaterialOferta > 50000000 AND codPretMaterialOferta < 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "		IF @codPretMaterialOferta IS NULL " & vbCrLf & _
 "			SET @codPretMaterialOferta = 50000001 " & vbCrLf & _
 "		ELSE " & vbCrLf & _
 "			SET @codPretMaterialOferta = @codPretMaterialOferta + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "		DECLARE @Data DateTime " & vbCrLf & _
 "		SET @Data = GETDATE() " & vbCrLf & _
 "		WHILE EXISTS(SELECT Data FROM PretMaterialOferta  " & vbCrLf & _
 "						WHERE codMaterialOferta = @codMatOf AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
 "		END " & vbCrLf & _
 " " & vbCrLf & _
 "		INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
 "		VALUES (@codMatOf, @codPretMaterialOferta, @Data, LOWER(@Moneda), @Pret, 0)		 " & vbCrLf & _
 " " & vbCrLf & _
 "		IF NOT EXISTS( SELECT codMaterialOferta FROM Link_MaterialTehnologic_MaterialOferta  " & vbCrLf & _
 "						WHERE codMaterial = @codMaterial AND codMaterialOferta = @codMatOf) " & vbCrLf & _
 "			INSERT INTO Link_MaterialTehnologic_MaterialOferta(codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
 "			VALUES ( @codMaterial, @codMatOf, 1)				 " & vbCrLf & _
 " " & vbCrLf & _
 "	END " & vbCrLf & _
 " " & vbCrLf & _
 "	UPDATE Link_BazaPret_Material SET codPretMaterialOferta = @codPretMaterialOferta, DataSetarePret = GETDATE()  " & vbCrLf & _
 "	WHERE codMaterial = @codMaterial AND codBazaPret = @codBazaPret " & vbCrLf & _
 "	 " & vbCrLf & _
 " " & vbCrLf & _
 "END  "

        ' A price found by the first search already reaches the material through an existing link,
        ' so no link is added in that case. Either way, Link_BazaPret_Material is pointed at the
        ' chosen price with DataSetarePret = GETDATE(). The date of a new price is stored without
        ' the CONVERT used by the labour, transport and equipment procedures.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' pretulMeuTransportBP repeats the pretulMeuManoperaBP steps for PretTransport and
        ' Link_BazaPret_Transport. It reuses a price of @codTransport with the same Pret and
        ' currency ignoring case. Otherwise it takes a key strictly between 50000000 and 100000000
        ' (MAX 50000020 gives 50000021) and a date moved past any day on which that transport
        ' already has a price.
        SQL = " ALTER PROCEDURE [dbo].[pretulMeuTransportBP] " & vbCrLf & _
 "	@codBazaPret int, " & vbCrLf & _
 "	@codTransport int, " & vbCrLf & _
 "	@Pret FLOAT, " & vbCrLf & _
 "	@Moneda varchar(255) " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	DECLARE @codPretTransport int	 " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SELECT @codPretTransport = codPretTransport FROM PretTransport  " & vbCrLf & _
 "	WHERE Pret = @Pret AND codTransport = @codTransport AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
 " " & vbCrLf & _
 "	IF @codPretTransport IS NULL " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		SELECT @codPretTransport = MAX(codPretTransport) FROM PretTransport " & vbCrLf & _
 "		WHERE codPretTransport > 50000000 AND codPretTransport < 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "		IF @codPretTransport IS NULL " & vbCrLf & _
 "			SET @codPretTransport = 50000001 " & vbCrLf & _
 "		ELSE " & vbCrLf & _
 "			SET @codPretTransport = @codPretTransport + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "		DECLARE @Data DateTime " & vbCrLf & _
 "		SET @Data = GETDATE() " & vbCrLf & _
 "		WHILE EXISTS(SELECT Data FROM PretTransport WHERE codTransport = @codTransport AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
 "		END " & vbCrLf & _
 "		INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
 "		VALUES( @codTransport, @codPretTransport, CONVERT(DateTime,@Data,104) , @Moneda, @Pret, 0) " & vbCrLf & _
 "	END " & vbCrLf & _
 " " & vbCrLf & _
 "	UPDATE Link_BazaPret_Transport SET codPretTransport = @codPretTransport, DataSetarePret = GETDATE()  " & vbCrLf & _
 "	WHERE codTransport = @codTransport AND codBazaPret = @codBazaPret " & vbCrLf & _
 "	 " & vbCrLf & _
 " " & vbCrLf & _
 "END  "

        ' A new transport price gets IndexPretReferinta 0. The base link is updated whether the
        ' price was reused or created, and nothing changes there if the transport is not in that
        ' base.
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' pretulMeuUtilajBP does the same for equipment, PretUtilaj and Link_BazaPret_Utilaj. Its
        ' only difference in the date step is that GETDATE() is already passed through
        ' CONVERT(DateTime, ..., 104) before the loop starts moving the date.
        SQL = " ALTER PROCEDURE [dbo].[pretulMeuUtilajBP] " & vbCrLf & _
 "	@codBazaPret int, " & vbCrLf & _
 "	@codUtilaj int, " & vbCrLf & _
 "	@Pret FLOAT, " & vbCrLf & _
 "	@Moneda varchar(255) " & vbCrLf & _
 "AS " & vbCrLf & _
 "BEGIN " & vbCrLf & _
 "	 " & vbCrLf & _
 "	DECLARE @codPretUtilaj int	 " & vbCrLf & _
 "	 " & vbCrLf & _
 "	SELECT @codPretutilaj = codPretUtilaj FROM PretUtilaj  " & vbCrLf & _
 "	WHERE Pret = @Pret AND codUtilaj = @codUtilaj AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
 " " & vbCrLf & _
 "	IF @codPretutilaj IS NULL " & vbCrLf & _
 "	BEGIN " & vbCrLf & _
 "		SELECT @codPretutilaj = MAX(codPretUtilaj) FROM PretUtilaj " & vbCrLf & _
 "		WHERE codPretUtilaj > 50000000 AND codPretUtilaj < 100000000 " & vbCrLf & _
 " " & vbCrLf & _
 "		IF @codPretutilaj IS NULL " & vbCrLf & _
 "			SET @codPretutilaj = 50000001 " & vbCrLf & _
 "		ELSE " & vbCrLf & _
 "			SET @codPretutilaj = @codPretutilaj + 1 " & vbCrLf & _
 " " & vbCrLf & _
 "		DECLARE @Data DateTime " & vbCrLf & _
 "		SET @Data = CONVERT(DateTime,GETDATE(),104) " & vbCrLf & _
 "		WHILE EXISTS(SELECT Data FROM PretUtilaj WHERE codUtilaj = @codUtilaj AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
 "		BEGIN " & vbCrLf & _
 "			SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
 "		END " & vbCrLf & _
 "		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
 "		VALUES( @codUtilaj, @codPretUtilaj, CONVERT(DateTime,@Data,104) , @Moneda, @Pret, 0) " & vbCrLf & _
 "	END " & vbCrLf & _
 " " & vbCrLf & _
 "	UPDATE Link_BazaPret_Utilaj SET codPretUtilaj = @codPretutilaj, DataSetarePret = GETDATE()  " & vbCrLf & _
 "	WHERE codUtilaj = @codUtilaj AND codBazaPret = @codBazaPret " & vbCrLf & _
 "	 " & vbCrLf & _
 " " & vbCrLf & _
 "END  "

        ' This is the last batch, so after the method returns, _NrLiniiAfectate holds only the
        ' value executeNonQuery returned for pretulMeuUtilajBP.
        _NrLiniiAfectate = executeNonQuery(SQL)

    End Sub

End Class
