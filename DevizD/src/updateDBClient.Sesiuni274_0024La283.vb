' Holds one span of database upgrade steps and the functions that walk a version string through
' them. Each step method does one of three things: it sends one T-SQL command through
' executeNonQuery, it calls a helper, or it only sets a flag field. Each sesiunea_X____Y function
' takes the current version string, runs the step tied to that string, moves to the next
' sub-version and calls itself until the string equals Y. Steps 274_0024 to 274_0031 and 274_0034
' build and maintain Structura.coduriUseriCuDreptConcatenati. That column is an
' underscore-delimited list of the codes of a structure's owner, its directly linked users and the
' members of its linked security groups. The steps depend on order, because later ones alter or
' drop the trigger and procedure that earlier ones create.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.RegistruDrepturi
Imports GarneTo.Rapoarte
Imports GarneTo

Partial Public Class updateDBClient

    ''' <summary>
    ''' Installs an AFTER UPDATE trigger on Structura. Whenever codUtilizator is in the SET list, it
    ''' rebuilds coduriUseriCuDreptConcatenati for the updated structure from three sources: the
    ''' owner, the Link_Structura_Utilizatori rows and the members of the linked security groups.
    ''' Steps 0025 and 0026 alter and then drop this trigger by name, so both rely on this step
    ''' having run first.
    ''' </summary>
    Private Sub sesiunea_274_0024____274_0025_Dalrovio_CreezTriggerStructura()
        ' The list starts as '_' and gets each user code followed by '_'. With owner 7, direct
        ' users 3 and 9 and group members 9 and 12 it becomes '_7_3_9_9_12_'. DISTINCT applies
        ' only inside the group query, so a code found in more than one source repeats. With no
        ' direct users and no linked groups, the column is set to '' and the owner is not written.
        Dim comanda As String = _
        "	CREATE TRIGGER UpdateOwnerSet_coduriUseriCuDreptConcatenati" & vbCrLf & _
        "	   ON Structura" & vbCrLf & _
        "	   AFTER UPDATE" & vbCrLf & _
        "	AS " & vbCrLf & _
        "	BEGIN" & vbCrLf & _
        "		SET NOCOUNT ON;" & vbCrLf & _
        "		IF UPDATE(codUtilizator)" & vbCrLf & _
        "		BEGIN" & vbCrLf & _
        "			" & vbCrLf & _
        "			DECLARE @NrLiniiPrezente_LSU BIGINT" & vbCrLf & _
        "			SELECT @NrLiniiPrezente_LSU = COUNT(codUtilizator) FROM Link_Structura_Utilizatori WHERE codStructura=(SELECT codStructura FROM INSERTED)" & vbCrLf & _
        "			DECLARE @NrLiniiPrezente_LSG BIGINT" & vbCrLf & _
        "			SELECT @NrLiniiPrezente_LSG = COUNT(codGrupSecuritate) FROM Link_Structura_GrupuriSecuritate WHERE codStructura=(SELECT codStructura FROM INSERTED)" & vbCrLf & _
        "			DECLARE @String_coduriUtilizatori VARCHAR(MAX)" & vbCrLf & _
        "			IF @NrLiniiPrezente_LSU+@NrLiniiPrezente_LSG=0" & vbCrLf & _
        "			BEGIN" & vbCrLf & _
        "				UPDATE Structura SET coduriUseriCuDreptConcatenati='' WHERE codStructura=(SELECT codStructura FROM INSERTED)" & vbCrLf & _
        "			END" & vbCrLf & _
        "			ELSE" & vbCrLf & _
        "			BEGIN" & vbCrLf & _
        "				SELECT @String_coduriUtilizatori = '_'" & vbCrLf & _
        "				" & vbCrLf & _
        "				DECLARE @codUtilizator INT" & vbCrLf & _
        "				--pun owner-ul la utilizatorii cu drepturi" & vbCrLf & _
        "				SELECT @codUtilizator = codUtilizator FROM INSERTED" & vbCrLf & _
        "				SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        vbCrLf & _
        "				--pun codurile utilizatorilor de la utilizatorii cu drepturi" & vbCrLf & _
        "				DECLARE cursorLSU CURSOR FOR SELECT codUtilizator FROM Link_Structura_Utilizatori WHERE codStructura=(SELECT codStructura FROM INSERTED)" & vbCrLf & _
        "				OPEN cursorLSU" & vbCrLf & _
        "				FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "				WHILE (@@fetch_status=0)" & vbCrLf & _
        "				BEGIN" & vbCrLf & _
        "					SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "					FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "				END" & vbCrLf & _
        "				CLOSE cursorLSU" & vbCrLf & _
        "				DEALLOCATE cursorLSU " & vbCrLf & _
        vbCrLf & _
        "				--pun codurile utilizatorilor din grupurile cu drepturi" & vbCrLf & _
        "				DECLARE cursorLSG CURSOR FOR " & vbCrLf & _
        "						SELECT DISTINCT IdUtilizator " & vbCrLf & _
        "						FROM Link_Structura_GrupuriSecuritate " & vbCrLf & _
        "							INNER JOIN GrupuriSecuritateAtribuite " & vbCrLf & _
        "								 ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = Link_Structura_GrupuriSecuritate.codGrupSecuritate " & vbCrLf & _
        "						WHERE Link_Structura_GrupuriSecuritate.codStructura=(SELECT codStructura FROM INSERTED)" & vbCrLf & _
        "				OPEN cursorLSG" & vbCrLf & _
        "				FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "				WHILE (@@fetch_status=0)" & vbCrLf & _
        "				BEGIN" & vbCrLf & _
        "					SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "					FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "				END" & vbCrLf & _
        "				CLOSE cursorLSG" & vbCrLf & _
        "				DEALLOCATE cursorLSG " & vbCrLf & _
        "				" & vbCrLf & _
        "				UPDATE Structura SET coduriUseriCuDreptConcatenati=@String_coduriUtilizatori WHERE codStructura=(SELECT codStructura FROM INSERTED)" & vbCrLf & _
        "			END" & vbCrLf & _
        "		END" & vbCrLf & _
        "	END" & vbCrLf

        ' The command holds nothing but the CREATE TRIGGER, as SQL Server requires a trigger
        ' definition to be the only statement of its batch.
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Redefines the step 0024 trigger in place, so the trigger must already exist or ALTER TRIGGER
    ''' fails. This version walks every row of INSERTED whose Nivel is 100 with cursorStruct and
    ''' rebuilds the list for each such structure in turn. It reads the owner from Structura after
    ''' the update, and rows with any other Nivel are left as they are.
    ''' </summary>
    Private Sub sesiunea_274_0025____274_0026_Dalrovio_ModificTriggerStructura()
        ' The body for each structure keeps the rules of step 0024: '' when there are no link
        ' rows, otherwise '_' plus the owner, direct users and group members, each followed by
        ' '_'. cursorLSU and cursorLSG are closed and deallocated at the end of every pass, so the
        ' next structure can DECLARE them again under the same names.
        Dim comanda As String = _
        "	ALTER TRIGGER [dbo].[UpdateOwnerSet_coduriUseriCuDreptConcatenati]" & vbCrLf & _
        "		   ON [dbo].[Structura]" & vbCrLf & _
        "		   AFTER UPDATE" & vbCrLf & _
        "		AS" & vbCrLf & _
        "	BEGIN" & vbCrLf & _
        "		IF UPDATE(codUtilizator)" & vbCrLf & _
        "		BEGIN" & vbCrLf & _
        "			DECLARE @codStructura BIGINT" & vbCrLf & _
        "" & vbCrLf & _
        "			DECLARE cursorStruct CURSOR FOR SELECT codStructura FROM INSERTED WHERE Nivel=100" & vbCrLf & _
        "			OPEN cursorStruct" & vbCrLf & _
        "			FETCH cursorStruct INTO @codStructura" & vbCrLf & _
        "			WHILE (@@fetch_status=0)" & vbCrLf & _
        "				BEGIN" & vbCrLf & _
        "					DECLARE @NrLiniiPrezente_LSU BIGINT" & vbCrLf & _
        "					SELECT @NrLiniiPrezente_LSU = COUNT(codUtilizator) FROM Link_Structura_Utilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "					DECLARE @NrLiniiPrezente_LSG BIGINT" & vbCrLf & _
        "					SELECT @NrLiniiPrezente_LSG = COUNT(codGrupSecuritate) FROM Link_Structura_GrupuriSecuritate WHERE codStructura=@codStructura" & vbCrLf & _
        "					DECLARE @String_coduriUtilizatori VARCHAR(MAX)" & vbCrLf & _
        "					IF @NrLiniiPrezente_LSU+@NrLiniiPrezente_LSG=0" & vbCrLf & _
        "						BEGIN" & vbCrLf & _
        "							UPDATE Structura SET coduriUseriCuDreptConcatenati='' WHERE codStructura=@codStructura" & vbCrLf & _
        "						END" & vbCrLf & _
        "					ELSE" & vbCrLf & _
        "						BEGIN" & vbCrLf & _
        "							SELECT @String_coduriUtilizatori = '_'" & vbCrLf & _
        "							" & vbCrLf & _
        "							DECLARE @codUtilizator INT" & vbCrLf & _
        "							--pun owner-ul la utilizatorii cu drepturi" & vbCrLf & _
        "							SELECT @codUtilizator = codUtilizator FROM Structura WHERE codStructura=@codStructura" & vbCrLf & _
        "							SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        vbCrLf & _
        "							--pun codurile utilizatorilor de la utilizatorii cu drepturi" & vbCrLf & _
        "							DECLARE cursorLSU CURSOR FOR SELECT codUtilizator FROM Link_Structura_Utilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "							OPEN cursorLSU" & vbCrLf & _
        "							FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "							WHILE (@@fetch_status=0)" & vbCrLf & _
        "								BEGIN" & vbCrLf & _
        "									SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "									FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "								END" & vbCrLf & _
        "							CLOSE cursorLSU" & vbCrLf & _
        "							DEALLOCATE cursorLSU " & vbCrLf & _
        vbCrLf & _
        "							--pun codurile utilizatorilor din grupurile cu drepturi" & vbCrLf & _
        "							DECLARE cursorLSG CURSOR FOR " & vbCrLf & _
        "									SELECT DISTINCT IdUtilizator " & vbCrLf & _
        "									FROM Link_Structura_GrupuriSecuritate " & vbCrLf & _
        "										INNER JOIN GrupuriSecuritateAtribuite " & vbCrLf & _
        "											 ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = Link_Structura_GrupuriSecuritate.codGrupSecuritate " & vbCrLf & _
        "									WHERE Link_Structura_GrupuriSecuritate.codStructura=@codStructura" & vbCrLf & _
        "							OPEN cursorLSG" & vbCrLf & _
        "							FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "							WHILE (@@fetch_status=0)" & vbCrLf & _
        "								BEGIN" & vbCrLf & _
        "									SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "									FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "								END" & vbCrLf & _
        "							CLOSE cursorLSG" & vbCrLf & _
        "							DEALLOCATE cursorLSG " & vbCrLf & _
        "							" & vbCrLf & _
        "							UPDATE Structura SET coduriUseriCuDreptConcatenati=@String_coduriUtilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "						END" & vbCrLf & _
        "					FETCH cursorStruct INTO @codStructura" & vbCrLf & _
        "				END --cursorStruct" & vbCrLf & _
        "			CLOSE cursorStruct" & vbCrLf & _
        "			DEALLOCATE cursorStruct " & vbCrLf & _
        "		END" & vbCrLf & _
        "	END"

        ' ALTER TRIGGER is also sent as a command of its own, since it too must be alone in its
        ' batch.
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Removes the trigger that step 0024 created and step 0025 altered. DROP TRIGGER with no
    ''' existence test raises an error if that trigger is absent. From here on the list is kept by
    ''' the procedure and triggers of steps 0027 to 0031, which use different object names.
    ''' </summary>
    Private Sub sesiunea_274_0026____274_0027_Dalrovio_StergtriggerUpdate_coduriUseriCuDreptConcatenati_Structura()
        Dim comanda As String = "	DROP TRIGGER UpdateOwnerSet_coduriUseriCuDreptConcatenati"
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Creates SeteazaPermisiuniStructura, which takes one structure code and rebuilds that
    ''' structure's list. The triggers of steps 0028 to 0031 all call it instead of repeating the
    ''' logic, and step 0034 later replaces its body with ALTER PROCEDURE.
    ''' </summary>
    Private Sub sesiunea_274_0027____274_0028_Dalrovio_CreezProceduraStocata_PermisiuniStructura()
        ' Every append here is guarded by IS NOT NULL, because concatenating a NULL code would
        ' make the whole string NULL under the default CONCAT_NULL_YIELDS_NULL setting. A
        ' structure with no owner and direct users 3 and 5 therefore gets '_3_5_'. When there are
        ' no direct users and no linked groups, it still writes '' and ignores the owner.
        Dim comanda As String = _
        "    CREATE PROCEDURE SeteazaPermisiuniStructura" & vbCrLf & _
        "        @codStructura BIGINT" & vbCrLf & _
        "    AS" & vbCrLf & _
        "    BEGIN" & vbCrLf & _
        "        DECLARE @NrLiniiPrezente_LSU BIGINT" & vbCrLf & _
        "        SELECT @NrLiniiPrezente_LSU = COUNT(codUtilizator) FROM Link_Structura_Utilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "        DECLARE @NrLiniiPrezente_LSG BIGINT" & vbCrLf & _
        "        SELECT @NrLiniiPrezente_LSG = COUNT(codGrupSecuritate) FROM Link_Structura_GrupuriSecuritate WHERE codStructura=@codStructura" & vbCrLf & _
        "        DECLARE @String_coduriUtilizatori VARCHAR(MAX)" & vbCrLf & _
        "        IF @NrLiniiPrezente_LSU+@NrLiniiPrezente_LSG=0" & vbCrLf & _
        "            BEGIN" & vbCrLf & _
        "                UPDATE Structura SET coduriUseriCuDreptConcatenati='' WHERE codStructura=@codStructura" & vbCrLf & _
        "            END" & vbCrLf & _
        "        ELSE" & vbCrLf & _
        "            BEGIN" & vbCrLf & _
        "                SELECT @String_coduriUtilizatori = '_'" & vbCrLf & _
        "                " & vbCrLf & _
        "                DECLARE @codUtilizator INT" & vbCrLf & _
        "                --pun owner-ul la utilizatorii cu drepturi" & vbCrLf & _
        "                SELECT @codUtilizator = codUtilizator FROM Structura WHERE codStructura=@codStructura" & vbCrLf & _
        "                IF NOT @codUtilizator IS NULL " & vbCrLf & _
        "                	BEGIN" & vbCrLf & _
        "                       SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "                	END" & vbCrLf & _
        "                " & vbCrLf & _
        "                --pun codurile utilizatorilor de la utilizatorii cu drepturi" & vbCrLf & _
        "                DECLARE cursorLSU CURSOR FOR " & vbCrLf & _
        "                        SELECT codUtilizator " & vbCrLf & _
        "                        FROM Link_Structura_Utilizatori " & vbCrLf & _
        "                        WHERE codStructura=@codStructura " & vbCrLf & _
        "                OPEN cursorLSU" & vbCrLf & _
        "                FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "                WHILE (@@fetch_status=0)" & vbCrLf & _
        "                    BEGIN" & vbCrLf & _
        "                        IF NOT @codUtilizator IS NULL " & vbCrLf & _
        "                	        BEGIN" & vbCrLf & _
        "                               SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "                	        END" & vbCrLf & _
        "                        FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "                    END" & vbCrLf & _
        "                CLOSE cursorLSU" & vbCrLf & _
        "                DEALLOCATE cursorLSU " & vbCrLf & _
        "                " & vbCrLf & _
        "                --pun codurile utilizatorilor din grupurile cu drepturi" & vbCrLf & _
        "                DECLARE cursorLSG CURSOR FOR " & vbCrLf & _
        "                        SELECT DISTINCT IdUtilizator " & vbCrLf & _
        "                        FROM Link_Structura_GrupuriSecuritate " & vbCrLf & _
        "                            INNER JOIN GrupuriSecuritateAtribuite " & vbCrLf & _
        "                                 ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = Link_Structura_GrupuriSecuritate.codGrupSecuritate " & vbCrLf & _
        "                        WHERE Link_Structura_GrupuriSecuritate.codStructura=@codStructura" & vbCrLf & _
        "                OPEN cursorLSG" & vbCrLf & _
        "                FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "                WHILE (@@fetch_status=0)" & vbCrLf & _
        "                    BEGIN" & vbCrLf & _
        "                        IF NOT @codUtilizator IS NULL " & vbCrLf & _
        "                	        BEGIN" & vbCrLf & _
        "                               SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "                	        END" & vbCrLf & _
        "                        FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "                    END" & vbCrLf & _
        "                CLOSE cursorLSG" & vbCrLf & _
        "                DEALLOCATE cursorLSG " & vbCrLf & _
        "                " & vbCrLf & _
        "                UPDATE Structura SET coduriUseriCuDreptConcatenati=@String_coduriUtilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "            END" & vbCrLf & _
        "    END"
        ' CREATE PROCEDURE must also be the only statement in its batch, so the definition goes
        ' out as one command.
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Recreates the Structura update trigger as a thin loop that executes
    ''' SeteazaPermisiuniStructura for each updated row whose Nivel is 100. The procedure comes from
    ''' step 0027, which runs before this one. A call from the trigger would fail if the procedure
    ''' did not exist when the trigger fires.
    ''' </summary>
    Private Sub sesiunea_274_0028____274_0029_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___Structura()
        ' Only updates that list codUtilizator in their SET clause start the recalculation.
        ' Updates of other columns, including the procedure's own write to
        ' coduriUseriCuDreptConcatenati, pass through without work. For example, setting
        ' codUtilizator on three rows, two of them with Nivel 100, gives two EXEC calls.
        Dim comanda As String = _
        "    CREATE TRIGGER SeteazaPermisiuniStructura___Structura" & vbCrLf & _
        "           ON Structura" & vbCrLf & _
        "           AFTER UPDATE" & vbCrLf & _
        "        AS" & vbCrLf & _
        "    BEGIN" & vbCrLf & _
        "        IF UPDATE(codUtilizator)" & vbCrLf & _
        "        BEGIN" & vbCrLf & _
        "            DECLARE @codStructura BIGINT" & vbCrLf & _
        "" & vbCrLf & _
        "            DECLARE cursorStruct CURSOR FOR SELECT codStructura FROM INSERTED WHERE Nivel=100" & vbCrLf & _
        "            OPEN cursorStruct" & vbCrLf & _
        "            FETCH cursorStruct INTO @codStructura" & vbCrLf & _
        "            WHILE (@@fetch_status=0)" & vbCrLf & _
        "                BEGIN" & vbCrLf & _
        "                    EXEC SeteazaPermisiuniStructura @codStructura" & vbCrLf & _
        "                    FETCH cursorStruct INTO @codStructura" & vbCrLf & _
        "                END --cursorStruct" & vbCrLf & _
        "            CLOSE cursorStruct" & vbCrLf & _
        "            DEALLOCATE cursorStruct " & vbCrLf & _
        "        END" & vbCrLf & _
        "    END"

        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Keeps the list current when direct user links change. After rows are inserted into or
    ''' deleted from Link_Structura_Utilizatori, each affected structure is recomputed once. An
    ''' UPDATE of an existing link row does not fire this trigger, since it lists only DELETE and
    ''' INSERT.
    ''' </summary>
    Private Sub sesiunea_274_0029____274_0030_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___Link_Structura_Utilizatori()
        ' For an insert DELETED is empty, and for a delete INSERTED is empty, so the UNION ALL of
        ' both covers either event. DISTINCT then keeps one row per structure: deleting three link
        ' rows of structure 40 in one statement calls the procedure once, for 40.
        Dim comanda As String = _
        "    CREATE TRIGGER SeteazaPermisiuniStructura___Link_Structura_Utilizatori" & vbCrLf & _
       "       ON Link_Structura_Utilizatori" & vbCrLf & _
       "       AFTER DELETE, INSERT" & vbCrLf & _
        "    AS " & vbCrLf & _
        "    BEGIN" & vbCrLf & _
        "        DECLARE @codStructura BIGINT" & vbCrLf & _
        "        DECLARE cursorLSUcodStr CURSOR FOR " & vbCrLf & _
        "            SELECT DISTINCT codStructura " & vbCrLf & _
        "            FROM " & vbCrLf & _
        "                (" & vbCrLf & _
        "                        SELECT codStructura " & vbCrLf & _
        "                        FROM INSERTED " & vbCrLf & _
        "                    UNION ALL" & vbCrLf & _
        "                        SELECT codStructura " & vbCrLf & _
        "                        FROM DELETED" & vbCrLf & _
        "                ) AS xxx" & vbCrLf & _
        "        OPEN cursorLSUcodStr" & vbCrLf & _
        "        FETCH cursorLSUcodStr INTO @codStructura" & vbCrLf & _
        "        WHILE (@@fetch_status=0)" & vbCrLf & _
        "            BEGIN" & vbCrLf & _
        "                EXEC SeteazaPermisiuniStructura @codStructura" & vbCrLf & _
        "                FETCH cursorLSUcodStr INTO @codStructura" & vbCrLf & _
        "            END" & vbCrLf & _
        "        CLOSE cursorLSUcodStr" & vbCrLf & _
        "        DEALLOCATE cursorLSUcodStr " & vbCrLf & _
        "    END"

        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Follows the step 0029 pattern for Link_Structura_GrupuriSecuritate, so linking a security
    ''' group to a structure or unlinking it rebuilds that structure's list.
    ''' </summary>
    Private Sub sesiunea_274_0030____274_0031_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___Link_Structura_GrupuriSecuritate()
        ' As with the user-link trigger, updates of existing rows are ignored. Each distinct
        ' codStructura from the inserted or deleted rows is passed to SeteazaPermisiuniStructura
        ' one at a time through the cursor.
        Dim comanda As String = _
        "    CREATE TRIGGER SeteazaPermisiuniStructura___Link_Structura_GrupuriSecuritate" & vbCrLf & _
       "       ON Link_Structura_GrupuriSecuritate" & vbCrLf & _
       "       AFTER DELETE, INSERT" & vbCrLf & _
       "    AS " & vbCrLf & _
       "    BEGIN" & vbCrLf & _
       "        DECLARE @codStructura BIGINT" & vbCrLf & _
       "        DECLARE cursorLSGScodStr CURSOR FOR " & vbCrLf & _
       "            SELECT DISTINCT codStructura " & vbCrLf & _
       "            FROM " & vbCrLf & _
       "                (" & vbCrLf & _
       "                        SELECT codStructura " & vbCrLf & _
       "                        FROM INSERTED " & vbCrLf & _
       "                    UNION ALL" & vbCrLf & _
       "                        SELECT codStructura " & vbCrLf & _
       "                        FROM DELETED" & vbCrLf & _
       "                ) AS xxx" & vbCrLf & _
       "        OPEN cursorLSGScodStr" & vbCrLf & _
       "        FETCH cursorLSGScodStr INTO @codStructura" & vbCrLf & _
       "        WHILE (@@fetch_status=0)" & vbCrLf & _
       "            BEGIN" & vbCrLf & _
       "                EXEC SeteazaPermisiuniStructura @codStructura" & vbCrLf & _
       "                FETCH cursorLSGScodStr INTO @codStructura" & vbCrLf & _
       "            END" & vbCrLf & _
       "        CLOSE cursorLSGScodStr" & vbCrLf & _
       "        DEALLOCATE cursorLSGScodStr " & vbCrLf & _
       "    END"

        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Covers changes to group membership. When rows of GrupuriSecuritateAtribuite are added,
    ''' removed or get a new IdGrupuriSecuritate, every structure linked to an affected group is
    ''' recomputed.
    ''' </summary>
    Private Sub sesiunea_274_0031____274_0032_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___GrupuriSecuritateAtribuite()
        ' UPDATE(IdGrupuriSecuritate) is true for every INSERT and for an UPDATE that sets that
        ' column. A DELETE leaves INSERTED empty, and the NOT EXISTS test lets it through. The
        ' join maps old and new group IDs to structures: moving a membership row from group 5 to
        ' group 8 recomputes the structures linked to either group, and DISTINCT keeps one call
        ' per structure. An update that sets only other columns, such as IdUtilizator, recomputes
        ' nothing.
        Dim comanda As String = _
        "    CREATE TRIGGER SeteazaPermisiuniStructura___GrupuriSecuritateAtribuite" & vbCrLf & _
       "       ON GrupuriSecuritateAtribuite" & vbCrLf & _
       "       AFTER INSERT, UPDATE, DELETE" & vbCrLf & _
       "    AS " & vbCrLf & _
       "    BEGIN" & vbCrLf & _
       "        IF UPDATE(IdGrupuriSecuritate) OR NOT EXISTS (SELECT * FROM INSERTED)" & vbCrLf & _
       "           BEGIN" & vbCrLf & _
       "               DECLARE @codStructura BIGINT" & vbCrLf & _
       "               DECLARE cursorLSUcodStr CURSOR FOR " & vbCrLf & _
       "                   SELECT DISTINCT codStructura " & vbCrLf & _
       "                   FROM Link_Structura_GrupuriSecuritate" & vbCrLf & _
       "                       INNER JOIN " & vbCrLf & _
       "                           (" & vbCrLf & _
       "                                   SELECT IdGrupuriSecuritate " & vbCrLf & _
       "                                   FROM INSERTED " & vbCrLf & _
       "                               UNION ALL" & vbCrLf & _
       "                                   SELECT IdGrupuriSecuritate " & vbCrLf & _
       "                                   FROM DELETED" & vbCrLf & _
       "                           ) AS xxx" & vbCrLf & _
       "                            ON Link_Structura_GrupuriSecuritate.codGrupSecuritate = xxx.IdGrupuriSecuritate" & vbCrLf & _
       "               OPEN cursorLSUcodStr" & vbCrLf & _
       "               FETCH cursorLSUcodStr INTO @codStructura" & vbCrLf & _
       "               WHILE (@@fetch_status=0)" & vbCrLf & _
       "                   BEGIN" & vbCrLf & _
       "                       EXEC SeteazaPermisiuniStructura @codStructura" & vbCrLf & _
       "                       FETCH cursorLSUcodStr INTO @codStructura" & vbCrLf & _
       "                   END" & vbCrLf & _
       "               CLOSE cursorLSUcodStr" & vbCrLf & _
       "               DEALLOCATE cursorLSUcodStr " & vbCrLf & _
       "           END" & vbCrLf & _
       "    END"

        executeNonQuery(comanda)
    End Sub


    ''' <summary>
    ''' This step does no database work; it only sets _NecesarCreareSPDinDeconturi to True. Its
    ''' effect rests on the code that reads that field.
    ''' </summary>
    Private Sub sesiunea_274_0032____274_0033_Dalrovio_CreareSPDinDeconturi()
        _NecesarCreareSPDinDeconturi = True
    End Sub

    ''' <summary>
    ''' Rewrites stored report option values. Rows of Link_OptiuniRaportare_Structura for option
    ''' code 77 that hold 'pe categoria de lucrari' are switched to 'pe obiect'. Rows with any other
    ''' value, or for other option codes, are untouched. A second run changes nothing, because no
    ''' matching rows remain.
    ''' </summary>
    Private Sub sesiunea_274_0033____274_0034_Garvaza_UpdateValoareDefaultCentralizatoare_F1_C2()
        Dim comanda As String = "UPDATE Link_OptiuniRaportare_Structura SET Valoare='pe obiect' WHERE Valoare='pe categoria de lucrari' AND codOptiune=77"
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Replaces the body of SeteazaPermisiuniStructura so that the owner is always included. The
    ''' owner is appended before the link count is checked, and the final UPDATE runs in every case.
    ''' A structure with owner 7 and no links now gets '_7_', and one with neither owner nor links
    ''' gets '_'. The '' value is no longer written.
    ''' </summary>
    Private Sub sesiunea_274_0034____274_0035_Dalrovio_UpdatezProceduraStocata_PermisiuniStructura()
        ' The two cursors run only when the structure has at least one direct user or linked
        ' group, and their appends keep the IS NOT NULL guards. With owner 7, direct user 3 and
        ' group members 3 and 12, the result is '_7_3_3_12_'. The triggers of steps 0028 to 0031
        ' call the procedure by name, so they use the new body without being recreated.
        Dim comanda As String = _
        "    ALTER PROCEDURE [dbo].[SeteazaPermisiuniStructura]" & vbCrLf & _
        "        @codStructura BIGINT" & vbCrLf & _
        "    AS" & vbCrLf & _
        "    BEGIN" & vbCrLf & _
        "        DECLARE @NrLiniiPrezente_LSU BIGINT" & vbCrLf & _
        "        SELECT @NrLiniiPrezente_LSU = COUNT(codUtilizator) FROM Link_Structura_Utilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "        DECLARE @NrLiniiPrezente_LSG BIGINT" & vbCrLf & _
        "        SELECT @NrLiniiPrezente_LSG = COUNT(codGrupSecuritate) FROM Link_Structura_GrupuriSecuritate WHERE codStructura=@codStructura" & vbCrLf & _
        "        DECLARE @String_coduriUtilizatori VARCHAR(MAX)" & vbCrLf & _
        vbCrLf & _
        "        SELECT @String_coduriUtilizatori = '_'" & vbCrLf & _
        "        " & vbCrLf & _
        "        DECLARE @codUtilizator INT" & vbCrLf & _
        "        --pun owner-ul la utilizatorii cu drepturi" & vbCrLf & _
        "        SELECT @codUtilizator = codUtilizator FROM Structura WHERE codStructura=@codStructura" & vbCrLf & _
        "        IF NOT (@codUtilizator) IS NULL" & vbCrLf & _
        "			BEGIN" & vbCrLf & _
        "				SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "			END" & vbCrLf & _
        vbCrLf & _
        "        IF @NrLiniiPrezente_LSU+@NrLiniiPrezente_LSG>0" & vbCrLf & _
        "            BEGIN" & vbCrLf & _
        "              " & vbCrLf & _
        "                --pun codurile utilizatorilor de la utilizatorii cu drepturi" & vbCrLf & _
        "                DECLARE cursorLSU CURSOR FOR " & vbCrLf & _
        "                        SELECT codUtilizator " & vbCrLf & _
        "                        FROM Link_Structura_Utilizatori " & vbCrLf & _
        "                        WHERE codStructura=@codStructura " & vbCrLf & _
        "                OPEN cursorLSU" & vbCrLf & _
        "                FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "                WHILE (@@fetch_status=0)" & vbCrLf & _
        "                    BEGIN" & vbCrLf & _
        "						IF NOT (@codUtilizator) IS NULL" & vbCrLf & _
        "							BEGIN" & vbCrLf & _
        "								SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "							END" & vbCrLf & _
        "						FETCH cursorLSU INTO @codUtilizator" & vbCrLf & _
        "                    END" & vbCrLf & _
        "                CLOSE cursorLSU" & vbCrLf & _
        "                DEALLOCATE cursorLSU " & vbCrLf & _
        "                " & vbCrLf & _
        "                --pun codurile utilizatorilor din grupurile cu drepturi" & vbCrLf & _
        "                DECLARE cursorLSG CURSOR FOR " & vbCrLf & _
        "                        SELECT DISTINCT IdUtilizator " & vbCrLf & _
        "                        FROM Link_Structura_GrupuriSecuritate " & vbCrLf & _
        "                            INNER JOIN GrupuriSecuritateAtribuite " & vbCrLf & _
        "                                 ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = Link_Structura_GrupuriSecuritate.codGrupSecuritate " & vbCrLf & _
        "                        WHERE Link_Structura_GrupuriSecuritate.codStructura=@codStructura" & vbCrLf & _
        "                OPEN cursorLSG" & vbCrLf & _
        "                FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "                WHILE (@@fetch_status=0)" & vbCrLf & _
        "                    BEGIN" & vbCrLf & _
        "                        IF NOT (@codUtilizator) IS NULL" & vbCrLf & _
        "							BEGIN" & vbCrLf & _
        "								SELECT @String_coduriUtilizatori=@String_coduriUtilizatori+CAST(@codUtilizator AS VARCHAR(MAX))+'_'" & vbCrLf & _
        "							END" & vbCrLf & _
        "						FETCH cursorLSG INTO @codUtilizator" & vbCrLf & _
        "                    END" & vbCrLf & _
        "                CLOSE cursorLSG" & vbCrLf & _
        "                DEALLOCATE cursorLSG " & vbCrLf & _
        "                " & vbCrLf & _
        "            END" & vbCrLf & _
        "        UPDATE Structura SET coduriUseriCuDreptConcatenati=@String_coduriUtilizatori WHERE codStructura=@codStructura" & vbCrLf & _
        "    END"
        ' ALTER PROCEDURE needs the procedure from step 0027 to exist, and it must be alone in its
        ' batch.
        executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Like step 0032, this step only sets a field, _NecesarSetareDrepturiInvestitii, to True.
    ''' Nothing in the step itself rebuilds the stored lists of existing Structura rows.
    ''' </summary>
    Private Sub sesiunea_274_0035____274_0036_Dalrovio_SetezPermisiuniStructura()
        _NecesarSetareDrepturiInvestitii = True
    End Sub

    ''' <summary>
    ''' There is no work in this range, so "275" simply becomes "276". Passing the target "276"
    ''' returns it unchanged, which ends the recursion. Any other string throws, so the caller must
    ''' pass a version inside the range.
    ''' </summary>
    Private Function sesiunea_275____276(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "275"
                versiuneNoua = "276"
            Case "276"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' Each call moves exactly one case forward before recursing, so the recursion depth equals
        ' the number of steps left: "275" leads to "276", which is returned.
        Return sesiunea_275____276(versiuneNoua)
    End Function

    ''' <summary>
    ''' From "276" it runs the single step of this range and moves to "276.0001", which then becomes
    ''' "277" with no further work. Starting from "276.0001" skips the step, so the version string
    ''' passed in decides which steps still run.
    ''' </summary>
    Private Function sesiunea_276____277(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "276"
                ' If the step throws, the exception leaves this function before versiuneNoua is
                ' set, and no later step in the range runs.
                sesiunea_276_0000____276_0001_Garvaza_ModificVizibilitateF2()
                versiuneNoua = "276.0001"
            Case "276.0001"
                versiuneNoua = "277"
            Case "277"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_276____277(versiuneNoua)
    End Function

    ''' <summary>
    ''' Three calls to AdaugareVizibilitateFisierCuAtasareFisiereLaStructura that differ only in the
    ''' enum_tipuriColectii value, cast from the integers 1, 4 and 12. The other four arguments are
    ''' the same in all three calls.
    ''' </summary>
    Private Sub sesiunea_276_0000____276_0001_Garvaza_ModificVizibilitateF2()
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(32L, 100L, 100L, CType(1, GarneTo.Utilitare.enum_tipuriColectii), True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(32L, 100L, 100L, CType(4, GarneTo.Utilitare.enum_tipuriColectii), True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(32L, 100L, 100L, CType(12, GarneTo.Utilitare.enum_tipuriColectii), True)
    End Sub

    ''' <summary>
    ''' No step runs between 277 and 278. The function turns "277" into "278" and returns it, and
    ''' "278" returns at once.
    ''' </summary>
    Private Function sesiunea_277____278(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "277"
                versiuneNoua = "278"
            Case "278"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_277____278(versiuneNoua)
    End Function

    ''' <summary>
    ''' Another empty range. A sub-version string such as "278.0001" has no Case here and throws,
    ''' like any string outside 278 to 279.
    ''' </summary>
    Private Function sesiunea_278____279(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "278"
                versiuneNoua = "279"
            Case "279"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_278____279(versiuneNoua)
    End Function

    ''' <summary>
    ''' Empty range. The exception text carries the unrecognised input, so passing "279.5" throws
    ''' "Pas actualizare necunoscut: 279.5".
    ''' </summary>
    Private Function sesiunea_279____280(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "279"
                versiuneNoua = "280"
            Case "280"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_279____280(versiuneNoua)
    End Function

    ''' <summary>
    ''' Empty range. A new step would get its own sub-version Case between "280" and "281", as in
    ''' sesiunea_281____282.
    ''' </summary>
    Private Function sesiunea_280____281(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "280"
                versiuneNoua = "281"
            Case "281"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_280____281(versiuneNoua)
    End Function

    ''' <summary>
    ''' Runs two steps in a fixed order. "281" adds the report option columns and moves to
    ''' "281.0001". That value runs the date correction and moves to "281.0002", which becomes "282"
    ''' and is returned. Entering at "281.0001" runs only the date correction.
    ''' </summary>
    Private Function sesiunea_281____282(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "281"
                sesiunea_281_0000____281_0001_Garvaza_ModificOptiuniAntetRapoarte()
                versiuneNoua = "281.0001"
            Case "281.0001"
                sesiunea_281_0001____281_0002_Dalrovio_SetezDataDecont()
                versiuneNoua = "281.0002"
            Case "281.0002"
                versiuneNoua = "282"
            Case "282"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_281____282(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds the nullable columns TipOptiune to OptiuniRap and Pozitie to
    ''' Link_OptiuniRaportare_Structura, so existing rows get NULL in both. ALTER TABLE ADD fails if
    ''' the column already exists. If the first statement throws, the second is never sent.
    ''' _NrLiniiAfectate ends up holding only the value returned by the second call.
    ''' </summary>
    Private Sub sesiunea_281_0000____281_0001_Garvaza_ModificOptiuniAntetRapoarte()
        Dim comanda As String = "ALTER TABLE OptiuniRap ADD TipOptiune varchar(MAX) NULL"
        _NrLiniiAfectate = executeNonQuery(comanda)
        comanda = "ALTER TABLE Link_OptiuniRaportare_Structura ADD Pozitie bigint NULL"
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

    ''' <summary>
    ''' Hands the work to
    ''' UtilInv_2011.corectareData___Structura___Deviz___Decont___Link_Decont_Deviz, passing _cmm.
    ''' Which rows change and how is decided by that routine, not here.
    ''' </summary>
    Private Sub sesiunea_281_0001____281_0002_Dalrovio_SetezDataDecont()
        GarneTo.Utilitare.UtilInv_2011.corectareData___Structura___Deviz___Decont___Link_Decont_Deviz(_cmm)
    End Sub

    ''' <summary>
    ''' Empty range from 282 to 283. It follows the same rules as the other ranges: the target
    ''' returns itself and unknown strings throw.
    ''' </summary>
    Private Function sesiunea_282____283(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "282"
                versiuneNoua = "283"
            Case "283"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_282____283(versiuneNoua)
    End Function

    ''' <summary>
    ''' Empty range from 283 to 284. "283" becomes "284" in one recursive call, "284" returns at
    ''' once, and anything else throws.
    ''' </summary>
    Private Function sesiunea_283____284(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "283"
                versiuneNoua = "284"
            Case "284"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_283____284(versiuneNoua)
    End Function

End Class
