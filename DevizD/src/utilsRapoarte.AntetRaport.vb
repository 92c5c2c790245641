' Widens Crystal Reports sections by a horizontal difference and fills the header tables of the
' shared report DataSet _DSRap. formatsectiuneRaport grows objects whose names contain "right" and
' shifts or splits objects whose names contain "left". Fill_AntetRaport climbs the Structura tree
' from _codStructuraSursa and writes a single AntetRaport row with the investment, object,
' estimate and party names, and it also fills euro-rate and separator fields on the options row.
' Fill_ElementeAntet then loads the configurable header elements and must run after
' Fill_AntetRaport, because its value step reads the first AntetRaport row. Option Compare Text
' makes the = string tests in this file case-insensitive.
Option Compare Text

Imports DevizD.Ingineria
Imports GarneTo.Utilitare
Imports GarneTo
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate

Partial Public Class utilsRapoarte

#Region "   ---   Variabile   ---"
#End Region

#Region "   ---   Metode   ---"
    ''' <summary>
    ''' Adjusts every object in one section by diferentaLRLandscape units. A name may contain both
    ''' markers, and then the object is both resized and moved. Any exception for an object is
    ''' caught, so the loop always goes on to the next object.
    ''' </summary>
    Private Sub formatsectiuneRaport(ByRef sectiune As CrystalDecisions.CrystalReports.Engine.Section, ByVal diferentaLRLandscape As Integer)
        Dim o As CrystalDecisions.CrystalReports.Engine.ReportObject
        For Each o In sectiune.ReportObjects
            Dim obiectRaport As CrystalDecisions.CrystalReports.Engine.ReportObject = o
            ' Objects whose names contain neither marker keep their position and size.
            If obiectRaport.Name.Contains("right") Or obiectRaport.Name.Contains("left") Then
                Try
                    If obiectRaport.Name.Contains("right") Then
                        ' For "right" objects, boxes and lines move their Right edge, while text
                        ' and field objects grow in Width. Both keep the left edge fixed.
                        Select Case obiectRaport.Kind
                            Case CrystalDecisions.Shared.ReportObjectKind.BoxObject
                                Dim caseta As CrystalDecisions.CrystalReports.Engine.BoxObject = obiectRaport
                                caseta.Right += diferentaLRLandscape
                            Case CrystalDecisions.Shared.ReportObjectKind.TextObject
                                Dim obiectText As CrystalDecisions.CrystalReports.Engine.TextObject = obiectRaport
                                obiectText.Width += diferentaLRLandscape
                            Case CrystalDecisions.Shared.ReportObjectKind.LineObject
                                Dim linie As CrystalDecisions.CrystalReports.Engine.LineObject = obiectRaport
                                linie.Right += diferentaLRLandscape
                            Case CrystalDecisions.Shared.ReportObjectKind.FieldObject
                                Dim Field As CrystalDecisions.CrystalReports.Engine.FieldObject = obiectRaport
                                Field.Width += diferentaLRLandscape
                            Case Else
                                ' Any other kind of object under a "right" name is not resized,
                                ' and its kind is shown in a message box.
                                MessageBox.Show(obiectRaport.Kind.ToString())
                        End Select
                    End If

                    If obiectRaport.Name.Contains("left") Then
                        Dim nameObj As String = obiectRaport.Name
                        Dim nrElemente As Integer = 1
                        Dim impartire As Integer = 1
                        Dim latimeInitiala As Integer = obiectRaport.Width
                        Dim deplasareLeft As Integer = diferentaLRLandscape

                        ' A name may carry two digits after "left", where the first is the number
                        ' of parts and the second is this object's part. For example, "left32"
                        ' with a difference of 300 gives a width of 300/3=100 and a shift of
                        ' 100*(2-1)=100. Without the digits, the object moves by the full
                        ' difference and keeps its width.
                        If obiectRaport.Name.IndexOf("left") + "left".Length < obiectRaport.Name.Length AndAlso (IsNumeric(obiectRaport.Name.Substring(obiectRaport.Name.IndexOf("left") + "left".Length, 1))) Then
                            nrElemente = CInt(obiectRaport.Name.Substring(obiectRaport.Name.IndexOf("left") + "left".Length, 1))
                            ' The second digit is read only when the first is numeric. If it is
                            ' missing, Substring throws, and the Catch marks the object.
                            impartire = CInt(obiectRaport.Name.Substring(obiectRaport.Name.IndexOf("left") + "left".Length + 1, 1))
                            ' The Double quotient is rounded when it is stored in the Integer.
                            ' With 200 split into 3 parts, 66.67 becomes 67.
                            latimeInitiala = diferentaLRLandscape / nrElemente
                            deplasareLeft = latimeInitiala * (impartire - 1)
                        End If

                        Select Case obiectRaport.Kind
                            Case CrystalDecisions.Shared.ReportObjectKind.LineObject
                                Dim linie As CrystalDecisions.CrystalReports.Engine.LineObject = obiectRaport
                                ' A line with equal Left and Right is vertical. It is collapsed to
                                ' its top point before both edges are shifted. Its saved Bottom
                                ' and LineStyle are then put back, so it keeps its length and
                                ' style at the new x position.
                                If linie.Right = linie.Left Then
                                    Dim vLineStyle As CrystalDecisions.Shared.LineStyle = CType(linie.LineStyle, CrystalDecisions.Shared.LineStyle)
                                    Dim vBottom As Integer = CType(linie.Bottom, Integer)
                                    linie.Bottom = linie.Top
                                    linie.Right += deplasareLeft
                                    linie.Left += deplasareLeft
                                    linie.Bottom = vBottom
                                    linie.LineStyle = vLineStyle
                                Else
                                    ' Other lines move only their left edge, set through the base
                                    ' ReportObject.
                                    CType(linie, CrystalDecisions.CrystalReports.Engine.ReportObject).Left += deplasareLeft
                                End If

                            Case CrystalDecisions.Shared.ReportObjectKind.FieldObject
                                Dim Field As CrystalDecisions.CrystalReports.Engine.FieldObject = obiectRaport
                                Field.Left += deplasareLeft
                                ' Split fields and texts take the computed part width. Without
                                ' digits in the name, this is their own original width, so only
                                ' the shift applies.
                                CType(CType(obiectRaport, CrystalDecisions.CrystalReports.Engine.FieldObject), CrystalDecisions.CrystalReports.Engine.ReportObject).Width = latimeInitiala
                            Case CrystalDecisions.Shared.ReportObjectKind.TextObject
                                Dim obiectText As CrystalDecisions.CrystalReports.Engine.TextObject = obiectRaport
                                obiectText.Left += deplasareLeft
                                CType(CType(obiectRaport, CrystalDecisions.CrystalReports.Engine.TextObject), CrystalDecisions.CrystalReports.Engine.ReportObject).Width = latimeInitiala
                            Case Else
                                obiectRaport.Left += deplasareLeft
                        End Select
                    End If
                Catch ex As Exception
                    ' A red border marks in the rendered report any object that could not be
                    ' adjusted.
                    obiectRaport.Border.BorderColor = Color.Red
                End Try
            End If
        Next
    End Sub
#End Region

#Region "   ---   Antet   ---"
    ''' <summary>
    ''' Builds the single AntetRaport row from the Structura node and its ancestors, applying the
    ''' display flags in linieOptiuni. It also writes the euro rate, its formatted text, the number
    ''' separators and the page total back into linieOptiuni.
    ''' </summary>
    Private Sub Fill_AntetRaport(ByVal cmm As SqlClient.SqlCommand, ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        _DSRap.AntetRaport.Clear()

        Dim li As DSRapoarte.AntetRaportRow = _DSRap.AntetRaport.NewAntetRaportRow
        ' The row is added before any of its fields are set, so later steps can read it from the
        ' table even if filling stops part-way.
        _DSRap.AntetRaport.AddAntetRaportRow(li)

        Dim tmpb As Boolean = False
        ' The connection is opened here only when it was closed. The Finally block closes it only
        ' in that case, so a caller's open connection stays open.
        If cmm.Connection.State = ConnectionState.Closed Then
            tmpb = True
            cmm.Connection.Open()
        End If
        Try

        Dim codStructura As Long = _codStructuraSursa
        Dim nivelStructura As Long = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura, cmm))
        ' Levels 1002 and 1009 climb one parent. Levels 1201-1205, 1301-1305, 1401-1405 and
        ' 1451-1455 climb two parents. The header is then built from that ancestor's data.
        If (nivelStructura = 1002 OrElse nivelStructura = 1009) Then
            codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, cmm))
        ElseIf (nivelStructura > 1200 And nivelStructura < 1206) Or (nivelStructura > 1300 And nivelStructura < 1306) Then
            codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, cmm))
            codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, cmm))
        ElseIf (nivelStructura > 1450 And nivelStructura < 1456) Or (nivelStructura > 1400 And nivelStructura < 1406) Then
            codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, cmm))
            codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, cmm))
        End If
        ' The ancestor codes, joined with the node's own code, form the comma list used in the IN
        ' clause below.
        Dim coduriStructuri As String = UtilInv.getCoduriStructuriParinte(codStructura.ToString, Nothing)
        If coduriStructuri.Length > 0 Then coduriStructuri &= ", "
        coduriStructuri &= codStructura

        Dim dacbStr As New SqlClient.SqlDataAdapter(cmm)
        ' Only rows from level 100 upward are loaded. NrFaza is always selected as 0.
        dacbStr.SelectCommand.CommandText = ControlChars.Tab & "SELECT S.codStructura AS codNod, S.codParinte, S.Nivel, S.Denumire, S.Simbol, " & ControlChars.CrLf & _
                                            ControlChars.Tab & ControlChars.Tab & "S.WBS, S.Pozitie, S.TIP_WBS, S.WBS_Obiect, S.WBS_Deviz, " & ControlChars.CrLf & _
                                            ControlChars.Tab & ControlChars.Tab & "S.titluProiect, S.nrProiect, S.titluPlansa, S.nrPlansa, S.Faza, 0 AS NrFaza, " & ControlChars.CrLf & _
                                            "       S.codCategorieLucrari, S.CategorieLucrari, S.codCPV, S.CPV, " & ControlChars.CrLf & _
                                            ControlChars.Tab & ControlChars.Tab & "S.Beneficiar, S.Executant, S.Proiectant" & ControlChars.CrLf & _
                                            ControlChars.Tab & "FROM Structura AS S " & ControlChars.CrLf & _
                                            "   WHERE S.codStructura IN(" & coduriStructuri & ") AND S.Nivel>=" & 100

        Dim dtbStr As New TreeViewSourceDataTable()
        dtbStr.Clear()
        dacbStr.Fill(dtbStr)

        Dim Antet As String = ""
        Dim AntetImagine As String = ""

        Dim wbsPtDenumire As String = ""

        With li
            .Obiect = ""
            .Antemasurator = ""
            .Deviz = ""
            .Decont = ""
            .ListaEchipamente = ""
        End With


        Dim drBStr As TreeViewSourceRow
        ' Rows are walked in ascending Nivel order. NumeTab is rewritten on each pass, so the
        ' last, deepest row decides the tab name.
        For Each drBStr In dtbStr.Select("", "Nivel")
            Dim wbsPunctDenumire As String = ""

            Dim Pozitie As String = drBStr("Pozitie").ToString
            ' With WBS display on and a WBS value such as "A1" with Denumire "Hala", the label
            ' becomes "[A1] - Hala". Otherwise the label is just the Denumire, and the tab name
            ' uses "[Pozitie] - ".
            If CBool(linieOptiuni("Simbol_investitie(WBS)_Afisare")) AndAlso drBStr("WBS").ToString.Trim.Length > 0 Then
                If wbsPtDenumire.Length > 0 Then wbsPtDenumire &= "."
                wbsPtDenumire = drBStr("WBS").ToString
                wbsPunctDenumire &= "[" & wbsPtDenumire & "] - "
            End If
            _rezultatRaport.NumeTab = wbsPunctDenumire
            If _rezultatRaport.NumeTab = "" Then
                _rezultatRaport.NumeTab = "[" & drBStr("Pozitie").ToString & "] - "
            End If
            wbsPunctDenumire &= drBStr("Denumire").ToString

            ' Each level fills one header field. Levels 101-1000 all map to Obiect, and 1002 and
            ' 1009 both map to Decont. Other levels are ignored, so a field whose level is absent
            ' stays as the empty string set above.
            If CInt(drBStr("Nivel")) = 100 Then
                li.Investitie = wbsPunctDenumire
            ElseIf CInt(drBStr("Nivel")) > 100 And CInt(drBStr("Nivel")) <= 1000 Then
                li.Obiect = wbsPunctDenumire
            ElseIf CInt(drBStr("Nivel")) = 1005 Then
                li.Antemasurator = wbsPunctDenumire
            ElseIf CInt(drBStr("Nivel")) = 1001 Then
                li.Deviz = wbsPunctDenumire
            ElseIf CInt(drBStr("Nivel")) = 1002 Then
                li.Decont = wbsPunctDenumire
            ElseIf CInt(drBStr("Nivel")) = 1009 Then
                li.Decont = wbsPunctDenumire
            ElseIf CInt(drBStr("Nivel")) = 1008 Then
                li.ListaEchipamente = wbsPunctDenumire
            End If
        Next

        Dim linTitlu1 As String = "________________________________________"
        Dim linTitluLung1 As String = "__________________"


        ' Party, project, sheet, phase, category and CPV values come from the climbed node itself,
        ' looked up by its code among the loaded rows.
        Dim drV As TreeViewSourceRow = dtbStr.FindBycodNod(codStructura)
        With li
            ' Each field follows the same rule: empty when its display flag is off, the stored
            ' value when present, and an underscore placeholder line for manual filling when
            ' empty.
            If linieOptiuni.Beneficiar_Afisare Then
                If Optim.getStringValue(drV("Beneficiar")).Trim.Length > 0 Then
                    .Beneficiar = Optim.getStringValue(drV("Beneficiar"))
                Else
                    .Beneficiar = linTitlu1
                End If
            Else
                .Beneficiar = ""
            End If
            If linieOptiuni.Executant_Afisare Then
                If Optim.getStringValue(drV("Executant")).Trim.Length > 0 Then
                    .Executant = Optim.getStringValue(drV("Executant"))
                Else
                    .Executant = linTitlu1
                End If
            Else
                .Executant = ""
            End If
            If linieOptiuni.Proiectant_Afisare Then
                If Optim.getStringValue(drV("Proiectant")).Trim.Length > 0 Then
                    .Proiectant = Optim.getStringValue(drV("Proiectant"))
                Else
                    .Proiectant = linTitlu1
                End If
            Else
                .Proiectant = ""
            End If

            If linieOptiuni.Proiect_Afisare Then
                If drV("titluProiect").ToString.Trim.Length > 0 Then
                    .Proiect = drV("titluProiect").ToString
                    .NrProiect = drV("nrProiect").ToString
                Else
                    .Proiect = linTitluLung1
                    .NrProiect = "___"
                End If
            Else
                .Proiect = ""
                .NrProiect = ""
            End If
            If linieOptiuni.Plansa_Afisare Then
                If drV("titluPlansa").ToString.Trim.Length > 0 Then
                    .Plansa = drV("titluPlansa").ToString
                    .NrPlansa = drV("nrPlansa").ToString
                Else
                    .Plansa = linTitluLung1
                    .NrPlansa = "___"
                End If
            Else
                .Plansa = ""
                .NrPlansa = ""
            End If
            If linieOptiuni.Faza_Afisare Then
                If drV("Faza").ToString.Trim.Length > 0 Then
                    .Faza = drV("Faza").ToString
                    .NrFaza = drV("NrFaza").ToString
                Else
                    .Faza = linTitluLung1
                    .NrFaza = "___"
                End If
            Else
                .Faza = ""
                .NrFaza = ""
            End If


            If linieOptiuni.Categorie_de_lucrari_Afisare Then
                If drV("codCategorieLucrari").ToString.Trim.Length > 0 OrElse _
                    drV("CategorieLucrari").ToString.Trim.Length > 0 Then
                    ' Code and name are joined by a space and trimmed, so a missing half leaves no
                    ' stray space.
                    .CategoriaDeLucrari = Trim(drV("codCategorieLucrari").ToString & " " & drV("CategorieLucrari").ToString)
                Else
                    .CategoriaDeLucrari = linTitluLung1
                End If
            Else
                .CategoriaDeLucrari = ""
            End If

            If linieOptiuni.CPV_Afisare Then
                If drV("codCPV").ToString.Trim.Length > 0 OrElse _
                    drV("CPV").ToString.Trim.Length > 0 Then
                    .CPV = Trim(drV("codCPV").ToString & " " & drV("CPV").ToString)
                Else
                    .CPV = linTitluLung1
                End If
            Else
                .CPV = ""
            End If


            ' The rate defaults to 1 and the date to today when the node has none. These two
            ' queries call executeScalar without the command.
            linieOptiuni.CursEuro = Optim.getDecimalValue(Utilitare.utilDB.executeScalar("SELECT CursEuro FROM Structura WHERE codStructura=" & codStructura), 1)
            linieOptiuni.DataCurs = Optim.getDateValue(Utilitare.utilDB.executeScalar("SELECT DataCurs FROM Structura WHERE codStructura=" & codStructura), Today)

            Dim formatZecimale As String = ""
            Dim j As Long
            ' One "0" is added per configured decimal. For example, 4 decimals gives the format
            ' "#,###.0000", so 4.98765 is shown as "4.9877".
            For j = 1 To linieOptiuni.Numar_zecimale_afisat_Curs_euro
                formatZecimale &= "0"
            Next
            linieOptiuni.CursEuroString = Format(linieOptiuni.CursEuro, "#,###." & formatZecimale)
            linieOptiuni.DataCursString = Format(linieOptiuni.DataCurs, "d")

            linieOptiuni.SeparatorZecimal = Optim.getSeparatorZecimal
            linieOptiuni.SeparatorMii = Optim.getSeparatorMii
            ' The report needs distinct, non-blank decimal and thousands separators, so missing or
            ' equal ones stop the fill with an exception. The Finally block still closes a
            ' connection opened here.
            If (linieOptiuni.SeparatorZecimal.Trim = "" OrElse linieOptiuni.SeparatorMii.Trim = "") Then
                Throw New Exception("Setarile sistemului de operare referitoare la formatarea numerelor," & Chr(13) & Chr(10) & _
                                    "respectiv separatorul zecimal sau de mii sunt eronati sau nu sunt setati !" & Chr(13) & Chr(10) & _
                                    "Fie ii remediati din <Control Panel > Region and Language>, fie apelati la Garneto sa va traducem acest mesaj.")
            End If
            If (linieOptiuni.SeparatorZecimal.Trim = linieOptiuni.SeparatorMii.Trim) Then
                Throw New Exception("Setarile sistemului de operare referitoare la formatarea numerelor," & Chr(13) & Chr(10) & _
                                    "respectiv separatorul zecimal si cel de mii sunt reprezentati de acelasi separator !" & Chr(13) & Chr(10) & _
                                    "Fie ii remediati din <Control Panel > Region and Language>, fie apelati la Garneto sa va traducem acest mesaj.")
            End If

            If linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare Then
                ' The page total is rounded to a whole number and is set only when page numbering
                ' with total is shown.
                linieOptiuni.NumarPaginiTotale = Math.Round(_nrPaginiTotate)
            End If

        End With
        Finally
            If tmpb Then cmm.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads ElementeAntetRaport with the visible header-element options, then sets names and
    ''' visibility and copies the values from the AntetRaport row. That last step needs the row
    ''' Fill_AntetRaport created.
    ''' </summary>
    Private Sub Fill_ElementeAntet(ByVal cmm As SqlClient.SqlCommand, ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        _DSRap.ElementeAntetRaport.Clear()

        Dim tmpb As Boolean = False
        If cmm.Connection.State = ConnectionState.Closed Then
            tmpb = True
            cmm.Connection.Open()
        End If
        Try
        Dim strcmm As String = ""
        Dim daOptAnt As New SqlClient.SqlDataAdapter(cmm)

        ' A tip 3 option gives the visibility flag name. The tip 7 option gives the element name,
        ' taken from the dependent option OS when a dependency row exists. Every row starts hidden
        ' with codFisier -1. An option with several dependencies yields one row per dependency.
        strcmm = " SELECT -1 As codFisier, OP.Pozitie, OP.Denumire As TipElement, '' AS DenumireElement, CAST(0 as Bit) As Vizibil, " & ControlChars.CrLf & _
                     "        (CASE WHEN OP.tip=3 THEN OP.codOptiune ELSE NULL END) As codOptiuneVizibilitateElement, " & ControlChars.CrLf & _
                     "        (CASE WHEN OP.tip=3 THEN OP.CorespondentLinie ELSE NULL END) As DenumireOptiuneVizibilitate, " & _
                     "       (CASE WHEN D.codOptiuneParinte IS NULL  " & ControlChars.CrLf & _
                       "                   THEN (CASE WHEN OP.tip=7 THEN OP.codOptiune ELSE NULL END) " & ControlChars.CrLf & _
                       "                   ELSE (CASE WHEN OS.tip=7 THEN OS.codOptiune ELSE NULL END) " & ControlChars.CrLf & _
                       "                   END)  As codOptiuneDenumireElement,  " & ControlChars.CrLf & _
                     "        (CASE WHEN D.codOptiuneParinte IS NULL  " & ControlChars.CrLf & _
                       "                   THEN (CASE WHEN OP.tip=7 THEN OP.CorespondentLinie ELSE NULL END) " & ControlChars.CrLf & _
                       "                   ELSE (CASE WHEN OS.tip=7 THEN OS.CorespondentLinie ELSE NULL END) " & ControlChars.CrLf & _
                       "                   END)  As DenumireOptiune  " & ControlChars.CrLf & _
                    " FROM OptiuniRap OP " & ControlChars.CrLf & _
                    "        LEFT JOIN DependenteSablonOptiuniRaportare D " & ControlChars.CrLf & _
                    "            ON OP.codOptiune=D.codOptiuneParinte" & ControlChars.CrLf & _
                    "       LEFT JOIN OptiuniRap                       OS" & ControlChars.CrLf & _
                    "            ON D.codOptiune=OS.codOptiune" & ControlChars.CrLf & _
                    " WHERE OP.Vizibil=1 AND OP.TipOptiune LIKE '%_EANT_%'"
        daOptAnt.SelectCommand.CommandText = strcmm
        daOptAnt.Fill(_DSRap.ElementeAntetRaport)

        ' Names and visibility must be set first, because the value step only ever switches
        ' elements off.
        incarcaDenumireVizibilitateElementeAntet(linieOptiuni)
        incarcaValoriElementeAntet(linieOptiuni)

        Finally
            If tmpb Then cmm.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Each element's name is read from the linieOptiuni column named by DenumireOptiune. An
    ''' element with a visibility option is shown only if that option is true and the name is
    ''' non-empty. One without a visibility option is shown when its name option exists in
    ''' OptiuniRap.
    ''' </summary>
    Private Sub incarcaDenumireVizibilitateElementeAntet(ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim dr As DataRow
        For Each dr In _DSRap.ElementeAntetRaport.Rows
            dr("DenumireElement") = Optim.getStringValue(linieOptiuni(dr("DenumireOptiune").ToString))
            If Optim.getStringValue(dr("DenumireOptiuneVizibilitate")) <> "" AndAlso Optim.getBoolValue(linieOptiuni(dr("DenumireOptiuneVizibilitate").ToString)) _
                AndAlso Optim.getStringValue(dr("DenumireElement")) <> "" Then
                dr("Vizibil") = True
            ElseIf Optim.getStringValue(dr("DenumireOptiuneVizibilitate")) <> "" OrElse _DSRap.OptiuniRap.Select("codOptiune=" & dr("codOptiuneDenumireElement").ToString).Length <= 0 Then
            Else
                dr("Vizibil") = True
            End If
            ' The element's position is replaced by the Pozitie of its name option in OptiuniRap.
            dr("Pozitie") = _DSRap.OptiuniRap.Select("codOptiune=" & dr("codOptiuneDenumireElement").ToString)(0)("Pozitie")
        Next
    End Sub

    ''' <summary>
    ''' Copies header values into elements by matching DenumireOptiune. Obiect, Antemasurator,
    ''' Deviz, ListaEchipamente, Categoria and CPV elements are hidden when their value is empty.
    ''' Investitie and the three parties keep their visibility even when empty.
    ''' </summary>
    Private Sub incarcaValoriElementeAntet(ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        ' Uses the first AntetRaport row, the single row Fill_AntetRaport adds.
        Dim drvAntet As DSRapoarte.AntetRaportRow = _DSRap.AntetRaport.Select()(0)
        Dim drE As DataRow
        For Each drE In _DSRap.ElementeAntetRaport.Rows
            If drE("DenumireOptiune").ToString = "Investitia_Text" Then
                drE("ValoareElement") = drvAntet.Investitie
            End If
            If drE("DenumireOptiune").ToString = "Obiectul_Text" Then
                drE("ValoareElement") = drvAntet.Obiect
                If drE("ValoareElement").ToString = "" Then drE("Vizibil") = False
            End If
            If drE("DenumireOptiune").ToString = "Antemasuratoare_Text" Then
                drE("ValoareElement") = drvAntet.Antemasurator
                If drE("ValoareElement").ToString = "" Then drE("Vizibil") = False
            End If
            If drE("DenumireOptiune").ToString = "Devizul_Text" Then
                drE("ValoareElement") = drvAntet.Deviz
                If drE("ValoareElement").ToString = "" Then drE("Vizibil") = False
            End If
            If drE("DenumireOptiune").ToString = "Lista_echipamente_Text" Then
                drE("ValoareElement") = drvAntet.ListaEchipamente
                If drE("ValoareElement").ToString = "" Then drE("Vizibil") = False
            End If
            ' Party values may be the placeholder line or an empty string, depending on the
            ' display flags already applied in Fill_AntetRaport.
            If drE("DenumireOptiune").ToString = "Beneficiar_Text" Then
                drE("ValoareElement") = drvAntet.Beneficiar
            End If
            If drE("DenumireOptiune").ToString = "Proiectant_Text" Then
                drE("ValoareElement") = drvAntet.Proiectant
            End If
            If drE("DenumireOptiune").ToString = "Executant_Text" Then
                drE("ValoareElement") = drvAntet.Executant
            End If

            ' Category and CPV hide only on an empty string, which Fill_AntetRaport produces when
            ' their display flag is off. A placeholder line keeps them visible.
            If drE("DenumireOptiune").ToString = "Categoria_de_lucrari_Text" Then
                drE("ValoareElement") = drvAntet.CategoriaDeLucrari
                If drE("ValoareElement").ToString = "" Then drE("Vizibil") = False
            End If

            If drE("DenumireOptiune").ToString = "CPV_Text" Then
                drE("ValoareElement") = drvAntet.CPV
                If drE("ValoareElement").ToString = "" Then drE("Vizibil") = False
            End If
        Next
    End Sub

#End Region


End Class
