' Builds the text of each stored procedure in one local string, appends chunk after chunk, and
' passes each finished text to executeNonQuery, storing what it returns in _NrLiniiAfectate.
' Inside the procedures, @tipIndexare picks a mode, the optional code parameters choose between a
' static statement and a dynamic EXEC text, and @filtru supplies an extra clause that only the
' dynamic texts use. A price is scaled by the factor 1 + percentage/100 and rounded to four
' decimals. The copy modes first stage source rows in #Preturi and then insert one new row per
' staged row from a cursor.
Partial Public Class updateDBClient
    ''' <summary>
    ''' Installs or replaces six price-indexing stored procedures in the client database, one batch
    ''' per procedure, in this order: material (ALTER), equipment (CREATE), labour (ALTER),
    ''' transport (CREATE), machinery (ALTER) and machinery offer prices (CREATE). ALTER PROCEDURE
    ''' needs the procedure to exist, and CREATE PROCEDURE needs it to be absent. Each statement
    ''' therefore succeeds only on a database in that state. The texts do not call each other, so
    ''' their order carries no dependency. Each text is sent whole, without GO separators, because
    ''' everything after AS up to the end of the batch becomes the procedure body. Any statement
    ''' appended to a text would become part of that procedure.
    ''' </summary>
    Private Sub sesiunea_000_0091____000_0092_Brarito_ProceduriResurse()
        ' One buffer holds all six procedure texts in turn. Each region opens with a plain
        ' assignment and then continues with sqlResurse = sqlResurse & ... If a region's opening
        ' statement were turned into an append, the previous procedure's text would come before
        ' the new CREATE or ALTER. T-SQL rejects that, because CREATE PROCEDURE and ALTER
        ' PROCEDURE must begin their batch. The splits between appends fall only after a
        ' vbNewLine, so no T-SQL line is cut in two.
        Dim sqlResurse As String = String.Empty

#Region "indexarePreturiReferintaMaterialTehnologic"
        ' In the dynamic texts the percentage is cast to decimal(10,5) and then spliced in as
        ' text. With @ValoareIndexare = 5 the text reads ROUND(PMT.Pret * (1+5.00000/100),4), so a
        ' price of 100 becomes 105.0000. A decimal(10,5) holds at most five integer digits, so a
        ' percentage of 100000 or more overflows at the cast. @clauzaR and @clauzaF are set only
        ' for 'pret_selectat' and 'resursa_selectata'. With the default @filtru of '' both stay
        ' NULL, @sql + NULL is NULL, and those dynamic branches then change nothing.
        sqlResurse = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMaterialTehnologic]  	  " & vbNewLine & _
        "	@ValoareIndexare FLOAT,  " & vbNewLine & _
        "	@codCAEN int = null,  " & vbNewLine & _
        "	@codCPSA int = null," & vbNewLine & _
        "	@tipIndexare varchar(max) = ''," & vbNewLine & _
        "	@filtru varchar(max) = ''," & vbNewLine & _
        "	@IndexPretNou int = null," & vbNewLine & _
        "	@codMaterial int = null," & vbNewLine & _
        "	@IndexPretReferinta int = null," & vbNewLine & _
        "	@codPretMaterialOferta int = null" & vbNewLine & _
        "AS   " & vbNewLine & _
        "BEGIN    " & vbNewLine & _
        "" & vbNewLine & _
        "	DECLARE @clauzaR varchar(max)" & vbNewLine & _
        "	DECLARE @PrefixPretRef int  	" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'		" & vbNewLine & _
        "		SELECT @clauzaR = ' AND PMT.codMaterial = ' + cast(@codMaterial as varchar(max)) + ' AND PMT.IndexPretReferinta = ' + cast(@IndexPretReferinta as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaR = ' AND PMT.codMaterial = ' + cast(@codMaterial	as varchar(max))" & vbNewLine & _
        "" & vbNewLine & _
        "	DECLARE @clauzaF varchar(max)" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'" & vbNewLine & _
        "		SELECT @clauzaF = ' AND PretMaterialOferta.codPretMaterialOferta = ' + cast(@codPretMaterialOferta as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaF = ' AND Link_MaterialTehnologic_MaterialOferta.codMaterial = ' + cast(@codMaterial as varchar(max))" & vbNewLine & _
        "" & vbNewLine & _
        "	IF @tipIndexare = 'toate_preturile'	" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCAEN IS NULL   					" & vbNewLine & _
        "			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+(CAST(@ValoareIndexare AS decimal(10,5))/100)),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic 		" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbNewLine & _
        "			BEGIN			 												" & vbNewLine & _
        "			DECLARE @sql varchar(max)" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "					FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbNewLine & _
        "					INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "					MT.codMaterial = LMTC.codMaterial" & vbNewLine & _
        "					WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))  +" & vbNewLine & _
        "					'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN			 						" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbNewLine & _
        "								INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "								MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "							WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codCAEN IS NULL   		" & vbNewLine & _
        "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialOferta 		" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbNewLine & _
        "			BEGIN			 						" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "									  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "									  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "									  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "							WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialOferta_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbNewLine
        ' From here the text continues the supplier-price statements. @clauzaF names
        ' PretMaterialOferta and Link_MaterialTehnologic_MaterialOferta in full, so it may only be
        ' appended to statements whose FROM contains both tables. @clauzaR uses the alias PMT and
        ' belongs with the reference-price statements. In T-SQL an IF or ELSE without BEGIN...END
        ' governs only the single statement after it, and an ELSE binds to the nearest IF that has
        ' none. The CAEN chains inside each mode are grouped by position alone, so inserting, removing
        ' or wrapping a statement between them changes which condition each following ELSE IF is
        ' attached to. A price row matched several times through the link tables is still updated
        ' once, since UPDATE ... FROM writes each target row a single time.
        sqlResurse = sqlResurse & _
        "			SELECT @sql = @sql + @clauzaF" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN			 						" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "								  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "								  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "								  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "								  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "								  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "						WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaF" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "						" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta'	" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCAEN IS NULL   		 " & vbNewLine & _
        "			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic 		" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbNewLine & _
        "							INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "							MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "						WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max)) +" & vbNewLine & _
        "							'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbNewLine & _
        "				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "				MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "			WHERE LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END		 		" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_favorite'	" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCAEN IS NULL   		" & vbNewLine & _
        "			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialOferta " & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "									  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "									  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "									  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "							WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialOferta_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaF" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END		 	" & vbNewLine
        ' The 'actuale' modes work on the most recent reference set: the IndexReferinta row with
        ' the greatest DataPretReferinta. If several rows share that date, the assignment keeps
        ' the value of one of them. If IndexReferinta is empty, @PrefixPretRef stays NULL and the
        ' comparison IndexPretReferinta = NULL is never true, so the static statements change no
        ' row. The dynamic texts, built with + around the NULL, become NULL as well. DECLARE in
        ' T-SQL is scoped to the batch, not to a block, and a name may be declared only once per
        ' batch. @sql, declared in the first dynamic branch, is therefore usable in every later
        ' branch even when the declaring branch did not run, and no later branch may declare it
        ' again.
        sqlResurse = sqlResurse & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PretMaterialOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "									  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "									  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "									  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "							WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaF" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END		 	" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'		" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codCAEN IS NULL   	 " & vbNewLine & _
        "			UPDATE PretMaterialTehnologic SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic " & vbNewLine & _
        "			WHERE IndexPretReferinta = @PrefixPretRef	" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbNewLine & _
        "								INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "								MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "							WHERE PMT.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCAEN = ' + cast(@codCAEN as varchar(max)) +" & vbNewLine & _
        "								'AND LMTC.codCPSA = ' + cast(@codCPSA as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial " & vbNewLine & _
        "							INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "							MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "						WHERE IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCAEN = ' + cast(@codCAEN as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END		  	 " & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCAEN IS NULL   	" & vbNewLine & _
        "			UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codMaterial" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbNewLine & _
        "			FROM         PretMaterialTehnologic INNER JOIN" & vbNewLine & _
        "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial) as P" & vbNewLine & _
        "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretMaterialTehnologic inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codMaterial" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PMT.codMaterial, PMT.Pret as Pret" & vbNewLine & _
        "							FROM         PretMaterialTehnologic PMT INNER JOIN" & vbNewLine & _
        "												  MaterialTehnologic ON PMT.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "												  Link_MaterialTehnologic_CPSA ON PMT.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbNewLine & _
        "							where Link_MaterialTehnologic_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialTehnologic_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE  IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialTehnologic SET PretMaterialTehnologic.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretMaterialTehnologic inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codMaterial" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PMT.codMaterial, PMT.Pret as Pret" & vbNewLine & _
        "							FROM         PretMaterialTehnologic PMT INNER JOIN" & vbNewLine & _
        "												  MaterialTehnologic ON PMT.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "												  Link_MaterialTehnologic_CPSA ON PMT.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbNewLine & _
        "							where Link_MaterialTehnologic_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "" & vbNewLine
        ' In the 'maxime' and 'favorite_actuale' modes an aggregate is written back to every row.
        ' The derived table P collects the linked prices, and PMAX groups them per material or per
        ' offer. The outer join then sets each price row of that material or offer to the group's
        ' highest Pret times the factor. Worked example at +5%: an offer with prices 100 and 120
        ' ends with both rows at 126.0000. In 'preturile_favorite_actuale' the value written is
        ' also the highest Pret of the offer, whatever its date, because the SET reads PMAX.Pret.
        ' When @clauzaR or @clauzaF is spliced inside P, before ') as P', it narrows the rows that
        ' feed MAX, not the rows that are written. Selecting only the price of 100 with
        ' 'pret_selectat' at +10% therefore sets every price row of that offer to 110.0000. Items
        ' with no row in the link tables drop out of the inner joins and keep their prices.
        sqlResurse = sqlResurse & _
        "		END" & vbNewLine & _
        "	else IF @tipIndexare = 'preturile_favorite_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCAEN IS NULL   	" & vbNewLine & _
        "			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialOferta inner join " & vbNewLine & _
        "			(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbNewLine & _
        "			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "									  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "									  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "									  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta) as P" & vbNewLine & _
        "			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretMaterialOferta inner join " & vbNewLine & _
        "						(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbNewLine & _
        "						from" & vbNewLine & _
        "						(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbNewLine & _
        "						FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "												  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "												  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "												  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "												  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "												  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "										WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialOferta_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max)) + @clauzaF + ') as P" & vbNewLine & _
        "						group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretMaterialOferta inner join " & vbNewLine & _
        "							(select MAX(Data) as Data, P.codMaterialOferta, Max(Pret) as Pret" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret, PretMaterialOferta.Data as Data" & vbNewLine & _
        "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "													  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "													  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "													  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "													  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "													  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "											WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + @clauzaF + ') as P" & vbNewLine & _
        "							group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_favorite_maxime'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCAEN IS NULL   	" & vbNewLine & _
        "			UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialOferta inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codMaterialOferta" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbNewLine & _
        "			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "									  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "									  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "									  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta) as P" & vbNewLine & _
        "			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	" & vbNewLine
        ' The 'adauga_' modes add rows instead of changing them. INSERT INTO
        ' PretMaterialTehnologic has no column list, so the four selected values go in by
        ' position: material code, @IndexPretNou, Moneda, indexed Pret. They must match the
        ' table's column order and count, and a column added to the table breaks these statements.
        ' The caller must pass @IndexPretNou here; at its NULL default every new row gets NULL in
        ' the second position. Unlike UPDATE, INSERT ... SELECT produces one row per join match. A
        ' price row linked more than once under the chosen CAEN is therefore copied more than
        ' once. In 'adauga_preturi_referinta_maxime' each existing price row of a material, not
        ' each material, yields a new row at the material's highest price times the factor. These
        ' branches compare @codCAEN and @codCPSA directly and append no clause, so @filtru has no
        ' effect in them.
        sqlResurse = sqlResurse & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "			FROM PretMaterialOferta inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codMaterialOferta" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbNewLine & _
        "			FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "									  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "									  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "									  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "									  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "							WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + ' and Link_MaterialOferta_CPSA.codCPSA = ' + cast(@codCPSA as varchar(max)) + @clauzaF + ') as P" & vbNewLine & _
        "			group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretMaterialOferta SET PretMaterialOferta.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretMaterialOferta inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codMaterialOferta" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Pret as Pret" & vbNewLine & _
        "							FROM         Link_MaterialOferta_CPSA INNER JOIN" & vbNewLine & _
        "													  MaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "													  Link_MaterialTehnologic_MaterialOferta ON " & vbNewLine & _
        "													  Link_MaterialOferta_CPSA.codMaterialOferta = Link_MaterialTehnologic_MaterialOferta.codMaterialOferta INNER JOIN" & vbNewLine & _
        "													  MaterialTehnologic ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "													  PretMaterialOferta ON Link_MaterialOferta_CPSA.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbNewLine & _
        "											WHERE Link_MaterialOferta_CPSA.codCAEN = ' + cast(@codCAEN as varchar(max)) + @clauzaF + ') as P" & vbNewLine & _
        "							group by P.codMaterialOferta) as PMAX on PretMaterialOferta.codMaterialOferta = PMAX.codMaterialOferta	'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codCAEN IS NULL   	 " & vbNewLine & _
        "			INSERT INTO PretMaterialTehnologic " & vbNewLine & _
        "			SELECT codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic " & vbNewLine & _
        "			WHERE IndexPretReferinta = @PrefixPretRef	" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbNewLine & _
        "			INSERT INTO PretMaterialTehnologic " & vbNewLine & _
        "			SELECT PMT.codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbNewLine & _
        "				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "				MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  " & vbNewLine & _
        "				AND LMTC.codCPSA = @codCPSA  " & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			INSERT INTO PretMaterialTehnologic " & vbNewLine & _
        "			SELECT PMT.codMaterial, @IndexPretNou, Moneda, ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic PMT INNER JOIN MaterialTehnologic MT ON PMT.codMaterial = MT.codMaterial" & vbNewLine & _
        "				INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON  " & vbNewLine & _
        "				MT.codMaterial = LMTC.codMaterial " & vbNewLine & _
        "			WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCAEN = @codCAEN  	" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'" & vbNewLine & _
        "		IF @codCAEN IS NULL   	" & vbNewLine & _
        "			INSERT INTO PretMaterialTehnologic " & vbNewLine & _
        "			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codMaterial" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbNewLine & _
        "			FROM         PretMaterialTehnologic INNER JOIN" & vbNewLine & _
        "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial) as P" & vbNewLine & _
        "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbNewLine & _
        "		ELSE IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL  " & vbNewLine & _
        "			INSERT INTO PretMaterialTehnologic " & vbNewLine & _
        "			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codMaterial" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbNewLine & _
        "			FROM         PretMaterialTehnologic INNER JOIN" & vbNewLine & _
        "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbNewLine & _
        "			where Link_MaterialTehnologic_CPSA.codCAEN = @codCAEN and Link_MaterialTehnologic_CPSA.codCPSA = @codCPSA) as P" & vbNewLine & _
        "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial" & vbNewLine & _
        "		ELSE  IF @codCAEN IS NOT NULL AND @codCPSA IS NULL  " & vbNewLine & _
        "			INSERT INTO PretMaterialTehnologic " & vbNewLine & _
        "			SELECT PretMaterialTehnologic.codMaterial, @IndexPretNou, Moneda, ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretMaterialTehnologic inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codMaterial" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.Pret as Pret" & vbNewLine & _
        "			FROM         PretMaterialTehnologic INNER JOIN" & vbNewLine & _
        "								  MaterialTehnologic ON PretMaterialTehnologic.codMaterial = MaterialTehnologic.codMaterial INNER JOIN" & vbNewLine & _
        "								  Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbNewLine & _
        "			where Link_MaterialTehnologic_CPSA.codCAEN = @codCAEN) as P" & vbNewLine & _
        "			group by P.codMaterial) as PMAX on PretMaterialTehnologic.codMaterial = PMAX.codMaterial				  	" & vbNewLine & _
        "				" & vbNewLine & _
        "END "
        ' Runs the ALTER for the material procedure. _NrLiniiAfectate is overwritten by each of
        ' the six calls in this method, so when the method returns it holds the value from the
        ' last call.
        _NrLiniiAfectate = executeNonQuery(sqlResurse)
#End Region

#Region "indexarePreturiReferintaEchipamente"
        ' Text of indexarePreturiReferintaResurseEchipamente, created rather than altered.
        ' Filtering here is by one group code, and NULL means no group filter. Even then, the
        ' unfiltered statements inner join Echipamente and Link_Echipament_GrupEchipament, so
        ' equipment with no group link is never indexed. @clauzaR needs @codPretEchipament for
        ' 'pret_selectat' and @codEchipament for 'resursa_selectata'. Any other @filtru leaves it
        ' NULL, and a dynamic text it is appended to becomes NULL. The reference set is matched
        ' through PretEchipament.Data against the latest DataPretReferinta. #Preturi is created in
        ' the procedure, not inside a dynamic text. A temporary table created in the procedure is
        ' visible to the EXEC(@sql) calls it makes, whereas one created inside an EXEC is dropped
        ' when that EXEC returns. It is dropped automatically when the procedure ends.
        sqlResurse = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaResurseEchipamente]  	  " & vbNewLine & _
        "	@ValoareIndexare FLOAT,  " & vbNewLine & _
        "	@codGrupEchipament int = null," & vbNewLine & _
        "	@tipIndexare varchar(max) = ''," & vbNewLine & _
        "	@filtru varchar(max) = ''," & vbNewLine & _
        "	@IndexPretNou int = null," & vbNewLine & _
        "	@codEchipament int = null," & vbNewLine & _
        "	@codPretEchipament int = null" & vbNewLine & _
        "AS   " & vbNewLine & _
        "BEGIN    " & vbNewLine & _
        "	DECLARE @clauzaR varchar(max)" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'" & vbNewLine & _
        "		SET @clauzaR = ' AND PU.codPretEchipament = ' + cast(@codPretEchipament as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaR = ' AND PU.codEchipament = ' + cast(@codEchipament as varchar(max))" & vbNewLine & _
        "	" & vbNewLine & _
        "	CREATE TABLE #Preturi   " & vbNewLine & _
        "	(   " & vbNewLine & _
        "	codPretEchipament int,   " & vbNewLine & _
        "	codEchipament int," & vbNewLine & _
        "	Data datetime,      " & vbNewLine & _
        "	codPartener int," & vbNewLine & _
        "	Moneda varchar(255)," & vbNewLine & _
        "	Pret FLOAT		" & vbNewLine & _
        "	) " & vbNewLine & _
        "	" & vbNewLine & _
        "	IF @tipIndexare = 'toate_preturile'	" & vbNewLine & _
        "		BEGIN		" & vbNewLine & _
        "		IF @codGrupEchipament IS NOT NULL " & vbNewLine & _
        "			BEGIN			 												" & vbNewLine & _
        "			DECLARE @sql varchar(max)" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "					FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbNewLine & _
        "						INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbNewLine & _
        "						U.codEchipament = LUGU.codEchipament " & vbNewLine & _
        "					WHERE LUGU.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "				FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbNewLine & _
        "					INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbNewLine & _
        "					U.codEchipament = LUGU.codEchipament 					" & vbNewLine & _
        "		END								  		 		" & vbNewLine & _
        "	" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		DECLARE @PrefixPretRef datetime  " & vbNewLine & _
        "" & vbNewLine & _
        "		SELECT @PrefixPretRef = DataPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codGrupEchipament IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbNewLine & _
        "							INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbNewLine & _
        "							U.codEchipament = LUGU.codEchipament " & vbNewLine & _
        "						WHERE LUGU.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + ' AND PU.Data = ''' + CONVERT(varchar(30), @PrefixPretRef, 126) + ''''" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbNewLine & _
        "				INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbNewLine & _
        "				U.codEchipament = LUGU.codEchipament" & vbNewLine & _
        "			WHERE PU.Data = @PrefixPretRef		" & vbNewLine & _
        "		END		  	 " & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbNewLine & _
        "		IF @codGrupEchipament IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretEchipament SET PretEchipament.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbNewLine & _
        "							FROM PretEchipament inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codEchipament" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PU.codEchipament, PU.Pret as Pret" & vbNewLine & _
        "							FROM         PretEchipament PU INNER JOIN" & vbNewLine & _
        "												  Echipamente ON PU.codEchipament = Echipamente.codEchipament INNER JOIN" & vbNewLine & _
        "												  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament " & vbNewLine & _
        "							where Link_Echipament_GrupEchipament.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretEchipament SET PretEchipament.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretEchipament inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codEchipament" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretEchipament.codEchipament, PretEchipament.Pret as Pret" & vbNewLine & _
        "			FROM         PretEchipament INNER JOIN" & vbNewLine & _
        "								  Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament INNER JOIN" & vbNewLine & _
        "								  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament) as P" & vbNewLine & _
        "			group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament " & vbNewLine & _
        "		" & vbNewLine
        ' 'adauga_preturi_referinta_actuale' first stages the source rows in #Preturi, then copies
        ' each one with a fresh key. INSERT INTO #Preturi and the cursor's SELECT * are both
        ' positional. The column order of #Preturi (codPretEchipament, codEchipament, Data,
        ' codPartener, Moneda, Pret), the staging SELECT lists and the FETCH INTO variables must
        ' therefore stay aligned. Reordering one of them would put a price into a key or a date
        ' into a price. A row whose equipment belongs to two groups is staged twice and copied
        ' twice. Each copy keeps codEchipament, Data, codPartener and Moneda of its source and
        ' changes only the key and Pret. If nothing was staged, the first FETCH returns no row,
        ' @@FETCH_STATUS is non-zero and nothing is inserted.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		SELECT @PrefixPretRef = DataPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrUt int   " & vbNewLine & _
        "		DECLARE @codUt int   " & vbNewLine & _
        "		DECLARE @dt datetime" & vbNewLine & _
        "		DECLARE @codPartener int		" & vbNewLine & _
        "		DECLARE @mon varchar(255)   " & vbNewLine & _
        "		DECLARE @pr FLOAT   				" & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrNou int   			" & vbNewLine & _
        "		" & vbNewLine & _
        "		IF @codGrupEchipament IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PU.codPretEchipament,PU.codEchipament,PU.Data,PU.codPartener," & vbNewLine & _
        "				PU.Moneda, PU.Pret" & vbNewLine & _
        "			FROM PretEchipament PU INNER JOIN Echipamente U ON PU.codEchipament = U.codEchipament" & vbNewLine & _
        "				INNER JOIN Link_Echipament_GrupEchipament LUGU ON  " & vbNewLine & _
        "				U.codEchipament = LUGU.codEchipament " & vbNewLine & _
        "			WHERE LUGU.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + ' AND PU.Data = ''' + CONVERT(varchar(30), @PrefixPretRef, 126) + ''''" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PU.codPretEchipament,PU.codEchipament,PU.Data,PU.codPartener,   " & vbNewLine & _
        "				PU.Moneda, PU.Pret" & vbNewLine & _
        "			FROM PretEchipament PU INNER JOIN   " & vbNewLine & _
        "				Echipamente U ON PU.codEchipament = U.codEchipament INNER JOIN   " & vbNewLine & _
        "				Link_Echipament_GrupEchipament LUGU ON U.codEchipament = LUGU.codEchipament" & vbNewLine & _
        "			WHERE PU.Data = @PrefixPretRef			" & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "			SELECT * FROM #Preturi   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "			BEGIN   " & vbNewLine & _
        "				   				   " & vbNewLine & _
        "               SET @codPrNou = NULL " & vbNewLine & _
        "			   " & vbNewLine & _
        "				SELECT @codPrNou = MAX(codPretEchipament)    " & vbNewLine & _
        "				FROM PretEchipament" & vbNewLine & _
        "				WHERE codPretEchipament > 50000000   " & vbNewLine & _
        "   " & vbNewLine & _
        "				IF @codPrNou IS NULL   " & vbNewLine & _
        "					SET @codPrNou = 500000001   " & vbNewLine & _
        "				ELSE   " & vbNewLine & _
        "					SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "				   				  				" & vbNewLine & _
        "				INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, codPartener, Moneda, Pret)  " & vbNewLine & _
        "				VALUES (@codPrNou, @codUt, @dt, @codPartener, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "   " & vbNewLine & _
        "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "				INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr " & vbNewLine & _
        "			END  -- WHILE  	" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbNewLine & _
        "		BEGIN		" & vbNewLine & _
        "		IF @codGrupEchipament IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretEchipament.codPretEchipament,PretEchipament.codEchipament,PretEchipament.Data," & vbNewLine & _
        "					PretEchipament.codPartener, PretEchipament.Moneda, PretEchipament.Pret" & vbNewLine & _
        "				FROM PretEchipament inner join " & vbNewLine & _
        "				(select MAX(Pret) as Pret, P.codEchipament" & vbNewLine & _
        "				from" & vbNewLine & _
        "				(SELECT     PU.codEchipament, PU.Pret as Pret" & vbNewLine & _
        "				FROM         PretEchipament PU INNER JOIN" & vbNewLine & _
        "									  Echipamente ON PU.codEchipament = Echipamente.codEchipament INNER JOIN" & vbNewLine & _
        "									  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament " & vbNewLine & _
        "				where Link_Echipament_GrupEchipament.codGrupEchipament = ' + cast(@codGrupEchipament as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "				group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine
        ' This ELSE pairs with IF @codGrupEchipament IS NOT NULL, so with no group code every
        ' PretEchipament row of equipment that has a group link is staged. PMAX holds one row per
        ' codEchipament, so each price row joins it once and is staged once. Worked example for
        ' the keys: if no codPretEchipament exceeds 50000000, the first copy gets 500000001 and
        ' the next 500000002. If the largest key above 50000000 is 60000000, the copies get
        ' 60000001, 60000002 and so on. The cursor declared here and the one in the preceding
        ' branch share a name, but only one of those branches runs per call.
        sqlResurse = sqlResurse & _
        "		ELSE" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretEchipament.codPretEchipament,PretEchipament.codEchipament,PretEchipament.Data," & vbNewLine & _
        "					PretEchipament.codPartener, PretEchipament.Moneda, PretEchipament.Pret   " & vbNewLine & _
        "			FROM PretEchipament inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codEchipament" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretEchipament.codEchipament, PretEchipament.Pret as Pret" & vbNewLine & _
        "			FROM         PretEchipament INNER JOIN" & vbNewLine & _
        "								  Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament INNER JOIN" & vbNewLine & _
        "								  Link_Echipament_GrupEchipament ON Echipamente.codEchipament = Link_Echipament_GrupEchipament.codEchipament) as P" & vbNewLine & _
        "			group by P.codEchipament) as PMAX on PretEchipament.codEchipament = PMAX.codEchipament " & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "		SELECT * FROM #Preturi   " & vbNewLine & _
        "		   " & vbNewLine & _
        "		OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "		INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			   				   " & vbNewLine & _
        "           SET @codPrNou = NULL " & vbNewLine & _
        "		   " & vbNewLine & _
        "			SELECT @codPrNou = MAX(codPretEchipament)    " & vbNewLine & _
        "			FROM PretEchipament" & vbNewLine & _
        "			WHERE codPretEchipament > 50000000   " & vbNewLine & _
        "" & vbNewLine & _
        "			IF @codPrNou IS NULL   " & vbNewLine & _
        "				SET @codPrNou = 500000001   " & vbNewLine & _
        "			ELSE   " & vbNewLine & _
        "				SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "			   				  				" & vbNewLine & _
        "			INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, codPartener, Moneda, Pret)  " & vbNewLine & _
        "			VALUES (@codPrNou, @codUt, @dt, @codPartener, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "" & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrUt, @codUt, @dt, @codPartener, @mon, @pr " & vbNewLine & _
        "		END  -- WHILE  " & vbNewLine & _
        "	END	" & vbNewLine & _
        "END "
        ' Runs the CREATE for the equipment procedure; it succeeds only while no procedure of that
        ' name exists.
        _NrLiniiAfectate = executeNonQuery(sqlResurse)
#End Region

#Region "indexarePreturiReferintaResurseManopera"
        ' Text of indexarePreturiReferintaResurseManopera. @codCOR and @codCOR2 filter through
        ' Link_Manopera_COR. When @codCOR is NULL, @codCOR2 is not read. With @codCOR set, a NULL
        ' @codCOR2 filters on codCOR alone. @clauzaR needs @codPretManopera for 'pret_selectat'
        ' and @codManopera for 'resursa_selectata'. In 'toate_preturile',
        ' 'preturile_referinta_actuale' and the 'adauga_preturi_referinta_actuale' staging, the
        ' statements for @codCOR NULL read PretManopera alone, without the link tables, so labour
        ' with no COR link is included. Once @codCOR is given, labour without a matching link is
        ' left out.
        sqlResurse = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseManopera]  	  " & vbNewLine & _
        "	@ValoareIndexare FLOAT,  " & vbNewLine & _
        "	@codCOR int = null,  " & vbNewLine & _
        "	@codCOR2 int = null," & vbNewLine & _
        "	@tipIndexare varchar(max) = ''," & vbNewLine & _
        "	@filtru varchar(max) = ''," & vbNewLine & _
        "	@IndexPretNou int = null," & vbNewLine & _
        "	@codManopera int = null," & vbNewLine & _
        "	@codPretManopera int = null" & vbNewLine & _
        "AS   " & vbNewLine & _
        "BEGIN    " & vbNewLine & _
        "	DECLARE @clauzaR varchar(max)" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'" & vbNewLine & _
        "		SET @clauzaR = ' AND PMT.codPretManopera = ' + cast(@codPretManopera as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaR = ' AND PMT.codManopera = ' + cast(@codManopera as varchar(max))" & vbNewLine & _
        "	" & vbNewLine & _
        "	CREATE TABLE #Preturi   " & vbNewLine & _
        "	(   " & vbNewLine & _
        "	codPretManopera int,   " & vbNewLine & _
        "	codManopera int," & vbNewLine
        ' #Preturi mirrors the columns copied into PretManopera. Its order is the order of FETCH
        ' INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr, and the staging SELECT lists must
        ' follow it too. The chunk split falls between two column lines of the CREATE TABLE, which
        ' the preceding vbNewLine keeps apart.
        sqlResurse = sqlResurse & _
        "	Data datetime,      " & vbNewLine & _
        "	IndexPretReferinta int," & vbNewLine & _
        "	Moneda varchar(255)," & vbNewLine & _
        "	Pret FLOAT		" & vbNewLine & _
        "	) " & vbNewLine & _
        "" & vbNewLine & _
        "	IF @tipIndexare = 'toate_preturile'	" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCOR IS NULL   					" & vbNewLine & _
        "			UPDATE PretManopera SET Pret = ROUND(Pret * (1+(CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100)),4)   " & vbNewLine & _
        "			FROM PretManopera		" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NOT NULL  " & vbNewLine & _
        "			BEGIN			 												" & vbNewLine & _
        "			DECLARE @sql varchar(max)" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "					FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbNewLine & _
        "					INNER JOIN Link_Manopera_COR LMTC ON  " & vbNewLine & _
        "					MT.codManopera = LMTC.codManopera" & vbNewLine & _
        "					WHERE LMTC.codCOR = ' + cast(@codCOR as varchar(max))  +" & vbNewLine & _
        "					'AND LMTC.codCOR2 = ' + cast(@codCOR2 as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NULL  " & vbNewLine & _
        "			BEGIN			 						" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbNewLine & _
        "								INNER JOIN Link_Manopera_COR LMTC ON  " & vbNewLine & _
        "								MT.codManopera = LMTC.codManopera" & vbNewLine & _
        "							WHERE LMTC.codCOR = ' + cast(@codCOR as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END		" & vbNewLine & _
        "" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		DECLARE @PrefixPretRef int  " & vbNewLine & _
        "" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codCOR IS NULL   	 " & vbNewLine & _
        "			UPDATE PretManopera SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretManopera" & vbNewLine & _
        "			WHERE IndexPretReferinta = @PrefixPretRef	" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NOT NULL " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbNewLine & _
        "								INNER JOIN Link_Manopera_COR LMTC ON  " & vbNewLine & _
        "								MT.codManopera = LMTC.codManopera" & vbNewLine & _
        "							WHERE PMT.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCOR = ' + cast(@codCOR as varchar(max)) +" & vbNewLine & _
        "								'AND LMTC.codCOR2 = ' + cast(@codCOR2 as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbNewLine & _
        "							INNER JOIN Link_Manopera_COR LMTC ON  " & vbNewLine & _
        "							MT.codManopera = LMTC.codManopera " & vbNewLine & _
        "						WHERE IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max)) + ' AND LMTC.codCOR = ' + cast(@codCOR as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END		  	 " & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCOR IS NULL   	" & vbNewLine & _
        "			UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretManopera inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codManopera" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretManopera.codManopera, PretManopera.Pret as Pret" & vbNewLine & _
        "			FROM         PretManopera INNER JOIN" & vbNewLine & _
        "								  Manopera ON PretManopera.codManopera = Manopera.codManopera INNER JOIN" & vbNewLine & _
        "								  Link_Manopera_COR ON PretManopera.codManopera = Link_Manopera_COR.codManopera) as P" & vbNewLine & _
        "			group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NOT NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretManopera inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codManopera" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbNewLine & _
        "							FROM         PretManopera PMT INNER JOIN" & vbNewLine & _
        "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbNewLine & _
        "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbNewLine & _
        "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + ' and Link_Manopera_COR.codCOR2 = ' + cast(@codCOR2 as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE  IF @codCOR IS NOT NULL AND @codCOR2 IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretManopera SET PretManopera.Pret = ROUND(PMAX.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM PretManopera inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codManopera" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbNewLine & _
        "							FROM         PretManopera PMT INNER JOIN" & vbNewLine & _
        "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbNewLine & _
        "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbNewLine & _
        "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		END" & vbNewLine & _
        "" & vbNewLine
        ' Copies the prices of the latest reference set into new PretManopera rows. These staging
        ' statements compare @codCOR and @codCOR2 directly and append no clause, so @filtru has no
        ' effect in this mode. Each copy keeps codManopera, Data, IndexPretReferinta and Moneda of
        ' its source, so the new rows stay in the same reference set as the originals. With an
        ' empty IndexReferinta, the index is NULL, nothing is staged and nothing is inserted.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrMan int   " & vbNewLine & _
        "		DECLARE @codMan int   " & vbNewLine & _
        "		DECLARE @dt datetime" & vbNewLine & _
        "		DECLARE @idxPrRef int" & vbNewLine & _
        "		DECLARE @mon varchar(255)   " & vbNewLine & _
        "		DECLARE @pr FLOAT   				" & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrNou int   			" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codCOR IS NULL  " & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbNewLine & _
        "				PMT.Moneda, PMT.Pret" & vbNewLine & _
        "			FROM PretManopera PMT" & vbNewLine & _
        "			WHERE IndexPretReferinta = @PrefixPretRef" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NOT NULL  " & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbNewLine & _
        "				PMT.Moneda, PMT.Pret" & vbNewLine & _
        "			FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbNewLine & _
        "					INNER JOIN Link_Manopera_COR LMTC ON  " & vbNewLine & _
        "					MT.codManopera = LMTC.codManopera" & vbNewLine & _
        "				WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR" & vbNewLine & _
        "					AND LMTC.codCOR2 = @codCOR2" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NULL" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PMT.codPretManopera,PMT.codManopera,PMT.Data,PMT.IndexPretReferinta,   " & vbNewLine & _
        "				PMT.Moneda, PMT.Pret" & vbNewLine & _
        "			FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbNewLine & _
        "					INNER JOIN Link_Manopera_COR LMTC ON  " & vbNewLine & _
        "					MT.codManopera = LMTC.codManopera" & vbNewLine & _
        "				WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR					" & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "			SELECT * FROM #Preturi   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "			BEGIN   " & vbNewLine & _
        "				   				   " & vbNewLine & _
        "               SET @codPrNou = NULL " & vbNewLine & _
        "			   " & vbNewLine & _
        "				SELECT @codPrNou = MAX(codPretManopera)    " & vbNewLine & _
        "				FROM PretManopera" & vbNewLine & _
        "				WHERE codPretManopera > 50000000   " & vbNewLine & _
        "   " & vbNewLine & _
        "				IF @codPrNou IS NULL   " & vbNewLine & _
        "					SET @codPrNou = 500000001   " & vbNewLine & _
        "				ELSE   " & vbNewLine & _
        "					SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "				   				  				" & vbNewLine & _
        "				INSERT INTO PretManopera (codPretManopera, codManopera, Data, IndexPretReferinta, Moneda, Pret)  " & vbNewLine & _
        "				VALUES (@codPrNou, @codMan, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "   " & vbNewLine & _
        "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "				INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr " & vbNewLine & _
        "			END  -- WHILE  	" & vbNewLine & _
        "		END	" & vbNewLine
        ' In this mode the statement for @codCOR NULL is static. The two filtered ones are dynamic
        ' and rely on #Preturi being visible inside EXEC. The COR filter and @clauzaR sit inside
        ' P, so they only choose which labour items take part. Every PretManopera row of a chosen
        ' item is then staged with its own Pret and copied once, at that Pret times the factor.
        ' Worked example at +10%: an item with prices 40 and 50 gains two rows at 44.0000 and
        ' 55.0000. With 'pret_selectat' naming only the price of 40, both prices are still copied.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codCOR IS NULL  " & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbNewLine & _
        "					PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbNewLine & _
        "			FROM PretManopera inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codManopera" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretManopera.codManopera, PretManopera.Pret as Pret" & vbNewLine & _
        "			FROM         PretManopera INNER JOIN" & vbNewLine & _
        "								  Manopera ON PretManopera.codManopera = Manopera.codManopera INNER JOIN" & vbNewLine & _
        "								  Link_Manopera_COR ON PretManopera.codManopera = Link_Manopera_COR.codManopera) as P" & vbNewLine & _
        "			group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera" & vbNewLine & _
        "		ELSE IF @codCOR IS NOT NULL AND @codCOR2 IS NOT NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi" & vbNewLine & _
        "							SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbNewLine & _
        "							PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbNewLine & _
        "							FROM PretManopera inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codManopera" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbNewLine & _
        "							FROM         PretManopera PMT INNER JOIN" & vbNewLine & _
        "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbNewLine & _
        "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbNewLine & _
        "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + ' and Link_Manopera_COR.codCOR2 = ' + cast(@codCOR2 as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE  IF @codCOR IS NOT NULL AND @codCOR2 IS NULL  " & vbNewLine & _
        "			BEGIN" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi" & vbNewLine & _
        "							SELECT PretManopera.codPretManopera,PretManopera.codManopera,PretManopera.Data," & vbNewLine & _
        "							PretManopera.IndexPretReferinta, PretManopera.Moneda, PretManopera.Pret" & vbNewLine & _
        "							FROM PretManopera inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codManopera" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PMT.codManopera, PMT.Pret as Pret" & vbNewLine & _
        "							FROM         PretManopera PMT INNER JOIN" & vbNewLine & _
        "												  Manopera ON PMT.codManopera = Manopera.codManopera INNER JOIN" & vbNewLine & _
        "												  Link_Manopera_COR ON PMT.codManopera = Link_Manopera_COR.codManopera" & vbNewLine & _
        "							where Link_Manopera_COR.codCOR = ' + cast(@codCOR as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codManopera) as PMAX on PretManopera.codManopera = PMAX.codManopera'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "		SELECT * FROM #Preturi   " & vbNewLine & _
        "		   " & vbNewLine & _
        "		OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "		INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			   				   " & vbNewLine & _
        "           SET @codPrNou = NULL " & vbNewLine & _
        "		   " & vbNewLine & _
        "			SELECT @codPrNou = MAX(codPretManopera)    " & vbNewLine & _
        "			FROM PretManopera" & vbNewLine & _
        "			WHERE codPretManopera > 50000000   " & vbNewLine & _
        "" & vbNewLine & _
        "			IF @codPrNou IS NULL   " & vbNewLine & _
        "				SET @codPrNou = 500000001   " & vbNewLine & _
        "			ELSE   " & vbNewLine & _
        "				SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "			   				  				" & vbNewLine & _
        "			INSERT INTO PretManopera (codPretManopera, codManopera, Data, IndexPretReferinta, Moneda, Pret)  " & vbNewLine & _
        "			VALUES (@codPrNou, @codMan, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "" & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrMan, @codMan, @dt, @idxPrRef, @mon, @pr " & vbNewLine & _
        "		END  -- WHILE  " & vbNewLine & _
        "	END	" & vbNewLine & _
        "END "
        ' Runs the ALTER for the labour procedure, which must already exist.
        _NrLiniiAfectate = executeNonQuery(sqlResurse)
#End Region

#Region "indexarePreturiReferintaResurseTransport"
        ' Text of indexarePreturiReferintaResurseTransport, created rather than altered. It
        ' follows the equipment procedure over the transport tables, with grouping through
        ' Link_Transport_GrupTransport. The reference set is matched through IndexPretReferinta
        ' rather than Data. @clauzaR needs @codPretTransport for 'pret_selectat' and @codTransport
        ' for 'resursa_selectata'. Unfiltered statements still inner join the group link, so
        ' transport with no group is never indexed.
        sqlResurse = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaResurseTransport]  	  " & vbNewLine & _
        "	@ValoareIndexare FLOAT,  " & vbNewLine & _
        "	@codGrupTransport int = null," & vbNewLine & _
        "	@tipIndexare varchar(max) = ''," & vbNewLine & _
        "	@filtru varchar(max) = ''," & vbNewLine & _
        "	@IndexPretNou int = null," & vbNewLine & _
        "	@codTransport int = null," & vbNewLine & _
        "	@codPretTransport int = null" & vbNewLine & _
        "AS   " & vbNewLine & _
        "BEGIN    " & vbNewLine & _
        "	DECLARE @clauzaR varchar(max)" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'" & vbNewLine & _
        "		SET @clauzaR = ' AND PU.codPretTransport = ' + cast(@codPretTransport as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaR = ' AND PU.codTransport = ' + cast(@codTransport as varchar(max))"
        ' The previous chunk ends its last clause line without vbNewLine, so this continuation
        ' starts with one. Every chunk boundary in this method falls on a line break, so the last
        ' token of one chunk can never merge with the first token of the next.
        sqlResurse = sqlResurse & vbNewLine & _
        "	" & vbNewLine & _
        "	CREATE TABLE #Preturi   " & vbNewLine & _
        "	(   " & vbNewLine & _
        "	codPretTransport int,   " & vbNewLine & _
        "	codTransport int," & vbNewLine & _
        "	Data datetime,      " & vbNewLine & _
        "	IndexPretReferinta int," & vbNewLine & _
        "	Moneda varchar(255)," & vbNewLine & _
        "	Pret FLOAT		" & vbNewLine & _
        "	) " & vbNewLine & _
        "	" & vbNewLine & _
        "	IF @tipIndexare = 'toate_preturile'	" & vbNewLine & _
        "		BEGIN		" & vbNewLine & _
        "		IF @codGrupTransport IS NOT NULL " & vbNewLine & _
        "			BEGIN			 												" & vbNewLine & _
        "			DECLARE @sql varchar(max)" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "					FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbNewLine & _
        "						INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbNewLine & _
        "						U.codTransport = LUGU.codTransport " & vbNewLine & _
        "					WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "				FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbNewLine & _
        "					INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbNewLine & _
        "					U.codTransport = LUGU.codTransport 					" & vbNewLine & _
        "		END								  		 		" & vbNewLine & _
        "	" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		DECLARE @PrefixPretRef int  " & vbNewLine & _
        "" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codGrupTransport IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbNewLine & _
        "							INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbNewLine & _
        "							U.codTransport = LUGU.codTransport " & vbNewLine & _
        "						WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbNewLine & _
        "				INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbNewLine & _
        "				U.codTransport = LUGU.codTransport" & vbNewLine & _
        "			WHERE PU.IndexPretReferinta = @PrefixPretRef		" & vbNewLine & _
        "		END		  	 " & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbNewLine & _
        "		IF @codGrupTransport IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretTransport SET PretTransport.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbNewLine & _
        "							FROM PretTransport inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codTransport" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PU.codTransport, PU.Pret as Pret" & vbNewLine & _
        "							FROM         PretTransport PU INNER JOIN" & vbNewLine & _
        "												  Transport ON PU.codTransport = Transport.codTransport INNER JOIN" & vbNewLine & _
        "												  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport " & vbNewLine & _
        "							where Link_Transport_GrupTransport.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretTransport SET PretTransport.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretTransport inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codTransport" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretTransport.codTransport, PretTransport.Pret as Pret" & vbNewLine & _
        "			FROM         PretTransport INNER JOIN" & vbNewLine & _
        "								  Transport ON PretTransport.codTransport = Transport.codTransport INNER JOIN" & vbNewLine & _
        "								  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport) as P" & vbNewLine & _
        "			group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport " & vbNewLine & _
        "		" & vbNewLine
        ' Stages the latest reference set's transport prices, optionally narrowed to one group and
        ' by @clauzaR. Each staged row is then copied into a new PretTransport row. The copy keeps
        ' codTransport, Data, IndexPretReferinta and Moneda, so new and old rows share the same
        ' index and differ only in key and Pret. A row whose transport belongs to two groups is
        ' staged and copied twice.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrUt int   " & vbNewLine & _
        "		DECLARE @codUt int   " & vbNewLine & _
        "		DECLARE @dt datetime" & vbNewLine & _
        "		DECLARE @idxPrRef int" & vbNewLine & _
        "		DECLARE @mon varchar(255)   " & vbNewLine & _
        "		DECLARE @pr FLOAT   				" & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrNou int   			" & vbNewLine & _
        "		" & vbNewLine & _
        "		IF @codGrupTransport IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PU.codPretTransport,PU.codTransport,PU.Data,PU.IndexPretReferinta,   " & vbNewLine & _
        "				PU.Moneda, PU.Pret" & vbNewLine & _
        "			FROM PretTransport PU INNER JOIN Transport U ON PU.codTransport = U.codTransport" & vbNewLine & _
        "				INNER JOIN Link_Transport_GrupTransport LUGU ON  " & vbNewLine & _
        "				U.codTransport = LUGU.codTransport " & vbNewLine & _
        "			WHERE LUGU.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PU.codPretTransport,PU.codTransport,PU.Data,PU.IndexPretReferinta,   " & vbNewLine & _
        "				PU.Moneda, PU.Pret" & vbNewLine & _
        "			FROM PretTransport PU INNER JOIN   " & vbNewLine & _
        "				Transport U ON PU.codTransport = U.codTransport INNER JOIN   " & vbNewLine & _
        "				Link_Transport_GrupTransport LUGU ON U.codTransport = LUGU.codTransport" & vbNewLine & _
        "			WHERE PU.IndexPretReferinta = @PrefixPretRef			" & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "			SELECT * FROM #Preturi   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "			BEGIN   " & vbNewLine & _
        "				   				   " & vbNewLine & _
        "               SET @codPrNou = NULL " & vbNewLine & _
        "			   " & vbNewLine & _
        "				SELECT @codPrNou = MAX(codPretTransport)    " & vbNewLine & _
        "				FROM PretTransport" & vbNewLine & _
        "				WHERE codPretTransport > 50000000   " & vbNewLine & _
        "   " & vbNewLine & _
        "				IF @codPrNou IS NULL   " & vbNewLine & _
        "					SET @codPrNou = 500000001   " & vbNewLine & _
        "				ELSE   " & vbNewLine & _
        "					SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "				   				  				" & vbNewLine & _
        "				INSERT INTO PretTransport (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)  " & vbNewLine & _
        "				VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "   " & vbNewLine & _
        "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbNewLine & _
        "			END  -- WHILE  	" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbNewLine & _
        "		BEGIN		" & vbNewLine & _
        "		IF @codGrupTransport IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretTransport.codPretTransport,PretTransport.codTransport,PretTransport.Data," & vbNewLine & _
        "					PretTransport.IndexPretReferinta, PretTransport.Moneda, PretTransport.Pret" & vbNewLine & _
        "				FROM PretTransport inner join " & vbNewLine & _
        "				(select MAX(Pret) as Pret, P.codTransport" & vbNewLine & _
        "				from" & vbNewLine & _
        "				(SELECT     PU.codTransport, PU.Pret as Pret" & vbNewLine & _
        "				FROM         PretTransport PU INNER JOIN" & vbNewLine & _
        "									  Transport ON PU.codTransport = Transport.codTransport INNER JOIN" & vbNewLine & _
        "									  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport " & vbNewLine & _
        "				where Link_Transport_GrupTransport.codGrupTransport = ' + cast(@codGrupTransport as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "				group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine
        ' Same key scheme as for equipment, over codPretTransport: MAX+1 above 50000000, 500000001
        ' when that range is empty, read again before every insert. The cursor is FAST_FORWARD, a
        ' read-only forward cursor over #Preturi. It reads the temporary table, not PretTransport,
        ' so the rows this loop inserts are never fed back into it.
        sqlResurse = sqlResurse & _
        "		ELSE" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretTransport.codPretTransport,PretTransport.codTransport,PretTransport.Data," & vbNewLine & _
        "					PretTransport.IndexPretReferinta, PretTransport.Moneda, PretTransport.Pret   " & vbNewLine & _
        "			FROM PretTransport inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codTransport" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretTransport.codTransport, PretTransport.Pret as Pret" & vbNewLine & _
        "			FROM         PretTransport INNER JOIN" & vbNewLine & _
        "								  Transport ON PretTransport.codTransport = Transport.codTransport INNER JOIN" & vbNewLine & _
        "								  Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport) as P" & vbNewLine & _
        "			group by P.codTransport) as PMAX on PretTransport.codTransport = PMAX.codTransport " & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "		SELECT * FROM #Preturi   " & vbNewLine & _
        "		   " & vbNewLine & _
        "		OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			   				   " & vbNewLine & _
        "           SET @codPrNou = NULL " & vbNewLine & _
        "		   " & vbNewLine & _
        "			SELECT @codPrNou = MAX(codPretTransport)    " & vbNewLine & _
        "			FROM PretTransport" & vbNewLine & _
        "			WHERE codPretTransport > 50000000   " & vbNewLine & _
        "" & vbNewLine & _
        "			IF @codPrNou IS NULL   " & vbNewLine & _
        "				SET @codPrNou = 500000001   " & vbNewLine & _
        "			ELSE   " & vbNewLine & _
        "				SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "			   				  				" & vbNewLine & _
        "			INSERT INTO PretTransport (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)  " & vbNewLine & _
        "			VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "" & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbNewLine & _
        "		END  -- WHILE  " & vbNewLine & _
        "	END	" & vbNewLine & _
        "END "
        ' Runs the CREATE for the transport procedure; it succeeds only while no procedure of that
        ' name exists.
        _NrLiniiAfectate = executeNonQuery(sqlResurse)
#End Region

#Region "indexarePreturiReferintaResurseUtilaj"
        ' Text of indexarePreturiReferintaResurseUtilaj. @clauzaR narrows reference rows and needs
        ' @codPretUtilaj or @codUtilaj. @clauzaF narrows offer rows and needs @codPretUtilajOferta
        ' for 'pret_selectat' or @codUtilaj for 'resursa_selectata'. @clauzaF names
        ' PretUtilajOferta and Link_Utilaj_UtilajOferta in full, so it can only follow a FROM that
        ' contains both, and it is appended inside the parentheses of the WHERE, before the
        ' closing ')'. In the offer joins, 'PretUtilajOferta INNER JOIN UtilajOferta ON ... ON
        ' ...' is a nested join. The inner ON pairs an offer price with its offer, and the outer
        ' ON attaches that pair to Link_Utilaj_UtilajOferta. Moving either ON clause changes which
        ' tables it joins.
        sqlResurse = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaResurseUtilaj]  	  " & vbNewLine & _
        "	@ValoareIndexare FLOAT,  " & vbNewLine & _
        "	@codGrupUtilaj int = null," & vbNewLine & _
        "	@tipIndexare varchar(max) = ''," & vbNewLine & _
        "	@filtru varchar(max) = ''," & vbNewLine & _
        "	@IndexPretNou int = null," & vbNewLine & _
        "	@codUtilaj int = null," & vbNewLine & _
        "	@codPretUtilaj int = null," & vbNewLine & _
        "	@codPretUtilajOferta int = null" & vbNewLine & _
        "AS   " & vbNewLine & _
        "BEGIN    " & vbNewLine & _
        "	DECLARE @clauzaR varchar(max)" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'" & vbNewLine & _
        "		SET @clauzaR = ' AND PU.codPretUtilaj = ' + cast(@codPretUtilaj as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaR = ' AND PU.codUtilaj = ' + cast(@codUtilaj	as varchar(max))" & vbNewLine & _
        "	" & vbNewLine & _
        "	CREATE TABLE #Preturi   " & vbNewLine & _
        "	(   " & vbNewLine & _
        "	codPretUtilaj int,   " & vbNewLine & _
        "	codUtilaj int," & vbNewLine & _
        "	Data datetime,      " & vbNewLine & _
        "	IndexPretReferinta int," & vbNewLine & _
        "	Moneda varchar(255)," & vbNewLine & _
        "	Pret FLOAT		" & vbNewLine & _
        "	) " & vbNewLine & _
        "" & vbNewLine & _
        "	DECLARE @clauzaF varchar(max)" & vbNewLine & _
        "	IF @filtru = 'pret_selectat'" & vbNewLine & _
        "		SELECT @clauzaF = ' AND PretUtilajOferta.codPretUtilajOferta = ' + cast(@codPretUtilajOferta as varchar(max))" & vbNewLine & _
        "	ELSE IF @filtru = 'resursa_selectata'" & vbNewLine & _
        "		SELECT @clauzaF = ' AND Link_Utilaj_UtilajOferta.codUtilaj = ' + cast(@codUtilaj as varchar(max))" & vbNewLine & _
        "" & vbNewLine & _
        "	IF @tipIndexare = 'toate_preturile'	" & vbNewLine & _
        "		BEGIN		" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 												" & vbNewLine & _
        "			DECLARE @sql varchar(max)" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "					FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "						INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "						U.codUtilaj = LUGU.codUtilaj " & vbNewLine & _
        "					WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "				FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "					INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "					U.codUtilaj = LUGU.codUtilaj 			" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        " 			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PretUtilajOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbNewLine & _
        "										  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "										  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbNewLine & _
        "										  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbNewLine & _
        "										  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "										  PretUtilajOferta INNER JOIN" & vbNewLine & _
        "										  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbNewLine & _
        "										  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & vbNewLine & _
        "							WHERE     (GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ')'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PretUtilajOferta.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbNewLine & _
        "						  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "						  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbNewLine & _
        "						  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbNewLine & _
        "						  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "						  PretUtilajOferta INNER JOIN" & vbNewLine & _
        "						  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbNewLine & _
        "						  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & vbNewLine & _
        "		END				" & vbNewLine
        ' 'preturile_referinta' changes PretUtilaj through the group link. With @codGrupUtilaj
        ' NULL, every machine that has a group link is indexed once, however many groups it is in,
        ' since UPDATE ... FROM writes each row a single time.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'preturile_referinta'	" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "							INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "							U.codUtilaj = LUGU.codUtilaj " & vbNewLine & _
        "						WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "				INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "				U.codUtilaj = LUGU.codUtilaj 				  		 		" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_favorite'	" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL  " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PretUtilajOferta.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "							FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbNewLine & _
        "										  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "										  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbNewLine & _
        "										  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbNewLine & _
        "										  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "										  PretUtilajOferta INNER JOIN" & vbNewLine & _
        "										  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbNewLine & _
        "										  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta" & vbNewLine & _
        "							WHERE     (GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ')'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PretUtilajOferta.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbNewLine & _
        "						  Utilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "						  Link_Utilaj_UtilajOferta ON Link_Utilaj_GrupUtilaj.codUtilaj = Link_Utilaj_UtilajOferta.codUtilaj INNER JOIN" & vbNewLine & _
        "						  GrupUtilaj ON Link_Utilaj_GrupUtilaj.codGrupUtilaj = GrupUtilaj.codGrupUtilaj INNER JOIN" & vbNewLine & _
        "						  PretUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = PretUtilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "						  PretUtilajOferta INNER JOIN" & vbNewLine & _
        "						  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta ON " & vbNewLine & _
        "						  Link_Utilaj_UtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta						" & vbNewLine & _
        "		END" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		DECLARE @PrefixPretRef datetime  " & vbNewLine & _
        "" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)" & vbNewLine & _
        "" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)" & vbNewLine & _
        "						FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "							INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "							U.codUtilaj = LUGU.codUtilaj " & vbNewLine & _
        "						WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PU SET PU.Pret = ROUND(PU.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "				INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "				U.codUtilaj = LUGU.codUtilaj" & vbNewLine & _
        "			WHERE PU.IndexPretReferinta = @PrefixPretRef		" & vbNewLine & _
        "		END		  	 " & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_referinta_maxime'" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbNewLine & _
        "							FROM PretUtilaj inner join " & vbNewLine & _
        "							(select MAX(Pret) as Pret, P.codUtilaj" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PU.codUtilaj, PU.Pret as Pret" & vbNewLine & _
        "							FROM         PretUtilaj PU INNER JOIN" & vbNewLine & _
        "												  Utilaj ON PU.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "												  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj " & vbNewLine & _
        "							where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "							group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretUtilaj SET PretUtilaj.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretUtilaj inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codUtilaj" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretUtilaj.codUtilaj, PretUtilaj.Pret as Pret" & vbNewLine & _
        "			FROM         PretUtilaj INNER JOIN" & vbNewLine & _
        "								  Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "								  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj) as P" & vbNewLine & _
        "			group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj " & vbNewLine
        ' This ELSE IF has no BEGIN, so it governs only the IF...ELSE on @codGrupUtilaj that
        ' follows. P gathers the offer prices of offers linked to a machine that has a group link.
        ' PMAX groups them per codUtilajOferta, and the SET reads PMAX.Pret, so MAX(Data) does not
        ' affect the result. Worked example at +10%: an offer with prices 80 and 90 ends with both
        ' rows at 99.0000. An offer linked to several machines appears several times in P, which
        ' leaves MAX unchanged. @clauzaF can be spliced into P because its FROM contains both
        ' PretUtilajOferta and Link_Utilaj_UtilajOferta.
        sqlResurse = sqlResurse & _
        "	else IF @tipIndexare = 'preturile_favorite_actuale'" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbNewLine & _
        "							FROM PretUtilajOferta inner join " & vbNewLine & _
        "							(select MAX(Data) as Data, P.codUtilajOferta, Max(Pret) as Pret" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbNewLine & _
        "							FROM         PretUtilajOferta INNER JOIN" & vbNewLine & _
        "													  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "													  Link_Utilaj_UtilajOferta ON " & vbNewLine & _
        "													  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "													  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "													  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj " & vbNewLine & _
        "							where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ') as P" & vbNewLine & _
        "							group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretUtilajOferta inner join " & vbNewLine & _
        "			(select MAX(Data) as Data, P.codUtilajOferta, Max(Pret) as Pret" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbNewLine & _
        "			FROM         PretUtilajOferta INNER JOIN" & vbNewLine & _
        "									  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "									  Link_Utilaj_UtilajOferta ON " & vbNewLine & _
        "									  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "									  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "									  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj) as P" & vbNewLine & _
        "			group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta	" & vbNewLine & _
        "	ELSE IF @tipIndexare = 'preturile_favorite_maxime'" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PMAX.Pret * (1+ ' + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) + '/100),4)   " & vbNewLine & _
        "							FROM PretUtilajOferta inner join " & vbNewLine & _
        "							(select Max(Pret) as Pret, P.codUtilajOferta" & vbNewLine & _
        "							from" & vbNewLine & _
        "							(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbNewLine & _
        "							FROM         PretUtilajOferta INNER JOIN" & vbNewLine & _
        "													  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "													  Link_Utilaj_UtilajOferta ON " & vbNewLine & _
        "													  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "													  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "													  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj " & vbNewLine & _
        "							where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaF + ') as P" & vbNewLine & _
        "							group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta'" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			UPDATE PretUtilajOferta SET PretUtilajOferta.Pret = ROUND(PMAX.Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM PretUtilajOferta inner join " & vbNewLine & _
        "			(select  Max(Pret) as Pret, P.codUtilajOferta" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretUtilajOferta.codUtilajOferta, PretUtilajOferta.Pret as Pret, PretUtilajOferta.Data as Data" & vbNewLine & _
        "			FROM         PretUtilajOferta INNER JOIN" & vbNewLine & _
        "									  UtilajOferta ON PretUtilajOferta.codUtilajOferta = UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "									  Link_Utilaj_UtilajOferta ON " & vbNewLine & _
        "									  UtilajOferta.codUtilajOferta = Link_Utilaj_UtilajOferta.codUtilajOferta INNER JOIN" & vbNewLine & _
        "									  Utilaj ON Link_Utilaj_UtilajOferta.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "									  Link_Utilaj_GrupUtilaj ON Link_Utilaj_GrupUtilaj.codUtilaj = Utilaj.codUtilaj) as P" & vbNewLine & _
        "			group by P.codUtilajOferta) as PMAX on PretUtilajOferta.codUtilajOferta = PMAX.codUtilajOferta	" & vbNewLine
        ' Same staging and copy scheme as for transport, over PretUtilaj. The latest set's rows,
        ' optionally narrowed to one group and by @clauzaR, are staged in #Preturi. Each becomes a
        ' new row with key MAX+1 above 50000000 and Pret times the factor, keeping codUtilaj,
        ' Data, IndexPretReferinta and Moneda. #Preturi columns and FETCH INTO @codPrUt, @codUt,
        ' @dt, @idxPrRef, @mon, @pr are positional and must stay in the same order.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_actuale'" & vbNewLine & _
        "		BEGIN" & vbNewLine & _
        "		SELECT @PrefixPretRef = IndexPretReferinta FROM IndexReferinta where DataPretReferinta = " & vbNewLine & _
        "			(select MAX(DataPretReferinta) from IndexReferinta)  " & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrUt int   " & vbNewLine & _
        "		DECLARE @codUt int   " & vbNewLine & _
        "		DECLARE @dt datetime" & vbNewLine & _
        "		DECLARE @idxPrRef int" & vbNewLine & _
        "		DECLARE @mon varchar(255)   " & vbNewLine & _
        "		DECLARE @pr FLOAT   				" & vbNewLine & _
        "	   " & vbNewLine & _
        "		DECLARE @codPrNou int   			" & vbNewLine & _
        "		" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PU.codPretUtilaj,PU.codUtilaj,PU.Data,PU.IndexPretReferinta,   " & vbNewLine & _
        "				PU.Moneda, PU.Pret" & vbNewLine & _
        "			FROM PretUtilaj PU INNER JOIN Utilaj U ON PU.codUtilaj = U.codUtilaj" & vbNewLine & _
        "				INNER JOIN Link_Utilaj_GrupUtilaj LUGU ON  " & vbNewLine & _
        "				U.codUtilaj = LUGU.codUtilaj " & vbNewLine & _
        "			WHERE LUGU.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + ' AND PU.IndexPretReferinta = ' + cast(@PrefixPretRef as varchar(max))" & vbNewLine & _
        "			SELECT @sql = @sql + @clauzaR" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PU.codPretUtilaj,PU.codUtilaj,PU.Data,PU.IndexPretReferinta,   " & vbNewLine & _
        "				PU.Moneda, PU.Pret" & vbNewLine & _
        "			FROM PretUtilaj PU INNER JOIN   " & vbNewLine & _
        "				Utilaj U ON PU.codUtilaj = U.codUtilaj INNER JOIN   " & vbNewLine & _
        "				Link_Utilaj_GrupUtilaj LUGU ON U.codUtilaj = LUGU.codUtilaj" & vbNewLine & _
        "			WHERE PU.IndexPretReferinta = @PrefixPretRef			" & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "			SELECT * FROM #Preturi   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "			BEGIN   " & vbNewLine & _
        "				   				   " & vbNewLine & _
        "               SET @codPrNou = NULL " & vbNewLine & _
        "			   " & vbNewLine & _
        "				SELECT @codPrNou = MAX(codPretUtilaj)    " & vbNewLine & _
        "				FROM PretUtilaj" & vbNewLine & _
        "				WHERE codPretUtilaj > 50000000   " & vbNewLine & _
        "   " & vbNewLine & _
        "				IF @codPrNou IS NULL   " & vbNewLine & _
        "					SET @codPrNou = 500000001   " & vbNewLine & _
        "				ELSE   " & vbNewLine & _
        "					SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "				   				  				" & vbNewLine & _
        "				INSERT INTO PretUtilaj (codPretUtilaj, codUtilaj, Data, IndexPretReferinta, Moneda, Pret)  " & vbNewLine & _
        "				VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "   " & vbNewLine & _
        "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "				INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbNewLine & _
        "			END  -- WHILE  	" & vbNewLine & _
        "		END" & vbNewLine
        ' As for equipment, the join to PMAX only picks which machines take part. Every PretUtilaj
        ' row of a chosen machine is staged with its own Pret, so each copy is that row's price
        ' times the factor. Worked example at +10%: a machine with prices 200 and 300 gains rows
        ' at 220.0000 and 330.0000.
        sqlResurse = sqlResurse & _
        "	ELSE IF @tipIndexare = 'adauga_preturi_referinta_maxime'						  " & vbNewLine & _
        "		BEGIN		" & vbNewLine & _
        "		IF @codGrupUtilaj IS NOT NULL " & vbNewLine & _
        "			BEGIN			 															" & vbNewLine & _
        "			SELECT @sql = 'INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretUtilaj.codPretUtilaj,PretUtilaj.codUtilaj,PretUtilaj.Data," & vbNewLine & _
        "					PretUtilaj.IndexPretReferinta, PretUtilaj.Moneda, PretUtilaj.Pret" & vbNewLine & _
        "				FROM PretUtilaj inner join " & vbNewLine & _
        "				(select MAX(Pret) as Pret, P.codUtilaj" & vbNewLine & _
        "				from" & vbNewLine & _
        "				(SELECT     PU.codUtilaj, PU.Pret as Pret" & vbNewLine & _
        "				FROM         PretUtilaj PU INNER JOIN" & vbNewLine & _
        "									  Utilaj ON PU.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "									  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj " & vbNewLine & _
        "				where Link_Utilaj_GrupUtilaj.codGrupUtilaj = ' + cast(@codGrupUtilaj as varchar(max)) + @clauzaR + ') as P" & vbNewLine & _
        "				group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj'			" & vbNewLine & _
        "			EXEC(@sql)" & vbNewLine & _
        "			END	" & vbNewLine & _
        "		ELSE" & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PretUtilaj.codPretUtilaj,PretUtilaj.codUtilaj,PretUtilaj.Data," & vbNewLine & _
        "					PretUtilaj.IndexPretReferinta, PretUtilaj.Moneda, PretUtilaj.Pret   " & vbNewLine & _
        "			FROM PretUtilaj inner join " & vbNewLine & _
        "			(select MAX(Pret) as Pret, P.codUtilaj" & vbNewLine & _
        "			from" & vbNewLine & _
        "			(SELECT     PretUtilaj.codUtilaj, PretUtilaj.Pret as Pret" & vbNewLine & _
        "			FROM         PretUtilaj INNER JOIN" & vbNewLine & _
        "								  Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj INNER JOIN" & vbNewLine & _
        "								  Link_Utilaj_GrupUtilaj ON Utilaj.codUtilaj = Link_Utilaj_GrupUtilaj.codUtilaj) as P" & vbNewLine & _
        "			group by P.codUtilaj) as PMAX on PretUtilaj.codUtilaj = PMAX.codUtilaj " & vbNewLine & _
        "" & vbNewLine & _
        "		DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "		SELECT * FROM #Preturi   " & vbNewLine & _
        "		   " & vbNewLine & _
        "		OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "		FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "		INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr" & vbNewLine & _
        "" & vbNewLine & _
        "		WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			   				   " & vbNewLine & _
        "           SET @codPrNou = NULL " & vbNewLine & _
        "		   " & vbNewLine & _
        "			SELECT @codPrNou = MAX(codPretUtilaj)    " & vbNewLine & _
        "			FROM PretUtilaj" & vbNewLine & _
        "			WHERE codPretUtilaj > 50000000   " & vbNewLine & _
        "" & vbNewLine & _
        "			IF @codPrNou IS NULL   " & vbNewLine & _
        "				SET @codPrNou = 500000001   " & vbNewLine & _
        "			ELSE   " & vbNewLine & _
        "				SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "			   				  				" & vbNewLine & _
        "			INSERT INTO PretUtilaj (codPretUtilaj, codUtilaj, Data, IndexPretReferinta, Moneda, Pret)  " & vbNewLine & _
        "			VALUES (@codPrNou, @codUt, @dt, @idxPrRef, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4))   " & vbNewLine & _
        "" & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codPrUt, @codUt, @dt, @idxPrRef, @mon, @pr " & vbNewLine & _
        "		END  -- WHILE  " & vbNewLine & _
        "	END	" & vbNewLine & _
        "END "
        ' Runs the ALTER for the machinery procedure, which must already exist.
        _NrLiniiAfectate = executeNonQuery(sqlResurse)
#End Region

#Region "indexarePreturiUtilajOferta"
        ' Text of indexarePreturiUtilajOferta, which indexes the offer prices of one supplier,
        ' @codPartener. With @PreturiRecente = 1, only the rows dated at their offer's own latest
        ' Data are used, through a correlated MAX per codUtilajOferta. Two rows sharing that
        ' latest date are both taken. Any other non-null value takes all of the supplier's rows.
        ' NULL satisfies neither IF @PreturiRecente = 1 nor IF @PreturiRecente <> 1, so the
        ' procedure then changes nothing. @Suprascriere = 1 selects the UPDATE branch. 0 or NULL
        ' falls to the ELSE, which adds indexed copies instead. The percentage goes through the
        ' same decimal(10,5) step as in the other procedures. #Preturi columns (codUtilajOferta,
        ' codPretUtilajOferta, Pret, Data, Moneda) line up with the staging SELECT and with FETCH
        ' INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon. Both are positional, so all three must change
        ' together.
        sqlResurse = "CREATE PROCEDURE [dbo].[indexarePreturiUtilajOferta]    " & vbNewLine & _
        "	@codPartener int,   " & vbNewLine & _
        "	@ValoareIndexare FLOAT,   " & vbNewLine & _
        "	@PreturiRecente bit,   " & vbNewLine & _
        "	@Suprascriere bit,   " & vbNewLine & _
        "	@DataInceput Datetime = NULL   " & vbNewLine & _
        "AS   " & vbNewLine & _
        "BEGIN   " & vbNewLine & _
        "   " & vbNewLine & _
        "	CREATE TABLE #Preturi   " & vbNewLine & _
        "	(   " & vbNewLine & _
        "		codUtilajOferta int,   " & vbNewLine & _
        "		codPretUtilajOferta int,   " & vbNewLine & _
        "		Pret FLOAT,   " & vbNewLine & _
        "		Data datetime,   " & vbNewLine & _
        "		Moneda varchar(255)   " & vbNewLine & _
        "	)   " & vbNewLine & _
        "	   " & vbNewLine & _
        "	DECLARE @codUtOf int   " & vbNewLine & _
        "	DECLARE @codPrUtOf int   " & vbNewLine & _
        "	DECLARE @pr FLOAT   " & vbNewLine & _
        "	DECLARE @dt datetime   " & vbNewLine & _
        "	DECLARE @mon varchar(255)   " & vbNewLine & _
        "   " & vbNewLine & _
        "	DECLARE @codPrNou int   " & vbNewLine & _
        "	DECLARE @dtPrNou DateTime   " & vbNewLine & _
        "   " & vbNewLine & _
        "    IF @PreturiRecente = 1    " & vbNewLine & _
        "	BEGIN   " & vbNewLine & _
        "		IF @Suprascriere = 1   " & vbNewLine & _
        "			UPDATE PretUtilajOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM Parteneri P INNER JOIN   " & vbNewLine & _
        "				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbNewLine & _
        "				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbNewLine & _
        "			WHERE P.codPartener = @codPartener    " & vbNewLine & _
        "				AND PMO.Data =    " & vbNewLine & _
        "					(   " & vbNewLine & _
        "						SELECT MAX(Data)    " & vbNewLine & _
        "						FROM PretUtilajOferta   " & vbNewLine & _
        "						WHERE codUtilajOferta = MO.codUtilajOferta   " & vbNewLine & _
        "					) 		   " & vbNewLine & _
        "		ELSE   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PMO.codUtilajOferta,PMO.codPretUtilajOferta,PMO.Pret,PMO.Data,   " & vbNewLine & _
        "				PMO.Moneda   " & vbNewLine & _
        "			FROM Parteneri P INNER JOIN   " & vbNewLine & _
        "				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbNewLine & _
        "				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbNewLine & _
        "			WHERE P.codPartener = @codPartener    " & vbNewLine & _
        "				AND PMO.Data =    " & vbNewLine & _
        "					(   " & vbNewLine & _
        "						SELECT MAX(Data)    " & vbNewLine & _
        "						FROM PretUtilajOferta   " & vbNewLine & _
        "						WHERE codUtilajOferta = MO.codUtilajOferta   " & vbNewLine & _
        "					)    " & vbNewLine & _
        "			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "			SELECT * FROM #Preturi   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "			BEGIN   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				   " & vbNewLine & _
        "               SET @codPrNou = NULL " & vbNewLine & _
        "			   " & vbNewLine & _
        "				SELECT @codPrNou = MAX(codPretUtilajOferta)    " & vbNewLine & _
        "				FROM PretUtilajOferta   " & vbNewLine & _
        "				WHERE codPretUtilajOferta > 50000000   " & vbNewLine & _
        "   " & vbNewLine & _
        "				IF @codPrNou IS NULL   " & vbNewLine & _
        "					SET @codPrNou = 500000001   " & vbNewLine & _
        "				ELSE   " & vbNewLine & _
        "					SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				SET @dtPrNou = @DataInceput   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				WHILE EXISTS(SELECT * FROM PretUtilajOferta WHERE codUtilajOferta = @codUtOf AND Data = @dtPrNou)   " & vbNewLine & _
        "				BEGIN   " & vbNewLine & _
        "					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbNewLine & _
        "				END   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				INSERT INTO PretUtilajOferta (codUtilajOferta, codPretUtilajOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbNewLine & _
        "				VALUES (@codUtOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4),0)   " & vbNewLine & _
        "   " & vbNewLine & _
        "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "				INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbNewLine & _
        "			END  -- WHILE   " & vbNewLine & _
        "   " & vbNewLine & _
        "		END -- ELSE   " & vbNewLine & _
        "	END -- IF   " & vbNewLine
        ' Both branches give each copy a new key by the MAX+1 scheme above 50000000. They pick its
        ' date starting from @DataInceput: while the offer already has a row on @dtPrNou, the date
        ' moves one day later. Worked example: with @DataInceput on day D and rows for the offer
        ' on D and D+1, the copy lands on D+2. The check runs again for every copy and sees the
        ' copies already inserted, so several rows of one offer copied in one call land on
        ' consecutive free days. If @DataInceput is left NULL, Data = NULL is never true, the
        ' inner loop exits at once and every copy is dated NULL. New rows get IndexPretReferinta 0
        ' and keep the source Moneda. Staged rows come from #Preturi, not from PretUtilajOferta,
        ' so the cursor never meets the rows this loop adds.
        sqlResurse = sqlResurse & _
        "	ELSE   " & vbNewLine & _
        "	IF @PreturiRecente <> 1   " & vbNewLine & _
        "	BEGIN   " & vbNewLine & _
        "		IF @Suprascriere = 1   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			UPDATE PretUtilajOferta SET Pret = ROUND(Pret * (1+CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max))/100),4)   " & vbNewLine & _
        "			FROM Parteneri P INNER JOIN   " & vbNewLine & _
        "				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbNewLine & _
        "				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbNewLine & _
        "			WHERE P.codPartener = @codPartener 		   " & vbNewLine & _
        "		END -- IF   " & vbNewLine & _
        "		ELSE   " & vbNewLine & _
        "		BEGIN   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			INSERT INTO #Preturi   " & vbNewLine & _
        "			SELECT PMO.codUtilajOferta,PMO.codPretUtilajOferta,PMO.Pret,PMO.Data,   " & vbNewLine & _
        "				PMO.Moneda   " & vbNewLine & _
        "			FROM Parteneri P INNER JOIN   " & vbNewLine & _
        "				UtilajOferta MO ON P.codPartener = MO.codPartener INNER JOIN   " & vbNewLine & _
        "				PretUtilajOferta PMO ON MO.codUtilajOferta = PMO.codUtilajOferta   " & vbNewLine & _
        "			WHERE P.codPartener = @codPartener    " & vbNewLine & _
        "				   " & vbNewLine & _
        "			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR   " & vbNewLine & _
        "			SELECT * FROM #Preturi   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			OPEN cursor_inserarePreturiNoi   " & vbNewLine & _
        "			FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "			INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbNewLine & _
        "			   " & vbNewLine & _
        "			WHILE @@FETCH_STATUS = 0   " & vbNewLine & _
        "			BEGIN   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				   " & vbNewLine & _
        "               SET @codPrNou = NULL " & vbNewLine & _
        "			   " & vbNewLine & _
        "				SELECT @codPrNou = MAX(codPretUtilajOferta)    " & vbNewLine & _
        "				FROM PretUtilajOferta   " & vbNewLine & _
        "				WHERE codPretUtilajOferta > 50000000   " & vbNewLine & _
        "   " & vbNewLine & _
        "				IF @codPrNou IS NULL   " & vbNewLine & _
        "					SET @codPrNou = 500000001   " & vbNewLine & _
        "				ELSE   " & vbNewLine & _
        "					SET @codPrNou = @codPrNou + 1   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				SET @dtPrNou = @DataInceput   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				WHILE EXISTS(SELECT * FROM PretUtilajOferta WHERE codUtilajOferta = @codUtOf AND Data = @dtPrNou)   " & vbNewLine & _
        "				BEGIN   " & vbNewLine & _
        "					SET @dtPrNou = DATEADD(d,1,@dtPrNou)   " & vbNewLine & _
        "				END   " & vbNewLine & _
        "				   " & vbNewLine & _
        "				INSERT INTO PretUtilajOferta (codUtilajOferta, codPretUtilajOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbNewLine & _
        "				VALUES (@codUtOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + CAST(CAST(@ValoareIndexare AS decimal(10,5)) AS varchar(max)) / 100),4),0)   " & vbNewLine & _
        "   " & vbNewLine & _
        "				FETCH NEXT FROM cursor_inserarePreturiNoi   " & vbNewLine & _
        "				INTO @codUtOf, @codPrUtOf, @pr, @dt, @mon   " & vbNewLine & _
        "			END  -- WHILE   " & vbNewLine & _
        "   " & vbNewLine & _
        "		END -- ELSE   " & vbNewLine & _
        "		   " & vbNewLine & _
        "		   " & vbNewLine & _
        "	END -- IF   " & vbNewLine & _
        "	   " & vbNewLine & _
        "END   "
        ' Runs the CREATE for the offer-price procedure. As the last call of the method, its
        ' result is the one _NrLiniiAfectate keeps.
        _NrLiniiAfectate = executeNonQuery(sqlResurse)
#End Region
    End Sub

End Class
