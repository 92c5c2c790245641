' Lays out the page footer of a Crystal Reports document, builds report titles and sets the expand
' flags that grouped reports read from the database. The nested RezultatRaport keeps a
' ReportDocument and its DSRapoarte dataset, and re-binds the document whenever the start page in
' the options row changes. incarcaRedimIdentificatorSubsol sorts three footer identifier slots
' into image, text or hidden, copies image files into the options row, and resizes and moves the
' footer objects and separator lines. It returns the footer box height in twips. setTitluRaport
' fills TitluRaport from getDescriereAlternativa, and ModificaExpandatGrupResursaOfertare runs
' three UPDATE statements through the caller's SqlCommand.
Option Compare Text
Imports Utilitare
Imports System.Data.SqlClient
Imports System.Linq
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.MathUtils

Partial Public Class utilsRapoarte

#Region "raport fisiere antemasuratori"
#Region "Variante povestite cu cheltuieli"
#Region "Lista cu cantitatile..."
#End Region
#End Region

#End Region
	Partial Public Class RezultatRaport
		''' <summary>
		''' Report document that setPaginaStart re-binds to _dataSource after it changes the options
		''' row.
		''' </summary>
		Private _raport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
		Private _NumeTab As String = ""

		''' <summary>
		''' Writes into the first OptiuniRaportare row, so _dataSource must be assigned and hold at
		''' least one row before this is set. The whole dataset is then handed to the report again
		''' so the document gets the new start page.
		''' </summary>
		Public WriteOnly Property setPaginaStart As Long
			Set(value As Long)
				CType(_dataSource.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow).PaginaDeStart = value
				_raport.SetDataSource(_dataSource)
			End Set
		End Property

		''' <summary>
		''' Dataset that setPaginaStart edits and binds to _raport.
		''' </summary>
		Private _dataSource As DSRapoarte
	End Class


	''' <summary>
	''' ajusteaza obiectele Identificator_Subsol_Pag....1,2,3
	''' caculeaza DimensiuneBoxSubsol si 
	''' modifica pozitia  liniilor Line_1, 2, 3, top, bottom,
	''' </summary>
	''' <param name="sect">Sectiunea Subsol pagina </param>
	''' <param name="linieOptiuni">setarile raportului din table OptiuniRaportare</param>
	''' <returns>inaltimea Box Subsol</returns>
	''' <remarks>apelata din constructorul class RezultatRaport doar cand setarile default a ultima coloana sunt modificate </remarks>
	Private Function incarcaRedimIdentificatorSubsol(ByRef sect As CrystalDecisions.CrystalReports.Engine.Section, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, Optional ByVal DimensiuneBox As Integer = 9150, Optional ByVal DimensiuneLungimeChenar As Integer = 15200) As Integer
		'valori implicite
		Dim DimensiuneBoxSubsol As Integer = 240

		' One stream variable is reused by the three image slots; each use is opened and closed
		' inside its own Try/Finally.
		Dim deschidereFis As FileStream
		' The identifier strings come from the first OptiuniRaportare row of _DSRap, while the
		' display flags and the image bytes use linieOptiuni; the two agree only when the caller
		' passes that same row.
		Dim cPagID1 As String = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Subsol_Text_1
		Dim cPagID2 As String = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Subsol_Text_2
		Dim cPagID3 As String = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Subsol_Text_3
		' A slot stays nuAfisez unless its _Afisare flag is True, and only then is it classed as
		' Imagine or Text.
		Dim tip_1 As enum_tipID = enum_tipID.nuAfisez
		Dim tip_2 As enum_tipID = enum_tipID.nuAfisez
		Dim tip_3 As enum_tipID = enum_tipID.nuAfisez
		'determin tipul dimensiunii 
		If linieOptiuni.ID_Pagina_Subsol_Text_1_Afisare = True Then
			' A value counts as an image path when it starts with "\\" (UNC path) or has ":\" at
			' index 1 (drive letter). For example "D:\sigle\s1.png" becomes Imagine, while "Text
			' subsol" becomes Text.
			If cPagID1.IndexOf("\\") = 0 OrElse cPagID1.IndexOf(":\") = 1 Then
				tip_1 = enum_tipID.Imagine
			Else
				tip_1 = enum_tipID.Text
			End If
		End If
		If linieOptiuni.ID_Pagina_Subsol_Text_2_Afisare = True Then
			If cPagID2.IndexOf("\\") = 0 OrElse cPagID2.IndexOf(":\") = 1 Then
				tip_2 = enum_tipID.Imagine
			Else
				tip_2 = enum_tipID.Text
			End If
		End If
		If linieOptiuni.ID_Pagina_Subsol_Text_3_Afisare = True Then
			If cPagID3.IndexOf("\\") = 0 OrElse cPagID3.IndexOf(":\") = 1 Then
				tip_3 = enum_tipID.Imagine
			Else
				tip_3 = enum_tipID.Text
			End If
		End If
		'valorile sunt in Twip (1/1440 inci link= 1/567 centimetru 
		Dim dimensiuneText1 As Integer = 0
		Dim dimensiuneText2 As Integer = 0
		Dim dimensiuneText3 As Integer = 0
		Dim H_Img1 As Integer = 0
		Dim H_Img2 As Integer = 0
		Dim H_Img3 As Integer = 0
		'optimizare
		Dim dimCtrlImag1 As Integer = 0
		Dim dimCtrlImag2 As Integer = 0
		Dim dimCtrlImag3 As Integer = 0
		Dim excTxt1 As Integer = 0
		Dim excTxt2 As Integer = 0
		Dim excTxt3 As Integer = 0
		' If any slot is an image, widths and heights are worked out in twips from pixel sizes.
		' Otherwise the whole box width is split among the texts by percent.
		If tip_1 = enum_tipID.Imagine OrElse tip_2 = enum_tipID.Imagine OrElse tip_3 = enum_tipID.Imagine Then
			'----------------Identificator_Pagina_Subsol_1 ------------------------------------
			If tip_1 = enum_tipID.Imagine Then
				sect.ReportObjects("IDpaginatext1").ObjectFormat.EnableSuppress = True
				If System.IO.File.Exists(cPagID1) Then
					Dim img As System.Drawing.Image = Nothing
					Dim vtByteImagine(-1) As Byte
					deschidereFis = Nothing
					' The stream is opened before the Try, so Finally only has to close an open
					' stream.
					deschidereFis = New FileStream(cPagID1, System.IO.FileMode.Open, System.IO.FileAccess.Read)
					Try
					'determin numarul total de biti ai fisierului
					ReDim vtByteImagine(CInt(deschidereFis.Length) - 1)
					'citesc si stochez imaginea in vector
					deschidereFis.Read(vtByteImagine, 0, CInt(deschidereFis.Length))
					'pun imaginea in dataset
					linieOptiuni.SiglaSubsolID1 = vtByteImagine
					' Read left the stream at its end, so it is rewound before Image.FromStream
					' decodes the same stream.
					deschidereFis.Position = 0
					img = Image.FromStream(deschidereFis)
					'trebuie determinata dimensiunea imaginii si redimensinata
					If img.Width <= 250 AndAlso img.Height <= 100 Then
						dimensiuneText1 = img.Width / 250 * 7 * 567
						H_Img1 = img.Height / 100 * 2.76 * 567
					ElseIf img.Width <= 250 AndAlso img.Height > 100 Then 'pozitie verticala, doar pe inaltime trebuie incadrata
						H_Img1 = 1565
						dimensiuneText1 = H_Img1 * img.Width / img.Height 'proportional cu inaltimea largimea
					ElseIf img.Width > 250 AndAlso img.Height <= 100 Then
						' 3969 is the width a 250-pixel-wide image gets in the first case
						' (250/250*7*567).
						dimensiuneText1 = 3969
						H_Img1 = dimensiuneText1 * img.Height / img.Width  'proportional cu largimea, inaltimea
					ElseIf img.Width > 250 AndAlso img.Height > 100 AndAlso img.Width >= img.Height Then
						'poate fi 617/260 sau 1565/650 dar pentru orizontala largimea 10 CM si inaltime 2,3 CM
						H_Img1 = 1565 'daca imaginea are latime mai mare decat inaltimea vor fi proportional cu latimea
						dimensiuneText1 = H_Img1 * img.Width / img.Height
					ElseIf img.Width > 250 AndAlso img.Height > 100 AndAlso img.Width < img.Height Then
						H_Img1 = 1565 'daca imaginea e mai inalta decat lata se face cu tangenta
						dimensiuneText1 = H_Img1 * img.Width / img.Height
					End If

					Finally
						If img IsNot Nothing Then img.Dispose()
						deschidereFis.Close()
					End Try
					'doar daca imaginea are inaltimea mai mare decat DimensiuneBoxSubsol modific dimensiuneBox
					If H_Img1 > DimensiuneBoxSubsol Then
						DimensiuneBoxSubsol = H_Img1
					End If
				Else
					'spatiu liber , lasa cu semnatura respectiva pe pozitia default
					H_Img1 = 782
					dimensiuneText1 = 3969
				End If
			ElseIf tip_1 = enum_tipID.Text Then
				'functie de pozitie text=CPAGIDText
				sect.ReportObjects("SiglaID1").ObjectFormat.EnableSuppress = True
				' Here a text slot's width is still its character count; it becomes twips only in
				' the mixed image-and-text case further down.
				dimensiuneText1 = cPagID1.Length
			Else
				' A hidden slot suppresses both its text and image objects and keeps width 0, so
				' it takes no space in the layout.
				sect.ReportObjects("IDpaginatext1").ObjectFormat.EnableSuppress = True
				sect.ReportObjects("SiglaID1").ObjectFormat.EnableSuppress = True
			End If
			'--------------------------------Identificator_Pagina_Subsol_2 ------------------------------------------
			If tip_2 = enum_tipID.Imagine Then
				sect.ReportObjects("IDpaginatext2").ObjectFormat.EnableSuppress = True
				' Slots 2 and 3 have no branch for a missing file. Their width and height stay 0,
				' and SiglaID2/SiglaID3 later get zero width and height.
				If System.IO.File.Exists(cPagID2) Then
					Dim img As System.Drawing.Image = Nothing
					Dim vtByteImagine(-1) As Byte
					deschidereFis = Nothing
					deschidereFis = New FileStream(cPagID2, System.IO.FileMode.Open, System.IO.FileAccess.Read)
					Try
					'determin numarul total de biti ai fisierului
					ReDim vtByteImagine(CInt(deschidereFis.Length) - 1)
					'citesc si stochez imaginea in vector
					deschidereFis.Read(vtByteImagine, 0, CInt(deschidereFis.Length))
					'pun imaginea in dataset
					linieOptiuni.SiglaSubsolID2 = vtByteImagine
					deschidereFis.Position = 0
					img = Image.FromStream(deschidereFis)
					'trebuie determinata dimensiunea imaginii si redimensinata
					If img.Width <= 250 AndAlso img.Height <= 100 Then
						dimensiuneText2 = img.Width / 250 * 7 * 567
						H_Img2 = img.Height / 100 * 2.76 * 567
					ElseIf img.Width <= 250 AndAlso img.Height > 100 Then 'pozitie verticala, doar pe inaltime trebuie incadrata
						H_Img2 = 1565
						dimensiuneText2 = H_Img2 * img.Width / img.Height 'proportional cu inaltimea largimea
					ElseIf img.Width > 250 AndAlso img.Height <= 100 Then
						dimensiuneText2 = 3969
						H_Img2 = dimensiuneText2 * img.Height / img.Width  'proportional cu largimea, inaltimea
					ElseIf img.Width > 250 AndAlso img.Height > 100 AndAlso img.Width >= img.Height Then
						'poate fi 617/260 sau 1565/650 dar pentru orizontala largimea 10 CM si inaltime 2,3 CM
						H_Img2 = 1565 'daca imaginea are latime mai mare decat inaltimea vor fi proportional cu latimea
						dimensiuneText2 = H_Img2 * img.Width / img.Height
					ElseIf img.Width > 250 AndAlso img.Height > 100 AndAlso img.Width < img.Height Then
						H_Img2 = 1565 'daca imaginea e mai inalta decat lata se face cu tangenta
						dimensiuneText2 = H_Img2 * img.Width / img.Height
					End If
					Finally
						If img IsNot Nothing Then img.Dispose()
						deschidereFis.Close()
					End Try
					'doar daca imaginea are inaltimea mai mare decat DimensiuneBoxSubsol modific dimensiuneBox
					If H_Img2 > DimensiuneBoxSubsol Then
						DimensiuneBoxSubsol = H_Img2
					End If
				End If
			ElseIf tip_2 = enum_tipID.Text Then
				'functie de pozitie
				sect.ReportObjects("SiglaID2").ObjectFormat.EnableSuppress = True
				dimensiuneText2 = cPagID2.Length
			Else
				sect.ReportObjects("IDpaginatext2").ObjectFormat.EnableSuppress = True
				sect.ReportObjects("SiglaID2").ObjectFormat.EnableSuppress = True
			End If
			'--------------------------------------Identificator_Pagina_Subsol_3 --------------------------------------
			If tip_3 = enum_tipID.Imagine Then
				sect.ReportObjects("IDpaginatext3").ObjectFormat.EnableSuppress = True
				If System.IO.File.Exists(cPagID3) Then
					Dim img As System.Drawing.Image = Nothing
					Dim vtByteImagine(-1) As Byte
					deschidereFis = Nothing
					deschidereFis = New FileStream(cPagID3, System.IO.FileMode.Open, System.IO.FileAccess.Read)
					Try
					'determin numarul total de biti ai fisierului
					ReDim vtByteImagine(CInt(deschidereFis.Length) - 1)
					'citesc si stochez imaginea in vector
					deschidereFis.Read(vtByteImagine, 0, CInt(deschidereFis.Length))
					'pun imaginea in dataset
					linieOptiuni.SiglaSubsolID3 = vtByteImagine

					deschidereFis.Position = 0
					img = Image.FromStream(deschidereFis)
					If img.Width <= 250 AndAlso img.Height <= 100 Then
						dimensiuneText3 = img.Width / 250 * 7 * 567
						H_Img3 = img.Height / 100 * 2.76 * 567
					ElseIf img.Width <= 250 AndAlso img.Height > 100 Then 'pozitie verticala, doar pe inaltime trebuie incadrata
						H_Img3 = 1565
						dimensiuneText3 = H_Img3 * img.Width / img.Height 'proportional cu inaltimea largimea
					ElseIf img.Width > 250 AndAlso img.Height <= 100 Then
						dimensiuneText3 = 3969
						H_Img3 = dimensiuneText3 * img.Height / img.Width  'proportional cu largimea, inaltimea
					ElseIf img.Width > 250 AndAlso img.Height > 100 AndAlso img.Width >= img.Height Then
						'poate fi 617/260 sau 1565/650 dar pentru orizontala largimea 10 CM si inaltime 2,3 CM
						H_Img3 = 1565 'daca imaginea are latime mai mare decat inaltimea vor fi proportional cu latimea
						dimensiuneText3 = H_Img3 * img.Width / img.Height
					ElseIf img.Width > 250 AndAlso img.Height > 100 AndAlso img.Width < img.Height Then
						H_Img3 = 1565 'daca imaginea e mai inalta decat lata se face cu tangenta
						dimensiuneText3 = H_Img3 * img.Width / img.Height
					End If
					Finally
						If img IsNot Nothing Then img.Dispose()
						deschidereFis.Close()
					End Try
					If H_Img3 > DimensiuneBoxSubsol Then
						DimensiuneBoxSubsol = H_Img3
					End If
				End If
			ElseIf tip_3 = enum_tipID.Text Then
				'functie de pozitie
				sect.ReportObjects("SiglaID3").ObjectFormat.EnableSuppress = True
				dimensiuneText3 = cPagID3.Length
			Else
				sect.ReportObjects("IDpaginatext3").ObjectFormat.EnableSuppress = True
				sect.ReportObjects("SiglaID3").ObjectFormat.EnableSuppress = True
			End If
			' Image widths add up with gaps of 20, 40 and 40 twips into dimensiuneBoxIma. Text
			' character counts add up into dimensiuneBoxTex.
			Dim dimensiuneBoxIma As Integer = 0
			Dim dimensiuneBoxTex As Integer = 0
			If tip_1 = enum_tipID.Imagine Then
				dimensiuneBoxIma = dimensiuneBoxIma + 20 + dimensiuneText1
			ElseIf tip_1 = enum_tipID.Text Then
				dimensiuneBoxTex = 0 + dimensiuneText1
			End If
			If tip_2 = enum_tipID.Imagine Then
				dimensiuneBoxIma = dimensiuneBoxIma + 40 + dimensiuneText2
			ElseIf tip_2 = enum_tipID.Text Then
				dimensiuneBoxTex = dimensiuneBoxTex + dimensiuneText2
			End If
			If tip_3 = enum_tipID.Imagine Then
				dimensiuneBoxIma = dimensiuneBoxIma + 40 + dimensiuneText3
			ElseIf tip_3 = enum_tipID.Text Then
				dimensiuneBoxTex = dimensiuneBoxTex + dimensiuneText3
			End If
			' When there is no text and the images overflow DimensiuneBox, every image's width and
			' height are scaled by DimensiuneBox/dimensiuneBoxIma, which keeps aspect ratios.
			' Example: two 4695 x 1565 images give 20+4695+40+4695 = 9450, so each becomes 4546 x
			' 1515. DimensiuneBoxSubsol was already taken from the unscaled heights.
			If DimensiuneBox - dimensiuneBoxIma < 0 AndAlso dimensiuneBoxTex = 0 Then
				'sigla si text din box depaseste 14 cm va redimensiona pozitia!
				If tip_1 = enum_tipID.Imagine Then
					dimensiuneText1 = (dimensiuneText1 * DimensiuneBox) / dimensiuneBoxIma
					H_Img1 = (H_Img1 * DimensiuneBox) / dimensiuneBoxIma
				End If
				If tip_2 = enum_tipID.Imagine Then
					dimensiuneText2 = dimensiuneText2 * DimensiuneBox / dimensiuneBoxIma
					H_Img2 = H_Img2 * DimensiuneBox / dimensiuneBoxIma
				End If
				'pozitia3
				If tip_3 = enum_tipID.Imagine Then
					dimensiuneText3 = (dimensiuneText3 * DimensiuneBox) / dimensiuneBoxIma
					H_Img3 = (H_Img3 * DimensiuneBox) / dimensiuneBoxIma
				End If
			ElseIf dimensiuneBoxIma > 0 AndAlso dimensiuneBoxTex > 0 Then
				'avem imagine si text
				'rest dimensiunea imagini in dimensiunea box=  lungimeBox-lungimeImagine 
				Dim rest As Integer = DimensiuneBox - dimensiuneBoxIma
				'restul il impart la lungimea textului si il inmultesc cu lungimea textului sa am numarul de twip avut(bazat pe 567 twip=1 cm)
				If tip_1 = enum_tipID.Text Then
					dimensiuneText1 = (rest * dimensiuneText1) / dimensiuneBoxTex
				End If
				If tip_2 = enum_tipID.Text Then
					dimensiuneText2 = (rest * dimensiuneText2) / dimensiuneBoxTex
				End If
				If tip_3 = enum_tipID.Text Then
					dimensiuneText3 = (rest * dimensiuneText3) / dimensiuneBoxTex
				End If
			End If
			' Slots are placed left to right at 20, width1+60 and width1+width2+100. A hidden slot
			' adds 0, so the next slot moves left.
			If tip_1 = enum_tipID.Imagine Then
				sect.ReportObjects("SiglaID1").Left = 20
				sect.ReportObjects("SiglaID1").Height = H_Img1
				sect.ReportObjects("SiglaID1").Width = dimensiuneText1
				sect.ReportObjects("SiglaID1").ObjectFormat.HorizontalAlignment = Alignment.HorizontalCenterAlign
			ElseIf tip_1 = enum_tipID.Text Then
				sect.ReportObjects("IDpaginatext1").Width = dimensiuneText1
				sect.ReportObjects("IDpaginatext1").Left = 20
			End If
			If tip_2 = enum_tipID.Imagine Then
				sect.ReportObjects("SiglaID2").Left = dimensiuneText1 + 60
				sect.ReportObjects("SiglaID2").Height = H_Img2
				sect.ReportObjects("SiglaID2").Width = dimensiuneText2
				sect.ReportObjects("SiglaID2").ObjectFormat.HorizontalAlignment = Alignment.HorizontalCenterAlign
			ElseIf tip_2 = enum_tipID.Text Then
				'text
				sect.ReportObjects("IDpaginatext2").Width = dimensiuneText2
				sect.ReportObjects("IDpaginatext2").Left = dimensiuneText1 + 60
			End If
			If tip_3 = enum_tipID.Imagine Then
				sect.ReportObjects("SiglaID3").Left = dimensiuneText1 + dimensiuneText2 + 100 'poate fi 4496 din 6400
				sect.ReportObjects("SiglaID3").Height = H_Img3
				sect.ReportObjects("SiglaID3").Width = dimensiuneText3
				sect.ReportObjects("SiglaID3").ObjectFormat.HorizontalAlignment = Alignment.HorizontalCenterAlign
			ElseIf tip_3 = enum_tipID.Text Then
				sect.ReportObjects("IDpaginatext3").Width = dimensiuneText3
				sect.ReportObjects("IDpaginatext3").Left = dimensiuneText1 + dimensiuneText2 + 100
			End If
		Else
			' All-text branch: every image object is hidden, and widths start as the character
			' counts of the slots whose flag is on.
			sect.ReportObjects("SiglaID1").ObjectFormat.EnableSuppress = True
			sect.ReportObjects("SiglaID2").ObjectFormat.EnableSuppress = True
			sect.ReportObjects("SiglaID3").ObjectFormat.EnableSuppress = True
			If linieOptiuni.ID_Pagina_Subsol_Text_1_Afisare = True Then
				dimensiuneText1 = cPagID1.Length
			Else
				dimensiuneText1 = 0
			End If
			If linieOptiuni.ID_Pagina_Subsol_Text_2_Afisare = True Then
				dimensiuneText2 = cPagID2.Length
			Else
				dimensiuneText2 = 0
			End If
			If linieOptiuni.ID_Pagina_Subsol_Text_3_Afisare = True Then
				dimensiuneText3 = cPagID3.Length
			Else
				dimensiuneText3 = 0
			End If
			' Integer percent shares of the total length. For example, lengths 60/20/20 give
			' 60/20/20. A zero total sets every share to 0 and avoids dividing by zero.
			If dimensiuneText1 + dimensiuneText2 + dimensiuneText3 > 0 Then
				excTxt1 = 100 * dimensiuneText1 / (dimensiuneText1 + dimensiuneText2 + dimensiuneText3)
				excTxt2 = 100 * dimensiuneText2 / (dimensiuneText1 + dimensiuneText2 + dimensiuneText3)
				excTxt3 = 100 * dimensiuneText3 / (dimensiuneText1 + dimensiuneText2 + dimensiuneText3)
			Else
				excTxt1 = 0
				excTxt2 = 0
				excTxt3 = 0
			End If
			' Option Compare Text makes this comparison ignore case. The footer height doubles
			' plus 50 (240 becomes 530) when the combined text passes 90 characters in Portret, or
			' 129 in any other orientation.
			If linieOptiuni.Orientare_Tip = "Portret" AndAlso (dimensiuneText1 + dimensiuneText2 + dimensiuneText3 > 90) Then
				DimensiuneBoxSubsol = DimensiuneBoxSubsol * 2 + 50
			ElseIf dimensiuneText1 + dimensiuneText2 + dimensiuneText3 > 129 Then
				DimensiuneBoxSubsol = DimensiuneBoxSubsol * 2 + 50
			End If
			' A share strictly between 70 and 100 with more than 45 characters is capped at 65, or
			' at 70 when the other two texts total 25 characters or fewer. Half the excess goes to
			' the next slot and the last slot gets the remainder. Example: lengths 80/10/10 give
			' 80/10/10, capped to 70/15/15. Lengths 90/30/0 give 75/25/0, which becomes 65/35/0. A
			' lone slot at 100 keeps the full width.
			If excTxt1 > 70 AndAlso excTxt1 < 100 AndAlso dimensiuneText1 > 45 Then
				If dimensiuneText2 + dimensiuneText3 > 25 Then
					dimCtrlImag1 = excTxt1 - 65
					excTxt1 = 65
				Else
					dimCtrlImag1 = excTxt1 - 70
					excTxt1 = 70
				End If
				If excTxt2 > 0 Then
					excTxt2 = excTxt2 + dimCtrlImag1 / 2
					If excTxt3 > 0 Then
						excTxt3 = 100 - excTxt1 - excTxt2
					Else
						excTxt2 = 100 - excTxt1
					End If
				Else
					excTxt3 = 100 - excTxt1
				End If
			ElseIf excTxt2 > 70 AndAlso excTxt2 < 100 AndAlso dimensiuneText2 > 45 Then
				If dimensiuneText1 + dimensiuneText3 > 25 Then
					dimCtrlImag2 = excTxt2 - 65
					excTxt2 = 65
				Else
					dimCtrlImag2 = excTxt2 - 70
					excTxt2 = 70
				End If
				If excTxt1 > 0 Then
					excTxt1 = excTxt1 + dimCtrlImag2 / 2
					If excTxt3 > 0 Then
						excTxt3 = 100 - excTxt1 - excTxt2
					Else
						excTxt1 = 100 - excTxt2
					End If
				Else
					excTxt3 = 100 - excTxt2
				End If
			ElseIf excTxt3 > 70 AndAlso excTxt3 < 100 AndAlso dimensiuneText3 > 45 Then
				If dimensiuneText1 + dimensiuneText2 > 25 Then
					dimCtrlImag3 = excTxt3 - 65
					excTxt3 = 65
				Else
					dimCtrlImag3 = excTxt3 - 70
					excTxt3 = 70
				End If
				If excTxt1 > 0 Then
					excTxt1 = excTxt1 + dimCtrlImag3 / 2
					If excTxt2 > 0 Then
						excTxt2 = 100 - excTxt1 - excTxt3
					Else
						excTxt1 = 100 - excTxt3
					End If
				Else
					excTxt2 = 100 - excTxt3
				End If
			End If
			' Percent to twips with rounding. For example, 70% of 9150 is 6405 and 15% is 1372.5,
			' which rounds to even as 1372.
			dimensiuneText1 = DimensiuneBox * excTxt1 / 100
			dimensiuneText2 = DimensiuneBox * excTxt2 / 100
			dimensiuneText3 = DimensiuneBox * excTxt3 / 100

			' A slot with zero width is suppressed. Slots 2 and 3 get 10 extra twips of object
			' width beyond their share.
			If dimensiuneText1 > 0 Then
				sect.ReportObjects("IDpaginatext1").Width = dimensiuneText1
			Else
				sect.ReportObjects("IDpaginatext1").ObjectFormat.EnableSuppress = True
			End If

			If dimensiuneText2 > 0 Then
				sect.ReportObjects("IDpaginatext2").Width = dimensiuneText2 + 10
			Else
				sect.ReportObjects("IDpaginatext2").ObjectFormat.EnableSuppress = True
			End If

			If dimensiuneText3 > 0 Then
				sect.ReportObjects("IDpaginatext3").Width = dimensiuneText3 + 10
			Else
				sect.ReportObjects("IDpaginatext3").ObjectFormat.EnableSuppress = True
			End If
			'modifica pozitiile
			sect.ReportObjects("IDpaginatext1").Left = 35
			sect.ReportObjects("IDpaginatext2").Left = dimensiuneText1 + 60
			sect.ReportObjects("IDpaginatext3").Left = dimensiuneText1 + dimensiuneText2 + 100
		End If
		' DirectCast needs these named objects to be line objects in the section, or it throws
		' InvalidCastException.
		Dim lnID1 As CrystalDecisions.CrystalReports.Engine.LineObject = DirectCast(sect.ReportObjects("LineID1"), CrystalDecisions.CrystalReports.Engine.LineObject)
		Dim lnID2 As CrystalDecisions.CrystalReports.Engine.LineObject = DirectCast(sect.ReportObjects("LineID2"), CrystalDecisions.CrystalReports.Engine.LineObject)
		Dim lnID3 As CrystalDecisions.CrystalReports.Engine.LineObject = DirectCast(sect.ReportObjects("LineID3"), CrystalDecisions.CrystalReports.Engine.LineObject)

		Dim lnPageId As CrystalDecisions.CrystalReports.Engine.LineObject = DirectCast(sect.ReportObjects("LinePagId"), CrystalDecisions.CrystalReports.Engine.LineObject)
		Dim ln_up As CrystalDecisions.CrystalReports.Engine.LineObject = DirectCast(sect.ReportObjects("LineTop"), CrystalDecisions.CrystalReports.Engine.LineObject)
		Dim ln_down As CrystalDecisions.CrystalReports.Engine.LineObject = DirectCast(sect.ReportObjects("LineBottom"), CrystalDecisions.CrystalReports.Engine.LineObject)
		Dim topBottom As Integer
		' The template style of LineID1 is kept before any change so every visible separator can
		' get it back.
		Dim stilLinie As CrystalDecisions.Shared.LineStyle = lnID1.LineStyle
		If dimensiuneText1 > 0 Then
			topBottom = lnID1.Bottom
			lnID1.Bottom = lnID1.Top
			lnID1.Right = dimensiuneText1 + 45
			lnID1.Left = dimensiuneText1 + 45
			lnID1.Bottom = topBottom
			lnID1.LineStyle = stilLinie
		Else
			' No separator is drawn after an empty slot.
			lnID1.LineStyle = LineStyle.NoLine
		End If
		If dimensiuneText2 > 0 Then
			topBottom = lnID2.Bottom
			lnID2.Bottom = lnID2.Top
			lnID2.Right = dimensiuneText1 + dimensiuneText2 + 75
			lnID2.Left = dimensiuneText1 + dimensiuneText2 + 75
			lnID2.Bottom = topBottom
			lnID2.LineStyle = stilLinie
		Else
			lnID2.LineStyle = LineStyle.NoLine
		End If
		If dimensiuneText3 > 0 Then
			topBottom = lnID3.Bottom
			lnID3.Bottom = lnID3.Top
			lnID3.Right = dimensiuneText1 + dimensiuneText2 + dimensiuneText3 + 135
			lnID3.Left = dimensiuneText1 + dimensiuneText2 + dimensiuneText3 + 135
			lnID3.Bottom = topBottom
			lnID3.LineStyle = stilLinie
		Else
			lnID3.LineStyle = LineStyle.NoLine
		End If

		' The page-identifier line moves to the frame length the same way, and the top and bottom
		' lines are stretched to it.
		Dim divTop As Integer = lnPageId.Bottom
		lnPageId.Bottom = lnPageId.Top
		lnPageId.Right = DimensiuneLungimeChenar
		lnPageId.Left = DimensiuneLungimeChenar
		lnPageId.Bottom = divTop
		lnPageId.LineStyle = stilLinie

		ln_up.Right = DimensiuneLungimeChenar

		ln_down.Right = DimensiuneLungimeChenar

		' Adds 190 twips to the box height. For example, short text only gives 240+190 = 430, long
		' text gives 530+190 = 720, and a 1565-twip image gives 1755.
		Return DimensiuneBoxSubsol + 190
	End Function
	''' <summary>
	''' 
	''' </summary>
	''' <param name="codFisier">cod fisier - coloana codFisier din tabel Fisier</param>
	''' <returns>Text</returns>
	''' <remarks>utilizata in getNrOrdineCapitoleSubcapitole, setTitluRaport </remarks>
	Private Function getDescriereAlternativa(ByVal codFisier As Integer) As String
		' codFisier is an Integer, so it is written into the query as plain digits; the scalar
		' result goes through Optim.getStringValue.
		Dim sComanda As String = ""
		sComanda = "SELECT DescriereAlternativa FROM Fisier WHERE codFisier=" & codFisier.ToString
		Return Optim.getStringValue(utilDB.executeScalar(sComanda))
	End Function

	''' <summary>
	''' Codes 11 and 34 with TipHG "2016" get a fixed two-line title and drop addToTitlu; every
	''' other case gets the file's alternative description followed by addToTitlu. The last two
	''' branches are complementary, so every code gets a title.
	''' </summary>
	Private Sub setTitluRaport(ByVal codFisier As Integer, ByVal addToTitlu As String, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
		'cod fisier=11 - materiale     34 - sume
		If codFisier <> 11 AndAlso codFisier <> 34 Then
			linieOptiuni.TitluRaport = getDescriereAlternativa(codFisier) & addToTitlu
		ElseIf (codFisier = 11 OrElse codFisier = 34) AndAlso linieOptiuni.TipHG <> "2016" Then
			linieOptiuni.TitluRaport = getDescriereAlternativa(codFisier) & addToTitlu
		ElseIf (codFisier = 11 OrElse codFisier = 34) AndAlso linieOptiuni.TipHG = "2016" Then
			linieOptiuni.TitluRaport = "Lista" & vbCrLf & "cu cantitatile de utilaje si echipamente tehnologice, inclusiv dotari si active necorporale"
		End If
		' The date suffix is added only when Data_Afisare is on and _coduriDecont is not empty,
		' and never for codes 11 and 34. Format "d" gives the short date of the current culture.
		If linieOptiuni.Data_Afisare = True AndAlso _coduriDecont.Length > 0 AndAlso codFisier<>11 AndAlso codFisier<>34 Then
			linieOptiuni.TitluRaport = linieOptiuni.TitluRaport & " la date de " & Format$(linieOptiuni.Data_intocmirii, "d")
		End If
	End Sub
	''' <summary>
	''' coduriDeviz and coduriDecont are written directly into IN(...), so they must be non-empty,
	''' comma-separated code lists. All updates run through the caller's cmm.
	''' </summary>
	Private Sub ModificaExpandatGrupResursaOfertare(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByRef cmm As SqlCommand, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
		'actualizeaza continutul GrupResursa.Expandat pal grupuri de resurse adaugate in deviz, 
		'pentru rapoarte grupate pe grupuri resurse
		Dim sSql As String
		' A non-empty decont list updates the decont tables; otherwise the deviz tables are
		' updated.
		If coduriDecont.Length > 0 Then
			'Expandat	
			sSql = "	UPDATE Link_Decont_GrupResursaDecont" & vbCrLf &
			  "	SET Expandat = CAST(" & -CInt(linieOptiuni.Detalii_Norma_compusa_Afisare = True) & " AS BIT)" & vbCrLf &
			  "	FROM Link_Decont_GrupResursaDecont INNER JOIN" & vbCrLf &
			  "        GrupResursaDecont ON Link_Decont_GrupResursaDecont.codDecont = GrupResursaDecont.codDecont AND " & vbCrLf &
			  "                             Link_Decont_GrupResursaDecont.codDeviz = GrupResursaDecont.codDeviz AND " & vbCrLf &
			  "                             Link_Decont_GrupResursaDecont.codGrupResursa = GrupResursaDecont.codGrupResursa AND " & vbCrLf &
			  "                             Link_Decont_GrupResursaDecont.PozitieInDeviz = GrupResursaDecont.PozitieInDeviz" & vbCrLf &
			  "	WHERE GrupResursaDecont.Tip = 'NC' AND GrupResursaDecont.codDeviz IN(" & coduriDeviz & ") AND GrupResursaDecont.codDecont IN(" & coduriDecont & ")"
			' 'NC' groups take their Expandat value from the compound-norm details flag.
			utilDB.executeNonQuery(sSql, cmm)
			'
			sSql = "	UPDATE Link_Decont_GrupResursaDecont" & vbCrLf &
			  "	SET Expandat = CAST(" & -CInt(linieOptiuni.Detalii_Reteta_articole_Afisare = True) & " AS BIT)" & vbCrLf &
			  "	FROM Link_Decont_GrupResursaDecont INNER JOIN" & vbCrLf &
			  "        GrupResursaDecont ON Link_Decont_GrupResursaDecont.codDecont = GrupResursaDecont.codDecont AND " & vbCrLf &
			  "                             Link_Decont_GrupResursaDecont.codDeviz = GrupResursaDecont.codDeviz AND " & vbCrLf &
			  "                             Link_Decont_GrupResursaDecont.codGrupResursa = GrupResursaDecont.codGrupResursa AND " & vbCrLf &
			  "                             Link_Decont_GrupResursaDecont.PozitieInDeviz = GrupResursaDecont.PozitieInDeviz" & vbCrLf &
			  "	WHERE GrupResursaDecont.Tip = 'A' AND GrupResursaDecont.codDeviz IN(" & coduriDeviz & ") AND GrupResursaDecont.codDecont IN(" & coduriDecont & ")"
			' 'A' groups take their Expandat value from the article-recipe details flag.
			utilDB.executeNonQuery(sSql, cmm)

			'GrupResursaParinti
			sSql = "	UPDATE GrupResursaParintiDecont" & vbCrLf &
				"	SET Expandat = CAST(" & -CInt(linieOptiuni.Detalii_Reteta_articole_Afisare = True) & " AS bit)" & vbCrLf &
				"	FROM GrupResursaDecont INNER JOIN" & vbCrLf &
				"        GrupResursaParintiDecont ON GrupResursaDecont.codDecont = GrupResursaParintiDecont.codDecont AND " & vbCrLf &
				"                                    GrupResursaDecont.codDeviz = GrupResursaParintiDecont.codDeviz AND " & vbCrLf &
				"                                    GrupResursaDecont.codGrupResursa = GrupResursaParintiDecont.codGrupResursa AND " & vbCrLf &
				"                                    GrupResursaDecont.PozitieInDeviz = GrupResursaParintiDecont.PozitieInDeviz" & vbCrLf &
				"	WHERE GrupResursaDecont.Tip = 'A' AND GrupResursaDecont.codDeviz IN(" & coduriDeviz & ") AND GrupResursaDecont.codDecont IN(" & coduriDecont & ")"
			' Parent rows of 'A' groups get the same recipe flag, joined on decont, deviz, group
			' and position.
			utilDB.executeNonQuery(sSql, cmm)
		Else
			'Expandat	
			sSql = "	UPDATE Link_Deviz_GrupResursa" & vbCrLf &
				"	SET Expandat = CAST(" & -CInt(linieOptiuni.Detalii_Norma_compusa_Afisare = True) & " AS BIT)" & vbCrLf &
				"	FROM Link_Deviz_GrupResursa INNER JOIN" & vbCrLf &
				"       GrupResursa ON Link_Deviz_GrupResursa.codDeviz = GrupResursa.codDeviz AND " & vbCrLf &
				"       Link_Deviz_GrupResursa.codGrupResursa = GrupResursa.codGrupResursa AND " & vbCrLf &
				"       Link_Deviz_GrupResursa.PozitieInDeviz = GrupResursa.PozitieInDeviz" & vbCrLf &
				"	WHERE GrupResursa.Tip = 'NC' AND GrupResursa.codDeviz IN(" & coduriDeviz & ")"
			' Deviz variant: 'NC' links take the compound-norm flag, joined on deviz, group and
			' position only.
			utilDB.executeNonQuery(sSql, cmm)
			'
			sSql = "	UPDATE Link_Deviz_GrupResursa" & vbCrLf &
				"	SET Expandat = CAST(" & -CInt(linieOptiuni.Detalii_Reteta_articole_Afisare = True) & " AS BIT)" & vbCrLf &
				"	FROM Link_Deviz_GrupResursa INNER JOIN" & vbCrLf &
				"       GrupResursa ON Link_Deviz_GrupResursa.codDeviz = GrupResursa.codDeviz AND " & vbCrLf &
				"       Link_Deviz_GrupResursa.codGrupResursa = GrupResursa.codGrupResursa AND " & vbCrLf &
				"       Link_Deviz_GrupResursa.PozitieInDeviz = GrupResursa.PozitieInDeviz" & vbCrLf &
				"	WHERE GrupResursa.Tip = 'A' AND GrupResursa.codDeviz IN(" & coduriDeviz & ")"
			' 'A' links take the recipe flag.
			utilDB.executeNonQuery(sSql, cmm)
			'GrupResursaParinti
			sSql = "	UPDATE GrupResursaParinti" & vbCrLf &
				"	SET Expandat = CAST(" & -CInt(linieOptiuni.Detalii_Reteta_articole_Afisare = True) & " AS bit)" & vbCrLf &
				"	FROM GrupResursa INNER JOIN" & vbCrLf &
				"       GrupResursaParinti ON GrupResursa.codDeviz = GrupResursaParinti.codDeviz AND " & vbCrLf &
				"       GrupResursa.codGrupResursa = GrupResursaParinti.codGrupResursa AND " & vbCrLf &
				"       GrupResursa.PozitieInDeviz = GrupResursaParinti.PozitieInDeviz" & vbCrLf &
				"	WHERE GrupResursa.Tip = 'A' AND GrupResursa.codDeviz IN(" & coduriDeviz & ")"
			' Parent rows of 'A' groups in the chosen devize get the recipe flag.
			utilDB.executeNonQuery(sSql, cmm)
		End If
	End Sub

End Class
