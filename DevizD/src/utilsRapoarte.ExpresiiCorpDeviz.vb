' Prepares the report dataset's tmpCorpDeviz table and builds the LA5 Crystal report from it. The
' private helpers each change the table in place: one marks stage rows with no settled quantity,
' one derives small-material unit prices from percentage rows, one expands explicit norms into
' NormeExplicitate, and one numbers footnotes. setExpression_tmpCorpDeviz binds computed columns
' to their source columns. getLA5 reads the options row, fills data through FILL_LA5, formats the
' report and binds it to _DSRap. Option Compare Text makes string tests such as Sursa = "SF"
' ignore case.
Option Compare Text
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.Stringuri
Imports System.Windows.Forms
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Kennedy.ManagedHooks
Imports System.Data.OleDb
Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Treats each 'SF' row as the start of a group in Poz_0, Poz_1 order, and the rows after it up
    ''' to the next 'SF' as its members. It sums the members' CntDB, skipping nulls. At the group's
    ''' end, a zero sum renames the SF row's Sursa to 'SF_Invalid'. Example: SF, A (CntDB 0), B
    ''' (null), SF gives a sum of 0, so the first SF is marked.
    ''' </summary>
    Private Shared Sub ascundereStadiiFiziceFaraArticoleDecontate(ByVal dt As DSRapoarte.tmpCorpDevizDataTable)

        ' Without any 'SF' row there is no group to check, so the sort and walk are skipped.
        If dt.Select(dt.SursaColumn.ColumnName & " = 'SF'").Length > 0 Then
            Dim dv As New System.Data.DataView(dt)
            dv.Sort = dt.Poz_0Column.ColumnName & ", " & dt.Poz_1Column.ColumnName
            Dim drSF As DSRapoarte.tmpCorpDevizRow = Nothing
            Dim sumaDecont As Decimal = 0

            For i As Integer = 0 To dv.Count - 1
                Dim dr As DSRapoarte.tmpCorpDevizRow = dv.Item(i).Row
                Dim drUrm As DSRapoarte.tmpCorpDevizRow
                If i = dv.Count - 1 Then
                    drUrm = Nothing
                Else
                    drUrm = dv.Item(i + 1).Row
                End If

                Select Case dr.Sursa
                    Case "SF"
                        drSF = dr
                        ' Resets the sum so each group only counts its own members; rows before
                        ' the first SF add to the sum but have no drSF to mark.
                        sumaDecont = 0

                    Case Else
                        If dr.IsCntDBNull() = False Then
                            sumaDecont += dr.CntDB
                        End If

                End Select

                ' A group ends when the next sorted row is another SF or there is no next row.
                If IsNothing(drUrm) OrElse drUrm.Sursa = "SF" Then
                    If sumaDecont = 0 AndAlso IsNothing(drSF) = False Then
                        drSF.Sursa = "SF_Invalid"
                    End If
                End If


            Next

        End If


    End Sub
    ''' <summary>
    ''' For each row whose UM is '%', reads price and quantity from the first row with the same
    ''' codDeviz, codGrupResursa and PozitieInDeviz. It then removes the CntDB percentage from that
    ''' price. With "totale" consumption the price is used whole: 110 with CntDB 10 gives 110 / 1.1
    ''' = 100. Otherwise it is first divided by quantity: 110 over 2 gives 55 / 1.1 = 50. A zero
    ''' divisor input yields 0.
    ''' </summary>
    Private Sub calculPretUnitarMaterialMarunt(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)

        Dim drarint As DSRapoarte.tmpCorpDevizRow
        Dim cantitateMCARA As Decimal
        Dim pretMCARA As Decimal
        For Each drarint In _DSRap.tmpCorpDeviz.Select("UM='%'")
            If _DSRap.tmpCorpDeviz.Select("codDeviz=" & drarint.CodDeviz & " AND codGrupResursa=" & getLongValue(drarint.Item("codGrupResursa")) & " AND PozitieInDeviz=" & getLongValue(drarint.Item("PozitieInDeviz"))).Length > 0 Then
                pretMCARA = getDecimalValue(_DSRap.tmpCorpDeviz.Select("codDeviz=" & drarint.CodDeviz & " AND codGrupResursa=" & getLongValue(drarint.Item("codGrupResursa")) & " AND PozitieInDeviz=" & getLongValue(drarint.Item("PozitieInDeviz")))(0).Item("PretMaterialeMonedaLucru"))
                cantitateMCARA = getDecimalValue(_DSRap.tmpCorpDeviz.Select("codDeviz=" & drarint.CodDeviz & " AND codGrupResursa=" & getLongValue(drarint.Item("codGrupResursa")) & " AND PozitieInDeviz=" & getLongValue(drarint.Item("PozitieInDeviz")))(0).Item("CantitateCuSpor"))

                If linieOptiuni.Consumuri_reteta_norma = "totale" Then
                    If pretMCARA <> 0 Then
                        drarint.PretUnitarMaterialMaruntMonedaLucru = (pretMCARA / (1 + getDecimalValue(drarint("CntDB")) / 100))
                    Else
                        drarint.PretUnitarMaterialMaruntMonedaLucru = 0
                    End If
                Else
                    If pretMCARA <> 0 AndAlso cantitateMCARA <> 0 Then
                        drarint.PretUnitarMaterialMaruntMonedaLucru = ((pretMCARA / cantitateMCARA) / (1 + getDecimalValue(drarint("CntDB")) / 100))
                    Else
                        drarint.PretUnitarMaterialMaruntMonedaLucru = 0
                    End If
                End If
            End If
        Next


    End Sub
    ''' <summary>
    ''' Rebuilds NormeExplicitate from explicit rows whose Tip is not 1 to 5. For each such parent
    ''' it copies every direct child with the parent's details, numbering parents by contor from 1.
    ''' </summary>
    Private Sub ExplicitareNorme()
        _DSRap.NormeExplicitate.Clear()
        Dim contor As Long

        Dim CRR_ As String = ""
        Dim NivelMaxim As Long = getLongValue(_DSRap.tmpCorpDeviz.Compute("MAX(Nivel)", ""))
        contor = 0
        ' Sort key codDeviz, Poz_0 … Poz_{NivelMaxim-1}, so parents and children come out in
        ' document order.
        Dim colStr As String = "codDeviz"
        For j As Long = 0 To NivelMaxim - 1
            colStr &= ", Poz_" & j
        Next


        For Each dr As DSRapoarte.tmpCorpDevizRow In _DSRap.tmpCorpDeviz.Select("Explicitat=TRUE AND Tip NOT IN(1,2,3,4,5)", colStr)
            contor += 1
            ' The filter keeps rows that share the parent's Poz and CR on every level above it and
            ' have a non-zero CR at the parent's own level. It also requires zeros on all deeper
            ' levels, which selects direct children only. Example for Nivel 1, NivelMaxim 3:
            ' codDeviz=X AND Poz_0=p AND CR_0=c AND CR_1<>0 AND Poz_2=0 AND CR_2=0.
            CRR_ = "codDeviz=" & dr.CodDeviz
            For i As Long = 0 To dr.Nivel - 1
                CRR_ &= " AND Poz_" & i & "=" & dr.Item("Poz_" & i).ToString
                CRR_ &= " AND  CR_" & i & "= " & dr.Item("CR_" & i).ToString
            Next
            CRR_ &= " AND  CR_" & dr.Nivel & "<>0"
            For k As Long = dr.Nivel + 1 To NivelMaxim - 1
                CRR_ &= " AND Poz_" & k & "=0"
                CRR_ &= " AND  CR_" & k & "=0"
            Next


            For Each drCopil As DSRapoarte.tmpCorpDevizRow In _DSRap.tmpCorpDeviz.Select(CRR_, colStr)
                Dim CantitateTotala As Decimal = 0
                If getDecimalValue(drCopil.Item("CantitateFaraSpor")) = 0 Then
                    CantitateTotala = getDecimalValue(drCopil.Item("CntDB"))
                Else
                    ' Algebraically CntDB × CantitateCuSpor / CantitateFaraSpor. CntDB 4, with 12
                    ' and without 10 gives 4.8. When the no-allowance quantity is zero, CntDB is
                    ' used alone.
                    CantitateTotala = getDecimalValue(drCopil.Item("CntDB")) * (1 + (getDecimalValue(drCopil.Item("CantitateCuSpor")) / getDecimalValue(drCopil.Item("CantitateFaraSpor")) - 1))
                End If
                _DSRap.NormeExplicitate.AddNormeExplicitateRow(drCopil.Pozitie, drCopil.CodDeviz, contor, drCopil.SimbolAfisat, drCopil.DenumireAlternativa, drCopil.Item(_DSRap.tmpCorpDeviz.UMColumn.ColumnName).ToString, CantitateTotala, getDecimalValue(drCopil.Item("PretUnitar")), dr.Pozitie, dr.SimbolAfisat, dr.DenumireAlternativa, dr.Item(_DSRap.tmpCorpDeviz.UMColumn.ColumnName).ToString, getDecimalValue(dr.Item("CantitateCuSpor")))
            Next
        Next

        ' Marks the rebuilt rows as unchanged.
        _DSRap.NormeExplicitate.AcceptChanges()


    End Sub
    ''' <summary>
    ''' Numbers footnotes by distinct trimmed text, starting at 1 in order of first appearance among
    ''' the rows sorted by NotaSubsol. Rows with the same text share a number, stored both as "n)"
    ''' and as the plain number.
    ''' </summary>
    Private Sub NumerotareNoteSubSol()
        Dim NoteSubsol As New List(Of String)
        Dim contor As Integer
        For Each dr As DSRapoarte.tmpCorpDevizRow In _DSRap.tmpCorpDeviz.Select("NOT(NotaSubsol IS NULL) AND LEN(TRIM(NotaSubsol))>0", "NotaSubsol")
            If NoteSubsol.Contains(dr.NotaSubsol.Trim) = False Then NoteSubsol.Add(dr.NotaSubsol.Trim)
            contor = NoteSubsol.IndexOf(dr.NotaSubsol.Trim) + 1
            dr.nrNotaSubsol = contor.ToString & ")"
            dr.nrNotaSubsolNumeric = contor
        Next
    End Sub
    ''' <summary>
    ''' Turns columns of tmpCorpDeviz into computed columns, mostly aliases of the indexed price and
    ''' total columns. The weight and hours totals multiply the per-unit value by CantitateCuSpor,
    ''' or by 1 when esteAMcumulat is true. Weights are then divided by 1000. Rows with Tip 1 to 5
    ''' get NULL in these totals.
    ''' </summary>
    Public Sub setExpression_tmpCorpDeviz(ByRef dsRap As DSRapoarte, ByVal afiseazaReteta As Boolean, ByVal afiseasaMaterialLista As Boolean, ByVal esteAMcumulat As Boolean)
        With dsRap.tmpCorpDeviz
            .PozitieRapoarteColumn.Expression = .PozitieColumn.ColumnName
            .PretUnitarMaterialeMonedaLucruColumn.Expression = .Pret1IndexatColumn.ColumnName
            .PretUnitarManoperaMonedaLucruColumn.Expression = .Pret2IndexatColumn.ColumnName
            .PretUnitarUtilajMonedaLucruColumn.Expression = .Pret3IndexatColumn.ColumnName
            .PretUnitarTransportMonedaLucruColumn.Expression = .Pret4IndexatColumn.ColumnName
            .PretMaterialeMonedaLucruColumn.Expression = .PretTotal1Column.ColumnName
            .PretManoperaMonedaLucruColumn.Expression = .PretTotal2Column.ColumnName
            .PretUtilajMonedaLucruColumn.Expression = .PretTotal3Column.ColumnName
            .PretTransportMonedaLucruColumn.Expression = .PretTotal4Column.ColumnName
            ' Source 'R' is shown as 'AR'; every other source is shown as stored.
            .ProvenientaColumn.Expression = "IIF(Sursa='R', 'AR', Sursa)"
            .TermenColumn.Expression = "DenumireAlternativa"
            .IndDirUtiColumn.Expression = "0"
            .CheltIndirUtiColumn.Expression = "0"
            .ProfitUtiColumn.Expression = "0"
            ' Null symbols become empty, and only symbols longer than 11 characters are trimmed.
            .SimbolAfisatColumn.Expression = "IIF(Simbol IS NULL, '', IIF(LEN(Simbol)>11,Trim(Simbol),Simbol))"
            .TipCorectatColumn.Expression = "Tip"
            .TipUtilajColumn.Expression = "'electric'"

            .TotalGreutateMaterialeArticolColumn.Expression = "IIF (Tip IN(1,2,3,4,5), NULL, Greutate*" & IIf(esteAMcumulat = True, "1", "CantitateCuSpor").ToString & ")/1000"
            .TotalGreutateMaterialeVagonabileArticolColumn.Expression = "IIF (Tip IN(1,2,3,4,5), NULL, GreutateSantier*" & IIf(esteAMcumulat = True, "1", "CantitateCuSpor").ToString & ")/1000"
            .TotalOreManoperaArticolColumn.Expression = "IIF (Tip IN(1,2,3,4,5), NULL, OreManopera*" & IIf(esteAMcumulat = True, "1", "CantitateCuSpor").ToString & ")"
        End With


    End Sub

    ''' <summary>
    ''' Builds the LA5 report from the first OptiuniRaportare row after FILL_LA5 has filled the
    ''' data. The report name is LA5 with details or LA4 without, plus "D" when decont codes are
    ''' set. Returns Nothing if tmpCorpDeviz ends up with no rows.
    ''' </summary>
    Private ReadOnly Property getLA5(ByVal cuDetalii As Boolean) As Object
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
            FILL_LA5(linieOptiuni)

            linieOptiuni.RaportDeschis = IIf(cuDetalii, "LA5", "LA4").ToString & IIf(_coduriDecont.Length > 0, "D", "").ToString
            linieOptiuni.Denumire_Raport_Afisata = "LISTA" & vbCrLf & "cuprinzand cantitatile totale de articole"

            If _DSRap.tmpCorpDeviz.Count > 0 Then
                Dim LA5 As New LA5

                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    LA5.PrintOptions.PaperOrientation = PaperOrientation.Landscape

                    ' Landscape uses the "mixt" header and footer layout and formats every section
                    ' of the report and its subreports with the same page value.
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "LA5", linieOptiuni, LA5)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "LA5", linieOptiuni, LA5)

                    Dim nrPaginiLa5 As Integer = 4989

                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In LA5.ReportDefinition.Sections

                        formatsectiuneRaport(sectiune, nrPaginiLa5)
                    Next
                    For Each subraport As CrystalDecisions.CrystalReports.Engine.ReportDocument In LA5.Subreports
                        For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In subraport.ReportDefinition.Sections
                            formatsectiuneRaport(sectiune, nrPaginiLa5)
                        Next
                    Next


                Else
                    LA5.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "", "LA5", linieOptiuni, LA5)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "", "LA5", linieOptiuni, LA5)
                End If
                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, LA5.sectiunePozaStampilaTrial.ReportObjects(0), LA5.spatiuStampila)

                formatareCuloareLiniiRaport(LA5.ReportDefinition.Sections, LA5.Subreports, CInt(linieOptiuni.Culoare_linii_tabel))
                ' The four identifier subreports take the identifier line colour rather than the
                ' table line colour used just above.
                formatareCuloareLiniiSubraport(LA5.Subreports("_IdentificatorPortret.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                formatareCuloareLiniiSubraport(LA5.Subreports("_IdentificatorLandscape.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                formatareCuloareLiniiSubraport(LA5.Subreports("_IdentificatorPortretSubsol.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                formatareCuloareLiniiSubraport(LA5.Subreports("_IdentificatorLandscapeSubsol.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)

                formatareFontTextObject(LA5.ReportDefinition.Sections, LA5.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                ' The data source is set after all formatting, right before the report is
                ' returned.
                LA5.SetDataSource(_DSRap)

                Return LA5
            Else
                Return Nothing
            End If
        End Get
    End Property

End Class
