' Builds the per-row data for a centralizer report in a table that the caller has already filled
' with one row per tree node, and stores the exchange rate and its date in the shared report
' options row. It first reads the rate from the database and formats it, then adds the computed
' columns and fills them in two passes over the rows, using the tree table for numbering, names
' and levels. A final pass splits values at levels 1001 and 1008 into three subcontractor columns,
' then groups those rows under level-101 rows that it inserts or reuses. Text comparison is
' case-insensitive for the whole file, which affects the grouping-option test near the end.
Option Compare Text

Imports Microsoft.VisualBasic
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents.DSDate
Imports System
Imports System.Windows.Forms
Imports DevizD.DSRapoarte
Imports DevizD.DSRapoarte.DeviziRow
Imports DevizD.DSRapoarte.AntemasurOriginalRow
Imports CrystalDecisions.CrystalReports.Engine
Imports ClipboardValues
Imports GarneTo.DevizGeneral
Imports CarlosAg.ExcelXmlWriter

Partial Public Class utilsRapoarte

    ''' <summary>
    ''' dtProprietati must already hold rows with codDevizGeneral, Denumire, codParinte, CM and the
    ''' *_Calculat value columns, and each codDevizGeneral must match a codNod in dtTree. The
    ''' columns added below must not exist yet, because DataColumnCollection.Add throws on a
    ''' duplicate name, so this runs once per table. coduriSubcontractanti is passed unchanged to
    ''' the helpers that return a subcontractor position.
    ''' </summary>
    Private Sub completareDtProprietati_C2(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, ByRef dtTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long, ByVal coduriSubcontractanti As String)

        ' Starting values only: both are overwritten inside the Try, and any exception there
        ' leaves the method before they are read.
        Dim cursEuro As Decimal = 1
        Dim dataCurs As Long = Fix(Today.ToOADate)
        ' Report options are kept in the first row of the shared dataset table, so that table must
        ' contain at least one row.
        Dim OptiuniRaportare As OptiuniRaportareRow = DirectCast(_DSRap.OptiuniRaportare.Select()(0), OptiuniRaportareRow)
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        ' Both values are read under one transaction on this connection and stored on the options
        ' row below.
        Dim tran As SqlTransaction = cn.BeginTransaction
        Try
            Dim optiuneValoare As Boolean = False
            cursEuro = UtilDG.GetValoare("curs", optiuneValoare, codCentralizator, Nothing, cn, tran)
            ' The date is stored as an OLE Automation day number, which is converted back with
            ' Date.FromOADate below.
            dataCurs = Convert.ToInt64(UtilDG.GetValoare("datacurs", optiuneValoare, codCentralizator, Nothing, cn, tran))
            tran.Commit()
        Finally
            ' After a successful Commit, Rollback throws InvalidOperationException, which is
            ' swallowed here. If a read failed, the Rollback undoes the transaction before the
            ' exception continues up.
            Try
                tran.Rollback()
            Catch
            End Try
            cn.Close()
        End Try
        OptiuniRaportare.CursEuro = cursEuro
        OptiuniRaportare.DataCurs = Date.FromOADate(dataCurs)
        ' Builds one "0" per decimal digit requested. With 4 decimals the format is "#,###.0000",
        ' and 4.9754 prints as "4.9754". The integer part uses only "#", so a rate below 1 prints
        ' with no leading digit, as in ".5000".
        Dim zecimaleCurs As String = ""
        For j As Long = 1 To OptiuniRaportare.Numar_zecimale_afisat_Curs_euro
            zecimaleCurs &= "0"
        Next
        OptiuniRaportare.CursEuroString = Format(OptiuniRaportare.CursEuro, "#,###." & zecimaleCurs)
        ' "d" is the short-date pattern of the current culture.
        OptiuniRaportare.DataCursString = Format(OptiuniRaportare.DataCurs, "d")

        ' Output columns, filled by the passes below. The subcontractor columns stay DBNull unless
        ' a row is matched to position 1, 2 or 3.
        dtProprietati.Columns.Add("NrCrt", System.Type.GetType("System.String"))
        dtProprietati.Columns.Add("Nivel", System.Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codStructura", System.Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codCapitolPrincipal", System.Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("ValoareLei", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareEuro", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareLeiCM", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareTVA", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareContr", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareContrCM", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr1", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr1CM", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr2", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr2CM", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr3", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr3CM", System.Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("codCategorieLucrari", System.Type.GetType("System.String"))
        dtProprietati.Columns.Add("CategorieLucrari", System.Type.GetType("System.String"))

        ' "-1" marks that no row has been numbered yet.
        Dim strNrCrt As String = "-1"
        Dim strNrCrtParinte As String = "-1"
        Dim codCapitol As Long = -1

        ' Counts children after the last row that has its own StrPozitie. It is reset to 1 each
        ' time such a row appears.
        Dim i As Integer = 1
        For Each drProp As DataRow In dtProprietati.Rows
            ' Indexing (0) throws if no tree node has this codNod, so every property row needs a
            ' node.
            Dim drTree As DataRow = dtTree.Select("codNod=" & CLng(drProp("codDevizGeneral")))(0)
            ' The first row seeds both numbers from its own StrPozitie, even when that is empty.
            ' In that case later children are numbered ".1", ".2" and so on.
            If strNrCrt = "-1" Then
                strNrCrt = drTree("StrPozitie").ToString
                strNrCrtParinte = drTree("StrPozitie").ToString
            End If
            ' A row with a non-empty StrPozitie keeps it and becomes the base for the rows after
            ' it. Rows without one get base.counter. For StrPozitie values "3", "", "", "4", ""
            ' the result is "3", "3.1", "3.2", "4", "4.1".
            If Not IsNothing(drTree("StrPozitie")) AndAlso (Not IsDBNull(drTree("StrPozitie")) AndAlso Not String.IsNullOrEmpty(drTree("StrPozitie").ToString)) Then
                strNrCrt = drTree("StrPozitie").ToString
                strNrCrtParinte = drTree("StrPozitie").ToString
                i = 1
            Else
                strNrCrt = strNrCrtParinte & "." & i
                i = i + 1
            End If
            drProp("NrCrt") = strNrCrt
            ' The WBS prefix applies only to levels 1001, 1008 and 101 through 1000. With WBS "A1"
            ' and ToolTip "Pod" the name becomes "[A1] Pod".
            If OptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente AndAlso (CLng(drTree("Nivel")) = 1001 OrElse CLng(drTree("Nivel")) = 1008 OrElse (CLng(drTree("Nivel")) > 100 AndAlso CLng(drTree("Nivel")) <= 1000)) Then
                drProp("Denumire") = "[" & drTree("WBS").ToString & "] " & drTree("ToolTip").ToString
            Else
                drProp("Denumire") = drTree("ToolTip")
            End If
            drProp("Nivel") = drTree("Nivel")
            drProp("codParinte") = drTree("codParinte")
            drProp("codStructura") = drTree("codStructura")
            drProp("codCategorieLucrari") = drTree("codCategorieLucrari")
            drProp("CategorieLucrari") = drTree("CategorieLucrari")
        Next
        ' This needs a second pass because the test below reads Nivel and codParinte from other
        ' rows, and the first pass must have copied those from the tree for every row first.
        For Each drProp As DataRow In dtProprietati.Rows
            Dim drTree As DataRow = dtTree.Select("codNod=" & CLng(drProp("codDevizGeneral")))(0)
            ' AndAlso binds tighter than OrElse, so the row is marked 1 in four cases. The first
            ' is a level below 100 whose NrCrt does not contain "5.1" and that has a child at
            ' level 1001 or 1008. The others are level 1001 without "5.1", any level 1008, and
            ' NrCrt exactly "5.1" below level 100 when Organizare_de_santier_Afisare is set.
            ' IndexOf is a substring test, so "15.1" and "5.1.2" also count as containing "5.1".
            If (CLng(drProp("Nivel")) < 100 AndAlso drProp("NrCrt").ToString.IndexOf("5.1") = -1) AndAlso dtProprietati.Select("codParinte=" & CLng(drProp("codDevizGeneral")) & " AND (Nivel=" & 1001 & " OR Nivel=" & 1008 & ")").Length > 0 OrElse (((CLng(drProp("Nivel")) = 1001 AndAlso drProp("NrCrt").ToString.IndexOf("5.1") = -1) OrElse CLng(drProp("Nivel")) = 1008) OrElse (CLng(drProp("Nivel")) < 100 AndAlso drProp("NrCrt").ToString = "5.1" AndAlso OptiuniRaportare.Organizare_de_santier_Afisare)) Then
                codCapitol = 1 'materialele
            Else
                codCapitol = -1 'head-erele capitolelor
            End If
            drProp("codCapitolPrincipal") = codCapitol

            ' Tip2002 derives euro by dividing lei by the rate: 4975.4 lei at 4.9754 gives 1000. A
            ' zero rate gives 0 instead of a division error. VAT is the with-VAT amount minus the
            ' plain amount. Tip2008 and Tip2016 take euro and VAT already computed. Any other type
            ' leaves these four columns DBNull.
            Select Case tipCentralizator
                Case TipCentralizator.Tip2002
                    drProp("ValoareLei") = Optim.getDecimalValue(drProp("Valoare_Calculat"))
                    drProp("ValoareLeiCM") = Optim.getDecimalValue(drProp("din care CM_Calculat"))
                    If cursEuro = 0 Then
                        drProp("ValoareEuro") = 0
                    Else
                        drProp("ValoareEuro") = Optim.getDecimalValue(drProp("Valoare_Calculat")) / (cursEuro)
                    End If
                    drProp("ValoareTVA") = Optim.getDecimalValue(drProp("ValLeiTVA_Calculat")) - Optim.getDecimalValue(drProp("Valoare_Calculat"))
                Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                    drProp("ValoareLei") = Optim.getDecimalValue(drProp("Valoare_Calculat"))
                    drProp("ValoareLeiCM") = Optim.getDecimalValue(drProp("din care CM_Calculat"))
                    drProp("ValoareEuro") = Optim.getDecimalValue(drProp("ValEuro_Calculat"))
                    drProp("ValoareTVA") = Optim.getDecimalValue(drProp("ValTVA_Calculat"))
            End Select
        Next
        ' k starts at -1 because it is incremented at the top of each pass. A While is used
        ' instead of For Each because the loop inserts rows, which shifts later rows and grows
        ' Count.
        Dim codDevCurent As Long = -1
        Dim codStCurent As Long = -1
        Dim k As Integer = -1
        'procesam SubContractantii
        While k < dtProprietati.Rows.Count - 1
            k = k + 1
            Dim drProp As DataRow = dtProprietati.Rows(k)
            ' Only level 1001 and 1008 rows marked 1 are split and grouped here. Rows below level
            ' 100 that are also marked 1 pass through unchanged.
            If CInt(drProp("codCapitolPrincipal")) = 1 Then
                If CLng(drProp("Nivel")) = 1001 OrElse CLng(drProp("Nivel")) = 1008 Then
                    If CLng(drProp("Nivel")) = 1001 Then 'daca am gasit un regie materiale/utilaj/fictiv
                        ' Only positions 1 to 3 are written. For poz = 2, Subcontr2 and
                        ' Subcontr2CM take the row's lei and CM values and the other four columns
                        ' become 0. Any other position leaves all six columns as they were.
                        Dim poz As Integer = getPozitiePartener(Optim.getLongValue(drProp("codStructura")), coduriSubcontractanti)
                        If poz >= 1 AndAlso poz <= 3 Then 'este un subcontractant
                            drProp("ValoareSubcontr1") = IIf(poz = 1, drProp("ValoareLei"), 0)
                            drProp("ValoareSubcontr1CM") = IIf(poz = 1, drProp("ValoareLeiCM"), 0)
                            drProp("ValoareSubcontr2") = IIf(poz = 2, drProp("ValoareLei"), 0)
                            drProp("ValoareSubcontr2CM") = IIf(poz = 2, drProp("ValoareLeiCM"), 0)
                            drProp("ValoareSubcontr3") = IIf(poz = 3, drProp("ValoareLei"), 0)
                            drProp("ValoareSubcontr3CM") = IIf(poz = 3, drProp("ValoareLeiCM"), 0)
                        End If
                    ElseIf CLng(drProp("Nivel")) = 1008 Then 'daca am gasit un regie materiale la dispozitia beneficiarului
                        ' For level 1008 the subcontractor is looked up by the parent structure of
                        ' the row's structure in the Structura table, not by the row's own
                        ' structure.
                        Dim strSQL As String = " SELECT S.codParinte  " & vbCrLf &
                        " FROM Structura S " & vbCrLf &
                        " WHERE S.codStructura=" & drProp("codStructura").ToString
                        Dim codStructObiect As Long = executeScalar(strSQL, cn)
                        Dim poz As Integer = getPozitiePartenerObiect(codStructObiect, coduriSubcontractanti)
                        If poz >= 1 AndAlso poz <= 3 Then 'este un subcontractant
                            drProp("ValoareSubcontr1") = IIf(poz = 1, drProp("ValoareLei"), 0)
                            ' Level 1008 rows have no CM value of their own. Their CM columns are
                            ' 0 unless the parent property row has its CM flag set, in which case
                            ' the whole lei value also counts as CM.
                            drProp("ValoareSubcontr1CM") = 0
                            drProp("ValoareSubcontr2") = IIf(poz = 2, drProp("ValoareLei"), 0)
                            drProp("ValoareSubcontr2CM") = 0
                            drProp("ValoareSubcontr3") = IIf(poz = 3, drProp("ValoareLei"), 0)
                            drProp("ValoareSubcontr3CM") = 0
                            If Optim.getBoolValue(dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)("CM"), False) Then
                                drProp("ValoareSubcontr1CM") = IIf(poz = 1, drProp("ValoareLei"), 0)
                                drProp("ValoareSubcontr2CM") = IIf(poz = 2, drProp("ValoareLei"), 0)
                                drProp("ValoareSubcontr3CM") = IIf(poz = 3, drProp("ValoareLei"), 0)
                            End If
                        End If
                    End If
                    ' The parent structure is the object this row is grouped under. Rows with the
                    ' same object and the same parent row share one group row.
                    Dim strSQL1 As String = " SELECT S.codParinte  " & vbCrLf &
                    " FROM Structura S " & vbCrLf &
                    " WHERE S.codStructura=" & drProp("codStructura").ToString
                    Dim codObCurent As Long = executeScalar(strSQL1, cn)
                    If codStCurent = -1 Then codStCurent = codObCurent
                    ' This looks for an existing group row, at a level from 101 to 1000, for this
                    ' object under the same parent. If none is found a new one is created.
                    ' Otherwise the values are added to the one found in the Else branch.
                    If dtProprietati.Select("codStructura=" & codObCurent & " AND Nivel>" & 100 & " AND Nivel<=" & 1000 & " AND codParinte=" & drProp("codParinte").ToString).Length = 0 Then
                        Dim strSQL As String = " SELECT Denumire  " & vbCrLf &
                        " FROM Structura " & vbCrLf &
                        " WHERE codStructura=" & codObCurent & " AND Nivel>" & 100 & " AND Nivel<=" & 1000
                        Dim denumire As String = executeScalar(strSQL, cn)
                        Dim simbolWBS As String = ""
                        If OptiuniRaportare._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                            strSQL = " SELECT WBS  " & vbCrLf &
                        " FROM Structura " & vbCrLf &
                        " WHERE codStructura=" & codObCurent & " AND Nivel>" & 100 & " AND Nivel<=" & 1000
                            simbolWBS = "[" & CStr(executeScalar(strSQL, cn)) & "] "
                        End If

                        ' The new key is one above the current maximum, which keeps it unique in
                        ' the table. If the maximum is 57, the new row gets 58.
                        codDevCurent = CLng(dtProprietati.Select("codDevizGeneral=MAX(codDevizGeneral)")(0)("codDevizGeneral")) + 1
                        Dim drProp1 As DataRow = dtProprietati.NewRow
                        drProp1("codDevizGeneral") = codDevCurent
                        drProp1("codParinte") = drProp("codParinte")
                        drProp1("Denumire") = simbolWBS & denumire
                        drProp1("codStructura") = codObCurent
                        ' Level 101 lies inside the range searched above, so later rows for the
                        ' same object and parent find this row and add to it instead of creating a
                        ' second one.
                        drProp1("Nivel") = 101L
                        ' The group row takes the NrCrt of the first row placed in it.
                        drProp1("NrCrt") = drProp("NrCrt")
                        If CLng(drProp("Nivel")) = 1001 Then 'adaugam regie materiale/utilaj/fictiv
                            drProp1("ValoareLei") = drProp("ValoareLei")
                            drProp1("ValoareEuro") = drProp("ValoareEuro")
                            drProp1("ValoareLeiCM") = drProp("ValoareLeiCM")
                            Dim poz As Integer = getPozitiePartener(Optim.getLongValue(drProp("codStructura")), coduriSubcontractanti)
                            If poz >= 1 AndAlso poz <= 3 Then 'este un subcontractant
                                drProp1("ValoareSubcontr1") = IIf(poz = 1, drProp("ValoareLei"), 0)
                                drProp1("ValoareSubcontr1CM") = IIf(poz = 1, drProp("ValoareLeiCM"), 0)
                                drProp1("ValoareSubcontr2") = IIf(poz = 2, drProp("ValoareLei"), 0)
                                drProp1("ValoareSubcontr2CM") = IIf(poz = 2, drProp("ValoareLeiCM"), 0)
                                drProp1("ValoareSubcontr3") = IIf(poz = 3, drProp("ValoareLei"), 0)
                                drProp1("ValoareSubcontr3CM") = IIf(poz = 3, drProp("ValoareLeiCM"), 0)
                            End If
                            ' The parent property row adds up the subcontractor amounts of all its
                            ' group rows, so its six columns build up as the loop goes on.
                            Dim drTemp As DataRow = dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)
                            drTemp("ValoareLeiCM") = drTemp("ValoareLeiCM")
                            drTemp("ValoareSubcontr1") = Optim.getDecimalValue(drTemp("ValoareSubcontr1")) + Optim.getDecimalValue(drProp1("ValoareSubcontr1"))
                            drTemp("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr1CM")) + Optim.getDecimalValue(drProp1("ValoareSubcontr1CM"))
                            drTemp("ValoareSubcontr2") = Optim.getDecimalValue(drTemp("ValoareSubcontr2")) + Optim.getDecimalValue(drProp1("ValoareSubcontr2"))
                            drTemp("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr2CM")) + Optim.getDecimalValue(drProp1("ValoareSubcontr2CM"))
                            drTemp("ValoareSubcontr3") = Optim.getDecimalValue(drTemp("ValoareSubcontr3")) + Optim.getDecimalValue(drProp1("ValoareSubcontr3"))
                            drTemp("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr3CM")) + Optim.getDecimalValue(drProp1("ValoareSubcontr3CM"))
                        ElseIf CLng(drProp("Nivel")) = 1008 Then 'adaugam regie materiale la dispozitia beneficiarului
                            drProp1("ValoareLei") = drProp("ValoareLei")
                            drProp1("ValoareEuro") = drProp("ValoareEuro")
                            ' As in the split above, CM counts the full lei value only when the
                            ' parent row's CM flag is set.
                            drProp1("ValoareLeiCM") = 0
                            If Optim.getBoolValue(dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)("CM"), False) Then
                                drProp1("ValoareLeiCM") = drProp("ValoareLei")
                            End If
                            strSQL = " SELECT S.codParinte  " & vbCrLf &
                            " FROM Structura S " & vbCrLf &
                            " WHERE S.codStructura=" & drProp("codStructura").ToString
                            Dim codStructObiect As Long = executeScalar(strSQL, cn)
                            Dim poz As Integer = getPozitiePartenerObiect(codStructObiect, coduriSubcontractanti)
                            If poz >= 1 AndAlso poz <= 3 Then 'este un subcontractant
                                drProp1("ValoareSubcontr1") = IIf(poz = 1, drProp("ValoareLei"), 0)
                                drProp1("ValoareSubcontr1CM") = 0
                                drProp1("ValoareSubcontr2") = IIf(poz = 2, drProp("ValoareLei"), 0)
                                drProp1("ValoareSubcontr2CM") = 0
                                drProp1("ValoareSubcontr3") = IIf(poz = 3, drProp("ValoareLei"), 0)
                                drProp1("ValoareSubcontr3CM") = 0
                                If Optim.getBoolValue(dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)("CM"), False) Then
                                    drProp1("ValoareSubcontr1CM") = IIf(poz = 1, drProp("ValoareLei"), 0)
                                    drProp1("ValoareSubcontr2CM") = IIf(poz = 2, drProp("ValoareLei"), 0)
                                    drProp1("ValoareSubcontr3CM") = IIf(poz = 3, drProp("ValoareLei"), 0)
                                End If
                            End If
                            ' Only the subcontractor lei amounts are added to the parent here. The
                            ' CM amounts are added only when the parent's CM flag is set.
                            Dim drTemp As DataRow = dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)
                            drTemp("ValoareSubcontr1") = Optim.getDecimalValue(drTemp("ValoareSubcontr1")) + Optim.getDecimalValue(drProp1("ValoareSubcontr1"))
                            drTemp("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr1CM")) + 0
                            drTemp("ValoareSubcontr2") = Optim.getDecimalValue(drTemp("ValoareSubcontr2")) + Optim.getDecimalValue(drProp1("ValoareSubcontr2"))
                            drTemp("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr2CM")) + 0
                            drTemp("ValoareSubcontr3") = Optim.getDecimalValue(drTemp("ValoareSubcontr3")) + Optim.getDecimalValue(drProp1("ValoareSubcontr3"))
                            drTemp("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr3CM")) + 0
                            If Optim.getBoolValue(dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)("CM"), False) Then
                                drTemp("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr1CM")) + Optim.getDecimalValue(drProp1("ValoareSubcontr1"))
                                drTemp("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr2CM")) + Optim.getDecimalValue(drProp1("ValoareSubcontr2"))
                                drTemp("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp("ValoareSubcontr3CM")) + Optim.getDecimalValue(drProp1("ValoareSubcontr3"))
                            End If
                        End If
                        ' Marking the group row 1 puts it in the same report section as the rows
                        ' it groups.
                        drProp1("codCapitolPrincipal") = 1
                        ' The group row is placed at index k, before the current row, which moves
                        ' down to k + 1. Raising k keeps it on the current row, so the next pass
                        ' starts after it and never revisits the inserted row.
                        dtProprietati.Rows.InsertAt(drProp1, k)
                        k += 1
                    Else
                        ' The row exists because the Select above returned at least one match, and
                        ' only the first match is used.
                        Dim drTemp() As DataRow = dtProprietati.Select("codStructura=" & codObCurent & " AND Nivel>" & 100 & " AND Nivel<=" & 1000 & " AND codParinte=" & drProp("codParinte").ToString)
                        ' The lei, euro and CM values are added to the existing group row. The
                        ' subcontractor amounts go to both that group row and the parent property
                        ' row, so both totals stay in step with the new-row branch.
                        If CLng(drProp("Nivel")) = 1001 Then 'adaugam regie materiale/utilaj/fictiv
                            drTemp(0)("ValoareLei") = CDec(drTemp(0)("ValoareLei")) + CDec(drProp("ValoareLei"))
                            drTemp(0)("ValoareEuro") = CDec(drTemp(0)("ValoareEuro")) + CDec(drProp("ValoareEuro"))
                            drTemp(0)("ValoareLeiCM") = CDec(drTemp(0)("ValoareLeiCM")) + CDec(drProp("ValoareLeiCM"))
                            Dim poz As Integer = getPozitiePartener(Optim.getLongValue(drProp("codStructura")), coduriSubcontractanti)
                            If poz >= 1 AndAlso poz <= 3 Then 'este un subcontractant
                                drTemp(0)("ValoareSubcontr1") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr1")) + CDec(IIf(poz = 1, drProp("ValoareLei"), 0))
                                drTemp(0)("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr1CM")) + CDec(IIf(poz = 1, drProp("ValoareLeiCM"), 0))
                                drTemp(0)("ValoareSubcontr2") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr2")) + CDec(IIf(poz = 2, drProp("ValoareLei"), 0))
                                drTemp(0)("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr2CM")) + CDec(IIf(poz = 2, drProp("ValoareLeiCM"), 0))
                                drTemp(0)("ValoareSubcontr3") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr3")) + CDec(IIf(poz = 3, drProp("ValoareLei"), 0))
                                drTemp(0)("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr3CM")) + CDec(IIf(poz = 3, drProp("ValoareLeiCM"), 0))

                                Dim drTemp1 As DataRow = dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)
                                drTemp1("ValoareSubcontr1") = Optim.getDecimalValue(drTemp1("ValoareSubcontr1")) + CDec(IIf(poz = 1, drProp("ValoareLei"), 0))
                                drTemp1("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr1CM")) + CDec(IIf(poz = 1, drProp("ValoareLeiCM"), 0))
                                drTemp1("ValoareSubcontr2") = Optim.getDecimalValue(drTemp1("ValoareSubcontr2")) + CDec(IIf(poz = 2, drProp("ValoareLei"), 0))
                                drTemp1("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr2CM")) + CDec(IIf(poz = 2, drProp("ValoareLeiCM"), 0))
                                drTemp1("ValoareSubcontr3") = Optim.getDecimalValue(drTemp1("ValoareSubcontr3")) + CDec(IIf(poz = 3, drProp("ValoareLei"), 0))
                                drTemp1("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr3CM")) + CDec(IIf(poz = 3, drProp("ValoareLeiCM"), 0))
                            End If
                        ElseIf CLng(drProp("Nivel")) = 1008 Then 'adaugam regie materiale la dispozitia beneficiarului
                            ' For level 1008 only lei and euro are added to the group row's
                            ' totals. Its ValoareLeiCM total is left as it is.
                            drTemp(0)("ValoareLei") = CDec(drTemp(0)("ValoareLei")) + CDec(drProp("ValoareLei"))
                            drTemp(0)("ValoareEuro") = CDec(drTemp(0)("ValoareEuro")) + CDec(drProp("ValoareEuro"))
                            Dim strSQL As String = " SELECT S.codParinte  " & vbCrLf &
                            " FROM Structura S " & vbCrLf &
                            " WHERE S.codStructura=" & drProp("codStructura").ToString
                            Dim codStructObiect As Long = executeScalar(strSQL, cn)
                            Dim poz As Integer = getPozitiePartenerObiect(codStructObiect, coduriSubcontractanti)
                            If poz >= 1 AndAlso poz <= 3 Then 'este un subcontractant
                                drTemp(0)("ValoareSubcontr1") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr1")) + CDec(IIf(poz = 1, drProp("ValoareLei"), 0))
                                drTemp(0)("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr1CM")) + 0
                                drTemp(0)("ValoareSubcontr2") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr2")) + CDec(IIf(poz = 2, drProp("ValoareLei"), 0))
                                drTemp(0)("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr2CM")) + 0
                                drTemp(0)("ValoareSubcontr3") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr3")) + CDec(IIf(poz = 3, drProp("ValoareLei"), 0))
                                drTemp(0)("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr3CM")) + 0
                                If Optim.getBoolValue(dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)("CM"), False) Then
                                    drTemp(0)("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr1CM")) + CDec(IIf(poz = 1, drProp("ValoareLei"), 0))
                                    drTemp(0)("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr2CM")) + CDec(IIf(poz = 2, drProp("ValoareLei"), 0))
                                    drTemp(0)("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp(0)("ValoareSubcontr3CM")) + CDec(IIf(poz = 3, drProp("ValoareLei"), 0))
                                End If
                                Dim drTemp1 As DataRow = dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)
                                drTemp1("ValoareSubcontr1") = Optim.getDecimalValue(drTemp1("ValoareSubcontr1")) + CDec(IIf(poz = 1, drProp("ValoareLei"), 0))
                                drTemp1("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr1CM")) + 0
                                drTemp1("ValoareSubcontr2") = Optim.getDecimalValue(drTemp1("ValoareSubcontr2")) + CDec(IIf(poz = 2, drProp("ValoareLei"), 0))
                                drTemp1("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr2CM")) + 0
                                drTemp1("ValoareSubcontr3") = Optim.getDecimalValue(drTemp1("ValoareSubcontr3")) + CDec(IIf(poz = 3, drProp("ValoareLei"), 0))
                                drTemp1("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr3CM")) + 0
                                If Optim.getBoolValue(dtProprietati.Select("codDevizGeneral=" & CLng(drProp("codParinte")))(0)("CM"), False) Then
                                    drTemp1("ValoareSubcontr1CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr1CM")) + CDec(IIf(poz = 1, drProp("ValoareLei"), 0))
                                    drTemp1("ValoareSubcontr2CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr2CM")) + CDec(IIf(poz = 2, drProp("ValoareLei"), 0))
                                    drTemp1("ValoareSubcontr3CM") = Optim.getDecimalValue(drTemp1("ValoareSubcontr3CM")) + CDec(IIf(poz = 3, drProp("ValoareLei"), 0))
                                End If
                            End If
                        End If
                        ' Records the group row's key so the current row can be moved under it.
                        codDevCurent = drTemp(0)("codDevizGeneral")
                    End If
                    ' Moves the detail row under its group row, so the chain becomes parent row,
                    ' then group row at level 101, then detail row.
                    drProp("codParinte") = codDevCurent

                    ' The empty Then sends a level 1001 row to the -1 assignment below when device
                    ' details are hidden. Otherwise a grouping option other than "pe capitol"
                    ' (compared ignoring case) keeps the row at 1, and Continue While skips the -1
                    ' assignment.
                    If CLng(drProp("Nivel")) = 1001 AndAlso OptiuniRaportare.Detalii_Devize_Afisare = False Then
                    Else
                        If OptiuniRaportare.Grupare_devize_echipamente <> "pe capitol" Then
                            drProp("codCapitolPrincipal") = 1
                            Continue While
                        End If
                    End If

                    ' Reached when details are hidden for level 1001, or when grouping is "pe
                    ' capitol". The row then leaves section 1, while the group row inserted or
                    ' reused for it stays there.
                    drProp("codCapitolPrincipal") = -1
                End If
            End If
        End While
    End Sub

End Class
