' Installs database stored procedures for the updateDBClient schema upgrade by building each
' procedure's T-SQL text in the SProc string and passing it to executeNonQuery. Each call's result
' is written into the shared _NrLiniiAfectate field, so after a method runs the field holds only
' the count from its last statement. The first method replaces the bodies of
' addMaterialTehnologicNouLista and addMaterialOfertaListaAnexe with ALTER PROCEDURE, so those
' procedures must already exist. The second method adds indexarePreturiReferintaMaterialTehnologic
' with CREATE PROCEDURE, so it fails if that procedure is already present.
Option Compare Text

Partial Public Class updateDBClient

    ''' <summary>
    ''' Sends the two ALTER statements as separate executeNonQuery batches, because T-SQL requires
    ''' CREATE or ALTER PROCEDURE to be the only statement in its batch; joining them into one
    ''' string would make the server reject the text.
    ''' </summary>
    Private Sub sesiunea_000_0020____000_0021_Galrilor_ModifSProcsAddMatUtiLaLista()

        ' Every fragment keeps its own leading or trailing whitespace and a vbCrLf, which keeps
        ' neighbouring SQL tokens apart once the pieces are joined; dropping them would glue
        ' keywords such as "AS" and "BEGIN" onto the previous token.
        Dim SProc As String = ""
        SProc += " ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista] " & vbCrLf
        SProc += " 	@Denumire varchar(255), " & vbCrLf
        SProc += " 	@Pret FLOAT, " & vbCrLf
        SProc += " 	@Moneda varchar(255), " & vbCrLf
        SProc += " 	@Greutate FLOAT, " & vbCrLf
        SProc += " 	@codCAEN int, " & vbCrLf
        SProc += " 	@codCPSA int, " & vbCrLf
        ' @codLista and @Raport default to NULL, so callers may omit them; when @codLista is NULL
        ' the whole list-append block at the end is skipped and @Raport is never read.
        SProc += " 	@codLista int = NULL, " & vbCrLf
        SProc += " 	@Raport FLOAT = NULL, " & vbCrLf
        SProc += "  @codEx varchar(255), " & vbCrLf
        SProc += " 	@UM varchar(255) " & vbCrLf
        SProc += "AS " & vbCrLf
        SProc += "BEGIN " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 	SET NOCOUNT ON; " & vbCrLf
        SProc += " " & vbCrLf
        SProc += "     DECLARE @codMaterial int " & vbCrLf
        SProc += " 	DECLARE @codMaterialOferta int " & vbCrLf
        SProc += " 	DECLARE @codPretMaterialOferta int " & vbCrLf
        SProc += " 	DECLARE @Pozitie int " & vbCrLf
        SProc += "  	DECLARE @indice90_92 FLOAT " & vbCrLf
        SProc += " 	DECLARE @indice92_97 FLOAT " & vbCrLf
        SProc += " 	DECLARE @indice97_2000 FLOAT " & vbCrLf
        SProc += " 	DECLARE @indice2000_now FLOAT " & vbCrLf
        SProc += " 	DECLARE @pret449 FLOAT " & vbCrLf
        SProc += "    DECLARE @DataPretRef datetime " & vbCrLf
        SProc += " " & vbCrLf
        ' New material codes come from the 50000000 to 100000000 band: the highest existing code
        ' there plus one, or 50000001 when the band is empty. For example, a maximum of 50000123
        ' yields 50000124. Codes outside the band are ignored by MAX.
        SProc += " 	SELECT @codMaterial = MAX(codMaterial)  " & vbCrLf
        SProc += " 	FROM MaterialTehnologic  " & vbCrLf
        SProc += " 	WHERE codMaterial BETWEEN 50000000 AND 100000000 " & vbCrLf
        SProc += " " & vbCrLf
        SProc += " 	IF @codMaterial IS NULL " & vbCrLf
        SProc += " 		SET @codMaterial = 50000001 " & vbCrLf
        SProc += " 	ELSE " & vbCrLf
        SProc += " 		SET @codMaterial = @codMaterial + 1 " & vbCrLf
        SProc += "  " & vbCrLf
        ' Three index values come from columns of the CAEN row, and the fourth is the newest
        ' IndiceCAEN value for that code, ordered by Data. Pret449 is Pret divided by their
        ' product over 100000000. For example, indices 200, 100, 100 and 100 give a factor of 2,
        ' so Pret 50 becomes 25. If any index is missing, the result is NULL; if any index is
        ' zero, the division raises an error.
        SProc += " 	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000] " & vbCrLf
        SProc += " 	FROM CAEN WHERE codCAEN = @codCAEN " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN " & vbCrLf
        SProc += " 	WHERE codCAEN = @codCAEN " & vbCrLf
        SProc += " 	ORDER BY Data DESC " & vbCrLf
        SProc += " 	SET @pret449 = @Pret/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000) " & vbCrLf
        SProc += "  " & vbCrLf
        ' The new technological material is stored with the computed Pret449 and is then tied to
        ' the caller's CAEN and CPSA pair.
        SProc += " 	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449) " & vbCrLf
        SProc += " 	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449) " & vbCrLf
        SProc += " " & vbCrLf
        SProc += " 	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)  " & vbCrLf
        SProc += " 	VALUES (@codMaterial, @codCAEN, @codCPSA)  " & vbCrLf
        SProc += "  " & vbCrLf
        ' An offer material is created under partner 10, with the same name, unit and codEx. Its
        ' code is drawn from the same 50000000 band and by the same max-plus-one rule as the
        ' material code.
        SProc += " 	SELECT @codMaterialOferta = MAX(codMaterialOferta)  " & vbCrLf
        SProc += " 	FROM MaterialOferta " & vbCrLf
        SProc += " 	WHERE codMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf
        SProc += " " & vbCrLf
        SProc += " 	IF @codMaterialOferta IS NULL " & vbCrLf
        SProc += " 		SET @codMaterialOferta = 50000001 " & vbCrLf
        SProc += " 	ELSE " & vbCrLf
        SProc += " 		SET @codMaterialOferta = @codMaterialOferta + 1 " & vbCrLf
        SProc += " " & vbCrLf
        SProc += " 	INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx) " & vbCrLf
        SProc += " 	VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx) " & vbCrLf
        SProc += " " & vbCrLf
        ' The price row for the new offer material gets its own band-allocated code. Its date is
        ' read from Versiune.DataPretRef rather than taken from the caller, and it stores the
        ' caller's Pret and Moneda unconverted.
        SProc += " 	SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)  " & vbCrLf
        SProc += " 	FROM PretMaterialOferta " & vbCrLf
        SProc += " 	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf
        SProc += " " & vbCrLf
        SProc += " 	IF @codPretMaterialOferta IS NULL " & vbCrLf
        SProc += " 		SET @codPretMaterialOferta = 50000001 " & vbCrLf
        SProc += " 	ELSE " & vbCrLf
        SProc += " 		SET @codPretMaterialOferta = @codPretMaterialOferta + 1 " & vbCrLf
        SProc += " " & vbCrLf
        SProc += "    SELECT @DataPretRef = DataPretRef FROM Versiune " & vbCrLf
        SProc += " 	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf
        SProc += " 	VALUES (@codMaterialOferta, @codPretMaterialOferta, @DataPretRef, @Moneda, @Pret) " & vbCrLf
        SProc += " " & vbCrLf
        ' The technological material and the offer material are linked at a fixed ratio of 1.0.
        ' This is separate from the caller's @Raport, which applies only to the list link.
        SProc += " 	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf
        SProc += " 	VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf
        SProc += "  " & vbCrLf
        SProc += " 	IF @codLista IS NOT NULL " & vbCrLf
        SProc += " 	BEGIN " & vbCrLf
        SProc += " 	 " & vbCrLf
        ' The material is appended after the list's last position: existing positions 1 to 3 give
        ' Pozitie 4, and an empty list gives 1.
        SProc += " 		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material " & vbCrLf
        SProc += " 		WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 		IF @Pozitie IS NULL " & vbCrLf
        SProc += " 			SET @Pozitie = 1 " & vbCrLf
        SProc += " 		ELSE " & vbCrLf
        SProc += " 			SET @Pozitie = @Pozitie + 1 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf
        SProc += " 		VALUES (@codLista, @codMaterial, @Pozitie, @Raport) " & vbCrLf
        SProc += " 	 " & vbCrLf
        ' Once a material has been added, a list whose Tip is 0 is switched to Tip 1; other Tip
        ' values are left unchanged.
        SProc += " 		DECLARE @tipLista int " & vbCrLf
        SProc += " 		 " & vbCrLf
        SProc += " 		SELECT @tipLista = Tip FROM ListaResurse " & vbCrLf
        SProc += " 		WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 		IF @tipLista = 0 " & vbCrLf
        SProc += " 			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 	END " & vbCrLf
        SProc += " " & vbCrLf
        SProc += "END  "

        _NrLiniiAfectate = executeNonQuery(SProc)

        ' This procedure attaches an existing offer material, identified by @codMaterialOferta and
        ' one of its price rows @codPretMaterialOferta, to a resource list. It reuses a
        ' technological material with the same name if one exists and otherwise builds a new one.
        SProc = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe] " & vbCrLf
        SProc += " 	@codLista int = null, " & vbCrLf
        SProc += " 	@codMaterialOferta int, " & vbCrLf
        SProc += " 	@codPretMaterialOferta int, " & vbCrLf
        SProc += " 	@denumMaterialOferta varchar(255), " & vbCrLf
        SProc += " 	@Greutate FLOAT, " & vbCrLf
        SProc += " 	@codEx varchar(255), " & vbCrLf
        SProc += " 	@raportMaterialLista FLOAT = null" & vbCrLf
        SProc += "AS" & vbCrLf
        SProc += "BEGIN " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 	SET NOCOUNT ON; " & vbCrLf
        SProc += " 	DECLARE @tipLista int " & vbCrLf
        SProc += " 	DECLARE @codMaterial int " & vbCrLf
        SProc += " 	DECLARE @UM varchar(255) " & vbCrLf
        SProc += " 	DECLARE @Pozitie int " & vbCrLf
        SProc += " 	DECLARE @codCAEN int " & vbCrLf
        SProc += " 	DECLARE @codCPSA int " & vbCrLf
        SProc += " 	DECLARE @indice90_92 FLOAT " & vbCrLf
        SProc += " 	DECLARE @indice92_97 FLOAT " & vbCrLf
        SProc += " 	DECLARE @indice97_2000 FLOAT " & vbCrLf
        SProc += " 	DECLARE @indice2000_now FLOAT " & vbCrLf
        SProc += " 	DECLARE @pret449 FLOAT " & vbCrLf
        SProc += " 	 " & vbCrLf
        ' All work sits under the Tip test. If @codLista is NULL or names no list, @tipLista stays
        ' NULL, the comparison is not true, and the procedure changes nothing. Lists whose Tip is
        ' neither 0 nor 1 are skipped the same way.
        SProc += " 	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 	IF @tipLista = 0 OR @tipLista = 1 " & vbCrLf
        SProc += " 	BEGIN " & vbCrLf
        ' The match is by exact name. If several technological materials share the name, the
        ' variable keeps the value from one of the matching rows.
        SProc += " 		SELECT @codMaterial = codMaterial FROM MaterialTehnologic  " & vbCrLf
        SProc += " 		WHERE Denumire = @denumMaterialOferta " & vbCrLf
        SProc += " 	     " & vbCrLf
        SProc += " 		IF @codMaterial IS NOT NULL " & vbCrLf
        SProc += " 		BEGIN " & vbCrLf
        ' The NOT EXISTS guards make the reuse path repeatable: calling again with the same offer
        ' material and list adds no duplicate link rows.
        SProc += " 			IF NOT EXISTS( " & vbCrLf
        SProc += " 						SELECT * FROM Link_MaterialTehnologic_MaterialOferta  " & vbCrLf
        SProc += " 						WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta " & vbCrLf
        SProc += " 						) " & vbCrLf
        SProc += " 				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf
        SProc += " 				VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf
        SProc += " 			 " & vbCrLf
        SProc += " 			IF @codLista IS NOT NULL " & vbCrLf
        SProc += " 			BEGIN " & vbCrLf
        SProc += " 				IF NOT EXISTS ( " & vbCrLf
        SProc += " 							SELECT * FROM Link_ListaResurse_Material " & vbCrLf
        SProc += " 							WHERE codMaterial = @codMaterial AND codListaResurse = @codLista " & vbCrLf
        SProc += " 						) " & vbCrLf
        SProc += " 				BEGIN " & vbCrLf
        ' The position is computed the same way as in the first procedure, max plus one or 1 for
        ' an empty list. Here @raportMaterialLista is stored as the list ratio.
        SProc += " 					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material " & vbCrLf
        SProc += " 					WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 					 " & vbCrLf
        SProc += " 					IF @Pozitie IS NULL " & vbCrLf
        SProc += " 						SET @Pozitie = 1 " & vbCrLf
        SProc += " 					ELSE	 " & vbCrLf
        SProc += " 						SET @Pozitie = @Pozitie + 1 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 					INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf
        SProc += " 					VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista) " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 				END " & vbCrLf
        SProc += " 			END	 " & vbCrLf
        SProc += " 		END " & vbCrLf
        SProc += " 		ELSE " & vbCrLf
        SProc += " 		BEGIN " & vbCrLf
        SProc += " 			  " & vbCrLf
        SProc += " 			-- obtinerea codurilor CAEN si CPSA " & vbCrLf
        ' When the offer material has no CAEN link, both codes fall back to 0. When a CAEN is
        ' found but no CPSA is, the code takes a CPSA row of that CAEN chosen by TOP 1, which has
        ' no ORDER BY, so the pick is not fixed.
        SProc += " 			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf
        SProc += " 			 " & vbCrLf
        SProc += " 			IF @codCAEN IS NULL " & vbCrLf
        SProc += " 			BEGIN " & vbCrLf
        SProc += " 				SET @codCAEN = 0 " & vbCrLf
        SProc += " 				SET @codCPSA = 0 " & vbCrLf
        SProc += " 			END " & vbCrLf
        SProc += " 			ELSE " & vbCrLf
        SProc += " 			BEGIN " & vbCrLf
        SProc += " 				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf
        SProc += " 				IF @codCPSA IS NULL " & vbCrLf
        SProc += " 					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN " & vbCrLf
        SProc += " 			END " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			-- crearea unui material oferta la partenerul pret de referinta " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			DECLARE @codMaterialOfertaReferinta int " & vbCrLf
        SProc += " 			DECLARE @codPretMaterialOfertaReferinta int " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			 " & vbCrLf
        ' A copy of the offer material is created under partner 10, with a new band-allocated code
        ' and the caller's name and codEx.
        SProc += " 			SELECT @codMaterialOfertaReferinta = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf
        SProc += " 			WHERE codMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			IF @codMaterialOfertaReferinta IS NULL " & vbCrLf
        SProc += " 				SET @codMaterialOfertaReferinta = 50000001 " & vbCrLf
        SProc += " 			ELSE " & vbCrLf
        SProc += " 				SET @codMaterialOfertaReferinta = @codMaterialOfertaReferinta + 1 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			INSERT INTO MaterialOferta (codMaterialOferta, codEx, codPartener, Denumire, UM) " & vbCrLf
        SProc += " 			VALUES (@codMaterialOfertaReferinta, @codEx, 10, @denumMaterialOferta, @UM) " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			-- adaugarea unui pret pentru materialul oferta creat " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			SELECT @codPretMaterialOfertaReferinta = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf
        SProc += " 			WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			IF @codPretMaterialOfertaReferinta IS NULL " & vbCrLf
        SProc += " 				SET @codPretMaterialOfertaReferinta = 50000001 " & vbCrLf
        SProc += " 			ELSE " & vbCrLf
        SProc += " 				SET @codPretMaterialOfertaReferinta = @codPretMaterialOfertaReferinta + 1 " & vbCrLf
        SProc += " 				 " & vbCrLf
        ' The copy's price takes Moneda and Pret from the caller's @codPretMaterialOferta row and
        ' the date from Versiune.DataPretRef. If that price row does not exist, Moneda and Pret
        ' are stored as NULL.
        SProc += " 			DECLARE @Data datetime " & vbCrLf
        SProc += " 			DECLARE @Moneda varchar(255) " & vbCrLf
        SProc += " 			DECLARE @Pret FLOAT " & vbCrLf
        SProc += " 			 " & vbCrLf
        SProc += "            SELECT @Data = DataPretRef FROM Versiune " & vbCrLf
        SProc += "                 " & vbCrLf
        SProc += " 			SELECT @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf
        SProc += " 			INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf
        SProc += " 			VALUES (@codMaterialOfertaReferinta, @codPretMaterialOfertaReferinta, @Data, @Moneda, @Pret) " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			-- adaugarea materialului oferta de la referinta la CAEN\CPSA " & vbCrLf
        ' The copy is registered under the same CAEN and CPSA pair that was resolved above,
        ' including the 0 and 0 fallback.
        SProc += " 			INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta, codCAEN, codCPSA) " & vbCrLf
        SProc += " 			VALUES (@codMaterialOfertaReferinta, @codCAEN, @codCPSA) " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			-- adaugare material tehnologic  " & vbCrLf
        SProc += " 			-- obtinere UM " & vbCrLf
        ' The unit is read from the caller's offer material and stored on the new technological
        ' material.
        SProc += " 			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			SELECT @codMaterial = MAX(codMaterial) FROM MaterialTehnologic " & vbCrLf
        SProc += " 			WHERE codMaterial BETWEEN 50000000 AND 100000000 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			IF @codMaterial IS NULL " & vbCrLf
        SProc += " 				SET @codMaterial = 50000001 " & vbCrLf
        SProc += " 			ELSE " & vbCrLf
        SProc += " 				SET @codMaterial = @codMaterial + 1 " & vbCrLf
        SProc += "  " & vbCrLf
        ' Pret449 uses the same index formula as the first procedure, applied to the copied price.
        ' With the fallback CAEN code 0 and no CAEN or IndiceCAEN rows for it, the indices stay
        ' NULL and Pret449 is stored as NULL.
        SProc += " 			SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000] " & vbCrLf
        SProc += " 			FROM CAEN WHERE codCAEN = @codCAEN " & vbCrLf
        SProc += " 			 " & vbCrLf
        SProc += " 			SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN " & vbCrLf
        SProc += " 			WHERE codCAEN = @codCAEN " & vbCrLf
        SProc += " 			ORDER BY Data DESC " & vbCrLf
        SProc += " 			SET @pret449 = @Pret/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000) " & vbCrLf
        SProc += "  " & vbCrLf
        SProc += " 			INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, Greutate, UM, Pret449) " & vbCrLf
        SProc += " 			VALUES (@codMaterial, @codEx, @denumMaterialOferta, @Greutate, @UM, @Pret449) " & vbCrLf
        SProc += " 			 	 " & vbCrLf
        SProc += " 			-- inserarea conexiunii intre material tehnologic si material oferta " & vbCrLf
        ' The new technological material ends up linked to two offer materials, the caller's
        ' original and the partner-10 copy, both at ratio 1.0.
        SProc += " 			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf
        SProc += " 			VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf
        SProc += "  " & vbCrLf
        SProc += " 			-- inregistrarea mat tehn la un caen si un cpsa " & vbCrLf
        SProc += " 			INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA) " & vbCrLf
        SProc += " 			VALUES (@codMaterial, @codCAEN, @codCPSA) " & vbCrLf
        SProc += "  " & vbCrLf
        SProc += " 			-- adaugarea conexiunii dintre materialul oferta (de la partenerul pret referinta) si materialul tehnologic " & vbCrLf
        SProc += " 			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf
        SProc += " 			VALUES (@codMaterial, @codMaterialOfertaReferinta, 1.0) " & vbCrLf
        SProc += " 			  " & vbCrLf
        ' The new material is appended to the list with the usual max-plus-one position and the
        ' caller's @raportMaterialLista.
        SProc += " 			IF @codLista IS NOT NULL " & vbCrLf
        SProc += " 			BEGIN " & vbCrLf
        SProc += " 				-- adaugarea materialului tehnologic la lista de resurse " & vbCrLf
        SProc += " 				SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material " & vbCrLf
        SProc += " 				WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 				IF @Pozitie IS NULL " & vbCrLf
        SProc += " 					SET @Pozitie = 1 " & vbCrLf
        SProc += " 				ELSE " & vbCrLf
        SProc += " 					SET @Pozitie = @Pozitie + 1 " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 				INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf
        SProc += " 				VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista) " & vbCrLf
        SProc += " 			END " & vbCrLf
        SProc += " 				  " & vbCrLf
        SProc += " 		END " & vbCrLf
        SProc += " 		 " & vbCrLf
        ' This runs after both branches, so a Tip 0 list becomes Tip 1 whether the material was
        ' reused or created.
        SProc += " 		IF @codLista IS NOT NULL " & vbCrLf
        SProc += " 		BEGIN " & vbCrLf
        SProc += " 			SELECT @tipLista = Tip FROM ListaResurse " & vbCrLf
        SProc += " 			WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 			IF @tipLista = 0 " & vbCrLf
        SProc += " 				UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista " & vbCrLf
        SProc += " 		END " & vbCrLf
        SProc += " 	END " & vbCrLf
        SProc += "END"

        ' The count from the second ALTER replaces the one stored after the first.
        _NrLiniiAfectate = executeNonQuery(SProc)

    End Sub

    ''' <summary>
    ''' The created procedure scales reference prices by a percentage: a price row changes only if
    ''' it belongs to a partner-10 offer material that is linked to a technological material, and
    ''' its date is the reference day from Versiune.
    ''' </summary>
    Private Sub sesiunea_000_0021____000_0022_Galrilor_SProcIndexarePreturiReferinta()

        Dim SProc As String = ""
        SProc += "CREATE PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic] " & vbCrLf
        SProc += " 	@ValoareIndexare FLOAT," & vbCrLf
        SProc += " 	@codCAEN int = null," & vbCrLf
        SProc += " 	@codCPSA int = null	" & vbCrLf
        SProc += "AS " & vbCrLf
        SProc += "BEGIN  " & vbCrLf
        SProc += " 	DECLARE @DataPretRef datetime " & vbCrLf
        SProc += " 	 " & vbCrLf
        SProc += " 	SELECT @DataPretRef = DataPretRef FROM Versiune " & vbCrLf
        SProc += " " & vbCrLf
        ' Three scopes are used: no CAEN means every matching price; CAEN plus CPSA means that
        ' pair only; CAEN alone means every CPSA under it. A CPSA given without a CAEN is ignored.
        ' For example, @ValoareIndexare 5 turns Pret 20 into 20 * 1.05 = 21, rounded to 4
        ' decimals, and -10 turns it into 18.
        SProc += " 	IF @codCAEN IS NULL  " & vbCrLf
        SProc += " 	BEGIN" & vbCrLf
        SProc += " 		UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)  " & vbCrLf
        SProc += " 		FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf
        SProc += " 			ON MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON " & vbCrLf
        SProc += " 			LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN  " & vbCrLf
        SProc += " 			PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta			" & vbCrLf
        ' DATEDIFF by day equals 0 when the price date and DataPretRef fall on the same calendar
        ' day, whatever their times of day. A price row reached through several material links is
        ' still updated only once by UPDATE ... FROM.
        SProc += " 		WHERE MO.codPartener = 10 AND DATEDIFF(day,PMO.Data,@DataPretRef)=0" & vbCrLf
        SProc += " 	END " & vbCrLf
        SProc += " 	ELSE " & vbCrLf
        SProc += " 	BEGIN" & vbCrLf
        ' The CAEN filters join through Link_MaterialTehnologic_CPSA, so a technological material
        ' with no CAEN or CPSA link is never indexed in these two scopes.
        SProc += " 		IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbCrLf
        SProc += " 			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)  " & vbCrLf
        SProc += " 			FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON " & vbCrLf
        SProc += " 				MT.codMaterial = LMTC.codMaterial INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf
        SProc += " 				ON MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON " & vbCrLf
        SProc += " 				LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN  " & vbCrLf
        SProc += " 				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta	 " & vbCrLf
        SProc += " 			WHERE MO.codPartener = 10 AND DATEDIFF(day,PMO.Data,@DataPretRef)=0 AND LMTC.codCAEN = @codCAEN" & vbCrLf
        SProc += " 				AND LMTC.codCPSA = @codCPSA" & vbCrLf
        SProc += " 		ELSE " & vbCrLf
        SProc += " 			IF @codCAEN IS NOT NULL AND @codCPSA IS NULL " & vbCrLf
        SProc += " 				UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)  " & vbCrLf
        SProc += " 				FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON " & vbCrLf
        SProc += " 					MT.codMaterial = LMTC.codMaterial INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO" & vbCrLf
        SProc += " 					ON MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON " & vbCrLf
        SProc += " 					LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN  " & vbCrLf
        SProc += " 					PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta	 " & vbCrLf
        SProc += " 				WHERE MO.codPartener = 10 AND DATEDIFF(day,PMO.Data,@DataPretRef)=0 AND LMTC.codCAEN = @codCAEN				 " & vbCrLf
        SProc += " 	END " & vbCrLf
        SProc += " 	 	 " & vbCrLf
        SProc += "END  " & vbCrLf
        SProc += " " & vbCrLf

        ' The CREATE statement is sent as a batch of its own, as T-SQL requires, and
        ' _NrLiniiAfectate is overwritten with its result.
        _NrLiniiAfectate = executeNonQuery(SProc)

    End Sub

End Class
