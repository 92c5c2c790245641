' Prepares the Tabel_C6 rows of the shared _DSRap dataset and turns them into a Crystal Reports
' document. setExpressions_Tabel_C6 defines computed columns for report price, currency, line
' total and displayed code. SetareAlteMateriale flags the cheapest lines whose running total stays
' within a percentage of the grand total. getC6beneficiar fills the table, picks the plain or
' rounded layout, applies orientation, colours, fonts and title from the first OptiuniRaportare
' row, then binds the whole dataset. Option Compare Text makes the = string tests here
' case-insensitive, so an Orientare_Tip of "landscape" also selects landscape.
Option Compare Text

Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports GarneTo.Utilitare


Partial Public Class utilsRapoarte

#Region "Rapoarte specifice pentru cladiri"

#Region "Prelucrari pentru cladiri"

    ''' <summary>
    ''' When the flag is set, rows are walked from the smallest PretTotal up, and AlteMateriale is
    ''' True while the running sum is at most valoareCumulare percent of the table total. Example: a
    ''' total of 1000 and valoareCumulare 10 give a limit of 100; rows of 20, 30 and 60 give sums of
    ''' 20, 50 and 110, so the first two are flagged and the third is not. When the flag is off, the
    ''' column becomes a computed constant False.
    ''' </summary>
    Private Sub SetareAlteMateriale(ByVal AfiseazAlteMateriale As Boolean, ByVal valoareCumulare As Decimal)

        If AfiseazAlteMateriale Then

            ' PretTotal is the computed PretMonedaRaport*Cantitate column from
            ' setExpressions_Tabel_C6, so those expressions need to be in place for this sum and
            ' the loop below to see line totals.
            Dim valoareC6 As Decimal = Optim.getDecimalValue(_DSRap.Tabel_C6.Compute("SUM(PretTotal)", ""))
            Dim sumaRows As Decimal = 0

            ' The filter skips zero-total rows, so their AlteMateriale value is left as it was.
            ' Ascending order puts any negative totals first, which lowers the running sum before
            ' positive lines are added.
            For Each rowC6 As DSRapoarte.Tabel_C6Row In _DSRap.Tabel_C6.Select("PretTotal>0 OR PretTotal<0", "PretTotal ASC")

                sumaRows += rowC6.PretTotal
                ' The limit comes from the fixed table total; with a zero total the limit is 0, so
                ' only rows keeping the running sum at or below 0 are flagged.
                If sumaRows > ((valoareCumulare / 100) * valoareC6) Then
                    rowC6.AlteMateriale = False
                Else
                    rowC6.AlteMateriale = True
                End If

            Next

        Else

            ' An expression column yields the value for all rows, zero-total ones included,
            ' instead of assigning it row by row.
            _DSRap.Tabel_C6.AlteMaterialeColumn.Expression = "FALSE"

        End If

    End Sub

    ''' <summary>
    ''' Assigns DataColumn expressions so the derived C6 columns recompute automatically from the
    ''' base columns whenever those change.
    ''' </summary>
    Private Sub setExpressions_Tabel_C6(ByVal C6beneficiar As Boolean, ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)

        ' The report price is the unit price unchanged; no currency conversion is applied here.
        _DSRap.Tabel_C6.PretMonedaRaportColumn.Expression = "PretUnitar"
        ' The currency name is embedded as a string literal in the expression; doubling single
        ' quotes stops a name containing an apostrophe from ending the literal early.
        _DSRap.Tabel_C6.MonedaRaportColumn.Expression = "'" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "'"
        _DSRap.Tabel_C6.PretTotalColumn.Expression = "PretMonedaRaport*Cantitate"
        ' A null Simbol is shown as a single space.
        _DSRap.Tabel_C6.codAfisatColumn.Expression = "IIF(Simbol IS NULL, ' ', Simbol)"

        ' For the beneficiary variant, codCAEN and codCPSA keep whatever expression or values they
        ' already have.
        If Not C6beneficiar Then

            _DSRap.Tabel_C6.codCAENColumn.Expression = "codGrup1"
            _DSRap.Tabel_C6.codCPSAColumn.Expression = "codGrup2"

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Returns a configured C6 report, or Nothing when fill_C6beneficiar leaves Tabel_C6 empty. The
    ''' two branches differ only in the report class, crr6 or crr6_rot, chosen by
    ''' _CalculRotunjitExtrase.
    ''' </summary>
    Private ReadOnly Property getC6beneficiar() As Object

        Get

            ' Only the first OptiuniRaportare row is used; indexing it requires that table to hold
            ' at least one row.
            Dim OptiuniRaportareCurent As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

            fill_C6beneficiar(OptiuniRaportareCurent, Nothing)

            If _DSRap.Tabel_C6.Rows.Count > 0 Then

                Dim CR6b As crr6
                Dim IndexCurrentSRpt As Integer

                Dim s As Section, rd As ReportDocument, sub_s As Section
                Dim CR6b_rot As crr6_rot

                If Not _CalculRotunjitExtrase Then

                    CR6b = New crr6

                    If (OptiuniRaportareCurent.Orientare_Tip = "Landscape") Then

                        CR6b.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                        IndexCurrentSRpt = 4989

                        For Each s In CR6b.ReportDefinition.Sections
                            formatsectiuneRaport(s, IndexCurrentSRpt)
                        Next

                        For Each rd In CR6b.Subreports
                            For Each sub_s In rd.ReportDefinition.Sections
                                formatsectiuneRaport(sub_s, IndexCurrentSRpt)
                            Next
                        Next

                        ' Landscape headers and footers are formatted with the "mixt" argument,
                        ' portrait ones with an empty one.
                        formatareIdentificatorAntet(OptiuniRaportareCurent.Orientare_Tip, "mixt", "C6", OptiuniRaportareCurent, CR6b)
                        formatareIdentificatorFooter(OptiuniRaportareCurent.Orientare_Tip, "mixt", "C6", OptiuniRaportareCurent, CR6b)

                    Else

                        CR6b.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                        formatareIdentificatorAntet(OptiuniRaportareCurent.Orientare_Tip, "", "C6", OptiuniRaportareCurent, CR6b)
                        formatareIdentificatorFooter(OptiuniRaportareCurent.Orientare_Tip, "", "C6", OptiuniRaportareCurent, CR6b)

                    End If

                    incarcaPozeImaginiInRapoarte(OptiuniRaportareCurent.Orientare_Tip = "Landscape", OptiuniRaportareCurent, CR6b.sectiunePozaStampilaTrial.ReportObjects(0), CR6b.spatiuStampila)
                    formatareCuloareLiniiRaport(CR6b.ReportDefinition.Sections, CR6b.Subreports, OptiuniRaportareCurent.Culoare_linii_tabel)

                    ' All four identifier subreports (portrait and landscape, header and footer)
                    ' get the identifier line colour whatever the orientation; each is looked up
                    ' by its file name.
                    formatareCuloareLiniiSubraport(CR6b.Subreports("_IdentificatorPortret.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)
                    formatareCuloareLiniiSubraport(CR6b.Subreports("_IdentificatorLandscape.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)

                    formatareCuloareLiniiSubraport(CR6b.Subreports("_IdentificatorPortretSubsol.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)
                    formatareCuloareLiniiSubraport(CR6b.Subreports("_IdentificatorLandscapeSubsol.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)

                    formatareFontTextObject(CR6b.ReportDefinition.Sections, CR6b.Subreports, OptiuniRaportareCurent.Font_Tip, OptiuniRaportareCurent.Font_Size, _exportRaptDinDosRap, OptiuniRaportareCurent)

                    ' The title suffix depends on the report name stored before this call, tested
                    ' case-insensitively. "co" is checked before "cp", so a name containing both
                    ' gets the per-object title.
                    If OptiuniRaportareCurent.RaportDeschis.ToLower().IndexOf("co") > -1 Then

                        setTitluRaport(6, vbNewLine & "aprovizionate de beneficiar cumulat pe obiect", OptiuniRaportareCurent)

                    ElseIf OptiuniRaportareCurent.RaportDeschis.ToLower().IndexOf("cp") > -1 Then

                        setTitluRaport(6, vbNewLine & "aprovizionate de beneficiar cumulat pe proiect", OptiuniRaportareCurent)

                    Else
                        setTitluRaport(6, vbNewLine & "aprovizionate de beneficiar", OptiuniRaportareCurent)
                    End If

                    ' RaportDeschis is overwritten only after the title is chosen. Because "c6"
                    ' contains neither "co" nor "cp", a later call on the same row gets the plain
                    ' title.
                    OptiuniRaportareCurent.RaportDeschis = "C6"
                    ' The data source is bound after all formatting and is the whole dataset, not
                    ' only Tabel_C6.
                    CR6b.SetDataSource(_DSRap)
                    Return CR6b

                ElseIf _CalculRotunjitExtrase Then

                    ' Rounded-values layout: the same steps as the plain branch, applied to
                    ' crr6_rot.
                    CR6b_rot = New crr6_rot

                    If (OptiuniRaportareCurent.Orientare_Tip = "Landscape") Then

                        CR6b_rot.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                        IndexCurrentSRpt = 4989

                        For Each s In CR6b_rot.ReportDefinition.Sections

                            formatsectiuneRaport(s, IndexCurrentSRpt)

                        Next

                        For Each rd In CR6b_rot.Subreports
                            For Each sub_s In rd.ReportDefinition.Sections
                                formatsectiuneRaport(sub_s, IndexCurrentSRpt)
                            Next
                        Next

                        formatareIdentificatorAntet(OptiuniRaportareCurent.Orientare_Tip, "mixt", "C6", OptiuniRaportareCurent, CR6b_rot)
                        formatareIdentificatorFooter(OptiuniRaportareCurent.Orientare_Tip, "mixt", "C6", OptiuniRaportareCurent, CR6b_rot)

                    Else

                        CR6b_rot.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                        formatareIdentificatorAntet(OptiuniRaportareCurent.Orientare_Tip, "", "C6", OptiuniRaportareCurent, CR6b_rot)
                        formatareIdentificatorFooter(OptiuniRaportareCurent.Orientare_Tip, "", "C6", OptiuniRaportareCurent, CR6b_rot)

                    End If

                    incarcaPozeImaginiInRapoarte(OptiuniRaportareCurent.Orientare_Tip = "Landscape", OptiuniRaportareCurent, CR6b_rot.sectiunePozaStampilaTrial.ReportObjects(0), CR6b_rot.spatiuStampila)

                    formatareCuloareLiniiRaport(CR6b_rot.ReportDefinition.Sections, CR6b_rot.Subreports, OptiuniRaportareCurent.Culoare_linii_tabel)

                    formatareCuloareLiniiSubraport(CR6b_rot.Subreports("_IdentificatorPortret.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)
                    formatareCuloareLiniiSubraport(CR6b_rot.Subreports("_IdentificatorLandscape.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)

                    formatareCuloareLiniiSubraport(CR6b_rot.Subreports("_IdentificatorPortretSubsol.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)
                    formatareCuloareLiniiSubraport(CR6b_rot.Subreports("_IdentificatorLandscapeSubsol.rpt"), OptiuniRaportareCurent.Culoare_linii_identificator, OptiuniRaportareCurent)

                    formatareFontTextObject(CR6b_rot.ReportDefinition.Sections, CR6b_rot.Subreports, OptiuniRaportareCurent.Font_Tip, OptiuniRaportareCurent.Font_Size, _exportRaptDinDosRap, OptiuniRaportareCurent)

                    If OptiuniRaportareCurent.RaportDeschis.ToLower().IndexOf("co") > -1 Then

                        setTitluRaport(6, vbNewLine & "aprovizionate de beneficiar cumulat pe obiect", OptiuniRaportareCurent)

                    ElseIf OptiuniRaportareCurent.RaportDeschis.ToLower().IndexOf("cp") > -1 Then

                        setTitluRaport(6, vbNewLine & "aprovizionate de beneficiar cumulat pe proiect", OptiuniRaportareCurent)

                    Else
                        setTitluRaport(6, vbNewLine & "aprovizionate de beneficiar", OptiuniRaportareCurent)
                    End If

                    ' Same order as the plain branch: the title is set first, then RaportDeschis
                    ' is reset and the data is bound.
                    OptiuniRaportareCurent.RaportDeschis = "C6"
                    CR6b_rot.SetDataSource(_DSRap)
                    Return CR6b_rot

                End If

                Return Nothing

            Else

                ' An empty Tabel_C6 yields no report, so callers receive Nothing.
                Return Nothing

            End If

        End Get

    End Property

#End Region

End Class
