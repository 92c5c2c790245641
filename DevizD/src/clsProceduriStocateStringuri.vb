' Holds the T-SQL text of ALTER PROCEDURE and ALTER FUNCTION scripts as string members, one object
' per member; running a string replaces the body of an object that already exists under that name.
' The scripts depend on each other by name: addMaterialOfertaListaAnexe executes
' addMaterialTehnologicNouLista and adaugaConexiuneMatOfMatTehn, addUtilajOfertaListaUtilaje
' executes addUtilaj and adaugaConexiuneUtOfUt, AddUtilajOferta executes AddPretUtilajOferta, and
' many call dbo.getPrefixDataIndiceCAEN. Their shared state is the database itself, above all the
' Versiune row (DataPretRef, PrefixPretRef), IndexReferinta and the CAEN index columns. Option
' Compare Text only makes VB string comparisons in this file ignore case; the SQL text is sent as
' written.
Option Compare Text

Partial Public Class clsProceduriStocateStringuri
    ''' <summary>
    ''' Each private field holds the text of one stored-procedure script. The Public Const members
    ''' are fixed ALTER PROCEDURE scripts, so the procedure each one targets must already exist in
    ''' the database before it runs.
    ''' </summary>
    Private _adaugaconexiuneMatOfMatTehn As String = "ALTER PROCEDURE [dbo].[adaugaConexiuneMatOfMatTehn] " & vbCrLf &
"	@codMaterialOferta int, " & vbCrLf &
"	@codMaterial int, " & vbCrLf &
"	@Raport FLOAT " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf &
"		VALUES (@codMaterial, @codMaterialOferta, @Raport) " & vbCrLf &
"END"
    ''' <summary>
    ''' Adds one Utilaj to UtilajOferta link row and returns nothing, since it has no SET NOCOUNT
    ''' and no final SELECT. It does not look for an existing pair itself. In this class its caller
    ''' is addUtilajOfertaListaUtilaje, which runs its own NOT EXISTS check only on the branch that
    ''' reuses an existing Utilaj and calls this procedure right after it has created a new Utilaj,
    ''' so that pair cannot be present yet. Any other caller must check for the pair first if
    ''' duplicates matter.
    ''' </summary>
    Private _adaugaConexiuneUtOfUt As String = "ALTER PROCEDURE [dbo].[adaugaConexiuneUtOfUt] " & vbCrLf &
"	@codUtilajOferta int, " & vbCrLf &
"	@codUtilaj int" & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta) " & vbCrLf &
"		VALUES (@codUtilaj, @codUtilajOferta) " & vbCrLf &
"END"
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
    Private _adaugaPartener As String = "ALTER PROCEDURE [dbo].[adaugaPartener]  " & vbCrLf &
"   @codPartener bigint, " & vbCrLf &
"   @Denumire varchar(255), " & vbCrLf &
"   @Atribute varchar(255), " & vbCrLf &
"   @Adresa varchar(255) = null, " & vbCrLf &
"   @Banca varchar(255) = null, " & vbCrLf &
"   @CNPContact varchar(255) = null, " & vbCrLf &
"   @CodFiscal varchar(255) = null, " & vbCrLf &
"   @CodPostal varchar(255) = null, " & vbCrLf &
"   @Cont varchar(255) = null, " & vbCrLf &
"   @Contact varchar(255) = null, " & vbCrLf &
"   @Email varchar(255) = null, " & vbCrLf &
"   @Fax varchar(255) = null, " & vbCrLf &
"   @Localitate varchar(255) = 'necunoscut', " & vbCrLf &
"   @Mobil varchar(255) = null, " & vbCrLf &
"   @RegCom varchar(255) = null, " & vbCrLf &
"   @Telefon varchar(255) = null " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf &
"-- interfering with SELECT statements. " & vbCrLf &
"SET NOCOUNT ON; " & vbCrLf &
"DECLARE @CodNou bigint " & vbCrLf &
"SET @CodNou = @codPartener " & vbCrLf &
"INSERT INTO Parteneri  " & vbCrLf &
"   (CodPartener,Denumire,Atribute,Adresa,Banca,CNPContact,CodFiscal,CodPostal, " & vbCrLf &
"   Cont, Contact, Email, Fax, Localitate, Mobil, RegCom, Telefon " & vbCrLf &
"   ) " & vbCrLf &
"VALUES " & vbCrLf &
"   (@CodNou,@Denumire,@Atribute,@Adresa,@Banca,@CNPContact,@CodFiscal,@CodPostal, " & vbCrLf &
"   @Cont,@Contact,@Email,@Fax,@Localitate,@Mobil,@RegCom,@Telefon " & vbCrLf &
"   ) " & vbCrLf &
"	SELECT @CodNou" & vbCrLf &
"End"
    Private _adaugaPretMaterialOferta As String = "ALTER PROCEDURE [dbo].[adaugaPretMaterialOferta]  " & vbCrLf &
"	@codMaterialOferta int,  " & vbCrLf &
"	@codPretMaterialOferta bigint,  " & vbCrLf &
"	@Pret FLOAT,  " & vbCrLf &
"	@Data datetime,  " & vbCrLf &
"	@DataMax datetime,  " & vbCrLf &
"	@Moneda varchar(255)  " & vbCrLf &
"AS  " & vbCrLf &
"BEGIN  " & vbCrLf &
"	  " & vbCrLf &
"	SET NOCOUNT ON;  " & vbCrLf &
"  " & vbCrLf &
"    DECLARE @codPMONou bigint  " & vbCrLf &
"	  " & vbCrLf &
"	SET @codPMONou = @codPretMaterialOferta  " & vbCrLf &
"  " & vbCrLf &
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"	VALUES (@codMaterialOferta, @codPMONou, @Data, @DataMax, @Moneda, @Pret, 0)  " & vbCrLf &
"" & vbCrLf &
"	SELECT @codPMONou" & vbCrLf &
"  " & vbCrLf &
"END"
    Private _adaugaUM As String = "ALTER PROCEDURE [dbo].[adaugaUM] " & vbCrLf &
"	@Simbol varchar(255), " & vbCrLf &
"	@Denumire varchar(255), " & vbCrLf &
"	@codCategorie BigInt " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"    DECLARE @codNou int " & vbCrLf &
" " & vbCrLf &
"	SELECT @codNou = MAX(codUM) FROM UM  " & vbCrLf &
"	IF @codNou IS NULL " & vbCrLf &
"		SET @codNou = 1 " & vbCrLf &
"	ELSE " & vbCrLf &
"		SET @codNou = @codNou + 1 " & vbCrLf &
"	 " & vbCrLf &
"	INSERT INTO UM (codUm, Denumire, Simbol, codCategorie) " & vbCrLf &
"	VALUES (@codNou, @Denumire, @Simbol, @codCategorie) " & vbCrLf &
"	SELECT @codNou " & vbCrLf &
"END"
    Private _addIndiceCAEN As String = "ALTER PROCEDURE [dbo].[addIndiceCAEN] " & vbCrLf &
"	@codIndice bigint, " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Valoare decimal(10,4), " & vbCrLf &
"	@codCAEN int " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
" " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
" " & vbCrLf &
"	--SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data) " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO IndiceCAEN (codCAEN, codIndice, Data, PrefixData, Valoare) " & vbCrLf &
"	VALUES (@codCAEN, @codIndice, @Data, dbo.getPrefixDataIndiceCAEN(@Data), @Valoare) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codIndice " & vbCrLf &
" " & vbCrLf &
"END"
    ''' <summary>
    ''' Allocates codes only inside the band above 50000000: the first one is 50000001, and after
    ''' that each is the band maximum plus one, so 50000007 leads to 50000008. Codes at or below
    ''' 50000000 never take part in the calculation. Tip is stored as text, but
    ''' addIndiceRecapitulatieLaRecapitulatie later applies CAST(Tip AS int) to it, so Tip must hold
    ''' digits for that procedure to work.
    ''' </summary>
    Private _addIndiceRecapitulatie As String = "ALTER PROCEDURE [dbo].[addIndiceRecapitulatie]" & vbCrLf &
"	@Denumire varchar(255)," & vbCrLf &
"	@Aplicat varchar(255)," & vbCrLf &
"	@Tip varchar(255)" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"	" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"" & vbCrLf &
"	DECLARE @codIndice int" & vbCrLf &
"	" & vbCrLf &
"	SELECT @codIndice = MAX(codIndice) FROM IndiciRecapitulatii WHERE codIndice > 50000000" & vbCrLf &
"" & vbCrLf &
"	IF @codIndice IS NULL" & vbCrLf &
"		SET @codIndice = 50000001" & vbCrLf &
"	ELSE" & vbCrLf &
"		SET @codIndice = @codIndice + 1" & vbCrLf &
"" & vbCrLf &
"    INSERT INTO IndiciRecapitulatii (codIndice, Denumire, Aplicat, Tip)" & vbCrLf &
"	VALUES (@codIndice, @Denumire, @Aplicat, @Tip)" & vbCrLf &
"" & vbCrLf &
"	SELECT @codIndice" & vbCrLf &
"END"
    Private _addIndiceRecapitulatieLaRecapitulatie As String = "ALTER PROCEDURE [dbo].[addIndiceRecapitulatieLaRecapitulatie]" & vbCrLf &
"	@codIndice int," & vbCrLf &
"	@codRecapitulatie int," & vbCrLf &
"	@TipValoare varchar(255)," & vbCrLf &
"	@Valoare FLOAT" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"	" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"	DECLARE @tipIndice int" & vbCrLf &
"	DECLARE @pozitiaCurenta int" & vbCrLf &
"	DECLARE @pozitie int" & vbCrLf &
"" & vbCrLf &
"	SELECT @tipIndice = CAST(Tip AS int) " & vbCrLf &
"	FROM IndiciRecapitulatii " & vbCrLf &
"	WHERE codIndice = @codIndice" & vbCrLf &
"" & vbCrLf &
"	SET @tipIndice = @tipIndice + 1" & vbCrLf &
"" & vbCrLf &
"	SELECT @pozitiaCurenta = MAX(Pozitie)" & vbCrLf &
"	FROM Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf &
"	WHERE codRecapitulatie = @codRecapitulatie AND FLOOR(Pozitie/100 ) = @tipIndice" & vbCrLf &
"" & vbCrLf &
"	IF @pozitiaCurenta IS NULL" & vbCrLf &
"		SET @pozitie = @tipIndice * 100 + 1" & vbCrLf &
"	ELSE" & vbCrLf &
"		SET @pozitie = @pozitiaCurenta + 1" & vbCrLf &
"    " & vbCrLf &
"	INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (codIndice, codRecapitulatie, Pozitie, TipValoare, Valoare)" & vbCrLf &
"	VALUES (@codIndice, @codRecapitulatie, @pozitie, @TipValoare, @Valoare)" & vbCrLf &
"END"
    Private _addIndiceTotal As String = "ALTER PROCEDURE dbo.addIndiceTotal " & vbCrLf &
"	@codIndiceTotal bigint, " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Valoare FLOAT, " & vbCrLf &
"	@ValoareCarburant FLOAT, " & vbCrLf &
"	@ValoareEnergie FLOAT " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO IndiceTotal (codIndiceTotal, Data, Valoare, ValoareCarburant, ValoareEnergie) " & vbCrLf &
"	VALUES (@codIndiceTotal, @Data, @Valoare, @ValoareCarburant, @ValoareEnergie) " & vbCrLf &
" " & vbCrLf &
" SELECT @codIndiceTotal" & vbCrLf &
" " & vbCrLf &
"END"
    Private _addListaResurse As String = "ALTER PROCEDURE [dbo].[addListaResurse] " & vbCrLf &
"	@codListaResurse bigint, " & vbCrLf &
"	@Denumire varchar(255), " & vbCrLf &
"	@UM varchar(255)," & vbCrLf &
"	@CodEx varchar(255) = ''," & vbCrLf &
"	@Tip tinyint = 0" & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
"	 " & vbCrLf &
"	DECLARE @codListaNou bigint " & vbCrLf &
" " & vbCrLf &
"	SET @codListaNou = @codListaResurse " & vbCrLf &
"" & vbCrLf &
"	IF @CodEx = ''    " & vbCrLf &
"		SET @codEx = @codListaNou" & vbCrLf &
" " & vbCrLf &
"	INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, UM, Tip) " & vbCrLf &
"	VALUES (@codListaNou, @CodEx, 'Lista: ' + @Denumire, @UM, @Tip) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codListaNou " & vbCrLf &
"END"
    Private _addManopera As String = "ALTER PROCEDURE [dbo].[addManopera] " & vbCrLf &
"	@codManopera bigint, " & vbCrLf &
"	@codPretManopera bigint, " & vbCrLf &
"	@Denumire varchar(255), " & vbCrLf &
"    @codCOR int, " & vbCrLf &
"    @codCOR2 int, " & vbCrLf &
"    @UM varchar(25), " & vbCrLf &
"    @Pret FLOAT, " & vbCrLf &
"	@Moneda varchar(255), " & vbCrLf &
"    @Data datetime, " & vbCrLf &
"	@codEx varchar(255) = null " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
" " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"	DECLARE @codManoperaNou bigint " & vbCrLf &
"	DECLARE @codPretManoperaReferinta int " & vbCrLf &
"	DECLARE @dataPretRef datetime " & vbCrLf &
"	DECLARE @prefixPretRef int " & vbCrLf &
"	DECLARE @indice90_92 FLOAT " & vbCrLf &
"	DECLARE @indice92_97 FLOAT " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT " & vbCrLf &
"	DECLARE @indiceref FLOAT " & vbCrLf &
"	DECLARE @pret449 FLOAT " & vbCrLf &
"	DECLARE @pretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
" " & vbCrLf &
"	SET @codManoperaNou = @codManopera " & vbCrLf &
" " & vbCrLf &
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbCrLf &
"	FROM CAEN WHERE codCAEN = 2 -- codul caen al manoperei " & vbCrLf &
"	 " & vbCrLf &
"	SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbCrLf &
"	FROM Versiune " & vbCrLf &
" " & vbCrLf &
"	SELECT @indiceref = valoare FROM IndiceCAEN  " & vbCrLf &
"	WHERE codCAEN = 2 AND DATEDIFF(day,data,@datapretref) = 0 " & vbCrLf &
" " & vbCrLf &
"	SET @pretLei = @Pret " & vbCrLf &
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf &
"	BEGIN " & vbCrLf &
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf &
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf &
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf &
" " & vbCrLf &
"		SET @pretLei = @pretLei * @cursEuro " & vbCrLf &
"	END " & vbCrLf &
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000) " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO Manopera (codManopera, codEx, Denumire, Pret449, UM) " & vbCrLf &
"	VALUES ( @codManoperaNou, @codEx, @Denumire, @pret449, @UM) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codPretManoperaReferinta = MAX(codPretManopera) " & vbCrLf &
"	FROM PretManopera " & vbCrLf &
"	WHERE codPretManopera BETWEEN 50000000 AND 100000000 " & vbCrLf &
" " & vbCrLf &
"	IF @codPretManoperaReferinta IS NULL " & vbCrLf &
"		SET @codPretManoperaReferinta = 50000001 " & vbCrLf &
"	ELSE " & vbCrLf &
"		SET @codPretManoperaReferinta = @codPretManoperaReferinta + 1 " & vbCrLf &
" " & vbCrLf &
"	 " & vbCrLf &
" " & vbCrLf &
"	/*INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"	VALUES (@codManoperaNou, @codPretManoperaReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef) */" & vbCrLf &
"	INSERT INTO PretManopera" & vbCrLf &
"						  (codManopera, codPretManopera, Data, Pret, Moneda, IndexPretReferinta)" & vbCrLf &
"	SELECT     Manopera.codManopera, IndiceCAEN.PrefixData * 100000000 + Manopera.codManopera * SIGN(IndiceCAEN.PrefixData) AS codPretManopera, " & vbCrLf &
"						  IndexReferinta.DataPretReferinta, " & vbCrLf &
"							Manopera.Pret449 * (((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret, " & vbCrLf &
"						  'lei' AS Moneda, IndexReferinta.IndexPretReferinta" & vbCrLf &
"	FROM         CAEN INNER JOIN" & vbCrLf &
"						  IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf &
"						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta CROSS JOIN" & vbCrLf &
"						  Manopera" & vbCrLf &
"	WHERE     (IndiceCAEN.codCAEN = 2) AND (Manopera.codManopera = @codManoperaNou)" & vbCrLf &
" " & vbCrLf &
"	WHILE EXISTS(SELECT * FROM PretManopera WHERE codManopera = @codManoperaNou AND DATEDIFF(day, Data, @Data) = 0) " & vbCrLf &
"	BEGIN " & vbCrLf &
"		SET @Data = DATEADD(day,1,@Data) " & vbCrLf &
"	END " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"	VALUES (@codManoperaNou, @codPretManopera, @Data, @Moneda, @Pret, 0) " & vbCrLf &
" " & vbCrLf &
"    INSERT INTO Link_Manopera_COR (codCor, codCOR2, codManopera) " & vbCrLf &
"	VALUES (@codCOR, @codCOR2, @codManoperaNou) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codManoperaNou " & vbCrLf &
"END"
    Private _addMaterialOfertaListaAnexe As String = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]    " & vbCrLf &
"	@codMaterial bigint,    " & vbCrLf &
"	@codLista int = null,    " & vbCrLf &
"	@codMaterialOferta int,    " & vbCrLf &
"	@codPretMaterialOferta int,    " & vbCrLf &
"	@denumMaterialOferta varchar(255),    " & vbCrLf &
"	@Greutate FLOAT,    " & vbCrLf &
"	@codEx varchar(255),    " & vbCrLf &
"	@raportMaterialLista FLOAT = null   " & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	    " & vbCrLf &
"	SET NOCOUNT ON;    " & vbCrLf &
"	DECLARE @tipLista int    " & vbCrLf &
"	DECLARE @nr bigint    " & vbCrLf &
"	DECLARE @UM varchar(255)    " & vbCrLf &
"	DECLARE @Pozitie int    " & vbCrLf &
"	DECLARE @codCAEN int    " & vbCrLf &
"	DECLARE @codCPSA int    " & vbCrLf &
"	DECLARE @indice90_92 FLOAT   " & vbCrLf &
"	DECLARE @indice92_97 FLOAT   " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf &
"	DECLARE @indice2000_now FLOAT   " & vbCrLf &
"	DECLARE @pret449 FLOAT   " & vbCrLf &
"	    " & vbCrLf &
"	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbCrLf &
"    " & vbCrLf &
"	IF @tipLista = 0 OR @tipLista = 1    " & vbCrLf &
"	BEGIN    " & vbCrLf &
"		SELECT @nr = COUNT(codMaterial) FROM MaterialTehnologic     " & vbCrLf &
"		WHERE Denumire = @denumMaterialOferta    " & vbCrLf &
"	        " & vbCrLf &
"		IF @nr <> 0    " & vbCrLf &
"			SELECT @codMaterial = codMaterial FROM MaterialTehnologic     " & vbCrLf &
"			WHERE Denumire = @denumMaterialOferta    " & vbCrLf &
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
"						@codCAEN = @codCAEN,    " & vbCrLf &
"						@codCPSA = @codCPSA,    " & vbCrLf &
"						@codLista = @codLista,    " & vbCrLf &
"						@Raport = @RaportMaterialLista,    " & vbCrLf &
"						@codEx = @codEx,    " & vbCrLf &
"						@UM = @UM" & vbCrLf &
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
    Private _addMaterialTehnologicNou As String = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf &
"	@codMaterial bigint,    " & vbCrLf &
"	@Denumire varchar(255),    " & vbCrLf &
"	@Pret449 FLOAT,    " & vbCrLf &
"	@Moneda varchar(255),    " & vbCrLf &
"	@Greutate FLOAT,    " & vbCrLf &
"	@codCAEN int,    " & vbCrLf &
"	@codCPSA int,    	" & vbCrLf &
"	@codEx varchar(255),    " & vbCrLf &
"	@UM varchar(255)    " & vbCrLf &
"AS    " & vbCrLf &
"BEGIN    " & vbCrLf &
"	    " & vbCrLf &
"	SET NOCOUNT ON;    " & vbCrLf &
"    " & vbCrLf &
"	DECLARE @Pozitie int    " & vbCrLf &
"	DECLARE @indice90_92 FLOAT   " & vbCrLf &
"	DECLARE @indice92_97 FLOAT   " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf &
"	DECLARE @indice2000_now FLOAT   " & vbCrLf &
"	DECLARE @pret FLOAT   " & vbCrLf &
"    DECLARE @DataPretRef datetime   " & vbCrLf &
"	DECLARE @PretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
"    DECLARE @prefixPretRef int " & vbCrLf &
"" & vbCrLf &
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf &
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf &
"	   " & vbCrLf &
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN   " & vbCrLf &
"	ORDER BY Data DESC   " & vbCrLf &
"	" & vbCrLf &
"	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)    " & vbCrLf &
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
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf &
"	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf &
"    " & vbCrLf &
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf &
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf &
"" & vbCrLf &
"	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf &
"	VALUES (@codMaterial, @prefixPretRef, @Pret, @Moneda)" & vbCrLf &
"   " & vbCrLf &
"" & vbCrLf &
"	SELECT @codMaterial" & vbCrLf &
"    " & vbCrLf &
"END"
    ''' <summary>
    ''' Extends the material creation with Fraht and MonedaFraht columns and a fourth period factor.
    ''' When Versiune.prefixPretRef is 21 or more, CAEN.[00-05]/100 also multiplies the price; below
    ''' 21 the factor is 1. With prefix 25 and [00-05] 130, every price gets a further ×1.3.
    ''' Reference rows are written in lei for every IndexReferinta prefix that has an index for the
    ''' material's CAEN. The CASE tests the current Versiune prefix, not each row's own PrefixData,
    ''' so one cutoff covers every row that is inserted.
    ''' </summary>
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
    Private _addMaterialTehnologicNouLista_Inainte_De_196 As String = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf &
"	@codMaterial bigint,    " & vbCrLf &
"	@Denumire varchar(255),    " & vbCrLf &
"	@Pret FLOAT,    " & vbCrLf &
"	@Moneda varchar(255),    " & vbCrLf &
"	@Greutate FLOAT,    " & vbCrLf &
"	@codCAEN int,    " & vbCrLf &
"	@codCPSA int,    " & vbCrLf &
"	@codLista int = NULL,    " & vbCrLf &
"	@Raport FLOAT = NULL,    " & vbCrLf &
"	@codEx varchar(255),    " & vbCrLf &
"	@UM varchar(255)" & vbCrLf &
"AS    " & vbCrLf &
"BEGIN    " & vbCrLf &
"	    " & vbCrLf &
"	SET NOCOUNT ON;    " & vbCrLf &
"" & vbCrLf &
"	DECLARE @Pozitie int    " & vbCrLf &
"	DECLARE @indice90_92 FLOAT   " & vbCrLf &
"	DECLARE @indice92_97 FLOAT   " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf &
"	DECLARE @indice2000_now FLOAT   " & vbCrLf &
"	DECLARE @pret449 FLOAT   " & vbCrLf &
"    DECLARE @DataPretRef datetime   " & vbCrLf &
"	DECLARE @PretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
"	DECLARE @prefixPretRef int " & vbCrLf &
"    " & vbCrLf &
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf &
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf &
"	   " & vbCrLf &
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN   " & vbCrLf &
"	ORDER BY Data DESC   " & vbCrLf &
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
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)   " & vbCrLf &
"   " & vbCrLf &
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf &
"	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf &
"    " & vbCrLf &
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf &
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf &
"   " & vbCrLf &
"	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretMaterialTehnologic" & vbCrLf &
"						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf &
"	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf &
"				IndiceCAEN.PrefixData, " & vbCrLf &
"				'lei' AS Moneda, " & vbCrLf &
"				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf &
"					 * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret" & vbCrLf &
"	FROM         MaterialTehnologic INNER JOIN" & vbCrLf &
"						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf &
"						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf &
"						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf &
"						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf &
"	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf &
"   " & vbCrLf &
"	IF @codLista IS NOT NULL   " & vbCrLf &
"	BEGIN   " & vbCrLf &
"    " & vbCrLf &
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
"		DECLARE @tipLista int    " & vbCrLf &
"		    " & vbCrLf &
"		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf &
"		WHERE codListaResurse = @codLista    " & vbCrLf &
"	    " & vbCrLf &
"		IF @tipLista = 0    " & vbCrLf &
"			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf &
"	END   " & vbCrLf &
"" & vbCrLf &
"	SELECT @codMaterial" & vbCrLf &
"    " & vbCrLf &
"END"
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
    Private _addMijlocTransport As String = "ALTER PROCEDURE [dbo].[addMijlocTransport] " & vbCrLf &
"	@codAuto bigint, " & vbCrLf &
"	@codPretAuto bigint, " & vbCrLf &
"	@Denumire varchar(255), " & vbCrLf &
"    @Capacitate smallint, " & vbCrLf &
"    @codTipAuto int, " & vbCrLf &
"    @Proprietate varchar(255), " & vbCrLf &
"    @VitezaMedie smallint, " & vbCrLf &
"    @Pret FLOAT, " & vbCrLf &
"    @Data datetime, " & vbCrLf &
"    @Moneda varchar(255)," & vbCrLf &
"	@PretManopera FLOAT = null, " & vbCrLf &
"	@PretManoperaMoneda VarChar(255)," & vbCrLf &
"	@AlteCheltuieli FLOAT = null, " & vbCrLf &
"	@AlteCheltuieliMoneda VarChar(255)," & vbCrLf &
"	@ConsumCarburant FLOAT = null," & vbCrLf &
"	@codGrupParcAuto Integer" & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO ParcAuto(codAuto,codTipAuto,Denumire,Capacitatea,Proprietatea,VitezaMedie, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, ConsumCarburant) " & vbCrLf &
"	VALUES (@codAuto,@codTipAuto, @Denumire, @Capacitate, @Proprietate, @VitezaMedie, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @ConsumCarburant) " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO PretAuto(codAuto,codPretAuto,Data,Moneda,Pret) " & vbCrLf &
"	VALUES (@codAuto,@codPretAuto, @Data, @Moneda, @Pret) " & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Link_ParcAuto_GrupParcAuto (codGrupParcAuto, codParcAuto) " & vbCrLf &
"		VALUES (@codGrupParcAuto, @codAuto)" & vbCrLf &
" " & vbCrLf &
"	SELECT @codAuto " & vbCrLf &
" " & vbCrLf &
"END"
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
    Private _addNormaCompusa As String = "ALTER PROCEDURE [dbo].[addNormaCompusa]" & vbCrLf &
"	@codNormaCompusa bigint," & vbCrLf &
"	@Denumire varchar(max)," & vbCrLf &
"	@Simbol varchar(max)," & vbCrLf &
"	@UM varchar(max)," & vbCrLf &
"	@codArticol bigint" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"	SET NOCOUNT ON" & vbCrLf &
"	" & vbCrLf &
"	DECLARE @codNou bigint" & vbCrLf &
"	DECLARE @DenumireParinte varchar(255) " & vbCrLf &
"	DECLARE @SimbolParinte varchar(255) " & vbCrLf &
"	DECLARE @codUtilizator int" & vbCrLf &
"" & vbCrLf &
"	SET @DenumireParinte = ''" & vbCrLf &
"	SET @SimbolParinte = ''" & vbCrLf &
"" & vbCrLf &
"--	SELECT @DenumireParinte = Denumire, @SimbolParinte = ISNULL(Simbol,'')," & vbCrLf &
"--		@codUtilizator = codUtilizator" & vbCrLf &
"--	FROM Articole" & vbCrLf &
"--	WHERE codArticol = @codArticol" & vbCrLf &
"" & vbCrLf &
"	SET @codNou = @codNormaCompusa" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO NormaCompusa(codNormaCompusa, codArticol, Denumire, Simbol, UM, codUtilizator)" & vbCrLf &
"	VALUES (@codNou, @codArticol, @DenumireParinte + @Denumire, @SimbolParinte + @Simbol, @UM, @codUtilizator)" & vbCrLf &
"" & vbCrLf &
"	SELECT @codNou" & vbCrLf &
"" & vbCrLf &
"END"
    Private _addOfertaMaterialListaResurse As String = "ALTER PROCEDURE [dbo].[addOfertaMaterialListaResurse]   " & vbCrLf &
"	@partenerExistent bit,   " & vbCrLf &
"	@CodPartener bigint,   " & vbCrLf &
"	@CodMaterialOferta bigint,   " & vbCrLf &
"	@CodPretMaterialOferta bigint,   " & vbCrLf &
"	@codMaterial int,  " & vbCrLf &
"	@Raport FLOAT,  " & vbCrLf &
"	@DenumirePartener varchar(255) = NULL,   " & vbCrLf &
"	@Atribute varchar(255) = NULL,   " & vbCrLf &
"	@Judet varchar(255) = null,   " & vbCrLf &
"	@CodCAEN int,   " & vbCrLf &
"	@CodCPSA int,   " & vbCrLf &
"	@DenumireOferta varchar(255),   " & vbCrLf &
"	@UM varchar(255),   " & vbCrLf &
"	@CodEx varchar(255) = NULL,   " & vbCrLf &
"	@Pret FLOAT,   " & vbCrLf &
"	@Moneda varchar(255),   " & vbCrLf &
"	@DataPret datetime," & vbCrLf &
"	@DataMax datetime = NULL   " & vbCrLf &
"AS   " & vbCrLf &
"BEGIN   " & vbCrLf &
"	   " & vbCrLf &
"	SET NOCOUNT ON;   " & vbCrLf &
"   " & vbCrLf &
"    IF @partenerExistent = 0   " & vbCrLf &
"	BEGIN   " & vbCrLf &
"		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" & vbCrLf &
"		BEGIN" & vbCrLf &
"			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" & vbCrLf &
"		END " & vbCrLf &
"		ELSE" & vbCrLf &
"		BEGIN" & vbCrLf &
"			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)   " & vbCrLf &
"			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)   " & vbCrLf &
"		END" & vbCrLf &
"	END   " & vbCrLf &
"	   " & vbCrLf &
"	DECLARE @codMONou bigint   " & vbCrLf &
"	   " & vbCrLf &
"	SET @codMONou = @CodMaterialOferta   " & vbCrLf &
"   " & vbCrLf &
"	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)   " & vbCrLf &
"	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)   " & vbCrLf &
"	   " & vbCrLf &
"	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf &
"	VALUES (@CodCAEN, @CodCPSA, @codMONou)   " & vbCrLf &
"   " & vbCrLf &
"	DECLARE @codPMONou bigint   " & vbCrLf &
"   " & vbCrLf &
"	SET @codPMONou = @CodPretMaterialOferta   " & vbCrLf &
"   " & vbCrLf &
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)   " & vbCrLf &
"	VALUES (@codMONou, @codPMONou, @DataPret, @DataMax, @Moneda, @Pret, 0)   " & vbCrLf &
"   " & vbCrLf &
"	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial,codMaterialOferta,Raport)  " & vbCrLf &
"	VALUES(@codMaterial, @codMONou, @Raport)  " & vbCrLf &
"END"
    ''' <summary>
    ''' Inserts a single PretEchipament row from the arguments. It has no SET NOCOUNT and no SELECT,
    ''' so the caller sees only a rows-affected count. The parameters are not declared in column
    ''' order, which matters only for positional calls; named arguments are not affected.
    ''' </summary>
    Private _addPretEchipament As String = "ALTER PROCEDURE [dbo].[addPretEchipament] " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Pret FLOAT, " & vbCrLf &
"	@Moneda varchar(255), " & vbCrLf &
"	@codEchipament bigint, " & vbCrLf &
"	@codPretEchipament bigint " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, Pret, Moneda) " & vbCrLf &
"	VALUES(@codPretEchipament,@codEchipament, @Data, @Pret, @Moneda) " & vbCrLf &
"END"
    Private _addPretManopera As String = "ALTER PROCEDURE [dbo].[addPretManopera] " & vbCrLf &
"	@codManopera int, " & vbCrLf &
"	@codPretManopera bigint, " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Moneda varchar(255), " & vbCrLf &
"	@Pret FLOAT " & vbCrLf &
"AS" & vbCrLf &
"BEGIN " & vbCrLf &
" " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
"	 " & vbCrLf &
"	DECLARE @codPretNou bigint " & vbCrLf &
" " & vbCrLf &
"	SET @codPretNou = @codPretManopera " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"	VALUES ( @codManopera, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbCrLf &
"" & vbCrLf &
"	SELECT @codPretNou" & vbCrLf &
" " & vbCrLf &
"END"
    ''' <summary>
    ''' Adds one vehicle price under the caller's code and returns it. No IndexPretReferinta column
    ''' is written here, unlike the labour and transport price procedures, which set it to 0.
    ''' </summary>
    Private _addPretMijlocTransport As String = "ALTER PROCEDURE [dbo].[addPretMijlocTransport] " & vbCrLf &
"	@codAuto int, " & vbCrLf &
"	@codPretAuto bigint, " & vbCrLf &
"	@Pret FLOAT, " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Moneda varchar(255) " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf &
"	-- interfering with SELECT statements. " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"    DECLARE @codPret bigint " & vbCrLf &
"	 " & vbCrLf &
"	SET @codPret = @codPretAuto " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO PretAuto (codAuto, codPretAuto, Data, Moneda, Pret) " & vbCrLf &
"	VALUES (@codAuto, @codPret, @Data, @Moneda, @Pret) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codPret " & vbCrLf &
"END"
    ''' <summary>
    ''' Adds one transport price under the caller's code, with IndexPretReferinta 0 so that it stays
    ''' apart from the reference rows, and returns the code.
    ''' </summary>
    Private _addPretTransport As String = "ALTER PROCEDURE [dbo].[addPretTransport] " & vbCrLf &
"	@codTransport int, " & vbCrLf &
"	@codPretTransport bigint, " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Moneda varchar(255), " & vbCrLf &
"	@Pret FLOAT " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
" " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
"	 " & vbCrLf &
"	DECLARE @codPretNou bigint " & vbCrLf &
" " & vbCrLf &
"	SET @codPretNou = @codPretTransport " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"	VALUES ( @codTransport, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbCrLf &
"" & vbCrLf &
"	SELECT @codPretNou" & vbCrLf &
" " & vbCrLf &
"END"
    Private _addPreturiReferintaManopera As String = "ALTER PROCEDURE [dbo].[addPreturiReferintaManopera]  " & vbCrLf &
"	@Data datetime,  " & vbCrLf &
"	@codPretManopera bigint  " & vbCrLf &
"AS  " & vbCrLf &
"BEGIN  " & vbCrLf &
"	SET NOCOUNT ON;  " & vbCrLf &
"  " & vbCrLf &
"	DECLARE @codManopera bigint	  " & vbCrLf &
"	DECLARE @codPret bigint  " & vbCrLf &
"	DECLARE @indice90_92 FLOAT  " & vbCrLf &
"	DECLARE @indice92_97 FLOAT  " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT  " & vbCrLf &
"	DECLARE @prefixNou bigint  " & vbCrLf &
"	DECLARE @pret449 FLOAT	  " & vbCrLf &
"	DECLARE @indiceCAEN FLOAT  " & vbCrLf &
"	DECLARE @codCAEN bigint  " & vbCrLf &
"	DECLARE @valIndici FLOAT  " & vbCrLf &
"	  " & vbCrLf &
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
"	  " & vbCrLf &
"	print 'Data ' + cast(@data as varchar)  " & vbCrLf &
"	  " & vbCrLf &
"	-- se determina indicii pentru calcul  " & vbCrLf &
"	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbCrLf &
"	print 'CodCAEN : ' + cast(@codcaen as varchar)  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf &
"	FROM CAEN  " & vbCrLf &
"	WHERE codCAEN = @codCAEN  " & vbCrLf &
"	print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar)  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf &
"  " & vbCrLf &
"	print 'IndiceCAEN =' + cast(@indicecaen as varchar)  " & vbCrLf &
"  " & vbCrLf &
"	-- se determina valoarea produsului indicilor  " & vbCrLf &
"	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf &
"  " & vbCrLf &
"	print 'ValIndici = ' + cast(@valindici as varchar)  " & vbCrLf &
"	-- calcul prefix nou  " & vbCrLf &
"	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf &
"	print 'PrefixNou = ' + cast(@prefixnou as varchar)  " & vbCrLf &
"  " & vbCrLf &
"	SET @codPret = @codPretManopera  " & vbCrLf &
"  " & vbCrLf &
"	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"		SELECT Manopera.codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf &
"			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf &
"		FROM Manopera LEFT OUTER JOIN PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbCrLf &
"	WHERE PretManopera.codManopera IS NULL" & vbCrLf &
"  " & vbCrLf &
"	  " & vbCrLf &
"END  "
    ''' <summary>
    ''' First makes sure IndexReferinta has a row for the month's prefix, adding one dated on the
    ''' first of the month if needed, and a -100 prefix is added the same way. It then writes one
    ''' lei reference price per material that has no PretMaterialTehnologic row yet. The price is
    ''' Pret449 times the three period columns and the index of that exact first-of-month date, over
    ''' 1e8. A material whose CAEN has no index for that date gets no row. The CPSA join has to
    ''' match both codCPSA and codCAEN.
    ''' </summary>
    Private _addPreturiReferintaMateriale As String = "ALTER PROCEDURE [dbo].[addPreturiReferintaMateriale]  " & vbCrLf &
"	@Data datetime  " & vbCrLf &
"AS  " & vbCrLf &
"BEGIN  " & vbCrLf &
"	SET NOCOUNT ON;  " & vbCrLf &
"  " & vbCrLf &
"	  " & vbCrLf &
"  " & vbCrLf &
"	DECLARE @codMaterial bigint  " & vbCrLf &
"	DECLARE @codPret bigint	  " & vbCrLf &
"	DECLARE @prefix bigint  " & vbCrLf &
"		  " & vbCrLf &
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
"  " & vbCrLf &
"	-- calcul prefix nou  " & vbCrLf &
"	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf &
"" & vbCrLf &
"	IF NOT EXISTS(SELECT IndexPretReferinta FROM IndexReferinta WHERE IndexPretReferinta = @prefix)" & vbCrLf &
"		INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf &
"		VALUES (@prefix, @Data)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf &
"		SELECT MaterialTehnologic.codMaterial, @prefix, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 AS Pret, 'lei'" & vbCrLf &
"		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf &
"			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf &
"			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf &
"			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf &
"			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf &
"			LEFT OUTER JOIN PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf &
"		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND PretMaterialTehnologic.codMaterial IS NULL" & vbCrLf &
" " & vbCrLf &
"END  "
    Private _addPreturiReferintaTransport As String = "ALTER PROCEDURE [dbo].[addPreturiReferintaTransport]  " & vbCrLf &
"	@Data datetime,  " & vbCrLf &
"	@codPretTransport bigint  " & vbCrLf &
"AS  " & vbCrLf &
"BEGIN  " & vbCrLf &
"	SET NOCOUNT ON;  " & vbCrLf &
"  " & vbCrLf &
"	DECLARE @codTransport bigint	  " & vbCrLf &
"	DECLARE @tip varchar(255)  " & vbCrLf &
"	DECLARE @codPret bigint  " & vbCrLf &
"	DECLARE @pretReferinta FLOAT  " & vbCrLf &
"	DECLARE @indice90_92 FLOAT  " & vbCrLf &
"	DECLARE @indice92_97 FLOAT  " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT  " & vbCrLf &
"	DECLARE @prefixNou bigint  " & vbCrLf &
"	DECLARE @pret449 FLOAT  " & vbCrLf &
"	DECLARE @pret FLOAT  " & vbCrLf &
"	DECLARE @indiceCAEN FLOAT  " & vbCrLf &
"	DECLARE @codCAEN bigint  " & vbCrLf &
"	DECLARE @valIndici FLOAT  " & vbCrLf &
"	  " & vbCrLf &
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
"  " & vbCrLf &
"	-- calcul prefix nou  " & vbCrLf &
"	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf &
"  " & vbCrLf &
"	-- se determina indicii pentru calcul  " & vbCrLf &
"	  " & vbCrLf &
"	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf &
"	FROM CAEN  " & vbCrLf &
"	WHERE codCAEN = 0" & vbCrLf &
"  " & vbCrLf &
"	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = 0 AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf &
"  " & vbCrLf &
"	-- se determina valoarea produsului indicilor  " & vbCrLf &
"	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf &
"  " & vbCrLf &
"  " & vbCrLf &
"	SET @codPret = @codPretTransport  " & vbCrLf &
"  " & vbCrLf &
"	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"		SELECT Transport.codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY Transport.codTransport)), @data, 'lei',  Pret449 * @valIndici, @prefixNou  " & vbCrLf &
"		FROM Transport LEFT OUTER JOIN PretTransport ON Transport.codTransport = PretTransport.codTransport" & vbCrLf &
"	WHERE PretTransport.codTransport IS NULL" & vbCrLf &
"  " & vbCrLf &
"		  " & vbCrLf &
"END  "
    Private _addPreturiReferintaUtilaj As String = "ALTER PROCEDURE [dbo].[addPreturiReferintaUtilaj]  " & vbCrLf &
"	@Data datetime,  " & vbCrLf &
"	@codPretUtilaj bigint  " & vbCrLf &
"AS  " & vbCrLf &
"BEGIN  " & vbCrLf &
"	SET NOCOUNT ON;  " & vbCrLf &
"  " & vbCrLf &
"	DECLARE @codUtilaj bigint	  " & vbCrLf &
"	DECLARE @tip varchar(255)  " & vbCrLf &
"	DECLARE @codPret bigint  " & vbCrLf &
"	DECLARE @pretReferinta FLOAT  " & vbCrLf &
"	DECLARE @indice90_92 FLOAT  " & vbCrLf &
"	DECLARE @indice92_97 FLOAT  " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT  " & vbCrLf &
"	DECLARE @prefixNou bigint  " & vbCrLf &
"	DECLARE @pret449 FLOAT  " & vbCrLf &
"	DECLARE @pret FLOAT  " & vbCrLf &
"	DECLARE @indiceCAEN FLOAT  " & vbCrLf &
"	DECLARE @codCAEN bigint  " & vbCrLf &
"	DECLARE @valIndiciTermic FLOAT  " & vbCrLf &
"	DECLARE @valIndiciElectric FLOAT  " & vbCrLf &
"	  " & vbCrLf &
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
"  " & vbCrLf &
"	-- calcul prefix nou  " & vbCrLf &
"	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf &
"  " & vbCrLf &
"	-- se determina indicii pentru calcul  " & vbCrLf &
"	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf &
"	FROM CAEN  " & vbCrLf &
"	WHERE codCAEN = @codCAEN  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf &
"  " & vbCrLf &
"	-- se determina valoarea produsului indicilor  " & vbCrLf &
"	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf &
"	FROM CAEN  " & vbCrLf &
"	WHERE codCAEN = @codCAEN  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf &
"	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf &
"  " & vbCrLf &
"	-- se determina valoarea produsului indicilor  " & vbCrLf &
"	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf &
"  " & vbCrLf &
"	SET @codPret = @codPretUtilaj  " & vbCrLf &
"  " & vbCrLf &
"	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"		SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf &
"			case tip  " & vbCrLf &
"				WHEN 'termic' THEN Pret449 * @valIndiciTermic  " & vbCrLf &
"				WHEN 'electric' THEN Pret449 * @valIndiciElectric  " & vbCrLf &
"			end , @prefixNou  " & vbCrLf &
"		FROM Utilaj LEFT OUTER JOIN PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj " & vbCrLf &
"	WHERE PretUtilaj.codUtilaj IS NULL " & vbCrLf &
"  " & vbCrLf &
"		  " & vbCrLf &
"END "
    ''' <summary>
    ''' Adds one machine price and, unlike the other single-price procedures here, stamps it with
    ''' the current Versiune.PrefixPretRef instead of 0, so the row counts under the current
    ''' reference period. It has no SET NOCOUNT, so a row count comes back before the result set
    ''' holding the code.
    ''' </summary>
    Private _addPretUtilaj As String = "ALTER PROCEDURE [dbo].[addPretUtilaj]  " & vbCrLf &
"	@codUtilaj int,  " & vbCrLf &
"	@codPretUtilaj bigint,  " & vbCrLf &
"	@Data datetime,  " & vbCrLf &
"	@Pret FLOAT,  " & vbCrLf &
"	@Moneda varchar(255)  " & vbCrLf &
"AS  " & vbCrLf &
"BEGIN  " & vbCrLf &
"  " & vbCrLf &
"	DECLARE @codPretNou bigint  " & vbCrLf &
"	DECLARE @IndexPretReferinta int" & vbCrLf &
"	  " & vbCrLf &
"	SET @codPretNou = @codPretUtilaj  " & vbCrLf &
"" & vbCrLf &
"	SELECT @IndexPretReferinta = PrefixPretRef FROM Versiune" & vbCrLf &
"  " & vbCrLf &
"	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Pret, Moneda, IndexPretReferinta)  " & vbCrLf &
"	VALUES (@codUtilaj, @codPretNou, @Data, @Pret, @Moneda, @IndexPretReferinta)  " & vbCrLf &
"  " & vbCrLf &
"	SELECT @codPretNou" & vbCrLf &
"" & vbCrLf &
"END"
    ''' <summary>
    ''' Writes one offer price under the caller's code and returns that code as a result set.
    ''' AddUtilajOferta captures that result set with INSERT ... EXEC into a table variable, so in
    ''' that path it never reaches the outer caller. The DataMax column is not written.
    ''' </summary>
    Private _addPretUtilajOferta As String = "ALTER PROCEDURE [dbo].[addPretUtilajOferta]" & vbCrLf &
"	@codUtilajOferta bigint," & vbCrLf &
"	@codPretUtilajOferta bigint," & vbCrLf &
"	@Pret float," & vbCrLf &
"	@Moneda varchar(255)," & vbCrLf &
"	@Data datetime," & vbCrLf &
"	@DataMax datetime = NULL" & vbCrLf &
"AS" & vbCrLf &
"BEGIN	" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO PretUtilajOferta(codUtilajOferta, codPretUtilajOferta, Pret, Moneda, Data)" & vbCrLf &
"	VALUES (@codUtilajOferta, @codPretUtilajOferta, @Pret, @Moneda, @Data)" & vbCrLf &
"" & vbCrLf &
"	SELECT @codPretUtilajOferta" & vbCrLf &
"" & vbCrLf &
"END"
    ''' <summary>
    ''' Inserts one vehicle type under the caller's code and returns that code.
    ''' </summary>
    Private _addTipAuto As String = "ALTER PROCEDURE [dbo].[addTipAuto] " & vbCrLf &
"	@codTipAuto bigint, " & vbCrLf &
"	@Denumire varchar(255) " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf &
"	-- interfering with SELECT statements. " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
"	DECLARE @codTip bigint " & vbCrLf &
" " & vbCrLf &
"	SET @codTip = @codTipAuto " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO TipAuto (codTipAuto, Denumire) " & vbCrLf &
"	VALUES (@codTip, @Denumire) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codTip " & vbCrLf &
"END"
    Private _addTransport As String = "ALTER PROCEDURE [dbo].[addTransport] " & vbCrLf &
"	@codTransport bigint, " & vbCrLf &
"	@codPretTransport bigint, " & vbCrLf &
"	@Denumire varchar(255), " & vbCrLf &
"    @UM varchar(25), " & vbCrLf &
"    @Pret FLOAT, " & vbCrLf &
"	@Moneda varchar(255), " & vbCrLf &
"    @Data datetime, " & vbCrLf &
"	@PretManopera FLOAT = null, " & vbCrLf &
"	@PretManoperaMoneda VarChar(255)," & vbCrLf &
"	@AlteCheltuieli FLOAT = null, " & vbCrLf &
"	@AlteCheltuieliMoneda VarChar(255)," & vbCrLf &
"	@codEx varchar(255) = null," & vbCrLf &
"	@ConsumCarburant FLOAT = null," & vbCrLf &
"	@codGrupTransport Integer = null" & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"	DECLARE @codTransportNou bigint " & vbCrLf &
"	DECLARE @codPretTransportReferinta int " & vbCrLf &
"	DECLARE @dataPretRef datetime " & vbCrLf &
"	DECLARE @prefixPretRef int " & vbCrLf &
"	DECLARE @indice90_92 FLOAT " & vbCrLf &
"	DECLARE @indice92_97 FLOAT " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT " & vbCrLf &
"	DECLARE @indiceref FLOAT " & vbCrLf &
"	DECLARE @pret449 FLOAT " & vbCrLf &
"	DECLARE @pretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
" " & vbCrLf &
"	SET @codTransportNou = @codTransport " & vbCrLf &
" " & vbCrLf &
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbCrLf &
"	FROM CAEN WHERE codCAEN = 0 -- resursa transport este introdusa in Diverse" & vbCrLf &
"	 " & vbCrLf &
"	SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbCrLf &
"	FROM Versiune " & vbCrLf &
" " & vbCrLf &
"	SELECT @indiceref = valoare FROM IndiceCAEN  " & vbCrLf &
"	WHERE codCAEN = 0 AND DATEDIFF(day,data,@datapretref) = 0 " & vbCrLf &
" " & vbCrLf &
"	SET @pretLei = @Pret " & vbCrLf &
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf &
"	BEGIN " & vbCrLf &
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf &
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf &
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf &
" " & vbCrLf &
"		SET @pretLei = @pretLei * @cursEuro " & vbCrLf &
"	END " & vbCrLf &
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000) " & vbCrLf &
" " & vbCrLf &
"	INSERT INTO Transport (codTransport, codEx, Denumire, Pret449, UM, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, ConsumCarburant) " & vbCrLf &
"	VALUES ( @codTransportNou, @codEx, @Denumire, @pret449, @UM, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @ConsumCarburant) " & vbCrLf &
" " & vbCrLf &
"	SELECT @codPretTransportReferinta = MAX(codPretTransport) " & vbCrLf &
"	FROM PretTransport " & vbCrLf &
"	WHERE codPretTransport BETWEEN 50000000 AND 100000000 " & vbCrLf &
" " & vbCrLf &
"	IF @codPretTransportReferinta IS NULL " & vbCrLf &
"		SET @codPretTransportReferinta = 50000001 " & vbCrLf &
"	ELSE " & vbCrLf &
"		SET @codPretTransportReferinta = @codPretTransportReferinta + 1 " & vbCrLf &
" " & vbCrLf &
"	 " & vbCrLf &
" " & vbCrLf &
"	/*INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"	VALUES (@codTransportNou, @codPretTransportReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef)*/" & vbCrLf &
"		INSERT INTO PretTransport" & vbCrLf &
"							  (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)" & vbCrLf &
"		SELECT     IndexReferinta.IndexPretReferinta * 100000000 + Transport.codTransport * SIGN(IndexReferinta.IndexPretReferinta) AS codPretTransport, Transport.codTransport, " & vbCrLf &
"							  IndexReferinta.DataPretReferinta, IndexReferinta.IndexPretReferinta, 'lei' AS Moneda, Transport.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf &
"							  * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret" & vbCrLf &
"		FROM         IndiceCAEN INNER JOIN" & vbCrLf &
"							  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf &
"							  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta CROSS JOIN" & vbCrLf &
"							  Transport" & vbCrLf &
"		WHERE     (IndiceCAEN.codCAEN = 6024) AND (Transport.codTransport = @codTransportNou)" & vbCrLf &
" " & vbCrLf &
" 	 " & vbCrLf &
"	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"	VALUES (@codTransportNou, @codPretTransport, @Data, @Moneda, @Pret, 0) " & vbCrLf &
"" & vbCrLf &
"	IF @codGrupTransport IS NOT NULL " & vbCrLf &
"		INSERT INTO Link_Transport_GrupTransport (codGrupTransport, codTransport) " & vbCrLf &
"		VALUES (@codGrupTransport, @codTransportNou)" & vbCrLf &
"  " & vbCrLf &
"	SELECT @codTransportNou " & vbCrLf &
"END"
    Private _addUtilaj As String = "ALTER PROCEDURE [dbo].[addUtilaj] " & vbCrLf &
"	@codUtilaj bigint, " & vbCrLf &
"	@codPretUtilaj bigint, " & vbCrLf &
"	@Denumire VarChar(255), " & vbCrLf &
"    @UM VarChar(255), " & vbCrLf &
"    @Tip VarChar(255), " & vbCrLf &
"    @Consum FLOAT = null , " & vbCrLf &
"    @codEx VarChar(255) = null, " & vbCrLf &
"	@PretManopera FLOAT = null, " & vbCrLf &
"	@PretManoperaMoneda VarChar(255)," & vbCrLf &
"	@AlteCheltuieli FLOAT = null, " & vbCrLf &
"	@AlteCheltuieliMoneda VarChar(255)," & vbCrLf &
"	@Pret FLOAT = null, " & vbCrLf &
"	@Pret449 FLOAT = null, " & vbCrLf &
"	@Moneda VarChar(255), " & vbCrLf &
"    @Data DateTime," & vbCrLf &
"	@codGrupUtilaj Integer = null," & vbCrLf &
"	@codLista bigint = null," & vbCrLf &
"	@Raport FLOAT = null" & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
"	DECLARE @codPret bigint " & vbCrLf &
"	DECLARE @prefixPretRef int " & vbCrLf &
"	DECLARE @dataPretRef datetime " & vbCrLf &
"	DECLARE @indice90_92 FLOAT " & vbCrLf &
"	DECLARE @indice92_97 FLOAT " & vbCrLf &
"	DECLARE @indice97_2000 FLOAT " & vbCrLf &
"	DECLARE @indiceCurent FLOAT " & vbCrLf &
"	DECLARE @codCAEN int " & vbCrLf &
"	DECLARE @pretLei FLOAT " & vbCrLf &
"	DECLARE @cursEuro FLOAT " & vbCrLf &
" " & vbCrLf &
"	SELECT @codCAEN=codCAEN, @indice90_92=[90-92], @indice92_97=[92-97], " & vbCrLf &
"		@indice97_2000 = [97-2000] FROM CAEN WHERE Denumire='Utilaj ' + @Tip " & vbCrLf &
" " & vbCrLf &
"	IF @codCAEN IS NOT NULL " & vbCrLf &
"	BEGIN " & vbCrLf &
"		SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune " & vbCrLf &
" " & vbCrLf &
"		SELECT @indiceCurent = Valoare, @prefixPretRef = PrefixData FROM indiceCAEN  " & vbCrLf &
"		WHERE DATEDIFF(day,Data,@dataPretRef)=0 AND codCAEN = @codCAEN " & vbCrLf &
" " & vbCrLf &
"		IF @Pret449 IS NULL " & vbCrLf &
"		BEGIN " & vbCrLf &
"			SET @pretLei = @Pret " & vbCrLf &
"			IF LOWER(@Moneda) = 'euro' " & vbCrLf &
"			BEGIN " & vbCrLf &
"				SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf &
"					(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf &
"					ON CursEuro.Data = CursRecent.Data " & vbCrLf &
"				SET @pretLei = @pretLei * @cursEuro " & vbCrLf &
"			END " & vbCrLf &
"			 " & vbCrLf &
"			SET @pret449= @pretLei/(@indice90_92*@indice92_97*@indice97_2000*@indiceCurent/1e8) " & vbCrLf &
"		END " & vbCrLf &
"		ELSE " & vbCrLf &
"		BEGIN " & vbCrLf &
"			SET @Pret = @Pret449 * (@indice90_92*@indice92_97*@indice97_2000*@indiceCurent/1e8) " & vbCrLf &
"			SET @Moneda = 'lei' " & vbCrLf &
"		END " & vbCrLf &
" " & vbCrLf &
"		INSERT INTO Utilaj(codUtilaj, codEx, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, Tip, UM) " & vbCrLf &
"		VALUES(@codUtilaj, @codEx, @Consum, @Denumire, @Pret449, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @Tip, @UM) " & vbCrLf &
"		 " & vbCrLf &
"		INSERT INTO PretUtilaj" & vbCrLf &
"                      (codUtilaj, codPretUtilaj, Moneda, Pret, Data, IndexPretReferinta)" & vbCrLf &
"		SELECT     Utilaj.codUtilaj, IndexReferinta.IndexPretReferinta * 100000000 + Utilaj.codUtilaj * SIGN(IndexReferinta.IndexPretReferinta) AS codPret, 'lei' AS Moneda, " & vbCrLf &
"							  Utilaj.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret, IndexReferinta.DataPretReferinta, " & vbCrLf &
"							  IndexReferinta.IndexPretReferinta" & vbCrLf &
"		FROM         Utilaj CROSS JOIN" & vbCrLf &
"							  CAEN INNER JOIN" & vbCrLf &
"							  IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf &
"							  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf &
"		WHERE     (Utilaj.codUtilaj = @codUtilaj) AND (CAEN.codCAEN =" & vbCrLf &
"								  (SELECT     (CASE Utilaj_1.tip WHEN 'electric' THEN 4 WHEN 'termic' THEN 3 END) AS Expr1" & vbCrLf &
"									FROM          Utilaj AS Utilaj_1 WHERE Utilaj_1.codUtilaj = @codUtilaj))" & vbCrLf &
" " & vbCrLf &
"		DECLARE @difDate int " & vbCrLf &
"		SET @difDate = DATEDIFF(day,@dataPretRef, @Data) " & vbCrLf &
"		IF @difDate = 0 " & vbCrLf &
"			SET @Data = DATEADD(day,1,@Data) " & vbCrLf &
" " & vbCrLf &
"		SET @codPret = @codPretUtilaj " & vbCrLf &
" " & vbCrLf &
"		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf &
"		VALUES (@codUtilaj, @codPret, @Data, @Moneda, @Pret, 0)  " & vbCrLf &
"" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			INSERT INTO Link_Utilaj_GrupUtilaj (codGrupUtilaj, codUtilaj) " & vbCrLf &
"			VALUES (@codGrupUtilaj, @codUtilaj)" & vbCrLf &
"" & vbCrLf &
"		IF @codLista IS NOT NULL " & vbCrLf &
"		BEGIN " & vbCrLf &
"			DECLARE @Pozitie bigint " & vbCrLf &
"" & vbCrLf &
"			SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Utilaj " & vbCrLf &
"			WHERE codListaResurse = @codLista " & vbCrLf &
"" & vbCrLf &
"			IF @Pozitie IS NULL " & vbCrLf &
"				SET @Pozitie = 1 " & vbCrLf &
"			ELSE " & vbCrLf &
"				SET @Pozitie = @Pozitie + 1 " & vbCrLf &
"" & vbCrLf &
"			INSERT INTO Link_ListaResurse_Utilaj (codListaResurse, codUtilaj, Pozitie, Raport) " & vbCrLf &
"			VALUES (@codLista, @codUtilaj, @Pozitie, @Raport) " & vbCrLf &
"" & vbCrLf &
"			UPDATE ListaResurse SET Tip = 3 WHERE codListaResurse = @codLista AND Tip = 0 " & vbCrLf &
"		END " & vbCrLf &
"		 " & vbCrLf &
"		SELECT @codUtilaj " & vbCrLf &
"	END " & vbCrLf &
"	ELSE " & vbCrLf &
"		SELECT -1 " & vbCrLf &
"END"
    Private _AddUtilajOferta As String = "ALTER PROCEDURE [dbo].[AddUtilajOferta]" & vbCrLf &
"	@codEx varchar(255) = NULL," & vbCrLf &
"	@codPartener bigint," & vbCrLf &
"	@Denumire varchar(255)," & vbCrLf &
"	@Tip varchar(255)," & vbCrLf &
"	@UM varchar(255)," & vbCrLf &
"	@ConsumCarburant float = NULL," & vbCrLf &
"	@Pret float," & vbCrLf &
"	@Moneda varchar(255)," & vbCrLf &
"	@Data datetime," & vbCrLf &
"	@pretAlteCheltMoneda varchar(255) = NULL," & vbCrLf &
"	@pretAlteChelt float = NULL," & vbCrLf &
"	@pretManoperaMoneda varchar(255) = NULL," & vbCrLf &
"	@pretManopera float = NULL," & vbCrLf &
"	@codUtilajOferta bigint OUTPUT," & vbCrLf &
"	@codPretUtilajOferta bigint" & vbCrLf &
"AS" & vbCrLf &
"BEGIN	" & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"" & vbCrLf &
"    INSERT INTO UtilajOferta(codUtilajOferta, codEx, Denumire, codPartener, UM, Tip, ConsumCarburant, pretAlteCheltMoneda, pretAlteChelt, pretManoperaMoneda, pretManopera)" & vbCrLf &
"	VALUES (@codUtilajOferta, @codEx, @Denumire, @codPartener, @UM, @Tip, @ConsumCarburant, @pretAlteCheltMoneda, @pretAlteChelt, @pretManoperaMoneda, @pretManopera)" & vbCrLf &
"" & vbCrLf &
"	DECLARE @pretNou TABLE (codPretUtilajOferta bigint)" & vbCrLf &
"	INSERT INTO @pretNou EXEC dbo.AddPretUtilajOferta" & vbCrLf &
"		@codUtilajOferta = @codUtilajOferta," & vbCrLf &
"		@codPretUtilajOferta = @codPretUtilajOferta," & vbCrLf &
"		@Pret = @Pret," & vbCrLf &
"		@Moneda = @Moneda," & vbCrLf &
"		@Data= @Data" & vbCrLf &
"" & vbCrLf &
"	SELECT @codUtilajOferta" & vbCrLf &
"END"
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
    Private _addValoriIndiciCAENNecompletatiData As String = "ALTER PROCEDURE [dbo].[addValoriIndiciCAENNecompletatiData] " & vbCrLf &
"	@Data datetime, " & vbCrLf &
"	@Valoare FLOAT " & vbCrLf &
" " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
"	 " & vbCrLf &
"	DECLARE @codIndice int " & vbCrLf &
" " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
" " & vbCrLf &
"	SET @codIndice = NULL		 " & vbCrLf &
" " & vbCrLf &
"		SELECT @codIndice = MAX(codIndice) FROM IndiceCAEN  " & vbCrLf &
"		WHERE codIndice > 50000000 " & vbCrLf &
" " & vbCrLf &
"		IF @codIndice IS NULL " & vbCrLf &
"			SET @codIndice = 50000001 " & vbCrLf &
"		 " & vbCrLf &
"		 " & vbCrLf &
"	INSERT INTO IndiceCAEN (codCAEN, codIndice, Data, PrefixData, Valoare) " & vbCrLf &
"		SELECT CAEN.codCAEN, @codIndice + (ROW_NUMBER() OVER (ORDER BY CAEN.codCAEN)),  " & vbCrLf &
"			@Data, dbo.getPrefixDataIndiceCAEN(@Data), @Valoare	 " & vbCrLf &
"		FROM CAEN LEFT JOIN ( " & vbCrLf &
"				SELECT codCAEN, codIndice FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data)=0 " & vbCrLf &
"			) IndiciNecompletati ON CAEN.codCAEN = IndiciNecompletati.codCAEN " & vbCrLf &
"		WHERE codIndice IS NULL " & vbCrLf &
" " & vbCrLf &
"     " & vbCrLf &
"END"
    Private _clonareRecapitulatie As String = "ALTER PROCEDURE [dbo].[clonareRecapitulatie]" & vbCrLf &
"	@codRecapitulatieClona bigint, " & vbCrLf &
"	@codRecapitulatie int, " & vbCrLf &
"	@codColectie int" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"	-- SET NOCOUNT ON added to prevent extra result sets from" & vbCrLf &
"	-- interfering with SELECT statements." & vbCrLf &
"	SET NOCOUNT ON;" & vbCrLf &
"" & vbCrLf &
"	DECLARE @codRecapClona bigint" & vbCrLf &
"	DECLARE @denumClona varchar(255)" & vbCrLf &
"	DECLARE @tipClona varchar(255)" & vbCrLf &
"" & vbCrLf &
"	SET @codRecapClona = @codRecapitulatieClona" & vbCrLf &
"" & vbCrLf &
"	SELECT @denumClona = 'Clona ' + Denumire FROM Recapitulatii WHERE codRecapitulatie = @codRecapitulatie" & vbCrLf &
"	SELECT @tipClona = Tip FROM Recapitulatii WHERE codRecapitulatie = @codRecapitulatie" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Recapitulatii (codRecapitulatie, codColectie, Denumire, Tip)" & vbCrLf &
"	VALUES (@codRecapClona, @codColectie, @denumClona, @tipClona)" & vbCrLf &
"" & vbCrLf &
"	INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (codIndice, codRecapitulatie, Pozitie, TipValoare, Valoare)" & vbCrLf &
"		SELECT codIndice, @codRecapClona, Pozitie, TipValoare, Valoare" & vbCrLf &
"		FROM Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf &
"		WHERE codRecapitulatie = @codRecapitulatie" & vbCrLf &
"" & vbCrLf &
"    SELECT @codRecapClona" & vbCrLf &
"" & vbCrLf &
"END"
    Private _indexarePreturiMaterialOferta As String = "ALTER PROCEDURE [dbo].[indexarePreturiMaterialOferta]    " & vbCrLf &
"	@codPartener int,   " & vbCrLf &
"	@ValoareIndexare FLOAT,   " & vbCrLf &
"	@PreturiRecente bit,   " & vbCrLf &
"	@Suprascriere bit,   " & vbCrLf &
"	@DataInceput Datetime = NULL   " & vbCrLf &
"AS   " & vbCrLf &
"BEGIN   " & vbCrLf &
"   " & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"		codMaterialOferta int,   " & vbCrLf &
"		codPretMaterialOferta int,   " & vbCrLf &
"		Pret FLOAT,   " & vbCrLf &
"		Data datetime,   " & vbCrLf &
"		Moneda varchar(255)   " & vbCrLf &
"	)   " & vbCrLf &
"	   " & vbCrLf &
"	DECLARE @codMatOf int   " & vbCrLf &
"	DECLARE @codPrMatOf int   " & vbCrLf &
"	DECLARE @pr FLOAT   " & vbCrLf &
"	DECLARE @dt datetime   " & vbCrLf &
"	DECLARE @mon varchar(255)   " & vbCrLf &
"   " & vbCrLf &
"	DECLARE @codPrNou int   " & vbCrLf &
"	DECLARE @dtPrNou DateTime   " & vbCrLf &
"   " & vbCrLf &
"    IF @PreturiRecente = 1    " & vbCrLf &
"	BEGIN   " & vbCrLf &
"		IF @Suprascriere = 1   " & vbCrLf &
"			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener    " & vbCrLf &
"				AND PMO.Data =    " & vbCrLf &
"					(   " & vbCrLf &
"						SELECT MAX(Data)    " & vbCrLf &
"						FROM PretMaterialOferta   " & vbCrLf &
"						WHERE codMaterialOferta = MO.codMaterialOferta   " & vbCrLf &
"					) 		   " & vbCrLf &
"		ELSE   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data,   " & vbCrLf &
"				PMO.Moneda   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener    " & vbCrLf &
"				AND PMO.Data =    " & vbCrLf &
"					(   " & vbCrLf &
"						SELECT MAX(Data)    " & vbCrLf &
"						FROM PretMaterialOferta   " & vbCrLf &
"						WHERE codMaterialOferta = MO.codMaterialOferta   " & vbCrLf &
"					)    " & vbCrLf &
"			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf &
"			   " & vbCrLf &
"			WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretMaterialOferta)    " & vbCrLf &
"				FROM PretMaterialOferta   " & vbCrLf &
"				WHERE codPretMaterialOferta > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"				SET @dtPrNou = @DataInceput   " & vbCrLf &
"				   " & vbCrLf &
"				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou)   " & vbCrLf &
"				BEGIN   " & vbCrLf &
"					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbCrLf &
"				END   " & vbCrLf &
"				   " & vbCrLf &
"				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4),0)   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf &
"			END  -- WHILE   " & vbCrLf &
"   " & vbCrLf &
"		END -- ELSE   " & vbCrLf &
"	END -- IF   " & vbCrLf &
"	ELSE   " & vbCrLf &
"	IF @PreturiRecente <> 1   " & vbCrLf &
"	BEGIN   " & vbCrLf &
"		IF @Suprascriere = 1   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener 		   " & vbCrLf &
"		END -- IF   " & vbCrLf &
"		ELSE   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data,   " & vbCrLf &
"				PMO.Moneda   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener    " & vbCrLf &
"				   " & vbCrLf &
"			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf &
"			   " & vbCrLf &
"			WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretMaterialOferta)    " & vbCrLf &
"				FROM PretMaterialOferta   " & vbCrLf &
"				WHERE codPretMaterialOferta > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"				SET @dtPrNou = @DataInceput   " & vbCrLf &
"				   " & vbCrLf &
"				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou)   " & vbCrLf &
"				BEGIN   " & vbCrLf &
"					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbCrLf &
"				END   " & vbCrLf &
"				   " & vbCrLf &
"				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4),0)   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf &
"			END  -- WHILE   " & vbCrLf &
"   " & vbCrLf &
"		END -- ELSE   " & vbCrLf &
"		   " & vbCrLf &
"		   " & vbCrLf &
"	END -- IF   " & vbCrLf &
"	   " & vbCrLf &
"END"
    Private _indexarePreturiReferintaMaterialTehnologic As String = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic]  	  " & vbCrLf &
"	@ValoareIndexare FLOAT,  " & vbCrLf &
"	@codCAEN int = null,  " & vbCrLf &
"	@codCPSA int = null," & vbCrLf &
"	@tipIndexare varchar(max) = ''," & vbCrLf &
"	@filtru varchar(max) = ''," & vbCrLf &
"	@IndexPretNou int = null," & vbCrLf &
"	@codMaterial int = null," & vbCrLf &
"	@IndexPretReferinta int = null," & vbCrLf &
"	@codPretMaterialOferta int = null" & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"" & vbCrLf &
"	DECLARE @clauzaR varchar(max)	" & vbCrLf &
"	DECLARE @PrefixPretRef bigint  	" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SELECT @clauzaR = ' AND PMT.codMaterial = ' + cast(@codMaterial as varchar(max)) + ' AND PMT.IndexPretReferinta = ' + cast(@IndexPretReferinta as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaR = ' AND PMT.codMaterial = ' + cast(@codMaterial	as varchar(max))" & vbCrLf &
"" & vbCrLf &
"	DECLARE @clauzaF varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SELECT @clauzaF = ' PretMaterialOferta.codPretMaterialOferta = ' + cast(@codPretMaterialOferta as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaF = ' Link_MaterialTehnologic_MaterialOferta.codMaterial = ' + cast(@codMaterial as varchar(max))" & vbCrLf &
"" & vbCrLf &
"	IF @tipIndexare = 'toate_preturile'	" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCAEN = -1					" & vbCrLf &
"			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+(CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100)),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic 		" & vbCrLf &
"		ELSE IF @codCAEN <> -1 AND @codCPSA <> -1  " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			DECLARE @sql varchar(max)" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"					FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf &
"					INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"					MT.codMaterial = LMTC.codMaterial" & vbCrLf &
"					WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))  +" & vbCrLf &
"					'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END" & vbCrLf &
"		ELSE IF @codCAEN <> -1 AND @codCPSA = -1" & vbCrLf &
"			BEGIN			 						" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf &
"								INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"								MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"							WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END" & vbCrLf &
"" & vbCrLf &
"		IF @codCAEN = -1		" & vbCrLf &
"			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialOferta 		" & vbCrLf &
"		ELSE " & vbCrLf &
"			BEGIN			 						" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf &
"								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf &
"								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf &
"							WHERE '" & vbCrLf &
"			SELECT @sql = @sql + @clauzaF" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END		" & vbCrLf &
"		end				" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta'" & vbCrLf &
"		begin	" & vbCrLf &
"		IF @codCAEN = -1	 " & vbCrLf &
"			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic 		" & vbCrLf &
"		ELSE IF @codCAEN <> -1 AND @codCPSA <> -1" & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf &
"							INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"							MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"						WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max)) +" & vbCrLf &
"							'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END" & vbCrLf &
"		ELSE IF @codCAEN <> -1 AND @codCPSA = -1" & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf &
"				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"				MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"			WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		end	 		" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_favorite'	" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCAEN = -1		" & vbCrLf &
"			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialOferta " & vbCrLf &
"		ELSE " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf &
"								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf &
"								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf &
"							WHERE '" & vbCrLf &
"			SELECT @sql = @sql + @clauzaF" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END		 				" & vbCrLf &
"		end" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_actuale'		" & vbCrLf &
"		begin" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codCAEN = -1" & vbCrLf &
"			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic " & vbCrLf &
"			WHERE IndexPretReferinta = @PrefixPretRef	" & vbCrLf &
"		ELSE IF @codCAEN <> -1 AND @codCPSA <> -1" & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf &
"								INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"								MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"							WHERE PMT.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCAEN = ' + cast(@codCAEN as varchar(max)) +" & vbCrLf &
"								'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE IF @codCAEN <> -1 AND @codCPSA = -1" & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf &
"							INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"							MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"						WHERE IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END		  	 " & vbCrLf &
"		end" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCAEN = -1  	" & vbCrLf &
"			UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf &
"			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf &
"								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial) as P" & vbCrLf &
"			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbCrLf &
"		ELSE IF @codCAEN <>-1 AND @codCPSA <>-1" & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretMaterialTehnologic inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PMT.codMaterial, PMT.Pret as Pret" & vbCrLf &
"							FROM         PretMaterialTehnologic PMT INNER JOIN" & vbCrLf &
"												  MaterialTehnologic ON PMT.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf &
"												  Link_MaterialTehnologic_CPSA ON PMT.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf &
"							where Link_MaterialTehnologic_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialTehnologic_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE  IF @codCAEN <>-1 AND @codCPSA =-1  " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretMaterialTehnologic inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PMT.codMaterial, PMT.Pret as Pret" & vbCrLf &
"							FROM         PretMaterialTehnologic PMT INNER JOIN" & vbCrLf &
"												  MaterialTehnologic ON PMT.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf &
"												  Link_MaterialTehnologic_CPSA ON PMT.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf &
"							where Link_MaterialTehnologic_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		end" & vbCrLf &
"	else IF @tipIndexare = 'preturile_favorite_actuale'" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCAEN =-1   	" & vbCrLf &
"			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialOferta inner join " & vbCrLf &
"			(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbCrLf &
"			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf &
"								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf &
"								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta) as P" & vbCrLf &
"			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	" & vbCrLf &
"		ELSE " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretMaterialOferta inner join " & vbCrLf &
"						(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbCrLf &
"						from" & vbCrLf &
"						(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbCrLf &
"						FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf &
"											  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"											  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf &
"											  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"											  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf &
"										WHERE ' + @clauzaF + ') as P" & vbCrLf &
"						group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END		" & vbCrLf &
"		end" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_favorite_maxime'" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCAEN =-1   	" & vbCrLf &
"			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialOferta inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codMaterialOferta" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbCrLf &
"			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf &
"								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf &
"								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta) as P" & vbCrLf &
"			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	" & vbCrLf &
"		ELSE " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf &
"			FROM PretMaterialOferta inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codMaterialOferta" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbCrLf &
"			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf &
"								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf &
"								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf &
"								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf &
"							WHERE ' + @clauzaF + ') as P" & vbCrLf &
"			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END		" & vbCrLf &
"		end" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf &
"		begin" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codCAEN =-1   	 " & vbCrLf &
"			INSERT INTO PretMaterialTehnologic " & vbCrLf &
"			SELECT codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic " & vbCrLf &
"			WHERE IndexPretReferinta = @PrefixPretRef	" & vbCrLf &
"		ELSE IF @codCAEN <>-1 AND @codCPSA <>-1  " & vbCrLf &
"			INSERT INTO PretMaterialTehnologic " & vbCrLf &
"			SELECT PMT.codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf &
"				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"				MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  " & vbCrLf &
"				AND LMTC.codCPSA = @codCPSA  " & vbCrLf &
"		ELSE IF @codCAEN <>-1 AND @codCPSA =-1  " & vbCrLf &
"			INSERT INTO PretMaterialTehnologic " & vbCrLf &
"			SELECT PMT.codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf &
"				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf &
"				MT.codMaterial = LMTC.codMaterial " & vbCrLf &
"			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  " & vbCrLf &
"		end	" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCAEN =-1   	" & vbCrLf &
"			INSERT INTO PretMaterialTehnologic " & vbCrLf &
"			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf &
"			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf &
"								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial) as P" & vbCrLf &
"			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbCrLf &
"		ELSE IF @codCAEN <>-1 AND @codCPSA <>-1  " & vbCrLf &
"			INSERT INTO PretMaterialTehnologic " & vbCrLf &
"			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf &
"			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf &
"								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf &
"			where Link_MaterialTehnologic_CPSA.codCAEN = @codCAEN and Link_MaterialTehnologic_CPSA.codCPSA = @codCPSA) as P" & vbCrLf &
"			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbCrLf &
"		ELSE  IF @codCAEN <>-1 AND @codCPSA =-1  " & vbCrLf &
"			INSERT INTO PretMaterialTehnologic " & vbCrLf &
"			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretMaterialTehnologic inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf &
"			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf &
"								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf &
"								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf &
"			where Link_MaterialTehnologic_CPSA.codCAEN = @codCAEN) as P" & vbCrLf &
"			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial				  	" & vbCrLf &
"		end" & vbCrLf &
"END"
    Private _indexarePreturiReferintaResurseEchipamente As String = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseEchipamente]  	  " & vbCrLf &
"	@ValoareIndexare FLOAT,  " & vbCrLf &
"	@codGrupEchipament int = null," & vbCrLf &
"	@tipIndexare varchar(max) = ''," & vbCrLf &
"	@filtru varchar(max) = ''," & vbCrLf &
"	@IndexPretNou int = null," & vbCrLf &
"	@codEchipament int = null," & vbCrLf &
"	@codPretEchipament int = null" & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	DECLARE @clauzaR varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SET @clauzaR = ' AND PU.codPretEchipament = ' + cast(@codPretEchipament as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaR = ' AND PMT.codEchipament = ' + cast(@codEchipament as varchar(max))" & vbCrLf &
"	" & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"	codPretEchipament int,   " & vbCrLf &
"	codEchipament int," & vbCrLf &
"	Data datetime,      " & vbCrLf &
"	codPartener int," & vbCrLf &
"	Moneda varchar(255)," & vbCrLf &
"	Pret FLOAT		" & vbCrLf &
"	) " & vbCrLf &
"	" & vbCrLf &
"	IF @tipIndexare = 'toate_preturile'	" & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupEchipament IS NOT NULL " & vbCrLf &
"			BEGIN			 												" & vbCrLf &
"			DECLARE @sql varchar(max)" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"					FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbCrLf &
"						INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbCrLf &
"						U.codEchipament = LUGU.codEchipament " & vbCrLf &
"					WHERE LUGU.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"				FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbCrLf &
"					INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbCrLf &
"					U.codEchipament = LUGU.codEchipament 					" & vbCrLf &
"		END								  		 		" & vbCrLf &
"	" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		DECLARE @PrefixPretRef datetime  " & vbCrLf &
"" & vbCrLf &
"		SELECT @PrefixPretRef = DataPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codGrupEchipament IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbCrLf &
"							INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbCrLf &
"							U.codEchipament = LUGU.codEchipament " & vbCrLf &
"						WHERE LUGU.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + ' AND PU.Data = ' + cast(@PrefixPretRef as datetime)" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbCrLf &
"				INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbCrLf &
"				U.codEchipament = LUGU.codEchipament" & vbCrLf &
"			WHERE PU.Data = @PrefixPretRef		" & vbCrLf &
"		END		  	 " & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf &
"		IF @codGrupEchipament IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PretEchipament SET PretEchipament.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf &
"							FROM PretEchipament inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codEchipament" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PU.codEchipament, PU.Pret as Pret" & vbCrLf &
"							FROM         PretEchipament PU INNER JOIN" & vbCrLf &
"												  Echipamente ON PU.codEchipament = Echipamente.codEchipament INNER JOIN" & vbCrLf &
"												  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament " & vbCrLf &
"							where Link_Echipament_GrupEchipament.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretEchipament SET PretEchipament.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretEchipament inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codEchipament" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretEchipament.codEchipament, PretEchipament.Pret as Pret" & vbCrLf &
"			FROM         PretEchipament INNER JOIN" & vbCrLf &
"								  Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament INNER JOIN" & vbCrLf &
"								  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament) as P" & vbCrLf &
"			group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament " & vbCrLf &
"		" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		SELECT @PrefixPretRef = DataPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrUt int   " & vbCrLf &
"		DECLARE @codUt int   " & vbCrLf &
"		DECLARE @dt datetime" & vbCrLf &
"		DECLARE @codPartener int		" & vbCrLf &
"		DECLARE @mon varchar(255)   " & vbCrLf &
"		DECLARE @pr FLOAT   				" & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrNou int   			" & vbCrLf &
"		" & vbCrLf &
"		IF @codGrupEchipament IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretEchipament,PU.codEchipament,PU.Data,PU.codPartener," & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbCrLf &
"				INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbCrLf &
"				U.codEchipament = LUGU.codEchipament " & vbCrLf &
"			WHERE LUGU.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + ' AND PU.Data = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretEchipament,PU.codEchipament,PU.Data,PU.codPartener,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretEchipament PU INNER JOIN   " & vbCrLf &
"				Echipamente U ON PU.codEchipament = U.codEchipament INNER JOIN   " & vbCrLf &
"				Link_Echipament_GrupEchipament LUGU ON U.codEchipament = LUGU.codEchipament" & vbCrLf &
"			WHERE PU.Data = @PrefixPretRef			" & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretEchipament)    " & vbCrLf &
"				FROM PretEchipament" & vbCrLf &
"				WHERE codPretEchipament > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   				  				" & vbCrLf &
"				INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, codPartener, Moneda, Pret)  " & vbCrLf &
"				VALUES (@codPrNou, @codUt, @dt, @codPartener, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr " & vbCrLf &
"			END  -- WHILE  	" & vbCrLf &
"		END" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupEchipament IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretEchipament.codPretEchipament,PretEchipament.codEchipament,PretEchipament.Data," & vbCrLf &
"					PretEchipament.codPartener, PretEchipament.Moneda, PretEchipament.Pret" & vbCrLf &
"				FROM PretEchipament inner join " & vbCrLf &
"				(select MAX(Pret) as Pret, P.codEchipament" & vbCrLf &
"				from" & vbCrLf &
"				(SELECT     PU.codEchipament, PU.Pret as Pret" & vbCrLf &
"				FROM         PretEchipament PU INNER JOIN" & vbCrLf &
"									  Echipamente ON PU.codEchipament = Echipamente.codEchipament INNER JOIN" & vbCrLf &
"									  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament " & vbCrLf &
"				where Link_Echipament_GrupEchipament.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"				group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretEchipament.codPretEchipament,PretEchipament.codEchipament,PretEchipament.Data," & vbCrLf &
"					PretEchipament.codPartener, PretEchipament.Moneda, PretEchipament.Pret   " & vbCrLf &
"			FROM PretEchipament inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codEchipament" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretEchipament.codEchipament, PretEchipament.Pret as Pret" & vbCrLf &
"			FROM         PretEchipament INNER JOIN" & vbCrLf &
"								  Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament INNER JOIN" & vbCrLf &
"								  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament) as P" & vbCrLf &
"			group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament " & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"		SELECT * FROM #Preturi   " & vbCrLf &
"		   " & vbCrLf &
"		OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"		INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   				   " & vbCrLf &
"           SET @codPrNou = NULL " & vbCrLf &
"		   " & vbCrLf &
"			SELECT @codPrNou = MAX(codPretEchipament)    " & vbCrLf &
"			FROM PretEchipament" & vbCrLf &
"			WHERE codPretEchipament > 50000000   " & vbCrLf &
"" & vbCrLf &
"			IF @codPrNou IS NULL   " & vbCrLf &
"				SET @codPrNou = 500000001   " & vbCrLf &
"			ELSE   " & vbCrLf &
"				SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"			   				  				" & vbCrLf &
"			INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, codPartener, Moneda, Pret)  " & vbCrLf &
"			VALUES (@codPrNou, @codUt, @dt, @codPartener, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"" & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr " & vbCrLf &
"		END  -- WHILE  " & vbCrLf &
"	END	" & vbCrLf &
"END"
    Private _indexarePreturiReferintaResurseManopera As String = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseManopera]  	  " & vbCrLf &
"	@ValoareIndexare FLOAT,  " & vbCrLf &
"	@codCOR int = null,  " & vbCrLf &
"	@codCOR2 int = null," & vbCrLf &
"	@tipIndexare varchar(max) = ''," & vbCrLf &
"	@filtru varchar(max) = ''," & vbCrLf &
"	@IndexPretNou int = null," & vbCrLf &
"	@codManopera int = null," & vbCrLf &
"	@codPretManopera int = null" & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	DECLARE @clauzaR varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SET @clauzaR = ' AND PMT.codPretManopera = ' + cast(@codPretManopera as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaR = ' AND PMT.codManopera = ' + cast(@codManopera as varchar(max))" & vbCrLf &
"	" & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"	codPretManopera int,   " & vbCrLf &
"	codManopera int," & vbCrLf &
"	Data datetime,      " & vbCrLf &
"	IndexPretReferinta int," & vbCrLf &
"	Moneda varchar(255)," & vbCrLf &
"	Pret FLOAT		" & vbCrLf &
"	) " & vbCrLf &
"" & vbCrLf &
"	IF @tipIndexare = 'toate_preturile'	" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCOR =-1   					" & vbCrLf &
"			UPDATE PretManopera SET Pret = ROUND(Pret * (1+(CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100)),4)   " & vbCrLf &
"			FROM PretManopera		" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			DECLARE @sql varchar(max)" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"					FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf &
"					INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf &
"					MT.codManopera = LMTC.codManopera" & vbCrLf &
"					WHERE LMTC.codCOR = ' + cast(@codCOR as varchar(max))  +" & vbCrLf &
"					'AND LMTC.codCOR2 = ' + cast(@codCOR2 as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf &
"			BEGIN			 						" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf &
"								INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf &
"								MT.codManopera = LMTC.codManopera" & vbCrLf &
"							WHERE LMTC.codCOR = ' + cast(@codCOR as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END		" & vbCrLf &
"		end" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf &
"		begin" & vbCrLf &
"		DECLARE @PrefixPretRef datetime  " & vbCrLf &
"" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codCOR =-1   	 " & vbCrLf &
"			UPDATE PretManopera SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretManopera" & vbCrLf &
"			WHERE IndexPretReferinta = @PrefixPretRef	" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1 " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf &
"								INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf &
"								MT.codManopera = LMTC.codManopera" & vbCrLf &
"							WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = ' + cast(@codCOR as varchar(max)) +" & vbCrLf &
"								'AND LMTC.codCOR2 = ' + cast(@codCOR2 as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf &
"							INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf &
"							MT.codManopera = LMTC.codManopera " & vbCrLf &
"						WHERE IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = ' + cast(@codCOR as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		end	  	 " & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codCOR =-1   	" & vbCrLf &
"			UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretManopera inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codManopera" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretManopera.codManopera, PretManopera.Pret as Pret" & vbCrLf &
"			FROM         PretManopera INNER JOIN" & vbCrLf &
"								  Manopera ON PretManopera.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf &
"								  Link_Manopera_COR ON PretManopera.codManopera = Link_Manopera_COR.codManopera) as P" & vbCrLf &
"			group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretManopera inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf &
"							FROM         PretManopera PMT INNER JOIN" & vbCrLf &
"												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf &
"												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf &
"							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + ' and Link_Manopera_COR.codCOR2 = ' + cast(@codCOR2 as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE  IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM PretManopera inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf &
"							FROM         PretManopera PMT INNER JOIN" & vbCrLf &
"												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf &
"												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf &
"							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		end" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrMan int   " & vbCrLf &
"		DECLARE @codMan int   " & vbCrLf &
"		DECLARE @dt datetime" & vbCrLf &
"		DECLARE @idxPrRef int" & vbCrLf &
"		DECLARE @mon varchar(255)   " & vbCrLf &
"		DECLARE @pr FLOAT   				" & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrNou int   			" & vbCrLf &
"" & vbCrLf &
"		IF @codCOR =-1  " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbCrLf &
"				PMT.Moneda, PMT.Pret" & vbCrLf &
"			FROM PretManopera PMT" & vbCrLf &
"			WHERE IndexPretReferinta = @PrefixPretRef" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbCrLf &
"				PMT.Moneda, PMT.Pret" & vbCrLf &
"			FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf &
"					INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf &
"					MT.codManopera = LMTC.codManopera" & vbCrLf &
"				WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR" & vbCrLf &
"					AND LMTC.codCOR2 = @codCOR2" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 =-1" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbCrLf &
"				PMT.Moneda, PMT.Pret" & vbCrLf &
"			FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf &
"					INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf &
"					MT.codManopera = LMTC.codManopera" & vbCrLf &
"				WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR					" & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretManopera)    " & vbCrLf &
"				FROM PretManopera" & vbCrLf &
"				WHERE codPretManopera > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou =-1   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   				  				" & vbCrLf &
"				INSERT INTO PretManopera (codPretManopera, codManopera, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf &
"				VALUES (@codPrNou, @codMan, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"			END  -- WHILE  	" & vbCrLf &
"		END	" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		IF @codCOR =-1  " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbCrLf &
"					PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbCrLf &
"			FROM PretManopera inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codManopera" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretManopera.codManopera, PretManopera.Pret as Pret" & vbCrLf &
"			FROM         PretManopera INNER JOIN" & vbCrLf &
"								  Manopera ON PretManopera.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf &
"								  Link_Manopera_COR ON PretManopera.codManopera = Link_Manopera_COR.codManopera) as P" & vbCrLf &
"			group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera" & vbCrLf &
"		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi" & vbCrLf &
"							SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbCrLf &
"							PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbCrLf &
"							FROM PretManopera inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf &
"							FROM         PretManopera PMT INNER JOIN" & vbCrLf &
"												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf &
"												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf &
"							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + ' and Link_Manopera_COR.codCOR2 = ' + cast(@codCOR2 as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE  IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf &
"			BEGIN" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi" & vbCrLf &
"							SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbCrLf &
"							PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbCrLf &
"							FROM PretManopera inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf &
"							FROM         PretManopera PMT INNER JOIN" & vbCrLf &
"												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf &
"												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf &
"							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"		SELECT * FROM #Preturi   " & vbCrLf &
"		   " & vbCrLf &
"		OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"		INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   				   " & vbCrLf &
"           SET @codPrNou = NULL " & vbCrLf &
"		   " & vbCrLf &
"			SELECT @codPrNou = MAX(codPretManopera)    " & vbCrLf &
"			FROM PretManopera" & vbCrLf &
"			WHERE codPretManopera > 50000000   " & vbCrLf &
"" & vbCrLf &
"			IF @codPrNou =-1   " & vbCrLf &
"				SET @codPrNou = 500000001   " & vbCrLf &
"			ELSE   " & vbCrLf &
"				SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"			   				  				" & vbCrLf &
"			INSERT INTO PretManopera (codPretManopera, codManopera, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf &
"			VALUES (@codPrNou, @codMan, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"" & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"		END  -- WHILE  " & vbCrLf &
"	END	" & vbCrLf &
"END"
    Private _indexarePreturiReferintaResurseMijlocTransport As String = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseMijlocTransport]  	  " & vbCrLf &
"	@ValoareIndexare FLOAT,  " & vbCrLf &
"	@codGrupParcAuto int = null," & vbCrLf &
"	@tipIndexare varchar(max) = ''," & vbCrLf &
"	@filtru varchar(max) = ''," & vbCrLf &
"	@IndexPretNou int = null," & vbCrLf &
"	@codAuto int = null," & vbCrLf &
"	@codPretAuto int = null" & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	DECLARE @clauzaR varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SET @clauzaR = ' AND PU.codPretAuto = ' + cast(@codPretAuto as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaR = ' AND PU.codAuto = ' + cast(@codAuto as varchar(max))" & vbCrLf &
"	" & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"	codPretAuto int,   " & vbCrLf &
"	codAuto int," & vbCrLf &
"	Data datetime,      " & vbCrLf &
"	IndexPretReferinta int," & vbCrLf &
"	Moneda varchar(255)," & vbCrLf &
"	Pret FLOAT		" & vbCrLf &
"	) " & vbCrLf &
"	" & vbCrLf &
"	IF @tipIndexare = 'toate_preturile'	" & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupParcAuto IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			DECLARE @sql varchar(max)" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"					FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf &
"						INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf &
"						U.codAuto = LUGU.codParcAuto " & vbCrLf &
"					WHERE LUGU.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"				FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf &
"					INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf &
"					U.codAuto = LUGU.codParcAuto 					" & vbCrLf &
"		END											  			 		" & vbCrLf &
"	" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		DECLARE @PrefixPretRef datetime  " & vbCrLf &
"" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codGrupParcAuto IS NOT NULL " & vbCrLf &
"			BEGIN										" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf &
"							INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf &
"							U.codAuto = LUGU.codParcAuto " & vbCrLf &
"						WHERE LUGU.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf &
"				INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf &
"				U.codAuto = LUGU.codParcAuto" & vbCrLf &
"			WHERE PU.Data = @PrefixPretRef		" & vbCrLf &
"		END		  	 " & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf &
"		begin" & vbCrLf &
"		IF @codGrupParcAuto IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'UPDATE PretAuto SET PretAuto.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf &
"							FROM PretAuto inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codAuto" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PU.codAuto, PU.Pret as Pret" & vbCrLf &
"							FROM         PretAuto PU INNER JOIN" & vbCrLf &
"												  ParcAuto ON PU.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf &
"												  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codAuto " & vbCrLf &
"							where Link_ParcAuto_GrupParcAuto.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto'		" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretAuto SET PretAuto.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretAuto inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codAuto" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretAuto.codAuto, PretAuto.Pret as Pret" & vbCrLf &
"			FROM         PretAuto INNER JOIN" & vbCrLf &
"								  ParcAuto ON PretAuto.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf &
"								  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto) as P" & vbCrLf &
"			group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto " & vbCrLf &
"		end		" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrUt int   " & vbCrLf &
"		DECLARE @codUt int   " & vbCrLf &
"		DECLARE @dt datetime" & vbCrLf &
"		DECLARE @idxPrRef int" & vbCrLf &
"		DECLARE @mon varchar(255)   " & vbCrLf &
"		DECLARE @pr FLOAT   				" & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrNou int   			" & vbCrLf &
"		" & vbCrLf &
"		IF @codGrupParcAuto IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretAuto,PU.codAuto,PU.Data,PU.IndexPretReferinta,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf &
"				INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf &
"				U.codAuto = LUGU.codParcAuto " & vbCrLf &
"			WHERE LUGU.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretAuto,PU.codAuto,PU.Data,PU.Data,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretAuto PU INNER JOIN   " & vbCrLf &
"				ParcAuto U ON PU.codAuto = U.codAuto INNER JOIN   " & vbCrLf &
"				Link_ParcAuto_GrupParcAuto LUGU ON U.codAuto = LUGU.codParcAuto" & vbCrLf &
"			WHERE PU.Data = @PrefixPretRef			" & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretAuto)    " & vbCrLf &
"				FROM PretAuto" & vbCrLf &
"				WHERE codPretAuto > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   				  				" & vbCrLf &
"				INSERT INTO PretAuto (codPretAuto, codAuto, Data, Moneda, Pret)  " & vbCrLf &
"				VALUES (@codPrNou, @codUt, @dt, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"			END  -- WHILE  	" & vbCrLf &
"		END" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupParcAuto IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretAuto.codPretAuto,PretAuto.codAuto,PretAuto.Data," & vbCrLf &
"					PretAuto.IndexPretReferinta, PretAuto.Moneda, PretAuto.Pret" & vbCrLf &
"				FROM PretAuto inner join " & vbCrLf &
"				(select MAX(Pret) as Pret, P.codAuto" & vbCrLf &
"				from" & vbCrLf &
"				(SELECT     PU.codAuto, PU.Pret as Pret" & vbCrLf &
"				FROM         PretAuto PU INNER JOIN" & vbCrLf &
"									  ParcAuto ON PU.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf &
"									  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codAuto " & vbCrLf &
"				where Link_ParcAuto_GrupParcAuto.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"				group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto'		" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretAuto.codPretAuto,PretAuto.codAuto,PretAuto.Data," & vbCrLf &
"					PretAuto.Moneda, PretAuto.Pret   " & vbCrLf &
"			FROM PretAuto inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codAuto" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretAuto.codAuto, PretAuto.Pret as Pret" & vbCrLf &
"			FROM         PretAuto INNER JOIN" & vbCrLf &
"								  ParcAuto ON PretAuto.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf &
"								  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto) as P" & vbCrLf &
"			group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto " & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"		SELECT * FROM #Preturi   " & vbCrLf &
"		   " & vbCrLf &
"		OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   				   " & vbCrLf &
"           SET @codPrNou = NULL " & vbCrLf &
"		   " & vbCrLf &
"			SELECT @codPrNou = MAX(codPretAuto)    " & vbCrLf &
"			FROM PretAuto" & vbCrLf &
"			WHERE codPretAuto > 50000000   " & vbCrLf &
"" & vbCrLf &
"			IF @codPrNou IS NULL   " & vbCrLf &
"				SET @codPrNou = 500000001   " & vbCrLf &
"			ELSE   " & vbCrLf &
"				SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"			   				  				" & vbCrLf &
"			INSERT INTO PretAuto (codPretAuto, codAuto, Data, Moneda, Pret)  " & vbCrLf &
"			VALUES (@codPrNou, @codUt, @dt, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"" & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"		END  -- WHILE  " & vbCrLf &
"	END	" & vbCrLf &
"END"
    ''' <summary>
    ''' Indexes transport prices through Link_Transport_GrupTransport; a NULL group means every
    ''' transport that has a group link. In both the static and the grouped
    ''' 'preturile_referinta_actuale' branch, the rows are limited to the IndexPretReferinta of the
    ''' IndexReferinta row with the latest DataPretReferinta. The adauga_ modes copy the matching
    ''' rows and insert them with the same Data and IndexPretReferinta, the indexed price, and the
    ''' next code above 50000000, or 500000001 when none exists.
    ''' </summary>
    Private _indexarePreturiReferintaResurseTransport As String = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseTransport]  	  " & vbCrLf &
"	@ValoareIndexare FLOAT,  " & vbCrLf &
"	@codGrupTransport int = null," & vbCrLf &
"	@tipIndexare varchar(max) = ''," & vbCrLf &
"	@filtru varchar(max) = ''," & vbCrLf &
"	@IndexPretNou int = null," & vbCrLf &
"	@codTransport int = null," & vbCrLf &
"	@codPretTransport int = null" & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	DECLARE @clauzaR varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SET @clauzaR = ' AND PU.codPretTransport = ' + cast(@codPretTransport as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaR = ' AND PU.codTransport = ' + cast(@codTransport as varchar(max))" & vbCrLf &
"	" & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"	codPretTransport int,   " & vbCrLf &
"	codTransport int," & vbCrLf &
"	Data datetime,      " & vbCrLf &
"	IndexPretReferinta int," & vbCrLf &
"	Moneda varchar(255)," & vbCrLf &
"	Pret FLOAT		" & vbCrLf &
"	) " & vbCrLf &
"	" & vbCrLf &
"	IF @tipIndexare = 'toate_preturile'	" & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupTransport IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			DECLARE @sql varchar(max)" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"					FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf &
"						INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf &
"						U.codTransport = LUGU.codTransport " & vbCrLf &
"					WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"				FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf &
"					INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf &
"					U.codTransport = LUGU.codTransport 					" & vbCrLf &
"		END											  			 		" & vbCrLf &
"	" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		DECLARE @PrefixPretRef datetime  " & vbCrLf &
"" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codGrupTransport IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf &
"							INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf &
"							U.codTransport = LUGU.codTransport " & vbCrLf &
"						WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf &
"				INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf &
"				U.codTransport = LUGU.codTransport" & vbCrLf &
"			WHERE PU.IndexPretReferinta = @PrefixPretRef		" & vbCrLf &
"		END		  	 " & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf &
"		IF @codGrupTransport IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'UPDATE PretTransport SET PretTransport.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf &
"							FROM PretTransport inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codTransport" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PU.codTransport, PU.Pret as Pret" & vbCrLf &
"							FROM         PretTransport PU INNER JOIN" & vbCrLf &
"												  Transport ON PU.codTransport = Transport.codTransport INNER JOIN" & vbCrLf &
"												  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport " & vbCrLf &
"							where Link_Transport_GrupTransport.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretTransport SET PretTransport.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretTransport inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codTransport" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretTransport.codTransport, PretTransport.Pret as Pret" & vbCrLf &
"			FROM         PretTransport INNER JOIN" & vbCrLf &
"								  Transport ON PretTransport.codTransport = Transport.codTransport INNER JOIN" & vbCrLf &
"								  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport) as P" & vbCrLf &
"			group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport " & vbCrLf &
"		" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrUt int   " & vbCrLf &
"		DECLARE @codUt int   " & vbCrLf &
"		DECLARE @dt datetime" & vbCrLf &
"		DECLARE @idxPrRef int" & vbCrLf &
"		DECLARE @mon varchar(255)   " & vbCrLf &
"		DECLARE @pr FLOAT   				" & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrNou int   			" & vbCrLf &
"		" & vbCrLf &
"		IF @codGrupTransport IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretTransport,PU.codTransport,PU.Data,PU.IndexPretReferinta,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf &
"				INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf &
"				U.codTransport = LUGU.codTransport " & vbCrLf &
"			WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretTransport,PU.codTransport,PU.Data,PU.IndexPretReferinta,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretTransport PU INNER JOIN   " & vbCrLf &
"				Transport U ON PU.codTransport = U.codTransport INNER JOIN   " & vbCrLf &
"				Link_Transport_GrupTransport LUGU ON U.codTransport = LUGU.codTransport" & vbCrLf &
"			WHERE PU.IndexPretReferinta = @PrefixPretRef			" & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretTransport)    " & vbCrLf &
"				FROM PretTransport" & vbCrLf &
"				WHERE codPretTransport > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   				  				" & vbCrLf &
"				INSERT INTO PretTransport (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf &
"				VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"			END  -- WHILE  	" & vbCrLf &
"		END" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupTransport IS NOT NULL " & vbCrLf &
"			BEGIN			 									" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretTransport.codPretTransport,PretTransport.codTransport,PretTransport.Data," & vbCrLf &
"					PretTransport.IndexPretReferinta, PretTransport.Moneda, PretTransport.Pret" & vbCrLf &
"				FROM PretTransport inner join " & vbCrLf &
"				(select MAX(Pret) as Pret, P.codTransport" & vbCrLf &
"				from" & vbCrLf &
"				(SELECT     PU.codTransport, PU.Pret as Pret" & vbCrLf &
"				FROM         PretTransport PU INNER JOIN" & vbCrLf &
"									  Transport ON PU.codTransport = Transport.codTransport INNER JOIN" & vbCrLf &
"									  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport " & vbCrLf &
"				where Link_Transport_GrupTransport.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"				group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretTransport.codPretTransport,PretTransport.codTransport,PretTransport.Data," & vbCrLf &
"					PretTransport.IndexPretReferinta, PretTransport.Moneda, PretTransport.Pret   " & vbCrLf &
"			FROM PretTransport inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codTransport" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretTransport.codTransport, PretTransport.Pret as Pret" & vbCrLf &
"			FROM         PretTransport INNER JOIN" & vbCrLf &
"								  Transport ON PretTransport.codTransport = Transport.codTransport INNER JOIN" & vbCrLf &
"								  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport) as P" & vbCrLf &
"			group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport " & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"		SELECT * FROM #Preturi   " & vbCrLf &
"		   " & vbCrLf &
"		OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   				   " & vbCrLf &
"           SET @codPrNou = NULL " & vbCrLf &
"		   " & vbCrLf &
"			SELECT @codPrNou = MAX(codPretTransport)    " & vbCrLf &
"			FROM PretTransport" & vbCrLf &
"			WHERE codPretTransport > 50000000   " & vbCrLf &
"" & vbCrLf &
"			IF @codPrNou IS NULL   " & vbCrLf &
"				SET @codPrNou = 500000001   " & vbCrLf &
"			ELSE   " & vbCrLf &
"				SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"			   				  				" & vbCrLf &
"			INSERT INTO PretTransport (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf &
"			VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"" & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"		END  -- WHILE  " & vbCrLf &
"	END	" & vbCrLf &
"END"
    Private _indexarePreturiReferintaResurseUtilaj As String = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseUtilaj]  	  " & vbCrLf &
"	@ValoareIndexare FLOAT,  " & vbCrLf &
"	@codGrupUtilaj int = null," & vbCrLf &
"	@tipIndexare varchar(max) = ''," & vbCrLf &
"	@filtru varchar(max) = ''," & vbCrLf &
"	@IndexPretNou int = null," & vbCrLf &
"	@codUtilaj int = null," & vbCrLf &
"	@codPretUtilaj int = null," & vbCrLf &
"	@codPretUtilajOferta int = null" & vbCrLf &
"AS   " & vbCrLf &
"BEGIN    " & vbCrLf &
"	DECLARE @clauzaR varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SET @clauzaR = ' AND PU.codPretUtilaj = ' + cast(@codPretUtilaj as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaR = ' AND PMT.codUtilaj = ' + cast(@codUtilaj	as varchar(max))" & vbCrLf &
"	" & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"	codPretUtilaj int,   " & vbCrLf &
"	codUtilaj int," & vbCrLf &
"	Data datetime,      " & vbCrLf &
"	IndexPretReferinta int," & vbCrLf &
"	Moneda varchar(255)," & vbCrLf &
"	Pret FLOAT		" & vbCrLf &
"	) " & vbCrLf &
"" & vbCrLf &
"	DECLARE @clauzaF varchar(max)" & vbCrLf &
"	IF @filtru = 'pret_selectat'" & vbCrLf &
"		SELECT @clauzaF = ' AND PretUtilajOferta.codPretUtilajOferta = ' + cast(@codPretUtilajOferta as varchar(max))" & vbCrLf &
"	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf &
"		SELECT @clauzaF = ' AND Link_Utilaj_UtilajOferta.codUtilaj = ' + cast(@codUtilaj as varchar(max))" & vbCrLf &
"" & vbCrLf &
"	IF @tipIndexare = 'toate_preturile'	" & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 												" & vbCrLf &
"			DECLARE @sql varchar(max)" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"					FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"						INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"						U.codUtilaj = LUGU.codUtilaj " & vbCrLf &
"					WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"				FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"					INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"					U.codUtilaj = LUGU.codUtilaj 			" & vbCrLf &
"" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
" 			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PretUtilaj.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbCrLf &
"										  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"										  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbCrLf &
"										  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbCrLf &
"										  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbCrLf &
"										  PretUtilajOferta INNER JOIN" & vbCrLf &
"										  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbCrLf &
"										  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & vbCrLf &
"							WHERE     (GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ')'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PretUtilaj.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbCrLf &
"						  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"						  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbCrLf &
"						  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbCrLf &
"						  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbCrLf &
"						  PretUtilajOferta INNER JOIN" & vbCrLf &
"						  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbCrLf &
"						  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & vbCrLf &
"		END				" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta'	" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"							INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"							U.codUtilaj = LUGU.codUtilaj " & vbCrLf &
"						WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"				INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"				U.codUtilaj = LUGU.codUtilaj 				  		 		" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_favorite'	" & vbCrLf &
"		BEGIN" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL  " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PretUtilaj.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"							FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbCrLf &
"										  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"										  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbCrLf &
"										  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbCrLf &
"										  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbCrLf &
"										  PretUtilajOferta INNER JOIN" & vbCrLf &
"										  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbCrLf &
"										  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & vbCrLf &
"							WHERE     (GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ')'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PretUtilaj.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbCrLf &
"						  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"						  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbCrLf &
"						  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbCrLf &
"						  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbCrLf &
"						  PretUtilajOferta INNER JOIN" & vbCrLf &
"						  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbCrLf &
"						  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta						" & vbCrLf &
"		END" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		DECLARE @PrefixPretRef datetime  " & vbCrLf &
"" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf &
"" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf &
"						FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"							INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"							U.codUtilaj = LUGU.codUtilaj " & vbCrLf &
"						WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"				INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"				U.codUtilaj = LUGU.codUtilaj" & vbCrLf &
"			WHERE PU.IndexPretReferinta = @PrefixPretRef		" & vbCrLf &
"		END		  	 " & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf &
"							FROM PretUtilaj inner join " & vbCrLf &
"							(select MAX(Pret) as Pret, P.codUtilaj" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PU.codUtilaj, PU.Pret as Pret" & vbCrLf &
"							FROM         PretUtilaj PU INNER JOIN" & vbCrLf &
"												  Utilaj ON PU.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"												  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj " & vbCrLf &
"							where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"							group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretUtilaj inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codUtilaj" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretUtilaj.codUtilaj, PretUtilaj.Pret as Pret" & vbCrLf &
"			FROM         PretUtilaj INNER JOIN" & vbCrLf &
"								  Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"								  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj) as P" & vbCrLf &
"			group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj " & vbCrLf &
"	else IF @tipIndexare = 'preturile_favorite_actuale'" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf &
"							FROM PretUtilajOferta inner join " & vbCrLf &
"							(select MAX(Data) as Data, P.codUtilajOferta, Max(Pret) as Pret" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbCrLf &
"							FROM         PretUtilajOferta INNER JOIN" & vbCrLf &
"													  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"													  Link_Utilaj_UtilajOferta ON " & vbCrLf &
"													  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"													  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"													  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj " & vbCrLf &
"							where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ') as P" & vbCrLf &
"							group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretUtilajOferta inner join " & vbCrLf &
"			(select MAX(Data) as Data, P.codUtilajOferta, Max(Pret) as Pret" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbCrLf &
"			FROM         PretUtilajOferta INNER JOIN" & vbCrLf &
"									  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"									  Link_Utilaj_UtilajOferta ON " & vbCrLf &
"									  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"									  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"									  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj) as P" & vbCrLf &
"			group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta	" & vbCrLf &
"	ELSE IF @tipIndexare = 'preturile_favorite_maxime'" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf &
"							FROM PretUtilajOferta inner join " & vbCrLf &
"							(select Max(Pret) as Pret, P.codUtilajOferta" & vbCrLf &
"							from" & vbCrLf &
"							(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbCrLf &
"							FROM         PretUtilajOferta INNER JOIN" & vbCrLf &
"													  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"													  Link_Utilaj_UtilajOferta ON " & vbCrLf &
"													  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"													  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"													  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj " & vbCrLf &
"							where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ') as P" & vbCrLf &
"							group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta'" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM PretUtilajOferta inner join " & vbCrLf &
"			(select  Max(Pret) as Pret, P.codUtilajOferta" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbCrLf &
"			FROM         PretUtilajOferta INNER JOIN" & vbCrLf &
"									  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"									  Link_Utilaj_UtilajOferta ON " & vbCrLf &
"									  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbCrLf &
"									  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"									  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj) as P" & vbCrLf &
"			group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta	" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf &
"		BEGIN" & vbCrLf &
"		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf &
"			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrUt int   " & vbCrLf &
"		DECLARE @codUt int   " & vbCrLf &
"		DECLARE @dt datetime" & vbCrLf &
"		DECLARE @idxPrRef int" & vbCrLf &
"		DECLARE @mon varchar(255)   " & vbCrLf &
"		DECLARE @pr FLOAT   				" & vbCrLf &
"	   " & vbCrLf &
"		DECLARE @codPrNou int   			" & vbCrLf &
"		" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretUtilaj,PU.codUtilaj,PU.Data,PU.IndexPretReferinta,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbCrLf &
"				INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbCrLf &
"				U.codUtilaj = LUGU.codUtilaj " & vbCrLf &
"			WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf &
"			SELECT @sql = @sql + @clauzaR" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PU.codPretUtilaj,PU.codUtilaj,PU.Data,PU.IndexPretReferinta,   " & vbCrLf &
"				PU.Moneda, PU.Pret" & vbCrLf &
"			FROM PretUtilaj PU INNER JOIN   " & vbCrLf &
"				Utilaj U ON PU.codUtilaj = U.codUtilaj INNER JOIN   " & vbCrLf &
"				Link_Utilaj_GrupUtilaj LUGU ON U.codUtilaj = LUGU.codUtilaj" & vbCrLf &
"			WHERE PU.IndexPretReferinta = @PrefixPretRef			" & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretUtilaj)    " & vbCrLf &
"				FROM PretUtilaj" & vbCrLf &
"				WHERE codPretUtilaj > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   				  				" & vbCrLf &
"				INSERT INTO PretUtilaj (codPretUtilaj, codUtilaj, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf &
"				VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"			END  -- WHILE  	" & vbCrLf &
"		END" & vbCrLf &
"	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbCrLf &
"		BEGIN		" & vbCrLf &
"		IF @codGrupUtilaj IS NOT NULL " & vbCrLf &
"			BEGIN			 															" & vbCrLf &
"			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretUtilaj.codPretUtilaj,PretUtilaj.codUtilaj,PretUtilaj.Data," & vbCrLf &
"					PretUtilaj.IndexPretReferinta, PretUtilaj.Moneda, PretUtilaj.Pret" & vbCrLf &
"				FROM PretUtilaj inner join " & vbCrLf &
"				(select MAX(Pret) as Pret, P.codUtilaj" & vbCrLf &
"				from" & vbCrLf &
"				(SELECT     PU.codUtilaj, PU.Pret as Pret" & vbCrLf &
"				FROM         PretUtilaj PU INNER JOIN" & vbCrLf &
"									  Utilaj ON PU.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"									  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj " & vbCrLf &
"				where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaR + ') as P" & vbCrLf &
"				group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj'			" & vbCrLf &
"			EXEC(@sql)" & vbCrLf &
"			END	" & vbCrLf &
"		ELSE" & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PretUtilaj.codPretUtilaj,PretUtilaj.codUtilaj,PretUtilaj.Data," & vbCrLf &
"					PretUtilaj.IndexPretReferinta, PretUtilaj.Moneda, PretUtilaj.Pret   " & vbCrLf &
"			FROM PretUtilaj inner join " & vbCrLf &
"			(select MAX(Pret) as Pret, P.codUtilaj" & vbCrLf &
"			from" & vbCrLf &
"			(SELECT     PretUtilaj.codUtilaj, PretUtilaj.Pret as Pret" & vbCrLf &
"			FROM         PretUtilaj INNER JOIN" & vbCrLf &
"								  Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbCrLf &
"								  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj) as P" & vbCrLf &
"			group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj " & vbCrLf &
"" & vbCrLf &
"		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"		SELECT * FROM #Preturi   " & vbCrLf &
"		   " & vbCrLf &
"		OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf &
"" & vbCrLf &
"		WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   				   " & vbCrLf &
"           SET @codPrNou = NULL " & vbCrLf &
"		   " & vbCrLf &
"			SELECT @codPrNou = MAX(codPretUtilaj)    " & vbCrLf &
"			FROM PretUtilaj" & vbCrLf &
"			WHERE codPretUtilaj > 50000000   " & vbCrLf &
"" & vbCrLf &
"			IF @codPrNou IS NULL   " & vbCrLf &
"				SET @codPrNou = 500000001   " & vbCrLf &
"			ELSE   " & vbCrLf &
"				SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"			   				  				" & vbCrLf &
"			INSERT INTO PretUtilaj (codPretUtilaj, codUtilaj, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf &
"			VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf &
"" & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf &
"		END  -- WHILE  " & vbCrLf &
"	END	" & vbCrLf &
"END"
    Private _indexarePreturiUtilajOferta As String = "ALTER PROCEDURE [dbo].[indexarePreturiUtilajOferta]    " & vbCrLf &
"	@codPartener int,   " & vbCrLf &
"	@ValoareIndexare FLOAT,   " & vbCrLf &
"	@PreturiRecente bit,   " & vbCrLf &
"	@Suprascriere bit,   " & vbCrLf &
"	@DataInceput Datetime = NULL   " & vbCrLf &
"AS   " & vbCrLf &
"BEGIN   " & vbCrLf &
"   " & vbCrLf &
"	CREATE TABLE #Preturi   " & vbCrLf &
"	(   " & vbCrLf &
"		codUtilajOferta int,   " & vbCrLf &
"		codPretUtilajOferta int,   " & vbCrLf &
"		Pret FLOAT,   " & vbCrLf &
"		Data datetime,   " & vbCrLf &
"		Moneda varchar(255)   " & vbCrLf &
"	)   " & vbCrLf &
"	   " & vbCrLf &
"	DECLARE @codUtOf int   " & vbCrLf &
"	DECLARE @codPrUtOf int   " & vbCrLf &
"	DECLARE @pr FLOAT   " & vbCrLf &
"	DECLARE @dt datetime   " & vbCrLf &
"	DECLARE @mon varchar(255)   " & vbCrLf &
"   " & vbCrLf &
"	DECLARE @codPrNou int   " & vbCrLf &
"	DECLARE @dtPrNou DateTime   " & vbCrLf &
"   " & vbCrLf &
"    IF @PreturiRecente = 1    " & vbCrLf &
"	BEGIN   " & vbCrLf &
"		IF @Suprascriere = 1   " & vbCrLf &
"			UPDATE PretUtilajOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener    " & vbCrLf &
"				AND PMO.Data =    " & vbCrLf &
"					(   " & vbCrLf &
"						SELECT MAX(Data)    " & vbCrLf &
"						FROM PretUtilajOferta   " & vbCrLf &
"						WHERE codUtilajOferta = MO.codUtilajOferta   " & vbCrLf &
"					) 		   " & vbCrLf &
"		ELSE   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMO.codUtilajOferta,PMO.codPretUtilajOferta,PMO.Pret,PMO.Data,   " & vbCrLf &
"				PMO.Moneda   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener    " & vbCrLf &
"				AND PMO.Data =    " & vbCrLf &
"					(   " & vbCrLf &
"						SELECT MAX(Data)    " & vbCrLf &
"						FROM PretUtilajOferta   " & vbCrLf &
"						WHERE codUtilajOferta = MO.codUtilajOferta   " & vbCrLf &
"					)    " & vbCrLf &
"			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbCrLf &
"			   " & vbCrLf &
"			WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretUtilajOferta)    " & vbCrLf &
"				FROM PretUtilajOferta   " & vbCrLf &
"				WHERE codPretUtilajOferta > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"				SET @dtPrNou = @DataInceput   " & vbCrLf &
"				   " & vbCrLf &
"				WHILE EXISTS(SELECT * FROM PretUtilajOferta WHERE codUtilajOferta = @codUtOf AND Data = @dtPrNou)   " & vbCrLf &
"				BEGIN   " & vbCrLf &
"					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbCrLf &
"				END   " & vbCrLf &
"				   " & vbCrLf &
"				INSERT INTO PretUtilajOferta (codUtilajOferta, codPretUtilajOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"				VALUES (@codUtOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4),0)   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbCrLf &
"			END  -- WHILE   " & vbCrLf &
"   " & vbCrLf &
"		END -- ELSE   " & vbCrLf &
"	END -- IF   " & vbCrLf &
"	ELSE   " & vbCrLf &
"	IF @PreturiRecente <> 1   " & vbCrLf &
"	BEGIN   " & vbCrLf &
"		IF @Suprascriere = 1   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			UPDATE PretUtilajOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener 		   " & vbCrLf &
"		END -- IF   " & vbCrLf &
"		ELSE   " & vbCrLf &
"		BEGIN   " & vbCrLf &
"			   " & vbCrLf &
"			INSERT INTO #Preturi   " & vbCrLf &
"			SELECT PMO.codUtilajOferta,PMO.codPretUtilajOferta,PMO.Pret,PMO.Data,   " & vbCrLf &
"				PMO.Moneda   " & vbCrLf &
"			FROM Parteneri P INNER JOIN   " & vbCrLf &
"				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf &
"				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbCrLf &
"			WHERE P.codPartener = @codPartener    " & vbCrLf &
"				   " & vbCrLf &
"			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf &
"			SELECT * FROM #Preturi   " & vbCrLf &
"			   " & vbCrLf &
"			OPEN cursor_inserarePreturiNoi   " & vbCrLf &
"			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"			INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbCrLf &
"			   " & vbCrLf &
"			WHILE @@FETCH_STATUS = 0   " & vbCrLf &
"			BEGIN   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"               SET @codPrNou = NULL " & vbCrLf &
"			   " & vbCrLf &
"				SELECT @codPrNou = MAX(codPretUtilajOferta)    " & vbCrLf &
"				FROM PretUtilajOferta   " & vbCrLf &
"				WHERE codPretUtilajOferta > 50000000   " & vbCrLf &
"   " & vbCrLf &
"				IF @codPrNou IS NULL   " & vbCrLf &
"					SET @codPrNou = 500000001   " & vbCrLf &
"				ELSE   " & vbCrLf &
"					SET @codPrNou = @codPrNou + 1   " & vbCrLf &
"				   " & vbCrLf &
"				   " & vbCrLf &
"				SET @dtPrNou = @DataInceput   " & vbCrLf &
"				   " & vbCrLf &
"				WHILE EXISTS(SELECT * FROM PretUtilajOferta WHERE codUtilajOferta = @codUtOf AND Data = @dtPrNou)   " & vbCrLf &
"				BEGIN   " & vbCrLf &
"					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbCrLf &
"				END   " & vbCrLf &
"				   " & vbCrLf &
"				INSERT INTO PretUtilajOferta (codUtilajOferta, codPretUtilajOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf &
"				VALUES (@codUtOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4),0)   " & vbCrLf &
"   " & vbCrLf &
"				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf &
"				INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbCrLf &
"			END  -- WHILE   " & vbCrLf &
"   " & vbCrLf &
"		END -- ELSE   " & vbCrLf &
"		   " & vbCrLf &
"		   " & vbCrLf &
"	END -- IF   " & vbCrLf &
"	   " & vbCrLf &
"END"
    ''' <summary>
    ''' Updates the offer's name, UM and codEx and moves its CAEN/CPSA link to the new codes. If the
    ''' offer has no Link_MaterialOferta_CPSA row, the second update changes nothing and no link is
    ''' created. Prices and links to MaterialTehnologic stay as they were.
    ''' </summary>
    Private _modificaOferta As String = "ALTER PROCEDURE [dbo].[modificaOferta] " & vbCrLf &
"	@codMaterialOferta int, " & vbCrLf &
"    @Denumire varchar(255), " & vbCrLf &
"    @UM varchar(255), " & vbCrLf &
"    @codCAEN int, " & vbCrLf &
"    @codCPSA int, " & vbCrLf &
"	@codEx varchar(255) " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf &
"	-- interfering with SELECT statements. " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"    UPDATE MaterialOferta " & vbCrLf &
"	SET Denumire = @Denumire, UM = @UM, codEx = @codEx " & vbCrLf &
"	WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf &
" " & vbCrLf &
"	UPDATE Link_MaterialOferta_CPSA " & vbCrLf &
"	SET codCAEN = @codCAEN, codCPSA = @codCPSA " & vbCrLf &
"	WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf &
"END"
    Private _ModificaPartener As String = "ALTER PROCEDURE [dbo].[ModificaPartener]" & vbCrLf &
"   @CodPartener int," & vbCrLf &
"   @Denumire varchar(255)," & vbCrLf &
"   @Atribute varchar(255)," & vbCrLf &
"   @Adresa varchar(255) = null," & vbCrLf &
"   @Banca varchar(255) = null," & vbCrLf &
"   @CNPContact varchar(255) = null," & vbCrLf &
"   @CodFiscal varchar(255) = null," & vbCrLf &
"   @CodPostal varchar(255) = null," & vbCrLf &
"   @Cont varchar(255) = null," & vbCrLf &
"   @Contact varchar(255) = null," & vbCrLf &
"   @Email varchar(255) = null," & vbCrLf &
"   @Fax varchar(255) = null," & vbCrLf &
"   @Localitate varchar(255) = null," & vbCrLf &
"   @Mobil varchar(255) = null," & vbCrLf &
"   @RegCom varchar(255) = null," & vbCrLf &
"   @Telefon varchar(255) = null" & vbCrLf &
"AS" & vbCrLf &
"BEGIN" & vbCrLf &
"-- SET NOCOUNT ON added to prevent extra result sets from" & vbCrLf &
"-- interfering with SELECT statements." & vbCrLf &
"SET NOCOUNT ON;" & vbCrLf &
"UPDATE Parteneri SET" & vbCrLf &
"   Denumire = @Denumire,Atribute = @Atribute,Adresa = @Adresa,Banca = @Banca," & vbCrLf &
"   CNPContact = @CNPContact,CodFiscal = @CodFiscal,CodPostal = @CodPostal," & vbCrLf &
"   Cont = @Cont,Contact = @Contact,Email = @Email,Fax = @Fax ,Localitate = @Localitate," & vbCrLf &
"   Mobil = @Mobil,RegCom = @RegCom,Telefon = @Telefon" & vbCrLf &
"   WHERE CodPartener = @CodPartener" & vbCrLf &
"End"
    Private _scrieDataPrefixPretReferintaInversiune As String = "ALTER PROCEDURE [dbo].[scrieDataPrefixPretReferintaInVersiune] " & vbCrLf &
"	@Data datetime " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"    -- se formateaza data sa fie de forma 01.ll.aaaa " & vbCrLf &
"	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf &
" " & vbCrLf &
"	-- calcul prefix nou " & vbCrLf &
"	UPDATE Versiune SET DataPretRef = @Data, PrefixPretRef = dbo.getPrefixDataIndiceCAEN(@Data) " & vbCrLf &
" " & vbCrLf &
"END"
    ''' <summary>
    ''' Removes one resource from a list: Tip 1 lists hold materials and Tip 3 lists hold machines.
    ''' Any other Tip matches neither branch, so nothing is deleted. When the list holds at most one
    ''' entry, the row is deleted and Tip goes back to 0. Otherwise every later entry moves up one
    ''' place before the row is deleted, so with positions 1 to 5, removing 3 turns 4 and 5 into 3
    ''' and 4. A resource not found in the list has a NULL position, and its delete touches no row.
    ''' </summary>
    Private _stergeResursaDinListaResurse As String = "ALTER PROCEDURE [dbo].[stergeResursaDinListaResurse] " & vbCrLf &
"	@codListaResurse int, " & vbCrLf &
"	@codResursa int " & vbCrLf &
"AS " & vbCrLf &
"BEGIN " & vbCrLf &
"	 " & vbCrLf &
"	SET NOCOUNT ON; " & vbCrLf &
" " & vbCrLf &
"    DECLARE @tipLista int " & vbCrLf &
"	DECLARE @pozitieStearsa int " & vbCrLf &
"	DECLARE @nrResLista int " & vbCrLf &
"	DECLARE @codResCursor int " & vbCrLf &
"	 " & vbCrLf &
"	SELECT @tipLista = Tip FROM ListaResurse WHERE codListaResurse = @codListaResurse " & vbCrLf &
"		 " & vbCrLf &
"	IF @tipLista IS NOT NULL OR @tipLista <> 0 " & vbCrLf &
"	BEGIN " & vbCrLf &
"		 " & vbCrLf &
"		IF @tipLista = 1 -- Lista de Materiale " & vbCrLf &
"		BEGIN " & vbCrLf &
"		 " & vbCrLf &
"			SELECT @nrResLista = COUNT(*) FROM Link_ListaResurse_Material WHERE codListaResurse = @codListaResurse " & vbCrLf &
"			if @nrResLista <=1 " & vbCrLf &
"			BEGIN " & vbCrLf &
"				DELETE FROM Link_ListaResurse_Material  " & vbCrLf &
"				WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf &
"		 " & vbCrLf &
"				UPDATE ListaResurse SET Tip = 0 WHERE codListaResurse = @codListaResurse " & vbCrLf &
"			END " & vbCrLf &
"			ELSE " & vbCrLf &
"			BEGIN " & vbCrLf &
"				SELECT @pozitieStearsa = Pozitie FROM Link_ListaResurse_Material  " & vbCrLf &
"				WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf &
"				 " & vbCrLf &
"				IF @pozitieStearsa IS NULL " & vbCrLf &
"					DELETE FROM Link_ListaResurse_Material  " & vbCrLf &
"					WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf &
"				ELSE " & vbCrLf &
"				BEGIN " & vbCrLf &
"					 " & vbCrLf &
"					DECLARE crs CURSOR FOR  " & vbCrLf &
"						SELECT codMaterial  " & vbCrLf &
"						FROM Link_ListaResurse_Material " & vbCrLf &
"						WHERE codListaResurse = @codListaResurse AND Pozitie > @pozitieStearsa " & vbCrLf &
"					 " & vbCrLf &
"					OPEN crs " & vbCrLf &
"		 " & vbCrLf &
"					FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf &
" " & vbCrLf &
"					WHILE @@FETCH_STATUS = 0 " & vbCrLf &
"					BEGIN " & vbCrLf &
"						UPDATE Link_ListaResurse_Material SET Pozitie = Pozitie - 1 " & vbCrLf &
"						WHERE codListaResurse = @codListaResurse AND codMaterial = @codResCursor " & vbCrLf &
" " & vbCrLf &
"						FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf &
"					END " & vbCrLf &
"					CLOSE crs " & vbCrLf &
"					DEALLOCATE crs " & vbCrLf &
"					 " & vbCrLf &
"					DELETE FROM Link_ListaResurse_Material  " & vbCrLf &
"					WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf &
"				END " & vbCrLf &
"			END " & vbCrLf &
"		END " & vbCrLf &
"		ELSE IF @tipLista = 3 -- Lista de utilaje " & vbCrLf &
"		BEGIN " & vbCrLf &
"			 " & vbCrLf &
"			SELECT @nrResLista = COUNT(*) FROM Link_ListaResurse_Utilaj  " & vbCrLf &
"			WHERE codListaResurse = @codListaResurse " & vbCrLf &
" " & vbCrLf &
"			IF @nrResLista <=1 " & vbCrLf &
"			BEGIN " & vbCrLf &
"				 " & vbCrLf &
"				DELETE FROM Link_ListaResurse_Utilaj " & vbCrLf &
"				WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf &
" " & vbCrLf &
"				UPDATE ListaResurse SET Tip = 0 WHERE codListaResurse = @codListaResurse " & vbCrLf &
"			END " & vbCrLf &
"			ELSE " & vbCrLf &
"			BEGIN " & vbCrLf &
"				 " & vbCrLf &
"				SELECT @pozitieStearsa = Pozitie FROM Link_ListaResurse_Utilaj " & vbCrLf &
"				WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf &
"		 " & vbCrLf &
"				IF @pozitieStearsa IS NULL " & vbCrLf &
"				BEGIN " & vbCrLf &
"				 " & vbCrLf &
"					DELETE FROM Link_ListaResurse_Utilaj  " & vbCrLf &
"					WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf &
"				ENd " & vbCrLf &
"				ELSE " & vbCrLf &
"				BEGIN " & vbCrLf &
"					DECLARE crs CURSOR FOR  " & vbCrLf &
"						SELECT codUtilaj " & vbCrLf &
"						FROM Link_ListaResurse_Utilaj " & vbCrLf &
"						WHERE codListaResurse = @codListaResurse AND Pozitie > @pozitieStearsa " & vbCrLf &
"					 " & vbCrLf &
"					OPEN crs " & vbCrLf &
"		 " & vbCrLf &
"					FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf &
" " & vbCrLf &
"					WHILE @@FETCH_STATUS = 0 " & vbCrLf &
"					BEGIN " & vbCrLf &
"						UPDATE Link_ListaResurse_Utilaj SET Pozitie = Pozitie - 1 " & vbCrLf &
"						WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResCursor " & vbCrLf &
" " & vbCrLf &
"						FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf &
"					END " & vbCrLf &
"					CLOSE crs " & vbCrLf &
"					DEALLOCATE crs " & vbCrLf &
"					 " & vbCrLf &
"					DELETE FROM Link_ListaResurse_Utilaj  " & vbCrLf &
"					WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf &
" " & vbCrLf &
"					 " & vbCrLf &
"				END " & vbCrLf &
"			END " & vbCrLf &
" " & vbCrLf &
"		END		 " & vbCrLf &
" " & vbCrLf &
"	END " & vbCrLf &
"END"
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
    ''' <summary>
    ''' Maps a date to the IndexPretReferinta code whose Data falls in the same year and month, so
    ''' the day and time are ignored. It reads the IndexPretReferinta table, not IndexReferinta.
    ''' With no match it returns -100, and the price procedures then store PrefixData -100. In the
    ''' code formula prefix*100000000 + cod*SIGN(prefix), such a prefix gives negative codes: item
    ''' 42 becomes -10000000042. If several rows match a month, the last one read wins.
    ''' </summary>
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
