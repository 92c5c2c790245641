Option Compare Text

Partial Public Class clsProceduriStocateStringuri
    ''' <summary>
    ''' Each private field holds the text of one stored-procedure script. The Public Const members
    ''' are fixed ALTER PROCEDURE scripts, so the procedure each one targets must already exist in
    ''' the database before it runs.
    ''' </summary>
    Private _adaugaconexiuneMatOfMatTehn As String
    Private _adaugaConexiuneUtOfUt As String
    Private _adaugaOferta As String = "ALTER PROCEDURE [dbo].[adaugaOferta]" & vbCrLf &
"	@partenerExistent bit," & vbCrLf &
"	@CodPartener bigint = NULL," & vbCrLf &
"	@DenumirePartener varchar(255) = NULL," & vbCrLf &
"	@Atribute varchar(255) = NULL," & vbCrLf &
"	@Judet varchar(255) = NULL," & vbCrLf &
"	@CodMaterialOferta bigint," & vbCrLf &
"	@CodCAEN int," & vbCrLf &
"	@CodCPSA int," & vbCrLf &
"	@DenumireOferta varchar(255)," & vbCrLf &
"	@UM varchar(255)," & vbCrLf &
"	@CodEx varchar(255) = NULL," & vbCrLf &
"	@CodPretMaterialOferta bigint," & vbCrLf &
"	@Pret FLOAT," & vbCrLf &
"	@Moneda varchar(255)," & vbCrLf &
"	@DataPret datetime," & vbCrLf &
"	@DataMax datetime = NULL" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"" & vbCrLf &
"	IF @partenerExistent = 0" & vbCrLf &
"		INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)" & vbCrLf &
"		VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)" & vbCrLf &
"	VALUES (@CodEx, @CodMaterialOferta, @CodPartener, @DenumireOferta, @UM)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta)" & vbCrLf &
"	VALUES (@CodCAEN, @CodCPSA, @CodMaterialOferta)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)" & vbCrLf &
"	VALUES (@CodMaterialOferta, @CodPretMaterialOferta, @DataPret, @DataMax, @Moneda, @Pret, 0)" & vbCrLf &
"" & vbCrLf &
"	SELECT @CodMaterialOferta" & vbCrLf &
"END"
    Private _adaugaPartener As String
    Private _adaugaPretMaterialOferta As String
    Private _adaugaUM As String
    Private _addIndiceCAEN As String
    Private _addIndiceRecapitulatie As String
    Private _addIndiceRecapitulatieLaRecapitulatie As String
    Private _addIndiceTotal As String
    Private _addListaResurse As String
    Private _addManopera As String
    Private _addMaterialOfertaListaAnexe As String
    Public Const _addMaterialOfertaListaAnexe_201_259_A_NU_SE_MAI_FOLOSI As String = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]    " & vbCrLf &
"	@codMaterial bigint,    " & vbCrLf &
"	@codLista bigint = null,    " & vbCrLf &
"	@codMaterialOferta bigint,    " & vbCrLf &
"	@codPretMaterialOferta bigint,    " & vbCrLf &
"	@denumMaterialOferta varchar(255),    " & vbCrLf &
"	@Greutate FLOAT,    " & vbCrLf &
"	@Fraht FLOAT,    " & vbCrLf &
"	@MonedaFraht varchar(255),    " & vbCrLf &
"	@codEx varchar(255),    " & vbCrLf &
"	@raportMaterialLista FLOAT = null   " & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	    " & vbCrLf &
"	SET NOCOUNT ON;    " & vbCrLf &
"	DECLARE @tipLista bigint    " & vbCrLf &
"	DECLARE @UM varchar(255)    " & vbCrLf &
"	DECLARE @Pozitie bigint    " & vbCrLf &
"	DECLARE @codCAEN bigint    " & vbCrLf &
"	DECLARE @codCPSA bigint    " & vbCrLf &
"	DECLARE @indice90_92 FLOAT   " & vbCrLf &
"	DECLARE @indice92_97 FLOAT   " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf &
"	DECLARE @indice2000_now FLOAT   " & vbCrLf &
"	DECLARE @pret449 FLOAT   " & vbCrLf &
"	DECLARE @nr bigint    " & vbCrLf &
"	    " & vbCrLf &
"	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbCrLf &
"    " & vbCrLf &
"	IF @tipLista = 0 OR @tipLista = 1    " & vbCrLf &
"	BEGIN    " & vbCrLf &
"		SELECT @nr = COUNT(codMaterial) FROM MaterialTehnologic     " & vbCrLf &
"		WHERE Denumire = @denumMaterialOferta    " & vbCrLf &
"	        " & vbCrLf &
"       if @nr <> 0 " & vbCrLf &
"		   SELECT @codMaterial = codMaterial FROM MaterialTehnologic     " & vbCrLf &
"		   WHERE Denumire = @denumMaterialOferta    " & vbCrLf &
"	        " & vbCrLf &
"		IF @nr <> 0    " & vbCrLf &
"		BEGIN    " & vbCrLf &
"			IF NOT EXISTS(    " & vbCrLf &
"						SELECT * FROM Link_MaterialTehnologic_MaterialOferta     " & vbCrLf &
"						WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta    " & vbCrLf &
"						)    " & vbCrLf &
"				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf &
"				VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbCrLf &
"    " & vbCrLf &
"			IF @codLista IS NOT NULL   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				IF NOT EXISTS (    " & vbCrLf &
"								SELECT * FROM Link_ListaResurse_Material    " & vbCrLf &
"								WHERE codMaterial = @codMaterial AND codListaResurse = @codLista    " & vbCrLf &
"							)    " & vbCrLf &
"				BEGIN    " & vbCrLf &
"					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf &
"					WHERE codListaResurse = @codLista    " & vbCrLf &
"					    " & vbCrLf &
"					IF @Pozitie IS NULL    " & vbCrLf &
"						SET @Pozitie = 1    " & vbCrLf &
"					ELSE	    " & vbCrLf &
"						SET @Pozitie = @Pozitie + 1    " & vbCrLf &
"	    " & vbCrLf &
"					INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf &
"					VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)    " & vbCrLf &
"	    " & vbCrLf &
"				END    " & vbCrLf &
"			END	   " & vbCrLf &
"		END    " & vbCrLf &
"		ELSE    " & vbCrLf &
"		BEGIN    " & vbCrLf &
"			   " & vbCrLf &
"    " & vbCrLf &
"			-- obtinerea codurilor CAEN si CPSA    " & vbCrLf &
"			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbCrLf &
"			    " & vbCrLf &
"			IF @codCAEN IS NULL    " & vbCrLf &
"			BEGIN    " & vbCrLf &
"				SET @codCAEN = 0    " & vbCrLf &
"				SET @codCPSA = 0    " & vbCrLf &
"			END    " & vbCrLf &
"			ELSE    " & vbCrLf &
"			BEGIN    " & vbCrLf &
"				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbCrLf &
"				IF @codCPSA IS NULL    " & vbCrLf &
"					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN    " & vbCrLf &
"			END    " & vbCrLf &
"" & vbCrLf &
"			" & vbCrLf &
"			DECLARE @Moneda varchar(255)    " & vbCrLf &
"			DECLARE @Pret FLOAT    			" & vbCrLf &
"                 " & vbCrLf &
"			SELECT @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta    " & vbCrLf &
"    " & vbCrLf &
"			-- obtinere UM    " & vbCrLf &
"			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta   " & vbCrLf &
"" & vbCrLf &
"			" & vbCrLf &
"			EXEC addMaterialTehnologicNouLista" & vbCrLf &
"						@codMaterial = @codMaterial,    " & vbCrLf &
"						@Denumire = @denumMaterialOferta,   " & vbCrLf &
"						@Pret = @Pret,    " & vbCrLf &
"						@Moneda = @Moneda,    " & vbCrLf &
"						@Greutate = @Greutate,    " & vbCrLf &
"						@Fraht = @Fraht,    " & vbCrLf &
"						@MonedaFraht = @MonedaFraht,    " & vbCrLf &
"						@codCAEN = @codCAEN,    " & vbCrLf &
"						@codCPSA = @codCPSA,    " & vbCrLf &
"						@codLista = @codLista,    " & vbCrLf &
"						@Raport = @RaportMaterialLista,    " & vbCrLf &
"						@codEx = @codEx,    " & vbCrLf &
"						@UM = @UM " & vbCrLf &
"" & vbCrLf &
"			EXEC adaugaConexiuneMatOfMatTehn" & vbCrLf &
"				@codMaterialOferta = @codMaterialOferta, " & vbCrLf &
"				@codMaterial = @codMaterial, " & vbCrLf &
"				@Raport = 1.0 " & vbCrLf &
"    " & vbCrLf &
"" & vbCrLf &
"				    " & vbCrLf &
"		END    " & vbCrLf &
"		   " & vbCrLf &
"		IF @codLista IS NOT NULL   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf &
"			WHERE codListaResurse = @codLista    " & vbCrLf &
"	    " & vbCrLf &
"			IF @tipLista = 0    " & vbCrLf &
"				UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf &
"		END   " & vbCrLf &
"	END    " & vbCrLf &
"END  "
    Private _addMaterialTehnologicNou As String
    Public Const _addMaterialTehnologicNou_201_259_A_NU_SE_MAI_FOLOSI As String = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf &
"	@codMaterial bigint,    " & vbCrLf &
"	@Denumire varchar(255),    " & vbCrLf &
"	@Pret449 FLOAT,    " & vbCrLf &
"	@Moneda varchar(255),    " & vbCrLf &
"	@Greutate FLOAT,    " & vbCrLf &
"	@Fraht FLOAT,    " & vbCrLf &
"	@MonedaFraht varchar(255),    " & vbCrLf &
"	@codCAEN bigint,    " & vbCrLf &
"	@codCPSA bigint,    	" & vbCrLf &
"	@codEx varchar(255),    " & vbCrLf &
"	@UM varchar(255)    " & vbCrLf &
"AS    " & vbCrLf &
"BEGIN    " & vbCrLf &
"	    " & vbCrLf &
"	SET NOCOUNT ON;    " & vbCrLf &
"    " & vbCrLf &
"	DECLARE @Pozitie bigint    " & vbCrLf &
"	DECLARE @indice90_92 FLOAT   " & vbCrLf &
"	DECLARE @indice92_97 FLOAT   " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf &
"	DECLARE @indice00_05 FLOAT   " & vbCrLf &
"	DECLARE @indice2000_now FLOAT   " & vbCrLf &
"	DECLARE @pret FLOAT   " & vbCrLf &
"   DECLARE @DataPretRef datetime   " & vbCrLf &
"	DECLARE @PretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
"   DECLARE @prefixPretRef bigint " & vbCrLf &
"" & vbCrLf &
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf &
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf &
" " & vbCrLf &
"	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf &
" " & vbCrLf &
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN AND PrefixData=@prefixPretRef   " & vbCrLf &
"	" & vbCrLf &
"	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)    " & vbCrLf &
"" & vbCrLf &
"	SET @PretLei = @Pret " & vbCrLf &
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf &
"	BEGIN " & vbCrLf &
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf &
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf &
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf &
" " & vbCrLf &
"		SET @PretLei = @PretLei * @cursEuro " & vbCrLf &
"	END " & vbCrLf &
"	" & vbCrLf &
"   " & vbCrLf &
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449)    " & vbCrLf &
"	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449)    " & vbCrLf &
"    " & vbCrLf &
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf &
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretMaterialTehnologic" & vbCrLf &
"						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf &
"	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf &
"				IndiceCAEN.PrefixData, " & vbCrLf &
"				'lei' AS Moneda, " & vbCrLf &
"				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf &
"					 * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf &
"	FROM         MaterialTehnologic INNER JOIN" & vbCrLf &
"						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf &
"						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf &
"						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf &
"						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf &
"	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf &
"   " & vbCrLf &
"" & vbCrLf &
"	SELECT @codMaterial" & vbCrLf &
"    " & vbCrLf &
"END" & vbCrLf
    Private _addMaterialTehnologicNouLista_Inainte_De_196 As String
    Public Const _addMaterialTehnologicNouLista_196_259_A_NU_SE_MAI_FOLOSI As String = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf &
"   @codMaterial bigint,    " & vbCrLf &
"	@Denumire varchar(255),    " & vbCrLf &
"	@Pret FLOAT,    " & vbCrLf &
"	@Moneda varchar(255),    " & vbCrLf &
"	@Greutate FLOAT,    " & vbCrLf &
"	@Fraht FLOAT,    " & vbCrLf &
"	@MonedaFraht varchar(255),    " & vbCrLf &
"	@codCAEN bigint,    " & vbCrLf &
"	@codCPSA bigint,    " & vbCrLf &
"	@codLista bigint = NULL,    " & vbCrLf &
"	@Raport FLOAT = NULL,    " & vbCrLf &
"	@codEx varchar(255),    " & vbCrLf &
"	@UM varchar(255) " & vbCrLf &
"AS    " & vbCrLf &
"BEGIN    " & vbCrLf &
"	    " & vbCrLf &
"	SET NOCOUNT ON;    " & vbCrLf &
"" & vbCrLf &
"	DECLARE @Pozitie bigint    " & vbCrLf &
"	DECLARE @indice90_92 FLOAT   " & vbCrLf &
"	DECLARE @indice92_97 FLOAT   " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf &
"	DECLARE @indice00_05 FLOAT   " & vbCrLf &
"	DECLARE @indice2000_now FLOAT   " & vbCrLf &
"	DECLARE @pret449 FLOAT   " & vbCrLf &
"DECLARE @DataPretRef datetime   " & vbCrLf &
"	DECLARE @PretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
"	DECLARE @prefixPretRef bigint " & vbCrLf &
"" & vbCrLf &
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf &
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf &
"	   " & vbCrLf &
"	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf &
"	   " & vbCrLf &
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN AND PrefixData= @prefixPretRef   " & vbCrLf &
"	 " & vbCrLf &
"	SET @PretLei = @Pret " & vbCrLf &
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf &
"	BEGIN " & vbCrLf &
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf &
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf &
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf &
" " & vbCrLf &
"		SET @PretLei = @PretLei * @cursEuro " & vbCrLf &
"	END " & vbCrLf &
"   " & vbCrLf &
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)   " & vbCrLf &
"   " & vbCrLf &
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449)    " & vbCrLf &
"	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449)    " & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf &
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretMaterialTehnologic" & vbCrLf &
"						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf &
"	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf &
"				IndiceCAEN.PrefixData, " & vbCrLf &
"				'lei' AS Moneda, " & vbCrLf &
"				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf &
"					 * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf &
"	FROM         MaterialTehnologic INNER JOIN" & vbCrLf &
"						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf &
"						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf &
"						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf &
"						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf &
"	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf &
"" & vbCrLf &
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf &
"	BEGIN " & vbCrLf &
"		UPDATE    PretMaterialTehnologic" & vbCrLf &
"		SET              Pret = @Pret, Moneda = 'euro'" & vbCrLf &
"		WHERE     (codMaterial = @codMaterial)" & vbCrLf &
"	END " & vbCrLf &
"   " & vbCrLf &
"	IF @codLista IS NOT NULL   " & vbCrLf &
"	BEGIN   " & vbCrLf &
"" & vbCrLf &
"		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf &
"		WHERE codListaResurse = @codLista    " & vbCrLf &
"	    " & vbCrLf &
"		IF @Pozitie IS NULL    " & vbCrLf &
"			SET @Pozitie = 1    " & vbCrLf &
"		ELSE    " & vbCrLf &
"			SET @Pozitie = @Pozitie + 1    " & vbCrLf &
"	    " & vbCrLf &
"		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf &
"		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf &
"	    " & vbCrLf &
"		DECLARE @tipLista bigint    " & vbCrLf &
"		    " & vbCrLf &
"		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf &
"		WHERE codListaResurse = @codLista    " & vbCrLf &
"	    " & vbCrLf &
"		IF @tipLista = 0    " & vbCrLf &
"			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf &
"	END   " & vbCrLf &
"" & vbCrLf &
"	SELECT @codMaterial" & vbCrLf &
"" & vbCrLf &
"END" & vbCrLf
    Private _addMijlocTransport As String
    Private _addModEchipament As String = "ALTER PROCEDURE [dbo].[addModEchipament]" & vbCrLf &
"	@codEchipament bigint," & vbCrLf &
"	@codPretEchipament bigint," & vbCrLf &
"	@Denumire nvarchar(MAX)," & vbCrLf &
"	@codFisaTehnica bigint = null," & vbCrLf &
"	@UM varchar(20)," & vbCrLf &
"	@Pret FLOAT," & vbCrLf &
"	@Moneda varchar(20)," & vbCrLf &
"	@codPartener bigint," & vbCrLf &
"	@Data datetime," & vbCrLf &
"	@PretManopera FLOAT = null," & vbCrLf &
"	@PretManoperaMoneda VarChar(255)," & vbCrLf &
"	@AlteCheltuieli FLOAT = null," & vbCrLf &
"	@AlteCheltuieliMoneda VarChar(255)," & vbCrLf &
"	@codGrupEchipamente Integer" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Echipamente (codEchipament, Denumire, UM, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, codPartener)" & vbCrLf &
"	VALUES (@codEchipament, @Denumire, @UM, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @codPartener)" & vbCrLf &
"" & vbCrLf &
"	IF @codFisaTehnica IS NOT NULL" & vbCrLf &
"		INSERT INTO Link_Echipamente_FisaTehnica (codEchipament, codFisaTehnica)" & vbCrLf &
"		VALUES (@codEchipament, @codFisaTehnica)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretEchipament (codEchipament, codPretEchipament, Data, Moneda, Pret)" & vbCrLf &
"	VALUES (@codEchipament, @codPretEchipament, @Data, @Moneda, @Pret)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Link_Echipamente_GrupEchipamente (codGrupEchipamente, codEchipamente)" & vbCrLf &
"	VALUES (@codGrupEchipamente, @codEchipament)" & vbCrLf &
"" & vbCrLf &
"	SELECT @codEchipament" & vbCrLf &
"END"
    Private _addNormaCompusa As String
    Private _addOfertaMaterialListaResurse As String
    Private _addPretEchipament As String
    Private _addPretManopera As String
    Private _addPretMijlocTransport As String
    Private _addPretTransport As String
    Private _addPreturiReferintaManopera As String
    Private _addPreturiReferintaMateriale As String
    Private _addPreturiReferintaTransport As String
    Private _addPreturiReferintaUtilaj As String
    Private _addPretUtilaj As String
    Private _addPretUtilajOferta As String
    Private _addTipAuto As String
    Private _addTransport As String
    Private _addUtilaj As String
    Private _AddUtilajOferta As String
    Private _addUtilajOfertaListaUtilaje As String = "ALTER PROCEDURE [dbo].[addUtilajOfertaListaUtilaje]" & vbCrLf &
"	@codLista bigint = null," & vbCrLf &
"	@codUtilaj bigint = null," & vbCrLf &
"	@codUtilajOferta bigint," & vbCrLf &
"	@codPretUtilajOferta bigint," & vbCrLf &
"	@denumUtilajOferta varchar(255)," & vbCrLf &
"	@codEx varchar(255)," & vbCrLf &
"	@raportUtilajLista FLOAT = null" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"	DECLARE @tipLista bigint" & vbCrLf &
"	DECLARE @codUtilajExistent bigint" & vbCrLf &
"	DECLARE @codPretUtilaj bigint" & vbCrLf &
"	DECLARE @Pozitie bigint" & vbCrLf &
"" & vbCrLf &
"	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista" & vbCrLf &
"" & vbCrLf &
"	IF @codLista IS NULL OR @tipLista = 0 OR @tipLista = 1" & vbCrLf &
"	BEGIN" & vbCrLf &
"		SELECT @codUtilajExistent = codUtilaj FROM Utilaj" & vbCrLf &
"		WHERE Denumire = @denumUtilajOferta" & vbCrLf &
"" & vbCrLf &
"		IF @codUtilajExistent IS NOT NULL" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @codUtilaj = @codUtilajExistent" & vbCrLf &
"			IF NOT EXISTS(" & vbCrLf &
"						SELECT * FROM Link_Utilaj_UtilajOferta" & vbCrLf &
"						WHERE codUtilaj=@codUtilaj AND codUtilajOferta = @codUtilajOferta" & vbCrLf &
"						)" & vbCrLf &
"				INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta)" & vbCrLf &
"				VALUES (@codUtilaj, @codUtilajOferta)" & vbCrLf &
"		END" & vbCrLf &
"		ELSE" & vbCrLf &
"		BEGIN" & vbCrLf &
"			DECLARE @UM varchar(255)" & vbCrLf &
"			DECLARE @Moneda varchar(255)" & vbCrLf &
"			DECLARE @Tip varchar(255)" & vbCrLf &
"			DECLARE @Pret FLOAT" & vbCrLf &
"			DECLARE @ConsumCarburant FLOAT" & vbCrLf &
"			DECLARE @PretManopera FLOAT" & vbCrLf &
"			DECLARE @PretManoperaMoneda varchar(255)" & vbCrLf &
"			DECLARE @AlteCheltuieli FLOAT" & vbCrLf &
"			DECLARE @AlteCheltuieliMoneda varchar(255)" & vbCrLf &
"			DECLARE @Data DATETIME" & vbCrLf &
"" & vbCrLf &
"			IF @codUtilaj IS NULL" & vbCrLf &
"			BEGIN" & vbCrLf &
"				SELECT @codUtilaj = MAX(codUtilaj) FROM Utilaj WHERE codUtilaj BETWEEN 50000000 AND 100000000" & vbCrLf &
"				IF @codUtilaj IS NULL" & vbCrLf &
"					SET @codUtilaj = 50000001" & vbCrLf &
"				ELSE" & vbCrLf &
"					SET @codUtilaj = @codUtilaj + 1" & vbCrLf &
"			END" & vbCrLf &
"" & vbCrLf &
"			SELECT @codPretUtilaj = MAX(codPretUtilaj) FROM PretUtilaj WHERE codPretUtilaj BETWEEN 50000000 AND 100000000" & vbCrLf &
"			IF @codPretUtilaj IS NULL" & vbCrLf &
"				SET @codPretUtilaj = 50000001" & vbCrLf &
"			ELSE" & vbCrLf &
"				SET @codPretUtilaj = @codPretUtilaj + 1" & vbCrLf &
"" & vbCrLf &
"			SELECT @Moneda = Moneda, @Pret = Pret, @Data = Data FROM PretUtilajOferta WHERE codPretUtilajOferta = @codPretUtilajOferta" & vbCrLf &
"" & vbCrLf &
"			SELECT @UM = UM, @Tip = Tip, @ConsumCarburant = ConsumCarburant, @PretManopera = PretManopera, @PretManoperaMoneda = PretManoperaMoneda, @AlteCheltuieli = pretAlteChelt, @AlteCheltuieliMoneda = pretAlteCheltMoneda FROM UtilajOferta WHERE codUtilajOferta = @codUtilajOferta" & vbCrLf &
"" & vbCrLf &
"			EXEC addUtilaj" & vbCrLf &
"						@codUtilaj = @codUtilaj," & vbCrLf &
"						@codPretUtilaj = @codPretUtilaj," & vbCrLf &
"						@Denumire = @denumUtilajOferta," & vbCrLf &
"						@UM = @UM," & vbCrLf &
"						@Tip = @Tip," & vbCrLf &
"						@Consum = @ConsumCarburant," & vbCrLf &
"						@codEx = @codEx," & vbCrLf &
"						@PretManopera = @PretManopera," & vbCrLf &
"						@PretManoperaMoneda = @PretManoperaMoneda," & vbCrLf &
"						@AlteCheltuieli = @AlteCheltuieli," & vbCrLf &
"						@AlteCheltuieliMoneda = @AlteCheltuieliMoneda," & vbCrLf &
"						@Pret = @Pret," & vbCrLf &
"						@Moneda = @Moneda," & vbCrLf &
"						@Data = @Data," & vbCrLf &
"						@codGrupUtilaj = 1" & vbCrLf &
"" & vbCrLf &
"			EXEC adaugaConexiuneUtOfUt" & vbCrLf &
"				@codUtilajOferta = @codUtilajOferta," & vbCrLf &
"				@codUtilaj = @codUtilaj" & vbCrLf &
"		END" & vbCrLf &
"" & vbCrLf &
"		IF @codLista IS NOT NULL" & vbCrLf &
"			AND NOT EXISTS (" & vbCrLf &
"							SELECT * FROM Link_ListaResurse_Utilaj" & vbCrLf &
"							WHERE codUtilaj = @codUtilaj AND codListaResurse = @codLista" & vbCrLf &
"						)" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Utilaj" & vbCrLf &
"			WHERE codListaResurse = @codLista" & vbCrLf &
"" & vbCrLf &
"			IF @Pozitie IS NULL" & vbCrLf &
"				SET @Pozitie = 1" & vbCrLf &
"			ELSE" & vbCrLf &
"				SET @Pozitie = @Pozitie + 1" & vbCrLf &
"" & vbCrLf &
"			INSERT INTO Link_ListaResurse_Utilaj (codListaResurse, codUtilaj, Pozitie, Raport)" & vbCrLf &
"			VALUES (@codLista, @codUtilaj, @Pozitie, @raportUtilajLista)" & vbCrLf &
"		END" & vbCrLf &
"	END" & vbCrLf &
"" & vbCrLf &
"	SELECT @codUtilaj" & vbCrLf &
"END"
    Private _addValoriIndiciCAENNecompletatiData As String
    Private _clonareRecapitulatie As String
    Private _indexarePreturiMaterialOferta As String
    Private _indexarePreturiReferintaMaterialTehnologic As String
    Private _indexarePreturiReferintaResurseEchipamente As String
    Private _indexarePreturiReferintaResurseManopera As String
    Private _indexarePreturiReferintaResurseMijlocTransport As String
    Private _indexarePreturiReferintaResurseTransport As String
    Private _indexarePreturiReferintaResurseUtilaj As String
    Private _indexarePreturiUtilajOferta As String
    Private _modificaOferta As String
    Private _ModificaPartener As String
    Private _scrieDataPrefixPretReferintaInversiune As String
    Private _stergeResursaDinListaResurse As String
    Private _ToRomanNumeral As String = "ALTER FUNCTION [dbo].[ToRomanNumeral]" & vbCrLf &
"(" & vbCrLf &
"	@Number bigint, @litereMari bit" & vbCrLf &
")" & vbCrLf &
"RETURNS varchar(255)" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"	DECLARE @strRoman varchar(255)" & vbCrLf &
"	SET @strRoman = ''" & vbCrLf &
"" & vbCrLf &
"	IF @Number = 0" & vbCrLf &
"		BEGIN" & vbCrLf &
"			IF @litereMari = 1" & vbCrLf &
"				RETURN 'N'" & vbCrLf &
"			ELSE" & vbCrLf &
"				RETURN 'n'" & vbCrLf &
"		END" & vbCrLf &
"" & vbCrLf &
"	WHILE @Number >= 1000" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'M'" & vbCrLf &
"			SET @Number = @Number - 1000" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 900" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'CM'" & vbCrLf &
"			SET @Number = @Number - 900" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 500" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'D'" & vbCrLf &
"			SET @Number = @Number - 500" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 400" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'CD'" & vbCrLf &
"			SET @Number = @Number - 400" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 100" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'C'" & vbCrLf &
"			SET @Number = @Number - 100" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 90" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'XC'" & vbCrLf &
"			SET @Number = @Number - 90" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 50" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'L'" & vbCrLf &
"			SET @Number = @Number - 50" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 40" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'XL'" & vbCrLf &
"			SET @Number = @Number - 40" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 10" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'X'" & vbCrLf &
"			SET @Number = @Number - 10" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 9" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'IX'" & vbCrLf &
"			SET @Number = @Number - 9" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 5" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'V'" & vbCrLf &
"			SET @Number = @Number - 5" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 4" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'IV'" & vbCrLf &
"			SET @Number = @Number - 4" & vbCrLf &
"		END" & vbCrLf &
"	WHILE @Number >= 1" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SET @strRoman = @strRoman + 'I'" & vbCrLf &
"			SET @Number = @Number - 1" & vbCrLf &
"		END" & vbCrLf &
"" & vbCrLf &
"	IF @litereMari = 1" & vbCrLf &
"		RETURN @strRoman" & vbCrLf &
"	RETURN LOWER(@strRoman)" & vbCrLf &
"END"
    Private _getPrefixDataIndiceCAEN As String = "ALTER FUNCTION [dbo].[getPrefixDataIndiceCAEN]" & vbCrLf &
"(" & vbCrLf &
"	@Data datetime" & vbCrLf &
")" & vbCrLf &
"RETURNS bigint" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"	DECLARE @prefix bigint" & vbCrLf &
"" & vbCrLf &
"	SELECT @prefix = IndexPretReferinta FROM IndexPretReferinta" & vbCrLf &
"	WHERE YEAR(Data) = YEAR(@Data) AND MONTH(Data) = MONTH(@Data)" & vbCrLf &
"" & vbCrLf &
"	IF @prefix IS NULL" & vbCrLf &
"		SET @prefix = -100" & vbCrLf &
"" & vbCrLf &
"	RETURN @prefix" & vbCrLf &
"END"
End Class
