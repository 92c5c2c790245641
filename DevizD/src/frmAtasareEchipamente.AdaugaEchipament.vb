' Manages the list of equipment attached to a structure, held in the form's _dtEchipamenteAtasate
' table: adding equipment picked in a search dialog, removing rows, moving and renumbering
' positions, and recording a price for an equipment. To add equipment, each ticked price row is
' read from the database and appended to the in-memory table at the next position. The same row is
' then written to the Echipament table, or to EchipamentDecont when a decont code is set, through
' an insert-or-update batch. Removing a row shifts every later position down by one. Each change
' enables Save, and the selected tree node's font shows whether the grid still has rows.
Option Compare Text

Imports System.Resources
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop
Imports GarneTo.Utilitare.RDLC
Imports GarneTo.Utilitare.utilDocuments

Partial Public Class frmAtasareEchipamente
	Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Methods"

	''' <summary>
	''' Records a price for the row's equipment only when no PretEchipament row with the same day
	''' and price exists, and only when the equipment is still in Echipamente. The lookup and the
	''' insert share one transaction. Any exception rolls back, is shown in a message box and is not
	''' rethrown, so the caller cannot tell whether anything was written.
	''' </summary>
	Private Sub adaugaModificaPret(ByRef row As DataRow)
		'*************************************************************************************************
		'adaugarea unei noi date de pret ar trebui 
		'- sa nu dedubleze pretul pe aceeasi data
		'- sa adauge pretul in tabela de pretEchipament daca nu exista
		'*************************************************************************************************

		Dim Conn As New SqlClient.SqlConnection(dataBaseConnectionString)
		Dim _Sql As String = ""
		Conn.Open()
		Dim tr As SqlClient.SqlTransaction = Conn.BeginTransaction
		Try
			' Year, month and day are compared separately, so the time of day is ignored.
			' isnull(max(...), -1) yields -1 when no row matches, and that value is what triggers
			' the insert below.
			Dim existaPret As Long = executeScalar("SELECT isnull(max(codPretEchipament), -1) FROM PretEchipament WHERE codEchipament = " & row("codEchipament").ToString & " AND YEAR(Data) = " & Optim.getDateValue(row("DataPret").ToString).Year & " AND MONTH(Data) = " & Optim.getDateValue(row("DataPret").ToString).Month & " AND DAY(Data) = " & Optim.getDateValue(row("DataPret").ToString).Day & "AND Pret=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(row("Pret"))), Conn, tr)

			If existaPret = -1 Then
				_Sql = "SELECT count(codEchipament) FROM Echipamente WHERE codEchipament=" & row("codEchipament").ToString
				Dim numar As Integer = Optim.getIntegerValue((executeScalar(_Sql)))
				If numar > 0 Then
					' The new code is read on the same connection and transaction, so it is
					' computed inside the transaction that performs the insert.
					Dim codPret As Long = New Utilitare.clsGetCod("PretEchipament", "codPretEchipament", Conn, tr).getCodMax
					' The price goes through utilDB.VirgulaInPunctDec and the currency through
					' OptimizareStrForSql before both are concatenated into the statement text.
					_Sql = "INSERT INTO PretEchipament(codEchipament, codPretEchipament, Data, Moneda, Pret) VALUES (" & row("codEchipament").ToString & ", " & codPret & ", " & DataInString(Optim.getDateValue(row("DataPret").ToString)) & ", '" & utilDB.OptimizareStrForSql(row("Moneda").ToString, True) & "', " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(row("Pret"))) & ")"
					Using cmd As New SqlClient.SqlCommand(_Sql, Conn, tr)
						cmd.ExecuteNonQuery()
					End Using
				End If
			End If

			' The commit is reached even when nothing was inserted, either because the price
			' already existed or because the equipment was missing.
			tr.Commit()
		Catch ex As Exception
			tr.Rollback()
			MessageBox.Show(ex.Message)
		Finally
			' Runs on success and on failure, so the connection is always closed.
			Conn.Close()
		End Try
	End Sub

	''' <summary>
	''' Delegates the move of the current grid row to utilControale.mutaPozitie. If that throws, the
	''' user is told to retry and positions are renumbered from scratch. Save is enabled in both
	''' cases.
	''' </summary>
	Private Sub modificaPozitie(ByVal directie As Utilitare.enum_MutarePozitie)
		'20.01.2009
		'am mutat codu in utilControale.mutaPozitie
		Try
			utilControale.mutaPozitie(dgvEchipamenteAtasate, directie)
		Catch ex As Exception
			MessageBox.Show("Aveti o eroare de calcul a pozitiei se vor recalcula pozitiile si reincercati")
			recalcularePozitie()
		End Try
		dgvEchipamenteAtasate.Refresh()
		SalvareEnabled = True
	End Sub

	''' <summary>
	''' Renumbers all rows from 1 in the order of their current Pozitie, so positions 2, 5, 7, 9
	''' become 1, 2, 3, 4. Because AcceptChanges follows, the renumbered rows no longer report any
	''' pending change.
	''' </summary>
	Private Sub recalcularePozitie()
		Dim pozitie As Integer = 0
		For Each row As DataRow In _dtEchipamenteAtasate.Select("", "Pozitie ASC")
			pozitie += 1
			row("Pozitie") = pozitie
		Next
		_dtEchipamenteAtasate.AcceptChanges()
	End Sub

	''' <summary>
	''' Builds a comma list of the codes already attached, for example "12,40,7", and passes it to
	''' the search form. With an empty table the string "-6666" is passed instead, so the string is
	''' never empty.
	''' </summary>
	Private Sub adaugaEchipament()
		cmsEchipAtasate.Hide()
		Dim Where As String = ""
		If _dtEchipamenteAtasate.Rows.Count > 0 Then
			For Each row As dsEchipamente.EchipamenteAtasateRow In _dtEchipamenteAtasate.Rows
				Where &= row.codEchipament.ToString & ","
			Next
			' Drops the trailing comma that the loop leaves after the last code.
			Where = Where.Substring(0, Where.Length - 1)
		Else
			Where = "-6666"
		End If
		' The search form receives the attached table and the decont code together with the code
		' list.
		Dim frmGb As New frmCautare(frmCautare.enum_SursaFindAdd.addechipamentlistaechipamenteatasata, Me._codStructura, _codDecont, Where, _dtEchipamenteAtasate, "Echipamente", "Pentru a adauga un echipament trebuie sa bifati caseta corespunzatoare acestuia")

		frmGb.Label1.Visible = True
		frmGb.cbCriteriu.Visible = True
		frmGb.cbFiltru.Visible = True
		frmGb.btnCauta.Visible = True
		frmGb.btnAdauga.Enabled = True
		frmGb.btnAdauga.Visible = True

		' A Yes result adds the ticked rows and reopens the dialog, so several batches can be
		' added in one session. OK adds the rows and ends the loop. Any other result ends the loop
		' without adding anything. The search table is refreshed before each showing.
		Do
			frmGb.cautaEchipamentIn_tabFind()
			Dim x As System.Windows.Forms.DialogResult = frmGb.ShowDialog

			If (x = Windows.Forms.DialogResult.OK) Then
				' The structure code handed on is _coduriListeDeschise, not _codStructura.
				adaugaEchipamenteLista(Me._coduriListeDeschise, Me._codDecont, frmGb.TabFind, _dtEchipamenteAtasate)
				SalvareEnabled = True
				' The node font changes only when rows were actually added to the grid.
				If dgvEchipamenteAtasate.RowCount > 0 Then
					If Not DSTrvInvObDev.SelectedNode Is Nothing Then
						DSTrvInvObDev.SelectedNode.NodeFont = fontNodCuEchipamente
					End If
				End If
				Exit Do

			ElseIf (x = Windows.Forms.DialogResult.Yes) Then
				adaugaEchipamenteLista(Me._coduriListeDeschise, Me._codDecont, frmGb.TabFind, _dtEchipamenteAtasate)
				SalvareEnabled = True
				If dgvEchipamenteAtasate.RowCount > 0 Then
					If Not DSTrvInvObDev.SelectedNode Is Nothing Then
						DSTrvInvObDev.SelectedNode.NodeFont = fontNodCuEchipamente
					End If
				End If
			Else
				Exit Do
			End If
		Loop
	End Sub

	''' <summary>
	''' Appends one attached row per tabFind row where Include is True. Each row is loaded by its
	''' codPretEchipament, joined to equipment, partner and, where present, a technical sheet.
	''' Positions continue from the current maximum, so with a maximum of 4 and two ticked rows the
	''' new rows get 5 and 6. The timer is started before the loop and stopped after it.
	''' </summary>
	Private Shared Sub adaugaEchipamenteLista(ByVal codStructuraEchipament As Long, ByVal codDecontEchipament As Long, ByRef tabFind As DataTable, ByRef dtEchipamente As dsEchipamente.EchipamenteAtasateDataTable)

		'#4 06.01.2009 - Modificari
		frmWinDocBase.frmCronometru_startCronometrare()

		Dim codPozitie As Long = Optim.getLongValue(dtEchipamente.Compute("Max(Pozitie)", String.Empty))

		Dim adapter As SqlClient.SqlDataAdapter

		Dim Echipament As String = "Echipament"
		' A non-zero decont code switches the target table to EchipamentDecont. The same test
		' decides which quantity column is filled and whether the technical sheet is copied.
		If codDecontEchipament <> 0 Then
			Echipament = "EchipamentDecont"
		End If
		For Each row As DataRow In tabFind.Select("Include = True")

			' The position is incremented before the lookup, so a price code that returns no rows
			' still uses up a number and leaves a gap.
			codPozitie += 1
			Dim Sql As String = "SELECT     " & codStructuraEchipament & " AS codStructura, " & vbNewLine & _
								"		PE.codEchipament, " & vbNewLine & _
								"		E.Simbol, " & vbNewLine & _
								"		E.Denumire, " & vbNewLine & _
								"		E.UM, " & vbNewLine & _
								"		PE.Pret, " & vbNewLine & _
								"		PE.Moneda, " & vbNewLine & _
								"		PE.Data AS DataPret, " & vbNewLine & _
								"		P.codPartener, " & vbNewLine & _
								"		P.Denumire AS DenumirePartener, " & vbNewLine & _
								"		FisaTehnica.Alte, " & vbNewLine & _
								"		FisaTehnica.AltePr, " & vbNewLine & _
								"		FisaTehnica.AlteProducator," & vbNewLine & _
								"		FisaTehnica.Denumire AS DenumireFisa, " & vbNewLine & _
								"		FisaTehnica.ConditiiG," & vbNewLine & _
								"		FisaTehnica.ConditiiGPr, " & vbNewLine & _
								"		FisaTehnica.ConditiiGProducator," & vbNewLine & _
								"		FisaTehnica.ConditiiS, " & vbNewLine & _
								"		FisaTehnica.ConditiiSPr, " & vbNewLine & _
								"		FisaTehnica.ConditiiSProducator," & vbNewLine & _
								"		FisaTehnica.Parametrii, " & vbNewLine & _
								"		FisaTehnica.ParametriiPr, " & vbNewLine & _
								"		FisaTehnica.ParametriiProducator," & vbNewLine & _
								"		FisaTehnica.Specificatii," & vbNewLine & _
								"		FisaTehnica.SpecificatiiPr," & vbNewLine & _
								"		FisaTehnica.SpecificatiiProducator " & vbNewLine & _
								"FROM         Echipamente AS E INNER JOIN" & vbNewLine & _
								"                      Parteneri AS P ON E.codPartener = P.codPartener INNER JOIN" & vbNewLine & _
								"                      PretEchipament AS PE ON PE.codEchipament = E.codEchipament LEFT OUTER JOIN" & vbNewLine & _
								"                      Link_Echipamente_FisaTehnica ON E.codEchipament = Link_Echipamente_FisaTehnica.codEchipament LEFT OUTER JOIN" & vbNewLine & _
								"                      FisaTehnica ON Link_Echipamente_FisaTehnica.codFisaTehnica = FisaTehnica.codFisaTehnica" & vbNewLine & _
								"WHERE     (PE.codPretEchipament = " & row("codPretEchipament").ToString & ")" & vbNewLine & _
								"ORDER BY DataPret DESC"

			Dim dtData As New DataTable
			' Each ticked row opens its own adapter and query rather than sharing one connection
			' for the whole loop.
			adapter = New SqlClient.SqlDataAdapter(Sql, dataBaseConnectionString)
			adapter.Fill(dtData)

			If dtData.Rows.Count > 0 Then
				'11.10.2007
				'hardcodam moneda lei
				'#4 06.01.2009 - Modificari
				With dtData.Rows(0)
					' Without a decont, the quantity goes into the first quantity field and the
					' last argument is Cantitate * Pret, for example 3 * 150 = 450. With a decont,
					' the quantity goes into the later field and both the first field and the
					' value are 0. The two currency fields that follow are fixed to "lei".
					Dim rowEchipament As dsEchipamente.EchipamenteAtasateRow = dtEchipamente.AddEchipamenteAtasateRow(.Item("codStructura"), .Item("codEchipament"), codPozitie, .Item("Simbol").ToString, .Item("Denumire").ToString, CLng(IIf(codDecontEchipament <> 0, 0, row("Cantitate"))), 0, 0, 0, 0, 0, CLng(IIf(codDecontEchipament <> 0, row("Cantitate"), 0)), 0, .Item("UM").ToString, .Item("Pret"), .Item("Moneda").ToString, .Item("DataPret"), .Item("codPartener"), .Item("DenumirePartener").ToString, 0, "lei", 0, "lei", "", False, 0, CDec(CLng(IIf(codDecontEchipament <> 0, 0, row("Cantitate"))) * CDec(.Item("Pret"))))

					Sql = getSqlsAddEchipament(Echipament, .Item("codEchipament").ToString, codStructuraEchipament, codDecontEchipament, codPozitie, .Item("Pret"), .Item("DataPret"), .Item("Moneda").ToString, .Item("DenumirePartener").ToString)

					Dim Conn As New SqlClient.SqlConnection(dataBaseConnectionString)
					' Runs outside any transaction. If it fails, the row already added to the
					' in-memory table stays there.
					executeNonQuery(Sql, Conn)

					' The technical sheet fields are copied into the in-memory row only for
					' non-decont lists.
					If codDecontEchipament = 0 Then
						'Adaugare fisa tehnica pe echipamentul atasat
						rowEchipament("Alte") = .Item("Alte")
						rowEchipament("AltePr") = .Item("AltePr")
						rowEchipament("AlteProducator") = .Item("AlteProducator")
						rowEchipament("DenumireFisa") = .Item("DenumireFisa")
						rowEchipament("ConditiiG") = .Item("ConditiiG")
						rowEchipament("ConditiiGPr") = .Item("ConditiiGPr")
						rowEchipament("ConditiiGProducator") = .Item("ConditiiGProducator")
						rowEchipament("ConditiiS") = .Item("ConditiiS")
						rowEchipament("ConditiiSPr") = .Item("ConditiiSPr")
						rowEchipament("ConditiiSProducator") = .Item("ConditiiSProducator")
						rowEchipament("Parametrii") = .Item("Parametrii")
						rowEchipament("ParametriiPr") = .Item("ParametriiPr")
						rowEchipament("ParametriiProducator") = .Item("ParametriiProducator")
						rowEchipament("Specificatii") = .Item("Specificatii")
						rowEchipament("SpecificatiiPr") = .Item("SpecificatiiPr")
						rowEchipament("SpecificatiiProducator") = .Item("SpecificatiiProducator")
					End If
				End With
			End If
		Next

		'#4 06.01.2009 - Modificari
		frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Echipament in lista")
	End Sub

	'bug 1661
	Private Shared ReadOnly Property getSqlsAddEchipament(ByVal Echipament As String, ByVal codEchipament As String, ByVal codStructuraEchipament As Long, ByVal codDecontEchipament As Long, ByVal poz As Long, ByVal pret As Decimal, ByVal dataPret As Date, ByVal moneda As String, ByVal furnizor As String) As String
		Get
			' If no row exists for this equipment, structure and position (and decont, when
			' non-zero), the batch inserts one, taking name, UM, partner and sheet fields from
			' Echipamente with a left join to the sheet. Otherwise it updates that row with the
			' same fields plus price, date, currency and supplier. The decont column and condition
			' appear only for a non-zero decont code. In the UPDATE, the CROSS JOIN to the target
			' table is narrowed by the WHERE clause to that single row.
			Return "IF NOT EXISTS" & vbNewLine & _
				   "       (" & vbNewLine & _
				   "           SELECT * " & vbNewLine & _
				   "           FROM " & Echipament & vbNewLine & _
				   "           WHERE codEchipament = " & codEchipament & vbNewLine & _
				   "               AND codStructura = " & codStructuraEchipament & IIf(Not codDecontEchipament = 0, vbNewLine & _
				   "               AND codDecont=" & codDecontEchipament, "").ToString & " AND Pozitie=" & poz & vbNewLine & _
				   "       )" & vbNewLine & _
				   "   INSERT INTO " & Echipament & vbNewLine & _
				   "                         (" & vbNewLine & _
				   "           " & IIf(Not codDecontEchipament = 0, "codDecont, ", "").ToString & "codStructura, codEchipament, Denumire, UM, codPartener, DenumireFisa, Parametrii, Specificatii, ConditiiS, ConditiiG, Alte, ParametriiPr, SpecificatiiPr, ConditiiSPr, " & vbNewLine & _
				   "                      ConditiiGPr, AltePr, Pozitie, Pret, DataPret, Moneda, DenumirePartener)" & vbNewLine & _
				   "   SELECT      " & vbNewLine & _
				   "           " & IIf(Not codDecontEchipament = 0, codDecontEchipament & " AS codDecont, ", "").ToString & codStructuraEchipament & " AS codstructura, " & vbNewLine & _
				   "           " & codEchipament & " AS codEchipament, E.Denumire, E.UM, E.codPartener, FT.DenumireFisa, FT.Parametrii, FT.Specificatii, FT.ConditiiS, " & vbNewLine & _
				   "                      FT.ConditiiG, FT.Alte, FT.ParametriiPr, FT.SpecificatiiPr, FT.ConditiiSPr, FT.ConditiiGPr, FT.AltePr, " & poz & " AS Pozitie, " & utilDB.VirgulaInPunctDec(pret) & " As Pret," & DataInString(dataPret) & " As DataPret, '" & utilDB.OptimizareStrForSql(moneda, True) & "' As Moneda, '" & utilDB.OptimizareStrForSql(furnizor, True) & "' As DenumirePartener" & vbNewLine & _
				   "   FROM         Echipamente AS E LEFT OUTER JOIN" & vbNewLine & _
				   "                      (SELECT     LiEFT.codEchipament, F.Denumire AS DenumireFisa, F.Parametrii, F.Specificatii, F.ConditiiS, F.ConditiiG, F.Alte, F.ParametriiPr, F.SpecificatiiPr, " & vbNewLine & _
				   "                                                   F.ConditiiSPr, F.ConditiiGPr, F.AltePr" & vbNewLine & _
				   "                       FROM          Link_Echipamente_FisaTehnica AS LiEFT INNER JOIN" & vbNewLine & _
				   "                                                   FisaTehnica AS F ON LiEFT.codFisaTehnica = F.codFisaTehnica) AS FT ON E.codEchipament = FT.codEchipament" & vbNewLine & _
				   "   WHERE     (E.codEchipament=" & codEchipament & ")" & vbNewLine & _
				   "ELSE" & vbNewLine & _
				   "   UPDATE    " & Echipament & vbNewLine & _
				   "   SET              Denumire = E.Denumire, " & vbNewLine & _
				   "   	UM = E.UM, " & vbNewLine & _
				   "   	DenumireFisa = FT.DenumireFisa, " & vbNewLine & _
				   "   	Parametrii = FT.Parametrii, " & vbNewLine & _
				   "   	Specificatii = FT.Specificatii, " & vbNewLine & _
				   "   	ConditiiS = FT.ConditiiS, " & vbNewLine & _
				   "       ConditiiG = FT.ConditiiG, " & vbNewLine & _
				   "	    Alte = FT.Alte, " & vbNewLine & _
				   "   	ParametriiPr = FT.ParametriiPr, " & vbNewLine & _
				   "   	SpecificatiiPr = FT.SpecificatiiPr, " & vbNewLine & _
				   "   	ConditiiSPr = FT.ConditiiSPr, " & vbNewLine & _
				   "   	ConditiiGPr = FT.ConditiiGPr, " & vbNewLine & _
				   "       AltePr = FT.AltePr, " & vbNewLine & _
				   "   	Pret = " & utilDB.VirgulaInPunctDec(pret) & ", " & vbNewLine & _
				   "   	DataPret = " & DataInString(dataPret) & ", " & vbNewLine & _
				   "   	Moneda = '" & utilDB.OptimizareStrForSql(moneda, True) & "', " & vbNewLine & _
				   "   	DenumirePartener = '" & utilDB.OptimizareStrForSql(furnizor, True) & "'" & vbNewLine & _
				   "   FROM         Echipamente AS E LEFT OUTER JOIN" & vbNewLine & _
				   "                       (SELECT     LiEFT.codEchipament, F.Denumire AS DenumireFisa, F.Parametrii, F.Specificatii, F.ConditiiS, F.ConditiiG, F.Alte, F.ParametriiPr, F.SpecificatiiPr, " & vbNewLine & _
				   "                                   F.ConditiiSPr, F.ConditiiGPr, F.AltePr" & vbNewLine & _
				   "                        FROM          Link_Echipamente_FisaTehnica AS LiEFT INNER JOIN" & vbNewLine & _
				   "                                      FisaTehnica AS F ON LiEFT.codFisaTehnica = F.codFisaTehnica) AS FT ON E.codEchipament = FT.codEchipament CROSS JOIN" & vbNewLine & _
				   "                      " & Echipament & vbNewLine & _
				   "   WHERE E.codEchipament=" & codEchipament & vbNewLine & _
				   "       AND " & Echipament & ".codEchipament =" & codEchipament & vbNewLine & _
				   "       AND " & Echipament & ".codStructura = " & codStructuraEchipament & IIf(Not codDecontEchipament = 0, vbNewLine & _
				   "       AND " & Echipament & ".codDecont=" & codDecontEchipament, "").ToString & " AND " & Echipament & ".Pozitie=" & poz
		End Get
	End Property

	''' <summary>
	''' Handles the selected rows one at a time. Before each row is removed, every row after it
	''' moves down one position, so deleting position 2 of 1..4 leaves 1..3. Each shift uses the
	''' positions as left by the previous deletion.
	''' </summary>
	Private Sub stergereEchipament()
		'Bugzilla 1606
		If getSelectedRows.Count = 0 Then Return

		For Each dataGridViewRow As DataGridViewRow In getSelectedRows()
			Dim rowEchipament As dsEchipamente.EchipamenteAtasateRow = CType(CType(dataGridViewRow.DataBoundItem, DataRowView).Row, dsEchipamente.EchipamenteAtasateRow)

			For Each row As dsEchipamente.EchipamenteAtasateRow In _dtEchipamenteAtasate.Select("Pozitie>" & rowEchipament.Pozitie.ToString)
				row.BeginEdit()
				row.Pozitie -= 1
				row.EndEdit()
			Next
			' Removing the row, instead of calling Delete, drops it from the table without leaving
			' a deleted-state row behind.
			_dtEchipamenteAtasate.Rows.Remove(rowEchipament)
		Next

		SalvareEnabled = True

		' Once the grid is empty, the selected tree node is shown with the font for nodes without
		' equipment.
		If dgvEchipamenteAtasate.RowCount = 0 Then
			If Not DSTrvInvObDev.SelectedNode Is Nothing Then
				DSTrvInvObDev.SelectedNode.NodeFont = fontNodFaraEchipamente
			End If
		End If

	End Sub

	'#3 07.01.2009 - Modificari
	Private Sub stergereEchipamenteNull(ByVal randul As dsEchipamente.EchipamenteAtasateRow)

		' A Nothing row leaves the table and the Save state unchanged.
		If randul Is Nothing Then
			Exit Sub
		End If

		' Closes the gap the same way stergereEchipament does, so positions after the removed row
		' each drop by one.
		For Each row As dsEchipamente.EchipamenteAtasateRow In _dtEchipamenteAtasate.Select("Pozitie>" & randul.Pozitie.ToString)
			row.BeginEdit()
			row.Pozitie -= 1
			row.EndEdit()
		Next
		_dtEchipamenteAtasate.Rows.Remove(randul)

		SalvareEnabled = True

		If dgvEchipamenteAtasate.RowCount = 0 Then
			If Not DSTrvInvObDev.SelectedNode Is Nothing Then
				DSTrvInvObDev.SelectedNode.NodeFont = fontNodFaraEchipamente
			End If
		End If
	End Sub

	''' <summary>
	''' Opens the wizard for a new equipment. Only an OK result with chkAdaugInReteta ticked adds
	''' the equipment to this list and enables Save. Any other outcome leaves the list as it was.
	''' </summary>
	Private Sub adaugaEchipamentNou()
		Dim form As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addechipamentlistaechipatasata, "Adaugare echipament", Me)
		form.btnAdauga.Enabled = True
		form.btnAdauga.Visible = True

		If form.ShowDialog = Windows.Forms.DialogResult.OK Then
			If form.chkAdaugInReteta.Checked Then
				addEchipamentNouRe(form)
				Me.SalvareEnabled = True
			End If
		End If

	End Sub

#End Region

End Class
