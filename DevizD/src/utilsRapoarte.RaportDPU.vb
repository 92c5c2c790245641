' Fills the shared dataset _DSRap with three linked tables for the DPU report. Tabel_DPU_Deviz
' gets one row for each estimate found under the source structure node, Tabel_DPU_GR one row for
' each article of that estimate, and Tabel_DPU_R the article's resources followed by four total
' rows, one for each resource type. The estimates are found through the tree grid of the level-100
' ancestor of _codStructuraSursa. Their totals and body lines are read through one command and
' adapter, whose CommandText is replaced before each Fill. GetTitluGrup supplies the type labels
' that both resource rows and total rows carry. getCL5 runs FILL_CL5, then applies orientation,
' colours, fonts and column layout to a CL5 Crystal Reports document, and binds it to _DSRap only
' after that; Option Compare Text makes string checks such as the orientation test
' case-insensitive.
Option Compare Text
Option Strict Off
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Threading.Thread
Imports System.ComponentModel
Imports GarneTo.Utilitare.XML.GestManifest
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.DataSourceComponents

Partial Public Class utilsRapoarte

#Region "1. Curs Valutar"

#End Region


#Region "Material - Manopera - Utilaj - Transport"

    ''' <summary>
    ''' Only adds rows to the three DPU tables and never clears them, so a second call on the same
    ''' dataset repeats every estimate. NrCrtDeviz restarts at 1 on each call, and the report header
    ''' and TVA are set only after all estimates are processed.
    ''' </summary>
    Private Sub FILL_DPU(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)

        Dim coduriDevize = ""
        coduriDevize = getCoduriDeviz()

        Dim cn As New System.Data.SqlClient.SqlConnection(_DataBaseConnectionString)
        Dim cm As New SqlCommand("", cn)
        ' The same command is given to the parent-code lookup and backs the data adapter used for
        ' every query below.
        cm.CommandTimeout = cn.ConnectionTimeout

        Dim strSQLStructuriParinte As String
        Dim coduriStructuriParinte As String
        Dim codCapitolID As Long

        ' The parent codes come back as a list that is placed inside IN(...). The source code is
        ' appended so the source matches the query when it is itself the level-100 node; for
        ' example, parents "1, 4" and source 9 give "1, 4, 9".
        strSQLStructuriParinte = UtilInv.getCoduriStructuriParinte(_codStructuraSursa.ToString, cm)
        coduriStructuriParinte = strSQLStructuriParinte & ", " & _codStructuraSursa

        ' Picks the level-100 node among the source and its ancestors; this node is the root whose
        ' grid rows are loaded next.
        codCapitolID = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Structura WHERE codStructura IN(" & coduriStructuriParinte & ") AND Nivel=" & 100L))

        '1. Query SQL - Legaturi Tabel Capitole - Devize
        Dim sqlsGridCapitol As String = UtilInv_2011.getSQLSFillInvestitiiGrid_2011_Investitie(codCapitolID, enum_TipFereastraInvestitii.Capitol)
        ' Each Fill on this adapter runs whatever CommandText was set just before it, so each
        ' query must be assigned before its Fill.
        Dim da As New SqlDataAdapter(cm)

        da.SelectCommand.CommandText = sqlsGridCapitol
        Dim dtSDDLinii As New DSDateGrid.TreeViewSourceDataTable

        da.Fill(dtSDDLinii)


        Dim Denumire_Capitol = ""
        Dim NrCrtDeviz = 0

        ' The source node's NodeLevel names the CS_ column that holds its code, so the filter
        ' keeps only grid rows under that node; for example, source 57 at NodeLevel 2 gives
        ' "CS_2=57". If the source is not in the grid, FindBycodNod returns Nothing and the
        ' indexer throws.
        Dim filtruIncarcareDeviz = "CS_" & Optim.getLongValue(dtSDDLinii.FindBycodNod(_codStructuraSursa)("NodeLevel")) & "=" & _codStructuraSursa

        ' The loop depends on this order: each estimate takes the name of the last chapter-level
        ' row (Nivel 101 to 999) seen before it, and gets an empty name if none came first.
        Dim linieDevizuri() As DSDateGrid.TreeViewSourceRow = dtSDDLinii.Select(filtruIncarcareDeviz, "Poz_1, Poz_2, Poz_3, Poz_4")
        For Each linieDeviz In linieDevizuri
            If linieDeviz.Nivel > 100L AndAlso linieDeviz.Nivel < 1000L Then
                Denumire_Capitol = linieDeviz.Denumire.Trim
            ElseIf linieDeviz.Nivel = 1001L Then
                'aici se termina fiecare deviz
                NrCrtDeviz += 1

                ' The grid node code of a level-1001 row is turned into the estimate code through
                ' UtilInv.getCoduriDeviz.
                Dim codDeviz As Long = Optim.getLongValue(UtilInv.getCoduriDeviz(linieDeviz.codNod.ToString))
                Dim dtTabelDPU_DevizCentralizator As New DSRapoarte.RecapitulatieDataTable


                da.SelectCommand.CommandText = "SELECT * FROM Recapitulatie WHERE codDeviz=" & codDeviz
                da.Fill(dtTabelDPU_DevizCentralizator)

                ' If an estimate has no Recapitulatie row, one all-zero row is added so Rows(0)
                ' below always exists and the estimate is still listed, with zero totals.
                If dtTabelDPU_DevizCentralizator.Count = 0 Then
                    dtTabelDPU_DevizCentralizator.AddRecapitulatieRow(0, 0, 0, "nimic", _
                        Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, _
                        Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, _
                        Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, _
                        Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, _
                        Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, _
                        Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero)
                End If

                ' Only the first Recapitulatie row is used, even if the estimate has several.
                Dim rowDevizTotal As DSRapoarte.RecapitulatieRow = dtTabelDPU_DevizCentralizator.Rows(0)
                ' Copies the six TotalIndici values (Material, GreutateMaterial, Manopera,
                ' OreManopera, Utilaj, Transport) for each of the suffix sets _1, _2 and _3. The
                ' returned row becomes the parent of every article row added for this estimate.
                Dim rowTabelDPU_Deviz As DSRapoarte.Tabel_DPU_DevizRow = _
                _DSRap.Tabel_DPU_Deviz.AddTabel_DPU_DevizRow(NrCrtDeviz, _
                                                             codDeviz, _
                                                             linieDeviz.Denumire.Trim, _
                                                             Denumire_Capitol, _
                                                             rowDevizTotal.TotalIndiciMaterial_1, _
                                                             rowDevizTotal.TotalIndiciGreutateMaterial_1, _
                                                             rowDevizTotal.TotalIndiciManopera_1, _
                                                             rowDevizTotal.TotalIndiciOreManopera_1, _
                                                             rowDevizTotal.TotalIndiciUtilaj_1, _
                                                             rowDevizTotal.TotalIndiciTransport_1, _
                                                             rowDevizTotal.TotalIndiciMaterial_2, _
                                                             rowDevizTotal.TotalIndiciGreutateMaterial_2, _
                                                             rowDevizTotal.TotalIndiciManopera_2, _
                                                             rowDevizTotal.TotalIndiciOreManopera_2, _
                                                             rowDevizTotal.TotalIndiciUtilaj_2, _
                                                             rowDevizTotal.TotalIndiciTransport_2, _
                                                             rowDevizTotal.TotalIndiciMaterial_3, _
                                                             rowDevizTotal.TotalIndiciGreutateMaterial_3, _
                                                             rowDevizTotal.TotalIndiciManopera_3, _
                                                             rowDevizTotal.TotalIndiciOreManopera_3, _
                                                             rowDevizTotal.TotalIndiciUtilaj_3, _
                                                             rowDevizTotal.TotalIndiciTransport_3)

                Dim dtCorpDeviz As New dsDeviz.corpDevizDataTable
                da.SelectCommand.CommandText = utilEdDev.getSQLSCorpDeviz(codDeviz.ToString, "", "0", "")
                da.Fill(dtCorpDeviz)

                ' Sets up the body table in lei, using the estimate's CursEuro and the option's
                ' decimal counts for quantity, unit price and total price. This must happen before
                ' any body line is read for the report rows.
                utilEdDev.SetExpressionsCorpDeviz(False, _
                                                   dtCorpDeviz, _
                                                   "lei", _
                                                   linieDeviz.CursEuro, _
                                                   "0", _
                                                   False, _
                                                   False, _
                                                   False, _
                                                   Nothing, _
                                                   False, _
                                                   False, _
                                                   False, _
                                                   linieOptiuni.Numar_zecimale_afisat_Cantitate, _
                                                   linieOptiuni.Numar_zecimale_afisat_Pret_unitar, _
                                                   linieOptiuni.Numar_zecimale_afisat_Pret_total)

                'filtreaza liniile de deviz: de tip articol din deviz
                Dim nivelMax As Long = Optim.getLongValue(dtCorpDeviz.Compute("MAX(Nivel)", ""))
                ' Article numbering restarts at 1 for each estimate.
                Dim NrCrtGR As Long = 0
                ' With compound-norm detail on, only top-level rows (Nivel=1) of source A or NC
                ' become articles, so a whole compound norm is one article. With it off, every
                ' source-A row at any level is an article. IIf returns Object, hence the ToString.
                Dim linieCorpDeviz() As dsDeviz.corpDevizRow = _
                    dtCorpDeviz.Select(IIf(linieOptiuni.Detalii_Norma_compusa_Afisare, _
                                           "Nivel=1 AND (Sursa='A' OR Sursa='NC')", _
                                           "Sursa='A'").ToString, _
                                       utilEdDev.getCorpDevizOrderByColumns("", nivelMax - 1))

                For Each linie As dsDeviz.corpDevizRow In linieCorpDeviz
                    NrCrtGR += 1
                    ' Poz and CR are read from the columns numbered by the article's own Nivel;
                    ' for example, an article at Nivel 2 reads Poz_2 and CR_2.
                    Dim rowTabelDPU_GR As DSRapoarte.Tabel_DPU_GRRow = _
                    _DSRap.Tabel_DPU_GR.AddTabel_DPU_GRRow(rowTabelDPU_Deviz, _
                                                           NrCrtGR, _
                                                           codDeviz, _
                                                           Optim.getLongValue(linie("Poz_" & linie.Nivel)), _
                                                           Optim.getLongValue(linie("CR_" & linie.Nivel)), _
                                                           linie.Poz_SF, _
                                                           Optim.getStringValue(linie("Simbol")), _
                                                           linie.DenumireAlternativa.Trim, _
                                                           linie.UM.Trim, _
                                                           Optim.getDecimalValue(linie("CantitateCuSpor")))


                    ' Tip 1 to 4 are the resource lines. The loops below narrow the filter to rows
                    ' that share the article's position path.
                    Dim strWHERE As String = "Tip>=1 AND Tip<=4"


                    ' In detail mode the selection above already kept only Nivel=1 rows. Holding
                    ' Nivel at 1 limits the prefix to Poz_0/CR_0, so every resource nested
                    ' anywhere under the compound norm is picked up; the write goes into the
                    ' dtCorpDeviz row itself.
                    If linieOptiuni.Detalii_Norma_compusa_Afisare Then linie.Nivel = 1
                    If Not linieOptiuni.Detalii_Norma_compusa_Afisare Then
                        For i = 0 To linie.Nivel - 1
                            ' Adds one Poz/CR pair for each level above the article. For example,
                            ' Nivel 2 with Poz_0=3, CR_0=0, Poz_1=5, CR_1=1 gives "Tip>=1 AND
                            ' Tip<=4 AND Poz_0=3 AND CR_0=0 AND Poz_1=5 AND CR_1=1".
                            strWHERE &= " AND Poz_" & i & "=" & linie("Poz_" & i).ToString & " AND CR_" & i & "=" & linie("CR_" & i).ToString
                        Next
                    Else
                        For i = 0 To linie.Nivel - 1
                            strWHERE &= " AND Poz_" & i & "=" & linie("Poz_" & i).ToString & " AND CR_" & i & "=" & linie("CR_" & i).ToString
                        Next

                    End If


                    ' Resource numbering restarts for each article and counts only rows actually
                    ' added.
                    Dim NrCrtR As Long = 0


                    For Each liniaR As dsDeviz.corpDevizRow In dtCorpDeviz.Select(strWHERE, _
                                       utilEdDev.getCorpDevizOrderByColumns("", nivelMax - 1))

                        If linieOptiuni.Detalii_Norma_compusa_Afisare Then
                            ' In detail mode a resource may repeat under one top-level article. A
                            ' new line matching an existing row on every listed field, including
                            ' the four indexed prices and Tip, is merged instead of added. Single
                            ' quotes are doubled for DataTable filter syntax, and decimals go
                            ' through VirgulaInPunctDec to become filter literals. Because Nivel
                            ' is 1, codGrupResursa is compared with Poz_0.
                            Dim ControlDuplicat() As DSRapoarte.Tabel_DPU_RRow = _DSRap.Tabel_DPU_R.Select("PozitieDeviz=" & NrCrtDeviz & " AND codDeviz=" & codDeviz & " AND PozitieInDeviz=" & liniaR.Poz_0 & " AND codGrupResursa=" & Optim.getLongValue(liniaR("Poz_" & (linie.Nivel - 1))) & " AND TipResursa='" & GetTitluGrup(liniaR.Tip) & "' AND Simbol='" & Optim.getStringValue(liniaR("Simbol")).Replace("'", "''") & "' AND Denumire='" & liniaR.DenumireAlternativa.Trim.Replace("'", "''") & "' AND UM='" & liniaR.UM.Trim.Replace("'", "''") & "' AND PretUnitarMaterial=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(liniaR("Pret1Indexat"))) & " AND PretUnitarManpoera=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(liniaR("Pret2Indexat"))) & " AND PretUnitarUtilaj=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(liniaR("Pret3Indexat"))) & " AND PretUnitarTransport=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(liniaR("Pret4Indexat"))) & " AND Tip=" & liniaR.Tip)
                            If Not IsNothing(ControlDuplicat) AndAlso ControlDuplicat.Length > 0 Then
                                ' Merging adds quantities; for example, two matching lines with
                                ' CantitateCuSpor 2.5 and 1.5 leave one row with Consum 4.0.
                                ControlDuplicat(0)("Consum") = Decimal.Add(Optim.getDecimalValue(ControlDuplicat(0)("Consum")), Optim.getDecimalValue(liniaR("CantitateCuSpor")))
                            Else
                                ' Merged lines do not advance NrCrtR, so the numbers stay
                                ' consecutive.
                                NrCrtR += 1
                                ' Stores Poz_0 as the position in the estimate and Poz_(Nivel-1)
                                ' as the group code, followed by Poz/CR at the article's Nivel,
                                ' the type label with a 0 flag, CantitateCuSpor, the four indexed
                                ' prices, Tip and Greutate.
                                Dim rowTabelDPU_R As DSRapoarte.Tabel_DPU_RRow = _
                                _DSRap.Tabel_DPU_R.AddTabel_DPU_RRow(NrCrtDeviz, _
                                                                     NrCrtGR, _
                                                                     NrCrtR, _
                                                                     codDeviz, _
                                                                     liniaR.Poz_0, _
                                                                     Optim.getLongValue(liniaR("Poz_" & (linie.Nivel - 1))), _
                                                                     Optim.getLongValue(liniaR("Poz_" & linie.Nivel)), _
                                                                     Optim.getLongValue(liniaR("CR_" & linie.Nivel)), _
                                                                     GetTitluGrup(liniaR.Tip), 0, _
                                                                     Optim.getStringValue(liniaR("Simbol")), _
                                                                     liniaR.DenumireAlternativa.Trim, _
                                                                     liniaR.UM.Trim, _
                                                                     Optim.getDecimalValue(liniaR("CantitateCuSpor")), _
                                                                     Optim.getDecimalValue(liniaR("Pret1Indexat")), _
                                                                     Optim.getDecimalValue(liniaR("Pret2Indexat")), _
                                                                     Optim.getDecimalValue(liniaR("Pret3Indexat")), _
                                                                     Optim.getDecimalValue(liniaR("Pret4Indexat")), _
                                                                     liniaR.Tip, _
                                                                     liniaR.Greutate)

                            End If
                        Else
                            ' Without detail mode, every matching resource line becomes its own
                            ' row, including identical ones.
                            NrCrtR += 1
                            Dim rowTabelDPU_R As DSRapoarte.Tabel_DPU_RRow = _
                            _DSRap.Tabel_DPU_R.AddTabel_DPU_RRow(NrCrtDeviz, _
                                                                 NrCrtGR, _
                                                                 NrCrtR, _
                                                                 codDeviz, _
                                                                 liniaR.Poz_0, _
                                                                 Optim.getLongValue(liniaR("Poz_" & (linie.Nivel - 1))), _
                                                                 Optim.getLongValue(liniaR("Poz_" & linie.Nivel)), _
                                                                 Optim.getLongValue(liniaR("CR_" & linie.Nivel)), _
                                                                 GetTitluGrup(liniaR.Tip), 0, _
                                                                 Optim.getStringValue(liniaR("Simbol")), _
                                                                 liniaR.DenumireAlternativa.Trim, _
                                                                 liniaR.UM.Trim, _
                                                                 Optim.getDecimalValue(liniaR("CantitateCuSpor")), _
                                                                 Optim.getDecimalValue(liniaR("Pret1Indexat")), _
                                                                 Optim.getDecimalValue(liniaR("Pret2Indexat")), _
                                                                 Optim.getDecimalValue(liniaR("Pret3Indexat")), _
                                                                 Optim.getDecimalValue(liniaR("Pret4Indexat")), _
                                                                 liniaR.Tip, _
                                                                 liniaR.Greutate)
                        End If

                    Next

                    ' Each article gets these four total rows, even when no resources were found.
                    ' They are numbered NrCrtR+1 to NrCrtR+4, so they sort after that article's
                    ' resources by number. They carry True where resource rows carry 0, plus the
                    ' type label, placeholder "a" texts, zero amounts and Tip 1 to 4.
                    Dim rowMaterialeTotal As DSRapoarte.Tabel_DPU_RRow = _
                        _DSRap.Tabel_DPU_R.AddTabel_DPU_RRow(NrCrtDeviz, NrCrtGR, NrCrtR + 1, codDeviz, 0, 0, 0, 0, GetTitluGrup(enum_TipResursaSelectat.Materiale), True, "a", "a", "a", 0, 0, 0, 0, 0, 1, 0)
                    Dim rowManoperaTotal As DSRapoarte.Tabel_DPU_RRow = _
                        _DSRap.Tabel_DPU_R.AddTabel_DPU_RRow(NrCrtDeviz, NrCrtGR, NrCrtR + 2, codDeviz, 0, 0, 0, 0, GetTitluGrup(enum_TipResursaSelectat.Manopera), True, "a", "a", "a", 0, 0, 0, 0, 0, 2, 0)
                    Dim rowUtilajeTotal As DSRapoarte.Tabel_DPU_RRow = _
                        _DSRap.Tabel_DPU_R.AddTabel_DPU_RRow(NrCrtDeviz, NrCrtGR, NrCrtR + 3, codDeviz, 0, 0, 0, 0, GetTitluGrup(enum_TipResursaSelectat.Utilaj), True, "a", "a", "a", 0, 0, 0, 0, 0, 3, 0)
                    Dim rowTransportTotal As DSRapoarte.Tabel_DPU_RRow = _
                        _DSRap.Tabel_DPU_R.AddTabel_DPU_RRow(NrCrtDeviz, NrCrtGR, NrCrtR + 4, codDeviz, 0, 0, 0, 0, GetTitluGrup(enum_TipResursaSelectat.Transport), True, "a", "a", "a", 0, 0, 0, 0, 0, 4, 0)
                Next


            End If
        Next


        ' The header is filled once, after every estimate has been processed.
        Fill_AntetRaport(cm, linieOptiuni)
        Fill_ElementeAntet(cm, linieOptiuni)
        ' TVA is read for _codStructura, which is a different field from the _codStructuraSursa
        ' used for the data above.
        linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & _codStructura), 24)


    End Sub

    ''' <summary>
    ''' Maps a resource type to its report label, and returns an empty string for any other value.
    ''' The numeric prefixes in the text put Manopera first, then Materiale, Utilaj and Transport.
    ''' </summary>
    Private Function GetTitluGrup(ByVal tip As enum_TipResursaSelectat) As String
        Dim Titlu As String = ""
        Select Case tip
            Case enum_TipResursaSelectat.Materiale
                Titlu = "2. Total Materiale"
            Case enum_TipResursaSelectat.Manopera
                Titlu = "1. Total Forta de munca"
            Case enum_TipResursaSelectat.Utilaj
                Titlu = "3. Total Utilaje"
            Case enum_TipResursaSelectat.Transport
                Titlu = "4. Total Transport"
        End Select
        Return Titlu
    End Function

    ''' <summary>
    ''' Every read runs FILL_CL5 and rewrites the options row, then returns a formatted CL5 report.
    ''' It returns Nothing when no Deviz row was produced or the type is neither CL4 nor CL5. CL4
    ''' and CL5 share the CL5 report class and differ here only in RaportDeschis and the displayed
    ''' title.
    ''' </summary>
    Private ReadOnly Property getCL5(ByVal tip As tipRaportCL5) As Object
        Get
            ' Uses the first OptiuniRaportare row; an empty table makes the (0) index throw.
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)


            FILL_CL5(linieOptiuni, tip)

            linieOptiuni.RaportDeschis = tip.ToString
            ' The title comes from alternative description 58 for CL4 and 59 for any other type.
            linieOptiuni.Denumire_Raport_Afisata = IIf(tip = tipRaportCL5.CL4, getDescriereAlternativa(58), getDescriereAlternativa(59)).ToString

            ' FILL_CL5 has already run at this point, so the dataset is filled even when Nothing
            ' is returned.
            If _DSRap.Deviz.Count > 0 Then
                Dim rapConstr As CL5
                Select Case tip
                    Case tipRaportCL5.CL4, tipRaportCL5.CL5
                        rapConstr = New CL5
                        ' The match is case-insensitive under Option Compare Text, so "landscape"
                        ' also selects this branch.
                        If linieOptiuni.Orientare_Tip = "Landscape" Then
                            CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

                            ' In landscape this width is applied to every section of the main
                            ' report and of each subreport.
                            Dim pgSize As Integer = 4989
                            For Each linie As CrystalDecisions.CrystalReports.Engine.Section In CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections
                                formatsectiuneRaport(linie, pgSize)
                            Next
                            For Each rapDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument In CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports
                                For Each linie As CrystalDecisions.CrystalReports.Engine.Section In rapDoc.ReportDefinition.Sections
                                    formatsectiuneRaport(linie, pgSize)
                                Next
                            Next

                            ' Only landscape passes "mixt" as the mode to the header and footer
                            ' identifiers; portrait passes an empty string.
                            formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "CL5", linieOptiuni, rapConstr)
                            formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "CL5", linieOptiuni, rapConstr)
                        Else
                            CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait

                            formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "", "CL5", linieOptiuni, rapConstr)
                            formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "", "CL5", linieOptiuni, rapConstr)

                        End If

                        ' Receives a flag for landscape, the first object of
                        ' sectiunePozaStampilaTrial and the spatiuStampila object.
                        incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", _
                                   linieOptiuni, _
                                   rapConstr.sectiunePozaStampilaTrial.ReportObjects(0), _
                                   rapConstr.spatiuStampila)
                        formatareCuloareLiniiRaport(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections, _
                                                     CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports, _
                                                       linieOptiuni.Culoare_linii_tabel)
                        ' The four identifier subreports are looked up by file name and get
                        ' Culoare_linii_identificator, while the rest of the report got
                        ' Culoare_linii_tabel above.
                        formatareCuloareLiniiSubraport(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                        formatareCuloareLiniiSubraport(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                        formatareCuloareLiniiSubraport(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                        formatareCuloareLiniiSubraport(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                        formatareFontTextObject(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections, _
                                                 CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).Subreports, _
                                                 linieOptiuni.Font_Tip, _
                                                 linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)
                        ' formatareC5faraSimbol runs only when neither the WBS symbol nor separate
                        ' symbol/name columns are shown. In that case the next block also runs,
                        ' because its condition is the weaker one.
                        If Not linieOptiuni._Simbol_investitie_WBS__Afisare AndAlso Not linieOptiuni.Simbolul_Denumire_coloane_separate_Afisare Then
                            formatareC5faraSimbol(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections("GroupHeaderSection3"))
                            formatareC5faraSimbol(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections("GroupHeaderSection5"))
                        End If

                        If Not linieOptiuni.Simbolul_Denumire_coloane_separate_Afisare Then
                            formatareC5SimbolDenumire_pe_coloane_separate(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections("GroupHeaderSection3"))
                            formatareC5SimbolDenumire_pe_coloane_separate(CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).ReportDefinition.Sections("GroupHeaderSection5"))
                        End If

                        ' The data source is bound only after all layout changes are applied, and
                        ' then the report is returned.
                        CType(rapConstr, CrystalDecisions.CrystalReports.Engine.ReportDocument).SetDataSource(_DSRap)
                        Return rapConstr

                    Case Else
                        Return Nothing
                End Select

            End If
            Return Nothing
        End Get
    End Property
#End Region

End Class
