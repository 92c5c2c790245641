' Brings a client database forward through numbered update steps: each version function takes the
' current version string, runs the one step that leads from it, and calls itself with the next
' version until it reaches its final version, which it returns. The steps reuse the class's shared
' _cmm command for selects, inserts and updates, and store what executeNonQuery returns in
' _NrLiniiAfectate. The longest step reads SablonDG.xml from the startup folder and merges its
' templates, template structure, fields and parameters into the database. Option Compare Text
' makes the version string comparisons in Select Case textual.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class updateDBClient

#Region "Variabile comune"

#End Region

#Region "Actualizarea bazei de date pt alpha"

	''' <summary>
	''' Merges the general-estimate templates from SablonDG.xml into the database in four passes:
	''' template headers, their structure rows, their fields and their parameters. The last three
	''' passes follow one pattern. A table is filled from the database, file rows absent from it are
	''' marked Added and inserted, then every file row is marked Modified and updated. The database
	''' therefore ends up holding the file's values even for rows that already existed.
	''' </summary>
	Private Sub sesiunea_107_0001____107_0002_Garvaza_UpdateCampuriDG()
		Dim adapter As New SqlClient.SqlDataAdapter
		Dim continut As String = ""

		Dim cu As dsUpdate
		Dim campDG As dsUpdate.CampuriDGDataTable
		Dim parametriSdg As dsUpdate.ParametriSablonDevizGeneralDataTable
		Dim sdg As dsUpdate.SablonDevizGeneralDataTable
		Dim ssdg As dsUpdate.StructuraSablonDevizGeneralDataTable

		' A missing file stops the whole update: the user is warned, and the exception propagates
		' to the caller.
		If Not System.IO.File.Exists(Application.StartupPath + "\SablonDG.xml") Then
			MessageBox.Show("Lipseste fisierul " + Application.StartupPath + "\SablonDG.xml" + vbCrLf + "Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Throw New Exception("Lipseste " + Application.StartupPath + "\SablonDG.xml")
		End If

		cu = New dsUpdate
		cu.ReadXml(Application.StartupPath + "\SablonDG.xml")

		'This code checks if there are new SablonDG to be written in database, and then writes them.

		sdg = New dsUpdate.SablonDevizGeneralDataTable
		' _cmm serves as select, insert and update command throughout, so each phase overwrites
		' its CommandText before running.
		adapter.SelectCommand = _cmm
		adapter.SelectCommand.CommandText = "SELECT * FROM SablonDevizGeneral"
		adapter.Fill(sdg)
		' When any template code from the XML is missing, whichever of the fixed templates 1
		' and 2 is absent is inserted and the loop ends. This block therefore runs at most once
		' per call, whichever code was missing.
		For Each rowSdgXml As DataRow In cu.SablonDevizGeneral.Rows
			' Lookup is by the numeric code only; a header whose code is already present is not
			' touched by any pass.
			Dim dtSelect() As DataRow = sdg.Select("codSablonDevizGeneral=" & CLng(rowSdgXml("codSablonDevizGeneral")))
			If dtSelect.Length = 0 Then
				'creez/cau sablonul
				continut = "SELECT codStructura FROM Structura WHERE codParinte=0 AND Denumire='Colectie Sabloane DG' AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.ListaSabloane
				' Looks for the root collection node of the template tree; a Long assigned Nothing
				' is 0, so the test below is true when the value read is 0.
				Dim codStructuraColectieSablon As Long = Optim.getLongValue(executeScalar(continut))

				' Creates the collection under parent 0, passing _cmm's own connection and
				' transaction to the helper.
				If codStructuraColectieSablon = Nothing Then codStructuraColectieSablon = UtilInv.AddStructuraNoua(0, 1007, "Colectie Sabloane DG", False, _cmm.Connection, _cmm.Transaction, 10, False, Today)

				' Each fixed template gets its own node under the collection, found by name or
				' created, so a rerun reuses nodes made earlier instead of adding more.
				continut = "SELECT codStructura FROM Structura WHERE codParinte=" & codStructuraColectieSablon & " AND Denumire='Sablon HG 1179.2002' AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.Sabloane
				Dim codStructuraSablon1 As Long = Optim.getLongValue(executeScalar(continut))
				If codStructuraSablon1 = Nothing Then codStructuraSablon1 = UtilInv.AddStructuraNoua(codStructuraColectieSablon, 1006, "Sablon HG 1179.2002", False, _cmm.Connection, _cmm.Transaction, 10, False, Today)

				continut = "SELECT codStructura FROM Structura WHERE codParinte=" & codStructuraColectieSablon & " AND Denumire='Sablon HG 28.2008' AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.Sabloane
				Dim codStructuraSablon2 As Long = Optim.getLongValue(executeScalar(continut))
				If codStructuraSablon2 = Nothing Then codStructuraSablon2 = UtilInv.AddStructuraNoua(codStructuraColectieSablon, 1006, "Sablon HG 28.2008", False, _cmm.Connection, _cmm.Transaction, 10, False, Today)

				' The structure codes found or created above go into codStructura, tying templates
				' 1 and 2 to their nodes.
				continut = " INSERT INTO [SablonDevizGeneral] (codSablonDevizGeneral,Denumire,ReadOnly,codStructura) VALUES (" _
				& 1 & ",'Sablon HG 1179.2002','True'," & codStructuraSablon1 & ")"
				' Checks the rows already read into sdg, so a template in the database is not
				' inserted twice; e.g. with only template 1 present, just template 2 is inserted.
				If sdg.Select("codSablonDevizGeneral=" & 1).Length = 0 Then _NrLiniiAfectate = executeNonQuery(continut)
				continut = " INSERT INTO [SablonDevizGeneral] (codSablonDevizGeneral,Denumire,ReadOnly,codStructura) VALUES (" _
				& 2 & ",'Sablon HG 28.2008','True'," & codStructuraSablon2 & ")"
				If sdg.Select("codSablonDevizGeneral=" & 2).Length = 0 Then _NrLiniiAfectate = executeNonQuery(continut)

				Exit For
			End If
		Next
		ssdg = New dsUpdate.StructuraSablonDevizGeneralDataTable
		adapter.SelectCommand = _cmm
		adapter.SelectCommand.CommandText = "SELECT * FROM StructuraSablonDevizGeneral"
		adapter.Fill(ssdg)

		' AcceptChanges marks every row read from XML as Unchanged, so after the loop only rows
		' explicitly set Added reach the insert-only adapter below.
		cu.StructuraSablonDevizGeneral.AcceptChanges()
		For Each rowSsdgXml As DataRow In cu.StructuraSablonDevizGeneral.Rows
			' A structure row counts as present when its codDevizGeneral exists in the database,
			' whatever template it belongs to.
			Dim dtSelect() As DataRow = ssdg.Select("codDevizGeneral=" & CLng(rowSsdgXml("codDevizGeneral")))
			If dtSelect.Length = 0 Then
				rowSsdgXml.SetAdded()
			End If
		Next
		adapter = New SqlClient.SqlDataAdapter
		' The fresh adapter carries only an InsertCommand; the parameters are cleared first so
		' only this table's column mappings are bound to _cmm.
		_cmm.Parameters.Clear()
		adapter.InsertCommand = _cmm
		adapter.InsertCommand.CommandText = " INSERT INTO StructuraSablonDevizGeneral ( " _
		 & "  CapitolCheltuieliSantier, " _
		 & "  codDevizGeneral, " _
		 & "  codParinte, " _
		 & "  codSablonDevizGeneral, " _
		 & "  Denumire, " _
		 & "  GrupStructuraDO, " _
		 & "  Nivel, " _
		 & "  PozitieInParinte, " _
		 & "  StrPozitie, " _
		 & "  ValoareCalcul " _
		 & " )  " _
		 & " VALUES ( " _
		 & "  @CapitolCheltuieliSantier, " _
		 & "  @codDevizGeneral, " _
		 & "  @codParinte, " _
		 & "  @codSablonDevizGeneral, " _
		 & "  @Denumire, " _
		 & "  @GrupStructuraDO, " _
		 & "  @Nivel, " _
		 & "  @PozitieInParinte, " _
		 & "  @StrPozitie, " _
		 & "  @ValoareCalcul  " _
		 & " ) "
		' Each parameter names its source column, so Update fills it from the current row for
		' every row it sends.
		adapter.InsertCommand.Parameters.Add("@CapitolCheltuieliSantier", SqlDbType.Bit, 0, "CapitolCheltuieliSantier")
		adapter.InsertCommand.Parameters.Add("@codDevizGeneral", SqlDbType.BigInt, 0, "codDevizGeneral")
		adapter.InsertCommand.Parameters.Add("@codParinte", SqlDbType.BigInt, 0, "codParinte")
		adapter.InsertCommand.Parameters.Add("@codSablonDevizGeneral", SqlDbType.BigInt, 0, "codSablonDevizGeneral")
		adapter.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
		adapter.InsertCommand.Parameters.Add("@GrupStructuraDO", SqlDbType.VarChar, 255, "GrupStructuraDO")
		adapter.InsertCommand.Parameters.Add("@Nivel", SqlDbType.BigInt, 0, "Nivel")
		adapter.InsertCommand.Parameters.Add("@PozitieInParinte", SqlDbType.BigInt, 0, "PozitieInParinte")
		adapter.InsertCommand.Parameters.Add("@StrPozitie", SqlDbType.VarChar, 255, "StrPozitie")
		adapter.InsertCommand.Parameters.Add("@ValoareCalcul", SqlDbType.Float, 0, "ValoareCalcul")
		' Runs the INSERT once per Added row and skips Unchanged rows.
		adapter.Update(cu.StructuraSablonDevizGeneral)
		cu.StructuraSablonDevizGeneral.AcceptChanges()
		' Every row, new or old, is then marked Modified so the next Update issues the UPDATE for
		' all of them, overwriting database values with the file's.
		For Each rowSsdgXml As DataRow In cu.StructuraSablonDevizGeneral.Rows
			rowSsdgXml.SetModified()
		Next
		adapter = New SqlClient.SqlDataAdapter
		' The parameters added for the INSERT are still on _cmm and are what this UPDATE binds;
		' clearing them before this point would leave its @ names unbound.
		adapter.UpdateCommand = _cmm
		' codDevizGeneral is only matched in WHERE, never set, since it is the key that finds the
		' row.
		adapter.UpdateCommand.CommandText = " UPDATE StructuraSablonDevizGeneral  SET  " _
		 & "  CapitolCheltuieliSantier=@CapitolCheltuieliSantier, " _
		 & "  codParinte=@codParinte, " _
		 & "  codSablonDevizGeneral=@codSablonDevizGeneral, " _
		 & "  Denumire=@Denumire, " _
		 & "  GrupStructuraDO=@GrupStructuraDO, " _
		 & "  Nivel=@Nivel, " _
		 & "  PozitieInParinte=@PozitieInParinte, " _
		 & "  StrPozitie=@StrPozitie, " _
		 & "  ValoareCalcul=@ValoareCalcul  " _
		 & " WHERE codDevizGeneral=@codDevizGeneral"
		adapter.Update(cu.StructuraSablonDevizGeneral)

		' Clears the insert/update parameters before _cmm becomes a plain select again.
		_cmm.Parameters.Clear()
		campDG = New dsUpdate.CampuriDGDataTable
		adapter.SelectCommand = _cmm
		adapter.SelectCommand.CommandText = "SELECT * FROM CampuriDG"
		adapter.Fill(campDG)

		' Same insert-then-update merge as above, keyed by codCampDevizGeneral.
		cu.CampuriDG.AcceptChanges()
		For Each rowCampDgXml As DataRow In cu.CampuriDG.Rows
			Dim dtSelect() As DataRow = campDG.Select("codCampDevizGeneral=" & CLng(rowCampDgXml("codCampDevizGeneral")))
			If dtSelect.Length = 0 Then
				rowCampDgXml.SetAdded()
			End If
		Next
		adapter = New SqlClient.SqlDataAdapter
		_cmm.Parameters.Clear()
		adapter.InsertCommand = _cmm
		adapter.InsertCommand.CommandText = " INSERT INTO CampuriDG ( " _
		 & "  codCampDevizGeneral, " _
		 & "  codDevizGeneral, " _
		 & "  Continut, " _
		 & "  Denumire, " _
		 & "  Editabil, " _
		 & "  IndexCamp, " _
		 & "  Simbol, " _
		 & "  Tip, " _
		 & "  ValoareImplicita, " _
		 & "  VizibilRaport " _
		 & " )  " _
		 & " VALUES ( " _
		 & "  @codCampDevizGeneral, " _
		 & "  @codDevizGeneral, " _
		 & "  @Continut, " _
		 & "  @Denumire, " _
		 & "  @Editabil, " _
		 & "  @IndexCamp, " _
		 & "  @Simbol, " _
		 & "  @Tip, " _
		 & "  @ValoareImplicita, " _
		 & "  @VizibilRaport  " _
		 & " ) "
		adapter.InsertCommand.Parameters.Add("@codCampDevizGeneral", SqlDbType.BigInt, 0, "codCampDevizGeneral")
		adapter.InsertCommand.Parameters.Add("@codDevizGeneral", SqlDbType.BigInt, 0, "codDevizGeneral")
		adapter.InsertCommand.Parameters.Add("@Continut", SqlDbType.VarChar, 255, "Continut")
		adapter.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
		adapter.InsertCommand.Parameters.Add("@Editabil", SqlDbType.Bit, 0, "Editabil")
		adapter.InsertCommand.Parameters.Add("@IndexCamp", SqlDbType.BigInt, 0, "IndexCamp")
		adapter.InsertCommand.Parameters.Add("@Simbol", SqlDbType.VarChar, 255, "Simbol")
		adapter.InsertCommand.Parameters.Add("@Tip", SqlDbType.BigInt, 0, "Tip")
		adapter.InsertCommand.Parameters.Add("@ValoareImplicita", SqlDbType.VarChar, 255, "ValoareImplicita")
		adapter.InsertCommand.Parameters.Add("@VizibilRaport", SqlDbType.Bit, 0, "VizibilRaport")
		adapter.Update(cu.CampuriDG)
		cu.CampuriDG.AcceptChanges()
		For Each rowSsdgXml As DataRow In cu.CampuriDG.Rows
			rowSsdgXml.SetModified()
		Next
		adapter = New SqlClient.SqlDataAdapter
		adapter.UpdateCommand = _cmm
		' The UPDATE leaves codDevizGeneral as stored, so a field keeps the owner it was inserted
		' with even if the file later gives another.
		adapter.UpdateCommand.CommandText = " UPDATE CampuriDG  SET  " _
		 & "  Continut=@Continut, " _
		 & "  Denumire=@Denumire, " _
		 & "  Editabil=@Editabil, " _
		 & "  IndexCamp=@IndexCamp, " _
		 & "  Simbol=@Simbol, " _
		 & "  Tip=@Tip, " _
		 & "  ValoareImplicita=@ValoareImplicita, " _
		 & "  VizibilRaport=@VizibilRaport  " _
		 & " WHERE codCampDevizGeneral=@codCampDevizGeneral"
		adapter.Update(cu.CampuriDG)

		_cmm.Parameters.Clear()

		parametriSdg = New dsUpdate.ParametriSablonDevizGeneralDataTable
		adapter.SelectCommand = _cmm
		adapter.SelectCommand.CommandText = "SELECT * FROM ParametriSablonDevizGeneral"
		adapter.Fill(parametriSdg)
		cu.ParametriSablonDevizGeneral.AcceptChanges()
		For Each rowPsdgXml As DataRow In cu.ParametriSablonDevizGeneral.Rows
			' Parameters have a composite key: a row is new only when no database row has both its
			' template code and its Simbol, e.g. template 1 with symbol X is new even if template
			' 2 already has X.
			Dim dtSelect() As DataRow = parametriSdg.Select("codSablonDevizGeneral=" & CLng(rowPsdgXml("codSablonDevizGeneral")) & " AND Simbol='" & CStr(rowPsdgXml("Simbol")) & "'")
			If dtSelect.Length = 0 Then rowPsdgXml.SetAdded()
		Next
		adapter = New SqlClient.SqlDataAdapter
		_cmm.Parameters.Clear()
		adapter.InsertCommand = _cmm
		adapter.InsertCommand.CommandText = " INSERT INTO ParametriSablonDevizGeneral ( " _
		 & "  codSablonDevizGeneral, " _
		 & "  Simbol, " _
		 & "  Denumire, " _
		 & "  Valoare " _
		 & " )  " _
		 & " VALUES ( " _
		 & "  @codSablonDevizGeneral, " _
		 & "  @Simbol, " _
		 & "  @Denumire, " _
		 & "  @Valoare  " _
		 & " ) "
		adapter.InsertCommand.Parameters.Add("@codSablonDevizGeneral", SqlDbType.BigInt, 0, "codSablonDevizGeneral")
		adapter.InsertCommand.Parameters.Add("@Simbol", SqlDbType.VarChar, 0, "Simbol")
		adapter.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
		adapter.InsertCommand.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
		adapter.Update(cu.ParametriSablonDevizGeneral)
		cu.ParametriSablonDevizGeneral.AcceptChanges()
		For Each rowPsdgXml As DataRow In cu.ParametriSablonDevizGeneral.Rows
			rowPsdgXml.SetModified()
		Next
		adapter = New SqlClient.SqlDataAdapter
		adapter.UpdateCommand = _cmm
		' Only Denumire and Valoare are overwritten; the key pair selects the row.
		adapter.UpdateCommand.CommandText = " UPDATE ParametriSablonDevizGeneral  SET  " _
		 & "  Denumire=@Denumire, " _
		 & "  Valoare=@Valoare  " _
		 & " WHERE codSablonDevizGeneral=@codSablonDevizGeneral AND Simbol=@Simbol"
		adapter.Update(cu.ParametriSablonDevizGeneral)

		' Leaves _cmm without parameters for the next step.
		_cmm.Parameters.Clear()

	End Sub

#End Region

#Region "Alpha 108"
	''' <summary>
	''' Has no body, so reaching this version changes nothing in the database.
	''' </summary>
	Private Sub sesiunea_LansareVersiune108()

	End Sub
#End Region

#Region "Alpha 108 -> Alpha 109"
	''' <summary>
	''' Walks to 109 by recursion: "108" runs the 109 launch step and recurses with "109", which is
	''' returned as is. Any other string throws, so the caller must pass a version this range knows.
	''' </summary>
	Private Function sesiunea_108____109(ByVal versiuneVeche As String) As String
		Dim versiuneNoua As String
		Select Case versiuneVeche
			Case "108"
				sesiunea_LansareVersiune109()
				versiuneNoua = "109"
			Case "109"
				Return versiuneVeche
			Case Else
				Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
		End Select

		Return sesiunea_108____109(versiuneNoua)
	End Function
#End Region

#Region "Alpha 109"
	Private Sub sesiunea_LansareVersiune109()

	End Sub
#End Region

#Region "Alpha 109 -> Alpha 110"
	''' <summary>
	''' Starting at "109.0001", it runs the folder step to reach "109.0002", then the empty 110
	''' launch, then returns "110"; case order is the order steps are applied, each at most once per
	''' walk.
	''' </summary>
	Private Function sesiunea_109____110(ByVal versiuneVeche As String) As String
		Dim versiuneNoua As String
		Select Case versiuneVeche
			Case "109"
				sesiunea_109_0000____109_0001_Ion_UpdateProcedurileStocate()
				versiuneNoua = "109.0001"
			Case "109.0001"
				sesiunea_109_0001____109_0002_Dalrovio_AdaugareFisiereLaFoldereDecont()
				versiuneNoua = "109.0002"
			Case "109.0002"
				sesiunea_LansareVersiune110()
				versiuneNoua = "110"
			Case "110"
				Return versiuneVeche
			Case Else
				Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
		End Select

		' Recursion depth equals the number of steps left, at most three here.
		Return sesiunea_109____110(versiuneNoua)
	End Function

#Region "Alpha 109 -> Alpha 109.0001"
	''' <summary>
	''' No body; advancing past 109 writes nothing.
	''' </summary>
	Private Sub sesiunea_109_0000____109_0001_Ion_UpdateProcedurileStocate()

	End Sub
#End Region

#Region "Alpha 109.0001 -> Alpha 109.0002"
	''' <summary>
	''' For every visibility row of collection type 1, except files 10, 11, 34 and 35, calls
	''' AdaugareVizibilitateFisierCuAtasareFisiereLaStructura with that row's file code, level
	''' bounds and visibility, and the DevizeSimple collection type.
	''' </summary>
	Private Sub sesiunea_109_0001____109_0002_Dalrovio_AdaugareFisiereLaFoldereDecont()
		' sa-i aduag pe fisier la colectia Decont
		Dim dt As New DataTable
		' The adapter takes _cmm as its select command, so setting CommandText here also changes
		' _cmm for later steps.
		Dim daFV As New SqlClient.SqlDataAdapter(_cmm)
		daFV.SelectCommand.CommandText = "SELECT * FROM FisierVizivbilitate WHERE codfisier NOT IN (10,11, 34,35)" & _
											" AND TipColectie=" & 1
		daFV.Fill(dt)
		' CLng and CBool throw on a null column, so a row with any of these four columns null
		' stops the step.
		For Each row As DataRow In dt.Select
			AdaugareVizibilitateFisierCuAtasareFisiereLaStructura( _
			 CLng(row("codFisier")) _
			 , CLng(row("NivelStructuraMinim")) _
			 , CLng(row("NivelStructuraMaxim")) _
			 , enum_tipuriColectii.DevizeSimple _
			 , CBool(row("Vizibil")))
		Next
	End Sub
#End Region

#Region "Alpha 109.0002 -> Alpha 110"
	''' <summary>
	''' Empty; reaching 110 needs no database change.
	''' </summary>
	Private Sub sesiunea_LansareVersiune110()

	End Sub
#End Region

#End Region

#Region "Alpha 110 -> Alpha 111"
	''' <summary>
	''' Same walk as the earlier ranges, over thirteen numbered steps from "110" through "110.0012"
	''' and then the 111 launch; e.g. "110.0012" runs two calls and returns "111".
	''' </summary>
	Private Function sesiunea_110____111(ByVal versiuneVeche As String) As String
		Dim versiuneNoua As String
		Select Case versiuneVeche
			Case "110"
				sesiunea_110_0000____110_0001_Ion_AddcolectieSabloaneInvestitii()
				versiuneNoua = "110.0001"
			Case "110.0001"
				sesiunea_110_0001____110_0002_Dalrovio_ModificCheiStraine_Link_OptoiniRaportare_Structura()
				versiuneNoua = "110.0002"
			Case "110.0002"
				sesiunea_110_0002____110_0003_Dalrovio_ProceduraGoala_TestareSablonOptiuniRaportare()
				versiuneNoua = "110.0003"
			Case "110.0003"
				sesiunea_110_0003____110_0004_Ion_AddcolectieSabloaneInvestitiiFisierRapoarte()
				versiuneNoua = "110.0004"
			Case "110.0004"
				sesiunea_110_0004____110_0005_Garvaza_ModificCAEN()
				versiuneNoua = "110.0005"
			Case "110.0005"
				sesiunea_110_0005____110_0006_Ion_UpdateProcedurileStocate()
				versiuneNoua = "110.0006"
			Case "110.0006"
				sesiunea_110_0006____110_0007_Garvaza_ProceduraStocata_scrieDataPrefixPretReferintaInVersiune()
				versiuneNoua = "110.0007"
			Case "110.0007"
				sesiunea_110_0007____110_0008_Garvaza_ModificareOptiuniRap()
				versiuneNoua = "110.0008"
			Case "110.0008"
				sesiunea_110_0008____110_0009_Garvaza_UpdateFunctii()
				versiuneNoua = "110.0009"
			Case "110.0009"
				sesiunea_110_0009____110_0010_Dalrovio_AdaugOptiuneRaportare()
				versiuneNoua = "110.0010"
			Case "110.0010"
				' The version string assigned here, not the called method's name, selects the next
				' case.
				sesiunea_110_0010____111_0011_Ion_AdaugTvaLaStructuraDeviz()
				versiuneNoua = "110.0011"
			Case "110.0011"
				sesiunea_110_0011____111_0012_Dalrovio_ModificOptiuniRaportare()
				versiuneNoua = "110.0012"
			Case "110.0012"
				sesiunea_110_0012____111_0013_Dalrovio_StergoptiuneRaportare()
				versiuneNoua = "110.0013"
			Case "110.0013"
				sesiunea_LansareVersiune111()
				versiuneNoua = "111"
			Case "111"
				Return versiuneVeche
			Case Else
				Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
		End Select

		Return sesiunea_110____111(versiuneNoua)
	End Function

#Region "Alpha 110 -> Alpha 110.0001"
	''' <summary>
	''' Inserts two root Structura rows, codes 12 and 13, each with TipColectie equal to its own
	''' code, so collection types 12 and 13 each get a root node named Sabloane at Pozitie 2999998
	''' and 2999997.
	''' </summary>
	Private Sub sesiunea_110_0000____110_0001_Ion_AddcolectieSabloaneInvestitii()
		Dim com1AfectateObject As Object
		Dim com2AfectateObject As Object
		Dim comSC As String = "INSERT INTO Structura(codStructura, codParinte,  CuloareAfisata, CorpDevizSalvat, CuLimitareDataCalculPret,Denumire,Expanded, Nivel, Pozitie, TipColectie, ReadOnly, Reprezentativ) VALUES(" & 12 & ",0,'Red','False','False'" & ", 'Sabloane','False'" & " ,1, 2999998, " & 12 & ", 'False', 'False')"
		com1AfectateObject = Nothing
		com1AfectateObject = executeNonQuery(comSC)

		Dim comST As String = "INSERT INTO Structura(codStructura, codParinte,  CuloareAfisata, CorpDevizSalvat, CuLimitareDataCalculPret,Denumire,Expanded, Nivel, Pozitie, TipColectie, ReadOnly, Reprezentativ) VALUES(" & 13 & ",0,'Red','False','False'" & ", 'Sabloane','False'" & " ,1, 2999997, " & 13 & ", 'False', 'False')"
		com2AfectateObject = Nothing
		com2AfectateObject = executeNonQuery(comST)
	End Sub
#End Region

#Region "Alpha 110.0001 -> Alpha 110.0002"
	Private Sub sesiunea_110_0001____110_0002_Dalrovio_ModificCheiStraine_Link_OptoiniRaportare_Structura()
		' Both old foreign keys are dropped before the SablonOptiuniRaportare key is added back
		' under the same name, since a constraint name must be unique in the database; the key to
		' OptiuniRap is not recreated here.
		Dim com As String = _
		vbTab & "ALTER TABLE [dbo].[Link_OptiuniRaportare_Structura] " & vbCrLf & _
		vbTab & "DROP CONSTRAINT [FK____Link_OptiuniRaportare_Structura____OptiuniRap]"
		_NrLiniiAfectate = executeNonQuery(com)

		com = _
		vbTab & "ALTER TABLE [dbo].[Link_OptiuniRaportare_Structura] " & vbCrLf & _
		vbTab & "DROP CONSTRAINT [FK____Link_OptiuniRaportare_Structura____SablonOptiuniRaportare]"
		_NrLiniiAfectate = executeNonQuery(com)

		' The new key is composite over codOptiune and codFisier and cascades updates and deletes
		' from SablonOptiuniRaportare to the link rows; WITH CHECK validates existing rows, so any
		' link row without a match makes this statement fail.
		com = _
		vbTab & "ALTER TABLE [dbo].[Link_OptiuniRaportare_Structura]  WITH CHECK " & vbCrLf & _
		vbTab & vbTab & "ADD  CONSTRAINT [FK____Link_OptiuniRaportare_Structura____SablonOptiuniRaportare] " & vbCrLf & _
		vbTab & vbTab & "FOREIGN KEY([codOptiune], [codFisier])" & vbCrLf & _
		vbTab & "REFERENCES [dbo].[SablonOptiuniRaportare] ([codOptiune], [codFisier])" & vbCrLf & _
		vbTab & "ON UPDATE CASCADE" & vbCrLf & _
		vbTab & "ON DELETE CASCADE"
		_NrLiniiAfectate = executeNonQuery(com)

		' Enables checking of the constraint for later inserts and updates.
		com = _
		vbTab & "ALTER TABLE [dbo].[Link_OptiuniRaportare_Structura] " & vbCrLf & _
		vbTab & "CHECK CONSTRAINT [FK____Link_OptiuniRaportare_Structura____SablonOptiuniRaportare]"
		_NrLiniiAfectate = executeNonQuery(com)
	End Sub
#End Region

#Region "Alpha 110.0002 -> Alpha 110.0003 -> aici nu update"
	''' <summary>
	''' Empty step; the version still advances to 110.0003.
	''' </summary>
	Private Sub sesiunea_110_0002____110_0003_Dalrovio_ProceduraGoala_TestareSablonOptiuniRaportare()
	End Sub
#End Region

#Region "Alpha 110.0003 -> Alpha 110.0004"
	''' <summary>
	''' Copies visibility settings to the collection types 12 and 13 created by the 110 to 110.0001
	''' step: rows of type 1 are duplicated as type 12 and rows of type 8 as type 13, keeping file,
	''' level bounds and visibility.
	''' </summary>
	Private Sub sesiunea_110_0003____110_0004_Ion_AddcolectieSabloaneInvestitiiFisierRapoarte()
		Dim _StringUpdate As String = ""

		_StringUpdate = _
		"   INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil) " & vbCrLf & _
		"   SELECT codFisier, NivelStructuraMaxim, NivelStructuraMinim, " & CStr(12) & " AS TipColectie, Vizibil " & vbCrLf & _
		"   FROM FisierVizivbilitate WHERE TipColectie=" & CStr(1)
		' Runs before the type-8 copy, but neither statement reads the other's target type, so
		' their order does not change the result.
		_NrLiniiAfectate = executeNonQuery(_StringUpdate)


		_StringUpdate = _
		"   INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil) " & vbCrLf & _
		"   SELECT codFisier, NivelStructuraMaxim, NivelStructuraMinim, " & CStr(13) & " AS TipColectie, Vizibil " & vbCrLf & _
		"   FROM FisierVizivbilitate WHERE TipColectie=" & CStr(8)
		_NrLiniiAfectate = executeNonQuery(_StringUpdate)

	End Sub
#End Region

#End Region

End Class
