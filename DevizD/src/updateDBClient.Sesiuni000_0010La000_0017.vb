' Holds one stretch of the client database upgrade sequence. Its private Subs are named as pairs
' of a starting step and the next one, and most of them build T-SQL text and pass it to
' executeNonQuery. Every call stores its result in the shared _NrLiniiAfectate field, which each
' later call overwrites. The early steps drop stored procedures only when sys.objects lists them,
' so they run cleanly on a database that never had them. The later steps use plain CREATE
' PROCEDURE, which SQL Server rejects when the name already exists, so those steps must run once.
' Two steps hold only comments and send no SQL.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class updateDBClient

#Region "sesiunea_000_0010____000_0011_Galrilor_StergereSProcsInterogari"
    ' 12.07.2010
    ' ordine - 0011
    ' hotfix - oferta resursa apare expirata chiar daca are insa setata ca buna pentru o perioada pana in 12.2010 
    Private Sub sesiunea_000_0010____000_0011_Galrilor_StergereSProcsInterogari()

        ' Matching types P and PC covers both T-SQL and CLR procedures. The DROP therefore runs
        ' only when the object is present, and repeating the step raises no error.
        Dim UpdSQL As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getDSTreeOferteJudet]') AND type in (N'P', N'PC')) " & vbCrLf & _
"DROP PROCEDURE [dbo].[getDSTreeOferteJudet] "
        ' Each drop goes out as its own command, and _NrLiniiAfectate keeps only the value from
        ' the last one sent.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)


        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getOfertaMaterialPartener]') AND type in (N'P', N'PC')) " & vbCrLf & _
 "DROP PROCEDURE [dbo].[getOfertaMaterialPartener] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)


        ' getOferteMaterialPartener differs from the previous name only by its plural form, so
        ' both spellings are checked and removed as separate objects.
        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getOferteMaterialPartener]') AND type in (N'P', N'PC')) " & vbCrLf & _
 "DROP PROCEDURE [dbo].[getOferteMaterialPartener] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getDSTreeOferteCAEN]') AND type in (N'P', N'PC')) " & vbCrLf & _
         "DROP PROCEDURE [dbo].[getDSTreeOferteCAEN] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getPreturiOfertaMaterial]') AND type in (N'P', N'PC')) " & vbCrLf & _
        "DROP PROCEDURE [dbo].[getPreturiOfertaMaterial] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)
    End Sub
#End Region

#Region "sesiunea_000_0011____000_0012_Galrilor_StergereSProcsInterogari2"
    ' 16.07.2010
    ' ordine - 0012
    ' Stergere S Procs care citesc din FISE BP; scriu in general in Bazele de Pret-Hibrid
    Private Sub sesiunea_000_0011____000_0012_Galrilor_StergereSProcsInterogari2()

        ' This uses the same guarded drop as the previous step. A missing procedure is skipped
        ' rather than failing, so these five drops are independent and their order does not
        ' matter.
        Dim UpdSQL As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getDSTreeBazePret]') AND type in (N'P', N'PC')) " & vbCrLf & _
"DROP PROCEDURE [dbo].[getDSTreeBazePret] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)


        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getContinutBazePret]') AND type in (N'P', N'PC')) " & vbCrLf & _
 "DROP PROCEDURE [dbo].[getContinutBazePret] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)


        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getNrBazePretLegateDeOferta]') AND type in (N'P', N'PC')) " & vbCrLf & _
 "DROP PROCEDURE [dbo].[getNrBazePretLegateDeOferta] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[stergeMaterialOferta]') AND type in (N'P', N'PC')) " & vbCrLf & _
         "DROP PROCEDURE [dbo].[stergeMaterialOferta] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

        UpdSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[stergePretMaterialOferta]') AND type in (N'P', N'PC')) " & vbCrLf & _
        "DROP PROCEDURE [dbo].[stergePretMaterialOferta] "
        _NrLiniiAfectate = executeNonQuery(UpdSQL)
    End Sub
#End Region

#Region "sesiunea_000_0012____000_0013_Galrilor_SProcAdaugaUM"
    ' 18.07.2010
    ' ordine - 0013
    Private Sub sesiunea_000_0012____000_0013_Galrilor_SProcAdaugaUM()
        ' adaugaUM takes the largest codUM in UM and adds one, for example 8 when codes 1 to 7
        ' exist. When the table is empty, MAX returns NULL and the code starts at 1. The new code
        ' comes back as a one-row result set from the final SELECT, not as an output parameter.
        ' SET NOCOUNT ON keeps row-count messages from appearing ahead of that result set.
        Dim UpdSQL As String = "CREATE PROCEDURE [dbo].[adaugaUM] " & vbCrLf & _
"	@Simbol varchar(255), " & vbCrLf & _
"	@Denumire varchar(255), " & vbCrLf & _
"	@codCategorie BigInt " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    DECLARE @codNou int " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codNou = MAX(codUM) FROM UM  " & vbCrLf & _
"	IF @codNou IS NULL " & vbCrLf & _
"		SET @codNou = 1 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codNou = @codNou + 1 " & vbCrLf & _
"	 " & vbCrLf & _
"	INSERT INTO UM (codUm, Denumire, Simbol, codCategorie) " & vbCrLf & _
"	VALUES (@codNou, @Denumire, @Simbol, @codCategorie) " & vbCrLf & _
"	SELECT @codNou " & vbCrLf & _
"END "
        ' CREATE PROCEDURE must be the first statement of its batch, so it is sent alone. This
        ' step fails if adaugaUM already exists.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

    End Sub
#End Region

#Region "sesiunea_000_0013____000_0014_Galrilor_AdaugaColoanaTipTabelListaResurse"
    ''' <summary>
    ''' This step sends nothing to the database. The procedures created in later steps read and
    ''' write ListaResurse.Tip, so they depend on that column already being present.
    ''' </summary>
    Private Sub sesiunea_000_0013____000_0014_Galrilor_AdaugaColoanaTipTabelListaResurse()
        ' TABELA:  TipListaResurse
        ' Am stergut din UT coloana Tip din TipListaResurse.
        ' Din baza principala si client, am adaugat INT_NOT_NULL.

        ' ListaResurse-Tip
        ' Din baza principala si client, am adaugat nullable-All, iar baza client am stabilit toate valorile ca fiind 0.
    End Sub
#End Region

#Region "sesiunea_000_0014____000_0015_Galrilor_SProcAducereOfertaRecentaResurseMaterialTehnologic"
    Private Sub sesiunea_000_0014____000_0015_Galrilor_SProcAducereOfertaRecentaResurseMaterialTehnologic()
        ' 25.07.2010
        ' ordine - 0015
        Dim UpdSQL As String = "CREATE PROCEDURE [dbo].[getOfertaMaterialTehnologic] " & vbCrLf & _
"	@codMaterial int " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf & _
"	-- interfering with SELECT statements. " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"   create table #tr " & vbCrLf & _
"	(codMaterialOferta int, codPartener int, codPretMaterialOferta int, Denumire varchar(255),   " & vbCrLf & _
"   Pret FLOAT, Moneda varchar(255), Furnizor varchar(255), Data datetime,   " & vbCrLf & _
"   Raport FLOAT) " & vbCrLf & _
" " & vbCrLf & _
"insert into #tr (codMaterialOferta , codPartener , Denumire ,   " & vbCrLf & _
"   Furnizor , Raport ) " & vbCrLf & _
"SELECT MaterialOferta.codMaterialOferta, MaterialOferta.codPartener, MaterialOferta.Denumire,   " & vbCrLf & _
"   Parteneri.Denumire AS Furnizor,  " & vbCrLf & _
"   Link_MaterialTehnologic_MaterialOferta.Raport  " & vbCrLf & _
"FROM Link_MaterialTehnologic_MaterialOferta INNER JOIN  " & vbCrLf & _
"   MaterialOferta ON Link_MaterialTehnologic_MaterialOferta.codMaterialOferta = MaterialOferta.codMaterialOferta INNER JOIN  " & vbCrLf & _
"   Parteneri ON MaterialOferta.codPartener = Parteneri.codPartener  " & vbCrLf & _
"WHERE Link_MaterialTehnologic_MaterialOferta.codMaterial=@codMaterial " & vbCrLf & _
"    " & vbCrLf & _
"DECLARE crs cursor for " & vbCrLf & _
"	select codMaterialOferta from #tr " & vbCrLf & _
" " & vbCrLf & _
"DECLARE @cod int " & vbCrLf & _
" " & vbCrLf & _
"open crs " & vbCrLf & _
" " & vbCrLf & _
"fetch next from crs into @cod " & vbCrLf & _
" " & vbCrLf & _
"while @@fetch_status = 0 " & vbCrLf & _
"begin " & vbCrLf & _
"	declare @codpr int " & vbCrLf & _
"	declare @data datetime " & vbCrLf & _
"	declare @pr FLOAT " & vbCrLf & _
"	declare @moneda varchar(255) " & vbCrLf & _
"	set @codpr = null " & vbCrLf & _
"	set @data = null " & vbCrLf & _
"	set @pr = null " & vbCrLf & _
"	set @moneda = null " & vbCrLf & _
" " & vbCrLf & _
"	select @data = MAX(Data) from pretmaterialoferta where codmaterialoferta = @cod " & vbCrLf & _
" " & vbCrLf & _
"	select @codpr = codpretmaterialoferta, @pr = pret, @moneda = moneda from pretmaterialoferta " & vbCrLf & _
"		where codMaterialoferta = @cod and datediff(day,data,@data) = 0 " & vbCrLf & _
" " & vbCrLf & _
"	update #tr set codpretmaterialoferta = @codpr, data = @data, pret=@pr, moneda=@moneda " & vbCrLf & _
"	where current of crs " & vbCrLf & _
" " & vbCrLf & _
"	fetch next from crs into @cod " & vbCrLf & _
"end " & vbCrLf & _
" " & vbCrLf & _
"close crs " & vbCrLf & _
"deallocate crs " & vbCrLf & _
" " & vbCrLf & _
"select * from #tr " & vbCrLf & _
"END "
        ' The procedure returns its rows through the final SELECT * from #tr. SQL Server drops the
        ' local temp table automatically when the procedure ends.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)
    End Sub
#End Region

#Region "sesiunea_000_0015____000_0016_Dalrovio_CorectezNivelStructura"
    ''' <summary>
    ''' This step contains no statements and leaves the database unchanged.
    ''' </summary>
    Private Sub sesiunea_000_0015____000_0016_Dalrovio_CorectezNivelStructura()


        ' Cand se desparteste o lista, se permite ca echipa/manopera asociata cu ea, sa apara 2 si mai multe obiecte
        ' In acest moment evenimentul de dezlistare nu functioneaza pentru lista de echipamente si nici pentru lista de manopera
    End Sub
#End Region

#Region "sesiunea_000_0016____000_0017_Galrilor_SProcsResEchipListaAddMatInLista"
    Private Sub sesiunea_000_0016____000_0017_Galrilor_SProcsResEchipListaAddMatInLista()
        ' 05.08.2010
        ' ordine - 16
        Dim UpdSQL As String = "CREATE PROCEDURE [dbo].[addModEchipament] " & vbCrLf & _
"	@Denumire varchar(255), " & vbCrLf & _
"	@codFisaTehnica int = null, " & vbCrLf & _
"	@UM varchar(20), " & vbCrLf & _
"	@Pret FLOAT, " & vbCrLf & _
"	@Moneda varchar(20), " & vbCrLf & _
"	@codPartener int, " & vbCrLf & _
"	@Data datetime " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	 " & vbCrLf & _
"	DECLARE @codEchipament int " & vbCrLf & _
"	DECLARE @codPretEchipament int " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codEchipament = MAX(codEchipament)  " & vbCrLf & _
"	FROM Echipamente  " & vbCrLf & _
"	WHERE codEchipament BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codEchipament IS NULL " & vbCrLf & _
"		SET @codEchipament = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codEchipament = @codEchipament + 1 " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO Echipamente (codEchipament, Denumire, UM) " & vbCrLf & _
"	VALUES (@codEchipament, @Denumire, @UM) " & vbCrLf & _
" " & vbCrLf & _
"	IF @codFisaTehnica IS NOT NULL " & vbCrLf & _
"		INSERT INTO Link_Echipamente_FisaTehnica (codEchipament, codFisaTehnica) " & vbCrLf & _
"		VALUES (@codEchipament, @codFisaTehnica) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codPretEchipament = MAX(codPretEchipament)  " & vbCrLf & _
"	FROM PretEchipament " & vbCrLf & _
"	WHERE codPretEchipament BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codPretEchipament IS NULL " & vbCrLf & _
"		SET @codPretEchipament = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPretEchipament = @codPretEchipament + 1 " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO PretEchipament (codEchipament, codPartener, codPretEchipament, Data, Moneda, Pret) " & vbCrLf & _
"	VALUES (@codEchipament, @codPartener, @codPretEchipament, @Data, @Moneda, @Pret) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codEchipament " & vbCrLf & _
" " & vbCrLf & _
"END	 "
        ' Each CREATE PROCEDURE is its own batch, so this step sends three separate commands. If a
        ' later one fails, the procedures created before it stay in place.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

        ' addMaterialOfertaListaAnexe acts only when the list's Tip is 0 or 1; any other type, or
        ' a missing list, changes nothing. It first looks for a technological material whose
        ' Denumire equals the offer material's name. If one is found, it adds the material-offer
        ' link (Raport 1.0) and the list link, each only when absent. The material goes at the end
        ' of the list: MAX(Pozitie)+1, or 1 for an empty list, so positions 1, 2, 3 give 4.
        ' Finally a list at Tip 0 is raised to 1.
        UpdSQL = "CREATE PROCEDURE [dbo].[addMaterialOfertaListaAnexe] " & vbCrLf & _
"	@codLista int, " & vbCrLf & _
"	@codMaterialOferta int, " & vbCrLf & _
"	@codPretMaterialOferta int, " & vbCrLf & _
"	@denumMaterialOferta varchar(255), " & vbCrLf & _
"	@Greutate FLOAT, " & vbCrLf & _
"	@codEx varchar(255), " & vbCrLf & _
"	@raportMaterialLista FLOAT " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	DECLARE @tipLista int " & vbCrLf & _
"	DECLARE @codMaterial int " & vbCrLf & _
"	DECLARE @UM varchar(255) " & vbCrLf & _
"	DECLARE @Pozitie int " & vbCrLf & _
"	DECLARE @codCAEN int " & vbCrLf & _
"	DECLARE @codCPSA int " & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista " & vbCrLf & _
" " & vbCrLf & _
"	IF @tipLista = 0 OR @tipLista = 1 " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @codMaterial = codMaterial FROM MaterialTehnologic  " & vbCrLf & _
"		WHERE Denumire = @denumMaterialOferta " & vbCrLf & _
"	     " & vbCrLf & _
"		IF @codMaterial IS NOT NULL " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			IF NOT EXISTS( " & vbCrLf & _
"						SELECT * FROM Link_MaterialTehnologic_MaterialOferta  " & vbCrLf & _
"						WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"						) " & vbCrLf & _
"				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
"				VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf & _
" " & vbCrLf & _
"			IF NOT EXISTS ( " & vbCrLf & _
"							SELECT * FROM Link_ListaResurse_Material " & vbCrLf & _
"							WHERE codMaterial = @codMaterial AND codListaResurse = @codLista " & vbCrLf & _
"						) " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material " & vbCrLf & _
"				WHERE codListaResurse = @codLista " & vbCrLf & _
"				 " & vbCrLf & _
"				IF @Pozitie IS NULL " & vbCrLf & _
"					SET @Pozitie = 1 " & vbCrLf & _
"				ELSE	 " & vbCrLf & _
"					SET @Pozitie = @Pozitie + 1 " & vbCrLf & _
" " & vbCrLf & _
"				INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf & _
"				VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista) " & vbCrLf & _
" " & vbCrLf & _
"			END " & vbCrLf & _
"		END " & vbCrLf & _
"		ELSE " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			-- adaugare material tehnologic  " & vbCrLf & _
"			-- obtinere UM " & vbCrLf & _
"			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
" " & vbCrLf & _
"			SELECT @codMaterial = MAX(codMaterial) FROM MaterialTehnologic " & vbCrLf & _
"			WHERE codMaterial BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"			IF @codMaterial IS NULL " & vbCrLf & _
"				SET @codMaterial = 50000001 " & vbCrLf & _
"			ELSE " & vbCrLf & _
"				SET @codMaterial = @codMaterial + 1 " & vbCrLf & _
" " & vbCrLf & _
"			INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, Greutate, UM) " & vbCrLf & _
"			VALUES (@codMaterial, @codEx, @denumMaterialOferta, @Greutate, @UM) " & vbCrLf & _
"			 " & vbCrLf & _
"			-- inserarea conexiunii intre material tehnologic si material oferta " & vbCrLf & _
"			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
"			VALUES (@codMaterial, @codMaterialOferta, 1.0) " & vbCrLf & _
" " & vbCrLf & _
"			-- obtinerea codurilor CAEN si CPSA " & vbCrLf & _
"			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"			 " & vbCrLf & _
"			IF @codCAEN IS NULL " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				SET @codCAEN = 0 " & vbCrLf & _
"				SET @codCPSA = 0 " & vbCrLf & _
"			END " & vbCrLf & _
"			ELSE " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta " & vbCrLf & _
"				IF @codCPSA IS NULL " & vbCrLf & _
"					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN " & vbCrLf & _
"			END " & vbCrLf & _
" " & vbCrLf & _
"			-- inregistrarea mat tehn la un caen si un cpsa " & vbCrLf & _
"			INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA) " & vbCrLf & _
"			VALUES (@codMaterial, @codCAEN, @codCPSA) " & vbCrLf & _
" " & vbCrLf & _
"			-- crearea unui material oferta la partenerul pret de referinta " & vbCrLf & _
" " & vbCrLf & _
"			DECLARE @codMaterialOfertaReferinta int " & vbCrLf & _
"			DECLARE @codPretMaterialOfertaReferinta int " & vbCrLf & _
" " & vbCrLf & _
"			 " & vbCrLf & _
"			SELECT @codMaterialOfertaReferinta = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf & _
"			WHERE codMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"			IF @codMaterialOfertaReferinta IS NULL " & vbCrLf & _
"				SET @codMaterialOfertaReferinta = 50000001 " & vbCrLf & _
"			ELSE " & vbCrLf & _
"				SET @codMaterialOfertaReferinta = @codMaterialOfertaReferinta + 1 " & vbCrLf & _
" " & vbCrLf & _
"			INSERT INTO MaterialOferta (codMaterialOferta, codEx, codPartener, Denumire, UM) " & vbCrLf & _
"			VALUES (@codMaterialOfertaReferinta, @codEx, 10, @denumMaterialOferta, @UM) " & vbCrLf & _
" " & vbCrLf & _
"			-- adaugarea unui pret pentru materialul oferta creat " & vbCrLf & _
" " & vbCrLf & _
"			SELECT @codPretMaterialOfertaReferinta = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
"			WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"			IF @codPretMaterialOfertaReferinta IS NULL " & vbCrLf & _
"				SET @codPretMaterialOfertaReferinta = 50000001 " & vbCrLf & _
"			ELSE " & vbCrLf & _
"				SET @codPretMaterialOfertaReferinta = @codPretMaterialOfertaReferinta + 1 " & vbCrLf & _
"			 " & vbCrLf & _
"			DECLARE @Data datetime " & vbCrLf & _
"			DECLARE @Moneda varchar(255) " & vbCrLf & _
"			DECLARE @Pret FLOAT " & vbCrLf & _
"			 " & vbCrLf & _
"			SELECT @Data = Data, @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta " & vbCrLf & _
"			INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf & _
"			VALUES (@codMaterialOfertaReferinta, @codPretMaterialOfertaReferinta, @Data, @Moneda, @Pret) " & vbCrLf & _
" " & vbCrLf & _
"			-- adaugarea materialului oferta de la referinta la CAEN\CPSA " & vbCrLf & _
"			INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta, codCAEN, codCPSA) " & vbCrLf & _
"			VALUES (@codMaterialOfertaReferinta, @codCAEN, @codCPSA) " & vbCrLf & _
" " & vbCrLf & _
"			-- adaugarea conexiunii dintre materialul oferta (de la partenerul pret referinta) si materialul tehnologic " & vbCrLf & _
"			INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
"			VALUES (@codMaterial, @codMaterialOfertaReferinta, 1.0) " & vbCrLf & _
" " & vbCrLf & _
"			-- adaugarea materialului tehnologic la lista de resurse " & vbCrLf & _
"			SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material " & vbCrLf & _
"			WHERE codListaResurse = @codLista " & vbCrLf & _
" " & vbCrLf & _
"			IF @Pozitie IS NULL " & vbCrLf & _
"				SET @Pozitie = 1 " & vbCrLf & _
"			ELSE " & vbCrLf & _
"				SET @Pozitie = @Pozitie + 1 " & vbCrLf & _
" " & vbCrLf & _
"			INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf & _
"			VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista) " & vbCrLf & _
" " & vbCrLf & _
"				 " & vbCrLf & _
"		END " & vbCrLf & _
"	 " & vbCrLf & _
"		SELECT @tipLista = Tip FROM ListaResurse " & vbCrLf & _
"		WHERE codListaResurse = @codLista " & vbCrLf & _
" " & vbCrLf & _
"		IF @tipLista = 0 " & vbCrLf & _
"			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista " & vbCrLf & _
"	END " & vbCrLf & _
"END "
        ' When no name matches, the procedure builds the whole chain. It creates a new
        ' technological material in the 50000000 to 100000000 range with the offer's UM and links
        ' it to the given offer. It copies the offer's CAEN/CPSA pair: 0 and 0 when the offer has
        ' none, or a CPSA picked by unordered TOP 1 for that CAEN when only the CPSA is missing.
        ' It creates a copy of the offer under codPartener 10, with a price copied from
        ' @codPretMaterialOferta; if that price code matches no row, the copied Data, Moneda and
        ' Pret stay NULL. The list link is inserted without an existence check because the
        ' material is new.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

        ' addListaResurse takes the next list code in the 50000000 to 100000000 range (50000001
        ' when the range is empty) and reuses that number as codEx. It prefixes the name with
        ' 'Lista: ' and starts the list at Tip 0, the empty state that addMaterialOfertaListaAnexe
        ' later raises to 1. The new code is returned as a one-row result set.
        UpdSQL = "CREATE PROCEDURE [dbo].[addListaResurse] " & vbCrLf & _
"	@Denumire varchar(255), " & vbCrLf & _
"	@UM varchar(255) " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	 " & vbCrLf & _
"	DECLARE @codListaNou int " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codListaNou = MAX(codListaResurse) FROM ListaResurse " & vbCrLf & _
"	WHERE codListaResurse BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codListaNou IS NULL " & vbCrLf & _
"		SET @codListaNou = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codListaNou = @codListaNou + 1 " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, UM, Tip) " & vbCrLf & _
"	VALUES (@codListaNou, @codListaNou, 'Lista: ' + @Denumire, @UM, 0) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codListaNou " & vbCrLf & _
"END "
        ' Like the other creates in this file, this fails if addListaResurse already exists, so
        ' the step cannot be repeated.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)


    End Sub
#End Region

#Region "sesiunea_000_0017____000_0018_Galrilor_SProcStergeResursaLista"
    ''' <summary>
    ''' This step adds the procedure that removes one resource from a list while keeping the
    ''' remaining positions contiguous.
    ''' </summary>
    Private Sub sesiunea_000_0017____000_0018_Galrilor_SProcStergeResursaLista()
        ' stergeResursaDinListaResurse handles Tip 1 through Link_ListaResurse_Material and Tip 3
        ' through Link_ListaResurse_Utilaj; any other Tip, or a NULL one, deletes nothing. When
        ' the list holds at most one row, it deletes the link and resets Tip to 0. Otherwise a
        ' cursor lowers the Pozitie of every row placed after the removed one before the delete,
        ' so with positions 1 to 5, removing 3 turns 4 and 5 into 3 and 4. When Pozitie reads
        ' NULL, the row is deleted without shifting the others. Only one branch runs per call, so
        ' only one crs cursor is ever declared.
        Dim UpdSQL As String = "CREATE PROCEDURE [dbo].[stergeResursaDinListaResurse] " & vbCrLf & _
"	@codListaResurse int, " & vbCrLf & _
"	@codResursa int " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"    DECLARE @tipLista int " & vbCrLf & _
"	DECLARE @pozitieStearsa int " & vbCrLf & _
"	DECLARE @nrResLista int " & vbCrLf & _
"	DECLARE @codResCursor int " & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @tipLista = Tip FROM ListaResurse WHERE codListaResurse = @codListaResurse " & vbCrLf & _
"		 " & vbCrLf & _
"	IF @tipLista IS NOT NULL OR @tipLista <> 0 " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		 " & vbCrLf & _
"		IF @tipLista = 1 -- Lista de Materiale " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"		 " & vbCrLf & _
"			SELECT @nrResLista = COUNT(*) FROM Link_ListaResurse_Material WHERE codListaResurse = @codListaResurse " & vbCrLf & _
"			if @nrResLista <=1 " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				DELETE FROM Link_ListaResurse_Material  " & vbCrLf & _
"				WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf & _
"		 " & vbCrLf & _
"				UPDATE ListaResurse SET Tip = 0 WHERE codListaResurse = @codListaResurse " & vbCrLf & _
"			END " & vbCrLf & _
"			ELSE " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				SELECT @pozitieStearsa = Pozitie FROM Link_ListaResurse_Material  " & vbCrLf & _
"				WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf & _
"				 " & vbCrLf & _
"				IF @pozitieStearsa IS NULL " & vbCrLf & _
"					DELETE FROM Link_ListaResurse_Material  " & vbCrLf & _
"					WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf & _
"				ELSE " & vbCrLf & _
"				BEGIN " & vbCrLf & _
"					 " & vbCrLf & _
"					DECLARE crs CURSOR FOR  " & vbCrLf & _
"						SELECT codMaterial  " & vbCrLf & _
"						FROM Link_ListaResurse_Material " & vbCrLf & _
"						WHERE codListaResurse = @codListaResurse AND Pozitie > @pozitieStearsa " & vbCrLf & _
"					 " & vbCrLf & _
"					OPEN crs " & vbCrLf & _
"		 " & vbCrLf & _
"					FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf & _
" " & vbCrLf & _
"					WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
"					BEGIN " & vbCrLf & _
"						UPDATE Link_ListaResurse_Material SET Pozitie = Pozitie - 1 " & vbCrLf & _
"						WHERE codListaResurse = @codListaResurse AND codMaterial = @codResCursor " & vbCrLf & _
" " & vbCrLf & _
"						FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf & _
"					END " & vbCrLf & _
"					CLOSE crs " & vbCrLf & _
"					DEALLOCATE crs " & vbCrLf & _
"					 " & vbCrLf & _
"					DELETE FROM Link_ListaResurse_Material  " & vbCrLf & _
"					WHERE codListaResurse = @codListaResurse AND codMaterial = @codResursa " & vbCrLf & _
"				END " & vbCrLf & _
"			END " & vbCrLf & _
"		END " & vbCrLf & _
"		ELSE IF @tipLista = 3 -- Lista de utilaje " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			 " & vbCrLf & _
"			SELECT @nrResLista = COUNT(*) FROM Link_ListaResurse_Utilaj  " & vbCrLf & _
"			WHERE codListaResurse = @codListaResurse " & vbCrLf & _
" " & vbCrLf & _
"			IF @nrResLista <=1 " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				 " & vbCrLf & _
"				DELETE FROM Link_ListaResurse_Utilaj " & vbCrLf & _
"				WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf & _
" " & vbCrLf & _
"				UPDATE ListaResurse SET Tip = 0 WHERE codListaResurse = @codListaResurse " & vbCrLf & _
"			END " & vbCrLf & _
"			ELSE " & vbCrLf & _
"			BEGIN " & vbCrLf & _
"				 " & vbCrLf & _
"				SELECT @pozitieStearsa = Pozitie FROM Link_ListaResurse_Utilaj " & vbCrLf & _
"				WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf & _
"		 " & vbCrLf & _
"				IF @pozitieStearsa IS NULL " & vbCrLf & _
"				BEGIN " & vbCrLf & _
"				 " & vbCrLf & _
"					DELETE FROM Link_ListaResurse_Utilaj  " & vbCrLf & _
"					WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf & _
"				ENd " & vbCrLf & _
"				ELSE " & vbCrLf & _
"				BEGIN " & vbCrLf & _
"					DECLARE crs CURSOR FOR  " & vbCrLf & _
"						SELECT codUtilaj " & vbCrLf & _
"						FROM Link_ListaResurse_Utilaj " & vbCrLf & _
"						WHERE codListaResurse = @codListaResurse AND Pozitie > @pozitieStearsa " & vbCrLf & _
"					 " & vbCrLf & _
"					OPEN crs " & vbCrLf & _
"		 " & vbCrLf & _
"					FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf & _
" " & vbCrLf & _
"					WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
"					BEGIN " & vbCrLf & _
"						UPDATE Link_ListaResurse_Utilaj SET Pozitie = Pozitie - 1 " & vbCrLf & _
"						WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResCursor " & vbCrLf & _
" " & vbCrLf & _
"						FETCH NEXT FROM crs INTO @codResCursor " & vbCrLf & _
"					END " & vbCrLf & _
"					CLOSE crs " & vbCrLf & _
"					DEALLOCATE crs " & vbCrLf & _
"					 " & vbCrLf & _
"					DELETE FROM Link_ListaResurse_Utilaj  " & vbCrLf & _
"					WHERE codListaResurse = @codListaResurse AND codUtilaj = @codResursa " & vbCrLf & _
" " & vbCrLf & _
"					 " & vbCrLf & _
"				END " & vbCrLf & _
"			END " & vbCrLf & _
" " & vbCrLf & _
"		END		 " & vbCrLf & _
" " & vbCrLf & _
"	END " & vbCrLf & _
"END " & vbCrLf & _
" "
        ' Unlike the drop steps, this create has no existence check, so running it a second time
        ' fails once the procedure exists.
        _NrLiniiAfectate = executeNonQuery(UpdSQL)

    End Sub
#End Region

End Class
