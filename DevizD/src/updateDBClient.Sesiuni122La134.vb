' Brings a client database forward from version 122 to 134, with one chain function per major
' version. Each sesiunea_X____Y function takes the current version string, runs the step
' registered for it, and calls itself with the version that step leads to until it reaches Y,
' which it returns; an unrecognised version throws. The steps send raw SQL through
' executeNonQuery: trigger rewrites, report-option rows, new nullable columns, a stored-procedure
' replacement, and a migration of indicator, chapter, article and variant rows into collection 1
' that uses getCod to find free codes. The steps are not written to be rerun, so the version
' string alone decides which ones execute. Option Compare Text makes the Select Case matching of
' version strings use text comparison.
Option Compare Text
Imports GarneTo.Utilitare

Partial Public Class updateDBClient

#Region "Sesiunea 122"
    ''' <summary>
    ''' Walks from 122 to 123 by recursion: each Case runs the step for the version it matches, then
    ''' recurses with the version that step produces. Example: "122" runs the trigger step and
    ''' recurses with "122.0001", which runs the release step and recurses with "123", which is
    ''' returned unchanged. Passing "123" does no work. Any other string, including "122.1", throws,
    ''' so the caller must pass the exact step string.
    ''' </summary>
    Private Function sesiunea_122____123(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "122"
                sesiunea_122_0000____122_0001_Mihai_Modific_Trigger_Structura()
                Return sesiunea_122____123("122.0001")
            Case "122.0001"
                sesiunea_LansareVersiune123()
                Return sesiunea_122____123("123")
            ' The target version ends the recursion and is handed back as the new database
            ' version.
            Case "123"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Delegates entirely to modificareTriggerUpdate_Structura and adds no SQL of its own.
    ''' </summary>
    Private Sub sesiunea_122_0000____122_0001_Mihai_Modific_Trigger_Structura()
        modificareTriggerUpdate_Structura()
    End Sub
    ''' <summary>
    ''' Has no statements; it only gives the chain a step that moves 122.0001 to 123.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune123()
    End Sub
#End Region


#Region "Sesiunea 123"
    ''' <summary>
    ''' Same recursive chain as the 122 function, going 123 → 123.0001 → 124.
    ''' </summary>
    Private Function sesiunea_123____124(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "123"
                sesiunea_123____123_0001_Mihai_Modific_OptiuniRaportare()
                Return sesiunea_123____124("123.0001")
            Case "123.0001"
                sesiunea_LansareVersiune124()
                Return sesiunea_123____124("124")
            Case "124"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    Private Sub sesiunea_123____123_0001_Mihai_Modific_OptiuniRaportare()
        Dim cmd As String
        ' Sets tip to 1 for report option 51 only; if that option is absent, the UPDATE affects no
        ' rows and nothing fails.
        cmd = "UPDATE  OptiuniRap SET tip = 1 WHERE  codOptiune=51"
        executeNonQuery(cmd)


    End Sub
    ''' <summary>
    ''' Empty release step that lets the chain reach 124.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune124()
    End Sub
#End Region


#Region "Sesiunea 124"
    ''' <summary>
    ''' Chain 124 → 124.0001 → 125, which rewrites the insert trigger on Structura before the
    ''' release step.
    ''' </summary>
    Private Function sesiunea_124____125(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "124"
                sesiunea_124____124_0001_Ion_Modific_TrigerInsertStructura()
                Return sesiunea_124____125("124.0001")
            Case "124.0001"
                sesiunea_LansareVersiune125()
                Return sesiunea_124____125("125")
            Case "125"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Replaces the body of the AFTER INSERT trigger InsertWBSStructura on Structura. The trigger
    ''' reads only the inserted row with the largest codStructura, so in a multi-row insert only
    ''' that row gets a WBS. It acts when nivel is 101–1000, 1001 or 1005. It stores the WBS in
    ''' Structura and, for levels 1001 and 1005, also in the Deviz rows with the same codStructura.
    ''' </summary>
    Private Sub sesiunea_124____124_0001_Ion_Modific_TrigerInsertStructura()
        Dim cmd As String
        ' UpdateWBSStructura is disabled at the start so that the trigger's own updates of
        ' Structura.WBS do not fire it, and it is re-enabled as the last statement. The prefix is
        ' the parent's WBS plus a dot, or empty when no parent WBS is found. Example with tip_WBS
        ' 0: parent "2.3" and pozitie 4 give "2.3.4", and no parent gives "4". For tip 1 or 2,
        ' dbo.IncrementLitere is applied pozitie times to an empty string with flag 0 or 1. For
        ' tip 3 or 4, dbo.ToRomanNumeral converts pozitie with flag 0 or 1.
        cmd = _
"ALTER TRIGGER [dbo].[InsertWBSStructura] " & vbCrLf & _
"   ON  [dbo].[Structura] " & vbCrLf & _
"   AFTER INSERT" & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN" & vbCrLf & _
"	DISABLE TRIGGER DBO.[UpdateWBSStructura] ON dbo.Structura;" & vbCrLf & _
"	SET NOCOUNT ON;" & vbCrLf & _
"	declare @codStructura bigint" & vbCrLf & _
"	select @codStructura = max(codStructura) from inserted" & vbCrLf & _
"" & vbCrLf & _
"	declare @debug varchar(255)" & vbCrLf & _
"" & vbCrLf & _
"	declare @nivel bigint" & vbCrLf & _
"	select @nivel = nivel from inserted where codStructura = @codStructura" & vbCrLf & _
"	if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
"	begin" & vbCrLf & _
"		declare @tip_WBS int" & vbCrLf & _
"		select @tip_WBS = tip_wbs from inserted where codStructura = @codStructura" & vbCrLf & _
"		" & vbCrLf & _
"		declare @pozitie int" & vbCrLf & _
"		select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
"		" & vbCrLf & _
"		-- daca e OBIECT sau DEVIZ" & vbCrLf & _
"		begin" & vbCrLf & _
"			declare @wbsParinte varchar(255)" & vbCrLf & _
"			select @wbsParinte = WBS from Structura where codStructura IN (Select codParinte from Structura where codStructura = @codStructura)" & vbCrLf & _
"			if @wbsParinte is null" & vbCrLf & _
"				set @wbsParinte = ''" & vbCrLf & _
"			if @wbsParinte <> ''" & vbCrLf & _
"				set @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
"			declare @wbs_nou varchar(255)" & vbCrLf & _
"			--numere = 0" & vbCrLf & _
"			--litere_mici = 1" & vbCrLf & _
"			--litere_mari = 2" & vbCrLf & _
"			--cifre_romane_mici = 3" & vbCrLf & _
"			--cifre_romane_mari = 4" & vbCrLf & _
"			if @tip_WBS = 0" & vbCrLf & _
"			begin" & vbCrLf & _
"				update Structura set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
"				--Daca e DEVIZ" & vbCrLf & _
"				if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
"					update Deviz set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
"			end" & vbCrLf & _
"			if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
"			begin" & vbCrLf & _
"				set @wbs_nou = ''" & vbCrLf & _
"				while @pozitie > 0" & vbCrLf & _
"				begin" & vbCrLf & _
"					if @tip_WBS = 1" & vbCrLf & _
"						set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
"					else" & vbCrLf & _
"						set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
"					set @pozitie = @pozitie - 1" & vbCrLf & _
"				end" & vbCrLf & _
"				update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"				--Daca e DEVIZ" & vbCrLf & _
"				if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
"					update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"			end" & vbCrLf & _
"			if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
"			begin" & vbCrLf & _
"				select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
"				set @wbs_nou = ''" & vbCrLf & _
"				if @tip_WBS = 3" & vbCrLf & _
"					set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
"				else" & vbCrLf & _
"					set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
"				update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"				--Daca e DEVIZ" & vbCrLf & _
"				if @nivel = 1001  or @nivel=1005 " & vbCrLf & _
"					update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"			end" & vbCrLf & _
"		end		" & vbCrLf & _
"	end;" & vbCrLf & _
"	ENABLE TRIGGER DBO.[UpdateWBSStructura] ON dbo.Structura;" & vbCrLf & _
"END"
        ' SQL Server requires ALTER TRIGGER to be the first statement of its batch, so the
        ' definition is sent alone.
        executeNonQuery(cmd)
    End Sub
    ''' <summary>
    ''' Empty release step that lets the chain reach 125.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune125()

    End Sub
#End Region


#Region "Sesiunea 125"
    ''' <summary>
    ''' Version 125 has only its release step, so the chain is 125 → 126.
    ''' </summary>
    Private Function sesiunea_125____126(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "125"
                sesiunea_LansareVersiune126()
                Return sesiunea_125____126("126")
            Case "126"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty release step that lets the chain reach 126.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune126()

    End Sub

#End Region

#Region "Sesiunea 126"
    ''' <summary>
    ''' Chain 126 → 126.0001 → 126.0002 → 127; the first step does no work and the second reshapes
    ''' report option 45.
    ''' </summary>
    Private Function sesiunea_126____127(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "126"
                sesiunea_126_0000____126_0001_Gaby_AdaugareCategorieSetareAplicatie()
                Return sesiunea_126____127("126.0001")
            Case "126.0001"
                sesiunea_126_0001____126_0002_Mihai_ModificOptiuniRaportare()
                Return sesiunea_126____127("126.0002")
            Case "126.0002"
                sesiunea_LansareVersiune127()
                Return sesiunea_126____127("127")
            Case "127"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Has no statements; running it only lets the chain advance from 126 to 126.0001.
    ''' </summary>
    Private Sub sesiunea_126_0000____126_0001_Gaby_AdaugareCategorieSetareAplicatie()
    End Sub
    ''' <summary>
    ''' Switches report option 45 to tip 5 and replaces its list of allowed values with four fixed
    ''' entries at positions 1 to 4.
    ''' </summary>
    Private Sub sesiunea_126_0001____126_0002_Mihai_ModificOptiuniRaportare()
        Dim cmd As String
        cmd = "UPDATE  OptiuniRap SET tip = 5 WHERE  codOptiune=45"
        executeNonQuery(cmd)

        ' Existing values are removed first so that the inserts below do not leave a second copy
        ' of the list.
        cmd = "DELETE FROM  ValoriPosibile WHERE  codOptiune=45"
        executeNonQuery(cmd)

        ' The four INSERTs are joined by line breaks into one command text, which SQL Server runs
        ' as a single batch.
        cmd = "INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (45,1,'Cod');" & vbCrLf & _
                 "INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (45,2,'Denumire');" & vbCrLf & _
                 "INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (45,3,'Pret unitar');" & vbCrLf & _
                 "INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (45,4,'Valoare totala');"
        executeNonQuery(cmd)

        ' Every stored link for option 45 is reset to 'Denumire', one of the values just inserted,
        ' so no link keeps a value that is missing from the new list.
        cmd = "UPDATE  Link_OptiuniRaportare_Structura SET Valoare = 'Denumire' WHERE  codOptiune=45"
        executeNonQuery(cmd)
    End Sub
    ''' <summary>
    ''' Empty release step that lets the chain reach 127.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune127()
    End Sub
#End Region


#Region "Sesiunea 127"
    ''' <summary>
    ''' Version 127 has only its release step, so the chain is 127 → 128.
    ''' </summary>
    Private Function sesiunea_127____128(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "127"
                sesiunea_LansareVersiune128()
                Return sesiunea_127____128("128")
            Case "128"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty release step that lets the chain reach 128.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune128()
    End Sub
#End Region


#Region "Sesiunea 128"
    ''' <summary>
    ''' Chain 128 → 128.0001 → 128.0002 → 129: a new report option, then new columns on three
    ''' tables.
    ''' </summary>
    Private Function sesiunea_128____129(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "128"
                sesiunea_128_0000____128_0001_Mihai_ModificOptiuniRaportare()
                Return sesiunea_128____129("128.0001")
            Case "128.0001"
                sesiunea_128_0001____128_0002_Claudiu_AdaugaColoaneProducatorFisaTehnica()
                Return sesiunea_128____129("128.0002")
            Case "128.0002"
                sesiunea_LansareVersiune129()
                Return sesiunea_128____129("129")
            Case "129"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Adds report option 77 with tip 5 at position 110 and gives it two allowed values at
    ''' positions 1 and 2.
    ''' </summary>
    Private Sub sesiunea_128_0000____128_0001_Mihai_ModificOptiuniRaportare()
        Dim cmd As String

        cmd = " INSERT INTO OptiuniRap ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES                         (77,'Grupare_devize_echipamente','Grupare devize/echipamente','Descriere optiune','Afisare',110,5); "
        ' _NrLiniiAfectate receives the row count here and is overwritten by the next insert, so
        ' it ends with the count from the value inserts.
        _NrLiniiAfectate = executeNonQuery(cmd)

        cmd = " INSERT INTO ValoriPosibile ([codOptiune],[Pozitie],[Valoare]) VALUES (77,1,'grupat pe capitole de cheltuieli'); " & _
        " INSERT INTO ValoriPosibile ([codOptiune],[Pozitie],[Valoare]) VALUES (77,2,'grupat pe obiecte'); "
        _NrLiniiAfectate = executeNonQuery(cmd)

    End Sub
    ''' <summary>
    ''' Adds the same five nullable varchar(max) columns to FisaTehnica, Echipament and
    ''' EchipamentDecont.
    ''' </summary>
    Private Sub sesiunea_128_0001____128_0002_Claudiu_AdaugaColoaneProducatorFisaTehnica()
        Dim comanda As String

        Dim cmdStringAditional As String
        ' One column list is shared by all three ALTER statements, so the tables get identical
        ' definitions. Because every column allows NULL, existing rows receive NULL and no default
        ' is needed.
        cmdStringAditional = _
"	[ConditiiGProducator] [varchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
"	[ConditiiSProducator] [varchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
"	[ParametriiProducator] [varchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
"	[SpecificatiiProducator] [varchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
"	[AlteProducator] [varchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL"
        comanda = "ALTER TABLE FisaTehnica ADD " & vbCrLf & cmdStringAditional

        ' Each table is altered by its own command. SQL Server rejects adding a column that
        ' already exists, so this step depends on the version chain to run it only once.
        executeNonQuery(comanda)
        comanda = "ALTER TABLE Echipament ADD " & vbCrLf & cmdStringAditional

        executeNonQuery(comanda)

        comanda = "ALTER TABLE EchipamentDecont ADD " & vbCrLf & cmdStringAditional
        executeNonQuery(comanda)
    End Sub
    ''' <summary>
    ''' Empty release step that lets the chain reach 129.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune129()
    End Sub
#End Region

#Region "Sesiunea 129"
    ''' <summary>
    ''' Version 129 has only its release step, so the chain is 129 → 130.
    ''' </summary>
    Private Function sesiunea_129____130(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "129"
                sesiunea_LansareVersiune130()
                Return sesiunea_129____130("130")
            Case "130"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty release step that lets the chain reach 130.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune130()
    End Sub
#End Region


#Region "Sesiunea 130"
    ''' <summary>
    ''' Chain 130 → 130.0001 → 131, whose first step migrates rows into collection 1.
    ''' </summary>
    Private Function sesiunea_130____131(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "130"
                sesiunea_130_0000____130_0001_Claudiu_MutareIndicatoarePropriiSiStergereIndicatoareRepublicane()
                Return sesiunea_130____131("130.0001")
            Case "130.0001"
                sesiunea_LansareVersiune131()
                Return sesiunea_130____131("131")
            Case "131"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Moves rows in the hierarchy Indicatoare → Capitole → Articole → Variante into collection 1
    ''' (codColectie = 1) one level at a time, then deletes the indicators of collection 5 and shows
    ''' instructions. At each level an UPDATE moves or re-parents rows coded 50000000 or more when
    ''' the target has no row with the same Denumire and Simbol. An INSERT then copies parents that
    ''' still lack such a twin but hold variants coded 50000000 or more. Order matters, because each
    ''' level's UPDATE joins to collection-1 rows that the previous level's INSERT created.
    ''' </summary>
    Private Sub sesiunea_130_0000____130_0001_Claudiu_MutareIndicatoarePropriiSiStergereIndicatoareRepublicane()
        'Mutare indicatoare proprii
        Dim sqlUpdateIndicatoare As String
        Dim sqlInsertIndicatoare As String
        Dim sqlUpdateCapitole As String
        Dim sqlInsertCapitole As String
        Dim sqlUpdateArticole As String
        Dim sqlInsertArticole As String
        Dim sqlUpdateVariante As String
        Dim sqlStergeIndicatoare As String

        Dim stringMesaj As String = "Au fost realizate urmatoarele lucrari: " & vbCrLf
        Dim valoare As Long
        Dim nrTotal As Integer = 0
        Dim I As Integer = 0

        sqlUpdateIndicatoare = "UPDATE    Indicatoare" & vbCrLf & _
"SET              codColectie = 1" & vbCrLf & _
"FROM         Indicatoare LEFT OUTER JOIN" & vbCrLf & _
"                  (SELECT * FROM Indicatoare WHERE codColectie = 1) AS IndicatoareColProprie ON " & vbCrLf & _
"			Indicatoare.Denumire = IndicatoareColProprie.Denumire AND " & vbCrLf & _
"			Indicatoare.Simbol = IndicatoareColProprie.Simbol" & vbCrLf & _
"WHERE     (Indicatoare.codColectie <> 1) AND (Indicatoare.codIndicator >= 50000000) AND " & vbCrLf & _
"                  (IndicatoareColProprie.codIndicator IS NULL)"
        ' Indicators coded 50000000 or more outside collection 1 are moved by changing
        ' codColectie, but only when collection 1 has no indicator with the same Denumire and
        ' Simbol. Indicators that do have a twin stay where they are, and their chapters are
        ' re-parented further down.
        I = executeNonQuery(sqlUpdateIndicatoare)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " indicatoare mutate;" & vbCrLf

        ' getCod returns the highest codIndicator strictly between 50000000 and 100000000, plus
        ' one, so subtracting one gives the current maximum. Example: a maximum of 50000123 gives
        ' valoare 50000123, and ROW_NUMBER then numbers the new rows 50000124, 50000125 and so on.
        valoare = getCod("Indicatoare", "codIndicator", 50000000, 100000000) - 1

        ' Copies into collection 1 each non-collection-1 indicator that has no Denumire/Simbol
        ' twin there but reaches, through Capitole and Articole, at least one variant coded
        ' 50000000 or more. GROUP BY collapses the join fan-out to one row per source indicator.
        ' ROW_NUMBER, ordered by the old code, hands out consecutive new codes, and the source row
        ' stays in place.
        sqlInsertIndicatoare = "INSERT INTO Indicatoare" & vbCrLf & _
"                  (BifaFiltru, codIndicator, codColectie, Denumire, Simbol, codUtilizator)" & vbCrLf & _
"SELECT     Indicatoare_1.BifaFiltru, (ROW_NUMBER() OVER (ORDER BY Indicatoare_1.codIndicator)) + " & valoare & " AS codIndicator, " & vbCrLf & _
"			1 AS codColectie, Indicatoare_1.Denumire, Indicatoare_1.Simbol, Indicatoare_1.codUtilizator" & vbCrLf & _
"FROM         (SELECT     BifaFiltru, codColectie, codIndicator, Denumire, Simbol, codUtilizator" & vbCrLf & _
"                       FROM          Indicatoare" & vbCrLf & _
"                       WHERE      (codColectie = 1)) AS IndicatoareColProprie RIGHT OUTER JOIN" & vbCrLf & _
"                      Indicatoare AS Indicatoare_1 INNER JOIN" & vbCrLf & _
"                      Capitole ON Indicatoare_1.codIndicator = Capitole.codIndicator INNER JOIN" & vbCrLf & _
"                      Articole ON Capitole.codCapitol = Articole.codCapitol INNER JOIN" & vbCrLf & _
"                      Variante ON Articole.codArticol = Variante.codArticol ON IndicatoareColProprie.Denumire = Indicatoare_1.Denumire AND " & vbCrLf & _
"                      IndicatoareColProprie.Simbol = Indicatoare_1.Simbol" & vbCrLf & _
"WHERE     (IndicatoareColProprie.codIndicator IS NULL) AND (Indicatoare_1.codColectie <> 1) AND (Variante.codVarianta >= 50000000)" & vbCrLf & _
"GROUP BY Indicatoare_1.codIndicator, Indicatoare_1.Denumire, Indicatoare_1.Simbol, Indicatoare_1.codUtilizator, Indicatoare_1.BifaFiltru"
        I = executeNonQuery(sqlInsertIndicatoare)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " indicatoare create;" & vbCrLf

        'Mutare capitole 
        sqlUpdateCapitole = "UPDATE    Capitole" & vbCrLf & _
"SET              codIndicator = IndicatoareColProprie.codIndicator" & vbCrLf & _
"FROM         Indicatoare INNER JOIN" & vbCrLf & _
"                      Capitole ON Indicatoare.codIndicator = Capitole.codIndicator INNER JOIN" & vbCrLf & _
"                      Indicatoare AS IndicatoareColProprie ON Indicatoare.Denumire = IndicatoareColProprie.Denumire AND " & vbCrLf & _
"                      Indicatoare.Simbol = IndicatoareColProprie.Simbol LEFT OUTER JOIN" & vbCrLf & _
"                      Capitole AS CapitoleColProprie ON IndicatoareColProprie.codIndicator = CapitoleColProprie.codIndicator AND Capitole.Denumire = CapitoleColProprie.Denumire AND " & vbCrLf & _
"                      Capitole.Simbol = CapitoleColProprie.Simbol" & vbCrLf & _
"WHERE     (Indicatoare.codColectie <> 1) AND (Capitole.codCapitol >= 50000000) AND (IndicatoareColProprie.codColectie = 1) AND (CapitoleColProprie.codCapitol IS NULL)"
        ' Re-parents chapters coded 50000000 or more from a non-collection-1 indicator to the
        ' collection-1 indicator with the same Denumire and Simbol. It skips a chapter when that
        ' indicator already has a chapter with the same Denumire and Simbol. Because it runs after
        ' the indicator insert, newly created indicators can also be targets.
        I = executeNonQuery(sqlUpdateCapitole)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " capitole mutate;" & vbCrLf

        ' The base is recomputed after the chapter update, so it reflects the chapter codes as
        ' they stand at this point.
        valoare = getCod("Capitole", "codCapitol", 50000000, 100000000) - 1

        ' Copies under the matching collection-1 indicator each chapter of a non-collection-1
        ' indicator that has no twin there yet and holds variants coded 50000000 or more. The copy
        ' gets ROW_NUMBER plus valoare as its code, and GROUP BY gives one row per source chapter.
        sqlInsertCapitole = "INSERT INTO Capitole" & vbCrLf & _
"                  (codCapitol, codIndicator, Denumire, Simbol, codUtilizator)" & vbCrLf & _
"SELECT     ROW_NUMBER() OVER (ORDER BY Capitole_1_1.codCapitol) + " & valoare & " AS codCapitol, " & vbCrLf & _
"		IndicatoareColProprie.codIndicator, Capitole_1_1.Denumire, Capitole_1_1.Simbol, Capitole_1_1.codUtilizator" & vbCrLf & _
"FROM         Indicatoare AS Indicatoare INNER JOIN" & vbCrLf & _
"                      Indicatoare AS IndicatoareColProprie ON Indicatoare.Denumire = IndicatoareColProprie.Denumire AND Indicatoare.Simbol = IndicatoareColProprie.Simbol INNER JOIN" & vbCrLf & _
"                      Capitole AS Capitole_1_1 ON Indicatoare.codIndicator = Capitole_1_1.codIndicator INNER JOIN" & vbCrLf & _
"                      Articole ON Capitole_1_1.codCapitol = Articole.codCapitol INNER JOIN" & vbCrLf & _
"                      Variante ON Articole.codArticol = Variante.codArticol LEFT OUTER JOIN" & vbCrLf & _
"                      Capitole AS CapitoleColProprie ON IndicatoareColProprie.codIndicator = CapitoleColProprie.codIndicator AND " & vbCrLf & _
"                      Capitole_1_1.Denumire = CapitoleColProprie.Denumire AND Capitole_1_1.Simbol = CapitoleColProprie.Simbol" & vbCrLf & _
"WHERE     (Indicatoare.codColectie <> 1) AND (IndicatoareColProprie.codColectie = 1) AND (CapitoleColProprie.codCapitol IS NULL) AND (Variante.codVarianta >= 50000000)" & vbCrLf & _
"GROUP BY Capitole_1_1.codCapitol, IndicatoareColProprie.codIndicator, Capitole_1_1.Denumire, Capitole_1_1.Simbol, Capitole_1_1.codUtilizator"
        I = executeNonQuery(sqlInsertCapitole)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " capitole create;" & vbCrLf


        ' Re-parents articles coded 50000000 or more to a collection-1 chapter whose Denumire and
        ' Simbol equal those of the article's current chapter. The target chapter must sit under a
        ' collection-1 indicator and must not already hold an article with the same Denumire and
        ' Simbol. The chapter is matched by name and symbol only, not by which indicator it
        ' belongs to.
        sqlUpdateArticole = "UPDATE    Articole" & vbCrLf & _
"SET              codCapitol = CapitoleColProprie.codCapitol" & vbCrLf & _
"FROM         Indicatoare AS IndicatoareColProprie INNER JOIN" & vbCrLf & _
"                      Capitole AS CapitoleColProprie ON IndicatoareColProprie.codIndicator = CapitoleColProprie.codIndicator INNER JOIN" & vbCrLf & _
"                      Articole INNER JOIN" & vbCrLf & _
"                      Capitole ON Articole.codCapitol = Capitole.codCapitol INNER JOIN" & vbCrLf & _
"                      Indicatoare ON Capitole.codIndicator = Indicatoare.codIndicator ON CapitoleColProprie.Denumire = Capitole.Denumire AND " & vbCrLf & _
"                      CapitoleColProprie.Simbol = Capitole.Simbol LEFT OUTER JOIN" & vbCrLf & _
"                      Articole AS ArticoleColProprie ON CapitoleColProprie.codCapitol = ArticoleColProprie.codCapitol AND Articole.Denumire = ArticoleColProprie.Denumire AND " & vbCrLf & _
"                      Articole.Simbol = ArticoleColProprie.Simbol" & vbCrLf & _
"WHERE     (Indicatoare.codColectie <> 1) AND (Articole.codArticol >= 50000000) AND (ArticoleColProprie.codArticol IS NULL) AND (IndicatoareColProprie.codColectie = 1)"
        I = executeNonQuery(sqlUpdateArticole)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " articole mutate;" & vbCrLf

        ' Fresh base for article codes, taken after the article update in the same
        ' 50000000–100000000 range.
        valoare = getCod("Articole", "codArticol", 50000000, 100000000) - 1

        ' Copies articles that hold variants coded 50000000 or more and have no twin under the
        ' matching collection-1 chapter, giving each copy a consecutive new code.
        sqlInsertArticole = "INSERT INTO Articole" & vbCrLf & _
"                  (codArticol, codCapitol, Denumire, Simbol, codUtilizator)" & vbCrLf & _
"SELECT     ROW_NUMBER() OVER (ORDER BY Articole_1.codArticol) + " & valoare & " AS codArticol, " & vbCrLf & _
"		CapitoleColProprie.codCapitol, Articole_1.Denumire, Articole_1.Simbol, Articole_1.codUtilizator" & vbCrLf & _
"FROM         Capitole AS CapitoleColProprie INNER JOIN" & vbCrLf & _
"                      Indicatoare AS IndicatoareColProprie ON CapitoleColProprie.codIndicator = IndicatoareColProprie.codIndicator INNER JOIN" & vbCrLf & _
"                      Articole AS Articole_1 INNER JOIN" & vbCrLf & _
"                      Capitole ON Articole_1.codCapitol = Capitole.codCapitol INNER JOIN" & vbCrLf & _
"                      Indicatoare ON Capitole.codIndicator = Indicatoare.codIndicator ON CapitoleColProprie.Denumire = Capitole.Denumire AND " & vbCrLf & _
"                      CapitoleColProprie.Simbol = Capitole.Simbol INNER JOIN" & vbCrLf & _
"                      Variante ON Articole_1.codArticol = Variante.codArticol LEFT OUTER JOIN" & vbCrLf & _
"                      Articole AS ArticoleColProprie ON CapitoleColProprie.codCapitol = ArticoleColProprie.codCapitol AND Articole_1.Denumire = ArticoleColProprie.Denumire AND " & vbCrLf & _
"                      Articole_1.Simbol = ArticoleColProprie.Simbol" & vbCrLf & _
"WHERE     (ArticoleColProprie.codArticol IS NULL) AND (Indicatoare.codColectie <> 1) AND (IndicatoareColProprie.codColectie = 1) AND (Variante.codVarianta >= 50000000)" & vbCrLf & _
"GROUP BY Articole_1.codArticol, CapitoleColProprie.codCapitol, Articole_1.Denumire, Articole_1.Simbol, Articole_1.codUtilizator"
        I = executeNonQuery(sqlInsertArticole)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " articole adaugate;" & vbCrLf

        'Mutare variante 
        sqlUpdateVariante = "UPDATE    Variante" & vbCrLf & _
"SET              codArticol = ArticoleColProprie.codArticol" & vbCrLf & _
"FROM         Capitole AS CapitoleColProprie INNER JOIN" & vbCrLf & _
"                      Articole AS ArticoleColProprie ON CapitoleColProprie.codCapitol = ArticoleColProprie.codCapitol INNER JOIN" & vbCrLf & _
"                      Indicatoare AS IndicatoareColProprie ON CapitoleColProprie.codIndicator = IndicatoareColProprie.codIndicator INNER JOIN" & vbCrLf & _
"                      Variante INNER JOIN" & vbCrLf & _
"                      Articole ON Variante.codArticol = Articole.codArticol INNER JOIN" & vbCrLf & _
"                      Capitole ON Articole.codCapitol = Capitole.codCapitol INNER JOIN" & vbCrLf & _
"                      Indicatoare ON Capitole.codIndicator = Indicatoare.codIndicator ON ArticoleColProprie.Denumire = Articole.Denumire AND " & vbCrLf & _
"                      ArticoleColProprie.Simbol = Articole.Simbol" & vbCrLf & _
"WHERE     (Variante.codVarianta >= 50000000) AND (Indicatoare.codColectie <> 1) AND (IndicatoareColProprie.codColectie = 1)"
        ' Variants coded 50000000 or more move to a collection-1 article whose Denumire and Simbol
        ' equal those of their current article. Variants are never copied, so this level has no
        ' existing-twin check.
        I = executeNonQuery(sqlUpdateVariante)
        nrTotal = nrTotal + I
        stringMesaj = stringMesaj & I & " variante mutate." & vbCrLf




        'Stergere indicatoare repiblicane 
        sqlStergeIndicatoare = "DELETE FROM Indicatoare WHERE codColectie = 5"
        ' Runs after all the moves above. Its row count is not added to nrTotal or to stringMesaj.
        I = executeNonQuery(sqlStergeIndicatoare)


        ' Fixed instructions that tell the user how to download updated norms and import them
        ' through the application's menus.
        Dim mesaj As String = "     Versiunea actualizata de norme GarneTo poate fi descarcata de pe site" & vbCrLf & _
"de la urmatoarea adresa: http://actualizari.example/descarcare/norme.php " & vbCrLf & vbCrLf & _
"Bifati toate indicatoarele din <<Colectia 2010>>(norme GarneTo)" & vbCrLf & _
"Odata descarcate normele de pe site le puteti incarca in baza de lucru astfel: " & vbCrLf & _
" - din aplicatie > meniul principal Instrumente > Data Construct > " & vbCrLf & _
"   Import Actualizari > din fereastra care se deschise se apeleaza butonul " & vbCrLf & _
"   Cauta > dupa care va pozitionati pe fisierul descarcat de pe internet > " & vbCrLf & _
"   Start Import." & vbCrLf & vbCrLf & _
"    Pentru nelamuriri apelati la serviciul de asistenta GarneTo  la " & vbCrLf & _
"urmatoarele numere de telefon: 0200 000.000 sau numerele de mobil" & vbCrLf & _
"0700 00.00.01 (Andrei) 0700 00.00.02 (Victor)"

        ' Shows the fixed text with an information icon once the migration statements have run.
        MessageBoxNonModal.Show(mesaj, "Norme GarneTo", MessageBoxIcon.Asterisk)


    End Sub
    ''' <summary>
    ''' Returns one more than the largest value of coloanaCod strictly between ValoareMinima and
    ''' ValoareMaxima. The scalar result goes through Optim.getDecimalValue with ValoareMinima as
    ''' its second argument, and one is added afterwards. The table and column names are spliced
    ''' into the SQL text, so they must be valid identifiers; the callers here pass literals.
    ''' </summary>
    Private Function getCod(ByVal tabel As String, ByVal coloanaCod As String, Optional ByVal ValoareMinima As Long = 50000000, _
                                                Optional ByVal ValoareMaxima As Long = 100000000) As Int32

        Dim retVal As Int32
        Dim cmd As String = "   SELECT MAX(" & coloanaCod & ") FROM " & tabel & _
         vbCrLf & "   WHERE " & coloanaCod & ">" & ValoareMinima.ToString & " AND " & _
                                                    coloanaCod & "<" & ValoareMaxima.ToString

        ' The query runs on _cmm through utilDB.executeScalar, and the incremented result is
        ' stored as an Int32.
        retVal = Optim.getDecimalValue(utilDB.executeScalar(cmd, _cmm), ValoareMinima) + 1

        Return retVal

    End Function
    Private Sub sesiunea_LansareVersiune131()
    End Sub

#End Region

#Region "Sesiunea 131"
    ''' <summary>
    ''' Chain 131 → 131.0001 → 132, which replaces a stored procedure before the release step.
    ''' </summary>
    Private Function sesiunea_131____132(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "131"
                sesiunea_131_0000____131_0001_Claudiu_ModificareOProceduraStocata()
                Return sesiunea_131____132("131.0001")
            Case "131.0001"
                sesiunea_LansareVersiune132()
                Return sesiunea_131____132("132")
            Case "132"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Executes, as a single command, the SQL text that clsProceduriStocateStringuri returns for
    ''' index 36.
    ''' </summary>
    Private Sub sesiunea_131_0000____131_0001_Claudiu_ModificareOProceduraStocata()
        Dim procStr As New clsProceduriStocateStringuri
        Dim cmdSql As String = procStr.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(36)
        executeNonQuery(cmdSql)
    End Sub
    ''' <summary>
    ''' Empty release step that lets the chain reach 132.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune132()
    End Sub
#End Region

#Region "Sesiunea 132"
    ''' <summary>
    ''' Version 132 has only its release step, so the chain is 132 → 133.
    ''' </summary>
    Private Function sesiunea_132____133(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "132"
                sesiunea_LansareVersiune133()
                Return sesiunea_132____133("133")
            Case "133"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty release step that lets the chain reach 133.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune133()
    End Sub
#End Region


#Region "Sesiunea 133"
    ''' <summary>
    ''' Version 133 has only its release step, so the chain is 133 → 134.
    ''' </summary>
    Private Function sesiunea_133____134(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "133"
                sesiunea_LansareVersiune134()
                Return sesiunea_133____134("134")
            Case "134"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Empty release step that lets the chain reach 134.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune134()
    End Sub
#End Region


End Class
