' Builds the data for the C7 report: fill_C7 assembles one dynamic SQL query over the resource
' lines of type 2 from the estimates, or from the settlements when _coduriDecont is not empty, and
' loads the result into _DSRap.Tabel_C7. The query converts prices into the report currency,
' applies the percentage increases and six recap index stages, and groups rows by a name
' expression that getDenumireManoperaCategoriiMeserii may shorten to a category or qualification.
' After the fill, column expressions must be set before SetareAlteManopere and the in-memory
' re-sort run, because both read the computed PretTotal column. setPretMediuPonderat_Man merges
' rows that share Simbol and Denumire into quantity-weighted prices. getC8 fills the C8 table and
' prepares one of two Crystal report layouts. Option Compare Text makes the string tests below,
' such as "Distribuita" or "Cod", case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class utilsRapoarte

#Region "Campuri"

#End Region

#Region "Completare C7"
	''' <summary>
	''' Needs linieOptiuni to carry the sorting, recap, currency and cumulation options. The row's
	''' TVA and Data_intocmirii fields are overwritten here as a side effect.
	''' </summary>
	Public Sub fill_C7(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
		Dim selectCmd As SqlClient.SqlDataAdapter
		Dim cant As String
		Dim cmdGetCant As System.Data.SqlClient.SqlCommand
		Dim cn As New System.Data.SqlClient.SqlConnection(_DataBaseConnectionString)
		Dim codDeviz As String = getCoduriDeviz()
		Dim deviz As String
		Dim agruparePe As String
		Dim tabelResurse As String
		Const denCol As String = "R.DenumireAlternativa"
		Dim colDenumire As String
		Dim colTermen As String
		Dim denumire As String
		Dim detPretPauza As String
		Dim detPretFaraRecap As String
		Dim pretAferent As String
		Dim sporDev As String
		Dim pretTotal As String
		Dim pretTotalFaraRecap As String
		Dim sqlC7 As String
		Dim colCant As Boolean
		Dim colPret As Boolean
		Dim distribuie As Boolean
		Dim distribuieCuRecap As Boolean
		Dim recapDistincta As Boolean
		Dim ordonare As Boolean
		Dim coloanaOrdonare As String
		Dim colAutoNr As DataColumn
		'Definesc comanda sql ce va fi executata
		Dim cantSuma As String = GarneTo.Utilitare.utilEdDev.getSQLSCorpDeviz(codDeviz, _coduriDecont, "NULL", "")

		' These flags decide whether the article-level price index (IdxDB2) and the consumption
		' increase (SporDB2) enter the expressions below. Each flag is true when either the global
		' disable flag or the matching display option is set.
		colPret = (_DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_pret_Afisare)
		colCant = (_DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_consum_Afisare)
		' Both flags test the same value. For "Distribuita", both Ifs after the recap loop run in
		' order, so pretAferent ends as the recap-adjusted expression.
		distribuie = (linieOptiuni.Recapitulatie_Tip = "Distribuita")
		distribuieCuRecap = (linieOptiuni.Recapitulatie_Tip = "Distribuita")
		recapDistincta = (linieOptiuni.Recapitulatie_Tip = "Distinct")

		If _coduriDecont.Length > 0 Then
			' When there are several settlements, the largest VAT and the latest structure date
			' among them are used.
			linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Tva) FROM Link_Decont_Deviz WHERE codDecont IN(" & _coduriDecont & ")", cn), 24)
			linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", cn))
		Else
			linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, cn))
		End If

		cant = "ISNULL(CD.Cantitate,0)"
		tabelResurse = "Resursa"
		deviz = "Deviz"
		agruparePe = "Recapitulatie"

		If _coduriDecont.Length > 0 Then
			cant = ""
			' In settlement mode the quantity is the null-safe sum of every quantity column that
			' getColoaneCantitati returns. For example, columns X and Y give "CASE WHEN CD.X IS
			' NULL THEN 0 ELSE CD.X END+CASE WHEN CD.Y IS NULL THEN 0 ELSE CD.Y END".
			For Each tipCant As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(linieOptiuni, _codStructura)
				If cant.Length > 0 Then
					cant &= "+"
				End If
				cant = cant & "CASE WHEN CD." & tipCant.ToString & " IS NULL THEN 0 ELSE CD." & tipCant.ToString & " END"
			Next
			tabelResurse = "ResursaDecont"
			deviz = "Link_Decont_Deviz"
			agruparePe = "RecapitulatieDecont"
		End If

		' The column is added only once per table. setPretMediuPonderat_Man uses it to exclude a
		' row from its own duplicate search.
		If Not _DSRap.Tabel_C7.Columns.Contains("AutoNr") Then
			colAutoNr = New DataColumn("AutoNr")
			colAutoNr.AutoIncrement = True
			colAutoNr.AutoIncrementSeed = 0
			colAutoNr.AutoIncrementStep = 1
			_DSRap.Tabel_C7.Columns.Add(colAutoNr)
		End If

		' The unit price is the price times (1 + IdxDB2/100) times a currency factor. The factor
		' is 1 when the resource currency equals the report currency. Otherwise the price is
		' multiplied by cursEuro for a "lei" report and divided by it for any other report
		' currency. Example: 100 EUR, IdxDB2 10, cursEuro 4.9 and a lei report give 100*1.1*4.9 =
		' 539. Settlement mode reads the DecontarePret and DecontareMoneda columns instead.
		pretAferent = "(ISNULL(R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Pret,0)*(1+" & IIf(colPret, "ISNULL(CD.IdxDB2,0)", 0).ToString & "/100)*(CASE WHEN R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Moneda='" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "' THEN 1 ELSE " & IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString & "ISNULL(D.cursEuro, 1) END))"

		detPretFaraRecap = pretAferent & "*(1+ISNULL(D.SporMan,0)/100)"
		detPretPauza = detPretFaraRecap

		' Nests six stages, from 0 to 5. Each stage multiplies by (1 + TotalIndiciManopera_i/100)
		' and then adds TotalIndiciOreManopera_i. The order matters because later stages also
		' scale the earlier additions. Example: a price of 20, stage 0 at 10% plus 2 gives 24;
		' stage 1 at 5% then gives 25.2.
		For ii As Long = 0 To 5 Step 1
			detPretPauza = "(" & detPretPauza & "*(1+ISNULL(RC.TotalIndiciManopera_" & ii & ",0)/100)" & "+ISNULL(RC.TotalIndiciOreManopera_" & ii & ",0))"
		Next

		If distribuie Then
			pretAferent = detPretFaraRecap
		End If
		If distribuieCuRecap Then
			pretAferent = detPretPauza
		End If

		colDenumire = "R.DenumireAlternativa"
		colTermen = "R.DenumireAlternativa"

		'RO: Daca exista spor de consum si nu avem optiunea de anulare consum activa, coloana SporDB2 va fi inclusa in calcul pentru
		'a obtine o cantitate rotunjita la 2 zecimale
		'EN: If consumption increase allow is true and single item cancel consumption option is not set , SporDB2 column is included in 
		'estimation of a rounded value to 2 decimal digits
		sporDev = IIf(colCant, "ISNULL(" & IIf(_coduriDecont.Length = 0, "CD.SporDB2", "0").ToString & ",0)", 0).ToString
		sporDev = "(" & cant & ")*(1+" & sporDev & "/100)"

		' This is the quantity-weighted average of the price without recap. The CASE guards
		' against a zero total quantity. Example: 10 units at 20 and 30 units at 24 give
		' (200+720)/40 = 23.
		pretTotal = "SUM(" & detPretFaraRecap & "*" & sporDev & ")/CASE WHEN SUM(" & sporDev & ")=0 THEN 1 ELSE SUM(" & sporDev & ") END"
		pretTotalFaraRecap = pretAferent

		denumire = getDenumireManoperaCategoriiMeserii(linieOptiuni, denCol)

		' The result becomes the ORDER BY clause. For "Valoare totala" no direction is appended,
		' because the rows are re-sorted in memory after the fill.
		coloanaOrdonare = linieOptiuni.Sortare_resurse_Camp
		If coloanaOrdonare = "Cod" Then
			denumire = getDenumireManoperaCategoriiMeserii(linieOptiuni, denCol) & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
		ElseIf coloanaOrdonare = "Pret unitar" Then
			denumire = pretTotalFaraRecap & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
		ElseIf coloanaOrdonare = "Valoare totala" Then
			denumire = pretTotal
		Else
			denumire = getDenumireManoperaCategoriiMeserii(linieOptiuni, denCol) & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
		End If
		' When names are cumulated by category or qualification, Simbol leaves the GROUP BY and is
		' reduced with MAX. Lines with different symbols but the same shortened name and price
		' then merge.
		ordonare = linieOptiuni.Manopera_cumulata_pe_categorii_Afisare Or linieOptiuni.Manopera_cumulata_pe_calificari_Afisare

		' Grouping on pretAferent keeps lines with different unit prices apart even when they
		' share a name, so PretUnitar equals that grouped expression. The LEFT JOIN lets lines
		' without a recap row fall back to the ISNULL zeros.
		sqlC7 = "   SELECT " & IIf(ordonare, "MAX(R.Simbol)", "R.Simbol").ToString & " AS Simbol, " & vbNewLine & _
			   "       SUM(" & sporDev & ") AS Cantitate, " & vbNewLine & _
			   "       " & pretTotalFaraRecap & " AS PretUnitar, " & vbNewLine & _
			   "       " & pretTotal & " AS PretUnitarCuSporDeviz, " & vbNewLine & _
			   "       SUM(" & _
			   "    " & detPretPauza & "*" & sporDev & ")/" & _
			   "CASE WHEN SUM(" & sporDev & ")=0 THEN 1 ELSE SUM(" & sporDev & ") END" & " AS PretUnitarCuRecap  , " & vbNewLine & _
			   "       MAX(ISNULL(R.codGrup1,0)) AS codGrup1, " & vbNewLine & _
			   "       MAX(ISNULL(R.codGrup2,0)) AS codGrup2, " & vbNewLine & _
			   "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, colDenumire) & " AS Denumire, " & vbNewLine & _
			   "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, colTermen) & " AS Termen, " & vbNewLine & _
			   "       R.UM, " & vbNewLine & _
			   "       R.Moneda" & vbNewLine & _
			   "   FROM (" & cantSuma & ") AS CD" & vbNewLine & _
			   "	    INNER JOIN " & tabelResurse & " R" & vbNewLine & _
			   "	         ON CD.Tip=R.Tip" & vbNewLine & _
			   "	        AND CD.codResursa=R.codResursa " & vbNewLine & _
			   "	        AND CD.codDeviz=R.codDeviz " & IIf(_coduriDecont.Length > 0, vbNewLine & "	        AND CD.codDecont=R.codDecont ", "").ToString & vbNewLine & _
			   "       INNER JOIN " & deviz & " D" & vbNewLine & _
			   "	         ON R.codDeviz=D.codDeviz" & IIf(_coduriDecont.Length > 0, vbNewLine & "	        AND R.codDecont=D.codDecont ", "").ToString & vbNewLine & _
			   "       LEFT JOIN " & agruparePe & " RC" & vbNewLine & _
			   "	         ON RC.codDeviz=CD.codDeviz" & IIf(_coduriDecont.Length > 0, vbNewLine & "	        AND RC.codDecont=CD.codDecont ", "").ToString & vbNewLine & _
			   "   WHERE CD.Tip=2" & getConditieSuplimentaraArticol() & vbNewLine & _
			   "   GROUP BY " & IIf(ordonare, "", "R.Simbol, ").ToString & vbNewLine & _
			   "       " & pretAferent & ", " & vbNewLine & _
			   "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, colDenumire) & ", " & vbNewLine & _
			   "       " & getDenumireManoperaCategoriiMeserii(linieOptiuni, colTermen) & ", " & vbNewLine & _
			   "       R.UM, " & vbNewLine & _
			   "       R.Moneda" & vbNewLine & _
			   "   ORDER BY " & denumire

		' The table is cleared first so that the fill does not add to rows from an earlier call.
		_DSRap.Tabel_C7.Clear()

		cn.Open()
		Dim trn As SqlTransaction = cn.BeginTransaction

		' SetareArticoleBP runs in its own transaction and has to finish before the select. After
		' a commit, the Rollback in Finally throws and the empty Catch swallows it. If
		' SetareArticoleBP fails, the work is rolled back and the exception propagates.
		Try
			SetareArticoleBP(linieOptiuni, _coduriDecont, codDeviz, cn, trn)
			trn.Commit()
		Finally
			Try
				trn.Rollback()
			Catch
			End Try
			cn.Close()
		End Try

		'Creez dataAdapter-ul care va popula tabela
		selectCmd = New System.Data.SqlClient.SqlDataAdapter("", cn)
		'Setez proprietatile SelectCommand
		selectCmd.SelectCommand.CommandText = sqlC7
		selectCmd.SelectCommand.CommandTimeout = 600

		selectCmd.Fill(_DSRap.Tabel_C7)
		' The expressions must be set after the fill. PretTotal (PretMonedaRaport*Cantitate) is
		' read by SetareAlteManopere and by the re-sort below.
		setExpressions_Tabel_C7(linieOptiuni)
		SetareAlteManopere(linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Afiseaza, linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Ponder)

		' PretTotal exists only as a DataTable expression, so the sort is done in memory. The rows
		' are copied, the table is emptied and accepted, and the rows are imported back in
		' PretTotal order.
		If linieOptiuni.Sortare_resurse_Camp = "Valoare totala" Then
			Dim dtRap As DSRapoarte.Tabel_C7DataTable = DirectCast(_DSRap.Tabel_C7.Copy, DSRapoarte.Tabel_C7DataTable)
			Dim newRow As DSRapoarte.Tabel_C7Row
			_DSRap.Tabel_C7.Clear()
			_DSRap.Tabel_C7.AcceptChanges()
			For Each newRow In dtRap.Select("", "PretTotal" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString)
				_DSRap.Tabel_C7.ImportRow(newRow)
			Next
		End If

		' The same connection is reused for the header queries, with its connection timeout used
		' as the command timeout.
		cmdGetCant = New System.Data.SqlClient.SqlCommand("", cn)
		cmdGetCant.CommandTimeout = cn.ConnectionTimeout

		Fill_AntetRaport(cmdGetCant, linieOptiuni)
		Fill_ElementeAntet(cmdGetCant, linieOptiuni)
	End Sub
	''' <summary>
	''' The rows are walked in Denumire order. For each row, the other rows with the same Simbol and
	''' Denumire are summed into it and then deleted. The merged row receives the total quantity and
	''' quantity-weighted prices. Example: 10 units at 20 and 30 units at 24 become 40 units at 23.
	''' Rows deleted earlier in the loop are still in the outer array, which is why they are
	''' skipped.
	''' </summary>
	Private Sub setPretMediuPonderat_Man()
		Dim cR As DSRapoarte.Tabel_C7Row
		Dim cR_aux As DSRapoarte.Tabel_C7Row
		Dim total As Decimal
		Dim totalCAD As Decimal
		Dim modificat As Boolean
		Dim cantitateTotala As Decimal

		Dim totalFRCS As Decimal
		For Each cR In _DSRap.Tabel_C7.Select("", "Denumire")
			If cR.RowState = DataRowState.Deleted Then
				Continue For
			End If
			' The total is captured before Cantitate changes, because PretTotal is an expression
			' over Cantitate.
			total = cR.PretTotal
			totalFRCS = cR.Cantitate * cR.PretUnitarCuSporDeviz
			totalCAD = cR.Cantitate * cR.PretUnitarCuRecap
			cantitateTotala = cR.Cantitate
			modificat = False
			For Each cR_aux In _DSRap.Tabel_C7.Select("Simbol='" & GarneTo.Utilitare.Optim.getStringValue(cR("Simbol")) & "' " & " AND Denumire='" & cR.Denumire & "' " & " AND AutoNr <> " & GarneTo.Utilitare.Optim.getIntegerValue(cR("AutoNr")))
				total += cR_aux.PretTotal
				totalFRCS += cR_aux.Cantitate * cR_aux.PretUnitarCuSporDeviz
				totalCAD += cR_aux.Cantitate * cR_aux.PretUnitarCuRecap
				cantitateTotala += cR_aux.Cantitate
				cR_aux.Delete()
				modificat = True
			Next
			If modificat Then
				cR.Cantitate = cantitateTotala
				cR("PretUnitar") = total / cantitateTotala
				cR("PretUnitarCuSporDeviz") = totalFRCS / cantitateTotala
				cR("PretUnitarCuRecap") = totalCAD / cantitateTotala
			End If
		Next
		' Commits the deletions so that the merged-away rows leave the table.
		_DSRap.Tabel_C7.AcceptChanges()
	End Sub

	''' <summary>
	''' When enabled, the expression is removed so that values can be stored. Rows with a nonzero
	''' PretTotal are walked from the smallest upward, and each is flagged while the running sum
	''' stays at or below valoareCumulare percent of the grand total. Example: totals of 5, 10 and
	''' 85 at 15% flag the first two. Rows with PretTotal equal to zero are not visited.
	''' </summary>
	Private Sub SetareAlteManopere(ByVal AfiseazAlteManopere As Boolean, ByVal valoareCumulare As Decimal)
		If AfiseazAlteManopere Then
			_DSRap.Tabel_C7.AlteManopereColumn.Expression = ""
			_DSRap.Tabel_C7.AlteManopereColumn.ReadOnly = False
			Dim totRowMat As Decimal = Optim.getDecimalValue(_DSRap.Tabel_C7.Compute("SUM(PretTotal)", ""))
			Dim tot As Decimal = 0
			For Each cR As DSRapoarte.Tabel_C7Row In _DSRap.Tabel_C7.Select("PretTotal>0 OR PretTotal<0", "PretTotal ASC")
				tot += cR.PretTotal
				If tot > valoareCumulare / 100 * totRowMat Then
					cR.AlteManopere = False
				Else
					cR.AlteManopere = True
				End If
			Next
		Else
			' With the option off, the constant expression makes every row false.
			_DSRap.Tabel_C7.AlteManopereColumn.Expression = "FALSE"
		End If
	End Sub

	Private Sub setExpressions_Tabel_C7(ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
		_DSRap.Tabel_C7.PretMonedaRaportColumn.Expression = "PretUnitar"
		' The fill already converts PretUnitar into the report currency, so PretMonedaRaport simply mirrors it.
		_DSRap.Tabel_C7.MonedaRaportColumn.Expression = "'" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "'"
		_DSRap.Tabel_C7.PretTotalColumn.Expression = "PretMonedaRaport*Cantitate"
		' A null Simbol is shown as a single space.
		_DSRap.Tabel_C7.codAfisatColumn.Expression = "IIF(Simbol IS NULL, ' ', Simbol)"
		_DSRap.Tabel_C7.codCORColumn.Expression = "codGrup1"
	End Sub
	''' <summary>
	''' The returned SQL is used in SELECT, GROUP BY and ORDER BY alike, so the text must match
	''' exactly. Category cumulation takes precedence. It cuts the name before the last "categoria",
	''' or else before the last "cat.", by searching the reversed string. Example: for "Zidar
	''' categoria 3", LEN 17 minus position 3 minus 9 gives "Zidar".
	''' </summary>
	Private Function getDenumireManoperaCategoriiMeserii(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal ColoanaDenumire As String) As String
		Dim rez As String = ColoanaDenumire
		If linieOptiuni.Manopera_cumulata_pe_categorii_Afisare Then
			rez = "   (CASE WHEN CHARINDEX(REVERSE('categoria')," & _
"REVERSE(" & ColoanaDenumire & "))=0 " & vbNewLine & _
"   THEN " & vbNewLine & _
"   	CASE WHEN CHARINDEX(REVERSE('cat.')," & _
"REVERSE(" & ColoanaDenumire & "))=0 " & vbNewLine & _
"   	THEN " & vbNewLine & _
"   		" & ColoanaDenumire & vbNewLine & _
"   	ELSE " & vbNewLine & _
"   		SUBSTRING(" & ColoanaDenumire & ",1 ,LEN(" & ColoanaDenumire & ")-CHARINDEX(REVERSE('cat.')," & _
"REVERSE(" & ColoanaDenumire & "))-LEN('cat.'))" & vbNewLine & _
"   	END" & vbNewLine & _
"   ELSE " & vbNewLine & _
"   	SUBSTRING(" & ColoanaDenumire & ",1 ,LEN(" & ColoanaDenumire & ")-CHARINDEX(REVERSE('categoria')," & _
"REVERSE(" & ColoanaDenumire & "))-LEN('categoria'))" & vbNewLine & _
"   END)"
		ElseIf linieOptiuni.Manopera_cumulata_pe_calificari_Afisare Then
			' Keeps the name up to and including its first space, so "Zidar calificat" becomes
			' "Zidar " with the space. A name without spaces is kept whole.
			rez = "   CASE WHEN CHARINDEX(' ', " & ColoanaDenumire & ")=0" & vbNewLine & _
"   THEN " & vbNewLine & _
"   	" & ColoanaDenumire & vbNewLine & _
"   ELSE " & vbNewLine & _
"   	SUBSTRING(" & ColoanaDenumire & ",1 ," & _
" CHARINDEX(' ', " & ColoanaDenumire & "))" & vbNewLine & _
"   END"
		End If

		Return rez
	End Function

	Private ReadOnly Property getC8() As Object
		Get
			' Requires at least one OptiuniRaportare row and uses the first one.
			Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = DirectCast(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

			Me.fill_C8(linieOptiuni)

			' Returns Nothing when C8 is empty and the header-and-signatures option is off. When
			' the table is empty but the option is on, one blank row is added so that the report
			' still renders.
			If _DSRap.Tabel_C8.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare Then
				Dim rr As DataRow
				If _DSRap.Tabel_C8.Count = 0 Then
					rr = _DSRap.Tabel_C8.NewRow
					rr("Denumire") = ""
					_DSRap.Tabel_C8.Rows.Add(rr)
				End If

				If Not _CalculRotunjitExtrase Then

					' Both layouts are configured identically. Only the report class differs,
					' chosen by _CalculRotunjitExtrase.
					Dim crr8 As New crr8
					formatareIdentificatorAntet("Portret", "", "C8", linieOptiuni, crr8)
					formatareIdentificatorFooter("Portret", "", "C8", linieOptiuni, crr8)

					incarcaPozeImaginiInRapoarte(False, linieOptiuni, crr8.sectiunePozaStampilaTrial.ReportObjects(0), crr8.spatiuStampila)

					formatareCuloareLiniiRaport(crr8.ReportDefinition.Sections, crr8.Subreports, CInt(linieOptiuni.Culoare_linii_tabel))
					formatareCuloareLiniiSubraport(crr8.Subreports("_IdentificatorPortret.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
					formatareCuloareLiniiSubraport(crr8.Subreports("_IdentificatorPortretSubsol.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)

					formatareFontTextObject(crr8.ReportDefinition.Sections, crr8.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

					If Me._coduriDecont.Length > 0 Then
						setTitluRaport(8, vbNewLine & linieOptiuni.TitluRaport, linieOptiuni)
					ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then
						setTitluRaport(8, vbNewLine & "cumulat pe obiect", linieOptiuni)
					ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then
						setTitluRaport(8, vbNewLine & "cumulat pe proiect", linieOptiuni)
					Else
						setTitluRaport(8, "", linieOptiuni)
					End If

					' The data source is set after all formatting, with the whole dataset
					' including Tabel_C8.
					crr8.SetDataSource(_DSRap)
					Return crr8
				ElseIf _CalculRotunjitExtrase Then

					Dim crr8R As New crr8_rot
					formatareIdentificatorAntet("Portret", "", "C8", linieOptiuni, crr8R)
					formatareIdentificatorFooter("Portret", "", "C8", linieOptiuni, crr8R)

					incarcaPozeImaginiInRapoarte(False, linieOptiuni, crr8R.sectiunePozaStampilaTrial.ReportObjects(0), crr8R.spatiuStampila)

					formatareCuloareLiniiRaport(crr8R.ReportDefinition.Sections, crr8R.Subreports, CInt(linieOptiuni.Culoare_linii_tabel))
					formatareCuloareLiniiSubraport(crr8R.Subreports("_IdentificatorPortret.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
					formatareCuloareLiniiSubraport(crr8R.Subreports("_IdentificatorPortretSubsol.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)

					formatareFontTextObject(crr8R.ReportDefinition.Sections, crr8R.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

					If Me._coduriDecont.Length > 0 Then
						setTitluRaport(8, vbNewLine & linieOptiuni.TitluRaport, linieOptiuni)
					ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then
						setTitluRaport(8, vbNewLine & "cumulat pe obiect", linieOptiuni)
					ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then
						setTitluRaport(8, vbNewLine & "cumulat pe proiect", linieOptiuni)
					Else
						setTitluRaport(8, "", linieOptiuni)
					End If

					crr8R.SetDataSource(_DSRap)
					Return crr8R
				Else
					Return Nothing
				End If
			Else
				Return Nothing
			End If
		End Get
	End Property

#End Region

End Class
