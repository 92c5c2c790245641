' Installs or refreshes a set of SQL Server stored procedures used to browse and edit partner
' material offers, their prices, price bases and partners. The one method below sends a fixed
' series of batches through executeNonQuery, and each procedure is handled as a guarded DROP
' followed by its CREATE. The procedures fall into groups: readers for offers and price history,
' tree builders that return flat node rows linked by CodNod and CodParinte, CAEN/CPSA lookup
' lists, and writers that add, change or delete offers and partners. The writers give each new row
' a key one above the current maximum, starting at 50000001.
Option Compare Text

Partial Public Class updateDBClient
#Region "Versiunea 0.0.0.333"
    ''' <summary>
    ''' Runs every batch in the order written and takes no parameters. Each CREATE comes after a
    ''' DROP guarded by OBJECT_ID, so the whole method can be run again on a database that already
    ''' has these procedures and ends with the same set. The DROP and the CREATE go in separate
    ''' calls because SQL Server requires CREATE PROCEDURE to be the first statement in its batch.
    ''' </summary>
    Private Sub sesiunea_000_0007____000_0008_Galrilor_SProcsVizualizareModificareOferte()
        ' Reused for every batch. Each script is built by concatenating lines joined with vbCrLf,
        ' so the stored procedure text keeps its line layout and any inline "--" comment ends at
        ' its own line.
        Dim sql_ As String
        ' OBJECT_ID with type 'P' returns NULL unless a stored procedure by that name exists, so
        ' the DROP runs only when there is something to drop. A first install does not fail here.
        sql_ = "IF OBJECT_ID ( 'dbo.getPreturiMaterialeOferta', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getPreturiMaterialeOferta;"
        ' Each executeNonQuery result overwrites _NrLiniiAfectate. Once the method ends, the field
        ' holds only the value from the final call.
        _NrLiniiAfectate = executeNonQuery(sql_)


        ' This procedure and getPreturiMaterialeOferta are only dropped here; this method creates
        ' nothing under either name, so after it runs neither exists.
        sql_ = "IF OBJECT_ID ( 'dbo.getOferteMaterial', 'P' ) IS NOT NULL " & vbCrLf & _
         "DROP PROCEDURE dbo.getOferteMaterial;"
        _NrLiniiAfectate = executeNonQuery(sql_)


        ' getContinutBazePret is dropped here and again just before it is recreated below. Because
        ' of the OBJECT_ID guard, the second drop does nothing once this one has removed it.
        sql_ = "IF OBJECT_ID ( 'dbo.getContinutBazePret', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getContinutBazePret;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Dropped so the CREATE that follows replaces any existing definition; CREATE alone would
        ' fail on an existing name.
        sql_ = "IF OBJECT_ID ( 'dbo.getOfertaMaterialPartener', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getOfertaMaterialPartener;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Lists one partner's offered materials, each with its latest price. The LEFT JOIN keeps
        ' materials that have no price row, and PMO.Data IS NULL lets them pass the HAVING filter.
        ' Otherwise only the price row whose Data equals that material's MAX(Data) survives. For
        ' example, prices dated 1 March and 1 May give one row with the May price. Two prices on
        ' the same latest date both survive. A material with several CPSA links appears once per
        ' link, because the INNER JOIN to Link_MaterialOferta_CPSA multiplies rows before
        ' grouping.
        sql_ = "CREATE PROCEDURE [dbo].[getOfertaMaterialPartener]  " & vbCrLf & _
        "	@codPartener int " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN	  " & vbCrLf & _
        "	SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        "    SELECT MO.codMaterialOferta, MO.codEx, MO.codPartener, LMOC.codCAEN, LMOC.codCPSA, MO.Denumire,  " & vbCrLf & _
        "		MO.UM, PMO.data,PMO.pret,PMO.moneda   " & vbCrLf & _
        "	FROM MaterialOferta MO INNER JOIN Link_MaterialOferta_CPSA LMOC ON  " & vbCrLf & _
        "		MO.codMaterialOferta = LMOC.codMaterialOferta left JOIN PretMaterialOferta PMO " & vbCrLf & _
        "		ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
        "	GROUP BY MO.codMaterialOferta, MO.codPartener, LMOC.codCAEN, LMOC.codCPSA, MO.Denumire,  " & vbCrLf & _
        "		MO.UM, PMO.Data, PMO.Pret, PMO.Moneda, MO.codEx " & vbCrLf & _
        "	HAVING (PMO.Data IS NULL OR PMO.Data = ( " & vbCrLf & _
        "						SELECT MAX(Data)  " & vbCrLf & _
        "						FROM PretMaterialOferta " & vbCrLf & _
        "						WHERE codMaterialOferta = MO.codMaterialOferta) " & vbCrLf & _
        "			) " & vbCrLf & _
        "		AND MO.codPartener = @codPartener " & vbCrLf & _
        "	ORDER BY MO.Denumire	  " & vbCrLf & _
        "END  "
        _NrLiniiAfectate = executeNonQuery(sql_)


        sql_ = "IF OBJECT_ID ( 'dbo.getPreturiOfertaMaterial', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getPreturiOfertaMaterial;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Returns a material offer's full price history, newest first. The first row is the latest
        ' price, which getOfertaMaterialPartener also picks. An unknown @codMaterialOferta gives
        ' an empty result.
        sql_ = "CREATE PROCEDURE [dbo].[getPreturiOfertaMaterial] " & vbCrLf & _
        "	@codMaterialOferta int	 " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        "    SELECT codMaterialOferta, codPretMaterialOferta, Data, Pret, Moneda  " & vbCrLf & _
        "	FROM PretMaterialOferta  " & vbCrLf & _
        "	WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
        "	ORDER BY Data DESC " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Because the earlier drop already removed this procedure, the guard normally finds
        ' nothing here and the batch completes without error.
        sql_ = "IF OBJECT_ID ( 'dbo.getContinutBazePret', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getContinutBazePret;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Lists everything a price base contains as one uniform result: machinery, transport,
        ' labour and materials. Each of the four SELECTs maps its own tables onto the same columns
        ' (CodBaza, Cod, Tip, Denumire, Pret, Moneda, UM), and the literal Tip tells the branches
        ' apart. UNION also removes rows that are identical across all columns. HAVING on the
        ' grouped codBazaPret filters the same way a WHERE would. The material branch takes its
        ' name from MaterialTehnologic through the link's codMaterial, but takes its price from an
        ' offer price row (PretMaterialOferta).
        sql_ = "CREATE PROCEDURE [dbo].[getContinutBazePret]  " & vbCrLf & _
        "	@codBazaPret int " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        "    SELECT BP.codBazaPret AS CodBaza, U.codUtilaj AS Cod, 'Utilaj' AS Tip, U.Denumire AS Denumire,   " & vbCrLf & _
        "		PU.Pret AS Pret, PU.Moneda AS Moneda, U.UM AS UM  " & vbCrLf & _
        "	FROM BazaPret BP INNER JOIN Link_BazaPret_Utilaj LBPU ON BP.codBazaPret = LBPU.codBazaPret  " & vbCrLf & _
        "		INNER JOIN PretUtilaj PU ON LBPU.codPretUtilaj = PU.codPretUtilaj INNER JOIN  " & vbCrLf & _
        "		Utilaj U ON PU.codUtilaj = U.codUtilaj  " & vbCrLf & _
        "	GROUP BY BP.codBazaPret, U.Denumire, U.codUtilaj, PU.Pret, PU.Moneda, U.UM  " & vbCrLf & _
        "	HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
        "  " & vbCrLf & _
        "	UNION  " & vbCrLf & _
        "  " & vbCrLf & _
        "	SELECT BP.codBazaPret AS CodBaza, T.codTransport AS Cod, 'Transport' AS Tip,   " & vbCrLf & _
        "		T.Denumire AS Denumire,	PT.Pret AS Pret, PT.Moneda AS Moneda, T.UM AS UM  " & vbCrLf & _
        "	FROM BazaPret BP INNER JOIN Link_BazaPret_Transport LBPT ON BP.codBazaPret = LBPT.codBazaPret  " & vbCrLf & _
        "		INNER JOIN PretTransport PT ON LBPT.codPretTransport = PT.codPretTransport INNER JOIN  " & vbCrLf & _
        "		Transport T ON PT.codTransport = T.codTransport  " & vbCrLf & _
        "	GROUP BY BP.codBazaPret, T.codTransport, T.Denumire, PT.Pret, PT.Moneda, T.UM  " & vbCrLf & _
        "	HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
        "  " & vbCrLf & _
        "	UNION  " & vbCrLf & _
        "  " & vbCrLf & _
        "	SELECT BP.codBazaPret AS CodBaza, M.codManopera AS Cod, 'Manopera' AS Tip,   " & vbCrLf & _
        "		M.Denumire AS Denumire,	PM.Pret AS Pret, PM.Moneda AS Moneda, M.UM AS UM  " & vbCrLf & _
        "	FROM BazaPret BP INNER JOIN Link_BazaPret_Manopera LBPM ON BP.codBazaPret = LBPM.codBazaPret  " & vbCrLf & _
        "		INNER JOIN PretManopera PM ON LBPM.codPretManopera = PM.codPretManopera INNER JOIN  " & vbCrLf & _
        "		Manopera M ON PM.codManopera = M.codManopera  " & vbCrLf & _
        "	GROUP BY BP.codBazaPret, M.codManopera, M.Denumire, PM.Pret, PM.Moneda, M.UM  " & vbCrLf & _
        "	HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
        "  " & vbCrLf & _
        "	UNION  " & vbCrLf & _
        "  " & vbCrLf & _
        "	SELECT BP.codBazaPret AS CodBaza, MT.codMaterial AS Cod, 'Material' AS Tip,   " & vbCrLf & _
        "		MT.Denumire AS Denumire, PMO.Pret AS Pret, PMO.Moneda AS Moneda, MT.UM AS UM  " & vbCrLf & _
        "	FROM BazaPret BP INNER JOIN Link_BazaPret_Material LBPM ON BP.codBazaPret = LBPM.codBazaPret  " & vbCrLf & _
        "		INNER JOIN PretMaterialOferta PMO ON LBPM.codPretMaterialOferta = PMO.codPretMaterialOferta   " & vbCrLf & _
        "		INNER JOIN MaterialTehnologic MT ON LBPM.codMaterial = MT.codMaterial  " & vbCrLf & _
        "	GROUP BY BP.codBazaPret, MT.codMaterial, MT.Denumire, PMO.Pret, PMO.Moneda, MT.UM  " & vbCrLf & _
        "	HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
        "END  "
        ' The four-branch UNION is sent as a single batch, so it is stored as one procedure.
        _NrLiniiAfectate = executeNonQuery(sql_)

        sql_ = "IF OBJECT_ID ( 'dbo.getDSTreeBazePret', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getDSTreeBazePret;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Builds the price-base tree as rows in a temporary table, then returns them. Node keys
        ' are kept apart by large offsets: the root is 100000000, a base with codBazaPret 7
        ' becomes 200000007, and its category folders become 7*10 + category code + 300000000.
        ' That gives 300000071 for Materiale, 300000072 for Manopera, 300000074 for Utilaj and
        ' 300000073 for Transport. A folder is added only if the base has at least one link row of
        ' that kind, so an empty base appears as a childless node. The cursor walks the bases in
        ' name order, and the temporary table is dropped automatically when the procedure ends.
        sql_ = "CREATE PROCEDURE [dbo].[getDSTreeBazePret]  " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN  " & vbCrLf & _
        "	SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        "	CREATE TABLE #DSTree (  " & vbCrLf & _
        "		CodNod int primary key ,  " & vbCrLf & _
        "		CodParinte int,  " & vbCrLf & _
        "		Denumire varchar(255),  " & vbCrLf & _
        "		ToolTip varchar(255),  " & vbCrLf & _
        "		CuloareFont varchar(255),  " & vbCrLf & _
        "		ImageIndex int,  " & vbCrLf & _
        "		SelectedImageIndex int,  " & vbCrLf & _
        "		Expanded int,  " & vbCrLf & _
        "		Simbol int,  " & vbCrLf & _
        "		SimbolAlfa varchar(255),  " & vbCrLf & _
        "		IsFolder int,  " & vbCrLf & _
        "		TipNod int)  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	DECLARE @IndexColectie int  " & vbCrLf & _
        "	DECLARE @IndexBaza int  " & vbCrLf & _
        "	DECLARE @IndexComp int  " & vbCrLf & _
        "	DECLARE @CodNodMaterial int  " & vbCrLf & _
        "	DECLARE @CodNodManopera int  " & vbCrLf & _
        "	DECLARE @CodNodTransport int  " & vbCrLf & _
        "	DECLARE @CodNodUtilaj int  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	SET @IndexColectie = 100000000  " & vbCrLf & _
        "	SET @IndexBaza = 200000000  " & vbCrLf & _
        "	SET @IndexComp = 300000000  " & vbCrLf & _
        "	SET @CodNodMaterial = 1  " & vbCrLf & _
        "	SET @CodNodManopera = 2  " & vbCrLf & _
        "	SET @CodNodTransport = 3  " & vbCrLf & _
        "	SET @CodNodUtilaj = 4  " & vbCrLf & _
        "  " & vbCrLf & _
        "	DECLARE @TipNodMateriale int  " & vbCrLf & _
        "	DECLARE @TipNodManopera int  " & vbCrLf & _
        "	DECLARE @TipNodUtilaj int  " & vbCrLf & _
        "	DECLARE @TipNodTransport int  " & vbCrLf & _
        "  " & vbCrLf & _
        "	SET @TipNodMateriale = 11  " & vbCrLf & _
        "	SET @TipNodManopera = 12  " & vbCrLf & _
        "	SET @TipNodUtilaj = 13  " & vbCrLf & _
        "	SET @TipNodTransport = 14  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree  " & vbCrLf & _
        "		VALUES  " & vbCrLf & _
        "			(@IndexColectie, 0, 'Baze de pret', 'Baze de pret', 'Black', -1, -1, 0, 0, ' ', -1,  " & vbCrLf & _
        "			0)  " & vbCrLf & _
        "  " & vbCrLf & _
        "	DECLARE cursor_bazepret CURSOR LOCAL FORWARD_ONLY READ_ONLY FOR  " & vbCrLf & _
        "		SELECT codBazaPret, Denumire FROM BazaPret ORDER BY Denumire  " & vbCrLf & _
        "  " & vbCrLf & _
        "	DECLARE @CodBaza int  " & vbCrLf & _
        "	DECLARE @DenumireBaza varchar(255)  " & vbCrLf & _
        "  " & vbCrLf & _
        "	OPEN cursor_bazepret  " & vbCrLf & _
        "	FETCH NEXT FROM cursor_bazepret	INTO @CodBaza, @DenumireBaza  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	WHILE @@FETCH_STATUS = 0  " & vbCrLf & _
        "	BEGIN  " & vbCrLf & _
        "		  " & vbCrLf & _
        "		INSERT INTO #DSTree  " & vbCrLf & _
        "			VALUES  " & vbCrLf & _
        "				(@CodBaza + @IndexBaza, @IndexColectie, @DenumireBaza, @DenumireBaza,  " & vbCrLf & _
        "				'Black', -1, -1, 0, 0, ' ', -1, 1)  " & vbCrLf & _
        "		IF EXISTS(SELECT TOP 1 CodMaterial FROM Link_BazaPret_Material WHERE CodBazaPret = @CodBaza)  " & vbCrLf & _
        "			INSERT INTO #DSTree  " & vbCrLf & _
        "				VALUES  " & vbCrLf & _
        "					(@CodBaza*10 + @CodNodMaterial + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
        "					'Materiale', 'Materiale', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
        "					@TipNodMateriale)  " & vbCrLf & _
        "  " & vbCrLf & _
        "		IF EXISTS(SELECT TOP 1 CodManopera FROM Link_BazaPret_Manopera WHERE CodBazaPret = @CodBaza)  " & vbCrLf & _
        "			INSERT INTO #DSTree  " & vbCrLf & _
        "				VALUES  " & vbCrLf & _
        "					(@CodBaza*10 + @CodNodManopera + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
        "					'Manopera', 'Manopera', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
        "					@TipNodManopera)  " & vbCrLf & _
        "  " & vbCrLf & _
        "		IF EXISTS(SELECT TOP 1 CodUtilaj FROM Link_BazaPret_Utilaj WHERE CodBazaPret = @CodBaza)  " & vbCrLf & _
        "			INSERT INTO #DSTree  " & vbCrLf & _
        "				VALUES  " & vbCrLf & _
        "					(@CodBaza*10 + @CodNodUtilaj + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
        "					'Utilaj', 'Utilaj', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
        "					@TipNodUtilaj)  " & vbCrLf & _
        "  " & vbCrLf & _
        "		IF EXISTS(SELECT TOP 1 CodTransport FROM Link_BazaPret_Transport WHERE CodBazaPret = @CodBaza)  " & vbCrLf & _
        "			INSERT INTO #DSTree  " & vbCrLf & _
        "				VALUES  " & vbCrLf & _
        "					(@CodBaza*10 + @CodNodTransport + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
        "					'Transport', 'Transport', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
        "					@TipNodTransport)  " & vbCrLf & _
        "  " & vbCrLf & _
        "		FETCH NEXT FROM cursor_bazepret INTO @CodBaza, @DenumireBaza  " & vbCrLf & _
        "	END  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	SELECT * FROM #DSTree  " & vbCrLf & _
        "	  " & vbCrLf & _
        "END  "
        ' This batch contains both the procedure's temporary-table DDL and its cursor. Creating it
        ' only stores the definition; none of it runs until the procedure is executed.
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so the tree procedure below can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.getDSTreeOferteCAEN', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getDSTreeOferteCAEN;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Builds a three-level offer tree, CAEN → CPSA → partner, under one root at 100000000.
        ' Only offers from partners other than code 10 whose Atribute contains 'F' are counted,
        ' and only codes that have such offers appear. A CAEN node is CodCAEN + 200000000. A CPSA
        ' node is codCPSA + 300000000 + CodCAEN*100, so CAEN 45 with CPSA 3 gives 300004503, and
        ' the partner rows compute the same value as their parent. Partner nodes are numbered with
        ' ROW_NUMBER in CAEN, CPSA, partner order, plus 700000000: the first is 700000001. A
        ' partner with offers under two CPSA codes gets a separate node under each. The inline
        ' "--" comment ends at its vbCrLf and leaves the GROUP BY active.
        sql_ = "CREATE PROCEDURE [dbo].[getDSTreeOferteCAEN]  " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN	  " & vbCrLf & _
        "	SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        "    CREATE TABLE #DSTree (  " & vbCrLf & _
        "		CodNod int primary key ,  " & vbCrLf & _
        "		CodParinte int,  " & vbCrLf & _
        "		Denumire varchar(255),  " & vbCrLf & _
        "		ToolTip varchar(255),  " & vbCrLf & _
        "		CuloareFont varchar(255),  " & vbCrLf & _
        "		ImageIndex int,  " & vbCrLf & _
        "		SelectedImageIndex int,  " & vbCrLf & _
        "		Expanded int,  " & vbCrLf & _
        "		Simbol int,  " & vbCrLf & _
        "		SimbolAlfa varchar(255),  " & vbCrLf & _
        "		IsFolder int,  " & vbCrLf & _
        "        TipNod int)  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	DECLARE @IndexColectie int  " & vbCrLf & _
        "	DECLARE @IndexCAEN int   " & vbCrLf & _
        "	DECLARE @IndexCPSA int  " & vbCrLf & _
        "	DECLARE @IndexPartener int   " & vbCrLf & _
        "  " & vbCrLf & _
        "	SET @IndexColectie = 100000000  " & vbCrLf & _
        "	SET @IndexCAEN = 200000000  " & vbCrLf & _
        "	SET @IndexCPSA = 300000000  " & vbCrLf & _
        "	SET @IndexPartener = 400000000  " & vbCrLf & _
        "  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree   " & vbCrLf & _
        "		VALUES   " & vbCrLf & _
        "			(@IndexColectie, 0, 'Oferte', 'Oferte', 'Black', -1, -1, -1, 0, ' ', -1,0)  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree  " & vbCrLf & _
        "		SELECT CAEN.CodCAEN + @IndexCAEN, @IndexColectie,   " & vbCrLf & _
        "			CAEN.Denumire AS Denumire, CAEN.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        "			-1 AS ImageIndex, -1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol,   " & vbCrLf & _
        "			' ' AS SimbolAlfa, -1 AS IsFolder, 1 AS TipNod  " & vbCrLf & _
        "		FROM  " & vbCrLf & _
        "			CAEN INNER JOIN CPSA ON CAEN.CodCAEN = CPSA.CodCAEN INNER JOIN  " & vbCrLf & _
        "			Link_MaterialOferta_CPSA LMOC ON CPSA.CodCAEN = LMOC.CodCaen  " & vbCrLf & _
        "			AND CPSA.CodCPSA = LMOC.CodCPSA INNER JOIN MaterialOferta MO  " & vbCrLf & _
        "			ON LMOC.CodMaterialOferta = MO.CodMaterialOferta  " & vbCrLf & _
        "			INNER JOIN Parteneri ON MO.CodPartener = Parteneri.CodPartener  " & vbCrLf & _
        "		WHERE Parteneri.CodPartener<>10 AND Parteneri.Atribute LIKE '%F%'  " & vbCrLf & _
        "		GROUP BY CAEN.CodCAEN, CAEN.Denumire  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree  " & vbCrLf & _
        "		SELECT LMOC.codCPSA + @IndexCPSA + LMOC.CodCAEN*100 AS CodNod,   " & vbCrLf & _
        "			LMOC.CodCAEN + @IndexCAEN AS CodParinte,   " & vbCrLf & _
        "			CPSA.Denumire AS Denumire, CPSA.Denumire AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        "			-1 AS ImageIndex, -1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol,   " & vbCrLf & _
        "			' ' AS SimbolAlfa, -1 AS IsFolder, 2 AS TipNod  " & vbCrLf & _
        "		FROM CPSA INNER JOIN Link_MaterialOferta_CPSA LMOC ON   " & vbCrLf & _
        "			CPSA.codCPSA = LMOC.codCPSA AND CPSA.CodCAEN = LMOC.CodCAEN  " & vbCrLf & _
        "			INNER JOIN MaterialOferta MO ON LMOC.CodMaterialOferta = MO.CodMaterialOferta  " & vbCrLf & _
        "			INNER JOIN Parteneri P ON MO.CodPartener = P.CodPartener  " & vbCrLf & _
        "		WHERE P.CodPartener <> 10 AND P.Atribute like '%F%' --and CPSA.codCAEN=@codCaen 	  " & vbCrLf & _
        "		GROUP BY LMOC.CodCAEN, LMOC.codCPSA, CPSA.Denumire  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree  " & vbCrLf & _
        "		SELECT ROW_NUMBER() OVER (ORDER BY LMOC.CodCAEN, LMOC.CodCPSA, P.CodPartener) + @IndexPartener + @IndexCPSA ,  " & vbCrLf & _
        "			LMOC.CodCPSA + @IndexCPSA +	LMOC.CodCAEN*100, P.denumire AS Denumire,  " & vbCrLf & _
        "			P.Denumire AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "			0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, 3 AS TipNod  " & vbCrLf & _
        "		FROM Link_MaterialOferta_CPSA LMOC INNER JOIN MaterialOferta MO   " & vbCrLf & _
        "				ON LMOC.CodMaterialOferta=MO.CodMaterialOferta  " & vbCrLf & _
        "				INNER JOIN Parteneri P ON MO.CodPartener=P.CodPartener  " & vbCrLf & _
        "		WHERE P.CodPartener<>10 AND P.Atribute LIKE '%F%'  " & vbCrLf & _
        "		GROUP BY LMOC.CodCAEN, LMOC.CodCPSA, P.CodPartener, P.Denumire  " & vbCrLf & _
        "  " & vbCrLf & _
        "	SELECT * FROM #DSTree  " & vbCrLf & _
        "END  "
        ' Only the definition is stored here; the three INSERT…SELECT statements run each time the
        ' procedure is called.
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so the county tree procedure can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.getDSTreeOferteJudet', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getDSTreeOferteJudet;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Builds a two-level offer tree, county → partner, using smaller offsets than the other
        ' trees: root 10000000, county CodJudet + 20000000, partner CodPartener + 30000000. A
        ' partner is linked to a county by exact match of Parteneri.Localitate with Judete.Judet.
        ' Partners without a match are left out, as are those without any offer that has a CPSA
        ' link. The same 'F' attribute and partner-10 filters as the CAEN tree apply. For example,
        ' partner 50000002 becomes node 80000002. Unlike the other trees, the result is returned
        ' sorted by node key.
        sql_ = "CREATE PROCEDURE [dbo].[getDSTreeOferteJudet]  " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	SET NOCOUNT ON;  " & vbCrLf & _
        "	  " & vbCrLf & _
        "	CREATE TABLE #DSTree (  " & vbCrLf & _
        "		CodNod int primary key,  " & vbCrLf & _
        "		CodParinte int,  " & vbCrLf & _
        "		Denumire varchar(255),  " & vbCrLf & _
        "		ToolTip varchar(255),  " & vbCrLf & _
        "		CuloareFont varchar(255),  " & vbCrLf & _
        "		ImageIndex int,  " & vbCrLf & _
        "		SelectedImageIndex int,  " & vbCrLf & _
        "		Expanded int,  " & vbCrLf & _
        "		Simbol int,  " & vbCrLf & _
        "		SimbolAlfa varchar(255),  " & vbCrLf & _
        "		IsFolder int,  " & vbCrLf & _
        "		TipNod int)  " & vbCrLf & _
        "  " & vbCrLf & _
        "	DECLARE @IndexColectie int  " & vbCrLf & _
        "	DECLARE @IndexJudet int   " & vbCrLf & _
        "	DECLARE @IndexPartener int   " & vbCrLf & _
        "  " & vbCrLf & _
        "	SET @IndexColectie = 10000000  " & vbCrLf & _
        "	SET @IndexJudet = 20000000  " & vbCrLf & _
        "	SET @IndexPartener = 30000000  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree   " & vbCrLf & _
        "		VALUES   " & vbCrLf & _
        "			(@IndexColectie, 0, 'Oferte', 'Oferte', 'Black', -1, -1, -1, 0, ' ', -1,0)	  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree  " & vbCrLf & _
        "		SELECT CodJudet + @IndexJudet AS CodNod, @IndexColectie AS CodParinte, Judet AS Denumire,  " & vbCrLf & _
        "			Judet AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex,  " & vbCrLf & _
        "			-1 AS SelecteImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa,  " & vbCrLf & _
        "			-1 AS IsFolder, 1 AS TipNod  " & vbCrLf & _
        "			FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate  " & vbCrLf & _
        "				INNER JOIN MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener  " & vbCrLf & _
        "				INNER JOIN Link_MaterialOferta_CPSA LMOC ON   " & vbCrLf & _
        "				MaterialOferta.codMaterialOferta = LMOC.codMaterialOferta  " & vbCrLf & _
        "		WHERE Parteneri.CodPartener <> 10 AND Parteneri.Atribute LIKE '%F%'     " & vbCrLf & _
        "		GROUP BY CodJudet, Judet  " & vbCrLf & _
        "  " & vbCrLf & _
        "	INSERT INTO #DSTree  " & vbCrLf & _
        "		SELECT Parteneri.CodPartener + @IndexPartener, Judete.CodJudet + @IndexJudet,   " & vbCrLf & _
        "				Parteneri.Denumire, Parteneri.Denumire as ToolTip,  " & vbCrLf & _
        "				'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "				0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder,  " & vbCrLf & _
        "				2 as TipNod  FROM  " & vbCrLf & _
        "				Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate  " & vbCrLf & _
        "				INNER JOIN MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener  " & vbCrLf & _
        "				INNER JOIN Link_MaterialOferta_CPSA LMOC ON   " & vbCrLf & _
        "				MaterialOferta.codMaterialOferta = LMOC.codMaterialOferta  " & vbCrLf & _
        "		WHERE Parteneri.CodPartener <> 10 AND Parteneri.Atribute LIKE '%F%'   " & vbCrLf & _
        "		GROUP BY Judete.CodJudet, Parteneri.CodPartener, Parteneri.Denumire  " & vbCrLf & _
        "  " & vbCrLf & _
        "	SELECT * FROM #DSTree order by codnod  " & vbCrLf & _
        "     " & vbCrLf & _
        "END  "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so getCAEN can be recreated with its optional parameter.
        sql_ = "IF OBJECT_ID ( 'dbo.getCAEN', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getCAEN;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Returns CAEN codes with names in one of two modes. With the default @AdaugareOferta = 0
        ' it lists only codes used by at least one offer from an 'F' partner other than 10, with
        ' no ORDER BY. Any other value lists every CAEN that has at least one CPSA, sorted by
        ' name. The nonzero mode therefore lets a new offer pick a code that has no offers yet.
        sql_ = "CREATE PROCEDURE [dbo].[getCAEN]	 " & vbCrLf & _
        "	@AdaugareOferta int = 0 " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        "	IF @AdaugareOferta = 0 " & vbCrLf & _
        "		SELECT Link_MaterialOferta_CPSA.CodCAEN, CAEN.Denumire FROM " & vbCrLf & _
        "			Link_MaterialOferta_CPSA INNER JOIN CPSA ON Link_MaterialOferta_CPSA.CodCAEN = CPSA.CodCaen " & vbCrLf & _
        "			AND Link_materialoferta_CPSA.CodCPSA = CPSA.CodCPSA INNER JOIN CAEN  " & vbCrLf & _
        "			ON CPSA.CodCAEN = CAEN.CodCAEN INNER JOIN MaterialOferta  " & vbCrLf & _
        "			ON Link_MaterialOferta_CPSA.CodMaterialOferta = MaterialOferta.CodMaterialOferta " & vbCrLf & _
        "			INNER JOIN Parteneri ON MaterialOferta.CodPartener = Parteneri.CodPartener " & vbCrLf & _
        "		WHERE Parteneri.CodPartener<>10 AND Parteneri.Atribute LIKE '%F%' " & vbCrLf & _
        "		GROUP BY Link_MaterialOferta_CPSA.CodCAEN, CAEN.Denumire " & vbCrLf & _
        "	ELSE " & vbCrLf & _
        "		SELECT CAEN.codCAEN, CAEN.Denumire " & vbCrLf & _
        "		FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN " & vbCrLf & _
        "		GROUP BY CAEN.Denumire, CAEN.codCAEN " & vbCrLf & _
        "		ORDER BY CAEN.Denumire " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so getCPSA_per_CAEN can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.getCPSA_per_CAEN', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getCPSA_per_CAEN;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Returns CPSA codes together with their CAEN, in the same two modes as getCAEN. Mode 0
        ' lists only CPSA/CAEN pairs used by offers from 'F' partners other than 10; any other
        ' value lists every CPSA whose CAEN exists, sorted by name. No CAEN filter is applied, so
        ' the caller gets all pairs and must narrow them itself. The "--" fragment inside the
        ' script works as a comment only because vbCrLf ends that line before GROUP BY.
        sql_ = "CREATE PROCEDURE [dbo].[getCPSA_per_CAEN] " & vbCrLf & _
        "	@AdaugareOferta int = 0 " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        "	IF @AdaugareOferta = 0 " & vbCrLf & _
        "		SELECT CPSA.codCPSA, CPSA.Denumire, CPSA.CodCAEN " & vbCrLf & _
        "		FROM Link_MaterialOferta_CPSA INNER JOIN CPSA ON  " & vbCrLf & _
        "		Link_MaterialOferta_CPSA.codCPSA = CPSA.codCPSA AND Link_MaterialOferta_CPSA.codCAEN = CPSA.codCAEN " & vbCrLf & _
        "		inner join materialoferta on link_materialoferta_cpsa.codmaterialoferta=materialoferta.codmaterialoferta " & vbCrLf & _
        "			inner join parteneri on materialoferta.codpartener = parteneri.codpartener " & vbCrLf & _
        "		where parteneri.codpartener<>10 and parteneri.atribute like '%F%' --and CPSA.codCAEN=@codCaen 	 " & vbCrLf & _
        "		GROUP BY CPSA.CodCAEN, CPSA.codCPSA, CPSA.Denumire " & vbCrLf & _
        "	ELSE " & vbCrLf & _
        "		SELECT CPSA.codCPSA, CPSA.Denumire, CPSA.CodCAEN " & vbCrLf & _
        "		FROM CPSA INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN		 " & vbCrLf & _
        "		GROUP BY CPSA.Denumire, CPSA.CodCAEN, CPSA.codCPSA " & vbCrLf & _
        "		ORDER BY CPSA.Denumire " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so the delete procedure can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.stergeOfertePartener', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.stergeOfertePartener;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Deletes a partner's offers. Only when both @codCAEN and @codCPSA are supplied does it
        ' limit the delete to offers linked to that exact CAEN/CPSA pair; if either is NULL, every
        ' offer of the partner is deleted. The final SELECT @@ROWCOUNT returns the number of
        ' MaterialOferta rows the DELETE removed, because it runs immediately after that
        ' statement. For example, a partner with five offers, two of them under the given pair,
        ' returns 2 with both codes and 5 with only @codPartener.
        sql_ = "CREATE PROCEDURE [dbo].[stergeOfertePartener] " & vbCrLf & _
        "	@codPartener int, " & vbCrLf & _
        "	@codCAEN int = NULL, " & vbCrLf & _
        "	@codCPSA int = NULL " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        "    IF @codCAEN IS NOT NULL AND @codCPSA IS NOT NULL " & vbCrLf & _
        "		DELETE FROM MaterialOferta " & vbCrLf & _
        "		WHERE codPartener = @codPartener  " & vbCrLf & _
        "			AND codMaterialOferta IN (  " & vbCrLf & _
        "				SELECT codMaterialOferta  " & vbCrLf & _
        "				FROM Link_MaterialOferta_CPSA " & vbCrLf & _
        "				WHERE codCAEN = @codCAEN AND codCPSA = @codCPSA " & vbCrLf & _
        "				) " & vbCrLf & _
        "	ELSE " & vbCrLf & _
        "		DELETE FROM MaterialOferta " & vbCrLf & _
        "		WHERE codPartener = @codPartener " & vbCrLf & _
        " " & vbCrLf & _
        "	SELECT @@ROWCOUNT " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so the name-check procedure can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.verificaDenumireOferta', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.verificaDenumireOferta;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Returns how many other offers of the same partner already use @Denumire, so 0 means the
        ' name is free. With @codMaterialOferta NULL (adding), every offer of the partner counts.
        ' With a code (editing), that offer is excluded, so keeping an unchanged name returns 0
        ' instead of 1. Names are compared with the database's own collation.
        sql_ = "CREATE PROCEDURE [dbo].[verificaDenumireOferta] " & vbCrLf & _
        "	@Denumire varchar(255), " & vbCrLf & _
        "	@codPartener int, " & vbCrLf & _
        "	@codMaterialOferta int = NULL " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        "	DECLARE @rez int " & vbCrLf & _
        "	 " & vbCrLf & _
        "	IF @codMaterialOferta IS NULL " & vbCrLf & _
        "		SELECT @rez = count(*) FROM MaterialOferta " & vbCrLf & _
        "		WHERE codPartener = @codPartener AND Denumire = @Denumire " & vbCrLf & _
        "	ELSE " & vbCrLf & _
        "		SELECT @rez = count(*) FROM MaterialOferta " & vbCrLf & _
        "		WHERE codPartener = @codPartener AND Denumire = @Denumire " & vbCrLf & _
        "			AND codMaterialOferta <> @codMaterialOferta " & vbCrLf & _
        "	     " & vbCrLf & _
        "	SELECT @rez " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so the partner name check can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.getParteneriDenumire', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getParteneriDenumire;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Checks whether a partner name is taken. With no @CodPartener it returns the count of
        ' partners with that name, which can exceed 1. With a code, it returns 0 when no partner
        ' has the name or when the one found is the partner being edited, and 1 otherwise. If
        ' several partners share the name, the variable assignment keeps the value from one of
        ' those rows only. WITH RECOMPILE makes SQL Server compile a new plan on every call
        ' instead of reusing a cached one.
        sql_ = "CREATE PROCEDURE [dbo].[getParteneriDenumire] " & vbCrLf & _
        "   @denumire varchar(255), " & vbCrLf & _
        "   @CodPartener int = null " & vbCrLf & _
        "With recompile " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf & _
        "-- interfering with SELECT statements. " & vbCrLf & _
        "SET NOCOUNT ON; " & vbCrLf & _
        "DECLARE @rez int " & vbCrLf & _
        "DECLARE @codexistent int " & vbCrLf & _
        "if @CodPartener is null " & vbCrLf & _
        "   select @rez = count(*) from parteneri where denumire=@denumire " & vbCrLf & _
        "else " & vbCrLf & _
        "begin " & vbCrLf & _
        "   select @codExistent = CodPartener from parteneri where Denumire = @denumire " & vbCrLf & _
        "   if @codExistent is not null " & vbCrLf & _
        "   begin " & vbCrLf & _
        "       if @codexistent = @CodPartener " & vbCrLf & _
        "           set @rez = 0 " & vbCrLf & _
        "       Else " & vbCrLf & _
        "           set @rez = 1 " & vbCrLf & _
        "   End " & vbCrLf & _
        "   else " & vbCrLf & _
        "       set @rez = 0	 " & vbCrLf & _
        "End " & vbCrLf & _
        "select @rez " & vbCrLf & _
        "End "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so adaugaOferta can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.adaugaOferta', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.adaugaOferta;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Adds one offer in four steps: an optional new partner, the MaterialOferta row, its
        ' CAEN/CPSA link, and its first price. With @CodPartener NULL it creates a partner from
        ' the name, attributes and county, keyed at MAX + 1. If the table's maximum is NULL or
        ' below 50000000, the key starts at 50000001 instead; for example, a maximum of 1234 gives
        ' 50000001 and a maximum of 50000007 gives 50000008. The offer key follows the same rule.
        ' The price key considers only existing keys below 100000000. The procedure returns the
        ' partner code it used, whether it was passed in or newly assigned.
        sql_ = "CREATE PROCEDURE [dbo].[adaugaOferta] " & vbCrLf & _
        "	@CodPartener int = NULL, " & vbCrLf & _
        "	@DenumirePartener varchar(255) = NULL, " & vbCrLf & _
        "	@Atribute varchar(255) = NULL, " & vbCrLf & _
        "	@Judet varchar(255) = null, " & vbCrLf & _
        "	@CodCAEN int, " & vbCrLf & _
        "	@CodCPSA int, " & vbCrLf & _
        "	@DenumireOferta varchar(255), " & vbCrLf & _
        "	@UM varchar(255), " & vbCrLf & _
        "	@CodEx varchar(255) = NULL, " & vbCrLf & _
        "	@Pret FLOAT, " & vbCrLf & _
        "	@Moneda varchar(255), " & vbCrLf & _
        "	@DataPret datetime " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        "	DECLARE @codPNou int " & vbCrLf & _
        " " & vbCrLf & _
        "    IF @CodPartener IS NULL " & vbCrLf & _
        "	BEGIN " & vbCrLf & _
        "		SELECT @codPNou = MAX(codPartener) FROM Parteneri " & vbCrLf & _
        "		IF @codPNou IS NULL OR @codPNou < 50000000 " & vbCrLf & _
        "			SET @codPNou = 50000001 " & vbCrLf & _
        "		ELSE " & vbCrLf & _
        "			SET @codPNou = @codPNou + 1 " & vbCrLf & _
        "		SET @CodPartener = @codPNou " & vbCrLf & _
        "		INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate) " & vbCrLf & _
        "		VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet) " & vbCrLf & _
        "	END " & vbCrLf & _
        "	 " & vbCrLf & _
        "	DECLARE @codMONou int " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf & _
        "	IF @codMONou IS NULL OR @codMONou < 50000000 " & vbCrLf & _
        "		SET @codMONou = 50000001 " & vbCrLf & _
        "	ELSE " & vbCrLf & _
        "		SET @codMONou = @codMONou + 1 " & vbCrLf & _
        " " & vbCrLf & _
        "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM) " & vbCrLf & _
        "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM) " & vbCrLf & _
        "	 " & vbCrLf & _
        "	INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf & _
        "	VALUES (@CodCAEN, @CodCPSA, @codMONou) " & vbCrLf & _
        " " & vbCrLf & _
        "	DECLARE @codPMONou int " & vbCrLf & _
        " " & vbCrLf & _
        "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
        "	WHERE codPretMaterialOferta < 100000000 " & vbCrLf & _
        " " & vbCrLf & _
        "	IF @codPMONou IS NULL OR @codPMONou < 50000000 " & vbCrLf & _
        "		SET @codPMONou = 50000001 " & vbCrLf & _
        "	ELSE " & vbCrLf & _
        "		SET @codPMONou = @codPMONou + 1 " & vbCrLf & _
        " " & vbCrLf & _
        "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf & _
        "	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret) " & vbCrLf & _
        " " & vbCrLf & _
        "	SELECT @codPartener " & vbCrLf & _
        "END "
        ' The link and price inserts depend on @codMONou from the offer insert, so the statements
        ' must stay in this order inside the procedure.
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so getDateOferta can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.getDateOferta', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getDateOferta;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Loads one offer's details into OUTPUT parameters rather than a result set: name, partner
        ' name and code, UM, codEx, CAEN and CPSA. If no offer matches, or if the offer has no
        ' CPSA link, the INNER JOINs return no row and every output keeps the value the caller
        ' passed in. If the offer has several link rows, the CAEN/CPSA values come from one of
        ' them.
        sql_ = "CREATE PROCEDURE [dbo].[getDateOferta] " & vbCrLf & _
        "	@codMaterialOferta int, " & vbCrLf & _
        "	@Denumire varchar(255) OUT, " & vbCrLf & _
        "	@Partener varchar(255) OUT, " & vbCrLf & _
        "	@codPartener int OUT, " & vbCrLf & _
        "	@UM varchar(255) OUT, " & vbCrLf & _
        "	@codEx varchar(255) OUT, " & vbCrLf & _
        "	@codCAEN int OUT, " & vbCrLf & _
        "	@codCPSA int OUT " & vbCrLf & _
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
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so modificaOferta can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.modificaOferta', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.modificaOferta;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Updates an existing offer's name, UM and codEx, then points its CPSA link at the new
        ' CAEN/CPSA pair. The partner and the prices are not touched; prices are read and kept
        ' separately in PretMaterialOferta. If the offer has more than one link row, all of them
        ' receive the same pair. An unknown code updates zero rows and raises no error.
        sql_ = "CREATE PROCEDURE [dbo].[modificaOferta] " & vbCrLf & _
        "	@codMaterialOferta int, " & vbCrLf & _
        "    @Denumire varchar(255), " & vbCrLf & _
        "    @UM varchar(255), " & vbCrLf & _
        "    @codCAEN int, " & vbCrLf & _
        "    @codCPSA int, " & vbCrLf & _
        "	@codEx varchar(255) " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "	-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf & _
        "	-- interfering with SELECT statements. " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        "    UPDATE MaterialOferta " & vbCrLf & _
        "	SET Denumire = @Denumire, UM = @UM, codEx = @codEx " & vbCrLf & _
        "	WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
        " " & vbCrLf & _
        "	UPDATE Link_MaterialOferta_CPSA " & vbCrLf & _
        "	SET codCAEN = @codCAEN, codCPSA = @codCPSA " & vbCrLf & _
        "	WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so the partner list procedure can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.getParteneriDenCod', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.getParteneriDenCod;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Lists code and name of partners whose Atribute contains @Atribut anywhere, excluding
        ' code 10, sorted by name. Passing 'F' matches the partners the offer trees use. A NULL
        ' @Atribut makes the LIKE pattern NULL, so no rows come back.
        sql_ = "CREATE PROCEDURE [dbo].[getParteneriDenCod] " & vbCrLf & _
        "	@Atribut varchar(15) " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        "    SELECT codPartener, Denumire " & vbCrLf & _
        "	FROM Parteneri " & vbCrLf & _
        "	WHERE Atribute LIKE '%' + @Atribut + '%' AND codPartener <> 10 " & vbCrLf & _
        "	ORDER BY Denumire " & vbCrLf & _
        " " & vbCrLf & _
        "END "
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Guarded drop so adaugaPartener can be recreated.
        sql_ = "IF OBJECT_ID ( 'dbo.adaugaPartener', 'P' ) IS NOT NULL " & vbCrLf & _
        "DROP PROCEDURE dbo.adaugaPartener;"
        _NrLiniiAfectate = executeNonQuery(sql_)

        ' Inserts a partner with every contact field optional, under the same key rule as
        ' adaugaOferta. The new key is MAX(CodPartener) + 1, or 50000001 if the maximum is NULL or
        ' below 50000000. Unlike adaugaOferta, it returns no result set, so the caller learns
        ' nothing about the assigned code from this call.
        sql_ = "CREATE PROCEDURE [dbo].[adaugaPartener]  " & vbCrLf & _
        "   @Denumire varchar(255), " & vbCrLf & _
        "   @Atribute varchar(255), " & vbCrLf & _
        "   @Adresa varchar(255) = null, " & vbCrLf & _
        "   @Banca varchar(255) = null, " & vbCrLf & _
        "   @CNPContact varchar(255) = null, " & vbCrLf & _
        "   @CodFiscal varchar(255) = null, " & vbCrLf & _
        "   @CodPostal varchar(255) = null, " & vbCrLf & _
        "   @Cont varchar(255) = null, " & vbCrLf & _
        "   @Contact varchar(255) = null, " & vbCrLf & _
        "   @Email varchar(255) = null, " & vbCrLf & _
        "   @Fax varchar(255) = null, " & vbCrLf & _
        "   @Localitate varchar(255) = null, " & vbCrLf & _
        "   @Mobil varchar(255) = null, " & vbCrLf & _
        "   @RegCom varchar(255) = null, " & vbCrLf & _
        "   @Telefon varchar(255) = null " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        "-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf & _
        "-- interfering with SELECT statements. " & vbCrLf & _
        "SET NOCOUNT ON; " & vbCrLf & _
        "DECLARE @CodNou INT " & vbCrLf & _
        "SELECT @CodNou = max(CodPartener) from parteneri " & vbCrLf & _
        "if @CodNou IS NULL OR @CodNou < 50000000 " & vbCrLf & _
        "   SET @CodNou = 50000001 " & vbCrLf & _
        "Else " & vbCrLf & _
        "SET @CodNou = @CodNou + 1 " & vbCrLf & _
        "INSERT INTO Parteneri  " & vbCrLf & _
        "   (CodPartener,Denumire,Atribute,Adresa,Banca,CNPContact,CodFiscal,CodPostal, " & vbCrLf & _
        "   Cont, Contact, Email, Fax, Localitate, Mobil, RegCom, Telefon " & vbCrLf & _
        "   ) " & vbCrLf & _
        "VALUES " & vbCrLf & _
        "   (@CodNou,@Denumire,@Atribute,@Adresa,@Banca,@CNPContact,@CodFiscal,@CodPostal, " & vbCrLf & _
        "   @Cont,@Contact,@Email,@Fax,@Localitate,@Mobil,@RegCom,@Telefon " & vbCrLf & _
        "   ) " & vbCrLf & _
        "End "
        ' Last batch of the method; after it, _NrLiniiAfectate holds only the value this final
        ' CREATE returned.
        _NrLiniiAfectate = executeNonQuery(sql_)
    End Sub
#End Region

End Class
