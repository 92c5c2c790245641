' Holds one block of the database upgrade steps for the updateDBClient class. Each sesiunea_X____Y
' function takes the current version string and matches it in a Select Case. A matching Case
' either runs that version's structural steps and names the next version, or returns when the
' version is already the target. The function then calls itself with the next version until that
' target Case returns it, and any unlisted version throws. The step subs send ALTER statements
' through executeNonQuery or pass column definitions to the AdaugareColoana helpers. Option
' Compare Text makes the string matching in the Select Case blocks case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports Utilitare
Imports System.Security.Cryptography

Partial Public Class updateDBClient


#Region "Sesiunea 259"

    ''' <summary>
    ''' Redefines three stored procedures, in order: addMaterialOfertaListaAnexe,
    ''' addMaterialTehnologicNou and addMaterialTehnologicNouLista. Each statement is ALTER, not
    ''' CREATE, so each procedure must already exist in the database or that step fails.
    ''' </summary>
    Private Sub sesiunea_259_0006____259_0007_Garvaza_ModificareProceduriStocateAddMaterialTehnologic()

        Dim Comanda As String
        ' The procedure acts only when the list named by @codLista has Tip 0 or 1. With a null
        ' @codLista no ListaResurse row matches, @tipLista stays null and the whole body is
        ' skipped. If a MaterialTehnologic row with the same Denumire exists, the input
        ' @codMaterial is overwritten by that row's code, and the offer material is linked to it
        ' with ratio 1.0. It is then appended to the list at MAX(Pozitie)+1, or at position 1 for
        ' an empty list, unless it is already linked to that list. Otherwise a new technological
        ' material is created, and afterwards a list of Tip 0 is promoted to Tip 1.
        Comanda = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]    " & vbCrLf & _
        "	@codMaterial bigint,    " & vbCrLf & _
        "	@codLista bigint = null,    " & vbCrLf & _
        "	@codMaterialOferta bigint,    " & vbCrLf & _
        "	@codPretMaterialOferta bigint,    " & vbCrLf & _
        "	@denumMaterialOferta varchar(255),    " & vbCrLf & _
        "	@Greutate FLOAT,    " & vbCrLf & _
        "	@Fraht FLOAT,    " & vbCrLf & _
        "	@MonedaFraht varchar(255),    " & vbCrLf & _
        "	@codEx varchar(255),    " & vbCrLf & _
        "	@raportMaterialLista FLOAT = null   " & vbCrLf & _
        "AS   " & vbCrLf & _
        "BEGIN    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SET NOCOUNT ON;    " & vbCrLf & _
        "	DECLARE @tipLista bigint    " & vbCrLf & _
        "	DECLARE @UM varchar(255)    " & vbCrLf & _
        "	DECLARE @Pozitie bigint    " & vbCrLf & _
        "	DECLARE @codCAEN bigint    " & vbCrLf & _
        "	DECLARE @codCPSA bigint    " & vbCrLf & _
        "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
        "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
        "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
        "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
        "	DECLARE @pret449 FLOAT   " & vbCrLf & _
        "	DECLARE @nr bigint    " & vbCrLf & _
        "	DECLARE @Vagonabil BIT    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbCrLf & _
        "    " & vbCrLf & _
        "	IF @tipLista = 0 OR @tipLista = 1    " & vbCrLf & _
        "	BEGIN    " & vbCrLf & _
        "		SELECT @nr = COUNT(codMaterial) FROM MaterialTehnologic     " & vbCrLf & _
        "		WHERE Denumire = @denumMaterialOferta    " & vbCrLf & _
        "	        " & vbCrLf & _
        "       if @nr <> 0 " & vbCrLf & _
        "		   SELECT @codMaterial = codMaterial FROM MaterialTehnologic     " & vbCrLf & _
        "		   WHERE Denumire = @denumMaterialOferta    " & vbCrLf & _
        "	        " & vbCrLf & _
        "		IF @nr <> 0    " & vbCrLf & _
        "		BEGIN    " & vbCrLf & _
        "			IF NOT EXISTS(    " & vbCrLf & _
        "						SELECT * FROM Link_MaterialTehnologic_MaterialOferta     " & vbCrLf & _
        "						WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta    " & vbCrLf & _
        "						)    " & vbCrLf & _
        "				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
        "				VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbCrLf & _
        "    " & vbCrLf & _
        "			IF @codLista IS NOT NULL   " & vbCrLf & _
        "			BEGIN   " & vbCrLf & _
        "				IF NOT EXISTS (    " & vbCrLf & _
        "								SELECT * FROM Link_ListaResurse_Material    " & vbCrLf & _
        "								WHERE codMaterial = @codMaterial AND codListaResurse = @codLista    " & vbCrLf & _
        "							)    " & vbCrLf & _
        "				BEGIN    " & vbCrLf & _
        "					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
        "					WHERE codListaResurse = @codLista    " & vbCrLf & _
        "					    " & vbCrLf & _
        "					IF @Pozitie IS NULL    " & vbCrLf & _
        "						SET @Pozitie = 1    " & vbCrLf & _
        "					ELSE	    " & vbCrLf & _
        "						SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
        "	    " & vbCrLf & _
        "					INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
        "					VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)    " & vbCrLf & _
        "	    " & vbCrLf & _
        "				END    " & vbCrLf & _
        "			END	   " & vbCrLf & _
        "		END    " & vbCrLf & _
        "		ELSE    " & vbCrLf & _
        "		BEGIN    " & vbCrLf & _
        "			   " & vbCrLf & _
        "    " & vbCrLf & _
        "			-- obtinerea codurilor CAEN si CPSA    " & vbCrLf & _
        "			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbCrLf & _
        "			    " & vbCrLf & _
        "			IF @codCAEN IS NULL    " & vbCrLf & _
        "			BEGIN    " & vbCrLf & _
        "				SET @codCAEN = 0    " & vbCrLf & _
        "				SET @codCPSA = 0    " & vbCrLf & _
        "			END    " & vbCrLf & _
        "			ELSE    " & vbCrLf & _
        "			BEGIN    " & vbCrLf & _
        "				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbCrLf & _
        "				IF @codCPSA IS NULL    " & vbCrLf & _
        "					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN    " & vbCrLf & _
        "			END    " & vbCrLf & _
        "" & vbCrLf & _
        "			" & vbCrLf & _
        "			DECLARE @Moneda varchar(255)    " & vbCrLf & _
        "			DECLARE @Pret FLOAT    			" & vbCrLf & _
        "                 " & vbCrLf & _
        "			SELECT @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta    " & vbCrLf & _
        "    " & vbCrLf & _
        "			-- obtinere UM    " & vbCrLf & _
        "			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta   " & vbCrLf & _
        "" & vbCrLf & _
        "			" & vbCrLf & _
        "           SET @Vagonabil=1 " & vbCrLf & _
        "			EXEC addMaterialTehnologicNouLista" & vbCrLf & _
        "						@codMaterial = @codMaterial,    " & vbCrLf & _
        "						@Denumire = @denumMaterialOferta,   " & vbCrLf & _
        "						@Pret = @Pret,    " & vbCrLf & _
        "						@Moneda = @Moneda,    " & vbCrLf & _
        "						@Greutate = @Greutate,    " & vbCrLf & _
        "						@Fraht = @Fraht,    " & vbCrLf & _
        "						@MonedaFraht = @MonedaFraht,    " & vbCrLf & _
        "						@codCAEN = @codCAEN,    " & vbCrLf & _
        "						@codCPSA = @codCPSA,    " & vbCrLf & _
        "						@codLista = @codLista,    " & vbCrLf & _
        "						@Raport = @RaportMaterialLista,    " & vbCrLf & _
        "						@codEx = @codEx,    " & vbCrLf & _
        "						@UM = @UM, " & vbCrLf & _
        "						@Vagonabil = @Vagonabil " & vbCrLf & _
        "" & vbCrLf & _
        "			EXEC adaugaConexiuneMatOfMatTehn" & vbCrLf & _
        "				@codMaterialOferta = @codMaterialOferta, " & vbCrLf & _
        "				@codMaterial = @codMaterial, " & vbCrLf & _
        "				@Raport = 1.0 " & vbCrLf & _
        "    " & vbCrLf & _
        "" & vbCrLf & _
        "				    " & vbCrLf & _
        "		END    " & vbCrLf & _
        "		   " & vbCrLf & _
        "		IF @codLista IS NOT NULL   " & vbCrLf & _
        "		BEGIN   " & vbCrLf & _
        "			SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
        "			WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	    " & vbCrLf & _
        "			IF @tipLista = 0    " & vbCrLf & _
        "				UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
        "		END   " & vbCrLf & _
        "	END    " & vbCrLf & _
        "END  "

        ' Calls inside a stored procedure are bound only when it runs. So the @Vagonabil argument
        ' passed to addMaterialTehnologicNouLista is checked at execution time, after the third
        ' ALTER in this sub has added that parameter.
        executeNonQuery(Comanda)

        ' Stores the base price @Pret449 as given and derives an updated price by multiplying it
        ' by the CAEN index chain over 100000000, which is 100 to the fourth power for four
        ' percentage indices. For example, indices 200, 150, 120 and a current index of 110, with
        ' prefixPretRef below 21 so the 00-05 factor is 1, give 396000000/100000000 = 3.96. A base
        ' price of 10 then becomes 39.6. When prefixPretRef is 21 or more, the 00-05 index divided
        ' by 100 is multiplied in as a fifth factor. The PretMaterialTehnologic insert adds one
        ' lei row per IndiceCAEN prefix of the material's CAEN code that also appears in
        ' IndexReferinta. Each factor there is divided by 100 separately, which gives the same
        ' product. The CASE in that insert tests the single prefixPretRef read from Versiune, not
        ' each row's PrefixData. The euro rate used is the one on the latest CursEuro date that is
        ' not after today. The final SELECT returns the material code as a one-row result set.
        Comanda = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf & _
         "	@codMaterial bigint,    " & vbCrLf & _
         "	@Denumire varchar(255),    " & vbCrLf & _
         "	@Pret449 FLOAT,    " & vbCrLf & _
         "	@Moneda varchar(255),    " & vbCrLf & _
         "	@Greutate FLOAT,    " & vbCrLf & _
         "	@Fraht FLOAT,    " & vbCrLf & _
         "	@MonedaFraht varchar(255),    " & vbCrLf & _
         "	@codCAEN bigint,    " & vbCrLf & _
         "	@codCPSA bigint,    	" & vbCrLf & _
         "	@codEx varchar(255),    " & vbCrLf & _
         "	@UM varchar(255),    " & vbCrLf & _
         "	@Vagonabil BIT " & vbCrLf & _
         "AS    " & vbCrLf & _
         "BEGIN    " & vbCrLf & _
         "	    " & vbCrLf & _
         "	SET NOCOUNT ON;    " & vbCrLf & _
         "    " & vbCrLf & _
         "	DECLARE @Pozitie bigint    " & vbCrLf & _
         "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
         "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
         "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
         "	DECLARE @indice00_05 FLOAT   " & vbCrLf & _
         "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
         "	DECLARE @pret FLOAT   " & vbCrLf & _
         "   DECLARE @DataPretRef datetime   " & vbCrLf & _
         "	DECLARE @PretLei FLOAT " & vbCrLf & _
         "	DECLARE @cursEuro FLOAT " & vbCrLf & _
         "   DECLARE @prefixPretRef bigint " & vbCrLf & _
         "" & vbCrLf & _
         "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf & _
         "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
         " " & vbCrLf & _
         "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
         " " & vbCrLf & _
         "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
         "	WHERE codCAEN = @codCAEN AND PrefixData=@prefixPretRef   " & vbCrLf & _
         "	" & vbCrLf & _
         "	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)    " & vbCrLf & _
         "" & vbCrLf & _
         "	SET @PretLei = @Pret " & vbCrLf & _
         "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
         "	BEGIN " & vbCrLf & _
         "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
         "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
         "				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
         " " & vbCrLf & _
         "		SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
         "	END " & vbCrLf & _
         "	" & vbCrLf & _
         "   " & vbCrLf & _
         "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449, Vagonabil)    " & vbCrLf & _
         "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449, @Vagonabil)    " & vbCrLf & _
         "    " & vbCrLf & _
         "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
         "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
         "" & vbCrLf & _
         "	INSERT INTO PretMaterialTehnologic" & vbCrLf & _
         "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
         "	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
         "				IndiceCAEN.PrefixData, " & vbCrLf & _
         "				'lei' AS Moneda, " & vbCrLf & _
         "				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
         "					 * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf & _
         "	FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
         "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
         "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
         "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
         "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
         "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf & _
         "   " & vbCrLf & _
         "" & vbCrLf & _
         "	SELECT @codMaterial" & vbCrLf & _
         "    " & vbCrLf & _
         "END" & vbCrLf

        ' Updates addMaterialTehnologicNou so it takes and stores the new @Vagonabil flag.
        executeNonQuery(Comanda)

        ' Works the other way from addMaterialTehnologicNou: it takes a current price and divides
        ' it by the same index factor to recover the base Pret449. A euro price is first converted
        ' to lei at the latest rate dated no later than today. For example, 8 euro at a rate of 5
        ' gives 40 lei, and dividing by a factor of 4 stores Pret449 = 10. If no CAEN row matches
        ' @codCAEN, the indices stay null and so does the stored Pret449. After the lei price rows
        ' are generated, a euro input overwrites every PretMaterialTehnologic row of that material
        ' with the original euro amount and Moneda 'euro'. With a list given, the material is
        ' appended at MAX(Pozitie)+1, or at 1 for an empty list, without checking whether it is
        ' already there. A list of Tip 0 is then promoted to Tip 1.
        Comanda = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf & _
        "   @codMaterial bigint,    " & vbCrLf & _
        "	@Denumire varchar(255),    " & vbCrLf & _
        "	@Pret FLOAT,    " & vbCrLf & _
        "	@Moneda varchar(255),    " & vbCrLf & _
        "	@Greutate FLOAT,    " & vbCrLf & _
        "	@Fraht FLOAT,    " & vbCrLf & _
        "	@MonedaFraht varchar(255),    " & vbCrLf & _
        "	@codCAEN bigint,    " & vbCrLf & _
        "	@codCPSA bigint,    " & vbCrLf & _
        "	@codLista bigint = NULL,    " & vbCrLf & _
        "	@Raport FLOAT = NULL,    " & vbCrLf & _
        "	@codEx varchar(255),    " & vbCrLf & _
        "	@UM varchar(255), " & vbCrLf & _
        "	@Vagonabil BIT " & vbCrLf & _
        "AS    " & vbCrLf & _
        "BEGIN    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SET NOCOUNT ON;    " & vbCrLf & _
        "" & vbCrLf & _
        "	DECLARE @Pozitie bigint    " & vbCrLf & _
        "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
        "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
        "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
        "	DECLARE @indice00_05 FLOAT   " & vbCrLf & _
        "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
        "	DECLARE @pret449 FLOAT   " & vbCrLf & _
        "DECLARE @DataPretRef datetime   " & vbCrLf & _
        "	DECLARE @PretLei FLOAT " & vbCrLf & _
        "	DECLARE @cursEuro FLOAT " & vbCrLf & _
        "	DECLARE @prefixPretRef bigint " & vbCrLf & _
        "" & vbCrLf & _
        "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf & _
        "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
        "	   " & vbCrLf & _
        "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
        "	   " & vbCrLf & _
        "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
        "	WHERE codCAEN = @codCAEN AND PrefixData= @prefixPretRef   " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET @PretLei = @Pret " & vbCrLf & _
        "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        "	BEGIN " & vbCrLf & _
        "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
        "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
        "				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
        " " & vbCrLf & _
        "		SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
        "	END " & vbCrLf & _
        "   " & vbCrLf & _
        "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)   " & vbCrLf & _
        "   " & vbCrLf & _
        "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449, Vagonabil)    " & vbCrLf & _
        "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449, @Vagonabil)    " & vbCrLf & _
        "" & vbCrLf & _
        "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
        "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
        "" & vbCrLf & _
        "	INSERT INTO PretMaterialTehnologic" & vbCrLf & _
        "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
        "	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
        "				IndiceCAEN.PrefixData, " & vbCrLf & _
        "				'lei' AS Moneda, " & vbCrLf & _
        "				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
        "					 * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf & _
        "	FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
        "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
        "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
        "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
        "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
        "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf & _
        "" & vbCrLf & _
        "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        "	BEGIN " & vbCrLf & _
        "		UPDATE    PretMaterialTehnologic" & vbCrLf & _
        "		SET              Pret = @Pret, Moneda = 'euro'" & vbCrLf & _
        "		WHERE     (codMaterial = @codMaterial)" & vbCrLf & _
        "	END " & vbCrLf & _
        "   " & vbCrLf & _
        "	IF @codLista IS NOT NULL   " & vbCrLf & _
        "	BEGIN   " & vbCrLf & _
        "" & vbCrLf & _
        "		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
        "		WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		IF @Pozitie IS NULL    " & vbCrLf & _
        "			SET @Pozitie = 1    " & vbCrLf & _
        "		ELSE    " & vbCrLf & _
        "			SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
        "		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		DECLARE @tipLista bigint    " & vbCrLf & _
        "		    " & vbCrLf & _
        "		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
        "		WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		IF @tipLista = 0    " & vbCrLf & _
        "			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	END   " & vbCrLf & _
        "" & vbCrLf & _
        "	SELECT @codMaterial" & vbCrLf & _
        "" & vbCrLf & _
        "END" & vbCrLf

        ' This third ALTER adds @Vagonabil to addMaterialTehnologicNouLista, which
        ' addMaterialOfertaListaAnexe now always calls with 1.
        executeNonQuery(Comanda)

    End Sub

    ''' <summary>
    ''' Adds a nullable BIT column, so existing Link_Decont_Deviz rows get NULL for P91. A plain ADD
    ''' fails if the column already exists, so the step cannot run twice against the same database.
    ''' </summary>
    Private Sub sesiunea_259_0007____259_0008_Garvaza_ModificStructura_AddConfP91()

        Dim comanda As String
        comanda = "ALTER TABLE Link_Decont_Deviz ADD P91 BIT;"
        executeNonQuery(comanda)

    End Sub

    ''' <summary>
    ''' Existing SetCoeficienti rows receive NULL in the new Data column, because it is declared
    ''' NULL and has no default.
    ''' </summary>
    Private Sub sesiunea_259_0008____259_0009_Garvaza_ModificSetCoeficienti()

        Dim comanda As String
        comanda = "ALTER TABLE SetCoeficienti ADD Data DATETIME NULL;"
        executeNonQuery(comanda)

    End Sub

    ''' <summary>
    ''' Each call passes one column as a single name-plus-SQL-type definition string, here three
    ''' VARCHAR(MAX) partner columns.
    ''' </summary>
    Private Sub sesiunea_259_0009____259_0010_Dalrovio_ModificStructura_AddColoaneParteneri()

        AdaugareColoana_Structura("Executant VARCHAR(MAX)")
        AdaugareColoana_Structura("Proiectant VARCHAR(MAX)")
        AdaugareColoana_Structura("Subcontractant VARCHAR(MAX)")

    End Sub

    ''' <summary>
    ''' Passes seven FLOAT column definitions in the same name-plus-type form, one per call.
    ''' </summary>
    Private Sub sesiunea_259_0010____259_0011_Dalrovio_ModificStructura_AddColoaneCalculateDecont()

        AdaugareColoana_Structura("TotalOfertat FLOAT")
        AdaugareColoana_Structura("RenuntatAnterior FLOAT")
        AdaugareColoana_Structura("Renuntat FLOAT")
        AdaugareColoana_Structura("RealizatAnterior FLOAT")
        AdaugareColoana_Structura("Realizat FLOAT")
        AdaugareColoana_Structura("Rest FLOAT")
        AdaugareColoana_Structura("TotalAdaugat FLOAT")

    End Sub
#End Region

#Region "Sesiunea 260"

    ''' <summary>
    ''' Each Case is one state of the upgrade. "260" names "261" as the next version, "261" is the
    ''' target and is returned unchanged, and any other input throws with the unknown version in the
    ''' message. For example, an input of "260" sets versiuneNoua to "261", and the recursive call
    ''' then matches "261" and returns it. This version step runs no structural change.
    ''' </summary>
    Private Function sesiunea_260____261(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "260"
                versiuneNoua = "261"

            Case "261"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        ' The recursion ends because every Case that does not return or throw names a version that
        ' the Select Case then matches as the target Case.
        Return sesiunea_260____261(versiuneNoua)

    End Function

    ''' <summary>
    ''' A version step with no work. "261" moves to "262", "262" is returned, and anything else
    ''' throws.
    ''' </summary>
    Private Function sesiunea_261____262(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "261"
                versiuneNoua = "262"

            Case "262"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_261____262(versiuneNoua)

    End Function

    ''' <summary>
    ''' A version step with no work. "262" moves to "263", "263" is returned, and any other string
    ''' raises the unknown-step exception.
    ''' </summary>
    Private Function sesiunea_262____263(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "262"
                versiuneNoua = "263"

            Case "263"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_262____263(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 263"

    ''' <summary>
    ''' A version step with no work. "263" moves to "264", "264" is returned, and any other string
    ''' throws.
    ''' </summary>
    Private Function sesiunea_263____264(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "263"
                versiuneNoua = "264"

            Case "264"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_263____264(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 264"

    ''' <summary>
    ''' The only step in this block that changes structure along its way, through a dotted
    ''' intermediate state. "264" runs the SporPretSantier/IndexSantier sub and moves to "264.0001",
    ''' which then moves to "265", which is returned. An input of "264.0001" skips the structural
    ''' sub and goes straight to "265".
    ''' </summary>
    Private Function sesiunea_264____265(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "264"
                ' Runs before versiuneNoua is set. If the sub throws, the exception leaves this
                ' function before any later version is reached.
                sesiunea_264_0000____264_0001_Dalrovio_ModificStructura_GrupResursa_AdaugColoanaSporPretSantier()
                versiuneNoua = "264.0001"

            Case "264.0001"
                versiuneNoua = "265"

            Case "265"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_264____265(versiuneNoua)

    End Function

    ''' <summary>
    ''' Adds SporPretSantier through the same single-definition helper used by the session 259
    ''' steps. It adds IndexSantier through a different helper that also takes three Boolean
    ''' arguments, passed here as True, True, False.
    ''' </summary>
    Private Sub sesiunea_264_0000____264_0001_Dalrovio_ModificStructura_GrupResursa_AdaugColoanaSporPretSantier()

        AdaugareColoana_Structura("SporPretSantier FLOAT")

        AdaugareColoane_Link_GrupResursa_GrupResursaDecont_Simplu("IndexSantier FLOAT", True, True, False)

    End Sub

#End Region

#Region "Sesiunea 265"

    ''' <summary>
    ''' A version step with no work. "265" moves to "266", "266" is returned, and any other input
    ''' throws.
    ''' </summary>
    Private Function sesiunea_265____266(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "265"
                versiuneNoua = "266"

            Case "266"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_265____266(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 266"

    ''' <summary>
    ''' Follows the same dotted pattern as session 264. "266" runs the sub named sesiunea_265_0000
    ''' and moves to "266.0001", which then moves to "267". An input of "266.0001" skips the
    ''' structural sub.
    ''' </summary>
    Private Function sesiunea_266____267(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "266"
                ' The sub called here carries a 265 prefix in its name, but it is reached only
                ' from the "266" Case of this function.
                sesiunea_265_0000____265_0001_Dalrovio_ModificStructura_GrupResursa_AdaugColoanaSporPretSantier()
                versiuneNoua = "266.0001"

            Case "266.0001"
                versiuneNoua = "267"

            Case "267"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_266____267(versiuneNoua)

    End Function

    ''' <summary>
    ''' Adds the IndexSantier FLOAT definition through
    ''' AdaugareColoane_GrupResursa_GrupResursaDecont_Simplu, which takes only the definition string
    ''' and no Boolean flags.
    ''' </summary>
    Private Sub sesiunea_265_0000____265_0001_Dalrovio_ModificStructura_GrupResursa_AdaugColoanaSporPretSantier()

        AdaugareColoane_GrupResursa_GrupResursaDecont_Simplu("IndexSantier FLOAT")

    End Sub

#End Region

#Region "Sesiunea 267"

    ''' <summary>
    ''' A version step with no work. "267" moves to "268", "268" is returned, and any other input
    ''' throws.
    ''' </summary>
    Private Function sesiunea_267____268(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "267"
                versiuneNoua = "268"

            Case "268"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_267____268(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 268"

    ''' <summary>
    ''' A version step with no work. "268" moves to "269", "269" is returned, and any other string
    ''' throws.
    ''' </summary>
    Private Function sesiunea_268____269(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "268"
                versiuneNoua = "269"

            Case "269"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_268____269(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 269"

    ''' <summary>
    ''' A version step with no work. "269" moves to "270", "270" is returned, and any other input
    ''' throws.
    ''' </summary>
    Private Function sesiunea_269____270(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "269"
                versiuneNoua = "270"

            Case "270"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_269____270(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 270"

    ''' <summary>
    ''' A version step with no work. "270" moves to "271", "271" is returned, and any other string
    ''' throws.
    ''' </summary>
    Private Function sesiunea_270____271(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "270"
                versiuneNoua = "271"

            Case "271"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_270____271(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 271"

    ''' <summary>
    ''' A version step with no work. "271" moves to "272", "272" is returned, and any other input
    ''' throws.
    ''' </summary>
    Private Function sesiunea_271____272(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "271"
                versiuneNoua = "272"

            Case "272"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_271____272(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 272"

    ''' <summary>
    ''' A version step with no work. "272" moves to "273", "273" is returned, and any other string
    ''' throws.
    ''' </summary>
    Private Function sesiunea_272____273(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "272"
                versiuneNoua = "273"

            Case "273"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_272____273(versiuneNoua)

    End Function

#End Region

#Region "Sesiunea 273"

    ''' <summary>
    ''' The last step in this block and a version step with no work. "273" moves to "274", "274" is
    ''' returned, and any other input raises the unknown-step exception.
    ''' </summary>
    Private Function sesiunea_273____274(ByVal versiuneVeche As String) As String

        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "273"
                versiuneNoua = "274"

            Case "274"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        Return sesiunea_273____274(versiuneNoua)

    End Function

#End Region

End Class
