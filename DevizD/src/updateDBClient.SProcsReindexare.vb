' Installs, in one pass, the T-SQL procedures that build and maintain monthly reference prices for
' labour (PretManopera), materials (PretMaterialOferta) and equipment (PretUtilaj), and redefines
' getPrefixDataIndiceCAEN. The single method puts one statement at a time into st and hands it to
' executeNonQuery, overwriting _NrLiniiAfectate each time, so the statements run strictly in the
' order written. A price belongs to a month through IndexPretReferinta, which holds that month's
' PrefixData. The indexare, addValori and scriere procedures compute the prefix with
' getPrefixDataIndiceCAEN. The reindexare and rescriere procedures read it from IndiceCAEN rows
' already stored for the month, then delete, reinsert or overwrite the rows that carry it.
' PastrareBP variants spare prices listed in the Link_BazaPret_* tables, and SuprascriereBP
' variants do not.
Option Compare Text

Partial Public Class updateDBClient
    ''' <summary>
    ''' Installs the reindexing and euro-copy procedures and alters getPrefixDataIndiceCAEN. Each
    ''' object is sent in its own batch, because CREATE PROCEDURE and ALTER FUNCTION must be the
    ''' first statement of a batch. Procedures preceded by an existence check are replaced. Those
    ''' created directly succeed only if they do not already exist.
    ''' </summary>
    Private Sub sesiunea_000_0026____000_0027_Galrilor_SProcsReindexare()
        ' st holds exactly one statement at a time. Each assignment replaces the previous text
        ' rather than appending to it, which is what keeps every CREATE at the start of its own
        ' batch. The value returned for one statement is not read before the next statement is
        ' built, so nothing here branches on the outcome of an earlier step.
        Dim st As String

        ' Adds one IndiceCAEN row, with the same @Valoare, for every CAEN that has no row dated on
        ' the first of @Data's month. Calling it again for the same month inserts nothing for
        ' categories already filled. New codes are the base plus ROW_NUMBER, which starts at 1.
        ' Example: a current maximum of 50000120 and three missing categories give 50000121 to
        ' 50000123. With nothing above 50000000 the base is 50000001, so the first code is
        ' 50000002. There is no existence check before this CREATE, so it succeeds only while the
        ' procedure is absent.
        st = "CREATE PROCEDURE [dbo].[addValoriIndiciCAENNecompletatiData] " & vbCrLf & _
            "	@Data datetime, " & vbCrLf & _
            "	@Valoare FLOAT " & vbCrLf & _
            " " & vbCrLf & _
            "AS " & vbCrLf & _
            "BEGIN " & vbCrLf & _
            "	 " & vbCrLf & _
            "	SET NOCOUNT ON; " & vbCrLf & _
            "	 " & vbCrLf & _
            "	DECLARE @codIndice int " & vbCrLf & _
            " " & vbCrLf & _
            "	SET @Data  = CAST(CAST(YEAR(@Data) AS varchar) + '-' +  " & vbCrLf & _
            "					CAST(MONTH(@Data) AS varchar) + '-01' AS datetime) " & vbCrLf & _
            " " & vbCrLf & _
            "	SET @codIndice = NULL		 " & vbCrLf & _
            " " & vbCrLf & _
            "		SELECT @codIndice = MAX(codIndice) FROM IndiceCAEN  " & vbCrLf & _
            "		WHERE codIndice > 50000000 " & vbCrLf & _
            " " & vbCrLf & _
            "		IF @codIndice IS NULL " & vbCrLf & _
            "			SET @codIndice = 50000001 " & vbCrLf & _
            "		 " & vbCrLf & _
            "		 " & vbCrLf & _
            "	INSERT INTO IndiceCAEN (codCAEN, codIndice, Data, PrefixData, Valoare) " & vbCrLf & _
            "		SELECT CAEN.codCAEN, @codIndice + (ROW_NUMBER() OVER (ORDER BY CAEN.codCAEN)),  " & vbCrLf & _
            "			@Data, dbo.getPrefixDataIndiceCAEN(@Data), @Valoare	 " & vbCrLf & _
            "		FROM CAEN LEFT JOIN ( " & vbCrLf & _
            "				SELECT codCAEN, codIndice FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data)=0 " & vbCrLf & _
            "			) IndiciNecompletati ON CAEN.codCAEN = IndiciNecompletati.codCAEN " & vbCrLf & _
            "		WHERE codIndice IS NULL " & vbCrLf & _
            " " & vbCrLf & _
            "     " & vbCrLf & _
            "END "

        ' _NrLiniiAfectate is overwritten on every call, so after this method it holds only the
        ' count of the final statement.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The DROP goes in its own call so the CREATE that follows can start a new batch. type P
        ' or PC matches both T-SQL and CLR procedures of this name.
        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[indexarePreturiMaterialOferta]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[indexarePreturiMaterialOferta] "

        ' Running the drop on its own means the CREATE below meets no existing
        ' indexarePreturiMaterialOferta, whether or not an earlier run installed one. On a fresh
        ' database the IF EXISTS is false and this batch changes nothing.
        _NrLiniiAfectate = executeNonQuery(st)


        ' When @PreturiRecente is 1, only each offer material's price with the latest Data is
        ' indexed. Otherwise every price of the partner is indexed. When @Suprascriere is 1,
        ' prices are multiplied in place. Otherwise a new row is added per source price and the
        ' source is left untouched. Example: Pret 120 with @ValoareIndexare 5 becomes ROUND(120 *
        ' 1.05, 4) = 126.0000. A NULL @PreturiRecente matches neither the IF nor the ELSE IF, so
        ' nothing runs. A NULL @Suprascriere takes the insert path.
        st = "CREATE PROCEDURE [dbo].[indexarePreturiMaterialOferta]    " & vbCrLf & _
            "	@codPartener int,   " & vbCrLf & _
            "	@ValoareIndexare FLOAT,   " & vbCrLf & _
            "	@PreturiRecente bit,   " & vbCrLf & _
            "	@Suprascriere bit,   " & vbCrLf & _
            "	@DataInceput Datetime = NULL   " & vbCrLf & _
            "AS   " & vbCrLf & _
            "BEGIN   " & vbCrLf & _
            "   " & vbCrLf & _
            "	CREATE TABLE #Preturi   " & vbCrLf & _
            "	(   " & vbCrLf & _
            "		codMaterialOferta int,   " & vbCrLf & _
            "		codPretMaterialOferta int,   " & vbCrLf & _
            "		Pret FLOAT,   " & vbCrLf & _
            "		Data datetime,   " & vbCrLf & _
            "		Moneda varchar(255)   " & vbCrLf & _
            "	)   " & vbCrLf & _
            "	   " & vbCrLf & _
            "	DECLARE @codMatOf int   " & vbCrLf & _
            "	DECLARE @codPrMatOf int   " & vbCrLf & _
            "	DECLARE @pr FLOAT   " & vbCrLf & _
            "	DECLARE @dt datetime   " & vbCrLf & _
            "	DECLARE @mon varchar(255)   " & vbCrLf & _
            "   " & vbCrLf & _
            "	DECLARE @codPrNou int   " & vbCrLf & _
            "	DECLARE @dtPrNou DateTime   " & vbCrLf & _
            "   " & vbCrLf & _
            "    IF @PreturiRecente = 1    " & vbCrLf & _
            "	BEGIN   " & vbCrLf & _
            "		IF @Suprascriere = 1   " & vbCrLf & _
            "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
            "			FROM Parteneri P INNER JOIN   " & vbCrLf & _
            "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf & _
            "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf & _
            "			WHERE P.codPartener = @codPartener    " & vbCrLf & _
            "				AND PMO.Data =    " & vbCrLf & _
            "					(   " & vbCrLf & _
            "						SELECT MAX(Data)    " & vbCrLf & _
            "						FROM PretMaterialOferta   " & vbCrLf & _
            "						WHERE codMaterialOferta = MO.codMaterialOferta   " & vbCrLf & _
            "					) 		   " & vbCrLf & _
            "		ELSE   " & vbCrLf & _
            "		BEGIN   " & vbCrLf & _
            "			   " & vbCrLf & _
            "			INSERT INTO #Preturi   " & vbCrLf & _
            "			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data,   " & vbCrLf & _
            "				PMO.Moneda   " & vbCrLf & _
            "			FROM Parteneri P INNER JOIN   " & vbCrLf & _
            "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf & _
            "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf & _
            "			WHERE P.codPartener = @codPartener    " & vbCrLf & _
            "				AND PMO.Data =    " & vbCrLf & _
            "					(   " & vbCrLf & _
            "						SELECT MAX(Data)    " & vbCrLf & _
            "						FROM PretMaterialOferta   " & vbCrLf & _
            "						WHERE codMaterialOferta = MO.codMaterialOferta   " & vbCrLf & _
            "					)    " & vbCrLf & _
            "			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf & _
            "			SELECT * FROM #Preturi   " & vbCrLf & _
            "			   " & vbCrLf & _
            "			OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
            "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
            "			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf & _
            "			   " & vbCrLf & _
            "			WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
            "			BEGIN   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				   " & vbCrLf & _
            "               SET @codPrNou = NULL " & vbCrLf & _
            "			   " & vbCrLf & _
            "				SELECT @codPrNou = MAX(codPretMaterialOferta)    " & vbCrLf & _
            "				FROM PretMaterialOferta   " & vbCrLf & _
            "				WHERE codPretMaterialOferta > 50000000   " & vbCrLf & _
            "   " & vbCrLf & _
            "				IF @codPrNou IS NULL   " & vbCrLf & _
            "					SET @codPrNou = 500000001   " & vbCrLf & _
            "				ELSE   " & vbCrLf & _
            "					SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				SET @dtPrNou = @DataInceput   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou)   " & vbCrLf & _
            "				BEGIN   " & vbCrLf & _
            "					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbCrLf & _
            "				END   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4),0)   " & vbCrLf & _
            "   " & vbCrLf & _
            "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
            "				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf & _
            "			END  -- WHILE   " & vbCrLf & _
            "   " & vbCrLf & _
            "		END -- ELSE   " & vbCrLf & _
            "	END -- IF   " & vbCrLf & _
            "	ELSE   " & vbCrLf & _
            "	IF @PreturiRecente <> 1   " & vbCrLf & _
            "	BEGIN   " & vbCrLf & _
            "		IF @Suprascriere = 1   " & vbCrLf & _
            "		BEGIN   " & vbCrLf & _
            "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
            "			FROM Parteneri P INNER JOIN   " & vbCrLf & _
            "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf & _
            "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf & _
            "			WHERE P.codPartener = @codPartener 		   " & vbCrLf & _
            "		END -- IF   " & vbCrLf & _
            "		ELSE   " & vbCrLf & _
            "		BEGIN   " & vbCrLf & _
            "			   " & vbCrLf & _
            "			INSERT INTO #Preturi   " & vbCrLf & _
            "			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data,   " & vbCrLf & _
            "				PMO.Moneda   " & vbCrLf & _
            "			FROM Parteneri P INNER JOIN   " & vbCrLf & _
            "				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbCrLf & _
            "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta   " & vbCrLf & _
            "			WHERE P.codPartener = @codPartener    " & vbCrLf & _
            "				   " & vbCrLf & _
            "			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbCrLf & _
            "			SELECT * FROM #Preturi   " & vbCrLf & _
            "			   " & vbCrLf & _
            "			OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
            "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
            "			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf & _
            "			   " & vbCrLf & _
            "			WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
            "			BEGIN   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				   " & vbCrLf & _
            "               SET @codPrNou = NULL " & vbCrLf & _
            "			   " & vbCrLf & _
            "				SELECT @codPrNou = MAX(codPretMaterialOferta)    " & vbCrLf & _
            "				FROM PretMaterialOferta   " & vbCrLf & _
            "				WHERE codPretMaterialOferta > 50000000   " & vbCrLf & _
            "   " & vbCrLf & _
            "				IF @codPrNou IS NULL   " & vbCrLf & _
            "					SET @codPrNou = 500000001   " & vbCrLf & _
            "				ELSE   " & vbCrLf & _
            "					SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				SET @dtPrNou = @DataInceput   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou)   " & vbCrLf & _
            "				BEGIN   " & vbCrLf & _
            "					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbCrLf & _
            "				END   " & vbCrLf & _
            "				   " & vbCrLf & _
            "				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4),0)   " & vbCrLf & _
            "   " & vbCrLf & _
            "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
            "				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon   " & vbCrLf & _
            "			END  -- WHILE   " & vbCrLf & _
            "   " & vbCrLf & _
            "		END -- ELSE   " & vbCrLf & _
            "		   " & vbCrLf & _
            "		   " & vbCrLf & _
            "	END -- IF   " & vbCrLf & _
            "	   " & vbCrLf & _
            "END   "

        ' In the insert paths, each cursor row reads the highest code above 50000000 again and
        ' adds one, so a current maximum of 50000730 gives 50000731, then 50000732, and so on. The
        ' new row's date starts at @DataInceput and moves forward a day while the material already
        ' has a price on it. With prices on 1 and 2 May and a start of 1 May, the row lands on 3
        ' May. A NULL @DataInceput never matches the EXISTS test, so the row is stored with a NULL
        ' date. Prices that share the latest date are all indexed.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The existence check keeps the DROP from failing on a database where the procedure was
        ' never installed.
        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[indexarePreturiReferintaManopera]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[indexarePreturiReferintaManopera] "

        ' As with the earlier drop, the CREATE of indexarePreturiReferintaManopera that follows
        ' depends on this batch having removed any previous definition.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The multiplier is the product of the three period columns of the 'Manopera' category and
        ' its monthly index, divided by 100000000. Example: 150, 120, 110 and 105 give 207900000 /
        ' 100000000 = 2.079, so a Pret449 of 10 becomes 20.79. If the monthly index row is
        ' missing, the product is NULL and every row is inserted with a NULL price. Codes start at
        ' 50000001 when none is above 50000000. Every Manopera row is inserted on each call.
        st = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaManopera]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @codManopera int	  " & vbCrLf & _
            "	DECLARE @codPret int  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT	  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN int  " & vbCrLf & _
            "	DECLARE @valIndici FLOAT  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	print 'Data ' + cast(@data as varchar)  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se determina indicii pentru calcul  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbCrLf & _
            "	print 'CodCAEN : ' + cast(@codcaen as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "	print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	print 'IndiceCAEN =' + cast(@indicecaen as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	print 'ValIndici = ' + cast(@valindici as varchar)  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
            "	print 'PrefixNou = ' + cast(@prefixnou as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
            "	WHERE codPretManopera > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codPret IS NULL  " & vbCrLf & _
            "		SET @codPret = 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY codManopera)), @Data,  " & vbCrLf & _
            "			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
            "		FROM Manopera  " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "END  "

        ' The PRINT lines send progress text to the client. Concatenating a NULL value makes the
        ' whole message NULL, which prints as an empty line. If no CAEN is named 'Manopera',
        ' @codCAEN stays NULL, every index read matches nothing, and every labour row gets a NULL
        ' price. If several CAEN rows carry that name, the last one read supplies the code. Rows
        ' already priced for the month are not checked, so a second call for the same month adds a
        ' second set with new codes.
        _NrLiniiAfectate = executeNonQuery(st)


        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[indexarePreturiReferintaMateriale]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[indexarePreturiReferintaMateriale] "

        ' The existence check lets this drop run on a database that has never had
        ' indexarePreturiReferintaMateriale, so the CREATE below can be sent either way.
        _NrLiniiAfectate = executeNonQuery(st)


        ' Values are computed per technical material through its CPSA and CAEN links, using only
        ' index rows dated on the first of the month. Materials without such a row are left out by
        ' the inner join. A material linked through several CPSA rows gets one row per link. The
        ' codMaterial value is written to the codMaterialOferta column.
        st = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaMateriale]  " & vbCrLf & _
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
            "	  " & vbCrLf & _
            "	SET @codPret = NULL  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
            "	WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codPret IS NULL  " & vbCrLf & _
            "		SET @codPret = 50000000  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT MaterialTehnologic.codMaterial, @codPret + (ROW_NUMBER() OVER(ORDER BY MaterialTehnologic.codMaterial)),  " & vbCrLf & _
            "			@Data, 'lei', Pret449*valori.val, @prefix  " & vbCrLf & _
            "		FROM MaterialTehnologic INNER JOIN (  " & vbCrLf & _
            "				SELECT codMaterial, ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
            "				FROM Link_MaterialTehnologic_CPSA INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
            "					AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
            "					INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
            "				WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on materialtehnologic.codmaterial = valori.codMaterial  " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "END  "

        ' Example: [90-92] 150, [92-97] 120, [97-2000] 110 and Valoare 105 give val 2.079, so a
        ' Pret449 of 25 becomes 51.975. The join to CPSA needs both the codCPSA and the codCAEN of
        ' the link row to match one CPSA row, so a link whose pair is absent from CPSA yields no
        ' price. Codes follow codMaterial order, and rows from several links of one material get
        ' consecutive codes. Nothing for the month is deleted first, so a second call for the same
        ' month duplicates its rows.
        _NrLiniiAfectate = executeNonQuery(st)


        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[indexarePreturiReferintaMaterialTehnologic]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic] "

        ' After this drop, the CREATE below always installs the current body of
        ' indexarePreturiReferintaMaterialTehnologic.
        _NrLiniiAfectate = executeNonQuery(st)


        ' Scales the prices of partner 10 dated on Versiune.DataPretRef by @ValoareIndexare
        ' percent, rounded to four decimals. With @codCAEN NULL, every linked material is affected
        ' and @codCPSA is not looked at. With only @codCAEN given, the whole category is affected.
        ' With both given, a single CPSA is affected. A price reached through several link rows is
        ' still multiplied once, because UPDATE ... FROM changes each target row at most once. If
        ' Versiune holds several rows, the date of the last row read is used.
        st = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic]  	  " & vbCrLf & _
            "	@ValoareIndexare FLOAT,  " & vbCrLf & _
            "	@codCAEN int = null,  " & vbCrLf & _
            "	@codCPSA int = null	  " & vbCrLf & _
            "AS   " & vbCrLf & _
            "BEGIN    " & vbCrLf & _
            "	DECLARE @DataPretRef datetime  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	SELECT @DataPretRef = DataPretRef FROM Versiune  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codCAEN IS NULL   " & vbCrLf & _
            "	BEGIN  " & vbCrLf & _
            "		UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
            "		FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO  " & vbCrLf & _
            "			ON MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON   " & vbCrLf & _
            "			LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN   " & vbCrLf & _
            "			PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta 			  " & vbCrLf & _
            "		WHERE MO.codPartener = 10 AND DATEDIFF(day,PMO.Data,@DataPretRef)=0  " & vbCrLf & _
            "	END  " & vbCrLf & _
            "	ELSE  " & vbCrLf & _
            "	BEGIN  " & vbCrLf & _
            "		IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbCrLf & _
            "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
            "			FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
            "				MT.codMaterial = LMTC.codMaterial INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO  " & vbCrLf & _
            "				ON MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON   " & vbCrLf & _
            "				LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN   " & vbCrLf & _
            "				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta 	  " & vbCrLf & _
            "			WHERE MO.codPartener = 10 AND DATEDIFF(day,PMO.Data,@DataPretRef)=0 AND LMTC.codCAEN = @codCAEN  " & vbCrLf & _
            "				AND LMTC.codCPSA = @codCPSA  " & vbCrLf & _
            "		ELSE  " & vbCrLf & _
            "			IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbCrLf & _
            "				UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
            "				FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
            "					MT.codMaterial = LMTC.codMaterial INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO  " & vbCrLf & _
            "					ON MT.codMaterial = LMTMO.codMaterial INNER JOIN MaterialOferta MO ON   " & vbCrLf & _
            "					LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN   " & vbCrLf & _
            "					PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta 	  " & vbCrLf & _
            "				WHERE MO.codPartener = 10 AND DATEDIFF(day,PMO.Data,@DataPretRef)=0 AND LMTC.codCAEN = @codCAEN					  " & vbCrLf & _
            "	END  " & vbCrLf & _
            "	   " & vbCrLf & _
            "END   "

        ' The change is a percentage. A @ValoareIndexare of -10 turns a Pret of 50 into ROUND(50 *
        ' 0.9, 4) = 45. DATEDIFF(day, ...) = 0 compares calendar days only, so a time part on
        ' either date does not block a match. If Versiune has no row, @DataPretRef is NULL, the
        ' DATEDIFF is NULL and no price changes. The procedure does not set NOCOUNT, so each
        ' UPDATE reports its row count to the caller.
        _NrLiniiAfectate = executeNonQuery(st)


        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[indexarePreturiReferintaUtilaj]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[indexarePreturiReferintaUtilaj] "

        ' After this drop, the CREATE of indexarePreturiReferintaUtilaj below starts from an
        ' absent procedure.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The same variables are reused for the thermal and the electric product. A SELECT that
        ' assigns from no rows leaves its variables unchanged. So if no CAEN is named 'Utilaj
        ' electric', or it has no index for the month, the electric product is computed from the
        ' thermal values still held. Equipment whose Tip is neither 'termic' nor 'electric' falls
        ' through the CASE and is inserted with a NULL price. Every Utilaj row is inserted on each
        ' call, and existing prices for the month are not checked, so a second call adds a second
        ' set.
        st = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaUtilaj]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @codUtilaj int	  " & vbCrLf & _
            "	DECLARE @tip varchar(255)  " & vbCrLf & _
            "	DECLARE @codPret int  " & vbCrLf & _
            "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT  " & vbCrLf & _
            "	DECLARE @pret FLOAT  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN int  " & vbCrLf & _
            "	DECLARE @valIndiciTermic FLOAT  " & vbCrLf & _
            "	DECLARE @valIndiciElectric FLOAT  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina indicii pentru calcul  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SET @codPret = NULL  " & vbCrLf & _
            "  " & vbCrLf & _
            "		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
            "		WHERE codPretUtilaj > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "		IF @codPret IS NULL  " & vbCrLf & _
            "			SET @codPret = 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY codUtilaj)), @data, 'lei',  " & vbCrLf & _
            "			case tip  " & vbCrLf & _
            "				WHEN 'termic' THEN Pret449 * @valIndiciTermic  " & vbCrLf & _
            "				WHEN 'electric' THEN Pret449 * @valIndiciElectric  " & vbCrLf & _
            "			end , @prefixNou  " & vbCrLf & _
            "		FROM Utilaj  " & vbCrLf & _
            "  " & vbCrLf & _
            "		  " & vbCrLf & _
            "END  "

        ' Run before the PastrareBP and SuprascriereBP procedures are created. They repeat this
        ' product and CASE logic per category and do not call this procedure.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The prefix is read from the IndiceCAEN rows already stored for the month, not from
        ' getPrefixDataIndiceCAEN, so indices for @Data must exist before this runs. Without them
        ' @prefix is NULL: the DELETEs match nothing, new rows get a NULL prefix, and the NOT IN
        ' guards filter nothing out. The branch is chosen by comparing @codCAEN with the three
        ' named categories. If any of those names is absent, its code stays NULL, the <> tests are
        ' never true, and the material branch does not run.
        st = "CREATE PROCEDURE [dbo].[reindexarePreturiReferintaPastrareBP] " & vbCrLf & _
            "	@Data datetime, " & vbCrLf & _
            "	@codCAEN int " & vbCrLf & _
            "AS " & vbCrLf & _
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
            "		 " & vbCrLf & _
            "		DELETE FROM PretMaterialOferta  " & vbCrLf & _
            "		WHERE IndexPretReferinta = @prefix AND " & vbCrLf & _
            "			codMaterialOferta IN ( " & vbCrLf & _
            "						SELECT codMaterialOferta " & vbCrLf & _
            "						FROM Link_MaterialTehnologic_MaterialOferta LMTMO INNER JOIN MaterialTehnologic MT " & vbCrLf & _
            "							ON LMTMO.codMaterial = MT.codMaterial INNER JOIN Link_MaterialTehnologic_CPSA LMTC " & vbCrLf & _
            "							ON MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
            "						WHERE LMTC.codCAEN = @codCAEN " & vbCrLf & _
            "						) AND codPretMaterialOferta NOT IN ( " & vbCrLf & _
            "											SELECT codPretMaterialOferta  " & vbCrLf & _
            "											FROM Link_BazaPret_Material 	 " & vbCrLf & _
            "											WHERE codMaterial = PretMaterialOferta.codMaterialOferta) " & vbCrLf & _
            "		  " & vbCrLf & _
            "		SET @codPret = NULL  " & vbCrLf & _
            "	  " & vbCrLf & _
            "		SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
            "		WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
            "	  " & vbCrLf & _
            "		IF @codPret IS NULL  " & vbCrLf & _
            "			SET @codPret = 50000000  " & vbCrLf & _
            "		  " & vbCrLf & _
            "		INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "			SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY codMaterialOferta)),  " & vbCrLf & _
            "				@Data, 'lei', Pret449*valori.val, @prefix  " & vbCrLf & _
            "			FROM MaterialTehnologic MT INNER JOIN (  " & vbCrLf & _
            "					SELECT codMaterial, ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
            "					FROM Link_MaterialTehnologic_CPSA INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
            "						AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
            "						INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
            "					WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN) valori ON  " & vbCrLf & _
            "				MT.codmaterial = valori.codMaterial   " & vbCrLf & _
            "				INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial " & vbCrLf & _
            "			WHERE  " & vbCrLf & _
            "				codMaterialOferta NOT IN ( " & vbCrLf & _
            "									SELECT codMaterialOferta  " & vbCrLf & _
            "									FROM PretMaterialOferta  " & vbCrLf & _
            "									WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
            "	  " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "	IF @codCAEN = @codCAENManopera  " & vbCrLf & _
            "	BEGIN		 " & vbCrLf & _
            "		DELETE FROM PretManopera " & vbCrLf & _
            "		WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
            "			codPretManopera NOT IN ( " & vbCrLf & _
            "								SELECT codPretManopera  " & vbCrLf & _
            "								FROM Link_BazaPret_Manopera " & vbCrLf & _
            "								WHERE codManopera = PretManopera.codManopera) " & vbCrLf & _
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
            "			WHERE codManopera NOT IN (SELECT PretManopera.codManopera FROM PretManopera WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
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
            "			codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj termic') AND  " & vbCrLf & _
            "			codPretUtilaj NOT IN ( " & vbCrLf & _
            "								SELECT codPretUtilaj  " & vbCrLf & _
            "								FROM Link_BazaPret_Utilaj " & vbCrLf & _
            "								WHERE codUtilaj = PretUtilaj.codUtilaj) " & vbCrLf & _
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
            "			WHERE Tip = 'Utilaj termic' AND  " & vbCrLf & _
            "				codUtilaj NOT IN (SELECT codUtilaj FROM PretUtilaj WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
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
            "			codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj electric')AND  " & vbCrLf & _
            "			codPretUtilaj NOT IN ( " & vbCrLf & _
            "								SELECT codPretUtilaj  " & vbCrLf & _
            "								FROM Link_BazaPret_Utilaj " & vbCrLf & _
            "								WHERE codUtilaj = PretUtilaj.codUtilaj) " & vbCrLf & _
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
            "			WHERE Tip = 'Utilaj electric' AND  " & vbCrLf & _
            "				codUtilaj NOT IN (SELECT codUtilaj FROM PretUtilaj WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
            "	END	 " & vbCrLf & _
            "	 " & vbCrLf & _
            "END "

        ' The material DELETE spares a price only when Link_BazaPret_Material lists its code under
        ' the same material. The INSERT then skips any offer material that still has a price at
        ' the prefix, so a spared price is never joined by a second one. New material codes follow
        ' codMaterialOferta order. The labour branch uses @codCAEN only to choose the branch: it
        ' removes every unlinked labour price at the prefix and rebuilds each labour item left
        ' without one. Each equipment branch limits both its DELETE and its INSERT to its own Tip,
        ' so prices of the other type stay.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This variant is the same as reindexarePreturiReferintaPastrareBP except that the DELETEs
        ' ignore the Link_BazaPret_* tables. Every price at the month's prefix in the chosen scope
        ' is removed and rebuilt, including those tied to a price base. For that reason the
        ' INSERTs carry no NOT IN guard. The labour DELETE covers every PretManopera row with the
        ' prefix.
        st = "CREATE PROCEDURE [dbo].[reindexarePreturiReferintaSuprascriereBP] " & vbCrLf & _
            "	@Data datetime, " & vbCrLf & _
            "	@codCAEN int " & vbCrLf & _
            "AS " & vbCrLf & _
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
            "		 " & vbCrLf & _
            "		DELETE FROM PretMaterialOferta  " & vbCrLf & _
            "		WHERE IndexPretReferinta = @prefix AND " & vbCrLf & _
            "			codMaterialOferta IN ( " & vbCrLf & _
            "						SELECT codMaterialOferta " & vbCrLf & _
            "						FROM Link_MaterialTehnologic_MaterialOferta LMTMO INNER JOIN MaterialTehnologic MT " & vbCrLf & _
            "							ON LMTMO.codMaterial = MT.codMaterial INNER JOIN Link_MaterialTehnologic_CPSA LMTC " & vbCrLf & _
            "							ON MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
            "						WHERE LMTC.codCAEN = @codCAEN " & vbCrLf & _
            "						)  " & vbCrLf & _
            "		  " & vbCrLf & _
            "		SET @codPret = NULL  " & vbCrLf & _
            "	  " & vbCrLf & _
            "		SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
            "		WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
            "	  " & vbCrLf & _
            "		IF @codPret IS NULL  " & vbCrLf & _
            "			SET @codPret = 50000000  " & vbCrLf & _
            "		  " & vbCrLf & _
            "		INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "			SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY codMaterialOferta)),  " & vbCrLf & _
            "				@Data, 'lei', Pret449*valori.val, @prefix  " & vbCrLf & _
            "			FROM MaterialTehnologic MT INNER JOIN (  " & vbCrLf & _
            "					SELECT codMaterial, ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
            "					FROM Link_MaterialTehnologic_CPSA INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
            "						AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
            "						INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
            "					WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN) valori ON  " & vbCrLf & _
            "				MT.codmaterial = valori.codMaterial INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial " & vbCrLf & _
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
            "	 " & vbCrLf & _
            "END "

        ' The DELETE runs before MAX is read, so deleted codes can be handed out again. Example:
        ' if the prefix rows held 50000101 to 50000200 and nothing else is above 50000100, MAX
        ' becomes 50000100 after the DELETE and the rebuilt rows start at 50000101. The material
        ' DELETE reaches every offer material linked to @codCAEN. The INSERT adds rows only where
        ' the month has an index for that category, so with no such index the material prices are
        ' removed and not replaced.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This rebuilds every labour reference price for the month but keeps any whose code
        ' appears anywhere in Link_BazaPret_Manopera. Items still holding a price at the prefix
        ' are skipped on insert, so a kept price is never duplicated. The prefix is assigned from
        ' all index rows of the date, and the last one read is used.
        st = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaManoperaPastrareBP]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @codManopera int	  " & vbCrLf & _
            "	DECLARE @codPret int  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT	  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN int  " & vbCrLf & _
            "	DECLARE @valIndici FLOAT  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
            " " & vbCrLf & _
            "	-- se determina indicii pentru calcul  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = PrefixData FROM indiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
            " " & vbCrLf & _
            "	DELETE FROM PretManopera WHERE IndexPretReferinta = @prefixNou AND " & vbCrLf & _
            "		codPretManopera NOT IN ( SELECT codPretManopera FROM Link_BazaPret_Manopera ) " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
            "	WHERE codPretManopera > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codPret IS NULL  " & vbCrLf & _
            "		SET @codPret = 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY codManopera)), @Data,  " & vbCrLf & _
            "			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
            "		FROM Manopera  " & vbCrLf & _
            "		WHERE codManopera NOT IN (SELECT codManopera FROM PretManopera WHERE IndexPretReferinta = @prefixNou) " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "END  "

        ' The spared set here is wider than in reindexarePreturiReferintaPastrareBP: a code listed
        ' in Link_BazaPret_Manopera under any labour item is kept. When the month has no index
        ' rows, @prefixNou is NULL. The DELETE then removes nothing, the NOT IN subquery returns
        ' no rows, and every labour item is inserted with a NULL prefix. Example: 120 labour
        ' items, of which 20 keep a linked price at the prefix, give 100 new rows.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This rebuilds every labour reference price for the month: all rows at the month's prefix
        ' are deleted first, price-base links included.
        st = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaManoperaSuprascriereBP]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @codManopera int	  " & vbCrLf & _
            "	DECLARE @codPret int  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT	  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN int  " & vbCrLf & _
            "	DECLARE @valIndici FLOAT  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
            " " & vbCrLf & _
            "	-- se determina indicii pentru calcul  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = PrefixData FROM indiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
            " " & vbCrLf & _
            "	DELETE FROM PretManopera WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
            "	WHERE codPretManopera > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codPret IS NULL  " & vbCrLf & _
            "		SET @codPret = 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY codManopera)), @Data,  " & vbCrLf & _
            "			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
            "		FROM Manopera  " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "END  "

        ' Running this twice for the same month leaves one set of labour prices, because the
        ' second call deletes the first set before inserting. MAX is read after the DELETE, so
        ' when the deleted rows held the highest codes, the same code values come back on the
        ' rebuilt rows. If the month has no index rows, @prefixNou is NULL, nothing is deleted,
        ' and a full set is added with a NULL prefix.
        _NrLiniiAfectate = executeNonQuery(st)


        ' Offer-material prices at the prefix are deleted unless their code appears in
        ' Link_BazaPret_Material. Every linked offer material without a remaining price at the
        ' prefix is then inserted. Codes are numbered in technical-material order, and one offer
        ' material reached by several paths gets several rows.
        st = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaMaterialePastrareBP]  " & vbCrLf & _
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
            " " & vbCrLf & _
            "	DELETE FROM PretMaterialOferta WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
            "		codPretMaterialOferta NOT IN ( SELECT codPretMaterialOferta FROM Link_BazaPret_Material) " & vbCrLf & _
            " " & vbCrLf & _
            "	SET @codPret = NULL  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
            "	WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codPret IS NULL  " & vbCrLf & _
            "		SET @codPret = 50000000  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT LMTMO.codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY MaterialTehnologic.codMaterial)),  " & vbCrLf & _
            "			@Data, 'lei', Pret449*valori.val, @prefix  " & vbCrLf & _
            "		FROM MaterialTehnologic INNER JOIN (  " & vbCrLf & _
            "				SELECT codMaterial, ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
            "				FROM Link_MaterialTehnologic_CPSA INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
            "					AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
            "					INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
            "				WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on materialtehnologic.codmaterial = valori.codMaterial  " & vbCrLf & _
            "			INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MaterialTehnologic.codMaterial = LMTMO.codMaterial " & vbCrLf & _
            "		WHERE codMaterialOferta NOT IN ( SELECT codMaterialOferta FROM PretMaterialOferta WHERE IndexPretReferinta = @prefix ) " & vbCrLf & _
            "	  " & vbCrLf & _
            "END  "

        ' The NOT IN guard sees only rows that exist before this INSERT starts. It stops
        ' duplicates of spared prices, but not the several rows one offer material gets from
        ' several link paths. Example: an offer material linked to two technical materials, each
        ' with an index for the month, gets two new rows. Their codes are far apart if other
        ' technical materials sort between the two. Unspared prices of materials whose category
        ' has no index for the month are deleted and not replaced.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This deletes every offer-material price at the month's prefix and reinserts one per
        ' technical-material link path. Codes follow codMaterialOferta order.
        st = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaMaterialeSuprascriereBP]  " & vbCrLf & _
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
            " " & vbCrLf & _
            "	DELETE FROM PretMaterialOferta WHERE IndexPretReferinta = @prefix	 " & vbCrLf & _
            " " & vbCrLf & _
            "	SET @codPret = NULL  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
            "	WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	IF @codPret IS NULL  " & vbCrLf & _
            "		SET @codPret = 50000000  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY codMaterialOferta)),  " & vbCrLf & _
            "			@Data, 'lei', Pret449*valori.val, @prefix  " & vbCrLf & _
            "		FROM MaterialTehnologic MT INNER JOIN (  " & vbCrLf & _
            "				SELECT codMaterial, ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
            "				FROM Link_MaterialTehnologic_CPSA INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
            "					AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
            "					INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
            "				WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on MT.codmaterial = valori.codMaterial  " & vbCrLf & _
            "			INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "END  "

        ' This version writes the offer-material code from the link table, while
        ' indexarePreturiReferintaMateriale writes codMaterial. When the deleted rows held the
        ' highest codes, MAX falls after the DELETE and those code values are reused. An offer
        ' material whose category has no index for the month loses its price at the prefix and
        ' receives none. With no index rows for the month at all, @prefix is NULL, nothing is
        ' deleted, and the inserted set is empty, because the inner join to IndiceCAEN finds no
        ' row for the date.
        _NrLiniiAfectate = executeNonQuery(st)


        ' Only equipment prices whose codes appear in Link_BazaPret_Utilaj are kept. The same
        ' variable reuse as in indexarePreturiReferintaUtilaj applies: an absent electric category
        ' or index leaves the thermal values in place. Tip values other than 'termic' and
        ' 'electric' get NULL prices.
        st = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaUtilajPastrareBP]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @codUtilaj int	  " & vbCrLf & _
            "	DECLARE @tip varchar(255)  " & vbCrLf & _
            "	DECLARE @codPret int  " & vbCrLf & _
            "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT  " & vbCrLf & _
            "	DECLARE @pret FLOAT  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN int  " & vbCrLf & _
            "	DECLARE @valIndiciTermic FLOAT  " & vbCrLf & _
            "	DECLARE @valIndiciElectric FLOAT  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina indicii pentru calcul  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            " " & vbCrLf & _
            "	DELETE FROM PretUtilaj WHERE IndexPretReferinta = @prefixNou AND codPretUtilaj NOT IN (SELECT codPretUtilaj FROM Link_BazaPret_Utilaj) " & vbCrLf & _
            "  " & vbCrLf & _
            "	SET @codPret = NULL  " & vbCrLf & _
            "  " & vbCrLf & _
            "		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
            "		WHERE codPretUtilaj > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "		IF @codPret IS NULL  " & vbCrLf & _
            "			SET @codPret = 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY codUtilaj)), @data, 'lei',  " & vbCrLf & _
            "			case tip  " & vbCrLf & _
            "				WHEN 'termic' THEN Pret449 * @valIndiciTermic  " & vbCrLf & _
            "				WHEN 'electric' THEN Pret449 * @valIndiciElectric  " & vbCrLf & _
            "			end , @prefixNou  " & vbCrLf & _
            "		FROM Utilaj  " & vbCrLf & _
            "		WHERE codUtilaj NOT IN (SELECT codUtilaj FROM PretUtilaj WHERE IndexPretReferinta = @prefixNou) " & vbCrLf & _
            "  " & vbCrLf & _
            "		  " & vbCrLf & _
            "END  "

        ' Example: thermal columns 200, 100 and 100 with an index of 50 give
        ' 200*100*100*50/100000000 = 1, so a thermal Pret449 of 30 is stored as 30. The DELETE
        ' spares a code listed anywhere in Link_BazaPret_Utilaj, not only under the same
        ' equipment. The NOT IN guard then skips each piece of equipment still priced at the
        ' prefix. The prefix is assigned without TOP 1, so the last index row of the month read
        ' supplies it.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This deletes every equipment price at the prefix before reinserting, so price-base links
        ' are not kept.
        st = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaUtilajSuprascriereBP]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @codUtilaj int	  " & vbCrLf & _
            "	DECLARE @tip varchar(255)  " & vbCrLf & _
            "	DECLARE @codPret int  " & vbCrLf & _
            "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT  " & vbCrLf & _
            "	DECLARE @pret FLOAT  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN int  " & vbCrLf & _
            "	DECLARE @valIndiciTermic FLOAT  " & vbCrLf & _
            "	DECLARE @valIndiciElectric FLOAT  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina indicii pentru calcul  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
            " " & vbCrLf & _
            "	DELETE FROM PretUtilaj WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            "  " & vbCrLf & _
            "	SET @codPret = NULL  " & vbCrLf & _
            "  " & vbCrLf & _
            "		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
            "		WHERE codPretUtilaj > 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "		IF @codPret IS NULL  " & vbCrLf & _
            "			SET @codPret = 50000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY codUtilaj)), @data, 'lei',  " & vbCrLf & _
            "			case tip  " & vbCrLf & _
            "				WHEN 'termic' THEN Pret449 * @valIndiciTermic  " & vbCrLf & _
            "				WHEN 'electric' THEN Pret449 * @valIndiciElectric  " & vbCrLf & _
            "			end , @prefixNou  " & vbCrLf & _
            "		FROM Utilaj  " & vbCrLf & _
            "  " & vbCrLf & _
            "		  " & vbCrLf & _
            "END  "

        ' Running this twice for one month keeps a single set, since the second DELETE removes the
        ' first. With no index rows for the month, @prefixNou is NULL and the DELETE matches
        ' nothing. Both products are also NULL, so every piece of equipment is added again with a
        ' NULL prefix and a NULL price.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This loop picks the source month for the euro copy. It walks back one distinct index
        ' date at a time and stops at the first date whose prefix has at least 100 material-offer
        ' prices. Example: for April, if March has 40 such prices and February has 250, March is
        ' passed over and February's prefix becomes @prefixVechi. If no earlier date reaches 100,
        ' @dataVeche ends as NULL and nothing is copied. The count is taken on PretMaterialOferta
        ' even in this labour procedure, so the labour copy uses the same source month as the
        ' material copy.
        st = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaManoperaPastrareBP]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @prefixVechi int  " & vbCrLf & _
            "	DECLARE @prefixNou int  " & vbCrLf & _
            "	 " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa	  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se obtine prefixul nou  " & vbCrLf & _
            "	SELECT Top 1 @prefixNou = PrefixData  " & vbCrLf & _
            "	FROM IndiceCAEN  " & vbCrLf & _
            "	WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
            "	 " & vbCrLf & _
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
            "	 " & vbCrLf & _
            "	IF @prefixVechi IS NOT NULL " & vbCrLf & _
            "	BEGIN " & vbCrLf & _
            "  " & vbCrLf & _
            "		UPDATE PretManopera SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
            "				FROM PretManopera INNER JOIN (  " & vbCrLf & _
            "									SELECT codManopera, Pret   " & vbCrLf & _
            "									FROM PretManopera    " & vbCrLf & _
            "									WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "										Moneda='euro' AND codPretManopera NOT IN ( " & vbCrLf & _
            "															SELECT codPretManopera " & vbCrLf & _
            "															FROM Link_BazaPret_Manopera " & vbCrLf & _
            "															WHERE codManopera = PretManopera.codManopera)) PM ON   " & vbCrLf & _
            "					PretManopera.codManopera = PM.codManopera  " & vbCrLf & _
            "				WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        ' Only target rows already at the new prefix change. Each takes the Pret of the euro row
        ' with the same codManopera at the old prefix and is marked euro, whatever its own
        ' currency. Labour items with no such euro row keep their lei price. If one item has
        ' several euro rows at the old prefix, UPDATE ... FROM uses one of them with no defined
        ' choice. Targets linked to a price base are not excluded; only sources are.
        ' @contorPreturi starts at 0, so the walk always reads at least one earlier date.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The old prefix here is taken from the immediately preceding index date, with no
        ' 100-price threshold. So a sparsely filled previous month is still used as the source. No
        ' price-base exclusion is applied. With no earlier date @prefixVechi stays NULL and
        ' nothing changes.
        st = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaManoperaSuprascriereBP]  " & vbCrLf & _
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
            "  " & vbCrLf & _
            "		UPDATE PretManopera SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
            "				FROM PretManopera INNER JOIN (  " & vbCrLf & _
            "									SELECT codManopera, Pret   " & vbCrLf & _
            "									FROM PretManopera    " & vbCrLf & _
            "									WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "										Moneda='euro' ) PM ON   " & vbCrLf & _
            "					PretManopera.codManopera = PM.codManopera  " & vbCrLf & _
            "				WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        ' Example: for April, with index dates in February and March, March's prefix is used even
        ' if March holds only a few prices. When the month has no index row, @prefixNou is NULL
        ' and the UPDATE changes nothing. As in the PastrareBP version, items without a euro
        ' source keep their computed price. An item with several euro sources takes one of them
        ' with no defined choice.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This uses the same 100-price walk back as the labour version. Sources are euro prices at
        ' the old prefix whose codes are absent from the whole Link_BazaPret_Material table,
        ' regardless of material.
        st = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaMaterialPastrareBP]  " & vbCrLf & _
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
            "	 " & vbCrLf & _
            "	IF @prefixVechi IS NOT NULL " & vbCrLf & _
            "	BEGIN " & vbCrLf & _
            "		UPDATE PretMaterialOferta SET   " & vbCrLf & _
            "			Pret = PMO.Pret , Moneda = 'euro'   " & vbCrLf & _
            "		FROM PretMaterialOferta INNER JOIN (  " & vbCrLf & _
            "						SELECT codMaterialOferta, Pret   " & vbCrLf & _
            "						FROM PretMaterialOferta    " & vbCrLf & _
            "						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "							Moneda='euro' AND  " & vbCrLf & _
            "							codPretMaterialOferta NOT IN ( " & vbCrLf & _
            "											SELECT codPretMaterialOferta FROM Link_BazaPret_Material " & vbCrLf & _
            "						)) PMO ON    " & vbCrLf & _
            "			PretMaterialOferta.codMaterialOferta = PMO.codMaterialOferta  " & vbCrLf & _
            "		WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            " " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        ' The exclusion list is the whole Link_BazaPret_Material table, so a code linked under any
        ' material is never used as a source. Targets are every row at the new prefix whose
        ' codMaterialOferta has a usable source, including targets whose own code is linked. Offer
        ' materials without a euro source at the old prefix keep their lei price. A material with
        ' several sources takes one of them with no defined choice.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This uses the immediately preceding index date and every euro price at that prefix,
        ' including those linked to a price base.
        st = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaMaterialSuprascriereBP]  " & vbCrLf & _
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
            "		UPDATE PretMaterialOferta SET   " & vbCrLf & _
            "			Pret = PMO.Pret , Moneda = 'euro'   " & vbCrLf & _
            "		FROM PretMaterialOferta INNER JOIN (  " & vbCrLf & _
            "						SELECT codMaterialOferta, Pret   " & vbCrLf & _
            "						FROM PretMaterialOferta    " & vbCrLf & _
            "						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "							Moneda='euro' ) PMO ON    " & vbCrLf & _
            "			PretMaterialOferta.codMaterialOferta = PMO.codMaterialOferta  " & vbCrLf & _
            "		WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            " " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        ' Example: with index dates in January, February and March, a run for March copies from
        ' February however many prices February holds. Unlike the PastrareBP walk, an earlier
        ' month with fewer than 100 material prices is not passed over. With no earlier date, or
        ' no index row for @Data's own month, nothing changes.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The source month is chosen by counting material-offer prices, as in the labour
        ' procedure. Equipment sources exclude codes listed in Link_BazaPret_Utilaj for the same
        ' piece of equipment.
        st = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaUtilajPastrareBP]  " & vbCrLf & _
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
            "	DECLARE @dataVeche datetime " & vbCrLf & _
            "	DECLARE @contorPreturi int " & vbCrLf & _
            "	SET @contorPreturi = 0 " & vbCrLf & _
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
            "	 " & vbCrLf & _
            "	IF @prefixVechi IS NOT NULL " & vbCrLf & _
            "	BEGIN " & vbCrLf & _
            "  " & vbCrLf & _
            "		UPDATE PretUtilaj SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
            "				FROM PretUtilaj INNER JOIN (  " & vbCrLf & _
            "									SELECT codUtilaj, Pret   " & vbCrLf & _
            "									FROM PretUtilaj    " & vbCrLf & _
            "									WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "										Moneda='euro' AND codPretUtilaj NOT IN ( " & vbCrLf & _
            "															SELECT codPretUtilaj " & vbCrLf & _
            "															FROM Link_BazaPret_Utilaj " & vbCrLf & _
            "															WHERE codUtilaj = PretUtilaj.codUtilaj)) PM ON   " & vbCrLf & _
            "					PretUtilaj.codUtilaj = PM.codUtilaj  " & vbCrLf & _
            "				WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        ' The equipment UPDATE covers both Tip values at once, since nothing filters on Tip. A
        ' piece of equipment keeps its computed lei price when the old prefix has no unlinked euro
        ' row for it. Because the walk counts PretMaterialOferta, an old month with many equipment
        ' prices but fewer than 100 material prices is still passed over.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This uses the immediately preceding index date and every euro equipment price at it.
        st = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaUtilajSuprascriereBP]  " & vbCrLf & _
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
            "  " & vbCrLf & _
            "		UPDATE PretUtilaj SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
            "				FROM PretUtilaj INNER JOIN (  " & vbCrLf & _
            "									SELECT codUtilaj, Pret   " & vbCrLf & _
            "									FROM PretUtilaj    " & vbCrLf & _
            "									WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "										Moneda='euro' ) PM ON   " & vbCrLf & _
            "					PretUtilaj.codUtilaj = PM.codUtilaj  " & vbCrLf & _
            "				WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
            "	END " & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        ' Every row at the new prefix whose codUtilaj has a euro price at the preceding date is
        ' overwritten and marked euro, including rows whose own code is linked in
        ' Link_BazaPret_Utilaj. When one code has several euro sources, one of them is used with
        ' no defined choice.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This drop and the create below replace the procedure, unlike the rescriere variants
        ' above, which are created without a check.
        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[scrierePreturiReferintaValutaManopera]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[scrierePreturiReferintaValutaManopera] "

        ' After this drop, the CREATE that follows always installs the current body of
        ' scrierePreturiReferintaValutaManopera.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The old prefix comes from Versiune.PrefixPretRef and the new one from
        ' getPrefixDataIndiceCAEN. Because the function ignores @Data's own month, the new prefix
        ' matches the one the reindexing procedures stored for that month. Only rows already at
        ' @prefixNou are overwritten; no row is inserted.
        st = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaManopera]  " & vbCrLf & _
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
            "  " & vbCrLf & _
            "	UPDATE PretManopera SET   " & vbCrLf & _
            "			Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
            "		FROM PretManopera INNER JOIN (  " & vbCrLf & _
            "						SELECT codManopera, Pret   " & vbCrLf & _
            "						FROM PretManopera    " & vbCrLf & _
            "						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "							Moneda='euro' ) PM ON  PretManopera.codManopera = PM.codManopera			  " & vbCrLf & _
            "       WHERE IndexPretReferinta = @prefixNou	 " & vbCrLf & _
            "END  "

        ' When Versiune is empty or its PrefixPretRef is NULL, the source set is empty and nothing
        ' changes. If PrefixPretRef equals the new prefix, a euro row is copied onto every row of
        ' the same labour item at that prefix, which turns its lei rows to euro as well. If
        ' Versiune holds several rows, the last one read gives the old prefix. When no index row
        ' precedes @Data, getPrefixDataIndiceCAEN returns NULL and no target matches.
        _NrLiniiAfectate = executeNonQuery(st)


        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[scrierePreturiReferintaValutaMateriale]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[scrierePreturiReferintaValutaMateriale] "

        ' The existence check keeps this drop harmless on a database that has never had
        ' scrierePreturiReferintaValutaMateriale.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This follows the same rules as the labour copy, applied to PretMaterialOferta matched by
        ' codMaterialOferta.
        st = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaMateriale]  " & vbCrLf & _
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
            "  " & vbCrLf & _
            "	UPDATE PretMaterialOferta SET   " & vbCrLf & _
            "			Pret = PMO.Pret , Moneda = 'euro'   " & vbCrLf & _
            "		FROM PretMaterialOferta INNER JOIN (  " & vbCrLf & _
            "						SELECT codMaterialOferta, Pret   " & vbCrLf & _
            "						FROM PretMaterialOferta    " & vbCrLf & _
            "						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "							Moneda='euro' ) PMO ON    " & vbCrLf & _
            "			PretMaterialOferta.codMaterialOferta = PMO.codMaterialOferta			  " & vbCrLf & _
            "       WHERE IndexPretReferinta = @prefixNou	 " & vbCrLf & _
            "END  "

        ' Example: with PrefixPretRef 7 and an @Data month whose prefix is 9, each offer material
        ' priced in euro at 7 passes that Pret to every row it has at 9. Rows at 9 for materials
        ' without a euro price at 7 keep their lei value. Several euro rows for one material at 7
        ' leave the chosen one undefined.
        _NrLiniiAfectate = executeNonQuery(st)


        ' The new prefix is read only from the index rows of @codCAEN, and the old prefix is found
        ' by the same walk back to a month with at least 100 material prices. For materials,
        ' source rows must be euro, absent from Link_BazaPret_Material, and linked to a technical
        ' material of @codCAEN. For equipment, the target is chosen by Utilaj.Tip 'termic' or
        ' 'electric'. If any of the three named categories is absent, the material branch never
        ' runs.
        st = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaReindexarePastrareBP]  " & vbCrLf & _
            "	@Data datetime, " & vbCrLf & _
            "	@codCAEN int " & vbCrLf & _
            "AS  " & vbCrLf & _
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
            "			UPDATE PretMaterialOferta SET   " & vbCrLf & _
            "				Pret = PMO.Pret , Moneda = 'euro'   " & vbCrLf & _
            "			FROM PretMaterialOferta INNER JOIN (  " & vbCrLf & _
            "							SELECT codMaterialOferta, Pret   " & vbCrLf & _
            "							FROM PretMaterialOferta    " & vbCrLf & _
            "							WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "								Moneda='euro' AND  " & vbCrLf & _
            "								codPretMaterialOferta NOT IN ( " & vbCrLf & _
            "												SELECT codPretMaterialOferta FROM Link_BazaPret_Material " & vbCrLf & _
            "							) AND codMaterialOferta IN ( " & vbCrLf & _
            "												SELECT codMaterialOferta  " & vbCrLf & _
            "												FROM Link_MaterialTehnologic_MaterialOferta LMTMO INNER JOIN " & vbCrLf & _
            "													MaterialTehnologic MT ON LMTMO.codMaterial = MT.codMaterial " & vbCrLf & _
            "													INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
            "												WHERE codCAEN = @codCAEN)) PMO ON    " & vbCrLf & _
            "				PretMaterialOferta.codMaterialOferta = PMO.codMaterialOferta  " & vbCrLf & _
            "			WHERE IndexPretReferinta = @prefixNou  " & vbCrLf & _
            "		END " & vbCrLf & _
            " " & vbCrLf & _
            "		IF @codCAEN = @codCAENManopera " & vbCrLf & _
            "		BEGIN " & vbCrLf & _
            "			UPDATE PretManopera SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
            "			FROM PretManopera INNER JOIN (  " & vbCrLf & _
            "								SELECT codManopera, Pret   " & vbCrLf & _
            "								FROM PretManopera    " & vbCrLf & _
            "								WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "									Moneda='euro' AND codPretManopera NOT IN ( " & vbCrLf & _
            "															SELECT codPretManopera " & vbCrLf & _
            "															FROM Link_BazaPret_Manopera " & vbCrLf & _
            "															WHERE codManopera = PretManopera.codManopera)) PM ON   " & vbCrLf & _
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
            "								Moneda='euro' AND codPretUtilaj NOT IN ( " & vbCrLf & _
            "															SELECT codPretUtilaj " & vbCrLf & _
            "															FROM Link_BazaPret_Utilaj " & vbCrLf & _
            "															WHERE codUtilaj = PretUtilaj.codUtilaj)) PU ON    " & vbCrLf & _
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
            "								Moneda='euro' AND codPretUtilaj NOT IN ( " & vbCrLf & _
            "															SELECT codPretUtilaj " & vbCrLf & _
            "															FROM Link_BazaPret_Utilaj " & vbCrLf & _
            "															WHERE codUtilaj = PretUtilaj.codUtilaj)) PU ON    " & vbCrLf & _
            "				PretUtilaj.codUtilaj = PU.codUtilaj INNER JOIN Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj " & vbCrLf & _
            "			WHERE Tip='electric' AND IndexPretReferinta = @prefixNou " & vbCrLf & _
            "		END	 " & vbCrLf & _
            "					  " & vbCrLf & _
            "	END " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "  " & vbCrLf & _
            "END  "

        ' @prefixNou is assigned without TOP 1, from @codCAEN's own index rows only. If that
        ' category has no row for the month, @prefixNou stays NULL and every branch matches
        ' nothing, even when other categories are indexed. A NULL @codCAEN fails all four tests.
        ' In the equipment branches, the join to Utilaj limits targets to one Tip, and the source
        ' set is not filtered by Tip. A source only reaches targets with its own codUtilaj, so the
        ' change still stays within that type.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This differs from scrierePreturiReferintaValutaReindexarePastrareBP only in dropping the
        ' Link_BazaPret_* exclusions, so euro prices tied to a price base are also used as
        ' sources.
        st = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaReindexareSuprascriereBP]  " & vbCrLf & _
            "	@Data datetime, " & vbCrLf & _
            "	@codCAEN int " & vbCrLf & _
            "AS  " & vbCrLf & _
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
            "			UPDATE PretMaterialOferta SET   " & vbCrLf & _
            "				Pret = PMO.Pret , Moneda = 'euro'   " & vbCrLf & _
            "			FROM PretMaterialOferta INNER JOIN (  " & vbCrLf & _
            "							SELECT codMaterialOferta, Pret   " & vbCrLf & _
            "							FROM PretMaterialOferta    " & vbCrLf & _
            "							WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "								Moneda='euro' AND codMaterialOferta IN ( " & vbCrLf & _
            "												SELECT codMaterialOferta  " & vbCrLf & _
            "												FROM Link_MaterialTehnologic_MaterialOferta LMTMO INNER JOIN " & vbCrLf & _
            "													MaterialTehnologic MT ON LMTMO.codMaterial = MT.codMaterial " & vbCrLf & _
            "													INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
            "												WHERE codCAEN = @codCAEN)) PMO ON    " & vbCrLf & _
            "				PretMaterialOferta.codMaterialOferta = PMO.codMaterialOferta  " & vbCrLf & _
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
            "END  "

        ' For materials, the source must still be a euro price at the old prefix whose offer
        ' material is linked to a technical material of @codCAEN; only the price-base filter is
        ' gone. Targets are not filtered by category. Each target takes only a source with its own
        ' codMaterialOferta, so only materials linked to @codCAEN change.
        _NrLiniiAfectate = executeNonQuery(st)


        st = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[scrierePreturiReferintaValutaUtilaj]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[scrierePreturiReferintaValutaUtilaj] "

        ' After this drop, the CREATE below installs the current
        ' scrierePreturiReferintaValutaUtilaj.
        _NrLiniiAfectate = executeNonQuery(st)


        ' This follows the same rules as the labour copy, applied to PretUtilaj matched by
        ' codUtilaj, for both equipment types.
        st = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaUtilaj]  " & vbCrLf & _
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
            "  " & vbCrLf & _
            "	UPDATE PretUtilaj SET   " & vbCrLf & _
            "			Pret = PU.Pret , Moneda = 'euro'   " & vbCrLf & _
            "		FROM PretUtilaj INNER JOIN (  " & vbCrLf & _
            "						SELECT codUtilaj, Pret   " & vbCrLf & _
            "						FROM PretUtilaj  " & vbCrLf & _
            "						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
            "							Moneda='euro' ) PU ON    " & vbCrLf & _
            "			PretUtilaj.codUtilaj = PU.codUtilaj  " & vbCrLf & _
            "       WHERE IndexPretReferinta = @prefixNou	 " & vbCrLf & _
            "END  "

        ' As with the labour copy, targets are the rows at the prefix computed by
        ' getPrefixDataIndiceCAEN. The equipment prices for @Data's month must therefore already
        ' exist for anything to change. An empty Versiune or a NULL PrefixPretRef leaves every
        ' price as it is.
        _NrLiniiAfectate = executeNonQuery(st)


        ' getPrefixDataIndiceCAEN numbers a month relative to the latest earlier index date. The
        ' prefix is the count of month boundaries between that date and @Data, plus that date's
        ' PrefixData. Example: earlier rows dated 1 March with PrefixData 5 and @Data of 1 June
        ' give 3 + 5 = 8. When the earlier prefix is negative and the sum is positive, one more is
        ' added: an earlier prefix of -1 with @Data two months later gives 1, returned as 2. Only
        ' rows dated on a day before @Data take part, so the result is the same whether or not
        ' rows for @Data's own month already exist. With no earlier row both parts are NULL and
        ' the function returns NULL. When several rows share the latest date, the variables keep
        ' the values of the last row read, so all rows of one date are expected to carry one
        ' PrefixData. ALTER requires the function to exist already.
        st = "ALTER FUNCTION [dbo].[getPrefixDataIndiceCAEN]  " & vbCrLf & _
            "(  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            ")  " & vbCrLf & _
            "RETURNS int  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	-- Declare the return variable here  " & vbCrLf & _
            "	DECLARE @prefix int  " & vbCrLf & _
            "	DECLARE @prefixPrec int  " & vbCrLf & _
            "	DECLARE @dataPrec datetime  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @dataPrec = IndiceCAEN.Data, @prefixPrec = PrefixData   " & vbCrLf & _
            "	FROM IndiceCAEN INNER JOIN (  " & vbCrLf & _
            "		SELECT MAX(Data) AS Data   " & vbCrLf & _
            "		FROM IndiceCAEN   " & vbCrLf & _
            "		WHERE DATEDIFF(day,Data,@Data) > 0  " & vbCrLf & _
            "		) DataPrec ON IndiceCAEN.Data = DataPrec.Data  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SET @prefix = DATEDIFF(month,@dataPrec,@Data) + @prefixPrec  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	IF @prefixPrec < 0 AND @prefix > 0  " & vbCrLf & _
            "		SET @Prefix = @prefix + 1  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	  " & vbCrLf & _
            "	RETURN @prefix  " & vbCrLf & _
            "  " & vbCrLf & _
            "END  "

        ' Procedures above call the function by name at run time, so they use this body once this
        ' statement has completed.
        _NrLiniiAfectate = executeNonQuery(st)

    End Sub
End Class
