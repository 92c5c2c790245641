' These are the database upgrade steps that take a client database from version 188 to 203, one
' version at a time. Each sesiunea_X____Y function takes the current version string and returns
' the next one. Functions with substeps match the string in a Select Case, including intermediate
' strings such as "190.0001", run one substep Sub, and call themselves with the next string until
' the target comes back. The substep Subs send SQL through executeNonQuery and executeScalar and
' keep the latest row count in _NrLiniiAfectate. Order matters: 195 adds Fraht, 196 adds
' MonedaFraht and rewrites a procedure that inserts both, and 200 rewrites procedures that pass
' both to it.
Option Compare Text

Imports GarneTo.Utilitare.Optim

Partial Public Class updateDBClient

    ''' <summary>
    ''' Reorders ColectiiIndicatoare in three phases: move whatever holds codes 7 and 8 to fresh
    ''' high codes, rename and reposition codes 1 to 6, then insert new rows under 7 and 8. The
    ''' first two phases must run before the batch, or the INSERTs would meet rows that still hold
    ''' those codes.
    ''' </summary>
    Private Sub sesiunea_188_0002____188_0003_Mihai_Update_ColectiiIndicatoare()
        ' The free code is one above the current maximum. If that is 100 or less, the code jumps
        ' to 50000001, which keeps moved rows away from the low fixed codes. Example: codes 1..8
        ' give MAX+1 = 9, which becomes 50000001. Codes up to 50000005 give 50000006.
        Dim codColectie As Long = getLongValue(executeScalar("SELECT MAX(codColectie) as codColectie FROM ColectiiIndicatoare ")) + 1
        If codColectie <= 100 Then codColectie = 50000001
        Dim sql As String
        ' Any row already holding code 7 is moved to the free code first, so that code 7 can be
        ' inserted below with new content.
        sql = "UPDATE ColectiiIndicatoare SET codColectie=" & codColectie & " WHERE codColectie=7"
        ' _NrLiniiAfectate is overwritten by every executeNonQuery call. The next line reads the
        ' count from this move of code 7, before the move of code 8 replaces it.
        _NrLiniiAfectate = executeNonQuery(sql)
        ' The counter moves on only when exactly one row took the code. If no row had code 7, the
        ' same free code is used again for code 8, so no gap is left.
        If CInt(_NrLiniiAfectate) = 1 Then codColectie = codColectie + 1
        ' This move reuses whatever value the counter now holds: 50000002 in the example above, or
        ' 50000001 when no row had code 7.
        sql = "UPDATE ColectiiIndicatoare SET codColectie=" & codColectie & " WHERE codColectie=8"
        ' The count from this move is not checked, because no further free code is needed after
        ' it.
        _NrLiniiAfectate = executeNonQuery(sql)


        ' These INSERTs reuse codes 7 and 8, which the two moves above have just cleared. The
        ' batch goes out as one command, so the renames and inserts are sent together. Pozitie
        ' gives the display order, and each Denumire prefix matches it: code 1 goes to position 8
        ' and the new codes 7 and 8 take positions 2 and 3.
        sql = "UPDATE ColectiiIndicatoare SET Denumire='8. Norme proprii' , Pozitie=8 WHERE codColectie=1; " & vbCrLf & _
               "UPDATE ColectiiIndicatoare SET Denumire='1. Colectia 1981' , Pozitie=1 WHERE codColectie=2; " & vbCrLf & _
               "UPDATE ColectiiIndicatoare SET Denumire='4. Colectia 1999' , Pozitie=4 WHERE codColectie=3; " & vbCrLf & _
               "UPDATE ColectiiIndicatoare SET Denumire='5. Colectia 2006' , Pozitie=5 WHERE codColectie=4; " & vbCrLf & _
               "UPDATE ColectiiIndicatoare SET Denumire='7. Colectia 2010 (GarneTo)' , Pozitie=7 WHERE codColectie=5; " & vbCrLf & _
                "UPDATE ColectiiIndicatoare SET Denumire='6. Norme de Munca' , Pozitie=6 WHERE codColectie=6; " & vbCrLf & _
               "INSERT INTO  ColectiiIndicatoare (codColectie,Denumire,Pozitie) VALUES (7,'2. Colectia 1991' ,2); " & vbCrLf & _
               "INSERT INTO  ColectiiIndicatoare (codColectie,Denumire,Pozitie) VALUES (8,'3. Colectia 1993' ,3); "
        ' The two INSERTs give only codColectie, Denumire and Pozitie, so every other column of
        ' the new rows takes its table default.
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' This version has no database work and just returns the target. The same holds for 197-198,
    ''' 198-199, 199-200, 201-202 and 202-203.
    ''' </summary>
    Private Function sesiunea_189____190(ByVal versiuneVeche As String) As String
        ' versiuneVeche is ignored, so this returns "190" for any input. Unlike the Select Case
        ' steps, it never throws on an unknown string.
        Return "190"
    End Function

    ''' <summary>
    ''' Each call performs one substep and then calls itself with the next version string. The
    ''' recursion ends when the target version comes back unchanged. A version this step does not
    ''' know throws, so the upgrade stops instead of skipping work. A run that starts from an
    ''' intermediate string such as "190.0001" picks up at that substep.
    ''' </summary>
    Private Function sesiunea_190____191(ByVal versiuneVeche As String) As String
        ' Each branch that does not return sets versiuneNoua before the recursive call at the end
        ' of the function.
        Dim versiuneNoua As String
        ' Under Option Compare Text these Case labels use text comparison. The version strings are
        ' only digits and dots, so the matches work the same as an exact match.
        Select Case versiuneVeche
            Case "190"
                ' The substep runs before versiuneNoua is set. If it throws, the exception leaves
                ' this function and the recursion stops at "190".
                sesiunea_190_0000____190_0001_Mihai_Curatenie_in_indicatoare_si_resurse()
                versiuneNoua = "190.0001"
            Case "190.0001"
                ' This branch does no work. It only maps the last intermediate string to the
                ' target version.
                versiuneNoua = "191"
            Case "191"
                ' Returning the input, which is "191" here, is what ends the recursion and hands
                ' the target back to the first caller.
                Return versiuneVeche
            Case Else
                ' The message includes the rejected string, so a log shows exactly where the chain
                ' stopped.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' Trace for "190": the first call runs the substep and calls itself with "190.0001". That
        ' call passes "191", and the third call returns "191" back up through all three.
        Return sesiunea_190____191(versiuneNoua)
    End Function

    ''' <summary>
    ''' Four separate DELETE commands run in order. After the Sub ends, _NrLiniiAfectate holds only
    ''' the count from the last one, the Utilaj delete.
    ''' </summary>
    Private Sub sesiunea_190_0000____190_0001_Mihai_Curatenie_in_indicatoare_si_resurse()
        Dim sql As String

        ' If no chapter has this code, the DELETE affects zero rows and raises no error.
        sql = "DELETE FROM Capitole WHERE codCapitol=60019"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Both bounds are inclusive, so 63566 and 64236 are removed too.
        sql = "DELETE FROM Variante WHERE codVarianta>=63566 AND codVarianta<=64236"
        ' Example: the bounds keep 671 codes, 63566 through 64236. Only those codes that exist are
        ' deleted.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Only rows with no link in Link_Variante_Manopera are deleted. A listed code that is
        ' still in use stays.
        sql = "DELETE FROM Manopera FROM Manopera M LEFT JOIN Link_Variante_Manopera L " & _
              "ON M.codManopera=L.codManopera WHERE L.codManopera Is NULL AND M.codManopera IN (20000256,20000257,20000258)"
        ' The statement uses the T-SQL DELETE ... FROM join form. The LEFT JOIN keeps every
        ' Manopera row and fills L with NULL where no link matches, and L.codManopera Is NULL
        ' keeps just those rows. An IN code with no Manopera row is simply not matched.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' As with Manopera, a Utilaj row goes only if no Link_Variante_Utilaj row refers to it.
        ' The code range is inclusive at both ends.
        sql = "DELETE FROM Utilaj FROM Utilaj U LEFT JOIN Link_Variante_Utilaj L " & _
              "ON U.codUtilaj=L.codUtilaj WHERE L.codUtilaj Is NULL AND U.codUtilaj >=20000500 AND U.codutilaj<=20000545"
        ' A Utilaj row with one or more links produces only non-NULL joined rows, so none of them
        ' passes the NULL filter and the row stays.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Two substeps run in a fixed order: the MaterialTehnologic range delete, then the single
    ''' Indicatoare delete. Starting from "191", four calls run in all ("191", "191.0001",
    ''' "191.0002", "192").
    ''' </summary>
    Private Function sesiunea_191____192(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "191"
                sesiunea_191_0000____191_0001_Mihai_Curatenie_in_indicatoare_si_resurse()
                versiuneNoua = "191.0001"
            Case "191.0001"
                ' This branch runs either right after the first substep in the same chain or when
                ' a run starts from "191.0001". In the second case the first substep is not
                ' repeated.
                sesiunea_191_0001____191_0002_Mihai_Curatenie2_in_indicatoare_si_resurse()
                versiuneNoua = "191.0002"
            Case "191.0002"
                versiuneNoua = "192"
            Case "192"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_191____192(versiuneNoua)
    End Function

    Private Sub sesiunea_191_0000____191_0001_Mihai_Curatenie_in_indicatoare_si_resurse()
        Dim sql As String
        ' This deletes the whole inclusive range, with no check for links to other tables.
        sql = "DELETE FROM MaterialTehnologic FROM MaterialTehnologic M " & _
              "WHERE M.codMaterial >=20020605 AND M.codMaterial<=20020782"
        ' The second FROM only gives the table its alias M. No join is involved, so every row in
        ' the range is chosen, whatever refers to it.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_191_0001____191_0002_Mihai_Curatenie2_in_indicatoare_si_resurse()
        Dim sql As String
        ' This removes at most the rows with this one code. Zero rows is not an error.
        sql = "DELETE FROM Indicatoare WHERE codIndicator=10470000"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' This step has one substep, and that substep works on the file system, not the database.
    ''' </summary>
    Private Function sesiunea_192____193(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "192"
                ' The substep catches every exception, so this branch always reaches "192.0001"
                ' and the chain goes on to "193".
                sesiunea_192_0000____192_0001_Claudiu_IncercareStergereHelpVechi()
                versiuneNoua = "192.0001"
            Case "192.0001"
                versiuneNoua = "193"
            Case "193"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_192____193(versiuneNoua)
    End Function

    Private Sub sesiunea_192_0000____192_0001_Claudiu_IncercareStergereHelpVechi()
        ' Any failure while deleting the help file is swallowed, so the file being locked or
        ' read-only does not stop the database upgrade. The Exists check avoids touching a file
        ' that is not there.
        Try
            ' The path is built relative to the folder the application started from, by plain
            ' string concatenation.
            Dim numeFisier As String = Application.StartupPath & "\Help\Help_ISDP_2009.chm"
            ' File.Exists also returns False when the path cannot be checked, for example without
            ' permission. In that case the file is left in place and nothing is thrown.
            If System.IO.File.Exists(numeFisier) Then System.IO.File.Delete(numeFisier)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This step has a single substep that adds one collection.
    ''' </summary>
    Private Function sesiunea_193____194(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "193"
                sesiunea_193_0000____193_0001_Mihai_Update_ColectiiEnel()
                versiuneNoua = "193.0001"
            Case "193.0001"
                versiuneNoua = "194"
            Case "194"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_193____194(versiuneNoua)
    End Function

    Private Sub sesiunea_193_0000____193_0001_Mihai_Update_ColectiiEnel()
        ' MAX is read before the move. Example: if step 188 left rows at 50000001 and 50000002,
        ' MAX+1 is 50000003, and a row holding code 9 goes there. A table with only codes 1 to 8
        ' gives 9, which is raised to 50000001.
        Dim codColectie As Long = getLongValue(executeScalar("SELECT MAX(codColectie) as codColectie FROM ColectiiIndicatoare ")) + 1
        If codColectie <= 100 Then codColectie = 50000001
        Dim sql As String
        ' This frees code 9 for the INSERT below. It uses the same MAX+1 rule, with a floor of
        ' 50000001.
        sql = "UPDATE ColectiiIndicatoare SET codColectie=" & codColectie & " WHERE codColectie=9"
        ' Only one code is freed here, so the row count is not checked and no counter is advanced.
        _NrLiniiAfectate = executeNonQuery(sql)
        ' Code 1 moves to position 9, and the new code 9 takes position 8. Together with the move
        ' above, this runs the same pattern as the 188 step: free the code, then insert it.
        sql = "UPDATE ColectiiIndicatoare SET Denumire='9. Norme proprii' , Pozitie=9 WHERE codColectie=1; " & vbCrLf & _
              "INSERT INTO  ColectiiIndicatoare (codColectie,Denumire,Pozitie) VALUES (9,'8. Colectia Enel' ,8); "
        ' As in the 188 batch, each Denumire prefix matches its Pozitie: "9." goes with 9 and "8."
        ' goes with 8.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' This step has no substeps. "194" maps straight to "195", which the second call returns.
    ''' </summary>
    Private Function sesiunea_194____195(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "194"
                versiuneNoua = "195"
            Case "195"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_194____195(versiuneNoua)
    End Function

    Private Function sesiunea_195____196(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "195"
                ' This substep adds the Fraht column that steps 196 and 200 then rely on.
                sesiunea_195_0000____195_0001_Mihai_Adaug_Fraht_Materiale()
                versiuneNoua = "195.0001"
            Case "195.0001"
                versiuneNoua = "196"
            Case "196"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_195____196(versiuneNoua)
    End Function

    Private Sub sesiunea_195_0000____195_0001_Mihai_Adaug_Fraht_Materiale()
        Dim sql As String
        ' The new column is nullable, so existing materials get NULL freight. If the column
        ' already exists, the ALTER fails and this substep throws.
        sql = "ALTER TABLE MaterialTehnologic ADD Fraht FLOAT"
        ' The ALTER runs on its own. Its outcome decides whether the chain reaches "195.0001".
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' The first substep has an empty body, so going from "196" to "196.0001" does no database
    ''' work. All the work of this step happens at "196.0001".
    ''' </summary>
    Private Function sesiunea_196____197(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "196"
                sesiunea_196_0000____196_0001_Claudiu_Adaug_Fraht_ProceduriStocate()
                versiuneNoua = "196.0001"
            Case "196.0001"
                sesiunea_196_0001____196_0002_Claudiu_Adaug_MonedaFraht_MaterialTehnologic_ProceduriStocate()
                versiuneNoua = "196.0002"
            Case "196.0002"
                versiuneNoua = "197"
            Case "197"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_196____197(versiuneNoua)
    End Function

    ''' <summary>
    ''' This Sub has no statements, so calling it changes nothing.
    ''' </summary>
    Private Sub sesiunea_196_0000____196_0001_Claudiu_Adaug_Fraht_ProceduriStocate()
    End Sub

    ''' <summary>
    ''' Two commands run in order: the column add, then the procedure rewrite. If the ALTER TABLE
    ''' throws, the procedure is not changed and the chain stops at "196.0001".
    ''' </summary>
    Private Sub sesiunea_196_0001____196_0002_Claudiu_Adaug_MonedaFraht_MaterialTehnologic_ProceduriStocate()
        Dim sql As String
        ' MonedaFraht, and Fraht from step 195, must exist before the ALTER PROCEDURE below,
        ' because the procedure's INSERT names both columns. This ordering is why the column and
        ' the procedure change sit in the same substep.
        sql = "ALTER TABLE MaterialTehnologic ADD MonedaFraht varchar(255)"
        ' A database where MonedaFraht already exists makes this ALTER fail, and the exception
        ' leaves the upgrade chain.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' This procedure converts a price backwards to Pret449. The divisor multiplies the CAEN
        ' indices, which are stored as percentages, and divides by 10^8. Example: 90-92=200, and
        ' 92-97, 97-2000 and the current index are all 100, with prefixPretRef < 21. The divisor
        ' is 200*100*100*100/10^8 = 2, so a price of 50 lei gives Pret449 = 25. When prefixPretRef
        ' is 21 or more, one more factor 00-05/100 enters. The PretMaterialTehnologic SELECT
        ' further down multiplies by the same chain, so the reference period gets PretLei back.
        sql = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf & _
        "   @codMaterial bigint,    " & vbCrLf & _
        "	@Denumire varchar(255),    " & vbCrLf & _
        "	@Pret FLOAT,    " & vbCrLf & _
        "	@Moneda varchar(255),    " & vbCrLf & _
        "	@Greutate FLOAT,    " & vbCrLf & _
        "	@Fraht FLOAT,    " & vbCrLf & _
        "	@MonedaFraht varchar(255),    " & vbCrLf & _
        "	@codCAEN bigint,    " & vbCrLf & _
        "	@codCPSA bigint,    " & vbCrLf & _
        "	@codLista bigint = NULL,    " & vbCrLf & _
        "	@Raport FLOAT = NULL,    " & vbCrLf & _
        "	@codEx varchar(255),    " & vbCrLf & _
        "	@UM varchar(255) " & vbCrLf & _
        "AS    " & vbCrLf & _
        "BEGIN    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SET NOCOUNT ON;    " & vbCrLf & _
        "" & vbCrLf & _
        "	DECLARE @Pozitie bigint    " & vbCrLf & _
        "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
        "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
        "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
        "	DECLARE @indice00_05 FLOAT   " & vbCrLf & _
        "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
        "	DECLARE @pret449 FLOAT   " & vbCrLf & _
        "DECLARE @DataPretRef datetime   " & vbCrLf & _
        "	DECLARE @PretLei FLOAT " & vbCrLf & _
        "	DECLARE @cursEuro FLOAT " & vbCrLf & _
        "	DECLARE @prefixPretRef bigint " & vbCrLf & _
        "" & vbCrLf & _
        "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf & _
        "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
        "	   " & vbCrLf & _
        "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
        "	   " & vbCrLf & _
        "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
        "	WHERE codCAEN = @codCAEN AND PrefixData= @prefixPretRef   " & vbCrLf & _
        "	 " & vbCrLf & _
        "	SET @PretLei = @Pret " & vbCrLf & _
        "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        "	BEGIN " & vbCrLf & _
        "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
        "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
        "				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
        " " & vbCrLf & _
        "		SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
        "	END " & vbCrLf & _
        "   " & vbCrLf & _
        "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)   " & vbCrLf & _
        "   " & vbCrLf & _
        "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449)    " & vbCrLf & _
        "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449)    " & vbCrLf & _
        "" & vbCrLf & _
        "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
        "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
        "" & vbCrLf & _
        "	INSERT INTO PretMaterialTehnologic" & vbCrLf & _
        "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
        "	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
        "				IndiceCAEN.PrefixData, " & vbCrLf & _
        "				'lei' AS Moneda, " & vbCrLf & _
        "				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
        "					 * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf & _
        "	FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
        "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
        "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
        "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
        "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
        "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf & _
        "" & vbCrLf & _
        "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        "	BEGIN " & vbCrLf & _
        "		UPDATE    PretMaterialTehnologic" & vbCrLf & _
        "		SET              Pret = @Pret, Moneda = 'euro'" & vbCrLf & _
        "		WHERE     (codMaterial = @codMaterial)" & vbCrLf & _
        "	END " & vbCrLf & _
        "   " & vbCrLf & _
        "	IF @codLista IS NOT NULL   " & vbCrLf & _
        "	BEGIN   " & vbCrLf & _
        "" & vbCrLf & _
        "		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
        "		WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		IF @Pozitie IS NULL    " & vbCrLf & _
        "			SET @Pozitie = 1    " & vbCrLf & _
        "		ELSE    " & vbCrLf & _
        "			SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
        "		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		DECLARE @tipLista bigint    " & vbCrLf & _
        "		    " & vbCrLf & _
        "		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
        "		WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	    " & vbCrLf & _
        "		IF @tipLista = 0    " & vbCrLf & _
        "			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	END   " & vbCrLf & _
        "" & vbCrLf & _
        "	SELECT @codMaterial" & vbCrLf & _
        "" & vbCrLf & _
        "END" & vbCrLf

        ' Flow of the procedure: a euro price is converted with the CursEuro row that has the
        ' latest Data not after today, because DATEDIFF(day,Data,GETDATE())>=0 drops future dates.
        ' Example: 10 euro at a rate of 5 gives 50 lei and, with divisor 2, Pret449 25.
        ' PretMaterialTehnologic then gets one 'lei' row for each PrefixData found in both
        ' IndiceCAEN and IndexReferinta. The euro UPDATE then sets every row of that material to
        ' 10 'euro'. A list entry goes at MAX(Pozitie)+1, or at 1 on an empty list, and a Tip of 0
        ' becomes 1.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' This is a pass-through step: it returns the target version without running anything.
    ''' </summary>
    Private Function sesiunea_197____198(ByVal versiuneVeche As String) As String
        Return "198"
    End Function

    Private Function sesiunea_198____199(ByVal versiuneVeche As String) As String
        ' As with the other fixed-return steps, versiuneVeche is not read, so the result is "199"
        ' for any input.
        Return "199"
    End Function

    Private Function sesiunea_199____200(ByVal versiuneVeche As String) As String
        Return "200"
    End Function

    ''' <summary>
    ''' This step has one substep, which rewrites two stored procedures.
    ''' </summary>
    Private Function sesiunea_200____201(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "200"
                sesiunea_200_0000____200_0001_Claudiu_Adaug_Fraht_ProceduriStocateListeAnexe()
                versiuneNoua = "200.0001"
            Case "200.0001"
                versiuneNoua = "201"
            Case "201"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_200____201(versiuneNoua)
    End Function

    ''' <summary>
    ''' Two ALTER PROCEDURE commands run in order. Unlike the other substeps, neither row count is
    ''' stored in _NrLiniiAfectate.
    ''' </summary>
    Private Sub sesiunea_200_0000____200_0001_Claudiu_Adaug_Fraht_ProceduriStocateListeAnexe()

        ' Existing-name branch of addMaterialOfertaListaAnexe: @nr counts the materials whose
        ' Denumire equals the offer name. When @nr is not zero, @codMaterial is replaced by a
        ' matching code, the last one assigned if several match. A link to the offer material is
        ' added only if that pair is missing. When @codLista is set, a list row is added only if
        ' the material is not already in the list, at MAX(Pozitie)+1, or at 1 on an empty list.
        Dim comandaSQL As String

        ' This procedure calls addMaterialTehnologicNouLista with @Fraht and @MonedaFraht, so it
        ' relies on the 196 step having altered that procedure first. All work sits inside IF
        ' @tipLista = 0 OR 1. A NULL or unknown @codLista leaves @tipLista NULL, and then nothing
        ' is inserted.
        comandaSQL = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]    " & vbCrLf & _
        "	@codMaterial bigint,    " & vbCrLf & _
        "	@codLista bigint = null,    " & vbCrLf & _
        "	@codMaterialOferta bigint,    " & vbCrLf & _
        "	@codPretMaterialOferta bigint,    " & vbCrLf & _
        "	@denumMaterialOferta varchar(255),    " & vbCrLf & _
        "	@Greutate FLOAT,    " & vbCrLf & _
        "	@Fraht FLOAT,    " & vbCrLf & _
        "	@MonedaFraht varchar(255),    " & vbCrLf & _
        "	@codEx varchar(255),    " & vbCrLf & _
        "	@raportMaterialLista FLOAT = null   " & vbCrLf & _
        "AS   " & vbCrLf & _
        "BEGIN    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SET NOCOUNT ON;    " & vbCrLf & _
        "	DECLARE @tipLista bigint    " & vbCrLf & _
        "	DECLARE @UM varchar(255)    " & vbCrLf & _
        "	DECLARE @Pozitie bigint    " & vbCrLf & _
        "	DECLARE @codCAEN bigint    " & vbCrLf & _
        "	DECLARE @codCPSA bigint    " & vbCrLf & _
        "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
        "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
        "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
        "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
        "	DECLARE @pret449 FLOAT   " & vbCrLf & _
        "	DECLARE @nr bigint    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista    " & vbCrLf & _
        "    " & vbCrLf & _
        "	IF @tipLista = 0 OR @tipLista = 1    " & vbCrLf & _
        "	BEGIN    " & vbCrLf & _
        "		SELECT @nr = COUNT(codMaterial) FROM MaterialTehnologic     " & vbCrLf & _
        "		WHERE Denumire = @denumMaterialOferta    " & vbCrLf & _
        "	        " & vbCrLf & _
        "       if @nr <> 0 " & vbCrLf & _
        "		   SELECT @codMaterial = codMaterial FROM MaterialTehnologic     " & vbCrLf & _
        "		   WHERE Denumire = @denumMaterialOferta    " & vbCrLf & _
        "	        " & vbCrLf & _
        "		IF @nr <> 0    " & vbCrLf & _
        "		BEGIN    " & vbCrLf & _
        "			IF NOT EXISTS(    " & vbCrLf & _
        "						SELECT * FROM Link_MaterialTehnologic_MaterialOferta     " & vbCrLf & _
        "						WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta    " & vbCrLf & _
        "						)    " & vbCrLf & _
        "				INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
        "				VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbCrLf & _
        "    " & vbCrLf & _
        "			IF @codLista IS NOT NULL   " & vbCrLf & _
        "			BEGIN   " & vbCrLf & _
        "				IF NOT EXISTS (    " & vbCrLf & _
        "								SELECT * FROM Link_ListaResurse_Material    " & vbCrLf & _
        "								WHERE codMaterial = @codMaterial AND codListaResurse = @codLista    " & vbCrLf & _
        "							)    " & vbCrLf & _
        "				BEGIN    " & vbCrLf & _
        "					SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
        "					WHERE codListaResurse = @codLista    " & vbCrLf & _
        "					    " & vbCrLf & _
        "					IF @Pozitie IS NULL    " & vbCrLf & _
        "						SET @Pozitie = 1    " & vbCrLf & _
        "					ELSE	    " & vbCrLf & _
        "						SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
        "	    " & vbCrLf & _
        "					INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
        "					VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)    " & vbCrLf & _
        "	    " & vbCrLf & _
        "				END    " & vbCrLf & _
        "			END	   " & vbCrLf & _
        "		END    " & vbCrLf & _
        "		ELSE    " & vbCrLf & _
        "		BEGIN    " & vbCrLf & _
        "			   " & vbCrLf & _
        "    " & vbCrLf & _
        "			-- obtinerea codurilor CAEN si CPSA    " & vbCrLf & _
        "			SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbCrLf & _
        "			    " & vbCrLf & _
        "			IF @codCAEN IS NULL    " & vbCrLf & _
        "			BEGIN    " & vbCrLf & _
        "				SET @codCAEN = 0    " & vbCrLf & _
        "				SET @codCPSA = 0    " & vbCrLf & _
        "			END    " & vbCrLf & _
        "			ELSE    " & vbCrLf & _
        "			BEGIN    " & vbCrLf & _
        "				SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta    " & vbCrLf & _
        "				IF @codCPSA IS NULL    " & vbCrLf & _
        "					SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN    " & vbCrLf & _
        "			END    " & vbCrLf & _
        "" & vbCrLf & _
        "			" & vbCrLf & _
        "			DECLARE @Moneda varchar(255)    " & vbCrLf & _
        "			DECLARE @Pret FLOAT    			" & vbCrLf & _
        "                 " & vbCrLf & _
        "			SELECT @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta    " & vbCrLf & _
        "    " & vbCrLf & _
        "			-- obtinere UM    " & vbCrLf & _
        "			SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta   " & vbCrLf & _
        "" & vbCrLf & _
        "			" & vbCrLf & _
        "			EXEC addMaterialTehnologicNouLista" & vbCrLf & _
        "						@codMaterial = @codMaterial,    " & vbCrLf & _
        "						@Denumire = @denumMaterialOferta,   " & vbCrLf & _
        "						@Pret = @Pret,    " & vbCrLf & _
        "						@Moneda = @Moneda,    " & vbCrLf & _
        "						@Greutate = @Greutate,    " & vbCrLf & _
        "						@Fraht = @Fraht,    " & vbCrLf & _
        "						@MonedaFraht = @MonedaFraht,    " & vbCrLf & _
        "						@codCAEN = @codCAEN,    " & vbCrLf & _
        "						@codCPSA = @codCPSA,    " & vbCrLf & _
        "						@codLista = @codLista,    " & vbCrLf & _
        "						@Raport = @RaportMaterialLista,    " & vbCrLf & _
        "						@codEx = @codEx,    " & vbCrLf & _
        "						@UM = @UM " & vbCrLf & _
        "" & vbCrLf & _
        "			EXEC adaugaConexiuneMatOfMatTehn" & vbCrLf & _
        "				@codMaterialOferta = @codMaterialOferta, " & vbCrLf & _
        "				@codMaterial = @codMaterial, " & vbCrLf & _
        "				@Raport = 1.0 " & vbCrLf & _
        "    " & vbCrLf & _
        "" & vbCrLf & _
        "				    " & vbCrLf & _
        "		END    " & vbCrLf & _
        "		   " & vbCrLf & _
        "		IF @codLista IS NOT NULL   " & vbCrLf & _
        "		BEGIN   " & vbCrLf & _
        "			SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
        "			WHERE codListaResurse = @codLista    " & vbCrLf & _
        "	    " & vbCrLf & _
        "			IF @tipLista = 0    " & vbCrLf & _
        "				UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
        "		END   " & vbCrLf & _
        "	END    " & vbCrLf & _
        "END  "
        ' New-name branch: with no Link_MaterialOferta_CPSA row, codCAEN and codCPSA both become
        ' 0. With a CAEN but no CPSA, the first CPSA row for that CAEN is used. Price and currency
        ' come from PretMaterialOferta, and UM comes from MaterialOferta. The passed @codMaterial
        ' is kept for the new material. addMaterialTehnologicNouLista already adds the list row
        ' and raises Tip from 0 to 1, so the final Tip check then finds 1 and updates nothing.
        executeNonQuery(comandaSQL)

        ' This procedure runs the reverse of addMaterialTehnologicNouLista. It takes Pret449 and
        ' multiplies it forward by the same index chain. Unlike that procedure, it never touches
        ' Link_ListaResurse_Material or ListaResurse.
        comandaSQL = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf & _
        "	@codMaterial bigint,    " & vbCrLf & _
        "	@Denumire varchar(255),    " & vbCrLf & _
        "	@Pret449 FLOAT,    " & vbCrLf & _
        "	@Moneda varchar(255),    " & vbCrLf & _
        "	@Greutate FLOAT,    " & vbCrLf & _
        "	@Fraht FLOAT,    " & vbCrLf & _
        "	@MonedaFraht varchar(255),    " & vbCrLf & _
        "	@codCAEN bigint,    " & vbCrLf & _
        "	@codCPSA bigint,    	" & vbCrLf & _
        "	@codEx varchar(255),    " & vbCrLf & _
        "	@UM varchar(255)    " & vbCrLf & _
        "AS    " & vbCrLf & _
        "BEGIN    " & vbCrLf & _
        "	    " & vbCrLf & _
        "	SET NOCOUNT ON;    " & vbCrLf & _
        "    " & vbCrLf & _
        "	DECLARE @Pozitie bigint    " & vbCrLf & _
        "	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
        "	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
        "	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
        "	DECLARE @indice00_05 FLOAT   " & vbCrLf & _
        "	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
        "	DECLARE @pret FLOAT   " & vbCrLf & _
        "   DECLARE @DataPretRef datetime   " & vbCrLf & _
        "	DECLARE @PretLei FLOAT " & vbCrLf & _
        "	DECLARE @cursEuro FLOAT " & vbCrLf & _
        "   DECLARE @prefixPretRef bigint " & vbCrLf & _
        "" & vbCrLf & _
        "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05]    " & vbCrLf & _
        "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
        " " & vbCrLf & _
        "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & _
        " " & vbCrLf & _
        "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
        "	WHERE codCAEN = @codCAEN AND PrefixData=@prefixPretRef   " & vbCrLf & _
        "	" & vbCrLf & _
        "	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000* (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) *@indice2000_now)/100000000)    " & vbCrLf & _
        "" & vbCrLf & _
        "	SET @PretLei = @Pret " & vbCrLf & _
        "	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        "	BEGIN " & vbCrLf & _
        "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
        "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
        "				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
        " " & vbCrLf & _
        "		SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
        "	END " & vbCrLf & _
        "	" & vbCrLf & _
        "   " & vbCrLf & _
        "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449)    " & vbCrLf & _
        "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449)    " & vbCrLf & _
        "    " & vbCrLf & _
        "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
        "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
        "" & vbCrLf & _
        "	INSERT INTO PretMaterialTehnologic" & vbCrLf & _
        "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
        "	SELECT     MaterialTehnologic.codMaterial, " & vbCrLf & _
        "				IndiceCAEN.PrefixData, " & vbCrLf & _
        "				'lei' AS Moneda, " & vbCrLf & _
        "				MaterialTehnologic.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
        "					 * (CAEN.[97-2000] / 100)) * (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * (IndiceCAEN.Valoare / 100) ) AS Pret" & vbCrLf & _
        "	FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
        "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
        "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
        "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
        "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
        "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbCrLf & _
        "   " & vbCrLf & _
        "" & vbCrLf & _
        "	SELECT @codMaterial" & vbCrLf & _
        "    " & vbCrLf & _
        "END" & vbCrLf
        ' addMaterialTehnologicNou has no list parameters. Every PretMaterialTehnologic row it
        ' writes stays in 'lei', because it has no euro UPDATE. Example with the indices used for
        ' step 196: Pret449 25 times a multiplier of 2 gives 50 for the reference period. SELECT
        ' @codMaterial returns the code as a one-row result set.
        executeNonQuery(comandaSQL)

    End Sub

    Private Function sesiunea_201____202(ByVal versiuneVeche As String) As String
        ' Like the other fixed-return steps, this returns "202" for any input, with no database
        ' work.
        Return "202"
    End Function

    Private Function sesiunea_202____203(ByVal versiuneVeche As String) As String
        Return "203"
    End Function

End Class
