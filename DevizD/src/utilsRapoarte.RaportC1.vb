' Builds the C1 report: the read-only property getC1 first calls FILL_C1, which loads the euro
' rate, the structure subtree and the monthly marks per year for each object and subobject into
' _DSRap. getC1 then picks one of two Crystal report classes and formats it. FILL_C1 fills empty
' month cells before FILL_Tabel_C1 turns each year into report rows. An empty month becomes -1
' when the month before it is -1, or when it is filled and getExistentaValoareUlterioara returns
' True; leading empty months stay -666. Both methods share _DSRap, _codStructura and the first
' OptiuniRaportare row, whose display fields are written here and read by the formatting helpers.
' Option Compare Text makes string comparisons such as TipHG <> "2016" case-insensitive.
Option Compare Text

Imports CarlosAg.ExcelXmlWriter
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Word = Microsoft.Office.Interop.Word
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Net.Mail
Imports System.Data.OleDb
Imports Ionic.Zip
Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte


#Region "C1"

    ''' <summary>
    ''' Returns Nothing when FILL_C1 leaves Tabel_C1 empty, otherwise a report bound to _DSRap; the
    ''' result is typed Object because the property declares no type.
    ''' </summary>
    Private ReadOnly Property getC1()
        Get
            ' Options come from row 0 only; an empty OptiuniRaportare table would throw here.
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = CType(_DSRap.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow)

            ' Must run before the Tabel_C1.Count check below, since FILL_C1 clears and rebuilds
            ' that table.
            FILL_C1(linieOptiuni)

            Dim nivelStructuraApelant As Long = getNivelStructuraApelant(_codStructura)
            Dim codDG As Long = -1
            Dim codDGprintabil As Long = -1
            Call getCodDGprintabil(nivelStructuraApelant, codDGprintabil, codDG)
            ' Only codDGprintabil selects the centralizer type; any type other than Tip2016 is
            ' treated as 2008, which changes the title chosen below.
            Dim tip As utilsRapoarte.TipCentralizator = getTipCentralizator(codDGprintabil)
            If tip = TipCentralizator.Tip2016 Then
                linieOptiuni.TipHG = "2016"
            Else
                linieOptiuni.TipHG = "2008"
            End If

            If _DSRap.Tabel_C1.Count > 0 Then

                ' The two branches build different report classes, yet each repeats the same
                ' header, footer, image, colour and font steps on its own class.
                If linieOptiuni.Grafic_coloana_UM_Cantitate_Afisare Then
                    Dim rpt As New crr1
                    ' Example: TipHG "2008" gives the single-line title; "2016" gives a two-line
                    ' title split by vbNewLine.
                    linieOptiuni.Denumire_Raport_Afisata = IIf(linieOptiuni.TipHG <> "2016", "GRAFIC FIZIC SI VALORIC DE EXECUTIE A LUCRARII", "GRAFICUL GENERAL" + vbNewLine + "de realizare a investitiei publice").ToString
                    linieOptiuni.RaportDeschis = "C1"
                    formatareIdentificatorAntet("Landscape", "mare", "C1", linieOptiuni, rpt)
                    formatareIdentificatorFooter("Landscape", "mare", "C1", linieOptiuni, rpt)
                    incarcaPozeImaginiInRapoarte(True, linieOptiuni, rpt.sectiunePozaStampilaTrial.ReportObjects(0), rpt.spatiuStampila)

                    formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, CInt(linieOptiuni.Culoare_linii_tabel))
                    formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscape.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                    formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscapeSubsol.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                    formatareFontTextObject(rpt.ReportDefinition.Sections, rpt.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                    rpt.SetDataSource(_DSRap)
                    Return rpt

                Else
                    Dim rpt As New crr1_fara_um_cant
                    linieOptiuni.Denumire_Raport_Afisata = IIf(linieOptiuni.TipHG <> "2016", "GRAFIC FIZIC SI VALORIC DE EXECUTIE A LUCRARII", "GRAFICUL GENERAL" + vbNewLine + "de realizare a investitiei publice").ToString
                    linieOptiuni.RaportDeschis = "C1"
                    formatareIdentificatorAntet("Landscape", "mare", "C1", linieOptiuni, rpt)
                    formatareIdentificatorFooter("Landscape", "mare", "C1", linieOptiuni, rpt)
                    ' Only this variant reacts to hidden prices: formatareC1_F6_Valoare runs on
                    ' two sections, and every section goes through formatsectiuneRaport with a
                    ' height of 2300.
                    If Not linieOptiuni.Preturi_Afisare Then
                        formatareC1_F6_Valoare(rpt.Section25)
                        formatareC1_F6_Valoare(rpt.GroupHeaderSection1)

                        Dim inaltimeSectiune As Integer = 2300
                        For Each sectiune As Section In rpt.ReportDefinition.Sections
                            formatsectiuneRaport(sectiune, inaltimeSectiune)
                        Next
                    End If

                    incarcaPozeImaginiInRapoarte(True, linieOptiuni, rpt.sectiunePozaStampilaTrial.ReportObjects(0), rpt.spatiuStampila)
                    formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, CInt(linieOptiuni.Culoare_linii_tabel))
                    formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscape.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                    formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscapeSubsol.rpt"), CInt(linieOptiuni.Culoare_linii_identificator), linieOptiuni)
                    formatareFontTextObject(rpt.ReportDefinition.Sections, rpt.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                    rpt.SetDataSource(_DSRap)
                    Return rpt

                End If
            Else
                ' With no rows there is no report, and callers get Nothing rather than an empty
                ' one.
                Return Nothing
            End If
        End Get
    End Property

    Private Sub FILL_C1(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim cnC1 As New SqlConnection(_DataBaseConnectionString)
        ' The euro rate is read for the calling structure itself, not per object.
        linieOptiuni.CursEuro = Optim.getDecimalValue(utilDB.executeScalar("SELECT CursEuro FROM Structura WHERE codStructura=" & _codStructura, cnC1), 24)
        Dim t As String = ""
        ' Adds one zero per decimal; e.g. 4 decimals gives the mask "#,###.0000", and 0 gives
        ' "#,###." with no fraction digits.
        For contorZecimale As Long = 1 To linieOptiuni.Numar_zecimale_afisat_Curs_euro
            t = t + "0"
        Next
        linieOptiuni.CursEuroString = Format(linieOptiuni.CursEuro, "#,###." & t)
        ' "d" is the short date pattern of the current culture.
        linieOptiuni.DataCursString = Format(linieOptiuni.DataCurs, "d")

        Dim subArboreStr As String = getCoduriStructuri_InvObDevEchip_Fillare(_codStructura)
        Dim cmdStr As String
        Dim daStructura As SqlDataAdapter

        Dim tableStructura As New DataTable
        ' Subobjects get 200 added to their position, so a subobject at Pozitie 3 gets 203 and
        ' sorts after objects numbered below 200; ConstructieSpeciala and Deviz levels are left
        ' out.
        cmdStr = " SELECT *, CASE Nivel WHEN " & NivelStructura.Obiect & " THEN Pozitie WHEN " & NivelStructura.SubObiect & " THEN 200+Pozitie ELSE Pozitie END AS PozitieUltimNivel FROM Structura WHERE codStructura IN(" & subArboreStr & ") AND Nivel<>" & NivelStructura.ConstructieSpeciala & " AND Nivel<>" & NivelStructura.Deviz
        daStructura = New SqlDataAdapter(cmdStr, cnC1)
        daStructura.Fill(tableStructura)

        ' The highest year number across the subtree sets how many yearly passes follow; when it
        ' is 0 the loops below run no passes.
        Dim nrAniExecutie As Integer = Optim.getIntegerValue(utilDB.executeScalar("SELECT MAX(An) FROM StructuraC1 WHERE codStructura IN(" & subArboreStr & ")", cnC1))
        '  Anii de executie trebuie sa fie egali obligatoriu pentru oricare obiect implicat
        Dim tableDateExec As New DataTable
        Dim i As Integer
        For i = 1 To nrAniExecutie
            ' The LEFT JOIN yields a row for each object or subobject in every year, even without
            ' a StructuraC1 row, so the later Select(...)(0) lookups by code and year find a row.
            cmdStr = " SELECT S.codStructura, S.Nivel, " & i & " As An, C1._01, C1._02, C1._03, C1._04, C1._05, C1._06, C1._07, C1._08, C1._09, C1._10, C1._11, C1._12 " & _
                    " FROM Structura S LEFT JOIN StructuraC1 C1 ON " & _
                    " S.codStructura=C1.codStructura AND C1.An=" & i & " WHERE S.codStructura IN(" & subArboreStr & ") AND (S.Nivel=" & NivelStructura.Obiect & " OR S.Nivel=" & NivelStructura.SubObiect & ")"
            daStructura = New SqlDataAdapter(cmdStr, cnC1)
            daStructura.Fill(tableDateExec)
        Next

        If nrAniExecutie > 0 Then
            ' Sorting by year means December of year n is already filled in before January of year
            ' n+1 reads it.
            Dim rowsExec As DataRow() = tableDateExec.Select("", "An")
            Dim rowExec As DataRow
            Dim codStruct As Long
            Dim anStruct As Integer
            Dim j As Integer
            Dim decValue As Decimal
            Dim valoareExistaIncolona As Boolean
            Dim decO As Decimal
            Dim existentaValoareUlterioara As Boolean
            Dim cont As Integer
            For cont = 0 To rowsExec.Length - 1
                rowExec = rowsExec(cont)
                codStruct = Optim.getLongValue(rowExec("codStructura"))
                anStruct = Optim.getIntegerValue(rowExec("An"))
                j = 1
                Do
                    ' A month counts as empty when the helper returns the -666 fallback; filled
                    ' months, including those set to -1, are left as they are, and January of year
                    ' 1 has nothing before it, so it stays -666.
                    If Optim.getIntegerValue(rowExec("_" & Format(j, "00")), -666) = -666 Then
                        If j > 1 Then
                            ' The lookup returns the row being processed, so month j-1 is read
                            ' after its own update in this pass; e.g. 03=5, 04 empty, 05 empty,
                            ' 06=7 gives 04=-1 (later value found), then 05=-1 copied from 04.
                            decValue = Optim.getDecimalValue(tableDateExec.Select("codStructura=" & codStruct & " AND An=" & anStruct, "")(0)("_" & Format(j - 1, "00")), -666)
                            ' A preceding -1 carries on without a new check; a preceding -666
                            ' keeps the month empty.
                            If decValue = -1 Then
                                rowExec("_" & Format(j, "00")) = -1
                            ElseIf decValue > -1 Then
                                ' Past the last filled month no later value exists, so 03=5 with
                                ' nothing after leaves 04 as -666, and every later month follows
                                ' as -666.
                                valoareExistaIncolona = getExistentaValoareUlterioara(tableDateExec, codStruct, anStruct, j, nrAniExecutie)
                                If valoareExistaIncolona Then
                                    rowExec("_" & Format(j, "00")) = -1
                                Else
                                    rowExec("_" & Format(j, "00")) = -666
                                End If
                            Else : rowExec("_" & Format(j, "00")) = -666
                            End If
                        ElseIf j = 1 AndAlso anStruct > 1 Then
                            ' January takes its mark from December of the previous year. A -1
                            ' or a real value there continues only when getExistentaValoareUlterioara
                            ' returns True.
                            decO = Optim.getDecimalValue(tableDateExec.Select("codStructura=" & codStruct & " AND An=" & anStruct - 1, "")(0)("_12"), -666)
                            If decO = -1 Then
                                existentaValoareUlterioara = getExistentaValoareUlterioara(tableDateExec, codStruct, anStruct, j, nrAniExecutie)
                                If existentaValoareUlterioara Then
                                    rowExec("_" & Format(j, "00")) = -1
                                Else
                                    rowExec("_" & Format(j, "00")) = -666
                                End If
                            ElseIf decO > -1 Then
                                existentaValoareUlterioara = getExistentaValoareUlterioara(tableDateExec, codStruct, anStruct, j, nrAniExecutie)
                                If existentaValoareUlterioara Then
                                    rowExec("_" & Format(j, "00")) = -1
                                Else
                                    rowExec("_" & Format(j, "00")) = -666
                                End If
                            Else : rowExec("_" & Format(j, "00")) = -666
                            End If
                        Else : rowExec("_" & Format(j, "00")) = -666
                        End If
                    End If
                    j = j + 1
                Loop While j <= 12

            Next cont
        End If

        ' Clearing first keeps rows from an earlier call out of the rebuilt table.
        _DSRap.Tabel_C1.Clear()
        For i = 1 To nrAniExecutie
            ' Tabel_C1 gets its rows one year at a time from the shared structure table and the
            ' filled-in month table.
            FILL_Tabel_C1(cnC1, tableStructura, tableDateExec, _codStructura, "", i, 0, linieOptiuni)
        Next

        Dim cmdAntet As New SqlCommand("", cnC1)
        ' The header queries use the connection's timeout as their command timeout.
        cmdAntet.CommandTimeout = cnC1.ConnectionTimeout

        ' Both header fills share this one command object and run in this order.
        Fill_AntetRaport(cmdAntet, linieOptiuni)
        Fill_ElementeAntet(cmdAntet, linieOptiuni)

    End Sub

#End Region


End Class
