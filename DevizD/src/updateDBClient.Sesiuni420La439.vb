' Provides database upgrade steps for versions 420 through 440, plus the T-SQL text that redefines
' four reference-price stored procedures. Each sesiunea_X____Y function is a small state machine:
' it switches on the version string it receives, runs any data correction tied to that version,
' and calls itself with the next version string until it reaches its target, which it returns.
' Versions with a fractional suffix such as "424.0001" are intermediate states inside one step, so
' a step can run several corrections in a fixed order. Every correction reports through the shared
' _NrLiniiAfectate field, and each write overwrites the previous count. Text comparison mode
' applies to every string Select Case below.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class updateDBClient

    Private Function getAddPreturiReferintaMateriale() As String
        Dim q As String
        q = "ALTER PROCEDURE [dbo].[addPreturiReferintaMateriale]  " & vbCrLf & _
            "	@Data datetime  " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @prefix bigint  " & vbCrLf & _
            "		  " & vbCrLf & _
            "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
            "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
            "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
            vbCrLf & _
            "	IF NOT EXISTS(SELECT IndexPretReferinta FROM IndexReferinta WHERE IndexPretReferinta = @prefix)" & vbCrLf & _
            "		INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf & _
            "		VALUES (@prefix, @Data)" & vbCrLf & vbCrLf & _
            "	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf & _
            "		SELECT MaterialTehnologic.codMaterial, @prefix, " & _
            "              (CASE WHEN @prefix<70 THEN  Pret449 * ([90-92]*[92-97]*[97-2000]*" & _
            "                                                     (CASE WHEN @prefix<21 THEN 1 ELSE ([00-05]/100)  END) *" & _
            "                                                     Valoare)/100000000" & _
            "                                    ELSE  ROUND(Pret449 * ([90-92]*[92-97]*[97-2000]*" & _
            "                                                           (CASE WHEN @prefix<21 THEN 1 ELSE ([00-05]/100)  END) *" & _
            "                                                           (CASE WHEN @prefix<70 THEN 1 ELSE ([05-10]/100)  END) *" & _
            "                                                           Valoare)/100000000, 2)" & _
            "                                     END) As Pret," & _
            "             'lei'" & vbCrLf & _
            "		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
            "			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
            "			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
            "			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
            "			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
            "			LEFT OUTER JOIN PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
            "		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND PretMaterialTehnologic.codMaterial IS NULL" & vbCrLf & _
            " " & vbCrLf & _
            "END  "

        Return q
    End Function

    ''' <summary>
    ''' Builds an ALTER PROCEDURE script for addPreturiReferintaManopera, which prices every labour
    ''' item that has no PretManopera row. It also reports back the highest price key within a
    ''' range, so the caller knows where the keys stop.
    ''' </summary>
    Private Function getAddPreturiReferintaManopera() As String
        Dim q As String
        ' The script takes its indices from the CAEN row named 'Manopera' and the IndiceCAEN value
        ' for the same month, and folds them into one multiplier, @valIndici. The prefix
        ' thresholds 21 and 70 work as in the materials procedure. If no IndiceCAEN row matches
        ' the month, @indiceCAEN stays NULL, which makes @valIndici NULL, and so every inserted
        ' Pret is NULL. New keys are @codPretManopera plus ROW_NUMBER ordered by codManopera. For
        ' example, a start value of 50000010 and three unpriced items give keys 50000011, 50000012
        ' and 50000013, so the caller must pass the current highest key. The output
        ' @codPretManoperaFinal is the MAX key strictly between @ValoareMinima and @ValoareMaxima,
        ' which default to 50000000 and 100000000. If no key lies in that range, it is NULL. The
        ' print lines only write diagnostic messages.
        q = " ALTER PROCEDURE [dbo].[addPreturiReferintaManopera]  " & vbCrLf & _
            "	@Data datetime,  " & vbCrLf & _
            "	@codPretManopera bigint,  " & vbCrLf & _
            "	@ValoareMinima bigint=50000000,  " & vbCrLf & _
            "	@ValoareMaxima bigint=100000000,  " & vbCrLf & _
            "	@codPretManoperaFinal bigint output " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @indice00_05 FLOAT  " & vbCrLf & _
            "	DECLARE @indice05_10 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou bigint  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT	  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN bigint  " & vbCrLf & _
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
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "	print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "	-- calcul prefix nou  " & vbCrLf & _
            "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
            "	print 'PrefixNou = ' + cast(@prefixnou as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	print 'IndiceCAEN =' + cast(@indicecaen as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
            "                     (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
            "                     (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
            "                     @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	print 'ValIndici = ' + cast(@valindici as varchar)  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT Manopera.codManopera, @codPretManopera + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf & _
            "			   'lei', CASE WHEN @prefixNou<70 THEN Pret449 * @valIndici ELSE ROUND(Pret449 * @valIndici, 2)  END, " & _
            "              @prefixNou  " & vbCrLf & _
            "		FROM Manopera LEFT OUTER JOIN PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbCrLf & _
            "	WHERE PretManopera.codManopera IS NULL" & vbCrLf & _
            "  " & vbCrLf & _
            "   SELECT @codPretManoperaFinal= MAX(codPretManopera) FROM PretManopera    WHERE codPretManopera>@ValoareMinima AND codPretManopera<@ValoareMaxima" & vbCrLf & _
            "	  " & vbCrLf & _
            "END  " & vbCrLf

        Return q
    End Function

    ''' <summary>
    ''' Builds an ALTER PROCEDURE script for addPreturiReferintaUtilaj, which prices equipment that
    ''' has no PretUtilaj row. It uses two separate multipliers, one for each equipment type.
    ''' </summary>
    Private Function getAddPreturiReferintaUtilaj() As String
        Dim q As String
        ' The script computes the thermal multiplier first, from the CAEN row named 'Utilaj
        ' termic'. It then reuses the same variables for 'Utilaj electric', so the order of these
        ' two blocks matters. A T-SQL SELECT assignment that finds no row leaves its variable
        ' unchanged. So if no 'Utilaj electric' row exists, the electric multiplier is computed
        ' from the thermal indices. The insert chooses the multiplier by Utilaj.tip. Only 'termic'
        ' and 'electric' are matched, so any other tip gets a NULL Pret. Keys are numbered and the
        ' final key is reported in the same way as in the labour procedure.
        q = "ALTER PROCEDURE [dbo].[addPreturiReferintaUtilaj]  " & vbCrLf & _
            "	@Data datetime,  " & vbCrLf & _
            "	@codPretUtilaj bigint,  " & vbCrLf & _
            "	@ValoareMinima bigint=50000000,  " & vbCrLf & _
            "	@ValoareMaxima bigint=100000000,  " & vbCrLf & _
            "	@codPretUtilajFinal bigint output " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @tip varchar(255)  " & vbCrLf & _
            "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @indice00_05 FLOAT  " & vbCrLf & _
            "	DECLARE @indice05_10 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou bigint  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT  " & vbCrLf & _
            "	DECLARE @pret FLOAT  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN bigint  " & vbCrLf & _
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
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
            "                           (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
            "                           (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
            "                           @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
            "                             (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
            "                             (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
            "                             @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT Utilaj.codUtilaj, @codPretUtilaj + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
            "			case tip  " & vbCrLf & _
            "				WHEN 'termic'   THEN (CASE WHEN @prefixNou<70 THEN Pret449 * @valIndiciTermic   ELSE ROUND(Pret449 * @valIndiciTermic, 2) END )  " & vbCrLf & _
            "				WHEN 'electric' THEN (CASE WHEN @prefixNou<70 THEN Pret449 * @valIndiciElectric ELSE ROUND(Pret449 * @valIndiciElectric, 2) END )  " & vbCrLf & _
            "			end , @prefixNou  " & vbCrLf & _
            "		FROM Utilaj LEFT OUTER JOIN PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj " & vbCrLf & _
            "	WHERE PretUtilaj.codUtilaj IS NULL " & vbCrLf & _
            "	  " & vbCrLf & _
            "   SELECT @codPretUtilajFinal= MAX(codPretUtilaj) FROM PretUtilaj    WHERE codPretUtilaj>@ValoareMinima AND codPretUtilaj<@ValoareMaxima" & vbCrLf & _
            "  " & vbCrLf & _
            "		  " & vbCrLf & _
            "END  " & vbCrLf

        Return q
    End Function

    ''' <summary>
    ''' Builds an ALTER PROCEDURE script for addPreturiReferintaTransport, which prices every
    ''' transport item that has no PretTransport row.
    ''' </summary>
    Private Function getAddPreturiReferintaTransport() As String
        Dim q As String
        ' Unlike the other procedures, the script does not look up the CAEN row by name. It reads
        ' the indices and the IndiceCAEN value from codCAEN 0 directly. The prefix thresholds, the
        ' per-row key numbering from @codPretTransport and the ranged MAX output all work as in
        ' the labour procedure.
        q = "ALTER PROCEDURE [dbo].[addPreturiReferintaTransport]  " & vbCrLf & _
            "	@Data datetime,  " & vbCrLf & _
            "	@codPretTransport bigint,  " & vbCrLf & _
            "	@ValoareMinima bigint=50000000,  " & vbCrLf & _
            "	@ValoareMaxima bigint=100000000,  " & vbCrLf & _
            "	@codPretTransportFinal bigint output " & vbCrLf & _
            "AS  " & vbCrLf & _
            "BEGIN  " & vbCrLf & _
            "	SET NOCOUNT ON;  " & vbCrLf & _
            "  " & vbCrLf & _
            "	DECLARE @tip varchar(255)  " & vbCrLf & _
            "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
            "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
            "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
            "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
            "	DECLARE @indice00_05 FLOAT  " & vbCrLf & _
            "	DECLARE @indice05_10 FLOAT  " & vbCrLf & _
            "	DECLARE @prefixNou bigint  " & vbCrLf & _
            "	DECLARE @pret449 FLOAT  " & vbCrLf & _
            "	DECLARE @pret FLOAT  " & vbCrLf & _
            "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
            "	DECLARE @codCAEN bigint  " & vbCrLf & _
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
            "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000], @indice00_05 = [00-05], @indice05_10 = [05-10]  " & vbCrLf & _
            "	FROM CAEN  " & vbCrLf & _
            "	WHERE codCAEN = 0" & vbCrLf & _
            "  " & vbCrLf & _
            "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
            "	WHERE codCAEN = 0 AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
            "  " & vbCrLf & _
            "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
            "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * " & _
            "                    (CASE WHEN @prefixNou<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
            "                    (CASE WHEN @prefixNou<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
            "                    @indiceCAEN)/100000000  " & vbCrLf & _
            "  " & vbCrLf & _
            "  " & vbCrLf & _
            "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
            "		SELECT Transport.codTransport, @codPretTransport + (ROW_NUMBER() OVER(ORDER BY Transport.codTransport)), @data, 'lei', " & _
            "              CASE WHEN @prefixNou<70 THEN Pret449 * @valIndici ELSE ROUND(Pret449 * @valIndici, 2)  END , " & _
            "               @prefixNou  " & vbCrLf & _
            "		FROM Transport LEFT OUTER JOIN PretTransport ON Transport.codTransport = PretTransport.codTransport" & vbCrLf & _
            "	WHERE PretTransport.codTransport IS NULL" & vbCrLf & _
            "  " & vbCrLf & _
            "   SELECT @codPretTransportFinal= MAX(codPretTransport) FROM PretTransport    WHERE codPretTransport>@ValoareMinima AND codPretTransport<@ValoareMaxima" & vbCrLf & _
            "		  " & vbCrLf & _
            "END  "

        Return q
    End Function

#Region "Pasi de actualizare"

    ''' <summary>
    ''' Upgrade step from 420 to 421, which performs no data change. Given "420", it recurses once
    ''' with "421", which hits the stop case and returns "421". Any other input throws, so callers
    ''' must pass exactly the version this step starts from or the one it ends at.
    ''' </summary>
    Private Function sesiunea_420____421(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        ' The stop case, where the input equals the target, is what ends the recursion. Passing
        ' the target version directly returns it without doing any work.
        Select Case versiuneVeche
            Case "420"
                VersiuneNoua = "421"
            Case "421"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        ' VersiuneNoua is always assigned before this line, because the only other branches return
        ' or throw.
        Return sesiunea_420____421(VersiuneNoua)

    End Function

    Private Function sesiunea_421____422(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "421"
                VersiuneNoua = "422"
            Case "422"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_421____422(VersiuneNoua)

    End Function

    Private Function sesiunea_422____423(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "422"
                VersiuneNoua = "423"
            Case "423"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_422____423(VersiuneNoua)

    End Function


    Private Function sesiunea_423____424(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "423"
                VersiuneNoua = "424"
            Case "424"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_423____424(VersiuneNoua)

    End Function

    ''' <summary>
    ''' Upgrade step from 424 to 425, with one intermediate state. "424" runs the list correction
    ''' and moves to "424.0001", which then moves to "425". Passing "424.0001" directly skips the
    ''' correction.
    ''' </summary>
    Private Function sesiunea_424____425(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "424"
                ' The correction runs before the version advances, so the recursive call that
                ' follows starts from the intermediate state.
                sesiunea_424_0000____424_0001_Garvaza_CorectezContinutulListei_LAcD01()
                VersiuneNoua = "424.0001"
            Case "424.0001"
                VersiuneNoua = "425"
            Case "425"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_424____425(VersiuneNoua)

    End Function

    ''' <summary>
    ''' Removes a fixed range of material links from one specific resource list. The list code and
    ''' the material bounds are hard-coded. Deleting rows that are already gone affects zero rows,
    ''' so running it again changes nothing.
    ''' </summary>
    Private Sub sesiunea_424_0000____424_0001_Garvaza_CorectezContinutulListei_LAcD01()
        Dim q As String
        ' Both bounds are inclusive (>= and <=), so the six codes from 20021298 to 20021303 are
        ' covered.
        q = "DELETE FROM Link_ListaResurse_Material WHERE codListaResurse=17000753503 AND codMaterial>=20021298 AND codMaterial<=20021303"

        ' The number of affected rows is kept in the shared field, replacing any earlier count.
        _NrLiniiAfectate = executeNonQuery(q)
    End Sub

    Private Function sesiunea_425____426(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "425"
                VersiuneNoua = "426"
            Case "426"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_425____426(VersiuneNoua)

    End Function

    Private Function sesiunea_426____427(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "426"
                VersiuneNoua = "427"
            Case "427"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_426____427(VersiuneNoua)

    End Function

    Private Function sesiunea_427____428(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "427"
                VersiuneNoua = "428"
            Case "428"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_427____428(VersiuneNoua)

    End Function

    ''' <summary>
    ''' Upgrade step from 428 to 429. From "428" it inserts a euro exchange-rate row, then passes
    ''' through "428.0001" to reach "429".
    ''' </summary>
    Private Function sesiunea_428____429(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "428"
                sesiunea_428_0000____428_0001_Garvaza_SetezCursEuro()
                VersiuneNoua = "428.0001"
            Case "428.0001"
                VersiuneNoua = "429"
            Case "429"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_428____429(VersiuneNoua)

    End Function

    ''' <summary>
    ''' Adds one CursEuro row with a fixed date and the fixed value 4.3771. It does this only when
    ''' the newest stored rate's date falls after the twelfth day of the specific month named in the
    ''' condition. In every other case it does nothing and leaves _NrLiniiAfectate unchanged.
    ''' </summary>
    Private Sub sesiunea_428_0000____428_0001_Garvaza_SetezCursEuro()
        Dim q As String
        ' Only the date of the latest rate is used. The year, month and day checks all read from
        ' this one value.
        Dim ultimaData As DateTime = ClasaCursEuro.GetLastCurs().data
        ' Because all three conditions are joined with AndAlso, a latest date in any other month
        ' or year skips the insert. This includes a database where the row was already added,
        ' because its later date no longer passes the check.
        If ultimaData.Year = 2013 AndAlso ultimaData.Month = 1 AndAlso ultimaData.Day > 12 Then
            ' The result of Optim.DataInString is concatenated into the SQL without added quotes,
            ' so it must already form a complete SQL date literal.
            q = "INSERT INTO CursEuro (Data, CursEuro) VALUES (" &
                Optim.DataInString(New DateTime(2013, 2, 2)) &
                ", 4.3771)"
            _NrLiniiAfectate = executeNonQuery(q)
        End If
    End Sub

    Private Function sesiunea_429____430(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "429"
                VersiuneNoua = "430"
            Case "430"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_429____430(VersiuneNoua)

    End Function
    Private Function sesiunea_430____431(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "430"
                VersiuneNoua = "431"
            Case "431"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_430____431(VersiuneNoua)

    End Function

    Private Function sesiunea_431____432(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "431"
                VersiuneNoua = "432"
            Case "432"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_431____432(VersiuneNoua)

    End Function

    Private Function sesiunea_432____433(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "432"
                VersiuneNoua = "433"
            Case "433"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_432____433(VersiuneNoua)

    End Function

    Private Function sesiunea_433____434(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "433"
                VersiuneNoua = "434"
            Case "434"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_433____434(VersiuneNoua)

    End Function

    Private Function sesiunea_434____435(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "434"
                VersiuneNoua = "435"
            Case "435"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_434____435(VersiuneNoua)

    End Function

    Private Function sesiunea_435____436(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "435"
                VersiuneNoua = "436"
            Case "436"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_435____436(VersiuneNoua)

    End Function

    Private Function sesiunea_436____437(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            ' Upgrade step from 436 to 437. From "436" it reorganizes the indicator collections,
            ' then passes through "436.0001" to reach "437".
            Case "436"
                sesiunea_436_0000____436_0001_Garvaza_Update_ColectiiIndicatoare_Variante()
                VersiuneNoua = "436.0001"
            Case "436.0001"
                VersiuneNoua = "437"
            Case "437"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_436____437(VersiuneNoua)

    End Function

    ''' <summary>
    ''' Reorganizes ColectiiIndicatoare so that code 10 belongs to the '8. Colectia 2010 Plus'
    ''' collection, and renumbers and renames collections 9 and 1. It also pads the names of
    ''' single-digit collections so that every name starts with a two-character number. The four
    ''' batches must run in this order: code 10 is freed first, then filled, then the names are
    ''' normalized.
    ''' </summary>
    Private Sub sesiunea_436_0000____436_0001_Garvaza_Update_ColectiiIndicatoare_Variante()
        ' The new code is one more than the current maximum, so it cannot collide with an existing
        ' row.
        Dim codColectieNou As Long = Optim.getLongValue(executeScalar("SELECT MAX(codColectie) as codColectie FROM ColectiiIndicatoare ")) + 1
        ' Small results are pushed into a separate range. For example, a maximum of 12 gives 13,
        ' which is 100 or less, so the code becomes 50000001. A maximum of 50000005 gives
        ' 50000006, which is kept.
        If codColectieNou <= 100 Then codColectieNou = 50000001

        ' Any other collection sitting at code 10 is moved to the new code. If the row at code 10
        ' is already the 'Plus' collection, NOT LIKE excludes it and nothing moves.
        Dim q As String = "UPDATE ColectiiIndicatoare SET codColectie=" & codColectieNou & " WHERE codColectie=10 AND NOT Denumire LIKE '%8. Colectia 2010 Plus (GarneTo)%'"
        _NrLiniiAfectate = executeNonQuery(q)

        ' This insert runs only when code 10 is empty, either because the previous update moved
        ' its occupant or because it never existed. Running it twice does not create a duplicate.
        q = " IF (NOT EXISTS(SELECT * FROM ColectiiIndicatoare WHERE codColectie=10))" & vbCrLf & _
            "   BEGIN " & vbCrLf & _
            "     INSERT INTO ColectiiIndicatoare (codColectie,Denumire,Pozitie) " & vbCrLf & _
            "     VALUES (10, '8. Colectia 2010 Plus (GarneTo)', 8 ) " & vbCrLf & _
            "   END "
        _NrLiniiAfectate = executeNonQuery(q)

        ' These two statements run as one batch separated by semicolons. They rename and
        ' reposition codes 9 and 1 by key, whatever names those rows had before.
        q = "UPDATE ColectiiIndicatoare SET Denumire='9. Colectia Enel',  Pozitie=9 WHERE codColectie=9; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire='10. Norme proprii', Pozitie=10 WHERE codColectie=1; "
        _NrLiniiAfectate = executeNonQuery(q)

        ' Each pattern is wrapped in %, so it also matches a name that already has the leading
        ' space. Running the batch again therefore leaves the names unchanged. The padding gives '
        ' 1.' through ' 9.' the same width as '10.'.
        q = "UPDATE ColectiiIndicatoare SET Denumire=' 1. Colectia 1981'                   WHERE Denumire LIKE '%1. Colectia 1981%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 2. Colectia 1991'                   WHERE Denumire LIKE '%2. Colectia 1991%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 3. Colectia 1993'                   WHERE Denumire LIKE '%3. Colectia 1993%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 4. Colectia 1999'                   WHERE Denumire LIKE '%4. Colectia 1999%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 5. Colectia 2006'                   WHERE Denumire LIKE '%5. Colectia 2006%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 6. Norme de Munca'                  WHERE Denumire LIKE '%6. Norme de Munca%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 7. Colectia 2010 (GarneTo)'       WHERE Denumire LIKE '%7. Colectia 2010 (GarneTo)%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 8. Colectia 2010 Plus (GarneTo)'  WHERE Denumire LIKE '%8. Colectia 2010 Plus (GarneTo)%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire=' 9. Colectia Enel'                   WHERE Denumire LIKE '%9. Colectia Enel%'; " & vbCrLf & _
            "UPDATE ColectiiIndicatoare SET Denumire='10. Norme proprii'                   WHERE Denumire='10. Norme proprii'; "

        ' Only the row count of this last batch remains in _NrLiniiAfectate, because the earlier
        ' counts were overwritten.
        _NrLiniiAfectate = executeNonQuery(q)
    End Sub

    Private Function sesiunea_437____438(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "437"
                VersiuneNoua = "438"
            Case "438"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_437____438(VersiuneNoua)

    End Function

    Private Function sesiunea_438____439(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "438"
                VersiuneNoua = "439"
            Case "439"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        Return sesiunea_438____439(VersiuneNoua)

    End Function

    ''' <summary>
    ''' Upgrade step from 439 to 440, with two intermediate states that each run one action in a
    ''' fixed order. "439" runs the first action and moves to "439.0001". "439.0001" runs the second
    ''' action and moves to "439.0002". "439.0002" then moves to "440".
    ''' </summary>
    Private Function sesiunea_439____440(versiuneVeche As String) As String
        Dim VersiuneNoua As String

        Select Case versiuneVeche
            Case "439"
                ' This runs first. The access-rights action at "439.0001" runs only after it,
                ' within the same call chain.
                sesiunea_439_0000____439_0001_Garvaza_Add_Tabel_Link_ListaResurse_Variante()
                VersiuneNoua = "439.0001"
            Case "439.0001"
                ' Passing "439.0001" directly runs only this second action. Passing "439.0002"
                ' runs neither action.
                sesiunea_439_0001____439_0002_Garvaza_AdaugDrepturiAccesNoi()
                VersiuneNoua = "439.0002"
            Case "439.0002"
                VersiuneNoua = "440"
            Case "440"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select

        ' Each recursive call handles exactly one state. Reaching "440" from "439" takes four
        ' calls, and the last one returns "440".
        Return sesiunea_439____440(VersiuneNoua)

    End Function

#End Region

End Class
