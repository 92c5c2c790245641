' Upgrades a SQL Server client database one step at a time. Each private method of updateDBClient
' either builds T-SQL text and sends it through executeNonQuery, or passes a column definition or
' file settings to a helper of the class. Each method name carries a pair of session numbers, and
' each step's second number is the next step's first. The first step replaces the two Structura
' triggers that build WBS labels, and the later WBS_Propriu and WBS_Tree copy relies on the update
' trigger's column guard. Option Compare Text affects only Visual Basic string comparisons, never
' the matching done inside the SQL that is sent.
Option Compare Text

Imports System.Data.Sql
Imports System.Data.SqlClient
Imports GarneTo.Utilitare


Partial Public Class updateDBClient

#Region "Update-uri"
    ''' <summary>
    ''' Replaces the bodies of the two Structura triggers that build the WBS numbering. Both ALTER
    ''' statements need the triggers to exist already, and a missing trigger makes its statement
    ''' fail.
    ''' </summary>
    Private Sub sesiunea_274_0009____274_0010_Garvaza_ModificTriggere()

        ' The insert trigger walks inserted with a cursor ordered by codStructura and renumbers
        ' only rows whose nivel is 101 to 1000, or exactly 1001 or 1005; other rows keep the WBS
        ' values they were inserted with. It disables UPDATEWBSStructura first, so its own UPDATEs
        ' on Structura do not fire that trigger. The prefix is the parent's WBS plus a dot, or
        ' empty when the parent row is missing or its WBS is NULL or empty. The parent's WBS is
        ' read from Structura, so a parent inserted in the same statement is already numbered only
        ' if its codStructura is lower.
        Dim comanda As String = "ALTER TRIGGER [dbo].[InsertWBSStructura] " & vbCrLf & _
        "   ON  [dbo].[Structura] " & vbCrLf & _
        "   AFTER INSERT" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN" & vbCrLf & _
        vbTab & "DISABLE TRIGGER DBO.[UPDATEWBSStructura] ON dbo.Structura;" & vbCrLf & _
        vbTab & "SET NOCOUNT ON;" & vbCrLf & _
        vbTab & "DECLARE @codStructura bigint" & vbCrLf & _
        vbTab & "DECLARE cursorul CURSOR FOR SELECT codStructura FROM inserted ORDER BY codStructura" & vbCrLf & _
        vbTab & "open cursorul" & vbCrLf & _
        vbTab & "FETCH cursorul into @codStructura" & vbCrLf & _
        vbTab & "while (@@fetch_status=0)" & vbCrLf & _
        vbTab & "begin" & vbCrLf & vbCrLf & _
        vbTab & "DECLARE @debug varchar(255)" & vbCrLf & _
        vbCrLf & _
        vbTab & "DECLARE @nivel bigint" & vbCrLf & _
        vbTab & "SELECT @nivel = nivel FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & "if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
        vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & "DECLARE @tip_WBS int" & vbCrLf & _
        vbTab & vbTab & "SELECT @tip_WBS = tip_wbs FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbCrLf & _
        vbTab & vbTab & "DECLARE @pozitie int" & vbCrLf & _
        vbTab & vbTab & "SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbCrLf & _
        vbTab & vbTab & "-- daca e OBIECT sau DEVIZ" & vbCrLf & _
        vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & "DECLARE @wbsParinte varchar(255)" & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @wbsParinte = NULL" & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT @wbsParinte = WBS FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @wbsParinte is null" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SET @wbsParinte = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @wbsParinte <> ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SET @wbsParinte = @wbsParinte + '.'" & vbCrLf & vbCrLf & _
        vbTab & vbTab & vbTab & "DECLARE @wbsPropriuParinte varchar(255)" & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @wbsPropriuParinte = NULL" & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT @wbsPropriuParinte = WBS_Propriu FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @wbsPropriuParinte is null" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SET @wbsPropriuParinte = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @wbsPropriuParinte <> ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SET @wbsPropriuParinte = @wbsPropriuParinte + '.'" & vbTab & vbTab & vbTab & vbTab & vbCrLf & vbCrLf & _
        vbTab & vbTab & vbTab & "DECLARE @wbs_nou varchar(255)" & vbCrLf & _
        vbTab & vbTab & vbTab & "--numere = 0" & vbCrLf & _
        vbTab & vbTab & vbTab & "--litere_mici = 1" & vbCrLf & _
        vbTab & vbTab & vbTab & "--litere_mari = 2" & vbCrLf & _
        vbTab & vbTab & vbTab & "--cifre_romane_mici = 3" & vbCrLf & _
        vbTab & vbTab & vbTab & "--cifre_romane_mari = 4" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @tip_WBS = 0" & vbCrLf & _
        vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar)  WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "end" & vbTab & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--" & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
        vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "while @pozitie > 0" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 1" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "SET @pozitie = @pozitie - 1" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--" & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & "if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
        vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = ''" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 3" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
        vbTab & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Deviz" & vbTab & " SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "--" & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
        vbTab & vbTab & vbTab & "end" & vbCrLf & _
        vbTab & vbTab & "end" & vbTab & vbTab & vbCrLf & _
        vbTab & "end;" & vbCrLf & _
        vbTab & "FETCH cursorul into @codStructura" & vbCrLf & _
        vbTab & "end" & vbCrLf & _
        vbTab & "Close cursorul" & vbCrLf & _
        vbTab & "DEALLOCATE cursorul" & vbCrLf & _
        vbTab & "ENABLE TRIGGER DBO.[UPDATEWBSStructura] ON dbo.Structura;" & vbCrLf & _
        "END" & vbCrLf

        ' CREATE and ALTER TRIGGER must be the only statement in their batch, so each trigger is
        ' sent in its own call.
        executeNonQuery(comanda)

        ' On update, the body runs only when WBS, WBS_Obiect, WBS_Deviz, TIP_WBS or Pozitie
        ' appears in the SET list, whether or not the value changed. As in the insert trigger, a
        ' cursor walks every row in inserted. Each modificat flag is 1 when the old and new values
        ' are equal, and 0 when they differ or either side is NULL. A row is renumbered whatever
        ' the flags, so SET TIP_WBS = TIP_WBS renumbers it. Labels, prefixes and the Deviz copy
        ' follow the same rules and numbers as the insert trigger. Only the row and its Deviz
        ' rows are rewritten, so children keep
        ' WBS values built from the parent's old WBS. Its own UPDATE sets WBS, so whether it fires
        ' itself again depends on the database's RECURSIVE_TRIGGERS setting.
        comanda = "ALTER TRIGGER [dbo].[UPDATEWBSStructura] " & vbCrLf & _
                    "     ON  [dbo].[Structura] " & vbCrLf & _
                    "   AFTER UPDATE " & vbCrLf & _
                    "AS " & vbCrLf & _
                    "BEGIN" & vbCrLf & _
                    "SET NOCOUNT ON;" & vbCrLf & vbCrLf & _
                    vbTab & "DECLARE @codStructura bigint" & vbCrLf & _
                    vbTab & "---SELECT @codStructura = codStructura FROM inserted" & vbCrLf & _
                    vbTab & "--SELECT @codStructura = codStructura FROM inserted" & vbCrLf & vbCrLf & _
                    "IF UPDATE(WBS) OR UPDATE(WBS_Obiect) OR UPDATE(WBS_Deviz) OR UPDATE(TIP_WBS) OR UPDATE(Pozitie)" & vbCrLf & _
                    "BEGIN" & vbCrLf & vbCrLf & vbCrLf & _
                    "DECLARE cursorul CURSOR FOR SELECT codStructura FROM inserted" & vbCrLf & _
                    "open cursorul" & vbCrLf & _
                    "FETCH cursorul into @codStructura" & vbCrLf & _
                    "while (@@fetch_status=0)" & vbCrLf & _
                    "begin" & vbCrLf & _
                    "    DECLARE @nivel bigint" & vbCrLf & _
                    vbTab & "SELECT @nivel = nivel FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & "---- declarare cursor etc" & vbCrLf & vbCrLf & _
                    vbTab & "if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & "DECLARE @tip_WBS int" & vbCrLf & _
                    vbTab & vbTab & "DECLARE @modificat_tip_wbs bit" & vbCrLf & _
                    vbTab & vbTab & "SELECT @tip_WBS = tip_wbs FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & "SELECT @modificat_tip_wbs = CASE WHEN tip_wbs = @tip_wbs then 1 else 0 end FROM deleted WHERE codStructura = @codStructura" & vbCrLf & vbCrLf & _
                    vbTab & vbTab & "DECLARE @pozitie int" & vbCrLf & _
                    vbTab & vbTab & "DECLARE @modificat_pozitie bit" & vbCrLf & _
                    vbTab & vbTab & "SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & "SELECT @modificat_pozitie = CASE WHEN pozitie = @pozitie then 1 else 0 end FROM deleted WHERE codStructura = @codStructura" & vbCrLf & vbCrLf & _
                    vbTab & vbTab & "if @modificat_tip_wbs = 1 or @modificat_pozitie = 1 or (@modificat_tip_wbs = 0 and @modificat_pozitie = 0)" & vbCrLf & _
                    vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- daca e OBIECT sau DEVIZ" & vbCrLf & _
                    vbTab & vbTab & vbTab & "if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "DECLARE @wbsParinte varchar(255)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SELECT @wbsParinte = WBS FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @wbsParinte is null" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbsParinte = ''" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @wbsParinte <> ''" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "DECLARE @wbsPropriuParinte varchar(255)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SELECT @wbsPropriuParinte = WBS_Propriu FROM Structura WHERE codStructura IN (SELECT codParinte FROM Structura WHERE codStructura = @codStructura)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @wbsPropriuParinte is null" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbsPropriuParinte = ''" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @wbsPropriuParinte <> ''" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbsPropriuParinte = @wbsPropriuParinte + '.'" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "DECLARE @wbs_nou varchar(255)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "--numere = 0" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "--litere_mici = 1" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "--litere_mari = 2" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "--cifre_romane_mici = 3" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "--cifre_romane_mari = 4" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 0" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--if @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "--UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar) WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + CAST(Pozitie AS Varchar), WBS_Propriu=CAST(Pozitie AS Varchar), WBS_Tree=@wbsPropriuParinte + CAST(Pozitie AS Varchar)  WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbTab & vbTab & vbTab & vbTab & vbTab & vbCrLf & _
                    vbTab & vbTab & vbTab & "    end" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = ''" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "while @pozitie > 0" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 1" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @pozitie = @pozitie - 1" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT @pozitie = pozitie FROM inserted WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_nou = ''" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 3" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel>100 and @nivel<1001  --Daca e obiect" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005 --Daca e DEVIZ" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Deviz" & vbTab & " SET WBS = @wbsParinte + @wbs_nou, WBS_Propriu=@wbs_nou, WBS_Tree=@wbsPropriuParinte + @wbs_nou  WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--if @nivel = 1001 or @nivel=1005" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--" & vbTab & "UPDATE Deviz SET WBS = @wbsParinte + @wbs_nou WHERE codStructura = @codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "--" & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou WHERE codParinte in  (SELECT codStructura FROM Structura WHERE codParinte = @codStructura)" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
                    vbTab & vbTab & vbTab & "end" & vbCrLf & _
                    vbTab & vbTab & "end" & vbTab & vbTab & vbCrLf & vbCrLf & _
                    vbTab & "end" & vbCrLf & _
                    "FETCH cursorul into @codStructura" & vbCrLf & _
                    "end" & vbCrLf & _
                    "Close cursorul" & vbCrLf & _
                    "DEALLOCATE cursorul" & vbCrLf & vbCrLf & _
                    "END" & vbCrLf & vbCrLf & _
                    "END" & vbCrLf & vbCrLf

        ' Both trigger strings build the label the same way, so a change to the numbering belongs
        ' in each. Take tip_wbs 0, pozitie 4, parent WBS 2.3 and parent WBS_Propriu 7. An obiect
        ' gets WBS 2.3.4 and 4 in WBS_Propriu and WBS_Tree. A deviz gets WBS 2.3.4, WBS_Propriu 4
        ' and WBS_Tree 7.4, and its Deviz rows get the same three values. Tip 1 and 2 apply
        ' dbo.IncrementLitere pozitie times to an empty string, with flag 0 or 1. A pozitie of 0
        ' leaves that label empty, so WBS ends in the dot, as 2.3. here.
        executeNonQuery(comanda)
    End Sub

    Private Sub sesiunea_274_0010____274_0011_Dalrovio_AdaugColoanaStructura()
        ' The argument is a single column definition, a name followed by a T-SQL type, handed
        ' whole to AdaugareColoana_Structura. Steps 0012, 0018, 0021 and 0023 make the same call
        ' with other definitions.
        AdaugareColoana_Structura("codStructuraBP BIGINT")
    End Sub

    Private Sub sesiunea_274_0011____274_0012_Dalrovio_ActualizezWBS_Propriu_Tree()
        ' Only WBS_Propriu and WBS_Tree are set, so UPDATEWBSStructura's guard stays false and no
        ' row is renumbered. Every existing row gets its full WBS in both columns. This includes
        ' deviz rows, whose WBS_Tree the triggers would otherwise build from the parent's
        ' WBS_Propriu. The Deviz table is not changed.
        Dim comanda As String = "   UPDATE Structura    SET   WBS_Propriu =  WBS        , WBS_Tree    =  WBS "
        ' There is no WHERE, so rows whose WBS is NULL get NULL in both columns. Afterwards full
        ' and short values coexist. Take an existing obiect with WBS 1.2: it now has WBS_Propriu
        ' 1.2. A deviz inserted under it with tip_wbs 0 and pozitie 3 therefore gets WBS 1.2.3,
        ' WBS_Propriu 3 and WBS_Tree 1.2.3. A newly inserted obiect still gets only its own label
        ' in WBS_Tree. Running this copy again would overwrite the short WBS_Propriu values that
        ' the triggers wrote in the meantime.
        executeNonQuery(comanda)
    End Sub

    Private Sub sesiunea_274_0012____274_0013_Dalrovio_AdaugColoanaStructura()
        ' Same call shape as step 0010; here the definition is a VARCHAR(MAX) column.
        AdaugareColoana_Structura("DenumireBP VARCHAR(MAX)")
    End Sub

    ''' <summary>
    ''' The four statements depend on this order. The column must exist before the two UPDATEs write
    ''' it, and the view's WHERE clause refers to it.
    ''' </summary>
    Private Sub sesiunea_274_0013____274_0014_Melrerix_AlterareUtilizatori()
        ' Because the column is NOT NULL with a default, SQL Server fills existing rows with 1
        ' when it is added. Users created later also start visible, whether or not they have a
        ' group.
        Dim comanda As String = "ALTER TABLE Utilizatori" & vbCrLf & _
                                "ADD [Vizibil] [bit] NOT NULL CONSTRAINT [DF_Utilizatori_Vizibil]  DEFAULT ((1))"
        ' If Vizibil already exists, this ALTER fails and changes nothing in Utilizatori.
        executeNonQuery(comanda)

        ' Everyone is hidden first so that the next statement leaves visible only users with at
        ' least one assigned security group. Without this reset, every existing user would stay at
        ' the default 1.
        comanda = "UPDATE Utilizatori SET Vizibil = 0"
        ' The reset has no WHERE, so it also hides users whose Vizibil was already 1. After this
        ' step the flag depends only on group rows.
        executeNonQuery(comanda)

        ' A user with several group rows matches several times but only ever receives 1, so
        ' duplicate assignments change nothing.
        comanda = "UPDATE    Utilizatori" & vbCrLf & _
                    "SET              Vizibil = 1" & vbCrLf & _
                    "FROM         Utilizatori INNER JOIN" & vbCrLf & _
                    "                      GrupuriSecuritateAtribuite ON Utilizatori.Id = GrupuriSecuritateAtribuite.IdUtilizator"
        ' Take three users: one with two group rows, one with one and one with none. They end with
        ' Vizibil 1, 1 and 0. A group row whose IdUtilizator matches no Id changes nothing.
        executeNonQuery(comanda)

        ' CREATE VIEW must be alone in its batch and fails if the view already exists. The column
        ' list behind Utilizatori.* is fixed when the view is created. Columns added to
        ' Utilizatori later do not appear in the view until it is refreshed or altered.
        comanda = "CREATE VIEW [dbo].[vUtilizatori]" & vbCrLf & _
                    "AS" & vbCrLf & _
                    "SELECT     dbo.Utilizatori.*" & vbCrLf & _
                    "FROM         dbo.Utilizatori" & vbCrLf & _
                    "WHERE     (Vizibil = 1)"
        ' The view filters on Vizibil alone. A user created later with the default 1 is listed at
        ' once. A user whose last group row is removed stays listed until Vizibil is changed,
        ' because nothing in this step ties the flag to group rows afterwards.
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' The four statements read only ParteneriStructura and Structura. Running the step again with
    ''' unchanged data writes the same names again.
    ''' </summary>
    Private Sub sesiunea_274_0014____274_0015_Garvaza_Updatez_Beneficiar_Executant_Proiectant_Subcontractant()
        ' Each statement copies one relation code: B into Beneficiar, E into Executant, P into
        ' Proiectant, S into Subcontractant. Structure items with no partner of that code keep
        ' their current value. When one item has several partners with the same code, SQL Server
        ' does not define which name is kept. These columns are outside UPDATEWBSStructura's
        ' guard, so no renumbering follows.
        Dim comanda As String = "UPDATE S SET S.Beneficiar=P.Denumire FROM Structura S INNER JOIN ParteneriStructura P ON S.codStructura=P.codStructura WHERE P.Relatie='B'"
        ' Relatie is matched against 'B' under the column's collation on the server, not under
        ' Option Compare Text. Partner rows whose codStructura matches no Structura row are
        ' ignored.
        executeNonQuery(comanda)

        comanda = "UPDATE S SET S.Executant=P.Denumire FROM Structura S INNER JOIN ParteneriStructura P ON S.codStructura=P.codStructura WHERE P.Relatie='E'"
        ' An item that has both a B and an E partner gets both columns, one from each statement.
        executeNonQuery(comanda)

        comanda = "UPDATE S SET S.Proiectant=P.Denumire FROM Structura S INNER JOIN ParteneriStructura P ON S.codStructura=P.codStructura WHERE P.Relatie='P'"
        executeNonQuery(comanda)

        comanda = "UPDATE S SET S.Subcontractant=P.Denumire FROM Structura S INNER JOIN ParteneriStructura P ON S.codStructura=P.codStructura WHERE P.Relatie='S'"
        ' The four statements write different columns and filter on different Relatie values, so
        ' their order does not change the result.
        executeNonQuery(comanda)
    End Sub

    Private Sub sesiunea_274_0015____274_0016_Garvaza_Modific_FisierVizibilitate()
        ' Step 0017 calls the same helper for 53 with the pairs 100, 100 and 101, 1000, and also
        ' with CosturiStructura. This is the only call in this file with the pair 1, 99.
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(53, 1, 99, enum_tipuriColectii.ManopereStructura, True)
    End Sub

    ''' <summary>
    ''' This step goes through a different helper from the Structura column steps, one that also
    ''' takes flags.
    ''' </summary>
    Private Sub sesiunea_274_0016____274_0017_Dalrovio_AdaugColoanaSporPretSantier()

        ' Three flags follow the definition string and are passed by position, and only the third
        ' is True. Their meaning is set by the helper's parameter order, so check that order
        ' before changing them.
        AdaugareColoane_Link_GrupResursa_GrupResursaDecont_Simplu("IndexSantier FLOAT", False, False, True)

    End Sub

    Private Sub sesiunea_274_0017____274_0018_Dalrovio_Modific_FisierVizibilitate()
        ' The four calls repeat the same two number pairs, first for ManopereStructura and then
        ' for CosturiStructura. Because each pair and kind is its own call, one can be changed
        ' without touching the rest.
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(53, 100, 100, enum_tipuriColectii.ManopereStructura, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(53, 101, 1000, enum_tipuriColectii.ManopereStructura, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(53, 100, 100, enum_tipuriColectii.CosturiStructura, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(53, 101, 1000, enum_tipuriColectii.CosturiStructura, True)
    End Sub

    Private Sub sesiunea_274_0018____274_0019_Garvaza_AdaugColoanaStructura()
        ' Float is the T-SQL type name here. Like the other column steps, this one differs only in
        ' its definition string.
        AdaugareColoana_Structura("CantitateDemultiplicatoare Float")
    End Sub

    ''' <summary>
    ''' Registers two files, CL4 and CL5, each followed by its visibility call. This is the only
    ''' step in this file that calls AdaugareFisierNou.
    ''' </summary>
    Private Sub sesiunea_274_0019____274_0020_Garvaza_AdaugRaport()
        ' The first and last arguments are the same number, and the two texts are identical. The
        ' same number is then passed first to the visibility helper on the next line, so change
        ' all three places together.
        AdaugareFisierNou(58, "CL4", "Cantitatile de lucrari", "Cantitatile de lucrari", 58)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(58, 100, 1000, enum_tipuriColectii.ManopereStructura, True)

        ' Same pattern as for 58, with 59 in all three places.
        AdaugareFisierNou(59, "CL5", "Cantitatile de lucrari detaliate", "Cantitatile de lucrari detaliate", 59)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(59, 100, 1000, enum_tipuriColectii.ManopereStructura, True)
    End Sub

    ''' <summary>
    ''' Both triggers in this step find the old article in deleted and the new one in inserted, and
    ''' join each to Articole to reach its chapter.
    ''' </summary>
    Private Sub sesiunea_274_0020____274_0021_Garvaza_AddTriggerVariante()
        ' When codArticol appears in an UPDATE on Variante, numarNorme drops by 1 in the chapter
        ' of the old article and rises by 1 in the chapter of the new one, for each updated row.
        ' A NULL count is treated as 0. A statement touching many rows moves each chapter by the
        ' number of those rows whose article belongs to it. Setting codArticol to its current value decrements and
        ' then increments the same chapter, for a net change of 0. Rows whose article matches no
        ' Articole row change no count. CREATE TRIGGER fails if the
        ' trigger already exists.
        Dim comanda As String = "CREATE TRIGGER [dbo].[ModificatVarianta] ON [dbo].[Variante]  " & vbCrLf & _
            "   AFTER UPDATE" & vbCrLf & _
            "AS " & vbCrLf & _
            "BEGIN" & vbCrLf & _
            "SET NOCOUNT ON;" & vbCrLf & vbCrLf & _
            "IF UPDATE(codArticol) " & vbCrLf & _
            "BEGIN" & vbCrLf & vbCrLf & _
            "DECLARE @codCapitolOrig bigint" & vbCrLf & _
            "DECLARE @codCapitolNou bigint" & vbCrLf & vbCrLf & _
            "--decrementez din Capitolul sursa" & vbCrLf & _
            "SELECT @codCapitolOrig = (SELECT TOP 1     Articole.codCapitol" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  FROM    Articole INNER JOIN  deleted " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ON Articole.codArticol = deleted.codArticol)" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET       numarNorme = ISNULL(numarNorme, 0) - (SELECT COUNT(*) FROM Articole INNER JOIN deleted ON Articole.codArticol = deleted.codArticol WHERE Articole.codCapitol = Capitole.codCapitol)" & vbCrLf & _
            "WHERE     codCapitol IN (SELECT Articole.codCapitol FROM Articole INNER JOIN deleted ON Articole.codArticol = deleted.codArticol)" & vbCrLf & vbCrLf & _
            "--incrementez in Capitolul destinatie" & vbCrLf & _
            "SELECT @codCapitolNou = (SELECT TOP 1     Articole.codCapitol" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  FROM    Articole INNER JOIN  inserted " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ON Articole.codArticol = inserted.codArticol)" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET       numarNorme = ISNULL(numarNorme, 0) + (SELECT COUNT(*) FROM Articole INNER JOIN inserted ON Articole.codArticol = inserted.codArticol WHERE Articole.codCapitol = Capitole.codCapitol)" & vbCrLf & _
            "WHERE     codCapitol IN (SELECT Articole.codCapitol FROM Articole INNER JOIN inserted ON Articole.codArticol = inserted.codArticol)" & vbCrLf & vbCrLf & vbCrLf & _
            "END" & vbCrLf & vbCrLf & _
            "END"

        ' Suppose one UPDATE moves two Variante rows from articles of chapter 10 to articles of
        ' chapter 20. If chapter 10 had numarNorme 5 and chapter 20 had NULL, the first UPDATE
        ' sets chapter 10 to 3 and the second sets chapter 20 to 2. This is an AFTER UPDATE
        ' trigger, so inserts and deletes on Variante do not fire it and leave numarNorme
        ' unchanged.
        executeNonQuery(comanda)

        ' Same counting as ModificatVarianta, applied to NormaCompusa rows. Both triggers adjust
        ' the same Capitole.numarNorme column.
        comanda = "CREATE TRIGGER [dbo].[ModificatNormaCompusa] ON [dbo].[NormaCompusa]  " & vbCrLf & _
            "   AFTER UPDATE" & vbCrLf & _
            "AS " & vbCrLf & _
            "BEGIN" & vbCrLf & _
            "SET NOCOUNT ON;" & vbCrLf & vbCrLf & _
            "IF UPDATE(codArticol) " & vbCrLf & _
            "BEGIN" & vbCrLf & vbCrLf & _
            "DECLARE @codCapitolOrig bigint" & vbCrLf & _
            "DECLARE @codCapitolNou bigint" & vbCrLf & vbCrLf & _
            "--decrementez din Capitolul sursa" & vbCrLf & _
            "SELECT @codCapitolOrig = (SELECT TOP 1     Articole.codCapitol" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  FROM    Articole INNER JOIN  deleted " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ON Articole.codArticol = deleted.codArticol)" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET       numarNorme = ISNULL(numarNorme, 0) - (SELECT COUNT(*) FROM Articole INNER JOIN deleted ON Articole.codArticol = deleted.codArticol WHERE Articole.codCapitol = Capitole.codCapitol)" & vbCrLf & _
            "WHERE     codCapitol IN (SELECT Articole.codCapitol FROM Articole INNER JOIN deleted ON Articole.codArticol = deleted.codArticol)" & vbCrLf & vbCrLf & _
            "--incrementez in Capitolul destinatie" & vbCrLf & _
            "SELECT @codCapitolNou = (SELECT TOP 1     Articole.codCapitol" & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  FROM    Articole INNER JOIN  inserted " & vbCrLf & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ON Articole.codArticol = inserted.codArticol)" & vbCrLf & _
            "UPDATE    Capitole" & vbCrLf & _
            "SET       numarNorme = ISNULL(numarNorme, 0) + (SELECT COUNT(*) FROM Articole INNER JOIN inserted ON Articole.codArticol = inserted.codArticol WHERE Articole.codCapitol = Capitole.codCapitol)" & vbCrLf & _
            "WHERE     codCapitol IN (SELECT Articole.codCapitol FROM Articole INNER JOIN inserted ON Articole.codArticol = inserted.codArticol)" & vbCrLf & vbCrLf & vbCrLf & _
            "END" & vbCrLf & vbCrLf & _
            "END"

        ' Neither trigger recounts from scratch; each only adds the moves it sees in one update. A
        ' numarNorme that was off before these triggers existed stays off by the same amount.
        ' CREATE TRIGGER must be alone in its batch, so each trigger goes in its own call.
        executeNonQuery(comanda)
    End Sub


    Private Sub sesiunea_274_0021____274_0022_Dalrovio_AdaugColoanaStructura()
        ' Same call shape as step 0010, with a BIGINT definition.
        AdaugareColoana_Structura("NrNecurat BIGINT")
    End Sub
    ''' <summary>
    ''' _NecesarRecalcularePozitiiStructura is state shared across the class. Setting it is the
    ''' whole effect of this step, and any recalculation happens wherever the class reads the field.
    ''' </summary>
    Private Sub sesiunea_274_0022____274_0023_Dalrovio_SetezNecesarCalcularePozitie()
        ' Only raises the flag; no SQL runs in this step.
        _NecesarRecalcularePozitiiStructura = True

    End Sub
    Private Sub sesiunea_274_0023____274_0024_Dalrovio_AdaugColoanaStructura()
        ' Same call shape as the other Structura column steps; the definition uses VARCHAR(MAX),
        ' as DenumireBP does.
        AdaugareColoana_Structura("coduriUseriCuDreptConcatenati VARCHAR(MAX)")
    End Sub
#End Region


End Class
