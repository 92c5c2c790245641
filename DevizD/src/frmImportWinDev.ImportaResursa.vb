' Copies the estimates checked in the tree into the database inside the caller's connection and
' transaction. transferDevizeSelectate walks investment, object and estimate nodes. For each
' checked estimate it fills in the estimate's data if needed and imports or reuses the investment
' and object. It then imports the estimate header and recap, and scans the estimate's file rows,
' passing each to an importer by type. importaResursaDirecta and importaResursa insert resources
' and record them in _dtResurseAdaugate so that a symbol and type pair is inserted once per
' estimate. A shared list of consumed line codes stops rows from being imported twice. Option
' Compare Text makes the = string tests here case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form

#Region "Tipuri resurse"
#End Region

    ''' <summary>
    ''' Returns the database code of the investment for the last checked estimate processed, or 0
    ''' when nothing is checked. The data each helper reads comes from dsImportWD, which this loop
    ''' sets before every estimate.
    ''' </summary>
    Private Function transferDevizeSelectate(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long
        Dim codInvestitie As Long = 0
        ' Object codes are cached only for this call. Investment codes go in the htblInvImportate
        ' field, so they persist across calls on the same form.
        Dim htblObiecte As New Hashtable
        Dim codObiect As Long

        Dim nrDevizeProc As Integer = 0

        Dim Nivel As Integer
        Dim nivelAnterior As Integer = 0

        Dim randDeviz As dsImportWinDev.DevizeRow
        Dim dsImpDeviz As dsImportWinDev

        ' Starting each run with an empty table makes importaResursa insert resources again rather
        ' than reuse codes from an earlier run.
        _dtResurseAdaugate.Rows.Clear()
        Dim nrLinie As Integer = 0
        For Each nodInv As TreeNode In trvDevize.Nodes
            ' Counts object nodes within the current investment. The count feeds the progress
            ' report after each object.
            nrLinie = 0
            For Each nodObiect As TreeNode In nodInv.Nodes
                nrLinie += 1
                For Each nodDeviz As TreeNode In nodObiect.Nodes
                    If nodDeviz.Checked Then
                        'load data import of deviz
                        dsImportWD = CType(arrDevize(CInt(nodDeviz.Tag) - 1), dsImportWinDev)

                        ' Expects a structure row for the tag's code to exist. Index (0) throws if
                        ' the Select returns no rows.
                        randDeviz = CType(DsStructImport.Devize.Select("codDeviz=" & nodDeviz.Tag.ToString)(0), dsImportWinDev.DevizeRow)

                        ' The estimate's data is only filled in on first use, when Populat is
                        ' still False.
                        If randDeviz.Populat = False Then
                            bwImportOferteWinDev.ReportProgress(2, New Class_Param_Progress(4, 1, "Populare deviz" & randDeviz.Denumire & "..."))
                            populeazaDeviz(randDeviz.codDeviz)
                        End If

                        'investitie
                        If Not htblInvImportate.Contains(randDeviz.codInvestitie) Then
                            ' The first estimate of a source investment creates the database
                            ' investment. Later estimates reuse the code stored in
                            ' htblInvImportate.
                            codInvestitie = importaInvestitie(randDeviz.codInvestitie, cnn, tran)
                            htblInvImportate.Add(randDeviz.codInvestitie, codInvestitie)
                        Else
                            codInvestitie = CLng(htblInvImportate.Item(randDeviz.codInvestitie))
                        End If

                        codObiect = 0
                        If Not htblObiecte.Contains(randDeviz.codObiect) Then
                            ' The object is created under the investment code resolved just above,
                            ' so the investment step must run first.
                            codObiect = importaObiect(randDeviz.codObiect, codInvestitie, cnn, tran)

                            htblObiecte.Add(randDeviz.codObiect, codObiect)
                        Else
                            codObiect = CLng(htblObiecte.Item(randDeviz.codObiect))
                        End If

                        'aici importam devizul
                        bwImportOferteWinDev.ReportProgress(2, New Class_Param_Progress(4, 2, "Import deviz" & randDeviz.Denumire & "..."))

                        ' The returned database code is the codDevizBD that every following insert
                        ' for this estimate is written under.
                        Dim codDeviz As Long = importaDeviz(CType(nodDeviz.Tag, Integer), codObiect, cnn, tran)

                        bwImportOferteWinDev.ReportProgress(2, New Class_Param_Progress(4, 3, "Import recapitulatia devizului " & randDeviz.Denumire & "..."))

                        'aici importam capitole, norme compuse, ...
                        'aici import capitolele, operatiile si resursele directe de la nivel 0
                        importaRecapitulatie(randDeviz.codDeviz, codDeviz, cnn, tran)

                        ' Both bounds are inclusive in the Select below. This means the row at
                        ' codLinieIncepFooter is scanned as well.
                        Dim codLinieInc As Integer = randDeviz.codLinieIncepContinut
                        Dim codLinieSfInc As Integer = randDeviz.codLinieIncepFooter

                        bwImportOferteWinDev.ReportProgress(2, New Class_Param_Progress(4, 4, "Import resursele devizului " & randDeviz.Denumire & "..."))

                        ' The helpers add the codLinie of every row they consume to this list. The
                        ' check below then skips rows already imported as part of an earlier row,
                        ' such as resources at the same position.
                        Dim LinieImportate As New ArrayList
                        For Each FisierRow As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codLinie>=" & codLinieInc & " AND codLinie <= " & codLinieSfInc)
                            If LinieImportate.IndexOf(FisierRow.codLinie) > -1 Then Continue For

                            ' Rows whose Tip matches none of these constants are skipped. This
                            ' includes list resources, which importaResursa can insert when they
                            ' are handed to it.
                            Select Case FisierRow.Tip
                                Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport
                                    ' Direct resources found at this top level are written with
                                    ' nivel 1.
                                    importaResursaDirecta(randDeviz.codDeviz, codDeviz, 1, FisierRow, LinieImportate, cnn, tran)
                                Case _tipArticol
                                    importaArticolDirect(randDeviz.codDeviz, codDeviz, FisierRow, LinieImportate, cnn, tran, 0, 0D)
                                Case _tipNormaCompusa
                                    importaNormaCompusa(randDeviz.codDeviz, codDeviz, FisierRow, LinieImportate, cnn, tran)
                                Case _tipCapitol
                                    importaCapitol(randDeviz.codDeviz, codDeviz, FisierRow, LinieImportate, cnn, tran)
                            End Select
                        Next


                    End If
                Next
                ' Progress is reported once per object node, using the object's position within
                ' its investment against that investment's object count.
                bwImportOferteWinDev.ReportProgress(1, New Class_Param_Progress(nodInv.Nodes.Count, nrLinie, "..."))
            Next
        Next

        ' Only the last investment code is returned, even when several investments had checked
        ' estimates.
        Return codInvestitie

    End Function

    ''' <summary>
    ''' Links imported resources to catalogue entries by matching Resursa.Simbol to the catalogue
    ''' codEx. coduriDeviz is a comma-separated list of estimate codes. Material and labour are
    ''' updated one code at a time, while the other types use a single IN list. Only catalogue codes
    ''' below 50000000 are matched, except for transport. Row counts are read but not used.
    ''' </summary>
    Private Sub updateCodSursa(ByVal coduriDeviz As String, ByRef cmm As SqlClient.SqlCommand)
        Dim nrInr As Integer = 0
        Dim sqlUpdate As String = ""

        For Each cod As String In coduriDeviz.Split(","c)
            sqlUpdate = "UPDATE R SET R.codSursa=M.codMaterial FROM Resursa R INNER JOIN MaterialTehnologic M ON R.Simbol=M.codEx WHERE R.codDeviz = " & cod & " AND R.Tip=1 AND M.codMaterial<50000000"
            nrInr = GarneTo.Utilitare.utilDB.executeNonQuery(sqlUpdate, cmm)
        Next

        For Each cod As String In coduriDeviz.Split(","c)
            sqlUpdate = "UPDATE R SET R.codSursa=M.codManopera FROM Resursa R INNER JOIN Manopera M ON R.Simbol=M.codEx WHERE R.codDeviz = " & cod & " AND R.Tip=2 AND M.codManopera<50000000"
            nrInr = GarneTo.Utilitare.utilDB.executeNonQuery(sqlUpdate, cmm)
        Next

        sqlUpdate = "UPDATE R SET R.codSursa=M.codUtilaj FROM Resursa R INNER JOIN Utilaj M ON R.Simbol=M.codEx WHERE R.codDeviz IN (" & coduriDeviz & ") AND R.Tip=3 AND M.codUtilaj<50000000"
        nrInr = GarneTo.Utilitare.utilDB.executeNonQuery(sqlUpdate, cmm)

        sqlUpdate = "UPDATE R SET R.codSursa=M.codTransport FROM Resursa R INNER JOIN Transport M ON R.Simbol=M.codEx WHERE R.codDeviz IN (" & coduriDeviz & ") AND R.Tip=4 "
        nrInr = GarneTo.Utilitare.utilDB.executeNonQuery(sqlUpdate, cmm)

        sqlUpdate = "UPDATE R SET R.codSursa=M.codListaResurse FROM Resursa R INNER JOIN ListaResurse M ON R.Simbol=M.codEx WHERE R.codDeviz IN (" & coduriDeviz & ") AND R.Tip=5 AND M.codListaResurse<50000000"
        nrInr = GarneTo.Utilitare.utilDB.executeNonQuery(sqlUpdate, cmm)

    End Sub

    ''' <summary>
    ''' Builds the SQL literal CAST(1 AS BIT) when this call has the same estimate and position as
    ''' the previous call, and CAST(0 AS BIT) otherwise. CInt(True) is -1 in VB, so Math.Abs turns
    ''' it into 1.
    ''' </summary>
    Private Function PastreazaPozitiaStrResetPozStocat(ByVal codDevizBD As Long, ByVal PozitieCurent As Long) As String

        Dim PastreazaPozitiaStr As String = "CAST(" & Math.Abs(CInt(_codDevizAnterior = codDevizBD And _poz_SF_Anterior = PozitieCurent)).ToString & " AS BIT)"

        ' Stores the current pair for the next call. For example, calls with (5,10), (5,10),
        ' (5,11) give 1 on the second call and 0 on the third. Because of this, each insert must
        ' call it exactly once, in row order.
        _poz_SF_Anterior = PozitieCurent
        _codDevizAnterior = codDevizBD

        Return PastreazaPozitiaStr

    End Function
    ''' <summary>
    ''' Inserts one directly placed resource as a single-resource group, linked to the estimate. The
    ''' group is created only when no Articol row shares the resource's position, or when the row is
    ''' a material with a numeric symbol.
    ''' </summary>
    Private Sub importaResursaDirecta(ByVal codDevizDS As Integer, _
                                      ByVal codDevizBD As Long, _
                                      ByVal nivel As Integer, _
                                      ByVal row As dsImportWinDev.FisierRow, _
                                      ByRef randuriImportate As ArrayList, _
                                      ByRef cnn As SqlClient.SqlConnection, _
                                      ByRef tran As SqlClient.SqlTransaction)

        Dim dt As dsImportWinDev.FisierDataTable = dsImportWD.Fisier

        Dim cmm As SqlClient.SqlCommand

        Dim codCapitol As Long

        Dim sqlGrupResurse As String
        Dim sqlInsertGrupR_R As String
        Dim sqlLink_Deviz_GR As String

        ' The Select looks for an Articol row at the same position in the same estimate. The
        ' row.Tip = "Material" test is case-insensitive because of Option Compare Text.
        If dt.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='Articol'").GetUpperBound(0) = -1 OrElse (row.Tip = "Material" AndAlso IsNumeric(row.Simbol)) Then

            ' Passed ByRef, so importaResursa replaces -1 with the resource's code. The link
            ' insert below then uses that value as codResursa.
            codCapitol = -1

            importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codCapitol, cnn, tran)

            cmm = New SqlClient.SqlCommand
            cmm.Connection = cnn
            cmm.Transaction = tran

            'import GrupResurse
            Dim codGrupResurs As Long = New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran).getCodMax

            ' The group takes its name, symbol, unit and position from the file row. It is written
            ' with type 'D', distance 1, the given level and zero prices. The unit is lowercased
            ' and stripped of dots, so "Buc." becomes "buc".
            sqlGrupResurse = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbNewLine & "VALUES(" & _
            codDevizBD & ", " & codGrupResurs & ", 0, '" & _
            utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "','" & _
            utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', " & _
            "1, 0, 0, " & _
            nivel & ", 0, 0, " & _
            row.Pozitie & ", 0, 0, 0, 0, 0, '" & _
            utilDB.OptimizareStrForSql(row.Simbol, True) & "', 'D', 0, '" & _
            utilDB.OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "')"
            cmm.CommandText = sqlGrupResurse
            cmm.ExecuteNonQuery()


            'create Grup resurse resursa
            sqlInsertGrupR_R = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbNewLine & "VALUES (" _
            & codDevizBD & ", " & codGrupResurs & ", " & codCapitol & ", " & _
            "1, " & row.Pozitie & ", 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
            ' Links the group to its one resource at position 1 with quantity 1. The resource code
            ' comes from the codCapitol variable filled in above.
            cmm.CommandText = sqlInsertGrupR_R
            cmm.ExecuteNonQuery()

            sqlLink_Deviz_GR = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " & vbNewLine & "VALUES (" _
            & codDevizBD & ", " & codGrupResurs & ", 0, " & utilDB.VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.SporManopera) & ", " & utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " & utilDB.VirgulaInPunctDec(row.SporTransport) & ", " & utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"
            ' Writes the file row's quantity and the four percentage add-ons onto the
            ' estimate-to-group link. Poz_SF is the position as text, and PastreazaPozitia is set
            ' by the stateful helper.
            cmm.CommandText = sqlLink_Deviz_GR
            cmm.ExecuteNonQuery()
        End If

        ' Marks every plain (empty SimbolReteta) row with this position, type and symbol as
        ' consumed. This happens even when the insert above was skipped, so the caller's loop will
        ' not handle those rows again.
        For Each FisierRow As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & row.Tip & "' AND SimbolReteta='' AND Simbol='" & Replace(row.Simbol, "'", "''") & "'")
            randuriImportate.Add(FisierRow.codLinie)
        Next

    End Sub

    ''' <summary>
    ''' Finds or inserts the Resursa row for the file row's type and symbol under codDevizBD, and
    ''' returns its code through codRes.
    ''' </summary>
    Private Sub importaResursa(ByVal codDevizDS As Integer, _
                             ByVal codDevizBD As Long, _
                             ByVal row As dsImportWinDev.FisierRow, _
                             ByRef randuriImportate As ArrayList, _
                             ByRef codRes As Long, _
                             ByRef cnn As SqlClient.SqlConnection, _
                             ByRef tran As SqlClient.SqlTransaction)


        ' rowsRes matches symbol and type across every estimate imported in this run. rowRes also
        ' requires this estimate's database code.
        Dim rowsRes() As dsImportWinDev.ResursaAdaugataRow = CType(_dtResurseAdaugate.Select(_dtResurseAdaugate.SimbolColumn.ColumnName & " = '" & Replace(row.Simbol, "'", "''") & "' AND " & _dtResurseAdaugate.tipColumn.ColumnName & " = '" & row.Tip & "'"), dsImportWinDev.ResursaAdaugataRow())
        Dim rowRes As dsImportWinDev.ResursaAdaugataRow = _dtResurseAdaugate.FindBycodDeviztipSimbol(codDevizBD, row.Tip, row.Simbol)
        ' Inserts when the resource is missing for this estimate. If another estimate already has
        ' the same symbol and type, its code is reused with this estimate's codDeviz. Otherwise a
        ' new code is taken from a free range.
        If rowsRes.Length = 0 OrElse IsNothing(rowRes) Then
            Dim sqlResursa As String = String.Empty
            Dim cmm As New SqlClient.SqlCommand
            cmm.Connection = cnn
            cmm.Transaction = tran
            If rowsRes.Length = 0 Then
                ' The new code is drawn from a range that starts at the free-range start returned
                ' here and ends 10000000 higher.
                Dim clsGetCodResI As Long = New PlajeCoduri("Resursa", "codResursa", cmm).getPlajaLibera
                Dim clsGetCodRes As New clsGetCod("Resursa", "codResursa", cmm, clsGetCodResI, clsGetCodResI + 10000000)

                codRes = clsGetCodRes.getCodMax_PlajeCoduri
                ' When the returned code equals the top of the range, the free ranges are
                ' recalculated.
                If codRes = clsGetCodResI + 10000000 Then
                    Dim plcd As New PlajeCoduri("Resursa", "codResursa", cmm)
                    plcd.determinaPlajeLibere("Resursa", "codResursa")
                End If
            Else
                codRes = rowsRes(0).codResursa
            End If
            Try
                Select Case row.Tip

                    Case _tipMaterial

                        'Moneda pt transportul auto este la fel ca cea de pe material
                        Dim puTransportAuto As Decimal = 0
                        ' The auto transport unit price is PUTransport divided by Greutate, times
                        ' 1000. For example, 2 and 500 give 4. A weight of zero leaves it at 0,
                        ' which avoids dividing by zero.
                        If row.Greutate <> 0 Then puTransportAuto = (row.PUTransport / row.Greutate) * 1000

                        ' Material (Tip 1) is written with 'lei' prices, today's dates for price
                        ' set and price date, fixed group and partner names, and a fixed speed of
                        ' 50.
                        sqlResursa = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto, MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbNewLine & "VALUES (" _
                & codDevizBD & ", " & codRes & ", 0, 1, '" & Replace(row.Simbol, "'", "''") & "', '" _
                & utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" _
                & utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" _
                & utilDB.OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "', 1, " _
                & utilDB.VirgulaInPunctDec(row.Greutate) & ", 0, 0, 'Diverse', 'Diverse', " _
                & utilDB.VirgulaInPunctDec(row.PUMateriale) & ", 'lei', '" & utilListePreturi.SursaPret.Stabilit_cu_Windev.ToString & "', " & Optim.DataInString(Today) & ", " & Optim.DataInString(Today) & ", '" & utilDB.OptimizareStrForSql(row.Simbol, True) & "', '" & utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "', 0, 'Furnizor WinDev', 0, 0, 'Diverse', 'Diverse', 'Transport WinDev', 'Transport rutier', 1, " & utilDB.VirgulaInPunctDec(puTransportAuto) & ", 'lei', " & Optim.DataInString(Today) & ", 50)"

                    Case _tipManopera
                        ' Labour (Tip 2) always uses the unit 'ora', whatever unit the file row
                        ' has.
                        sqlResursa = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbNewLine & "VALUES(" & _
                        codDevizBD & ", " & codRes & ", 0, 2, '" & _
                        Replace(row.Simbol, "'", "''") & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "','ora', 1, 0, 0, 'Diverse', 'Diverse', " & _
                        utilDB.VirgulaInPunctDec(row.PUManopera) & ", 'lei', '" & utilListePreturi.SursaPret.Stabilit_cu_Windev.ToString & "', " & Optim.DataInString(Today) & ", " & Optim.DataInString(Today) & ",0)"

                    Case _tipUtilaj
                        ' Equipment (Tip 3) is written with fixed fuel fields: 'Termic', zero
                        ' price and zero consumption.
                        sqlResursa = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbNewLine & "VALUES(" & _
                        codDevizBD & ", " & codRes & ", 0, 3, '" & _
                        Replace(row.Simbol, "'", "''") & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "','ora', 1, 'Termic', 0, 'lei', 0, " & _
                        utilDB.VirgulaInPunctDec(row.PUUtilaje) & ", 'lei', '" & utilListePreturi.SursaPret.Stabilit_cu_Windev.ToString & "', " & Optim.DataInString(Today) & ", " & Optim.DataInString(Today) & ", 0)"

                    Case _tipTransport
                        ' Transport (Tip 4) keeps the file row's unit, normalised the same way as
                        ' for materials.
                        sqlResursa = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbNewLine & "VALUES(" & _
                        codDevizBD & ", " & codRes & ", 0, 4, '" & _
                        Replace(row.Simbol, "'", "''") & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "','" & _
                            utilDB.OptimizareStrForSql(row.UM.ToLower, True).Replace(".", "").Trim & "', 1, " & _
                        utilDB.VirgulaInPunctDec(row.PUTransport) & ", 'lei', '" & utilListePreturi.SursaPret.Stabilit_cu_Windev.ToString & "', " & Optim.DataInString(Today) & ", " & Optim.DataInString(Today) & ", 0)"

                    Case _tipLista
                        ' List resources (Tip 5) are written without a unit and with zero prices.
                        sqlResursa = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, Pret449, Pret, Moneda, codPartener,codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta)" & vbNewLine & "VALUES(" & _
                        codDevizBD & ", " & codRes & ", 0, 5, '" & _
                        Replace(row.Simbol, "'", "''") & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', '" & _
                        utilDB.OptimizareStrForSql_FirstLetterUpperNextLower(row.Denumire, True) & "', 0, 0, 'lei', 0, 0, 0, 'Diverse', 'Diverse')"
                End Select
            Catch ex As Exception
                ' The message is shown first, and then the exception is thrown again with the same
                ' text so the failure reaches the caller.
                MessageBox.Show(ex.Message)
                Throw New Exception(ex.Message)
            End Try
            ' A Tip that matches no case leaves the SQL empty. In that case nothing is inserted or
            ' recorded, yet codRes still holds the code chosen above.
            If Not String.IsNullOrEmpty(sqlResursa) Then
                cmm.CommandText = sqlResursa
                cmm.ExecuteNonQuery()
                ' Records the (codDeviz, tip, simbol) key so that later calls for this estimate
                ' return the same code without inserting again.
                _dtResurseAdaugate.AddResursaAdaugataRow(codDevizBD, row.Tip, row.Simbol, codRes)
            End If
        Else
            ' The resource already exists for this estimate, so only its code is returned.
            codRes = rowRes.codResursa
        End If
    End Sub

End Class
