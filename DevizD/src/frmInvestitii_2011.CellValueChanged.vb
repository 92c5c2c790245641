' Handles edits in the investment structure grid and the grids that depend on its selection. When
' a structure cell changes, the column's configuration row is looked up by column name. The new
' value is written to Structura and then, according to markers in the row's TipPropagare string,
' to deviz, recap and resource tables for the deviz codes under the node. The value is finally
' copied into the cells of descendant grid rows. getSQLSet builds the "column = literal" text used
' by every one of these updates. Selection changes start two timers that refill the properties and
' reports grids once 500 ms have passed since the last selection change.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDateGrid
Imports DevizD.ClipboardValues

Partial Public Class frmInvestitii_2011
	Inherits System.Windows.Forms.Form

#Region "Handler Events"
	Private Sub Handler_dgvInvestitiiStructura_CellValueChanged(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
		' Header cells report index -1, and they have no bound row or configured column.
		If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
		Dim columnName As String = dgvInvestitiiStructura.Columns(e.ColumnIndex).Name
		' The configuration row carries the SQL type (TipColoana), the target column names and the
		' TipPropagare marker string that decide where the value is written.
		Dim drColoana As dsMeniuInvestitii.GrupuriColoaneRow = _dtGrupuriColoane.FindByDenumire(columnName)
		Dim lrSelectedRow As System.Windows.Forms.DataGridViewRow = dgvInvestitiiStructura.Rows(e.RowIndex)
		' Each grid row is bound to a TreeViewSourceRow, and its codNod, codParinte and Nivel
		' drive every WHERE clause below.
		Dim drTree As TreeViewSourceRow = CType(CType(lrSelectedRow.DataBoundItem, DataRowView).Row, TreeViewSourceRow)

		' With no configuration row nothing is written to the database; the edited value stays
		' only in the grid.
		If drColoana Is Nothing Then
			MessageBox.Show("Proiecte: nesetat coloana:" & dgvInvestitiiStructura.Columns(e.ColumnIndex).HeaderText & _
						   vbCrLf & "Contactati serviciul tehnic GarneTo pentru mai multe detalii")
			Exit Sub
		End If

		' The result is inserted verbatim into the IN (...) lists below, and an empty result skips
		' every deviz-level block.
		Dim codDeviz As String = UtilInv.getCoduriDevizDirecte(drTree.codNod)

		' Only a date edit on a node at level DecontInvestitie gets the duplicate-date check and
		' the cascade to linked deconts.
		If drColoana.Denumire = dgcolData.Name AndAlso drTree.Nivel = enum_NivelStructuri.DecontInvestitie Then
			' Counts sibling nodes under the same parent, at the same level and with the new date,
			' excluding the edited node itself.
			Dim sqlGetCount As String = _
			   "   SELECT COUNT(codStructura) " & vbCrLf & _
			   "	FROM Structura " & vbCrLf & _
			   "	WHERE codParinte=" & drTree.codParinte & " " & vbCrLf & _
			   "	        AND codStructura<>" & drTree.codNod & " " & vbCrLf & _
			   "	        AND data=" & DataInString(lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
			   "	        AND nivel=" & enum_NivelStructuri.DecontInvestitie

			Dim lnCount As Long = getLongValue(utilDB.executeScalar(sqlGetCount))
			' Declining jumps to revertData. That restores the stored date into the cell, and
			' execution then falls through to the blocks after endEvent, which run with the
			' restored value.
			If lnCount <> 0 Then
				If MessageBox.Show("La data " & Format(getDateValue(lrSelectedRow.Cells(e.ColumnIndex).Value), "dd.MM.yyyy") & " aveti deja " & lnCount & " situatii de plata" & vbCrLf & _
								  "Sunteti sigur ca doriti sa aveti mai multe situatii de plata la aceeasi data? ", _
								"Atentie", _
								MessageBoxButtons.YesNo, _
								MessageBoxIcon.Question, _
								MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then GoTo revertData
			End If

			' Goes from the edited node to its parent (SInv), then down three levels of Structura
			' children to the decont nodes. It keeps only deconts linked to this node in
			' Link_SituatiiPlata_Decont with level DecontDeviz or DecontEchipament, and gives
			' their Decont rows the same SET.
			Dim sqlUpdateDec As String = _
			  "   UPDATE Dec " & vbCrLf & _
			  "	SET " & getSQLSet(tipColoanaPropagare.ColoanaStructuraDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
			  "	FROM Structura AS SSP " & vbCrLf & _
			  "	    INNER JOIN Structura AS SInv" & vbCrLf & _
			  "	         ON SSP.codParinte=SInv.codStructura " & vbCrLf & _
			  "	    INNER JOIN Structura AS SObe " & vbCrLf & _
			  "	         ON SInv.codStructura=SObe.codParinte " & vbCrLf & _
			  "	    INNER JOIN Structura AS SDev " & vbCrLf & _
			  "	         ON SObe.codStructura=SDev.codParinte " & vbCrLf & _
			  "	    INNER JOIN Structura AS SDec " & vbCrLf & _
			  "	         ON SDev.codStructura=SDec.codParinte " & vbCrLf & _
			  "	    INNER JOIN Link_SituatiiPlata_Decont AS LSPD " & vbCrLf & _
			  "	         ON LSPD.codStructuraDecont       =SDec.codStructura " & vbCrLf & _
			  "	        AND LSPD.codStructuraSituatiePlata= SSP.codStructura " & vbCrLf & _
			  "	    INNER JOIN Decont AS Dec " & vbCrLf & _
			  "	         ON SDec.codStructura=Dec.codStructura " & vbCrLf & _
			  "   WHERE SSP.codStructura=" & drTree.codNod & vbCrLf & _
			  "       AND (SDec.Nivel=" & enum_NivelStructuri.DecontDeviz & " OR SDec.Nivel=" & enum_NivelStructuri.DecontEchipament & ")"

			utilDB.executeNonQuery(sqlUpdateDec)

			' The same join and filter as above, this time updating the Structura rows of those
			' decont nodes instead of their Decont rows.
			Dim sqlUpdateSDec As String = _
			  "   UPDATE SDec " & vbCrLf & _
			  "	SET " & getSQLSet(tipColoanaPropagare.ColoanaStructuraDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
			  "	FROM Structura AS SSP " & vbCrLf & _
			  "	    INNER JOIN Structura AS SInv" & vbCrLf & _
			  "	         ON SSP.codParinte=SInv.codStructura " & vbCrLf & _
			  "	    INNER JOIN Structura AS SObe " & vbCrLf & _
			  "	         ON SInv.codStructura=SObe.codParinte " & vbCrLf & _
			  "	    INNER JOIN Structura AS SDev " & vbCrLf & _
			  "	         ON SObe.codStructura=SDev.codParinte " & vbCrLf & _
			  "	    INNER JOIN Structura AS SDec " & vbCrLf & _
			  "	         ON SDev.codStructura=SDec.codParinte " & vbCrLf & _
			  "	    INNER JOIN Link_SituatiiPlata_Decont AS LSPD " & vbCrLf & _
			  "	         ON LSPD.codStructuraDecont       =SDec.codStructura " & vbCrLf & _
			  "	        AND LSPD.codStructuraSituatiePlata= SSP.codStructura " & vbCrLf & _
			  "   WHERE SSP.codStructura=" & drTree.codNod & vbCrLf & _
			  "       AND (SDec.Nivel=" & enum_NivelStructuri.DecontDeviz & " OR SDec.Nivel=" & enum_NivelStructuri.DecontEchipament & ")"

			utilDB.executeNonQuery(sqlUpdateSDec)


			' Structura.Data of the edited node has not been written yet (that happens in the
			' "_S_" block below), so this reads the old date.
			Dim dt As Date = getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & drTree.codNod))
			' If the name contains the old date in the format getDataFormatataDenumireSP gives,
			' that text is replaced by the new date in the same format. The new name is saved to
			' the column configured for dgcolDenumire and mirrored into _dtTree.
			If drTree.Denumire.Contains(getDataFormatataDenumireSP(dt)) Then
				drTree.Denumire = drTree.Denumire.Replace(getDataFormatataDenumireSP(dt), getDataFormatataDenumireSP(getDateValue(lrSelectedRow.Cells(e.ColumnIndex).Value)))
				Dim sql As String = "   UPDATE Structura " & vbCrLf & _
				"   SET " & getSQLSet( _
					tipColoanaPropagare.ColoanaStructuraDeviz, _
					_dtGrupuriColoane.FindByDenumire(dgcolDenumire.Name), _
					drTree.Denumire.Trim) & vbCrLf & _
				"   WHERE codStructura=" & drTree.codNod

				utilDB.executeNonQuery(sql)

				_dtTree.FindBycodNod(drTree.codNod).Denumire = drTree.Denumire.Trim
			End If

			' On success, skips the revert block.
			GoTo endEvent
revertData:
			Dim sqlGetValue As String = "SELECT Data FROM Structura WHERE codStructura=" & drTree.codNod
			Dim dateGet As Date = getDateValue(utilDB.executeScalar(sqlGetValue))
			lrSelectedRow.Cells(e.ColumnIndex).Value = dateGet
		End If
endEvent:

		' "_S_" means the value goes to the edited node's own Structura row, in the column named
		' by ColoanaStructuraDeviz.
		If drColoana.TipPropagare.Contains("_S_") Then
			Dim sqlUpdate As String = "   UPDATE Structura " & vbCrLf & _
			"	SET " & getSQLSet(tipColoanaPropagare.ColoanaStructuraDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
			"	WHERE codStructura=" & drTree.codNod

			utilDB.executeNonQuery(sqlUpdate)

			' For WBS, WBS_Propriu and WBS_Tree are set on the tree's selected node, which is not
			' necessarily drTree. The following updates assign columns to themselves, so they
			' change no stored value directly and only touch the rows as updated.
			If drColoana.ColoanaStructuraDeviz = "WBS" Then
				Dim sqlUpdateTreeAndOtherInvestments As String = _
				 " UPDATE Structura SET WBS_Obiect = WBS_Obiect,                       WBS_Deviz = WBS_Deviz,                       WBS_Propriu = '" & lrSelectedRow.Cells(e.ColumnIndex).Value.ToString.Replace("'", "''") & "',                      WBS_Tree = '" & lrSelectedRow.Cells(e.ColumnIndex).Value.ToString.Replace("'", "''") & "' " & _
				 "WHERE codStructura = " & trvInvestitii.SelectedDataSourceNode.codNod.ToString

				utilDB.executeNonQuery(sqlUpdateTreeAndOtherInvestments)

				sqlUpdateTreeAndOtherInvestments = _
				 "UPDATE Structura SET TIP_WBS = TIP_WBS " & _
				 "WHERE codParinte = " & trvInvestitii.SelectedDataSourceNode.codNod.ToString

				utilDB.executeNonQuery(sqlUpdateTreeAndOtherInvestments)

				' Returns deviz structure codes as IN-list text, and the Nivel filter keeps only
				' rows at level Deviz.
				Dim listOfInvestments As String = UtilInv.getCoduriStructuriDeviz(trvInvestitii.SelectedDataSourceNode.codNod.ToString, cmm:=Nothing)
				sqlUpdateTreeAndOtherInvestments = _
				 "UPDATE Structura SET TIP_WBS = TIP_WBS " & _
				 "WHERE codStructura IN (" & listOfInvestments & ") " & _
				 "AND Nivel=" & enum_NivelStructuri.Deviz

				utilDB.executeNonQuery(sqlUpdateTreeAndOtherInvestments)
			End If
		End If

		If codDeviz.Trim.Length > 0 Then
			' "_D_" writes the value to the Deviz row stored under the edited node's codStructura.
			If drColoana.TipPropagare.Contains("_D_") Then
				Dim sqlUpdate As String = "   UPDATE Deviz " & vbCrLf & _
				"	SET " & getSQLSet(tipColoanaPropagare.ColoanaStructuraDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
				"	WHERE codStructura=" & drTree.codNod

				utilDB.executeNonQuery(sqlUpdate)
			End If
			If drColoana.TipPropagare.Contains("_Recapitulatie_") Then
				' A recap code of 0 leaves the existing Recapitulatie and Indici rows untouched.
				' Any other code rebuilds the recap of every listed deviz from the Recapitulatii
				' template.
				If getLongValue(lrSelectedRow.Cells(dgcolcodRecapitulatie.Index).Value) <> 0 Then

					' Removes the current recap of all the listed devizes before the template
					' copy, so each deviz ends up with only the new recap row.
					Dim sqlDeleteRecapitulatieInvestitie As String = "DELETE FROM Recapitulatie WHERE codDeviz IN(" & codDeviz & ")"
					utilDB.executeNonQuery(sqlDeleteRecapitulatieInvestitie)

					' The cross join yields one row per listed deviz, and the code is stored
					' negated, so template 7 is stored as -7.
					Dim sqlInsertReport As String = _
					 "   INSERT INTO Recapitulatie (codDeviz, codRecapitulatie, Denumire)" & vbCrLf & _
					 "	SELECT Deviz.codDeviz, -Recapitulatii.CodRecapitulatie, Recapitulatii.Denumire" & vbCrLf & _
					 "	FROM Deviz CROSS JOIN" & vbCrLf & _
					 "	    Recapitulatii" & vbCrLf & _
					 "	WHERE Deviz.codDeviz IN (" & codDeviz & ")" & vbCrLf & _
					 "	    AND Recapitulatii.CodRecapitulatie = " & getLongValue(lrSelectedRow.Cells(dgcolcodRecapitulatie.Index).Value)

					utilDB.executeNonQuery(sqlInsertReport)

					'copy indici recapitulatii
					Dim sql As String = _
					 "   INSERT INTO Indici " & vbCrLf & _
					 "		(" & vbCrLf & _
					 "			  codDeviz" & vbCrLf & _
					 "			, CodRecapitulatie" & vbCrLf & _
					 "			, CodIndice" & vbCrLf & _
					 "			, Pozitie" & vbCrLf & _
					 "			, Denumire" & vbCrLf & _
					 "			, Valoare" & vbCrLf & _
					 "			, TipValoare" & vbCrLf & _
					 "			, Nivel" & vbCrLf & _
					 "			, AplicatMaterial" & vbCrLf & _
					 "			, AplicatManopera" & vbCrLf & _
					 "			, AplicatUtilaj" & vbCrLf & _
					 "			, AplicatTransport" & vbCrLf & _
					 "			, AplicatGreutateMaterial" & vbCrLf & _
					 "			, AplicatOreManopera" & vbCrLf & _
					 "		)" & vbCrLf & _
					 "   SELECT " & vbCrLf & _
					 "			  D.codDeviz" & vbCrLf & _
					 "			, -L_R_IR.CodRecapitulatie" & vbCrLf & _
					 "			, L_R_IR.CodIndice" & vbCrLf & _
					 "			, CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) + '. ' + CAST(L_R_IR.Pozitie - FLOOR(L_R_IR.Pozitie / 100) * 100 AS varchar) AS Pozitie" & vbCrLf & _
					 "			, IR.Denumire" & vbCrLf & _
					 "			, L_R_IR.Valoare" & vbCrLf & _
					 "			, L_R_IR.TipValoare" & vbCrLf & _
					 "			, CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) AS Nivel" & vbCrLf & _
					 "           , CASE WHEN IR.Aplicat LIKE '%1%' THEN - 1 ELSE 0 END AS AplicatMaterial" & vbCrLf & _
					 "           , CASE WHEN IR.Aplicat LIKE '%2%' THEN - 1 ELSE 0 END AS AplicatManopera" & vbCrLf & _
					 "           , CASE WHEN IR.Aplicat LIKE '%3%' THEN - 1 ELSE 0 END AS AplicatUtilaj" & vbCrLf & _
					 "           , CASE WHEN IR.Aplicat LIKE '%4%' THEN - 1 ELSE 0 END AS AplicatTransport" & vbCrLf & _
					 "           , CASE WHEN IR.Aplicat LIKE '%5%' THEN - 1 ELSE 0 END AS AplicatGreutateMaterial" & vbCrLf & _
					 "           , CASE WHEN IR.Aplicat LIKE '%6%' THEN - 1 ELSE 0 END AS AplicatOreManopera" & vbCrLf & _
					 "   FROM  IndiciRecapitulatii AS IR" & vbCrLf & _
					 "       INNER JOIN Link_Recapitulatii_IndiciRecapitulatii AS L_R_IR ON IR.CodIndice = L_R_IR.CodIndice " & vbCrLf & _
					 "       CROSS JOIN Deviz D" & vbCrLf & _
					 "   WHERE L_R_IR.codRecapitulatie=" & getLongValue(lrSelectedRow.Cells(dgcolcodRecapitulatie.Index).Value) & vbCrLf & _
					 "       AND D.codDeviz IN(" & codDeviz & ")" & vbCrLf & _
					 "   ORDER BY Tip, Pozitie, Denumire"

					' Copies the template's indices for each deviz. Pozitie 305 becomes "3. 5"
					' with Nivel "3". Each digit 1 to 6 found in IR.Aplicat sets the matching
					' Aplicat column to -1, so an Aplicat of "1,3" sets AplicatMaterial and
					' AplicatUtilaj and leaves the rest 0.
					utilDB.executeNonQuery(sql)
				End If
			End If

			' "_LDGR_", "_GRP_", "_LGRR_" and "_GR_" update resource tables filtered by the deviz
			' list, using the column named by ColoanaLinkDeviz instead of ColoanaStructuraDeviz.
			If drColoana.TipPropagare.Contains("_LDGR_") Then
				Dim sqlUpdate As String = "   UPDATE Link_Deviz_GrupResursa " & vbCrLf & _
				"	SET " & getSQLSet(tipColoanaPropagare.ColoanaLinkDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
				"	WHERE codDeviz IN (" & codDeviz & ")"

				utilDB.executeNonQuery(sqlUpdate)
			End If
			If drColoana.TipPropagare.Contains("_GRP_") Then
				Dim sqlUpdate As String = "   UPDATE GrupResursaParinti " & vbCrLf & _
				"	SET " & getSQLSet(tipColoanaPropagare.ColoanaLinkDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
				"	WHERE codDeviz IN (" & codDeviz & ")"

				utilDB.executeNonQuery(sqlUpdate)
			End If
			If drColoana.TipPropagare.Contains("_LGRR_") Then
				' The list starts with "0", so the IN list is never empty. The markers "_1_" and
				' "_3_" give "0, 1, 3", which limits the update to resources of those Tip values.
				Dim tip As String = "0"
				If drColoana.TipPropagare.Contains("_1_") Then tip = tip & ", " & 1
				If drColoana.TipPropagare.Contains("_2_") Then tip = tip & ", " & 2
				If drColoana.TipPropagare.Contains("_3_") Then tip = tip & ", " & 3
				If drColoana.TipPropagare.Contains("_4_") Then tip = tip & ", " & 4

				Dim sqlUpdate As String = "   UPDATE Link_GrupResursa_Resursa " & vbCrLf & _
				"	SET " & getSQLSet(tipColoanaPropagare.ColoanaLinkDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
				"	FROM Link_GrupResursa_Resursa INNER JOIN Resursa" & vbCrLf & _
				"	     ON Link_GrupResursa_Resursa.codDeviz   = Resursa.codDeviz " & vbCrLf & _
				"	    AND Link_GrupResursa_Resursa.codResursa = Resursa.codResursa" & vbCrLf & _
				"	WHERE Resursa.Tip IN (" & tip & ") AND Link_GrupResursa_Resursa.codDeviz IN (" & codDeviz & ")"

				utilDB.executeNonQuery(sqlUpdate)
			End If
			If drColoana.TipPropagare.Contains("_GR_") Then
				Dim sqlUpdate As String = "   UPDATE GrupResursa " & vbCrLf & _
				"	SET " & getSQLSet(tipColoanaPropagare.ColoanaLinkDeviz, drColoana, lrSelectedRow.Cells(e.ColumnIndex).Value) & vbCrLf & _
				"	WHERE codDeviz IN (" & codDeviz & ")"

				utilDB.executeNonQuery(sqlUpdate)
			End If
		End If

		' A TipPropagare of "-" disables copying to descendant rows. Clearing the flag means any
		' nested call of this handler skips this loop, so copied values do not cascade again, and
		' Finally sets the flag back even if a copy throws.
		If Me._dgvInvestitiiStructura_CellValueChanged__HandlerEnabled AndAlso drColoana.TipPropagare <> "-" Then
			Try
				Me._dgvInvestitiiStructura_CellValueChanged__HandlerEnabled = False
				Dim selectedNodeLevel As Integer = getIntegerValue(drTree("NodeLevel"))
				For Each dgvRow As DataGridViewRow In dgvInvestitiiStructura.Rows
					Dim shouldPropagate As Boolean = True
					Dim drTreeInRow As TreeViewSourceRow = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, TreeViewSourceRow)
					' Read-only cells are skipped, except for three column pairs whose related
					' cell has the editable background colour.
					If dgvRow.Cells(e.ColumnIndex).ReadOnly Then
						If e.ColumnIndex = dgcolSetCoeficienti.Index AndAlso _
							dgvRow.Cells(dgcolSetCoeficienti.Index).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil Then
						ElseIf (e.ColumnIndex = dgcolcodRecapitulatie.Index Or e.ColumnIndex = dgcolDenumireRecapitulatie.Index) AndAlso _
						   dgvRow.Cells(dgcolDenumireRecapitulatie.Index).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil Then
						ElseIf (e.ColumnIndex = dgcolcodStructuraBP.Index Or e.ColumnIndex = dgcolDenumireBP.Index) AndAlso _
						   dgvRow.Cells(dgcolDenumireBP.Index).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil Then
						Else
							Continue For
						End If
					End If
					' A row qualifies only if it is deeper than the edited node and matches its
					' CS_1 to CS_n for each level n of the edited node. For example, an edited
					' node at level 2 with CS_1=10 and CS_2=20 reaches only deeper rows that also
					' have 10 and 20.
					If getLongValue(drTreeInRow("NodeLevel")) <= getLongValue(drTree("NodeLevel")) Then
						shouldPropagate = False
					Else
						For i As Integer = 1 To 4
							If i <= getIntegerValue(drTree("NodeLevel")) AndAlso _
								getLongValue(drTreeInRow("CS_" & i)) <> getLongValue(drTree("CS_" & i)) Then
								shouldPropagate = False
							End If
						Next
					End If

					If shouldPropagate Then

						' Denumire and Simbol are never copied to descendants; every other column
						' takes the edited cell's value.
						Select Case dgvInvestitiiStructura.Columns(e.ColumnIndex).Name
							Case dgcolDenumire.Name
							Case dgcolSimbol.Name
							Case Else
								dgvRow.Cells(e.ColumnIndex).Value = lrSelectedRow.Cells(e.ColumnIndex).Value
						End Select

					End If
				Next
			Finally
				Me._dgvInvestitiiStructura_CellValueChanged__HandlerEnabled = True
			End Try
		End If

		' A Simbol change reloads the whole grid, once the grid has ended the edit that raised this.
		If drColoana.Denumire = dgcolSimbol.Name Then
			dgvInvestitiiStructura.BeginInvoke(New Action(Of Boolean)(AddressOf FillGridStructura), True)
		End If
	End Sub

	''' <summary>
	''' The column name is read from the configuration row field named after the enum member, for
	''' example ColoanaStructuraDeviz or ColoanaLinkDeviz. TipColoana is compared in lower case and
	''' picks the literal form; for instance, a Boolean true becomes "CAST(1 AS BIT)".
	''' </summary>
	Private Function getSQLSet(ByVal tipColoana As tipColoanaPropagare, ByVal linieColoana As dsMeniuInvestitii.GrupuriColoaneRow, ByVal valoare As Object) As String
		Dim result As String = ""
		Select Case linieColoana.TipColoana.ToLower
			Case "String".ToLower
				Dim strValue As String
				strValue = valoare.ToString.Trim
				strValue = utilDB.OptimizareStrForSql(strValue, True)
				result = linieColoana(tipColoana.ToString).ToString & " =  N'" & strValue & "'"
			Case "Decimal".ToLower
				result = linieColoana(tipColoana.ToString).ToString & " = " & utilDB.VirgulaInPunctDec(getDecimalValue(valoare))
			Case "Date".ToLower
				result = linieColoana(tipColoana.ToString).ToString & " = " & DataInString(getDateValue(valoare))
			Case "Long".ToLower
				result = linieColoana(tipColoana.ToString).ToString & " = " & getLongValue(valoare).ToString
			Case "Boolean".ToLower
				result = linieColoana(tipColoana.ToString).ToString & " = CAST(" & If(getBoolValue(valoare), "1", "0") & " AS BIT)"
			Case Else
				' An unknown type still returns a usable clause as a quoted N'' string with
				' doubled quotes, and a message box is shown as well.
				result = linieColoana(tipColoana.ToString).ToString & " = N'" & Convert.ToString(valoare).Replace("'", "''") & "'"
				MessageBox.Show("configurari investitii. tip necunoscut: " & linieColoana.TipColoana)
		End Select
		Return result
	End Function

	''' <summary>
	''' Both timers stay off while _dgvProprietati_CurrentCellChanged is set. The node code is
	''' stored so FillGridRapoarte can read it when its timer fires.
	''' </summary>
	Private Sub Handler_dgvInvestitiiStructura_CurrentCellChanged()

		If dgvInvestitiiStructura.CurrentRow Is Nothing Then Exit Sub

		' Resetting this timestamp restarts the 500 ms wait that both tick handlers check, so fast
		' scrolling refills each grid only once, after the selection settles.
		_activareTimerSelectareCelula = Now

		TimerSelectareCelulaProprietati.Enabled = Not _dgvProprietati_CurrentCellChanged

		_codStructuraFillRapoarte = CType(CType(dgvInvestitiiStructura.CurrentRow.DataBoundItem, DataRowView).Row, TreeViewSourceRow).codNod
		TimerFillGridRapoarte.Enabled = Not _dgvProprietati_CurrentCellChanged
	End Sub

	Private Sub Handler_dgvInvestitiiStructura_CellContentClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
		' Only configured Boolean cells with the editable background colour toggle on a single
		' click.
		If e.ColumnIndex >= 0 And e.RowIndex >= 0 AndAlso _
			_dtGrupuriColoane.FindByDenumire(dgvInvestitiiStructura.Columns(e.ColumnIndex).Name) IsNot Nothing AndAlso _
			_dtGrupuriColoane.FindByDenumire(dgvInvestitiiStructura.Columns(e.ColumnIndex).Name).TipColoana.ToLower = "boolean" AndAlso _
			dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil Then

			' BeginEdit, flip and EndEdit make the toggle go through a normal edit, so the change
			' is committed to the bound row.
			dgvInvestitiiStructura.BeginEdit(False)

			Dim currentValue As Boolean = getBoolValue(dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
			dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not currentValue

			dgvInvestitiiStructura.EndEdit()
		End If
	End Sub

	Private Sub Handler_dgvProprietati_CellValueChanged(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
		' Column 3 holds the value, and the row's dgvtbcNumeColoanaGrid cell names the target
		' column in the structure grid. _fillGridProprietati suppresses writes while that grid is
		' being filled.
		If e.RowIndex >= 0 AndAlso e.ColumnIndex = 3 AndAlso Not _fillGridProprietati Then
			dgvInvestitiiStructura.BeginEdit(True)
			' The value is written into the current structure row, in the column named by the
			' properties row, so it lands on the node being shown.
			dgvInvestitiiStructura.CurrentRow.Cells(dgvProprietati.Rows(e.RowIndex).Cells(dgvtbcNumeColoanaGrid.Name).Value.ToString).Value = dgvProprietati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
			dgvInvestitiiStructura.RefreshEdit()
			dgvInvestitiiStructura.EndEdit()
		End If
	End Sub

	''' <summary>
	''' The timer keeps ticking until 500 ms have passed since the last selection change. It is then
	''' disabled and the properties grid is filled once.
	''' </summary>
	Private Sub Handler_TimerSelectareCelulaProprietati_Tick()
		If Me.dgvInvestitiiStructura.CurrentRow IsNot Nothing Then

			Dim ms As Double = Now.Subtract(_activareTimerSelectareCelula).TotalMilliseconds
			If ms < 500 Then Exit Sub

			TimerSelectareCelulaProprietati.Enabled = False
			Call fillGridProprietati(enum_TipEditareGrid.EditareCoeficienti)
		Else
			' With no current row there is nothing to show, so the timer stops without filling.
			TimerSelectareCelulaProprietati.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Uses the same 500 ms debounce and shared timestamp as the properties timer, but refills the
	''' reports grid.
	''' </summary>
	Private Sub Handler_TimerFillGridRapoarte_Tick()

		If Me.dgvInvestitiiStructura.CurrentRow IsNot Nothing Then

			Dim ms As Double = Now.Subtract(_activareTimerSelectareCelula).TotalMilliseconds
			If ms < 500 Then Exit Sub


			TimerFillGridRapoarte.Enabled = False
			FillGridRapoarte()
		Else
			TimerFillGridRapoarte.Enabled = False
		End If
	End Sub

#End Region

End Class
