' Holds database upgrade steps for the update client, each tied to a version number in its name,
' and all of them send their SQL through executeNonQuery. The first step replaces the bodies of
' the two AFTER triggers on Structura. These triggers build WBS codes from a row's position, its
' numbering style and its parent's codes, and they copy the codes to Deviz for rows at nivel 1001
' or 1005. Two further steps overwrite the Tva value on top-level Structura rows. The two Function
' steps take the version the database has reached and run what that sub-step needs. They then call
' themselves with the next sub-version until they reach the target, which they return.
Option Compare Text

Partial Public Class updateDBClient

    ''' <summary>
    ''' ALTER TRIGGER fails when the named trigger does not exist, so this step fails on a database
    ''' that lacks either trigger. In both triggers tip_WBS picks the code form. A value of 0 uses
    ''' Pozitie as text. Values 1 and 2 call dbo.IncrementLitere Pozitie times, starting from '',
    ''' with flag 0 or 1, so a Pozitie of 0 or less leaves the code empty. Values 3 and 4 pass
    ''' Pozitie to dbo.ToRomanNumeral with flag 0 or 1. Any other tip_WBS writes nothing.
    ''' </summary>
    Private Sub sesiunea_463____463_0001_Garvaza_Corectez_Triggerele_pe_Structura()
        ' Holds one trigger definition at a time; each one is sent before the string is
        ' overwritten with the next.
        Dim query As String = ""

        ' The AFTER UPDATE trigger does work only when UPDATE() reports WBS, WBS_Obiect,
        ' WBS_Deviz, TIP_WBS or Pozitie in the statement's SET list. Its cursor takes each
        ' codStructura in inserted and handles only rows with nivel 101 to 1000, or with nivel
        ' 1001 or 1005. A row is renumbered when its deleted copy has the same tip_wbs or the same
        ' pozitie as the inserted copy, because each flag is set to 1 when the two values are
        ' equal.
        query = "ALTER TRIGGER [dbo].[UpdateWBSStructura] " & vbCrLf & _
        "     ON  [dbo].[Structura] " & vbCrLf & _
        "   AFTER UPDATE " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN" & vbCrLf & _
        "SET NOCOUNT ON;" & vbCrLf & vbCrLf & _
        "	DECLARE @codStructura bigint" & vbCrLf & _
        "	---SELECT @codStructura = codStructura FROM inserted" & vbCrLf & _
        "	--SELECT @codStructura = codStructura FROM inserted" & vbCrLf & vbCrLf & _
        "IF UPDATE(WBS) OR UPDATE(WBS_Obiect) OR UPDATE(WBS_Deviz) OR UPDATE(TIP_WBS) OR UPDATE(Pozitie)" & vbCrLf & _
        "BEGIN" & vbCrLf & vbCrLf & _
        "" & vbCrLf & _
        "DECLARE cursorul CURSOR FOR SELECT codStructura FROM inserted" & vbCrLf & _
        "open cursorul" & vbCrLf & _
        "FETCH cursorul into @codStructura" & vbCrLf & _
        "while (@@fetch_status=0)" & vbCrLf & _
        "begin" & vbCrLf & _
        "    DECLARE @nivel bigint" & vbCrLf & _
        "	SELECT @nivel = nivel FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "		---- declarare cursor etc" & vbCrLf & vbCrLf & _
        "	if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
        "	begin" & vbCrLf & _
        "		DECLARE @tip_WBS int" & vbCrLf & _
        "		DECLARE @modificat_tip_wbs bit" & vbCrLf & _
        "		SELECT @tip_WBS = tip_wbs FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "		SELECT @modificat_tip_wbs = CASE WHEN tip_wbs = @tip_WBS then 1 else 0 end FROM deleted WHERE codStructura = @codStructura" & vbCrLf & vbCrLf & _
        "		DECLARE @pozitie int" & vbCrLf & _
        "		DECLARE @modificat_pozitie bit" & vbCrLf & _
        "		SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "		SELECT @modificat_pozitie = CASE WHEN pozitie = @pozitie then 1 else 0 end FROM deleted WHERE codStructura = @codStructura" & vbCrLf & vbCrLf & _
        "		if @modificat_tip_wbs = 1 or @modificat_pozitie = 1" & vbCrLf & _
        "		begin" & vbCrLf & _
        "			-- daca e OBIECT sau DEVIZ" & vbCrLf & _
        "			if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
        "			begin" & vbCrLf & _
        "				DECLARE @wbsParinte varchar(255)" & vbCrLf & _
        "				SET @wbsParinte = NULL" & vbCrLf & _
        "				SELECT @wbsParinte = WBS FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
        "				if @wbsParinte is null" & vbCrLf & _
        "					SET @wbsParinte = ''" & vbCrLf & _
        "				if @wbsParinte <> ''" & vbCrLf & _
        "					SET @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
        "				" & vbCrLf & _
        "				DECLARE @wbsPropriuParinte varchar(255)" & vbCrLf & _
        "				SET @wbsPropriuParinte = NULL" & vbCrLf & _
        "				SELECT @wbsPropriuParinte = WBS_Propriu FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
        "				if @wbsPropriuParinte is null" & vbCrLf & _
        "					SET @wbsPropriuParinte = ''" & vbCrLf & _
        "				if @wbsPropriuParinte <> ''" & vbCrLf & _
        "					SET @wbsPropriuParinte = @wbsPropriuParinte + '.'" & vbCrLf & _
        "				" & vbCrLf & _
        "				DECLARE @wbs_nou varchar(255)" & vbCrLf & _
        "				--numere = 0" & vbCrLf & _
        "				--litere_mici = 1" & vbCrLf & _
        "				--litere_mari = 2" & vbCrLf & _
        "				--cifre_romane_mici = 3" & vbCrLf & _
        "				--cifre_romane_mari = 4" & vbCrLf & _
        "				if @tip_WBS = 0" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					--UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "						--Daca e DEVIZ" & vbCrLf & _
        "					--if @nivel = 1001 or @nivel=1005" & vbCrLf & _
        "						--UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "						--UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
        "					if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        "						UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "					if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        "					begin" & vbCrLf & _
        "						UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "						UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar)  WHERE codStructura = @codStructura" & vbCrLf & _
        "					end					" & vbCrLf & _
        "			    end" & vbCrLf & _
        "				if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					SET @wbs_nou = ''" & vbCrLf & _
        "					while @pozitie > 0" & vbCrLf & _
        "					begin" & vbCrLf & _
        "						if @tip_WBS = 1" & vbCrLf & _
        "							SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
        "						else" & vbCrLf & _
        "							SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
        "						SET @pozitie = @pozitie - 1" & vbCrLf & _
        "					end" & vbCrLf & _
        "					if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        "						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "					if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        "					begin" & vbCrLf & _
        "						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "						UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
        "						--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
        "					end" & vbCrLf & _
        "				end" & vbCrLf & _
        "				if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "					SET @wbs_nou = ''" & vbCrLf & _
        "					if @tip_WBS = 3" & vbCrLf & _
        "						SET @wbs_nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
        "					else" & vbCrLf & _
        "						SET @wbs_nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
        "					" & vbCrLf & _
        "					if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        "						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "					if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        "					begin" & vbCrLf & _
        "						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "						UPDATE Deviz	 SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
        "						--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
        "					end" & vbCrLf & _
        "					--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "					--Daca e DEVIZ" & vbCrLf & _
        "					--if @nivel = 1001 or @nivel=1005" & vbCrLf & _
        "					--	UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "					--	UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
        "				end" & vbCrLf & _
        "			end" & vbCrLf & _
        "		end		" & vbCrLf & _
        "" & vbCrLf & _
        "	end" & vbCrLf & _
        "FETCH cursorul into @codStructura" & vbCrLf & _
        "end" & vbCrLf & _
        "Close cursorul" & vbCrLf & _
        "DEALLOCATE cursorul" & vbCrLf & vbCrLf & _
        "END" & vbCrLf & vbCrLf & _
        "END"
        ' Each ALTER TRIGGER goes out in a separate call because T-SQL requires it to be the first
        ' statement of its batch, so the two definitions cannot share one query string.
        executeNonQuery(query)

        ' The insert trigger turns UpdateWBSStructura off before its own UPDATEs on Structura and
        ' back on at the end, so writing WBS here does not start a second renumbering pass. It
        ' walks every row in inserted with a cursor, in codStructura order.
        query = "ALTER TRIGGER [dbo].[InsertWBSStructura] " & vbCrLf & _
        "   ON  [dbo].[Structura] " & vbCrLf & _
        "   AFTER INSERT" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN" & vbCrLf & _
        "	DISABLE TRIGGER DBO.[UPDATEWBSStructura] ON dbo.Structura;" & vbCrLf & _
        "	SET NOCOUNT ON;" & vbCrLf & _
        "	DECLARE @codStructura bigint" & vbCrLf & _
        "	DECLARE cursorul CURSOR LOCAL FOR SELECT codStructura FROM inserted ORDER BY codStructura" & vbCrLf & _
        "	open cursorul" & vbCrLf & _
        "	FETCH cursorul into @codStructura" & vbCrLf & _
        "	while (@@fetch_status=0)" & vbCrLf & _
        "	begin" & vbCrLf & vbCrLf & _
        "	DECLARE @debug varchar(255)" & vbCrLf & vbCrLf & _
        "	DECLARE @nivel bigint" & vbCrLf & _
        "	SELECT @nivel = nivel FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "	if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
        "	begin" & vbCrLf & _
        "		DECLARE @tip_WBS int" & vbCrLf & _
        "		SELECT @tip_WBS = tip_wbs FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "		" & vbCrLf & _
        "		DECLARE @pozitie int" & vbCrLf & _
        "		SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "		" & vbCrLf & _
        "		-- daca e OBIECT sau DEVIZ" & vbCrLf & _
        "		begin" & vbCrLf & _
        "			DECLARE @wbsParinte varchar(255)" & vbCrLf & _
        "			SET @wbsParinte = NULL" & vbCrLf & _
        "			SELECT @wbsParinte = WBS FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
        "			if @wbsParinte is null" & vbCrLf & _
        "				SET @wbsParinte = ''" & vbCrLf & _
        "			if @wbsParinte <> ''" & vbCrLf & _
        "				SET @wbsParinte = @wbsParinte + '.'" & vbCrLf & vbCrLf & _
        "			DECLARE @wbsPropriuParinte varchar(255)" & vbCrLf & _
        "			SET @wbsPropriuParinte = NULL" & vbCrLf & _
        "			SELECT @wbsPropriuParinte = WBS_Propriu FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
        "			if @wbsPropriuParinte is null" & vbCrLf & _
        "				SET @wbsPropriuParinte = ''" & vbCrLf & _
        "			if @wbsPropriuParinte <> ''" & vbCrLf & _
        "				SET @wbsPropriuParinte = @wbsPropriuParinte + '.'				" & vbCrLf & vbCrLf & _
        "			DECLARE @wbs_nou varchar(255)" & vbCrLf & _
        "			--numere = 0" & vbCrLf & _
        "			--litere_mici = 1" & vbCrLf & _
        "			--litere_mari = 2" & vbCrLf & _
        "			--cifre_romane_mici = 3" & vbCrLf & _
        "			--cifre_romane_mari = 4" & vbCrLf & _
        "			if @tip_WBS = 0" & vbCrLf & _
        "			begin" & vbCrLf & _
        "				if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        "					UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "				if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "					UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar)  WHERE codStructura = @codStructura" & vbCrLf & _
        "				end	" & vbCrLf & _
        "				--UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "				--Daca e DEVIZ" & vbCrLf & _
        "				--if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
        "				--	UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        "			end" & vbCrLf & _
        "			if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
        "			begin" & vbCrLf & _
        "				SET @wbs_nou = ''" & vbCrLf & _
        "				while @pozitie > 0" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					if @tip_WBS = 1" & vbCrLf & _
        "						SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
        "					else" & vbCrLf & _
        "						SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
        "					SET @pozitie = @pozitie - 1" & vbCrLf & _
        "				end" & vbCrLf & _
        "				if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        "					UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "				if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "					UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
        "				end" & vbCrLf & _
        "				--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "				--Daca e DEVIZ" & vbCrLf & _
        "				--if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
        "				--	UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "			end" & vbCrLf & _
        "			if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
        "			begin" & vbCrLf & _
        "				SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        "				SET @wbs_nou = ''" & vbCrLf & _
        "				if @tip_WBS = 3" & vbCrLf & _
        "					SET @wbs_nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
        "				else" & vbCrLf & _
        "					SET @wbs_nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
        "	" & vbCrLf & _
        "				if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        "					UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "				if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        "				begin" & vbCrLf & _
        "					UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "					UPDATE Deviz	 SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
        "				end" & vbCrLf & _
        "				--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "				--Daca e DEVIZ" & vbCrLf & _
        "				--if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
        "				--	UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        "			end" & vbCrLf & _
        "		end		" & vbCrLf & _
        "	end;" & vbCrLf & _
        "	FETCH cursorul into @codStructura" & vbCrLf & _
        "	end" & vbCrLf & _
        "	Close cursorul" & vbCrLf & _
        "	DEALLOCATE cursorul" & vbCrLf & _
        "	ENABLE TRIGGER DBO.[UPDATEWBSStructura] ON dbo.Structura;" & vbCrLf & _
        "END"
        ' Both triggers build codes the same way. Parent codes come from the row whose
        ' codStructura equals this row's codParinte; a missing row or NULL code gives '', and a
        ' non-empty code gets a trailing dot. With tip_WBS 0, parent WBS '2.3', parent WBS_Propriu
        ' '3' and Pozitie 4, the row gets WBS '2.3.4' and WBS_Propriu '4'. WBS_Tree becomes '4'
        ' for nivel 101 to 1000. It becomes '3.4' for nivel 1001 or 1005, and in that case Deviz
        ' rows with that codStructura get the same three values.
        executeNonQuery(query)
    End Sub

    ''' <summary>
    ''' Sets Tva to 20 on every Structura row with codParinte 0 and TipColectie 1. The old value is
    ''' not checked, so rows at any rate are overwritten, and running the step again gives the same
    ''' result.
    ''' </summary>
    Private Sub sesiunea_464____465_Valtador_Reducere_TVA_2016()

        Dim query As String
        query = " UPDATE Structura SET Tva=20 WHERE codParinte=0 and TipColectie=1 "
        executeNonQuery(query)

    End Sub

    ''' <summary>
    ''' Uses the same filter as the 20 percent step but writes 19. When both run, the one called
    ''' later decides the stored Tva, so their order matters.
    ''' </summary>
    Private Sub sesiunea_471____471_001_Valtador_Reducere_TVA_2017()
        Dim query As String
        query = " UPDATE Structura SET Tva = 19 WHERE codParinte=0 and TipColectie=1 "
        executeNonQuery(query)
    End Sub

    ''' <summary>
    ''' Receives the version already reached and returns the version reached after the remaining
    ''' sub-steps, recursing once per sub-step. For example, '472' runs the 472.001 step, recurses
    ''' with '472.001' and returns '473', while '473' comes back unchanged.
    ''' </summary>
    Private Function sesiunea_472____473(ByVal versiuneVeche As String) As String
        ' Option Compare Text makes these matches ignore case, but the text must otherwise match
        ' exactly; '472.0010', for instance, falls to Case Else.
        Select Case versiuneVeche
            Case "472"
                sesiunea_472____472_001_Garvaza_AdaugSablonDG_conf_HG2016()
                ' The next Case handles '472.001', so adding a sub-step means adding a Case and
                ' pointing this recursive call at it.
                Return sesiunea_472____473("472.001")

            Case "472.001"
                Return "473"

            ' Already at the target, so the input is returned and calling with '473' runs nothing.
            Case "473"
                Return versiuneVeche

            ' Any other string, including versions below 472 or above 473, raises an Exception
            ' whose message ends with the rejected version.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    ''' <summary>
    ''' Moves from 473 to 474 without running any SQL. '473' recurses with '474', which is returned
    ''' as it is, so both accepted inputs yield '474'.
    ''' </summary>
    Private Function sesiunea_473____474(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "473"
                Return sesiunea_473____474("474")

            Case "474"
                Return versiuneVeche

            ' The message text matches the previous step's, so the text alone does not show which
            ' function rejected the version.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

End Class
