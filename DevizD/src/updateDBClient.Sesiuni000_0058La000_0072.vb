' Upgrades a client database's schema and data one version step at a time, with one private method
' per step, each named by the version it starts from and the version it reaches. Every step builds
' T-SQL text in a local string and passes it to executeNonQuery, storing the returned count in the
' shared field _NrLiniiAfectate. Each call overwrites that field, so only the count of a step's
' last statement remains. Some steps rely on earlier ones: the WBS columns added to Structura and
' Deviz are filled with 1 by a later step, and AddUtilajOferta calls the price procedure created
' just before it. The reference-price procedures share one pricing rule: an item's Pret449 times
' the product of four indices, divided by 100000000.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class updateDBClient
#Region "Update 000.0058 pana in 000.0072"

    ''' <summary>
    ''' Adds a nullable Bit column Expandat to four resource-group tables, one ALTER per statement.
    ''' Existing rows get NULL because no default is given. SQL Server rejects adding a column that
    ''' already exists, so this step expects a schema that has not yet received it.
    ''' </summary>
    Private Sub sesiunea_000_0058____000_0059_Gaby_AdaugColoanaExpandatGrupResursa()
        Dim comanda As String
        ' se adauga coloana Expandat la tabela Link_Deviz_GrupResursa
        comanda = "ALTER TABLE Link_Deviz_GrupResursa ADD Expandat Bit"
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' se adauga coloana Expandat la tabela Link_Decont_GrupResursaDecont
        comanda = "ALTER TABLE Link_Decont_GrupResursaDecont ADD Expandat Bit"
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' se adauga coloana Expandat la tabela GrupResursaParinti
        comanda = "ALTER TABLE GrupResursaParinti ADD Expandat Bit"
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' se adauga coloana Expandat la tabela GrupResursaParintiDecont
        comanda = "ALTER TABLE GrupResursaParintiDecont ADD Expandat Bit"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Replaces four procedures that create month reference prices for the MaterialTehnologic,
    ''' Manopera, Transport and Utilaj tables. Each procedure is dropped if present and then created
    ''' in a separate call, because CREATE PROCEDURE must be the first statement of its batch and
    ''' cannot share text with the DROP. All four round the date to day 1 of its month, take the
    ''' reference prefix from dbo.getPrefixDataIndiceCAEN, and only price items that have no price
    ''' row yet.
    ''' </summary>
    Private Sub sesiunea_000_0059____000_0060_Ionut_AdaugProcAddPretRef()
        Dim comanda As String

        ' procedura addPreturiReferintaMateriale
        comanda = "IF OBJECT_ID ( 'dbo.addPreturiReferintaMateriale', 'P' ) IS NOT NULL " & vbNewLine & _
        "DROP PROCEDURE dbo.addPreturiReferintaMateriale; "
        ' OBJECT_ID with type 'P' matches only a stored procedure of that name. The DROP therefore
        ' runs only when the procedure exists, so this step works whether or not it is already
        ' there.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' The date is rebuilt from its year and month with '-01', so any day and time in a month
        ' becomes midnight on day 1 of that month. An IndexReferinta row for the prefix is
        ' inserted only if none exists, so a second run for the same month adds no duplicate. Each
        ' price follows the material's CPSA link to its CAEN and uses the IndiceCAEN value dated
        ' on that exact day: Pret449 × [90-92] × [92-97] × [97-2000] × Valoare / 100000000.
        comanda = "CREATE PROCEDURE [dbo].[addPreturiReferintaMateriale]  " & vbNewLine & _
        "	@Data datetime  " & vbNewLine & _
        "AS  " & vbNewLine & _
        "BEGIN  " & vbNewLine & _
        "	SET NOCOUNT ON;  " & vbNewLine & _
        "  " & vbNewLine & _
        "	  " & vbNewLine & _
        "  " & vbNewLine & _
        "	DECLARE @codMaterial int  " & vbNewLine & _
        "	DECLARE @codPret int	  " & vbNewLine & _
        "	DECLARE @prefix int  " & vbNewLine & _
        "		  " & vbNewLine & _
        "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbNewLine & _
        "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbNewLine & _
        "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- calcul prefix nou  " & vbNewLine & _
        "	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbNewLine & _
        vbNewLine & _
        "	IF NOT EXISTS(SELECT IndexPretReferinta FROM IndexReferinta WHERE IndexPretReferinta = @prefix)" & vbNewLine & _
        "		INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbNewLine & _
        "		VALUES (@prefix, @Data)" & vbNewLine & _
        vbNewLine & _
        "	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbNewLine & _
        "		SELECT MaterialTehnologic.codMaterial, @prefix, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 AS Pret, 'lei'" & vbNewLine & _
        "		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbNewLine & _
        "			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbNewLine & _
        "			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbNewLine & _
        "			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbNewLine & _
        "			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbNewLine & _
        "			LEFT OUTER JOIN PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbNewLine & _
        "		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND PretMaterialTehnologic.codMaterial IS NULL" & vbNewLine & _
        " " & vbNewLine & _
        "END  "
        ' Worked example of the price formula: with Pret449 10 and indices 110, 120, 130 and 150,
        ' the product is 257400000. Divided by 100000000 that gives 2.574, so the stored Pret is
        ' 25.74 in 'lei'. The LEFT JOIN with IS NULL keeps only materials that have no
        ' PretMaterialTehnologic row at all.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' procedura addPreturiReferintaManopera
        comanda = "IF OBJECT_ID ( 'dbo.addPreturiReferintaManopera', 'P' ) IS NOT NULL " & vbNewLine & _
        "DROP PROCEDURE dbo.addPreturiReferintaManopera; "
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' This procedure finds the CAEN row whose Denumire is 'Manopera' and reads its three
        ' period indices and the IndiceCAEN value for the month. It folds them into one factor,
        ' @valIndici, which multiplies every Pret449. If no IndiceCAEN row matches the month,
        ' @indiceCAEN stays NULL, so the factor and every inserted Pret are NULL. The PRINT lines
        ' only write diagnostics to the session's messages.
        comanda = "CREATE PROCEDURE [dbo].[addPreturiReferintaManopera]  " & vbNewLine & _
        "	@Data datetime  " & vbNewLine & _
        "AS  " & vbNewLine & _
        "BEGIN  " & vbNewLine & _
        "	SET NOCOUNT ON;  " & vbNewLine & _
        "  " & vbNewLine & _
        "	DECLARE @codManopera int	  " & vbNewLine & _
        "	DECLARE @codPret int  " & vbNewLine & _
        "	DECLARE @indice90_92 FLOAT  " & vbNewLine & _
        "	DECLARE @indice92_97 FLOAT  " & vbNewLine & _
        "	DECLARE @indice97_2000 FLOAT  " & vbNewLine & _
        "	DECLARE @prefixNou int  " & vbNewLine & _
        "	DECLARE @pret449 FLOAT	  " & vbNewLine & _
        "	DECLARE @indiceCAEN FLOAT  " & vbNewLine & _
        "	DECLARE @codCAEN int  " & vbNewLine & _
        "	DECLARE @valIndici FLOAT  " & vbNewLine & _
        "	  " & vbNewLine & _
        "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbNewLine & _
        "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbNewLine & _
        "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbNewLine & _
        "	  " & vbNewLine & _
        "	print 'Data ' + cast(@data as varchar)  " & vbNewLine & _
        "	  " & vbNewLine & _
        "	-- se determina indicii pentru calcul  " & vbNewLine & _
        "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbNewLine & _
        "	print 'CodCAEN : ' + cast(@codcaen as varchar)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbNewLine & _
        "	FROM CAEN  " & vbNewLine & _
        "	WHERE codCAEN = @codCAEN  " & vbNewLine & _
        "	print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbNewLine & _
        "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbNewLine & _
        "  " & vbNewLine & _
        "	print 'IndiceCAEN =' + cast(@indicecaen as varchar)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- se determina valoarea produsului indicilor  " & vbNewLine & _
        "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	print 'ValIndici = ' + cast(@valindici as varchar)  " & vbNewLine & _
        "	-- calcul prefix nou  " & vbNewLine & _
        "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbNewLine & _
        "	print 'PrefixNou = ' + cast(@prefixnou as varchar)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbNewLine & _
        "	WHERE codPretManopera > 50000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	IF @codPret IS NULL  " & vbNewLine & _
        "		SET @codPret = 50000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbNewLine & _
        "		SELECT Manopera.codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbNewLine & _
        "			'lei', Pret449 * @valIndici, @prefixNou  " & vbNewLine & _
        "		FROM Manopera LEFT OUTER JOIN PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbNewLine & _
        "	WHERE PretManopera.codManopera IS NULL" & vbNewLine & _
        "  " & vbNewLine & _
        "	  " & vbNewLine & _
        "END  "
        ' New codPretManopera values continue from the highest code above 50000000, or from
        ' 50000000 when there is none, adding ROW_NUMBER ordered by codManopera. Example: if the
        ' highest such code is 50000007 and three Manopera rows lack a price, they get 50000008,
        ' 50000009 and 50000010 in codManopera order.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' procedura addPreturiReferintaTransport
        comanda = "IF OBJECT_ID ( 'dbo.addPreturiReferintaTransport', 'P' ) IS NOT NULL " & vbNewLine & _
        "DROP PROCEDURE dbo.addPreturiReferintaTransport; "
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' The transport procedure reads its indices from the CAEN row with codCAEN 0 directly,
        ' without a lookup by name. It then prices and numbers the unpriced Transport rows the
        ' same way as the Manopera procedure, with codes taken from PretTransport.
        comanda = "CREATE PROCEDURE [dbo].[addPreturiReferintaTransport]  " & vbNewLine & _
        "	@Data datetime  " & vbNewLine & _
        "AS  " & vbNewLine & _
        "BEGIN  " & vbNewLine & _
        "	SET NOCOUNT ON;  " & vbNewLine & _
        "  " & vbNewLine & _
        "	DECLARE @codTransport int	  " & vbNewLine & _
        "	DECLARE @tip varchar(255)  " & vbNewLine & _
        "	DECLARE @codPret int  " & vbNewLine & _
        "	DECLARE @pretReferinta FLOAT  " & vbNewLine & _
        "	DECLARE @indice90_92 FLOAT  " & vbNewLine & _
        "	DECLARE @indice92_97 FLOAT  " & vbNewLine & _
        "	DECLARE @indice97_2000 FLOAT  " & vbNewLine & _
        "	DECLARE @prefixNou int  " & vbNewLine & _
        "	DECLARE @pret449 FLOAT  " & vbNewLine & _
        "	DECLARE @pret FLOAT  " & vbNewLine & _
        "	DECLARE @indiceCAEN FLOAT  " & vbNewLine & _
        "	DECLARE @codCAEN int  " & vbNewLine & _
        "	DECLARE @valIndici FLOAT  " & vbNewLine & _
        "	  " & vbNewLine & _
        "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbNewLine & _
        "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbNewLine & _
        "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- calcul prefix nou  " & vbNewLine & _
        "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- se determina indicii pentru calcul  " & vbNewLine & _
        "	  " & vbNewLine & _
        "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbNewLine & _
        "	FROM CAEN  " & vbNewLine & _
        "	WHERE codCAEN = 0" & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbNewLine & _
        "	WHERE codCAEN = 0 AND DATEDIFF(day, Data, @Data) = 0  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- se determina valoarea produsului indicilor  " & vbNewLine & _
        "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SET @codPret = NULL  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @codPret = MAX(codPretTransport) FROM PretTransport   " & vbNewLine & _
        "	WHERE codPretTransport > 50000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	IF @codPret IS NULL  " & vbNewLine & _
        "		SET @codPret = 50000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbNewLine & _
        "		SELECT Transport.codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY Transport.codTransport)), @data, 'lei',  Pret449 * @valIndici, @prefixNou  " & vbNewLine & _
        "		FROM Transport LEFT OUTER JOIN PretTransport ON Transport.codTransport = PretTransport.codTransport" & vbNewLine & _
        "	WHERE PretTransport.codTransport IS NULL" & vbNewLine & _
        "  " & vbNewLine & _
        "		  " & vbNewLine & _
        "END  "
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' procedura addPreturiReferintaUtilaj
        comanda = "IF OBJECT_ID ( 'dbo.addPreturiReferintaUtilaj', 'P' ) IS NOT NULL " & vbNewLine & _
        "DROP PROCEDURE dbo.addPreturiReferintaUtilaj; "
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' This procedure builds two factors, one from the CAEN row named 'Utilaj termic' and one
        ' from 'Utilaj electric', and reuses the same variables for both lookups. A T-SQL SELECT
        ' that finds no row leaves its variables unchanged, so a missing second row would leave
        ' the first lookup's values in place. In the CASE, each Utilaj row's tip picks the factor.
        ' A tip other than 'termic' or 'electric' matches no branch, so its Pret is NULL.
        comanda = "CREATE PROCEDURE [dbo].[addPreturiReferintaUtilaj]  " & vbNewLine & _
        "	@Data datetime  " & vbNewLine & _
        "AS  " & vbNewLine & _
        "BEGIN  " & vbNewLine & _
        "	SET NOCOUNT ON;  " & vbNewLine & _
        "  " & vbNewLine & _
        "	DECLARE @codUtilaj int	  " & vbNewLine & _
        "	DECLARE @tip varchar(255)  " & vbNewLine & _
        "	DECLARE @codPret int  " & vbNewLine & _
        "	DECLARE @pretReferinta FLOAT  " & vbNewLine & _
        "	DECLARE @indice90_92 FLOAT  " & vbNewLine & _
        "	DECLARE @indice92_97 FLOAT  " & vbNewLine & _
        "	DECLARE @indice97_2000 FLOAT  " & vbNewLine & _
        "	DECLARE @prefixNou int  " & vbNewLine & _
        "	DECLARE @pret449 FLOAT  " & vbNewLine & _
        "	DECLARE @pret FLOAT  " & vbNewLine & _
        "	DECLARE @indiceCAEN FLOAT  " & vbNewLine & _
        "	DECLARE @codCAEN int  " & vbNewLine & _
        "	DECLARE @valIndiciTermic FLOAT  " & vbNewLine & _
        "	DECLARE @valIndiciElectric FLOAT  " & vbNewLine & _
        "	  " & vbNewLine & _
        "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbNewLine & _
        "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbNewLine & _
        "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- calcul prefix nou  " & vbNewLine & _
        "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- se determina indicii pentru calcul  " & vbNewLine & _
        "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbNewLine & _
        "	FROM CAEN  " & vbNewLine & _
        "	WHERE codCAEN = @codCAEN  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbNewLine & _
        "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- se determina valoarea produsului indicilor  " & vbNewLine & _
        "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbNewLine & _
        "	FROM CAEN  " & vbNewLine & _
        "	WHERE codCAEN = @codCAEN  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbNewLine & _
        "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbNewLine & _
        "  " & vbNewLine & _
        "	-- se determina valoarea produsului indicilor  " & vbNewLine & _
        "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	SET @codPret = NULL  " & vbNewLine & _
        "  " & vbNewLine & _
        "		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbNewLine & _
        "		WHERE codPretUtilaj > 50000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "		IF @codPret IS NULL  " & vbNewLine & _
        "			SET @codPret = 50000000  " & vbNewLine & _
        "  " & vbNewLine & _
        "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbNewLine & _
        "		SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbNewLine & _
        "			case tip  " & vbNewLine & _
        "				WHEN 'termic' THEN Pret449 * @valIndiciTermic  " & vbNewLine & _
        "				WHEN 'electric' THEN Pret449 * @valIndiciElectric  " & vbNewLine & _
        "			end , @prefixNou  " & vbNewLine & _
        "		FROM Utilaj LEFT OUTER JOIN PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj " & vbNewLine & _
        "	WHERE PretUtilaj.codUtilaj IS NULL " & vbNewLine & _
        "  " & vbNewLine & _
        "		  " & vbNewLine & _
        "END  "
        ' PretUtilaj codes follow the same rule as the other procedures: the highest code above
        ' 50000000, or 50000000, plus the row number in codUtilaj order.
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Hands the whole step to utilDB.CorectareTipColectieLaCopiiStructura, passing the connection
    ''' and transaction held by _cmm instead of building SQL here. Unlike the other steps, it writes
    ''' nothing to _NrLiniiAfectate.
    ''' </summary>
    Private Sub sesiunea_000_0060____000_0061_Claudiu_SetTipColectieLaCopiiStructura()
        utilDB.CorectareTipColectieLaCopiiStructura(_cmm.Connection, _cmm.Transaction)
    End Sub

    ''' <summary>
    ''' Creates addTransportCuPret449 without dropping it first, so this step expects no procedure
    ''' of that name to exist. When executed, the procedure adds one Transport row and two
    ''' PretTransport rows for it, then returns the new codTransport with a final SELECT. That
    ''' SELECT only runs when the procedure is called; this step just creates it.
    ''' </summary>
    Private Sub sesiunea_000_0061____000_0062_Gaby_CreareProcStoc_AdaugareTransport_Pret449()
        ' The new codTransport is one more than the highest code above 50000000, or 50000001 when
        ' there is none. The price uses the CAEN row with codCAEN 0, the reference date and prefix
        ' read from Versiune, and the IndiceCAEN value dated on that reference date: Pret449 ×
        ' product of the four indices / 100000000. For 'euro' (compared in lower case), the rate
        ' comes from the CursEuro row with the latest date not after @Data.
        Dim comanda As String

        'Functia Adaugare Transport
        comanda = "	CREATE PROCEDURE [dbo].[addTransportCuPret449] " & vbNewLine & _
                  "		@Denumire varchar(255), " & vbNewLine & _
                  "		@UM varchar(25), " & vbNewLine & _
                  "		@Pret449 FLOAT, " & vbNewLine & _
                  "		@Moneda varchar(255), " & vbNewLine & _
                  "		@Data datetime, " & vbNewLine & _
                  "		@codEx varchar(255) = null " & vbNewLine & _
                  "	AS " & vbNewLine & _
                  "	BEGIN " & vbNewLine & _
                  "		 " & vbNewLine & _
                  "		SET NOCOUNT ON; " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		DECLARE @codTransportNou int " & vbNewLine & _
                  "		DECLARE @codPretTransport int " & vbNewLine & _
                  "		DECLARE @codPretTransportReferinta int " & vbNewLine & _
                  "		DECLARE @dataPretRef datetime " & vbNewLine & _
                  "		DECLARE @prefixPretRef int " & vbNewLine & _
                  "		DECLARE @indice90_92 FLOAT " & vbNewLine & _
                  "		DECLARE @indice92_97 FLOAT " & vbNewLine & _
                  "		DECLARE @indice97_2000 FLOAT " & vbNewLine & _
                  "		DECLARE @indiceref FLOAT " & vbNewLine & _
                  "		DECLARE @pret FLOAT " & vbNewLine & _
                  "		DECLARE @pretLei FLOAT " & vbNewLine & _
                  "		DECLARE @cursEuro FLOAT " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		SELECT @codTransportNou = MAX(codTransport)  " & vbNewLine & _
                  "		FROM Transport " & vbNewLine & _
                  "		WHERE codTransport > 50000000 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		IF @codTransportNou IS NULL " & vbNewLine & _
                  "			SET @codTransportNou = 50000001 " & vbNewLine & _
                  "		ELSE " & vbNewLine & _
                  "			SET @codTransportNou = @codTransportNou + 1 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbNewLine & _
                  "		FROM CAEN WHERE codCAEN = 0 -- resursa transport este introdusa in Diverse" & vbNewLine & _
                  "		 " & vbNewLine & _
                  "		SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbNewLine & _
                  "		FROM Versiune " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		SELECT @indiceref = valoare FROM IndiceCAEN  " & vbNewLine & _
                  "		WHERE codCAEN = 0 AND DATEDIFF(day,data,@datapretref) = 0 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		SET @pret = @pret449*( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000)" & vbNewLine & _
                  "		" & vbNewLine & _
                  "		IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
                  "		BEGIN " & vbNewLine & _
                  "			SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
                  "					(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbNewLine & _
                  "					ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "			SET @pretLei = @pretLei * @cursEuro " & vbNewLine & _
                  "		END " & vbNewLine & _
                  "		" & vbNewLine & _
                  "		INSERT INTO Transport (codTransport, codEx, Denumire, Pret449, UM) " & vbNewLine & _
                  "		VALUES ( @codTransportNou, @codEx, @Denumire, @pret449, @UM) " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		SELECT @codPretTransportReferinta = MAX(codPretTransport) " & vbNewLine & _
                  "		FROM PretTransport " & vbNewLine & _
                  "		WHERE codPretTransport > 50000000 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		IF @codPretTransportReferinta IS NULL " & vbNewLine & _
                  "			SET @codPretTransportReferinta = 50000001 " & vbNewLine & _
                  "		ELSE " & vbNewLine & _
                  "			SET @codPretTransportReferinta = @codPretTransportReferinta + 1 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                  "		VALUES (@codTransportNou, @codPretTransportReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		SELECT @codPretTransport = MAX(codPretTransport) " & vbNewLine & _
                  "		FROM PretTransport" & vbNewLine & _
                  "		WHERE codPretTransport > 50000000 " & vbNewLine & _
                  "	 " & vbNewLine & _
                  "		IF @codPretTransport IS NULL " & vbNewLine & _
                  "			SET @codPretTransport= 50000001 " & vbNewLine & _
                  "		ELSE " & vbNewLine & _
                  "			SET @codPretTransport = @codPretTransport + 1 " & vbNewLine & _
                  "	 	 " & vbNewLine & _
                  "		INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbNewLine & _
                  "		VALUES (@codTransportNou, @codPretTransport, @Data, @Moneda, @Pret, 0) " & vbNewLine & _
                  "	  " & vbNewLine & _
                  "		SELECT @codTransportNou " & vbNewLine & _
                  "	END"

        ' The two PretTransport codes are computed one after the other, each after the previous
        ' insert, so they are consecutive. Example: if the highest code above 50000000 is
        ' 50000020, the row dated at the reference date with prefix @prefixPretRef gets 50000021,
        ' and the row dated @Data with IndexPretReferinta 0 gets 50000022. Both rows carry the
        ' same @Pret and @Moneda.
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Moves every Structura row from level 1701 to the Antemasurator level; rows at other levels
    ''' are left alone.
    ''' </summary>
    Private Sub sesiunea_000_0062____000_0063_Gaby_UpdatareNivelStructuraAM()
        ' In Visual Basic, concatenating an Enum member with & inserts its underlying number, so
        ' the SQL compares plain integers.
        Dim comanda As String = "	UPDATE Structura SET Nivel=" & enum_NivelStructuri.Antemasurator & " WHERE Nivel=1701"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Creates two procedures for offered machines and their prices; neither is dropped first.
    ''' addPretUtilajOferta is created first. AddUtilajOferta calls it, and SQL Server resolves that
    ''' call when AddUtilajOferta runs, so the price procedure must exist by then.
    ''' </summary>
    Private Sub sesiunea_000_0063____000_0064_Bgdan_SProcsUtilajOferta()
        Dim comanda As String

        ' The price code is ISNULL(MAX(codPretUtilajOferta), 50000000) + 1 over the whole table.
        ' An empty table yields 50000001, and a table whose highest code is 50000004 yields
        ' 50000005. The new code is returned to the caller as a one-row result set.
        comanda = "CREATE PROCEDURE [dbo].[addPretUtilajOferta]" & vbNewLine & _
                  "	@codUtilajOferta bigint," & vbNewLine & _
                  "	@Pret float," & vbNewLine & _
                  "	@Moneda varchar(255)," & vbNewLine & _
                  "	@Data datetime" & vbNewLine & _
                  "AS" & vbNewLine & _
                  "BEGIN	" & vbNewLine & _
                  "	SET NOCOUNT ON;" & vbNewLine & _
                  vbNewLine & _
                  "    DECLARE @codPretUtilajOferta bigint" & vbNewLine & _
                  vbNewLine & _
                  "	SELECT @codPretUtilajOferta = ISNULL(MAX(codPretUtilajOferta),50000000)+1" & vbNewLine & _
                  "	FROM PretUtilajOferta" & vbNewLine & _
                  vbNewLine & _
                  "	INSERT INTO PretUtilajOferta(codUtilajOferta, codPretUtilajOferta, Pret, Moneda, Data)" & vbNewLine & _
                  "	VALUES (@codUtilajOferta, @codPretUtilajOferta, @Pret, @Moneda, @Data)" & vbNewLine & _
                  vbNewLine & _
                  "	SELECT @codPretUtilajOferta" & vbNewLine & _
                  vbNewLine & _
                  "END"
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' AddUtilajOferta numbers the new UtilajOferta row by the same ISNULL(MAX) + 1 rule and
        ' returns the code in the OUTPUT parameter @codUtilajOferta. It then records the first
        ' price for that row through addPretUtilajOferta with the given @Pret, @Moneda and @Data.
        ' The nested procedure's SELECT of the price code also reaches the caller as a result set.
        comanda = "CREATE PROCEDURE [dbo].[AddUtilajOferta]" & vbNewLine & _
                  "	@codEx varchar(255)," & vbNewLine & _
                  "	@codPartener bigint," & vbNewLine & _
                  "	@Denumire varchar(255)," & vbNewLine & _
                  "	@Tip varchar(255)," & vbNewLine & _
                  "	@UM varchar(255)," & vbNewLine & _
                  "	@ConsumCarburant float," & vbNewLine & _
                  "	@Pret float," & vbNewLine & _
                  "	@Moneda varchar(255)," & vbNewLine & _
                  "	@Data datetime," & vbNewLine & _
                  "	@codUtilajOferta bigint OUTPUT" & vbNewLine & _
                  "AS" & vbNewLine & _
                  "BEGIN	" & vbNewLine & _
                  "	SET NOCOUNT ON;" & vbNewLine & _
                  vbNewLine & _
                  "	SELECT @codUtilajOferta = ISNULL(MAX(codUtilajOferta),50000000)+1" & vbNewLine & _
                  "	FROM UtilajOferta" & vbNewLine & _
                  vbNewLine & _
                  "    INSERT INTO UtilajOferta(codUtilajOferta, codEx, Denumire, codPartener, UM, Tip, ConsumCarburant)" & vbNewLine & _
                  "	VALUES (@codUtilajOferta, @codEx, @Denumire, @codPartener, @UM, @Tip, @ConsumCarburant)" & vbNewLine & _
                  vbNewLine & _
                  "	EXEC dbo.AddPretUtilajOferta" & vbNewLine & _
                  "		@codUtilajOferta = @codUtilajOferta," & vbNewLine & _
                  "		@Pret = @Pret," & vbNewLine & _
                  "		@Moneda = @Moneda," & vbNewLine & _
                  "		@Data= @Data" & vbNewLine & _
                  vbNewLine & _
                  "END"
        _NrLiniiAfectate = executeNonQuery(comanda)

    End Sub

    ''' <summary>
    ''' Sets the display order pozitie of 16 fisier rows to 1 through 16 by fixed codfisier values:
    ''' 13 and 12 first, then 1 to 5, 20, 6, 16, 7 to 11, and 15 last. Each statement targets one
    ''' code, so a code that does not exist changes no row. Codes not listed keep their current
    ''' position.
    ''' </summary>
    Private Sub sesiunea_000_0064____000_0065_Cristi_ModificatPozitiiFisiere()
        Dim comanda As String

        comanda = "update fisier set pozitie = 1 where codfisier = 13"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 2 where codfisier = 12"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 3 where codfisier = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 4 where codfisier = 2"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 5 where codfisier = 3"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 6 where codfisier = 4"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 7 where codfisier = 5"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 8 where codfisier = 20"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 9 where codfisier = 6"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 10 where codfisier = 16"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 11 where codfisier = 7"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 12 where codfisier = 8"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 13 where codfisier = 9"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 14 where codfisier = 10"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 15 where codfisier = 11"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update fisier set pozitie = 16 where codfisier = 15"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Puts every Structura row at the ColectieBP level at pozitie 1999998. The enum is inserted as
    ''' its number, as in the Antemasurator step.
    ''' </summary>
    Private Sub sesiunea_000_0065____000_0066_Cristi_ModificatPozitieFolderBazeDePret()
        Dim comanda As String
        comanda = "update Structura set pozitie = 1999998 where Nivel = " & enum_NivelStructuri.ColectieBP
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Stores the Name of a CuloriTipResursa member as text in culoareafisata, with one statement
    ''' per group of levels. Deviz and Antemasurator share the Deviz color. DecontDeviz and
    ''' DecontEchipament both get the Decont color, set by two separate updates.
    ''' </summary>
    Private Sub sesiunea_000_0066____000_0067_Cristi_ModificatCuloriStructuri()
        Dim comanda As String
        comanda = "update Structura set culoareafisata = '" & CuloriTipResursa.Investitie.Name.ToString & "' where Nivel = " & enum_NivelStructuri.Investitie
        _NrLiniiAfectate = executeNonQuery(comanda)
        ' The strict comparisons select only levels lying numerically between Investitie and Deviz
        ' in enum_NivelStructuri. The two boundary levels themselves are set by their own
        ' statements.
        comanda = "update Structura set culoareafisata = '" & CuloriTipResursa.Obiect.Name.ToString & "' where Nivel > " & enum_NivelStructuri.Investitie & " and Nivel < " & enum_NivelStructuri.Deviz
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update Structura set culoareafisata = '" & CuloriTipResursa.Deviz.Name.ToString & "' where Nivel = " & enum_NivelStructuri.Deviz & " or Nivel = " & enum_NivelStructuri.Antemasurator
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update Structura set culoareafisata = '" & CuloriTipResursa.Decont.Name.ToString & "' where Nivel = " & enum_NivelStructuri.DecontDeviz
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "update Structura set culoareafisata = '" & CuloriTipResursa.Decont.Name.ToString & "' where Nivel = " & enum_NivelStructuri.DecontEchipament
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Adds TIP_WBS, WBS_Obiect and WBS_Deviz to Structura as integers with default 1. On SQL
    ''' Server, a default on a nullable column added this way fills only rows inserted later.
    ''' Existing rows hold NULL until the later step that sets these columns to 1.
    ''' </summary>
    Private Sub sesiunea_000_0067____000_0068_Cristi_AdaugaWBSStructuri()
        Dim comanda As String

        comanda = "ALTER TABLE Structura ADD TIP_WBS INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Structura ADD WBS_Obiect INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Structura ADD WBS_Deviz INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Adds a text WBS column to Structura and Deviz. As with the integer WBS columns, the default
    ''' applies only to new rows, so existing rows keep NULL; no later step in this range sets this
    ''' column.
    ''' </summary>
    Private Sub sesiunea_000_0068____000_0069_Cristi_AdaugaWBS()
        Dim comanda As String

        comanda = "ALTER TABLE Structura ADD WBS VARCHAR(255) DEFAULT ''"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Deviz ADD WBS VARCHAR(255) DEFAULT ''"
        _NrLiniiAfectate = executeNonQuery(comanda)

    End Sub

    ''' <summary>
    ''' Gives Deviz the same three integer WBS columns as Structura, with the same default 1, which
    ''' only reaches rows inserted afterwards.
    ''' </summary>
    Private Sub sesiunea_000_0069____000_0070_Cristi_AdaugaWBSDevize()
        Dim comanda As String

        comanda = "ALTER TABLE Deviz ADD TIP_WBS INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Deviz ADD WBS_Obiect INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Deviz ADD WBS_Deviz INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Sets the three integer WBS columns to 1 on every row of Deviz and Structura, filling the
    ''' NULLs that the earlier ALTER steps left in existing rows. The columns must already exist, so
    ''' this step only works after the steps that add them to both tables.
    ''' </summary>
    Private Sub sesiunea_000_0070____000_0071_Cristi_ModificaWBSDevize()
        Dim comanda As String

        comanda = "UPDATE Deviz set TIP_WBS = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Deviz set WBS_Obiect = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Deviz set WBS_Deviz = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Structura set TIP_WBS = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Structura set WBS_Obiect = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Structura set WBS_Deviz = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Adds the three integer WBS columns to Link_Decont_Deviz, then sets them to 1 on every row.
    ''' Each statement is sent alone, so the UPDATEs are compiled after the ALTERs have taken
    ''' effect. In a single batch, SQL Server would reject an UPDATE of a column the batch has not
    ''' yet added.
    ''' </summary>
    Private Sub sesiunea_000_0071____000_0072_Gaby_AdaugaWBSLink_Decont_Deviz()
        Dim comanda As String

        comanda = "ALTER TABLE Link_Decont_Deviz ADD TIP_WBS INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Link_Decont_Deviz ADD WBS_Obiect INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Link_Decont_Deviz ADD WBS_Deviz INTEGER DEFAULT 1"
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' These UPDATEs fill rows that already existed, where the DEFAULT 1 of the ALTERs does not
        ' apply.
        comanda = "UPDATE Link_Decont_Deviz set TIP_WBS = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Link_Decont_Deviz set WBS_Obiect = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "UPDATE Link_Decont_Deviz set WBS_Deviz = 1"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Adds a text WBS column to Link_Decont_Deviz, matching the one on Structura and Deviz;
    ''' existing rows keep NULL.
    ''' </summary>
    Private Sub sesiunea_000_0072____000_0073_Gaby_AdaugaWBSLink_Decont_Deviz()
        Dim comanda As String

        comanda = "ALTER TABLE Link_Decont_Deviz ADD WBS VARCHAR(255) DEFAULT ''"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

#End Region
End Class
