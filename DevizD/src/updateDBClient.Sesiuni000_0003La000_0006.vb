' Builds stored-procedure definitions as T-SQL text, one line at a time, and sends each one
' through executeNonQuery, storing the result in _NrLiniiAfectate; each call overwrites the value
' from the call before it. One method creates write procedures for Parteneri: adding, checking
' names, editing, deleting and counting references. Another drops and recreates six read
' procedures that return tree and list data for price bases and material offers. Every CREATE
' PROCEDURE is sent as its own batch, because SQL Server requires it to be the first statement of
' a batch. The read-procedure method drops each procedure first, so it can run again; the partner
' method has no such guard and expects its procedures to be absent.
Partial Public Class updateDBClient

    ''' <summary>
    ''' Sends five separate CREATE PROCEDURE batches for the Parteneri table. None is preceded by an
    ''' existence check, so SQL Server rejects any batch whose procedure already exists in dbo. The
    ''' first four statements each build a fresh string from empty, so no text carries over from one
    ''' procedure into the next.
    ''' </summary>
    Private Sub sesiunea_000_0003____000_0004_Galrilor_AdaugProceduriParteneri()
        Dim SQLQuery As String = ""
        SQLQuery = ""
        ' adaugaPartener requires only @Denumire and @Atribute. Every other column is optional and
        ' is stored as NULL when the caller omits it.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[adaugaPartener] " + vbCrLf
        SQLQuery = SQLQuery + "   @Denumire varchar(255)," + vbCrLf
        SQLQuery = SQLQuery + "   @Atribute varchar(255)," + vbCrLf
        SQLQuery = SQLQuery + "   @Adresa varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Banca varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @CNPContact varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @CodFiscal varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @CodPostal varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Cont varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Contact varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Email varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Fax varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Localitate varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Mobil varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @RegCom varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Telefon varchar(255) = null" + vbCrLf
        SQLQuery = SQLQuery + "AS" + vbCrLf
        SQLQuery = SQLQuery + "BEGIN" + vbCrLf
        SQLQuery = SQLQuery + "-- SET NOCOUNT ON added to prevent extra result sets from" + vbCrLf
        SQLQuery = SQLQuery + "-- interfering with SELECT statements." + vbCrLf
        SQLQuery = SQLQuery + "SET NOCOUNT ON;" + vbCrLf
        SQLQuery = SQLQuery + "DECLARE @CodNou INT" + vbCrLf
        ' An empty Parteneri table gives max() = NULL, which isnull turns into 0. Any result under
        ' 50000000 then starts the sequence at 50000001. Examples: an empty table gives 50000001;
        ' a highest code of 42 also gives 50000001; a highest code of 50000007 gives 50000008.
        ' Codes issued here therefore never fall below 50000001, whatever lower codes already
        ' exist.
        SQLQuery = SQLQuery + "SELECT @CodNou = isnull(max(CodPartener), 0) from parteneri" + vbCrLf
        SQLQuery = SQLQuery + "if @CodNou < 50000000" + vbCrLf
        SQLQuery = SQLQuery + "   SET @CodNou = 50000001" + vbCrLf
        SQLQuery = SQLQuery + "Else" + vbCrLf
        SQLQuery = SQLQuery + "SET @CodNou = @CodNou + 1" + vbCrLf
        SQLQuery = SQLQuery + "INSERT INTO Parteneri " + vbCrLf
        SQLQuery = SQLQuery + "   (CodPartener,Denumire,Atribute,Adresa,Banca,CNPContact,CodFiscal,CodPostal," + vbCrLf
        SQLQuery = SQLQuery + "   Cont, Contact, Email, Fax, Localitate, Mobil, RegCom, Telefon" + vbCrLf
        SQLQuery = SQLQuery + "   )" + vbCrLf
        SQLQuery = SQLQuery + "VALUES" + vbCrLf
        SQLQuery = SQLQuery + "   (@CodNou,@Denumire,@Atribute,@Adresa,@Banca,@CNPContact,@CodFiscal,@CodPostal," + vbCrLf
        SQLQuery = SQLQuery + "   @Cont,@Contact,@Email,@Fax,@Localitate,@Mobil,@RegCom,@Telefon" + vbCrLf
        SQLQuery = SQLQuery + "   )" + vbCrLf
        SQLQuery = SQLQuery + "End" + vbCrLf
        ' The value of this call is replaced by each later call in the method, so after the method
        ' ends only the last CREATE's result remains in _NrLiniiAfectate.
        _NrLiniiAfectate = executeNonQuery(SQLQuery)

        SQLQuery = ""
        ' getParteneriDenumire returns a single row with one unnamed value, @rez. With no
        ' @CodPartener it is a count of partners with that name, so 0 means the name is free. With
        ' a code, it is 1 when another partner already holds the name and 0 otherwise. Example: if
        ' the name belongs to partner 50000003, a call with 50000003 returns 0 and a call with
        ' 50000004 returns 1.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getParteneriDenumire]" + vbCrLf
        SQLQuery = SQLQuery + "   @denumire varchar(255)," + vbCrLf
        SQLQuery = SQLQuery + "   @CodPartener int = null" + vbCrLf
        ' WITH RECOMPILE makes SQL Server build a new plan on every call instead of reusing a
        ' cached one.
        SQLQuery = SQLQuery + "With recompile" + vbCrLf
        SQLQuery = SQLQuery + "AS" + vbCrLf
        SQLQuery = SQLQuery + "BEGIN" + vbCrLf
        SQLQuery = SQLQuery + "-- SET NOCOUNT ON added to prevent extra result sets from" + vbCrLf
        SQLQuery = SQLQuery + "-- interfering with SELECT statements." + vbCrLf
        SQLQuery = SQLQuery + "SET NOCOUNT ON;" + vbCrLf
        SQLQuery = SQLQuery + "DECLARE @rez int" + vbCrLf
        SQLQuery = SQLQuery + "DECLARE @codexistent int" + vbCrLf
        SQLQuery = SQLQuery + "if @CodPartener is null" + vbCrLf
        ' This branch can return a count above 1 when the name is already duplicated in the table.
        SQLQuery = SQLQuery + "   select @rez = count(*) from parteneri where denumire=@denumire" + vbCrLf
        SQLQuery = SQLQuery + "else" + vbCrLf
        SQLQuery = SQLQuery + "begin" + vbCrLf
        ' If several rows share the name, the variable takes the value from one of them, and which
        ' one is not defined. The result can then depend on which duplicate the server reads last.
        SQLQuery = SQLQuery + "   select @codExistent = CodPartener from parteneri where Denumire = @denumire" + vbCrLf
        SQLQuery = SQLQuery + "   if @codExistent is not null" + vbCrLf
        SQLQuery = SQLQuery + "   begin" + vbCrLf
        SQLQuery = SQLQuery + "       if @codexistent = @CodPartener" + vbCrLf
        SQLQuery = SQLQuery + "           set @rez = 0" + vbCrLf
        SQLQuery = SQLQuery + "       Else" + vbCrLf
        SQLQuery = SQLQuery + "           set @rez = 1" + vbCrLf
        SQLQuery = SQLQuery + "   End" + vbCrLf
        SQLQuery = SQLQuery + "   else" + vbCrLf
        ' The name is unused, so keeping or taking it causes no clash.
        SQLQuery = SQLQuery + "       set @rez = 0	" + vbCrLf
        SQLQuery = SQLQuery + "End" + vbCrLf
        SQLQuery = SQLQuery + "select @rez" + vbCrLf
        SQLQuery = SQLQuery + "End" + vbCrLf
        _NrLiniiAfectate = executeNonQuery(SQLQuery)

        SQLQuery = ""
        ' ModificaPartener writes every column on each call. An optional parameter the caller
        ' leaves out sets its column to NULL instead of keeping the stored value, so callers must
        ' pass all current values. An unknown @CodPartener updates no row and raises no error.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[ModificaPartener]" + vbCrLf
        SQLQuery = SQLQuery + "   @CodPartener int," + vbCrLf
        SQLQuery = SQLQuery + "   @Denumire varchar(255)," + vbCrLf
        SQLQuery = SQLQuery + "   @Atribute varchar(255)," + vbCrLf
        SQLQuery = SQLQuery + "   @Adresa varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Banca varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @CNPContact varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @CodFiscal varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @CodPostal varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Cont varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Contact varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Email varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Fax varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Localitate varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Mobil varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @RegCom varchar(255) = null," + vbCrLf
        SQLQuery = SQLQuery + "   @Telefon varchar(255) = null" + vbCrLf
        SQLQuery = SQLQuery + "AS" + vbCrLf
        SQLQuery = SQLQuery + "BEGIN" + vbCrLf
        SQLQuery = SQLQuery + "-- SET NOCOUNT ON added to prevent extra result sets from" + vbCrLf
        SQLQuery = SQLQuery + "-- interfering with SELECT statements." + vbCrLf
        SQLQuery = SQLQuery + "SET NOCOUNT ON;" + vbCrLf
        SQLQuery = SQLQuery + "UPDATE Parteneri SET" + vbCrLf
        SQLQuery = SQLQuery + "   Denumire = @Denumire,Atribute = @Atribute,Adresa = @Adresa,Banca = @Banca," + vbCrLf
        SQLQuery = SQLQuery + "   CNPContact = @CNPContact,CodFiscal = @CodFiscal,CodPostal = @CodPostal," + vbCrLf
        SQLQuery = SQLQuery + "   Cont = @Cont,Contact = @Contact,Email = @Email,Fax = @Fax ,Localitate = @Localitate," + vbCrLf
        SQLQuery = SQLQuery + "   Mobil = @Mobil,RegCom = @RegCom,Telefon = @Telefon" + vbCrLf
        SQLQuery = SQLQuery + "   WHERE CodPartener = @CodPartener" + vbCrLf
        SQLQuery = SQLQuery + "End"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)

        SQLQuery = ""
        ' StergePartener deletes by code without checking other tables. The reference counts are
        ' available only through verificaStergerePartener, which is a separate call. Unlike the
        ' other procedures here it does not set NOCOUNT, so the row-count message reaches the
        ' client.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[StergePartener]" + vbCrLf
        SQLQuery = SQLQuery + "   @CodPartener int" + vbCrLf
        SQLQuery = SQLQuery + "AS" + vbCrLf
        SQLQuery = SQLQuery + "BEGIN" + vbCrLf
        SQLQuery = SQLQuery + "DELETE FROM Parteneri WHERE CodPartener = @CodPartener" + vbCrLf
        SQLQuery = SQLQuery + "End" + vbCrLf
        _NrLiniiAfectate = executeNonQuery(SQLQuery)

        SQLQuery = ""
        ' verificaStergerePartener returns no result set. It reports through two OUTPUT parameters
        ' the number of PretEchipament rows and MaterialOferta rows that carry the partner's code.
        ' Zero in both means no row in those two tables refers to the partner.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[verificaStergerePartener]" + vbCrLf
        SQLQuery = SQLQuery + "   @CodPartener INT," + vbCrLf
        SQLQuery = SQLQuery + "   @OfertePretEchipament INT out," + vbCrLf
        SQLQuery = SQLQuery + "   @OferteMaterial INT out" + vbCrLf
        SQLQuery = SQLQuery + "AS" + vbCrLf
        SQLQuery = SQLQuery + "BEGIN" + vbCrLf
        SQLQuery = SQLQuery + "SET NOCOUNT ON" + vbCrLf
        SQLQuery = SQLQuery + "SELECT @OfertePretEchipament = count(*) FROM PretEchipament WHERE CodPartener = @CodPartener" + vbCrLf
        SQLQuery = SQLQuery + "SELECT @OferteMaterial = count(*) FROM MaterialOferta WHERE CodPartener = @CodPartener" + vbCrLf
        SQLQuery = SQLQuery + "End" + vbCrLf
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
    End Sub

    Private Sub sesiunea_000_0004____000_0005_Dalrovio_CreezTriggereIndicatoareCapitoleArticoleSimbol()

    End Sub

    Private Sub sesiunea_000_0005____000_0006_Dalrovio_ModifcTriggereIndicatoareCapitoleArticoleSimbol()

    End Sub

    ''' <summary>
    ''' Recreates six read procedures, each as a drop batch followed by a create batch. Because
    ''' every drop is guarded by OBJECT_ID, the method works both on a database that has the
    ''' procedures and on one that lacks them. The drop cannot share a batch with the following
    ''' CREATE PROCEDURE, which must open its own batch.
    ''' </summary>
    Private Sub sesiunea_000_0006____000_0007_Galrilor_AdaugareSProcsFillTreeOferte()
        Dim SQLQuery As String
        SQLQuery = ""
        ' OBJECT_ID with type 'P' matches only a stored procedure of that name. The DROP therefore
        ' runs only when one exists, and a first run does not fail.
        SQLQuery = SQLQuery + "IF OBJECT_ID ( 'dbo.getDSTreeBazePret', 'P' ) IS NOT NULL " + vbCrLf
        SQLQuery = SQLQuery + "DROP PROCEDURE dbo.getDSTreeBazePret;"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        ' getDSTreeBazePret returns one root row, one row per price base, and under each base up
        ' to four category rows. The tree procedures share this row shape: node id, parent id,
        ' display fields and TipNod.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getDSTreeBazePret] " + vbCrLf
        SQLQuery = SQLQuery + "AS " + vbCrLf
        SQLQuery = SQLQuery + "BEGIN " + vbCrLf
        SQLQuery = SQLQuery + "	SET NOCOUNT ON; " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' The INSERT ... VALUES statements below list no columns, so they depend on this exact
        ' column order. Adding or reordering a column means editing every insert. CodNod is the
        ' primary key, so two rows that compute the same id make the insert fail.
        SQLQuery = SQLQuery + "	CREATE TABLE #DSTree ( " + vbCrLf
        SQLQuery = SQLQuery + "		CodNod int primary key , " + vbCrLf
        SQLQuery = SQLQuery + "		CodParinte int, " + vbCrLf
        SQLQuery = SQLQuery + "		Denumire varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		ToolTip varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		CuloareFont varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		ImageIndex int, " + vbCrLf
        SQLQuery = SQLQuery + "		SelectedImageIndex int, " + vbCrLf
        SQLQuery = SQLQuery + "		Expanded int, " + vbCrLf
        SQLQuery = SQLQuery + "		Simbol int, " + vbCrLf
        SQLQuery = SQLQuery + "		SimbolAlfa varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		IsFolder int, " + vbCrLf
        SQLQuery = SQLQuery + "		TipNod int) " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexColectie int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexBaza int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexComp int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @CodNodMaterial int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @CodNodManopera int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @CodNodTransport int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @CodNodUtilaj int " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        ' Node ids are kept apart by range. The root is 100000000, a base is 200000000 plus its
        ' code, and a category is 300000000 plus code*10 plus 1 to 4. Example: base 7 becomes node
        ' 200000007, its Materiale child 300000071 and its Transport child 300000073. The base
        ' range stays clear of the category range only while base codes stay below 100000000.
        SQLQuery = SQLQuery + "	SET @IndexColectie = 100000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexBaza = 200000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexComp = 300000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @CodNodMaterial = 1 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @CodNodManopera = 2 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @CodNodTransport = 3 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @CodNodUtilaj = 4 " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' The last digit of a category id and its TipNod do not follow the same order: Utilaj has
        ' digit 4 but TipNod 13, and Transport has digit 3 but TipNod 14. Tell the categories
        ' apart by TipNod, not by the id.
        SQLQuery = SQLQuery + "	DECLARE @TipNodMateriale int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @TipNodManopera int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @TipNodUtilaj int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @TipNodTransport int " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	SET @TipNodMateriale = 11 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @TipNodManopera = 12 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @TipNodUtilaj = 13 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @TipNodTransport = 14 " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "		VALUES " + vbCrLf
        ' The root has parent 0 and TipNod 0. Base rows get TipNod 1, and category rows get 11 to
        ' 14.
        SQLQuery = SQLQuery + "			(@IndexColectie, 0, 'Baze de pret', 'Baze de pret', 'Black', -1, -1, 0, 0, ' ', -1, " + vbCrLf
        SQLQuery = SQLQuery + "			0) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' The cursor reads bases in Denumire order, so rows are inserted in name order. The final
        ' SELECT has no ORDER BY, however, so the order of the returned rows is not guaranteed.
        SQLQuery = SQLQuery + "	DECLARE cursor_bazepret CURSOR LOCAL FORWARD_ONLY READ_ONLY FOR " + vbCrLf
        SQLQuery = SQLQuery + "		SELECT codBazaPret, Denumire FROM BazaPret ORDER BY Denumire " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @CodBaza int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @DenumireBaza varchar(255) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	OPEN cursor_bazepret " + vbCrLf
        SQLQuery = SQLQuery + "	FETCH NEXT FROM cursor_bazepret	INTO @CodBaza, @DenumireBaza " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        ' If BazaPret is empty, the first fetch fails, the loop never runs, and only the root row
        ' is returned.
        SQLQuery = SQLQuery + "	WHILE @@FETCH_STATUS = 0 " + vbCrLf
        SQLQuery = SQLQuery + "	BEGIN " + vbCrLf
        SQLQuery = SQLQuery + "		 " + vbCrLf
        SQLQuery = SQLQuery + "		INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "			VALUES " + vbCrLf
        SQLQuery = SQLQuery + "				(@CodBaza + @IndexBaza, @IndexColectie, @DenumireBaza, @DenumireBaza, " + vbCrLf
        SQLQuery = SQLQuery + "				'Black', -1, -1, 0, 0, ' ', -1, 1) " + vbCrLf
        ' A category node is added only when at least one link row exists for it. A base with no
        ' linked materials therefore gets no Materiale child, and a base with no links at all
        ' appears as a leaf.
        SQLQuery = SQLQuery + "		IF EXISTS(SELECT TOP 1 CodMaterial FROM Link_BazaPret_Material WHERE CodBazaPret = @CodBaza) " + vbCrLf
        SQLQuery = SQLQuery + "			INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "				VALUES " + vbCrLf
        SQLQuery = SQLQuery + "					(@CodBaza*10 + @CodNodMaterial + @IndexComp, @CodBaza + @IndexBaza, " + vbCrLf
        SQLQuery = SQLQuery + "					'Materiale', 'Materiale', 'Black', -1, -1, 0, 0, ' ', -1,  " + vbCrLf
        SQLQuery = SQLQuery + "					@TipNodMateriale) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "		IF EXISTS(SELECT TOP 1 CodManopera FROM Link_BazaPret_Manopera WHERE CodBazaPret = @CodBaza) " + vbCrLf
        SQLQuery = SQLQuery + "			INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "				VALUES " + vbCrLf
        SQLQuery = SQLQuery + "					(@CodBaza*10 + @CodNodManopera + @IndexComp, @CodBaza + @IndexBaza, " + vbCrLf
        SQLQuery = SQLQuery + "					'Manopera', 'Manopera', 'Black', -1, -1, 0, 0, ' ', -1,  " + vbCrLf
        SQLQuery = SQLQuery + "					@TipNodManopera) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "		IF EXISTS(SELECT TOP 1 CodUtilaj FROM Link_BazaPret_Utilaj WHERE CodBazaPret = @CodBaza) " + vbCrLf
        SQLQuery = SQLQuery + "			INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "				VALUES " + vbCrLf
        SQLQuery = SQLQuery + "					(@CodBaza*10 + @CodNodUtilaj + @IndexComp, @CodBaza + @IndexBaza, " + vbCrLf
        SQLQuery = SQLQuery + "					'Utilaj', 'Utilaj', 'Black', -1, -1, 0, 0, ' ', -1,  " + vbCrLf
        SQLQuery = SQLQuery + "					@TipNodUtilaj) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "		IF EXISTS(SELECT TOP 1 CodTransport FROM Link_BazaPret_Transport WHERE CodBazaPret = @CodBaza) " + vbCrLf
        SQLQuery = SQLQuery + "			INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "				VALUES " + vbCrLf
        SQLQuery = SQLQuery + "					(@CodBaza*10 + @CodNodTransport + @IndexComp, @CodBaza + @IndexBaza, " + vbCrLf
        SQLQuery = SQLQuery + "					'Transport', 'Transport', 'Black', -1, -1, 0, 0, ' ', -1,  " + vbCrLf
        SQLQuery = SQLQuery + "					@TipNodTransport) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' The loop ends only when this fetch at the bottom fails. Without it, @@FETCH_STATUS would
        ' stay 0 and the loop would repeat the same base forever.
        SQLQuery = SQLQuery + "		FETCH NEXT FROM cursor_bazepret INTO @CodBaza, @DenumireBaza " + vbCrLf
        SQLQuery = SQLQuery + "	END " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	SELECT * FROM #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "END "
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        SQLQuery = SQLQuery + "IF OBJECT_ID ( 'dbo.getDSTreeOferteCAEN', 'P' ) IS NOT NULL " + vbCrLf
        SQLQuery = SQLQuery + "DROP PROCEDURE dbo.getDSTreeOferteCAEN;"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        ' getDSTreeOferteCAEN builds three levels under one root: CAEN code, CPSA code, then
        ' partner. Every level applies the same filter: partner code 10 is excluded and Atribute
        ' must contain F. Only entries reached through at least one MaterialOferta linked in
        ' Link_MaterialOferta_CPSA appear.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getDSTreeOferteCAEN] " + vbCrLf
        SQLQuery = SQLQuery + "AS " + vbCrLf
        SQLQuery = SQLQuery + "BEGIN	 " + vbCrLf
        SQLQuery = SQLQuery + "	SET NOCOUNT ON; " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "    CREATE TABLE #DSTree ( " + vbCrLf
        SQLQuery = SQLQuery + "		CodNod int primary key , " + vbCrLf
        SQLQuery = SQLQuery + "		CodParinte int, " + vbCrLf
        SQLQuery = SQLQuery + "		Denumire varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		ToolTip varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		CuloareFont varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		ImageIndex int, " + vbCrLf
        SQLQuery = SQLQuery + "		SelectedImageIndex int, " + vbCrLf
        SQLQuery = SQLQuery + "		Expanded int, " + vbCrLf
        SQLQuery = SQLQuery + "		Simbol int, " + vbCrLf
        SQLQuery = SQLQuery + "		SimbolAlfa varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		IsFolder int, " + vbCrLf
        SQLQuery = SQLQuery + "        TipNod int) " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexColectie int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexCAEN int  " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexCPSA int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexPartener int  " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' The root is 100000000 and a CAEN node is 200000000 plus its code. A CPSA node is
        ' 300000000 plus the CPSA code plus CAEN*100. Example: CAEN 45 with CPSA 12 gives nodes
        ' 200000045 and 300004512. CPSA codes must stay below 100: CAEN 45 with CPSA 112 would
        ' also give 300004612, the id of CAEN 46 with CPSA 12.
        SQLQuery = SQLQuery + "	SET @IndexColectie = 100000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexCAEN = 200000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexCPSA = 300000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexPartener = 400000000 " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree  " + vbCrLf
        SQLQuery = SQLQuery + "		VALUES  " + vbCrLf
        ' Here the root's Expanded field is -1, while the price-base root uses 0.
        SQLQuery = SQLQuery + "			(@IndexColectie, 0, 'Oferte', 'Oferte', 'Black', -1, -1, -1, 0, ' ', -1,0) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree " + vbCrLf
        ' The inner joins keep only CAEN codes that reach a qualifying offer. GROUP BY collapses
        ' the many offer rows to one node per CAEN code.
        SQLQuery = SQLQuery + "		SELECT CAEN.CodCAEN + @IndexCAEN, @IndexColectie,  " + vbCrLf
        SQLQuery = SQLQuery + "			CAEN.Denumire AS Denumire, CAEN.Denumire AS ToolTip, 'Black' AS CuloareFont, " + vbCrLf
        SQLQuery = SQLQuery + "			-1 AS ImageIndex, -1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol,  " + vbCrLf
        SQLQuery = SQLQuery + "			' ' AS SimbolAlfa, -1 AS IsFolder, 1 AS TipNod " + vbCrLf
        SQLQuery = SQLQuery + "		FROM " + vbCrLf
        SQLQuery = SQLQuery + "			CAEN INNER JOIN CPSA ON CAEN.CodCAEN = CPSA.CodCAEN INNER JOIN " + vbCrLf
        SQLQuery = SQLQuery + "			Link_MaterialOferta_CPSA LMOC ON CPSA.CodCAEN = LMOC.CodCaen " + vbCrLf
        SQLQuery = SQLQuery + "			AND CPSA.CodCPSA = LMOC.CodCPSA INNER JOIN MaterialOferta MO " + vbCrLf
        SQLQuery = SQLQuery + "			ON LMOC.CodMaterialOferta = MO.CodMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "			INNER JOIN Parteneri ON MO.CodPartener = Parteneri.CodPartener " + vbCrLf
        ' LIKE '%F%' matches F anywhere in Atribute. Whether a lowercase f also matches depends on
        ' the column's collation.
        SQLQuery = SQLQuery + "		WHERE Parteneri.CodPartener<>10 AND Parteneri.Atribute LIKE '%F%' " + vbCrLf
        SQLQuery = SQLQuery + "		GROUP BY CAEN.CodCAEN, CAEN.Denumire " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree " + vbCrLf
        ' The parent expression is the same formula as the CAEN node id above, so the two must be
        ' changed together.
        SQLQuery = SQLQuery + "		SELECT LMOC.codCPSA + @IndexCPSA + LMOC.CodCAEN*100 AS CodNod,  " + vbCrLf
        SQLQuery = SQLQuery + "			LMOC.CodCAEN + @IndexCAEN AS CodParinte,  " + vbCrLf
        SQLQuery = SQLQuery + "			CPSA.Denumire AS Denumire, CPSA.Denumire AS ToolTip, 'Black' AS CuloareFont, " + vbCrLf
        SQLQuery = SQLQuery + "			-1 AS ImageIndex, -1 AS SelectedImageIndex, 0 AS Expanded, 0 AS Simbol,  " + vbCrLf
        SQLQuery = SQLQuery + "			' ' AS SimbolAlfa, -1 AS IsFolder, 2 AS TipNod " + vbCrLf
        SQLQuery = SQLQuery + "		FROM CPSA INNER JOIN Link_MaterialOferta_CPSA LMOC ON  " + vbCrLf
        SQLQuery = SQLQuery + "			CPSA.codCPSA = LMOC.codCPSA AND CPSA.CodCAEN = LMOC.CodCAEN " + vbCrLf
        SQLQuery = SQLQuery + "			INNER JOIN MaterialOferta MO ON LMOC.CodMaterialOferta = MO.CodMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "			INNER JOIN Parteneri P ON MO.CodPartener = P.CodPartener " + vbCrLf
        SQLQuery = SQLQuery + "		WHERE P.CodPartener <> 10 AND P.Atribute like '%F%' --and CPSA.codCAEN=@codCaen 	 " + vbCrLf
        SQLQuery = SQLQuery + "		GROUP BY LMOC.CodCAEN, LMOC.codCPSA, CPSA.Denumire " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree " + vbCrLf
        ' Partner nodes are numbered from 700000001 in the order of activity code, CPSA code and
        ' partner, so two partners never share an id. The parent expression repeats the CPSA node
        ' formula and must change together with it.
        SQLQuery = SQLQuery + "		SELECT ROW_NUMBER() OVER (ORDER BY LMOC.CodCAEN, LMOC.CodCPSA, P.CodPartener) + @IndexPartener + @IndexCPSA , " + vbCrLf
        SQLQuery = SQLQuery + "			LMOC.CodCPSA + @IndexCPSA +	LMOC.CodCAEN*100, P.denumire AS Denumire, " + vbCrLf
        SQLQuery = SQLQuery + "			P.Denumire AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,  " + vbCrLf
        SQLQuery = SQLQuery + "			0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, 3 AS TipNod " + vbCrLf
        SQLQuery = SQLQuery + "		FROM Link_MaterialOferta_CPSA LMOC INNER JOIN MaterialOferta MO  " + vbCrLf
        SQLQuery = SQLQuery + "				ON LMOC.CodMaterialOferta=MO.CodMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "				INNER JOIN Parteneri P ON MO.CodPartener=P.CodPartener " + vbCrLf
        SQLQuery = SQLQuery + "		WHERE P.CodPartener<>10 AND P.Atribute LIKE '%F%' " + vbCrLf
        ' Grouping by CAEN, CPSA and partner lists a partner once under every CPSA node where it
        ' has offers. The same partner can therefore appear several times, each time with a
        ' different node id.
        SQLQuery = SQLQuery + "		GROUP BY LMOC.CodCAEN, LMOC.CodCPSA, P.CodPartener, P.Denumire " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	SELECT * FROM #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "END "
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        SQLQuery = SQLQuery + "IF OBJECT_ID ( 'dbo.getDSTreeOferteJudet', 'P' ) IS NOT NULL " + vbCrLf
        SQLQuery = SQLQuery + "DROP PROCEDURE dbo.getDSTreeOferteJudet;"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        ' getDSTreeOferteJudet builds root, county and partner levels, with id ranges ten times
        ' smaller than in the other trees. A partner's node id is its code plus 30000000, so a
        ' code issued by adaugaPartener, such as 50000001, becomes node 80000001.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getDSTreeOferteJudet] " + vbCrLf
        SQLQuery = SQLQuery + "AS " + vbCrLf
        SQLQuery = SQLQuery + "BEGIN " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	SET NOCOUNT ON; " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	CREATE TABLE #DSTree ( " + vbCrLf
        SQLQuery = SQLQuery + "		CodNod int primary key, " + vbCrLf
        SQLQuery = SQLQuery + "		CodParinte int, " + vbCrLf
        SQLQuery = SQLQuery + "		Denumire varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		ToolTip varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		CuloareFont varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		ImageIndex int, " + vbCrLf
        SQLQuery = SQLQuery + "		SelectedImageIndex int, " + vbCrLf
        SQLQuery = SQLQuery + "		Expanded int, " + vbCrLf
        SQLQuery = SQLQuery + "		Simbol int, " + vbCrLf
        SQLQuery = SQLQuery + "		SimbolAlfa varchar(255), " + vbCrLf
        SQLQuery = SQLQuery + "		IsFolder int, " + vbCrLf
        SQLQuery = SQLQuery + "		TipNod int) " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexColectie int " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexJudet int  " + vbCrLf
        SQLQuery = SQLQuery + "	DECLARE @IndexPartener int  " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' Since the partner id depends only on the partner code, a partner matched to two county
        ' rows would produce the same CodNod twice and break the primary key. Each Judet name must
        ' therefore appear once in Judete.
        SQLQuery = SQLQuery + "	SET @IndexColectie = 10000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexJudet = 20000000 " + vbCrLf
        SQLQuery = SQLQuery + "	SET @IndexPartener = 30000000 " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree  " + vbCrLf
        SQLQuery = SQLQuery + "		VALUES  " + vbCrLf
        SQLQuery = SQLQuery + "			(@IndexColectie, 0, 'Oferte', 'Oferte', 'Black', -1, -1, -1, 0, ' ', -1,0)	 " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "		SELECT CodJudet + @IndexJudet AS CodNod, @IndexColectie AS CodParinte, Judet AS Denumire, " + vbCrLf
        SQLQuery = SQLQuery + "			Judet AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, " + vbCrLf
        SQLQuery = SQLQuery + "			-1 AS SelecteImageIndex, 0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, " + vbCrLf
        SQLQuery = SQLQuery + "			-1 AS IsFolder, 1 AS TipNod " + vbCrLf
        ' A county is matched by exact text equality between Judete.Judet and
        ' Parteneri.Localitate. A partner whose Localitate is not a county name found in Judete is
        ' left out of this tree entirely.
        SQLQuery = SQLQuery + "			FROM Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate " + vbCrLf
        SQLQuery = SQLQuery + "				INNER JOIN MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener " + vbCrLf
        SQLQuery = SQLQuery + "				INNER JOIN Link_MaterialOferta_CPSA LMOC ON  " + vbCrLf
        SQLQuery = SQLQuery + "				MaterialOferta.codMaterialOferta = LMOC.codMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "		WHERE Parteneri.CodPartener <> 10 AND Parteneri.Atribute LIKE '%F%'    " + vbCrLf
        SQLQuery = SQLQuery + "		GROUP BY CodJudet, Judet " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	INSERT INTO #DSTree " + vbCrLf
        SQLQuery = SQLQuery + "		SELECT Parteneri.CodPartener + @IndexPartener, Judete.CodJudet + @IndexJudet,  " + vbCrLf
        SQLQuery = SQLQuery + "				Parteneri.Denumire, Parteneri.Denumire as ToolTip, " + vbCrLf
        SQLQuery = SQLQuery + "				'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,  " + vbCrLf
        SQLQuery = SQLQuery + "				0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " + vbCrLf
        SQLQuery = SQLQuery + "				2 as TipNod  FROM " + vbCrLf
        SQLQuery = SQLQuery + "				Judete INNER JOIN Parteneri ON Judete.Judet = Parteneri.Localitate " + vbCrLf
        SQLQuery = SQLQuery + "				INNER JOIN MaterialOferta ON Parteneri.codPartener = MaterialOferta.codPartener " + vbCrLf
        SQLQuery = SQLQuery + "				INNER JOIN Link_MaterialOferta_CPSA LMOC ON  " + vbCrLf
        SQLQuery = SQLQuery + "				MaterialOferta.codMaterialOferta = LMOC.codMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "		WHERE Parteneri.CodPartener <> 10 AND Parteneri.Atribute LIKE '%F%'  " + vbCrLf
        ' Grouping by partner removes the duplicate rows that come from a partner's several offers
        ' and CPSA links.
        SQLQuery = SQLQuery + "		GROUP BY Judete.CodJudet, Parteneri.CodPartener, Parteneri.Denumire " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' Unlike the other two trees, this output is sorted by node id: the root first, then the
        ' counties, then the partners.
        SQLQuery = SQLQuery + "	SELECT * FROM #DSTree order by codnod " + vbCrLf
        SQLQuery = SQLQuery + "     " + vbCrLf
        SQLQuery = SQLQuery + "END "
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        ' getPreturiMaterialeOferta returns every price row of offer materials not owned by
        ' partner 10 that are linked to at least one CPSA. The CPSA join multiplies rows, and
        ' grouping on every selected column removes the copies. Example: a material with two links
        ' and three prices joins to six rows and returns three.
        SQLQuery = "IF OBJECT_ID ( 'dbo.getPreturiMaterialeOferta', 'P' ) IS NOT NULL " + vbCrLf
        SQLQuery = SQLQuery + "DROP PROCEDURE dbo.getPreturiMaterialeOferta;"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getPreturiMaterialeOferta] " + vbCrLf
        SQLQuery = SQLQuery + "AS " + vbCrLf
        SQLQuery = SQLQuery + "BEGIN " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	SET NOCOUNT ON; " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	SELECT MO.codMaterialOferta, PMO.codPretMaterialOferta, PMO.Data, " + vbCrLf
        SQLQuery = SQLQuery + "		PMO.Pret, PMO.Moneda " + vbCrLf
        SQLQuery = SQLQuery + "	FROM PretMaterialOferta PMO INNER JOIN MaterialOferta MO ON " + vbCrLf
        SQLQuery = SQLQuery + "		PMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN " + vbCrLf
        SQLQuery = SQLQuery + "		Link_MaterialOferta_CPSA LMOC ON MO.codMaterialOferta = LMOC.codMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "	WHERE MO.codPartener <> 10 " + vbCrLf
        SQLQuery = SQLQuery + "	GROUP BY MO.codMaterialOferta, PMO.codPretMaterialOferta, PMO.Data, " + vbCrLf
        SQLQuery = SQLQuery + "		PMO.Pret, PMO.Moneda	 " + vbCrLf
        SQLQuery = SQLQuery + "END "
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = "IF OBJECT_ID ( 'dbo.getOferteMaterial', 'P' ) IS NOT NULL " + vbCrLf
        SQLQuery = SQLQuery + "DROP PROCEDURE dbo.getOferteMaterial;"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        ' getOferteMaterial returns, for each material and CPSA link, only the price row whose
        ' Data equals that material's latest Data. If two prices share the latest date but differ
        ' in Pret or Moneda, both rows are returned. Unlike the tree procedures, it applies no
        ' Atribute filter.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getOferteMaterial] " + vbCrLf
        SQLQuery = SQLQuery + "AS " + vbCrLf
        SQLQuery = SQLQuery + "BEGIN	 " + vbCrLf
        SQLQuery = SQLQuery + "	SET NOCOUNT ON; " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "    SELECT MO.codMaterialOferta, MO.codPartener, LMOC.codCAEN, LMOC.codCPSA, MO.Denumire, " + vbCrLf
        SQLQuery = SQLQuery + "		MO.UM, PMO.Data, PMO.Pret, PMO.Moneda " + vbCrLf
        SQLQuery = SQLQuery + "	FROM MaterialOferta MO INNER JOIN Link_MaterialOferta_CPSA LMOC ON " + vbCrLf
        SQLQuery = SQLQuery + "		MO.codMaterialOferta = LMOC.codMaterialOferta INNER JOIN  " + vbCrLf
        SQLQuery = SQLQuery + "		PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "	GROUP BY MO.codMaterialOferta, MO.codPartener, LMOC.codCAEN, LMOC.codCPSA, MO.Denumire, " + vbCrLf
        SQLQuery = SQLQuery + "		MO.UM, PMO.Data, PMO.Pret, PMO.Moneda " + vbCrLf
        SQLQuery = SQLQuery + "	HAVING PMO.Data =  " + vbCrLf
        SQLQuery = SQLQuery + "		( " + vbCrLf
        SQLQuery = SQLQuery + "			SELECT MAX(Data)  " + vbCrLf
        SQLQuery = SQLQuery + "			FROM PretMaterialOferta  " + vbCrLf
        SQLQuery = SQLQuery + "			WHERE codMaterialOferta = MO.codMaterialOferta " + vbCrLf
        SQLQuery = SQLQuery + "		) " + vbCrLf
        ' codPartener is a grouping column, so filtering it in HAVING gives the same rows as
        ' filtering it in WHERE.
        SQLQuery = SQLQuery + "		AND MO.codPartener <> 10 " + vbCrLf
        SQLQuery = SQLQuery + "	ORDER BY MO.Denumire	 " + vbCrLf
        SQLQuery = SQLQuery + "END "
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = "IF OBJECT_ID ( 'dbo.getContinutBazePret', 'P' ) IS NOT NULL " + vbCrLf
        SQLQuery = SQLQuery + "DROP PROCEDURE dbo.getContinutBazePret;"
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
        SQLQuery = ""
        ' getContinutBazePret merges four categories into one shape: CodBaza, Cod, Tip, Denumire,
        ' Pret, Moneda and UM. The column names come from the first SELECT, and there is no ORDER
        ' BY. UNION removes duplicate rows across the parts, while the Tip literal keeps rows from
        ' different categories apart.
        SQLQuery = SQLQuery + "CREATE PROCEDURE [dbo].[getContinutBazePret] " + vbCrLf
        SQLQuery = SQLQuery + "AS " + vbCrLf
        SQLQuery = SQLQuery + "BEGIN " + vbCrLf
        SQLQuery = SQLQuery + "	 " + vbCrLf
        SQLQuery = SQLQuery + "	SET NOCOUNT ON; " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "    SELECT BP.codBazaPret AS CodBaza, U.codUtilaj AS Cod, 'Utilaj' AS Tip, U.Denumire AS Denumire,  " + vbCrLf
        SQLQuery = SQLQuery + "		PU.Pret AS Pret, PU.Moneda AS Moneda, U.UM AS UM " + vbCrLf
        SQLQuery = SQLQuery + "	FROM BazaPret BP INNER JOIN Link_BazaPret_Utilaj LBPU ON BP.codBazaPret = LBPU.codBazaPret " + vbCrLf
        SQLQuery = SQLQuery + "		INNER JOIN PretUtilaj PU ON LBPU.codPretUtilaj = PU.codPretUtilaj INNER JOIN " + vbCrLf
        SQLQuery = SQLQuery + "		Utilaj U ON PU.codUtilaj = U.codUtilaj " + vbCrLf
        ' Grouping on every selected column works like DISTINCT within this part.
        SQLQuery = SQLQuery + "	GROUP BY BP.codBazaPret, U.Denumire, U.codUtilaj, PU.Pret, PU.Moneda, U.UM " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	UNION " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	SELECT BP.codBazaPret AS CodBaza, T.codTransport AS Cod, 'Transport' AS Tip,  " + vbCrLf
        SQLQuery = SQLQuery + "		T.Denumire AS Denumire,	PT.Pret AS Pret, PT.Moneda AS Moneda, T.UM AS UM " + vbCrLf
        SQLQuery = SQLQuery + "	FROM BazaPret BP INNER JOIN Link_BazaPret_Transport LBPT ON BP.codBazaPret = LBPT.codBazaPret " + vbCrLf
        SQLQuery = SQLQuery + "		INNER JOIN PretTransport PT ON LBPT.codPretTransport = PT.codPretTransport INNER JOIN " + vbCrLf
        SQLQuery = SQLQuery + "		Transport T ON PT.codTransport = T.codTransport " + vbCrLf
        SQLQuery = SQLQuery + "	GROUP BY BP.codBazaPret, T.codTransport, T.Denumire, PT.Pret, PT.Moneda, T.UM " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	UNION " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	SELECT BP.codBazaPret AS CodBaza, M.codManopera AS Cod, 'Manopera' AS Tip,  " + vbCrLf
        SQLQuery = SQLQuery + "		M.Denumire AS Denumire,	PM.Pret AS Pret, PM.Moneda AS Moneda, M.UM AS UM " + vbCrLf
        SQLQuery = SQLQuery + "	FROM BazaPret BP INNER JOIN Link_BazaPret_Manopera LBPM ON BP.codBazaPret = LBPM.codBazaPret " + vbCrLf
        SQLQuery = SQLQuery + "		INNER JOIN PretManopera PM ON LBPM.codPretManopera = PM.codPretManopera INNER JOIN " + vbCrLf
        SQLQuery = SQLQuery + "		Manopera M ON PM.codManopera = M.codManopera " + vbCrLf
        SQLQuery = SQLQuery + "	GROUP BY BP.codBazaPret, M.codManopera, M.Denumire, PM.Pret, PM.Moneda, M.UM " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        SQLQuery = SQLQuery + "	UNION " + vbCrLf
        SQLQuery = SQLQuery + " " + vbCrLf
        ' A material row takes its price from PretMaterialOferta through codPretMaterialOferta and
        ' its name and unit from MaterialTehnologic through codMaterial. Both keys come from the
        ' same link row.
        SQLQuery = SQLQuery + "	SELECT BP.codBazaPret AS CodBaza, MT.codMaterial AS Cod, 'Material' AS Tip,  " + vbCrLf
        SQLQuery = SQLQuery + "		MT.Denumire AS Denumire, PMO.Pret AS Pret, PMO.Moneda AS Moneda, MT.UM AS UM " + vbCrLf
        SQLQuery = SQLQuery + "	FROM BazaPret BP INNER JOIN Link_BazaPret_Material LBPM ON BP.codBazaPret = LBPM.codBazaPret " + vbCrLf
        SQLQuery = SQLQuery + "		INNER JOIN PretMaterialOferta PMO ON LBPM.codPretMaterialOferta = PMO.codPretMaterialOferta  " + vbCrLf
        SQLQuery = SQLQuery + "		INNER JOIN MaterialTehnologic MT ON LBPM.codMaterial = MT.codMaterial " + vbCrLf
        SQLQuery = SQLQuery + "	GROUP BY BP.codBazaPret, MT.codMaterial, MT.Denumire, PMO.Pret, PMO.Moneda, MT.UM " + vbCrLf
        SQLQuery = SQLQuery + "END "
        ' After this call, _NrLiniiAfectate holds only the result of this final CREATE. No earlier
        ' drop or create in the method leaves a value behind.
        _NrLiniiAfectate = executeNonQuery(SQLQuery)
    End Sub
End Class
