' Part of the frmLista form that builds the comma-separated code lists that its SQL and reports
' filter on, choosing each list by the editor mode in _tipLista (Deviz, BazaDePret, Centralizator,
' Decont). getCoduriDeviz and getCoduriDevizInitial resolve estimate codes, from the tree
' selection or from _codStructura. getCoduriStructuri resolves structure codes. Several of these
' functions also write _coduriDecont, _codTop or _codParinteTop, so code that reads those fields
' depends on the producing function having run first. The rest appends mode suffixes to grid
' headers, returns a join fragment for resource queries, and blocks saving in read-only mode.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Data.SqlClient
Imports DevizD.Grids.grid_Devize
Imports DevizD.clsDevizHeader
Imports DevizD.clsPreturi
Imports System.Data.SqlDbType
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.UtilExcel
Imports System.Threading.Thread
Imports DevizD.GridInvestitii
Imports GarneTo.DraviLor
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel
Imports SpreadsheetGear
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.dataSourceTreeNode
Imports DevizD.clsTextIF
Imports GarneTo.Utilitare.enum_TipEditor
Imports GarneTo.Utilitare.enum_Variabile

Partial Public Class frmLista
	Inherits System.Windows.Forms.Form


#Region " Constante "
	''' <summary>
	''' In Decont mode, appends " ofertare" to the offer-side price columns and " decontare" to the
	''' settlement-side columns of the material, freight, labour, equipment and transport grids.
	''' Each call appends again, so a second call in Decont mode would give doubled suffixes.
	''' </summary>
	Private Sub SetareTextColoaneOfertatDecontat()
		Dim sTxtH1 As String = ""
		Dim sTxtH2 As String = ""

		' In every other mode both suffixes stay empty, so the += lines below leave the headers
		' unchanged.
		If (_tipLista = enum_TipEditor.Decont) Then
			sTxtH1 = " ofertare"
			sTxtH2 = " decontare"
		End If

		dgvtbcMaterial_Pret.HeaderText += sTxtH1
		dgvtbcMaterial_Moneda.HeaderText += sTxtH1
		dgvtbcMaterial_DataPret.HeaderText += sTxtH1
		dgvtbcMaterial_DenumirePartener.HeaderText += sTxtH1
		dgvtbcMaterial_PretUnitarIn.HeaderText += sTxtH1
		dgvtbcMaterial_ValoareIn.HeaderText += sTxtH1
		dgvtbcMaterial_Pondere.HeaderText += sTxtH1
		dgvtbcMaterial_CantitateRealizata.HeaderText += sTxtH2
		dgvtbcMaterial_CantitateSuplimentara.HeaderText += sTxtH2
		dgvtbcMaterial_CantitateRenuntata.HeaderText += sTxtH2
		dgvtbcMaterial_GreutateTotalaDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_GrupaCAEN.HeaderText += sTxtH2
		dgvtbcMaterial_ICPCAEN.HeaderText += sTxtH2
		dgvtbcMaterial_ICPCAENDEcontare.HeaderText += sTxtH2
		dgvtbcMaterial_ICTP.HeaderText += sTxtH2
		dgvtbcMaterial_ICTPDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_CoeficientRevizuire.HeaderText += sTxtH2
		dgvtbcMaterial_PretUnitarDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_MonedaDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_dataDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_FurnizorDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_PretUnitarInDecontare.HeaderText += sTxtH2
		dgvtbcMaterial_ValoareIndecontare.HeaderText += sTxtH2
		dgvtbcMaterial_IndiceActualizare.HeaderText += sTxtH2

		dgvtbcFraht_stringCalculFraht.HeaderText += sTxtH1
		dgvtbcFraht_PretFraht.HeaderText += sTxtH1
		dgvtbcFraht_MonedaFraht.HeaderText += sTxtH1
		dgvtbcFraht_DataFraht.HeaderText += sTxtH1
		dgvtbcFraht_MijlocTransport.HeaderText += sTxtH1
		dgvtbcFraht_TipFraht.HeaderText += sTxtH1
		dgvtbcFraht_ProprietateFraht.HeaderText += sTxtH1
		dgvtbcFraht_VitezaMedieFraht.HeaderText += sTxtH1
		dgvtbcFraht_CapacitateFraht.HeaderText += sTxtH1
		dgvtbcFraht_PretFrahtIn.HeaderText += sTxtH1
		dgvtbcFraht_DistantaFraht.HeaderText += sTxtH1
		dgvtbcFraht_ValoareFraht.HeaderText += sTxtH1
		dgvtbcFraht_PondereFraht.HeaderText += sTxtH1
		dgvtbcFraht_CoeficientRevizuireFraht.HeaderText += sTxtH2
		dgvtbcFraht_stringCalculFrahtdecontare.HeaderText += sTxtH2
		dgvtbcFraht_PretFrahtDecontare.HeaderText += sTxtH2
		dgvtbcFraht_MonedaFrahtDecontare.HeaderText += sTxtH2
		dgvtbcFraht_dataFrahtDecontare.HeaderText += sTxtH2
		dgvtbcFraht_PretFrahtIndecontare.HeaderText += sTxtH2
		dgvtbcFraht_ValoareFrahtInDecontare.HeaderText += sTxtH2
		dgvtbcFraht_ProcentActualizareFraht.HeaderText += sTxtH2


		dgvtbcManopera_Pret.HeaderText += sTxtH1
		dgvtbcManopera_Moneda.HeaderText += sTxtH1
		dgvtbcManopera_DataPret.HeaderText += sTxtH1
		dgvtbcManopera_PretUnitarIn.HeaderText += sTxtH1
		dgvtbcManopera_ValoareIn.HeaderText += sTxtH1
		dgvtbcManopera_Pondere.HeaderText += sTxtH1
		dgvtbcManopera_CantitateRealizata.HeaderText += sTxtH2
		dgvtbcManopera_CantitateSuplimentara.HeaderText += sTxtH2
		dgvtbcManopera_cantitateRenuntata.HeaderText += sTxtH2
		dgvtbcManopera_PretDecontare.HeaderText += sTxtH2
		dgvtbcManopera_MonedaDecontare.HeaderText += sTxtH2
		dgvtbcManopera_DataDecontare.HeaderText += sTxtH2
		dgvtbcManopera_PretUnitarInDecontare.HeaderText += sTxtH2
		dgvtbcManopera_ValoareInDecontare.HeaderText += sTxtH2
		dgvtbcManopera_ProcentActualizare.HeaderText += sTxtH2

		dgvtbcUtilaj_StringCalculPret.HeaderText += sTxtH1
		dgvtbcUtilaj_Pret.HeaderText += sTxtH1
		dgvtbcUtilaj_Moneda.HeaderText += sTxtH1
		dgvtbcUtilaj_DataPret.HeaderText += sTxtH1
		dgvtbcUtilaj_DenumirePartener.HeaderText += sTxtH1
		dgvtbcUtilaj_PretUnitarIn.HeaderText += sTxtH1
		dgvtbcUtilaj_ValoareIn.HeaderText += sTxtH1
		dgvtbcUtilaj_Pondere.HeaderText += sTxtH1
		dgvtbcUtilaj_TipPret.HeaderText += sTxtH1
		dgvtbcUtilaj_cantitateRealizata.HeaderText += sTxtH2
		dgvtbcUtilaj_CantitateSuplimentara.HeaderText += sTxtH2
		dgvtbcUtilaj_CantitateRenuntata.HeaderText += sTxtH2
		dgvtbcUtilaj_CoeficientRevizuire.HeaderText += sTxtH2
		dgvtbcUtilaj_StringCalculPretDecontare.HeaderText += sTxtH2
		dgvtbcUtilaj_PretDecontare.HeaderText += sTxtH2
		dgvtbcUtilaj_MonedaDecontare.HeaderText += sTxtH2
		dgvtbcUtilaj_DataPretDecontare.HeaderText += sTxtH2
		dgvtbcUtilaj_PretUnitarInDecontare.HeaderText += sTxtH2
		dgvtbcUtilaj_ValoareTotalaDecontare.HeaderText += sTxtH2
		dgvtbcUtilaj_ProcentActualizare.HeaderText += sTxtH2

		dgvtbcTransport_StringCalculPret.HeaderText += sTxtH1
		dgvtbcTransport_Pret.HeaderText += sTxtH1
		dgvtbcTransport_Moneda.HeaderText += sTxtH1
		dgvtbcTransport_DataPret.HeaderText += sTxtH1
		dgvtbcTransport_PretUnitarIn.HeaderText += sTxtH1
		dgvtbcTransport_ValoareIn.HeaderText += sTxtH1
		dgvtbcTransport_Pondere.HeaderText += sTxtH1
		dgvtbcTransport_CantitateRealizata.HeaderText += sTxtH2
		dgvtbcTransport_CantitateSuplimentara.HeaderText += sTxtH2
		dgvtbcTransport_CantitateRenuntata.HeaderText += sTxtH2
		dgvtbcTransport_CoeficientRevizuire.HeaderText += sTxtH2
		dgvtbcTransport_StringCalculPretDecontare.HeaderText += sTxtH2
		dgvtbcTransport_PretDecontare.HeaderText += sTxtH2
		dgvtbcTransport_MonedaDecontare.HeaderText += sTxtH2
		dgvtbcTransport_DataPretDecontare.HeaderText += sTxtH2
		dgvtbcTransport_PretConvertitDecontare.HeaderText += sTxtH2
		dgvtbcTransport_ValoareTotalaDecontare.HeaderText += sTxtH2
		dgvtbcTransport_ProcentActualizare.HeaderText += sTxtH2

	End Sub
#End Region

	''' <summary>
	''' Returns the estimate codes for the current mode as a comma-separated list. Deviz and
	''' BazaDePret return the source structure code as is. Centralizator maps the selected tree node
	''' and all its descendants to estimate codes. Decont branches on the level of the source
	''' structure and also sets _coduriDecont.
	''' </summary>
	Public Function getCoduriDeviz() As String
		Dim sCoduriDeviz As String = ""
		Dim sCoduriNoduriSelectata As String
		Select Case _tipLista
			Case enum_TipEditor.Deviz, enum_TipEditor.BazaDePret
				Return _codStructuraSursa.ToString
			Case enum_TipEditor.Centralizator
				sCoduriNoduriSelectata = getCoduriSubNoduri(trvDevize.SelectedDataSourceNode)
				sCoduriDeviz = UtilInv.getCoduriDeviz(sCoduriNoduriSelectata)
			Case enum_TipEditor.Decont
				' Only the two levels handled below produce codes; any other level leaves the list
				' empty, so it falls through to the "0" default.
				Dim iNivel = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructuraSursa))

				Select Case iNivel
					Case databaseNodeLevel.NivelDecont
						' MAX keeps only the highest decont code of the structure, so
						' _coduriDecont holds a single code here.
						_coduriDecont = utilDB.executeScalar("SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & _codStructuraSursa).ToString
						sCoduriDeviz = UtilInv.getCoduriDevizDinDecont(_coduriDecont)
					Case databaseNodeLevel.NivelSituatiePlata
						' The connection is passed to getCoduriDeconturi together with the cut-off
						' date read next.
						Dim connectio = New SqlConnection(utilDB.dataBaseConnectionString)

						' The date stored on the payment-situation structure is the cut-off handed
						' to getCoduriDeconturi.
						Dim dataFinalS = CDate(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructuraSursa.ToString))
						Dim codNoduriDev = getCoduriSubNoduri(trvDevize.SelectedDataSourceNode)
						Dim codNoduriDevUp = UtilInv.getCoduriDeviz(codNoduriDev)
						Dim codNoduriDecont = UtilInv.getCoduriDeconturi(codNoduriDevUp, dataFinalS, connectio)
						' A leading "0," is prepended; for example, "12, 15" from the helper
						' becomes "0,12, 15".
						_coduriDecont = "0," & codNoduriDecont
						' sCoduriDeviz is still empty here, so += acts as a plain assignment.
						sCoduriDeviz += "0," & codNoduriDevUp
				End Select
		End Select

		' An empty list becomes "0", so a caller that splices the result into SQL still gets a
		' value.
		If sCoduriDeviz.Trim.Length = 0 Then
			sCoduriDeviz = "0"
		End If

		Return sCoduriDeviz
	End Function

	''' <summary>
	''' Collects node codes in post-order: descendants first, the node itself last, joined with ",
	''' ". Example: node 5 with children 7 (which has child 9) and 8 gives "9, 7, 8, 5". Deviz mode,
	''' and any mode without a case, yields an empty string.
	''' </summary>
	Private Function getCoduriSubNoduri(ByVal Nod As DataSourceTreeNode) As String
		Dim sCoduriDeviz As String = ""
		Dim ndChild As DataSourceTreeNode

		Select Case _tipLista
			Case enum_TipEditor.Deviz
				Return ""
			Case enum_TipEditor.Centralizator, enum_TipEditor.Decont
				For Each ndChild In Nod.Nodes
					If (sCoduriDeviz.Length > 0) Then
						sCoduriDeviz += ", "
					End If

					' In Centralizator and Decont the recursive call never returns empty, because
					' every level appends its own codNod.
					sCoduriDeviz += getCoduriSubNoduri(ndChild)
				Next

				If (sCoduriDeviz.Length > 0) Then
					sCoduriDeviz += ", "
				End If
				sCoduriDeviz &= Nod.codNod
		End Select

		Return sCoduriDeviz
	End Function

	''' <summary>
	''' Builds the structure-code list for the mode and sets _codTop and _codParinteTop.
	''' Centralizator uses the investment-level ancestor of _codStructura plus all its
	''' substructures, and the parent of that ancestor. Decont uses the structures of the initial
	''' estimates plus their ancestors. Deviz and BazaDePret return "" before either field is
	''' touched.
	''' </summary>
	Private Function getCoduriStructuri() As String
		Dim strCoduriStructuri As String = ""
		Dim strInterogare As String = ""

		Select Case _tipLista
			Case enum_TipEditor.Centralizator
				' _codTop becomes the ancestor reached by climbing from _codStructura.
				Dim codNodTop = getCodNodTop(_codStructura)
				strCoduriStructuri = UtilInv.getCoduriSubStructuri(codNodTop.ToString, False, False, "")
				strCoduriStructuri = strCoduriStructuri + ", " + codNodTop.ToString

				strInterogare = "SELECT codParinte FROM Structura WHERE codStructura=" & codNodTop
				_codTop = codNodTop
			Case enum_TipEditor.Decont
				' Besides returning the estimate codes, this call refreshes _coduriDecont.
				Dim sCoduri = getCoduriDevizInitial()

				Dim dmCodStructuri As SqlDataAdapter = New SqlDataAdapter("SELECT codStructura FROM Deviz WHERE codDeviz IN(" & sCoduri & ")", _frmListaConnectionString)

				Dim dtbStructuri As DataTable = New DataTable
				dmCodStructuri.Fill(dtbStructuri)
				For Each rowDeviz As DataRow In dtbStructuri.Select
					Dim sTmp As String = UtilInv.getCoduriStructuriParinte(rowDeviz("codStructura").ToString, Nothing)
					If sTmp.Length > 0 Then
						' Every entry is prefixed with ", ", so the Decont list starts with ", ";
						' the strip after the Select removes it.
						strCoduriStructuri += ", " + sTmp
					End If
					strCoduriStructuri += ", " + rowDeviz("codStructura").ToString
				Next
				dmCodStructuri.Fill(dtbStructuri)
				strInterogare = "SELECT codParinte FROM Structura WHERE codStructura=" & _codStructuraSursa
				' In Decont mode _codTop is the parent of the source structure.
				_codTop = CLng(utilDB.executeScalar(strInterogare))
				' The nested subquery makes the scalar query below return the grandparent of the
				' source structure.
				strInterogare = "SELECT codParinte FROM Structura WHERE codStructura=(" & strInterogare & ")"
			Case enum_TipEditor.Deviz, enum_TipEditor.BazaDePret
				Return ""
			Case Else
		End Select

		_codParinteTop = CLng(utilDB.executeScalar(strInterogare))
		' Removes the two-character ", " prefix. This also covers Centralizator when
		' getCoduriSubStructuri returns "": ", 5" becomes "5".
		If strCoduriStructuri.Length > 0 AndAlso strCoduriStructuri.Chars(0) = "," Then
			strCoduriStructuri = strCoduriStructuri.Substring(2)
		End If
		Return strCoduriStructuri
	End Function

	''' <summary>
	''' Resolves estimate codes from _codStructura rather than from the tree selection. In Decont
	''' mode it also sets _coduriDecont. BazaDePret, and Decont at any level other than the two
	''' handled, return "".
	''' </summary>
	Private Function getCoduriDevizInitial() As String
		Dim sCoduriDeviz As String = ""
		' setam Variabilele de Rapoarte pentru Decont sau Situatie plata
		If _tipLista = enum_TipEditor.Decont Then
			' The level of _codStructura selects between a single decont and a payment situation
			' that groups several deconts.
			Dim iNivel = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura))

			Select Case iNivel
				Case databaseNodeLevel.NivelDecont
					_coduriDecont = utilDB.executeScalar("SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & _codStructura).ToString
					sCoduriDeviz = UtilInv.getCoduriDevizDinDecont(_coduriDecont)
				Case databaseNodeLevel.NivelSituatiePlata
					Dim dtbSituatii = New DataTable
					Dim dtaSituatii = New SqlDataAdapter("", _frmListaConnectionString)
					With dtaSituatii.SelectCommand
						' Follows the path investment, object, estimate, decont, and keeps only
						' the deconts that Link_SituatiiPlata_Decont ties to this payment
						' situation under the same investment. It then pairs each of those deconts
						' with its estimates through Link_Decont_Deviz, giving one row per
						' decont-estimate pair.
						.CommandText = "	SELECT Link_Decont_Deviz.codDecont, Link_Decont_Deviz.codDeviz" & vbCrLf &
										"	FROM Structura AS Structura_Investitie" & vbCrLf &
										"		INNER JOIN Structura AS Structura_Obiect" & vbCrLf &
										"		     ON Structura_Investitie.codStructura = Structura_Obiect.codParinte" & vbCrLf &
										"		INNER JOIN Structura AS Structura_Deviz " & vbCrLf &
										"		     ON Structura_Obiect.codStructura = Structura_Deviz.codParinte" & vbCrLf &
										"		INNER JOIN Structura AS Structura_Decont " & vbCrLf &
										"		     ON Structura_Deviz.codStructura = Structura_Decont.codParinte" & vbCrLf &
										"		INNER JOIN Decont" & vbCrLf &
										"		     ON Structura_Decont.codStructura = Decont.codStructura" & vbCrLf &
										"		INNER JOIN Structura AS Structura_SituatiePlata " & vbCrLf &
										"		      ON Structura_Investitie.codStructura = Structura_SituatiePlata.codParinte " & vbCrLf &
										"		INNER JOIN Link_SituatiiPlata_Decont " & vbCrLf &
										"		      ON Link_SituatiiPlata_Decont.codStructuraDecont = Structura_Decont.codStructura " & vbCrLf &
										"		     AND Link_SituatiiPlata_Decont.codStructuraSituatiePlata = Structura_SituatiePlata.codStructura " & vbCrLf &
										"		INNER JOIN Link_Decont_Deviz ON Decont.codDecont = Link_Decont_Deviz.codDecont" & vbCrLf &
										"	WHERE   Structura_Investitie.Nivel           = " & databaseNodeLevel.NivelInvestitie & vbCrLf &
										"		AND Structura_Deviz.Nivel                = " & databaseNodeLevel.NivelDeviz & vbCrLf &
										"		AND Structura_Decont.Nivel               = " & databaseNodeLevel.NivelDecont & vbCrLf &
										"		AND Structura_SituatiePlata.Nivel        = " & databaseNodeLevel.NivelSituatiePlata & vbCrLf &
										"		AND Structura_SituatiePlata.codStructura = " & _codStructura
					End With

					dtaSituatii.Fill(dtbSituatii)

					' Both lists start at "0", so they stay non-empty when no row matches.
					_coduriDecont = "0"
					sCoduriDeviz = "0"
					' A code repeats once per pair; for example, rows (3,10) and (3,11) give
					' _coduriDecont "0, 3, 3" and sCoduriDeviz "0, 10, 11".
					For Each rowDecont As DataRow In dtbSituatii.Select
						_coduriDecont += ", " & rowDecont("codDecont").ToString
						sCoduriDeviz += ", " & rowDecont("codDeviz").ToString
					Next
			End Select
		ElseIf _tipLista = enum_TipEditor.Centralizator Then
			' This collects the substructures of the investment ancestor but appends _codStructura
			' itself, where getCoduriStructuri appends the ancestor instead.
			Dim codNodTop = getCodNodTop(_codStructura)
			Dim sCoduriNoduriSelectata = UtilInv.getCoduriSubStructuri(codNodTop.ToString, False, False, "")
			If sCoduriNoduriSelectata.Length > 0 Then
				sCoduriNoduriSelectata += ","
			End If
			sCoduriNoduriSelectata &= _codStructura
			sCoduriDeviz = UtilInv.getCoduriDeviz(sCoduriNoduriSelectata)
		ElseIf _tipLista = enum_TipEditor.Deviz Then
			Return _codStructuraSursa.ToString
		End If

		Return sCoduriDeviz
	End Function

	'   get cod nod top pentru structura curenta

	Private Function getCodNodTop(ByVal codStructura As Long) As Long
		' Climbs one codParinte step at a time while the level is above NivelInvestitie, with two
		' queries per step. The input code comes back unchanged when _formularDeviz is set or when
		' the start node is already at investment level or above.
		Dim codULLastUp = codStructura

		If _formularDeviz Is Nothing Then
			While Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codULLastUp)) > databaseNodeLevel.NivelInvestitie
				codULLastUp = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codULLastUp))
			End While
		End If

		Return codULLastUp
	End Function

	Public ReadOnly Property CodStructuraSursa() As Long
		Get
			Return _codStructuraSursa
		End Get
	End Property


	''' <summary>
	''' Returns an SQL fragment to append to a resource query that exposes the alias ALIASRESURSA
	''' with codDeviz and codResursa. Deviz gives "WHERE 1=1" so that callers can append AND
	''' conditions. Decont and the other modes give "".
	''' </summary>
	Public Function getInnerJoinDeviz() As String
		Dim sIJ As String = ""
		Dim strInterogare As String
		Dim iNivel As Integer

		Select Case _tipLista
			Case enum_TipEditor.Deviz
				sIJ = "                   WHERE 1=1 "
			Case enum_TipEditor.Centralizator
				' The level of the selected tree node decides how the estimates are tied back to
				' it below.
				strInterogare = "SELECT Nivel FROM Structura WHERE codStructura=" & trvDevize.SelectedDataSourceNode.codNod.ToString
				iNivel = GarneTo.Utilitare.Optim.getIntegerValue(GarneTo.Utilitare.utilDB.executeScalar(strInterogare))
				' The inner join keeps only resources that actually occur in the body of the
				' selected estimates, with each estimate-resource pair made distinct by the GROUP
				' BY.
				sIJ += "                       INNER JOIN " & vbCrLf & _
						"                               (" & vbCrLf & _
						"                                   SELECT codDeviz, codResursa " & vbCrLf & _
						"                                   FROM (" & utilEdDev.getSQLSCorpDeviz(getCoduriDeviz(), "", "NULL", "") & ") AS CD" & vbCrLf & _
						"                                   GROUP BY codDeviz, codResursa" & vbCrLf & _
						"                               ) AS ResurseUtilizateInDevize " & vbCrLf & _
						"                            ON ALIASRESURSA.codDeviz   = ResurseUtilizateInDevize.codDeviz" & vbCrLf & _
						"                           AND ALIASRESURSA.codResursa = ResurseUtilizateInDevize.codResursa"
				' At level 100 the estimate's structure must sit two parents below the selected
				' node, passing through its object-level parent.
				If iNivel = 100 Then
					sIJ += "                       INNER JOIN Deviz D ON ALIASRESURSA.codDeviz=D.codDeviz " & vbCrLf & _
							"                       INNER JOIN Structura SD ON D.codStructura=SD.codStructura" & vbCrLf & _
							"                       INNER JOIN Structura  SO ON SD.codParinte=SO.codStructura" & vbCrLf & _
							"                   WHERE SO.codParinte=" & trvDevize.SelectedDataSourceNode.codNod.ToString
				ElseIf iNivel > 100 AndAlso iNivel < 1001 Then
					sIJ += "                       INNER JOIN Deviz D ON ALIASRESURSA.codDeviz=D.codDeviz " & vbCrLf & _
							"                       INNER JOIN Structura SD ON D.codStructura=SD.codStructura" & vbCrLf & _
							"                   WHERE SD.codParinte=" & trvDevize.SelectedDataSourceNode.codNod.ToString
				ElseIf iNivel = 1001 Then
					sIJ += "                       INNER JOIN Deviz D ON ALIASRESURSA.codDeviz=D.codDeviz " & vbCrLf & _
							"                   WHERE D.codStructura=" & trvDevize.SelectedDataSourceNode.codNod.ToString
				End If
			Case enum_TipEditor.Decont
				sIJ = ""
			Case Else
		End Select
		Return sIJ
	End Function

	''' <summary>
	''' Refuses to save in read-only mode with an error box. Otherwise it saves synchronously when
	''' no worker is given, or starts the worker with stergereTabelTemporar as its DoWork argument.
	''' RunWorkerAsync throws InvalidOperationException if that worker is already busy.
	''' </summary>
	Public Sub salvareModificariDacaNuReadOnly(ByVal stergereTabelTemporar As Boolean, ByRef bgw As BackgroundWorker)
		If _doarInCitire Then
			MessageBox.Show("Operatia de salvare nu poate avea loc, deoarece este deschisa in mod citire", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Else
			If bgw Is Nothing Then
				salvareModificari(stergereTabelTemporar, Nothing)
			Else
				bgw.RunWorkerAsync(stergereTabelTemporar)
			End If
		End If
	End Sub

End Class
