' Builds the data for the C5 report and a ready Crystal Reports document for the C6 report, and
' both write into the shared _DSRap dataset. FILL_CL5 reads estimate rows with their parent object
' and grandparent investment inside a transaction that is rolled back in the Finally block. It
' then stamps every row with the project's P91 flag, fills the recap, applies the chosen currency
' and records in the options row whether one object or several are present. getC6 fills Tabel_C6,
' picks a rounded or plain report class, applies orientation, colours, fonts, optional weight
' columns and a title, and binds the report to _DSRap. Option Compare Text makes every string =
' comparison here case-insensitive, so "LEI" matches "lei" and "landscape" matches "Landscape".
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop
Imports D = DevizD
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class utilsRapoarte
 
#Region "Proprietati si enumeratii"

#Region "Proprietati C6"
#End Region


    'Proprietatea cu care se controleaza daca raportul se exporta din dosarul de rapoarte

#End Region

#Region "Raport C5"
    ''' <summary>
    ''' Results go into the shared _DSRap tables and into linieOptiuni, which is passed ByRef and
    ''' gets CursEuro, NumarDevizeAfisateInC5 and TVA written to it.
    ''' </summary>
    Public Sub FILL_CL5(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal tip As tipRaportCL5)
        'Stabilire parametrii rapoarte
        Dim CoduriDeviz As String = ""
        ' This string is spliced verbatim into the IN(...) filter of the query below, so it must
        ' already be a valid SQL list of codes.
        CoduriDeviz = getCoduriDeviz()

        Dim TrConc As New SqlConnection(_DataBaseConnectionString)
        TrConc.Open()
        Dim TrLoc As SqlTransaction = TrConc.BeginTransaction
        ' The adapter below wraps this same command object, so it runs under the same connection
        ' and transaction as the scalar queries.
        Dim comanda As New SqlCommand("", TrConc, TrLoc)
        ' The command timeout follows the connection's timeout setting instead of the command
        ' default.
        comanda.CommandTimeout = TrConc.ConnectionTimeout
        Dim adapt As New SqlDataAdapter(comanda)
        Dim actualizareCust As Decimal = 0
        Dim TemplateRap As String
        Dim LinkTemplateRap As String
        Dim tabelText As String


        ' Emptied here so this run starts with no leftover rows in that table.
        _DSRap.tmpCorpDeviz.Clear()
        Try
            Dim sql As String

            Dim doarPrimul As Boolean = True
            Dim cursMoneda As Decimal
            Dim proiectConvertit As Boolean = False
            Dim obiectConvertit As Boolean = False
            Dim devizConvertit As Boolean = False

            Dim dr As DataRow

            ' The rate comes from the Structura row _codStructura and overwrites whatever CursEuro
            ' the options row held.
            linieOptiuni.CursEuro = Optim.getDecimalValue(utilDB.executeScalar("SELECT cursEuro FROM Structura WHERE codStructura=" & _codStructura, comanda))


            ' Worked case: CursEuro 5 gives a factor of 5 for lei and 1/5 = 0.2 for any other
            ' currency type; the same factor is passed twice to SetareDateTabelDeviz.
            If linieOptiuni.Moneda_Tip = "lei" Then
                cursMoneda = linieOptiuni.CursEuro
            Else 'Euro
                cursMoneda = 1 / linieOptiuni.CursEuro
            End If


            ' Default source is the Deviz table with its Recapitulatie recap, and each row gets a
            ' constant codDecont of 0; tabelText is also handed to FillRecapitulatie.
            TemplateRap = "Deviz"
            LinkTemplateRap = "Recapitulatie"
            tabelText = "0 AS codDecont, "

            ' A non-empty _coduriDecont switches both sources to the decont tables, drops the
            ' constant column and adds a codDecont IN filter to the WHERE clause.
            If _coduriDecont <> "" Then
                TemplateRap = "Link_Decont_Deviz"
                LinkTemplateRap = "RecapitulatieDecont"
                tabelText = ""
            End If


            'Acum obtin date si pentru recapitulatie
            sql = "   SELECT " & tabelText & TemplateRap & ".codDeviz, StrDev.*, StrOb.WBS As WBSObiect, StrOb.Denumire AS DenumireObiect, StrOb.codStructura AS codObiect, StrInv.codStructura AS codInvestitie " & vbCrLf & _
                "   FROM  " & TemplateRap & vbCrLf & _
                "       LEFT JOIN Deviz AS D" & vbCrLf & _
                "            ON    " & TemplateRap & ".codDeviz=D.codDeviz" & vbCrLf & _
                "       LEFT JOIN Structura AS StrDev" & vbCrLf & _
                "            ON    D.codStructura=StrDev.codStructura" & vbCrLf & _
                "       LEFT JOIN Structura AS StrOb" & vbCrLf & _
                "            ON StrDev.codParinte=StrOb.codStructura" & vbCrLf & _
                "       LEFT JOIN Structura AS StrInv" & vbCrLf & _
                "            ON  StrOb.codParinte=StrInv.codStructura" & vbCrLf & _
                "   WHERE " & TemplateRap & ".codDeviz IN(" & CoduriDeviz & ")" & IIf(_coduriDecont <> "", " AND " & TemplateRap & ".codDecont IN(" & _coduriDecont & ")", "").ToString & vbCrLf & _
                "   ORDER BY StrInv.Pozitie, StrOb.Pozitie, StrDev.Pozitie"
            ' The joins climb Structura twice, from the estimate node to its parent object and
            ' then to the investment. LEFT JOINs keep rows whose ancestors are missing, and the
            ' rows are sorted by investment, object and estimate Pozitie in that order.
            adapt.SelectCommand.CommandText = sql
            _DSRap.Deviz.Clear()
            ' The table is cleared first so that Fill leaves only this query's rows in it.
            adapt.Fill(_DSRap.Deviz)
            Dim P91 As Boolean

            ' incerc sa aflu statutul
            P91 = Optim.getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura=" & _codStructuraProiect, comanda))
            ' P91 is read once from the project's Structura row and copied to every Deviz row, so
            ' all rows carry the same flag.
            For Each dr In _DSRap.Deviz.Rows
                dr("P91") = P91
            Next

            'se pregateste recapitulatia
            FillRecapitulatie(linieOptiuni, adapt, CoduriDeviz, _coduriDecont, tabelText, LinkTemplateRap, TemplateRap)

            'setareDateTabelDeviz in fct. de preferintele de moneda
            SetareDateTabelDeviz(_DSRap, linieOptiuni.Moneda_Tip, cursMoneda, cursMoneda)

            'Determinare nr. de obiecte pentru raport
            If Optim.getLongValue(_DSRap.Deviz.Select("MAX(codObiect)=codObiect")(0)("codObiect")) = Optim.getLongValue(_DSRap.Deviz.Select("MIN(codObiect)=codObiect")(0)("codObiect")) Then
                ' Comparing the largest and smallest codObiect tells whether the rows span a
                ' single object. For example, codes 10 and 10 give 1, while 10, 12 and 15 give 2:
                ' the value 2 means more than one object, not a count.
                linieOptiuni.NumarDevizeAfisateInC5 = 1
            Else
                linieOptiuni.NumarDevizeAfisateInC5 = 2
            End If
        Finally
            Try
                ' Nothing done under TrLoc is committed, because the transaction is rolled back
                ' whether the Try block finished or threw. The empty Catch keeps a failed rollback
                ' from skipping the Close below.
                TrLoc.Rollback()
            Catch

            End Try
            TrConc.Close()
        End Try

        'Partea comuna

        Fill_AntetRaport(comanda, linieOptiuni)
        Fill_ElementeAntet(comanda, linieOptiuni)

        'Se afla valoarea TVA
        linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & _codStructura, TrConc), 24)

        ' Marks every row added or edited above, including the P91 values, as unchanged, so _DSRap
        ' holds no pending changes when reports bind to it.
        _DSRap.AcceptChanges()
    End Sub


#End Region

#Region "Proprietate pentru afisare raport C6 daca exista linii de tip Extras fara resurse"
    ''' <summary>
    ''' Returns a configured C6 report bound to _DSRap, or Nothing when Tabel_C6 is empty and the
    ''' option to show the extract with header and signatures is off.
    ''' </summary>
    Private ReadOnly Property getC6() As Object
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow
            ' OptiuniRaportare must hold at least one row; the first row is used and modified in
            ' place.
            linieOptiuni = _DSRap.OptiuniRaportare.Select()(0)

            ' The flag can only switch CalculRotunjit on here, before fill_C6 receives the row; an
            ' earlier True value is never reset.
            If _CalculRotunjitExtrase Then
                linieOptiuni.CalculRotunjit = True
            End If

            fill_C6(linieOptiuni)

            If (_DSRap.Tabel_C6.Rows.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare) Then
                Dim drr6 As DataRow
                ' A blank placeholder row gives the report one record, so the header and
                ' signatures still print when fill_C6 produced no rows.
                If _DSRap.Tabel_C6.Count = 0 Then
                    drr6 = _DSRap.Tabel_C6.NewRow
                    drr6("DenumireTehnologic") = ""
                    _DSRap.Tabel_C6.Rows.Add(drr6)
                End If

                ' The two branches run identical formatting steps and differ only in the report
                ' class, crr6 here and crr6_rot in the rounded branch.
                If _CalculRotunjitExtrase = False Then
                    Dim cr As New crr6
                    Dim SP As Integer
                    ' Landscape passes 4989 to formatsectiuneRaport for every section of the main
                    ' report and of each subreport, and uses "mixt" for the identifier header and
                    ' footer. Portrait skips the section pass and passes an empty string instead.
                    If linieOptiuni.Orientare_Tip = "Landscape" Then
                        cr.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        SP = 4989
                        For Each Sectiune As CrystalDecisions.CrystalReports.Engine.Section In cr.ReportDefinition.Sections
                            formatsectiuneRaport(Sectiune, SP)
                        Next
                        For Each sr As CrystalDecisions.CrystalReports.Engine.ReportDocument In cr.Subreports
                            For Each Sectiune As CrystalDecisions.CrystalReports.Engine.Section In sr.ReportDefinition.Sections
                                formatsectiuneRaport(Sectiune, SP)
                            Next
                        Next
                        formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C6", linieOptiuni, cr)
                        formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C6", linieOptiuni, cr)
                    Else
                        cr.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "", "C6", linieOptiuni, cr)
                        formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "", "C6", linieOptiuni, cr)
                    End If

                    ' The stamp image goes into the first object of sectiunePozaStampilaTrial,
                    ' along with the spatiuStampila section and the landscape flag.
                    incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, cr.sectiunePozaStampilaTrial.ReportObjects.Item(0), cr.spatiuStampila)
                    formatareCuloareLiniiRaport(cr.ReportDefinition.Sections, cr.Subreports, linieOptiuni.Culoare_linii_tabel)
                    ' All four identifier subreports (portrait and landscape, header and footer)
                    ' get the identifier line colour, whatever the orientation.
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareFontTextObject(cr.ReportDefinition.Sections, cr.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                    ' When unit weight is shown, the same column formatting is applied to six
                    ' footer sections, found by name.
                    If linieOptiuni.Greutate_unitara_Afisare Then
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection2"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection5"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection6"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection7"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection4"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("Section28"))
                    End If

                    ' Title precedence: decont codes first, then "co" before "cp" in the
                    ' lower-cased RaportDeschis, so a name containing both gets the object title.
                    ' For example, "C6_CP" becomes "c6_cp", which contains only "cp", so it gets
                    ' the project title.
                    If _coduriDecont.Length > 0 Then
                        setTitluRaport(6, vbCrLf & linieOptiuni.TitluRaport, linieOptiuni)
                    ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then
                        setTitluRaport(6, vbCrLf & "cumulat pe obiect", linieOptiuni)
                    ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then
                        setTitluRaport(6, vbCrLf & "cumulat pe proiect", linieOptiuni)
                    Else
                        setTitluRaport(6, "", linieOptiuni)
                    End If

                    ' The data source is bound only after all layout changes are made.
                    cr.SetDataSource(_DSRap)

                    Return cr
                ElseIf _CalculRotunjitExtrase = True Then
                    ' Rounded variant that repeats every step above on the crr6_rot report class.
                    Dim cr As New crr6_rot
                    Dim SP As Integer
                    If linieOptiuni.Orientare_Tip = "Landscape" Then
                        cr.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                        SP = 4989
                        For Each Sectiune As CrystalDecisions.CrystalReports.Engine.Section In cr.ReportDefinition.Sections
                            formatsectiuneRaport(Sectiune, SP)
                        Next
                        For Each sr As CrystalDecisions.CrystalReports.Engine.ReportDocument In cr.Subreports
                            For Each Sectiune As CrystalDecisions.CrystalReports.Engine.Section In sr.ReportDefinition.Sections
                                formatsectiuneRaport(Sectiune, SP)
                            Next
                        Next
                        formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C6", linieOptiuni, cr)
                        formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C6", linieOptiuni, cr)
                    Else
                        cr.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "", "C6", linieOptiuni, cr)
                        formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "", "C6", linieOptiuni, cr)
                    End If

                    incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, cr.sectiunePozaStampilaTrial.ReportObjects.Item(0), cr.spatiuStampila)
                    formatareCuloareLiniiRaport(cr.ReportDefinition.Sections, cr.Subreports, linieOptiuni.Culoare_linii_tabel)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(cr.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareFontTextObject(cr.ReportDefinition.Sections, cr.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                    If linieOptiuni.Greutate_unitara_Afisare Then
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection2"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection5"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection6"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection7"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("ReportFooterSection4"))
                        formatareC6Sumare_AfisareColoanaGreutateUnitara(cr.ReportDefinition.Sections.Item("Section28"))
                    End If

                    If _coduriDecont.Length > 0 Then
                        setTitluRaport(6, vbCrLf & linieOptiuni.TitluRaport, linieOptiuni)
                    ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then
                        setTitluRaport(6, vbCrLf & "cumulat pe obiect", linieOptiuni)
                    ElseIf linieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then
                        setTitluRaport(6, vbCrLf & "cumulat pe proiect", linieOptiuni)
                    Else
                        setTitluRaport(6, "", linieOptiuni)
                    End If

                    cr.SetDataSource(_DSRap)

                    Return cr
                End If
                Return Nothing
            End If
            ' Reached when Tabel_C6 is empty and the header-and-signatures option is off.
            Return Nothing
        End Get
    End Property
#End Region
End Class
