' Adjusts the layout of Crystal Reports objects for the report set. The footer routine first
' checks the loaded report against the class expected for its report code. Then, when any footer
' text or page number is enabled, it has incarcaRedimIdentificatorSubsol size the identifier
' subreport and applies the returned height and page-number box geometry to the main report's
' footer. Two private helpers split a box width into three identifier columns plus page fields,
' using the first OptiuniRaportare row in _DSRap. Two shared helpers shift or widen named objects
' in a section by a given difference. Option Compare Text makes the Select Case and = string
' comparisons here case-insensitive, while String.Contains stays case-sensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.UtilitareWord
Imports GarneTo.UtilitareExcel

Imports DevizD.utilsFormatareNumere

Imports systemGlobal

Partial Public Class utilsRapoarte

#Region "Parametri"

#End Region

#Region "Formatare Identificator"
    ''' <summary>
    ''' Sizes the footer identifier of an already loaded report. OrientareRaport picks the subreport
    ''' ("_IdentificatorLandscapeSubsol.rpt" or "_IdentificatorPortretSubsol.rpt"), FormatLandscape
    ''' picks the landscape widths, and linieOptiuni supplies the visibility flags. Any orientation
    ''' other than "Landscape" or "Portret" leaves the layout untouched.
    ''' </summary>
    Private Sub formatareIdentificatorFooter(ByVal OrientareRaport As String, ByVal FormatLandscape As String, ByVal tipRaport As String, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByRef rezultat As Object)
        ' Both widths stay 0 until set. Each one is read only right after
        ' incarcaRedimIdentificatorSubsol assigns it in the same branch.
        Dim latPaginaLandscape As Integer
        Dim latPaginaPortret As Integer

        ' rezultat is typed Object, so each CType stores the same reference back. The effect is
        ' that an object of the wrong class for tipRaport raises InvalidCastException here, before
        ' any layout change. A code with no matching Case falls through unchecked.
        Select Case tipRaport
            Case "C1", "F6"
                ' For C1 and F6, the option that shows the UM/quantity column decides which of the
                ' two classes is expected.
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
                ' The class-level _CalculRotunjitExtrase flag selects the "_rot" class for C6, C7
                ' and C8, the same way the report code does for C4_Rot/C5_Rot.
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
                ' When values are in a single currency, F1, F2, DG_2008 and DO_2008 expect the
                ' "mono_moneda" class. The 2016 variants always do.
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

        ' Every branch casts rezultat to ReportClass by late-bound conversion, so both the cast
        ' check above and this layout step assume a Crystal report object.
        Select Case OrientareRaport
            Case "Landscape"
                Select Case FormatLandscape
                    Case "mare"
                        ' The footer is resized only when at least one of the three footer texts
                        ' or the page number is shown. Otherwise the section keeps its designed
                        ' height.
                        If linieOptiuni.ID_Pagina_Subsol_Text_1_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Text_2_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Text_3_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Nr_Pag_Afisare Then
                            ' Third argument: page number shown without the ISO 2014 layout gives
                            ' 13950 when the total is also printed, else 14350. Every other case
                            ' gives 15445. For example, page number on, ISO off, total on gives
                            ' 13950. Uses And rather than AndAlso, so both flags are evaluated.
                            latPaginaLandscape = incarcaRedimIdentificatorSubsol(CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).Subreports("_IdentificatorLandscapeSubsol.rpt").ReportDefinition.Sections("sectiuneaID"),
                                linieOptiuni, CType(IIf(linieOptiuni.ID_Pagina_Subsol_Nr_Pag_Afisare And (Not linieOptiuni.Conf_ISO_din_2014), _
                                IIf(linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare = True, 13950, 14350), 15445), Integer), 15450)
                            ' The footer section takes the height returned for the identifier
                            ' subreport, so the main report makes room for the grown identifier.
                            CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").Height = latPaginaLandscape
                            CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Height = 235
                            ' Moves the page-number box 5200 to the right in the large landscape
                            ' format. The other landscape format uses 5050.
                            CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left = CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left + 5200
                            If linieOptiuni.Conf_ISO_din_2014 = True Then
                                ' The new Left is half of the old right edge minus 1500. With the
                                ' 3000 width set next, the box is centred on that point. For
                                ' example, Left 9000 and Width 1000 give CInt(10000 / 2) - 1500 =
                                ' 3500, centred at 5000.
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left = CInt((CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left + CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Width) / 2) - 1500
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Width = 3000
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").ObjectFormat.EnableCanGrow = True
                            End If
                        End If
                    Case Else
                        If linieOptiuni.ID_Pagina_Subsol_Text_1_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Text_2_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Text_3_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Nr_Pag_Afisare Then
                            ' Same layout as the large format, with the smaller widths
                            ' 13800/14200/15140 and 15200.
                            latPaginaLandscape = incarcaRedimIdentificatorSubsol(CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).Subreports("_IdentificatorLandscapeSubsol.rpt").ReportDefinition.Sections("sectiuneaID"),
                                linieOptiuni, CType(IIf(linieOptiuni.ID_Pagina_Subsol_Nr_Pag_Afisare And (Not linieOptiuni.Conf_ISO_din_2014), _
                                IIf(linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare = True, 13800, 14200), 15140), Integer), 15200)
                            CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").Height = latPaginaLandscape
                            CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Height = 235
                            CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left = CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left + 5050
                            If linieOptiuni.Conf_ISO_din_2014 = True Then
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left = CInt((CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left + CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Width) / 2) - 1500
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Width = 3000
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
                                CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").ObjectFormat.EnableCanGrow = True
                            End If
                        End If
                End Select
            Case "Portret"
                If linieOptiuni.ID_Pagina_Subsol_Text_1_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Text_2_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Text_3_Afisare OrElse linieOptiuni.ID_Pagina_Subsol_Nr_Pag_Afisare Then
                    ' Portrait uses 8750/9150/10160 and 10211. The page-number box is not shifted
                    ' before the ISO centring below.
                    latPaginaPortret = incarcaRedimIdentificatorSubsol(CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).Subreports("_IdentificatorPortretSubsol.rpt").ReportDefinition.Sections("sectiuneaID"),
                        linieOptiuni, CType(IIf(linieOptiuni.ID_Pagina_Subsol_Nr_Pag_Afisare And (Not linieOptiuni.Conf_ISO_din_2014), _
                        IIf(linieOptiuni.ID_Pagina_Nr_Pag_Total_Afisare = True, 8750, 9150), 10160), Integer), 10211)
                    CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").Height = latPaginaPortret
                    CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Height = 235
                    If linieOptiuni.Conf_ISO_din_2014 = True Then
                        CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left = CInt((CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Left + CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Width) / 2) - 1500
                        CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").Width = 3000
                        CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
                        CType(rezultat, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.Sections("identificatorPaginaJos").ReportObjects("NrPag_jos").ObjectFormat.EnableCanGrow = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Splits a 9150-wide row into id1, id2 and id3 by the two percentages in the first options
    ''' row. The trailing page fields are placed after the three columns. All five objects are given
    ''' height 235.
    ''' </summary>
    Private Sub redimIDPortrait(ByVal sect As CrystalDecisions.CrystalReports.Engine.Section)
        ' Select()(0) takes the first row. An empty OptiuniRaportare table makes the index fail.
        ' The decimal result is stored in an Integer, so fractional percentages are rounded.
        Dim lateralLunga1 As Integer = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Dimensiune_1, 33)
        Dim lateralLunga2 As Integer = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Dimensiune_2, 33)

        ' 91.5 is 9150 / 100, so this turns a percentage into a width. The Double product rounds
        ' to even when stored: 91.5 * 33 = 3019.5 becomes 3020.
        lateralLunga1 = 91.5 * lateralLunga1
        lateralLunga2 = 91.5 * lateralLunga2

        ' The third column takes the remainder, so the three widths sum to 9150. With 33 and 33 it
        ' is 9150 - 3020 - 3020 = 3110.
        Dim lateralLunga3 As Integer = 9150 - lateralLunga1 - lateralLunga2

        sect.ReportObjects("id1").Width = lateralLunga1
        ' id2 and id3 get 10 extra width, while id1 does not.
        sect.ReportObjects("id2").Width = lateralLunga2 + 10
        sect.ReportObjects("id3").Width = lateralLunga3 + 10

        sect.ReportObjects("id1").Left = 35
        ' Gaps of 25 then 40 separate the columns. With 33/33: id2 starts at 3080 and id3 at 6140.
        sect.ReportObjects("id2").Left = lateralLunga1 + 60
        sect.ReportObjects("id3").Left = lateralLunga1 + lateralLunga2 + 100

        ' pag starts 150 past the 9150 total, and pagid 445 further. That gives 9300 and 9745
        ' regardless of the percentages.
        sect.ReportObjects("pag").Left = lateralLunga1 + lateralLunga2 + lateralLunga3 + 150
        sect.ReportObjects("pagid").Left = lateralLunga1 + lateralLunga2 + lateralLunga3 + 150 + 445

        sect.ReportObjects("id1").Height = 235
        sect.ReportObjects("id2").Height = 235
        sect.ReportObjects("id3").Height = 235
        sect.ReportObjects("pag").Height = 235
        sect.ReportObjects("pagid").Height = 235
    End Sub

    ''' <summary>
    ''' Same split as redimIDPortrait, but over DimensiuneBox (default 14450) instead of a fixed
    ''' 9150.
    ''' </summary>
    Private Sub redimIDLandscape(ByVal sect As CrystalDecisions.CrystalReports.Engine.Section, Optional ByVal DimensiuneBox As Integer = 14450)
        Dim lateralLunga1 As Integer = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Dimensiune_1, 33)
        Dim lateralLunga2 As Integer = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Dimensiune_2, 33)

        ' / is floating division, so the factor is 144.5 for the default box. With 33, 144.5 * 33
        ' = 4768.5 rounds to even, giving 4768.
        lateralLunga1 = DimensiuneBox / 100 * lateralLunga1
        lateralLunga2 = DimensiuneBox / 100 * lateralLunga2

        ' The remainder keeps the three widths summing to DimensiuneBox. For 14450 with 33/33 it
        ' is 14450 - 4768 - 4768 = 4914.
        Dim lateralLunga3 As Integer = DimensiuneBox - lateralLunga1 - lateralLunga2

        sect.ReportObjects("id1").Width = lateralLunga1
        sect.ReportObjects("id2").Width = lateralLunga2 + 10
        sect.ReportObjects("id3").Width = lateralLunga3 + 10

        sect.ReportObjects("id1").Left = 35
        sect.ReportObjects("id2").Left = lateralLunga1 + 60
        sect.ReportObjects("id3").Left = lateralLunga1 + lateralLunga2 + 100

        sect.ReportObjects("pag").Left = lateralLunga1 + lateralLunga2 + lateralLunga3 + 150
        ' The offset here is 160 + 445 past the box, unlike the 150 used for pag. With the default
        ' box, pag sits at 14600 and pagid at 15055.
        sect.ReportObjects("pagid").Left = lateralLunga1 + lateralLunga2 + lateralLunga3 + 160 + 445

        sect.ReportObjects("id1").Height = 235
        sect.ReportObjects("id2").Height = 235
        sect.ReportObjects("id3").Height = 235
        sect.ReportObjects("pag").Height = 235
        sect.ReportObjects("pagid").Height = 235
    End Sub
#End Region

#Region "Formatare obiecte UM, Cantitate si valoare unitara"
    ''' <summary>
    ''' Moves every line object in the section whose name contains "UM_Line", "Cantitate_Line" or
    ''' "ValoareUnitara_Line" to the left. The shift is a per-column offset plus diferenta. Other
    ''' object kinds and names are left alone.
    ''' </summary>
    Public Shared Sub formatareDG_DO_UM_Cantitate_ValoareUnitara(ByRef sectiune As CrystalDecisions.CrystalReports.Engine.Section, ByVal diferenta As Integer, ByVal tipRap As String)

        Dim grupRaportObject As CrystalDecisions.CrystalReports.Engine.ReportObject
        For Each grupRaportObject In sectiune.ReportObjects
            Select Case grupRaportObject.Kind
                Case CrystalDecisions.Shared.ReportObjectKind.LineObject
                    ' None of the three name fragments contains another, so each line matches at
                    ' most one branch.
                    If grupRaportObject.Name.Contains("UM_Line") Then
                        Dim radDegrup As CrystalDecisions.CrystalReports.Engine.LineObject = CType(grupRaportObject, CrystalDecisions.CrystalReports.Engine.LineObject)
                        Dim vLineStyle As CrystalDecisions.Shared.LineStyle = radDegrup.LineStyle
                        ' Bottom is saved and the line is collapsed to its Top before the
                        ' horizontal move. Bottom and LineStyle are then written back, so the line
                        ' keeps its vertical extent and style.
                        Dim vBottom As Integer = radDegrup.Bottom
                        radDegrup.Bottom = radDegrup.Top
                        ' tipRap = "DO" (case-insensitive under Option Compare Text) uses 1170.
                        ' Any other value uses 1350. For "DO" with diferenta 200, Left 5000
                        ' becomes 5000 - 1170 - 200 = 3630. Right moves by the same amount, so the
                        ' length is unchanged.
                        radDegrup.Right = radDegrup.Right - GarneTo.Utilitare.Optim.getIntegerValue(IIf(tipRap = "DO", 1170, 1350)) - diferenta
                        radDegrup.Left = radDegrup.Left - GarneTo.Utilitare.Optim.getIntegerValue(IIf(tipRap = "DO", 1170, 1350)) - diferenta
                        radDegrup.Bottom = vBottom
                        radDegrup.LineStyle = vLineStyle

                    ElseIf grupRaportObject.Name.Contains("Cantitate_Line") Then
                        Dim radDegrup As CrystalDecisions.CrystalReports.Engine.LineObject = CType(grupRaportObject, CrystalDecisions.CrystalReports.Engine.LineObject)
                        Dim vLineStyle As CrystalDecisions.Shared.LineStyle = radDegrup.LineStyle
                        Dim vBottom As Integer = radDegrup.Bottom
                        radDegrup.Bottom = radDegrup.Top
                        ' Quantity lines shift by 1920 for DO, else 2070, plus diferenta.
                        radDegrup.Right = radDegrup.Right - GarneTo.Utilitare.Optim.getIntegerValue(IIf(tipRap = "DO", 1920, 2070)) - diferenta
                        radDegrup.Left = radDegrup.Left - GarneTo.Utilitare.Optim.getIntegerValue(IIf(tipRap = "DO", 1920, 2070)) - diferenta
                        radDegrup.Bottom = vBottom
                        radDegrup.LineStyle = vLineStyle

                    ElseIf grupRaportObject.Name.Contains("ValoareUnitara_Line") Then
                        Dim radDegrup As CrystalDecisions.CrystalReports.Engine.LineObject = CType(grupRaportObject, CrystalDecisions.CrystalReports.Engine.LineObject)
                        Dim vLineStyle As CrystalDecisions.Shared.LineStyle = radDegrup.LineStyle
                        Dim vBottom As Integer = radDegrup.Bottom
                        radDegrup.Bottom = radDegrup.Top
                        ' Unit-value lines shift by 2925 for DO, else 3075, plus diferenta.
                        radDegrup.Right = radDegrup.Right - GarneTo.Utilitare.Optim.getIntegerValue(IIf(tipRap = "DO", 2925, 3075)) - diferenta
                        radDegrup.Left = radDegrup.Left - GarneTo.Utilitare.Optim.getIntegerValue(IIf(tipRap = "DO", 2925, 3075)) - diferenta
                        radDegrup.Bottom = vBottom
                        radDegrup.LineStyle = vLineStyle
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Widens every field or text object whose name contains "Text_Denumire_Capitol_" by diferenta.
    ''' A negative value narrows them. For example, width 4000 with diferenta 1170 becomes 5170.
    ''' </summary>
    Public Shared Sub formatareDG_DO_faraUM_Cant_ValUni(ByRef sectiune As CrystalDecisions.CrystalReports.Engine.Section, ByVal diferenta As Integer)
        Dim grupRaportObject As CrystalDecisions.CrystalReports.Engine.ReportObject
        For Each grupRaportObject In sectiune.ReportObjects
            Select Case grupRaportObject.Kind
                Case CrystalDecisions.Shared.ReportObjectKind.FieldObject, CrystalDecisions.Shared.ReportObjectKind.TextObject
                    If grupRaportObject.Name.Contains("Text_Denumire_Capitol_") Then
                        grupRaportObject.Width = grupRaportObject.Width + diferenta
                    End If
            End Select
        Next
    End Sub

#End Region

End Class
