' Builds the data behind two printed reports: an equipment list with prices, quantities, parts and
' transport values, and an article summary with summed quantities. FILL_C11 reads equipment rows
' into _DSRap.Tabel_C11 and fills the shared options row; getF4 calls it, sets further options and
' returns a crr11 report bound to _DSRap. getAC runs fillAC, which aggregates quantities into
' _DSRap.raportAC, and returns a crrAC report. A non-empty _coduriDecont switches both paths from
' estimate tables to settlement tables. Option Compare Text makes string tests such as
' MonedaRaport = "lei" case-insensitive.
Option Compare Text

Imports System.Drawing.Printing
Imports System.Collections.Generic
Imports DevizD.utilRapoarte
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilGenerale
Imports GarneTo.Utilitare.utilExcel
Imports System.Text.RegularExpressions
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilCarteElectronica
Imports GarneTo.Utilitare.utilDataSetOperations

Imports System.Data.OleDb

Imports System.Linq
Imports System.Windows.Forms
Imports GarneTo.DevizF
Imports GarneTo.Utilitare.utilAsisteTehnica

Imports CarlosAg.ExcelXmlWriter
Imports Microsoft.Office.Interop.Word
Imports GarneTo.Utilitare.utilEdDev
Imports GarneTo.Deviz
Imports System.ComponentModel
Imports GarneTo.Plex


Imports GarneTo.DevizGeneral
Imports GarneTo.Utilitare.utilNoteDeviz
Imports GarneTo.Utilitare.utilPreturi

Imports GarneTo.DevizD

Partial Public Class utilsRapoarte

    'Raport C11



    Private Sub FILL_C11(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        ' These structure codes filter the query only when _coduriDecont is empty; otherwise the
        ' settlement codes are used.
        Dim coduriCentralizatoare As String = getCoduriStructuriC11()
        Dim tblListaGrupe As New DataTable

        ' The connection is not opened here; the adapter's Fill opens and closes it when it finds
        ' it closed.
        Dim cn As New Data.SqlClient.SqlConnection(_DataBaseConnectionString)

        Dim da As New SqlDataAdapter("", cn)
        Dim NumeTabelEchipament As String = "Echipament"
        ' Settlement codes switch the source table to EchipamentDecont and the WHERE clause to
        ' codDecont.
        If _coduriDecont.Length > 0 Then
            NumeTabelEchipament = "EchipamentDecont"
        End If
        ' ROW_NUMBER orders by parent structure position, then list position, list name and
        ' equipment position, so PozitieLista keeps rows of one list together in document order.
        ' Only structures at the equipment-list level are joined.
        da.SelectCommand.CommandText = "   SELECT E.*, Lista.Denumire AS DenumireStructura, ROW_NUMBER() OVER(ORDER BY O.Pozitie, Lista.Pozitie, Lista.Denumire, E.Pozitie ) As PozitieLista " & vbCrLf &
                                       "   FROM Structura Lista" & vbCrLf & _
                                       "       INNER JOIN " & NumeTabelEchipament & " E ON E.codStructura  = Lista.codStructura" & vbCrLf & _
                                       "       INNER JOIN Structura          O ON O.codStructura  = Lista.codParinte" & vbCrLf & _
                                       "   WHERE " & IIf(_coduriDecont.Length > 0, "       E.codDecont IN(" & _coduriDecont & ")", "       E.codStructura IN (" & coduriCentralizatoare & ")").ToString & vbCrLf & _
                                       "       AND Lista.Nivel = " & NivelStructura.Lista_echipamente
        da.Fill(tblListaGrupe)

        Dim numarColoaneCantitate As Integer = 1

        ' The quantity types chosen in the options decide which columns are added into each row's
        ' Cantitate below.
        Dim coloaneCantitati As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont) = getColoaneCantitati(linieOptiuni, _codStructura)
        Dim cmd As New SqlCommand("", cn)
        ' The command gets the same timeout as the connection, in seconds.
        cmd.CommandTimeout = cn.ConnectionTimeout


        ' Header rows are filled before the date and euro rate below overwrite fields of the same
        ' options row.
        Fill_AntetRaport(cmd, linieOptiuni)
        Fill_ElementeAntet(cmd, linieOptiuni)

        ' With settlement codes the date, euro rate and rate date are the maximum over the
        ' structures owning those settlements; otherwise they come from the single source
        ' structure. The rate falls back to the argument 1 and the rate date to Today.
        If _coduriDecont.Length > 0 Then
            linieOptiuni.Data_intocmirii = getDateValue(executeScalar("SELECT MAX(Data) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", cn))
            linieOptiuni.CursEuro = getDecimalValue(executeScalar("SELECT MAX(CursEuro) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", cn), 1)
            linieOptiuni.DataCurs = getDateValue(executeScalar("SELECT MAX(DataCurs) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", cn), Today)
        Else
            linieOptiuni.Data_intocmirii = getDateValue(executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructuraSursa, cn))
            linieOptiuni.CursEuro = getDecimalValue(executeScalar("SELECT CursEuro FROM Structura WHERE codStructura=" & _codStructuraSursa), 1)
            linieOptiuni.DataCurs = getDateValue(executeScalar("SELECT DataCurs FROM Structura WHERE codStructura=" & _codStructuraSursa), Today)
        End If

        Dim numarNote As String = ""

        Dim nrNota As Long = 0


        ' Cleared so that a repeated call does not stack rows from an earlier run.
        _DSRap.Tabel_C11.Clear()

        ' An empty filter selects every row; the sort string orders them by the computed
        ' PozitieLista.
        For Each rw As DataRow In tblListaGrupe.Select("", "PozitieLista")
            Dim nr As DSRapoarte.Tabel_C11Row = _DSRap.Tabel_C11.NewTabel_C11Row
            ' The row is added before DenumireGrup is set, so the name lookup below cannot match
            ' the new row itself.
            _DSRap.Tabel_C11.AddTabel_C11Row(nr)

            nr.codStructura = getLongValue(rw("codStructura"))
            ' Apostrophes are doubled because the name is embedded in a DataTable filter literal.
            ' Example: groups named the same with PozitieLista 3 and later 7 both end up with 3.
            If _DSRap.Tabel_C11.Select("DenumireGrup='" & rw("DenumireStructura").ToString.Replace("'", "''") & "'").Length > 0 Then 'poate sunt pozitii cu aceeasi denumire, numerotate diferit; in acest caz, rand B se va trage dupa primul rind
                nr.PozitieLista = getLongValue(_DSRap.Tabel_C11.Select("DenumireGrup='" & rw("DenumireStructura").ToString.Replace("'", "''") & "'")(0)("PozitieLista"))
            Else
                nr.PozitieLista = getLongValue(rw("PozitieLista"))
            End If
            nr.DenumireGrup = rw("DenumireStructura").ToString
            nr.Pozitie = getLongValue(rw("Pozitie"))
            nr.Simbol = getStringValue(rw("Simbol").ToString)
            nr.Denumire = rw("Denumire").ToString
            nr.UM = rw("UM").ToString
            nr.Cantitate = 0
            ' Ramas is derived rather than read: Ofertat 10, Renuntat 1, RenuntatAnterior 0,
            ' RealizatAnterior 4, Realizat 2 gives 3. Every other type reads the column named like
            ' the enum value.
            For Each t As utilCalculDecontDeviz.tipCantitateCalculDecont In coloaneCantitati
                If t = utilCalculDecontDeviz.tipCantitateCalculDecont.Ramas Then
                    nr.Cantitate += getDecimalValue(rw("Ofertat")) - getDecimalValue(rw("Renuntat")) - getDecimalValue(rw("RenuntatAnterior")) - getDecimalValue(rw("RealizatAnterior")) - getDecimalValue(rw("Realizat"))
                Else
                    nr.Cantitate += getDecimalValue(rw(t.ToString))
                End If
            Next

            ' Any currency text starting with "eu" is treated as euro and converted to lei; a
            ' price of 100 at a rate of 5 gives 500.
            If rw("Moneda").ToString.ToLower.StartsWith("eu") Then
                nr.PretUnitar = getDecimalValue(rw("Pret")) * linieOptiuni.CursEuro
            Else
                nr.PretUnitar = getDecimalValue(rw("Pret"))
            End If

            ' The report-currency price is the lei price for lei reports; otherwise a euro price
            ' is kept as is and a lei price is divided by the rate, so 500 lei at 5 gives 100.
            If linieOptiuni.MonedaRaport = "lei" Then
                nr.PretUnitarMonedaRap = nr.PretUnitar
            Else
                If rw("Moneda").ToString.ToLower.StartsWith("eu") Then
                    nr.PretUnitarMonedaRap = getDecimalValue(rw("Pret"))
                Else
                    nr.PretUnitarMonedaRap = getDecimalValue(rw("Pret")) / linieOptiuni.CursEuro
                End If
            End If


            ' The supplier is left unset for items whose partner is the design team.
            If getLongValue(rw("codPartener")) <> codPartenerImpartit.echipa_proiectare Then
                nr.Furnizor = rw("DenumirePartener").ToString
            End If


            nr.FisaTehnica = rw("DenumireFisa").ToString

            ' Piese is either a euro amount per unit, a percentage of the report-currency unit
            ' price, or a lei amount per unit, and the result is expressed in the report currency.
            ' Example: "%" with unit price 200, quantity 3 and Piese 10 gives 60.
            If linieOptiuni.MonedaRaport = "lei" Then
                If rw("TipValoarePiese").ToString.ToLower.StartsWith("eu") Then
                    nr("ValoarePiese") = getDecimalValue(rw("Piese")) * nr.Cantitate * linieOptiuni.CursEuro
                Else
                    If rw("TipValoarePiese").ToString = "%" Then
                        nr("ValoarePiese") = getDecimalValue(nr("PretUnitarMonedaRap")) * nr.Cantitate * getDecimalValue(rw("Piese")) / 100
                    Else
                        nr("ValoarePiese") = getDecimalValue(rw("Piese")) * nr.Cantitate
                    End If
                End If
            Else
                If rw("TipValoarePiese").ToString.ToLower.StartsWith("eu") Then
                    nr("ValoarePiese") = getDecimalValue(rw("Piese")) * nr.Cantitate
                Else
                    If rw("TipValoarePiese").ToString = "%" Then
                        nr("ValoarePiese") = getDecimalValue(nr("PretUnitarMonedaRap")) * nr.Cantitate * getDecimalValue(rw("Piese")) / 100
                    Else
                        nr("ValoarePiese") = getDecimalValue(rw("Piese")) * nr.Cantitate / linieOptiuni.CursEuro
                    End If
                End If
            End If

            ' Transport follows the same three cases as Piese: euro per unit, percent of unit
            ' price, or lei per unit.
            If linieOptiuni.MonedaRaport = "lei" Then
                If rw("TipValoareTransport").ToString.ToLower.StartsWith("eu") Then
                    nr("ValoareTransport") = getDecimalValue(rw("Transport")) * nr.Cantitate * linieOptiuni.CursEuro
                Else
                    If rw("TipValoareTransport").ToString = "%" Then
                        nr("ValoareTransport") = getDecimalValue(nr("PretUnitarMonedaRap")) * nr.Cantitate * getDecimalValue(rw("Transport")) / 100
                    Else
                        nr("ValoareTransport") = getDecimalValue(rw("Transport")) * nr.Cantitate
                    End If
                End If
            Else
                If rw("TipValoareTransport").ToString.ToLower.StartsWith("eu") Then
                    nr("ValoareTransport") = getDecimalValue(rw("Transport")) * nr.Cantitate
                Else
                    If rw("TipValoareTransport").ToString = "%" Then
                        nr("ValoareTransport") = getDecimalValue(nr("PretUnitarMonedaRap")) * nr.Cantitate * getDecimalValue(rw("Transport")) / 100
                    Else
                        nr("ValoareTransport") = getDecimalValue(rw("Transport")) * nr.Cantitate / linieOptiuni.CursEuro
                    End If
                End If
            End If
            nr.NotaDeSubsol = ""
            nr.NumarNotaDeSubsol = ""
            nr.TitluNotaDeSubsol = ""
            ' Identical footnote texts share a number: the first earlier row with the same text
            ' gives its number. A new text gets the next number only when the quantity is
            ' non-zero, so notes A, B, A on non-zero rows are numbered 1, 2, 1.
            If IsDBNull(rw("NotaSubsol")) = False AndAlso rw("NotaSubsol").ToString.Trim.Length > 0 Then
                nr.TitluNotaDeSubsol = "NOTE:"
                For Each r As DSRapoarte.Tabel_C11Row In _DSRap.Tabel_C11.Select("NotaDeSubsol='" & rw("NotaSubsol").ToString.Trim().Replace("'", "''") & "'")
                    nr.NumarNotaDeSubsol = r.NumarNotaDeSubsol
                    Exit For
                Next
                If nr.NumarNotaDeSubsol.Length = 0 AndAlso nr.Cantitate <> 0 Then
                    nrNota += 1
                    nr.NumarNotaDeSubsol = nrNota.ToString
                End If
                nr.NotaDeSubsol = rw("NotaSubsol").ToString().Trim()
            End If
            ' Zero-quantity rows are dropped after processing; since they are newly added, Delete
            ' removes them from the table, so later lookups for names and footnotes no longer see
            ' them.
            If nr.Cantitate = 0 Then
                nr.Delete()
            End If
        Next

        ' Builds a format with as many fixed decimals as the option asks; 2 gives "#,###.00", so
        ' 4.9735 is shown as 4.97.
        numarNote = ""
        For i As Long = 1 To linieOptiuni.Numar_zecimale_afisat_Curs_euro
            numarNote += "0"
        Next
        linieOptiuni.CursEuroString = Format(linieOptiuni.CursEuro, "#,###." & numarNote)

        ' "d" is the short date pattern of the current culture.
        linieOptiuni.DataCursString = Format(linieOptiuni.DataCurs, "d")
    End Sub


    ''' <summary>
    ''' Returns Nothing when the summary has no rows, so callers must test for it before showing the
    ''' report.
    ''' </summary>
    Private ReadOnly Property getAC
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            fillAC(linieOptiuni)

            If _DSRap.raportAC.Count > 0 Then
                Dim report As New crrAC
                ' When this option is set, the identifier block is resized for portrait layout.
                If linieOptiuni.ID_Pagina_Afisare Then
                    redimIDPortrait(report.identificator)
                End If
                incarcaPozeImaginiInRapoarte(False, linieOptiuni, report.sectiunePozaStampilaTrial.ReportObjects(0), report.spatiuStampila)

                formatareCuloareLiniiRaport(report.ReportDefinition.Sections, report.Subreports, linieOptiuni.Culoare_linii_tabel)

                ' The data source is set last, after every options field the report reads has been
                ' written.
                report.SetDataSource(_DSRap)
                Return report
            Else
                Return Nothing
            End If
        End Get
    End Property
    Private Sub fillAC(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim coduriCentralizatoare As String = getCoduriDeviz()

        Dim SCorpDeviz As String = getSQLSCorpDeviz(coduriCentralizatoare, _coduriDecont, "NULL", "")
        ' Without settlements each line contributes its Cantitate, with null counted as 0.
        Dim expressionCantitate As String = "ISNULL(CD.Cantitate,0)"
        ' GROUP BY collapses the link table to one row per estimate line and resource group, so
        ' the join below does not repeat a line once per linked resource.
        Dim sqlGrupResursaFiltruDeviz As String = "SELECT codDeviz, PozitieInDeviz, codGrupResursa FROM Link_GrupResursa_Resursa GROUP BY codDeviz, PozitieInDeviz, codGrupResursa"

        ' With settlements the quantity becomes a sum of the chosen columns, each null taken as 0,
        ' for example "CASE WHEN CD.Realizat IS NULL THEN 0 ELSE CD.Realizat END+CASE WHEN
        ' CD.RealizatAnterior IS NULL ...". The link subquery then also carries codDecont so it
        ' can be matched per settlement.
        If _coduriDecont.Length > 0 Then
            expressionCantitate = ""
            For Each t As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(linieOptiuni, _codStructura)
                If expressionCantitate.Length > 0 Then
                    expressionCantitate &= "+"
                End If
                expressionCantitate &= "CASE WHEN CD." & t.ToString & " IS NULL THEN 0 ELSE CD." & t.ToString & " END"
            Next
            sqlGrupResursaFiltruDeviz = "SELECT codDecont, codDeviz, PozitieInDeviz, codGrupResursa FROM Link_GrupResursaDecont_ResursaDecont GROUP BY codDecont, codDeviz, PozitieInDeviz, codGrupResursa"
        End If

        Dim da As New SqlDataAdapter("", _DataBaseConnectionString)

        ' The same column drives both the row numbering and the final ORDER BY, so Pozitia matches
        ' the printed order.
        Dim ordercol As String = IIf(linieOptiuni.ArticoleOrdonateDupaDenumire, "Denumire", "Simbol").ToString
        ' Lines are matched on estimate, line position and resource group, plus settlement when
        ' present; only Tip=0 lines are kept, and grouping by Simbol, Denumire and UM sums one
        ' article across all estimates.
        da.SelectCommand.CommandText = "   SELECT row_number() OVER (ORDER BY " & ordercol & " ASC) AS Pozitia, CD.Simbol, CD.Denumire, CD.UM, " & vbCrLf & _
                                       "           SUM(" & expressionCantitate & ") AS Cantitate" & vbCrLf &
                                       "   FROM (" & SCorpDeviz & ") CD INNER JOIN (" & sqlGrupResursaFiltruDeviz & ") L_GR_R" & vbCrLf &
                                       "            ON CD.Poz_0=L_GR_R.PozitieInDeviz" & vbCrLf &
                                       "           AND CD.codGrupResursa=L_GR_R.codGrupResursa" & vbCrLf &
                                       "           AND CD.codDeviz=L_GR_R.codDeviz" & IIf(_coduriDecont.Length > 0, vbCrLf & "           AND CD.codDecont=L_GR_R.codDecont", "").ToString & vbCrLf &
                                       "   WHERE CD.Tip=0" & vbCrLf & _
                                       "   GROUP BY CD.Simbol, CD.Denumire, CD.UM" & vbCrLf &
                                       "   ORDER BY " & ordercol & " ASC"

        da.Fill(_DSRap.raportAC)

    End Sub


    Private ReadOnly Property getF4
        Get
            ' The first options row is used; FILL_C11 writes its date and rate fields before the
            ' report reads them.
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Rows(0)

            FILL_C11(linieOptiuni)
            linieOptiuni.RaportDeschis = "F4"
            linieOptiuni.TipAM = False
            ' The TipHG value depends only on whether the supplier column is shown: hidden gives
            ' "2016", shown gives "2008".
            If linieOptiuni.Furnizor_Afisare = False Then
                linieOptiuni.TipHG = "2016"
            Else
                linieOptiuni.TipHG = "2008"
            End If
            If _DSRap.Tabel_C11.Count > 0 Then
                Dim codStructuraCurenta As Long
                Dim report As New crr11

                formatareIdentificatorAntet("Landscape", "mare", "C11", linieOptiuni, report)
                formatareIdentificatorFooter("Landscape", "mare", "C11", linieOptiuni, report)

                incarcaPozeImaginiInRapoarte(True, linieOptiuni, report.sectiunePozaStampilaTrial.ReportObjects(0), report.spatiuStampila)

                formatareCuloareLiniiRaport(report.ReportDefinition.Sections, report.Subreports, linieOptiuni.Culoare_linii_tabel)

                formatareCuloareLiniiSubraport(report.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(report.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)

                formatareFontTextObject(report.ReportDefinition.Sections, report.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)
                ' With codes hidden, both the header section and the detail section are
                ' reformatted without the symbol column.
                If linieOptiuni.Coduri_afisare = False Then

                    formatareC11_F4faraSimbol(report.ReportDefinition.Sections("Section6"))
                    formatareC11_F4faraSimbol(report.ReportDefinition.Sections("DetailSection2"))

                End If

                setTitluRaport(NivelStructura.Deviz, "", linieOptiuni)
                ' This variable holds the Nivel of _codStructura, not a structure code; the
                ' settlement title and the name choice below both depend on that level.
                codStructuraCurenta = getLongValue(executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura))
                getTitluRaportDecont(codStructuraCurenta, linieOptiuni)

                ' At equipment-list level the shown name comes from the visible header element
                ' named Lista_echipamente_Text; any other level shows "F4", set in RaportDeschis
                ' above.
                If codStructuraCurenta = NivelStructura.Lista_echipamente Then
                    linieOptiuni.Denumire_Raport_Afisata = getStringValue(_DSRap.ElementeAntetRaport.Select("DenumireOptiune='Lista_echipamente_Text' AND Vizibil=True")(0)("ValoareElement"))
                Else
                    linieOptiuni.Denumire_Raport_Afisata = linieOptiuni.RaportDeschis
                End If

                report.SetDataSource(_DSRap)



                Return report
            Else
                Return Nothing
            End If
        End Get
    End Property
End Class
