' Upgrade steps for the database behind updateDBClient, each a private method that builds T-SQL
' text and passes it to executeNonQuery. Two steps redefine the AFTER UPDATE and AFTER INSERT
' triggers that compute the WBS code of Structura nodes from the parent's WBS, the node's Pozitie
' and its TIP_WBS style. One step redefines three procedures that add a material offer with its
' partner, CPSA link and price, and the last puts every SablonDevizGeneral row under a new
' Structura collection. Every ALTER needs its trigger or procedure to exist already, and the
' insert trigger refers to the update trigger by name.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class updateDBClient

#Region " Declarari "
#End Region

#Region "Sesiunea 0078"

    ''' <summary>
    ''' Redefines UpdateWBSStructura. The body acts only when the UPDATE's SET list names WBS,
    ''' WBS_Obiect, WBS_Deviz, TIP_WBS or Pozitie, since UPDATE(column) tests the SET list and not
    ''' whether a value changed. It then walks the inserted rows one at a time with a cursor, so a
    ''' multi-row update is handled row by row. Only nodes whose nivel is 101 to 1001, or 1005, are
    ''' handled. For each of these rows it compares the deleted row's tip_wbs and pozitie with the
    ''' new values to set two flags, and it recomputes the WBS only when either flag is 1.
    ''' </summary>
    Private Sub sesiunea_000_0078____000_0079_Dalrovio_TriggerWBS()
        ' For levels 1001 and 1005, each style also writes the new code to the Deviz row with the
        ' same codStructura and to the Structura rows whose parent is a child of this node. T-SQL
        ' variables are scoped to the whole batch, so a DECLARE inside the loop does not reset
        ' them, and a SELECT that finds no row leaves the previous iteration's value in place.
        ' CLOSE and DEALLOCATE at the end release the name cursorul, so the next firing can
        ' declare it again. Each call to executeNonQuery overwrites _NrLiniiAfectate, so only the
        ' last result is kept.
        Dim sqlTriggerWBS As String

        ' The prefix is the parent's WBS plus a dot, or nothing when the parent's WBS is NULL or
        ' empty or no parent row matches. Style 0 appends the stored Pozitie as digits: parent 2.3
        ' with Pozitie 4 gives 2.3.4, and a node with no parent WBS gives 4. Styles 1 and 2 call
        ' dbo.IncrementLitere Pozitie times, starting from an empty string and passing 0 or 1, so
        ' a Pozitie of 0, a negative one or NULL leaves only the prefix, such as 2.3. with its
        ' dot. Styles 3 and 4 pass Pozitie to dbo.ToRomanNumeral with 0 or 1.
        sqlTriggerWBS = "ALTER TRIGGER [dbo].[UpdateWBSStructura] " & vbCrLf & _
        "     ON  [dbo].[Structura] " & vbCrLf & _
        "   AFTER UPDATE " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN" & vbCrLf & _
        "SET NOCOUNT ON;" & vbCrLf & _
        "" & vbCrLf & _
        "	declare @codStructura bigint" & vbCrLf & _
        "	---select @codStructura = codStructura from inserted" & vbCrLf & _
        "	--select @codStructura = codStructura from inserted" & vbCrLf & _
        "" & vbCrLf & _
                     "IF UPDATE(WBS) OR UPDATE(WBS_Obiect) OR UPDATE(WBS_Deviz) OR UPDATE(TIP_WBS) OR UPDATE(Pozitie)" & vbCrLf & _
                     "BEGIN" & vbCrLf & _
                    "" & vbCrLf & _
                    "" & vbCrLf & _
                     "Declare cursorul CURSOR FOR SELECT codStructura from inserted" & vbCrLf & _
                     "open cursorul" & vbCrLf & _
                     "FETCH cursorul into @codStructura" & vbCrLf & _
                     "while (@@fetch_status=0)" & vbCrLf & _
                     "begin" & vbCrLf & _
                     "    declare @nivel bigint" & vbCrLf & _
                    "	select @nivel = nivel from inserted where codStructura = @codStructura" & vbCrLf & _
                    "		---- declarare cursor etc" & vbCrLf & _
                    "" & vbCrLf & _
                    "	if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    "	begin" & vbCrLf & _
                    "		declare @tip_WBS int" & vbCrLf & _
                   "		declare @modificat_tip_wbs bit" & vbCrLf & _
                   "		select @tip_WBS = tip_wbs from inserted where codStructura = @codStructura" & vbCrLf & _
                   "		select @modificat_tip_wbs = case when tip_wbs = @tip_wbs then 1 else 0 end from deleted where codStructura = @codStructura" & vbCrLf & _
                    "" & vbCrLf & _
                   "		declare @pozitie int" & vbCrLf & _
                   "		declare @modificat_pozitie bit" & vbCrLf & _
                   "		select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
                   "		select @modificat_pozitie = case when pozitie = @pozitie then 1 else 0 end from deleted where codStructura = @codStructura" & vbCrLf & _
                    "" & vbCrLf & _
                    "		if @modificat_tip_wbs = 1 or @modificat_pozitie = 1" & vbCrLf & _
                    "		begin" & vbCrLf & _
                    "			-- daca e OBIECT sau DEVIZ" & vbCrLf & _
                    "			if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    "			begin" & vbCrLf & _
                    "				declare @wbsParinte varchar(255)" & vbCrLf & _
                    "				select @wbsParinte = WBS from Structura where codStructura IN (Select codParinte from Structura where codStructura = @codStructura)" & vbCrLf & _
                    "				if @wbsParinte is null" & vbCrLf & _
                    "					set @wbsParinte = ''" & vbCrLf & _
                    "				if @wbsParinte <> ''" & vbCrLf & _
                    "					set @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
                    "				declare @wbs_nou varchar(255)" & vbCrLf & _
                    "				--numere = 0" & vbCrLf & _
                    "				--litere_mici = 1" & vbCrLf & _
                    "				--litere_mari = 2" & vbCrLf & _
                    "				--cifre_romane_mici = 3" & vbCrLf & _
                    "				--cifre_romane_mari = 4" & vbCrLf & _
                    "				if @tip_WBS = 0" & vbCrLf & _
                    "				begin" & vbCrLf & _
                    "					update Structura set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
                    "					--Daca e DEVIZ" & vbCrLf & _
                    "					if @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    "					begin" & vbCrLf & _
                    "						update Deviz set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
                    "						UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
                    "					end" & vbCrLf & _
                    "				end" & vbCrLf & _
                    "						" & vbCrLf & _
                    "				if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
                    "				begin" & vbCrLf & _
                    "					set @wbs_nou = ''" & vbCrLf & _
                    "					while @pozitie > 0" & vbCrLf & _
                    "					begin" & vbCrLf & _
                    "						if @tip_WBS = 1" & vbCrLf & _
                    "							set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
                    "						else" & vbCrLf & _
                    "							set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
                    "						set @pozitie = @pozitie - 1" & vbCrLf & _
                    "					end" & vbCrLf & _
                    "					update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
                    "					--Daca e DEVIZ" & vbCrLf & _
                    "					if @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    "					begin" & vbCrLf & _
                    "						update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
                    "						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
                    "					end" & vbCrLf & _
                    "				end" & vbCrLf & _
                    "				if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
                    "				begin" & vbCrLf & _
                    "					select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
                    "					set @wbs_nou = ''" & vbCrLf & _
                    "					if @tip_WBS = 3" & vbCrLf & _
                    "						set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
                    "					else" & vbCrLf & _
                    "						set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
                    "					update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
                    "					--Daca e DEVIZ" & vbCrLf & _
                    "					if @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    "					begin" & vbCrLf & _
                    "						update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
                    "						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
                    "					end" & vbCrLf & _
                    "				end" & vbCrLf & _
                    "			end" & vbCrLf & _
                    "		end		" & vbCrLf & _
                    "" & vbCrLf & _
                    "	end" & vbCrLf & _
                     "FETCH cursorul into @codStructura" & vbCrLf & _
                     "end" & vbCrLf & _
                     "Close cursorul" & vbCrLf & _
                     "DEALLOCATE cursorul" & vbCrLf & _
                    "" & vbCrLf & _
                     "END" & vbCrLf & _
                    "" & vbCrLf & _
                     "END" & vbCrLf

        ' ALTER TRIGGER must be the first statement of its batch and fails if the trigger does not
        ' already exist. Keep the whole definition in this one string, with no GO and nothing put
        ' in front of it.
        _NrLiniiAfectate = executeNonQuery(sqlTriggerWBS)
    End Sub

#End Region

#Region "Sesiunea 0079"
    Private Sub sesiunea_000_0079____000_0080_Obverex_TriggerWBS()
        ' The string is sent as one batch. The DISABLE and ENABLE statements belong to the trigger
        ' body, so they run every time a row is inserted into Structura, not when this ALTER runs.
        Dim sqlTriggerWBS As String

        ' Redefines InsertWBSStructura. It reads only max(codStructura) from inserted, so a
        ' multi-row INSERT gives a WBS only to the row with the highest code. Level 1005 is not in
        ' the level test here, so those rows get no WBS on insert. The numbering rules and the
        ' example are the same as in the update trigger. UpdateWBSStructura is disabled first so
        ' that this trigger's own WBS writes do not fire it. ENABLE must remain the last
        ' statement, or the update trigger stays off afterwards.
        sqlTriggerWBS = "ALTER TRIGGER [dbo].[InsertWBSStructura] " & vbCrLf & _
        "   ON  [dbo].[Structura] " & vbCrLf & _
        "   AFTER INSERT" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN" & vbCrLf & _
        vbTab & "DISABLE TRIGGER DBO.[UpdateWBSStructura] ON dbo.Structura;" & vbCrLf & _
        vbTab & "SET NOCOUNT ON;" & vbCrLf & _
        vbTab & "declare @codStructura bigint" & vbCrLf & _
        vbTab & "select @codStructura = max(codStructura) from inserted" & vbCrLf & _
        "" & vbCrLf & _
        vbTab & "declare @debug varchar(255)" & vbCrLf & _
        "" & vbCrLf & _
        vbTab & "declare @nivel bigint" & vbCrLf & _
        vbTab & "select @nivel = nivel from inserted where codStructura = @codStructura" & vbCrLf & _
        vbTab & "if (@nivel > 100 and @nivel < 1001) or @nivel = 1001" & vbCrLf & _
        vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & "declare @tip_WBS int" & vbCrLf & _
        vbTab & vbTab & "select @tip_WBS = tip_wbs from inserted where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbCrLf & _
        vbTab & vbTab & "declare @pozitie int" & vbCrLf & _
        vbTab & vbTab & "select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbCrLf & _
        vbTab & vbTab & "-- daca e OBIECT sau DEVIZ" & vbCrLf & _
        vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & "declare @wbsParinte varchar(255)" & vbCrLf & _
        vbTab & vbTab & vbTab & "select @wbsParinte = WBS from Structura where codStructura IN (Select codParinte from Structura where codStructura = @codStructura)" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @wbsParinte is null" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "set @wbsParinte = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @wbsParinte <> ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "set @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
        vbTab & vbTab & vbTab & "declare @wbs_nou varchar(255)" & vbCrLf & _
        vbTab & vbTab & vbTab & "--numere = 0" & vbCrLf & _
        vbTab & vbTab & vbTab & "--litere_mici = 1" & vbCrLf & _
        vbTab & vbTab & vbTab & "--litere_mari = 2" & vbCrLf & _
        vbTab & vbTab & vbTab & "--cifre_romane_mici = 3" & vbCrLf & _
        vbTab & vbTab & vbTab & "--cifre_romane_mari = 4" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @tip_WBS = 0" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "update Structura set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "update Deviz set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
        vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "while @pozitie > 0" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 1" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "set @pozitie = @pozitie - 1" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
        vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 3" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & "end" & vbTab & vbTab & vbCrLf & _
        vbTab & "end;" & vbCrLf & _
        vbTab & "ENABLE TRIGGER DBO.[UpdateWBSStructura] ON dbo.Structura;" & vbCrLf & _
        "END"

        ' Same batch rule as the update trigger: ALTER TRIGGER has to open the batch.
        _NrLiniiAfectate = executeNonQuery(sqlTriggerWBS)
    End Sub

#End Region

#Region "Sesiunea 0080"

    Private Sub sesiunea_000_0080____000_0081_Galrilor_ModificareSProcAdaugareOferta()
        ' Each ALTER PROCEDURE is sent as a command of its own because it must be the first
        ' statement of its batch, so sqlProc is reused and run once for each procedure. All three
        ' then insert the MaterialOferta row, its Link_MaterialOferta_CPSA row and a
        ' PretMaterialOferta row with IndexPretReferinta 0, and each later row carries the new
        ' codMaterialOferta. Example for the first procedure's price code: with codes 300,
        ' 50000004 and 120000000 stored, the MAX below 100000000 is 50000004, so the new code is
        ' 50000005. With only 300 stored, the MAX is below 50000000 and the code falls back to
        ' 50000001.
        Dim sqlProc As String

        '.. procedura addOfertaMaterialListaResurse
        sqlProc = "ALTER PROCEDURE [dbo].[addOfertaMaterialListaResurse]   " &
                    vbCrLf & "	@CodPartener int = NULL,   " &
                    vbCrLf & "	@codMaterial int,  " &
                    vbCrLf & "	@Raport FLOAT,  " &
                    vbCrLf & "	@DenumirePartener varchar(255) = NULL,   " &
                    vbCrLf & "	@Atribute varchar(255) = NULL,   " &
                    vbCrLf & "	@Judet varchar(255) = null,   " &
                    vbCrLf & "	@CodCAEN int,   " &
                    vbCrLf & "	@CodCPSA int,   " &
                    vbCrLf & "	@DenumireOferta varchar(255),   " &
                    vbCrLf & "	@UM varchar(255),   " &
                    vbCrLf & "	@CodEx varchar(255) = NULL,   " &
                    vbCrLf & "	@Pret FLOAT,   " &
                    vbCrLf & "	@Moneda varchar(255),   " &
                    vbCrLf & "	@DataPret datetime," &
                    vbCrLf & "	@DataMax datetime = NULL   " &
                    vbCrLf & "AS   " &
                    vbCrLf & "BEGIN   " &
                    vbCrLf & "	   " &
                    vbCrLf & "	SET NOCOUNT ON;   " &
                    vbCrLf & "   " &
                    vbCrLf & "	DECLARE @codPNou int   " &
                    vbCrLf & "   " &
                    vbCrLf & "    IF @CodPartener IS NULL   " &
                    vbCrLf & "	BEGIN   " &
                    vbCrLf & "		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" &
                    vbCrLf & "		BEGIN" &
                    vbCrLf & "			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" &
                    vbCrLf & "		END " &
                    vbCrLf & "		ELSE" &
                    vbCrLf & "		BEGIN" &
                    vbCrLf & "			SELECT @codPNou = MAX(codPartener) FROM Parteneri   " &
                    vbCrLf & "			IF @codPNou IS NULL OR @codPNou < 50000000   " &
                    vbCrLf & "				SET @codPNou = 50000001   " &
                    vbCrLf & "			ELSE   " &
                    vbCrLf & "				SET @codPNou = @codPNou + 1   " &
                    vbCrLf & "			SET @CodPartener = @codPNou   " &
                    vbCrLf & "			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)   " &
                    vbCrLf & "			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)   " &
                    vbCrLf & "		END" &
                    vbCrLf & "	END   " &
                    vbCrLf & "	   " &
                    vbCrLf & "	DECLARE @codMONou int   " &
                    vbCrLf & "	   " &
                    vbCrLf & "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta   " &
                    vbCrLf & "	IF @codMONou IS NULL OR @codMONou < 50000000   " &
                    vbCrLf & "		SET @codMONou = 50000001   " &
                    vbCrLf & "	ELSE   " &
                    vbCrLf & "		SET @codMONou = @codMONou + 1   " &
                    vbCrLf & "   " &
                    vbCrLf & "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)   " &
                    vbCrLf & "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)   " &
                    vbCrLf & "	   " &
                    vbCrLf & "	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " &
                    vbCrLf & "	VALUES (@CodCAEN, @CodCPSA, @codMONou)   " &
                    vbCrLf & "   " &
                    vbCrLf & "	DECLARE @codPMONou int   " &
                    vbCrLf & "   " &
                    vbCrLf & "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " &
                    vbCrLf & "	WHERE codPretMaterialOferta < 100000000   " &
                    vbCrLf & "   " &
                    vbCrLf & "	IF @codPMONou IS NULL OR @codPMONou < 50000000   " &
                    vbCrLf & "		SET @codPMONou = 50000001   " &
                    vbCrLf & "	ELSE   " &
                    vbCrLf & "		SET @codPMONou = @codPMONou + 1   " &
                    vbCrLf & "   " &
                    vbCrLf & "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)   " &
                    vbCrLf & "	VALUES (@codMONou, @codPMONou, @DataPret, @DataMax, @Moneda, @Pret, 0)   " &
                    vbCrLf & "   " &
                    vbCrLf & "	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial,codMaterialOferta,Raport)  " &
                    vbCrLf & "	VALUES(@codMaterial, @codMONou, @Raport)  " &
                    vbCrLf & "END "

        ' In addOfertaMaterialListaResurse the price code takes the MAX only over codes below
        ' 100000000, with the same 50000001 floor. This procedure also links the offer to
        ' @codMaterial with @Raport, and it returns no result set.
        _NrLiniiAfectate = executeNonQuery(sqlProc)

        '.. procedura adaugaOfertaIntoarceCodOferta
        sqlProc = "ALTER PROCEDURE [dbo].[adaugaOfertaIntoarceCodOferta]  " &
                    vbCrLf & "	@CodPartener int = NULL,  " &
                    vbCrLf & "	@DenumirePartener varchar(255) = NULL,  " &
                    vbCrLf & "	@Atribute varchar(255) = NULL,  " &
                    vbCrLf & "	@Judet varchar(255) = 'necunoscut',  " &
                    vbCrLf & "	@CodCAEN int,  " &
                    vbCrLf & "	@CodCPSA int,  " &
                    vbCrLf & "	@DenumireOferta varchar(255),  " &
                    vbCrLf & "	@UM varchar(255),  " &
                    vbCrLf & "	@CodEx varchar(255) = NULL,  " &
                    vbCrLf & "	@Pret FLOAT,  " &
                    vbCrLf & "	@Moneda varchar(255),  " &
                    vbCrLf & "	@DataPret datetime," &
                    vbCrLf & "	@DataMax datetime = NULL" &
                    vbCrLf & "AS  " &
                    vbCrLf & "BEGIN  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	SET NOCOUNT ON;  " &
                    vbCrLf & "  " &
                    vbCrLf & "	DECLARE @codPNou int  " &
                    vbCrLf & "  " &
                    vbCrLf & "    IF @CodPartener IS NULL  " &
                    vbCrLf & "	BEGIN " &
                    vbCrLf & "		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" &
                    vbCrLf & "		BEGIN" &
                    vbCrLf & "			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" &
                    vbCrLf & "		END " &
                    vbCrLf & "		ELSE" &
                    vbCrLf & "		BEGIN" &
                    vbCrLf & "			SELECT @codPNou = MAX(codPartener) FROM Parteneri  " &
                    vbCrLf & "			IF @codPNou IS NULL OR @codPNou < 50000000  " &
                    vbCrLf & "				SET @codPNou = 50000001  " &
                    vbCrLf & "			ELSE  " &
                    vbCrLf & "				SET @codPNou = @codPNou + 1  " &
                    vbCrLf & "			SET @CodPartener = @codPNou  " &
                    vbCrLf & "			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)  " &
                    vbCrLf & "			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)  " &
                    vbCrLf & "		END" &
                    vbCrLf & "	END  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	DECLARE @codMONou int  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta  " &
                    vbCrLf & "	IF @codMONou IS NULL OR @codMONou < 50000000  " &
                    vbCrLf & "		SET @codMONou = 50000001  " &
                    vbCrLf & "	ELSE  " &
                    vbCrLf & "		SET @codMONou = @codMONou + 1  " &
                    vbCrLf & "  " &
                    vbCrLf & "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)  " &
                    vbCrLf & "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " &
                    vbCrLf & "	VALUES (@CodCAEN, @CodCPSA, @codMONou)  " &
                    vbCrLf & "  " &
                    vbCrLf & "	DECLARE @codPMONou int  " &
                    vbCrLf & "  " &
                    vbCrLf & "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " &
                    vbCrLf & "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " &
                    vbCrLf & "  " &
                    vbCrLf & "	IF @codPMONou IS NULL  " &
                    vbCrLf & "		SET @codPMONou = 50000001  " &
                    vbCrLf & "	ELSE  " &
                    vbCrLf & "		SET @codPMONou = @codPMONou + 1  " &
                    vbCrLf & "  " &
                    vbCrLf & "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)  " &
                    vbCrLf & "	VALUES (@codMONou, @codPMONou, @DataPret, @DataMax, @Moneda, @Pret, 0)  " &
                    vbCrLf & "  " &
                    vbCrLf & "	SELECT @codMONou  " &
                    vbCrLf & "END  "

        ' adaugaOfertaIntoarceCodOferta takes the price MAX only between 50000000 and 100000000,
        ' so an empty range starts at 50000001. It defaults @Judet to 'necunoscut' and returns the
        ' new codMaterialOferta as a one-row result set.
        _NrLiniiAfectate = executeNonQuery(sqlProc)

        '.. procedura adaugaOferta
        sqlProc = "ALTER PROCEDURE [dbo].[adaugaOferta]  " &
                    vbCrLf & "	@CodPartener int = NULL,  " &
                    vbCrLf & "	@DenumirePartener varchar(255) = NULL,  " &
                    vbCrLf & "	@Atribute varchar(255) = NULL,  " &
                    vbCrLf & "	@Judet varchar(255) = null,  " &
                    vbCrLf & "	@CodCAEN int,  " &
                    vbCrLf & "	@CodCPSA int,  " &
                    vbCrLf & "	@DenumireOferta varchar(255),  " &
                    vbCrLf & "	@UM varchar(255),  " &
                    vbCrLf & "	@CodEx varchar(255) = NULL,  " &
                    vbCrLf & "	@Pret FLOAT,  " &
                    vbCrLf & "	@Moneda varchar(255),  " &
                    vbCrLf & "	@DataPret datetime," &
                    vbCrLf & "	@DataMax datetime = NULL" &
                    vbCrLf & "AS  " &
                    vbCrLf & "BEGIN  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	SET NOCOUNT ON;  " &
                    vbCrLf & "  " &
                    vbCrLf & "	DECLARE @codPNou int  " &
                    vbCrLf & "  " &
                    vbCrLf & "    IF @CodPartener IS NULL  " &
                    vbCrLf & "	BEGIN " &
                    vbCrLf & "		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" &
                    vbCrLf & "		BEGIN" &
                    vbCrLf & "			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" &
                    vbCrLf & "		END " &
                    vbCrLf & "		ELSE" &
                    vbCrLf & "		BEGIN" &
                    vbCrLf & "			SELECT @codPNou = MAX(codPartener) FROM Parteneri  " &
                    vbCrLf & "			IF @codPNou IS NULL OR @codPNou < 50000000  " &
                    vbCrLf & "				SET @codPNou = 50000001  " &
                    vbCrLf & "			ELSE  " &
                    vbCrLf & "				SET @codPNou = @codPNou + 1  " &
                    vbCrLf & "			SET @CodPartener = @codPNou  " &
                    vbCrLf & "			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)  " &
                    vbCrLf & "			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)  " &
                    vbCrLf & "		END" &
                    vbCrLf & "	END  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	DECLARE @codMONou int  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta  " &
                    vbCrLf & "	IF @codMONou IS NULL OR @codMONou < 50000000  " &
                    vbCrLf & "		SET @codMONou = 50000001  " &
                    vbCrLf & "	ELSE  " &
                    vbCrLf & "		SET @codMONou = @codMONou + 1  " &
                    vbCrLf & "  " &
                    vbCrLf & "	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)  " &
                    vbCrLf & "	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)  " &
                    vbCrLf & "	  " &
                    vbCrLf & "	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " &
                    vbCrLf & "	VALUES (@CodCAEN, @CodCPSA, @codMONou)  " &
                    vbCrLf & "  " &
                    vbCrLf & "	DECLARE @codPMONou int  " &
                    vbCrLf & "  " &
                    vbCrLf & "	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " &
                    vbCrLf & "	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " &
                    vbCrLf & "  " &
                    vbCrLf & "	IF @codPMONou IS NULL  " &
                    vbCrLf & "		SET @codPMONou = 50000001  " &
                    vbCrLf & "	ELSE  " &
                    vbCrLf & "		SET @codPMONou = @codPMONou + 1  " &
                    vbCrLf & "  " &
                    vbCrLf & "	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)  " &
                    vbCrLf & "	VALUES (@codMONou, @codPMONou, @DataPret, @DataMax, @Moneda, @Pret, 0)  " &
                    vbCrLf & "  " &
                    vbCrLf & "	SELECT @codPartener  " &
                    vbCrLf & "END  "

        ' adaugaOferta uses the same price-code range but returns codPartener, whether it was
        ' passed in, found or newly created.
        _NrLiniiAfectate = executeNonQuery(sqlProc)

    End Sub

#End Region

#Region "Sesiunea 0081"

    ''' <summary>
    ''' Creates the root node for report templates and a collection node under it. It then gives
    ''' every existing SablonDevizGeneral row its own child node and links the row to it with a
    ''' foreign key. The order matters: the column must exist before the rows are linked, and the
    ''' constraint comes last so that every stored value already points to an existing node. Every
    ''' node is created on _cmm's connection and transaction, so it commits or rolls back together
    ''' with the schema changes.
    ''' </summary>
    Private Sub sesiunea_000_0081____000_0082_Galrilor_AdaugareColectieSabloaneDG()
        ' sqlSEL is reused for every statement of this step: the root UPDATE, the new column, the
        ' SELECT given to the adapter, each template's UPDATE and the constraint.
        Dim sqlSEL As String
        ' codStructura holds first the root node's code and then the collection node's code.
        ' parCodStructura holds the node created for the current template in the loop.
        Dim codStructura, parCodStructura As Long

        ' 0 is passed as the parent of the root node.
        codStructura = GarneTo.Utilitare.UtilInv.AddStructuraNoua(0, 1, "Sabloane de raportare", False, _cmm.Connection, _cmm.Transaction, 10, False, Today)
        ' Forces the root's Denumire and sets Simbol to an empty string, whatever AddStructuraNoua
        ' stored. codStructura is a Long, so concatenating it needs no quoting.
        sqlSEL = "UPDATE Structura SET Denumire='Sabloane de raportare', Simbol='' WHERE codStructura=" & codStructura
        ' After the next assignment codStructura no longer holds the root's code, so anything else
        ' that needs the root has to be done before that line.
        _NrLiniiAfectate = executeNonQuery(sqlSEL)


        ' codStructura now holds the collection node (level 1007), which becomes the parent of
        ' every template node below.
        codStructura = GarneTo.Utilitare.UtilInv.AddStructuraNoua(codStructura, 1007, "Colectie Sabloane DG", False, _cmm.Connection, _cmm.Transaction, 0, False, Today)

        ' The column is added without NOT NULL because existing rows have no value until the loop
        ' fills them.
        sqlSEL = "ALTER TABLE SablonDevizGeneral ADD " &
        "codStructura bigint "
        ' ALTER TABLE ADD fails if SablonDevizGeneral already has a codStructura column, so this
        ' step can succeed only once per database. It runs as a command of its own, before the
        ' UPDATEs that set the column, because SQL Server cannot compile a batch that adds a
        ' column and also names it in later statements.
        _NrLiniiAfectate = executeNonQuery(sqlSEL)

        ' Denumire becomes the name of the template's node, and codSablonDevizGeneral is the key
        ' used by the UPDATE that links the row.
        sqlSEL = "SELECT codSablonDevizGeneral, Denumire FROM SablonDevizGeneral"
        Dim SDG As New SqlDataAdapter

        ' The adapter reuses _cmm so that Fill runs inside the pending transaction. ADO.NET
        ' rejects a command whose Transaction is not set while its connection has one open.
        SDG.SelectCommand = _cmm
        ' The adapter runs whatever text its command holds when Fill is called, so this assignment
        ' has to come before Fill and after _cmm's earlier use.
        _cmm.CommandText = sqlSEL

        ' The rows are all loaded into memory before the loop starts, so the node inserts and
        ' UPDATEs on the same connection never meet a data reader that is still open.
        Dim dtDG As New DataTable
        ' Fill leaves an already open connection open, so the transaction on _cmm's connection
        ' continues after this call.
        SDG.Fill(dtDG)

        ' Each template gets a level 1006 node named after its Denumire. With no templates the
        ' loop does nothing, and the collection node stays empty.
        For Each rnd As DataRow In dtDG.Rows
            ' DBNull.ToString returns an empty string, so a template whose Denumire is NULL gets a
            ' node with an empty name instead of an error.
            parCodStructura = GarneTo.Utilitare.UtilInv.AddStructuraNoua(codStructura, 1006, rnd("Denumire").ToString, False, _cmm.Connection, _cmm.Transaction, 0, False, Today)
            ' Both values come from the table just read: one is a Long, the other the row's own
            ' key converted to text.
            sqlSEL = "UPDATE SablonDevizGeneral SET codStructura=" & parCodStructura & " WHERE codSablonDevizGeneral=" & rnd("codSablonDevizGeneral").ToString
            ' For example, a node code of 5012 and a template key of 7 give UPDATE
            ' SablonDevizGeneral SET codStructura=5012 WHERE codSablonDevizGeneral=7.
            _NrLiniiAfectate = executeNonQuery(sqlSEL)
        Next

        ' ON DELETE CASCADE means that deleting a template's Structura node also deletes the
        ' SablonDevizGeneral row. ON UPDATE CASCADE carries any change of codStructura into the
        ' template row.
        sqlSEL = "ALTER TABLE SablonDevizGeneral ADD CONSTRAINT [FK_SablondevizGeneral_Structura] " &
            vbCrLf & "FOREIGN KEY (codStructura) REFERENCES Structura (codStructura)" &
            vbCrLf & "ON UPDATE CASCADE " &
            vbCrLf & "ON DELETE CASCADE "

        ' A new foreign key is checked against existing rows by default, so SQL Server validates
        ' every stored codStructura when the constraint is added. NULLs pass the check, and each
        ' value set in the loop is a code returned by AddStructuraNoua within this transaction, so
        ' the constraint can be added once the loop has finished.
        _NrLiniiAfectate = executeNonQuery(sqlSEL)

    End Sub

#End Region

End Class
