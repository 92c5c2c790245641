' Database upgrade steps for updateDBClient: each private Sub builds T-SQL text in strSQL and
' sends it through executeNonQuery one statement or definition at a time, storing the result in
' _NrLiniiAfectate. The first step creates rights groups, rebuilds DrepturiAcces and links
' Structura rows to users. The second and fourth steps add parameter tables for general-estimate
' templates and for structures, and the third replaces the reference-price procedures and the
' prefix function they call. The fifth step fills a 'curs' parameter into the tables that the
' second and fourth steps create, so it has to run after both.
Option Compare Text

Partial Public Class updateDBClient

#Region "Sesiunea 104"

    ''' <summary>
    ''' This step creates the access-rights groups, rebuilds DrepturiAcces with a codGrup column,
    ''' seeds the rights, and links each Structura row to a user. The CREATE and ADD statements have
    ''' no existence checks, so the step runs only once against a given database.
    ''' </summary>
    Private Sub sesiunea_104_0013____104_0014_Melrerix_AdaugRestrictiiAcces()
        Dim strSQL As String

        ' Grupuri Drepturi Acces
        strSQL = "CREATE TABLE [dbo].[GrupDrepturiAcces](" & vbCrLf & _
            "	[codGrup] [int] NOT NULL," & vbCrLf & _
            "	[Denumire] [varchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
            " CONSTRAINT [PK_GrupDrepturiAcces] PRIMARY KEY CLUSTERED " & vbCrLf & _
            "(" & vbCrLf & _
            "	[codGrup] ASC" & vbCrLf & _
            ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            ") ON [PRIMARY]"

        ' Runs before the seeding calls below, because they write into this table. The table has
        ' no IDENTITY column, so every insert must supply its own codGrup. Each executeNonQuery
        ' call in this method overwrites _NrLiniiAfectate, so after the step it holds only the
        ' result of the last statement.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' The groups must be seeded before any rights row references them through codGrup.
        AdaugaGrupDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Administrare, "Administrare")
        AdaugaGrupDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Antemasuratoare, "Antemasuratoare")
        AdaugaGrupDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Estimator, "Estimator")
        AdaugaGrupDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Decont, "Decont")
        AdaugaGrupDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.DosarOfertare, "Dosar Ofertare")
        AdaugaGrupDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.ProjectManager, "Project manager")

        ' Drepturi Acces
        strSQL = "ALTER TABLE [dbo].[DrepturiAccesAtribuite] DROP CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces]"

        ' SQL Server refuses to drop a table that a foreign key still references, so the key from
        ' DrepturiAccesAtribuite is dropped first and recreated once the new DrepturiAcces exists.
        ' This statement has no existence check and fails if the key is absent.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Dropping the table discards every existing rights row. Only IDs 1 and 2 and the rights
        ' added through AdaugaDrepturiAcces below are recreated.
        strSQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[DrepturiAcces]') AND type in (N'U'))" & vbCrLf & _
            "DROP TABLE [dbo].[DrepturiAcces]"

        ' Unlike the other statements in this step, the drop is guarded by a sys.objects lookup
        ' (type 'U' is a user table), so it is skipped when the table is already gone.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' The recreated table keeps ID as a plain int key with no IDENTITY, so each insert must
        ' give its own ID, and a repeated ID fails on PK_DreptAcces. codGrup is nullable and has
        ' no foreign key yet; that key is added only after rows 1 and 2 are in place.
        strSQL = "CREATE TABLE [dbo].[DrepturiAcces](" & vbCrLf & _
            "	[ID] [int] NOT NULL," & vbCrLf & _
            "	[DreptAcces] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
            "   [codGrup] int null" & vbCrLf & _
            " CONSTRAINT [PK_DreptAcces] PRIMARY KEY CLUSTERED " & vbCrLf & _
            "(" & vbCrLf & _
            "	[ID] ASC" & vbCrLf & _
            ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            ") ON [PRIMARY]"

        _NrLiniiAfectate = executeNonQuery(strSQL)

        '' Refacere Relationship
        strSQL = "ALTER TABLE [dbo].[DrepturiAccesAtribuite]  WITH NOCHECK ADD  CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces] FOREIGN KEY([IdDrepturiAcces])" & vbCrLf & _
            "REFERENCES [dbo].[DrepturiAcces] ([ID])"
        ' WITH NOCHECK adds the key without checking existing DrepturiAccesAtribuite rows. Those
        ' rows may still hold IdDrepturiAcces values from the dropped table that the new, empty
        ' table does not contain, and a checked ADD would fail on them.
        _NrLiniiAfectate = executeNonQuery(strSQL)
        ' CHECK CONSTRAINT turns enforcement on for later inserts and updates only. It does not go
        ' back and validate the rows skipped by NOCHECK, so those rows stay as they are.
        strSQL = "ALTER TABLE [dbo].[DrepturiAccesAtribuite] CHECK CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces]"
        _NrLiniiAfectate = executeNonQuery(strSQL)


        ' Refacere date tabel Drepturi acces
        strSQL = "INSERT INTO [dbo].[DrepturiAcces]" & vbCrLf & _
           "           ([ID],[DreptAcces],[codGrup])" & vbCrLf & _
           "     VALUES" & vbCrLf & _
           "           (1,'Administrare baze de date',1)"

        ' Rows 1 and 2 use literal IDs and the literal group code 1 rather than enum members,
        ' unlike every right added through AdaugaDrepturiAcces below.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        strSQL = "INSERT INTO [dbo].[DrepturiAcces]" & vbCrLf & _
           "           ([ID],[DreptAcces],[codGrup])" & vbCrLf & _
           "     VALUES" & vbCrLf & _
           "           (2,'Administrare conturi',1)"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Adding this key checks the rows already inserted, so a group with codGrup 1 must be
        ' among those seeded at the top of this step. Deleting a group cascades to its rights.
        strSQL = "ALTER TABLE [dbo].[DrepturiAcces] " & vbCrLf & _
           "ADD CONSTRAINT [FK____DrepturiAcces____GrupDrepturiAcces] FOREIGN KEY (codGrup) " & vbCrLf & _
           "REFERENCES [dbo].[GrupDrepturiAcces] (codGrup) " & vbCrLf & _
           "ON UPDATE CASCADE " & vbCrLf & _
           "ON DELETE CASCADE"

        ' Because of ON UPDATE CASCADE, renumbering a group's codGrup in GrupDrepturiAcces also
        ' rewrites codGrup on its rights. A right with codGrup NULL is not tied to any group by
        ' this key.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' These calls run after the key to GrupDrepturiAcces exists, so each group passed here
        ' must be one of those seeded above.
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Antemasuratoare, Utilizatori.enum_DrepturiAcces.AccesModulAntemasuratoare, "Acces la modulul Antemasuratoare")
        ' The rights come in four blocks: module access, report access, investment editing and
        ' price editing. Each call passes the group first and then the right, so a right lands in
        ' the group named in the same call. The Administrare group gets no rights here beyond rows
        ' 1 and 2.
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Estimator, Utilizatori.enum_DrepturiAcces.AccesModulEstimator, "Acces la modulul Estimator")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Decont, Utilizatori.enum_DrepturiAcces.AccesModulDecont, "Acces la modulul Decont")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.DosarOfertare, Utilizatori.enum_DrepturiAcces.AccesModulDosarOfertare, "Acces la modulul Dosar Ofertare")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.ProjectManager, Utilizatori.enum_DrepturiAcces.AccesModulProjectManager, "Acces la modulul Project manager")

        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Antemasuratoare, Utilizatori.enum_DrepturiAcces.AccesRapoarteAntemasuratoare, "Acces la Rapoartele din Antemasuratoare")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Estimator, Utilizatori.enum_DrepturiAcces.AccesRapoarteEstimator, "Acces la Rapoartele din Estimator")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Decont, Utilizatori.enum_DrepturiAcces.AccesRapoarteDecont, "Acces la Rapoartele din Decont")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.DosarOfertare, Utilizatori.enum_DrepturiAcces.AccesRapoarteDosarOfertare, "Acces la Rapoartele din Dosar Ofertare")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.ProjectManager, Utilizatori.enum_DrepturiAcces.AccesRapoarteProjectManager, "Acces la Rapoartele din Project manager")

        ' This block has no entry for DosarOfertare, so that group ends the step without an
        ' investment-editing right.
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Antemasuratoare, Utilizatori.enum_DrepturiAcces.EditareInvestitieAntemasuratoare, "Editare investitie din Antemasuratoare")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Estimator, Utilizatori.enum_DrepturiAcces.EditareInvestitieEstimator, "Editare investitie din Estimator")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Decont, Utilizatori.enum_DrepturiAcces.EditareInvestitieDecont, "Editare investitie din Decont")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.ProjectManager, Utilizatori.enum_DrepturiAcces.EditareInvestitieProjectManager, "Editare investitie din Project manager")

        ' This block has no entry for Antemasuratoare, so that group ends the step without a
        ' price-editing right.
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Estimator, Utilizatori.enum_DrepturiAcces.EditarePreturiEstimator, "Editare preturi din Estimator")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Decont, Utilizatori.enum_DrepturiAcces.EditarePreturiDecont, "Editare preturi din Decont")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.DosarOfertare, Utilizatori.enum_DrepturiAcces.EditarePreturiDosarOfertare, "Editare preturi din Dosar Ofertare")
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.ProjectManager, Utilizatori.enum_DrepturiAcces.EditarePreturiProjectManager, "Editare preturi din Project manager")

        ' codUtilizator is nullable. Deleting the user sets it back to NULL instead of deleting
        ' the structure.
        strSQL = "ALTER TABLE Structura ADD codUtilizator int null"
        ' The column and its key go in two separate executeNonQuery calls, so the ALTER that adds
        ' the key is compiled after the column exists. Existing rows get NULL in the new column.
        _NrLiniiAfectate = executeNonQuery(strSQL)
        ' Every Structura row starts with NULL here, so adding the key finds nothing to reject. ON
        ' UPDATE CASCADE carries a change of Utilizatori.ID into the linked rows.
        strSQL = "ALTER TABLE Structura ADD CONSTRAINT [FK____Structura____Utilizator] FOREIGN KEY (codUtilizator) REFERENCES [dbo].[Utilizatori] (ID) ON UPDATE CASCADE ON DELETE SET NULL"
        _NrLiniiAfectate = executeNonQuery(strSQL)


    End Sub

    ''' <summary>
    ''' The key is the pair of template and Simbol, so each template holds at most one value per
    ''' symbol. Inserting a duplicate symbol fails, and deleting a template removes its parameters.
    ''' </summary>
    Private Sub sesiunea_104_0014____104_0015_Dalrovio_AdaugTabelParametriSablonDevizGeneral()
        Dim strSQL As String

        ' Adaug tabel ParametriSablonDevizGeneral
        strSQL = "	CREATE TABLE ParametriSablonDevizGeneral(" & vbCrLf & _
                "		  codSablonDevizGeneral bigint NOT NULL" & vbCrLf & _
                "		, Simbol VARCHAR(255) NOT NULL" & vbCrLf & _
                "		, Denumire VARCHAR(MAX) NOT NULL" & vbCrLf & _
                "		, Valoare float" & vbCrLf & _
                "	PRIMARY KEY CLUSTERED " & vbCrLf & _
                "	(" & vbCrLf & _
                "		codSablonDevizGeneral, Simbol ASC" & vbCrLf & _
                "	)" & vbCrLf & _
                "	) ON [PRIMARY]"

        ' Valoare is the only nullable column, so a parameter row can exist without a value, while
        ' Simbol and Denumire must always be given. The key to SablonDevizGeneral is added by a
        ' separate statement right after, on the table this one creates.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' SQL Server accepts this key only if codSablonDevizGeneral is the primary key or a unique
        ' key of SablonDevizGeneral. ON UPDATE CASCADE keeps the parameters attached when a
        ' template's code changes.
        strSQL = "	ALTER TABLE ParametriSablonDevizGeneral" & vbCrLf & _
                "	ADD  CONSTRAINT [FK____ParametriSablonDevizGeneral____SablonDevizGeneral] " & vbCrLf & _
                "	FOREIGN KEY(codSablonDevizGeneral)" & vbCrLf & _
                "	REFERENCES SablonDevizGeneral (codSablonDevizGeneral)" & vbCrLf & _
                "	ON UPDATE CASCADE" & vbCrLf & _
                "	ON DELETE CASCADE"

        _NrLiniiAfectate = executeNonQuery(strSQL)

    End Sub

    Private Sub sesiunea_104_0015____104_0016_Ion_ModificProceduriImport()
        Dim strSQL As String

        ' Modific procedura: [dbo].[addPreturiReferintaManopera]
        strSQL = "ALTER PROCEDURE [dbo].[addPreturiReferintaManopera]  " & vbCrLf & _
                "	@Data datetime  " & vbCrLf & _
                "AS  " & vbCrLf & _
                "BEGIN  " & vbCrLf & _
                "	SET NOCOUNT ON;  " & vbCrLf & _
                "  " & vbCrLf & _
                "	DECLARE @codManopera bigint	  " & vbCrLf & _
                "	DECLARE @codPret bigint  " & vbCrLf & _
                "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
                "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
                "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
                "	DECLARE @prefixNou bigint  " & vbCrLf & _
                "	DECLARE @pret449 FLOAT	  " & vbCrLf & _
                "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
                "	DECLARE @codCAEN bigint  " & vbCrLf & _
                "	DECLARE @valIndici FLOAT  " & vbCrLf & _
                "	  " & vbCrLf & _
                "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
                "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
                "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
                "	  " & vbCrLf & _
                "	print 'Data ' + cast(@data as varchar)  " & vbCrLf & _
                "	  " & vbCrLf & _
                "	-- se determina indicii pentru calcul  " & vbCrLf & _
                "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera'  " & vbCrLf & _
                "	print 'CodCAEN : ' + cast(@codcaen as varchar)  " & vbCrLf & _
                "  " & vbCrLf & _
                "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
                "	FROM CAEN  " & vbCrLf & _
                "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
                "	print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar)  " & vbCrLf & _
                "  " & vbCrLf & _
                "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
                "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
                "  " & vbCrLf & _
                "	print 'IndiceCAEN =' + cast(@indicecaen as varchar)  " & vbCrLf & _
                "  " & vbCrLf & _
                "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
                "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
                "  " & vbCrLf & _
                "	print 'ValIndici = ' + cast(@valindici as varchar)  " & vbCrLf & _
                "	-- calcul prefix nou  " & vbCrLf & _
                "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
                "	print 'PrefixNou = ' + cast(@prefixnou as varchar)  " & vbCrLf & _
                "  " & vbCrLf & _
                "	SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
                "	WHERE codPretManopera > 50000000  " & vbCrLf & _
                "  " & vbCrLf & _
                "	IF @codPret IS NULL  " & vbCrLf & _
                "		SET @codPret = 50000000  " & vbCrLf & _
                "  " & vbCrLf & _
                "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
                "		SELECT Manopera.codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf & _
                "			'lei', Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
                "		FROM Manopera LEFT OUTER JOIN PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbCrLf & _
                "	WHERE PretManopera.codManopera IS NULL" & vbCrLf & _
                "  " & vbCrLf & _
                "	  " & vbCrLf & _
                "END  "

        ' The labour procedure turns @Data into the 1st of its month (the 23rd becomes the 1st)
        ' and reads the IndiceCAEN row of the CAEN entry named 'Manopera' dated that exact day;
        ' without one, @indiceCAEN stays NULL and so do the inserted prices. The factor multiplies
        ' the three period indices and the monthly index and divides by 100000000: with 100 for
        ' each it is 1, so Pret equals Pret449. New codPretManopera values continue above the
        ' largest one over 50000000, or above 50000000 if there is none: with 50000007 as the
        ' maximum, three unpriced items get 50000008 to 50000010, in codManopera order.
        _NrLiniiAfectate = executeNonQuery(strSQL)


        ' Modific procedura: [dbo].[addPreturiReferintaMateriale]
        strSQL = "ALTER PROCEDURE [dbo].[addPreturiReferintaMateriale]  " & vbCrLf & _
                    "	@Data datetime  " & vbCrLf & _
                    "AS  " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    "	SET NOCOUNT ON;  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	DECLARE @codMaterial bigint  " & vbCrLf & _
                    "	DECLARE @codPret bigint	  " & vbCrLf & _
                    "	DECLARE @prefix bigint  " & vbCrLf & _
                    "		  " & vbCrLf & _
                    "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
                    "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
                    "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- calcul prefix nou  " & vbCrLf & _
                    "	SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
                    vbCrLf & _
                    "	IF NOT EXISTS(SELECT IndexPretReferinta FROM IndexReferinta WHERE IndexPretReferinta = @prefix)" & vbCrLf & _
                    "		INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf & _
                    "		VALUES (@prefix, @Data)" & vbCrLf & _
                    vbCrLf & _
                    "	INSERT INTO PretMaterialTehnologic(codMaterial, IndexPretReferinta, Pret, Moneda)" & vbCrLf & _
                    "		SELECT MaterialTehnologic.codMaterial, @prefix, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 AS Pret, 'lei'" & vbCrLf & _
                    "		FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
                    "			MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
                    "			INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
                    "			AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
                    "			INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
                    "			LEFT OUTER JOIN PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
                    "		WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND PretMaterialTehnologic.codMaterial IS NULL" & vbCrLf & _
                    " " & vbCrLf & _
                    "END  "

        ' The materials procedure first adds an IndexReferinta row for the new prefix when none
        ' exists, and it writes no explicit price code. It takes the indices per material through
        ' Link_MaterialTehnologic_CPSA, CPSA and CAEN instead of from one fixed CAEN row. The
        ' inner joins drop any material that lacks a link, a CPSA match or an IndiceCAEN row dated
        ' the 1st of the month, so such materials get no row rather than a NULL price. A material
        ' linked to several CPSA entries that match the date yields one row per match.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Modific procedura: [dbo].[addPreturiReferintaTransport]
        strSQL = "ALTER PROCEDURE [dbo].[addPreturiReferintaTransport]  " & vbCrLf & _
                    "	@Data datetime  " & vbCrLf & _
                    "AS  " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    "	SET NOCOUNT ON;  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	DECLARE @codTransport bigint	  " & vbCrLf & _
                    "	DECLARE @tip varchar(255)  " & vbCrLf & _
                    "	DECLARE @codPret bigint  " & vbCrLf & _
                    "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
                    "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
                    "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
                    "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
                    "	DECLARE @prefixNou bigint  " & vbCrLf & _
                    "	DECLARE @pret449 FLOAT  " & vbCrLf & _
                    "	DECLARE @pret FLOAT  " & vbCrLf & _
                    "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
                    "	DECLARE @codCAEN bigint  " & vbCrLf & _
                    "	DECLARE @valIndici FLOAT  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
                    "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
                    "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- calcul prefix nou  " & vbCrLf & _
                    "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- se determina indicii pentru calcul  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
                    "	FROM CAEN  " & vbCrLf & _
                    "	WHERE codCAEN = 0" & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
                    "	WHERE codCAEN = 0 AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
                    "	SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SET @codPret = NULL  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @codPret = MAX(codPretTransport) FROM PretTransport   " & vbCrLf & _
                    "	WHERE codPretTransport > 50000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	IF @codPret IS NULL  " & vbCrLf & _
                    "		SET @codPret = 50000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
                    "		SELECT Transport.codTransport, @codPret + (ROW_NUMBER() OVER(ORDER BY Transport.codTransport)), @data, 'lei',  Pret449 * @valIndici, @prefixNou  " & vbCrLf & _
                    "		FROM Transport LEFT OUTER JOIN PretTransport ON Transport.codTransport = PretTransport.codTransport" & vbCrLf & _
                    "	WHERE PretTransport.codTransport IS NULL" & vbCrLf & _
                    "  " & vbCrLf & _
                    "		  " & vbCrLf & _
                    "END  "

        ' The transport procedure takes its indices from the CAEN row with codCAEN 0 instead of
        ' looking one up by name. It uses the same factor and code numbering as the labour
        ' procedure, on PretTransport and codTransport. If IndiceCAEN has no row for codCAEN 0 on
        ' the 1st of the month, every inserted price is NULL.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Modific procedura: [dbo].[addPreturiReferintaUtilaj]
        strSQL = "ALTER PROCEDURE [dbo].[addPreturiReferintaUtilaj]  " & vbCrLf & _
                    "	@Data datetime  " & vbCrLf & _
                    "AS  " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    "	SET NOCOUNT ON;  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	DECLARE @codUtilaj bigint	  " & vbCrLf & _
                    "	DECLARE @tip varchar(255)  " & vbCrLf & _
                    "	DECLARE @codPret bigint  " & vbCrLf & _
                    "	DECLARE @pretReferinta FLOAT  " & vbCrLf & _
                    "	DECLARE @indice90_92 FLOAT  " & vbCrLf & _
                    "	DECLARE @indice92_97 FLOAT  " & vbCrLf & _
                    "	DECLARE @indice97_2000 FLOAT  " & vbCrLf & _
                    "	DECLARE @prefixNou bigint  " & vbCrLf & _
                    "	DECLARE @pret449 FLOAT  " & vbCrLf & _
                    "	DECLARE @pret FLOAT  " & vbCrLf & _
                    "	DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
                    "	DECLARE @codCAEN bigint  " & vbCrLf & _
                    "	DECLARE @valIndiciTermic FLOAT  " & vbCrLf & _
                    "	DECLARE @valIndiciElectric FLOAT  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "	-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
                    "	SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
                    "			CAST(MONTH(@Data) as varchar) + '-01' as datetime)	  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- calcul prefix nou  " & vbCrLf & _
                    "	SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- se determina indicii pentru calcul  " & vbCrLf & _
                    "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic'  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
                    "	FROM CAEN  " & vbCrLf & _
                    "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
                    "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
                    "	SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric'  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
                    "	FROM CAEN  " & vbCrLf & _
                    "	WHERE codCAEN = @codCAEN  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
                    "	WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	-- se determina valoarea produsului indicilor  " & vbCrLf & _
                    "	SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SET @codPret = NULL  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
                    "		WHERE codPretUtilaj > 50000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "		IF @codPret IS NULL  " & vbCrLf & _
                    "			SET @codPret = 50000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
                    "		SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
                    "			case tip  " & vbCrLf & _
                    "				WHEN 'termic' THEN Pret449 * @valIndiciTermic  " & vbCrLf & _
                    "				WHEN 'electric' THEN Pret449 * @valIndiciElectric  " & vbCrLf & _
                    "			end , @prefixNou  " & vbCrLf & _
                    "		FROM Utilaj LEFT OUTER JOIN PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj " & vbCrLf & _
                    "	WHERE PretUtilaj.codUtilaj IS NULL " & vbCrLf & _
                    "  " & vbCrLf & _
                    "		  " & vbCrLf & _
                    "END "

        ' The machinery procedure computes two factors in turn, from the CAEN entries named
        ' 'Utilaj termic' and 'Utilaj electric', reusing the same index variables. If no row is
        ' named 'Utilaj electric', that SELECT assigns nothing and @codCAEN keeps the thermal
        ' code, so both factors come out equal. Each machine's price follows its tip: 'termic'
        ' uses the first factor and 'electric' the second. Any other tip, including NULL, matches
        ' no WHEN, so the CASE gives a NULL price. Codes are numbered above 50000000 as for
        ' labour.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Modific functia: [getPrefixDataIndiceCAEN]
        strSQL = "ALTER FUNCTION [dbo].[getPrefixDataIndiceCAEN]  " & vbCrLf & _
                    "(  " & vbCrLf & _
                    "	@Data datetime  " & vbCrLf & _
                    ")  " & vbCrLf & _
                    "RETURNS bigint  " & vbCrLf & _
                    "AS  " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    "	-- Declare the return variable here  " & vbCrLf & _
                    "	DECLARE @prefix bigint  " & vbCrLf & _
                    "	DECLARE @prefixPrec bigint  " & vbCrLf & _
                    "	DECLARE @dataPrec datetime  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SELECT @dataPrec = IndiceCAEN.Data, @prefixPrec = PrefixData   " & vbCrLf & _
                    "	FROM IndiceCAEN INNER JOIN (  " & vbCrLf & _
                    "		SELECT MAX(Data) AS Data   " & vbCrLf & _
                    "		FROM IndiceCAEN   " & vbCrLf & _
                    "		WHERE DATEDIFF(day,Data,@Data) > 0  " & vbCrLf & _
                    "		) DataPrec ON IndiceCAEN.Data = DataPrec.Data  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "	SET @prefix = DATEDIFF(month,@dataPrec,@Data) + @prefixPrec  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "	IF @prefixPrec < 0 AND @prefix > 0  " & vbCrLf & _
                    "		SET @Prefix = @prefix + 1  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "	  " & vbCrLf & _
                    "	RETURN @prefix  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "END  " & vbCrLf

        ' The function takes the latest IndiceCAEN date strictly before @Data, reads its
        ' PrefixData, and adds the month boundaries between the two dates. For example, with that
        ' date three months earlier and PrefixData 5, it returns 8. When the earlier prefix is
        ' negative and the sum is positive, it adds one more: PrefixData -2 and four months give
        ' 2, returned as 3, while -1 and one month give 0, returned unchanged. With no earlier
        ' IndiceCAEN row, both variables stay NULL and the result is NULL.
        _NrLiniiAfectate = executeNonQuery(strSQL)

    End Sub

    ''' <summary>
    ''' Same layout as the template parameters, but keyed per Structura row. Deleting the structure
    ''' removes its parameters.
    ''' </summary>
    Private Sub sesiunea_104_0016____104_0017_Dalrovio_AdaugTabelParametriDevizGeneralStructura()
        Dim strSQL As String

        ' Adaug tabel ParametriDevizGeneralStructura
        strSQL = "	CREATE TABLE ParametriDevizGeneralStructura(" & vbCrLf & _
                "		  codStructura bigint NOT NULL" & vbCrLf & _
                "		, Simbol VARCHAR(255) NOT NULL" & vbCrLf & _
                "		, Denumire VARCHAR(MAX) NOT NULL" & vbCrLf & _
                "		, Valoare float" & vbCrLf & _
                "	PRIMARY KEY CLUSTERED " & vbCrLf & _
                "	(" & vbCrLf & _
                "		codStructura, Simbol ASC" & vbCrLf & _
                "	)" & vbCrLf & _
                "	) ON [PRIMARY]"

        ' The table is created first so that the key in the next statement can name its column. If
        ' that statement fails, the table remains without the key to Structura.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' SQL Server accepts this key only if codStructura is the primary key or a unique key of
        ' Structura. ON UPDATE CASCADE moves the parameters along with a renumbered structure.
        strSQL = "	ALTER TABLE ParametriDevizGeneralStructura" & vbCrLf & _
                "	ADD  CONSTRAINT [FK____ParametriDevizGeneralStructura____Structura] " & vbCrLf & _
                "	FOREIGN KEY(codStructura)" & vbCrLf & _
                "	REFERENCES Structura (codStructura)" & vbCrLf & _
                "	ON UPDATE CASCADE" & vbCrLf & _
                "	ON DELETE CASCADE"

        _NrLiniiAfectate = executeNonQuery(strSQL)

    End Sub

    ''' <summary>
    ''' Both target tables must already exist, so this step runs after the two steps that create
    ''' them. Rerunning it fails on the primary keys, because each row already has a 'curs' symbol.
    ''' </summary>
    Private Sub sesiunea_104_0017____104_0018_Dalrovio_AdaugParametruCursLaSabloaneSiDGExistente()
        Dim strSQL As String

        ' Inserez codul pentru afisarea cursului la toate DG existente
        strSQL = "   INSERT INTO ParametriDevizGeneralStructura (codStructura, Simbol, Denumire, Valoare)" & vbCrLf & _
                "   SELECT codStructura, 'curs' AS Simbol, 'Curs Euro' AS Denumire, cursEuro AS Valoare" & vbCrLf & _
                "   FROM Structura " & vbCrLf & _
                "   WHERE Nivel=" & enum_Nivel.Obiect
        ' enum_Nivel.Obiect is joined into the text with &, which in Visual Basic writes its
        ' numeric value, so the filter compares Nivel with that number. Only Structura rows at
        ' that level get a 'curs' parameter, valued from their own cursEuro; rows at other levels
        ' get none. A NULL cursEuro gives a NULL Valoare, which the column allows.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Inserez codul pentru afisarea cursului la toate SablonDG existente
        strSQL = "   INSERT INTO ParametriSablonDevizGeneral (codSablonDevizGeneral, Simbol, Denumire, Valoare)" & vbCrLf & _
                "   SELECT codSablonDevizGeneral, 'curs' AS Simbol, 'Curs Euro' AS Denumire, 1 AS Valoare" & vbCrLf & _
                "   FROM SablonDevizGeneral "
        ' No rate is read from SablonDevizGeneral; every template gets 'curs' with the fixed value
        ' 1. A database with no templates inserts nothing and does not fail.
        _NrLiniiAfectate = executeNonQuery(strSQL)

    End Sub
#End Region

End Class
