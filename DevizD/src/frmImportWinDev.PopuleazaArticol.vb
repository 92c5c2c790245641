' Turns the fixed-width text lines of one imported estimate (rows of the Fisier table, each with
' its text in Linie and its number in codLinie) into resource records by handing each line to a
' type-specific routine. populeazaDeviz and populeazaDeviz_inclusivCodSursa are the entry points.
' Each first sets the dsImportWD field, which every other method here reads. It then walks the
' rows in order and dispatches each one by tipResursa. populeazaArticol,
' populeazaResurseNormaCompusa and populeazaResurseCapitol scan forward from their starting row.
' They track the "Extras MATERIALE/MANOPERA/UTILAJE" section headers to choose the resource type
' and stop at TOTAL lines. All of them share one ArrayList of consumed codLinie values, so a row
' taken by a nested scan is skipped by the outer loop. Option Compare Text makes the = and <>
' string tests case-insensitive, but String.IndexOf, StartsWith and EndsWith stay case-sensitive.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region "popularea efectiva"
    ''' <summary>
    ''' Writes one article and then the recipe lines that follow it. nrComp, codNorma and pozNC are
    ''' -1, "" and -1 for a top-level article; a chapter passes its own symbol and position instead.
    ''' Rows it consumes are added to randuriProcesate.
    ''' </summary>
    Private Sub populeazaArticol(ByRef row As dsImportWinDev.FisierRow, ByRef randuriProcesate As ArrayList, _
                                 ByVal nrComp As Integer, ByVal codNorma As String, ByVal pozNC As Integer)
        ' The article row itself is written first, with type "nedefinit", before any of its recipe
        ' rows.
        populeazaResursaDirecta(row, randuriProcesate, nrComp, codNorma, pozNC, "nedefinit")
        Dim indexLinieTotal As Integer
        Dim poz As Integer

        Dim indexIncep As Integer = dsImportWD.Fisier.Rows.IndexOf(row)
        ' The scan starts five rows below the article, so the four rows in between are never read
        ' as recipe lines.
        Dim nextRow As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(indexIncep + 5), dsImportWinDev.FisierRow)

        Dim codurileRes As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim()
        ' CInt fails on a blank or non-numeric index field, so the article row must carry a
        ' numeric position.
        poz = CInt(row.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim())

        ' mat stays False until the scan has passed a TOTAL line or an "Extras" header starting at
        ' column 5. Only after that are ordinary lines treated as recipe rows.
        Dim mat As Boolean = False
        Dim rowTotalArticol As dsImportWinDev.FisierRow = Nothing
        Dim lastTipRes As String = ""
        Dim tipResCurent As String = ""

        ' The scan limit is the codLinieIncepfooter value of the Devize row for this estimate.
        ' Select(...)(0) requires such a row to exist.
        indexLinieTotal = CInt(DsStructImport.Devize.Select("codDeviz=" & nextRow.codDeviz)(0)("codLinieIncepfooter").ToString())

        ' The scan ends at the next line that eResursaDirecta accepts, meaning the next item, or
        ' once codLinie passes the footer start.
        Do Until eResursaDirecta(nextRow, False) OrElse (nextRow.codLinie > indexLinieTotal)
            If randuriProcesate.IndexOf(nextRow.codLinie) > -1 Then
                nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
            Else
                ' A line beginning with exactly six spaces and TOTAL closes the article. For codes
                ' starting with TRA no total row is kept, so the range marking at the end is
                ' skipped and the TRA block below decides instead.
                If nextRow.Linie.IndexOf("      TOTAL") = 0 Then
                    If codurileRes.StartsWith("TRA") Then
                        Exit Do
                    Else
                        rowTotalArticol = nextRow
                        Exit Do
                    End If
                End If

                ' Lookahead row used to tell a sub-total that is followed by another Extras
                ' section from the article's final total.
                Dim nextRowx As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)

                ' The first TOTAL line only switches mat on. A later TOTAL line ends the article
                ' unless the next line opens another Extras section. For example, TOTAL followed
                ' by "Extras  MANOPERA" is a sub-total and the scan continues; TOTAL followed by
                ' anything else becomes rowTotalArticol.
                If nextRow.Linie.IndexOf("TOTAL") > -1 OrElse (nextRow.Linie.IndexOf("Extras") = 5 AndAlso Not mat) Then
                    If nextRow.Linie.IndexOf("Extras") = -1 Then
                        If Not mat Then
                            mat = True
                        Else
                            If nextRow.Linie.IndexOf("TOTAL") > -1 AndAlso
                                nextRowx.Linie.IndexOf("Extras MATERIALE") = -1 AndAlso _
                                nextRowx.Linie.IndexOf("Extras  MANOPERA") = -1 AndAlso _
                                nextRowx.Linie.IndexOf("Extras   UTILAJE") = -1 Then
                                rowTotalArticol = nextRow
                                Exit Do
                            End If
                        End If

                        ' TOTAL lines without "Extras" are stepped over here and never reach
                        ' populeazaResursaReteta.
                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                        Continue Do
                    Else
                        If nextRow.Linie.IndexOf("Extras") = 5 Then
                            mat = True
                        End If
                    End If
                End If

                ' If no section marker has been seen yet, the first ordinary line ends the article
                ' with no recipe rows.
                If Not mat Then
                    Exit Do
                Else
                    ' Other TOTAL lines were already consumed above, so this branch only sees
                    ' lines that contain both " TOTAL " and "Extras", and it skips them.
                    If nextRow.Linie.IndexOf(" TOTAL ") > -1 Then
                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                    ElseIf nextRow.Linie.IndexOf("Extras MATERIALE") > -1 Then
                        ' A section header sets both the current type and the remembered type, so
                        ' later plain lines inherit it.
                        tipResCurent = _tipMaterial
                        lastTipRes = _tipMaterial
                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                    ElseIf nextRow.Linie.IndexOf("Extras  MANOPERA") > -1 Then
                        tipResCurent = _tipManopera
                        lastTipRes = _tipManopera
                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                    ElseIf nextRow.Linie.IndexOf("Extras   UTILAJE") > -1 Then
                        tipResCurent = _tipUtilaj
                        lastTipRes = _tipUtilaj
                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                    Else
                        ' A "Componenta listei anexa" line switches to the list type for that
                        ' single line only; the type is restored from lastTipRes right after the
                        ' call. "Aplicat la" lines are skipped without being written.
                        If nextRow.Linie.IndexOf("Componenta listei anexa") > -1 Then
                            tipResCurent = _tipLista
                        ElseIf nextRow.Linie.IndexOf("Aplicat la") > -1 Then
                            nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                            Continue Do
                        End If

                        ' Position rule: inside a norm or chapter (codNorma not empty) the
                        ' caller's pozNC is used, otherwise the article's own index. For example,
                        ' codNorma "CAP1" with pozNC 3 passes 3, whatever poz holds.
                        populeazaResursaReteta(nextRow, row, codurileRes, CInt(IIf(codNorma <> "", pozNC, poz)), nrComp, codNorma, tipResCurent)
                        tipResCurent = lastTipRes
                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                    End If
                End If
            End If
        Loop

        ' For TRA codes, the article row itself is sent as a recipe row when no total was found or
        ' the code ends in P. The row is marked processed only if populeazaResursaReteta returns
        ' True.
        If codurileRes.StartsWith("TRA") Then
            If rowTotalArticol Is Nothing OrElse codurileRes.Trim().EndsWith("P") Then
                If populeazaResursaReteta(row, row, codurileRes, CInt(IIf(codNorma <> "", pozNC, poz)), nrComp, codNorma, "") Then
                    randuriProcesate.Add(row.codLinie)
                End If
            End If
        End If

        ' Without a total row, only the rows already added count as consumed, and the outer loop
        ' may still visit the rest.
        If rowTotalArticol Is Nothing Then Exit Sub

        ' Marks every row from the article to its total as processed, including TOTAL, Extras and
        ' "Aplicat la" lines that were never written.
        Dim rows() As DataRow = dsImportWD.Fisier.Select("codLinie >=" & row.codLinie & " AND codLinie<=" & rowTotalArticol.codLinie)
        For i As Integer = 0 To rows.Length - 1
            nextRow = CType(rows(i), dsImportWinDev.FisierRow)
            If randuriProcesate.IndexOf(nextRow.codLinie) = -1 Then
                randuriProcesate.Add(nextRow.codLinie)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles a composite norm. It writes the norm row with _tipNormaCompusa, then searches
    ''' forward for its "Reteta normei &lt;Simbol&gt;" header. Before the header is found, Extras
    ''' sections are read like an article's recipe. After it, each numbered component row is sent to
    ''' a _dinNC routine.
    ''' </summary>
    Private Sub populeazaResurseNormaCompusa(ByRef row As dsImportWinDev.FisierRow, ByRef randuriProcesate As ArrayList)
        populeazaResursaDirecta(row, randuriProcesate, -1, "", -1, _tipNormaCompusa)
        Dim nextRow As dsImportWinDev.FisierRow = row
        Dim found As Boolean = False
        Dim foundExtras As Boolean = False
        Dim rowTotal As dsImportWinDev.FisierRow = Nothing
        Dim lastTipRes As String = ""
        Dim tipResCurent As String = ""
        ' Components from the Extras sections get nrComp values 101, 102 and so on, because the
        ' counter is incremented before each use.
        Dim pozNCinDeviz As Integer = 100

        ' The loop has no condition: it ends only through Exit Do, and each pass first moves one
        ' row down.
        Do
            nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
            If randuriProcesate.IndexOf(nextRow.codLinie) <= -1 Then
                ' Finding the recipe header switches the scan to the component phase and consumes
                ' the header row.
                If Not found AndAlso nextRow.Linie.IndexOf("Reteta normei " & row.Simbol) > -1 Then
                    found = True
                    If randuriProcesate.IndexOf(nextRow.codLinie) = -1 Then
                        randuriProcesate.Add(nextRow.codLinie)
                    End If
                Else
                    If Not found Then
                        ' Inner scan for Extras sections before the header. An Exit Do inside it
                        ' leaves only this inner loop, after which the outer loop checks found.
                        Do Until eResursaDirecta(nextRow, False)
                            If randuriProcesate.IndexOf(nextRow.codLinie) > -1 Then
                                nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                            Else
                                Dim nextRowx As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)

                                If nextRow.Linie.IndexOf("TOTAL") > -1 OrElse (nextRow.Linie.IndexOf("Extras") = 5 AndAlso Not foundExtras) Then
                                    If nextRow.Linie.IndexOf("Extras") = -1 Then
                                        If Not foundExtras Then
                                            foundExtras = True
                                        Else
                                            If nextRow.Linie.IndexOf("TOTAL") > -1 AndAlso
                                                nextRowx.Linie.IndexOf("Extras MATERIALE") = -1 AndAlso _
                                                nextRowx.Linie.IndexOf("Extras  MANOPERA") = -1 AndAlso _
                                                nextRowx.Linie.IndexOf("Extras   UTILAJE") = -1 Then
                                                ' The norm's final total: every row from the norm
                                                ' line to this total is marked. The inner loop is
                                                ' then left, and since found is still False the
                                                ' outer loop continues after the total.
                                                rowTotal = nextRow
                                                Dim rows() As DataRow = dsImportWD.Fisier.Select("codLinie >=" & row.codLinie & " AND codLinie<=" & rowTotal.codLinie)
                                                For i As Integer = 0 To rows.Length - 1
                                                    nextRow = CType(rows(i), dsImportWinDev.FisierRow)
                                                    If randuriProcesate.IndexOf(nextRow.codLinie) = -1 Then
                                                        randuriProcesate.Add(nextRow.codLinie)
                                                    End If
                                                Next
                                                Exit Do
                                            End If
                                        End If

                                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                        Continue Do
                                    Else
                                        If nextRow.Linie.IndexOf("Extras") = 5 Then
                                            foundExtras = True
                                        End If
                                    End If
                                ElseIf nextRow.Linie.IndexOf("Reteta normei " & row.Simbol) > -1 Then
                                    found = True
                                    nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                    Exit Do
                                End If


                                ' With no Extras section seen, the inner scan stops, and the outer
                                ' loop moves to the next row while found is False.
                                If Not foundExtras Then
                                    Exit Do
                                Else
                                    If nextRow.Linie.IndexOf("Extras MATERIALE") > -1 Then
                                        tipResCurent = _tipMaterial
                                        lastTipRes = _tipMaterial
                                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                    ElseIf nextRow.Linie.IndexOf("Extras  MANOPERA") > -1 Then
                                        tipResCurent = _tipManopera
                                        lastTipRes = _tipManopera
                                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                    ElseIf nextRow.Linie.IndexOf("Extras   UTILAJE") > -1 Then
                                        tipResCurent = _tipUtilaj
                                        lastTipRes = _tipUtilaj
                                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                    Else
                                        If nextRow.Linie.IndexOf("Componenta listei anexa") > -1 Then
                                            tipResCurent = _tipLista
                                        ElseIf nextRow.Linie.IndexOf("Aplicat la") > -1 Then
                                            nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                            Continue Do
                                        End If
                                        pozNCinDeviz += 1
                                        ' The norm's symbol is passed both as resource code and as
                                        ' norm code, with the norm's Pozitie as position and the
                                        ' running counter as nrComp.
                                        populeazaResursaReteta(nextRow, row, row.Simbol, row.Pozitie, pozNCinDeviz, row.Simbol, tipResCurent)
                                        tipResCurent = lastTipRes
                                        nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
                                    End If
                                End If
                            End If
                        Loop
                    End If

                    ' Until the header has been found, component rows are not read.
                    If Not found Then Continue Do

                    ' In the component phase, a row with a non-blank index field, or one
                    ' containing "TOTAL A:" or " TOTAL ", ends the norm.
                    If nextRow.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim() <> "" Then
                        Exit Do
                    ElseIf nextRow.Linie.IndexOf("TOTAL A:") > -1 OrElse nextRow.Linie.IndexOf(" TOTAL ") > -1 Then
                        Exit Do
                    End If

                    ' The component position is read from a six-character field starting at the
                    ' index column.
                    Dim poz As Integer = CInt(nextRow.Linie.Substring(_index.IndexInceput, 6).Trim())

                    If randuriProcesate.IndexOf(nextRow.codLinie) = -1 Then
                        randuriProcesate.Add(nextRow.codLinie)
                    End If

                    If eResursaDirecta(nextRow, True) Then
                        Dim codRes As String = nextRow.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim()
                        ' Numeric codes go to populeazaResursaDirecta_dinNC; every other code, TRA
                        ' or not, goes to populeazaArticol_dinNC. The TRA test uses =, so it is
                        ' case-insensitive under Option Compare Text.
                        If IsNumeric(codRes) Then
                            populeazaResursaDirecta_dinNC(nextRow, randuriProcesate, poz, row.Simbol, row.Pozitie) 'cod sintetic
                        ElseIf codRes.Substring(0, 3) = "TRA" Then '07.04.2009
                            populeazaArticol_dinNC(nextRow, randuriProcesate, poz, row.Simbol, row.Pozitie)
                        Else
                            populeazaArticol_dinNC(nextRow, randuriProcesate, poz, row.Simbol, row.Pozitie) 'cod articol
                        End If
                    End If
                End If
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Writes a chapter through populeazaResursaCapitol, then handles the numbered resource rows
    ''' under it up to the codLinie bound held in currCodLinie after that call. pozCAPinDeviz is the
    ''' chapter's position, passed down as pozNC.
    ''' </summary>
    Private Sub populeazaResurseCapitol(ByRef row As dsImportWinDev.FisierRow, ByRef randuriProcesate As ArrayList, ByRef pozCAPinDeviz As Integer)
        Dim currCodLinie As Long = 0
        populeazaResursaCapitol(row, randuriProcesate, -1, "", currCodLinie, pozCAPinDeviz)

        Dim nextRow As dsImportWinDev.FisierRow = row
        Dim found As Boolean = False

        Dim foundExtras As Boolean = False
        Dim rowTotal As dsImportWinDev.FisierRow = Nothing
        Dim tipResCurent As String = ""
        ' Counts the numbered rows in this chapter, so the first one gets 1.
        Dim pozNCinDeviz As Integer = 0
        Dim rowParinte As dsImportWinDev.FisierRow = row

        Do
            nextRow = CType(dsImportWD.Fisier.Rows(dsImportWD.Fisier.Rows.IndexOf(nextRow) + 1), dsImportWinDev.FisierRow)
            ' The bound is whatever currCodLinie holds after populeazaResursaCapitol; if it is
            ' still 0, the loop ends on the first row.
            If nextRow.codLinie > currCodLinie Then Exit Do


            If randuriProcesate.IndexOf(nextRow.codLinie) <= -1 Then
                ' Only resource lines with a numeric index are dispatched. They are marked before
                ' dispatch, so nested scans skip them.
                If eResursaDirecta(nextRow, False) AndAlso _
                    nextRow.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim() <> "" AndAlso _
                    IsNumeric(nextRow.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim()) Then
                    pozNCinDeviz += 1
                    If randuriProcesate.IndexOf(nextRow.codLinie) = -1 Then
                        randuriProcesate.Add(nextRow.codLinie)
                    End If

                    If eResursaDirecta(nextRow, False) Then
                        Dim codRes As String = nextRow.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim()
                        ' Articles and direct resources get the chapter symbol as codNorma and the
                        ' chapter position as pozNC. Other types are marked as processed but
                        ' nothing is written for them.
                        Select Case tipResursa(codRes)
                            Case _tipArticol '01.04.2009
                                populeazaArticol(nextRow, randuriProcesate, pozNCinDeviz, row.Simbol, pozCAPinDeviz)
                            Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport, _tipLista
                                populeazaResursaDirecta(nextRow, randuriProcesate, pozNCinDeviz, row.Simbol, pozCAPinDeviz, "nedefinit")
                        End Select
                    End If
                ElseIf randuriProcesate.IndexOf(nextRow.codLinie) = -1 Then
                    randuriProcesate.Add(nextRow.codLinie)
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Main pass for one estimate. It dispatches each unprocessed resource line by type, then
    ''' writes the footer and sets Populat on the Devize row.
    ''' </summary>
    Private Sub populeazaDeviz(ByVal codDeviz As Integer)
        Dim i, aux, indexLinieIncepfooter As Integer
        Dim pozCAPinDeviz As Integer
        Dim arrRandProcesate As New ArrayList()
        pozCAPinDeviz = 0
        ' codDeviz is 1-based in arrDevize. This assignment must happen before any populate
        ' routine runs, because they all read dsImportWD.
        dsImportWD = CType(arrDevize(codDeviz - 1), dsImportWinDev)
        i = 0
        ' The loop tests aux only after the body runs, and it stops before the last row, so the
        ' final row is never dispatched.
        indexLinieIncepfooter = dsImportWD.Fisier.Rows.Count - 1

        aux = i
        Do
            Dim row As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(aux), dsImportWinDev.FisierRow)

            ' Rows consumed by an earlier nested scan are skipped here.
            If arrRandProcesate.IndexOf(row.codLinie) > -1 Then
                aux = aux + 1
                Continue Do
            End If

            If eResursaDirecta(row, False) Then
                Dim cod As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim()
                Select Case tipResursa(cod)
                    Case _tipArticol
                        Dim poz As Integer = CInt(row.Linie.Substring(_index.IndexInceput, _index.Lungime).Trim())
                        ' Looks for this article's "Reteta normei" header within the next 89
                        ' lines. Any * in the code is escaped as [*] so DataTable LIKE reads it
                        ' literally; for example, "A*1" becomes '%Reteta normei A[*]1%'.
                        If dsImportWD.Fisier.Select("Linie LIKE '%Reteta normei " & Replace(cod, "*", "[*]") & "%' AND codLinie>" & row.codLinie.ToString() & " AND codLinie<" & (row.codLinie + 90).ToString()).Length > 0 Then
                            'articol - nc (unicat)
                            Dim cod_reteta As Integer = GarneTo.Utilitare.Optim.getIntegerValue(dsImportWD.Fisier.Select("Linie LIKE '%Reteta normei " & Replace(cod, "*", "[*]") & "%' AND codLinie>" & row.codLinie.ToString() & " AND codLinie<" & (row.codLinie + 90).ToString())(0).Item("codLinie"))
                            ' Checks the 49 lines after the header for a line that is five spaces
                            ' followed by poz+1. For example, poz 7 and header at 1200 search for
                            ' '     8%' between 1201 and 1249. A match means a recipe with a
                            ' second, longer code.
                            If dsImportWD.Fisier.Select("Linie LIKE '     " & (poz + 1).ToString() & "%' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString()).Length > 0 AndAlso _
                                GarneTo.Utilitare.Optim.getIntegerValue(dsImportWD.Fisier.Select("Linie LIKE '     " & (poz + 1).ToString() & "%' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString())(0).Item("codLinie")) > cod_reteta Then
                                'se execute if-ul din cazul unui articol reteta cu 2 atribute, unul simbol, celalalt mai lung (code)
                                GoTo daArticolNC
                            End If

                            ' No poz+1 line, but a " TOTAL " line in the same window, still counts
                            ' as a composite-norm candidate.
                            If dsImportWD.Fisier.Select("Linie LIKE '     " & (poz + 1).ToString() & "%' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString()).Length = 0 AndAlso _
                                dsImportWD.Fisier.Select("Linie LIKE '% TOTAL %' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString()).Length > 0 Then
                                'se executa if-ul din cazul in care codul lipseste
                                GoTo daArticolNC
                            End If

                            ' The same test with poz+2 covers recipes with three code variants.
                            If dsImportWD.Fisier.Select("Linie LIKE '     " & (poz + 2).ToString() & "%' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString()).Length > 0 AndAlso _
                                GarneTo.Utilitare.Optim.getIntegerValue(dsImportWD.Fisier.Select("Linie LIKE '     " & (poz + 2).ToString() & "%' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString())(0).Item("codLinie")) > cod_reteta Then
                                'se executa if-ul din cazul unui articol la care reteta(sursa) are 3 coduri(variante)
                                GoTo daArticolNC
                            End If

                            ' When none of the four window tests holds, the article is written as
                            ' a plain article.
                            If dsImportWD.Fisier.Select("Linie LIKE '     " & (poz + 2).ToString() & "%' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString()).Length = 0 AndAlso _
                                dsImportWD.Fisier.Select("Linie LIKE '% TOTAL %' AND codLinie>" & cod_reteta.ToString() & " AND codLinie<" & (cod_reteta + 50).ToString()).Length > 0 Then
                                'se executa if-ul din cazul in care codul(variante) lipseste
daArticolNC:
                                ' getPrezentaArticolNC on the header's codLinie makes the final
                                ' choice between composite norm and plain article.
                                Dim nrCode As Boolean = getPrezentaArticolNC(cod_reteta)
                                If nrCode Then
                                    populeazaResurseNormaCompusa(row, arrRandProcesate)
                                Else
                                    populeazaArticol(row, arrRandProcesate, -1, "", -1)
                                End If
                            Else
                                populeazaArticol(row, arrRandProcesate, -1, "", -1)
                            End If
                        Else
                            populeazaArticol(row, arrRandProcesate, -1, "", -1)
                        End If
                    Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport, _tipLista
                        populeazaResursaDirecta(row, arrRandProcesate, -1, "", -1, "nedefinit")
                    Case _tipNormaCompusa
                        populeazaResurseNormaCompusa(row, arrRandProcesate)
                    Case _tipCapitol
                        ' When the NCinNC flag is False, the chapter gets the next position and
                        ' its rows are handled together. When True, only the chapter line is
                        ' marked, and the rows under it are dispatched one by one by this loop.
                        If Not GarneTo.Utilitare.Optim.getBoolValue(DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0)("NCinNC")) Then
                            pozCAPinDeviz += 1
                            populeazaResurseCapitol(row, arrRandProcesate, pozCAPinDeviz)
                        Else
                            arrRandProcesate.Add(row.codLinie)
                        End If
                    ' Unrecognised types are only marked, so they are not looked at again.
                    Case Else
                        If arrRandProcesate.IndexOf(row.codLinie) = -1 Then
                            arrRandProcesate.Add(row.codLinie)
                        End If
                End Select
            End If
            aux = aux + 1
        Loop While aux < indexLinieIncepfooter

        '16.05.2009
        populeazaFooterDevize(arrRandProcesate, codDeviz)

        ' Populat is set only after the whole estimate and its footer have been processed.
        Dim drDeviz As dsImportWinDev.DevizeRow = CType(DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0), dsImportWinDev.DevizeRow)
        drDeviz.BeginEdit()
        drDeviz.Populat = True
        drDeviz.EndEdit()
    End Sub

    ''' <summary>
    ''' Same pass as populeazaDeviz, but after each dispatched row it also calls setCodSursa with
    ''' the open SQL connection and transaction. It skips the composite-norm detection and chapter
    ''' handling; chapters fall into Case Else and are only marked.
    ''' </summary>
    Private Sub populeazaDeviz_inclusivCodSursa(ByVal codDeviz As Integer, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByRef ListaCoduriSursaCuTip_Resurse As  _
                                                List(Of cls_CodSursa_CodEx), ByRef ListaCoduriSursaCuTip_GrupResursa As List(Of cls_CodSursa_CodEx), ByRef codGrupResursa As Long)
        Dim i, aux, indexLinieIncepfooter As Integer
        Dim arrRandProcesate As New ArrayList()
        dsImportWD = CType(arrDevize(codDeviz - 1), dsImportWinDev)
        i = 0
        indexLinieIncepfooter = dsImportWD.Fisier.Rows.Count - 1

        aux = i
        Do
            Dim row As dsImportWinDev.FisierRow = CType(dsImportWD.Fisier.Rows(aux), dsImportWinDev.FisierRow)

            If arrRandProcesate.IndexOf(row.codLinie) > -1 Then
                aux = aux + 1
                Continue Do
            End If

            If eResursaDirecta(row, False) Then
                Dim cod As String = row.Linie.Substring(_simbol.IndexInceput, _simbol.Lungime).Trim()
                Select Case tipResursa(cod)
                    Case _tipArticol
                        populeazaArticol(row, arrRandProcesate, -1, "", -1)
                        ' setCodSursa runs after the populate call, so it sees the rows that call
                        ' has just added to arrRandProcesate.
                        setCodSursa(cnn, tran, ListaCoduriSursaCuTip_Resurse, ListaCoduriSursaCuTip_GrupResursa, row, arrRandProcesate, _tipArticol, codGrupResursa)
                    Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport, _tipLista
                        populeazaResursaDirecta(row, arrRandProcesate, -1, "", -1, "nedefinit")
                        ' All three branches pass _tipArticol to setCodSursa, whatever the
                        ' resource type.
                        setCodSursa(cnn, tran, ListaCoduriSursaCuTip_Resurse, ListaCoduriSursaCuTip_GrupResursa, row, arrRandProcesate, _tipArticol, codGrupResursa)
                    Case _tipNormaCompusa
                        populeazaResurseNormaCompusa(row, arrRandProcesate)
                        setCodSursa(cnn, tran, ListaCoduriSursaCuTip_Resurse, ListaCoduriSursaCuTip_GrupResursa, row, arrRandProcesate, _tipArticol, codGrupResursa)
                    Case Else
                        If arrRandProcesate.IndexOf(row.codLinie) = -1 Then
                            arrRandProcesate.Add(row.codLinie)
                        End If
                End Select
            End If
            aux = aux + 1
        Loop While aux < indexLinieIncepfooter

        ' After the loop, the footer and the Populat flag are handled the same way as in
        ' populeazaDeviz.
        populeazaFooterDevize(arrRandProcesate, codDeviz)

        Dim drDeviz As dsImportWinDev.DevizeRow = CType(DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0), dsImportWinDev.DevizeRow)
        drDeviz.BeginEdit()
        drDeviz.Populat = True
        drDeviz.EndEdit()
    End Sub
#End Region

End Class
