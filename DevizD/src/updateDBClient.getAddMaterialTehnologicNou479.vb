' Returns, as plain strings, T-SQL ALTER PROCEDURE scripts that redefine six stored procedures,
' plus a recursive function that walks a version string from 480 up to 481. The price formulas in
' these scripts share one chained index factor. It is the [90-92], [92-97] and [97-2000] columns
' of a CAEN row times an IndiceCAEN Valoare, divided by 100000000, or equivalently each factor
' over 100. The [00-05], [05-10] and [10-15] columns, each over 100, join in only once the
' reference prefix reaches 21, 70 and 130. Price rows written below prefix 70 are stored
' unrounded, and from 70 on they are rounded to two decimals. The getters share no state and can
' be called in any order, while the version function runs its steps strictly in sequence.
Option Compare Text

Partial Public Class updateDBClient

#Region "updateDB 479 => 480"
    Private Function getAddMaterialTehnologicNou_479() As String
        Dim cmdText As String
        ' Inside the script, @pret is Pret449 scaled by the index chain at the current prefix read
        ' from Versiune. Example: indices 200, 200 and 200 with a current Valoare of 200 at prefix
        ' 10 give 200^4/100000000 = 16, so a Pret449 of 10 becomes 160. @PretLei is then
        ' multiplied by the most recent CursEuro rate dated no later than today. That happens only
        ' when @Moneda, lowered, equals euro, so any letter case of the currency matches.
        cmdText = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf _
                & "	@codMaterial bigint,    " & vbCrLf _
                & "	@Denumire varchar(255),    " & vbCrLf _
                & "	@Pret449 FLOAT,    " & vbCrLf _
                & "	@Moneda varchar(255),    " & vbCrLf _
                & "	@Greutate FLOAT,    " & vbCrLf _
                & "	@Fraht FLOAT,    " & vbCrLf _
                & "	@MonedaFraht varchar(255),    " & vbCrLf _
                & "	@codCAEN bigint,    " & vbCrLf _
                & "	@codCPSA bigint,    	" & vbCrLf _
                & "	@codEx varchar(255),    " & vbCrLf _
                & "	@UM varchar(255),    " & vbCrLf _
                & "	@Vagonabil BIT " & vbCrLf _
                & "AS    " & vbCrLf _
                & "BEGIN    " & vbCrLf _
                & "	    " & vbCrLf _
                & "	SET NOCOUNT ON;    " & vbCrLf _
                & "    " & vbCrLf _
                & "	DECLARE @Pozitie bigint    " & vbCrLf _
                & "	DECLARE @indice90_92 FLOAT   " & vbCrLf _
                & "	DECLARE @indice92_97 FLOAT   " & vbCrLf _
                & "	DECLARE @indice97_2000 FLOAT   " & vbCrLf _
                & "	DECLARE @indice00_05 FLOAT   " & vbCrLf _
                & "	DECLARE @indice05_10 FLOAT   " & vbCrLf _
                & "	DECLARE @indice10_15 FLOAT   " & vbCrLf _
                & "	DECLARE @indiceActual FLOAT   " & vbCrLf _
                & "	DECLARE @pret FLOAT   " & vbCrLf _
                & "   DECLARE @DataPretRef datetime   " & vbCrLf _
                & "	DECLARE @PretLei FLOAT " & vbCrLf _
                & "	DECLARE @cursEuro FLOAT " & vbCrLf _
                & "   DECLARE @prefixPretRef bigint " & vbCrLf _
                & "" & vbCrLf _
                & "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05], @indice05_10=[05-10], @indice10_15=[10-15]    " & vbCrLf _
                & "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf _
                & " " & vbCrLf _
                & "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf _
                & " " & vbCrLf _
                & "	SELECT TOP 1 @indiceActual = Valoare FROM IndiceCAEN   " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN AND PrefixData=@prefixPretRef   " & vbCrLf _
                & "	" & vbCrLf _
                & "	SET @pret = @Pret449 * ( " & vbCrLf _
                & "                            ( @indice90_92*@indice92_97*@indice97_2000* " & vbCrLf _
                & "                              (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) * " & vbCrLf _
                & "                              (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (@indice05_10/100)  END) * " & vbCrLf _
                & "                              (CASE WHEN @prefixPretRef<130 THEN 1 ELSE (@indice10_15/100)  END) * " & vbCrLf _
                & "                              @indiceActual" & vbCrLf _
                & "                            )/100000000" & vbCrLf _
                & "                          )    " & vbCrLf _
                & "" & vbCrLf _
                & "	SET @PretLei = @Pret " & vbCrLf _
                & "	IF LOWER(@Moneda) = 'euro' " & vbCrLf _
                & "	BEGIN " & vbCrLf _
                & "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf _
                & "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf _
                & "				ON CursEuro.Data = CursRecent.Data " & vbCrLf _
                & " " & vbCrLf _
                & "		SET @PretLei = @PretLei * @cursEuro " & vbCrLf _
                & "	END " & vbCrLf _
                & "	" & vbCrLf _
                & "   " & vbCrLf _
                & "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449, Vagonabil)    " & vbCrLf _
                & "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449, @Vagonabil)    " & vbCrLf _
                & "    " & vbCrLf _
                & "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf _
                & "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf _
                & "" & vbCrLf _
                & "	INSERT INTO PretMaterialTehnologic" & vbCrLf _
                & "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf _
                & "	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf _
                & "				IndiceCAEN.PrefixData, " & vbCrLf _
                & "				'lei' AS Moneda, " & vbCrLf _
                & "              (CASE WHEN @prefixPretRef<70 " & vbCrLf _
                & "                    THEN MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbCrLf _
                & "				 	                                   (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbCrLf _
                & "					                                   (IndiceCAEN.Valoare / 100)                     ELSE ROUND(MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbCrLf _
                & "					                                         (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbCrLf _
                & "					                                         (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (CAEN.[05-10]/100) END) * " & vbCrLf _
                & "					                                         (CASE WHEN @prefixPretRef<130 THEN 1 ELSE (CAEN.[10-15]/100) END) * " & vbCrLf _
                & "                                                            (IndiceCAEN.Valoare / 100) , 2) " & vbCrLf _
                & "                END) AS Pret" & vbCrLf _
                & "	FROM         MaterialTehnologic INNER JOIN" & vbCrLf _
                & "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf _
                & "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf _
                & "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf _
                & "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf _
                & "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf _
                & "   " & vbCrLf _
                & "" & vbCrLf _
                & "	SELECT @codMaterial" & vbCrLf _
                & "    " & vbCrLf _
                & "END" & vbCrLf _
                & ""

        ' The order of the three inserts in the script matters. The price insert finds the new
        ' material only through the Link_MaterialTehnologic_CPSA row written just before it. It
        ' writes one row per IndiceCAEN prefix of that CAEN present in IndexReferinta, each with
        ' its own Valoare but with factor choice and rounding taken from @prefixPretRef. With no
        ' such IndiceCAEN row, no price row is written.
        Return cmdText
    End Function
    Private Function getAddMaterialTehnologicNouLista_479() As String
        Dim cmdText As String
        ' After the lei price rows are inserted, a euro input overwrites Pret and Moneda on every
        ' PretMaterialTehnologic row of the material with the original @Pret and 'euro'. A euro
        ' material therefore shows its entered price on every prefix. When @codLista is given, the
        ' material is appended at position MAX(Pozitie)+1 of that list, or 1 if the list has no
        ' entries. A list whose Tip is 0 is then switched to Tip 1. With @codLista NULL this whole
        ' block is skipped.
        cmdText = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf _
                & "   @codMaterial bigint,    " & vbCrLf _
                & "	@Denumire varchar(255),    " & vbCrLf _
                & "	@Pret FLOAT,    " & vbCrLf _
                & "	@Moneda varchar(255),    " & vbCrLf _
                & "	@Greutate FLOAT,    " & vbCrLf _
                & "	@Fraht FLOAT,    " & vbCrLf _
                & "	@MonedaFraht varchar(255),    " & vbCrLf _
                & "	@codCAEN bigint,    " & vbCrLf _
                & "	@codCPSA bigint,    " & vbCrLf _
                & "	@codLista bigint = NULL,    " & vbCrLf _
                & "	@Raport FLOAT = NULL,    " & vbCrLf _
                & "	@codEx varchar(255),    " & vbCrLf _
                & "	@UM varchar(255), " & vbCrLf _
                & "	@Vagonabil BIT " & vbCrLf _
                & "AS    " & vbCrLf _
                & "BEGIN    " & vbCrLf _
                & "	    " & vbCrLf _
                & "	SET NOCOUNT ON;    " & vbCrLf _
                & "" & vbCrLf _
                & "	DECLARE @Pozitie bigint    " & vbCrLf _
                & "	DECLARE @indice90_92 FLOAT   " & vbCrLf _
                & "	DECLARE @indice92_97 FLOAT   " & vbCrLf _
                & "	DECLARE @indice97_2000 FLOAT   " & vbCrLf _
                & "	DECLARE @indice00_05 FLOAT   " & vbCrLf _
                & "	DECLARE @indice05_10 FLOAT   " & vbCrLf _
                & "	DECLARE @indice10_15 FLOAT   " & vbCrLf _
                & "	DECLARE @indiceActual FLOAT   " & vbCrLf _
                & "	DECLARE @pret449 FLOAT   " & vbCrLf _
                & "   DECLARE @DataPretRef datetime   " & vbCrLf _
                & "	DECLARE @PretLei FLOAT " & vbCrLf _
                & "	DECLARE @cursEuro FLOAT " & vbCrLf _
                & "	DECLARE @prefixPretRef bigint " & vbCrLf _
                & "" & vbCrLf _
                & "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05], @indice05_10=[05-10], @indice10_15=[10-15]    " & vbCrLf _
                & "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf _
                & "	   " & vbCrLf _
                & "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf _
                & "	   " & vbCrLf _
                & "	SELECT TOP 1 @indiceActual = Valoare FROM IndiceCAEN   " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN AND PrefixData= @prefixPretRef   " & vbCrLf _
                & "	 " & vbCrLf _
                & "	SET @PretLei = @Pret " & vbCrLf _
                & "	IF LOWER(@Moneda) = 'euro' " & vbCrLf _
                & "	BEGIN " & vbCrLf _
                & "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf _
                & "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf _
                & "				ON CursEuro.Data = CursRecent.Data " & vbCrLf _
                & " " & vbCrLf _
                & "		SET @PretLei = @PretLei * @cursEuro " & vbCrLf _
                & "	END " & vbCrLf _
                & "   " & vbCrLf _
                & "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000 * " & _
                "                              (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
                "                              (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
                "                              (CASE WHEN @prefixPretRef<130 THEN 1 ELSE (@indice10_15/100)  END) * " & _
                "                              @indiceActual)/100000000)   " & vbCrLf _
                & "   " & vbCrLf _
                & "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449, Vagonabil)    " & vbCrLf _
                & "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449, @Vagonabil)    " & vbCrLf _
                & "" & vbCrLf _
                & "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf _
                & "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf _
                & "" & vbCrLf _
                & "	INSERT INTO PretMaterialTehnologic" & vbCrLf _
                & "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf _
                & "	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf _
                & "			   IndiceCAEN.PrefixData, " & vbCrLf _
                & "			   'lei' AS Moneda, " & vbCrLf _
                & "              (CASE WHEN @prefixPretRef<70 " & vbCrLf _
                & "                    THEN MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbCrLf _
                & "				 	                                   (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbCrLf _
                & "					                                   (IndiceCAEN.Valoare / 100)                     ELSE ROUND(MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbCrLf _
                & "					                                   (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbCrLf _
                & "					                                   (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (CAEN.[05-10]/100) END) * " & vbCrLf _
                & "					                                   (CASE WHEN @prefixPretRef<130 THEN 1 ELSE (CAEN.[10-15]/100) END) * " & vbCrLf _
                & "                                                      (IndiceCAEN.Valoare / 100) ,2) " & vbCrLf _
                & "                    END) AS Pret" & vbCrLf _
                & "	FROM         MaterialTehnologic INNER JOIN" & vbCrLf _
                & "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf _
                & "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf _
                & "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf _
                & "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf _
                & "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf _
                & "" & vbCrLf _
                & "	IF LOWER(@Moneda) = 'euro' " & vbCrLf _
                & "	BEGIN " & vbCrLf _
                & "		UPDATE    PretMaterialTehnologic" & vbCrLf _
                & "		SET              Pret = @Pret, Moneda = 'euro'" & vbCrLf _
                & "		WHERE     (codMaterial = @codMaterial)" & vbCrLf _
                & "	END " & vbCrLf _
                & "   " & vbCrLf _
                & "	IF @codLista IS NOT NULL   " & vbCrLf _
                & "	BEGIN   " & vbCrLf _
                & "" & vbCrLf _
                & "		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf _
                & "		WHERE codListaResurse = @codLista    " & vbCrLf _
                & "	    " & vbCrLf _
                & "		IF @Pozitie IS NULL    " & vbCrLf _
                & "			SET @Pozitie = 1    " & vbCrLf _
                & "		ELSE    " & vbCrLf _
                & "			SET @Pozitie = @Pozitie + 1    " & vbCrLf _
                & "	    " & vbCrLf _
                & "		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf _
                & "		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf _
                & "	    " & vbCrLf _
                & "		DECLARE @tipLista bigint    " & vbCrLf _
                & "		    " & vbCrLf _
                & "		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf _
                & "		WHERE codListaResurse = @codLista    " & vbCrLf _
                & "	    " & vbCrLf _
                & "		IF @tipLista = 0    " & vbCrLf _
                & "			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf _
                & "	END   " & vbCrLf _
                & "" & vbCrLf _
                & "	SELECT @codMaterial" & vbCrLf _
                & "" & vbCrLf _
                & "END" & vbCrLf _
                & ""

        ' The pieces of the @pret449 divisor are concatenated without vbCrLf, so they land on one
        ' SQL line. This changes only the layout of the generated text, not the division it
        ' performs.
        Return cmdText
    End Function
    Private Function getAddPreturiReferintaMateriale_479() As String
        Dim cmdText As String
        ' Price rows are written only for materials with no PretMaterialTehnologic row at all,
        ' because of the LEFT OUTER JOIN filtered on NULL. They are computed only through
        ' IndiceCAEN rows dated the same day as the truncated @Data. The material's link must also
        ' match a CPSA row on both codCPSA and codCAEN. Below prefix 70 the formula omits the
        ' [05-10] and [10-15] factors and is left unrounded. In the ROUND branch the prefix is at
        ' least 70, so the [05-10] factor always applies there.
        cmdText = "ALTER PROCEDURE [dbo].[addPreturiReferintaMateriale]  " & vbCrLf _
                & "	@Data datetime  " & vbCrLf _
                & "AS  " & vbCrLf _
                & "BEGIN  " & vbCrLf _
                & "	SET NOCOUNT ON;  " & vbCrLf _
                & "  " & vbCrLf _
                & "	  " & vbCrLf _
                & "  " & vbCrLf _
                & "	DECLARE @prefix bigint  " & vbCrLf _
                & "		  " & vbCrLf _
                & "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf _
                & "	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- calcul prefix nou  " & vbCrLf _
                & "	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf _
                & "" & vbCrLf _
                & "	IF NOT EXISTS(SELECT IndexPretReferinta FROM IndexReferinta WHERE IndexPretReferinta = @prefix)" & vbCrLf _
                & "		INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf _
                & "		VALUES (@prefix, @Data)" & vbCrLf _
                & "" & vbCrLf _
                & "	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf _
                & "		SELECT MaterialTehnologic.codMaterial, @prefix,  " & _
                "             (CASE WHEN @prefix<70 THEN  Pret449 * ([90-92]*[92-97]*[97-2000]* " & _
                "                                                     (CASE WHEN @prefix<21 THEN 1 ELSE ([00-05]/100)  END) * " & _
                "                                                     Valoare)/100000000 " & _
                "                                    ELSE  ROUND(Pret449 * ([90-92]*[92-97]*[97-2000]* " & _
                "                                                           (CASE WHEN @prefix<21 THEN 1 ELSE ([00-05]/100)  END) * " & _
                "                                                           (CASE WHEN @prefix<70 THEN 1 ELSE ([05-10]/100)  END) * " & _
                "                                                           (CASE WHEN @prefix<130 THEN 1 ELSE ([10-15]/100)  END) * " & _
                "                                                           Valoare)/100000000, 2) " & _
                "                                     END) As Pret, " & _
                "             'lei'" & vbCrLf _
                & "		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf _
                & "			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf _
                & "			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf _
                & "			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf _
                & "			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf _
                & "			LEFT OUTER JOIN PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf _
                & "		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND PretMaterialTehnologic.codMaterial IS NULL" & vbCrLf _
                & " " & vbCrLf _
                & "END  "

        ' Example for a prefix of 100: [00-05] and [05-10] apply but [10-15] does not. With every
        ' index and Valoare at 200, the factor is 200^4 × 2 × 2 / 100000000 = 64, so a Pret449 of
        ' 10 is stored as ROUND(640, 2) = 640 lei.
        Return cmdText
    End Function
    Private Function getAddPreturiReferintaManopera_479() As String
        Dim cmdText As String
        ' New keys are @codPretManopera plus ROW_NUMBER ordered by codManopera, so they start one
        ' above the passed base. For example, base 50000010 with three unpriced rows gives
        ' 50000011, 50000012 and 50000013. The output @codPretManoperaFinal is the largest
        ' codPretManopera strictly between @ValoareMinima and @ValoareMaxima, which default to
        ' 50000000 and 100000000. It is NULL when no key lies in that range.
        cmdText = " ALTER PROCEDURE [dbo].[addPreturiReferintaManopera]  " & vbCrLf _
                & "	@Data datetime,  " & vbCrLf _
                & "	@codPretManopera bigint,  " & vbCrLf _
                & "	@ValoareMinima bigint=50000000,  " & vbCrLf _
                & "	@ValoareMaxima bigint=100000000,  " & vbCrLf _
                & "	@codPretManoperaFinal bigint output " & vbCrLf _
                & "AS  " & vbCrLf _
                & "BEGIN  " & vbCrLf _
                & "	SET NOCOUNT ON;  " & vbCrLf _
                & "  " & vbCrLf _
                & "	DECLARE @indice90_92 FLOAT  " & vbCrLf _
                & "	DECLARE @indice92_97 FLOAT  " & vbCrLf _
                & "	DECLARE @indice97_2000 FLOAT  " & vbCrLf _
                & "	DECLARE @indice00_05 FLOAT  " & vbCrLf _
                & "	DECLARE @indice05_10 FLOAT  " & vbCrLf _
                & "	DECLARE @indice10_15 FLOAT  " & vbCrLf _
                & "	DECLARE @prefixNou bigint  " & vbCrLf _
                & "	DECLARE @pret449 FLOAT	  " & vbCrLf _
                & "	DECLARE @indiceCAEN FLOAT  " & vbCrLf _
                & "	DECLARE @codCAEN bigint  " & vbCrLf _
                & "	DECLARE @valIndici FLOAT  " & vbCrLf _
                & "	  " & vbCrLf _
                & "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf _
                & "	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf _
                & "	  " & vbCrLf _
                & "	print 'Data ' + cast(@data as varchar)  " & vbCrLf _
                & "	  " & vbCrLf _
                & "	-- se determina indicii pentru calcul  " & vbCrLf _
                & "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbCrLf _
                & "	print 'CodCAEN : ' + cast(@codcaen as varchar)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10], @indice10_15 = [10-15]  " & vbCrLf _
                & "	FROM CAEN  " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN  " & vbCrLf _
                & "	print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf _
                & "	-- calcul prefix nou  " & vbCrLf _
                & "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf _
                & "	print 'PrefixNou = ' + cast(@prefixnou as varchar)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	print 'IndiceCAEN =' + cast(@indicecaen as varchar)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- se determina valoarea produsului indicilor  " & vbCrLf _
                & "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
                "                     (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
                "                     (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
                "                     (CASE WHEN @prefixNou<130 THEN 1 ELSE (@indice10_15/100)  END) * " & _
                "                     @indiceCAEN)/100000000  " & vbCrLf _
                & "  " & vbCrLf _
                & "	print 'ValIndici = ' + cast(@valindici as varchar)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf _
                & "		SELECT Manopera.codManopera, @codPretManopera + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf _
                & "			   'lei', CASE WHEN @prefixNou<70 THEN Pret449 * @valIndici ELSE ROUND(Pret449 * @valIndici, 2)  END," & _
                "               @prefixNou  " & vbCrLf _
                & "		FROM Manopera LEFT OUTER JOIN PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbCrLf _
                & "	WHERE PretManopera.codManopera IS NULL" & vbCrLf _
                & "  " & vbCrLf _
                & "   SELECT @codPretManoperaFinal= MAX(codPretManopera) FROM PretManopera " & _
                "   WHERE codPretManopera>@ValoareMinima AND codPretManopera<@ValoareMaxima" & vbCrLf _
                & "	  " & vbCrLf _
                & "END  " & vbCrLf _
                & ""

        ' The chain factor is computed once into @valIndici before the insert. Each inserted row
        ' then needs one multiplication, and all rows of a call share the same factor and the same
        ' rounding choice taken from @prefixNou.
        Return cmdText
    End Function
    ''' <summary>
    ''' Returns the script for addPreturiReferintaUtilaj, which follows the Manopera pattern but
    ''' keeps two chain factors. One comes from the CAEN row named 'Utilaj termic' and one from
    ''' 'Utilaj electric'. Each Utilaj row picks between them by its tip column.
    ''' </summary>
    Private Function getAddPreturiReferintaUtilaj_479() As String
        Dim cmdText As String
        ' The thermal factor must be computed before the second CAEN lookup, because the same
        ' index variables and @indiceCAEN are reused and overwritten for the electric row. In the
        ' insert, a tip other than 'termic' or 'electric' matches no WHEN of a CASE that has no
        ' ELSE, so that row gets a NULL Pret. Keys run upwards from @codPretUtilaj+1 in codUtilaj
        ' order.
        cmdText = "ALTER PROCEDURE [dbo].[addPreturiReferintaUtilaj]  " & vbCrLf _
                & "	@Data datetime,  " & vbCrLf _
                & "	@codPretUtilaj bigint,  " & vbCrLf _
                & "	@ValoareMinima bigint=50000000,  " & vbCrLf _
                & "	@ValoareMaxima bigint=100000000,  " & vbCrLf _
                & "	@codPretUtilajFinal bigint output " & vbCrLf _
                & "AS  " & vbCrLf _
                & "BEGIN  " & vbCrLf _
                & "	SET NOCOUNT ON;  " & vbCrLf _
                & "  " & vbCrLf _
                & "	DECLARE @tip varchar(255)  " & vbCrLf _
                & "	DECLARE @pretReferinta FLOAT  " & vbCrLf _
                & "	DECLARE @indice90_92 FLOAT  " & vbCrLf _
                & "	DECLARE @indice92_97 FLOAT  " & vbCrLf _
                & "	DECLARE @indice97_2000 FLOAT  " & vbCrLf _
                & "	DECLARE @indice00_05 FLOAT  " & vbCrLf _
                & "	DECLARE @indice05_10 FLOAT  " & vbCrLf _
                & "	DECLARE @indice10_15 FLOAT  " & vbCrLf _
                & "	DECLARE @prefixNou bigint  " & vbCrLf _
                & "	DECLARE @pret449 FLOAT  " & vbCrLf _
                & "	DECLARE @pret FLOAT  " & vbCrLf _
                & "	DECLARE @indiceCAEN FLOAT  " & vbCrLf _
                & "	DECLARE @codCAEN bigint  " & vbCrLf _
                & "	DECLARE @valIndiciTermic FLOAT  " & vbCrLf _
                & "	DECLARE @valIndiciElectric FLOAT  " & vbCrLf _
                & "	  " & vbCrLf _
                & "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf _
                & "	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- calcul prefix nou  " & vbCrLf _
                & "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- se determina indicii pentru calcul  " & vbCrLf _
                & "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10], @indice10_15 = [10-15]  " & vbCrLf _
                & "	FROM CAEN  " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- se determina valoarea produsului indicilor  " & vbCrLf _
                & "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
                "                          (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
                "                          (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
                "                          (CASE WHEN @prefixNou<130 THEN 1 ELSE (@indice10_15/100)  END) * " & _
                "                          @indiceCAEN)/100000000  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10], @indice10_15 = [10-15]  " & vbCrLf _
                & "	FROM CAEN  " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN  " & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf _
                & "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- se determina valoarea produsului indicilor  " & vbCrLf _
                & "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
                "                             (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
                "                             (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
                "                             (CASE WHEN @prefixNou<130 THEN 1 ELSE (@indice10_15/100)  END) * " & _
                "                             @indiceCAEN)/100000000  " & vbCrLf _
                & "  " & vbCrLf _
                & "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf _
                & "		SELECT Utilaj.codUtilaj, @codPretUtilaj + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf _
                & "			case tip  " & vbCrLf _
                & "				WHEN 'termic'   THEN (CASE WHEN @prefixNou<70 THEN Pret449 * @valIndiciTermic   " & _
                "ELSE ROUND(Pret449 * @valIndiciTermic, 2) END )  " & vbCrLf _
                & "				WHEN 'electric' THEN (CASE WHEN @prefixNou<70 THEN Pret449 * @valIndiciElectric " & _
                "ELSE ROUND(Pret449 * @valIndiciElectric, 2) END )  " & vbCrLf _
                & "			end , @prefixNou  " & vbCrLf _
                & "		FROM Utilaj LEFT OUTER JOIN PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj " & vbCrLf _
                & "	WHERE PretUtilaj.codUtilaj IS NULL " & vbCrLf _
                & "	  " & vbCrLf _
                & "   SELECT @codPretUtilajFinal= MAX(codPretUtilaj) FROM PretUtilaj " & _
                "   WHERE codPretUtilaj>@ValoareMinima AND codPretUtilaj<@ValoareMaxima" & vbCrLf _
                & "  " & vbCrLf _
                & "		  " & vbCrLf _
                & "END  " & vbCrLf _
                & ""

        ' Only Utilaj rows without any PretUtilaj row are priced, so a later call for another
        ' month adds nothing for equipment already priced. @codPretUtilajFinal reports the largest
        ' key strictly inside the Minima to Maxima range, or NULL if none.
        Return cmdText
    End Function
    Private Function getAddPreturiReferintaTransport_479() As String
        Dim cmdText As String
        ' Keys are @codPretTransport plus ROW_NUMBER over codTransport. For example, base 60000000
        ' with two unpriced Transport rows gives 60000001 and 60000002. @codPretTransportFinal
        ' returns the largest codPretTransport inside the exclusive range set by @ValoareMinima
        ' and @ValoareMaxima. At prefix 50 with a chain factor of 16, a Pret449 of 10 is stored as
        ' 160, unrounded.
        cmdText = "ALTER PROCEDURE [dbo].[addPreturiReferintaTransport]  " & vbCrLf _
                & "	@Data datetime,  " & vbCrLf _
                & "	@codPretTransport bigint,  " & vbCrLf _
                & "	@ValoareMinima bigint=50000000,  " & vbCrLf _
                & "	@ValoareMaxima bigint=100000000,  " & vbCrLf _
                & "	@codPretTransportFinal bigint output " & vbCrLf _
                & "AS  " & vbCrLf _
                & "BEGIN  " & vbCrLf _
                & "	SET NOCOUNT ON;  " & vbCrLf _
                & "  " & vbCrLf _
                & "	DECLARE @tip varchar(255)  " & vbCrLf _
                & "	DECLARE @pretReferinta FLOAT  " & vbCrLf _
                & "	DECLARE @indice90_92 FLOAT  " & vbCrLf _
                & "	DECLARE @indice92_97 FLOAT  " & vbCrLf _
                & "	DECLARE @indice97_2000 FLOAT  " & vbCrLf _
                & "	DECLARE @indice00_05 FLOAT  " & vbCrLf _
                & "	DECLARE @indice05_10 FLOAT  " & vbCrLf _
                & "	DECLARE @indice10_15 FLOAT  " & vbCrLf _
                & "	DECLARE @prefixNou bigint  " & vbCrLf _
                & "	DECLARE @pret449 FLOAT  " & vbCrLf _
                & "	DECLARE @pret FLOAT  " & vbCrLf _
                & "	DECLARE @indiceCAEN FLOAT  " & vbCrLf _
                & "	DECLARE @codCAEN bigint  " & vbCrLf _
                & "	DECLARE @valIndici FLOAT  " & vbCrLf _
                & "	  " & vbCrLf _
                & "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf _
                & "	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0) " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- calcul prefix nou  " & vbCrLf _
                & "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- se determina indicii pentru calcul  " & vbCrLf _
                & "	  " & vbCrLf _
                & "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10], @indice10_15 = [10-15]  " & vbCrLf _
                & "	FROM CAEN  " & vbCrLf _
                & "	WHERE codCAEN = 0" & vbCrLf _
                & "  " & vbCrLf _
                & "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf _
                & "	WHERE codCAEN = 0 AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf _
                & "  " & vbCrLf _
                & "	-- se determina valoarea produsului indicilor  " & vbCrLf _
                & "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
                "                    (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
                "                    (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
                "                    (CASE WHEN @prefixNou<130 THEN 1 ELSE (@indice10_15/100) END) * " & _
                "                    @indiceCAEN)/100000000  " & vbCrLf _
                & "  " & vbCrLf _
                & "  " & vbCrLf _
                & "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf _
                & "		SELECT Transport.codTransport, @codPretTransport + (ROW_NUMBER() OVER(ORDER BY Transport.codTransport)), @data, 'lei', " & _
                "              CASE WHEN @prefixNou<70 THEN Pret449 * @valIndici ELSE ROUND(Pret449 * @valIndici, 2)  END , " & _
                "               @prefixNou  " & vbCrLf _
                & "		FROM Transport LEFT OUTER JOIN PretTransport ON Transport.codTransport = PretTransport.codTransport" & vbCrLf _
                & "	WHERE PretTransport.codTransport IS NULL" & vbCrLf _
                & "  " & vbCrLf _
                & "   SELECT @codPretTransportFinal= MAX(codPretTransport) FROM PretTransport " & _
                "   WHERE codPretTransport>@ValoareMinima AND codPretTransport<@ValoareMaxima" & vbCrLf _
                & "		  " & vbCrLf _
                & "END  "

        ' The returned text is one complete ALTER PROCEDURE batch ending at END, with no trailing
        ' line break.
        Return cmdText
    End Function

    ''' <summary>
    ''' Advances the version one step at a time by calling itself with the next version string until
    ''' it reaches 481, which it returns. Trace: "480" runs the column-type step and recurses with
    ''' "480.0001". "480.0001" has no work of its own and recurses with "481", which is returned
    ''' unchanged. A call with any of these three strings therefore ends by returning "481".
    ''' </summary>
    Private Function sesiunea_480____481(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        ' Option Compare Text makes these Case matches text comparisons that ignore letter case.
        ' That changes nothing for digit strings, so the exact spelling, including the dot and
        ' four-digit suffix, must still match.
        Select Case versiuneVeche
            Case "480"
                ' The column-type step runs only on this path and before the version advances, so
                ' entering at "480.0001" or "481" skips it.
                sesiunea_480____480_001_ValtadorAlterColumnsType()
                versiuneNoua = "480.0001"
            ' An intermediate version with no work of its own; it only carries the chain on to
            ' 481.
            Case "480.0001"
                versiuneNoua = "481"
            ' "481" is the stop condition of the recursion: returning here without a further call
            ' ends the chain.
            Case "481"
                Return versiuneVeche
            ' Any other version string raises an exception whose message includes that string, so
            ' an unknown starting version halts the update instead of being passed through.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' Recursion depth is bounded by the number of steps, at most three calls when starting
        ' from "480". Each call finishes its own work before recursing.
        Return sesiunea_480____481(versiuneNoua)
    End Function
#End Region

End Class
