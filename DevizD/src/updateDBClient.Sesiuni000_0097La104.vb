' Database upgrade steps, each a private method that sends fixed SQL text to the client database
' to add columns, seed rows, attach or remove report options, or replace a trigger and a stored
' procedure. Each executeNonQuery result is written into _NrLiniiAfectate, so after a method
' returns that field holds only the count from its last statement. The report-option steps read
' positions from OptiuniRap with executeScalar, so the row they look up must already exist, or
' already carry its new name, when they run. The closing functions form a chain: each takes a
' version string, runs its launch step and calls itself until it reaches its target. Option
' Compare Text makes their Select Case matches case-insensitive, which changes nothing for these
' digit-only strings.
Option Compare Text

Partial Public Class updateDBClient

#Region "Sesiunile de update incluse in tabelul versiuni"

    ''' <summary>
    ''' Neither column has a default, so every existing row in both tables gets NULL.
    ''' </summary>
    Private Sub sesiunea_000_0097____000_0098_Gaby_ColoaneGrupResursa_NumarVariabil()
        Dim sql As String
        sql = "alter table GrupResursa add NumarVariabil bigint"
        _NrLiniiAfectate = executeNonQuery(sql)
        sql = "alter table GrupResursaDecont add NumarVariabil bigint"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Each column is NOT NULL with a default, so SQL Server fills rows that already exist with 30
    ''' and the ALTER succeeds on tables that hold data.
    ''' </summary>
    Private Sub sesiunea_000_0097____000_0098_Gaby_ColoaneGrupResursa_InaltimeLinie_InaltimeLinieSirCalcul()
        Dim sql As String

        ' Both columns go in one ALTER, so a failure adds neither column to that table.
        sql = "ALTER TABLE Link_Deviz_GrupResursa ADD InaltimeLinie BIGINT NOT NULL DEFAULT ((30)), InaltimeLinieSirCalcul BIGINT NOT NULL DEFAULT ((30))"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_GrupResursa_Resursa ADD InaltimeLinie BIGINT NOT NULL DEFAULT ((30)), InaltimeLinieSirCalcul BIGINT NOT NULL DEFAULT ((30))"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE GrupResursaParinti ADD InaltimeLinie BIGINT NOT NULL DEFAULT ((30)), InaltimeLinieSirCalcul BIGINT NOT NULL DEFAULT ((30))"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_Decont_GrupResursaDecont ADD InaltimeLinie BIGINT NOT NULL DEFAULT ((30)), InaltimeLinieSirCalcul BIGINT NOT NULL DEFAULT ((30))"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_GrupResursaDecont_ResursaDecont ADD InaltimeLinie BIGINT NOT NULL DEFAULT ((30)), InaltimeLinieSirCalcul BIGINT NOT NULL DEFAULT ((30))"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The last three tables take the same column pair as the first three, with identical types
        ' and defaults.
        sql = "ALTER TABLE GrupResursaParintiDecont ADD InaltimeLinie BIGINT NOT NULL DEFAULT ((30)), InaltimeLinieSirCalcul BIGINT NOT NULL DEFAULT ((30))"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Adds three visibility rows per file for files 25 to 29: level 100 to 100, level 101 to 1000,
    ''' and level 1005 to 1005. With five files that makes fifteen rows.
    ''' </summary>
    Private Sub sesiunea_000_0099____000_0100_Gaby_AdaugVizibilitateFisiere()
        ' The enum value is joined into the SQL text as its underlying number, so TipColectie is
        ' stored as that integer.
        Dim sql As String
        ' INSERT ... SELECT maps columns by position, not by alias, so the order of the SELECT
        ' list decides which value goes into the minimum and maximum columns.
        sql = "	INSERT INTO FisierVizivbilitate 
	    (
	          codFisier
	        , NivelStructuraMinim
	        , NivelStructuraMaxim
	        , TipColectie
	        , Vizibil
	    )
	SELECT 
   	      codFisier
	        , " & 100 & " AS NivelStructuraMaxim
	        , " & 100 & " AS NivelStructuraMinim
	        , " & enum_tipuriColectii.antemasuratoare & " AS TipColectie
	        , CAST(1 AS bit) AS Vizibil
   FROM Fisier
   WHERE (codFisier IN (25, 26, 27, 28, 29))"
        ' Rows come from Fisier, so a code in the list that has no Fisier row adds nothing, and
        ' the total can fall below fifteen.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' "100+1" is evaluated by SQL, so the minimum stored here is 101.
        sql = "	INSERT INTO FisierVizivbilitate 
	    (
	          codFisier
	        , NivelStructuraMinim
	        , NivelStructuraMaxim
	        , TipColectie
	        , Vizibil
	    )
	SELECT 
   	      codFisier
	        , " & 100 & "+1 AS NivelStructuraMinim
	        , " & 1000 & " AS NivelStructuraMaxim
	        , " & enum_tipuriColectii.antemasuratoare & " AS TipColectie
	        , CAST(1 AS bit) AS Vizibil
   FROM Fisier
   WHERE (codFisier IN (25, 26, 27, 28, 29))"
        ' The minimum of 101 starts just above the single level 100 of the first insert, so the
        ' two ranges do not overlap.
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Both values are 1005, so the row covers exactly level 1005 whichever column each value
        ' lands in.
        sql = "	INSERT INTO FisierVizivbilitate 
	    (
	          codFisier
	        , NivelStructuraMinim
	        , NivelStructuraMaxim
	        , TipColectie
	        , Vizibil
	    )
	SELECT 
   	      codFisier
	        , " & 1005 & " AS NivelStructuraMaxim
	        , " & 1005 & " AS NivelStructuraMinim
	        , " & enum_tipuriColectii.antemasuratoare & " AS TipColectie
	        , CAST(1 AS bit) AS Vizibil
   FROM Fisier
   WHERE (codFisier IN (25, 26, 27, 28, 29))"
        ' Together the three inserts cover level 100, levels 101 to 1000 and level 1005. Levels
        ' 1001 to 1004 get no row from this step.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Seeds one note collection with one note, and one parameter category with five parameters.
    ''' Each parent row is inserted ahead of the rows that carry its code: the collection before its
    ''' note, and the category before its parameters.
    ''' </summary>
    Private Sub sesiunea_000_0100____000_0101_Claudiu_AdaugExempleDefault()
        Dim sql As String

        ' The rows below use the fixed code 1 for the collection, category, note and parameters.
        sql = "INSERT INTO ColectiiNote
                      (codColectie, Denumire)
VALUES     (1, 'Exemple')"
        _NrLiniiAfectate = executeNonQuery(sql)
        ' The note reuses collection code 1 from the row just inserted, and takes note code 1 as
        ' well.
        sql = "INSERT INTO NotaSubsol
                      (codColectie, 
			codNota, 
			Denumire, 
			Detalii)
VALUES     (1, 
		1, 
		'Precizari antecalcul', 
		'Calculul cantitatii s-a facut prin calculul diferentiat al parametrilor de gabarit')"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "INSERT INTO CategoriiParametri
                      (codCategorie, Denumire)
VALUES     (1, 'Exemple')"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The first three parameters leave Formula out of the column list, so they are plain
        ' inputs that the two formulas below refer to.
        sql = "INSERT INTO Parametri
                      (codCategorie, codParametru, Denumire, Simbol, UM)
VALUES     (1, 1, 'Lungime', 'L', 'm')"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "INSERT INTO Parametri
                      (codCategorie, codParametru, Denumire, Simbol, UM)
VALUES     (1, 2, 'Latime', 'l', 'm')"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Lungime and Latime differ only in the case of their symbols, 'L' and 'l'. Whatever
        ' evaluates '[L]*[l]' must therefore tell them apart by case for Suprafata to use two
        ' different values.
        sql = "INSERT INTO Parametri
                      (codCategorie, codParametru, Denumire, Simbol, UM)
VALUES     (1, 3, 'Inaltime', 'H', 'm')"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Formulas refer to other parameters by their symbol in brackets. For example, L=5 and l=4
        ' give Suprafata 20.
        sql = "INSERT INTO Parametri
                      (codCategorie, codParametru, Denumire, Formula, Simbol, UM)
VALUES     (1, 4, 'Suprafata', '[L]*[l]', 'S', 'mp')"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' With L=5, l=4 and H=3, this formula gives 2*(5+4)*3 = 54.
        sql = "INSERT INTO Parametri
                      (codCategorie, codParametru, Denumire, Formula, Simbol, UM)
VALUES     (1, 5, 'Volum', '2*([L]+[l])*[H]', 'V', 'mc')"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Poz_SF has no default, so rows inserted after this step hold NULL unless the insert sets the
    ''' column.
    ''' </summary>
    Private Sub sesiunea_000_0101____000_0102_Gaby_AdaugColoana_PozitieSF()
        Dim sql As String

        ' The ALTERs and the UPDATEs run as separate calls because SQL Server rejects a batch that
        ' references a column added in that same batch.
        sql = "ALTER TABLE Link_Deviz_GrupResursa ADD Poz_SF VARCHAR(MAX) NULL"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_Decont_GrupResursaDecont ADD Poz_SF VARCHAR(MAX) NULL"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Copies each row's existing position into the new text column. This must run after the
        ' ALTER above.
        sql = "UPDATE Link_Deviz_GrupResursa SET Poz_SF = CAST(PozitieInDeviz AS VARCHAR(MAX))"
        ' CAST writes the number as its decimal digits, so position 12 becomes '12', and a NULL
        ' PozitieInDeviz stays NULL.
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "UPDATE Link_Decont_GrupResursaDecont SET Poz_SF = CAST(PozitieInDeviz AS VARCHAR(MAX))"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' Both columns are nullable with no default, so existing Deviz and Link_Decont_Deviz rows
    ''' start with NULL in each.
    ''' </summary>
    Private Sub sesiunea_000_0102____000_0103_Gaby_AdaugColoana_PrimaCelulaVizibila_SelectedIndex()
        Dim sql As String

        sql = "ALTER TABLE Deviz ADD PrimaCelulaVizibila BIGINT NULL, SelectedIndex BIGINT NULL"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_Decont_Deviz ADD PrimaCelulaVizibila BIGINT NULL, SelectedIndex BIGINT NULL"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_000_0103____000_0104_Claudiu_AdaugColoana_Pozitie_ParametriNC()
        Dim sql As String

        ' On a nullable column, the DEFAULT applies only to later inserts that omit Pozitie. Rows
        ' that already exist keep NULL.
        sql = "ALTER TABLE ParametriiNC ADD Pozitie INT NULL DEFAULT 0"
        _NrLiniiAfectate = executeNonQuery(sql)
        ' The two group tables get the same column and default as ParametriiNC, so the three
        ' tables stay alike.
        sql = "ALTER TABLE ParametriiNC_GrupResursa ADD Pozitie INT NULL DEFAULT 0"
        _NrLiniiAfectate = executeNonQuery(sql)
        sql = "ALTER TABLE ParametriiNC_GrupResursaDecont ADD Pozitie INT NULL DEFAULT 0"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Adds the same five nullable columns to three tables: titluProiect, titluPlansa and Faza as
    ''' text, and nrProiect and nrPlansa as bigint. Rows that already exist get NULL in all five.
    ''' </summary>
    Private Sub sesiunea_000_0104____000_0105_Ion_AdaugColoana_Pozitie_ParametriNC()
        Dim sql As String

        sql = "ALTER TABLE Deviz ADD titluProiect varchar(MAX), nrProiect BIGINT, titluPlansa varchar(MAX), nrPlansa BIGINT, Faza varchar(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Structura ADD titluProiect varchar(MAX), nrProiect BIGINT, titluPlansa varchar(MAX), nrPlansa BIGINT, Faza varchar(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_Decont_Deviz ADD titluProiect varchar(MAX), nrProiect BIGINT, titluPlansa varchar(MAX), nrPlansa BIGINT, Faza varchar(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Two steps in a fixed order: rename the WBS display option, then insert a Pozitie display
    ''' option right after it.
    ''' </summary>
    Private Sub sesiunea_000_0105____000_0106_Gaby_AdaugaOptiuniRaportare()
        Dim sql As String
        Dim PozitieOptiune As Long
        Dim i As Long

        ' The rename must run before the lookup below, because that lookup finds the row by its
        ' new name 'WBS_Afisare'.
        sql = "	UPDATE OptiuniRap 
	SET   CorespondentLinie='WBS_Afisare'
		, Denumire='WBS'
	WHERE CorespondentLinie='Pozitie_WBC_Afisare'"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The fixed value 59 goes in as the option's first argument. The next step starts its
        ' counter from the same 59 but increments before each use, so it never passes 59 again.
        i = 59
        ' Places the new option immediately after WBS, at WBS's Pozitie + 1.
        PozitieOptiune = GarneTo.Utilitare.Optim.getLongValue(executeScalar("SELECT Pozitie FROM OptiuniRap WHERE CorespondentLinie='WBS_Afisare'")) + 1
        ' The final argument is the WHERE filter text, left empty here. The next step passes a
        ' filter for its last three options.
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Pozitie_Afisare", "Pozitie", "Descriere optiune", "Afisare", "")

    End Sub
    ''' <summary>
    ''' Inserts nine display options in two runs of consecutive positions. Each run is anchored on
    ''' the position of an option that already exists in OptiuniRap.
    ''' </summary>
    Private Sub sesiunea_000_0106____000_0107_Gaby_AdaugaOptiuniRaportare()
        Dim sql As String
        Dim PozitieOptiune As Long
        Dim i As Long

        sql = ""

        ' The running counter gives the nine options below the values 60 through 68 in order. The
        ' previous step already used 59.
        i = 59
        ' The first six options take consecutive positions after 'Simbol_Coduri_Tip'.
        PozitieOptiune = GarneTo.Utilitare.Optim.getLongValue(executeScalar("SELECT Pozitie FROM OptiuniRap WHERE CorespondentLinie='Simbol_Coduri_Tip'"))
        ' For example, if Simbol_Coduri_Tip sits at position 40, the six options below take
        ' positions 41 to 46 and the counter values 60 to 65.
        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Beneficiar_Afisare", "Beneficiar", "Descriere optiune", "Afisare", "")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Proiectant_Afisare", "Proiectant", "Descriere optiune", "Afisare", "")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Executant_Afisare", "Executant", "Descriere optiune", "Afisare", "")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Proiect_Afisare", "Proiect", "Descriere optiune", "Afisare", "")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Plansa_Afisare", "Plansa", "Descriere optiune", "Afisare", "")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Faza_Afisare", "Faza", "Descriere optiune", "Afisare", "")


        ' Positions restart after 'Sir_Calcul_Cantitate_Afisare' for the last three options, which
        ' are attached only to files 5 and 25 through the WHERE filter.
        PozitieOptiune = GarneTo.Utilitare.Optim.getLongValue(executeScalar("SELECT Pozitie FROM OptiuniRap WHERE CorespondentLinie='Sir_Calcul_Cantitate_Afisare'"))
        ' For example, if Sir_Calcul_Cantitate_Afisare sits at position 70, these three options
        ' take positions 71, 72 and 73 and the counter values 66, 67 and 68.
        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Pozitie_detalii_calcul_Afisare", "Pozitie detalii calcul", "Descriere optiune", "Afisare", "WHERE codFisier IN (5, 25)")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Pozitie_in_reteta_Afisare", "Pozitie in reteta", "Descriere optiune", "Afisare", "WHERE codFisier IN (5, 25)")

        PozitieOptiune = PozitieOptiune + 1
        i = i + 1
        AdaugaOptiuneRaportareBoolean(i, PozitieOptiune, "Pozitie_resursa_explicitata_Afisare", "Pozitie resursa explicitata", "Descriere optiune", "Afisare", "WHERE codFisier IN (5, 25)")


    End Sub
    ''' <summary>
    ''' Each call names one option number and carries its own WHERE filter, so both options get the
    ''' same single-file filter.
    ''' </summary>
    Private Sub sesiunea_000_0107____000_0108_Gaby_AdaugaOptiuniRaportare()
        ' Attaches options 49 and 50 to file 27 only.
        AtasareOptiuneRaportareLaFisiere(49, "WHERE codFisier=27")
        AtasareOptiuneRaportareLaFisiere(50, "WHERE codFisier=27")
    End Sub

    ''' <summary>
    ''' Replaces the trigger on Structura that recomputes WBS codes. ALTER TRIGGER requires that the
    ''' trigger already exist.
    ''' </summary>
    Private Sub sesiunea_000_0108____000_0109_Ion_ModificaTrigerUpdate()
        ' The trigger builds a row's WBS from the parent's WBS, a dot when that WBS is not empty,
        ' then a code made from Pozitie. Tip 0 uses the digits, tips 1 and 2 apply IncrementLitere
        ' once per unit of Pozitie, and tips 3 and 4 use ToRomanNumeral. With tip 0, position 3
        ' under a parent WBS '2' gives '2.3', and with no parent WBS it gives '3'. For levels 1001
        ' and 1005 the same text also goes to Deviz and to the Structura rows two levels below.
        Dim sql As String

        ' A single UPDATE can change many rows, so the cursor walks every codStructura in
        ' inserted. Only levels 101 to 1001 and 1005 are handled. UPDATE(col) is true whenever a
        ' column appears in the SET list, even if its value is unchanged.
        sql = "ALTER TRIGGER [dbo].[UpdateWBSStructura] " & vbCrLf & _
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
                "						--Daca e DEVIZ" & vbCrLf & _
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

        ' A tip_wbs outside 0 to 4 matches none of the branches in the new trigger, so such rows
        ' keep the WBS they had.
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' The outer values 9 and 10 are passed as the first argument, and the inner values 25 to 29 go
    ''' into the WHERE filter. That makes ten calls in all.
    ''' </summary>
    Private Sub sesiunea_000_0109____000_0110_Gaby_StergeOptiuneRaportare_SimbolWBS_RapoarteAM()
        ' codFisier holds the option number passed first to the call, not a file code. The file
        ' code is fisierNume, which goes into the filter.
        Dim codFisier As Integer
        For codFisier = 9 To 10
            For fisierNume As Integer = 25 To 29
                ' The filter is built by concatenation, so the first inner pass gives the text
                ' WHERE codFisier=25.
                StergereOptiuneRaportareDeLaFisiere(codFisier, "WHERE codFisier=" & fisierNume.ToString)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Replaces addTransport. ALTER PROCEDURE requires that the procedure already exist.
    ''' </summary>
    Private Sub sesiunea_000_0110____000_0111_Claudiu_ModificareProceduraStocataAdaugarePretTransport()
        ' In the new addTransport, the index factors come from CAEN row 0 and its IndiceCAEN value
        ' on the reference date. If either row is missing, the variable stays NULL, which makes
        ' Pret449 NULL too. Reference prices join IndiceCAEN row 6024 and are coded as
        ' IndexPretReferinta times 100000000 plus codTransport, so index 2 with transport 50000001
        ' gives 250000001. The price as entered is stored with index 0 at @Data unchanged. The
        ' link insert needs @codGrupTransport to exist in GrupTransport, because of the foreign
        ' key on the link table.
        Dim sql As String

        ' User-created transports take codes from 50000000 to 100000000. The first one is
        ' 50000001, and each later one is MAX + 1.
        sql = "ALTER PROCEDURE [dbo].[addTransport] " & vbCrLf & _
"	@Denumire varchar(255), " & vbCrLf & _
"    @UM varchar(25), " & vbCrLf & _
"    @Pret FLOAT, " & vbCrLf & _
"	@Moneda varchar(255), " & vbCrLf & _
"    @Data datetime, " & vbCrLf & _
"	@PretManopera FLOAT = null, " & vbCrLf & _
"	@PretManoperaMoneda VarChar(255)," & vbCrLf & _
"	@AlteCheltuieli FLOAT = null, " & vbCrLf & _
"	@AlteCheltuieliMoneda VarChar(255)," & vbCrLf & _
"	@codEx varchar(255) = null," & vbCrLf & _
"	@ConsumCarburant FLOAT = null," & vbCrLf & _
"	@codGrupTransport Integer" & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"	DECLARE @codTransportNou int " & vbCrLf & _
"	DECLARE @codPretTransport int " & vbCrLf & _
"	DECLARE @codPretTransportReferinta int " & vbCrLf & _
"	DECLARE @dataPretRef datetime " & vbCrLf & _
"	DECLARE @prefixPretRef int " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT " & vbCrLf & _
"	DECLARE @indiceref FLOAT " & vbCrLf & _
"	DECLARE @pret449 FLOAT " & vbCrLf & _
"	DECLARE @pretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codTransportNou = MAX(codTransport)  " & vbCrLf & _
"	FROM Transport " & vbCrLf & _
"	WHERE codTransport BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codTransportNou IS NULL " & vbCrLf & _
"		SET @codTransportNou = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codTransportNou = @codTransportNou + 1 " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbCrLf & _
"	FROM CAEN WHERE codCAEN = 0 -- resursa transport este introdusa in Diverse" & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbCrLf & _
"	FROM Versiune " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @indiceref = valoare FROM IndiceCAEN  " & vbCrLf & _
"	WHERE codCAEN = 0 AND DATEDIFF(day,data,@datapretref) = 0 " & vbCrLf & _
" " & vbCrLf & _
"	SET @pretLei = @Pret " & vbCrLf & _
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf & _
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
" " & vbCrLf & _
"		SET @pretLei = @pretLei * @cursEuro " & vbCrLf & _
"	END " & vbCrLf & _
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000) " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO Transport (codTransport, codEx, Denumire, Pret449, UM, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, ConsumCarburant) " & vbCrLf & _
"	VALUES ( @codTransportNou, @codEx, @Denumire, @pret449, @UM, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @ConsumCarburant) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codPretTransportReferinta = MAX(codPretTransport) " & vbCrLf & _
"	FROM PretTransport " & vbCrLf & _
"	WHERE codPretTransport BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codPretTransportReferinta IS NULL " & vbCrLf & _
"		SET @codPretTransportReferinta = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPretTransportReferinta = @codPretTransportReferinta + 1 " & vbCrLf & _
" " & vbCrLf & _
"	 " & vbCrLf & _
" " & vbCrLf & _
"	/*INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"	VALUES (@codTransportNou, @codPretTransportReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef)*/" & vbCrLf & _
"		INSERT INTO PretTransport" & vbCrLf & _
"							  (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
"		SELECT     IndexReferinta.IndexPretReferinta * 100000000 + Transport.codTransport * SIGN(IndexReferinta.IndexPretReferinta) AS codPretTransport, Transport.codTransport, " & vbCrLf & _
"							  IndexReferinta.DataPretReferinta, IndexReferinta.IndexPretReferinta, 'lei' AS Moneda, Transport.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) " & vbCrLf & _
"							  * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret" & vbCrLf & _
"		FROM         IndiceCAEN INNER JOIN" & vbCrLf & _
"							  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
"							  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta CROSS JOIN" & vbCrLf & _
"							  Transport" & vbCrLf & _
"		WHERE     (IndiceCAEN.codCAEN = 6024) AND (Transport.codTransport = @codTransportNou)" & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codPretTransport = MAX(codPretTransport) " & vbCrLf & _
"	FROM PretTransport" & vbCrLf & _
"	WHERE codPretTransport BETWEEN 50000000 AND 100000000" & vbCrLf & _
" " & vbCrLf & _
"	IF @codPretTransport IS NULL " & vbCrLf & _
"		SET @codPretTransport= 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPretTransport = @codPretTransport + 1 " & vbCrLf & _
" 	 " & vbCrLf & _
"	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"	VALUES (@codTransportNou, @codPretTransport, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO Link_Transport_GrupTransport (codGrupTransport, codTransport) " & vbCrLf & _
"		VALUES (@codGrupTransport, @codTransportNou)" & vbCrLf & _
"  " & vbCrLf & _
"	SELECT @codTransportNou " & vbCrLf & _
"END"

        ' The new procedure ends with SELECT @codTransportNou, so it returns the new code as a
        ' result set.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
#End Region

    ''' <summary>
    ''' The launch steps here have empty bodies, so the chain functions below change only the
    ''' version string they return.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune101()
    End Sub

    ''' <summary>
    ''' Calls itself until the version is "102". Starting from "101", it runs the 102 launch step,
    ''' calls again with "102", and returns "102". Any other input throws before any step runs.
    ''' </summary>
    Private Function sesiunea_101____102(ByVal versiuneVeche As String) As String
        ' versiuneNoua is set only on the upgrade branch. The other branches return or throw
        ' before the recursive call reads it.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "101"
                sesiunea_LansareVersiune102()
                versiuneNoua = "102"
            Case "102"
                Return "102"
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' The recursive call always arrives at the "102" branch, so the recursion goes only one
        ' level deep before it returns.
        Return sesiunea_101____102(versiuneNoua)
    End Function

    Private Sub sesiunea_LansareVersiune102()
    End Sub

    ''' <summary>
    ''' Same chain pattern: "102" runs the 103 launch step and ends at "103". A version that is
    ''' already "103" returns with no work.
    ''' </summary>
    Private Function sesiunea_102____103(ByVal versiuneVeche As String) As String
        ' From "102" it runs the launch step once and then calls itself with "103", which returns
        ' at once.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "102"
                sesiunea_LansareVersiune103()
                versiuneNoua = "103"
            Case "103"
                Return "103"
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' The recursion is one level deep, as in the previous function: the second call returns
        ' "103".
        Return sesiunea_102____103(versiuneNoua)
    End Function

    Private Sub sesiunea_LansareVersiune103()
    End Sub

    ''' <summary>
    ''' Same chain pattern: "103" runs the 104 launch step and ends at "104". Any other value throws
    ''' with the unknown version in the message.
    ''' </summary>
    Private Function sesiunea_103____104(ByVal versiuneVeche As String) As String
        ' Each step of the chain accepts only its own start version and its target version. A
        ' caller going from "101" to "104" must therefore call the three functions in order,
        ' passing each result to the next.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "103"
                sesiunea_LansareVersiune104()
                versiuneNoua = "104"
            Case "104"
                ' On this path versiuneVeche already holds "104", so returning it matches the
                ' literal the other two functions return.
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' The recursive call arrives at the "104" branch and returns without running the launch
        ' step again.
        Return sesiunea_103____104(versiuneNoua)
    End Function

    Private Sub sesiunea_LansareVersiune104()
    End Sub
End Class
