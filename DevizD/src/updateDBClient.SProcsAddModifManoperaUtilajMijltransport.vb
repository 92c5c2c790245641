' Sends seven T-SQL procedure definitions to the database one at a time: it alters two existing
' material procedures and creates five more for Manopera, Utilaj and ParcAuto rows and their
' prices. The single method builds each definition in a local string and passes it to
' executeNonQuery. It stores each result in the shared _NrLiniiAfectate field, which every call
' overwrites. Every procedure allocates a new code as the highest existing code above 50000000
' plus one, starting at 50000001. Four of them also store a base price Pret449, which is the price
' in lei divided by four chained CAEN indices over 1e8.
Partial Public Class updateDBClient

#Region "Procedure stocate"

#Region "sesiunea_000_000"
    ''' <summary>
    ''' Runs the seven definitions strictly in sequence and returns nothing to its caller. The first
    ''' two use ALTER PROCEDURE, so addMaterialOfertaListaAnexe and addMaterialTehnologicNouLista
    ''' must already exist. The other five use CREATE PROCEDURE, which SQL Server rejects when a
    ''' procedure of that name is already present. The method therefore fits a database that has the
    ''' two material procedures but none of the other five. Each definition is sent on its own
    ''' because CREATE and ALTER PROCEDURE must be the only statement in their batch, so merging two
    ''' texts into one call would fail.
    ''' </summary>
    Private Sub sesiunea_000_000_SProcsAddModifManoperaUtilajMijltransport()
        ' Holds one procedure definition at a time: an assignment with = starts a new text and
        ' drops the previous one, while += extends the current one. The first procedure is built
        ' from three pieces that join in order into one ALTER statement. A statement is therefore
        ' complete only at its executeNonQuery call. The vbNewLine after each T-SQL line matters
        ' most after the -- comments, which would otherwise swallow the code that follows them on
        ' the joined line.
        Dim query As String
        ' Redefines addMaterialOfertaListaAnexe. It first reads the Tip of list @codLista. If
        ' @codLista is NULL or matches no ListaResurse row, @tipLista stays NULL, neither test
        ' against 0 or 1 holds, and nothing is written; the same happens for any other Tip. A
        ' MaterialTehnologic whose Denumire equals the given name is reused, and only the missing
        ' offer link (Raport 1.0) and the missing list entry are added. The entry goes at
        ' MAX(Pozitie)+1, or 1 on an empty list, so positions 1, 2 and 5 give 6 and gaps stay.
        query = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]    " & vbNewLine & _
   "	@codLista int = null,    " & vbNewLine & _
   "	@codMaterialOferta int,    " & vbNewLine & _
   "	@codPretMaterialOferta int,    " & vbNewLine & _
   "	@denumMaterialOferta varchar(255),    " & vbNewLine & _
   "	@Greutate FLOAT,    " & vbNewLine & _
   "	@codEx varchar(255),    " & vbNewLine & _
   "	@raportMaterialLista FLOAT = null   " & vbNewLine & _
   "AS   " & vbNewLine & _
   "BEGIN    " & vbNewLine & _
   "	    " & vbNewLine & _
   "	SET NOCOUNT ON;    " & vbNewLine & _
   "	DECLARE @tipLista int    " & vbNewLine & _
   "	DECLARE @codMaterial int    " & vbNewLine & _
   "	DECLARE @UM varchar(255)    " & vbNewLine & _
   "	DECLARE @Pozitie int    " & vbNewLine & _
   "	DECLARE @codCAEN int    " & vbNewLine & _
   "	DECLARE @codCPSA int    " & vbNewLine & _
   "	DECLARE @indice90_92 FLOAT   " & vbNewLine & _
   "	DECLARE @indice92_97 FLOAT   " & vbNewLine & _
   "	DECLARE @indice97_2000 FLOAT   " & vbNewLine & _
   "	DECLARE @indice2000_now FLOAT   " & vbNewLine & _
   "	DECLARE @pret449 FLOAT   " & vbNewLine & _
   "	    " & vbNewLine & _
   "	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbNewLine & _
   "    " & vbNewLine & _
   "	IF @tipLista = 0 OR @tipLista = 1    " & vbNewLine & _
   "	BEGIN    " & vbNewLine & _
   "		SELECT @codMaterial = codMaterial FROM MaterialTehnologic     " & vbNewLine & _
   "		WHERE Denumire = @denumMaterialOferta    " & vbNewLine & _
   "	        " & vbNewLine & _
   "		IF @codMaterial IS NOT NULL    " & vbNewLine & _
   "		BEGIN    " & vbNewLine & _
   "			IF NOT EXISTS(    " & vbNewLine & _
   "						SELECT * FROM Link_MaterialTehnologic_MaterialOferta     " & vbNewLine & _
   "						WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta    " & vbNewLine & _
   "						)    " & vbNewLine & _
   "				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbNewLine & _
   "				VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbNewLine & _
   "    " & vbNewLine & _
   "			IF @codLista IS NOT NULL   " & vbNewLine & _
   "			BEGIN   " & vbNewLine & _
   "				IF NOT EXISTS (    " & vbNewLine & _
   "								SELECT * FROM Link_ListaResurse_Material    " & vbNewLine & _
   "								WHERE codMaterial = @codMaterial AND codListaResurse = @codLista    " & vbNewLine & _
   "							)    " & vbNewLine & _
   "				BEGIN    " & vbNewLine & _
   "					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbNewLine & _
   "					WHERE codListaResurse = @codLista    " & vbNewLine & _
   "					    " & vbNewLine & _
   "					IF @Pozitie IS NULL    " & vbNewLine & _
   "						SET @Pozitie = 1    " & vbNewLine & _
   "					ELSE	    " & vbNewLine & _
   "						SET @Pozitie = @Pozitie + 1    " & vbNewLine & _
   "	    " & vbNewLine & _
   "					INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbNewLine & _
   "					VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)    " & vbNewLine & _
   "	    " & vbNewLine & _
   "				END    " & vbNewLine & _
   "			END	   " & vbNewLine & _
   "		END    " & vbNewLine & _
   "		ELSE    " & vbNewLine & _
   "		BEGIN    " & vbNewLine & _
   "			   " & vbNewLine & _
   "    " & vbNewLine & _
   "			-- obtinerea codurilor CAEN si CPSA    " & vbNewLine & _
   "			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbNewLine & _
   "			    " & vbNewLine & _
   "			IF @codCAEN IS NULL    " & vbNewLine & _
   "			BEGIN    " & vbNewLine & _
   "				SET @codCAEN = 0    " & vbNewLine & _
   "				SET @codCPSA = 0    " & vbNewLine & _
   "			END    " & vbNewLine & _
   "			ELSE    " & vbNewLine & _
   "			BEGIN    " & vbNewLine & _
   "				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbNewLine & _
   "				IF @codCPSA IS NULL    " & vbNewLine & _
   "					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN    " & vbNewLine & _
   "			END    " & vbNewLine & _
   "    " & vbNewLine & _
   "			    " & vbNewLine & _
   "    " & vbNewLine & _
   "			-- crearea unui material oferta la partenerul pret de referinta    " & vbNewLine & _
   "    " & vbNewLine & _
   "			DECLARE @codMaterialOfertaReferinta int    " & vbNewLine & _
   "			DECLARE @codPretMaterialOfertaReferinta int    " & vbNewLine & _
   "    " & vbNewLine & _
   "			    " & vbNewLine & _
   "			SELECT @codMaterialOfertaReferinta = MAX(codMaterialOferta) FROM MaterialOferta    " & vbNewLine & _
   "			WHERE codMaterialOferta BETWEEN 50000000 AND 100000000    " & vbNewLine & _
   "    " & vbNewLine & _
   "			IF @codMaterialOfertaReferinta IS NULL    " & vbNewLine & _
   "				SET @codMaterialOfertaReferinta = 50000001    " & vbNewLine & _
   "			ELSE    " & vbNewLine & _
   "				SET @codMaterialOfertaReferinta = @codMaterialOfertaReferinta + 1    " & vbNewLine & _
   "    " & vbNewLine & _
   "			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta    " & vbNewLine & _
   "			INSERT INTO MaterialOferta (codMaterialOferta, codEx, codPartener, Denumire, UM)    " & vbNewLine & _
   "			VALUES (@codMaterialOfertaReferinta, @codEx, 10, @denumMaterialOferta, @UM)    " & vbNewLine & _
   "    " & vbNewLine & _
   "			-- adaugarea unui pret pentru materialul oferta creat    " & vbNewLine & _
   "    " & vbNewLine & _
   "			SELECT @codPretMaterialOfertaReferinta = MAX(codPretMaterialOferta) FROM PretMaterialOferta    " & vbNewLine & _
   "			WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000    " & vbNewLine & _
   "    " & vbNewLine & _
   "			IF @codPretMaterialOfertaReferinta IS NULL    " & vbNewLine & _
   "				SET @codPretMaterialOfertaReferinta = 50000001    " & vbNewLine & _
   "			ELSE    " & vbNewLine & _
   "				SET @codPretMaterialOfertaReferinta = @codPretMaterialOfertaReferinta + 1    " & vbNewLine & _
   "			    " & vbNewLine & _
   "			DECLARE @Data datetime    " & vbNewLine & _
   "			DECLARE @Moneda varchar(255)    " & vbNewLine & _
   "			DECLARE @Pret FLOAT    " & vbNewLine
        ' Continues the branch taken when no MaterialTehnologic has that Denumire. By now the CAEN
        ' and CPSA are known: 0 and 0 without a Link_MaterialOferta_CPSA row, or any CPSA row of
        ' that CAEN when only the CPSA is missing. A copy of the MaterialOferta under partner 10
        ' has also been inserted with a fresh code. Its price row copies Moneda and Pret
        ' unconverted from price @codPretMaterialOferta, dated and prefixed from Versiune, which
        ' is read with no filter. The three CAEN indices follow, and the fourth is the IndiceCAEN
        ' value with the latest Data.
        query += _
   "			  " & vbNewLine & _
   "			DECLARE @prefixPretRef int    " & vbNewLine & _
   "			SELECT @Data = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune   " & vbNewLine & _
   "                 " & vbNewLine & _
   "			SELECT @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta    " & vbNewLine & _
   "  " & vbNewLine & _
   "			INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)    " & vbNewLine & _
   "			VALUES (@codMaterialOfertaReferinta, @codPretMaterialOfertaReferinta, @Data, @Moneda, @Pret, @prefixPretRef)    " & vbNewLine & _
   "    " & vbNewLine & _
   "			-- adaugarea materialului oferta de la referinta la CAEN\CPSA    " & vbNewLine & _
   "			INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta, codCAEN, codCPSA)    " & vbNewLine & _
   "			VALUES (@codMaterialOfertaReferinta, @codCAEN, @codCPSA)    " & vbNewLine & _
   "    " & vbNewLine & _
   "			-- adaugare material tehnologic     " & vbNewLine & _
   "			-- obtinere UM    " & vbNewLine & _
   "			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta    " & vbNewLine & _
   "    " & vbNewLine & _
   "			SELECT @codMaterial = MAX(codMaterial) FROM MaterialTehnologic    " & vbNewLine & _
   "			WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbNewLine & _
   "    " & vbNewLine & _
   "			IF @codMaterial IS NULL    " & vbNewLine & _
   "				SET @codMaterial = 50000001    " & vbNewLine & _
   "			ELSE    " & vbNewLine & _
   "				SET @codMaterial = @codMaterial + 1    " & vbNewLine & _
   "	   " & vbNewLine & _
   "			SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbNewLine & _
   "			FROM CAEN WHERE codCAEN = @codCAEN   " & vbNewLine & _
   "			   " & vbNewLine & _
   "			SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbNewLine & _
   "			WHERE codCAEN = @codCAEN   " & vbNewLine & _
   "			ORDER BY Data DESC   " & vbNewLine & _
   "			 " & vbNewLine
        ' Converts the copied price to lei when Moneda is 'euro' in any letter case, using the
        ' CursEuro rate with the latest Data not after today; any other currency is taken as
        ' already in lei. Pret449 divides by the four indices, each taken over 100: indices 200,
        ' 150, 300 and 110 give a divisor of 9.9, so 99 lei yields 10. A missing index or rate
        ' leaves Pret449 NULL, as when @codCAEN is 0 and CAEN has no such row. The new material is
        ' then linked to both MaterialOferta rows and to CAEN/CPSA and appended to the list, and a
        ' Tip 0 list becomes Tip 1.
        query += _
   "			DECLARE @PretLei FLOAT " & vbNewLine & _
   "			DECLARE @cursEuro FLOAT " & vbNewLine & _
   "			SET @PretLei = @Pret " & vbNewLine & _
   "			IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
   "			BEGIN " & vbNewLine & _
   "				SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
   "					(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbNewLine & _
   "					ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
   " " & vbNewLine & _
   "				SET @PretLei = @cursEuro * @PretLei " & vbNewLine & _
   "			END " & vbNewLine & _
   " " & vbNewLine & _
   "			SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)   " & vbNewLine & _
   "   " & vbNewLine & _
   "			INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, Greutate, UM, Pret449)    " & vbNewLine & _
   "			VALUES (@codMaterial, @codEx, @denumMaterialOferta, @Greutate, @UM, @Pret449)    " & vbNewLine & _
   "			    " & vbNewLine & _
   "			-- inserarea conexiunii intre material tehnologic si material oferta    " & vbNewLine & _
   "			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbNewLine & _
   "			VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbNewLine & _
   "   " & vbNewLine & _
   "			-- inregistrarea mat tehn la un caen si un cpsa    " & vbNewLine & _
   "			INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)    " & vbNewLine & _
   "			VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbNewLine & _
   "   " & vbNewLine & _
   "			-- adaugarea conexiunii dintre materialul oferta (de la partenerul pret referinta) si materialul tehnologic    " & vbNewLine & _
   "			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbNewLine & _
   "			VALUES (@codMaterial, @codMaterialOfertaReferinta, 1.0)    " & vbNewLine & _
   "			   " & vbNewLine & _
   "			IF @codLista IS NOT NULL   " & vbNewLine & _
   "			BEGIN   " & vbNewLine & _
   "				-- adaugarea materialului tehnologic la lista de resurse    " & vbNewLine & _
   "				SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbNewLine & _
   "				WHERE codListaResurse = @codLista    " & vbNewLine & _
   "	    " & vbNewLine & _
   "				IF @Pozitie IS NULL    " & vbNewLine & _
   "					SET @Pozitie = 1    " & vbNewLine & _
   "				ELSE    " & vbNewLine & _
   "					SET @Pozitie = @Pozitie + 1    " & vbNewLine & _
   "	    " & vbNewLine & _
   "				INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbNewLine & _
   "				VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)    " & vbNewLine & _
   "			END   " & vbNewLine & _
   "				    " & vbNewLine & _
   "		END    " & vbNewLine & _
   "		   " & vbNewLine & _
   "		IF @codLista IS NOT NULL   " & vbNewLine & _
   "		BEGIN   " & vbNewLine & _
   "			SELECT @tipLista = Tip FROM ListaResurse    " & vbNewLine & _
   "			WHERE codListaResurse = @codLista    " & vbNewLine & _
   "	    " & vbNewLine & _
   "			IF @tipLista = 0    " & vbNewLine & _
   "				UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbNewLine & _
   "		END   " & vbNewLine & _
   "	END    " & vbNewLine & _
   "END   "
        ' Sends addMaterialOfertaListaAnexe. Each later call assigns _NrLiniiAfectate again, so
        ' once the method ends the field holds only the value from the last statement and the
        ' earlier values are lost. Code that needs the result of one particular statement has to
        ' read the field right after that call.
        _NrLiniiAfectate = executeNonQuery(query)

        ' Redefines addMaterialTehnologicNouLista, which creates a MaterialTehnologic from a name,
        ' a price and a CAEN and CPSA given by the caller, without checking for an existing
        ' material of the same Denumire. Its steps mirror the creation branch above: a new code,
        ' Pret449 from the CAEN indices and the latest IndiceCAEN value, and euro conversion at
        ' the latest rate not after today. It then adds the CPSA link, a MaterialOferta under
        ' partner 10, and a price that keeps the given Moneda and Pret. It never checks the list's
        ' Tip before adding, so any @codLista gets an entry at MAX(Pozitie)+1 with @Raport.
        query = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbNewLine & _
   "	@Denumire varchar(255),    " & vbNewLine & _
   "	@Pret FLOAT,    " & vbNewLine & _
   "	@Moneda varchar(255),    " & vbNewLine & _
   "	@Greutate FLOAT,    " & vbNewLine & _
   "	@codCAEN int,    " & vbNewLine & _
   "	@codCPSA int,    " & vbNewLine & _
   "	@codLista int = NULL,    " & vbNewLine & _
   "	@Raport FLOAT = NULL,    " & vbNewLine & _
   "	@codEx varchar(255),    " & vbNewLine & _
   "	@UM varchar(255)    " & vbNewLine & _
   "AS    " & vbNewLine & _
   "BEGIN    " & vbNewLine & _
   "	    " & vbNewLine & _
   "	SET NOCOUNT ON;    " & vbNewLine & _
   "    " & vbNewLine & _
   "    DECLARE @codMaterial int    " & vbNewLine & _
   "	DECLARE @codMaterialOferta int    " & vbNewLine & _
   "	DECLARE @codPretMaterialOferta int    " & vbNewLine & _
   "	DECLARE @Pozitie int    " & vbNewLine & _
   "	DECLARE @indice90_92 FLOAT   " & vbNewLine & _
   "	DECLARE @indice92_97 FLOAT   " & vbNewLine & _
   "	DECLARE @indice97_2000 FLOAT   " & vbNewLine & _
   "	DECLARE @indice2000_now FLOAT   " & vbNewLine & _
   "	DECLARE @pret449 FLOAT   " & vbNewLine & _
   "    DECLARE @DataPretRef datetime   " & vbNewLine & _
   "	DECLARE @PretLei FLOAT " & vbNewLine & _
   "	DECLARE @cursEuro FLOAT " & vbNewLine & _
   "    " & vbNewLine & _
   "	SELECT @codMaterial = MAX(codMaterial)     " & vbNewLine & _
   "	FROM MaterialTehnologic     " & vbNewLine & _
   "	WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbNewLine & _
   "    " & vbNewLine & _
   "	IF @codMaterial IS NULL    " & vbNewLine & _
   "		SET @codMaterial = 50000001    " & vbNewLine & _
   "	ELSE    " & vbNewLine & _
   "		SET @codMaterial = @codMaterial + 1    " & vbNewLine & _
   "   " & vbNewLine & _
   "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbNewLine & _
   "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbNewLine & _
   "	   " & vbNewLine & _
   "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbNewLine & _
   "	WHERE codCAEN = @codCAEN   " & vbNewLine & _
   "	ORDER BY Data DESC   " & vbNewLine & _
   "	 " & vbNewLine & _
   "	SET @PretLei = @Pret " & vbNewLine & _
   "	IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
   "	BEGIN " & vbNewLine & _
   "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
   "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbNewLine & _
   "				ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
   " " & vbNewLine & _
   "		SET @PretLei = @PretLei * @cursEuro " & vbNewLine & _
   "	END " & vbNewLine & _
   "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)   " & vbNewLine & _
   "   " & vbNewLine & _
   "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbNewLine & _
   "	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbNewLine & _
   "    " & vbNewLine & _
   "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbNewLine & _
   "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbNewLine & _
   "   " & vbNewLine & _
   "	SELECT @codMaterialOferta = MAX(codMaterialOferta)     " & vbNewLine & _
   "	FROM MaterialOferta    " & vbNewLine & _
   "	WHERE codMaterialOferta BETWEEN 50000000 AND 100000000    " & vbNewLine & _
   "    " & vbNewLine & _
   "	IF @codMaterialOferta IS NULL    " & vbNewLine & _
   "		SET @codMaterialOferta = 50000001    " & vbNewLine & _
   "	ELSE    " & vbNewLine & _
   "		SET @codMaterialOferta = @codMaterialOferta + 1    " & vbNewLine & _
   "    " & vbNewLine & _
   "	INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx)    " & vbNewLine & _
   "	VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx)    " & vbNewLine & _
   "    " & vbNewLine & _
   "	SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)     " & vbNewLine & _
   "	FROM PretMaterialOferta    " & vbNewLine & _
   "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000    " & vbNewLine & _
   "    " & vbNewLine & _
   "	IF @codPretMaterialOferta IS NULL    " & vbNewLine & _
   "		SET @codPretMaterialOferta = 50000001    " & vbNewLine & _
   "	ELSE    " & vbNewLine & _
   "		SET @codPretMaterialOferta = @codPretMaterialOferta + 1    " & vbNewLine & _
   "	  " & vbNewLine & _
   "	DECLARE @prefixPretRef int  " & vbNewLine & _
   "  " & vbNewLine & _
   "    SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune   " & vbNewLine & _
   "	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)    " & vbNewLine & _
   "	VALUES (@codMaterialOferta, @codPretMaterialOferta, @DataPretRef, @Moneda, @Pret, @prefixPretRef)    " & vbNewLine & _
   "    " & vbNewLine & _
   "	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbNewLine & _
   "	VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbNewLine & _
   "   " & vbNewLine & _
   "	IF @codLista IS NOT NULL   " & vbNewLine & _
   "	BEGIN   " & vbNewLine & _
   "    " & vbNewLine & _
   "		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbNewLine & _
   "		WHERE codListaResurse = @codLista    " & vbNewLine & _
   "	    " & vbNewLine & _
   "		IF @Pozitie IS NULL    " & vbNewLine & _
   "			SET @Pozitie = 1    " & vbNewLine & _
   "		ELSE    " & vbNewLine & _
   "			SET @Pozitie = @Pozitie + 1    " & vbNewLine & _
   "	    " & vbNewLine & _
   "		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbNewLine & _
   "		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbNewLine & _
   "	    " & vbNewLine & _
   "		DECLARE @tipLista int    " & vbNewLine & _
   "		    " & vbNewLine & _
   "		SELECT @tipLista = Tip FROM ListaResurse    " & vbNewLine & _
   "		WHERE codListaResurse = @codLista    " & vbNewLine & _
   "	    " & vbNewLine & _
   "		IF @tipLista = 0    " & vbNewLine & _
   "			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbNewLine & _
   "	END   " & vbNewLine & _
   "    " & vbNewLine & _
   "END   "
        ' Sends addMaterialTehnologicNouLista. The euro conversion and the Pret449 formula appear
        ' in both material procedures, and the same formula with other index sources recurs in
        ' addManopera and addUtilaj. A change to how Pret449 is derived must therefore be repeated
        ' in each text to keep the stored base prices comparable.
        _NrLiniiAfectate = executeNonQuery(query)

        ' Creates addManopera, which adds a Manopera row and returns its new code as a one-row
        ' result. All indices come from CAEN 2. The fourth is the IndiceCAEN value dated on
        ' Versiune's DataPretRef, so Pret449 is NULL when that day has no row. Euro prices use the
        ' latest rate not after @Data. One PretManopera row is then generated for each IndiceCAEN
        ' row of CAEN 2 that has a matching IndexReferinta. Its price in lei is Pret449 times the
        ' four indices over 100, which undoes the division: Pret449 10 with indices 200, 150, 300
        ' and 110 gives 99.
        query = "CREATE PROCEDURE [dbo].[addManopera] " & vbNewLine & _
                "	@Denumire varchar(255), " & vbNewLine & _
                "    @codCOR int, " & vbNewLine & _
                "    @codCOR2 int, " & vbNewLine & _
                "    @UM varchar(25), " & vbNewLine & _
                "    @Pret FLOAT, " & vbNewLine & _
                "	@Moneda varchar(255), " & vbNewLine & _
                "    @Data datetime, " & vbNewLine & _
                "	@codEx varchar(255) = null " & vbNewLine & _
                "AS " & vbNewLine & _
                "BEGIN " & vbNewLine & _
                " " & vbNewLine & _
                "	SET NOCOUNT ON; " & vbNewLine & _
                " " & vbNewLine & _
                "	DECLARE @codManoperaNou int " & vbNewLine & _
                "	DECLARE @codPretManopera int " & vbNewLine & _
                "	DECLARE @codPretManoperaReferinta int " & vbNewLine & _
                "	DECLARE @dataPretRef datetime " & vbNewLine & _
                "	DECLARE @prefixPretRef int " & vbNewLine & _
                "	DECLARE @indice90_92 FLOAT " & vbNewLine & _
                "	DECLARE @indice92_97 FLOAT " & vbNewLine & _
                "	DECLARE @indice97_2000 FLOAT " & vbNewLine & _
                "	DECLARE @indiceref FLOAT " & vbNewLine & _
                "	DECLARE @pret449 FLOAT " & vbNewLine & _
                "	DECLARE @pretLei FLOAT " & vbNewLine & _
                "	DECLARE @cursEuro FLOAT " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codManoperaNou = MAX(codManopera)  " & vbNewLine & _
                "	FROM Manopera " & vbNewLine & _
                "	WHERE codManopera BETWEEN 50000000 AND 100000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codManoperaNou IS NULL " & vbNewLine & _
                "		SET @codManoperaNou = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codManoperaNou = @codManoperaNou + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbNewLine & _
                "	FROM CAEN WHERE codCAEN = 2 -- codul caen al manoperei " & vbNewLine & _
                "	 " & vbNewLine & _
                "	SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbNewLine & _
                "	FROM Versiune " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @indiceref = valoare FROM IndiceCAEN  " & vbNewLine & _
                "	WHERE codCAEN = 2 AND DATEDIFF(day,data,@datapretref) = 0 " & vbNewLine & _
                " " & vbNewLine & _
                "	SET @pretLei = @Pret " & vbNewLine & _
                "	IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
                "	BEGIN " & vbNewLine & _
                "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
                "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbNewLine & _
                "				ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
                " " & vbNewLine & _
                "		SET @pretLei = @pretLei * @cursEuro " & vbNewLine & _
                "	END " & vbNewLine & _
                "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000) " & vbNewLine & _
                " " & vbNewLine & _
                "	INSERT INTO Manopera (codManopera, codEx, Denumire, Pret449, UM) " & vbNewLine & _
                "	VALUES ( @codManoperaNou, @codEx, @Denumire, @pret449, @UM) " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codPretManoperaReferinta = MAX(codPretManopera) " & vbNewLine & _
                "	FROM PretManopera " & vbNewLine & _
                "	WHERE codPretManopera BETWEEN 50000000 AND 100000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codPretManoperaReferinta IS NULL " & vbNewLine & _
                "		SET @codPretManoperaReferinta = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codPretManoperaReferinta = @codPretManoperaReferinta + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "	 " & vbNewLine & _
                " " & vbNewLine & _
                "	/*INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                "	VALUES (@codManoperaNou, @codPretManoperaReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef) */" & vbNewLine & _
                "	INSERT INTO PretManopera" & vbNewLine & _
                "						  (codManopera, codPretManopera, Data, Pret, Moneda, IndexPretReferinta)" & vbNewLine & _
                "	SELECT     Manopera.codManopera, IndiceCAEN.PrefixData * 100000000 + Manopera.codManopera * SIGN(IndiceCAEN.PrefixData) AS codPretManopera, " & vbNewLine & _
                "						  IndexReferinta.DataPretReferinta, " & vbNewLine & _
                "							Manopera.Pret449 * (((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret, " & vbNewLine & _
                "						  'lei' AS Moneda, IndexReferinta.IndexPretReferinta" & vbNewLine & _
                "	FROM         CAEN INNER JOIN" & vbNewLine & _
                "						  IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbNewLine & _
                "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta CROSS JOIN" & vbNewLine & _
                "						  Manopera" & vbNewLine & _
                "	WHERE     (IndiceCAEN.codCAEN = 2) AND (Manopera.codManopera = @codManoperaNou)" & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codPretManopera = MAX(codPretManopera) " & vbNewLine & _
                "	FROM PretManopera " & vbNewLine & _
                "	WHERE codPretManopera BETWEEN 50000000 AND 100000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codPretManopera IS NULL " & vbNewLine & _
                "		SET @codPretManopera= 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codPretManopera = @codPretManopera + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "	WHILE EXISTS(SELECT * FROM PretManopera WHERE codManopera = @codManoperaNou AND DATEDIFF(day, Data, @Data) = 0) " & vbNewLine & _
                "	BEGIN " & vbNewLine & _
                "		SET @Data = DATEADD(day,1,@Data) " & vbNewLine & _
                "	END " & vbNewLine & _
                " " & vbNewLine & _
                "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                "	VALUES (@codManoperaNou, @codPretManopera, @Data, @Moneda, @Pret, 0) " & vbNewLine & _
                " " & vbNewLine & _
                "    INSERT INTO Link_Manopera_COR (codCor, codCOR2, codManopera) " & vbNewLine & _
                "	VALUES (@codCOR, @codCOR2, @codManoperaNou) " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codManoperaNou " & vbNewLine & _
                "END "
        ' Sends addManopera. A generated row's code is PrefixData*100000000 plus the Manopera code
        ' times SIGN(PrefixData). PrefixData 3 with Manopera 50000001 gives 350000001, and
        ' PrefixData 0 gives 0, so no code with a positive prefix lies in 50000000..100000000 and
        ' the procedure's second MAX lookup ignores them. The WHILE loop then moves @Data forward
        ' a day at a time while this Manopera already has a price that day, so generated rows on
        ' days D and D+1 move @Data from D to D+2.
        _NrLiniiAfectate = executeNonQuery(query)
        ' Appends one labour price with IndexPretReferinta 0, with no date shifting and no
        ' conversion. The MAX here uses the same range as the BETWEEN lookups in addManopera,
        ' so the indexed codes written by addManopera do not count. Nothing is returned.
        query = "CREATE PROCEDURE [dbo].[addPretManopera] " & vbNewLine & _
                "	@codManopera int, " & vbNewLine & _
                "	@Data datetime, " & vbNewLine & _
                "	@Moneda varchar(255), " & vbNewLine & _
                "	@Pret FLOAT " & vbNewLine & _
                "AS " & vbNewLine & _
                "BEGIN " & vbNewLine & _
                " " & vbNewLine & _
                "	SET NOCOUNT ON; " & vbNewLine & _
                "	 " & vbNewLine & _
                "	DECLARE @codPretNou int " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codPretNou = MAX(codPretManopera) FROM PretManopera " & vbNewLine & _
                "	WHERE codPretManopera BETWEEN 50000000 AND 100000000 " & vbNewLine & _
                "	 " & vbNewLine & _
                "	IF @codPretNou IS NULL " & vbNewLine & _
                "		SET @codPretNou = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codPretNou = @codPretNou + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                "	VALUES ( @codManopera, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbNewLine & _
                " " & vbNewLine & _
                "END "
        ' Sends addPretManopera. If the highest PretManopera code between 50000000 and 100000000
        ' is 50000123, the new row gets 50000124; on an empty range it gets 50000001. The number
        ' does not depend on @codManopera, so the prices of every Manopera row share one sequence
        ' with the caller-priced rows that addManopera writes.
        _NrLiniiAfectate = executeNonQuery(query)
        ' Creates addUtilaj, which returns the new Utilaj code. It returns -1 and writes nothing
        ' when no CAEN row has the Denumire 'Utilaj ' followed by @Tip, so @Tip must match that
        ' suffix exactly. Codes here are the highest above 50000000 plus one, with no upper bound.
        ' The fourth index is the IndiceCAEN value for that CAEN on Versiune's DataPretRef. When
        ' that row exists, its PrefixData replaces the Versiune prefix for the reference price.
        ' Euro prices use the latest rate not after @Data, and Pret449 uses the same formula as
        ' the material procedures.
        query = "CREATE PROCEDURE [dbo].[addUtilaj] " & vbNewLine & _
                "	@Denumire VarChar(255), " & vbNewLine & _
                "    @UM VarChar(255), " & vbNewLine & _
                "    @Tip VarChar(255), " & vbNewLine & _
                "    @Consum FLOAT = null , " & vbNewLine & _
                "    @codEx VarChar(255) = null, " & vbNewLine & _
                "	@PretManopera FLOAT = null, " & vbNewLine & _
                "	@AlteCheltuieli FLOAT = null, " & vbNewLine & _
                "	@Pret FLOAT, " & vbNewLine & _
                "	@Moneda VarChar(255), " & vbNewLine & _
                "    @Data DateTime " & vbNewLine & _
                "AS " & vbNewLine & _
                "BEGIN " & vbNewLine & _
                "	 " & vbNewLine & _
                "	SET NOCOUNT ON; " & vbNewLine & _
                "	DECLARE @codUtilaj int " & vbNewLine & _
                "	DECLARE @codPret int " & vbNewLine & _
                "	DECLARE @codPretRef int " & vbNewLine & _
                "	DECLARE @prefixPretRef int " & vbNewLine & _
                "	DECLARE @dataPretRef datetime " & vbNewLine & _
                "	DECLARE @indice90_92 FLOAT " & vbNewLine & _
                "	DECLARE @indice92_97 FLOAT " & vbNewLine & _
                "	DECLARE @indice97_2000 FLOAT " & vbNewLine & _
                "	DECLARE @indiceCurent FLOAT " & vbNewLine & _
                "	DECLARE @Pret449 FLOAT " & vbNewLine & _
                "	DECLARE @codCAEN int " & vbNewLine & _
                "	DECLARE @pretLei FLOAT " & vbNewLine & _
                "	DECLARE @cursEuro FLOAT " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codUtilaj = MAX(codUtilaj) FROM Utilaj " & vbNewLine & _
                "	WHERE codUtilaj > 50000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codUtilaj IS NULL " & vbNewLine & _
                "		SET @codUtilaj = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codUtilaj = @codUtilaj + 1 " & vbNewLine & _
                "	 " & vbNewLine & _
                "	SELECT @codCAEN=codCAEN, @indice90_92=[90-92], @indice92_97=[92-97], " & vbNewLine & _
                "		@indice97_2000 = [97-2000] FROM CAEN WHERE Denumire='Utilaj ' + @Tip " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codCAEN IS NOT NULL " & vbNewLine & _
                "	BEGIN " & vbNewLine & _
                "		SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune " & vbNewLine & _
                " " & vbNewLine & _
                "		SELECT @indiceCurent = Valoare, @prefixPretRef = PrefixData FROM indiceCAEN  " & vbNewLine & _
                "		WHERE DATEDIFF(day,Data,@dataPretRef)=0 AND codCAEN = @codCAEN " & vbNewLine & _
                " " & vbNewLine & _
                "		SET @pretLei = @Pret " & vbNewLine & _
                "		IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
                "		BEGIN " & vbNewLine & _
                "			SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
                "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbNewLine & _
                "				ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
                "			SET @pretLei = @pretLei * @cursEuro " & vbNewLine & _
                "		END " & vbNewLine & _
                "		 " & vbNewLine & _
                "		SET @pret449= @pretLei/(@indice90_92*@indice92_97*@indice97_2000*@indiceCurent/1e8) " & vbNewLine & _
                " " & vbNewLine & _
                "		INSERT INTO Utilaj(codUtilaj, codEx, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretManopera, Tip, UM) " & vbNewLine & _
                "		VALUES(@codUtilaj, @codEx, @Consum, @Denumire, @Pret449, @AlteCheltuieli, @PretManopera, @Tip, @UM) " & vbNewLine & _
                "		 " & vbNewLine & _
                "		SELECT @codPretRef = MAX(codPretUtilaj) FROM PretUtilaj  " & vbNewLine & _
                "		WHERE codPretUtilaj > 50000000 " & vbNewLine & _
                "	 " & vbNewLine & _
                "		IF @codPretRef IS NULL " & vbNewLine & _
                "			SET @codPretRef = 50000001 " & vbNewLine & _
                "		ELSE " & vbNewLine & _
                "			SET @codPretRef = @codPretRef + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                "		VALUES (@codUtilaj, @codPretRef, @dataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbNewLine & _
                " " & vbNewLine & _
                "		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj  " & vbNewLine & _
                "		WHERE codPretUtilaj > 50000000 " & vbNewLine & _
                "	 " & vbNewLine & _
                "		DECLARE @difDate int " & vbNewLine & _
                "		SET @difDate = DATEDIFF(day,@dataPretRef, @Data) " & vbNewLine & _
                "		IF @difDate = 0 " & vbNewLine & _
                "			SET @Data = DATEADD(day,1,@Data) " & vbNewLine & _
                " " & vbNewLine & _
                "		IF @codPret IS NULL " & vbNewLine & _
                "			SET @codPret = 50000001 " & vbNewLine & _
                "		ELSE " & vbNewLine & _
                "			SET @codPret = @codPretRef + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                "		VALUES (@codUtilaj, @codPret, @Data, @Moneda, @Pret, 0)  " & vbNewLine & _
                "		 " & vbNewLine & _
                "		SELECT @codUtilaj " & vbNewLine & _
                "	END " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SELECT -1 " & vbNewLine & _
                "END "
        ' Sends addUtilaj. Both of its PretUtilaj rows store @Pret in @Moneda, unconverted: the
        ' first is dated DataPretRef with the reference prefix, and the second has
        ' IndexPretReferinta 0. The second MAX lookup sees the row just inserted, and its ELSE
        ' branch adds one to @codPretRef, so on an empty range the codes are 50000001 and
        ' 50000002. When @Data falls on the DataPretRef day, it moves forward by one day only
        ' once, with no loop as in addManopera.
        _NrLiniiAfectate = executeNonQuery(query)
        ' Creates addMijlocTransport, which inserts a ParcAuto row and one PretAuto row and
        ' returns the new codAuto. No CAEN index or currency conversion applies, and the price is
        ' stored as given without a reference index column. Both codes are the highest above
        ' 50000000 plus one, so existing ParcAuto codes 50000001 and 50000007 give 50000008.
        ' @Capacitate and @VitezaMedie are smallint, so a caller value outside -32768 to 32767
        ' fails when the parameter is converted, before the body runs.
        query = "CREATE PROCEDURE [dbo].[addMijlocTransport] " & vbNewLine & _
                "	@Denumire varchar(255), " & vbNewLine & _
                "    @Capacitate smallint, " & vbNewLine & _
                "    @codTipAuto int, " & vbNewLine & _
                "    @Proprietate varchar(255), " & vbNewLine & _
                "    @VitezaMedie smallint, " & vbNewLine & _
                "    @Pret FLOAT, " & vbNewLine & _
                "    @Data datetime, " & vbNewLine & _
                "    @Moneda varchar(255) " & vbNewLine & _
                "AS " & vbNewLine & _
                "BEGIN " & vbNewLine & _
                "	 " & vbNewLine & _
                "	SET NOCOUNT ON; " & vbNewLine & _
                "	DECLARE @codAuto int " & vbNewLine & _
                "	DECLARE @codPret int " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codAuto = MAX(codAuto) FROM ParcAuto WHERE codAuto > 50000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codAuto IS NULL " & vbNewLine & _
                "		SET @codAuto = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codAuto = @codAuto + 1 " & vbNewLine & _
                "	 " & vbNewLine & _
                "	INSERT INTO ParcAuto(codAuto,codTipAuto,Denumire,Capacitatea,Proprietatea,VitezaMedie) " & vbNewLine & _
                "	VALUES (@codAuto,@codTipAuto, @Denumire, @Capacitate, @Proprietate, @VitezaMedie) " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codPret = MAX(codPretAuto) FROM PretAuto WHERE codPretAuto > 50000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codPret IS NULL " & vbNewLine & _
                "		SET @codPret = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codPret = @codPret + 1 " & vbNewLine & _
                "	 " & vbNewLine & _
                "	INSERT INTO PretAuto(codAuto,codPretAuto,Data,Moneda,Pret) " & vbNewLine & _
                "	VALUES (@codAuto,@codPret, @Data, @Moneda, @Pret) " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codAuto " & vbNewLine & _
                " " & vbNewLine & _
                "END "
        ' Sends addMijlocTransport. The caller gets the new codAuto from its single-value result
        ' set. That is the @codAuto that addPretMijlocTransport, defined next, expects when later
        ' PretAuto rows are added for the same ParcAuto row.
        _NrLiniiAfectate = executeNonQuery(query)

        ' Creates addPretMijlocTransport, which appends a PretAuto row for @codAuto and returns
        ' the new codPretAuto as a one-row result. It uses the same allocation as
        ' addMijlocTransport, so prices from both procedures form one sequence: after 50000010
        ' from addMijlocTransport, the next call here yields 50000011. No date check or shift is
        ' made, in contrast to addManopera and addUtilaj.
        query = "CREATE PROCEDURE [dbo].[addPretMijlocTransport] " & vbNewLine & _
                "	@codAuto int, " & vbNewLine & _
                "	@Pret FLOAT, " & vbNewLine & _
                "	@Data datetime, " & vbNewLine & _
                "	@Moneda varchar(255) " & vbNewLine & _
                "AS " & vbNewLine & _
                "BEGIN " & vbNewLine & _
                "	-- SET NOCOUNT ON added to prevent extra result sets from " & vbNewLine & _
                "	-- interfering with SELECT statements. " & vbNewLine & _
                "	SET NOCOUNT ON; " & vbNewLine & _
                " " & vbNewLine & _
                "    DECLARE @codPret int " & vbNewLine & _
                "	 " & vbNewLine & _
                "	SELECT @codPret = MAX(codPretAuto) FROM PretAuto  " & vbNewLine & _
                "	WHERE codPretAuto > 50000000 " & vbNewLine & _
                " " & vbNewLine & _
                "	IF @codPret IS NULL " & vbNewLine & _
                "		SET @codPret = 50000001 " & vbNewLine & _
                "	ELSE " & vbNewLine & _
                "		SET @codPret = @codPret + 1 " & vbNewLine & _
                " " & vbNewLine & _
                "	INSERT INTO PretAuto (codAuto, codPretAuto, Data, Moneda, Pret) " & vbNewLine & _
                "	VALUES (@codAuto, @codPret, @Data, @Moneda, @Pret) " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @codPret " & vbNewLine & _
                "END "
        ' Sends addPretMijlocTransport, the last of the seven, so the value of _NrLiniiAfectate
        ' when the method returns comes from this call.
        _NrLiniiAfectate = executeNonQuery(query)
    End Sub
#End Region

#End Region

End Class
