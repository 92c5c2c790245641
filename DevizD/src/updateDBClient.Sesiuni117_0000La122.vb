' Database upgrade steps that take this updateDBClient from version 117 through 122. The
' sesiunea_X____Y functions take the current version string, run the step that leaves that
' version, and call themselves with the next version string until they reach and return the target
' version. A string that is not in their Case list raises an exception. Most steps build SQL text
' and send it through Me.executeNonQuery, storing each result in the shared field
' _NrLiniiAfectate, which every call overwrites. Some steps take their scripts from
' clsProceduriStocateStringuri or change the registry. Option Compare Text makes the string
' comparisons here case-insensitive, including the Select Case on version strings.
Option Compare Text
Imports GarneTo.Utilitare
Partial Public Class updateDBClient

    ''' <summary>
    ''' Delegates entirely to AdaugaOptiuneRaportareBoolean, passing option id 76 and four literal
    ''' texts; no other method in this file reads that id.
    ''' </summary>
    Private Sub sesiunea_117_0000____117_0001_gaby_AdaugOptiuneDeRaportare()
        AdaugaOptiuneRaportareBoolean(76L, "Articole_Fara_Cantitate_Afisare", "Articole cu cantitate nula sau zero", "Descriere optiune", "Afisare")
    End Sub
    Private Sub sesiunea_117_0001____117_0002_ion_AdaugC1F6PeToateInvestitiile()
        ' Clears every visibility rule for files 1 and 36 whose range from NivelStructuraMinim to
        ' NivelStructuraMaxim contains the Investitie level, so the inserts below become the only
        ' rules for those files at that level. The enum is concatenated into the SQL as its
        ' numeric value.
        Dim sTxtSql As String = "DELETE FROM FisierVizivbilitate WHERE (" & enum_NivelStructuri.Investitie & " BETWEEN FisierVizivbilitate.NivelStructuraMinim " & _
                                 "                                      AND FisierVizivbilitate.NivelStructuraMaxim) AND (FisierVizivbilitate.codFisier IN (1, 36))"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        ' Inserts four rules in one batch: files 1 and 36, each for TipColectie 1 and 4. Minimum
        ' and maximum are both Investitie, so each range holds only that level. Vizibil is written
        ' as the string 'true'.
        sTxtSql = " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                  " VALUES(1, " & enum_NivelStructuri.Investitie & " ," & enum_NivelStructuri.Investitie & " , " & 1 & " , 'true');" & vbCrLf & _
                  " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                  " VALUES(36, " & enum_NivelStructuri.Investitie & " ," & enum_NivelStructuri.Investitie & " , " & 1 & " , 'true');" & vbCrLf & _
                  " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                  " VALUES(1, " & enum_NivelStructuri.Investitie & " ," & enum_NivelStructuri.Investitie & " , " & 4 & " , 'true');" & vbCrLf & _
                  " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                  " VALUES(36, " & enum_NivelStructuri.Investitie & " ," & enum_NivelStructuri.Investitie & " , " & 4 & " , 'true');"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        ' Removes existing links between Investitie-level structures and files 1 or 36 before they
        ' are rebuilt. The join now sees only the rules inserted above, so only structures whose
        ' TipColectie is 1 or 4 lose their links, and links of other collection types stay.
        ' Deleting before the insert keeps the rebuilt links from being doubled.
        sTxtSql = " DELETE FROM Link_Structura_Fisier" & vbCrLf & _
                  " FROM  Link_Structura_Fisier INNER JOIN" & vbCrLf & _
                  "              Structura ON Link_Structura_Fisier.codStructura = Structura.codStructura INNER JOIN" & vbCrLf & _
                  "              FisierVizivbilitate ON Link_Structura_Fisier.codFisier = FisierVizivbilitate.codFisier " & vbCrLf & _
                  vbTab & vbTab & vbTab & "   AND Structura.TipColectie = FisierVizivbilitate.TipColectie" & vbCrLf & _
                  " WHERE (" & enum_NivelStructuri.Investitie & " BETWEEN FisierVizivbilitate.NivelStructuraMinim AND FisierVizivbilitate.NivelStructuraMaxim) " & vbCrLf & _
                  "       AND (FisierVizivbilitate.codFisier IN (1, 36)) And Nivel = " & enum_NivelStructuri.Investitie
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        ' Rebuilds one link for each pair of an Investitie-level structure and a rule with the
        ' same TipColectie. A structure of TipColectie 1 gets links to files 1 and 36, and the
        ' same holds for TipColectie 4. Example: three such structures of type 4 give six new
        ' rows.
        sTxtSql = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & vbTab & "SELECT Structura.codStructura, FisierVizivbilitate.codFisier" & vbCrLf & _
                  vbTab & "FROM FisierVizivbilitate INNER JOIN" & vbCrLf & _
                  vbTab & "                                 Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & vbCrLf & _
                  vbTab & "WHERE  (" & enum_NivelStructuri.Investitie & " BETWEEN NivelStructuraMinim AND NivelStructuraMaxim) AND  (FisierVizivbilitate.codFisier IN (1, 36))           And Nivel = " & enum_NivelStructuri.Investitie
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
    End Sub
    ''' <summary>
    ''' Has no body; nothing runs for this step.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune118()

    End Sub
    ''' <summary>
    ''' Runs each Case's step and then recurses with the version that step leads to, stopping when
    ''' the input equals the target. Trace: "118" runs sesiunea_LansareVersiune119, recurses with
    ''' "119", and that call returns "119". Any other input throws, including a newer version.
    ''' </summary>
    Private Function sesiunea_118____119(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "118"
                sesiunea_LansareVersiune119()

                Return sesiunea_118____119("119")
            Case "119"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty, but sesiunea_118____119 still calls it, so the 118 step completes and the recursion
    ''' reaches "119".
    ''' </summary>
    Private Sub sesiunea_LansareVersiune119()

    End Sub
    ''' <summary>
    ''' Same recursive pattern over nine numbered sub-steps and a launch step. An input naming an
    ''' intermediate sub-version, such as "119.0004", runs only steps 0004 to 0009 and the launch
    ''' step, then returns "120". Starting from "119" takes eleven nested calls.
    ''' </summary>
    Private Function sesiunea_119____120(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "119"
                sesiunea_119_0000____119_0001_Gaby_AdaugareColoaneRotunjire()
                Return sesiunea_119____120("119.0001")
            Case "119.0001"
                sesiunea_119_0001____119_0002_Claudiu_SchimbareDenumiriColectiiIndicatoare()
                Return sesiunea_119____120("119.0002")
            Case "119.0002"
                sesiunea_119_0002____119_0003_Mihai_StergProceduriStocateNeutilizate()
                Return sesiunea_119____120("119.0003")
            Case "119.0003"
                sesiunea_119_0003____119_0004_Mihai_RecreezProceduriStocate()
                Return sesiunea_119____120("119.0004")
            Case "119.0004"
                sesiunea_119_0004____119_0005_Mihai_UpdatezProceduriStocate()
                Return sesiunea_119____120("119.0005")
            Case "119.0005"
                sesiunea_119_0005____119_0006_Gaby_UpdatezDenumiriUMSimbolGrupResursa_ResurseDirecte()
                Return sesiunea_119____120("119.0006")
            Case "119.0006"
                sesiunea_119_0006____119_0007_Gaby_UpdateCursEuro()
                Return sesiunea_119____120("119.0007")
            Case "119.0007"
                sesiunea_119_0007____119_0008_Mihai_AdaugTabela_PrefixDataReferinta()
                Return sesiunea_119____120("119.0008")
            Case "119.0008"
                sesiunea_119_0008____119_0009_Ion_StergInRegistriAfisareColoaneConfigurare()
                Return sesiunea_119____120("119.0009")
            Case "119.0009"
                sesiunea_LansareVersiune120()

                Return sesiunea_119____120("120")
            Case "120"
                Return versiuneVeche
            Case "120"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Adds a rounding flag and five decimal-count columns to Structura, replaces the WBS trigger,
    ''' and then sets values on the existing rows through ResetareColoanaStructura. Each reset
    ''' argument is a SET fragment matching that column's DEFAULT; for example, NrZecRot_PretTotal
    ''' gets DEFAULT 4 and is then assigned 4. The resets need the columns to exist, so they must
    ''' follow the additions.
    ''' </summary>
    Private Sub sesiunea_119_0000____119_0001_Gaby_AdaugareColoaneRotunjire()
        AdaugareColoana_Structura("CalculRotunjit BIT DEFAULT CAST(0 AS BIT)")
        AdaugareColoana_Structura("NrZecRot_Cantitate BIGINT DEFAULT 2")
        AdaugareColoana_Structura("NrZecRot_PretUnitar BIGINT DEFAULT 2")
        AdaugareColoana_Structura("NrZecRot_PretTotal BIGINT DEFAULT 4")
        AdaugareColoana_Structura("NrZecRot_Greutate BIGINT DEFAULT 2")
        AdaugareColoana_Structura("NrZecRot_CursEuro BIGINT DEFAULT 4")
        modificareTriggerUpdate_Structura()

        ResetareColoanaStructura("CalculRotunjit=CAST(0 AS BIT)")
        ResetareColoanaStructura("NrZecRot_Cantitate=2")
        ResetareColoanaStructura("NrZecRot_PretUnitar=2")
        ResetareColoanaStructura("NrZecRot_PretTotal=4")
        ResetareColoanaStructura("NrZecRot_Greutate=2")
        ResetareColoanaStructura("NrZecRot_CursEuro=4")
    End Sub
    ''' <summary>
    ''' Sends ALTER rather than CREATE, so the trigger UpdateWBSStructura must already exist on
    ''' Structura or the statement fails. The functions dbo.IncrementLitere and dbo.ToRomanNumeral
    ''' that the body calls must exist when the trigger fires.
    ''' </summary>
    Private Sub modificareTriggerUpdate_Structura()
        ' The trigger fires only when WBS, WBS_Obiect, WBS_Deviz, TIP_WBS or Pozitie is updated.
        ' It walks every row of inserted with a cursor, so multi-row updates are handled one row
        ' at a time. Only levels 101 to 1001, plus level 1005, are renumbered. The new WBS is the
        ' parent's WBS plus a dot, then the position in the format chosen by TIP_WBS. Example:
        ' parent "2.1", Pozitie 3, TIP_WBS 0 gives "2.1.3". A missing or empty parent WBS gives
        ' just "3", with no leading dot. For TIP_WBS 1 and 2, IncrementLitere is applied Pozitie
        ' times, counting @pozitie down to 0. The branch for 3 and 4 therefore re-reads Pozitie
        ' from inserted before calling ToRomanNumeral. Each "if @nivel = 1001 or @nivel=1005" holds
        ' both the Deviz update and the UPDATE of Structura rows two levels down.
        Dim sTxtSql As String = "ALTER TRIGGER [dbo].[UpdateWBSStructura] " & vbCrLf & _
"     ON  [dbo].[Structura] " & vbCrLf & _
"   AFTER UPDATE " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN" & vbCrLf & _
"SET NOCOUNT ON;" & vbCrLf & _
"" & vbCrLf & _
vbTab & "declare @codStructura bigint" & vbCrLf & _
vbTab & "---select @codStructura = codStructura from inserted" & vbCrLf & _
vbTab & "--select @codStructura = codStructura from inserted" & vbCrLf & _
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
vbTab & "select @nivel = nivel from inserted where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & "---- declarare cursor etc" & vbCrLf & _
"" & vbCrLf & _
vbTab & "if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
vbTab & "begin" & vbCrLf & _
vbTab & vbTab & "declare @tip_WBS int" & vbCrLf & _
vbTab & vbTab & "declare @modificat_tip_wbs bit" & vbCrLf & _
vbTab & vbTab & "select @tip_WBS = tip_wbs from inserted where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & "select @modificat_tip_wbs = case when tip_wbs = @tip_wbs then 1 else 0 end from deleted where codStructura = @codStructura" & vbCrLf & _
"" & vbCrLf & _
vbTab & vbTab & "declare @pozitie int" & vbCrLf & _
vbTab & vbTab & "declare @modificat_pozitie bit" & vbCrLf & _
vbTab & vbTab & "select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & "select @modificat_pozitie = case when pozitie = @pozitie then 1 else 0 end from deleted where codStructura = @codStructura" & vbCrLf & _
"" & vbCrLf & _
vbTab & vbTab & "if @modificat_tip_wbs = 1 or @modificat_pozitie = 1" & vbCrLf & _
vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & "-- daca e OBIECT sau DEVIZ" & vbCrLf & _
vbTab & vbTab & vbTab & "if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "declare @wbsParinte varchar(255)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "select @wbsParinte = WBS from Structura where codStructura IN (Select codParinte from Structura where codStructura = @codStructura)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "if @wbsParinte is null" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbsParinte = ''" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "if @wbsParinte <> ''" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "declare @wbs_nou varchar(255)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "--numere = 0" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "--litere_mici = 1" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "--litere_mari = 2" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "--cifre_romane_mici = 3" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "--cifre_romane_mari = 4" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 0" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "update Structura set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "update Deviz set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = ''" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "while @pozitie > 0" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 1" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @pozitie = @pozitie - 1" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_nou = ''" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "if @tip_WBS = 3" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "else" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "--Daca e DEVIZ" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "if @nivel = 1001 or @nivel=1005" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "begin" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "UPDATE Structura SET WBS = @wbsParinte + @wbs_nou where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & vbTab & "end" & vbCrLf & _
vbTab & vbTab & "end" & vbTab & vbTab & vbCrLf & _
"" & vbCrLf & _
vbTab & "end" & vbCrLf & _
"FETCH cursorul into @codStructura" & vbCrLf & _
"end" & vbCrLf & _
"Close cursorul" & vbCrLf & _
"DEALLOCATE cursorul" & vbCrLf & _
"" & vbCrLf & _
"END" & vbCrLf & _
"" & vbCrLf & _
"END" & vbCrLf


        ' ALTER TRIGGER must be the first statement in its batch, so the whole text is sent as one
        ' call with nothing before it.
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
    End Sub
    ''' <summary>
    ''' Renames four indicator collections by their codes. Each call is a separate UPDATE, and a
    ''' code that has no row changes nothing.
    ''' </summary>
    Private Sub sesiunea_119_0001____119_0002_Claudiu_SchimbareDenumiriColectiiIndicatoare()
        UpdateColectieIndicatoare(2, "1. Colectia 1981")
        UpdateColectieIndicatoare(3, "2. Colectia 1999")
        UpdateColectieIndicatoare(4, "3. Colectia 2006")
        UpdateColectieIndicatoare(5, "5. Colectia 2010 (GarneTo)")
    End Sub
    ''' <summary>
    ''' Only the name passes through utilDB.OptimizareStrForSql before being quoted. codColectie is
    ''' a Long and is concatenated as plain digits.
    ''' </summary>
    Private Sub UpdateColectieIndicatoare(ByVal codColectie As Long, ByVal Denumire As String)
        Dim sTxtSql As String = "UPDATE ColectiiIndicatoare SET Denumire = '" & utilDB.OptimizareStrForSql(Denumire, True) & "'" & vbCrLf & _
                                "WHERE codColectie = " & codColectie
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
    End Sub
    ''' <summary>
    ''' Drops 53 stored procedures by name. The sys.objects check accepts type P or PC (T-SQL or CLR
    ''' procedure), so a name that is absent, or was dropped by an earlier run, is skipped instead
    ''' of raising an error.
    ''' </summary>
    Private Sub sesiunea_119_0002____119_0003_Mihai_StergProceduriStocateNeutilizate()
        Dim listaProceduri As New List(Of String)
        listaProceduri.Add("adaugaBazaPret")
        listaProceduri.Add("addMaterialOfertaNou")
        listaProceduri.Add("adaugaOfertaIntoarceCodOferta")
        listaProceduri.Add("addRecapitulatie")
        listaProceduri.Add("clonareBazaPret")
        listaProceduri.Add("indexarePreturiReferintaManopera")
        listaProceduri.Add("indexarePreturiReferintaMateriale")
        listaProceduri.Add("indexarePreturiReferintaTransport")
        listaProceduri.Add("indexarePreturiReferintaUtilaj")
        listaProceduri.Add("modificaPretMaterialOferta")
        listaProceduri.Add("pretGrupaManopera")
        listaProceduri.Add("pretIdenticToataManopera")
        listaProceduri.Add("addManoperaCuPret449")
        listaProceduri.Add("addTransportCuPret449")
        listaProceduri.Add("addUtilajCuPret449")
        listaProceduri.Add("pretulActualManoperaBP")
        listaProceduri.Add("pretulActualMaterialBP")
        listaProceduri.Add("pretulActualTransportBP")
        listaProceduri.Add("pretulActualUtilajBP")
        listaProceduri.Add("pretulMaximManoperaBP")
        listaProceduri.Add("pretulMaximMaterialBP")
        listaProceduri.Add("pretulMaximTransportBP")
        listaProceduri.Add("pretulMaximUtilajBP")
        listaProceduri.Add("pretulMeuManoperaBP")
        listaProceduri.Add("pretulMeuMaterialBP")
        listaProceduri.Add("pretulMeuTransportBP")
        listaProceduri.Add("pretulMeuUtilajBP")
        listaProceduri.Add("reindexarePozitiiIndiciRecapitulatie")
        listaProceduri.Add("reindexarePreturiReferintaPastrareBP")
        listaProceduri.Add("reindexarePreturiReferintaSuprascriereBP")
        listaProceduri.Add("reindexareTotPreturiReferintaManoperaPastrareBP")
        listaProceduri.Add("reindexareTotPreturiReferintaMaterialePastrareBP")
        listaProceduri.Add("reindexareTotPreturiReferintaTransportPastrareBP")
        listaProceduri.Add("reindexareTotPreturiReferintaUtilajPastrareBP")
        listaProceduri.Add("reindexareTotPreturiReferintaMaterialeSuprascriereBP")
        listaProceduri.Add("reindexareTotPreturiReferintaManoperaSuprascriereBP")
        listaProceduri.Add("reindexareTotPreturiReferintaUtilajSuprascriereBP")
        listaProceduri.Add("reindexareTotPreturiReferintaTransportSuprascriereBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaManoperaPastrareBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaManoperaSuprascriereBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaMaterialPastrareBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaMaterialSuprascriereBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaTransportPastrareBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaTransportSuprascriereBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaUtilajPastrareBP")
        listaProceduri.Add("rescriereTotPreturiReferintaValutaUtilajSuprascriereBP")
        listaProceduri.Add("scrierePreturiReferintaValutaManopera")
        listaProceduri.Add("scrierePreturiReferintaValutaMateriale")
        listaProceduri.Add("scrierePreturiReferintaValutaReindexarePastrareBP")
        listaProceduri.Add("scrierePreturiReferintaValutaReindexareSuprascriereBP")
        listaProceduri.Add("scrierePreturiReferintaValutaTransport")
        listaProceduri.Add("scrierePreturiReferintaValutaUtilaj")
        listaProceduri.Add("stergeIndiceDinRecapitulatie")
        For Each procedura As String In listaProceduri
            Dim sTxtSql As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & procedura & "]') AND type in (N'P', N'PC')) " & vbCrLf & _
                                    "DROP PROCEDURE [dbo].[" & procedura & "] "
            _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
        Next
    End Sub
    ''' <summary>
    ''' Creates two equipment procedures. CREATE PROCEDURE must be alone in its batch, so each one
    ''' is executed separately, and each fails if a procedure of that name already exists.
    ''' addPretEchipament writes one PretEchipament row using a key supplied by the caller.
    ''' </summary>
    Private Sub sesiunea_119_0003____119_0004_Mihai_RecreezProceduriStocate()
        Dim sTxtSql As String = "CREATE PROCEDURE [dbo].[addPretEchipament] " & vbCrLf & _
vbTab & "@Data datetime, " & vbCrLf & _
vbTab & "@Pret FLOAT, " & vbCrLf & _
vbTab & "@Moneda varchar(255), " & vbCrLf & _
vbTab & "@codEchipament bigint, " & vbCrLf & _
vbTab & "@codPretEchipament bigint " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
vbTab & "INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, Pret, Moneda) " & vbCrLf & _
vbTab & "VALUES(@codPretEchipament,@codEchipament, @Data, @Pret, @Moneda) " & vbCrLf & _
"END " & vbCrLf & _
""
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        ' addModEchipament writes the equipment row, then a technical-sheet link only when
        ' @codFisaTehnica is not NULL, then the price row and the group link. It returns
        ' @codEchipament as a one-row result set. Callers may omit the parameters declared with =
        ' null; all other parameters are required.
        sTxtSql = "CREATE PROCEDURE [dbo].[addModEchipament] " & vbCrLf & _
vbTab & "@codEchipament bigint, " & vbCrLf & _
vbTab & "@codPretEchipament bigint, " & vbCrLf & _
vbTab & "@Denumire varchar(255), " & vbCrLf & _
vbTab & "@codFisaTehnica bigint = null, " & vbCrLf & _
vbTab & "@UM varchar(20), " & vbCrLf & _
vbTab & "@Pret FLOAT, " & vbCrLf & _
vbTab & "@Moneda varchar(20), " & vbCrLf & _
vbTab & "@codPartener bigint, " & vbCrLf & _
vbTab & "@Data datetime," & vbCrLf & _
vbTab & "@PretManopera FLOAT = null, " & vbCrLf & _
vbTab & "@PretManoperaMoneda VarChar(255)," & vbCrLf & _
vbTab & "@AlteCheltuieli FLOAT = null, " & vbCrLf & _
vbTab & "@AlteCheltuieliMoneda VarChar(255)," & vbTab & vbCrLf & _
vbTab & "@codGrupEchipamente Integer" & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
vbTab & " " & vbCrLf & _
vbTab & "SET NOCOUNT ON; " & vbCrLf & _
vbTab & " " & vbCrLf & _
vbTab & "INSERT INTO Echipamente (codEchipament, Denumire, UM, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda) " & vbCrLf & _
vbTab & "VALUES (@codEchipament, @Denumire, @UM, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda) " & vbCrLf & _
" " & vbCrLf & _
vbTab & "IF @codFisaTehnica IS NOT NULL " & vbCrLf & _
vbTab & vbTab & "INSERT INTO Link_Echipamente_FisaTehnica (codEchipament, codFisaTehnica) " & vbCrLf & _
vbTab & vbTab & "VALUES (@codEchipament, @codFisaTehnica) " & vbCrLf & _
" " & vbCrLf & _
vbTab & "INSERT INTO PretEchipament (codEchipament, codPretEchipament, Data, Moneda, Pret) " & vbCrLf & _
vbTab & "VALUES (@codEchipament, @codPretEchipament, @Data, @Moneda, @Pret) " & vbCrLf & _
" " & vbCrLf & _
vbTab & "INSERT INTO Link_Echipamente_GrupEchipamente (codGrupEchipamente, codEchipamente) " & vbCrLf & _
vbTab & vbTab & "VALUES (@codGrupEchipamente, @codEchipament)" & vbCrLf & vbCrLf & _
vbTab & "SELECT @codEchipament " & vbCrLf & _
" " & vbCrLf & _
"END" & vbTab & " " & vbCrLf & _
""
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
    End Sub
    ''' <summary>
    ''' Runs scripts 1 to 56 from ProceduraStocata_A_Nu_Se_Folosi_Dupa_196 in index order. An index
    ''' that yields an empty string is passed over without a database call.
    ''' </summary>
    Private Sub sesiunea_119_0004____119_0005_Mihai_UpdatezProceduriStocate()
        Dim nrIntrari As Long
        Dim nrCurentSql As Integer
        Dim clasaProcStoc As clsProceduriStocateStringuri = New clsProceduriStocateStringuri()
        nrCurentSql = 0
        Dim sTxtSql As String = ""
        Dim nonQuery As Object

        nonQuery = Nothing
        nrIntrari = 0
        For nrCurentSql = 1 To 56
            sTxtSql = clasaProcStoc.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(nrCurentSql)
            If sTxtSql <> "" Then
                nonQuery = Me.executeNonQuery(sTxtSql)
                nrIntrari += CLng(nonQuery)
            End If
        Next
    End Sub
    ''' <summary>
    ''' For group resources of type 'D', copies Simbol, Denumire, DenumireAlternativa and UM from
    ''' the group onto each linked Resursa. The link row must match the group on deviz, position and
    ''' group code, and the resource on deviz and resource code. If one resource matched several
    ''' such groups, UPDATE ... FROM would take its values from only one of them, with no defined
    ''' choice.
    ''' </summary>
    Private Sub sesiunea_119_0005____119_0006_Gaby_UpdatezDenumiriUMSimbolGrupResursa_ResurseDirecte()
        Dim sTxtSql As String = vbTab & "UPDATE R" & vbCrLf & _
                                vbTab & "SET   R.Simbol=GR.Simbol" & vbCrLf & _
                                vbTab & vbTab & ", R.Denumire=GR.Denumire" & vbCrLf & _
                                vbTab & vbTab & ", R.DenumireAlternativa=GR.DenumireAlternativa" & vbCrLf & _
                                vbTab & vbTab & ", R.UM=GR.UM" & vbCrLf & _
                                vbTab & "FROM GrupResursa AS GR" & vbCrLf & _
                                "       INNER JOIN Link_GrupResursa_Resursa AS L_GR_R" & vbCrLf & _
                                "            ON GR.codDeviz       = L_GR_R.codDeviz " & vbCrLf & _
                                "           AND GR.PozitieInDeviz = L_GR_R.PozitieInDeviz" & vbCrLf & _
                                "           AND GR.codGrupResursa = L_GR_R.codGrupResursa" & vbCrLf & _
                                "       INNER JOIN Resursa AS R" & vbCrLf & _
                                "            ON L_GR_R.codDeviz   = R.codDeviz " & vbCrLf & _
                                "           AND L_GR_R.codResursa = R.codResursa" & vbCrLf & _
                                "   WHERE     (GR.Tip = 'D')"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
    End Sub
    ''' <summary>
    ''' Replaces a zero or NULL CursEuro with 1 in Structura, Deviz and Link_Decont_Deviz. Other
    ''' values are left alone, and a second run finds nothing to change.
    ''' </summary>
    Private Sub sesiunea_119_0006____119_0007_Gaby_UpdateCursEuro()
        Dim sTxtSql As String = vbTab & "UPDATE Structura " & vbCrLf & _
                                vbTab & "SET CursEuro=1 " & vbCrLf & _
                                vbTab & "WHERE CursEuro=0 OR CursEuro IS NULL"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        sTxtSql = vbTab & "UPDATE Deviz " & vbCrLf & _
                  vbTab & "SET CursEuro=1 " & vbCrLf & _
                  vbTab & "WHERE CursEuro=0 OR CursEuro IS NULL"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        sTxtSql = vbTab & "UPDATE Link_Decont_Deviz " & vbCrLf & _
                  vbTab & "SET CursEuro=1 " & vbCrLf & _
                  vbTab & "WHERE cursEuro=0 OR CursEuro IS NULL"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
    End Sub
    ''' <summary>
    ''' Creates IndexPretReferinta without a key, fills it with three fixed rows and 200 monthly
    ''' rows, and then runs two scripts from clsProceduriStocateStringuri.Functii. CREATE TABLE
    ''' fails if the table already exists, so this step cannot be repeated on the same database.
    ''' </summary>
    Private Sub sesiunea_119_0007____119_0008_Mihai_AdaugTabela_PrefixDataReferinta()
        Dim dataCurenta As DateTime
        Dim prefPretRefCurent As Integer
        Dim sTxtSql As String = "CREATE TABLE [dbo].[IndexPretReferinta](" & vbCrLf & _
                                vbTab & "[Data] [datetime] NOT NULL," & vbCrLf & _
                                vbTab & "[IndexPretReferinta] [bigint] NOT NULL" & vbCrLf & _
                                ") ON [PRIMARY]"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)

        ' Inserts three fixed rows with indices -20, -19 and -18. Each date goes through
        ' Optim.DataInString before it is placed in the SQL.
        sTxtSql = " INSERT INTO IndexPretReferinta (Data,IndexPretReferinta) VALUES (" & GarneTo.Utilitare.Optim.DataInString(New DateTime(2004, 1, 1)) & ",-20);" & vbCrLf & _
                  " INSERT INTO IndexPretReferinta (Data,IndexPretReferinta) VALUES (" & GarneTo.Utilitare.Optim.DataInString(New DateTime(2005, 1, 1)) & ",-19);" & vbCrLf & _
                  " INSERT INTO IndexPretReferinta (Data,IndexPretReferinta) VALUES (" & GarneTo.Utilitare.Optim.DataInString(New DateTime(2005, 10, 1)) & ",-18);"
        _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
        prefPretRefCurent = -18
        dataCurenta = New DateTime(2005, 10, 1)
        ' The row nLuni months after the last fixed row gets index -18 + nLuni up to nLuni 17, and
        ' one more than that from nLuni 18 on, so index 0 is never used. Trace: nLuni 1 gives -17,
        ' 17 gives -1, 18 gives 1, and 200 gives 183. AddMonths always starts from the unchanged
        ' dataCurenta, so dates do not drift. Each row is its own INSERT, 200 calls in all.
        For nLuni As Integer = 1 To 200
            If nLuni < 18 Then
                prefPretRefCurent = -18 + nLuni
            Else
                prefPretRefCurent = -18 + nLuni + 1
            End If
            sTxtSql = " INSERT INTO IndexPretReferinta (Data,IndexPretReferinta) VALUES (" & GarneTo.Utilitare.Optim.DataInString(dataCurenta.AddMonths(nLuni)) & "," & prefPretRefCurent & ")"
            _NrLiniiAfectate = Me.executeNonQuery(sTxtSql)
        Next
        Dim clasaProcStoc As clsProceduriStocateStringuri = New clsProceduriStocateStringuri()
        Dim nonQuery As Object = Nothing
        Dim nrIntrari As Long = 0
        ' Unlike the loop in step 119.0004, these two scripts are executed without checking for an
        ' empty string.
        For nrCurentSql As Integer = 1 To 2
            sTxtSql = clasaProcStoc.Functii(nrCurentSql)
            nonQuery = Me.executeNonQuery(sTxtSql)
            nrIntrari += CLng(nonQuery)
        Next
    End Sub
    ''' <summary>
    ''' Removes the ConfigInvestitii registry subkey through
    ''' clsFormatareCheckBox.StergeSubCheieRegistru. Any exception is swallowed, so a missing key or
    ''' a refused access does not stop the upgrade chain.
    ''' </summary>
    Private Sub sesiunea_119_0008____119_0009_Ion_StergInRegistriAfisareColoaneConfigurare()
        Try
            GarneTo.FormatareControale.clsFormatareCheckBox.StergeSubCheieRegistru("", "ConfigInvestitii")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Empty step for the move from 119.0009 to 120.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune120()

    End Sub
    ''' <summary>
    ''' Runs two steps, the equipment procedure correction and then the empty launch step, ending at
    ''' "121". Any other input throws.
    ''' </summary>
    Private Function sesiunea_120____121(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "120"
                sesiunea_120_0000____120_0001_Claudiu_CorectareSPAdaugareEchipamenteSiCodPartenerNull()
                Return sesiunea_120____121("120.0001")

            Case "120.0001"
                sesiunea_LansareVersiune121()
                Return sesiunea_120____121("121")

            Case "121"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    ''' <summary>
    ''' Re-executes script 54 from ProceduraStocata_A_Nu_Se_Folosi_Dupa_196, the same source that
    ''' step 119.0004 loops over. It then sets codPartener to 11 on every equipment row where it is
    ''' NULL, leaving assigned partners untouched. The results of both calls are discarded.
    ''' </summary>
    Private Sub sesiunea_120_0000____120_0001_Claudiu_CorectareSPAdaugareEchipamenteSiCodPartenerNull()
        Dim sTxtSql As String
        Dim clasaProcStoc As clsProceduriStocateStringuri = New clsProceduriStocateStringuri()
        sTxtSql = clasaProcStoc.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(54)
        executeNonQuery(sTxtSql)
        sTxtSql = "UPDATE    Echipamente" & vbCrLf & _
"SET              codPartener = 11" & vbCrLf & _
"WHERE     (codPartener IS NULL)"
        executeNonQuery(sTxtSql)
    End Sub

    ''' <summary>
    ''' Empty step for the move from 120.0001 to 121.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune121()

    End Sub
    ''' <summary>
    ''' Runs a single launch step, so "121" becomes "122"; any other input throws.
    ''' </summary>
    Private Function sesiunea_121____122(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "121"
                sesiunea_LansareVersiune122()

                Return sesiunea_121____122("122")

            Case "122"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty; only its call from sesiunea_121____122 marks the move to 122.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune122()

    End Sub
End Class
