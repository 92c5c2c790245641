' Builds the full text of five T-SQL procedure definitions, one after another, in a single string
' variable and passes each to executeNonQuery, keeping the returned count in _NrLiniiAfectate. The
' four indexing procedures share one pattern. @tipIndexare picks a branch, and @filtru becomes a
' clause string that is appended to statements built as text and run with EXEC. A group or
' classification argument decides whether that text route or a fixed statement runs. Every price
' change is ROUND(Pret * (1 + V/100), 4), so V = 5 turns 80 into 84.0000. In the vehicle, labour
' and transport procedures, the adauga_ branches copy the chosen rows into #Preturi, and a cursor
' then inserts indexed copies under new codes, while the material procedure adds its copies with
' one INSERT ... SELECT.
Partial Public Class updateDBClient

#Region "Resurse"

    ''' <summary>
    ''' Installs or replaces the stored procedures that raise resource reference prices by a
    ''' percentage, for vehicles, technological materials, labour and transport, plus the procedure
    ''' that adds equipment prices. Each procedure is sent in its own call because CREATE PROCEDURE
    ''' and ALTER PROCEDURE must be the only statement in their batch. The procedures are sent in a
    ''' fixed order. The first must not exist yet, because it is created, and the remaining four
    ''' must already exist, because they are altered. A failure partway leaves the earlier
    ''' procedures installed.
    ''' </summary>
    Private Sub sesiunea_000_0096____000_0097_Brarito_ProceduriResurse()

        ' Holds one complete CREATE or ALTER statement at a time. Each assignment replaces the
        ' previous text entirely before it is executed.
        Dim proc As String

        ' Vehicle price indexing, created rather than altered. When @codGrupParcAuto is NULL,
        ' fixed statements run over every vehicle linked to some group. When it holds a value, the
        ' statement is built as text with the group number, and @clauzaR is appended, so @filtru
        ' narrows only that text route. In the maxime branches, each price of a vehicle becomes
        ' the indexed maximum of that vehicle's prices: prices 100 and 120 with V = 10 both become
        ' 132.0000. In the adauga_ branches, the cursor re-reads MAX(codPretAuto) above 50000000
        ' for each row and starts at 500000001 when there is none, so three rows after 500000010
        ' get 500000011 to 500000013.
        proc = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaResurseMijlocTransport]  	  " & vbCrLf & _
                "	@ValoareIndexare FLOAT,  " & vbCrLf & _
                "	@codGrupParcAuto int = null," & vbCrLf & _
                "	@tipIndexare varchar(max) = ''," & vbCrLf & _
                "	@filtru varchar(max) = ''," & vbCrLf & _
                "	@IndexPretNou int = null," & vbCrLf & _
                "	@codAuto int = null," & vbCrLf & _
                "	@codPretAuto int = null" & vbCrLf & _
                "AS   " & vbCrLf & _
                "BEGIN    " & vbCrLf & _
                "	DECLARE @clauzaR varchar(max)" & vbCrLf & _
                "	SET @clauzaR = ''" & vbCrLf & _
                "	IF @filtru = 'pret_selectat'" & vbCrLf & _
                "		SET @clauzaR = ' AND PU.codPretAuto = ' + cast(@codPretAuto as varchar(max))" & vbCrLf & _
                "	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf & _
                "		SELECT @clauzaR = ' AND PU.codAuto = ' + cast(@codAuto as varchar(max))" & vbCrLf & _
                "	" & vbCrLf & _
                "	CREATE TABLE #Preturi   " & vbCrLf & _
                "	(   " & vbCrLf & _
                "	codPretAuto int,   " & vbCrLf & _
                "	codAuto int," & vbCrLf & _
                "	Data datetime,      " & vbCrLf & _
                "	IndexPretReferinta int," & vbCrLf & _
                "	Moneda varchar(255)," & vbCrLf & _
                "	Pret FLOAT		" & vbCrLf & _
                "	) " & vbCrLf & _
                "	" & vbCrLf & _
                "	IF @tipIndexare = 'toate_preturile'	" & vbCrLf & _
                "		BEGIN		" & vbCrLf & _
                "		IF @codGrupParcAuto IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			DECLARE @sql varchar(max)" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "					FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf & _
                "						INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf & _
                "						U.codAuto = LUGU.codParcAuto " & vbCrLf & _
                "					WHERE LUGU.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(@ValoareIndexare AS decimal(10,5))/100),4)   " & vbCrLf & _
                "				FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf & _
                "					INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf & _
                "					U.codAuto = LUGU.codParcAuto 					" & vbCrLf & _
                "		END											  			 		" & vbCrLf & _
                "	" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf & _
                "		BEGIN" & vbCrLf & _
                "		DECLARE @PrefixPretRef int  " & vbCrLf & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf & vbCrLf & _
                "		IF @codGrupParcAuto IS NOT NULL " & vbCrLf & _
                "			BEGIN										" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "						FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf & _
                "							INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf & _
                "							U.codAuto = LUGU.codParcAuto " & vbCrLf & _
                "						WHERE LUGU.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf & _
                "				INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf & _
                "				U.codAuto = LUGU.codParcAuto" & vbCrLf & _
                "			WHERE PU.Data = @PrefixPretRef		" & vbCrLf & _
                "		END		  	 " & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codGrupParcAuto IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretAuto SET PretAuto.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf & _
                "							FROM PretAuto inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codAuto" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PU.codAuto, PU.Pret as Pret" & vbCrLf & _
                "							FROM         PretAuto PU INNER JOIN" & vbCrLf & _
                "												  ParcAuto ON PU.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf & _
                "												  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto " & vbCrLf & _
                "							where Link_ParcAuto_GrupParcAuto.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto'		" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			UPDATE PretAuto SET PretAuto.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretAuto inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codAuto" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretAuto.codAuto, PretAuto.Pret as Pret" & vbCrLf & _
                "			FROM         PretAuto INNER JOIN" & vbCrLf & _
                "								  ParcAuto ON PretAuto.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf & _
                "								  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto) as P" & vbCrLf & _
                "			group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto " & vbCrLf & _
                "		end		" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf & _
                "		BEGIN" & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf & _
                "	   " & vbCrLf & _
                "		DECLARE @codPrUt int   " & vbCrLf & _
                "		DECLARE @codUt int   " & vbCrLf & _
                "		DECLARE @dt datetime" & vbCrLf & _
                "		DECLARE @idxPrRef int" & vbCrLf & _
                "		DECLARE @mon varchar(255)   " & vbCrLf & _
                "		DECLARE @pr FLOAT   				" & vbCrLf & _
                "	   " & vbCrLf & _
                "		DECLARE @codPrNou int   			" & vbCrLf & _
                "		" & vbCrLf & _
                "		IF @codGrupParcAuto IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PU.codPretAuto,PU.codAuto,PU.Data,PU.IndexPretReferinta,   " & vbCrLf & _
                "				PU.Moneda, PU.Pret" & vbCrLf & _
                "			FROM PretAuto PU INNER JOIN ParcAuto U ON PU.codAuto = U.codAuto" & vbCrLf & _
                "				INNER JOIN Link_ParcAuto_GrupParcAuto LUGU ON  " & vbCrLf & _
                "				U.codAuto = LUGU.codParcAuto " & vbCrLf & _
                "			WHERE LUGU.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PU.codPretAuto,PU.codAuto,PU.Data,NULL,   " & vbCrLf & _
                "				PU.Moneda, PU.Pret" & vbCrLf & _
                "			FROM PretAuto PU INNER JOIN   " & vbCrLf & _
                "				ParcAuto U ON PU.codAuto = U.codAuto INNER JOIN   " & vbCrLf & _
                "				Link_ParcAuto_GrupParcAuto LUGU ON U.codAuto = LUGU.codParcAuto" & vbCrLf & _
                "			WHERE PU.Data = @PrefixPretRef			" & vbCrLf & _
                vbCrLf & _
                "		DECLARE cursor_inserarePreturiNoi CURSOR LOCAL FAST_FORWARD FOR   " & vbCrLf & _
                "			SELECT * FROM #Preturi   " & vbCrLf & _
                "			   " & vbCrLf & _
                "			OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
                "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf & vbCrLf & _
                "		WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
                "			BEGIN   " & vbCrLf & _
                "				   				   " & vbCrLf & _
                "               SET @codPrNou = NULL " & vbCrLf & _
                "			   " & vbCrLf & _
                "				SELECT @codPrNou = MAX(codPretAuto)    " & vbCrLf & _
                "				FROM PretAuto" & vbCrLf & _
                "				WHERE codPretAuto > 50000000   " & vbCrLf & _
                "   " & vbCrLf & _
                "				IF @codPrNou IS NULL   " & vbCrLf & _
                "					SET @codPrNou = 500000001   " & vbCrLf & _
                "				ELSE   " & vbCrLf & _
                "					SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
                "				   				  				" & vbCrLf & _
                "				INSERT INTO PretAuto (codPretAuto, codAuto, Data, Moneda, Pret)  " & vbCrLf & _
                "				VALUES (@codPrNou, @codUt, @dt, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf & _
                "   " & vbCrLf & _
                "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf & _
                "			END  -- WHILE  	" & vbCrLf & _
                "		END" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbCrLf & _
                "		BEGIN		" & vbCrLf & _
                "		IF @codGrupParcAuto IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PretAuto.codPretAuto,PretAuto.codAuto,PretAuto.Data," & vbCrLf & _
                "					PretAuto.IndexPretReferinta, PretAuto.Moneda, PretAuto.Pret" & vbCrLf & _
                "				FROM PretAuto inner join " & vbCrLf & _
                "				(select MAX(Pret) as Pret, P.codAuto" & vbCrLf & _
                "				from" & vbCrLf & _
                "				(SELECT     PU.codAuto, PU.Pret as Pret" & vbCrLf & _
                "				FROM         PretAuto PU INNER JOIN" & vbCrLf & _
                "									  ParcAuto ON PU.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf & _
                "									  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto " & vbCrLf & _
                "				where Link_ParcAuto_GrupParcAuto.codGrupParcAuto = ' + cast(@codGrupParcAuto as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "				group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto'		" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PretAuto.codPretAuto,PretAuto.codAuto,PretAuto.Data," & vbCrLf & _
                "					NULL, PretAuto.Moneda, PretAuto.Pret   " & vbCrLf & _
                "			FROM PretAuto inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codAuto" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretAuto.codAuto, PretAuto.Pret as Pret" & vbCrLf & _
                "			FROM         PretAuto INNER JOIN" & vbCrLf & _
                "								  ParcAuto ON PretAuto.codAuto = ParcAuto.codAuto INNER JOIN" & vbCrLf & _
                "								  Link_ParcAuto_GrupParcAuto ON ParcAuto.codAuto = Link_ParcAuto_GrupParcAuto.codParcAuto) as P" & vbCrLf & _
                "			group by P.codAuto) as PMAX on PretAuto.codAuto = PMAX.codAuto " & vbCrLf & _
                vbCrLf & _
                "		DECLARE cursor_inserarePreturiNoi CURSOR LOCAL FAST_FORWARD FOR   " & vbCrLf & _
                "		SELECT * FROM #Preturi   " & vbCrLf & _
                "		   " & vbCrLf & _
                "		OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
                "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf & vbCrLf & _
                "		WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
                "		BEGIN   " & vbCrLf & _
                "			   				   " & vbCrLf & _
                "           SET @codPrNou = NULL " & vbCrLf & _
                "		   " & vbCrLf & _
                "			SELECT @codPrNou = MAX(codPretAuto)    " & vbCrLf & _
                "			FROM PretAuto" & vbCrLf & _
                "			WHERE codPretAuto > 50000000   " & vbCrLf & vbCrLf & _
                "			IF @codPrNou IS NULL   " & vbCrLf & _
                "				SET @codPrNou = 500000001   " & vbCrLf & _
                "			ELSE   " & vbCrLf & _
                "				SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
                "			   				  				" & vbCrLf & _
                "			INSERT INTO PretAuto (codPretAuto, codAuto, Data, Moneda, Pret)  " & vbCrLf & _
                "			VALUES (@codPrNou, @codUt, @dt, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf & vbCrLf & _
                "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf & _
                "		END  -- WHILE  " & vbCrLf & _
                "	END	" & vbCrLf & _
                "END "

        ' Each assignment overwrites _NrLiniiAfectate, so after this method only the result of the
        ' last executed statement remains in it.
        _NrLiniiAfectate = executeNonQuery(proc)

        ' Material indexing treats @codCAEN = -1 as all materials, a CAEN with @codCPSA = -1 as
        ' that CAEN only, and two real codes as the pair. V is cast to decimal(10,2), so only two
        ' decimals of V count. @clauzaR narrows PretMaterialTehnologic text through the PMT alias,
        ' while @clauzaF is the whole WHERE condition for PretMaterialOferta text. Neither clause
        ' gets a starting value, so the text routes need @filtru set, or the built text becomes
        ' NULL. 'toate_preturile' touches both price tables. The adauga_ branches insert without a
        ' column list, relying on the table's column order (material, index, currency, price), and
        ' stamp each copy with @IndexPretNou.
        proc = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic]  	  " & vbCrLf & _
                "	@ValoareIndexare FLOAT,  " & vbCrLf & _
                "	@codCAEN int = null,  " & vbCrLf & _
                "	@codCPSA int = null," & vbCrLf & _
                "	@tipIndexare varchar(max) = ''," & vbCrLf & _
                "	@filtru varchar(max) = ''," & vbCrLf & _
                "	@IndexPretNou int = null," & vbCrLf & _
                "	@codMaterial int = null," & vbCrLf & _
                "	@IndexPretReferinta int = null," & vbCrLf & _
                "	@codPretMaterialOferta int = null" & vbCrLf & _
                "AS   " & vbCrLf & _
                "BEGIN    " & vbCrLf & _
                vbCrLf & _
                "	DECLARE @clauzaR varchar(max)	" & vbCrLf & _
                "	DECLARE @PrefixPretRef bigint  	" & vbCrLf & _
                "	IF @filtru = 'pret_selectat'" & vbCrLf & _
                "		SELECT @clauzaR = ' AND PMT.codMaterial = ' + cast(@codMaterial as varchar(max)) + ' AND PMT.IndexPretReferinta = ' + cast(@IndexPretReferinta as varchar(max))" & vbCrLf & _
                "	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf & _
                "		SELECT @clauzaR = ' AND PMT.codMaterial = ' + cast(@codMaterial	as varchar(max))" & vbCrLf & vbCrLf & _
                "	DECLARE @clauzaF varchar(max)" & vbCrLf & _
                "	IF @filtru = 'pret_selectat'" & vbCrLf & _
                "		SELECT @clauzaF = ' PretMaterialOferta.codPretMaterialOferta = ' + cast(@codPretMaterialOferta as varchar(max))" & vbCrLf & _
                "	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf & _
                "		SELECT @clauzaF = ' Link_MaterialTehnologic_MaterialOferta.codMaterial = ' + cast(@codMaterial as varchar(max))" & vbCrLf & vbCrLf & _
                "	IF @tipIndexare = 'toate_preturile'	" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCAEN = -1					" & vbCrLf & _
                "			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+(CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100)),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic 		" & vbCrLf & _
                "		ELSE IF @codCAEN <> -1 AND @codCPSA <> -1  " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			DECLARE @sql varchar(max)" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "					FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf & _
                "					INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "					MT.codMaterial = LMTC.codMaterial" & vbCrLf & _
                "					WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))  +" & vbCrLf & _
                "					'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END" & vbCrLf & _
                "		ELSE IF @codCAEN <> -1 AND @codCPSA = -1" & vbCrLf & _
                "			BEGIN			 						" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf & _
                "								INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "								MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "							WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END" & vbCrLf & vbCrLf & _
                "		IF @codCAEN = -1		" & vbCrLf & _
                "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialOferta 		" & vbCrLf & _
                "		ELSE " & vbCrLf & _
                "			BEGIN			 						" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                "								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf & _
                "								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
                "							WHERE '" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaF" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END		" & vbCrLf & _
                "		end				" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta'" & vbCrLf & _
                "		begin	" & vbCrLf & _
                "		IF @codCAEN = -1	 " & vbCrLf & _
                "			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic 		" & vbCrLf & _
                "		ELSE IF @codCAEN <> -1 AND @codCPSA <> -1" & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "						FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf & _
                "							INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "							MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "						WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max)) +" & vbCrLf & _
                "							'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END" & vbCrLf & _
                "		ELSE IF @codCAEN <> -1 AND @codCPSA = -1" & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf & _
                "				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "				MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "			WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		end	 		" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_favorite'	" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCAEN = -1		" & vbCrLf & _
                "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialOferta " & vbCrLf & _
                "		ELSE " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                "								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf & _
                "								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
                "							WHERE '" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaF" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END		 				" & vbCrLf & _
                "		end" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'		" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf & vbCrLf & _
                "		IF @codCAEN = -1" & vbCrLf & _
                "			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic " & vbCrLf & _
                "			WHERE IndexPretReferinta = @PrefixPretRef	" & vbCrLf & _
                "		ELSE IF @codCAEN <> -1 AND @codCPSA <> -1" & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf & _
                "								INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "								MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "							WHERE PMT.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCAEN = ' + cast(@codCAEN as varchar(max)) +" & vbCrLf & _
                "								'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE IF @codCAEN <> -1 AND @codCPSA = -1" & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "						FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbCrLf & _
                "							INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "							MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "						WHERE IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END		  	 " & vbCrLf & _
                "		end" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCAEN = -1  	" & vbCrLf & _
                "			UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf & _
                "			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial) as P" & vbCrLf & _
                "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbCrLf & _
                "		ELSE IF @codCAEN <>-1 AND @codCPSA <>-1" & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretMaterialTehnologic inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PMT.codMaterial, PMT.Pret as Pret" & vbCrLf & _
                "							FROM         PretMaterialTehnologic PMT INNER JOIN" & vbCrLf & _
                "												  MaterialTehnologic ON PMT.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "												  Link_MaterialTehnologic_CPSA ON PMT.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
                "							where Link_MaterialTehnologic_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialTehnologic_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial'			" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE  IF @codCAEN <>-1 AND @codCPSA =-1  " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretMaterialTehnologic inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PMT.codMaterial, PMT.Pret as Pret" & vbCrLf & _
                "							FROM         PretMaterialTehnologic PMT INNER JOIN" & vbCrLf & _
                "												  MaterialTehnologic ON PMT.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "												  Link_MaterialTehnologic_CPSA ON PMT.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
                "							where Link_MaterialTehnologic_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial'" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		end" & vbCrLf & _
                "	else IF @tipIndexare = 'preturile_favorite_actuale'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCAEN =-1   	" & vbCrLf & _
                "			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialOferta inner join " & vbCrLf & _
                "			(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbCrLf & _
                "			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                "								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf & _
                "								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta) as P" & vbCrLf & _
                "			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	" & vbCrLf & _
                "		ELSE " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "						FROM PretMaterialOferta inner join " & vbCrLf & _
                "						(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbCrLf & _
                "						from" & vbCrLf & _
                "						(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbCrLf & _
                "						FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                "											  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "											  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf & _
                "											  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "											  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
                "										WHERE ' + @clauzaF + ') as P" & vbCrLf & _
                "						group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END		" & vbCrLf & _
                "		end" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_favorite_maxime'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCAEN =-1   	" & vbCrLf & _
                "			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialOferta inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codMaterialOferta" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbCrLf & _
                "			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                "								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf & _
                "								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta) as P" & vbCrLf & _
                "			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	" & vbCrLf & _
                "		ELSE " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "			FROM PretMaterialOferta inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codMaterialOferta" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbCrLf & _
                "			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbCrLf & _
                "								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_MaterialOferta ON " & vbCrLf & _
                "								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                "								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
                "							WHERE ' + @clauzaF + ') as P" & vbCrLf & _
                "			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END		" & vbCrLf & _
                "		end" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf & vbCrLf & _
                "		IF @codCAEN =-1   	 " & vbCrLf & _
                "			INSERT INTO PretMaterialTehnologic " & vbCrLf & _
                "			SELECT codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic " & vbCrLf & _
                "			WHERE IndexPretReferinta = @PrefixPretRef	" & vbCrLf & _
                "		ELSE IF @codCAEN <>-1 AND @codCPSA <>-1  " & vbCrLf & _
                "			INSERT INTO PretMaterialTehnologic " & vbCrLf & _
                "			SELECT PMT.codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf & _
                "				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "				MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  " & vbCrLf & _
                "				AND LMTC.codCPSA = @codCPSA  " & vbCrLf & _
                "		ELSE IF @codCAEN <>-1 AND @codCPSA =-1  " & vbCrLf & _
                "			INSERT INTO PretMaterialTehnologic " & vbCrLf & _
                "			SELECT PMT.codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbCrLf & _
                "				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbCrLf & _
                "				MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  " & vbCrLf & _
                "		end	" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCAEN =-1   	" & vbCrLf & _
                "			INSERT INTO PretMaterialTehnologic " & vbCrLf & _
                "			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf & _
                "			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial) as P" & vbCrLf & _
                "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbCrLf & _
                "		ELSE IF @codCAEN <>-1 AND @codCPSA <>-1  " & vbCrLf & _
                "			INSERT INTO PretMaterialTehnologic " & vbCrLf & _
                "			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf & _
                "			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
                "			where Link_MaterialTehnologic_CPSA.codCAEN = @codCAEN and Link_MaterialTehnologic_CPSA.codCPSA = @codCPSA) as P" & vbCrLf & _
                "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbCrLf & _
                "		ELSE  IF @codCAEN <>-1 AND @codCPSA =-1  " & vbCrLf & _
                "			INSERT INTO PretMaterialTehnologic " & vbCrLf & _
                "			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,2)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretMaterialTehnologic inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codMaterial" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbCrLf & _
                "			FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbCrLf & _
                "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
                "			where Link_MaterialTehnologic_CPSA.codCAEN = @codCAEN) as P" & vbCrLf & _
                "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial				  	" & vbCrLf & _
                "		end" & vbCrLf & _
                "END "

        ' The material procedure must be in place before this call returns. addPretUtilaj is
        ' installed next in a separate batch.
        _NrLiniiAfectate = executeNonQuery(proc)

        ' Replaces addPretUtilaj with ALTER, so it must already exist. New equipment price codes
        ' are taken only from the range 50000000 to 100000000 inclusive; codes outside that range
        ' do not affect numbering. With no code in the range the first one is 50000001, and if the
        ' highest is 50000042 the next is 50000043. The reference index is copied from
        ' Versiune.PrefixPretRef. If Versiune holds several rows, the variable keeps the value
        ' from the last row read. If it holds none, IndexPretReferinta is stored as NULL. The new
        ' code is returned as a one-row result set from the final SELECT, not through an output
        ' parameter, so the caller has to read that result.
        proc = "ALTER PROCEDURE [dbo].[addPretUtilaj]  " & vbCrLf & _
                "	@codUtilaj int,  " & vbCrLf & _
                "	@Data datetime,  " & vbCrLf & _
                "	@Pret FLOAT,  " & vbCrLf & _
                "	@Moneda varchar(255)  " & vbCrLf & _
                "AS  " & vbCrLf & _
                "BEGIN  " & vbCrLf & _
                "  " & vbCrLf & _
                "	DECLARE @codPretNou int  " & vbCrLf & _
                "	DECLARE @IndexPretReferinta int" & vbCrLf & _
                "	  " & vbCrLf & _
                "	SELECT @codPretNou = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
                "	WHERE codPretUtilaj BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                vbCrLf & _
                "	SELECT @IndexPretReferinta = PrefixPretRef FROM Versiune" & vbCrLf & _
                "	  " & vbCrLf & _
                "	IF @codPretNou IS NULL  " & vbCrLf & _
                "		SET @codPretNou = 50000001  " & vbCrLf & _
                "	ELSE  " & vbCrLf & _
                "		SET @codPretNou = @codPretNou + 1  " & vbCrLf & _
                "  " & vbCrLf & _
                "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Pret, Moneda, IndexPretReferinta)  " & vbCrLf & _
                "	VALUES (@codUtilaj, @codPretNou, @Data, @Pret, @Moneda, @IndexPretReferinta)  " & vbCrLf & _
                "  " & vbCrLf & _
                "	SELECT @codPretNou" & vbCrLf & vbCrLf & _
                "END  "

        ' Runs the ALTER of addPretUtilaj on its own. Putting it in the same batch as another
        ' procedure would make that procedure's body part of addPretUtilaj.
        _NrLiniiAfectate = executeNonQuery(proc)

        ' Labour indexing uses @codCOR = -1 for all labour, a COR with @codCOR2 = -1 for that COR
        ' only, and two real codes for the pair, with V cast to decimal(10,5). @clauzaR gets no
        ' starting value here, so statements built as text need @filtru set to one of its two
        ' values, or the concatenated text becomes NULL. The adauga_ branches copy each source
        ' row's IndexPretReferinta, Data and Moneda into the new row. With @codCOR = -1,
        ' 'adauga_preturi_referinta_actuale' reads PretManopera alone, so labour with no
        ' Link_Manopera_COR row is copied too, unlike the other selections, which use inner joins.
        proc = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseManopera]  	  " & vbCrLf & _
                "	@ValoareIndexare FLOAT,  " & vbCrLf & _
                "	@codCOR int = null,  " & vbCrLf & _
                "	@codCOR2 int = null," & vbCrLf & _
                "	@tipIndexare varchar(max) = ''," & vbCrLf & _
                "	@filtru varchar(max) = ''," & vbCrLf & _
                "	@IndexPretNou int = null," & vbCrLf & _
                "	@codManopera int = null," & vbCrLf & _
                "	@codPretManopera int = null" & vbCrLf & _
                "AS   " & vbCrLf & _
                "BEGIN    " & vbCrLf & _
                "	DECLARE @clauzaR varchar(max)" & vbCrLf & _
                "	IF @filtru = 'pret_selectat'" & vbCrLf & _
                "		SET @clauzaR = ' AND PMT.codPretManopera = ' + cast(@codPretManopera as varchar(max))" & vbCrLf & _
                "	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf & _
                "		SELECT @clauzaR = ' AND PMT.codManopera = ' + cast(@codManopera as varchar(max))" & vbCrLf & _
                "	" & vbCrLf & _
                "	CREATE TABLE #Preturi   " & vbCrLf & _
                "	(   " & vbCrLf & _
                "	codPretManopera int,   " & vbCrLf & _
                "	codManopera int," & vbCrLf & _
                "	Data datetime,      " & vbCrLf & _
                "	IndexPretReferinta int," & vbCrLf & _
                "	Moneda varchar(255)," & vbCrLf & _
                "	Pret FLOAT		" & vbCrLf & _
                "	) " & vbCrLf & _
                vbCrLf & _
                "	IF @tipIndexare = 'toate_preturile'	" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCOR =-1   					" & vbCrLf & _
                "			UPDATE PretManopera SET Pret = ROUND(Pret * (1+(CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100)),4)   " & vbCrLf & _
                "			FROM PretManopera		" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			DECLARE @sql varchar(max)" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "					FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                "					INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                "					MT.codManopera = LMTC.codManopera" & vbCrLf & _
                "					WHERE LMTC.codCOR = ' + cast(@codCOR as varchar(max))  +" & vbCrLf & _
                "					'AND LMTC.codCOR2 = ' + cast(@codCOR2 as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf & _
                "			BEGIN			 						" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                "								INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                "								MT.codManopera = LMTC.codManopera" & vbCrLf & _
                "							WHERE LMTC.codCOR = ' + cast(@codCOR as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END		" & vbCrLf & _
                "		end" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		DECLARE @PrefixPretRef int  " & vbCrLf & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf & vbCrLf & _
                "		IF @codCOR =-1   	 " & vbCrLf & _
                "			UPDATE PretManopera SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretManopera" & vbCrLf & _
                "			WHERE IndexPretReferinta = @PrefixPretRef	" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1 " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                "								INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                "								MT.codManopera = LMTC.codManopera" & vbCrLf & _
                "							WHERE PMT.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCOR = ' + cast(@codCOR as varchar(max)) +" & vbCrLf & _
                "								'AND LMTC.codCOR2 = ' + cast(@codCOR2 as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "						FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                "							INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                "							MT.codManopera = LMTC.codManopera " & vbCrLf & _
                "						WHERE IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCOR = ' + cast(@codCOR as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		end	  	 " & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf & _
                "		begin" & vbCrLf & _
                "		IF @codCOR =-1   	" & vbCrLf & _
                "			UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretManopera inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codManopera" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretManopera.codManopera, PretManopera.Pret as Pret" & vbCrLf & _
                "			FROM         PretManopera INNER JOIN" & vbCrLf & _
                "								  Manopera ON PretManopera.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf & _
                "								  Link_Manopera_COR ON PretManopera.codManopera = Link_Manopera_COR.codManopera) as P" & vbCrLf & _
                "			group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretManopera inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf & _
                "							FROM         PretManopera PMT INNER JOIN" & vbCrLf & _
                "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf & _
                "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf & _
                "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + ' and Link_Manopera_COR.codCOR2 = ' + cast(@codCOR2 as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'			" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE  IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "							FROM PretManopera inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf & _
                "							FROM         PretManopera PMT INNER JOIN" & vbCrLf & _
                "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf & _
                "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf & _
                "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		end" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf & _
                "		BEGIN" & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf & _
                "	   " & vbCrLf & _
                "		DECLARE @codPrMan int   " & vbCrLf & _
                "		DECLARE @codMan int   " & vbCrLf & _
                "		DECLARE @dt datetime" & vbCrLf & _
                "		DECLARE @idxPrRef int" & vbCrLf & _
                "		DECLARE @mon varchar(255)   " & vbCrLf & _
                "		DECLARE @pr FLOAT   				" & vbCrLf & _
                "	   " & vbCrLf & _
                "		DECLARE @codPrNou int   			" & vbCrLf & vbCrLf & _
                "		IF @codCOR =-1  " & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbCrLf & _
                "				PMT.Moneda, PMT.Pret" & vbCrLf & _
                "			FROM PretManopera PMT" & vbCrLf & _
                "			WHERE IndexPretReferinta = @PrefixPretRef" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbCrLf & _
                "				PMT.Moneda, PMT.Pret" & vbCrLf & _
                "			FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                "					INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                "					MT.codManopera = LMTC.codManopera" & vbCrLf & _
                "				WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR" & vbCrLf & _
                "					AND LMTC.codCOR2 = @codCOR2" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 =-1" & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbCrLf & _
                "				PMT.Moneda, PMT.Pret" & vbCrLf & _
                "			FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                "					INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                "					MT.codManopera = LMTC.codManopera" & vbCrLf & _
                "				WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR					" & vbCrLf & _
                vbCrLf & _
                "		DECLARE cursor_inserarePreturiNoi CURSOR LOCAL FAST_FORWARD FOR   " & vbCrLf & _
                "			SELECT * FROM #Preturi   " & vbCrLf & _
                "			   " & vbCrLf & _
                "			OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
                "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "			INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr" & vbCrLf & vbCrLf & _
                "		WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
                "			BEGIN   " & vbCrLf & _
                "				   				   " & vbCrLf & _
                "               SET @codPrNou = NULL " & vbCrLf & _
                "			   " & vbCrLf & _
                "				SELECT @codPrNou = MAX(codPretManopera)    " & vbCrLf & _
                "				FROM PretManopera" & vbCrLf & _
                "				WHERE codPretManopera > 50000000   " & vbCrLf & _
                "   " & vbCrLf & _
                "				IF @codPrNou IS NULL   " & vbCrLf & _
                "					SET @codPrNou = 500000001   " & vbCrLf & _
                "				ELSE   " & vbCrLf & _
                "					SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
                "				   				  				" & vbCrLf & _
                "				INSERT INTO PretManopera (codPretManopera, codManopera, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf & _
                "				VALUES (@codPrNou, @codMan, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf & _
                "   " & vbCrLf & _
                "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "				INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr " & vbCrLf & _
                "			END  -- WHILE  	" & vbCrLf & _
                "		END	" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'" & vbCrLf & _
                "		BEGIN" & vbCrLf & _
                "		IF @codCOR =-1  " & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbCrLf & _
                "					PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbCrLf & _
                "			FROM PretManopera inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codManopera" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretManopera.codManopera, PretManopera.Pret as Pret" & vbCrLf & _
                "			FROM         PretManopera INNER JOIN" & vbCrLf & _
                "								  Manopera ON PretManopera.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf & _
                "								  Link_Manopera_COR ON PretManopera.codManopera = Link_Manopera_COR.codManopera) as P" & vbCrLf & _
                "			group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera" & vbCrLf & _
                "		ELSE IF @codCOR <>-1 AND @codCOR2 <>-1  " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'INSERT INTO #Preturi" & vbCrLf & _
                "							SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbCrLf & _
                "							PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbCrLf & _
                "							FROM PretManopera inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf & _
                "							FROM         PretManopera PMT INNER JOIN" & vbCrLf & _
                "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf & _
                "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf & _
                "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + ' and Link_Manopera_COR.codCOR2 = ' + cast(@codCOR2 as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'			" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE  IF @codCOR <>-1 AND @codCOR2 =-1  " & vbCrLf & _
                "			BEGIN" & vbCrLf & _
                "			SELECT @sql = 'INSERT INTO #Preturi" & vbCrLf & _
                "							SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbCrLf & _
                "							PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbCrLf & _
                "							FROM PretManopera inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codManopera" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbCrLf & _
                "							FROM         PretManopera PMT INNER JOIN" & vbCrLf & _
                "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbCrLf & _
                "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbCrLf & _
                "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                vbCrLf & _
                "		DECLARE cursor_inserarePreturiNoi CURSOR LOCAL FAST_FORWARD FOR   " & vbCrLf & _
                "		SELECT * FROM #Preturi   " & vbCrLf & _
                "		   " & vbCrLf & _
                "		OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
                "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "		INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr" & vbCrLf & vbCrLf & _
                "		WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
                "		BEGIN   " & vbCrLf & _
                "			   				   " & vbCrLf & _
                "           SET @codPrNou = NULL " & vbCrLf & _
                "		   " & vbCrLf & _
                "			SELECT @codPrNou = MAX(codPretManopera)    " & vbCrLf & _
                "			FROM PretManopera" & vbCrLf & _
                "			WHERE codPretManopera > 50000000   " & vbCrLf & _
                vbCrLf & _
                "			IF @codPrNou IS NULL   " & vbCrLf & _
                "				SET @codPrNou = 500000001   " & vbCrLf & _
                "			ELSE   " & vbCrLf & _
                "				SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
                "			   				  				" & vbCrLf & _
                "			INSERT INTO PretManopera (codPretManopera, codManopera, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf & _
                "			VALUES (@codPrNou, @codMan, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf & _
                vbCrLf & _
                "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "			INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr " & vbCrLf & _
                "		END  -- WHILE  " & vbCrLf & _
                "	END	" & vbCrLf & _
                "END "

        ' Runs the labour ALTER as a separate batch, for the same single-statement rule that
        ' CREATE and ALTER PROCEDURE follow.
        _NrLiniiAfectate = executeNonQuery(proc)

        ' Replaces the transport procedure with ALTER, so it must already exist. It follows the
        ' vehicle procedure's structure, with Link_Transport_GrupTransport.codTransport as the
        ' group link and @codGrupTransport NULL meaning all groups. Only transports that have a
        ' row in the group link table are indexed, because every statement uses inner joins. V is
        ' cast to decimal(10,5), so the five-decimal rule and the below-100000 limit apply here
        ' too. The 'preturile_referinta_maxime' branch has no BEGIN/END, which is valid because
        ' its IF ... ELSE pair is a single statement. Code placed between that ELSE and the next
        ' ELSE IF would detach the rest of the chain. The 'adauga_' branches copy
        ' IndexPretReferinta, Data and Moneda from each source row into the new row. The cursor
        ' allocates new codPretTransport values one at a time, as MAX + 1 re-read per row.
        proc = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseTransport]  	  " & vbCrLf & _
                "	@ValoareIndexare FLOAT,  " & vbCrLf & _
                "	@codGrupTransport int = null," & vbCrLf & _
                "	@tipIndexare varchar(max) = ''," & vbCrLf & _
                "	@filtru varchar(max) = ''," & vbCrLf & _
                "	@IndexPretNou int = null," & vbCrLf & _
                "	@codTransport int = null," & vbCrLf & _
                "	@codPretTransport int = null" & vbCrLf & _
                "AS   " & vbCrLf & _
                "BEGIN    " & vbCrLf & _
                "	DECLARE @clauzaR varchar(max)" & vbCrLf & _
                "	IF @filtru = 'pret_selectat'" & vbCrLf & _
                "		SET @clauzaR = ' AND PU.codPretTransport = ' + cast(@codPretTransport as varchar(max))" & vbCrLf & _
                "	ELSE IF @filtru = 'resursa_selectata'" & vbCrLf & _
                "		SELECT @clauzaR = ' AND PU.codTransport = ' + cast(@codTransport as varchar(max))" & vbCrLf & _
                "	" & vbCrLf & _
                "	CREATE TABLE #Preturi   " & vbCrLf & _
                "	(   " & vbCrLf & _
                "	codPretTransport int,   " & vbCrLf & _
                "	codTransport int," & vbCrLf & _
                "	Data datetime,      " & vbCrLf & _
                "	IndexPretReferinta int," & vbCrLf & _
                "	Moneda varchar(255)," & vbCrLf & _
                "	Pret FLOAT		" & vbCrLf & _
                "	) " & vbCrLf & _
                "	" & vbCrLf & _
                "	IF @tipIndexare = 'toate_preturile'	" & vbCrLf & _
                "		BEGIN		" & vbCrLf & _
                "		IF @codGrupTransport IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			DECLARE @sql varchar(max)" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "					FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf & _
                "						INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf & _
                "						U.codTransport = LUGU.codTransport " & vbCrLf & _
                "					WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "				FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf & _
                "					INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf & _
                "					U.codTransport = LUGU.codTransport 					" & vbCrLf & _
                "		END											  			 		" & vbCrLf & _
                "	" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbCrLf & _
                "		BEGIN" & vbCrLf & _
                "		DECLARE @PrefixPretRef int  " & vbCrLf & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbCrLf & vbCrLf & _
                "		IF @codGrupTransport IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbCrLf & _
                "						FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf & _
                "							INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf & _
                "							U.codTransport = LUGU.codTransport " & vbCrLf & _
                "						WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf & _
                "				INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf & _
                "				U.codTransport = LUGU.codTransport" & vbCrLf & _
                "			WHERE PU.IndexPretReferinta = @PrefixPretRef		" & vbCrLf & _
                "		END		  	 " & vbCrLf & _
                "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbCrLf & _
                "		IF @codGrupTransport IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'UPDATE PretTransport SET PretTransport.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbCrLf & _
                "							FROM PretTransport inner join " & vbCrLf & _
                "							(select MAX(Pret) as Pret, P.codTransport" & vbCrLf & _
                "							from" & vbCrLf & _
                "							(SELECT     PU.codTransport, PU.Pret as Pret" & vbCrLf & _
                "							FROM         PretTransport PU INNER JOIN" & vbCrLf & _
                "												  Transport ON PU.codTransport = Transport.codTransport INNER JOIN" & vbCrLf & _
                "												  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport " & vbCrLf & _
                "							where Link_Transport_GrupTransport.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "							group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport'			" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			UPDATE PretTransport SET PretTransport.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbCrLf & _
                "			FROM PretTransport inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codTransport" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretTransport.codTransport, PretTransport.Pret as Pret" & vbCrLf & _
                "			FROM         PretTransport INNER JOIN" & vbCrLf & _
                "								  Transport ON PretTransport.codTransport = Transport.codTransport INNER JOIN" & vbCrLf & _
                "								  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport) as P" & vbCrLf & _
                "			group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport " & vbCrLf & _
                "		" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbCrLf & _
                "		BEGIN" & vbCrLf & _
                "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbCrLf & _
                "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbCrLf & _
                "	   " & vbCrLf & _
                "		DECLARE @codPrUt int   " & vbCrLf & _
                "		DECLARE @codUt int   " & vbCrLf & _
                "		DECLARE @dt datetime" & vbCrLf & _
                "		DECLARE @idxPrRef int" & vbCrLf & _
                "		DECLARE @mon varchar(255)   " & vbCrLf & _
                "		DECLARE @pr FLOAT   				" & vbCrLf & _
                "	   " & vbCrLf & _
                "		DECLARE @codPrNou int   			" & vbCrLf & _
                "		" & vbCrLf & _
                "		IF @codGrupTransport IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PU.codPretTransport,PU.codTransport,PU.Data,PU.IndexPretReferinta,   " & vbCrLf & _
                "				PU.Moneda, PU.Pret" & vbCrLf & _
                "			FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbCrLf & _
                "				INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbCrLf & _
                "				U.codTransport = LUGU.codTransport " & vbCrLf & _
                "			WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbCrLf & _
                "			SELECT @sql = @sql + @clauzaR" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PU.codPretTransport,PU.codTransport,PU.Data,PU.IndexPretReferinta,   " & vbCrLf & _
                "				PU.Moneda, PU.Pret" & vbCrLf & _
                "			FROM PretTransport PU INNER JOIN   " & vbCrLf & _
                "				Transport U ON PU.codTransport = U.codTransport INNER JOIN   " & vbCrLf & _
                "				Link_Transport_GrupTransport LUGU ON U.codTransport = LUGU.codTransport" & vbCrLf & _
                "			WHERE PU.IndexPretReferinta = @PrefixPretRef			" & vbCrLf & _
                vbCrLf & _
                "		DECLARE cursor_inserarePreturiNoi CURSOR LOCAL FAST_FORWARD FOR   " & vbCrLf & _
                "			SELECT * FROM #Preturi   " & vbCrLf & _
                "			   " & vbCrLf & _
                "			OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
                "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf & vbCrLf & _
                "		WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
                "			BEGIN   " & vbCrLf & _
                "				   				   " & vbCrLf & _
                "               SET @codPrNou = NULL " & vbCrLf & _
                "			   " & vbCrLf & _
                "				SELECT @codPrNou = MAX(codPretTransport)    " & vbCrLf & _
                "				FROM PretTransport" & vbCrLf & _
                "				WHERE codPretTransport > 50000000   " & vbCrLf & _
                "   " & vbCrLf & _
                "				IF @codPrNou IS NULL   " & vbCrLf & _
                "					SET @codPrNou = 500000001   " & vbCrLf & _
                "				ELSE   " & vbCrLf & _
                "					SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
                "				   				  				" & vbCrLf & _
                "				INSERT INTO PretTransport (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf & _
                "				VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf & _
                "   " & vbCrLf & _
                "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf & _
                "			END  -- WHILE  	" & vbCrLf & _
                "		END" & vbCrLf & _
                "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbCrLf & _
                "		BEGIN		" & vbCrLf & _
                "		IF @codGrupTransport IS NOT NULL " & vbCrLf & _
                "			BEGIN			 									" & vbCrLf & _
                "			SELECT @sql = 'INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PretTransport.codPretTransport,PretTransport.codTransport,PretTransport.Data," & vbCrLf & _
                "					PretTransport.IndexPretReferinta, PretTransport.Moneda, PretTransport.Pret" & vbCrLf & _
                "				FROM PretTransport inner join " & vbCrLf & _
                "				(select MAX(Pret) as Pret, P.codTransport" & vbCrLf & _
                "				from" & vbCrLf & _
                "				(SELECT     PU.codTransport, PU.Pret as Pret" & vbCrLf & _
                "				FROM         PretTransport PU INNER JOIN" & vbCrLf & _
                "									  Transport ON PU.codTransport = Transport.codTransport INNER JOIN" & vbCrLf & _
                "									  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport " & vbCrLf & _
                "				where Link_Transport_GrupTransport.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + @clauzaR + ') as P" & vbCrLf & _
                "				group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport'			" & vbCrLf & _
                "			EXEC(@sql)" & vbCrLf & _
                "			END	" & vbCrLf & _
                "		ELSE" & vbCrLf & _
                "			INSERT INTO #Preturi   " & vbCrLf & _
                "			SELECT PretTransport.codPretTransport,PretTransport.codTransport,PretTransport.Data," & vbCrLf & _
                "					PretTransport.IndexPretReferinta, PretTransport.Moneda, PretTransport.Pret   " & vbCrLf & _
                "			FROM PretTransport inner join " & vbCrLf & _
                "			(select MAX(Pret) as Pret, P.codTransport" & vbCrLf & _
                "			from" & vbCrLf & _
                "			(SELECT     PretTransport.codTransport, PretTransport.Pret as Pret" & vbCrLf & _
                "			FROM         PretTransport INNER JOIN" & vbCrLf & _
                "								  Transport ON PretTransport.codTransport = Transport.codTransport INNER JOIN" & vbCrLf & _
                "								  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport) as P" & vbCrLf & _
                "			group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport " & vbCrLf & _
                vbCrLf & _
                "		DECLARE cursor_inserarePreturiNoi CURSOR LOCAL FAST_FORWARD FOR   " & vbCrLf & _
                "		SELECT * FROM #Preturi   " & vbCrLf & _
                "		   " & vbCrLf & _
                "		OPEN cursor_inserarePreturiNoi   " & vbCrLf & _
                "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbCrLf & vbCrLf & _
                "		WHILE @@FETCH_STATUS = 0   " & vbCrLf & _
                "		BEGIN   " & vbCrLf & _
                "			   				   " & vbCrLf & _
                "           SET @codPrNou = NULL " & vbCrLf & _
                "		   " & vbCrLf & _
                "			SELECT @codPrNou = MAX(codPretTransport)    " & vbCrLf & _
                "			FROM PretTransport" & vbCrLf & _
                "			WHERE codPretTransport > 50000000   " & vbCrLf & vbCrLf & _
                "			IF @codPrNou IS NULL   " & vbCrLf & _
                "				SET @codPrNou = 500000001   " & vbCrLf & _
                "			ELSE   " & vbCrLf & _
                "				SET @codPrNou = @codPrNou + 1   " & vbCrLf & _
                "			   				  				" & vbCrLf & _
                "			INSERT INTO PretTransport (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)  " & vbCrLf & _
                "			VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbCrLf & vbCrLf & _
                "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbCrLf & _
                "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbCrLf & _
                "		END  -- WHILE  " & vbCrLf & _
                "	END	" & vbCrLf & _
                "END "

        ' The last statement of the step. Its result is the value left in _NrLiniiAfectate when
        ' the method returns.
        _NrLiniiAfectate = executeNonQuery(proc)


    End Sub

#End Region

End Class
