' Repositions and restyles Crystal Reports objects at run time by walking report sections and
' their objects and matching objects by kind and by name fragments. Column-layout routines shift
' named vertical lines and fields left by fixed amounts or move denomination text to a fixed
' position and widen it. Colour and font routines apply one chosen line colour or font family to
' the main report and to every subreport passed in. The methods share no state; each acts only on
' the sections, subreports and options row it is given. A caller that applies one shift twice to
' the same section moves those objects twice.
Option Compare Text

Imports DevizD.Databaza
Imports DevizD.DSDevizeTableAdapters
Imports CrystalDecisions.CrystalReports.Engine
Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte


    ''' <summary>
    ''' Moves the UM, Cantitate and ValoareUnitara vertical lines left by a per-column amount that
    ''' depends on tipRap, plus diferenta. For example, with tipRap "DO" and diferenta 100 a UM line
    ''' moves 2410 + 100 = 2510 units left; for any other tipRap it moves 2285 + 100 = 2385.
    ''' </summary>
    Public Shared Sub formatareDG_DO_UM_Cantitate_ValoareUnitara_MonedaUnica(ByRef sectiune As Section, ByVal diferenta As Integer, ByVal tipRap As String)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind

                Case ReportObjectKind.LineObject
                    ' Each match repeats one pattern: save Bottom and LineStyle, collapse the line
                    ' to its Top, shift Right and Left by the same amount so the width stays the
                    ' same, then restore the saved bottom and style.
                    If rap.Name.Contains("UM_Line") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        ' IIf evaluates both branch values and returns an Object, which the call
                        ' converts before it is subtracted.
                        linie.Right = linie.Right - Optim.getIntegerValue(IIf(tipRap = "DO", 2410, 2285)) - diferenta
                        linie.Left = linie.Left - Optim.getIntegerValue(IIf(tipRap = "DO", 2410, 2285)) - diferenta
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    ElseIf rap.Name.Contains("Cantitate_Line") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        linie.Right = linie.Right - Optim.getIntegerValue(IIf(tipRap = "DO", 3140, 3005)) - diferenta
                        linie.Left = linie.Left - Optim.getIntegerValue(IIf(tipRap = "DO", 3140, 3005)) - diferenta
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    ElseIf rap.Name.Contains("ValoareUnitara_Line") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        linie.Right = linie.Right - Optim.getIntegerValue(IIf(tipRap = "DO", 4165, 4010)) - diferenta
                        linie.Left = linie.Left - Optim.getIntegerValue(IIf(tipRap = "DO", 4165, 4010)) - diferenta
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Shifts two value-column lines left by fixed amounts, using the same collapse, shift and
    ''' restore sequence as the lines above. A name matching "Valoare_Line" takes the first branch,
    ''' so the ValoareExec test runs only for names that do not.
    ''' </summary>
    Public Shared Sub formatareC1_F6_Valoare(ByRef sectiune As Section)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind
                Case ReportObjectKind.LineObject
                    If rap.Name.Contains("Valoare_Line") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        linie.Right = linie.Right - 3360
                        linie.Left = linie.Left - 3360
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    ElseIf rap.Name.Contains("ValoareExec_Line") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        linie.Right = linie.Right - 4526
                        linie.Left = linie.Left - 4526
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Recolours every line and box in all given sections and in every section of every subreport.
    ''' The integer is read as a packed ARGB value.
    ''' </summary>
    Public Shared Sub formatareCuloareLiniiRaport(ByRef sectiuni As Sections, ByRef subrapoarte As Subreports, ByVal culoare As Integer)
        Dim cul As System.Drawing.Color = System.Drawing.Color.FromArgb(Optim.getIntegerValue(culoare))
        ' Silver acts as "leave colours unchanged", and the whole method then does nothing. ToArgb
        ' is compared because Color equality also compares names, so a FromArgb colour would never
        ' equal the named Silver.
        If cul.ToArgb <> System.Drawing.Color.Silver.ToArgb Then
            Dim sectiune As Section
            For Each sectiune In sectiuni
                Dim rap As ReportObject
                For Each rap In sectiune.ReportObjects
                    Select Case rap.Kind
                        Case ReportObjectKind.LineObject
                            CType(rap, LineObject).LineColor = cul
                        Case ReportObjectKind.BoxObject
                            CType(rap, BoxObject).LineColor = cul
                    End Select
                Next
            Next

            ' Subreports get the same line and box treatment as the main sections, so both stay in
            ' the same colour.
            Dim p As ReportDocument
            For Each p In subrapoarte
                Dim sectiune1 As Section
                For Each sectiune1 In p.ReportDefinition.Sections
                    Dim rap As ReportObject
                    For Each rap In sectiune1.ReportObjects
                        Select Case rap.Kind
                            Case ReportObjectKind.LineObject
                                CType(rap, LineObject).LineColor = cul
                            Case ReportObjectKind.BoxObject
                                CType(rap, BoxObject).LineColor = cul
                        End Select
                    Next
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recolours only line objects in one subreport; boxes are left alone here. Silver again means
    ''' no change.
    ''' </summary>
    Public Shared Sub formatareCuloareLiniiSubraport(ByRef subraport As ReportDocument, ByVal culoare As Integer, ByRef linieOptiuni As DevizD.DSRapoarte.OptiuniRaportareRow)
        Dim cul As System.Drawing.Color = System.Drawing.Color.FromArgb(Optim.getIntegerValue(culoare))
        If cul.ToArgb <> System.Drawing.Color.Silver.ToArgb Then
            Dim sectiune As Section
            For Each sectiune In subraport.ReportDefinition.Sections
                Dim rap As ReportObject
                For Each rap In sectiune.ReportObjects
                    Select Case rap.Kind
                        Case ReportObjectKind.LineObject
                            ' In the two footer identifier subreports the top line is forced to
                            ' black when the chosen colour is white and the 2014 ISO option is
                            ' off. A white top line would otherwise be drawn in the chosen colour,
                            ' white.
                            If subraport.Name = "_IdentificatorPortretSubsol.rpt" OrElse subraport.Name = "_IdentificatorLandscapeSubsol.rpt" Then
                                If rap.Name = "LineTop" Then
                                    If cul.ToArgb = System.Drawing.Color.White.ToArgb AndAlso linieOptiuni.Conf_ISO_din_2014 = False Then
                                        CType(rap, LineObject).LineColor = System.Drawing.Color.Black
                                        ' Continue For skips to the next object, bypassing the
                                        ' general colour assignment below.
                                        Continue For
                                    End If
                                End If
                            End If
                            CType(rap, LineObject).LineColor = cul
                    End Select
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Changes the font family of text and field objects and shifts each object's size by the same
    ''' offset from a 10-point base, keeping each object's own style. Arial 10 with no export is the
    ''' default, so the method returns before touching anything.
    ''' </summary>
    Public Shared Sub formatareFontTextObject(ByRef sectiuni As Sections, ByRef subrapoarte As Subreports, ByVal numeFont As String, ByVal sizeFont As Single, ByVal expRap As Boolean, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        If numeFont.ToLower = "arial" AndAlso sizeFont = 10 AndAlso expRap = False Then Exit Sub
        ' Export adds half a point. For example, Tahoma 12 exported gives sizeFont 12.5 and
        ' diferenta 2.5, so an 8-point object becomes 10.5 points, while Arial 10 exported gives
        ' an offset of 0.5.
        If expRap Then sizeFont += 0.5
        Dim font As New System.Drawing.Font(numeFont, sizeFont, Drawing.FontStyle.Regular)
        ' A negative offset shrinks every object. An 8-point object with a 6-point setting ends at
        ' 4 points, and the Font constructor throws if a computed size reaches zero or less.
        Dim diferenta As Single = sizeFont - 10
        Dim sectiune As Section
        For Each sectiune In sectiuni
            Dim rap As ReportObject
            For Each rap In sectiune.ReportObjects
                Select Case rap.Kind
                    Case ReportObjectKind.TextObject
                        Dim f As System.Drawing.Font = CType(rap, TextObject).Font
                        Dim font1 As New System.Drawing.Font(font.FontFamily, f.Size + diferenta, f.Style)
                        CType(rap, TextObject).ApplyFont(font1)
                    Case ReportObjectKind.FieldObject
                        ' With the 2014 ISO option on, the lower page-number field uses the Tahoma
                        ' family instead of the chosen one, still with the shared size offset.
                        If rap.Name = "NrPag_jos" AndAlso linieOptiuni.Conf_ISO_din_2014 Then
                            Dim f As System.Drawing.Font = New System.Drawing.Font("Tahoma", sizeFont, Drawing.FontStyle.Regular)
                            Dim fTmp As System.Drawing.Font = CType(rap, FieldObject).Font
                            Dim font1 As New System.Drawing.Font(f.FontFamily, fTmp.Size + diferenta, fTmp.Style)
                            CType(rap, FieldObject).ApplyFont(font1)
                            ' The temporary Tahoma font is needed only for its family, which has
                            ' already been used to build font1.
                            f.Dispose()
                        Else
                            Dim f As System.Drawing.Font = CType(rap, FieldObject).Font
                            Dim font1 As New System.Drawing.Font(font.FontFamily, f.Size + diferenta, f.Style)
                            CType(rap, FieldObject).ApplyFont(font1)
                        End If
                End Select
            Next
        Next

        Dim p As ReportDocument
        For Each p In subrapoarte
            Dim sectiune1 As Section
            For Each sectiune1 In p.ReportDefinition.Sections
                Dim rap As ReportObject
                For Each rap In sectiune1.ReportObjects
                    Select Case rap.Kind
                        Case ReportObjectKind.TextObject
                            Dim f As System.Drawing.Font = CType(rap, TextObject).Font
                            Dim font1 As New System.Drawing.Font(font.FontFamily, f.Size + diferenta, f.Style)
                            CType(rap, TextObject).ApplyFont(font1)
                        Case ReportObjectKind.FieldObject
                            ' Under the 2014 ISO option, field objects in the two footer
                            ' identifier subreports keep their fonts. Their text objects are still
                            ' changed by the branch above.
                            If linieOptiuni.Conf_ISO_din_2014 Then
                                If p.Name = "_IdentificatorPortretSubsol.rpt" Then Continue For
                                If p.Name = "_IdentificatorLandscapeSubsol.rpt" Then Continue For
                            End If
                            Dim f As System.Drawing.Font = CType(rap, FieldObject).Font
                            Dim font1 As New System.Drawing.Font(font.FontFamily, f.Size + diferenta, f.Style)
                            CType(rap, FieldObject).ApplyFont(font1)
                    End Select
                Next
            Next
        Next
        ' The base font is kept until every subreport is processed because each new font takes its
        ' family from it.
        font.Dispose()
    End Sub

    ''' <summary>
    ''' Puts denomination text objects at a fixed left position of 450 and widens them by 1080. Left
    ''' is absolute but the width grows on every call.
    ''' </summary>
    Public Shared Sub formatareC5faraSimbol(ByRef sectiune As Section)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind
                Case ReportObjectKind.TextObject
                    If rap.Name.Contains("Text_Denumire_") Then
                        rap.Left = 450
                        rap.Width += 1080
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Shifts the symbol-column separator lines left by 1311 with the collapse, shift and restore
    ''' sequence.
    ''' </summary>
    Public Shared Sub formatareC5SimbolDenumire_pe_coloane_separate(ByRef sectiune As Section)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind
                Case ReportObjectKind.LineObject
                    If rap.Name.Contains("Line_Simbol_") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        linie.Right = linie.Right - 1311
                        linie.Left = linie.Left - 1311
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Moves the currency and start/finish value lines, the horizontal lines and the currency and
    ''' value fields left by the same 760 units, so those objects keep their relative layout.
    ''' Horizontal lines only get their Left changed, without the collapse sequence used for
    ''' vertical lines.
    ''' </summary>
    Public Shared Sub formatareC6Sumare_AfisareColoanaGreutateUnitara(ByRef sectiune As Section)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind
                Case ReportObjectKind.LineObject
                    If rap.Name.Contains("Line_Moneda_") OrElse rap.Name.Contains("Line_ValoareStart_") OrElse rap.Name.Contains("Line_ValoareFinish_") Then
                        Dim linie As LineObject = CType(rap, LineObject)
                        Dim linestyle As CrystalDecisions.Shared.LineStyle = linie.LineStyle
                        Dim bottom As Integer = linie.Bottom
                        linie.Bottom = linie.Top
                        linie.Right = linie.Right - 760
                        linie.Left = linie.Left - 760
                        linie.Bottom = bottom
                        linie.LineStyle = linestyle
                    ElseIf rap.Name.Contains("Line_Orizontala_") Then
                        rap.Left = rap.Left - 760
                    End If
                Case ReportObjectKind.FieldObject
                    If rap.Name.Contains("Text_Moneda_") OrElse rap.Name.Contains("Text_Valoare_") Then
                        rap.Left = rap.Left - 760
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Same idea as the C5 variant, but it matches field objects rather than text objects and
    ''' widens them by 760.
    ''' </summary>
    Public Shared Sub formatareC7faraSimbol(ByRef sectiune As Section)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind
                Case ReportObjectKind.FieldObject
                    If rap.Name.Contains("Text_Denumire_") Then
                        rap.Left = 450
                        rap.Width += 760
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Text-object variant with its own fixed left position of 410 and a 1215 widening.
    ''' </summary>
    Public Shared Sub formatareC11_F4faraSimbol(ByRef sectiune As Section)
        Dim rap As ReportObject
        For Each rap In sectiune.ReportObjects
            Select Case rap.Kind
                Case ReportObjectKind.TextObject
                    If rap.Name.Contains("Text_Denumire_") Then
                        rap.Left = 410
                        rap.Width += 1215
                    End If
            End Select
        Next
    End Sub

End Class
