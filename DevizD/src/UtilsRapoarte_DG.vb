' Builds the data for the general estimate report. FILL_DG fills the report header and options
' rows in _DSRap and finds the general-estimate structure node under _codStructura. It then has
' frmEditareDevizGeneral build the tree, the field definitions, the field values and the formula
' results into a properties table. completareDtProprietati_DG adds numbering, level and quantity
' columns to that table and inserts grouping rows above object rows, and fillTabelDG then consumes
' the finished table. The calls must run in that order, because each step reads columns or rows
' written by the one before it.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports GarneTo.DevizGeneral
Imports GarneTo.DevizGeneral.UtilDG
Imports GarneTo.DataSourceComponents.DSDate

Partial Public Class utilsRapoarte


    ''' <summary>
    ''' Each frmEditareDevizGeneral step fills or reads tables built by the previous one, so the
    ''' order of the calls below matters.
    ''' </summary>
    Private Sub FILL_DG(tipCentralizator As TipCentralizator)
        Dim dt As New DataTable
        Dim dtProp As New DataTable
        Dim dtTree As New TreeViewSourceDataTable
        Dim dtValoriCamp As New DataTable
        Dim rowParinte As TreeViewSourceRow

        Dim cacheTipCampuri As New Dictionary(Of Integer, enum_TipCampDG)
        Dim listaColsVizibile As New List(Of DataColumn)

        Dim cn As New SqlConnection(dataBaseConnectionString)
        Dim cmd As New SqlCommand("", cn)
        ' The command timeout is set to the connection timeout, so long report queries get the
        ' same limit as opening the connection.
        cmd.CommandTimeout = cn.ConnectionTimeout
        Dim da As New SqlDataAdapter("", cn)

        Dim rowOptiuni As DSRapoarte.OptiuniRaportareRow
        ' Takes the first options row; Select()(0) throws IndexOutOfRangeException if
        ' OptiuniRaportare holds no rows.
        rowOptiuni = _DSRap.OptiuniRaportare.Select()(0)

        Fill_AntetRaport(cmd, rowOptiuni)
        Fill_ElementeAntet(cmd, rowOptiuni)

        ' Assigned after both header fills, so later steps see "lei" as the report currency
        ' whatever was there before.
        rowOptiuni.MonedaRaport = "lei"

        ' Finds the child of the current structure that sits at the general-estimate level; the
        ' codes are concatenated into the SQL text as numbers.
        Dim strCmd As String = "   SELECT codStructura " & vbNewLine &
            "   FROM Structura " & vbNewLine &
            "   WHERE codParinte = " & _codStructura & " AND Nivel=" & structuraEnum.Nivel_Deviz_General
        Dim codStructuraDG As Long
        codStructuraDG = executeScalar(strCmd, cn)

        Dim rowAntet As DSRapoarte.AntetRaportRow
        rowAntet = _DSRap.AntetRaport.Select()(0)


        ' Each header text is read from the node's parameters, with "" passed as the fallback
        ' value.
        rowAntet.TitluRaport = Optim.getStringValue(GetValoareParametrii("titlu", codStructuraDG), "")
        rowAntet.TitluSecundarRaport = Optim.getStringValue(GetValoareParametrii("subtitlu", codStructuraDG), "")
        rowAntet.Anexa = Optim.getStringValue(GetValoareParametrii("anexa", codStructuraDG), "")
        rowAntet.Conform = Optim.getStringValue(GetValoareParametrii("conform", codStructuraDG), "")


        frmEditareDevizGeneral.fillTblTree(dtTree, codStructuraDG, _codStructura)

        dt = frmEditareDevizGeneral.getDtCampuri(codStructuraDG)

        ' Level 0 is requested while dtValoriCamp is still the empty table created above.
        frmEditareDevizGeneral.getDtProprietati(0, dtProp, dt, dtValoriCamp, dtTree, cacheTipCampuri)

        ' dtValoriCamp is replaced here, so the table passed to the level-0 call is not the one
        ' used from now on.
        dtValoriCamp = frmEditareDevizGeneral.getDtValoriCampuri(codStructuraDG)

        ' The root of the tree is the row whose codParinte is -1; if no such row exists,
        ' Select()(0) throws.
        frmEditareDevizGeneral.fillTblValoriCampuri(dtTree.Select(dtTree.codParinteColumn.ColumnName & " = -1")(0), dtProp, dtValoriCamp)

        frmEditareDevizGeneral.getDtProprietati(1, dtProp, dt, dtValoriCamp, dtTree, cacheTipCampuri)
        frmEditareDevizGeneral.getDtProprietati(2, dtProp, dt, dtValoriCamp, dtTree, cacheTipCampuri)
        rowParinte = dtTree.Select(dtTree.codParinteColumn.ColumnName & " = -1")(0)

        listaColsVizibile = frmEditareDevizGeneral.getLstColVizibile(dtProp)
        ' Formula cells are computed only after all three property levels are loaded, so the
        ' formulas can reference values from any level.
        frmEditareDevizGeneral.calculFormulaCelule(codStructuraDG, dtProp, dt, rowParinte, listaColsVizibile)

        completareDtProprietati_DG(tipCentralizator, dtTree, dtProp)

        fillTabelDG(tipCentralizator, dtProp, codStructuraDG)
    End Sub

    ''' <summary>
    ''' Works in two passes over the properties table. The first pass copies tree data, numbering
    ''' and chapter codes into each row. The second pass groups object rows under synthetic parent
    ''' rows that carry their summed values.
    ''' </summary>
    Private Sub completareDtProprietati_DG(tipCentralizator As TipCentralizator, ByRef dtTree As TreeViewSourceDataTable, ByRef dtProprietati As DataTable)

        Dim rowOptiuni As DSRapoarte.OptiuniRaportareRow
        rowOptiuni = _DSRap.OptiuniRaportare.Select()(0)


        Dim cn As New SqlConnection(dataBaseConnectionString)

        ' The extra columns are added unconditionally, so a second call on the same table would
        ' throw DuplicateNameException.
        dtProprietati.Columns.Add("NrCrt", Type.GetType("System.String"))
        dtProprietati.Columns.Add("Nivel", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codStructura", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codCapitolPrincipal", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("UM", Type.GetType("System.String"))
        dtProprietati.Columns.Add("Cantitate", Type.GetType("System.Decimal"))

        ' "-1" is a sentinel meaning no position has been seen yet.
        Dim nrCrt As String = "-1"
        Dim nrCrtCopie As String = "-1"
        Dim codCapitolPrincipal As Long = -1
        Dim numarator As Integer = 1
        ' Each property row is matched to the tree node whose codNod equals its codDevizGeneral; a
        ' missing node makes Select()(0) throw.
        For Each rowProp As DataRow In dtProprietati.Rows
            Dim dataRow As DataRow = dtTree.Select("codNod=" & CLng(rowProp("codDevizGeneral")))(0)

            If nrCrt = "-1" Then
                nrCrt = dataRow("StrPozitie").ToString()
                nrCrtCopie = dataRow("StrPozitie").ToString()
            End If

            ' Rows without a position are numbered under the last positioned row. For example,
            ' after "3.2" two empty rows become "3.2.1" and "3.2.2", and the counter restarts at
            ' the next positioned row.
            If IsNothing(dataRow("StrPozitie")) OrElse IsDBNull(dataRow("StrPozitie")) OrElse String.IsNullOrEmpty(dataRow("StrPozitie").ToString()) Then
                nrCrt = nrCrtCopie & "." & numarator
                numarator += 1
            Else
                nrCrt = dataRow("StrPozitie").ToString()
                nrCrtCopie = dataRow("StrPozitie").ToString()
                numarator = 1
            End If

            ' The WBS prefix is added only when the option is set and the node is an object row,
            ' an equipment row, or above investment level up to object level.
            If rowOptiuni._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente AndAlso
                (CLng(dataRow("Nivel")) = structuraEnum.Nivel_Obiect_rand OrElse
                CLng(dataRow("Nivel")) = structuraEnum.Nivel_Echipament_Deviz OrElse
                (CLng(dataRow("Nivel")) > structuraEnum.Nivel_Investitie AndAlso CLng(dataRow("Nivel")) <= structuraEnum.Nivel_Obiect)) Then
                rowProp("Denumire") = "[" & dataRow("WBS").ToString() & "] " & dataRow("ToolTip").ToString()
            Else
                rowProp("Denumire") = dataRow("ToolTip")
            End If

            rowProp("Nivel") = dataRow("Nivel")
            rowProp("codParinte") = dataRow("codParinte")
            rowProp("codStructura") = dataRow("codStructura")
            rowProp("NrCrt") = nrCrt

            ' Seeds the chapter code with the first row, so rows before any chapter row still get
            ' a value.
            If codCapitolPrincipal = -1 Then codCapitolPrincipal = CLng(rowProp("codDevizGeneral"))

            ' Unit and quantity are read only for object and equipment rows, with "buc" and 1
            ' passed as fallbacks; other rows leave both columns empty.
            If CLng(dataRow("Nivel")) = structuraEnum.Nivel_Obiect_rand OrElse CLng(dataRow("Nivel")) = structuraEnum.Nivel_Echipament_Deviz Then

                Dim strSql As String = " SELECT UM FROM Structura WHERE codStructura=" & dataRow("codStructura").ToString()
                rowProp("UM") = getStringValue(executeScalar(strSql, cn), "buc")

                strSql = " SELECT Cantitate FROM Structura WHERE codStructura=" & dataRow("codStructura").ToString()
                rowProp("Cantitate") = getDecimalValue(executeScalar(strSql, cn), 1)

            End If


            ' Tip2002 starts a new chapter at every level-1 row. Tip2008 and Tip2016 start one at
            ' every row not at level 2. For levels 1,2,2,1 with codes a,b,c,d, both give a,a,a,d.
            ' Any other type leaves the column unset.
            Select Case tipCentralizator
                Case TipCentralizator.Tip2002
                    If CLng(rowProp("Nivel")) = 1 Then
                        codCapitolPrincipal = CLng(rowProp("codDevizGeneral"))
                    End If
                    rowProp("codCapitolPrincipal") = codCapitolPrincipal
                Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                    If CLng(rowProp("Nivel")) <> 2 Then
                        codCapitolPrincipal = CLng(rowProp("codDevizGeneral"))
                    End If
                    rowProp("codCapitolPrincipal") = codCapitolPrincipal
            End Select


        Next


        ' An index-driven loop is used because rows are inserted into the table while it is being
        ' walked.
        Dim i As Integer = -1
        Dim codStructCap As Long = -1
        Dim codDevGenCap As Long = -1
        Dim cmdTxt As String = ""
        Dim nrCrtDetaliu As Integer = -1
        While i < dtProprietati.Rows.Count - 1
            i += 1
            Dim rowProp As DataRow
            rowProp = dtProprietati.Rows(i)
            ' Only object rows that have a chapter code of at least 1 are grouped.
            If CInt(rowProp("codCapitolPrincipal")) < 1 Then Continue While
            If CLng(rowProp("Nivel")) <> structuraEnum.Nivel_Obiect_rand Then Continue While

            cmdTxt = " SELECT S.codParinte  " & vbNewLine & " FROM Structura S " & vbNewLine & " WHERE S.codStructura=" & rowProp("codStructura").ToString()
            ' The structure parent of the object row is the entity it gets grouped under.
            Dim codStructCap_crt As Long = executeScalar(cmdTxt, cn)

            If codStructCap = -1 Then codStructCap = codStructCap_crt
            ' This tests whether a grouping row for that parent already exists among rows that
            ' share the current row's codParinte.
            If dtProprietati.Select("codStructura=" & codStructCap_crt & " AND Nivel>" & structuraEnum.Nivel_Investitie & " AND Nivel<=" & structuraEnum.Nivel_Obiect & " AND codParinte=" & rowProp("codParinte").ToString()).Length = 0 Then


                cmdTxt = " SELECT Denumire  " & vbNewLine &
                    " FROM Structura " & vbNewLine &
                    " WHERE codStructura=" & codStructCap_crt & " AND Nivel>" & structuraEnum.Nivel_Investitie & " AND Nivel<=" & structuraEnum.Nivel_Obiect

                Dim deviz As String = executeScalar(cmdTxt, cn)

                Dim stWBS As String = ""


                nrCrtDetaliu = 1
                If rowOptiuni._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then

                    cmdTxt = " SELECT WBS  " & vbNewLine &
                        " FROM Structura " & vbNewLine &
                        " WHERE codStructura=" & codStructCap_crt & " AND Nivel>" & structuraEnum.Nivel_Investitie & " AND Nivel<=" & structuraEnum.Nivel_Obiect

                    stWBS = "[" & CStr(executeScalar(cmdTxt, cn)) & "] "
                End If

                ' The new row takes the largest codDevizGeneral plus one, so with a maximum of 57
                ' it gets 58 and cannot collide with an existing code.
                codDevGenCap = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1
                Dim rowNewPar As DataRow
                rowNewPar = dtProprietati.NewRow()

                rowNewPar("codDevizGeneral") = codDevGenCap
                rowNewPar("codParinte") = rowProp("codParinte")
                rowNewPar("Denumire") = stWBS & deviz
                rowNewPar("codStructura") = codStructCap_crt
                rowNewPar("Nivel") = 101L


                cmdTxt = " SELECT Pozitie  " & vbNewLine &
                    " FROM Structura " & vbNewLine &
                    " WHERE codStructura=" & codStructCap_crt & " AND Nivel>" & structuraEnum.Nivel_Investitie & " AND Nivel<=" & structuraEnum.Nivel_Obiect


                Dim NrPoz As Long = getLongValue(executeScalar(cmdTxt, cn))
                ' Keeps the detail's number up to its last dot and appends the parent's Pozitie,
                ' so "4.2.3" with Pozitie 5 gives "4.2.5". A number with no dot makes Substring
                ' throw.
                rowNewPar("NrCrt") = rowProp("NrCrt").ToString().Substring(0, rowProp("NrCrt").ToString().LastIndexOf(".")) & "." & NrPoz.ToString()

                If CLng(rowProp("Nivel")) = structuraEnum.Nivel_Obiect_rand Then
                    Select Case tipCentralizator
                        Case TipCentralizator.Tip2002
                            ' A new group starts with the values of its first object row; later
                            ' rows add to it in the Else branch.
                            rowNewPar("ValLeiTVA_Calculat") = getDecimalValue(rowProp("ValLeiTVA_Calculat"))
                            rowNewPar("Valoare Euro_Calculat") = getDecimalValue(rowProp("Valoare Euro_Calculat"))
                            rowNewPar("ValAchizPub lei_Calculat") = getDecimalValue(rowProp("ValAchizPub lei_Calculat"))
                            rowNewPar("ValAchizPub euro_Calculat") = getDecimalValue(rowProp("ValAchizPub euro_Calculat"))
                        Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                            rowNewPar("Valoare_Calculat") = getDecimalValue(rowProp("Valoare_Calculat"))
                            rowNewPar("ValEuro_Calculat") = getDecimalValue(rowProp("ValEuro_Calculat"))
                            rowNewPar("ValTVA_Calculat") = getDecimalValue(rowProp("ValTVA_Calculat"))
                            rowNewPar("ValInclusivTVA lei_Calculat") = getDecimalValue(rowProp("ValInclusivTVA lei_Calculat"))
                            rowNewPar("ValInclusivTVA euro_Calculat") = getDecimalValue(rowProp("ValInclusivTVA euro_Calculat"))
                    End Select

                    If rowOptiuni.Detalii_Obiecte_Afisare Then
                        ' The first detail under a new group is renumbered as the group number
                        ' followed by ".1".
                        rowProp("NrCrt") = rowNewPar("NrCrt").ToString() & "." & nrCrtDetaliu.ToString()
                    End If

                End If


                rowNewPar("codCapitolPrincipal") = 1
                ' The group row is inserted at the current index, which pushes the object row down
                ' one place; the increment puts i back on it, so no row is skipped or revisited.
                dtProprietati.Rows.InsertAt(rowNewPar, i)
                i += 1
            Else
                Dim rowPtUpdate() As DataRow = dtProprietati.Select("codStructura=" & codStructCap_crt & " AND Nivel>" & structuraEnum.Nivel_Investitie & " AND Nivel<=" & structuraEnum.Nivel_Obiect & " AND codParinte=" & rowProp("codParinte").ToString())
                nrCrtDetaliu = dtProprietati.Select("codParinte=" & rowPtUpdate(0)("codDevizGeneral").ToString()).Length + 1
                If CLng(rowProp("Nivel")) = structuraEnum.Nivel_Obiect_rand Then
                    Select Case tipCentralizator
                        Case TipCentralizator.Tip2002
                            ' The object row's values are added onto the group's running totals,
                            ' column by column, for the selected report type.
                            rowPtUpdate(0)("ValLeiTVA_Calculat") = CDec(rowPtUpdate(0)("ValLeiTVA_Calculat")) + getDecimalValue(rowProp("ValLeiTVA_Calculat"))
                            rowPtUpdate(0)("Valoare Euro_Calculat") = CDec(rowPtUpdate(0)("Valoare Euro_Calculat")) + getDecimalValue(rowProp("Valoare Euro_Calculat"))
                            rowPtUpdate(0)("ValAchizPub lei_Calculat") = CDec(rowPtUpdate(0)("ValAchizPub lei_Calculat")) + getDecimalValue(rowProp("ValAchizPub lei_Calculat"))
                            rowPtUpdate(0)("ValAchizPub euro_Calculat") = CDec(rowPtUpdate(0)("ValAchizPub euro_Calculat")) + getDecimalValue(rowProp("ValAchizPub euro_Calculat"))
                        Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                            rowPtUpdate(0)("Valoare_Calculat") = CDec(rowPtUpdate(0)("Valoare_Calculat")) + getDecimalValue(rowProp("Valoare_Calculat"))
                            rowPtUpdate(0)("ValEuro_Calculat") = CDec(rowPtUpdate(0)("ValEuro_Calculat")) + getDecimalValue(rowProp("ValEuro_Calculat"))
                            rowPtUpdate(0)("ValTVA_Calculat") = CDec(rowPtUpdate(0)("ValTVA_Calculat")) + getDecimalValue(rowProp("ValTVA_Calculat"))
                            rowPtUpdate(0)("ValInclusivTVA lei_Calculat") = CDec(rowPtUpdate(0)("ValInclusivTVA lei_Calculat")) + getDecimalValue(rowProp("ValInclusivTVA lei_Calculat"))
                            rowPtUpdate(0)("ValInclusivTVA euro_Calculat") = CDec(rowPtUpdate(0)("ValInclusivTVA euro_Calculat")) + getDecimalValue(rowProp("ValInclusivTVA euro_Calculat"))
                    End Select
                    If rowOptiuni.Detalii_Obiecte_Afisare Then
                        rowProp("NrCrt") = rowPtUpdate(0)("NrCrt").ToString() & "." & nrCrtDetaliu.ToString()
                    End If

                End If

                codDevGenCap = CLng(rowPtUpdate(0)("codDevizGeneral"))
            End If

            ' Both branches leave codDevGenCap pointing at the group row, so every processed
            ' object row is reparented under its group.
            rowProp("codParinte") = codDevGenCap

        End While

    End Sub



End Class
