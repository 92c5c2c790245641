' Sends ten stored-procedure scripts, six CREATE and four ALTER, that rebuild a month's reference
' prices and then copy euro prices onto them. Every procedure first cuts @Data to the first of its
' month and reads that month's prefix from IndiceCAEN or dbo.getPrefixDataIndiceCAEN. The reindex
' procedures price items as Pret449 times the product of a CAEN row's three period indices and the
' month's Valoare, divided by 100000000, and insert lei rows with keys above 50000000. The euro
' procedures only update rows already at the new prefix, so each has effect only after its reindex
' counterpart. PastrareBP variants leave out rows linked through Link_BazaPret_* tables when
' deleting or copying; SuprascriereBP variants do not.
Option Compare Text

Imports System.Data.SqlClient
Imports Diagnoza.Diagnoza

Partial Public Class updateDBClient
#Region "Sesiunea 0.0.0.37 ---> 0.0.0.38"

    ''' <summary>
    ''' Installs the procedures that reindex reference prices and carry euro prices over. Each
    ''' script is sent through its own executeNonQuery because CREATE or ALTER PROCEDURE must be the
    ''' only statement in its batch. An ALTER script needs its procedure to exist already, and a
    ''' CREATE script needs it to be absent. The step therefore fits only a database in the state
    ''' this session starts from.
    ''' </summary>
    Private Sub sesiunea_000_0037____000_0038_Galrilor_SProcs_IndexarePreturiRefTransport()
        ' Holds one script at a time. Each assignment below replaces the previous text, and the
        ' executeNonQuery after it sends that text, so the scripts reach the server in the order
        ' written here. Every script cuts the date to the month by building a year-month-01 string
        ' from YEAR and MONTH and casting it back. Any day of month or time of day is dropped, so
        ' each later DATEDIFF(day, ...) = 0 test matches only IndiceCAEN rows dated exactly on the
        ' first of the month.
        Dim scriptProcedura As String

        ' Inserts one lei price per transport at the month's prefix, using the code-0 indices.
        ' @Data is cut to the first of its month, so the DATEDIFF(day, ...) = 0 lookups match only
        ' IndiceCAEN rows dated on that first day. The factor is [90-92]*[92-97]*[97-2000]*Valoare
        ' / 100000000. For example, 110, 105, 100 and 102 give 117810000 / 100000000 = 1.1781, and
        ' a Pret449 of 50 becomes 58.905. If the code-0 IndiceCAEN row for the month is missing,
        ' @indiceCAEN is NULL and every inserted Pret is NULL. Nothing is deleted first, so
        ' running it twice for a month adds a second set of rows. New keys follow the largest key
        ' above 50000000, or start at 50000001 when there is none. With a largest key of 50000120
        ' and three transports, the rows get 50000121 to 50000123 in codTransport order.
        scriptProcedura = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaTransport]  " & vbCrLf & _
              "	@Data datetime  " & vbCrLf & _
              "AS  " & vbCrLf & _
              "BEGIN  " & vbCrLf & _
              "	SET NOCOUNT ON;  " & vbCrLf & _
              "  " & vbCrLf & _
              "	DECLARE @codTransport int	  " & vbCrLf & _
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
              "	DECLARE @valIndici FLOAT  " & vbCrLf & _
              "	  " & vbCrLf & _
              "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
              "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
              "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbCrLf & _
              "  " & vbCrLf & _
              "	-- calcul prefix nou  " & vbCrLf & _
              "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
              "  " & vbCrLf & _
              "	-- se determina indicii pentru calcul  " & vbCrLf & _
              "	  " & vbCrLf & _
              "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
              "	FROM CAEN  " & vbCrLf & _
              "	WHERE codCAEN = 0" & vbCrLf & _
              "  " & vbCrLf & _
              "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
              "	WHERE codCAEN = 0 AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
              "  " & vbCrLf & _
              "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
              "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "  " & vbCrLf & _
              "	SET @codPret = NULL  " & vbCrLf & _
              "  " & vbCrLf & _
              "	SELECT @codPret = MAX(codPretTransport) FROM PretTransport   " & vbCrLf & _
              "	WHERE codPretTransport > 50000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "	IF @codPret IS NULL  " & vbCrLf & _
              "		SET @codPret = 50000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
              "		SELECT codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY codTransport)), @data, 'lei',  Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
              "		FROM Transport  " & vbCrLf & _
              "  " & vbCrLf & _
              "		  " & vbCrLf & _
              "END  "
        ' Each call overwrites _NrLiniiAfectate, so only the last script's result is left in it.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)


        ' Copies euro transport prices from the prefix stored in Versiune.PrefixPretRef to the
        ' month's prefix. Each row at the new prefix whose transport had a euro row at the old
        ' prefix takes that price and is marked 'euro'. It only updates rows already at the new
        ' prefix, so it has effect after indexarePreturiReferintaTransport has inserted them for
        ' the same month.
        scriptProcedura = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaTransport]  " & vbCrLf & _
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
              "	UPDATE PretTransport SET   " & vbCrLf & _
              "			Pret = PU.Pret , Moneda = 'euro'   " & vbCrLf & _
              "		FROM PretTransport INNER JOIN (  " & vbCrLf & _
              "						SELECT codTransport, Pret   " & vbCrLf & _
              "						FROM PretTransport  " & vbCrLf & _
              "						WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
              "							Moneda='euro' ) PU ON    " & vbCrLf & _
              "			PretTransport.codTransport = PU.codTransport  " & vbCrLf & _
              "       WHERE IndexPretReferinta = @prefixNou	 " & vbCrLf & _
              "END  "
        ' scrierePreturiReferintaValutaTransport reads its old prefix from Versiune, not from an
        ' earlier IndiceCAEN date. If Versiune has no row, @prefixVechi stays NULL and the UPDATE
        ' changes nothing. If it has several rows, the assignment keeps the value of one of them.
        ' When a transport has more than one euro row at the old prefix, the joined UPDATE takes
        ' one of them in no set order. Rows at the new prefix whose transport has no old euro row
        ' keep their existing price and currency.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)

        ' reindexarePreturiReferintaPastrareBP picks its branch by comparing @codCAEN with the
        ' codes whose CAEN.Denumire is 'Manopera', 'Utilaj termic' and 'Utilaj electric'. Any
        ' other code runs the material branch. Code 0 runs the material branch as well and then
        ' the transport branch, as long as none of the three looked-up codes is 0. If one of those
        ' names is missing, its lookup stays NULL, the <> test is never true, and the material
        ' branch is skipped for every code. @prefix comes from whichever of the month's IndiceCAEN
        ' rows TOP 1 returns, whatever its code.
        scriptProcedura = "ALTER PROCEDURE [dbo].[reindexarePreturiReferintaPastrareBP] " & vbCrLf & _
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
              "		 " & vbCrLf & _
              "		DELETE FROM PretMaterialOferta  " & vbCrLf & _
              "		WHERE IndexPretReferinta = @prefix AND " & vbCrLf & _
              "			codMaterialOferta IN ( " & vbCrLf & _
              "						SELECT codMaterialOferta " & vbCrLf & _
              "						FROM (SELECT codMaterial, codMaterialOferta FROM MaterialeReferinta) Referinte INNER JOIN" & vbCrLf & _
              "							Link_MaterialTehnologic_CPSA LMTC ON Referinte.codMaterial = LMTC.codMaterial " & vbCrLf & _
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
              "				@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
              "			FROM MaterialeReferinta MR INNER JOIN (  " & vbCrLf & _
              "					SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
              "					FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
              "						MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN CPSA ON " & vbCrLf & _
              "						Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
              "						AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
              "						INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
              "					WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN) valori ON  " & vbCrLf & _
              "				MR.codmaterial = valori.codMaterial   				" & vbCrLf & _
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
              "" & vbCrLf & _
              "	IF @codCAEN = 0 -- caen diverse pentru transport" & vbCrLf & _
              "	BEGIN		 " & vbCrLf & _
              "		DELETE FROM Prettransport" & vbCrLf & _
              "		WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
              "			codPretTransport NOT IN ( " & vbCrLf & _
              "								SELECT codPretTransport  " & vbCrLf & _
              "								FROM Link_BazaPret_Transport " & vbCrLf & _
              "								WHERE codTransport = PretTransport.codTransport) " & vbCrLf & _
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
              "			WHERE codTransport NOT IN (SELECT PretTransport.codTransport FROM PretTransport WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
              "	END " & vbCrLf & _
              "	 " & vbCrLf & _
              "END"
        ' In each branch of the procedure just sent, the delete keeps rows at @prefix whose key is
        ' linked as a base price for the same item. The insert then adds rows only for items with
        ' no row left at @prefix, so a kept base price is not doubled. Keys continue from the
        ' largest key above 50000000 found after the delete: with 50000300 left and four items
        ' missing rows, they get 50000301 to 50000304 in item-code order. The Manopera, Utilaj and
        ' transport branches use one factor for all their rows, taken from the given code; if the
        ' month's IndiceCAEN row is missing, every inserted Pret is NULL.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)


        ' scrierePreturiReferintaValutaReindexarePastrareBP looks back for a month to copy from.
        ' The loop always runs at least once, because @contorPreturi starts at 0 and @dataVeche
        ' starts at the month itself. Each pass moves @dataVeche to the latest IndiceCAEN date
        ' before it and counts PretMaterialOferta rows at that date's prefix. It stops at the
        ' first date with at least 100 such rows, or when no earlier date is left. For example,
        ' earlier dates holding 0, 40 and 250 material rows, newest first, lead to the third.
        ' @prefixNou comes from the given code's row for the month, so without that row nothing is
        ' updated.
        scriptProcedura = "ALTER PROCEDURE [dbo].[scrierePreturiReferintaValutaReindexarePastrareBP]  " & vbCrLf & _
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
              "		END	" & vbCrLf & _
              "" & vbCrLf & _
              "		IF @codCAEN = 0 -- cod caen pentru transport" & vbCrLf & _
              "		BEGIN " & vbCrLf & _
              "			UPDATE PretTransport SET Pret = PT.Pret , Moneda = 'euro'   " & vbCrLf & _
              "			FROM PretTransport INNER JOIN (  " & vbCrLf & _
              "								SELECT codTransport, Pret   " & vbCrLf & _
              "								FROM PretTransport    " & vbCrLf & _
              "								WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
              "									Moneda='euro' AND codPretTransport NOT IN ( " & vbCrLf & _
              "															SELECT codPretTransport " & vbCrLf & _
              "															FROM Link_BazaPret_Transport " & vbCrLf & _
              "															WHERE codTransport = PretTransport.codTransport)) PT ON   " & vbCrLf & _
              "				PretTransport.codTransport = PT.codTransport  " & vbCrLf & _
              "			WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
              "		END  " & vbCrLf & _
              "					  " & vbCrLf & _
              "	END " & vbCrLf & _
              "  " & vbCrLf & _
              "	  " & vbCrLf & _
              "  " & vbCrLf & _
              "END"
        ' Each branch of the procedure just sent copies Pret and sets Moneda to 'euro' on rows at
        ' @prefixNou, taking the values from euro rows at @prefixVechi for the same item. The
        ' material branch leaves out old rows whose key appears anywhere in
        ' Link_BazaPret_Material. It also keeps only offers tied to the code through
        ' Link_MaterialTehnologic_MaterialOferta and Link_MaterialTehnologic_CPSA. The other
        ' branches check the base-price link per item. The Utilaj branches update only rows whose
        ' Utilaj.Tip equals 'termic' or 'electric' under the database collation. Target rows at
        ' @prefixNou are not filtered by base-price links.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)


        ' Same lookback and branch choice as scrierePreturiReferintaValutaReindexarePastrareBP.
        ' The difference is that old euro rows are copied whether or not they are linked as base
        ' prices. There is no branch for code 0, so transport rows are not touched by this
        ' procedure.
        scriptProcedura = "ALTER PROCEDURE [dbo].[scrierePreturiReferintaValutaReindexareSuprascriereBP]  " & vbCrLf & _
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
              "END"
        ' With code 0, the first test passes whenever the three looked-up codes differ from 0. The
        ' call then updates material offers tied to code 0 and nothing else. When an item has
        ' several euro rows at @prefixVechi, the joined UPDATE takes one of them in no set order.
        ' The old month is still chosen by the 100-row material count, so if every earlier prefix
        ' holds fewer than 100 material rows, nothing is copied.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)

        ' Same steps as reindexarePreturiReferintaPastrareBP, except that each branch deletes
        ' every row at the prefix for its items, base-price links included, and reinserts every
        ' item. Repeating it for a month therefore replaces the previous run's rows for those
        ' items rather than adding to them. Utilaj rows of the other Tip, and rows at other
        ' prefixes, are left alone.
        scriptProcedura = "ALTER PROCEDURE [dbo].[reindexarePreturiReferintaSuprascriereBP] " & vbCrLf & _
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
              "		 " & vbCrLf & _
              "		DELETE FROM PretMaterialOferta  " & vbCrLf & _
              "		WHERE IndexPretReferinta = @prefix AND " & vbCrLf & _
              "			codMaterialOferta IN ( " & vbCrLf & _
              "						SELECT codMaterialOferta " & vbCrLf & _
              "						FROM (SELECT codMaterial, codMaterialOferta FROM MaterialeReferinta) Referinte INNER JOIN" & vbCrLf & _
              "							Link_MaterialTehnologic_CPSA LMTC ON Referinte.codMaterial = LMTC.codMaterial " & vbCrLf & _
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
              "				@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
              "			FROM MaterialeReferinta MR INNER JOIN (  " & vbCrLf & _
              "					SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
              "					FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
              "						MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
              "						INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
              "						AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
              "						INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
              "					WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN) valori ON  " & vbCrLf & _
              "				MR.codmaterial = valori.codMaterial " & vbCrLf & _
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
        ' In the procedure just sent, the material branch deletes every row at @prefix for offers
        ' tied to the code. It then inserts one for each reference material with a matching priced
        ' row, without checking for rows already present. The Manopera and transport branches
        ' delete all rows of their table at @prefix. Keys are read after the deletes, so removed
        ' keys at the top of the range can be reused: with 50000200 to 50000210 deleted and
        ' 50000199 the largest left, new rows start at 50000200. With no IndiceCAEN row for the
        ' month, @prefix is NULL and the deletes match nothing. The fixed-factor branches then
        ' insert rows with NULL Pret and NULL prefix.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)

        ' Reindexes all transport prices for the month with the code-0 indices, keeping base
        ' prices. The delete keeps any row whose key appears anywhere in Link_BazaPret_Transport;
        ' the check is on the key alone, not per item. Only transports left with no row at the
        ' prefix are inserted. If the month has no IndiceCAEN row, @prefixNou is NULL. The delete
        ' then matches nothing, the NOT IN subquery is empty, and every transport is inserted with
        ' a NULL prefix.
        scriptProcedura = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaTransportPastrareBP]  " & vbCrLf & _
              "	@Data datetime  " & vbCrLf & _
              "AS" & vbCrLf & _
              "BEGIN  " & vbCrLf & _
              "	SET NOCOUNT ON;  " & vbCrLf & _
              "  " & vbCrLf & _
              "	DECLARE @codTransport int	  " & vbCrLf & _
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
              "	SELECT @codCAEN = 0" & vbCrLf & _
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
              "	DELETE FROM PretTransport WHERE IndexPretReferinta = @prefixNou AND " & vbCrLf & _
              "		codPretTransport NOT IN ( SELECT codPretTransport FROM Link_BazaPret_Transport ) " & vbCrLf & _
              "  " & vbCrLf & _
              "	SELECT @codPret = MAX(codPretTransport) FROM PretTransport   " & vbCrLf & _
              "	WHERE codPretTransport > 50000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "	IF @codPret IS NULL  " & vbCrLf & _
              "		SET @codPret = 50000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
              "		SELECT codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY codTransport)), @Data,  " & vbCrLf & _
              "			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
              "		FROM Transport  " & vbCrLf & _
              "		WHERE codTransport NOT IN (SELECT codTransport FROM PretTransport WHERE IndexPretReferinta = @prefixNou) " & vbCrLf & _
              "  " & vbCrLf & _
              "	  " & vbCrLf & _
              "END"
        ' reindexareTotPreturiReferintaTransportPastrareBP always uses the code-0 CAEN and
        ' IndiceCAEN rows. For example, indices 110, 105 and 100 with a Valoare of 95 give
        ' 109725000 / 100000000 = 1.09725, so a Pret449 of 200 becomes 219.45. A kept base-price
        ' row stops its transport from getting a new row, so that transport keeps its old price at
        ' the prefix. @prefixNou is read from all of the month's IndiceCAEN rows; when there are
        ' several, the plain SELECT keeps the value of one of them.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)


        ' Copies transport euro prices from an earlier month, skipping old rows linked as base
        ' prices in Link_BazaPret_Transport. The earlier month is chosen by the same lookback as
        ' the per-code procedures, which counts PretMaterialOferta rows. A month therefore
        ' qualifies here by its material prices. If no month qualifies, nothing is updated.
        ' @prefixNou is taken from any one of the month's IndiceCAEN rows.
        scriptProcedura = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaTransportPastrareBP]  " & vbCrLf & _
              "	@Data datetime  " & vbCrLf & _
              "AS" & vbCrLf & _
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
              "		UPDATE PretTransport SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
              "				FROM PretTransport INNER JOIN (  " & vbCrLf & _
              "									SELECT codTransport, Pret   " & vbCrLf & _
              "									FROM PretTransport    " & vbCrLf & _
              "									WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
              "										Moneda='euro' AND codPretTransport NOT IN ( " & vbCrLf & _
              "																SELECT codPretTransport " & vbCrLf & _
              "																FROM Link_BazaPret_Transport " & vbCrLf & _
              "																WHERE codTransport = PretTransport.codTransport)) PM ON   " & vbCrLf & _
              "					PretTransport.codTransport = PM.codTransport  " & vbCrLf & _
              "				WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
              "	END " & vbCrLf & _
              " " & vbCrLf & _
              "END"
        ' This copy has effect only after reindexareTotPreturiReferintaTransportPastrareBP has run
        ' for the same month, because only rows already at @prefixNou are updated. Its base-price
        ' check matches a key only among links of the same transport. The delete in the reindex
        ' procedure instead checks the key against every link. Rows at @prefixNou are updated
        ' whether or not they are base-price rows kept by that delete. A kept row whose transport
        ' has an unlinked euro row at the old prefix therefore takes that euro price.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)


        ' Overwrite variant: deletes every transport row at the month's prefix, base prices
        ' included, and reinserts one row per transport priced with the code-0 factor. Keys are
        ' read after the delete, so they continue from the highest remaining key above 50000000.
        scriptProcedura = "CREATE PROCEDURE [dbo].[reindexareTotPreturiReferintaTransportSuprascriereBP]  " & vbCrLf & _
              "	@Data datetime  " & vbCrLf & _
              "AS" & vbCrLf & _
              "BEGIN  " & vbCrLf & _
              "	SET NOCOUNT ON;  " & vbCrLf & _
              "  " & vbCrLf & _
              "	DECLARE @codTransport int	  " & vbCrLf & _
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
              "	SELECT @codCAEN = 0" & vbCrLf & _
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
              "	DELETE FROM PretTransport WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
              "  " & vbCrLf & _
              "	SELECT @codPret = MAX(codPretTransport) FROM PretTransport   " & vbCrLf & _
              "	WHERE codPretTransport > 50000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "	IF @codPret IS NULL  " & vbCrLf & _
              "		SET @codPret = 50000000  " & vbCrLf & _
              "  " & vbCrLf & _
              "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
              "		SELECT codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY codTransport)), @Data,  " & vbCrLf & _
              "			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
              "		FROM Transport  " & vbCrLf & _
              "  " & vbCrLf & _
              "	  " & vbCrLf & _
              "END"
        ' The procedure just sent has no base-price filter on either step. When the month has a
        ' prefix, the transport rows left at it afterwards are exactly the ones this call
        ' inserted, one per Transport row. If IndiceCAEN has no row for the month, @prefixNou is
        ' NULL and the delete matches nothing. Every transport is then inserted again with NULL
        ' Pret and NULL prefix on each call. Its euro counterpart,
        ' rescriereTotPreturiReferintaValutaTransportSuprascriereBP, updates only rows at the new
        ' prefix, so it has effect only after this procedure has run for that month.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)

        ' Overwrite variant of the transport euro copy. The earlier month is the latest IndiceCAEN
        ' date before the month, with no row-count threshold, and every euro row at its prefix is
        ' copied. If there is no earlier date, the subquery gives NULL, @prefixVechi stays NULL,
        ' and nothing is updated.
        scriptProcedura = "CREATE PROCEDURE [dbo].[rescriereTotPreturiReferintaValutaTransportSuprascriereBP]  " & vbCrLf & _
              "	@Data datetime  " & vbCrLf & _
              "AS" & vbCrLf & _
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
              "		UPDATE PretTransport SET Pret = PM.Pret , Moneda = 'euro'   " & vbCrLf & _
              "				FROM PretTransport INNER JOIN (  " & vbCrLf & _
              "									SELECT codTransport, Pret   " & vbCrLf & _
              "									FROM PretTransport    " & vbCrLf & _
              "									WHERE IndexPretReferinta=@prefixVechi AND   " & vbCrLf & _
              "										Moneda='euro' ) PM ON   " & vbCrLf & _
              "					PretTransport.codTransport = PM.codTransport  " & vbCrLf & _
              "				WHERE IndexPretReferinta = @prefixNou " & vbCrLf & _
              "	END " & vbCrLf & _
              " " & vbCrLf & _
              "END"
        ' After this last call, _NrLiniiAfectate holds only this script's result. Unlike the
        ' PastrareBP transport copy, this procedure takes the latest earlier IndiceCAEN date even
        ' when its prefix holds no prices. In that case the join finds no euro rows and nothing
        ' changes. Both prefixes come from TOP 1 over the month's rows of any code.
        _NrLiniiAfectate = executeNonQuery(scriptProcedura)


    End Sub


#End Region


End Class
