' Installs or replaces SQL Server stored procedures on the client database, grouped into numbered
' update steps of the partial class updateDBClient. Each private method builds one T-SQL CREATE
' PROCEDURE or ALTER PROCEDURE script as a string and passes it to executeNonQuery, one script per
' call. The only shared state is _NrLiniiAfectate, which each call overwrites. CREATE fails if the
' procedure already exists and ALTER fails if it does not, so each step fits only a database at
' the matching stage. Option Compare Text makes VB string comparisons in this file
' case-insensitive.
Option Compare Text

Partial Public Class updateDBClient

#Region "Sesiunea 0"

    ''' <summary>
    ''' Creates addIndiceTotal, which inserts one IndiceTotal row under a newly generated key and
    ''' returns that key as a one-row result set.
    ''' </summary>
    Private Sub sesiunea_000_0027____000_0028_Galrilor_SProcAddIndiceTotal()
        ' Keys are taken only from the range above 50000000. For example, a highest existing key
        ' of 50000007 yields 50000008, and a table with keys only up to 50000000 yields NULL from
        ' MAX and so starts at 50000001.
        Dim textSQL As String = _
            "CREATE PROCEDURE dbo.addIndiceTotal " + vbCrLf + _
"	@Data datetime, " + vbCrLf + _
"	@Valoare FLOAT, " + vbCrLf + _
"	@ValoareCarburant FLOAT, " + vbCrLf + _
"	@ValoareEnergie FLOAT " + vbCrLf + _
"AS " + vbCrLf + _
"BEGIN " + vbCrLf + _
"	 " + vbCrLf + _
"	SET NOCOUNT ON; " + vbCrLf + _
"	DECLARE @codIndiceTotal int " + vbCrLf + _
" " + vbCrLf + _
"	SELECT @codIndiceTotal = MAX(codIndiceTotal) FROM IndiceTotal " + vbCrLf + _
"	WHERE codIndiceTotal > 50000000 " + vbCrLf + _
" " + vbCrLf + _
"	IF @codIndiceTotal IS NULL " + vbCrLf + _
"		SET @codIndiceTotal = 50000001 " + vbCrLf + _
"	ELSE " + vbCrLf + _
"		SET @codIndiceTotal = @codIndiceTotal + 1 " + vbCrLf + _
" " + vbCrLf + _
"	INSERT INTO IndiceTotal (codIndiceTotal, Data, Valoare, ValoareCarburant, ValoareEnergie) " + vbCrLf + _
"	VALUES (@codIndiceTotal, @Data, @Valoare, @ValoareCarburant, @ValoareEnergie) " + vbCrLf + _
" " + vbCrLf + _
" SELECT @codIndiceTotal" + vbCrLf + _
" " + vbCrLf + _
"END "
        ' Holds whatever executeNonQuery returns for this script; no other step in this method
        ' uses it.
        _NrLiniiAfectate = executeNonQuery(textSQL)
    End Sub

    ''' <summary>
    ''' Creates six procedures for recapitulations and their linked indices, sent one after another.
    ''' They share a position scheme on Link_Recapitulatii_IndiciRecapitulatii: an index whose Tip
    ''' is n sits in the hundred band n+1, so Tip 0 occupies 101, 102 and so on, and Tip 1 starts at
    ''' 201.
    ''' </summary>
    Private Sub sesiunea_000_0028____000_0029_Galrilor_SProcRecapitulatii()

        ' clonareRecapitulatie copies a recapitulation under a new key above 50000000, prefixes
        ' its Denumire with 'Clona ', keeps its Tip and attaches it to the given collection. It
        ' then copies every link row of the source, with the same positions and values, and
        ' returns the new key. If the source key does not exist, the new row gets NULL Denumire
        ' and Tip and no links are copied.
        Dim textSQL As String = _
            "CREATE PROCEDURE [dbo].[clonareRecapitulatie]" + vbCrLf + _
"	@codRecapitulatie int, " + vbCrLf + _
"	@codColectie int" + vbCrLf + _
"AS" + vbCrLf + _
"BEGIN" + vbCrLf + _
"	-- SET NOCOUNT ON added to prevent extra result sets from" + vbCrLf + _
"	-- interfering with SELECT statements." + vbCrLf + _
"	SET NOCOUNT ON;" + vbCrLf + _
"" + vbCrLf + _
"	DECLARE @codRecapClona int" + vbCrLf + _
"	DECLARE @denumClona varchar(255)" + vbCrLf + _
"	DECLARE @tipClona varchar(255)" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @codRecapClona = MAX(codRecapitulatie) FROM Recapitulatii" + vbCrLf + _
"	WHERE codRecapitulatie > 50000000" + vbCrLf + _
"" + vbCrLf + _
"	IF @codRecapClona IS NULL" + vbCrLf + _
"		SET @codRecapClona = 50000001" + vbCrLf + _
"	ELSE" + vbCrLf + _
"		SET @codRecapClona = @codRecapClona + 1" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @denumClona = 'Clona ' + Denumire FROM Recapitulatii WHERE codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"	SELECT @tipClona = Tip FROM Recapitulatii WHERE codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"	INSERT INTO Recapitulatii (codRecapitulatie, codColectie, Denumire, Tip)" + vbCrLf + _
"	VALUES (@codRecapClona, @codColectie, @denumClona, @tipClona)" + vbCrLf + _
"" + vbCrLf + _
"	INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (codIndice, codRecapitulatie, Pozitie, TipValoare, Valoare)" + vbCrLf + _
"		SELECT codIndice, @codRecapClona, Pozitie, TipValoare, Valoare" + vbCrLf + _
"		FROM Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"		WHERE codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"    SELECT @codRecapClona" + vbCrLf + _
"" + vbCrLf + _
"END"
        ' Each call reuses _NrLiniiAfectate, so after this method only the value from the last
        ' script remains.
        _NrLiniiAfectate = executeNonQuery(textSQL)

        ' addRecapitulatie uses the same key generation as the clone, always stores Tip 0 and sets
        ' no codColectie, then returns the new key.
        textSQL = _
            "CREATE PROCEDURE [dbo].[addRecapitulatie]" + vbCrLf + _
"	@Denumire varchar(255)" + vbCrLf + _
"AS" + vbCrLf + _
"BEGIN" + vbCrLf + _
"	" + vbCrLf + _
"	SET NOCOUNT ON;" + vbCrLf + _
"	" + vbCrLf + _
"	DECLARE @codRecapitulatie int" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @codRecapitulatie = MAX(codRecapitulatie) " + vbCrLf + _
"	FROM Recapitulatii" + vbCrLf + _
"	WHERE codRecapitulatie > 50000000" + vbCrLf + _
"" + vbCrLf + _
"	IF @codRecapitulatie IS NULL" + vbCrLf + _
"		SET @codRecapitulatie = 50000001" + vbCrLf + _
"	ELSE" + vbCrLf + _
"		SET @codRecapitulatie = @codRecapitulatie + 1" + vbCrLf + _
"" + vbCrLf + _
"    INSERT INTO Recapitulatii (codRecapitulatie, Denumire, Tip)" + vbCrLf + _
"	VALUES (@codRecapitulatie, @Denumire, 0)" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @codRecapitulatie" + vbCrLf + _
"END"

        _NrLiniiAfectate = executeNonQuery(textSQL)

        ' stergeIndiceDinRecapitulatie removes one index from a recapitulation and closes the gap
        ' it leaves in its hundred band. For example, with positions 201 to 205 and the index at
        ' 203 removed, 204 and 205 become 203 and 204, while bands 1xx and 3xx stay untouched. If
        ' the link is absent, @pozStearsa is NULL, so no comparison matches, nothing shifts and
        ' the DELETE removes nothing.
        textSQL = _
            "CREATE PROCEDURE [dbo].[stergeIndiceDinRecapitulatie]" + vbCrLf + _
"	@codIndice int," + vbCrLf + _
"	@codRecapitulatie int" + vbCrLf + _
"AS" + vbCrLf + _
"BEGIN" + vbCrLf + _
"	SET NOCOUNT ON;" + vbCrLf + _
"" + vbCrLf + _
"	DECLARE @pozStearsa int" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @pozStearsa = Pozitie " + vbCrLf + _
"	FROM Link_Recapitulatii_IndiciRecapitulatii " + vbCrLf + _
"	WHERE codIndice = @codIndice AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"	IF EXISTS(SELECT * FROM Link_Recapitulatii_IndiciRecapitulatii " + vbCrLf + _
"		WHERE codIndice <> @codIndice AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"			AND FLOOR(Pozitie/100) = FLOOR(@pozStearsa/100) AND Pozitie > @pozStearsa)" + vbCrLf + _
"	BEGIN" + vbCrLf + _
"		UPDATE Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"			SET Pozitie = Pozitie - 1" + vbCrLf + _
"		WHERE codIndice <> @codIndice AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"			AND FLOOR(Pozitie/100) = FLOOR(@pozStearsa/100) AND Pozitie > @pozStearsa" + vbCrLf + _
"	END" + vbCrLf + _
"" + vbCrLf + _
"	DELETE FROM Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"	WHERE codIndice = @codIndice AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"END"

        ' The shift runs before the DELETE, and the codIndice <> @codIndice filter keeps the
        ' removed row out of the renumbering.
        _NrLiniiAfectate = executeNonQuery(textSQL)

        ' reindexarePozitiiIndiciRecapitulatie rebuilds every position in one recapitulation from
        ' scratch with three updates, one per index Tip 0, 1 and 2. Within each Tip, the rows are
        ' numbered by Denumire in ascending order and placed at 101, 201 or 301 onward. For
        ' example, Tip 1 indices named B, A and C get B=202, A=201 and C=203. Links to indices
        ' with any other Tip keep their old positions.
        textSQL = _
            "CREATE PROCEDURE [dbo].[reindexarePozitiiIndiciRecapitulatie]" + vbCrLf + _
"	@codRecapitulatie int" + vbCrLf + _
"AS" + vbCrLf + _
"BEGIN" + vbCrLf + _
"	" + vbCrLf + _
"	SET NOCOUNT ON;" + vbCrLf + _
"" + vbCrLf + _
"    " + vbCrLf + _
"	UPDATE Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"		SET Pozitie = PozNoua" + vbCrLf + _
"	FROM Link_Recapitulatii_IndiciRecapitulatii INNER JOIN " + vbCrLf + _
"		(" + vbCrLf + _
"			SELECT IR.codIndice, codRecapitulatie, (100 + (ROW_NUMBER() OVER(ORDER BY Denumire ASC))) AS PozNoua" + vbCrLf + _
"			FROM Link_Recapitulatii_IndiciRecapitulatii LRIR INNER JOIN IndiciRecapitulatii IR ON" + vbCrLf + _
"				LRIR.codIndice = IR.codIndice" + vbCrLf + _
"			WHERE IR.Tip = 0 AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"		) PozitiiNoi ON Link_Recapitulatii_IndiciRecapitulatii.codIndice = PozitiiNoi.codIndice" + vbCrLf + _
"		AND Link_Recapitulatii_IndiciRecapitulatii.codRecapitulatie = PozitiiNoi.codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"	UPDATE Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"		SET Pozitie = PozNoua" + vbCrLf + _
"	FROM Link_Recapitulatii_IndiciRecapitulatii INNER JOIN " + vbCrLf + _
"		(" + vbCrLf + _
"			SELECT IR.codIndice, codRecapitulatie, (200 + (ROW_NUMBER() OVER(ORDER BY Denumire ASC))) AS PozNoua" + vbCrLf + _
"			FROM Link_Recapitulatii_IndiciRecapitulatii LRIR INNER JOIN IndiciRecapitulatii IR ON" + vbCrLf + _
"				LRIR.codIndice = IR.codIndice" + vbCrLf + _
"			WHERE IR.Tip = 1 AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"		) PozitiiNoi ON Link_Recapitulatii_IndiciRecapitulatii.codIndice = PozitiiNoi.codIndice" + vbCrLf + _
"		AND Link_Recapitulatii_IndiciRecapitulatii.codRecapitulatie = PozitiiNoi.codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"	UPDATE Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"		SET Pozitie = PozNoua" + vbCrLf + _
"	FROM Link_Recapitulatii_IndiciRecapitulatii INNER JOIN " + vbCrLf + _
"		(" + vbCrLf + _
"			SELECT IR.codIndice, codRecapitulatie, (300 + (ROW_NUMBER() OVER(ORDER BY Denumire ASC))) AS PozNoua" + vbCrLf + _
"			FROM Link_Recapitulatii_IndiciRecapitulatii LRIR INNER JOIN IndiciRecapitulatii IR ON" + vbCrLf + _
"				LRIR.codIndice = IR.codIndice" + vbCrLf + _
"			WHERE IR.Tip = 2 AND codRecapitulatie = @codRecapitulatie" + vbCrLf + _
"		) PozitiiNoi ON Link_Recapitulatii_IndiciRecapitulatii.codIndice = PozitiiNoi.codIndice" + vbCrLf + _
"		AND Link_Recapitulatii_IndiciRecapitulatii.codRecapitulatie = PozitiiNoi.codRecapitulatie" + vbCrLf + _
"" + vbCrLf + _
"END" + vbCrLf

        ' This script ends with a trailing line break, unlike the others; the procedure body is
        ' the same either way.
        _NrLiniiAfectate = executeNonQuery(textSQL)

        ' addIndiceRecapitulatie creates an index under a new key above 50000000 and returns it.
        ' @Tip arrives as text and is stored unchanged. addIndiceRecapitulatieLaRecapitulatie
        ' later casts it to int, so only digit text places correctly there.
        textSQL = _
            "CREATE PROCEDURE [dbo].[addIndiceRecapitulatie]" + vbCrLf + _
"	@Denumire varchar(255)," + vbCrLf + _
"	@Aplicat varchar(255)," + vbCrLf + _
"	@Tip varchar(255)" + vbCrLf + _
"AS" + vbCrLf + _
"BEGIN" + vbCrLf + _
"	" + vbCrLf + _
"	SET NOCOUNT ON;" + vbCrLf + _
"" + vbCrLf + _
"	DECLARE @codIndice int" + vbCrLf + _
"	" + vbCrLf + _
"	SELECT @codIndice = MAX(codIndice) FROM IndiciRecapitulatii WHERE codIndice > 50000000" + vbCrLf + _
"" + vbCrLf + _
"	IF @codIndice IS NULL" + vbCrLf + _
"		SET @codIndice = 50000001" + vbCrLf + _
"	ELSE" + vbCrLf + _
"		SET @codIndice = @codIndice + 1" + vbCrLf + _
"" + vbCrLf + _
"    INSERT INTO IndiciRecapitulatii (codIndice, Denumire, Aplicat, Tip)" + vbCrLf + _
"	VALUES (@codIndice, @Denumire, @Aplicat, @Tip)" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @codIndice" + vbCrLf + _
"END"

        _NrLiniiAfectate = executeNonQuery(textSQL)

        ' addIndiceRecapitulatieLaRecapitulatie appends an index at the end of its Tip band in the
        ' recapitulation. For example, Tip '1' gives band 2: with no rows in 200–299 the new
        ' position is 201, and with a current highest of 204 it is 205. No duplicate check is made
        ' and nothing is returned.
        textSQL = _
            "CREATE PROCEDURE [dbo].[addIndiceRecapitulatieLaRecapitulatie]" + vbCrLf + _
"	@codIndice int," + vbCrLf + _
"	@codRecapitulatie int," + vbCrLf + _
"	@TipValoare varchar(255)," + vbCrLf + _
"	@Valoare FLOAT" + vbCrLf + _
"AS" + vbCrLf + _
"BEGIN" + vbCrLf + _
"	" + vbCrLf + _
"	SET NOCOUNT ON;" + vbCrLf + _
"	DECLARE @tipIndice int" + vbCrLf + _
"	DECLARE @pozitiaCurenta int" + vbCrLf + _
"	DECLARE @pozitie int" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @tipIndice = CAST(Tip AS int) " + vbCrLf + _
"	FROM IndiciRecapitulatii " + vbCrLf + _
"	WHERE codIndice = @codIndice" + vbCrLf + _
"" + vbCrLf + _
"	SET @tipIndice = @tipIndice + 1" + vbCrLf + _
"" + vbCrLf + _
"	SELECT @pozitiaCurenta = MAX(Pozitie)" + vbCrLf + _
"	FROM Link_Recapitulatii_IndiciRecapitulatii" + vbCrLf + _
"	WHERE codRecapitulatie = @codRecapitulatie AND FLOOR(Pozitie/100 ) = @tipIndice" + vbCrLf + _
"" + vbCrLf + _
"	IF @pozitiaCurenta IS NULL" + vbCrLf + _
"		SET @pozitie = @tipIndice * 100 + 1" + vbCrLf + _
"	ELSE" + vbCrLf + _
"		SET @pozitie = @pozitiaCurenta + 1" + vbCrLf + _
"    " + vbCrLf + _
"	INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (codIndice, codRecapitulatie, Pozitie, TipValoare, Valoare)" + vbCrLf + _
"	VALUES (@codIndice, @codRecapitulatie, @pozitie, @TipValoare, @Valoare)" + vbCrLf + _
"END"

        ' After this call, all six procedures exist, provided none of them existed before.
        _NrLiniiAfectate = executeNonQuery(textSQL)


    End Sub

#End Region

#Region "Sesiunea 1"

    ''' <summary>
    ''' Replaces the bodies of two existing offer procedures. Both resolve or create a partner, then
    ''' create a material offer, its CPSA link and its first price, with keys generated at 50000001
    ''' or above.
    ''' </summary>
    Private Sub sesiunea_000_0029____000_0030_Galrilor_ModificareSProcsAdaugareOferta()
        ' When no partner code is passed, the procedure reuses a partner whose Denumire matches
        ' exactly; if several match, the assignment takes one of them. Otherwise it creates a
        ' partner, storing @Judet in Localitate. New partner and offer keys use MAX over the whole
        ' table: a maximum of 1200 yields 50000001, and 50000010 yields 50000011. The price key
        ' considers only keys below 100000000. The procedure finally links the offer to
        ' @codMaterial with @Raport and returns no result set.
        Dim textSQL As String = _
                    "ALTER PROCEDURE [dbo].[addOfertaMaterialListaResurse]   " _
               + vbCrLf + "	@CodPartener int = NULL,   " _
               + vbCrLf + "	@codMaterial int,  " _
               + vbCrLf + "	@Raport FLOAT,  " _
               + vbCrLf + "	@DenumirePartener varchar(255) = NULL,   " _
               + vbCrLf + "	@Atribute varchar(255) = NULL,   " _
               + vbCrLf + "	@Judet varchar(255) = null,   " _
               + vbCrLf + "	@CodCAEN int,   " _
               + vbCrLf + "	@CodCPSA int,   " _
               + vbCrLf + "	@DenumireOferta varchar(255),   " _
               + vbCrLf + "	@UM varchar(255),   " _
               + vbCrLf + "	@CodEx varchar(255) = NULL,   " _
               + vbCrLf + "	@Pret FLOAT,   " _
               + vbCrLf + "	@Moneda varchar(255),   " _
               + vbCrLf + "	@DataPret datetime   " _
               + vbCrLf + "AS   " _
               + vbCrLf + "BEGIN   " _
               + vbCrLf + "	   " _
               + vbCrLf + "	SET NOCOUNT ON;   " _
               + vbCrLf + "   " _
               + vbCrLf + "	DECLARE @codPNou int   " _
               + vbCrLf + "   " _
               + vbCrLf + "    IF @CodPartener IS NULL   " _
               + vbCrLf + "	BEGIN   " _
               + vbCrLf + "		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" _
               + vbCrLf + "		BEGIN" _
               + vbCrLf + "			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" _
               + vbCrLf + "		END " _
               + vbCrLf + "		ELSE" _
               + vbCrLf + "		BEGIN" _
               + vbCrLf + "			SELECT @codPNou = MAX(codPartener) FROM Parteneri   " _
               + vbCrLf + "			IF @codPNou IS NULL OR @codPNou < 50000000   " _
               + vbCrLf + "				SET @codPNou = 50000001   " _
               + vbCrLf + "			ELSE   " _
               + vbCrLf + "				SET @codPNou = @codPNou + 1   " _
               + vbCrLf + "			SET @CodPartener = @codPNou   " _
               + vbCrLf + "			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)   " _
               + vbCrLf + "			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)   " _
               + vbCrLf + "		END" _
               + vbCrLf + "	END   " _
               + vbCrLf + "	   " _
               + vbCrLf + "	DECLARE @codMONou int   " _
               + vbCrLf + "	   " _
               + vbCrLf + "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta   " _
               + vbCrLf + "	IF @codMONou IS NULL OR @codMONou < 50000000   " _
               + vbCrLf + "		SET @codMONou = 50000001   " _
               + vbCrLf + "	ELSE   " _
               + vbCrLf + "		SET @codMONou = @codMONou + 1   " _
               + vbCrLf + "   " _
               + vbCrLf + "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)   " _
               + vbCrLf + "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)   " _
               + vbCrLf + "	   " _
               + vbCrLf + "	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " _
               + vbCrLf + "	VALUES (@CodCAEN, @CodCPSA, @codMONou)   " _
               + vbCrLf + "   " _
               + vbCrLf + "	DECLARE @codPMONou int   " _
               + vbCrLf + "   " _
               + vbCrLf + "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " _
               + vbCrLf + "	WHERE codPretMaterialOferta < 100000000   " _
               + vbCrLf + "   " _
               + vbCrLf + "	IF @codPMONou IS NULL OR @codPMONou < 50000000   " _
               + vbCrLf + "		SET @codPMONou = 50000001   " _
               + vbCrLf + "	ELSE   " _
               + vbCrLf + "		SET @codPMONou = @codPMONou + 1   " _
               + vbCrLf + "   " _
               + vbCrLf + "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)   " _
               + vbCrLf + "	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret, 0)   " _
               + vbCrLf + "   " _
               + vbCrLf + "	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial,codMaterialOferta,Raport)  " _
               + vbCrLf + "	VALUES(@codMaterial, @codMONou, @Raport)  " _
               + vbCrLf + "END   "
        ' ALTER replaces the whole procedure body, so the string must carry the complete
        ' definition, including the unchanged parts.
        _NrLiniiAfectate = executeNonQuery(textSQL)

        ' adaugaOferta follows the same steps but creates no link to a technological material. Its
        ' price key is taken from keys between 50000000 and 100000000 inclusive. It returns the
        ' partner code used, whether it was passed in, found by name or newly created.
        textSQL = _
            "ALTER PROCEDURE [dbo].[adaugaOferta]  " _
               + vbCrLf + "	@CodPartener int = NULL,  " _
               + vbCrLf + "	@DenumirePartener varchar(255) = NULL,  " _
               + vbCrLf + "	@Atribute varchar(255) = NULL,  " _
               + vbCrLf + "	@Judet varchar(255) = null,  " _
               + vbCrLf + "	@CodCAEN int,  " _
               + vbCrLf + "	@CodCPSA int,  " _
               + vbCrLf + "	@DenumireOferta varchar(255),  " _
               + vbCrLf + "	@UM varchar(255),  " _
               + vbCrLf + "	@CodEx varchar(255) = NULL,  " _
               + vbCrLf + "	@Pret FLOAT,  " _
               + vbCrLf + "	@Moneda varchar(255),  " _
               + vbCrLf + "	@DataPret datetime  " _
               + vbCrLf + "AS  " _
               + vbCrLf + "BEGIN  " _
               + vbCrLf + "	  " _
               + vbCrLf + "	SET NOCOUNT ON;  " _
               + vbCrLf + "  " _
               + vbCrLf + "	DECLARE @codPNou int  " _
               + vbCrLf + "  " _
               + vbCrLf + "    IF @CodPartener IS NULL  " _
               + vbCrLf + "	BEGIN " _
               + vbCrLf + "		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" _
               + vbCrLf + "		BEGIN" _
               + vbCrLf + "			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" _
               + vbCrLf + "		END " _
               + vbCrLf + "		ELSE" _
               + vbCrLf + "		BEGIN" _
               + vbCrLf + "			SELECT @codPNou = MAX(codPartener) FROM Parteneri  " _
               + vbCrLf + "			IF @codPNou IS NULL OR @codPNou < 50000000  " _
               + vbCrLf + "				SET @codPNou = 50000001  " _
               + vbCrLf + "			ELSE  " _
               + vbCrLf + "				SET @codPNou = @codPNou + 1  " _
               + vbCrLf + "			SET @CodPartener = @codPNou  " _
               + vbCrLf + "			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)  " _
               + vbCrLf + "			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)  " _
               + vbCrLf + "		END" _
               + vbCrLf + "	END  " _
               + vbCrLf + "	  " _
               + vbCrLf + "	DECLARE @codMONou int  " _
               + vbCrLf + "	  " _
               + vbCrLf + "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta  " _
               + vbCrLf + "	IF @codMONou IS NULL OR @codMONou < 50000000  " _
               + vbCrLf + "		SET @codMONou = 50000001  " _
               + vbCrLf + "	ELSE  " _
               + vbCrLf + "		SET @codMONou = @codMONou + 1  " _
               + vbCrLf + "  " _
               + vbCrLf + "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)  " _
               + vbCrLf + "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)  " _
               + vbCrLf + "	  " _
               + vbCrLf + "	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " _
               + vbCrLf + "	VALUES (@CodCAEN, @CodCPSA, @codMONou)  " _
               + vbCrLf + "  " _
               + vbCrLf + "	DECLARE @codPMONou int  " _
               + vbCrLf + "  " _
               + vbCrLf + "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " _
               + vbCrLf + "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " _
               + vbCrLf + "  " _
               + vbCrLf + "	IF @codPMONou IS NULL  " _
               + vbCrLf + "		SET @codPMONou = 50000001  " _
               + vbCrLf + "	ELSE  " _
               + vbCrLf + "		SET @codPMONou = @codPMONou + 1  " _
               + vbCrLf + "  " _
               + vbCrLf + "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " _
               + vbCrLf + "	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret, 0)  " _
               + vbCrLf + "  " _
               + vbCrLf + "	SELECT @codPartener  " _
               + vbCrLf + "END  "
        ' Only the result of this second ALTER remains in _NrLiniiAfectate when the method
        ' returns.
        _NrLiniiAfectate = executeNonQuery(textSQL)
    End Sub

#End Region

#Region "Sesiunea 2"

    Private Sub sesiunea_000_0030____000_0031_Dalrovio_ModificLGRR()
    End Sub

#End Region

End Class
