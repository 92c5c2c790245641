' Rewrites, through one upgrade routine of the partial class updateDBClient, the SQL Server stored
' procedures that create technological materials and keep their prices per reference index in step
' with the CAEN indices and the euro rate. The routine builds each ALTER PROCEDURE text in one
' string, passes it to executeNonQuery and stores the result in _NrLiniiAfectate, one procedure
' after another in a fixed order. Inside the database, addMaterialOfertaListaAnexe calls
' addMaterialTehnologicNouLista. All the procedures share MaterialTehnologic,
' Link_MaterialTehnologic_CPSA, PretMaterialTehnologic, CAEN and IndiceCAEN.
Imports System.Data.SqlClient

Partial Public Class updateDBClient

#Region "Task 66249 Logica Construct"

#Region "Sesiunea 0057, Melvidex"
    ''' <summary>
    ''' Sends eleven ALTER PROCEDURE statements that touch ten procedures, because
    ''' indexarePreturiReferintaMateriale is altered twice with the same body. Each statement goes
    ''' through its own executeNonQuery call because SQL Server requires CREATE or ALTER PROCEDURE
    ''' to be the first statement of its batch. ALTER fails for a procedure that does not exist, so
    ''' this step needs every one of them to be present already. After the method ends,
    ''' _NrLiniiAfectate holds only the result of the last call.
    ''' </summary>
    Private Sub sesiunea_000_0057____000_0058_Galrilor_ModificareSProcsPretreferinta()
        ' Reused for every statement; each assignment replaces the whole previous text, so one
        ' command is never appended to the next.
        Dim s_cmd As String

        ' addMaterialTehnologicNouLista turns a current price back into the base value Pret449 and
        ' then rebuilds one lei price per reference index. New codes are MAX(codMaterial)+1 within
        ' 50000000..100000000, or 50000001 when that range is empty. The current index is the
        ' IndiceCAEN row with the latest Data. A Moneda of 'euro' in any letter case is multiplied
        ' by the newest CursEuro dated no later than today; any other currency is taken as lei.
        ' Each index is a percentage, so the four-index product over 100000000 (100^4) is the
        ' factor: indices 110, 120, 100 and 150 give 1.98, and 198 lei yields Pret449 100.
        s_cmd = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf & _
"	@Denumire varchar(255),    " & vbCrLf & _
"	@Pret FLOAT,    " & vbCrLf & _
"	@Moneda varchar(255),    " & vbCrLf & _
"	@Greutate FLOAT,    " & vbCrLf & _
"	@codCAEN int,    " & vbCrLf & _
"	@codCPSA int,    " & vbCrLf & _
"	@codLista int = NULL,    " & vbCrLf & _
"	@Raport FLOAT = NULL,    " & vbCrLf & _
"	@codEx varchar(255),    " & vbCrLf & _
"	@UM varchar(255)," & vbCrLf & _
"	@codMaterial bigint = null output" & vbCrLf & _
"AS    " & vbCrLf & _
"BEGIN    " & vbCrLf & _
"	    " & vbCrLf & _
"	SET NOCOUNT ON;    " & vbCrLf & _
"" & vbCrLf & _
"	DECLARE @Pozitie int    " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
"	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
"	DECLARE @pret449 FLOAT   " & vbCrLf & _
"    DECLARE @DataPretRef datetime   " & vbCrLf & _
"	DECLARE @PretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
"	DECLARE @prefixPretRef int " & vbCrLf & _
"    " & vbCrLf & _
"	SELECT @codMaterial = MAX(codMaterial)     " & vbCrLf & _
"	FROM MaterialTehnologic     " & vbCrLf & _
"	WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codMaterial IS NULL    " & vbCrLf & _
"		SET @codMaterial = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codMaterial = @codMaterial + 1    " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf & _
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	   " & vbCrLf & _
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
"	WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	ORDER BY Data DESC   " & vbCrLf & _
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
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)   " & vbCrLf & _
"   " & vbCrLf & _
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf & _
"	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO PretMaterialTehnologic" & vbCrLf & _
"						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
"	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
"				IndiceCAEN.PrefixData, " & vbCrLf & _
"				'lei' AS Moneda, " & vbCrLf & _
"				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
"					 * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret" & vbCrLf & _
"	FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
"						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
"						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
"						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
"						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
"	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf & _
"   " & vbCrLf & _
"	IF @codLista IS NOT NULL   " & vbCrLf & _
"	BEGIN   " & vbCrLf & _
"    " & vbCrLf & _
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
"		DECLARE @tipLista int    " & vbCrLf & _
"		    " & vbCrLf & _
"		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
"		WHERE codListaResurse = @codLista    " & vbCrLf & _
"	    " & vbCrLf & _
"		IF @tipLista = 0    " & vbCrLf & _
"			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
"	END   " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @codMaterial" & vbCrLf & _
"    " & vbCrLf & _
"END"

        ' After the material and its CAEN/CPSA link are inserted, the procedure adds a lei row to
        ' PretMaterialTehnologic for every IndiceCAEN row of that CAEN whose PrefixData is
        ' registered in IndexReferinta. The new material therefore gets a price at each reference
        ' index, equal to Pret449 times that period's factor (Pret449 100 with factor 1.98 gives
        ' 198). When @codLista is set, it appends the material at MAX(Pozitie)+1, or at 1 for an
        ' empty list, and a list of Tip 0 becomes Tip 1. The code is returned both through the
        ' OUTPUT parameter and in a final result set.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' addMaterialOfertaListaAnexe maps an offer material onto a technological one. Its "--"
        ' comments need the vbCrLf breaks kept, or a comment would swallow the rest of the text.
        ' It is altered after addMaterialTehnologicNouLista, whose @codMaterial OUTPUT parameter
        ' it reads back. Nothing happens unless the list's Tip is 0 or 1. With @codLista NULL the
        ' lookup finds no row, @tipLista stays NULL and the procedure ends without changes. A
        ' technological material is matched by exact Denumire. When one is found, the offer link
        ' (Raport 1.0) and the list entry are each added only if missing, so repeated calls add no
        ' duplicates.
        s_cmd = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]    " & vbCrLf & _
"	@codLista int = null,    " & vbCrLf & _
"	@codMaterialOferta int,    " & vbCrLf & _
"	@codPretMaterialOferta int,    " & vbCrLf & _
"	@denumMaterialOferta varchar(255),    " & vbCrLf & _
"	@Greutate FLOAT,    " & vbCrLf & _
"	@codEx varchar(255),    " & vbCrLf & _
"	@raportMaterialLista FLOAT = null   " & vbCrLf & _
"AS   " & vbCrLf & _
"BEGIN    " & vbCrLf & _
"	    " & vbCrLf & _
"	SET NOCOUNT ON;    " & vbCrLf & _
"	DECLARE @tipLista int    " & vbCrLf & _
"	DECLARE @codMaterial int    " & vbCrLf & _
"	DECLARE @UM varchar(255)    " & vbCrLf & _
"	DECLARE @Pozitie int    " & vbCrLf & _
"	DECLARE @codCAEN int    " & vbCrLf & _
"	DECLARE @codCPSA int    " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
"	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
"	DECLARE @pret449 FLOAT   " & vbCrLf & _
"	    " & vbCrLf & _
"	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @tipLista = 0 OR @tipLista = 1    " & vbCrLf & _
"	BEGIN    " & vbCrLf & _
"		SELECT @codMaterial = codMaterial FROM MaterialTehnologic     " & vbCrLf & _
"		WHERE Denumire = @denumMaterialOferta    " & vbCrLf & _
"	        " & vbCrLf & _
"		IF @codMaterial IS NOT NULL    " & vbCrLf & _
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
"			EXEC addMaterialTehnologicNouLista" & vbCrLf & _
"						@Denumire = @denumMaterialOferta,   " & vbCrLf & _
"						@Pret = @Pret,    " & vbCrLf & _
"						@Moneda = @Moneda,    " & vbCrLf & _
"						@Greutate = @Greutate,    " & vbCrLf & _
"						@codCAEN = @codCAEN,    " & vbCrLf & _
"						@codCPSA = @codCPSA,    " & vbCrLf & _
"						@codLista = @codLista,    " & vbCrLf & _
"						@Raport = @RaportMaterialLista,    " & vbCrLf & _
"						@codEx = @codEx,    " & vbCrLf & _
"						@UM = @UM," & vbCrLf & _
"						@codMaterial = @codMaterial OUTPUT" & vbCrLf & _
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
        ' When no technological material has that name, CAEN and CPSA come from
        ' Link_MaterialOferta_CPSA. A missing CAEN sets both codes to 0, and a missing CPSA takes
        ' the first CPSA row of that CAEN. Price and currency come from the PretMaterialOferta row
        ' named by @codPretMaterialOferta, and UM comes from MaterialOferta. Then
        ' addMaterialTehnologicNouLista creates the material and also places it in the list, and
        ' adaugaConexiuneMatOfMatTehn links it to the offer material with Raport 1.0. Both
        ' branches end by switching a Tip 0 list to Tip 1.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' indexarePreturiReferintaMateriale opens a new reference index for a month. Any day of
        ' the given month is moved to day 1, because IndiceCAEN rows are matched on the exact day
        ' through DATEDIFF(day, ...) = 0. The prefix comes from dbo.getPrefixDataIndiceCAEN and is
        ' registered in IndexReferinta before prices are written. Each material gets a lei price
        ' of Pret449 times that month's four-index factor, but only if its CAEN/CPSA pair exists
        ' in CPSA and its CAEN has an IndiceCAEN row dated that first day. Other materials get no
        ' row at the new prefix.
        s_cmd = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMateriale]  " & vbCrLf & _
"	@Data datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codMaterial int  " & vbCrLf & _
"	DECLARE @codPret int	  " & vbCrLf & _
"	DECLARE @prefix int  " & vbCrLf & _
"		  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- calcul prefix nou  " & vbCrLf & _
"	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf & _
"	VALUES (@prefix, @Data)" & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf & _
"		SELECT MaterialTehnologic.codMaterial, @prefix, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 AS Pret, 'lei'" & vbCrLf & _
"		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
"			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
"			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
"			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
"			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
"		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0" & vbCrLf & _
"	  " & vbCrLf & _
"END  "

        ' Every price this procedure writes is in lei. The procedures below that copy euro amounts
        ' only UPDATE rows already present at the target prefix, such as the rows inserted here;
        ' they never insert rows themselves.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' scrierePreturiReferintaValutaReindexareSuprascriereBP copies euro prices for one CAEN
        ' from an older reference index to the index of @Data. The codes of the CAEN rows named
        ' 'Manopera', 'Utilaj termic' and 'Utilaj electric' decide which price table is touched;
        ' any other code means technological materials. The new prefix is the PrefixData of that
        ' CAEN's IndiceCAEN row on the first of the month. The source index is found by stepping
        ' back through earlier IndiceCAEN dates, one distinct date at a time. The search stops at
        ' the first date whose prefix has at least 100 PretMaterialOferta rows, or when no earlier
        ' date remains.
        s_cmd = "ALTER PROCEDURE [dbo].[scrierePreturiReferintaValutaReindexareSuprascriereBP]  " & vbCrLf & _
"	@Data datetime, " & vbCrLf & _
"	@codCAEN int " & vbCrLf & _
"AS" & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @prefixVechi int  " & vbCrLf & _
"	DECLARE @prefixNou int  " & vbCrLf & _
"	DECLARE @codCAENManopera int " & vbCrLf & _
"	DECLARE @codCAENUtilajTermic int " & vbCrLf & _
"	DECLARE @codCAENUtilajElectric int " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codCAENManopera = codCAEN FROM CAEN WHERE Denumire = 'Manopera' " & vbCrLf & _
"	SELECT @codCAENUtilajTermic = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic' " & vbCrLf & _
"	SELECT @codCAENUtilajElectric = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric' " & vbCrLf & _
"  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa	  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- se obtine prefixul nou  " & vbCrLf & _
"	SELECT @prefixNou = PrefixData  " & vbCrLf & _
"	FROM IndiceCAEN  " & vbCrLf & _
"	WHERE codCAEN = @codCAEN AND DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
" " & vbCrLf & _
"	DECLARE @dataVeche datetime " & vbCrLf & _
"	DECLARE @contorPreturi int " & vbCrLf & _
"	SET @contorPreturi = 0 " & vbCrLf & _
"	 " & vbCrLf & _
"	SET @dataVeche = @Data " & vbCrLf & _
"	 " & vbCrLf & _
"	WHILE @dataVeche IS NOT NULL AND @contorPreturi < 100 " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @dataVeche = MAX(Data) FROM IndiceCAEN WHERE DATEDIFF(day,Data,@dataVeche)>0 " & vbCrLf & _
"		 " & vbCrLf & _
"		IF @dataVeche IS NOT NULL " & vbCrLf & _
"			SELECT @contorPreturi = COUNT(*) FROM PretMaterialOferta  " & vbCrLf & _
"			WHERE IndexPretReferinta = (SELECT TOP 1 PrefixData FROM IndiceCAEN WHERE Data = @dataVeche) " & vbCrLf & _
"	END " & vbCrLf & _
" " & vbCrLf & _
"	IF @dataVeche IS NOT NULL " & vbCrLf & _
"		-- se obtine prefixul vechi	  " & vbCrLf & _
"		SELECT TOP 1 @prefixVechi = PrefixData  " & vbCrLf & _
"		FROM IndiceCAEN  " & vbCrLf & _
"		WHERE Data = @dataVeche " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @prefixVechi = NULL " & vbCrLf & _
" " & vbCrLf & _
"	IF @prefixVechi IS NOT NULL " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		IF @codCAEN<>@codCAENManopera AND @codCAEN <> @codCAENUtilajTermic AND @codCAEN <> @codCAENUtilajElectric " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			UPDATE PretMaterialTehnologic SET   " & vbCrLf & _
"				Pret = PMT.Pret , Moneda = 'euro'   " & vbCrLf & _
"			FROM PretMaterialTehnologic INNER JOIN (  " & vbCrLf & _
"							SELECT PretMaterialTehnologic.codMaterial, Pret   " & vbCrLf & _
"							FROM PretMaterialTehnologic INNER JOIN MaterialTehnologic ON " & vbCrLf & _
"								PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN " & vbCrLf & _
"								Link_MaterialTehnologic_CPSA LMTC ON MaterialTehnologic.codMaterial = LMTC.codMaterial " & vbCrLf & _
"							WHERE IndexPretReferinta=@prefixVechi AND codCAEN = @codCAEN) PMT ON    " & vbCrLf & _
"				PretMaterialTehnologic.codMaterial = PMT.codMaterial" & vbCrLf & _
"			WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
"		END " & vbCrLf & _
" " & vbCrLf & _
"		IF @codCAEN = @codCAENManopera " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			UPDATE PretManopera SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
"			FROM PretManopera INNER JOIN (  " & vbCrLf & _
"								SELECT codManopera, Pret   " & vbCrLf & _
"								FROM PretManopera    " & vbCrLf & _
"								WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
"									Moneda='euro' ) PM ON   " & vbCrLf & _
"				PretManopera.codManopera = PM.codManopera  " & vbCrLf & _
"			WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
"		END " & vbCrLf & _
" " & vbCrLf & _
"		IF @codCAEN = @codCAENUtilajTermic  " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			UPDATE PretUtilaj SET Pret = PU.Pret, Moneda = 'euro'   " & vbCrLf & _
"			FROM PretUtilaj INNER JOIN (  " & vbCrLf & _
"							SELECT codUtilaj, Pret   " & vbCrLf & _
"							FROM PretUtilaj  " & vbCrLf & _
"							WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
"								Moneda='euro' ) PU ON    " & vbCrLf & _
"				PretUtilaj.codUtilaj = PU.codUtilaj INNER JOIN Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj " & vbCrLf & _
"			WHERE Tip='termic' AND IndexPretReferinta = @prefixNou " & vbCrLf & _
" " & vbCrLf & _
"		END	 " & vbCrLf & _
" " & vbCrLf & _
"		IF @codCAEN = @codCAENUtilajElectric " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			UPDATE PretUtilaj SET Pret = PU.Pret, Moneda = 'euro'   " & vbCrLf & _
"			FROM PretUtilaj INNER JOIN (  " & vbCrLf & _
"							SELECT codUtilaj, Pret   " & vbCrLf & _
"							FROM PretUtilaj  " & vbCrLf & _
"							WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
"								Moneda='euro' ) PU ON    " & vbCrLf & _
"				PretUtilaj.codUtilaj = PU.codUtilaj INNER JOIN Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj " & vbCrLf & _
"			WHERE Tip='electric' AND IndexPretReferinta = @prefixNou " & vbCrLf & _
"		END	 " & vbCrLf & _
"					  " & vbCrLf & _
"	END " & vbCrLf & _
"  " & vbCrLf & _
"	  " & vbCrLf & _
"  " & vbCrLf & _
"END"

        ' Example of the search: if the nearest earlier date has 40 offer prices, the loop moves
        ' on; if the next one has 250, it stops and that date's PrefixData becomes @prefixVechi.
        ' If no date reaches 100, @dataVeche ends as NULL and nothing is updated. The updates only
        ' overwrite rows already present at the new prefix and never insert. For materials, the
        ' old-prefix price of each material linked to the CAEN is written with Moneda 'euro'. For
        ' PretManopera and PretUtilaj, the source rows are those in euro at the old prefix, and
        ' PretUtilaj rows are further limited by Utilaj.Tip 'termic' or 'electric'.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' reindexareTotPreturiReferintaMaterialeSuprascriereBP recomputes existing material prices
        ' in place instead of inserting new rows. Each matched row becomes Pret449 times the given
        ' month's four-index factor, in lei, so any euro amount in it is overwritten. A material
        ' is matched only when its CAEN/CPSA pair exists in CPSA and its CAEN has an IndiceCAEN
        ' row on the first of that month. Rows of other materials keep their values. With factor
        ' 1.98 and Pret449 100, the row becomes 198 lei.
        s_cmd = "ALTER PROCEDURE [dbo].[reindexareTotPreturiReferintaMaterialeSuprascriereBP]  " & vbCrLf & _
"	@Data datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codMaterial int  " & vbCrLf & _
"	DECLARE @codPret int	  " & vbCrLf & _
"	DECLARE @prefix int  " & vbCrLf & _
"		  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- calcul prefix nou  " & vbCrLf & _
"	SELECT TOP 1 @prefix = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
"" & vbCrLf & _
"	UPDATE PretMaterialTehnologic SET Pret = Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000, Moneda='lei'" & vbCrLf & _
"	FROM PretMaterialTehnologic INNER JOIN MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
"		INNER JOIN Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
"		INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN " & vbCrLf & _
"		INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
"	WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0" & vbCrLf & _
"" & vbCrLf & _
"	  " & vbCrLf & _
"END  "

        ' The next procedure is the one that writes euro amounts into rows at the month's prefix,
        ' taking them from the preceding index.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' rescriereTotPreturiReferintaValutaMaterialSuprascriereBP takes the new prefix from the
        ' month's IndiceCAEN PrefixData. The old prefix belongs to the latest IndiceCAEN date
        ' strictly before the first of the month. For each material with a euro price at the old
        ' prefix, the row at the new prefix takes that same amount with Moneda 'euro', so euro
        ' prices are carried over, not reindexed. Materials in lei at the old prefix, or without a
        ' row at the new prefix, are left as they are. When there is no earlier date, @prefixVechi
        ' stays NULL and nothing changes.
        s_cmd = "ALTER PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaMaterialSuprascriereBP]  " & vbCrLf & _
"	@Data datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @prefixVechi int  " & vbCrLf & _
"	DECLARE @prefixNou int  " & vbCrLf & _
"  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa	  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- se obtine prefixul nou  " & vbCrLf & _
"	SELECT Top 1 @prefixNou = PrefixData  " & vbCrLf & _
"	FROM IndiceCAEN  " & vbCrLf & _
"	WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
" " & vbCrLf & _
"	-- se obtine prefixul vechi	  " & vbCrLf & _
"	SELECT TOP 1 @prefixVechi = PrefixData  " & vbCrLf & _
"	FROM IndiceCAEN  " & vbCrLf & _
"	WHERE Data = ( " & vbCrLf & _
"					SELECT MAX(Data)  " & vbCrLf & _
"					FROM IndiceCAEN  " & vbCrLf & _
"					WHERE DATEDIFF(day,Data,@Data)>0) " & vbCrLf & _
"	 " & vbCrLf & _
"	IF @prefixVechi IS NOT NULL " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"" & vbCrLf & _
"		UPDATE PretMaterialTehnologic SET   " & vbCrLf & _
"			Pret = PMT.Pret , Moneda = 'euro'   " & vbCrLf & _
"		FROM PretMaterialTehnologic INNER JOIN (  " & vbCrLf & _
"						SELECT codMaterial, Pret   " & vbCrLf & _
"						FROM PretMaterialTehnologic    " & vbCrLf & _
"						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
"							Moneda='euro' ) PMT ON    " & vbCrLf & _
"			PretMaterialTehnologic.codMaterial = PMT.codMaterial  " & vbCrLf & _
"		WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
"" & vbCrLf & _
" " & vbCrLf & _
"	END " & vbCrLf & _
" " & vbCrLf & _
"END"

        ' The source here is simply the immediately preceding date, with no minimum count of
        ' prices, unlike the step-back search in
        ' scrierePreturiReferintaValutaReindexareSuprascriereBP.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' scrierePreturiReferintaValutaMateriale does the same euro copy. It takes the source
        ' prefix from Versiune.PrefixPretRef and the target prefix from
        ' dbo.getPrefixDataIndiceCAEN for the month, which is how
        ' indexarePreturiReferintaMateriale numbers a new index. Only rows already at the target
        ' prefix are updated, so the copy has an effect only once prices for that prefix have been
        ' inserted.
        s_cmd = "ALTER PROCEDURE [dbo].[scrierePreturiReferintaValutaMateriale]  " & vbCrLf & _
"	@Data datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @prefixVechi int  " & vbCrLf & _
"	DECLARE @prefixNou int  " & vbCrLf & _
"  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa	  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- se obtine prefixul vechi	  " & vbCrLf & _
"	SELECT @prefixVechi = PrefixPretRef FROM Versiune  " & vbCrLf & _
"  " & vbCrLf & _
"	-- se obtine prefixul nou  " & vbCrLf & _
"	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
"" & vbCrLf & _
"	UPDATE PretMaterialTehnologic SET   " & vbCrLf & _
"			Pret = PMT.Pret , Moneda = 'euro'   " & vbCrLf & _
"		FROM PretMaterialTehnologic INNER JOIN (  " & vbCrLf & _
"						SELECT codMaterial, Pret   " & vbCrLf & _
"						FROM PretMaterialTehnologic    " & vbCrLf & _
"						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
"							Moneda='euro' ) PMT ON    " & vbCrLf & _
"			PretMaterialTehnologic.codMaterial = PMT.codMaterial			  " & vbCrLf & _
"       WHERE IndexPretReferinta = @prefixNou	 " & vbCrLf & _
"" & vbCrLf & _
"	" & vbCrLf & _
"END  "

        ' After the copy, a euro material has the same euro amount at both prefixes, while lei
        ' materials keep the lei value computed from Pret449.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' reindexarePreturiReferintaSuprascriereBP rebuilds, in lei, the prices of one CAEN at the
        ' month's reference index. For an ordinary CAEN it updates existing PretMaterialTehnologic
        ' rows the same way as the full reindex, limited to that CAEN. For Manopera, both Utilaj
        ' kinds and Transport (CAEN 0), it deletes that prefix's rows and inserts new ones priced
        ' at Pret449 times the factor, so earlier values at that prefix are replaced, euro ones
        ' included. Each of these branches computes the factor once, from the CAEN row and from
        ' the IndiceCAEN row dated the first of the month.
        s_cmd = "ALTER PROCEDURE [dbo].[reindexarePreturiReferintaSuprascriereBP] " & vbCrLf & _
"	@Data datetime, " & vbCrLf & _
"	@codCAEN int " & vbCrLf & _
"AS" & vbCrLf & _
"BEGIN " & vbCrLf & _
" " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"	DECLARE @codCAENManopera int " & vbCrLf & _
"	DECLARE @codCAENUtilajTermic int " & vbCrLf & _
"	DECLARE @codCAENUtilajElectric int " & vbCrLf & _
"	DECLARE @codPret int	  " & vbCrLf & _
"	DECLARE @prefix int  " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT 		 " & vbCrLf & _
"	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
"	DECLARE @valIndici FLOAT 	 " & vbCrLf & _
"		  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- calcul prefix nou  " & vbCrLf & _
"	SELECT TOP 1 @prefix = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @codCAENManopera = codCAEN FROM CAEN WHERE Denumire = 'Manopera' " & vbCrLf & _
"	SELECT @codCAENUtilajTermic = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic' " & vbCrLf & _
"	SELECT @codCAENUtilajElectric = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric' " & vbCrLf & _
" " & vbCrLf & _
"	IF @codCAEN <> @codCAENManopera AND @codCAEN <> @codCAENUtilajTermic AND @codCAEN <> @codCAENUtilajElectric " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		" & vbCrLf & _
"		UPDATE PretMaterialTehnologic SET Pret = Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000, Moneda='lei'" & vbCrLf & _
"		FROM PretMaterialTehnologic INNER JOIN MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
"			INNER JOIN Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
"			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN " & vbCrLf & _
"			INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
"		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN" & vbCrLf & _
"	  " & vbCrLf & _
"	END " & vbCrLf & _
" " & vbCrLf & _
"	IF @codCAEN = @codCAENManopera  " & vbCrLf & _
"	BEGIN		 " & vbCrLf & _
"		DELETE FROM PretManopera " & vbCrLf & _
"		WHERE IndexPretReferinta = @prefix  " & vbCrLf & _
" " & vbCrLf & _
"		SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
"		FROM CAEN  " & vbCrLf & _
"		WHERE codCAEN = @codCAEN 		 " & vbCrLf & _
"		 " & vbCrLf & _
"		SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
"		WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
"	 	  " & vbCrLf & _
"		-- se determina valoarea produsului indicilor  " & vbCrLf & _
"		SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
"		 " & vbCrLf & _
"		SET @codPret = null " & vbCrLf & _
" " & vbCrLf & _
"		SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
"		WHERE codPretManopera > 50000000  " & vbCrLf & _
"	  " & vbCrLf & _
"		IF @codPret IS NULL  " & vbCrLf & _
"			SET @codPret = 50000000 		 " & vbCrLf & _
"	  " & vbCrLf & _
"		INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"			SELECT Manopera.codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf & _
"				'lei', Pret449 * @valIndici, @prefix  " & vbCrLf & _
"			FROM Manopera  " & vbCrLf & _
"			 " & vbCrLf & _
"	END " & vbCrLf & _
" " & vbCrLf & _
"	IF @codCAEN = @codCAENUtilajTermic  " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
"		FROM CAEN  " & vbCrLf & _
"		WHERE codCAEN = @codCAEN  " & vbCrLf & _
"	  " & vbCrLf & _
"		SELECT @indiceCAEN = Valoare  " & vbCrLf & _
"		FROM IndiceCAEN   " & vbCrLf & _
"		WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
"	  " & vbCrLf & _
"		-- se determina valoarea produsului indicilor  " & vbCrLf & _
"		SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
"	 	 " & vbCrLf & _
"		DELETE FROM PretUtilaj " & vbCrLf & _
"		WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
"			codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj termic')  " & vbCrLf & _
" " & vbCrLf & _
"		SET @codPret = NULL  " & vbCrLf & _
"	  " & vbCrLf & _
"		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
"		WHERE codPretUtilaj > 50000000  " & vbCrLf & _
"  " & vbCrLf & _
"		IF @codPret IS NULL  " & vbCrLf & _
"			SET @codPret = 50000000  " & vbCrLf & _
"	  " & vbCrLf & _
"		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"			SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
"				Pret449 * @valIndici, @prefix " & vbCrLf & _
"			FROM Utilaj  " & vbCrLf & _
"			WHERE Tip = 'Utilaj termic'  " & vbCrLf & _
"	END " & vbCrLf & _
" " & vbCrLf & _
"	IF @codCAEN = @codCAENUtilajElectric " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
"		FROM CAEN  " & vbCrLf & _
"		WHERE codCAEN = @codCAEN  " & vbCrLf & _
"	  " & vbCrLf & _
"		SELECT @indiceCAEN = Valoare  " & vbCrLf & _
"		FROM IndiceCAEN   " & vbCrLf & _
"		WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
"	  " & vbCrLf & _
"		-- se determina valoarea produsului indicilor  " & vbCrLf & _
"		SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
"	 	 " & vbCrLf & _
"		DELETE FROM PretUtilaj " & vbCrLf & _
"		WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
"			codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj electric') " & vbCrLf & _
" " & vbCrLf & _
"		SET @codPret = NULL  " & vbCrLf & _
"	  " & vbCrLf & _
"		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
"		WHERE codPretUtilaj > 50000000  " & vbCrLf & _
"  " & vbCrLf & _
"		IF @codPret IS NULL  " & vbCrLf & _
"			SET @codPret = 50000000  " & vbCrLf & _
"	  " & vbCrLf & _
"		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"			SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
"				Pret449 * @valIndici, @prefix  " & vbCrLf & _
"			FROM Utilaj  " & vbCrLf & _
"			WHERE Tip = 'Utilaj electric'  " & vbCrLf & _
"	END	 " & vbCrLf & _
"" & vbCrLf & _
"	IF @codCAEN = 0 -- COD CAEN PENTRU TRANSPORT" & vbCrLf & _
"	BEGIN		 " & vbCrLf & _
"		DELETE FROM PretTransport " & vbCrLf & _
"		WHERE IndexPretReferinta = @prefix  " & vbCrLf & _
" " & vbCrLf & _
"		SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
"		FROM CAEN  " & vbCrLf & _
"		WHERE codCAEN = @codCAEN 		 " & vbCrLf & _
"		 " & vbCrLf & _
"		SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
"		WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
"	 	  " & vbCrLf & _
"		-- se determina valoarea produsului indicilor  " & vbCrLf & _
"		SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
"		 " & vbCrLf & _
"		SET @codPret = null " & vbCrLf & _
" " & vbCrLf & _
"		SELECT @codPret = MAX(codPretTransport) FROM PretTransport  " & vbCrLf & _
"		WHERE codPretTransport > 50000000  " & vbCrLf & _
"	  " & vbCrLf & _
"		IF @codPret IS NULL  " & vbCrLf & _
"			SET @codPret = 50000000 		 " & vbCrLf & _
"	  " & vbCrLf & _
"		INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"			SELECT Transport.codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY Transport.codTransport)), @Data,  " & vbCrLf & _
"				'lei', Pret449 * @valIndici, @prefix  " & vbCrLf & _
"			FROM Transport  " & vbCrLf & _
"			 " & vbCrLf & _
"	END " & vbCrLf & _
"	 " & vbCrLf & _
"END"

        ' New price codes continue above the highest code greater than 50000000 in the target
        ' table, or start from 50000000 when there is none. ROW_NUMBER, ordered by the item code,
        ' adds 1, 2, 3 and so on. Example: a highest PretManopera code of 50000120 and three
        ' Manopera rows give codes 50000121, 50000122 and 50000123. Utilaj rows are chosen by Tip
        ' 'Utilaj termic' or 'Utilaj electric', and Utilaj rows of any other Tip keep their
        ' prices. If a named CAEN row is missing, comparing with its NULL code is unknown, so the
        ' ordinary-material branch does not run.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' indexarePreturiReferintaMaterialTehnologic raises material prices at the current
        ' reference index by a percentage, or lowers them when the value is negative, and rounds
        ' to four decimals. @ValoareIndexare 5 turns 100 into 105.0000, and -2.5 turns 80 into
        ' 78.0000. The index is Versiune.prefixPretRef. Without @codCAEN, every price at that
        ' index changes, even if @codCPSA is given. With @codCAEN alone, only materials linked to
        ' that CAEN change; with both codes, only materials linked to that exact pair. Running it
        ' twice compounds the change: 5 twice turns 100 into 110.25.
        s_cmd = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic]  	  " & vbCrLf & _
"	@ValoareIndexare FLOAT,  " & vbCrLf & _
"	@codCAEN int = null,  " & vbCrLf & _
"	@codCPSA int = null	  " & vbCrLf & _
"AS   " & vbCrLf & _
"BEGIN    " & vbCrLf & _
"	DECLARE @PrefixPretRef datetime  " & vbCrLf & _
"	  " & vbCrLf & _
"--	SELECT @DataPretRef = DataPretRef FROM Versiune  " & vbCrLf & _
"--  " & vbCrLf & _
"	SELECT @PrefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
"" & vbCrLf & _
"	IF @codCAEN IS NULL   " & vbCrLf & _
"	BEGIN  " & vbCrLf & _
"		UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
"		FROM PretMaterialTehnologic " & vbCrLf & _
"		WHERE IndexPretReferinta = @PrefixPretRef" & vbCrLf & _
"	END  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"	BEGIN  " & vbCrLf & _
"		IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbCrLf & _
"			UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
"			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf & _
"				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
"				MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
"			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  " & vbCrLf & _
"				AND LMTC.codCPSA = @codCPSA  " & vbCrLf & _
"		ELSE  " & vbCrLf & _
"			IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbCrLf & _
"				UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
"				FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf & _
"					INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
"					MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
"				WHERE IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN					  " & vbCrLf & _
"	END  " & vbCrLf & _
"" & vbCrLf & _
"END "

        ' Prices change whatever their Moneda, so euro and lei amounts at that index move by the
        ' same percentage.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' addMaterialTehnologicNou works in the opposite direction to
        ' addMaterialTehnologicNouLista. The caller supplies the base value Pret449, and the price
        ' is Pret449 times the factor built from the three CAEN indices and the latest IndiceCAEN
        ' value: Pret449 100 with factor 1.98 gives 198. Codes come from the same
        ' 50000000..100000000 range, so both procedures draw on one sequence. Only one price row
        ' is written, at Versiune.prefixPretRef, holding the computed @Pret and the Moneda passed
        ' in. No list is touched, and the new code is returned only as a result set.
        s_cmd = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf & _
"	@Denumire varchar(255),    " & vbCrLf & _
"	@Pret449 FLOAT,    " & vbCrLf & _
"	@Moneda varchar(255),    " & vbCrLf & _
"	@Greutate FLOAT,    " & vbCrLf & _
"	@codCAEN int,    " & vbCrLf & _
"	@codCPSA int,    	" & vbCrLf & _
"	@codEx varchar(255),    " & vbCrLf & _
"	@UM varchar(255)    " & vbCrLf & _
"AS    " & vbCrLf & _
"BEGIN    " & vbCrLf & _
"	    " & vbCrLf & _
"	SET NOCOUNT ON;    " & vbCrLf & _
"    " & vbCrLf & _
"    DECLARE @codMaterial int    " & vbCrLf & _
"" & vbCrLf & _
"	DECLARE @Pozitie int    " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
"	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
"	DECLARE @pret FLOAT   " & vbCrLf & _
"    DECLARE @DataPretRef datetime   " & vbCrLf & _
"	DECLARE @PretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
"    DECLARE @prefixPretRef int " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @codMaterial = MAX(codMaterial)     " & vbCrLf & _
"	FROM MaterialTehnologic     " & vbCrLf & _
"	WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codMaterial IS NULL    " & vbCrLf & _
"		SET @codMaterial = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codMaterial = @codMaterial + 1    " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf & _
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	   " & vbCrLf & _
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
"	WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	ORDER BY Data DESC   " & vbCrLf & _
"	" & vbCrLf & _
"	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)    " & vbCrLf & _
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
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf & _
"	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf & _
"	VALUES (@codMaterial, @prefixPretRef, @Pret, @Moneda)" & vbCrLf & _
"   " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @codMaterial" & vbCrLf & _
"    " & vbCrLf & _
"END"

        ' A caller passing 'euro' therefore gets a PretMaterialTehnologic row marked euro that
        ' holds the index-multiplied amount.
        _NrLiniiAfectate = executeNonQuery(s_cmd)

        ' Sends the same indexarePreturiReferintaMateriale definition again; the text matches the
        ' earlier ALTER, so the procedure ends in the same state.
        s_cmd = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMateriale]  " & vbCrLf & _
"	@Data datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codMaterial int  " & vbCrLf & _
"	DECLARE @codPret int	  " & vbCrLf & _
"	DECLARE @prefix int  " & vbCrLf & _
"		  " & vbCrLf & _
"	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
"	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
"			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
"  " & vbCrLf & _
"	-- calcul prefix nou  " & vbCrLf & _
"	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf & _
"	VALUES (@prefix, @Data)" & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf & _
"		SELECT MaterialTehnologic.codMaterial, @prefix, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 AS Pret, 'lei'" & vbCrLf & _
"		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
"			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
"			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
"			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
"			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
"		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0" & vbCrLf & _
" " & vbCrLf & _
"END  "

        ' This is the last value this method writes to _NrLiniiAfectate.
        _NrLiniiAfectate = executeNonQuery(s_cmd)
    End Sub
#End Region

#End Region

End Class
