' Copies the rows of an estimate (deviz) into a settlement (decont), or deletes them again. It
' fills each settlement row's earlier realised and dropped quantities (RealizatAnterior and
' RenuntatAnterior) from older settlements, and builds SF position labels (Poz_SF).
' AtasareDevizeLaDecont drives the main path: it inserts copies of the source tables, fills the
' prefixed columns of ResursaDecont through ModifPrDec, sums the earlier quantities through
' SetareCantitatiAnterioare, then runs the totals recalculation. All SQL is built by pasting codes
' and comma-separated code lists into the text. The overloads that take a SqlCommand run on that
' command's connection and transaction.
Imports System.Data.SqlClient
Imports PMClase

Partial Public Class utilEdDev

	''' <summary>
	''' Returns a column expression for the GR alias. With decont codes and no prefix, it picks
	''' GR.TotalAdaugat+denCol when L_D_GR.TotalAdaugat is null or zero is false, otherwise
	''' GR.Realizat+denCol. For example, with denCol "X" and TotalAdaugat 0, the result is
	''' GR.RealizatX. With a prefix it gives GR.prefix+denCol, and with no codes it gives plain
	''' GR.denCol.
	''' </summary>
	Private Shared Function getDenColGR(ByVal coduridecont As String, ByVal prefixDenCol As String, ByVal denCol As String) As String
		If coduridecont.Length > 0 Then
			If prefixDenCol = "" Then
				Return "CASE WHEN ISNULL(L_D_GR.TotalAdaugat,0)=0 THEN GR.Realizat" & denCol & " ELSE GR.TotalAdaugat" & denCol & " END"
			Else
				Return "GR." & prefixDenCol & denCol
			End If
		Else
			Return "GR." & denCol
		End If
	End Function
	''' <summary>
	''' Builds one UPDATE of ResursaDecont. For every column whose name matches LIKE 'ofertare%',
	''' the text "ofertare" in the name is replaced by PrefixDestinatie on the left of the
	''' assignment and by PrefixSursa on the right. With source "" and destination "Decontare", a
	''' column ofertareX becomes "DecontareX=X".
	''' </summary>
	Private Shared Function get_sqls_ModificarePreturiDecontare(ByRef cmm As SqlClient.SqlCommand, _
																ByVal coduriDecont As String, _
																ByVal coduriDeviz As String, _
																ByVal PrefixSursa As String, _
																ByVal PrefixDestinatie As String) As String
		Dim tabela As String = "ofertare"
		Dim sqls As String = "   UPDATE ResursaDecont" & vbNewLine & _
			   "   SET " & vbNewLine
		' The column list comes from the application's cached information schema, not from a live
		' query.
		For Each row As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name ='resursadecont' AND column_name LIKE '" & tabela & "%'")
			sqls += "       " & row("column_name").ToString.Replace(tabela.ToLower, PrefixDestinatie) & _
					"=" & row("column_name").ToString.Replace(tabela.ToLower, PrefixSursa) & _
					", " & vbNewLine
		Next
		' Cuts the text back to the last comma, which drops the trailing ", " after the final
		' assignment. At least one matching column must exist, or LastIndexOf returns -1 and
		' Substring throws.
		sqls = sqls.Substring(0, sqls.LastIndexOf(","))
		sqls += vbNewLine & _
				"   WHERE codDecont IN(" & coduriDecont & ") AND codDeviz IN(" & coduriDeviz & ")"
		Return sqls
	End Function
	''' <summary>
	''' Runs the price-column copy on a new connection built from utilDB's default connection
	''' string.
	''' </summary>
	Public Shared Sub ModifPrDec(ByVal coduriDecont As String, _
								 ByVal coduriDeviz As String, _
								 ByVal PrefixSursa As String, _
								 ByVal PrefixDestinatie As String)
		Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
		ModifPrDec(cnn, coduriDecont, coduriDeviz, PrefixSursa, PrefixDestinatie)
	End Sub
	''' <summary>
	''' Same as the overload above, but on a new connection built from the given connection string.
	''' </summary>
	Public Shared Sub ModifPrDec(ByVal dataBaseConnectionString As String, _
								 ByVal coduriDecont As String, _
								 ByVal coduriDeviz As String, _
								 ByVal PrefixSursa As String, _
								 ByVal PrefixDestinatie As String)
		Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
		ModifPrDec(cnn, coduriDecont, coduriDeviz, PrefixSursa, PrefixDestinatie)
	End Sub
	''' <summary>
	''' Shared body for the two connection-string overloads: it runs the statement through utilDB on
	''' the connection, with no transaction.
	''' </summary>
	Private Shared Sub ModifPrDec(ByRef cnn As SqlClient.SqlConnection, _
								  ByVal coduriDecont As String, _
								  ByVal coduriDeviz As String, _
								  ByVal PrefixSursa As String, _
								  ByVal PrefixDestinatie As String)
		Dim cmm As New SqlCommand("", cnn)
		' The command timeout is copied from the connection timeout, so a slow connection string
		' also gives long UPDATEs more time.
		cmm.CommandTimeout = cnn.ConnectionTimeout
		Dim marca As Object
		marca = utilDB.executeNonQuery(get_sqls_ModificarePreturiDecontare(cmm, coduriDecont, coduriDeviz, PrefixSursa, PrefixDestinatie), cnn)
	End Sub
	''' <summary>
	''' Variant for callers that already hold an open transaction: the command is bound to it and
	''' utilDB receives both the connection and the transaction.
	''' </summary>
	Public Shared Sub ModifPrDec(ByRef cnn As SqlClient.SqlConnection, _
								  ByRef tran As SqlClient.SqlTransaction, _
								  ByVal coduriDecont As String, _
								  ByVal coduriDeviz As String, _
								  ByVal PrefixSursa As String, _
								  ByVal PrefixDestinatie As String)
		Dim cmm As New SqlCommand("", cnn, tran)
		cmm.CommandTimeout = cnn.ConnectionTimeout
		Dim marca As Object
		marca = utilDB.executeNonQuery(get_sqls_ModificarePreturiDecontare(cmm, coduriDecont, coduriDeviz, PrefixSursa, PrefixDestinatie), cnn, tran)
	End Sub
	''' <summary>
	''' Variant used by AtasareDevizeLaDecont: the statement runs on the caller's command, so it
	''' shares that command's connection and transaction.
	''' </summary>
	Public Shared Sub ModifPrDec(ByRef cmm As SqlClient.SqlCommand, _
								  ByVal coduriDecont As String, _
								  ByVal coduriDeviz As String, _
								  ByVal PrefixSursa As String, _
								  ByVal PrefixDestinatie As String)
		Dim marca As Object
		marca = utilDB.executeNonQuery(get_sqls_ModificarePreturiDecontare(cmm, coduriDecont, coduriDeviz, PrefixSursa, PrefixDestinatie), cmm)
	End Sub
	''' <summary>
	''' Finds the settlements whose folder has the same parent structure as this settlement's folder
	''' and whose Data is strictly earlier. Settlements with the same date are left out.
	''' </summary>
	Private Shared Function getCoduriDecontAnterior(ByVal codDecont As Long, _
													ByVal cmm As SqlCommand) As String
		Dim codDecontAnterior As String = "0"
		Dim sqls$
		Dim da As SqlDataAdapter
		' Structura is joined twice: DecActualFold and DecPrecFold must both have codParinte equal
		' to Inv.codStructura. That ties the current and earlier settlements to the same parent.
		sqls = "	SELECT DecPrec.codDecont AS DecPrec_codDecont, DecActual.codDecont AS DecActual_codDecont" & vbNewLine & _
		"	FROM Structura AS Inv INNER JOIN" & vbNewLine & _
		"		Structura AS DecActualFold INNER JOIN" & vbNewLine & _
		"		Decont AS DecActual ON DecActualFold.codStructura = DecActual.codStructura ON Inv.codStructura = DecActualFold.codParinte INNER JOIN" & vbNewLine & _
		"		Decont AS DecPrec INNER JOIN" & vbNewLine & _
		"		Structura AS DecPrecFold ON DecPrec.codStructura = DecPrecFold.codStructura ON Inv.codStructura = DecPrecFold.codParinte AND " & vbNewLine & _
		"		DecActual.Data > DecPrec.Data" & vbNewLine & _
		"	WHERE DecActual.codDecont=" & codDecont
		' The adapter wraps the caller's command, so the SELECT sees uncommitted rows written
		' earlier in the same transaction.
		da = New SqlDataAdapter(cmm)
		da.SelectCommand.CommandText = sqls
		Dim dt As New DataTable
		da.Fill(dt)
		' The result always starts with "0". With earlier settlements 12 and 15 it is "0, 12, 15",
		' and with none it is just "0", so Split gives callers at least one item.
		For Each row As DataRow In dt.Select()
			codDecontAnterior += ", " & row("DecPrec_codDecont").ToString
		Next
		Return codDecontAnterior
	End Function
	''' <summary>
	''' Fills the carried-over quantities first for the estimate rows and then for equipment. Each
	''' part runs its own reset and lookup of earlier settlements.
	''' </summary>
	Public Shared Sub SetareCantitatiAnterioare(ByVal codDecont As Long, _
												ByVal cmm As SqlCommand)
		SetareCantitatiAnterioareDeviz(codDecont, cmm)
		SetareCantitatiAnterioareEchipamente(codDecont, cmm)
	End Sub
	Public Shared Sub SetareCantitatiAnterioareDeviz(ByVal codDecont As Long, _
												ByVal cmm As SqlCommand)
		Dim sqls$ = ""
		'RESET
		sqls = "    UPDATE Link_Decont_GrupResursaDecont SET RealizatAnterior=0, RenuntatAnterior=0 WHERE codDecont=" & codDecont
		Dim marca As Object = utilDB.executeNonQuery(sqls, cmm)
		sqls = "    UPDATE GrupResursaParintiDecont SET RealizatAnterior=0, RenuntatAnterior=0 WHERE codDecont=" & codDecont
		marca = utilDB.executeNonQuery(sqls, cmm)
		sqls = "    UPDATE Link_GrupResursaDecont_ResursaDecont SET RealizatAnterior=0, RenuntatAnterior=0 WHERE codDecont=" & codDecont
		marca = utilDB.executeNonQuery(sqls, cmm)
		Dim codDecontAnterior As String = getCoduriDecontAnterior(codDecont, cmm)
		' Each item, including the leading "0" and the parts with a leading space such as " 12",
		' is pasted in as Link_Precedent.codDecont. One pass runs per earlier settlement.
		For Each codDecontAnt As String In codDecontAnterior.Split(","c)
			' Adds the earlier settlement's Realizat and Renuntat to the matching current row,
			' with NULL counted as 0. With earlier values 3 and 5, RealizatAnterior becomes
			' 0+3+5=8.
			sqls = "	UPDATE Link_Actual" & vbNewLine & _
			"	SET Link_Actual.RealizatAnterior = Link_Actual.RealizatAnterior + CASE WHEN Link_Precedent.Realizat IS NULL THEN 0 ELSE Link_Precedent.Realizat END, " & vbNewLine & _
			"		Link_Actual.RenuntatAnterior = Link_Actual.RenuntatAnterior + CASE WHEN Link_Precedent.Renuntat IS NULL THEN 0 ELSE Link_Precedent.Renuntat END" & vbNewLine & _
			"	FROM Link_Decont_GrupResursaDecont AS Link_Actual INNER JOIN Link_Decont_GrupResursaDecont AS Link_Precedent" & vbNewLine & _
			"			 ON Link_Actual.codDeviz = Link_Precedent.codDeviz " & vbNewLine & _
			"			AND Link_Actual.codGrupResursa = Link_Precedent.codGrupResursa " & vbNewLine & _
			"			AND Link_Actual.PozitieInDeviz = Link_Precedent.PozitieInDeviz" & vbNewLine & _
			"	WHERE Link_Actual.codDecont=" & codDecont & " AND Link_Precedent.codDecont=" & codDecontAnt
			marca = utilDB.executeNonQuery(sqls, cmm)
			sqls = "	UPDATE Link_Actual" & vbNewLine & _
			"	SET Link_Actual.RealizatAnterior = Link_Actual.RealizatAnterior + CASE WHEN Link_Precedent.Realizat IS NULL THEN 0 ELSE Link_Precedent.Realizat END, " & vbNewLine & _
			"		Link_Actual.RenuntatAnterior = Link_Actual.RenuntatAnterior + CASE WHEN Link_Precedent.Renuntat IS NULL THEN 0 ELSE Link_Precedent.Renuntat END" & vbNewLine & _
			"	FROM GrupResursaParintiDecont AS Link_Actual INNER JOIN GrupResursaParintiDecont AS Link_Precedent" & vbNewLine & _
			"			 ON Link_Actual.codDeviz = Link_Precedent.codDeviz " & vbNewLine & _
			"			AND Link_Actual.codGrupResursa = Link_Precedent.codGrupResursa " & vbNewLine & _
			"			AND Link_Actual.PozitieInDeviz = Link_Precedent.PozitieInDeviz" & vbNewLine & _
			"	WHERE Link_Actual.codDecont=" & codDecont & " AND Link_Precedent.codDecont=" & codDecontAnt
			marca = utilDB.executeNonQuery(sqls, cmm)
			' Resource rows also match on PozitieInArticol and on ABS(codResursa), so a resource
			' whose code changed sign still matches its earlier row.
			sqls = "	UPDATE Link_Actual" & vbNewLine & _
			"	SET Link_Actual.RealizatAnterior = Link_Actual.RealizatAnterior + CASE WHEN Link_Precedent.Realizat IS NULL THEN 0 ELSE Link_Precedent.Realizat END, " & vbNewLine & _
			"		Link_Actual.RenuntatAnterior = Link_Actual.RenuntatAnterior + CASE WHEN Link_Precedent.Renuntat IS NULL THEN 0 ELSE Link_Precedent.Renuntat END" & vbNewLine & _
			"	FROM Link_GrupResursaDecont_ResursaDecont AS Link_Actual INNER JOIN Link_GrupResursaDecont_ResursaDecont AS Link_Precedent" & vbNewLine & _
			"			 ON Link_Actual.codDeviz = Link_Precedent.codDeviz " & vbNewLine & _
			"			AND Link_Actual.codGrupResursa = Link_Precedent.codGrupResursa " & vbNewLine & _
			"			AND Link_Actual.PozitieInDeviz = Link_Precedent.PozitieInDeviz" & vbNewLine & _
			"			AND Link_Actual.PozitieInArticol = Link_Precedent.PozitieInArticol" & vbNewLine & _
			"			AND ABS(Link_Actual.codResursa) = ABS(Link_Precedent.codResursa)" & vbNewLine & _
			"	WHERE Link_Actual.codDecont=" & codDecont & " AND Link_Precedent.codDecont=" & codDecontAnt
			marca = utilDB.executeNonQuery(sqls, cmm)
		Next
	End Sub
	''' <summary>
	''' Same reset-and-sum flow for EchipamentDecont, matching rows on codEchipament, codStructura
	''' and Pozitie. These statements run through executeScalar.
	''' </summary>
	Public Shared Sub SetareCantitatiAnterioareEchipamente(ByVal codDecont As Long, _
												ByVal cmm As SqlCommand)
		Dim sqls$ = ""
		'RESET
		sqls = "    UPDATE EchipamentDecont SET RealizatAnterior=0, RenuntatAnterior=0 WHERE codDecont=" & codDecont
		utilDB.executeScalar(sqls, cmm)
		Dim codDecontAnterior As String = getCoduriDecontAnterior(codDecont, cmm)
		For Each codDecontAnt As String In codDecontAnterior.Split(","c)
			sqls = "	UPDATE Link_Actual" & vbNewLine & _
			"	SET Link_Actual.RealizatAnterior = Link_Actual.RealizatAnterior + CASE WHEN Link_Precedent.Realizat IS NULL THEN 0 ELSE Link_Precedent.Realizat END, " & vbNewLine & _
			"		Link_Actual.RenuntatAnterior = Link_Actual.RenuntatAnterior + CASE WHEN Link_Precedent.Renuntat IS NULL THEN 0 ELSE Link_Precedent.Renuntat END" & vbNewLine & _
			"	FROM EchipamentDecont AS Link_Actual INNER JOIN EchipamentDecont AS Link_Precedent" & vbNewLine & _
			"			 ON Link_Actual.codEchipament = Link_Precedent.codEchipament " & vbNewLine & _
			"			AND Link_Actual.codStructura = Link_Precedent.codStructura " & vbNewLine & _
			"			AND Link_Actual.Pozitie = Link_Precedent.Pozitie" & vbNewLine & _
			"	WHERE Link_Actual.codDecont=" & codDecont & " AND Link_Precedent.codDecont=" & codDecontAnt
			utilDB.executeScalar(sqls, cmm)
		Next
		' These two UPDATEs have no codDecont filter, so they change zero values to NULL in every
		' row of EchipamentDecont.
		sqls = "UPDATE EchipamentDecont SET RealizatAnterior=NULL WHERE RealizatAnterior=0"
		utilDB.executeScalar(sqls, cmm)
		sqls = "UPDATE EchipamentDecont SET RenuntatAnterior=NULL WHERE RenuntatAnterior=0"
		utilDB.executeScalar(sqls, cmm)
	End Sub
	''' <summary>
	''' Numbers level-1 rows that are not from 'SCC' in the order given by SirOrdonare. An "SF" row
	''' opens a new section number and resets the item counter. Other rows take the next item
	''' number, shown as "section.item".
	''' </summary>
	Public Shared Sub SetarePozitieInSF_CorpDeviz(ByVal dtCorpDeviz As DataTable, ByVal SirOrdonare As String, ByVal ConditieRecalculare As String)
		Dim nGRSF_AILU As Long = 1
		Dim nGRAILU As Long = 0
		Dim CondSF_AILU$ = ""
		Dim Poz_SF$ = ""
		' The counter starts at 1 and is decremented to 0 at once, so this block always runs and
		' numbering starts with no section.
		If nGRSF_AILU <> 0 Then
			nGRSF_AILU -= 1
			CondSF_AILU = "Nivel=1 AND Sursa<>'SCC'" & IIf(ConditieRecalculare.Trim.Length > 0, " AND ", "").ToString() & ConditieRecalculare
			For Each rowTT As DataRow In dtCorpDeviz.Select(CondSF_AILU, SirOrdonare)
				If Optim.getLongValue(rowTT("Nivel")) = 1 And Not Optim.getBoolValue(rowTT("PastreazaPozitia")) Then
					' The first SF row continues after the plain rows seen before it. For the
					' sequence A, B, SF, D, SF, F, the labels are "1", "2", "3", "3.1", "4",
					' "4.1".
					If rowTT("Sursa") = "SF" Then
						If nGRSF_AILU = 0 Then
							nGRSF_AILU = nGRAILU
						End If
						nGRSF_AILU += 1
						nGRAILU = 0
					Else
						nGRAILU += 1
					End If
				End If
				' A row with PastreazaPozitia leaves both counters unchanged, so its Poz_SF is
				' overwritten with the last label computed.
				Poz_SF = IIf(nGRSF_AILU > 0, nGRSF_AILU.ToString & IIf(nGRAILU > 0, ".", "").ToString, "").ToString & IIf(nGRAILU > 0, nGRAILU.ToString, "").ToString
				rowTT("Poz_SF") = Poz_SF
			Next
		End If
	End Sub
	''' <summary>
	''' Applies the same numbering to the stored rows of Link_Deviz_GrupResursa, using GR.Tip in
	''' place of Sursa. Every row of the estimate is included, with no level filter.
	''' </summary>
	Public Shared Sub CalcularePozitieInSF_BazaDate(ByRef cmm As SqlCommand, ByVal codDeviz As Long, ByVal ConditieRecalculare As String)
		Dim sqls$ = "	SELECT LDGR.codDeviz, LDGR.codGrupResursa, LDGR.PozitieInDeviz, LDGR.PastreazaPozitia, GR.Tip" & vbNewLine & _
		   "   FROM Link_Deviz_GrupResursa AS LDGR INNER JOIN GrupResursa AS GR ON LDGR.codDeviz = GR.codDeviz AND LDGR.PozitieInDeviz = GR.PozitieInDeviz AND LDGR.codGrupResursa = GR.codGrupResursa" & vbNewLine & _
		   "   WHERE LDGR.codDeviz = " & codDeviz
		Dim dtCorpDeviz As New DataTable
		Dim da As New SqlDataAdapter(cmm)
		da.SelectCommand.CommandText = sqls
		da.Fill(dtCorpDeviz)
		Dim marca As Object = -1
		Dim nGRSF_AILU_BD As Long = 1
		Dim nGRAILU_BD As Long = 0
		Dim Poz_SF$ = ""
		If nGRSF_AILU_BD <> 0 Then
			nGRSF_AILU_BD -= 1
			' The order is fixed to PozitieInDeviz and then codGrupResursa, so the labels follow
			' the position in the estimate.
			For Each rowTT As DataRow In dtCorpDeviz.Select("", "PozitieInDeviz, codGrupResursa")
				If Not Optim.getBoolValue(rowTT("PastreazaPozitia")) Then
					If rowTT("Tip") = "SF" Then
						If nGRSF_AILU_BD = 0 Then
							nGRSF_AILU_BD = nGRAILU_BD
						End If
						nGRSF_AILU_BD += 1
						nGRAILU_BD = 0
					Else
						nGRAILU_BD += 1
					End If
				End If
				Poz_SF = IIf(nGRSF_AILU_BD > 0, nGRSF_AILU_BD.ToString & IIf(nGRAILU_BD > 0, ".", "").ToString, "").ToString & IIf(nGRAILU_BD > 0, nGRAILU_BD.ToString, "").ToString
				' One UPDATE runs per row, keyed by codDeviz, PozitieInDeviz and codGrupResursa.
				sqls = "   UPDATE Link_Deviz_GrupResursa " & vbNewLine & _
				   "   SET Poz_SF='" & Poz_SF & "'" & vbNewLine & _
				   "   WHERE codDeviz=" & codDeviz & vbNewLine & _
				   "       AND PozitieInDeviz=" & rowTT("PozitieInDeviz").ToString() & vbNewLine & _
				   "       AND codGrupResursa=" & rowTT("codGrupResursa").ToString()
				marca = utilDB.executeNonQuery(sqls, cmm)
			Next
		End If
	End Sub
	''' <summary>
	''' Copies the listed estimates into the settlement and then fills the derived data. The calls
	''' after the loop depend on the inserted rows, so they must run after it.
	''' </summary>
	Public Shared Sub AtasareDevizeLaDecont(ByRef cmm As SqlCommand, codDecont As Long, coduriDevizNouAtasate As String, ByVal CuArticole As Boolean)
		Dim sqls$
		Dim coloaneIns$
		Dim lstTabele As New List(Of String)
		' Each entry is "source destination" split at the single space. Link_Decont_Deviz is
		' always copied, and the other tables only when CuArticole is set.
		lstTabele.Add("Deviz Link_Decont_Deviz")
		If (CuArticole) Then
			lstTabele.Add("Resursa ResursaDecont")
			lstTabele.Add("GrupResursa GrupResursaDecont")
			lstTabele.Add("Link_Deviz_GrupResursa Link_Decont_GrupResursaDecont")
			lstTabele.Add("Link_GrupResursa_Resursa Link_GrupResursaDecont_ResursaDecont")
			lstTabele.Add("GrupResursaParinti GrupResursaParintiDecont")
			lstTabele.Add("Recapitulatie RecapitulatieDecont")
			lstTabele.Add("Indici IndiciDecont")
		End If
		For Each tableLink As String In lstTabele
			Dim sourceTable As String = tableLink.Split(" "c)(0)
			Dim destTable As String = tableLink.Split(" "c)(1)
			coloaneIns = "codDecont"
			' The column list is read from the source table, so each destination table must have
			' columns with the same names.
			For Each rowCol As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name ='" & sourceTable.ToLower & "'")
				Dim column_name As String = rowCol("column_name").ToString.ToLower
				' codstructura and p91 are skipped, so the destination gets no values for them
				' from this copy.
				If column_name = "codstructura".ToLower Then
					Continue For
				End If
				If column_name = "p91".ToLower Then
					Continue For
				End If
				' A placeholder stands for the quantity column because its destination name
				' differs by table. It becomes Cantitate when the source is Deviz and Ofertat
				' otherwise, while the SELECT still reads Cantitate.
				If column_name = "cantitate".ToLower Then
					coloaneIns &= ", <coloana_cantitate>"
				Else
					coloaneIns &= ", " & rowCol("column_name").ToString
				End If
			Next
			sqls = "   INSERT INTO " & destTable & vbNewLine & _
		   "       (" & coloaneIns.Replace("<coloana_cantitate>", IIf(sourceTable = "Deviz", "Cantitate", "Ofertat").ToString()) & vbNewLine & _
		   "           " & IIf(destTable = "Link_Decont_GrupResursaDecont", ", ProvenientaArticol", "").ToString & vbNewLine & _
		   "       )" & vbNewLine & _
		   "   SELECT " & codDecont & " AS " & coloaneIns.Replace("<coloana_cantitate>", "Cantitate") & vbNewLine & _
		   "           " & IIf(destTable = "Link_Decont_GrupResursaDecont", ", '" & tipProvenientaArticol.Ofertare.ToString & "'", "").ToString & vbNewLine & _
		   "   FROM " & sourceTable & vbNewLine & _
		   "   WHERE codDeviz IN(" & coduriDevizNouAtasate & ")"
			utilDB.executeNonQuery(sqls, cmm)
		Next
		' With source prefix "", each "ofertare"-named column of ResursaDecont is filled from the
		' column whose name has that prefix removed. The copy runs once for the Ofertare columns
		' and once for the Decontare columns.
		ModifPrDec(cmm, codDecont.ToString(), coduriDevizNouAtasate, "", "Ofertare")
		ModifPrDec(cmm, codDecont.ToString(), coduriDevizNouAtasate, "", "Decontare")
		' The earlier quantities are summed after the inserts, so the newly attached rows receive
		' them before the totals recalculation.
		SetareCantitatiAnterioare(codDecont, cmm)
		utilCalculDecontDeviz.CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(cmm, codDecont.ToString(), True)
	End Sub
	''' <summary>
	''' Deletes every row of the given estimates from the settlement's tables, which are the same
	''' tables that AtasareDevizeLaDecont fills. No command is passed, so each DELETE goes through
	''' utilDB's one-argument executeNonQuery.
	''' </summary>
	Public Shared Sub DezatasareDevizeDeLaDecont(ByVal codDecont As Long, coduriDevizDezatasate As String)
		Dim lstTabeleDelete As New List(Of String)
		lstTabeleDelete.Add("Link_GrupResursaDecont_ResursaDecont")
		lstTabeleDelete.Add("Link_Decont_GrupResursaDecont")
		lstTabeleDelete.Add("GrupResursaParintiDecont")
		lstTabeleDelete.Add("IndiciDecont")
		lstTabeleDelete.Add("RecapitulatieDecont")
		lstTabeleDelete.Add("GrupResursaDecont")
		lstTabeleDelete.Add("ResursaDecont")
		lstTabeleDelete.Add("Link_Decont_Deviz")
		' The list runs from the link tables down to Link_Decont_Deviz, and each DELETE is
		' filtered by codDecont and the codDeviz list.
		For Each deleteTable As String In lstTabeleDelete
			Dim sqls As String = "DELETE FROM " & deleteTable & " WHERE codDecont=" & codDecont & " AND codDeviz IN(" & coduriDevizDezatasate & ")"
			utilDB.executeNonQuery(sqls)
		Next
	End Sub
End Class
