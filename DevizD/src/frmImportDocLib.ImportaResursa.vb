' Imports the checked estimates of a parsed file into the database inside one SQL transaction.
' importaDocLib opens that transaction and calls transferDevizeSelectate, which walks the estimate
' tree, maps source investments and objects to local codes, and imports each estimate's header,
' recapitulation and content rows. Resource rows go to importaResursaDirecta, which uses
' importaResursa to create or reuse a Resursa record and then writes the group and link rows
' around it. Several fields are shared across these calls: _dtResurseAdaugate caches the resources
' already inserted, _coduriInvestitiiTransferate lists the investments to recalculate, and
' _codDevizAnterior/_poz_SF_Anterior remember the last position written. Option Compare Text makes
' the = and Select Case string comparisons below case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Math
Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Eveniment"
#End Region

#Region "Proprietati"

    ' Local codes of the investments touched by the current transfer.
    Private _coduriInvestitiiTransferate As New System.Collections.Generic.List(Of Long)



#End Region

#Region "Metode"

    ''' <summary>
    ''' Runs the whole import as one unit: it transfers first, then recalculates and synchronises
    ''' the estimates of every touched investment, and commits only after all of these steps
    ''' succeed.
    ''' </summary>
    Private Sub importaDocLib()
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        ' Every insert and recalculation below shares this connection and transaction, so an
        ' exception anywhere leaves none of the import written.
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
        Dim codInvestitie As Long
        Try
            ' As a side effect this fills _coduriInvestitiiTransferate, and the loop below depends
            ' on that list.
            codInvestitie = transferDevizeSelectate(cnn, tran)

            clsGetCod.SalvareCod()
            Dim strCoduri As String
            Dim cmd9 As New SqlCommand("", cnn, tran)
            ' Recalculation commands reuse the connection timeout as their command timeout and run
            ' inside the same transaction.
            cmd9.CommandTimeout = cnn.ConnectionTimeout
            For Each codInv As Long In _coduriInvestitiiTransferate
                ' The estimate codes of the investment come back as one string, which is passed to
                ' both the recalculation and the synchronisation.
                strCoduri = UtilInv.getCoduriDeviz(codInv.ToString, cnn, tran)

                utilCalculDecontDeviz.CalculareDevize(strCoduri, cmd9, True)

                ' Updatare cantitate materiale/manopera in functie de articolele la care participa.

                UtilInv_2011.sincronizare_Articole_Resurse_Cu_Sursele_coduriDeviz(UtilInv_2011.tipuriIdentificare.numeDeviz, strCoduri, cnn, tran)
            Next
            tran.Commit()

        Catch ex As System.Exception
            ' Shows the full exception text and then rethrows, so the caller still sees the
            ' failure.
            MessageBox.Show(ex.ToString)
            Throw
        Finally
            ' Rollback runs in every case. After a successful Commit the transaction is already
            ' complete, so Rollback throws InvalidOperationException and the empty Catch swallows
            ' it. After a failure it undoes the partial import.
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Imports every checked third-level node of trvDevize as an estimate. For each one it resolves
    ''' its investment and object to local codes, imports the estimate and its recapitulation, then
    ''' dispatches each content row by Tip. Returns the local investment code of the last estimate
    ''' processed.
    ''' </summary>
    Private Function transferDevizeSelectate(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long
        Dim htblObiective As New Hashtable

        Dim codInvestitieLocal As Long = 0
        Dim j As Integer = 0, k As Integer = 0
        Dim i As Integer
        ' Both caches are reset so that resource reuse and the list of investments to recalculate
        ' reflect only this run. htblInvImportate is not cleared here.
        _dtResurseAdaugate.Rows.Clear()
        _coduriInvestitiiTransferate.Clear()
        ' The tree has three levels, and only checked nodes on the third level are imported. Their
        ' Tag holds the estimate code, used both as a 1-based index into arrDevize and as the
        ' codDeviz filter.
        For Each trvD As TreeNode In Me.trvDevize.Nodes
            k = 0
            For Each trvD1 As TreeNode In trvD.Nodes
                k += 1
                For Each trvD2 As TreeNode In trvD1.Nodes
                    If Not trvD2.Checked Then Continue For

                    ' dsImportDL is a shared field that importaResursaDirecta and importaResursa
                    ' read, so it must point to this estimate's data before they are called.
                    dsImportDL = arrDevize(CInt(trvD2.Tag) - 1)
                    ' Taking element (0) throws if no Devize row has this code.
                    Dim rowDevDS As dsStructuraImportDocLib.DevizeRow =
                        DsStructImport.Devize.Select("codDeviz=" & trvD2.Tag.ToString)(0)
                    If rowDevDS.Populat = False Then
                        bwImportOferteDocLib.ReportProgress(2, New Class_Param_Progress(4, 1, "Populare deviz" & rowDevDS.Denumire & "..."))
                        populeazaDeviz(rowDevDS.codDeviz)
                    End If


                    ' Each source investment is imported once; later estimates of the same
                    ' investment reuse the local code stored in htblInvImportate.
                    If Not htblInvImportate.Contains(rowDevDS.codInvestitie) Then
                        codInvestitieLocal = importaInvestitie(rowDevDS.codInvestitie, cnn, tran)
                        htblInvImportate.Add(rowDevDS.codInvestitie, codInvestitieLocal)
                    Else
                        codInvestitieLocal = htblInvImportate(rowDevDS.codInvestitie)
                    End If
                    If Not _coduriInvestitiiTransferate.Contains(codInvestitieLocal) Then
                        _coduriInvestitiiTransferate.Add(codInvestitieLocal)
                    End If


                    Dim codObiectBD As Long = 0
                    ' Objects are cached only for the length of this call, keyed by their source
                    ' code.
                    If Not htblObiective.Contains(rowDevDS.codObiect) Then
                        codObiectBD = importaObiect(rowDevDS.codObiect, codInvestitieLocal, cnn, tran)
                        htblObiective.Add(rowDevDS.codObiect, codObiectBD)
                    Else
                        codObiectBD = htblObiective(rowDevDS.codObiect)
                    End If
                    bwImportOferteDocLib.ReportProgress(2, New Class_Param_Progress(4, 2, "Import deviz" & rowDevDS.Denumire & "..."))
                    Dim codDevizBD As Long = importaDeviz(trvD2.Tag, codObiectBD, rowDevDS, cnn, tran)

                    bwImportOferteDocLib.ReportProgress(2, New Class_Param_Progress(4, 3, "Import recapitulatia devizului " & rowDevDS.Denumire & "..."))
                    importaRecapitulatie(rowDevDS.codDeviz, codDevizBD, cnn, tran)


                    ' Content rows are those after the content-start line and up to and including
                    ' the footer-start line. For example, 10 and 40 select codLinie 11 through 40.
                    Dim codLinIncept As Integer = rowDevDS.codLinieIncepContinut
                    Dim codLinInch As Integer = rowDevDS.codLinieIncepFooter


                    'Continut
                    bwImportOferteDocLib.ReportProgress(2, New Class_Param_Progress(4, 4, "Import resursele devizului " & rowDevDS.Denumire & "..."))
                    Dim rowsImportate As New ArrayList
                    For Each row As dsImportDocLib.FisierRow In dsImportDL.Fisier.Select("codLinie>" & codLinIncept & " AND codLinie <= " & codLinInch)
                        ' Skips rows that an earlier handler has already consumed, such as
                        ' duplicate resource rows marked by importaResursaDirecta.
                        If rowsImportate.IndexOf(row.codLinie) > -1 Then Continue For
                        Select Case row.Tip
                            Case _tipMaterial, _tipManopera, _tipUtilaj, _tipTransport
                                importaResursaDirecta(rowDevDS.codDeviz, codDevizBD, 1, row, rowsImportate, cnn, tran)
                            Case _tipArticol
                                ' How an article row is handled depends on the file type. For any
                                ' other _tipFisierO60 value, article rows are not imported.
                                If _tipFisierO60 = tipFisierO60.cuReteta OrElse _tipFisierO60 = tipFisierO60.cuRetetaFaraPreturi Then
                                    importaArticolDirect(rowDevDS.codDeviz, codDevizBD, row, rowsImportate, cnn, tran, 0)
                                ElseIf _tipFisierO60 = tipFisierO60.faraReteta OrElse _tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi Then
                                    importaArticolDirect_faraReteta(rowDevDS.codDeviz, codDevizBD, row, rowsImportate, cnn, tran, 0)
                                End If
                            Case _tipNormaCompusa
                                importaNormaCompusa(rowDevDS.codDeviz, codDevizBD, row, rowsImportate, cnn, tran)
                        End Select
                    Next
                Next
                ' Reports progress once per second-level node, as position k out of the node count
                ' of its parent.
                bwImportOferteDocLib.ReportProgress(1, New Class_Param_Progress(trvD.Nodes.Count, k, "..."))
            Next
        Next

        ' This is 0 when no node is checked.
        Return codInvestitieLocal
    End Function

    ''' <summary>
    ''' Returns an SQL literal for the PastreazaPozitia column and records the current estimate and
    ''' position for the next call.
    ''' </summary>
    Private Function PastreazaPozitiaStrResetPozStocat(ByVal codDevizBD As Long, ByVal PozitieCurent As Long) As String
        ' And on two Booleans yields a Boolean, CInt(True) is -1 and Abs turns it into 1. So
        ' previous (5, 3) and current (5, 3) give "CAST(1 AS BIT)", while previous (5, 2) gives
        ' "CAST(0 AS BIT)".
        Dim pastrPoz As String = "CAST(" & Math.Abs(CInt((_codDevizAnterior = codDevizBD) And (_poz_SF_Anterior = PozitieCurent))).ToString & " AS BIT)"

        ' The comparison must run before these fields are overwritten, otherwise every call would
        ' match.
        _poz_SF_Anterior = PozitieCurent
        _codDevizAnterior = codDevizBD

        Return pastrPoz
    End Function

    ''' <summary>
    ''' Imports a stand-alone resource row as a direct group (GrupResursa, Tip 'D') that wraps a
    ''' single Resursa, linked to the estimate with the row's quantity and spor values. It then
    ''' marks matching duplicate rows as imported.
    ''' </summary>
    Private Sub importaResursaDirecta(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal nivel As Integer, ByVal row As dsImportDocLib.FisierRow, ByRef randuriImportate As ArrayList, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)

        Dim dt As dsImportDocLib.FisierDataTable = dsImportDL.Fisier

        ' The row is treated as a resource when no Articol row with the same estimate and position
        ' sits at or before codLinie + 3, or when it is a material with a numeric symbol.
        If dt.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='Articol' AND codLinie<=" & row.codLinie + 3).GetUpperBound(0) = -1 OrElse
            (row.Tip = _tipMaterial AndAlso IsNumeric(row.Simbol)) Then
            ' este o resursa
            Dim codRes As Long = -1
            importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codRes, cnn, tran)

            Dim cmd4 As New SqlClient.SqlCommand
            cmd4.Connection = cnn
            cmd4.Transaction = tran


            ' The code for the new GrupResursa row comes from clsGetCod over
            ' GrupResursa.codGrupResursa, read inside the same transaction.
            Dim codGrupRes As Long = New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran).getCodMax

            'Check PUTransportResursa si import pret transport o singura data in baza de date. la resursa
            Dim PUTransport As Decimal = 0
            ' Converts transport price per weight into price per 1000 weight units, skipping
            ' symbols that start with "TRA" and a zero weight. For example, PUTransport 2 with
            ' Greutate 500 gives 2 / 500 * 1000 = 4.
            If row.PUTransport > 0 AndAlso Not row.Simbol.StartsWith("TRA") AndAlso row.Greutate > 0 Then
                PUTransport = (row.PUTransport / row.Greutate) * 1000
            End If

            ' The group takes Nivel from the caller, which passes 1, along with DistantaParcursa 1
            ' and zero prices. Text goes through OptimizareStrForSql, and dots are stripped from
            ' UM.
            Dim sqlInsGrupRes As String = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, " _
                & "DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, " _
                & "PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM, PretUnitarTransportSantierGrupResursa)" _
                & vbNewLine & "VALUES(" & codDevizBD & ", " & codGrupRes & ", 0, '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "','" _
                & utilDB.OptimizareStrForSql(row.Denumire, True) & "', 1, 0, 0, " & nivel & ", 0, 0, " _
                & row.Pozitie & ", 0, 0, 0, 0, 0, '" & utilDB.OptimizareStrForSql(row.Simbol, True) _
                & "', 'D', 0, '" _
                & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim() & "'," & utilDB.VirgulaInPunctDec(PUTransport) & ")"

            cmd4.CommandText = sqlInsGrupRes
            cmd4.ExecuteNonQuery()

            ' Links the group to its single resource with quantity 1, position 1 in the article
            ' and source 'R'.
            Dim sqlInsLinkDeviz_Res As String = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, " _
                & "PozitieInDeviz, Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, " _
                & "SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbNewLine & "VALUES (" & codDevizBD & ", " _
                & codGrupRes & ", " & codRes & ", 1, " & row.Pozitie & ", 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"

            cmd4.CommandText = sqlInsLinkDeviz_Res
            cmd4.ExecuteNonQuery()

            ' The row's quantity and spor values go on this estimate link, Poz_SF holds the
            ' position as text, and building this string calls PastreazaPozitiaStrResetPozStocat,
            ' which updates the stored position.
            Dim sqlInsLinkDeviz_GrupRes As String = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, " _
                & "IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " _
                & vbNewLine & "VALUES (" & codDevizBD & ", " & codGrupRes & ", 0, " _
                & utilDB.VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.SporManopera) & ", " & utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " & utilDB.VirgulaInPunctDec(row.SporTransport) & ", " & utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"

            cmd4.CommandText = sqlInsLinkDeviz_GrupRes
            cmd4.ExecuteNonQuery()

        End If

        ' Runs whether or not a resource was inserted. Every row with the same estimate, position,
        ' type and symbol and an empty SimbolReteta, the current row included, is added to
        ' randuriImportate, so the caller's loop skips it.
        Dim dt1 As dsImportDocLib.FisierDataTable = dsImportDL.Fisier
        Dim rowF As dsImportDocLib.FisierRow
        For Each rowF In dt1.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & row.Tip.Replace("'", "''") & "' AND SimbolReteta='' AND Simbol='" & row.Simbol.Replace("'", "''") & "'")
            randuriImportate.Add(rowF.codLinie)
        Next


    End Sub


    ''' <summary>
    ''' Returns in codRes the code of the resource for this row and inserts it into Resursa when the
    ''' current estimate does not have it yet. A symbol and type already added for another estimate
    ''' in this run keeps the same code.
    ''' </summary>
    Private Sub importaResursa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportDocLib.FisierRow, ByRef randuriImportate As ArrayList, ByRef codRes As Long, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)

        Dim dt As dsImportDocLib.ResursaAdaugataDataTable = _dtResurseAdaugate
        Dim rowRes As dsImportDocLib.ResursaAdaugataRow
        ' rowsRes matches the symbol and type across every estimate, while rowRes matches only the
        ' current estimate.
        Dim rowsRes As dsImportDocLib.ResursaAdaugataRow() = dt.Select(dt.SimbolColumn.ColumnName & " = '" & row.Simbol.Replace("'", "''") & "' AND " & dt.tipColumn.ColumnName & " = '" & row.Tip.Replace("'", "''") & "'")
        rowRes = _dtResurseAdaugate.FindBycodDeviztipSimbol(codDevizBD, row.Tip, row.Simbol)


        If rowsRes.Length = 0 OrElse IsNothing(rowRes) Then
            Dim sql As String = String.Empty
            Dim cmd2 As New SqlClient.SqlCommand
            cmd2.Connection = cnn
            cmd2.Transaction = tran

            ' This symbol and type has not appeared yet in this run, so a new code is taken from a
            ' free range.
            If rowsRes.Length = 0 Then
                Dim plajaLibera As Long = New PlajeCoduri("Resursa", "codResursa", cmd2).getPlajaLibera
                Dim plajaDestinatie As Long = 10000000

                ' The code is sought in a block of 10,000,000 codes starting at the free range.
                codRes = New clsGetCod("Resursa", "codResursa", cmd2, plajaLibera, plajaLibera + 10000000).getCodMax_PlajeCoduri

                ' A result equal to the top of the block triggers a recompute of the free ranges
                ' and one retry.
                If codRes = plajaLibera + 10000000 Then
                    Dim plaje As New PlajeCoduri("Resursa", "codResursa", cmd2)
                    plaje.determinaPlajeLibere("Resursa", "codResursa")
                    plajaLibera = plaje.getPlajaLibera
                    codRes = New clsGetCod("Resursa", "codResursa", cmd2, plajaLibera, plajaLibera + 10000000).getCodMax_PlajeCoduri
                End If
            Else
                ' Reuses the code already given to this symbol and type for another estimate.
                codRes = rowsRes(0).codResursa
            End If
            ' The Tip column is numbered 1 for material, 2 for labour, 3 for machinery, 4 for
            ' transport and 5 for a list, with a column set specific to each type.
            Select Case row.Tip
                Case _tipMaterial
                    ' This stays 0, so the material's own transport price is written as 0.
                    Dim PretMaterialTransport As Decimal = 0

                    sql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM" _
                        & ", Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2" _
                        & ", Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta" _
                        & ", codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto" _
                        & ", MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbNewLine _
                        & "VALUES (" & codDevizBD _
                        & ", " & codRes & ", 0, 1, @Simbol" _
                        & ", '" & utilDB.OptimizareStrForSql(row.Denumire, True) _
                        & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) _
                        & "', '" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim() & "', 1, " _
                        & utilDB.VirgulaInPunctDec(row.Greutate) & ", 0, 0, 'Diverse', 'Diverse'" _
                        & ", " & utilDB.VirgulaInPunctDec(row.PUMateriale) & ", 'lei', '" _
                        & utilListePreturi.SursaPret.GARNETO2008.ToString & "', " _
                        & Optim.DataInString(Today) & ", " _
                        & Optim.DataInString(Today) & ", '" & utilDB.OptimizareStrForSql(row.Simbol, True) _
                        & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) _
                        & "', '" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim() _
                        & "', 0, 'Furnizor DocLib', 0, 0, 'Diverse', 'Diverse', 'Transport DocLib', 'Transport rutier', 1, " _
                        & utilDB.VirgulaInPunctDec(PretMaterialTransport) & ", 'lei', " _
                        & Optim.DataInString(Today) & ", 50)"


                Case _tipManopera
                    sql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2" _
                        & ", Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbNewLine _
                        & "VALUES(" & codDevizBD _
                        & ", " & codRes & ", 0, 2, @Simbol, '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "','" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim() & "', 1, 0, 0" _
                        & ", 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(row.PUManopera) & ", 'lei', '" & utilListePreturi.SursaPret.GARNETO2008.ToString & "', " _
                        & Optim.DataInString(Today) _
                        & ", " & Optim.DataInString(Today) & ",0)"

                Case _tipUtilaj
                    sql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" _
                        & vbNewLine & "VALUES(" & codDevizBD & ", " & codRes & ", 0, 3, @Simbol, '" & _
                        utilDB.OptimizareStrForSql(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "','" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim() & "', 1, 'Termic', 0, 'lei', 0, " & _
                        utilDB.VirgulaInPunctDec(row.PUUtilaje) & ", 'lei', '" & utilListePreturi.SursaPret.GARNETO2008.ToString & "', " & Optim.DataInString(Today) _
                        & ", " & Optim.DataInString(Today) & ", 0)"

                Case _tipTransport
                    sql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, " _
                        & " Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbNewLine _
                        & "VALUES(" & codDevizBD & ", " & codRes & ", 0, 4, @Simbol" _
                        & ", '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) _
                        & "','" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim() & "', 1, " & _
                        utilDB.VirgulaInPunctDec(row.PUTransport) & ", 'lei', '" & utilListePreturi.SursaPret.GARNETO2008.ToString _
                        & "', " & Optim.DataInString(Today) & ", " & Optim.DataInString(Today) & ", 0)"

                Case _tipLista
                    sql = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, Pret449, Pret, Moneda, codPartener" _
                        & ",codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta)" & vbNewLine _
                        & "VALUES(" & codDevizBD & ", " & codRes & ", 0, 5, @Simbol, '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) _
                        & "', 0, 0, 'lei', 0, 0, 0, 'Diverse', 'Diverse')"
            End Select
            ' For a type not matched above, no row is inserted or cached, but codRes still holds
            ' the chosen code.
            If Not String.IsNullOrEmpty(sql) Then
                cmd2.CommandText = sql
                ' Simbol is passed as a parameter, while the other text fields are built into the
                ' SQL through OptimizareStrForSql.
                cmd2.Parameters.AddWithValue("@Simbol", row.Simbol)
                cmd2.ExecuteNonQuery()
                ' Recording the row lets later rows with the same estimate, type and symbol take
                ' the Else branch and reuse this code.
                _dtResurseAdaugate.AddResursaAdaugataRow(codDevizBD, row.Tip, row.Simbol, codRes)
            End If

        Else
            ' The resource already exists for this estimate, so its code is returned without
            ' inserting.
            codRes = rowRes.codResursa

        End If


    End Sub
#End Region

End Class
