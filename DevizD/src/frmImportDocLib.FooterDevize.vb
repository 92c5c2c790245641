' Turns the footer of one estimate (deviz) in an imported text report into recapitulation rows and
' an estimate-level TVA rate. It reads the report lines from dsImportDL.Fisier and writes to
' DsStructImport. Labor, equipment and transport totals are read first from fixed columns, and
' they feed the percentage conversions done later for each direct-cost surcharge found between
' "Alte cheltuieli directe:" and "Total cheltuieli directe:". Indirect costs or company overhead,
' profit and TVA are then read from the lines after the direct total. The caller's
' randuriProcesate list collects the codLinie of consumed lines, so lines already handled are
' skipped; Option Compare Text makes the VB string operators here case-insensitive.
Option Compare Text

Imports System.Data
Imports System.Collections

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' randuriProcesate holds codLinie values and is only appended to here. codDeviz must exist in
    ''' Devize, because indexing (0) into an empty Select result throws.
    ''' </summary>
    Private Sub populeazaFooterDevize(ByRef randuriProcesate As ArrayList, ByVal codDeviz As Integer)
        Dim randDeviz As dsStructuraImportDocLib.DevizeRow = DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0)
        ' With no footer marker the method returns before adding any recapitulation row or setting
        ' randDeviz.TVA, so the estimate keeps whatever TVA it already had.
        If dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Alte cheltuieli directe:%'").GetUpperBound(0) = -1 Then Return
        ' These totals stay 0 when the file type is not cuReteta or faraReteta, or when the
        ' fixed-column read fails. The later divisions check ValManopera and valUtilaj for zero
        ' before using them.
        Dim valUtilaj, valLocOblig, valTransport, ManoperaDeFolosit, ValManopera As Decimal

        Dim poziIndexUrmator As PozitieElement
        ' Column windows on the totals line, applied through Substring as start IndexInceput and
        ' length Lungime. A line shorter than a window's end throws, and the Catch below absorbs
        ' it.
        poziIndexUrmator = New PozitieElement(16, 12)
        Dim poziValUtilaj As New PozitieElement(28, 11)
        Dim poziValLocOblig As New PozitieElement(39, 10)
        Dim poziValTransport As New PozitieElement(49, 11)
        ' Reset only here, once per call, not once per footer row. A value computed for one
        ' surcharge row stays in effect for later rows that have no equipment or transport
        ' deduction.
        ManoperaDeFolosit = 0

        ' The empty Catch swallows any failure in locating or parsing the totals. Values parsed
        ' before the failure are kept and the rest stay 0.
        If _tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta Then
            Try
                ' Finds the "Cheltuieli directe din articole:" line at or after the estimate's
                ' footer start and takes its row position in Fisier. The next search compares that
                ' position against codLinie, so it relies on the two numberings coinciding.
                Dim indexTotalManopera As Integer = GarneTo.Utilitare.Optim.getIntegerValue(dsImportDL.Fisier.Rows.IndexOf(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Cheltuieli directe din articole:%' AND codLinie>=" & randDeviz.codLinieIncepFooter)(0)))
                ' The column header must have a codLinie strictly greater than that position and
                ' strictly less than position + 10. The totals line is the row directly below the
                ' header.
                Dim indexInceputRambursari As Integer = GarneTo.Utilitare.Optim.getIntegerValue(dsImportDL.Fisier.Rows.IndexOf(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%GREUTATE   MATERIALE   MANOPERA%' AND codLinie>" & indexTotalManopera & " AND codLinie<" & indexTotalManopera + 10)(0)))
                Dim liniaTotManoperaArt As String
                liniaTotManoperaArt = dsImportDL.Fisier.Rows(indexInceputRambursari + 1)("Linie").ToString
                Dim totManopera As Decimal
                ' Each total is cut from a fixed character window and parsed by FormatareNumar.
                ' ValManopera comes from the window held in poziValUtilaj, valUtilaj from
                ' poziValLocOblig and valTransport from poziValTransport.
                totManopera = GarneTo.Utilitare.Optim.FormatareNumar(liniaTotManoperaArt.Substring(poziIndexUrmator.IndexInceput, poziIndexUrmator.Lungime))
                ValManopera = GarneTo.Utilitare.Optim.FormatareNumar(liniaTotManoperaArt.Substring(poziValUtilaj.IndexInceput, poziValUtilaj.Lungime))
                valUtilaj = GarneTo.Utilitare.Optim.FormatareNumar(liniaTotManoperaArt.Substring(poziValLocOblig.IndexInceput, poziValLocOblig.Lungime))
                valTransport = GarneTo.Utilitare.Optim.FormatareNumar(liniaTotManoperaArt.Substring(poziValTransport.IndexInceput, poziValTransport.Lungime))
            Catch ex As Exception
            End Try
        End If

        ' Rows with codLinie strictly between these two bounds are the direct-cost surcharges.
        ' Both lines must exist: the early return guarantees the first, and a missing total line
        ' makes the (0) index throw.
        Dim indexTotalManoperaDirecte As Integer = CInt(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Alte cheltuieli directe:%'")(0)("codLinie").ToString)
        Dim indexTotalChDirecte As Integer = CInt(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Total cheltuieli directe:%'")(0)("codLinie").ToString)
        If _tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta Then
            ' One surcharge can span several report lines. A row already consumed as a
            ' continuation of an earlier one is skipped by the randuriProcesate check.
            For Each randChDirecteP As dsImportDocLib.FisierRow In dsImportDL.Fisier.Select("codLinie > " & indexTotalManoperaDirecte & " AND codLinie < " & indexTotalChDirecte)
                If randuriProcesate.IndexOf(randChDirecteP.codLinie) <= -1 Then
                    randuriProcesate.Add(randChDirecteP.codLinie)
                    Dim denIndice As String = ""
                    Dim valoare As Decimal = 0
                    Dim materiale As Boolean = False
                    Dim manopera As Boolean = False
                    Dim transport As Boolean = False
                    Dim utilaj As Boolean = False
                    Dim greutateMaterial As Boolean = False
                    Dim oreManoperaTot As Boolean = False
                    ' liniei accumulates the trimmed text of the surcharge and its continuation
                    ' lines. indexLiniei follows rows by their position in Fisier, not by
                    ' codLinie.
                    Dim liniei As String = randChDirecteP.Linie.Trim
                    Dim indexLiniei As Integer = dsImportDL.Fisier.Rows.IndexOf(randChDirecteP)
                    Dim randLiniei As dsImportDocLib.FisierRow = dsImportDL.Fisier.Rows(indexLiniei + 1)
                    ' AndAlso binds tighter than OrElse, so a line containing "%" always continues
                    ' the surcharge. Otherwise a line continues only if it has no "*", any "+"
                    ' lies before _index.IndexInceput + 5, and any "-" lies after
                    ' _index.IndexInceput. Example with IndexInceput 10: a line with "+" at 12 is
                    ' appended, while one with "+" at 20 stops the loop and becomes randLiniei.
                    While randLiniei.Linie.IndexOf("*") = -1 AndAlso ((randLiniei.Linie.IndexOf("+") = -1 OrElse randLiniei.Linie.IndexOf("+") < _index.IndexInceput + 5) AndAlso (randLiniei.Linie.IndexOf("-"c) = -1 OrElse randLiniei.Linie.IndexOf("-") > _index.IndexInceput)) OrElse randLiniei.Linie.IndexOf("%") > -1
                        indexLiniei += 1
                        liniei += randLiniei.Linie.Trim
                        ' Continuation rows are marked consumed here. The row that ends the loop
                        ' is not marked yet; it and the row after it hold the formula parsed
                        ' below.
                        randuriProcesate.Add(randLiniei.codLinie)
                        randLiniei = dsImportDL.Fisier.Rows(indexLiniei + 1)
                    End While
                    ' The row two positions past the last appended line must exist in Fisier, or
                    ' the Rows indexer throws.
                    Dim randLiniei2 As dsImportDocLib.FisierRow = dsImportDL.Fisier.Rows(indexLiniei + 2)

                    ' Splitting on dash, colon, percent, equals and space, then rejoining the
                    ' trimmed pieces with single spaces, gives the normalized surcharge name used
                    ' for the Exceptii and special-name matching.
                    Dim elementeSplit() As String = eliminareSpatiiArrString(liniei.Split(New Char() {"-"c, ":"c, "%"c, "="c, " "c}))
                    Dim i As Integer = 0
                    For i = 0 To elementeSplit.GetUpperBound(0)
                        denIndice += elementeSplit(i).Trim & " "
                    Next
                    denIndice = denIndice.Trim()
                    If i < elementeSplit.GetUpperBound(0) Then
                        valoare = GarneTo.Utilitare.Optim.FormatareNumar(elementeSplit(i))
                        Dim Obiect As String = DsStructImport.Investitii.Select("codInvestitie=" & randChDirecteP.codInvestitie)(0)("Denumire")
                        Dim linieObiect As String = DsStructImport.Obiecte.Select("codObiect=" & randChDirecteP.codObiect)(0)("Denumire")
                        Dim linieDeviz As String = randDeviz.Denumire
                        Dim denLinie As String = randChDirecteP.Linie & vbCrLf & randLiniei.Linie & vbCrLf & randLiniei2.Linie
                        Dim denIndiceInit As String = denIndice
                        Dim valIndiceInit As Decimal = Decimal.Zero
                        ' An Exceptii rule with Retine set picks the value from a stored position.
                        ' NrLinie selects the surcharge row (0), randLiniei (1) or randLiniei2
                        ' (any other value), and Index selects the piece after splitting on "="
                        ' and "*". The value and the rule's six flags are taken only when that
                        ' piece is numeric.
                        If DsStructImport.Exceptii.Select("Denumire='" & denIndice.Trim & "' AND Retine=TRUE").GetUpperBound(0) > -1 Then
                            Dim lineP As dsStructuraImportDocLib.ExceptiiRow = DsStructImport.Exceptii.Select("Denumire='" & denIndice.Trim & "'")(0)
                            Dim linieSplit() As String = CStr(IIf(lineP.NrLinie = 0, randChDirecteP.Linie, IIf(lineP.NrLinie = 1, randLiniei.Linie, randLiniei2.Linie))).Split(New Char() {"="c, "*"c})
                            If linieSplit.GetUpperBound(0) >= lineP.Index Then
                                If IsNumeric(linieSplit(lineP.Index).Trim) Then
                                    valoare = linieSplit(lineP.Index).Trim
                                    materiale = lineP.AplicatMaterial
                                    manopera = lineP.AplicatManopera
                                    utilaj = lineP.AplicatUtilaj
                                    transport = lineP.AplicatTransport
                                    greutateMaterial = lineP.AplicatGreutateMaterial
                                    oreManoperaTot = lineP.AplicatOreManopera
                                End If
                            End If
                        End If


                        ' A zero value at this point leaves it to the user. The modal dialog gets
                        ' the investment, object and estimate names, the three source lines and
                        ' the current flags. On OK its fields replace the name, value and flags;
                        ' on cancel the row is still added with the values it had.
                        If valoare = 0 Then
                            Dim frm As New frmEditIndiceRecapImpDocLib(Obiect, linieObiect, linieDeviz, denLinie, denIndiceInit, valIndiceInit, materiale, manopera, utilaj, transport, greutateMaterial, oreManoperaTot, randDeviz.codDeviz, DsStructImport.Recapitulatii, DsStructImport.Exceptii)
                            Dim rez As DialogResult = frm.ShowDialog
                            If rez = Windows.Forms.DialogResult.OK Then
                                denIndice = frm.txtDenumireIndice.Text
                                valoare = GarneTo.Utilitare.Optim.FormatareNumar(frm.txtValoare.Text)
                                If denIndice.StartsWith("Cota aprovizionare") Then
                                    materiale = True
                                Else
                                    materiale = frm.chkMaterial.Checked
                                End If
                                manopera = frm.chkManopera.Checked
                                utilaj = frm.chkUtilaj.Checked
                                transport = frm.chkTransport.Checked
                                If denIndice.StartsWith("MANIPULARE MANUALA") OrElse denIndice.StartsWith("MANIPULARE MECANICA") Then
                                    greutateMaterial = True
                                Else
                                    greutateMaterial = frm.chkGreutMat.Checked
                                End If
                                oreManoperaTot = frm.chkOreManop.Checked
                            End If
                        End If
                        ' Supply-rate surcharges always keep materiale set, and manual or
                        ' mechanical handling always keeps greutateMaterial set, whatever the
                        ' dialog returned.
                        If denIndice.StartsWith("Cota aprovizionare") Then
                            materiale = True
                        End If
                        If denIndice.StartsWith("MANIPULARE MANUALA") OrElse denIndice.StartsWith("MANIPULARE MECANICA") Then
                            greutateMaterial = True
                        End If
                        ' The last argument is 0 for every direct-cost row added in this loop, 1
                        ' for the indirect or overhead row and 2 for profit.
                        DsStructImport.Recapitulatii.AddRecapitulatiiRow(denIndice, valoare, randDeviz.codDeviz, materiale, manopera, utilaj, transport, greutateMaterial, oreManoperaTot, 0)
                        ' A formula line is marked consumed unless it starts a new dashed item,
                        ' meaning it has a "-" at or before _index.IndexInceput.
                        If randLiniei.Linie.IndexOf("-"c) = -1 OrElse randLiniei.Linie.IndexOf("-") > _index.IndexInceput Then
                            randuriProcesate.Add(randLiniei.codLinie)
                        End If
                        If randLiniei2.Linie.IndexOf("-"c) = -1 OrElse randLiniei2.Linie.IndexOf("-") > _index.IndexInceput Then
                            randuriProcesate.Add(randLiniei2.codLinie)
                        End If
                    Else
                        If i = elementeSplit.GetUpperBound(0) Then
                            valoare = GarneTo.Utilitare.Optim.FormatareNumar(elementeSplit(i).Trim)
                        End If
                        ' Formula parsing runs only when neither formula line starts a new dashed
                        ' item and neither contains the direct-cost total label.
                        If randLiniei.Linie.IndexOf("-"c) = -1 OrElse randLiniei.Linie.IndexOf("-") > _index.IndexInceput Then
                            If randLiniei2.Linie.IndexOf("-"c) = -1 OrElse randLiniei2.Linie.IndexOf("-") > _index.IndexInceput Then
                                If randLiniei.Linie.IndexOf("Total cheltuieli directe:") = -1 AndAlso randLiniei2.Linie.IndexOf("Total cheltuieli directe:") = -1 Then
                                    Dim line As String = randLiniei.Linie.Trim & randLiniei2.Linie.Trim
                                    ' The text between the first "(" and the first ")" of the
                                    ' joined formula lines is split on "+". The first three terms
                                    ' are labor, equipment and transport in that order; fewer than
                                    ' three terms make parti(2) throw.
                                    Dim parti() As String = line.Substring(line.IndexOf("("c) + 1, line.IndexOf(")"c) - line.IndexOf("("c) - 1).Split(New Char() {"+"c, "("c, ")"c})
                                    ' A term whose factor after "*" is zero disables its category,
                                    ' and any other term, including one with no "*", enables it.
                                    ' Example: "(M*1+U*0+T*0.5)" gives manopera True, utilaj False
                                    ' and transport True.
                                    If parti(0).IndexOf("*"c) > -1 AndAlso CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(0).Substring(parti(0).IndexOf("*"c) + 1))) = 0 Then
                                        manopera = False
                                    Else
                                        manopera = True
                                    End If
                                    If parti(1).IndexOf("*"c) > -1 AndAlso CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(1).Substring(parti(1).IndexOf("*"c) + 1))) = 0 Then
                                        utilaj = False
                                    Else
                                        utilaj = True
                                    End If
                                    If parti(2).IndexOf("*"c) > -1 AndAlso CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(2).Substring(parti(2).IndexOf("*"c) + 1))) = 0 Then
                                        transport = False
                                    Else
                                        transport = True
                                    End If
                                    Dim denExtra As String = ""
                                    ' Equipment and transport are folded into the labor base
                                    ' rather than flagged. ManoperaDeFolosit becomes ValManopera
                                    ' plus each enabled category's total times its factor,
                                    ' denExtra records the percentages for the name, and both
                                    ' flags are then cleared. Example: ValManopera 1000, valUtilaj
                                    ' 500 and an equipment factor of 0.2 give ManoperaDeFolosit
                                    ' 1100 and a "+Ded." note of 20 percent.
                                    If utilaj Or transport Then
                                        ManoperaDeFolosit = ValManopera
                                        If utilaj Then
                                            ManoperaDeFolosit += valUtilaj * CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(1).Substring(parti(1).IndexOf("*"c) + 1)))
                                            denExtra = "+Ded." & (CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(1).Substring(parti(1).IndexOf("*"c) + 1))) * 100) & "% din val utilaj"
                                        End If
                                        If transport Then
                                            ManoperaDeFolosit += valTransport * CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(2).Substring(parti(2).IndexOf("*"c) + 1)))
                                            If denExtra = "" Then
                                                denExtra = "+Ded. " & (CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(2).Substring(parti(2).IndexOf("*"c) + 1))) * 100).ToString & " % din val transport"
                                            Else
                                                denExtra = denExtra & " si " & (CDec(GarneTo.Utilitare.Optim.FormatareNumar(parti(2).Substring(parti(2).IndexOf("*"c) + 1))) * 100).ToString & " % din val transport"
                                            End If
                                        End If
                                        utilaj = False
                                        transport = False
                                    End If
                                    ' With no value yet, the text between ")" and "=" is read as a
                                    ' fraction, turned into a percent, then rescaled from the
                                    ' enlarged base back to plain labor. Continuing the example, a
                                    ' rate of 0.05 gives 5, then v = 1100 × 5 / 100 = 55 and
                                    ' valoare = 55 / 1000 × 100 = 5.5, rounded to three decimals,
                                    ' with denExtra appended to the name.
                                    If valoare = Decimal.Zero Then
                                        Dim strVal As String = line.Substring(line.IndexOf(")"c) + 1, line.IndexOf("="c) - line.IndexOf(")"c) - 1).Trim.Replace("*"c, " "c)
                                        valoare = CDec(GarneTo.Utilitare.Optim.FormatareNumar(strVal.Trim)) * 100
                                        If ManoperaDeFolosit <> Decimal.Zero AndAlso ValManopera <> Decimal.Zero Then
                                            Dim v As Decimal = ManoperaDeFolosit * valoare / 100
                                            valoare = (v / ValManopera) * 100
                                            valoare = Math.Round(valoare, 3)
                                            denIndice = denIndice & denExtra
                                        End If
                                    End If
                                    randuriProcesate.Add(randLiniei.codLinie)
                                    randuriProcesate.Add(randLiniei2.codLinie)
                                End If
                            End If
                        End If
                        ' When no value was found in the text, the special names are handled
                        ' first, then the Exceptii rules, then the dialog. The context strings are
                        ' resolved up front so the dialog can show them.
                        If valoare = Decimal.Zero Then
                            Dim Obiect As String = DsStructImport.Investitii.Select("codInvestitie=" & randChDirecteP.codInvestitie)(0)("Denumire")
                            Dim linieObiect As String = DsStructImport.Obiecte.Select("codObiect=" & randChDirecteP.codObiect)(0)("Denumire")
                            Dim linieDeviz As String = randDeviz.Denumire
                            Dim denLinie As String = randChDirecteP.Linie & vbCrLf & randLiniei.Linie & vbCrLf & randLiniei2.Linie
                            Dim denIndiceInit As String = denIndice
                            Dim valIndiceInit As Decimal = Decimal.Zero
                            ' For a supply-rate surcharge the value is the number right after the
                            ' phrase, up to the next space, and the name is shortened to the bare
                            ' phrase. Example: "Cota aprovizionare 3.5 din" yields 3.5.
                            If denIndice.StartsWith("Cota aprovizionare") Then
                                denIndice = "Cota aprovizionare"
                                materiale = True
                                Dim poz1 As Integer = denIndiceInit.IndexOf("Cota aprovizionare") + "Cota aprovizionare".Length
                                Dim poz2 As Integer = denIndiceInit.IndexOf(" ", poz1 + 1) - poz1
                                valoare = GarneTo.Utilitare.Optim.getDecimalValue(GarneTo.Utilitare.Optim.FormatareNumar(denIndiceInit.Substring(poz1, poz2)))
                            ElseIf denIndice.StartsWith("MANIPULARE MANUALA") Then
                                denIndice = "MANIPULARE MANUALA"
                                greutateMaterial = True
                                Dim poz1 As Integer = denIndiceInit.IndexOf("MANIPULARE MANUALA") + "MANIPULARE MANUALA".Length
                                Dim poz2 As Integer = denIndiceInit.IndexOf("x", poz1 + 1)
                                Dim poz3 As Integer = denIndiceInit.Trim.LastIndexOf(" ")
                                Dim tarif As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(GarneTo.Utilitare.Optim.FormatareNumar(denIndiceInit.Substring(poz3).Trim))
                                Dim spor As Decimal = 0
                                If ValManopera > 0 Then
                                    spor = ((tarif + ValManopera) / ValManopera - 1) * 100
                                End If
                                randDeviz.SporManopera = spor
                                ' Names accumulate when several manual-handling lines occur in one
                                ' estimate.
                                If randDeviz.DenumireSporManopera <> "" Then
                                    randDeviz.DenumireSporManopera &= " MANIPULARE MANUALA"
                                Else
                                    randDeviz.DenumireSporManopera = "MANIPULARE MANUALA"
                                End If
                                Continue For
                            ElseIf denIndice.StartsWith("MANIPULARE MECANICA") Then
                                denIndice = "MANIPULARE MECANICA"
                                greutateMaterial = True
                                Dim poz1 As Integer = denIndiceInit.IndexOf("MANIPULARE MECANICA") + "MANIPULARE MECANICA".Length
                                Dim poz2 As Integer = denIndiceInit.IndexOf("x", poz1 + 1)
                                Dim poz3 As Integer = denIndiceInit.Trim.LastIndexOf(" ")
                                Dim tarif As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(GarneTo.Utilitare.Optim.FormatareNumar(denIndiceInit.Substring(poz3).Trim))
                                Dim spor As Decimal = 0
                                If valUtilaj > 0 Then
                                    spor = ((tarif + valUtilaj) / valUtilaj - 1) * 100
                                End If
                                randDeviz.SporUtilaj = spor
                                randDeviz.DenumireSporUtilaj = "MANIPULARE MECANICA"
                                Continue For
                            End If
                            ' Apostrophes are doubled so the name can sit inside the quoted Select
                            ' filter. The rule is then applied as in the branch above.
                            If DsStructImport.Exceptii.Select("Denumire='" & denIndice.Trim.Replace("'", "''") & "' AND Retine=TRUE").GetUpperBound(0) > -1 Then
                                Dim lineP As dsStructuraImportDocLib.ExceptiiRow = DsStructImport.Exceptii.Select("Denumire='" & denIndice.Trim.Replace("'", "''") & "'")(0)
                                Dim linieSplit() As String = CStr(IIf(lineP.NrLinie = 0, randChDirecteP.Linie, IIf(lineP.NrLinie = 1, randLiniei.Linie, randLiniei2.Linie))).Split(New Char() {"="c, "*"c})
                                If linieSplit.GetUpperBound(0) >= lineP.Index Then
                                    If IsNumeric(linieSplit(lineP.Index).Trim) Then
                                        valoare = linieSplit(lineP.Index).Trim
                                        materiale = lineP.AplicatMaterial
                                        manopera = lineP.AplicatManopera
                                        utilaj = lineP.AplicatUtilaj
                                        transport = lineP.AplicatTransport
                                        greutateMaterial = lineP.AplicatGreutateMaterial
                                        oreManoperaTot = lineP.AplicatOreManopera
                                    End If
                                End If
                            End If
                            ' In this path the dialog's checkboxes are taken as they are, with no
                            ' forced flags, and the form is disposed after use.
                            If valoare = 0 Then
                                Dim frm As New frmEditIndiceRecapImpDocLib(Obiect, linieObiect, linieDeviz, denLinie, denIndiceInit, valIndiceInit, materiale, manopera, utilaj, transport, greutateMaterial, oreManoperaTot, randDeviz.codDeviz, DsStructImport.Recapitulatii, DsStructImport.Exceptii)
                                Dim rez As DialogResult = frm.ShowDialog
                                If rez = Windows.Forms.DialogResult.OK Then
                                    denIndice = frm.txtDenumireIndice.Text
                                    valoare = GarneTo.Utilitare.Optim.FormatareNumar(frm.txtValoare.Text)
                                    materiale = frm.chkMaterial.Checked
                                    manopera = frm.chkManopera.Checked
                                    utilaj = frm.chkUtilaj.Checked
                                    transport = frm.chkTransport.Checked
                                    greutateMaterial = frm.chkGreutMat.Checked
                                    oreManoperaTot = frm.chkOreManop.Checked
                                End If
                                frm.Dispose()
                            End If
                            ' Formula lines are consumed unless they start a new dashed item or
                            ' contain the direct-cost total label.
                            If randLiniei.Linie.IndexOf("-"c) = -1 OrElse randLiniei.Linie.IndexOf("-") > _index.IndexInceput Then
                                If randLiniei.Linie.IndexOf("Total cheltuieli directe:") = -1 Then
                                    randuriProcesate.Add(randLiniei.codLinie)
                                End If
                            End If
                            If randLiniei2.Linie.IndexOf("-"c) = -1 OrElse randLiniei2.Linie.IndexOf("-") > _index.IndexInceput Then
                                If randLiniei2.Linie.IndexOf("Total cheltuieli directe:") = -1 Then
                                    randuriProcesate.Add(randLiniei2.codLinie)
                                End If
                            End If
                            DsStructImport.Recapitulatii.AddRecapitulatiiRow(denIndice, valoare, randDeviz.codDeviz, materiale, manopera, utilaj, transport, greutateMaterial, oreManoperaTot, 0)
                        Else
                            DsStructImport.Recapitulatii.AddRecapitulatiiRow(denIndice, valoare, randDeviz.codDeviz, materiale, manopera, utilaj, transport, greutateMaterial, oreManoperaTot, 0)
                        End If
                    End If
                End If
            Next
        End If

        If _tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta Then
            ' Only one of indirect costs or company overhead is recorded, and indirect costs take
            ' precedence. The rate is the second-to-last piece of the following line split on "*"
            ' and "=". Example: "1234.00 * 0.10 = 123.40" yields 0.10, stored as 10 with all four
            ' cost flags set.
            If dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Cheltuieli indirecte:%' AND codLinie >" & indexTotalChDirecte).Length > 0 Then
                Dim indexTotalChIndirecte As Integer = dsImportDL.Fisier.Rows.IndexOf(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Cheltuieli indirecte:%' AND codLinie >" & indexTotalChDirecte)(0))
                Dim liniaChIndirecte As String = dsImportDL.Fisier.Rows(indexTotalChIndirecte + 1)("Linie").ToString
                Dim elementeSplit() As String = liniaChIndirecte.Split(New Char() {"*"c, "="c})
                Dim valChIndirecte As Decimal = CDec(GarneTo.Utilitare.Optim.FormatareNumar(elementeSplit(elementeSplit.GetUpperBound(0) - 1))) * 100
                DsStructImport.Recapitulatii.AddRecapitulatiiRow("Cheltuieli indirecte", valChIndirecte, randDeviz.codDeviz, True, True, True, True, False, False, 1)
                'populeaza randul de regie intreprindere
            ElseIf dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Regie intreprindere:%' AND codLinie >" & indexTotalChDirecte).Length > 0 Then
                ' Company overhead is read the same way from the line after its label.
                Dim indexRegieIntreprindere As Integer = dsImportDL.Fisier.Rows.IndexOf(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Regie intreprindere:%' AND codLinie >" & indexTotalChDirecte)(0))
                Dim liniaRegieIntreprindere As String = dsImportDL.Fisier.Rows(indexRegieIntreprindere + 1)("Linie").ToString
                Dim elementeSplit() As String = liniaRegieIntreprindere.Split(New Char() {"*"c, "="c})
                Dim valRegieIntreprindere As Decimal = CDec(GarneTo.Utilitare.Optim.FormatareNumar(elementeSplit(elementeSplit.GetUpperBound(0) - 1))) * 100
                DsStructImport.Recapitulatii.AddRecapitulatiiRow("Regie intreprindere", valRegieIntreprindere, randDeviz.codDeviz, True, True, True, True, False, False, 1)
            End If
            ' These file types must have a profit line after the direct total, because indexing
            ' the empty Select result throws. The rate is the text between the first "*" and the
            ' first "=" on the following line, scaled to a percent.
            Dim indexProfit As Integer = dsImportDL.Fisier.Rows.IndexOf(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%Profit:%' AND codLinie >" & indexTotalChDirecte)(0))
            Dim liniaProfit As String = dsImportDL.Fisier.Rows(indexProfit + 1)("Linie").ToString
            Dim strProfit As String = liniaProfit.Substring(liniaProfit.IndexOf("*") + 1, liniaProfit.IndexOf("=") - liniaProfit.IndexOf("*") - 1)
            Dim valProfit As Decimal = CDec(GarneTo.Utilitare.Optim.FormatareNumar(strProfit.Trim)) * 100
            DsStructImport.Recapitulatii.AddRecapitulatiiRow("Profit", valProfit, randDeviz.codDeviz, True, True, True, True, False, False, 2)
        End If

        Dim codLinieTVA As Integer
        Dim strTVA As String
        Dim valTVA As Decimal
        ' The TVA line is the first line containing "TVA" after the direct total, and it is read
        ' on that same row rather than the next one. A failed lookup is swallowed and leaves
        ' codLinieTVA at 0, which falls back to 24 just as row position 0 would.
        If _tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.faraReteta Then
            Try
                codLinieTVA = GarneTo.Utilitare.Optim.getIntegerValue(dsImportDL.Fisier.Rows.IndexOf(dsImportDL.Fisier.Select("coddeviz=" & randDeviz.codDeviz & " AND Linie LIKE '%TVA%' AND codLinie >" & indexTotalChDirecte)(0)))
            Catch ex As Exception
            End Try
            If codLinieTVA = 0 Then
                valTVA = 24
            Else
                ' The text between "*" and "=" with "%" removed is already a percent, unlike
                ' profit. Example: "* 19 % =" gives 19.
                Dim liniaTVA As String = dsImportDL.Fisier.Rows(codLinieTVA)("Linie").ToString
                strTVA = liniaTVA.Substring(liniaTVA.IndexOf("*") + 1, liniaTVA.IndexOf("=") - liniaTVA.IndexOf("*") - 1)
                valTVA = GarneTo.Utilitare.Optim.FormatareNumar(strTVA.Replace("%", "").Trim)
            End If
        Else
            ' Other file types add no recapitulation rows in this method and always receive 24.
            valTVA = 24
        End If
        randDeviz.TVA = valTVA
    End Sub
End Class
