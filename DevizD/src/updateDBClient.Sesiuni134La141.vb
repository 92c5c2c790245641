' Upgrades the client database schema and data one version step at a time, from 134 up to 142.
' Each region has a dispatcher function that takes the current version string and runs the step
' method for that version. It then calls itself with the next version string and returns the final
' version once it reaches that region's end label. Step methods send SQL through executeNonQuery
' and fillDataTable or use the shared command _cmm (its connection, transaction and parameter
' collection), so they depend on earlier steps having already changed the schema. Option Compare
' Text makes the Select Case string matches case-insensitive, although version labels hold only
' digits and dots.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.IO

Partial Public Class updateDBClient

#Region "Pas actualizare 134-135"

	''' <summary>
	''' Each Case runs one step and then recurses with the literal of the next label, so the chain
	''' advances one step per call and the terminal label's value returns back up through every
	''' frame. For example, "134.0002" removes the duplicate CAEN indices, recurses with "134.0003",
	''' runs the release hook and returns "135". A version outside 134–135, such as "136", falls to
	''' Case Else and throws, so moving on to the next region depends on the caller.
	''' </summary>
	Private Function sesiunea_134____135(ByVal versiuneVeche As String) As String
		Select Case versiuneVeche
			Case "134"
				sesiunea_134_0000____134_0001_Melrerix_ModificareTabelePentruVersiuneaGratuita()
				' The literal passed on must match a later Case label exactly, or the recursion
				' ends in the unknown-step exception.
				Return sesiunea_134____135("134.0001")

			Case "134.0001"
				sesiunea_134_0001____134_0002_Dalrovio_AdaugRaportNou()
				Return sesiunea_134____135("134.0002")

			Case "134.0002"
				sesiunea_134_0002____134_0003_Melrerix_StergereIndiciCAENDuplicati()
				Return sesiunea_134____135("134.0003")

			Case "134.0003"
				sesiunea_LansareVersiune135()
				Return sesiunea_134____135("135")

			Case "135"
				' Terminal label: nothing runs and the input is returned unchanged as the version
				' now reached.
				Return versiuneVeche

			Case Else
				Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

		End Select

	End Function

	''' <summary>
	''' Adds a one-character Tip column to Versiune and to ISUQID_NOSELXXXDATA and fills it with a
	''' letter pair chosen from the _HASPprezent flag: "H"/"F" when it is set, "I"/"G" otherwise.
	''' Both UPDATEs have no WHERE clause, so every existing row in each table gets the same letter.
	''' </summary>
	Private Sub sesiunea_134_0000____134_0001_Melrerix_ModificareTabelePentruVersiuneaGratuita()

		Dim TipOglindaHasp As String
		Dim TipOglinda As String

		If clsFormatareCelulaGrid.GetInstance()._HASPprezent Then
			TipOglindaHasp = "F"
			TipOglinda = "H"
		Else
			TipOglindaHasp = "G"
			TipOglinda = "I"
		End If

		' The column must be added before the UPDATE that fills it. The two are sent as separate
		' calls and are not combined into one statement.
		executeNonQuery("ALTER TABLE Versiune ADD Tip Char(1)")
		executeNonQuery("UPDATE Versiune SET Tip = '" + TipOglinda + "'")

		executeNonQuery("ALTER TABLE ISUQID_NOSELXXXDATA ADD Tip Char(1)")
		executeNonQuery("UPDATE ISUQID_NOSELXXXDATA SET Tip = '" + TipOglindaHasp + "'")

	End Sub

	Private Sub sesiunea_134_0001____134_0002_Dalrovio_AdaugRaportNou()
		' The same code 46 is passed to both calls, so the visibility entry added next is attached
		' to the file entry created here.
		AdaugareFisierNou_panaLa217_0019(46, "BCP", "Borderou centralizator al productiei", 46)

		AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(46, 100, 100, enum_tipuriColectii.Ofertare, True)
	End Sub

	''' <summary>
	''' For each (codCAEN, PrefixData) group with more than one row, keeps only the row with the
	''' highest codIndice and deletes the rest. Example: rows with codIndice 3, 7 and 9 in one group
	''' lose 3 and 7 and keep 9. Single-row groups never reach the join because of HAVING COUNT &gt;
	''' 1. If two rows share the maximum codIndice, neither matches the &lt;&gt; test, so both
	''' remain.
	''' </summary>
	Private Sub sesiunea_134_0002____134_0003_Melrerix_StergereIndiciCAENDuplicati()
		Dim sqlStr As String

		sqlStr = "DELETE FROM IndiceCAEN" & vbNewLine & _
					"FROM         IndiceCAEN INNER JOIN" & vbNewLine & _
					"                          (SELECT     codCAEN, PrefixData, MAX(codIndice) AS codIndiceMax" & vbNewLine & _
					"                            FROM          IndiceCAEN AS IndiceCAEN_1" & vbNewLine & _
					"                            GROUP BY codCAEN, PrefixData" & vbNewLine & _
					"                            HAVING      (COUNT(codIndice) > 1)) AS IndiciDuplicati ON IndiceCAEN.codCAEN = IndiciDuplicati.codCAEN AND " & vbNewLine & _
					"                      IndiceCAEN.PrefixData = IndiciDuplicati.PrefixData AND IndiceCAEN.codIndice <> IndiciDuplicati.codIndiceMax"

		executeNonQuery(sqlStr)

	End Sub

	''' <summary>
	''' Release hook for the 134.0003 to 135 transition. It runs no changes; the dispatcher calls it
	''' only to mark the boundary.
	''' </summary>
	Private Sub sesiunea_LansareVersiune135()
	End Sub

#End Region

#Region "Pas actualizare 135-138"

	''' <summary>
	''' Versions 135, 136 and 137.0001 carry no work and simply advance. Trace: "135" → "136" →
	''' "137", then the reporting option is added, → "137.0001" → "138", which is returned.
	''' </summary>
	Private Function sesiunea_135____138(ByVal versiuneVeche As String) As String
		Select Case versiuneVeche
			Case "135"
				Return sesiunea_135____138("136")

			Case "136"
				Return sesiunea_135____138("137")

			Case "137"
				sesiunea_137_0000____137_0001_Dalrovio_AdaugOptiuneRaportareNoua()
				Return sesiunea_135____138("137.0001")

			Case "137.0001"
				Return sesiunea_135____138("138")

			Case "138"
				Return versiuneVeche

			Case Else
				Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

		End Select

	End Function

#End Region

#Region "Pas actualizare 137-138"

	Private Sub sesiunea_137_0000____137_0001_Dalrovio_AdaugOptiuneRaportareNoua()
		' Registers boolean reporting option 78. The numeric code passed first must not clash with
		' codes used by other steps; 79 and 80 follow later.
		AdaugaOptiuneRaportareBoolean(78, "Preturi_Resurse_Din_Lista_Afisare", "Preturi Resurse Din Lista", "Descriere optiune", "Afisare")
	End Sub

#End Region

#Region "Pas actualizare 138-139"

	''' <summary>
	''' Runs fourteen numbered steps, 138 through 138.0013, and then the release hook, one per
	''' recursion. Any step that throws stops the chain at that point, because the exception
	''' propagates up through every pending frame.
	''' </summary>
	Private Function sesiunea_138____139(ByVal versiuneVeche As String) As String
		Select Case versiuneVeche
			Case "138"
				sesiunea_138_0000____138_0001_Dalrovio_AdaugareTabeleComparativ()
				Return sesiunea_138____139("138.0001")

			Case "138.0001"
				sesiunea_138_0001____138_0002_Melrerix_criptareUseriParole()
				Return sesiunea_138____139("138.0002")

			Case "138.0002"
				sesiunea_138_0002____138_0003_Dalrovio_AdaugColoaneGrupResursa()
				Return sesiunea_138____139("138.0003")

			Case "138.0003"
				sesiunea_138_0003____138_0004_Dalrovio_AdaugColoaneGrupResursaDecont()
				Return sesiunea_138____139("138.0004")

			Case "138.0004"
				sesiunea_138_0004____138_0005_Ion_ModificDenumiriRapoarte()
				Return sesiunea_138____139("138.0005")

			Case "138.0005"
				sesiunea_138_0005____138_0006_Dalrovio_AdaugOptiuneRaportareNoua()
				Return sesiunea_138____139("138.0006")

			Case "138.0006"
				sesiunea_138_0006____138_0007_Dalrovio_AdaugColoaneGrupResursaDecont()
				Return sesiunea_138____139("138.0007")

			Case "138.0007"
				sesiunea_138_0007____138_0008_Dalrovio_AdaugOptiuneRaportareNoua()
				Return sesiunea_138____139("138.0008")

			Case "138.0008"
				sesiunea_138_0008____138_0009_Dalrovio_AdaugColoaneLink_Deviz_GrupResursa()
				Return sesiunea_138____139("138.0009")

			Case "138.0009"
				sesiunea_138_0009____138_0010_Garvaza_AdaugColoana_AplicaTVA_SablonDG()
				Return sesiunea_138____139("138.0010")

			Case "138.0010"
				sesiunea_138_0010____138_0011_Garvaza_AdaugC1_FisiereVizibilitate()
				Return sesiunea_138____139("138.0011")

			Case "138.0011"
				sesiunea_138_0011____138_0012_Garvaza_Corectie_Link_DevizGeneralStructura_Structura()
				Return sesiunea_138____139("138.0012")

			Case "138.0012"
				sesiunea_138_0012____138_0013_Garvaza_Corectie_TRA_Doclib()
				Return sesiunea_138____139("138.0013")

			Case "138.0013"
				sesiunea_138_0013____138_0014_Garvaza_Recalculare_DevizeDinColectiileOfertare()
				Return sesiunea_138____139("138.0014")

			Case "138.0014"
				sesiunea_LansareVersiune139()
				Return sesiunea_138____139("139")

			Case "139"
				Return versiuneVeche

			Case Else
				Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

		End Select

	End Function

	''' <summary>
	''' Creates two tables keyed by codStructura, then adds their foreign keys to Structura. The
	''' keys are added only after both CREATE TABLE statements, so each referencing table already
	''' exists. Rerunning this step fails, because CREATE TABLE errors on an existing table.
	''' </summary>
	Private Sub sesiunea_138_0000____138_0001_Dalrovio_AdaugareTabeleComparativ()
		Dim sqlComparativInvestitii As String

		' The composite primary key (codStructura, codInvestitie) allows one row per investment
		' within a structure.
		sqlComparativInvestitii = "   CREATE TABLE ComparativInvestitii" & vbNewLine & _
										"   (" & vbNewLine & _
										"	      codStructura  BIGINT NOT NULL" & vbNewLine & _
										"	    , codInvestitie BIGINT NOT NULL" & vbNewLine & _
										"	    , BackColor     BIGINT NOT NULL" & vbNewLine & _
										"	    , ForeColor     BIGINT NOT NULL" & vbNewLine & _
										"	    , Selectat      BIT    NOT NULL" & vbNewLine & _
										"	    , NrCRT         BIGINT NOT NULL" & vbNewLine & _
										"       CONSTRAINT [PK_ComparativInvestitii] PRIMARY KEY CLUSTERED " & vbNewLine & _
										"       (" & vbNewLine & _
										"	        codStructura  ASC" & vbNewLine & _
										"	      , codInvestitie ASC" & vbNewLine & _
										"       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbNewLine & _
										"   ) ON [PRIMARY]"

		' _NrLiniiAfectate only holds the value returned by the latest call and is overwritten by
		' each statement here.
		_NrLiniiAfectate = executeNonQuery(sqlComparativInvestitii)

		' The primary key (codStructura, DenumireSetare) stores at most one setting of each name
		' per structure, with numeric, boolean and text slots all NOT NULL.
		Dim sqlComparativInvestitiiParticularizari As String = _
										"   CREATE TABLE ComparativInvestitiiParticularizari" & vbNewLine & _
										"   (" & vbNewLine & _
										"	      codStructura   BIGINT       NOT NULL" & vbNewLine & _
										"	    , DenumireSetare VARCHAR(100) NOT NULL" & vbNewLine & _
										"	    , ValoareNumeric FLOAT        NOT NULL" & vbNewLine & _
										"	    , ValoareBoolean BIT          NOT NULL" & vbNewLine & _
										"	    , ValoareText    VARCHAR(MAX) NOT NULL" & vbNewLine & _
										"       CONSTRAINT [PK_ParticularizariComparativ] PRIMARY KEY CLUSTERED " & vbNewLine & _
										"       (" & vbNewLine & _
										"	        codStructura   ASC" & vbNewLine & _
										"	      , DenumireSetare ASC" & vbNewLine & _
										"       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbNewLine & _
										"   ) ON [PRIMARY]"

		_NrLiniiAfectate = executeNonQuery(sqlComparativInvestitiiParticularizari)

		Dim sql As String

		' WITH CHECK validates existing rows against the new key; the table was just created, so
		' there are none to fail.
		sql = "   ALTER TABLE ComparativInvestitii  WITH CHECK " & vbNewLine & _
			  "   ADD  CONSTRAINT [FK_ComparativInvestitii_Structura] " & vbNewLine & _
			  "       FOREIGN KEY (codStructura)" & vbNewLine & _
			  "       REFERENCES Structura (codStructura)"

		_NrLiniiAfectate = executeNonQuery(sql)

		sql = "   ALTER TABLE ComparativInvestitiiParticularizari  WITH CHECK " & vbNewLine & _
			  "   ADD  CONSTRAINT [FK_ComparativInvestitiiParticularizari_Structura] " & vbNewLine & _
			  "       FOREIGN KEY (codStructura)" & vbNewLine & _
			  "       REFERENCES Structura (codStructura)"

		_NrLiniiAfectate = executeNonQuery(sql)

	End Sub

	''' <summary>
	''' Reads every user, then rewrites User and Parola for that Id with the output of
	''' Utilizatori.criptare. The step is not repeatable: a second run would apply criptare to
	''' values that are already transformed. Finally it adds a nullable idCalculator column, which
	''' existing rows leave as NULL.
	''' </summary>
	Private Sub sesiunea_138_0001____138_0002_Melrerix_criptareUseriParole()
		Dim dt As New DataTable
		Dim sql As String

		sql = "SELECT     Id, [User], Parola" & vbNewLine & _
				"FROM         Utilizatori"

		' The whole table is loaded before any update, so the loop works from the original values
		' and not from rows it has already rewritten.
		fillDataTable(sql, dt)

		For Each dr As DataRow In dt.Rows
			sql = "UPDATE    Utilizatori" & vbNewLine & _
				  "SET              [User] = '" & Utilizatori.criptare(dr("User").ToString) & "', Parola = '" & Utilizatori.criptare(dr("Parola").ToString) & "'" & vbNewLine & _
				  "WHERE     (Id = " & dr("Id").ToString & ")"
			executeNonQuery(sql)
		Next

		sql = "ALTER TABLE Utilizatori ADD idCalculator Varchar(max) NULL"
		executeNonQuery(sql)

	End Sub


	''' <summary>
	''' Adds pairs of nullable FLOAT columns (_Reteta and _Explicitat) for unit prices, weights and
	''' hours. Existing rows get NULL. The same column list is added to GrupResursaDecont in the
	''' next step, so both lists must stay in step.
	''' </summary>
	Private Sub sesiunea_138_0002____138_0003_Dalrovio_AdaugColoaneGrupResursa()

		Dim sqlStr As String

		sqlStr = "   ALTER TABLE GrupResursa " & vbNewLine & _
			  "   ADD   PretUnitarMateriale_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarMateriale_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , GreutateMateriale_Reteta FLOAT NULL" & vbNewLine & _
			  "       , GreutateMateriale_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretUnitarManopera_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarManopera_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , OreManopera_Reteta FLOAT NULL" & vbNewLine & _
			  "       , OreManopera_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretUnitarUtilaj_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilaj_Explicitat FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajElectric_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajElectric_Explicitat FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajTermic_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajTermic_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , OreUtilaj_Reteta FLOAT NULL" & vbNewLine & _
			  "       , OreUtilaj_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretUnitarTransport_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarTransport_Explicitat FLOAT NULL"

		executeNonQuery(sqlStr)

	End Sub

	''' <summary>
	''' Mirror of the GrupResursa step for GrupResursaDecont, using the same column names and types.
	''' </summary>
	Private Sub sesiunea_138_0003____138_0004_Dalrovio_AdaugColoaneGrupResursaDecont()

		Dim sqlStr As String

		sqlStr = "   ALTER TABLE GrupResursaDecont " & vbNewLine & _
			  "   ADD   PretUnitarMateriale_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarMateriale_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , GreutateMateriale_Reteta FLOAT NULL" & vbNewLine & _
			  "       , GreutateMateriale_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretUnitarManopera_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarManopera_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , OreManopera_Reteta FLOAT NULL" & vbNewLine & _
			  "       , OreManopera_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretUnitarUtilaj_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilaj_Explicitat FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajElectric_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajElectric_Explicitat FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajTermic_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarUtilajTermic_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , OreUtilaj_Reteta FLOAT NULL" & vbNewLine & _
			  "       , OreUtilaj_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretUnitarTransport_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretUnitarTransport_Explicitat FLOAT NULL"

		executeNonQuery(sqlStr)

	End Sub

	''' <summary>
	''' Sets report descriptions in Fisier by codFisier. The four list reports share one description
	''' across two codes through IN, for example 6 and 26. A code with no matching row just updates
	''' zero rows without error.
	''' </summary>
	Private Sub sesiunea_138_0004____138_0005_Ion_ModificDenumiriRapoarte()

		Dim denumire As String
		Dim codFisier As Long
		Dim sql As String

		denumire = "Grafic de executie"
		codFisier = 1
		' codFisier is a Long joined into the SQL text, so it appears as a plain number in the
		' WHERE clause.
		sql = "UPDATE Fisier SET Descriere='" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Centralizatorul obiectelor"
		codFisier = 2
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Centralizatorul categoriilor de lucrari"
		codFisier = 3
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Devizul sintetic"
		codFisier = 4
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Devizul detaliat"
		codFisier = 5
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Lista de materiale"
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier IN(6,26)"
		executeNonQuery(sql)

		denumire = "Lista de manopera"
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier IN(7,27)"
		executeNonQuery(sql)

		denumire = "Lista de utilaje"
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier IN(8,28)"
		executeNonQuery(sql)

		denumire = "Lista de transport"
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier IN(9,29)"
		executeNonQuery(sql)

		denumire = "Antemasuratoare"
		codFisier = 25
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Lista de articole cumulate"
		codFisier = 44
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

		denumire = "Lista de articole cumulate cu detalii"
		codFisier = 45
		sql = "UPDATE Fisier SET Descriere= '" & denumire & "' WHERE codFisier=" & codFisier
		executeNonQuery(sql)

	End Sub

	Private Sub sesiunea_138_0005____138_0006_Dalrovio_AdaugOptiuneRaportareNoua()
		' Registers boolean reporting option 79, the next code after option 78 added in the 137
		' step.
		AdaugaOptiuneRaportareBoolean(79, "Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include", "Pret Material/Utilaj Explicitat In Valoare Articol", "Descriere optiune", "Include")
	End Sub

	''' <summary>
	''' Adds the total-value counterparts (PretTotal…, Total…) of the unit columns added two steps
	''' earlier, as nullable FLOATs, only on GrupResursaDecont.
	''' </summary>
	Private Sub sesiunea_138_0006____138_0007_Dalrovio_AdaugColoaneGrupResursaDecont()

		Dim sqlStr As String

		sqlStr = "   ALTER TABLE GrupResursaDecont " & vbNewLine & _
			  "   ADD   PretTotalMateriale_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretTotalMateriale_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , TotalGreutateMateriale_Reteta FLOAT NULL" & vbNewLine & _
			  "       , TotalGreutateMateriale_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretTotalManopera_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretTotalManopera_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , TotalOreManopera_Reteta FLOAT NULL" & vbNewLine & _
			  "       , TotalOreManopera_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretTotalUtilaj_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretTotalUtilaj_Explicitat FLOAT NULL" & vbNewLine & _
			  "       , PretTotalUtilajElectric_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretTotalUtilajElectric_Explicitat FLOAT NULL" & vbNewLine & _
			  "       , PretTotalUtilajTermic_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretTotalUtilajTermic_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , TotalOreUtilaj_Reteta FLOAT NULL" & vbNewLine & _
			  "       , TotalOreUtilaj_Explicitat FLOAT NULL" & vbNewLine & _
			  "       " & vbNewLine & _
			  "       , PretTotalTransport_Reteta FLOAT NULL" & vbNewLine & _
			  "       , PretTotalTransport_Explicitat FLOAT NULL"

		executeNonQuery(sqlStr)

	End Sub

	Private Sub sesiunea_138_0007____138_0008_Dalrovio_AdaugOptiuneRaportareNoua()
		' Registers boolean reporting option 80.
		AdaugaOptiuneRaportareBoolean(80, "Stafii_Fizice_Afisare", "Stadii Fizice", "Descriere optiune", "Afisare")
	End Sub

	''' <summary>
	''' Adds a PastreazaPozitia flag to both link tables. It is NOT NULL with a default of 0, so
	''' existing rows are filled with false and the ALTER can succeed on tables that already hold
	''' data.
	''' </summary>
	Private Sub sesiunea_138_0008____138_0009_Dalrovio_AdaugColoaneLink_Deviz_GrupResursa()

		Dim sqlStr As String

		sqlStr = "   ALTER TABLE Link_Deviz_GrupResursa " & vbNewLine & _
			  "   ADD PastreazaPozitia BIT NOT NULL DEFAULT CAST(0 AS BIT)"

		executeNonQuery(sqlStr)

		sqlStr = "   ALTER TABLE Link_Decont_GrupResursaDecont " & vbNewLine & _
			  "   ADD PastreazaPozitia BIT NOT NULL DEFAULT CAST(0 AS BIT)"

		executeNonQuery(sqlStr)

	End Sub

	''' <summary>
	''' Makes CampuriDG match the SablonDG.xml template shipped next to the executable. Template
	''' rows whose codCampDevizGeneral is absent from the database are inserted, and then every
	''' template row is written over its database row. Database rows absent from the template are
	''' left untouched. Example: with template keys 1, 2, 3 and database keys 1, 2, key 3 is
	''' inserted, then 1, 2 and 3 are all updated.
	''' </summary>
	Private Sub sesiunea_138_0009____138_0010_Garvaza_AdaugColoana_AplicaTVA_SablonDG()

		Dim aDG As New SqlDataAdapter
		Dim dsUpdate As dsUpdate
		Dim dtCampuriDG As dsUpdate.CampuriDGDataTable
		Dim calea As String = ""

		' Without the template the step shows a warning and throws, which stops the whole upgrade
		' chain.
		If File.Exists(Application.StartupPath & "\SablonDG.xml") = False Then
			MessageBox.Show("Lipseste fisierul " & (Application.StartupPath & "\SablonDG.xml") & vbNewLine & _
							"Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Throw New Exception("Lipseste " & Application.StartupPath & "\SablonDG.xml")
		End If

		dsUpdate = New dsUpdate
		dsUpdate.ReadXml(Application.StartupPath() & "\SablonDG.xml")
		dtCampuriDG = New dsUpdate.CampuriDGDataTable

		aDG.SelectCommand = _cmm
		aDG.SelectCommand.CommandText = "SELECT * FROM CampuriDG"
		aDG.Fill(dtCampuriDG)
		' ReadXml loads rows in the Added state. AcceptChanges resets them to Unchanged, so only
		' the rows marked below are inserted, and SetAdded requires the Unchanged state.
		dsUpdate.CampuriDG.AcceptChanges()

		For Each dr As DataRow In dsUpdate.CampuriDG.Rows

			' Rows already present by key stay Unchanged and are skipped by the insert pass.
			If dtCampuriDG.Select("codCampDevizGeneral=" & CType(dr.Item("codCampDevizGeneral"), Long)).Length = 0 Then
				dr.SetAdded()
			End If
		Next

		aDG = New SqlDataAdapter
		' The insert and update adapters both use _cmm, so they share one parameter collection. It
		' is cleared before the insert parameters are added and reused as-is by the UPDATE, whose
		' parameter names match.
		_cmm.Parameters.Clear()
		aDG.InsertCommand = _cmm
		aDG.InsertCommand.CommandText = " INSERT INTO CampuriDG " & _
										 " (codCampDevizGeneral,codDevizGeneral,Continut,Denumire,Editabil,IndexCamp,Simbol,Tip,ValoareImplicita,VizibilRaport) " & _
										 " VALUES (@codCampDevizGeneral,@codDevizGeneral,@Continut,@Denumire,@Editabil,@IndexCamp,@Simbol,@Tip,@ValoareImplicita,@VizibilRaport) "
		aDG.InsertCommand.Parameters.Add("@codCampDevizGeneral", SqlDbType.BigInt, 0, "codCampDevizGeneral")
		aDG.InsertCommand.Parameters.Add("@codDevizGeneral", SqlDbType.BigInt, 0, "codDevizGeneral")
		aDG.InsertCommand.Parameters.Add("@Continut", SqlDbType.VarChar, 255, "Continut")
		aDG.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
		aDG.InsertCommand.Parameters.Add("@Editabil", SqlDbType.Bit, 0, "Editabil")
		aDG.InsertCommand.Parameters.Add("@IndexCamp", SqlDbType.BigInt, 0, "IndexCamp")
		aDG.InsertCommand.Parameters.Add("@Simbol", SqlDbType.VarChar, 255, "Simbol")
		aDG.InsertCommand.Parameters.Add("@Tip", SqlDbType.BigInt, 0, "Tip")
		aDG.InsertCommand.Parameters.Add("@ValoareImplicita", SqlDbType.VarChar, 255, "ValoareImplicita")
		aDG.InsertCommand.Parameters.Add("@VizibilRaport", SqlDbType.Bit, 0, "VizibilRaport")
		aDG.Update(dsUpdate.CampuriDG)

		' Clears the Added state left by the insert pass so that SetModified, which also needs
		' Unchanged rows, can mark every row.
		dsUpdate.CampuriDG.AcceptChanges()

		For Each dr As DataRow In dsUpdate.CampuriDG.Rows
			dr.SetModified()
		Next
		aDG = New SqlDataAdapter
		aDG.UpdateCommand = _cmm
		aDG.UpdateCommand.CommandText = " UPDATE CampuriDG   " & _
										"SET codDevizGeneral=@codDevizGeneral,      " & _
										"Continut=@Continut,      " & _
										"Denumire=@Denumire,      " & _
										"Editabil=@Editabil,      " & _
										"IndexCamp=@IndexCamp,      " & _
										"Simbol=@Simbol,      " & _
										"Tip=@Tip,      " & _
										"ValoareImplicita=@ValoareImplicita,      " & _
										"VizibilRaport=@VizibilRaport  " & _
										"WHERE codCampDevizGeneral=@codCampDevizGeneral"
		aDG.Update(dsUpdate.CampuriDG)
		' Leaves _cmm without parameters, so later steps that use it do not inherit these
		' bindings.
		_cmm.Parameters.Clear()

	End Sub

	''' <summary>
	''' Inserts two visibility rows, for codFisier 1 and 36, for the Studiu collection type, both in
	''' one batch. The enum value is joined into the SQL as its number, and 'true' is converted by
	''' SQL Server to bit 1.
	''' </summary>
	Private Sub sesiunea_138_0010____138_0011_Garvaza_AdaugC1_FisiereVizibilitate()
		Dim sqlString As String
		sqlString = " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbNewLine & _
					" VALUES(1, " & 100 & " ," & 100 & " , " & enum_tipuriColectii.Studiu & " , 'true');" & vbNewLine & _
					" INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbNewLine & _
					" VALUES(36, " & 100 & " ," & 100 & " , " & enum_tipuriColectii.Studiu & " , 'true');"

		executeNonQuery(sqlString)
	End Sub

	Private Sub sesiunea_138_0011____138_0012_Garvaza_Corectie_Link_DevizGeneralStructura_Structura()
		' Passes _cmm's connection and transaction, so the correction runs inside the same
		' transaction context as the SQL steps.
		GarneTo.Utilitare.utilDB.CorectareLink_DevizGeneralStructura_Structura(_cmm.Connection, _cmm.Transaction)
	End Sub

	Private Sub sesiunea_138_0012____138_0013_Garvaza_Corectie_TRA_Doclib()
		' Also runs on _cmm's connection and transaction, like the previous correction.
		GarneTo.Utilitare.utilDB.CorectareResurse_ImportateDoclib(_cmm.Connection, _cmm.Transaction)
	End Sub

	Private Sub sesiunea_138_0013____138_0014_Garvaza_Recalculare_DevizeDinColectiileOfertare()
		' Makes no database change. It only sets the flag, so the recalculation happens wherever
		' _NecesarRecalculareDevizeOfertate is read after the upgrade.
		Me._NecesarRecalculareDevizeOfertate = True
	End Sub

	Private Sub sesiunea_LansareVersiune139()

	End Sub

#End Region

#Region "Pas actualizare 139-140"

	''' <summary>
	''' One data step, then the release hook; the same recursion pattern as the other dispatchers.
	''' </summary>
	Private Function sesiunea_139____140(ByVal versiuneVeche As String) As String
		Select Case versiuneVeche
			Case "139"
				sesiunea_139_0000____139_0001_Ion_AdaugareEchipamenteInLinkGrupEchipamente()
				Return sesiunea_139____140("139.0001")

			Case "139.0001"
				sesiunea_LansareVersiune140()
				Return sesiunea_139____140("140")

			Case "140"
				Return versiuneVeche

			Case Else
				Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

		End Select

	End Function

	''' <summary>
	''' Puts every equipment not yet linked to any group into group 1. The LEFT JOIN with IS NULL
	''' keeps only unmatched equipment. Example: equipment 5, 6 and 7 with only 6 linked inserts
	''' (1,5) and (1,7). A rerun finds nothing to add.
	''' </summary>
	Private Sub sesiunea_139_0000____139_0001_Ion_AdaugareEchipamenteInLinkGrupEchipamente()


		Dim sqlString As String

		sqlString = _
		"INSERT INTO Link_Echipamente_GrupEchipamente( codGrupEchipamente, codEchipamente) " & _
		"SELECT 1 as codGrupEchipamente, E.codEchipament as codEchipamente FROM Echipamente E " & vbNewLine & _
		"		LEFT OUTER JOIN Link_Echipamente_GrupEchipamente LEC" & vbNewLine & _
		"	ON E.codEchipament = LEC.codEchipamente" & vbNewLine & _
		"WHERE " & vbNewLine & _
		"	LEC.codEchipamente IS NULL"


		Me.executeNonQuery(sqlString)

	End Sub

	Private Sub sesiunea_LansareVersiune140()

	End Sub

#End Region

#Region "Pas actualizare 140-141"

	''' <summary>
	''' No data steps: version 140 goes straight to the release hook and returns "141".
	''' </summary>
	Private Function sesiunea_140____141(ByVal versiuneVeche As String) As String
		Select Case versiuneVeche
			Case "140"
				sesiunea_LansareVersiune141()
				Return sesiunea_140____141("141")

			Case "141"
				Return versiuneVeche

			Case Else
				Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

		End Select

	End Function

	Private Sub sesiunea_LansareVersiune141()


	End Sub

#End Region

#Region "Pas actualizare 141-142"

	''' <summary>
	''' Two numbered steps and the release hook move the database from 141 to 142. Any other input
	''' string throws.
	''' </summary>
	Private Function sesiunea_141____142(ByVal versiuneVeche As String) As String
		Select Case versiuneVeche
			Case "141"
				sesiunea_141_0000____141_0001_developer_actiune()
				Return sesiunea_141____142("141.0001")

			Case "141.0001"
				sesiunea_141_0001____141_0002_developer_actiune()
				Return sesiunea_141____142("141.0002")

			Case "141.0002"
				sesiunea_LansareVersiune142()
				Return sesiunea_141____142("142")

			Case "142"
				Return versiuneVeche

			Case Else
				Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

		End Select

	End Function

#End Region

End Class
