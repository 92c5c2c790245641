' Brings the database schema forward through several numbered steps, each a private method that
' sends fixed SQL text through executeNonQuery and keeps only the last result in _NrLiniiAfectate.
' One step installs stored procedures for offer materials and offer machines and redefines
' AddUtilajOferta. Others add nullable sirCalcul text columns and fill empty alternative names on
' the decont tables. Each step holds its SQL as string literals, so any change to a procedure
' means editing the concatenated text. Option Compare Text only changes how string comparisons
' inside this VB code behave; it has no effect on comparisons made by SQL Server when these
' statements run.
Option Compare Text

Partial Public Class updateDBClient

    ''' <summary>
    ''' Creates addMaterialOfertaNou, adaugaConexiuneUtOfUt and addUtilajOfertaListaUtilaje, then
    ''' redefines AddUtilajOferta. CREATE PROCEDURE fails if a procedure of that name already
    ''' exists, and ALTER PROCEDURE fails if it does not. A second run, or a run against a database
    ''' where AddUtilajOferta is missing, therefore raises an error in executeNonQuery.
    ''' adaugaConexiuneUtOfUt is created before addUtilajOfertaListaUtilaje, whose body executes it.
    ''' </summary>
    Private Sub sesiunea_000_0092____000_0093_Ionut_CreareProceduriNoi()
        ' addMaterialOfertaNou takes the next code from the highest codMaterialOferta between
        ' 50000000 and 100000000, ignoring lower codes. With no code in that band it starts at
        ' 50000001; if the top one is 50000041 the new one is 50000042. It inserts the material,
        ' its CAEN/CPSA link and a price row, whose code is found the same way in
        ' PretMaterialOferta. The new code is returned both as the output parameter and as a
        ' one-row result set.
        Dim sql As String = "CREATE PROCEDURE [dbo].[addMaterialOfertaNou]    " & vbCrLf & _
                            "	@Denumire varchar(255),    " & vbCrLf & _
                            "	@Pret FLOAT,    " & vbCrLf & _
                            "	@Moneda varchar(255),       " & vbCrLf & _
                            "	@codCAEN int,    " & vbCrLf & _
                            "	@codCPSA int,    		" & vbCrLf & _
                            "	@codEx varchar(255),    " & vbCrLf & _
                            "	@UM varchar(255)," & vbCrLf & _
                            "	@codPartener int, " & vbCrLf & _
                            "	@data datetime," & vbCrLf & _
                            "	@dataMax datetime," & vbCrLf & _
                            "	@codMaterialOferta bigint = null output" & vbCrLf & _
                            "AS    " & vbCrLf & _
                            "BEGIN    " & vbCrLf & _
                            "	    " & vbCrLf & _
                            "	SET NOCOUNT ON;    " & vbCrLf & _
                            "	" & vbCrLf & _
                            "    DECLARE @DataPretRef datetime   	" & vbCrLf & _
                            "	DECLARE @prefixPretRef int " & vbCrLf & _
                            "	DECLARE @codPretMaterialOferta int" & vbCrLf & _
                            "    " & vbCrLf & _
                            "	SELECT @codMaterialOferta = MAX(codMaterialOferta) " & vbCrLf & _
                            "	FROM MaterialOferta " & vbCrLf & _
                            "	WHERE codMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
                            "    " & vbCrLf & _
                            "	IF @codMaterialOferta IS NULL    " & vbCrLf & _
                            "		SET @codMaterialOferta = 50000001    " & vbCrLf & _
                            "	ELSE    " & vbCrLf & _
                            "		SET @codMaterialOferta = @codMaterialOferta + 1    " & vbCrLf & _
                            "   " & vbCrLf & _
                            "	INSERT INTO MaterialOferta (codMaterialOferta, Denumire, UM, codEx, codPartener)    " & vbCrLf & _
                            "	VALUES (@codMaterialOferta, @Denumire, @UM, @codEx, @codPartener)    " & vbCrLf & _
                            "    " & vbCrLf & _
                            "	INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta, codCAEN, codCPSA)   " & vbCrLf & _
                            "	VALUES (@codMaterialOferta, @codCAEN, @codCPSA)   " & vbCrLf & _
                            "   " & vbCrLf & _
                            "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
                            "" & vbCrLf & _
                            "	SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta) " & vbCrLf & _
                            "	FROM PretMaterialOferta " & vbCrLf & _
                            "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
                            "    " & vbCrLf & _
                            "	IF @codPretMaterialOferta IS NULL    " & vbCrLf & _
                            "		SET @codPretMaterialOferta = 50000001    " & vbCrLf & _
                            "	ELSE    " & vbCrLf & _
                            "		SET @codPretMaterialOferta = @codPretMaterialOferta + 1    " & vbCrLf & _
                            "" & vbCrLf & _
                            "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, " & vbCrLf & _
                            "		DataMax, IndexPretReferinta, Pret, Moneda)" & vbCrLf & _
                            "	VALUES (@codMaterialOferta, @codPretMaterialOferta, @Data, @DataMax, @prefixPretRef, @Pret, @Moneda)  " & vbCrLf & _
                            "" & vbCrLf & _
                            "	SELECT @codMaterialOferta" & vbCrLf & _
                            "    " & vbCrLf & _
                            "END"

        ' Each later executeNonQuery call overwrites _NrLiniiAfectate, so after the method ends it
        ' holds only the result of the last statement.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' adaugaConexiuneUtOfUt inserts the pair without checking for an existing row, so calling
        ' it twice with the same codes adds a second link unless a table constraint rejects it.
        ' Its parameters are listed offer-first, while the columns are written machine-first.
        sql = "CREATE PROCEDURE [dbo].[adaugaConexiuneUtOfUt] " & vbCrLf & _
                "	@codUtilajOferta int, " & vbCrLf & _
                "	@codUtilaj int" & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                "	INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta) " & vbCrLf & _
                "		VALUES (@codUtilaj, @codUtilajOferta) " & vbCrLf & _
                "END "

        _NrLiniiAfectate = executeNonQuery(sql)

        ' addUtilajOfertaListaUtilaje acts only when the resource list exists and its tip is 0 or
        ' 1. A NULL or unknown @codLista leaves @tipLista NULL, so the procedure does nothing. It
        ' matches a catalogue machine by exact Denumire. If one matches, it links it to the offer
        ' machine and appends it to the list once, at MAX(Pozitie)+1. For example, positions 1 to
        ' 4 give 5, and an empty list gives 1. If no name matches, it copies price, currency and
        ' date from PretUtilajOferta and the other attributes from UtilajOferta into addUtilaj
        ' under group 1, then calls adaugaConexiuneUtOfUt.
        sql = "CREATE PROCEDURE [dbo].[addUtilajOfertaListaUtilaje]    " & vbCrLf & _
                "	@codLista int = null,    " & vbCrLf & _
                "	@codUtilajOferta int,    " & vbCrLf & _
                "	@codPretUtilajOferta int,    " & vbCrLf & _
                "	@denumUtilajOferta varchar(255),    	" & vbCrLf & _
                "	@codEx varchar(255),    " & vbCrLf & _
                "	@raportUtilajLista FLOAT = null   " & vbCrLf & _
                "AS   " & vbCrLf & _
                "BEGIN    " & vbCrLf & _
                "	    " & vbCrLf & _
                "	SET NOCOUNT ON;    " & vbCrLf & _
                "	DECLARE @tipLista int    " & vbCrLf & _
                "	DECLARE @codUtilaj int    " & vbCrLf & _
                "	DECLARE @UM varchar(255)    " & vbCrLf & _
                "	DECLARE @Pozitie int    " & vbCrLf & _
                "	DECLARE @codCAEN int    " & vbCrLf & _
                "	DECLARE @codCPSA int    " & vbCrLf & _
                "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
                "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
                "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
                "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
                "	DECLARE @pret449 FLOAT   " & vbCrLf & _
                "	    " & vbCrLf & _
                "	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbCrLf & _
                "    " & vbCrLf & _
                "	IF @tipLista = 0 OR @tipLista = 1    " & vbCrLf & _
                "	BEGIN    " & vbCrLf & _
                "		SELECT @codUtilaj = codUtilaj FROM Utilaj" & vbCrLf & _
                "		WHERE Denumire = @denumUtilajOferta    " & vbCrLf & _
                "	        " & vbCrLf & _
                "		IF @codUtilaj IS NOT NULL    " & vbCrLf & _
                "		BEGIN    " & vbCrLf & _
                "			IF NOT EXISTS(    " & vbCrLf & _
                "						SELECT * FROM Link_Utilaj_UtilajOferta     " & vbCrLf & _
                "						WHERE codUtilaj=@codUtilaj AND codUtilajOferta = @codUtilajOferta    " & vbCrLf & _
                "						)    " & vbCrLf & _
                "				INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta)    " & vbCrLf & _
                "				VALUES (@codUtilaj, @codUtilajOferta)    " & vbCrLf & _
                "    " & vbCrLf & _
                "			IF @codLista IS NOT NULL   " & vbCrLf & _
                "			BEGIN   " & vbCrLf & _
                "				IF NOT EXISTS (    " & vbCrLf & _
                "								SELECT * FROM Link_ListaResurse_Utilaj   " & vbCrLf & _
                "								WHERE codUtilaj = @codUtilaj AND codListaResurse = @codLista    " & vbCrLf & _
                "							)    " & vbCrLf & _
                "				BEGIN    " & vbCrLf & _
                "					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Utilaj" & vbCrLf & _
                "					WHERE codListaResurse = @codLista    " & vbCrLf & _
                "					    " & vbCrLf & _
                "					IF @Pozitie IS NULL    " & vbCrLf & _
                "						SET @Pozitie = 1    " & vbCrLf & _
                "					ELSE	    " & vbCrLf & _
                "						SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
                "	    " & vbCrLf & _
                "					INSERT INTO Link_ListaResurse_Utilaj (codListaResurse, codUtilaj, Pozitie, Raport)    " & vbCrLf & _
                "					VALUES (@codLista, @codUtilaj, @Pozitie, @raportUtilajLista)    " & vbCrLf & _
                "	    " & vbCrLf & _
                "				END    " & vbCrLf & _
                "			END	   " & vbCrLf & _
                "		END    " & vbCrLf & _
                "		ELSE    " & vbCrLf & _
                "		BEGIN    " & vbCrLf & _
                "			   " & vbCrLf & _
                "    " & vbCrLf & _
                "			DECLARE @Moneda varchar(255)    " & vbCrLf & _
                "			DECLARE @Tip varchar(255)    " & vbCrLf & _
                "			DECLARE @Pret FLOAT    		" & vbCrLf & _
                "			DECLARE @ConsumCarburant	FLOAT" & vbCrLf & _
                "			DECLARE @PretManopera FLOAT" & vbCrLf & _
                "			DECLARE @PretManoperaMoneda varchar(255)" & vbCrLf & _
                "			DECLARE @AlteCheltuieli FLOAT" & vbCrLf & _
                "			DECLARE @AlteCheltuieliMoneda varchar(255)" & vbCrLf & _
                "			DECLARE @Data DATETIME" & vbCrLf & _
                "                 " & vbCrLf & _
                "			SELECT @Moneda = Moneda, @Pret = Pret, @Data = Data FROM PretUtilajOferta WHERE codPretUtilajOferta = @codPretUtilajOferta    " & vbCrLf & _
                "    " & vbCrLf & _
                "			-- obtinere UM    " & vbCrLf & _
                "			SELECT @UM = UM, @Tip = Tip, @ConsumCarburant = ConsumCarburant, @PretManopera = PretManopera, @PretManoperaMoneda = PretManoperaMoneda, @AlteCheltuieli = pretAlteChelt, @AlteCheltuieliMoneda = pretAlteCheltMoneda FROM UtilajOferta WHERE codUtilajOferta = @codUtilajOferta   " & vbCrLf & _
                "" & vbCrLf & _
                "			" & vbCrLf & _
                "			EXEC addUtilaj" & vbCrLf & _
                "						@Denumire = @denumUtilajOferta,   " & vbCrLf & _
                "						@UM = @UM," & vbCrLf & _
                "						@Tip = @Tip," & vbCrLf & _
                "						@Consum = @ConsumCarburant," & vbCrLf & _
                "						@codEx = @codEx," & vbCrLf & _
                "						@PretManopera = @PretManopera," & vbCrLf & _
                "						@PretManoperaMoneda = @PretManoperaMoneda," & vbCrLf & _
                "						@AlteCheltuieli = @AlteCheltuieli," & vbCrLf & _
                "						@AlteCheltuieliMoneda = @AlteCheltuieliMoneda," & vbCrLf & _
                "						@Pret = @Pret,  " & vbCrLf & _
                "						@Moneda = @Moneda, " & vbCrLf & _
                "						@Data = @Data," & vbCrLf & _
                "						@codGrupUtilaj = 1" & vbCrLf & _
                "" & vbCrLf & _
                "			EXEC adaugaConexiuneUtOfUt" & vbCrLf & _
                "				@codUtilajOferta = @codUtilajOferta, " & vbCrLf & _
                "				@codUtilaj = @codUtilaj" & vbCrLf & _
                "    		    " & vbCrLf & _
                "		END    " & vbCrLf & _
                "		   		" & vbCrLf & _
                "	END    " & vbCrLf & _
                "END  "

        ' The list procedure refers to addUtilaj and adaugaConexiuneUtOfUt by name. SQL Server
        ' resolves those names when the procedure runs, not when it is created.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The new AddUtilajOferta takes ISNULL(MAX(codUtilajOferta), 50000000) + 1 over the whole
        ' table, with no upper bound on the range. An empty table gives 50000001, and a top code
        ' of 50000007 gives 50000008. Existing codes below 50000000 push the first new code up to
        ' 50000001 only if they are the maximum. It inserts the machine row, passes price,
        ' currency and date to AddPretUtilajOferta, and returns the code as output and as a result
        ' set.
        sql = "ALTER PROCEDURE [dbo].[AddUtilajOferta]" & vbCrLf & _
                "	@codEx varchar(255) = NULL," & vbCrLf & _
                "	@codPartener bigint," & vbCrLf & _
                "	@Denumire varchar(255)," & vbCrLf & _
                "	@Tip varchar(255)," & vbCrLf & _
                "	@UM varchar(255)," & vbCrLf & _
                "	@ConsumCarburant float = NULL," & vbCrLf & _
                "	@Pret float," & vbCrLf & _
                "	@Moneda varchar(255)," & vbCrLf & _
                "	@Data datetime," & vbCrLf & _
                "	@pretAlteCheltMoneda varchar(255) = NULL," & vbCrLf & _
                "	@pretAlteChelt float = NULL," & vbCrLf & _
                "	@pretManoperaMoneda varchar(255) = NULL," & vbCrLf & _
                "	@pretManopera float = NULL," & vbCrLf & _
                "	@codUtilajOferta bigint OUTPUT" & vbCrLf & _
                "AS" & vbCrLf & _
                "BEGIN	" & vbCrLf & _
                "	SET NOCOUNT ON;" & vbCrLf & _
                "" & vbCrLf & _
                "	SELECT @codUtilajOferta = ISNULL(MAX(codUtilajOferta),50000000)+1" & vbCrLf & _
                "	FROM UtilajOferta" & vbCrLf & _
                "" & vbCrLf & _
                "    INSERT INTO UtilajOferta(codUtilajOferta, codEx, Denumire, codPartener, UM, Tip, ConsumCarburant, pretAlteCheltMoneda, pretAlteChelt, pretManoperaMoneda, pretManopera)" & vbCrLf & _
                "	VALUES (@codUtilajOferta, @codEx, @Denumire, @codPartener, @UM, @Tip, @ConsumCarburant, @pretAlteCheltMoneda, @pretAlteChelt, @pretManoperaMoneda, @pretManopera)" & vbCrLf & _
                "" & vbCrLf & _
                "	EXEC dbo.AddPretUtilajOferta" & vbCrLf & _
                "		@codUtilajOferta = @codUtilajOferta," & vbCrLf & _
                "		@Pret = @Pret," & vbCrLf & _
                "		@Moneda = @Moneda," & vbCrLf & _
                "		@Data= @Data" & vbCrLf & _
                "" & vbCrLf & _
                "	SELECT @codUtilajOferta" & vbCrLf & _
                "END"

        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Adds a nullable varchar(max) sirCalcul column to two tables. Existing rows get NULL. ALTER
    ''' TABLE ... ADD fails if the column is already there, so this step cannot be repeated on the
    ''' same database.
    ''' </summary>
    Private Sub sesiunea_000_0093____000_0094_Ionut_AMColoane()
        Dim sql As String = "alter table GrupResursaParinti add sirCalcul varchar(max)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "alter table Link_NormaCompusa_Variante add sirCalcul varchar(max)"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Fills the alternative name from the main name on resources and resource groups used in
    ''' deconturi, touching only rows where it is missing. A row with DenumireAlternativa 'X' keeps
    ''' 'X'. A row with NULL, or with the empty string, gets its Denumire copied over.
    ''' </summary>
    Private Sub sesiunea_000_0094____000_0095_Gaby_DenumireAlternativaDecont()
        Dim SQL As String = ""
        ' SQL Server pads strings when comparing with =, so a DenumireAlternativa made only of
        ' spaces also equals '' and is overwritten here, just like a truly empty one.
        SQL = "UPDATE ResursaDecont SET DenumireAlternativa = Denumire WHERE DenumireAlternativa IS NULL OR DenumireAlternativa = ''"
        _NrLiniiAfectate = executeNonQuery(SQL)
        ' Same backfill as the previous statement, applied to GrupResursaDecont. The two updates
        ' are independent, and the second still runs even if the first changes no rows.
        SQL = "UPDATE GrupResursaDecont SET DenumireAlternativa = Denumire WHERE DenumireAlternativa IS NULL OR DenumireAlternativa = ''"
        _NrLiniiAfectate = executeNonQuery(SQL)
    End Sub

    ''' <summary>
    ''' Adds the same nullable sirCalcul varchar(max) column to GrupResursaParintiDecont, matching
    ''' the columns added to GrupResursaParinti and Link_NormaCompusa_Variante in the earlier step.
    ''' Like that step, it fails if the column already exists.
    ''' </summary>
    Private Sub sesiunea_000_0095____000_0096_Gaby_AMColoane()
        Dim sql As String = "alter table GrupResursaParintiDecont add sirCalcul varchar(max)"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
End Class
