' Builds the rows of the C1 report table from a structure tree and per-year monthly execution
' data, and builds the C2 Crystal report. FILL_Tabel_C1 walks dtStructura depth-first from one
' node, adding one Tabel_C1 row per node. Leaf rows take their totals from the Structura database
' table and their months from dtStructuraC1. Parent rows are summed with DataTable.Compute over
' the child rows the recursion has already written. The counting and summing helpers read the
' month columns _01.._12 of dtStructuraC1, where -666 or null marks a month with no execution.
' getC2 reads the first options row, resolves a printable code, fills Tabel_C2 and returns a
' formatted report or Nothing.
Option Compare Text

Imports Microsoft.Office.Interop.Word
Imports PMClase.rapMasterDeviz
Imports GarneTo.Utilitare
Imports PMClase
Imports CommonControls.FileManagement
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports ConstructPM.PM
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Adds the row for codStructura, then recurses into its children ordered by PozitieUltimNivel
    ''' with spatii extended by _spatiiIncrementDenumire, so rows appear in depth-first order.
    ''' Because nrCrt is passed by reference, it numbers rows consecutively across the whole tree.
    ''' Nothing is added when codStructura is absent from dtStructura. Every row gets NumarGrup =
    ''' anExecutieCurent, which the parent sums use to stay within the current year.
    ''' </summary>
    Private Sub FILL_Tabel_C1(ByRef cnn As SqlConnection, ByRef dtStructura As DataTable, ByRef dtStructuraC1 As DataTable, ByVal codStructura As Long, ByVal spatii As String, ByVal anExecutieCurent As Integer _
                             , ByRef nrCrt As Integer, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim f As DataRow
        Dim linieTabelC1 As DSRapoarte.Tabel_C1Row
        Dim dr As System.Data.DataRow
        '*****************************************************************************************************************

        If dtStructura.Select("codStructura=" & codStructura).Length > 0 Then

            Dim estruct As String
            Dim cond As String

            ' One "0" per requested decimal place, giving the display format; with 2 decimals
            ' "#,##0.00" shows 1234.5 as 1,234.50.
            Dim z As String = ""

            For i = 1 To linieOptiuni.Numar_zecimale_afisat_Pret_total
                z += "0"
            Next

            ' The row is added to the table before its values are set, and its sums are filled
            ' only after the recursion returns, once all child rows exist.
            linieTabelC1 = _DSRap.Tabel_C1.NewTabel_C1Row
            Call _DSRap.Tabel_C1.AddTabel_C1Row(linieTabelC1)

            linieTabelC1.NumarGrup = anExecutieCurent
            linieTabelC1.AnExecutie = anExecutieCurent

            dr = dtStructura.Select("codStructura=" & codStructura)(0)

            linieTabelC1.codStructura = getLongValue(dr("codStructura"))
            linieTabelC1.codParinte = getLongValue(dr("codParinte"))
            If linieOptiuni._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente = True Then
                If Not IsDBNull(dr("WBS")) Then
                    estruct = "[" & dr("WBS") & "] "
                Else
                    estruct = ""
                End If
                linieTabelC1.Denumire = spatii & estruct & dr("Denumire").ToString
            Else
                linieTabelC1.Denumire = spatii & dr("Denumire").ToString
            End If

            nrCrt += 1
            linieTabelC1.NrCrt = nrCrt

            ' A node with children becomes a bold summary row: "I" at Nivel 100, "O" otherwise. A
            ' node without children becomes a detail row "D".
            If dtStructura.Select("codParinte=" & codStructura).Length > 0 Then

                Select Case CLng(dr("Nivel"))
                    Case 100 'capitole
                        linieTabelC1.Tip = "I"
                    Case Else
                        linieTabelC1.Tip = "O"
                End Select
                linieTabelC1.Stil = "b"

                linieTabelC1.Surpressed = False

                For Each f In dtStructura.Select("codParinte=" & codStructura, "PozitieUltimNivel")
                    FILL_Tabel_C1(cnn, dtStructura, dtStructuraC1, getLongValue(f("codStructura")), spatii & _spatiiIncrementDenumire, anExecutieCurent, nrCrt, linieOptiuni)
                Next

                ' Selects only this node's direct child rows in the same year. Under an "O" parent
                ' only detail rows are summed, so nested summary children are left out. An "I"
                ' parent sums every direct child whatever its type.
                cond = "codParinte=" & codStructura & " AND NumarGrup=" & linieTabelC1.NumarGrup & _
                       IIf(linieTabelC1.Tip = "O", " AND Tip='D'", "")

                linieTabelC1.ValoareTotal = getDecimalValue(_DSRap.Tabel_C1.Compute("SUM(ValoareTotal)", cond))
                linieTabelC1.ValoareAnuala = getDecimalValue(_DSRap.Tabel_C1.Compute("SUM(ValoareAnuala)", cond))
                linieTabelC1.UM = ""
                linieTabelC1.CantitateTotal = 1
                ' The annual share of the total value, e.g. ValoareAnuala 250 over ValoareTotal
                ' 1000 gives 0.25. A zero total is replaced by 1 so the division cannot fail.
                linieTabelC1.CantitateAnuala = linieTabelC1.ValoareAnuala / CDec(IIf(linieTabelC1.ValoareTotal = 0, 1, linieTabelC1.ValoareTotal))
                For i = 1 To 12
                    If linieOptiuni.Reprezentare_executie_Stadii_Fizice = "fara" Then
                        ' With "fara", each month takes the largest child value, and its text
                        ' stays blank.
                        linieTabelC1("Luna" & Format(i, "00") & "V") = getDecimalValue(_DSRap.Tabel_C1.Compute("MAX(Luna" & Format(i, "00") & "V)", cond))
                        linieTabelC1("Luna" & Format(i, "00") & "Str") = ""
                    ElseIf linieOptiuni.Reprezentare_executie_Stadii_Fizice = "procentual" Then
                        ' Only non-negative child months are summed, so -666 markers do not lower
                        ' the result. When no child qualifies, Compute yields null and the -666
                        ' default applies, which lands in the negative branch and leaves the text
                        ' blank.
                        Dim valTmp As Decimal = getDecimalValue(_DSRap.Tabel_C1.Compute("SUM(Luna" & Format(i, "00") & ")", cond & " AND Luna" & Format(i, "00") & ">=0"), -666)
                        If valTmp > 0 Then
                            ' Child Luna columns hold amounts, so this turns the summed amount
                            ' back into a percentage of this row's total, e.g. 300 of 1200 gives
                            ' 25.
                            linieTabelC1("Luna" & Format(i, "00") & "V") = (valTmp * 100) / linieTabelC1.ValoareTotal
                            linieTabelC1("Luna" & Format(i, "00")) = valTmp
                            linieTabelC1("Luna" & Format(i, "00") & "Str") = Format(getDecimalValue(linieTabelC1("Luna" & Format(i, "00") & "V"), -666), "#,##0." & z)
                        ElseIf valTmp = 0 Then
                            linieTabelC1("Luna" & Format(i, "00") & "V") = valTmp
                            linieTabelC1("Luna" & Format(i, "00")) = valTmp
                            linieTabelC1("Luna" & Format(i, "00") & "Str") = Format(0, "#,##0." & z)
                        ElseIf valTmp < 0 Then
                            linieTabelC1("Luna" & Format(i, "00") & "V") = valTmp
                            linieTabelC1("Luna" & Format(i, "00")) = valTmp
                            linieTabelC1("Luna" & Format(i, "00") & "Str") = ""
                        End If
                    ElseIf linieOptiuni.Reprezentare_executie_Stadii_Fizice = "valoric" Then
                        ' In "valoric" mode child V columns are already amounts. Non-negative ones
                        ' are summed, and -666 comes back when none exist, which blanks the text.
                        linieTabelC1("Luna" & Format(i, "00") & "V") = getDecimalValue(_DSRap.Tabel_C1.Compute("SUM(Luna" & Format(i, "00") & "V)", cond & " AND Luna" & Format(i, "00") & "V>=0"), -666)
                        If getDecimalValue(linieTabelC1("Luna" & Format(i, "00") & "V"), -666) <= -1 Then
                            linieTabelC1("Luna" & Format(i, "00") & "Str") = ""
                        Else
                            linieTabelC1("Luna" & Format(i, "00") & "Str") = Format(getDecimalValue(linieTabelC1("Luna" & Format(i, "00") & "V"), -666), "#,##0." & z)
                        End If
                    End If
                Next
            Else

                ' Leaves at Nivel 1001 and 1008 are shown or hidden according to their own
                ' options. Every other leaf level is always suppressed.
                If CLng(dtStructura.Select("codStructura=" & codStructura)(0)("Nivel")) = 1001 Then
                    'Devize
                    If Not linieOptiuni.Detalii_Devize_Afisare Then
                        linieTabelC1.Surpressed = True
                    Else
                        linieTabelC1.Surpressed = False
                    End If
                ElseIf CLng(dtStructura.Select("codStructura=" & codStructura)(0)("Nivel")) = 1008 Then
                    'Echipamente
                    If Not linieOptiuni.Include_Echipamente_Afisare Then
                        linieTabelC1.Surpressed = True
                    Else
                        linieTabelC1.Surpressed = False
                    End If
                Else
                    linieTabelC1.Surpressed = True
                End If

                linieTabelC1.Tip = "D"
                linieTabelC1.Stil = "r"

                Dim dtY As New DataTable
                ' Reads this leaf's own Structura record through cnn. Select()(0) throws if the
                ' query returns no row.
                Dim daY As New SqlDataAdapter("SELECT * FROM Structura WHERE codStructura=" & codStructura, cnn)
                daY.Fill(dtY)
                Dim drY As DataRow = dtY.Select()(0)

                linieTabelC1.UM = getStringValue(drY("UM"))
                ' The unit value is Valoare, or ValoareEstimata when Valoare is 0, multiplied by
                ' Cantitate. It is divided by CursEuro unless the report currency is "lei". For
                ' example, Valoare 0, ValoareEstimata 50, Cantitate 10 and rate 5 give 50*10/5 =
                ' 100.
                linieTabelC1.ValoareTotal = CDec(IIf(getDecimalValue(drY("Valoare")) = 0, getDecimalValue(drY("ValoareEstimata")), getDecimalValue(drY("Valoare")))) * getDecimalValue(drY("Cantitate")) / CDec(IIf(linieOptiuni.MonedaRaport = "lei", 1, linieOptiuni.CursEuro))
                linieTabelC1.CantitateTotal = getDecimalValue(drY("Cantitate"))

                ' Each matching row holds month percentages of the total in _01.._12. If several
                ' rows match the same year, later rows overwrite earlier ones month by month.
                For Each i As DataRow In dtStructuraC1.Select("codStructura=" & codStructura & " AND An=" & anExecutieCurent)

                    For k = 1 To 12
                        If linieOptiuni.Reprezentare_executie_Stadii_Fizice = "fara" Then

                            ' A null month reads as -1 here, below every real percentage.
                            linieTabelC1("Luna" & Format(k, "00") & "V") = getDecimalValue(i("_" & Format(k, "00")), -1)
                            linieTabelC1("Luna" & Format(k, "00") & "Str") = ""

                        ElseIf linieOptiuni.Reprezentare_executie_Stadii_Fizice = "procentual" Then

                            ' In "procentual" mode V keeps the raw percentage. Anything at or
                            ' below -1, including the null default, leaves the text blank.
                            linieTabelC1("Luna" & Format(k, "00") & "V") = getDecimalValue(i("_" & Format(k, "00")), -1)
                            If getDecimalValue(linieTabelC1("Luna" & Format(k, "00") & "V"), -666) <= -1 Then
                                linieTabelC1("Luna" & Format(k, "00") & "Str") = ""
                            Else
                                linieTabelC1("Luna" & Format(k, "00") & "Str") = Format(getDecimalValue(linieTabelC1("Luna" & Format(k, "00") & "V"), -666), "#,##0." & z)
                            End If

                        ElseIf linieOptiuni.Reprezentare_executie_Stadii_Fizice = "valoric" Then

                            ' A zero percent gives 0. Otherwise amount = total * percent / 100,
                            ' e.g. 2000 * 15 / 100 = 300.
                            If getDecimalValue(i("_" & Format(k, "00")), 0) = 0 Then
                                linieTabelC1("Luna" & Format(k, "00") & "V") = 0
                            Else
                                linieTabelC1("Luna" & Format(k, "00") & "V") = linieTabelC1.ValoareTotal * getDecimalValue(i("_" & Format(k, "00")), -1) / 100
                            End If

                            If getDecimalValue(linieTabelC1("Luna" & Format(k, "00") & "V"), -666) <= -1 Then
                                linieTabelC1("Luna" & Format(k, "00") & "Str") = ""
                            Else
                                linieTabelC1("Luna" & Format(k, "00") & "Str") = Format(getDecimalValue(linieTabelC1("Luna" & Format(k, "00") & "V"), -666), "#,##0." & z)
                            End If

                        End If

                        ' In every mode the Luna column holds the month amount, with 0 for zero
                        ' and -666 for negative (empty) months. Parent rows in "procentual" mode
                        ' sum these amounts.
                        If getDecimalValue(i("_" & Format(k, "00")), 0) = 0 Then
                            linieTabelC1("Luna" & Format(k, "00")) = 0
                        ElseIf getDecimalValue(i("_" & Format(k, "00")), 0) < 0 Then
                            linieTabelC1("Luna" & Format(k, "00")) = -666
                        Else
                            linieTabelC1("Luna" & Format(k, "00")) = linieTabelC1.ValoareTotal * getDecimalValue(i("_" & Format(k, "00")), -1) / 100
                        End If

                    Next
                Next

                Dim val As Decimal

                ' Both counts treat any non-negative month, including 0, as filled.
                linieTabelC1.NrLuniTotal = getNrLuniTotaleExecutieDeviz(dtStructuraC1, codStructura)
                linieTabelC1.NrLuniAnCurent = getNrLuniExecutieDeviz_AnCurent(dtStructuraC1, codStructura, anExecutieCurent)

                ' The summed percentage executed in the current year.
                val = getValoareExecutieDeviz_AnCurent(dtStructuraC1, codStructura, anExecutieCurent)

                '*********************

                linieTabelC1.CantitateAnuala = (linieTabelC1.CantitateTotal * val) / 100
                ' With percentages 20 and 30 this year, val is 50, so a 1000 total gives
                ' ValoareAnuala 500 and CantitateAnuala half of CantitateTotal.
                linieTabelC1.ValoareAnuala = (linieTabelC1.ValoareTotal * val) / 100

            End If
        End If
    End Sub

    ''' <summary>
    ''' Scans rows of this item from anCurent onward in year order. It returns True at the first
    ''' value that is not the -666 marker; null counts as the marker. In the current year it checks,
    ''' by column position, every column after _MM up to the table's last column. In later years it
    ''' checks _01.._12. It returns False when nothing is found.
    ''' </summary>
    Private Function getExistentaValoareUlterioara(ByRef dtStructuraC1 As DataTable, ByVal codStructuraDeviz As Long _
                                                   , ByVal anCurent As Integer, ByVal lunaCurenta As Integer, ByVal anMax As Integer) As Boolean
        '--------------------------------------------------------------------------------------------------
        'Descriere: returneaza false daca in anul Cuurent si lunile ulterioare introducerii mele nu au fost introduse 
        ' valori de executie pentru un anumit Element , este prohibitiv daca deviz ulatior depaseste valoare de deviz maxim
        ' sau executie in anul Current + cifra in   lunile urmatoare pana la sfrsitul anului
        '
        '
        ' Cand nu mai sunt Valori Pozitive Nula sau  negative returneaza False
        '------------------------------------------------------------------------------------------------------------
        'variabile implicite
        'linie deviz de executie
        Dim liniaCurentaDeviz As DataRow
        ' pozitia coloanei din anul Current , prima coloana din coloanele de executie in A Current +1 , pana la cea din Decembrie
        'Unde Coloanele de executie sunt >=0 daca are valoare executie >=0 se pune coloana  -666
        Dim poz, k As Integer
        Dim l As Integer
        'inserez liniile de deviz
        For Each liniaCurentaDeviz In dtStructuraC1.Select("codStructura=" & codStructuraDeviz _
                                                         & " AND An>=" & anCurent, "An")
            If anCurent = CInt(liniaCurentaDeviz("An")) Then
                poz = dtStructuraC1.Columns.IndexOf("_" & Format(lunaCurenta, "00"))
                For k = poz + 1 To dtStructuraC1.Columns.Count - 1
                    If getDecimalValue(liniaCurentaDeviz(k), -666) <> -666 Then
                        Return True
                    End If

                Next
            Else
                For l = 1 To 12
                    If getDecimalValue(liniaCurentaDeviz("_" & Format(l, "00")), -666) <> -666 Then
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Counts months with a non-negative value across all years of the item; null and -666 are not
    ''' counted.
    ''' </summary>
    Private Function getNrLuniTotaleExecutieDeviz(ByRef dtStructuraC1 As DataTable, ByVal codStructuraDeviz As Long) As Integer
        '---------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Descriere: functia numara cate luni sunt completate pe oricare an de executie, procontajul se face toate cu lei, deoarece valutaul este doar pentru raport Sumar Deviz
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        Dim nrTotal As Integer = 0
        Dim LinieDeDeviz As DataRow
        Dim luna As Integer
        For Each LinieDeDeviz In dtStructuraC1.Select("codStructura=" & codStructuraDeviz, "An")
            For luna = 1 To 12
                If getDecimalValue(LinieDeDeviz("_" & Format(luna, "00")), -666) >= 0 Then
                    nrTotal += 1
                End If
            Next
        Next
        Return nrTotal
    End Function

    ''' <summary>
    ''' Same count restricted to anCurent; months 20, 0 and -666 count as 2.
    ''' </summary>
    Private Function getNrLuniExecutieDeviz_AnCurent(ByRef dtStructuraC1 As DataTable, ByVal codStructuraDeviz As Long, ByVal anCurent As Integer) As Integer
        '-------------------------------------------------------------------------------------------------------------------------------------------------------
        'Descriere: functia numara cate luni sunt completate pe un an 
        '         in momentul rularii ei sunt luate valorife din clasa C.K.C curente nu cele facate comitate 
        '------------------------------------------------------------------------------------------------------------
        Dim nrTotal As Integer = 0
        Dim LinieDeDeviz As DataRow
        Dim luna As Integer
        Dim valoare As Decimal

        For Each LinieDeDeviz In dtStructuraC1.Select("codStructura=" & codStructuraDeviz & " AND An=" & anCurent)
            For luna = 1 To 12
                valoare = getDecimalValue(LinieDeDeviz("_" & Format(luna, "00")), -666)

                If valoare >= 0 Then
                    nrTotal += 1
                End If
            Next
        Next
        Return nrTotal
    End Function

    ''' <summary>
    ''' Sums the non-negative month percentages of the item in anCurent, e.g. 20, 30 and -666 give
    ''' 50. It is Shared because it uses only its arguments.
    ''' </summary>
    Private Shared Function getValoareExecutieDeviz_AnCurent(ByRef dtStructuraC1 As DataTable, ByVal codStructuraDeviz As Long, ByVal anCurent As Integer) As Decimal
        '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Descriere: functia calculeaza valoare facuta pe anca urent pentru un articol de deviz
        '           valorile de executie valorifica valoare curenta G.C.K.,C.K.C. nu salvate
        '--------------------------------------------------------------------------------------------------------------------------------------------
        Dim valoare As Decimal = 0
        Dim valoareLuna As Decimal
        Dim LinieDeDeviz As DataRow
        Dim luna As Integer
        ' calculul executie financiara
        For Each LinieDeDeviz In dtStructuraC1.Select("codStructura=" & codStructuraDeviz & " AND An=" & anCurent)
            For luna = 1 To 12
                'tratare null
                'calculul executie valorica
                valoareLuna = getDecimalValue(LinieDeDeviz("_" & Format(luna, "00")), -666)
                If valoareLuna >= 0 Then
                    valoare += getDecimalValue(LinieDeDeviz("_" & Format(luna, "00")), -666)

                End If

            Next
        Next
        Return valoare
    End Function
    ''' <summary>
    ''' Resolves what to print from the caller's structure level and fills Tabel_C2. It returns
    ''' Nothing when no printable code is found or Tabel_C2 stays empty. It throws if
    ''' OptiuniRaportare has no row.
    ''' </summary>
    Private ReadOnly Property getC2() As Object
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow
            Dim nivelApelant As Long
            Dim codDGprintabil As Int64
            Dim codDeviz As Int64
            Dim tipCentr As utilsRapoarte.TipCentralizator
            '********************************************************************************************************************

            '_codStructura=null pt.rap.tehnic
            '_codStructura pt.alte rap/doc

            linieOptiuni = _DSRap.OptiuniRaportare.Select()(0)

            nivelApelant = getNivelStructuraApelant(_codStructura)

            ' -1 is the "none found" value tested right after getCodDGprintabil.
            codDeviz = -1
            codDGprintabil = -1

            Call getCodDGprintabil(nivelApelant, codDGprintabil, codDeviz)

            'Daca nu exista codDGprintabil de prelucrat
            If codDGprintabil = -1 Then
                Return Nothing
            End If

            tipCentr = getTipCentralizator(codDGprintabil)

            Call FILL_C2(tipCentr, codDeviz, nivelApelant)

            If _DSRap.Tabel_C2.Count > 0 Then
                'desenez raportul
                Dim rpt As New crr2

                ' Header, footer, stamp image, line colours for the report and both identifier
                ' subreports, and fonts are all set from the options row. The data source is bound
                ' after this formatting.
                formatareIdentificatorAntet("Landscape", "mare", "C2", linieOptiuni, rpt)
                formatareIdentificatorFooter("Landscape", "mare", "C2", linieOptiuni, rpt)
                incarcaPozeImaginiInRapoarte(True, linieOptiuni, rpt.sectiunePozaStampilaTrial.ReportObjects(0), rpt.spatiuStampila)
                formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, linieOptiuni.Culoare_linii_tabel)
                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(rpt.ReportDefinition.Sections, rpt.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                rpt.SetDataSource(_DSRap)
                Return rpt
            End If

            Return Nothing
        End Get
    End Property

End Class
