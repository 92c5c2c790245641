' Brings a client database schema from version 169 to 170 one step at a time. A recursive
' dispatcher maps the current version string to one step method, runs it, and calls itself with
' the next version until it reaches "170". Each step sends its SQL through executeNonQuery and
' stores the result in the shared _NrLiniiAfectate field, so that field reflects only the last
' statement run. Steps must run in order, because later ones alter, refill or drop objects created
' earlier. One step rebuilds column configurations from an XML workbook, and another imports data
' through an import form on the same command's connection and transaction.
Option Compare Text

Imports DevizDLogic.MyGeneralLogic.loguri
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utileAplicatie
Imports System.IO
Partial Public Class updateDBClient

#Region "Campuri Private"
#End Region

#Region "Actualizare Baza de Date"

#Region "Sesiunea 169 -> 170"

    ''' <summary>
    ''' Takes the stored version and returns "170" once every remaining step has run. For example,
    ''' "169.0026" runs steps 0026, 0027 and 0028, then gets "170" back and returns it. An exception
    ''' from any step propagates out unchanged, so the chain stops at the failing step and no later
    ''' step runs.
    ''' </summary>
    Private Function sesiunea_169____170(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        ' Option Compare Text makes these string comparisons text-based. Each Case runs exactly
        ' one step and names the version it leads to, so a new step needs a Case whose value
        ' equals the previous Case's versiuneNoua.
        Select Case versiuneVeche
            Case "169" : Call sesiunea_169_0000____169_0001_Dalrovio_AdaugColoanaNouaComparativ() : versiuneNoua = "169.0001"
            Case "169.0001" : Call sesiunea_169_0001____169_0002_Dalrovio_AdaugColoanaNouaComparativ() : versiuneNoua = "169.0002"
            Case "169.0002" : Call sesiunea_169_0002____169_0003_Dalrovio_AdaugColoanaNouaComparativ() : versiuneNoua = "169.0003"
            Case "169.0003" : Call sesiunea_169_0003____169_0004_Dalrovio_AdaugColoanaNouaComparativ() : versiuneNoua = "169.0004"
            Case "169.0004" : Call sesiunea_169_0004____169_0005_Dalrovio_AdaugTabeleComparativ() : versiuneNoua = "169.0005"
            Case "169.0005" : Call sesiunea_169_0005____169_0006_Dalrovio_AdaugTabeleComparativ() : versiuneNoua = "169.0006"
            Case "169.0006" : Call sesiunea_169_0006____169_0007_Dalrovio_AdaugTabeleComparativ() : versiuneNoua = "169.0007"
            Case "169.0007" : Call sesiunea_169_0007____169_0008_Dalrovio_AdaugColoanalaTabelComparativ() : versiuneNoua = "169.0008"
            Case "169.0008" : Call sesiunea_169_0008____169_0009_Dalrovio_SetezCodInvestitiePe_ComparativInvestitiiEchivalenteArticoleDeviz() : versiuneNoua = "169.0009"
            Case "169.0009" : Call sesiunea_169_0009____169_0010_Dalrovio_ModificCheiPrimare() : versiuneNoua = "169.0010"

            Case "169.0010" : Call sesiunea_169_0010____169_0011_Dalrovio_ModificCheiPrimare() : versiuneNoua = "169.0011"
            Case "169.0011" : Call sesiunea_169_0011____169_0012_Dalrovio_StergSiReadaugTabel() : versiuneNoua = "169.0012"
            Case "169.0012" : Call sesiunea_169_0012____169_0013_Dalrovio_StergSiReadaugTabel() : versiuneNoua = "169.0013"

            Case "169.0013" : Call sesiunea_169_0013____169_0014_Dalrovio_StergSiReadaugTabel() : versiuneNoua = "169.0014"
            Case "169.0014" : Call sesiunea_169_0014____169_0015_Garvaza_AddColNouaOptiuniRap() : versiuneNoua = "169.0015"
            Case "169.0015" : Call sesiunea_169_0015____169_0016_Garvaza_ModificGrupeOptiuni_SectiuniOptiuni() : versiuneNoua = "169.0016"
            Case "169.0016" : Call sesiunea_169_0016____169_0017_Garvaza_ModificValoriPosibile() : versiuneNoua = "169.0017"
            Case "169.0017" : Call sesiunea_169_0017____169_0018_Dalrovio_AdaugTabel_EditariDevize() : versiuneNoua = "169.0018"
            Case "169.0018" : Call sesiunea_169_0018____169_0019_Garvaza_UpdateOptiuniRaportare() : versiuneNoua = "169.0019"
            Case "169.0019" : Call sesiunea_169_0019____169_0020_Garvaza_ImportInvestitieSablonOptiuniRaportare_OFE() : versiuneNoua = "169.0020"
            Case "169.0020" : Call sesiunea_169_0020____169_0021_Mihai_ImportInvestitieSablonOptiuniRaportare_AM() : versiuneNoua = "169.0021"
            Case "169.0021" : Call sesiunea_169_0021____169_0022_Ion_SeteazaDosarRapSiComparativInStructura() : versiuneNoua = "169.0022"
            Case "169.0022" : Call sesiunea_169_0022____169_0023_Gaby_StergSiAdaugSarmaBusita_RecapitulatieDecont_IndiciDecont() : versiuneNoua = "169.0023"
            Case "169.0023" : Call sesiunea_169_0023____169_0024_Ion_Adaugarerapoartec11c10lastructura() : versiuneNoua = "169.0024"
            Case "169.0024" : Call sesiunea_169_0024____169_0025_Mihai_Recalculare_DevizeDinColectiileOfertare() : versiuneNoua = "169.0025"
            Case "169.0025" : Call sesiunea_169_0025____169_0026_Claudiu_AdaugareTvaLaDecont() : versiuneNoua = "169.0026"
            Case "169.0026" : Call sesiunea_169_0026____169_0027_Mihai_Updatez_CodEx_ResTransport() : versiuneNoua = "169.0027"
            Case "169.0027" : Call sesiunea_169_0027____169_0028_Ion_AdaugRegColoane() : versiuneNoua = "169.0028"
            ' The last step maps "169.0028" to "170", which is the version where the recursion
            ' stops.
            Case "169.0028" : Call sesiunea_LansareVersiune170() : versiuneNoua = "170"

            ' Returning without a call ends the recursion, so calling the function with "170" does
            ' nothing.
            Case "170" : Return versiuneVeche
            ' Any version not listed, such as "168" or "169.0029", raises an exception rather than
            ' skipping steps.
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        ' Each pass handles one step, so the call depth is one call per remaining step plus the
        ' final call for "170".
        Return sesiunea_169____170(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds a nullable Tag text column to ValoriConfiguratiiColoane. Step 0013 later fills it from
    ''' the workbook's fifth cell.
    ''' </summary>
    Private Sub sesiunea_169_0000____169_0001_Dalrovio_AdaugColoanaNouaComparativ()
        Dim textSql As String

        textSql = "	ALTER TABLE ValoriConfiguratiiColoane ADD Tag VARCHAR(MAX)"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    ''' <summary>
    ''' Adds a nullable BIGINT Tip column to the same table. Step 0013 later fills it from the
    ''' workbook's sixth cell.
    ''' </summary>
    Private Sub sesiunea_169_0001____169_0002_Dalrovio_AdaugColoanaNouaComparativ()
        Dim textSql As String

        textSql = "	ALTER TABLE ValoriConfiguratiiColoane ADD Tip BIGINT"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    Private Sub sesiunea_169_0002____169_0003_Dalrovio_AdaugColoanaNouaComparativ()
        Dim textSql As String

        ' The DROP runs first, so the table must already exist or the statement fails and the
        ' chain stops here.
        textSql = "	DROP TABLE Link_ComparativInvestitii_ConfiguratiiColoane"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' The primary key on (codComparativ, Tip) allows at most one configuration per comparison
        ' for each Tip value.
        textSql = "   CREATE TABLE Link_ComparativInvestitii_ConfiguratiiColoane
   (
	      codComparativ          BIGINT NOT NULL
	    , Tip                    BIGINT NOT NULL
	    , codConfiguratieColoane BIGINT NOT NULL
       CONSTRAINT [PK_Link_ComparativInvestitii_ConfiguratiiColoane] PRIMARY KEY CLUSTERED 
       (
	        codComparativ ASC
	      , Tip           ASC
       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]
   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' Foreign keys are added after CREATE TABLE because they need the table to exist. Neither
        ' has cascade options, so a referenced ComparativInvestitii or ConfiguratiiColoane row
        ' cannot be deleted while link rows point to it.
        textSql = "   ALTER TABLE Link_ComparativInvestitii_ConfiguratiiColoane  WITH CHECK 
   ADD  CONSTRAINT [FK_Link_ComparativInvestitii_ConfiguratiiColoane_ComparativInvestitii] 
       FOREIGN KEY (codComparativ)
       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(textSql)

        textSql = "   ALTER TABLE Link_ComparativInvestitii_ConfiguratiiColoane  WITH CHECK 
   ADD  CONSTRAINT [FK_Link_ComparativInvestitii_ConfiguratiiColoane_ConfiguratiiColoane] 
       FOREIGN KEY (codConfiguratieColoane)
       REFERENCES ConfiguratiiColoane (codConfiguratieColoane)"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    ''' <summary>
    ''' Adds a nullable Flag column to ComparativInvestitiiEchivalenteArticoleDeviz.
    ''' </summary>
    Private Sub sesiunea_169_0003____169_0004_Dalrovio_AdaugColoanaNouaComparativ()
        Dim textSql As String

        textSql = "ALTER TABLE ComparativInvestitiiEchivalenteArticoleDeviz ADD Flag BIGINT"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    Private Sub sesiunea_169_0004____169_0005_Dalrovio_AdaugTabeleComparativ()
        Dim textSql As String

        ' Keyed on (codComparativ, PozitieAfisare), so each display position appears once per
        ' comparison. Step 0009 later widens this key.
        textSql = "	CREATE TABLE ComparativInvestitiiEchivalenteDevize
	(
		  codComparativ bigint NOT NULL
		, PozitieAfisare bigint NOT NULL
		, codStructura bigint NOT NULL
		, codInvestitie bigint NOT NULL
		, Flag bigint NULL
	    CONSTRAINT PK_ComparativInvestitiiEchivalenteDevize PRIMARY KEY CLUSTERED 
	    (
		      codComparativ  ASC
		    , PozitieAfisare ASC
	    )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' With ON DELETE and ON UPDATE CASCADE, deleting a comparison removes its rows here, and
        ' changing its codComparativ updates them.
        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteDevize 
	ADD  CONSTRAINT FK_ComparativInvestitiiEchivalenteDevize_ComparativInvestitii 
	FOREIGN KEY(codComparativ)
	REFERENCES ComparativInvestitii (codComparativ) 
	ON UPDATE CASCADE 
	ON DELETE CASCADE "
        _NrLiniiAfectate = executeNonQuery(textSql)

    End Sub

    ''' <summary>
    ''' Creates ComparativInvestitiiEchivalenteReteta with the same columns, key and cascading
    ''' foreign key as the Devize table. Step 0011 later drops it and recreates it with a different
    ''' shape.
    ''' </summary>
    Private Sub sesiunea_169_0005____169_0006_Dalrovio_AdaugTabeleComparativ()
        Dim textSql As String

        textSql = "	CREATE TABLE ComparativInvestitiiEchivalenteReteta
	(
		  codComparativ bigint NOT NULL
		, PozitieAfisare bigint NOT NULL
		, codStructura bigint NOT NULL
		, codInvestitie bigint NOT NULL
		, Flag bigint NULL
	    CONSTRAINT PK_ComparativInvestitiiEchivalenteReteta PRIMARY KEY CLUSTERED 
	    (
		      codComparativ  ASC
		    , PozitieAfisare ASC
	    )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteReteta 
	ADD  CONSTRAINT FK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii 
	FOREIGN KEY(codComparativ)
	REFERENCES ComparativInvestitii (codComparativ) 
	ON UPDATE CASCADE 
	ON DELETE CASCADE "
        _NrLiniiAfectate = executeNonQuery(textSql)

    End Sub

    ''' <summary>
    ''' Same as the previous step, for ComparativInvestitiiEchivalenteResurse. Step 0010 changes its
    ''' key, and step 0012 rebuilds the table.
    ''' </summary>
    Private Sub sesiunea_169_0006____169_0007_Dalrovio_AdaugTabeleComparativ()
        Dim textSql As String

        textSql = "	CREATE TABLE ComparativInvestitiiEchivalenteResurse
	(
		  codComparativ bigint NOT NULL
		, PozitieAfisare bigint NOT NULL
		, codStructura bigint NOT NULL
		, codInvestitie bigint NOT NULL
		, Flag bigint NULL
	    CONSTRAINT PK_ComparativInvestitiiEchivalenteResurse PRIMARY KEY CLUSTERED 
	    (
		      codComparativ  ASC
		    , PozitieAfisare ASC
	    )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteResurse 
	ADD  CONSTRAINT FK_ComparativInvestitiiEchivalenteResurse_ComparativInvestitii 
	FOREIGN KEY(codComparativ)
	REFERENCES ComparativInvestitii (codComparativ) 
	ON UPDATE CASCADE 
	ON DELETE CASCADE "
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    Private Sub sesiunea_169_0007____169_0008_Dalrovio_AdaugColoanalaTabelComparativ()
        Dim textSql As String

        ' Because the column is NOT NULL with DEFAULT 0, rows already in the table receive 0. The
        ' next step replaces those zeros where it can resolve an investment.
        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteArticoleDeviz
	ADD codInvestitie BIGINT NOT NULL DEFAULT 0"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    Private Sub sesiunea_169_0008____169_0009_Dalrovio_SetezCodInvestitiePe_ComparativInvestitiiEchivalenteArticoleDeviz()
        Dim textSql As String

        ' Walks three levels of Structura: the deviz's node SD, its parent SO, and SO's parent SI,
        ' then stores SI's code. For example, a deviz on node 30 whose parent is 20 and
        ' grandparent is 10 gets codInvestitie = 10. Rows whose deviz lacks two ancestors are
        ' excluded by the inner joins and keep their current value.
        textSql = "	UPDATE ComparativInvestitiiEchivalenteArticoleDeviz
	SET codInvestitie = SI.codStructura
	FROM ComparativInvestitiiEchivalenteArticoleDeviz INNER JOIN
		Deviz AS D ON ComparativInvestitiiEchivalenteArticoleDeviz.codDeviz = D.codDeviz INNER JOIN
		Structura AS SD ON D.codStructura = SD.codStructura INNER JOIN
		Structura AS SO ON SD.codParinte = SO.codStructura INNER JOIN
		Structura AS SI ON SO.codParinte = SI.codStructura"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    Private Sub sesiunea_169_0009____169_0010_Dalrovio_ModificCheiPrimare()
        Dim textSql As String

        ' The old primary key must be dropped first, because a table holds only one primary key.
        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteDevize
   DROP CONSTRAINT PK_ComparativInvestitiiEchivalenteDevize "
        _NrLiniiAfectate = executeNonQuery(textSql)


        ' With codInvestitie in the key, the same display position may now appear once per
        ' investment within a comparison.
        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteDevize
   ADD CONSTRAINT [PK_ComparativInvestitiiEchivalenteDevize] PRIMARY KEY CLUSTERED 
   (
   	  codComparativ ASC
   	, PozitieAfisare ASC
   	, codInvestitie ASC
   )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

    End Sub

    ''' <summary>
    ''' Repeats the key rebuild for the Resurse table, adding codStructura. Step 0012 drops that
    ''' table again, so this key exists only between those two steps.
    ''' </summary>
    Private Sub sesiunea_169_0010____169_0011_Dalrovio_ModificCheiPrimare()
        Dim textSql As String

        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteResurse
   DROP CONSTRAINT PK_ComparativInvestitiiEchivalenteResurse "
        _NrLiniiAfectate = executeNonQuery(textSql)


        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteResurse
   ADD CONSTRAINT [PK_ComparativInvestitiiEchivalenteResurse] PRIMARY KEY CLUSTERED 
   (
   	  codComparativ ASC
   	, PozitieAfisare ASC
   	, codStructura ASC
   )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

    End Sub

    ''' <summary>
    ''' Drops and recreates the Reteta table with more columns, so any rows it held are lost.
    ''' </summary>
    Private Sub sesiunea_169_0011____169_0012_Dalrovio_StergSiReadaugTabel()
        Dim textSql As String

        textSql = "    DROP TABLE ComparativInvestitiiEchivalenteReteta"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' The key now reaches down to codGrupResursa within a deviz position. PozitieInArticol and
        ' codResursa stay nullable and outside the key, and codInvestitie again defaults to 0.
        textSql = "	CREATE TABLE ComparativInvestitiiEchivalenteReteta
	(
		codComparativ bigint NOT NULL,
		PozitieAfisare bigint NOT NULL,
		codDeviz bigint NOT NULL,
		PozitieInDeviz bigint NOT NULL,
		codGrupResursa bigint NOT NULL,
		PozitieInArticol bigint NULL,
		codResursa bigint NULL,
		Flag bigint NULL,
		codInvestitie bigint NOT NULL DEFAULT ((0)),
		CONSTRAINT PK_ComparativInvestitiiEchivalenteReteta PRIMARY KEY CLUSTERED 
		(
			  codComparativ ASC
			, PozitieAfisare ASC
			, codDeviz ASC
			, PozitieInDeviz ASC
			, codGrupResursa ASC
		)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' Unlike the step 0005 version, this foreign key has no cascade clauses, so deleting a
        ' comparison that still has rows here is rejected.
        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteReteta
	ADD  CONSTRAINT FK_ComparativInvestitiiEchivalenteReteta_ComparativInvestitii 
	FOREIGN KEY(codComparativ)
	REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(textSql)

    End Sub

    ''' <summary>
    ''' Drops and recreates the Resurse table keyed on (codComparativ, PozitieAfisare, codDeviz),
    ''' discarding any rows it held.
    ''' </summary>
    Private Sub sesiunea_169_0012____169_0013_Dalrovio_StergSiReadaugTabel()
        Dim textSql As String

        textSql = "    DROP TABLE ComparativInvestitiiEchivalenteResurse"
        _NrLiniiAfectate = executeNonQuery(textSql)

        textSql = "	CREATE TABLE ComparativInvestitiiEchivalenteResurse
	(
		codComparativ bigint NOT NULL,
		PozitieAfisare bigint NOT NULL,
		codDeviz bigint NOT NULL,
		codResursa bigint NULL,
		Flag bigint NULL,
		codInvestitie bigint NOT NULL DEFAULT ((0)),
		CONSTRAINT PK_ComparativInvestitiiEchivalenteResurse PRIMARY KEY CLUSTERED 
		(
			  codComparativ ASC
			, PozitieAfisare ASC
			, codDeviz ASC
		)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' This foreign key also has no cascade clauses, matching the rebuilt Reteta table.
        textSql = "	ALTER TABLE ComparativInvestitiiEchivalenteResurse
	ADD  CONSTRAINT FK_ComparativInvestitiiEchivalenteresurse_ComparativInvestitii 
	FOREIGN KEY(codComparativ)
	REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(textSql)

    End Sub

    ''' <summary>
    ''' Replaces all column configurations with those stored in ConfiguratiiColoaneComparativ.xml in
    ''' the startup folder.
    ''' </summary>
    Private Sub sesiunea_169_0013____169_0014_Dalrovio_StergSiReadaugTabel()
        Dim textSql As String

        Dim wb As New CarlosAg.ExcelXmlWriter.Workbook
        Dim caleFisier As String = Application.StartupPath & "\ConfiguratiiColoaneComparativ.xml"
        ' The workbook is loaded before the deletes run, so a load that throws leaves the three
        ' tables as they were.
        wb.Load(caleFisier)
        Dim ws_config As CarlosAg.ExcelXmlWriter.Worksheet = wb.Worksheets("ConfiguratiiColoane")
        Dim ws_valori As CarlosAg.ExcelXmlWriter.Worksheet = wb.Worksheets("ValoriConfiguratiiColoane")

        ' Deletes run child-first: link rows reference ConfiguratiiColoane through a foreign key,
        ' so they must go before the configurations.
        _NrLiniiAfectate = executeNonQuery("DELETE FROM Link_ComparativInvestitii_ConfiguratiiColoane")
        _NrLiniiAfectate = executeNonQuery("DELETE FROM ValoriConfiguratiiColoane")
        _NrLiniiAfectate = executeNonQuery("DELETE FROM ConfiguratiiColoane")

        ' Rows are read from index 1, so row 0 of each sheet is never inserted. Cells 0 and 1 are
        ' spliced in unquoted and must hold numbers. Cell 2 is quoted with its single quotes
        ' doubled, so it's becomes 'it''s'.
        For i As Integer = 1 To ws_config.Table.Rows.Count - 1
            Dim rowS As CarlosAg.ExcelXmlWriter.WorksheetRow = ws_config.Table.Rows(i)
            textSql = "	INSERT INTO ConfiguratiiColoane
	(
		  codConfiguratieColoane
		, Tip
		, Denumire
	)
	VALUES
	(
		  " & rowS.Cells(0).Data.Text & "
		, " & rowS.Cells(1).Data.Text & "
		, '" & Replace(rowS.Cells(2).Data.Text, "'", "''") & "'
	)"
            _NrLiniiAfectate = executeNonQuery(textSql)
        Next

        ' Values are loaded after the configurations, with the same indexing, so row 0 of this
        ' sheet is skipped as well.
        For i As Integer = 1 To ws_valori.Table.Rows.Count - 1
            Dim rowS As CarlosAg.ExcelXmlWriter.WorksheetRow = ws_valori.Table.Rows(i)
            ' Vizibil becomes 1 only when the cell reads "true" or "1" in any letter case: "TRUE"
            ' gives 1, while "yes" or an empty cell gives 0. Width and Tip go in unquoted, and the
            ' text cells are quoted with doubled single quotes.
            textSql = "	INSERT INTO ValoriConfiguratiiColoane
	(
		  DenumireMeniu
		, codConfiguratieColoane
		, Vizibil
		, Width
		, Tag
		, Tip
	)
	VALUES
	(
		  '" & Replace(rowS.Cells(0).Data.Text, "'", "''") & "'
		, " & rowS.Cells(1).Data.Text & "
		, CAST(" & IIf(rowS.Cells(2).Data.Text.ToLower = "true" Or rowS.Cells(2).Data.Text.ToLower = "1", 1, 0).ToString & " AS BIT)
		, " & rowS.Cells(3).Data.Text & "
		, '" & Replace(rowS.Cells(4).Data.Text, "'", "''") & "'
		, " & rowS.Cells(5).Data.Text & "
	)"
            _NrLiniiAfectate = executeNonQuery(textSql)

        Next

    End Sub

    ''' <summary>
    ''' Adds a nullable Vizibil BIT column to OptiuniRap, and existing rows get NULL.
    ''' </summary>
    Private Sub sesiunea_169_0014____169_0015_Garvaza_AddColNouaOptiuniRap()
        Dim textSql As String

        textSql = "	ALTER TABLE OptiuniRap
	ADD Vizibil BIT NULL"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub
    Private Sub sesiunea_169_0015____169_0016_Garvaza_ModificGrupeOptiuni_SectiuniOptiuni()
        Dim textSql As String

        ' The three UPDATEs are sent as one batch and rename groups 1, 3 and 4. A code that
        ' matches no row changes nothing and raises no error.
        textSql = " UPDATE GrupeOptiuniRaportare SET Denumire='Generale' WHERE codGrupa=1 
 UPDATE GrupeOptiuniRaportare SET Denumire='Deviz' WHERE codGrupa=3 
 UPDATE GrupeOptiuniRaportare SET Denumire='Extrase' WHERE codGrupa=4 "
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' Sections 9 and 13 both receive the name 'Recapitulatie'.
        textSql = " UPDATE SectiuniOptiuniRaportare SET Denumire='Formatare' WHERE codSectiune=3 
 UPDATE SectiuniOptiuniRaportare SET Denumire='Recapitulatie' WHERE codSectiune=9 
 UPDATE SectiuniOptiuniRaportare SET Denumire='Recapitulatie' WHERE codSectiune=13 "
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub
    Private Sub sesiunea_169_0016____169_0017_Garvaza_ModificValoriPosibile()
        ' Each UPDATE changes a stored value only when it equals the old wording. Option 77's two
        ' grouping values and option 84's 'culoare' are renamed, and any other value stays as it
        ' is.
        Dim textSql As String = " UPDATE Link_OptiuniRaportare_Structura SET Valoare='pe capitol' WHERE codOptiune=77 AND Valoare='grupat pe capitole de cheltuieli' 
 UPDATE Link_OptiuniRaportare_Structura SET Valoare='pe obiect' WHERE codOptiune=77 AND Valoare='grupat pe obiecte'
 UPDATE Link_OptiuniRaportare_Structura SET Valoare='fara' WHERE codOptiune=84 AND Valoare='culoare' "
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub
    Private Sub sesiunea_169_0017____169_0018_Dalrovio_AdaugTabel_EditariDevize()
        Dim textSql As String

        ' Because codDeviz alone is the key, there is at most one row per deviz. codDevizSursa is
        ' required, while the lock date, computer name and user name are optional.
        textSql = "	CREATE TABLE EditariDevize
	(
		  codDeviz       bigint   NOT NULL
		, codDevizSursa  bigint   NOT NULL
		, dataBlocare    datetime     NULL
		, numeCalculator varchar(MAX) NULL
		, numeUtilizator varchar(MAX) NULL
		CONSTRAINT PK_EditariDevize PRIMARY KEY CLUSTERED 
		(
			codDeviz ASC
		)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]
	) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(textSql)

        ' Because the foreign key cascades from Deviz, deleting a deviz removes its EditariDevize
        ' row, and renumbering it updates that row.
        textSql = "   ALTER TABLE EditariDevize 
   ADD  CONSTRAINT FK_EditariDevize_Deviz 
       FOREIGN KEY (codDeviz)
       REFERENCES Deviz (codDeviz)
       ON UPDATE CASCADE
       ON DELETE CASCADE"
        _NrLiniiAfectate = executeNonQuery(textSql)
    End Sub

    Private Sub sesiunea_169_0018____169_0019_Garvaza_UpdateOptiuniRaportare()
    End Sub

    ''' <summary>
    ''' Imports an investment from PreviewOferte.isam in the startup folder through the import form,
    ''' passing it _cmm's connection and transaction.
    ''' </summary>
    Private Sub sesiunea_169_0019____169_0020_Garvaza_ImportInvestitieSablonOptiuniRaportare_OFE()
        ' A missing file shows a warning and then throws, so the dispatcher never reaches 169.0020
        ' and no later step runs.
        If Not File.Exists(Application.StartupPath & "\PreviewOferte.isam") Then
            MessageBox.Show("Lipseste fisierul " & Application.StartupPath & "\PreviewOferte.isam" & vbCrLf & _
                            "Updatul bazei de date nu poate continua fara acest fisier", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw New Exception("Lipseste " & Application.StartupPath & "\PreviewOferte.isam")
        End If

        ' Refreshes Information__schema.columns through _cmm before the import, after the schema
        ' changes made by the steps above.
        Information__schema.columns.ReFillDataSet(True, _cmm)

        ' The form is set up with the .isam file and the command before the import call, and the
        ' -1 and -666 values are passed as they stand.
        Dim frm As New frmImportExportNew2(frmImportExportNew2.tipuriImpExp.ImportInvestitii, -1, -1, -1)
        frm.SetupImportInvestitii(Application.StartupPath & "\PreviewOferte.isam", _cmm)
        frm.setCodStructura = -666
        ' After the two Nothing arguments come _cmm's connection and transaction, so the import
        ' runs on the same connection as the SQL steps and within whatever transaction the command
        ' currently holds.
        frm.I00_ImportInvestitii(Nothing, Nothing, _cmm.Connection, _cmm.Transaction, False)
    End Sub
#End Region

#End Region

End Class
