' Builds the Crystal Reports document for the C4, C5, F3 and P5 report types and for the rounded
' C4, C5 and F3 variants. getC5 first prepares the first options row of _DSRap through FILL_C5.
' When rounded calculation is on, it remaps C4, C5 and F3 to their _Rot types and adjusts that
' row. The final type then picks crrPuncte, crr5 or crr5_rot, and each branch applies orientation,
' header and footer identifiers, stamp images, line colours and fonts before binding _DSRap.
' Options written to the row therefore reach the report together with the data, and Nothing comes
' back when tmpCorpDeviz has no rows.
Option Compare Text

Imports Microsoft.Office.Interop.Word
Imports System.Management
Imports SpreadsheetGear
Imports SpreadsheetGear.Drawing
Imports SpreadsheetGear.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Win32
Imports System
Imports GarneTo.Utilitare.Optim


Partial Public Class utilsRapoarte


    ''' <summary>
    ''' Acts as a factory: every Get builds a new report instance and rewrites the shared options
    ''' row, so reading it twice with different types leaves the row in the state of the last call;
    ''' the result is typed Object, so callers must cast to the concrete report class.
    ''' </summary>
    Private ReadOnly Property getC5(ByVal tip As tipRaportC5) As Object
        Get

            ' Works on row 0 of OptiuniRaportare; the table must hold at least one row or indexing
            ' the empty array from Select() throws before anything else runs.
            Dim rorb As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            rorb.CalculRotunjitNC = _CalculRotunjitNC
            ' FILL_C5 receives the type as passed in, before any remapping to a _Rot type below,
            ' so it always sees C4, C5, F3 or P5 rather than the rounded variant.
            FILL_C5(rorb, tip)
            ' IIf returns Object, hence ToString; for example tip C5 with a non-empty
            ' _coduriDecont gives "C5D", and without it just "C5".
            rorb.RaportDeschis = tip.ToString & IIf(_coduriDecont.Length > 0, "D", "").ToString
            rorb.TitluRaportC5RotAfisat = rorb.RaportDeschis

            'Puncte rotunjite 
            If _CalculRotunjit Then
                ' Marks the row as rounded while CalculRotunjitNC was already copied above, so
                ' both flags reach the report through the same row.
                rorb.CalculRotunjit = True
                'tot ce e legat de rotunjiri o legam de abord C5Rot
                Select Case tip
                    Case tipRaportC5.C4
                        rorb.TitluRaportC5RotAfisat = "C4 Rot"
                        tip = tipRaportC5.C4_Rot

                        'preluare nr_zec_afisat_M5
                        Dim DSoptr As DSRapoarte = New DSRapoarte
                        ' C4 is the only case that loads a second, fresh DSRapoarte to read its
                        ' unit-price decimal count; C5 and F3 reuse the count already on rorb.
                        Optiuni.FillParametriRapoarte(True, _codStructuraSursa, 5, DSoptr)

                        rorb.Numar_zecimale_afisat_Pret_unitar_C5rot = DSoptr.OptiuniRaportare.Select()(0)("Numar_zecimale_afisat_Pret_unitar")

                        ' Every rounded variant forces explicit material display and keeps the
                        ' material and equipment price out of the article value, overriding
                        ' whatever FILL_C5 set.
                        rorb.Material_explicitat_Afisare = True
                        rorb.Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include = False

                        ' C4 rounded uses a "Distribuita" recapitulation, while the C5 and F3
                        ' cases below use "Distinct".
                        rorb.Recapitulatie_Tip = "Distribuita"


                    Case tipRaportC5.C5
                        rorb.TitluRaportC5RotAfisat = "C5 Rot"
                        tip = tipRaportC5.C5_Rot

                        rorb.Numar_zecimale_afisat_Pret_unitar_C5rot = rorb.Numar_zecimale_afisat_Pret_unitar


                        rorb.Material_explicitat_Afisare = True
                        rorb.Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include = False


                        rorb.Recapitulatie_Tip = "Distinct"

                    Case tipRaportC5.F3
                        rorb.TitluRaportC5RotAfisat = "F3 Rot"
                        tip = tipRaportC5.F3_Rot

                        rorb.Numar_zecimale_afisat_Pret_unitar_C5rot = rorb.Numar_zecimale_afisat_Pret_unitar

                        rorb.Material_explicitat_Afisare = True
                        rorb.Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include = False

                        rorb.Recapitulatie_Tip = "Distinct"
                    Case Else
                        ' Any type other than C4, C5 or F3, including P5, throws here when
                        ' rounding is on, so no rounded P5 report can be built.
                        Throw New Exception("Tip raport rotunjit necunoscut. Luati legatura cu serviciul tehnic GarneTo")
                End Select

                ' Appended after the case-specific title, so C5 with settlement codes shows "C5
                ' Rot D".
                rorb.TitluRaportC5RotAfisat += IIf(_coduriDecont.Length > 0, " D", "").ToString

            End If

            ' These calls run for every type after the rounding remap, and the row count of
            ' tmpCorpDeviz is tested only after them.
            ExplicitareNorme()
            NumerotareNoteSubSol()
            rorb.Denumire_Raport_Afisata = getDescriereAlternativa(5)

            ' A Select Case on a Boolean with only a True branch: when tmpCorpDeviz is empty,
            ' control drops to Return Nothing.
            Select Case _DSRap.tmpCorpDeviz.Count > 0
                Case True
                    Select Case tip
                        Case tipRaportC5.P5
                            ' P5 always prints portrait, whatever Orientare_Tip holds, and uses
                            ' only the portrait identifier subreports.
                            Dim r5 As crrPuncte = New crrPuncte
                            r5.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait

                            formatareIdentificatorAntet("Portret", "", tipRaportC5.P5.ToString, rorb, CObj(r5))
                            formatareIdentificatorFooter("Portret", "", tipRaportC5.P5.ToString, rorb, CObj(r5))

                            'inlaturare formatare nota subsol daca nu avem note de subsol
                            If _DSRap.tmpCorpDeviz.Select("NOT(NotaSubsol IS NULL) AND LEN(TRIM(NotaSubsol))>0").Length = 0 Then
                                ' Suppressed only when no row of tmpCorpDeviz has a non-null
                                ' NotaSubsol that is non-empty after trimming; a note made only of
                                ' spaces counts as empty.
                                r5.ReportDefinition.Sections("footerNotaSubsol").SectionFormat.EnableSuppress = True
                            End If

                            ' The first argument is True only for landscape; the image goes into
                            ' the first object of the stamp section, placed by spatiuStampila.
                            incarcaPozeImaginiInRapoarte(rorb.Orientare_Tip = "Landscape", rorb, r5.sectiunePozaStampilaTrial.ReportObjects(0), r5.spatiuStampila)

                            ' Converts the table line colour with getIntegerValue, while the crr5
                            ' and crr5_rot branches use CInt on the same field.
                            formatareCuloareLiniiRaport(r5.ReportDefinition.Sections, r5.Subreports, getIntegerValue(rorb.Culoare_linii_tabel))
                            formatareCuloareLiniiSubraport(r5.Subreports("_IdentificatorPortret.rpt"), rorb.Culoare_linii_identificator, rorb)

                            formatareCuloareLiniiSubraport(r5.Subreports("_IdentificatorPortretSubsol.rpt"), rorb.Culoare_linii_identificator, rorb)

                            formatareFontTextObject(r5.ReportDefinition.Sections, r5.Subreports, rorb.Font_Tip, rorb.Font_Size, Me._exportRaptDinDosRap, rorb)

                            ' Binding comes last, after every layout change; rorb is a row of
                            ' _DSRap, so all option values written above reach the report through
                            ' this data source.
                            r5.SetDataSource(Me._DSRap)
                            Return r5

                        Case tipRaportC5.C4, tipRaportC5.C5, tipRaportC5.F3
                            'valabil pentru C4, C5 si F3

                            Dim r5 As crr5 = New crr5
                            ' With Option Compare Text this test is case-insensitive, so
                            ' "landscape" or "LANDSCAPE" also selects the landscape layout.
                            If rorb.Orientare_Tip = "Landscape" Then
                                r5.PrintOptions.PaperOrientation = PaperOrientation.Landscape

                                ' The same constant is applied through formatsectiuneRaport to
                                ' every section of the main report and of every subreport, and
                                ' this happens before the identifier formatting.
                                Const margineLandscape As Integer = 4989
                                For Each s As CrystalDecisions.CrystalReports.Engine.Section In r5.ReportDefinition.Sections
                                    formatsectiuneRaport(s, margineLandscape)
                                Next
                                For Each rep As ReportDocument In r5.Subreports
                                    For Each s As CrystalDecisions.CrystalReports.Engine.Section In rep.ReportDefinition.Sections
                                        formatsectiuneRaport(s, margineLandscape)
                                    Next
                                Next
                                ' Landscape passes "mixt" as the second argument and portrait
                                ' passes an empty string; in both cases the type string is "C5",
                                ' even when the report is C4 or F3.
                                formatareIdentificatorAntet(rorb.Orientare_Tip, "mixt", tipRaportC5.C5.ToString, _
                                                            rorb, CObj(r5))
                                formatareIdentificatorFooter(rorb.Orientare_Tip, "mixt", tipRaportC5.C5.ToString, _
                                       rorb, CObj(r5))
                            Else
                                r5.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                                formatareIdentificatorAntet(rorb.Orientare_Tip, "", tipRaportC5.C5.ToString, _
                                                            rorb, CObj(r5))
                                formatareIdentificatorFooter(rorb.Orientare_Tip, "", tipRaportC5.C5.ToString, _
                                       rorb, CObj(r5))
                            End If
                            If _DSRap.tmpCorpDeviz.Select("NOT(NotaSubsol IS NULL) AND LEN(TRIM(NotaSubsol))>0").Length = 0 Then
                                r5.ReportDefinition.Sections("footerNotaSubsol").SectionFormat.EnableSuppress = True
                            End If

                            incarcaPozeImaginiInRapoarte(rorb.Orientare_Tip = "Landscape", rorb, r5.sectiunePozaStampilaTrial.ReportObjects(0), r5.spatiuStampila)

                            formatareCuloareLiniiRaport(r5.ReportDefinition.Sections, r5.Subreports, CInt(rorb.Culoare_linii_tabel))
                            ' Line colours go to both the portrait and the landscape identifier
                            ' subreports regardless of the chosen orientation, so every one of the
                            ' four named subreports must exist in crr5.
                            formatareCuloareLiniiSubraport(r5.Subreports("_IdentificatorPortret.rpt"), rorb.Culoare_linii_identificator, rorb)
                            formatareCuloareLiniiSubraport(r5.Subreports("_IdentificatorLandscape.rpt"), rorb.Culoare_linii_identificator, rorb)

                            formatareCuloareLiniiSubraport(r5.Subreports("_IdentificatorPortretSubsol.rpt"), rorb.Culoare_linii_identificator, rorb)
                            formatareCuloareLiniiSubraport(r5.Subreports("_IdentificatorLandscapeSubsol.rpt"), rorb.Culoare_linii_identificator, rorb)

                            formatareFontTextObject(r5.ReportDefinition.Sections, r5.Subreports, rorb.Font_Tip, rorb.Font_Size, Me._exportRaptDinDosRap, rorb)


                            ' ascund simbolul denumirea resurselor daca se cere
                            Dim sectiune As CrystalDecisions.CrystalReports.Engine.Section
                            Dim afisareLinieSuplimentara As Boolean

                            ' The no-symbol layout runs only when both the codes flag and the
                            ' separate-columns flag are off; when both are off, the four shared
                            ' sections get this pass and then the separate-columns pass below.
                            If rorb.Simbol_Coduri_Afisare = False AndAlso rorb.Simbolul_Denumire_coloane_separate_Afisare = False Then
                                sectiune = r5.ReportDefinition.Sections("Section25")
                                formatareC5faraSimbol(sectiune)
                                sectiune = r5.ReportDefinition.Sections("DetailSection5")
                                formatareC5faraSimbol(sectiune)
                                sectiune = r5.ReportDefinition.Sections("DetailSection21")
                                formatareC5faraSimbol(sectiune)
                                sectiune = r5.ReportDefinition.Sections("Section8")
                                formatareC5faraSimbol(sectiune)
                            End If
                            ' This test does not depend on the codes flag, and it also reformats
                            ' DetailSection24, which the no-symbol pass leaves untouched.
                            If rorb.Simbolul_Denumire_coloane_separate_Afisare = False Then

                                sectiune = r5.ReportDefinition.Sections("Section25")
                                formatareC5SimbolDenumire_pe_coloane_separate(sectiune)
                                sectiune = r5.ReportDefinition.Sections("DetailSection5")
                                formatareC5SimbolDenumire_pe_coloane_separate(sectiune)
                                sectiune = r5.ReportDefinition.Sections("DetailSection21")
                                formatareC5SimbolDenumire_pe_coloane_separate(sectiune)
                                sectiune = r5.ReportDefinition.Sections("Section8")
                                formatareC5SimbolDenumire_pe_coloane_separate(sectiune)
                                sectiune = r5.ReportDefinition.Sections("DetailSection24")
                                formatareC5SimbolDenumire_pe_coloane_separate(sectiune)
                            End If

                            afisareLinieSuplimentara = rorb.Articolele_pt_care_s_au_decontat_doar_mat_din_lista_Afisare

                            r5.SetDataSource(Me._DSRap)
                            Return r5

                        Case tipRaportC5.C4_Rot, tipRaportC5.C5_Rot, tipRaportC5.F3_Rot
                            'daca nu avem nr. puncte deviz
                            rorb.NumarPuncte_Articol_Afisare = False
                            ' Rounded reports always switch off article and estimate point counts
                            ' and detailed transport, overriding FILL_C5, because these lines run
                            ' after it and before binding.
                            rorb.NumarPuncte_Deviz_Afisare = False
                            rorb.Transport_Detaliat_Afisare = False

                            ' Landscape handling mirrors the crr5 branch with the same margin
                            ' constant, but the identifier type string is "C5_Rot" for all three
                            ' rounded types.
                            Dim r5rot As crr5_rot = New crr5_rot
                            If rorb.Orientare_Tip = "Landscape" Then
                                r5rot.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                Const margineLandscape As Integer = 4989
                                For Each s As CrystalDecisions.CrystalReports.Engine.Section In r5rot.ReportDefinition.Sections
                                    formatsectiuneRaport(s, margineLandscape)
                                Next
                                For Each rep As ReportDocument In r5rot.Subreports
                                    For Each s As CrystalDecisions.CrystalReports.Engine.Section In rep.ReportDefinition.Sections
                                        formatsectiuneRaport(s, margineLandscape)
                                    Next
                                Next
                                formatareIdentificatorAntet(rorb.Orientare_Tip, "mixt", tipRaportC5.C5_Rot.ToString, _
                                                            rorb, CObj(r5rot))
                                formatareIdentificatorFooter(rorb.Orientare_Tip, "mixt", tipRaportC5.C5_Rot.ToString, _
                                       rorb, CObj(r5rot))
                            Else
                                r5rot.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                                formatareIdentificatorAntet(rorb.Orientare_Tip, "", tipRaportC5.C5_Rot.ToString, _
                                                            rorb, CObj(r5rot))
                                formatareIdentificatorFooter(rorb.Orientare_Tip, "", tipRaportC5.C5_Rot.ToString, _
                                       rorb, CObj(r5rot))
                            End If

                            'inlaturare formatare nota subsol daca nu avem note de subsol
                            If _DSRap.tmpCorpDeviz.Select("NOT(NotaSubsol IS NULL) AND LEN(TRIM(NotaSubsol))>0").Length = 0 Then
                                r5rot.ReportDefinition.Sections("footerNotaSubsol").SectionFormat.EnableSuppress = True
                            End If

                            incarcaPozeImaginiInRapoarte(rorb.Orientare_Tip = "Landscape", rorb, r5rot.sectiunePozaStampilaTrial.ReportObjects(0), r5rot.spatiuStampila)
                            formatareCuloareLiniiRaport(r5rot.ReportDefinition.Sections, r5rot.Subreports, CInt(rorb.Culoare_linii_tabel))
                            formatareCuloareLiniiSubraport(r5rot.Subreports("_IdentificatorPortret.rpt"), rorb.Culoare_linii_identificator, rorb)
                            formatareCuloareLiniiSubraport(r5rot.Subreports("_IdentificatorLandscape.rpt"), rorb.Culoare_linii_identificator, rorb)

                            formatareCuloareLiniiSubraport(r5rot.Subreports("_IdentificatorPortretSubsol.rpt"), rorb.Culoare_linii_identificator, rorb)
                            formatareCuloareLiniiSubraport(r5rot.Subreports("_IdentificatorLandscapeSubsol.rpt"), rorb.Culoare_linii_identificator, rorb)

                            formatareFontTextObject(r5rot.ReportDefinition.Sections, r5rot.Subreports, rorb.Font_Tip, rorb.Font_Size, Me._exportRaptDinDosRap, rorb)

                            ' ascund simbolul denumirea resurselor daca se cere
                            If rorb.Simbol_Coduri_Afisare = False Then
                                ' Unlike crr5, only the codes flag is checked here, and there is
                                ' no separate-columns pass for the rounded layout.
                                Dim sectiune As CrystalDecisions.CrystalReports.Engine.Section
                                sectiune = r5rot.ReportDefinition.Sections("Section25")
                                formatareC5faraSimbol(sectiune)
                                sectiune = r5rot.ReportDefinition.Sections("DetailSection5")
                                formatareC5faraSimbol(sectiune)
                                sectiune = r5rot.ReportDefinition.Sections("DetailSection21")
                                formatareC5faraSimbol(sectiune)
                                sectiune = r5rot.ReportDefinition.Sections("Section8")
                                formatareC5faraSimbol(sectiune)
                            End If
                            ' Only C4 rounded resets RaportDeschis, to plain "C4", which drops any
                            ' "D" suffix set earlier; C5_Rot and F3_Rot keep the value built from
                            ' the original type, such as "C5D".
                            If tip = tipRaportC5.C4_Rot Then
                                rorb.RaportDeschis = "C4"
                            End If
                            r5rot.SetDataSource(Me._DSRap)
                            Return r5rot


                    End Select
            End Select
            ' Reached when tmpCorpDeviz is empty or the type matches no branch; callers must
            ' handle Nothing.
            Return Nothing

        End Get
    End Property

End Class
