' Turns a structure node into the comma-separated lists of deviz and decont codes that report
' queries filter on, and sets up a report helper whose options dataset is filled for a given
' structure and file. The shared getCoduriDeviz reads the node's Nivel, picks a lookup path for
' that level, and writes any decont codes it finds back through its ByRef argument; the instance
' overload sends that output into _coduriDecont. The main constructor finds the project that owns
' the source structure and loads its three rounding flags, and it must run FillParametriRapoarte
' before it edits the first OptiuniRaportare row. formatareIdentificatorAntet then checks the
' report object against the class expected for the report symbol and resizes its page identifier
' subreport. Option Compare Text makes every string comparison here case-insensitive, including
' the Select Case labels.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilDB
Imports DevizD.Optiuni

Partial Public Class utilsRapoarte
    Private _DezactiveazaOptiuneIncludeSporuriArticol As Boolean = True
    Private _rezultatRaport As New RezultatRaport
#Region "Rapoarte"

    ''' <summary>
    ''' Structure node the reports are built for; getCoduriDeviz() reads it to resolve the deviz
    ''' codes.
    ''' </summary>
    Private _codStructura As Long = 0
    ''' <summary>
    ''' Structure the options are loaded from; the main constructor also walks up from it to find
    ''' _codStructuraProiect.
    ''' </summary>
    Private _codStructuraSursa As Long = 0
    ''' <summary>
    ''' Project structure found from _codStructuraSursa; only the first constructor sets it, and the
    ''' others leave it at 0.
    ''' </summary>
    Private _codStructuraProiect As Long = 0
    ''' <summary>
    ''' The first constructor reads these rounding flags from the project's Structura row; the other
    ''' constructors leave them False. _CalculRotunjitExtrase picks the rounded layouts for C6, C7
    ''' and C8.
    ''' </summary>
    Private _CalculRotunjit As Boolean = False
    Private _CalculRotunjitExtrase As Boolean = False
    Private _CalculRotunjitNC As Boolean = False
    ''' <summary>
    ''' Decont codes written back by getCoduriDeviz(); cleared to empty when the node's level is not
    ''' a decont level.
    ''' </summary>
    Private _coduriDecont As String = ""
    ''' <summary>
    ''' Captured from utilDB when the instance is created, so a later change to the shared string
    ''' does not reach this instance.
    ''' </summary>
    Private _DataBaseConnectionString As String = utilDB.dataBaseConnectionString
    Private _spatiiIncrementDenumire As String = "    "
    Private _exportRaptDinDosRap As Boolean = False
    Public _codDeviz As Long = 0
    Public _coduriGrupResursa As String = String.Empty
    Public _PozitieInDeviz As Long = 0
    Public _deschisDinPM As Boolean = False

    ''' <summary>
    ''' Returns codStructura followed by the codes getCoduriSubStructuri returns under a Nivel
    ''' filter: NivelObiectv_100, anything strictly between it and NivelDeviz_1001, NivelDeviz_1001
    ''' itself, or NivelSituatii_Plata_1008. The root always comes first. If the lookup returns "7,
    ''' 9" for root 5, the result is "5, 7, 9"; if it returns nothing, the result is just "5".
    ''' </summary>
    Private Shared Function getCoduriStructuri_InvObDevEchip_Fillare(ByVal codStructura As Long) As String
        Dim r As String = codStructura.ToString
        Dim iDevizGeneral As Boolean = False
        Dim iSubObCuValori As Boolean = True
        Dim rez As String = getCoduriSubStructuri(r, iDevizGeneral, iSubObCuValori, "(Nivel=" & enum_NivelStructuri.NivelObiectv_100 & " OR (Nivel>" & enum_NivelStructuri.NivelObiectv_100 & " AND " & "Nivel<" & enum_NivelStructuri.NivelDeviz_1001 & ") OR " & " Nivel=" & enum_NivelStructuri.NivelDeviz_1001 & " OR Nivel=" & enum_NivelStructuri.NivelSituatii_Plata_1008 & ")")
        If rez.Length > 0 Then
            rez = ", " & rez
        End If
        rez = codStructura & rez
        Return rez
    End Function

    ''' <summary>
    ''' Runs the shared lookup on this instance's fields; because both parameters are ByRef,
    ''' _coduriDecont is overwritten with whatever decont codes the lookup resolves.
    ''' </summary>
    Private Function getCoduriDeviz() As String
        Return getCoduriDeviz(_codStructura, _coduriDecont)
    End Function

    ''' <summary>
    ''' Maps a structure node to the deviz codes it covers, chosen by the node's Nivel. Decont
    ''' levels use the latest decont of the node or its parent, cumulative investment levels gather
    ''' every decont under the matching subfolders, the centralizer level uses the latest
    ''' RaportPartial, and every other level gathers the filled substructures. coduriDecont is an
    ''' output; codStructura is ByRef but never changed.
    ''' </summary>
    Public Shared Function getCoduriDeviz(ByRef codStructura As Long, ByRef coduriDecont As String) As String
        Dim r As String = ""
        Dim comanda As String = "SELECT Nivel FROM Structura WHERE codStructura=" & codStructura
        Dim nivel As Long = getLongValue(utilDB.executeScalar(comanda))
        ' A decont node owns its decont rows directly; the highest codDecont is taken as the
        ' current one.
        If nivel = enum_NivelStructuri.DecontDeviz Then
            comanda = "SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & codStructura
            coduriDecont = utilDB.executeScalar(comanda).ToString
            r = getCoduriDevizDinDecont(coduriDecont)
        ElseIf nivel = enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Cumulat OrElse
                nivel = enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat OrElse
                nivel = enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Cumulat OrElse
                nivel = enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat OrElse
                nivel = enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat Then
            ' Cumulative levels collect the decont subfolders below this node between the two
            ' given levels, then read the decont of each subfolder's parent. When no subfolder is
            ' found, r stays empty, the method returns "0", and coduriDecont is left as the caller
            ' passed it.
            Dim coduriSubfoldereDecont As String = frmSituatiiPlata.getCoduriSubFolderDecont(codStructura, enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim, enum_NivelStructuri.DecontDeviz)
            If coduriSubfoldereDecont.Length > 0 Then
                Dim comanda3 As String = "SELECT codDecont FROM Decont WHERE codStructura IN (" _
                                         & "SELECT codParinte FROM Structura WHERE codStructura IN(" _
                                         & coduriSubfoldereDecont & "))"
                Using conn As New SqlClient.SqlConnection(dataBaseConnectionString)
                    Dim da As New SqlClient.SqlDataAdapter("", conn)
                    da.SelectCommand.CommandText = comanda3
                    Dim dtDecont As New DataTable
                    da.Fill(dtDecont)
                    ' Builds the list with a leading separator, then strips it: rows 4 and 8 give
                    ' ", 4, 8" and then "4, 8"; no rows leave an empty string.
                    coduriDecont = ""
                    For Each r3 As DataRow In dtDecont.Select
                        coduriDecont &= ", " & r3("codDecont").ToString
                    Next
                    If coduriDecont.Length > 0 Then coduriDecont = coduriDecont.Substring(2)
                    ' The "0" is joined straight onto the codes returned for the deconts, so r is
                    ' never empty on this path.
                    r = "0" & getCoduriDevizDinDecont(coduriDecont)
                End Using
            End If
        ElseIf nivel = enum_NivelStructuri.DecontDeviz_Situatie_de_plata OrElse
            nivel = enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara OrElse
            nivel = enum_NivelStructuri.DecontDeviz_Note_de_Renuntare OrElse
            nivel = enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate OrElse
            nivel = enum_NivelStructuri.DecontDeviz_Rest_de_Realizat Then

            ' Report folders under a deviz decont keep their decont on the parent node, which is
            ' why the lookup goes through codParinte.
            comanda = "SELECT MAX(codDecont) FROM Decont WHERE codStructura=(SELECT codParinte FROM Structura " _
                      & "WHERE codStructura=" & codStructura & ")"
            coduriDecont = utilDB.executeScalar(comanda).ToString
            r = "0" & getCoduriDevizDinDecont(coduriDecont)
        ElseIf nivel = enum_NivelStructuri.DecontEchipament_Situatie_de_plata OrElse
            nivel = enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara OrElse
            nivel = enum_NivelStructuri.DecontEchipament_Note_de_Renuntare OrElse
            nivel = enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate OrElse
            nivel = enum_NivelStructuri.DecontEchipament_Rest_de_Realizat Then

            ' Equipment report folders still resolve the parent's latest decont into coduriDecont,
            ' but the deviz list they return is only "0".
            comanda = "SELECT MAX(codDecont) FROM Decont WHERE codStructura=(SELECT codParinte FROM Structura " _
                      & "WHERE codStructura=" & codStructura & ")"
            coduriDecont = utilDB.executeScalar(comanda).ToString
            r = "0"
        ElseIf nivel = enum_NivelStructuri.DecontEchipament Then
            r = ""
        ElseIf nivel = enum_NivelStructuri.NivelCentralizatorParametrii_1003 Then
            ' Centralizer nodes take their deviz codes from the latest partial report saved on
            ' them and carry no decont codes.
            comanda = "SELECT MAX(codRaportPartial) FROM RaportPartial WHERE codStructura=" & codStructura
            Dim codRaportPartial As Long = getLongValue(utilDB.executeScalar(comanda))

            coduriDecont = ""
            r = getCoduriDevizDinRaportPartial(codRaportPartial)
        Else
            ' Any other level takes its deviz codes from the node plus its filled substructures,
            ' with no decont.
            Dim coduri As String = getCoduriStructuriFillare(codStructura)
            r = UtilInv.getCoduriDeviz(coduri)
            coduriDecont = ""
        End If
        ' Callers get "0" instead of an empty list, so a list placed into an SQL IN (...) clause,
        ' as is done here with coduriSubfoldereDecont, always holds at least one value.
        If r = "" Then r = "0"

        Return r
    End Function

    ''' <summary>
    ''' Builds a throwaway instance only to read the options row. It uses start page 0 (stored as
    ''' -1), report symbol "C0", total pages -1, demo on, no export, and not opened from PM. The
    ''' constructor's queries and FillParametriRapoarte run in full before the row is read.
    ''' </summary>
    Public Shared Function getOptiuniRaportareNew(ByVal codStructura As Long, ByVal codFisier As Long) As DSRapoarte.OptiuniRaportareRow
        Dim r As New utilsRapoarte(0, codStructura, codStructura, codFisier, True, "C0", -1, False, False)
        Return r.getOptiuniRaportareNew
    End Function

    ''' <summary>
    ''' Order matters here. The project code must be known before the three rounding flags can be
    ''' read from its Structura row. FillParametriRapoarte must fill OptiuniRaportare before its
    ''' first row is edited, since Select()(0) fails on an empty table.
    ''' </summary>
    Public Sub New(ByVal paginaDeStart As Long, ByVal codStructura As Long, ByVal codStructuraSursa As Long, _
    ByVal codFisier As Long, ByVal demo As Boolean, ByVal SimbolRaport As String, ByVal NrPaginiTotale As Integer, _
    ByVal exportRaport As Boolean, ByVal deschisDinPM As Boolean)
        _demo = demo
        _codStructura = codStructura
        _codStructuraSursa = codStructuraSursa
        _nrPaginiTotate = NrPaginiTotale

        _DSRap = New DSRapoarte
        _DSRap.Clear()
        ' Resolves the project structure that owns the source structure; its rounding flags, not
        ' the source's, drive the rest.
        _codStructuraProiect = getLongValue(getCoduriInvestitiiDinSubstructura(_codStructuraSursa.ToString, Nothing))

        _CalculRotunjit = getBoolValue(utilDB.executeScalar("SELECT CalculRotunjit FROM Structura WHERE codStructura=" & _codStructuraProiect))
        _CalculRotunjitNC = getBoolValue(utilDB.executeScalar("SELECT CalculRotunjitNC FROM Structura WHERE codStructura=" & _codStructuraProiect))
        _CalculRotunjitExtrase = getBoolValue(utilDB.executeScalar("SELECT CalculRotunjitExtrase FROM Structura WHERE codStructura=" & _codStructuraProiect))
        _exportRaptDinDosRap = exportRaport
        _deschisDinPM = deschisDinPM
        FillParametriRapoarte(_CalculRotunjit, _codStructuraSursa, codFisier, _DSRap)
        ' Stored one lower than given: a caller passing 1 gets PaginaDeStart 0.
        CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).PaginaDeStart = paginaDeStart - 1

        ' Records the symbol of the report being opened, such as "C0" when called from
        ' getOptiuniRaportareNew.
        CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).RaportDeschis = SimbolRaport
    End Sub

    ''' <summary>
    ''' Loads the options without looking up the project. FillParametriRapoarte always gets True for
    ''' rounding, and the _CalculRotunjit fields keep their False defaults.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal codStructuraSursa As Long, ByVal codFisier As Long)
        _codStructura = codStructura
        _codStructuraSursa = codStructuraSursa

        _DSRap = New DSRapoarte
        _DSRap.Clear()

        FillParametriRapoarte(True, _codStructuraSursa, codFisier, _DSRap)
    End Sub

    ''' <summary>
    ''' Leaves the dataset empty, so OptiuniRaportare has no rows until something fills it; code
    ''' that reads its Select()(0) row would fail on this instance.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal codStructuraSursa As Long)
        _codStructura = codStructura
        _codStructuraSursa = codStructuraSursa

        _DSRap = New DSRapoarte
        _DSRap.Clear()
    End Sub

    ''' <summary>
    ''' Checks rezultat against the report class that matches tipRaport. Some symbols have two
    ''' classes, chosen by the unit and quantity column option, the single-currency option, or
    ''' _CalculRotunjitExtrase. Each CType throws InvalidCastException if rezultat is another class,
    ''' and assigning the cast back keeps the same reference. A symbol not listed skips the check.
    ''' When the identifier shows any text or a page number, the method then resizes it for the
    ''' orientation.
    ''' </summary>
    Private Sub formatareIdentificatorAntet(ByVal OrientareRaport As String, ByVal FormatLandscape As String, _
    ByVal tipRaport As String, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByRef rezultat As Object)
        Select Case tipRaport
            Case "C1", "F6"
                If linieOptiuni.Grafic_coloana_UM_Cantitate_Afisare Then
                    rezultat = CType(rezultat, crr1)
                Else
                    rezultat = CType(rezultat, crr1_fara_um_cant)
                End If
            Case "C2"
                rezultat = CType(rezultat, crr2)
            Case "C3"
                rezultat = CType(rezultat, crr3)
            Case "C4", "C5", "F3"
                rezultat = CType(rezultat, crr5)
            Case "C5_Rot", "C4_Rot"
                rezultat = CType(rezultat, crr5_rot)
            Case "C6"
                If Not _CalculRotunjitExtrase Then
                    rezultat = CType(rezultat, crr6)
                Else
                    rezultat = CType(rezultat, crr6_rot)
                End If
            Case "C7"
                If Not _CalculRotunjitExtrase Then
                    rezultat = CType(rezultat, crr7)
                Else
                    rezultat = CType(rezultat, crr7_rot)
                End If
            Case "C8"
                If Not _CalculRotunjitExtrase Then
                    rezultat = CType(rezultat, crr8)
                Else
                    rezultat = CType(rezultat, crr8_rot)
                End If
            Case "C9"
                rezultat = CType(rezultat, crr9)
            Case "C10", "F5"
                rezultat = CType(rezultat, crr10)
            Case "C11", "F4"
                rezultat = CType(rezultat, crr11)
            Case "F1"
                If linieOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    rezultat = CType(rezultat, crrF1_mono_moneda)
                Else
                    rezultat = CType(rezultat, crrF1)
                End If
            Case "F1_2016"
                rezultat = CType(rezultat, crrF1_2016_mono_moneda)
            Case "F2"
                If linieOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    rezultat = CType(rezultat, crrF2_mono_moneda)
                Else
                    rezultat = CType(rezultat, crrF2)
                End If
            Case "F2_2016"
                rezultat = CType(rezultat, crrF2_2016_mono_moneda)
            Case "DG_2002"
                rezultat = CType(rezultat, crrDG_2002)
            Case "DG_2008"
                If linieOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    rezultat = CType(rezultat, crrDG_2008_mono_moneda)
                Else
                    rezultat = CType(rezultat, crrDG_2008_new)
                End If
            Case "DO_2002"
                rezultat = CType(rezultat, crrDO_2002)
            Case "DO_2008"
                If linieOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    rezultat = CType(rezultat, crrDO_2008_mono_moneda)
                Else
                    rezultat = CType(rezultat, crrDO_2008_new)
                End If
            Case "P5"
                rezultat = CType(rezultat, crrPuncte)
            Case "LA5"
                rezultat = CType(rezultat, LA5)
            Case "DPU"
                rezultat = CType(rezultat, crrDPU)
            Case "CL5"
                rezultat = CType(rezultat, CL5)
            Case "C5AM"
                rezultat = CType(rezultat, crr5AM)
            Case "C6AM"
                rezultat = CType(rezultat, crr6AM)
            Case "C7AM"
                rezultat = CType(rezultat, crr7AM)
            Case "C8AM"
                rezultat = CType(rezultat, crr8AM)
            Case "C9AM"
                rezultat = CType(rezultat, crr9AM)
            Case "BCP"
                rezultat = CType(rezultat, crrBCP)
            Case "CSP"
                rezultat = CType(rezultat, crrCSP)
            Case "Cuprins"
                rezultat = CType(rezultat, crrCuprins)
            Case "PaginaAlba"
                rezultat = CType(rezultat, crrPaginaAlba)
        End Select


        ' An orientation other than Landscape or Portret leaves the layout unchanged.
        Select Case OrientareRaport
            Case "Landscape"
                Select Case FormatLandscape
                    Case "mare"
                        If linieOptiuni.ID_Pagina_Text_1_Afisare OrElse linieOptiuni.ID_Pagina_Text_2_Afisare _
                        OrElse linieOptiuni.ID_Pagina_Text_3_Afisare OrElse linieOptiuni.ID_Pagina_Nr_Pag Then
                            ' The third argument depends on the page number: 13950 when the total
                            ' is shown, 14350 for the page number alone, and 15445 with no page
                            ' number. 15450 is passed in every case. NrPag_sus in the main
                            ' report's top identifier section then moves right by 5200.
                            incarcaRedimIdentificator(CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportDocument). _
                            Subreports("_IdentificatorLandscape.rpt").ReportDefinition.Sections.Item("sectiuneaID"), _
                            linieOptiuni, _
                            IIf(linieOptiuni.ID_Pagina_Nr_Pag, IIf(linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare, 13950, 14350), 15445), 15450)
                            With CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportDocument). _
                            ReportDefinition.Sections("identificatorPaginaSus").ReportObjects("NrPag_sus")
                                .Left += 5200
                            End With
                        End If
                    Case Else
                        If linieOptiuni.ID_Pagina_Text_1_Afisare OrElse linieOptiuni.ID_Pagina_Text_2_Afisare _
                        OrElse linieOptiuni.ID_Pagina_Text_3_Afisare OrElse linieOptiuni.ID_Pagina_Nr_Pag Then
                            ' Any landscape format other than "mare" follows the same rule with
                            ' smaller sizes: 13800, 14200 or 15140, with 15200 as the last
                            ' argument, and NrPag_sus moves right by 5050.
                            incarcaRedimIdentificator(CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportDocument). _
                            Subreports("_IdentificatorLandscape.rpt").ReportDefinition.Sections.Item("sectiuneaID"), _
                            linieOptiuni, _
                            IIf(linieOptiuni.ID_Pagina_Nr_Pag, IIf(linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare, 13800, 14200), 15140), 15200)
                            With CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportDocument). _
                            ReportDefinition.Sections("identificatorPaginaSus").ReportObjects("NrPag_sus")
                                .Left += 5050
                            End With
                        End If
                End Select
            Case "Portret"
                If linieOptiuni.ID_Pagina_Text_1_Afisare OrElse linieOptiuni.ID_Pagina_Text_2_Afisare _
                OrElse linieOptiuni.ID_Pagina_Text_3_Afisare OrElse linieOptiuni.ID_Pagina_Nr_Pag Then
                    ' Portrait uses 8750, 9150 or 10160, with 10211 as the last argument, and does
                    ' not move NrPag_sus.
                    incarcaRedimIdentificator(CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportDocument). _
                    Subreports("_IdentificatorPortret.rpt").ReportDefinition.Sections.Item("sectiuneaID"), _
                    linieOptiuni, _
                    IIf(linieOptiuni.ID_Pagina_Nr_Pag, IIf(linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare, 8750, 9150), 10160), 10211)
                End If
        End Select
    End Sub

#End Region

End Class
