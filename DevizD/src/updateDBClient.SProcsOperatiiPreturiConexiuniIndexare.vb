' Installs a group of SQL Server stored procedures. They add, read, edit, count and delete
' PretMaterialOferta rows, read and delete MaterialOferta data, manage links between
' MaterialOferta and MaterialTehnologic, and index a partner's prices by a percentage. One method
' sends T-SQL text through executeNonQuery: for each procedure it first runs an IF OBJECT_ID ...
' DROP batch and then a CREATE PROCEDURE batch, so a rerun replaces the procedures instead of
' failing because they already exist. The two statements go as separate calls because CREATE
' PROCEDURE must start its own batch. Each call's return value is stored in _NrLiniiAfectate,
' overwriting the one before.
Option Compare Text

Partial Public Class updateDBClient

    ''' <summary>
    ''' Runs the drop-then-create pairs in a fixed sequence. None of the procedures it creates calls
    ''' another, so the pairs do not depend on each other's order. Within a pair, the drop must come
    ''' first.
    ''' </summary>
    Private Sub sesiunea_000_0008____000_0009_Galrilor_SProcsOperatiiPreturiConexiuniIndexare()
        ' OBJECT_ID with type 'P' checks only for a stored procedure of that name, so the DROP
        ' runs only when one exists and a first install does not fail on a missing object.
        Dim sqlString As String = "IF OBJECT_ID ( 'dbo.adaugaPretMaterialOferta', 'P' ) IS NOT NULL " 
        sqlString = sqlString & vbCrLf & "DROP PROCEDURE dbo.adaugaPretMaterialOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' The new key is one more than the largest codPretMaterialOferta below 100000000, or
        ' 50000001 when there is none or that maximum is under 50000000; keys at or above
        ' 100000000 never affect it. Example: a highest key of 50000123 gives 50000124, while a
        ' highest key of 4200 gives 50000001. Data, Moneda and Pret are stored as passed.
        sqlString = "CREATE PROCEDURE [dbo].[adaugaPretMaterialOferta] " & vbCrLf & _
"	@codMaterialOferta int, " & vbCrLf & _
"	@Pret FLOAT, " & vbCrLf & _
"	@Data datetime, " & vbCrLf & _
"	@Moneda varchar(255) " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    DECLARE @codPMONou int " & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
"	WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codPMONou IS NULL OR @codPMONou < 50000000 " & vbCrLf & _
"		SET @codPMONou = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPMONou = @codPMONou + 1 " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf & _
"	VALUES (@codMaterialOferta, @codPMONou, @Data, @Moneda, @Pret) " & vbCrLf & _
" " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.getNrPreturiMaterialOfertaData', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.getNrPreturiMaterialOfertaData;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Returns the count as a one-row result set, not an output parameter, matching Data on the
        ' full datetime, so another time of day counts as another date. When
        ' @codPretMaterialOferta is given, that row is left out, so checking a row against its own
        ' date gives 0 unless another row shares it.
        sqlString = "CREATE PROCEDURE [dbo].[getNrPreturiMaterialOfertaData] " & vbCrLf & _
"	@codMaterialOferta int, " & vbCrLf & _
"	@DataPret datetime, " & vbCrLf & _
"	@codPretMaterialOferta int = NULL " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	 " & vbCrLf & _
"	IF @codPretMaterialOferta IS NULL " & vbCrLf & _
"		SELECT COUNT(*)  " & vbCrLf & _
"		FROM PretMaterialOferta " & vbCrLf & _
"		WHERE codMaterialOferta = @codMaterialOferta AND  " & vbCrLf & _
"			Data = @DataPret " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SELECT COUNT(*)  " & vbCrLf & _
"		FROM PretMaterialOferta " & vbCrLf & _
"		WHERE codMaterialOferta = @codMaterialOferta AND  " & vbCrLf & _
"			Data = @DataPret AND codPretMaterialOferta <> @codPretMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.modificaPretMaterialOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.modificaPretMaterialOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Overwrites date, price and currency of the row with the given key; codMaterialOferta is
        ' not touched. There is no SET NOCOUNT ON, so the UPDATE's row count is reported, and a
        ' key that matches nothing changes no row and raises no error.
        sqlString = "CREATE PROCEDURE [dbo].[modificaPretMaterialOferta] " & vbCrLf & _
"	@codPretMaterialOferta int, " & vbCrLf & _
"	@DataPret datetime, " & vbCrLf & _
"	@Pret FLOAT, " & vbCrLf & _
"	@Moneda varchar(255) " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	UPDATE PretMaterialOferta SET Data = @DataPret, Pret = @Pret, Moneda = @Moneda " & vbCrLf & _
"	WHERE codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.getDatePretMaterialOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.getDatePretMaterialOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Fills the outputs from the price row, its MaterialOferta and that material's partner.
        ' All joins are inner, so a missing price, material or partner row selects nothing, and
        ' the outputs then keep whatever values the caller passed in.
        sqlString = "CREATE PROCEDURE [dbo].[getDatePretMaterialOferta] " & vbCrLf & _
"	@codPretMaterialOferta int, " & vbCrLf & _
"	@codMaterialOferta int OUT, " & vbCrLf & _
"	@DenumireMaterialOferta varchar(255) OUT,	 " & vbCrLf & _
"	@DenumirePartener varchar(255) OUT, " & vbCrLf & _
"	@DataPret datetime OUT, " & vbCrLf & _
"	@Pret FLOAT OUT, " & vbCrLf & _
"	@Moneda varchar(255) OUT " & vbCrLf & _
" " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    SELECT @codMaterialOferta = PMO.codMaterialOferta, @denumireMaterialOferta = MO.Denumire, " & vbCrLf & _
"		@DenumirePartener = P.Denumire, @DataPret = PMO.Data, @Pret = PMO.Pret, " & vbCrLf & _
"		@Moneda = PMO.Moneda " & vbCrLf & _
"	FROM PretMaterialOferta PMO INNER JOIN MaterialOferta MO ON  " & vbCrLf & _
"		PMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN Parteneri P ON  " & vbCrLf & _
"		MO.codPartener = P.codPartener " & vbCrLf & _
"	WHERE PMO.codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.getNrBazePretLegateDeOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.getNrBazePretLegateDeOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Counts links from price rows into BazaPret through Link_BazaPret_Material, and only link
        ' rows whose BazaPret row exists are counted. @codMaterialOferta wins when both parameters
        ' are given and covers every price of that material; otherwise @codPretMaterialOferta
        ' covers that one price. With both NULL the result is -1, which a caller can tell apart
        ' from a real 0. Example: a material whose two prices have 1 and 3 linked bases gives 4.
        sqlString = "CREATE PROCEDURE [dbo].[getNrBazePretLegateDeOferta] " & vbCrLf & _
"	@codMaterialOferta int = NULL, " & vbCrLf & _
"	@codPretMaterialOferta int = NULL " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	IF @codMaterialOferta IS NOT NULL " & vbCrLf & _
"		SELECT COUNT(*) FROM MaterialOferta MO INNER JOIN PretMaterialOferta PMO ON " & vbCrLf & _
"			MO.codMaterialOferta = PMO.codMaterialOferta INNER JOIN Link_BazaPret_Material LBPM " & vbCrLf & _
"			ON PMO.codPretMaterialOferta = LBPM.codPretMaterialOferta INNER JOIN " & vbCrLf & _
"			BazaPret BP ON LBPM.codBazaPret = BP.codBazaPret " & vbCrLf & _
"		WHERE MO.codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		IF @codPretMaterialOferta IS NOT NULL " & vbCrLf & _
"			SELECT COUNT(*) FROM PretMaterialOferta PMO INNER JOIN Link_BazaPret_Material LBPM " & vbCrLf & _
"				ON PMO.codPretMaterialOferta = LBPM.codPretMaterialOferta INNER JOIN " & vbCrLf & _
"				BazaPret BP ON LBPM.codBazaPret = BP.codBazaPret " & vbCrLf & _
"			WHERE PMO.codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf & _
"		ELSE " & vbCrLf & _
"			SELECT -1 " & vbCrLf & _
"END"
        _NrLiniiAfectate = executeNonQuery(sqlString) 
        sqlString = "IF OBJECT_ID ( 'dbo.stergePretMaterialOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.stergePretMaterialOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Deletes the price row with the given key; an unknown key deletes nothing.
        sqlString = "CREATE PROCEDURE [dbo].[stergePretMaterialOferta] " & vbCrLf & _
"	@codpretMaterialOferta int " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	DELETE FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.stergeMaterialOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.stergeMaterialOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Deletes only the MaterialOferta row. This procedure removes none of its
        ' PretMaterialOferta, link or CPSA rows, so what happens to them rests on the database's
        ' constraints.
        sqlString = "CREATE PROCEDURE [dbo].[stergeMaterialOferta] " & vbCrLf & _
"	@codMaterialOferta int " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	DELETE FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.getConexiuniMatOfertaMatTehnologic', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.getConexiuniMatOfertaMatTehnologic;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Lists each MaterialTehnologic linked to the offer material with a text built as '1 ',
        ' offer unit, offer name, ' = ', Raport, technological unit and name, so Raport reads as
        ' technological amount per one offer unit. Example: Raport 2.5 gives '1 <UM> <name> = 2.5
        ' <UM> <name>'. Under the default concatenation setting, a NULL unit or name makes the
        ' whole Conexiune NULL.
        sqlString = "CREATE PROCEDURE [dbo].[getConexiuniMatOfertaMatTehnologic] " & vbCrLf & _
"	@codMaterialOferta int " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	SELECT MT.codMaterial AS codMaterialTehnologic, " & vbCrLf & _
"		'1 ' + MO.UM + ' ' + MO.Denumire + ' = ' + CAST(LMTMO.Raport AS varchar) + ' ' + MT.UM + ' ' + MT.Denumire AS Conexiune " & vbCrLf & _
"	FROM MaterialOferta MO INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & vbCrLf & _
"		MO.codMaterialOferta = LMTMO.codMaterialOferta INNER JOIN MaterialTehnologic MT " & vbCrLf & _
"		ON LMTMO.codMaterial = MT.codMaterial " & vbCrLf & _
"	WHERE MO.codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.getDateOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.getDateOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Returns the material's name, unit and codEx, its partner, and codCAEN and codCPSA from
        ' Link_MaterialOferta_CPSA. Because that join is inner, a material with no CPSA link row
        ' selects nothing and every output keeps its passed-in value. With several link rows, the
        ' outputs take one row's values, in no fixed order. codPartener, codEx, codCAEN and
        ' codCPSA default to NULL, so callers may leave them out.
        sqlString = "CREATE PROCEDURE [dbo].[getDateOferta] " & vbCrLf & _
"	@codMaterialOferta int, " & vbCrLf & _
"	@Denumire varchar(255) OUT, " & vbCrLf & _
"	@Partener varchar(255) OUT, " & vbCrLf & _
"	@codPartener int = NULL OUT, " & vbCrLf & _
"	@UM varchar(255) OUT, " & vbCrLf & _
"	@codEx varchar(255) = NULL OUT, " & vbCrLf & _
"	@codCAEN int = NULL OUT, " & vbCrLf & _
"	@codCPSA int = NULL OUT " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    SELECT @Denumire = MaterialOferta.Denumire, @Partener = Parteneri.Denumire, " & vbCrLf & _
"		@UM = MaterialOferta.UM, @codEx = MaterialOferta.codEx, @codPartener = Parteneri.codPartener, " & vbCrLf & _
"		@codCAEN = Link_MaterialOferta_CPSA.codCAEN, " & vbCrLf & _
"		@codCPSA = Link_MaterialOferta_CPSA.codCPSA " & vbCrLf & _
"	FROM MaterialOferta INNER JOIN Parteneri ON  " & vbCrLf & _
"		MaterialOferta.codPartener = Parteneri.codPartener " & vbCrLf & _
"		INNER JOIN Link_MaterialOferta_CPSA ON  " & vbCrLf & _
"		MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta " & vbCrLf & _
"	WHERE MaterialOferta.codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"	 " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.cautaMaterialTehnologicDenumire', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.cautaMaterialTehnologicDenumire;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Prefix search on Denumire: a @Key of 'abc' matches names that begin with abc. Wildcards
        ' inside @Key such as % and _ keep their LIKE meaning, and case handling follows the
        ' column's collation.
        sqlString = "CREATE PROCEDURE [dbo].[cautaMaterialTehnologicDenumire] " & vbCrLf & _
"	@Key as varchar(255) " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    SELECT codMaterial,codEx as Cod, Denumire, Greutate, UM FROM MaterialTehnologic " & vbCrLf & _
"	WHERE Denumire LIKE @Key+'%' " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.getDateMaterialTehnologic', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.getDateMaterialTehnologic;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Every output defaults to NULL, so callers can ask only for the fields they need. An
        ' unknown codMaterial selects no row and leaves the outputs as passed.
        sqlString = "CREATE PROCEDURE [dbo].[getDateMaterialTehnologic] " & vbCrLf & _
"	@codMaterialTehnologic int, " & vbCrLf & _
"	@codEx varchar(255) = NULL OUT, " & vbCrLf & _
"	@Denumire varchar(255) = NULL OUT, " & vbCrLf & _
"	@Greutate FLOAT = NULL OUT, " & vbCrLf & _
"	@Pret449 FLOAT = NULL OUT, " & vbCrLf & _
"	@UM varchar(255) = NULL OUT " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    SELECT @codEx = codEx, @Denumire = Denumire, @Greutate = Greutate, " & vbCrLf & _
"		@Pret449 = Pret449, @UM = UM " & vbCrLf & _
"	FROM MaterialTehnologic " & vbCrLf & _
"	WHERE codMaterial = @codMaterialTehnologic " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.adaugaConexiuneMatOfMatTehn', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.adaugaConexiuneMatOfMatTehn;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Inserts one link with its Raport, the factor getConexiuniMatOfertaMatTehnologic shows.
        ' The procedure does not look for an existing pair, so whether a duplicate is rejected
        ' depends on the table's keys.
        sqlString = "CREATE PROCEDURE [dbo].[adaugaConexiuneMatOfMatTehn] " & vbCrLf & _
"	@codMaterialOferta int, " & vbCrLf & _
"	@codMaterial int, " & vbCrLf & _
"	@Raport FLOAT " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
"		VALUES (@codMaterial, @codMaterialOferta, @Raport) " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString)
        sqlString = "IF OBJECT_ID ( 'dbo.stergereConexiuneMatOfMatTehn', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.stergereConexiuneMatOfMatTehn;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' Removes a link only when both keys match, so the other links of either material stay.
        sqlString = "CREATE PROCEDURE [dbo].[stergereConexiuneMatOfMatTehn] " & vbCrLf & _
"	@codMaterial int, " & vbCrLf & _
"	@codMaterialOferta int " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	DELETE FROM Link_MaterialTehnologic_MaterialOferta " & vbCrLf & _
"	WHERE codMaterial = @codMaterial AND codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(sqlString) 
        ' Every indexed price is ROUND(Pret * (1 + @ValoareIndexare / 100), 4), so
        ' @ValoareIndexare is a percentage and may be negative. Example: 10.12345 with 3 gives
        ' 10.4271535, stored as 10.4272; 20 with -10 gives 18.
        sqlString = "IF OBJECT_ID ( 'dbo.indexarePreturiMaterialOferta', 'P' ) IS NOT NULL " & vbCrLf & _
"DROP PROCEDURE dbo.indexarePreturiMaterialOferta;"
        _NrLiniiAfectate = executeNonQuery(sqlString)
        ' @PreturiRecente = 1 limits the work to the partner's latest prices, those whose Data
        ' equals the largest Data of their material, with ties all included; otherwise every price
        ' of the partner is used. @Suprascriere = 1 updates those rows in place, and any other
        ' value keeps them and inserts an indexed copy of each. When @PreturiRecente is NULL, both
        ' IF tests are unknown and nothing changes; a NULL @Suprascriere takes the copy path.
        sqlString = "CREATE PROCEDURE [dbo].[indexarePreturiMaterialOferta]  " & vbCrLf & _
"	@codPartener int, " & vbCrLf & _
"	@ValoareIndexare FLOAT, " & vbCrLf & _
"	@PreturiRecente bit, " & vbCrLf & _
"	@Suprascriere bit, " & vbCrLf & _
"	@DataInceput Datetime = NULL " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
" " & vbCrLf & _
"	CREATE TABLE #Preturi " & vbCrLf & _
"	( " & vbCrLf & _
"		codMaterialOferta int, " & vbCrLf & _
"		codPretMaterialOferta int, " & vbCrLf & _
"		Pret FLOAT, " & vbCrLf & _
"		Data datetime, " & vbCrLf & _
"		Moneda varchar(255) " & vbCrLf & _
"	) " & vbCrLf & _
"	 " & vbCrLf & _
"	DECLARE @codMatOf int " & vbCrLf & _
"	DECLARE @codPrMatOf int " & vbCrLf & _
"	DECLARE @pr FLOAT " & vbCrLf & _
"	DECLARE @dt datetime " & vbCrLf & _
"	DECLARE @mon varchar(255) " & vbCrLf & _
" " & vbCrLf & _
"	DECLARE @codPrNou int " & vbCrLf & _
"	DECLARE @dtPrNou DateTime " & vbCrLf & _
" " & vbCrLf & _
"    IF @PreturiRecente = 1  " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		IF @Suprascriere = 1 " & vbCrLf & _
"			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4) " & vbCrLf & _
"			FROM Parteneri P INNER JOIN " & vbCrLf & _
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
"			WHERE P.codPartener = @codPartener  " & vbCrLf & _
"				AND PMO.Data =  " & vbCrLf & _
"					( " & vbCrLf & _
"						SELECT MAX(Data)  " & vbCrLf & _
"						FROM PretMaterialOferta " & vbCrLf & _
"						WHERE codMaterialOferta = MO.codMaterialOferta " & vbCrLf & _
"					) 		 " & vbCrLf & _
"		ELSE " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			 " & vbCrLf & _
"			INSERT INTO #Preturi " & vbCrLf & _
"			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data, " & vbCrLf & _
"				PMO.Moneda " & vbCrLf & _
"			FROM Parteneri P INNER JOIN " & vbCrLf & _
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
"			WHERE P.codPartener = @codPartener  " & vbCrLf & _
"				AND PMO.Data =  " & vbCrLf & _
"					( " & vbCrLf & _
"						SELECT MAX(Data)  " & vbCrLf & _
"						FROM PretMaterialOferta " & vbCrLf & _
"						WHERE codMaterialOferta = MO.codMaterialOferta " & vbCrLf & _
"					)  " & vbCrLf & _
"			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR " & vbCrLf & _
"			SELECT * FROM #Preturi " & vbCrLf & _
"			 " & vbCrLf & _
"			OPEN cursor_inserarePreturiNoi " & vbCrLf & _
"			FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
"			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
"			 " & vbCrLf & _
"			WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				 " & vbCrLf & _
"				 " & vbCrLf & _
"			 " & vbCrLf & _
"				SELECT @codPrNou = MAX(codPretMaterialOferta)  " & vbCrLf & _
"				FROM PretMaterialOferta " & vbCrLf & _
"				WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
" " & vbCrLf & _
"				IF @codPrNou IS NULL OR @codPrNou < 50000000 " & vbCrLf & _
"					SET @codPrNou = 50000001 " & vbCrLf & _
"				ELSE " & vbCrLf & _
"					SET @codPrNou = @codPrNou + 1 " & vbCrLf & _
"				 " & vbCrLf & _
"				 " & vbCrLf & _
"				SET @dtPrNou = @DataInceput " & vbCrLf & _
"				 " & vbCrLf & _
"				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou) " & vbCrLf & _
"				BEGIN " & vbCrLf & _
"					SET @dtPrNou = DATEADD(d,1,@dtPrNou) " & vbCrLf & _
"				END " & vbCrLf & _
"				 " & vbCrLf & _
"				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf & _
"				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4)) " & vbCrLf & _
" " & vbCrLf & _
"				FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
"				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
"			END  -- WHILE " & vbCrLf & _
"			CLOSE cursor_inserarePreturiNoi " & vbCrLf & _
"			DEALLOCATE cursor_inserarePreturiNoi " & vbCrLf & _
" " & vbCrLf & _
"		END -- ELSE " & vbCrLf & _
"	END -- IF " & vbCrLf & _
"	ELSE " & vbCrLf & _
"	IF @PreturiRecente <> 1 " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		IF @Suprascriere = 1 " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			UPDATE PretMaterialOferta SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4) " & vbCrLf & _
"			FROM Parteneri P INNER JOIN " & vbCrLf & _
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
"			WHERE P.codPartener = @codPartener 		 " & vbCrLf & _
"		END -- IF " & vbCrLf & _
"		ELSE " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			 " & vbCrLf & _
"			INSERT INTO #Preturi " & vbCrLf & _
"			SELECT PMO.codMaterialOferta,PMO.codPretMaterialOferta,PMO.Pret,PMO.Data, " & vbCrLf & _
"				PMO.Moneda " & vbCrLf & _
"			FROM Parteneri P INNER JOIN " & vbCrLf & _
"				MaterialOferta MO ON P.codPartener = MO.codPartener INNER JOIN " & vbCrLf & _
"				PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
"			WHERE P.codPartener = @codPartener  " & vbCrLf & _
"				 " & vbCrLf & _
"			DECLARE cursor_inserarePreturiNoi CURSOR FAST_FORWARD FOR " & vbCrLf & _
"			SELECT * FROM #Preturi " & vbCrLf & _
"			 " & vbCrLf & _
"			OPEN cursor_inserarePreturiNoi " & vbCrLf & _
"			FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
"			INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
"			 " & vbCrLf & _
"			WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				 " & vbCrLf & _
"				 " & vbCrLf & _
"			 " & vbCrLf & _
"				SELECT @codPrNou = MAX(codPretMaterialOferta)  " & vbCrLf & _
"				FROM PretMaterialOferta " & vbCrLf & _
"				WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
" " & vbCrLf & _
"				IF @codPrNou IS NULL OR @codPrNou < 50000000 " & vbCrLf & _
"					SET @codPrNou = 50000001 " & vbCrLf & _
"				ELSE " & vbCrLf & _
"					SET @codPrNou = @codPrNou + 1 " & vbCrLf & _
"				 " & vbCrLf & _
"				 " & vbCrLf & _
"				SET @dtPrNou = @DataInceput " & vbCrLf & _
"				 " & vbCrLf & _
"				WHILE EXISTS(SELECT * FROM PretMaterialOferta WHERE codMaterialOferta = @codMatOf AND Data = @dtPrNou) " & vbCrLf & _
"				BEGIN " & vbCrLf & _
"					SET @dtPrNou = DATEADD(d,1,@dtPrNou) " & vbCrLf & _
"				END " & vbCrLf & _
"				 " & vbCrLf & _
"				INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf & _
"				VALUES (@codMatOf, @codPrNou, @dtPrNou, @mon, ROUND(@pr * (1 + @ValoareIndexare / 100),4)) " & vbCrLf & _
" " & vbCrLf & _
"				FETCH NEXT FROM cursor_inserarePreturiNoi " & vbCrLf & _
"				INTO @codMatOf, @codPrMatOf, @pr, @dt, @mon " & vbCrLf & _
"			END  -- WHILE " & vbCrLf & _
"			CLOSE cursor_inserarePreturiNoi " & vbCrLf & _
"			DEALLOCATE cursor_inserarePreturiNoi " & vbCrLf & _
" " & vbCrLf & _
"		END -- ELSE " & vbCrLf & _
"		 " & vbCrLf & _
"		 " & vbCrLf & _
"	END -- IF " & vbCrLf & _
"	 " & vbCrLf & _
"END "
        ' In the copy paths, the chosen rows go into #Preturi first and the cursor reads that
        ' table, so rows inserted during the loop are never picked up again. Each copy gets a new
        ' key by the adaugaPretMaterialOferta rule, recomputed per row because the previous insert
        ' raised the maximum. Its Data starts at @DataInceput and moves one day forward while the
        ' material already has a price on that date. Example: existing prices on D and D+1 with
        ' start D give D+2. A NULL @DataInceput makes the EXISTS test false, so copies get a NULL
        ' Data.
        _NrLiniiAfectate = executeNonQuery(sqlString)


    End Sub

End Class
