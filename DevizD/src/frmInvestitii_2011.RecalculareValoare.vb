Option Compare Text

Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Data
Imports System.Drawing
Imports GarneTo.FormatareControale.Formatare
Imports GarneTo.ConstructPM
Imports GarneTo.PMClase
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Diagnoza
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare.utilCalculDecontDeviz
Imports GarneTo.Utilitare.utilComparare
Imports GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.dalreNor
Imports GarneTo.Utilitare.FixWarningErrorReports
Imports GarneTo.Utilitare.BazaDeDate
Imports GarneTo.ReportTools
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.DevizGeneral

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculez valoarea in structura ofertat
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 25.11.2014  Modificare calcul devize ofertate ca la devizul alfabetic
    ''' </history>
    Private Sub recalculareValoareStructuraOfertat(ByVal cuAfisareMesaj As Boolean)

        Dim codStruct As Long
        Dim CoduriDevize As String

        '25.11.2014
        Dim cmd As SqlCommand
        Dim conn As SqlConnection

        frmCronometru_startCronometrare()

        conn = New SqlConnection(dataBaseConnectionString)
        conn.Open()

        cmd = New SqlCommand("", conn)

        ' The command timeout follows the connection string's connect timeout, in seconds.
        cmd.CommandTimeout = conn.ConnectionTimeout

        Try
            ' 1) pentru fiecare deviz din structura, recalculez echipamentele specifice devizului 
            cmd.Transaction = cmd.Connection.BeginTransaction
            utilCalculDecontDeviz.calculareListaEchipamenteOfertat(getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod), cmd)
            cmd.Transaction.Commit()
        Finally
            Try
                ' After a successful Commit this Rollback throws and the error is swallowed, so it
                ' only undoes work when the body failed before Commit. The same pattern repeats in
                ' every Finally below.
                cmd.Transaction.Rollback()
            Catch ex As Exception

            End Try
            conn.Close()
        End Try

        frmCronometru_timpIntermediar("1 - Recalculare liste echipamente")

        '2) Obtin coduri deviz selectat
        CoduriDevize = getCoduriDeviz(trvInvestitii.SelectedDataSourceNode.codNod.ToString)
        frmCronometru_timpIntermediar("2 - Obtinere coduri deviz")

        ' 3) calculez devize
        If String.IsNullOrEmpty(CoduriDevize) = False Then
            Try
                conn.Open()
                cmd.Transaction = cmd.Connection.BeginTransaction
                utilCalculDecontDeviz.CalculareDevize(CoduriDevize, cmd, False)


                cmd.Transaction.Commit()
            Finally
                Try
                    cmd.Transaction.Rollback()
                Catch ex As Exception

                End Try
                conn.Close()
            End Try
        End If

        ' A zero code takes the branch in step 6 that marks every investment-level node under the
        ' selection as calculated. Steps 4 and 5 still receive the zero.
        codStruct = getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod)
        If codStruct <> 0 Then
            Dim calculRotunjit As Boolean = getBoolValue(executeScalar("SELECT CalculRotunjit FROM Structura WHERE codStructura=" & codStruct))
            If calculRotunjit AndAlso String.IsNullOrEmpty(CoduriDevize) = False Then

                Dim calculDecontDevizRotunjit = New utilCalculDecontDevizRotunjit
                calculDecontDevizRotunjit.CalculareDeconturiDevizeRotunjit(codStruct, CoduriDevize, "", conn, Nothing)
            End If
        End If

        ' 4) calculez structura

        Try
            ' Steps 1 and 3 close the connection, so it is opened again here; an error from
            ' opening it is ignored.
            conn.Open()
        Catch ex As Exception
        End Try

        Try
            cmd.Transaction = cmd.Connection.BeginTransaction
            CalculareValoriStructuraInvOb(codStruct, cmd)
            cmd.Transaction.Commit()
        Finally
            Try
                cmd.Transaction.Rollback()
            Catch ex As Exception
            End Try
            conn.Close()
        End Try
        frmCronometru_timpIntermediar("3 - Calculul propriu-zis al devizelor")

        '5) prelucrari suplimentare pentru deviz general
        ' a) propagare valori parametri
        UtilDG.propagaValoriParametri(codStruct)
        frmCronometru_timpIntermediar("4 - Reincarcare valori parametri DG")
        frmCronometru_stopCronometrare("Recalculare")

        FillGridStructura(True)
        ' 6) setare structura calculata
        If codStruct <> 0 Then
            'am optiune de calcul pe selectie curenta
            SeteazaInvestitieCalculata(codStruct, True)
        Else
            'am optiunea de calcul pe toate devizele din structura
            Dim dtStructuraCalculata = New DataTable
            Dim cmdSelectStructuraCalculata As SqlDataAdapter
            Dim idStr_SubStructuri_Selectie As String

            ' The selected node's code is put first so that it is part of the IN list along with
            ' its sub-structures.
            idStr_SubStructuri_Selectie = trvInvestitii.SelectedDataSourceNode.codNod.ToString & UtilInv.getCoduriSubStructuri(trvInvestitii.SelectedDataSourceNode.codNod.ToString, True, False, "")
            cmdSelectStructuraCalculata = New SqlDataAdapter("SELECT codStructura FROM Structura " _
                    & "WHERE codStructura IN(" & idStr_SubStructuri_Selectie & ") AND Nivel=" & enum_TipNod.NodInvestitie, conn)
            cmdSelectStructuraCalculata.Fill(dtStructuraCalculata)

            For Each rowStructuraCalculata As DataRow In dtStructuraCalculata.Select
                codStruct = getLongValue(rowStructuraCalculata(0))
                SeteazaInvestitieCalculata(codStruct, True)
            Next
        End If

        If cuAfisareMesaj Then
            ' The count is the number of comma-separated codes: "12,15,19" gives "celor 3 devize".
            MessageBox.Show("Calculul " & IIf(String.IsNullOrEmpty(CoduriDevize) = False, "celor " & CoduriDevize.Split(",").Length & " devize", " devizelor/listelor de echipamente").ToString & " s-a incheiat cu succes!", "Calcul", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        'atentie, pentru varianta de recalcule
        tsbRecalculare.Image = My.Resources.Vizualizare_Calculare_Refresh

    End Sub

    ''' <summary>
    ''' Recalculates payment statements for the selected node. The equipment list and statement
    ''' codes are handled in one transaction, and the settlements at contracted prices in a second.
    ''' The payment statements at and under the node are then marked as calculated.
    ''' </summary>
    Private Sub recalculareValoareStructuraDecontat(ByVal cuAfisareMesaj As Boolean)


        Dim cmd As SqlCommand

        Dim conn As SqlConnection

        Dim coduriSubStructuriSelectie As String  'sirul de id-uri ale nodurilor de structura de sub (inclusiv) structura selectata
        Dim CoduriDecontDeviz As String           'sirul de id-uri ale devizelor de sub (inclusiv) structura selectata
        Dim CoduriDecontDevizEchipament As String
        Dim CoduriSituatiiPlata As String

        Dim tranz As SqlTransaction = Nothing

        frmCronometru_startCronometrare()

        conn = New SqlConnection(dataBaseConnectionString)

        cmd = New SqlCommand("", conn)
        cmd.CommandTimeout = conn.ConnectionTimeout

        ' The lists start as "0". If no codes are added, the list stays "0", and the check below
        ' reads that as "no payment statements".
        CoduriDecontDeviz = "0"
        CoduriDecontDevizEchipament = "0"
        CoduriSituatiiPlata = "0"

        conn.Open()

        'recalculez sit. plata
        Try
            cmd.Transaction = cmd.Connection.BeginTransaction
            'intai recalculez lista de sit. plata alfabetica, pentru a asigna preturile contractate 
            utilCalculDecontDeviz.setCoduriSituatiiPlata(cmd, trvInvestitii.SelectedDataSourceNode.codNod, CoduriSituatiiPlata) 'sirul de id-uri ale situatiilor de plata de sub (inclusiv) structura selectata
            utilCalculDecontDeviz.calculareListaEchipamenteDecontat(getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod), cmd)
            cmd.Transaction.Commit()
        Finally
            Try
                cmd.Transaction.Rollback()
            Catch ex As Exception
            End Try
            conn.Close()
        End Try

        'pas 1 - Daca Sunt situatii de plata, recalculez devizele de decont din cadrul sit. plata.
        If CoduriSituatiiPlata = "0" Then
            If cuAfisareMesaj Then MessageBox.Show("Nu aveti situatii de plata in investitia selectata.", "Calcul", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                conn.Open()
                tranz = conn.BeginTransaction
                cmd.Transaction = tranz

                Dim tipPreturiCalcul As String = "0" 'preturi contractate (preluate din situatiile de plata)

                'setez coduri devize decontat echipament in tabela de echipamente legata de situatiile de plata selectate
                utilCalculDecontDeviz.SetCoduriDecontDevizEchipamentDinSituatiePlata(cmd, CoduriSituatiiPlata, _
                                                                                     CoduriDecontDevizEchipament, _
                                                                                     CoduriDecontDeviz, _
                                                                                     CoduriDecontDevizEchipament, tipPreturiCalcul)


                'apelez proc. de reactualizare automata SANTIER
                For Each codDecont As Long In CoduriDecontDevizEchipament.Split(",")
                    ' This skips the "0" seed entry. Each text code is converted to Long, so a
                    ' non-numeric entry throws and the transaction is rolled back.
                    If codDecont <> 0 Then
                        utilEdDev.SetareCantitatiAnterioare(codDecont, cmd)
                    End If
                Next

                'calculez decontarea
                CalculareDeconturi(conn, tranz, CoduriDecontDevizEchipament, utilCalculDecontDeviz.tipPreturiCalculDecont.PreturiContractate, True)

                tranz.Commit()

                ' The list starts with "0", so one is subtracted from the count: "0,7,9" reports 2
                ' payment statements.
                If cuAfisareMesaj Then MessageBox.Show("Calculul celor " & CoduriSituatiiPlata.Split(",").Length - 1 & " situatii de plata s-a incheiat cu succes!", "Calcul", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Try
                    ' The empty Catch also covers tranz still being Nothing when Open failed.
                    tranz.Rollback()
                Catch : End Try
                conn.Close()
                ' This is in Finally, so the grid is refreshed even when the settlement failed.
                FillGridStructura(True)
            End Try
        End If    'decontez doar sit. plata

        'pas 2 - Recalculez echipamente decontate
        Dim dtEchipamenteCalculate As New DataTable
        Dim cmdSelectEchipamenteCalculate As SqlDataAdapter

        ' This runs whether or not any payment statements were found.
        coduriSubStructuriSelectie = trvInvestitii.SelectedDataSourceNode.codNod & UtilInv.getCoduriSubStructuri(trvInvestitii.SelectedDataSourceNode.codNod.ToString, True, False, "")

        cmdSelectEchipamenteCalculate = New SqlDataAdapter("SELECT codStructura FROM Structura " _
                & "WHERE codStructura IN(" & coduriSubStructuriSelectie & ") AND Nivel=" & enum_TipNod.NodEchipamentDecontat, conn)

        cmdSelectEchipamenteCalculate.Fill(dtEchipamenteCalculate)

        Dim codSituatiePlata As Long
        For Each rowEchipamentCalculat As DataRow In dtEchipamenteCalculate.Select
            codSituatiePlata = getLongValue(rowEchipamentCalculat(0))
            SeteazaSituatiePlataCalculata(codSituatiePlata, True)
        Next

    End Sub

    ''' <summary>
    ''' Returns the estimate codes under the given structure codes, including the structures
    ''' themselves.
    ''' </summary>
    Private Function getCoduriDeviz(ByVal coduriStructuri As String) As String
        Dim coduriSubinvestitii As String

        coduriSubinvestitii = getCoduriSubStructuri(coduriStructuri, True)
        getCoduriDeviz = UtilInv.getCoduriDeviz(coduriSubinvestitii)
    End Function

    ''' <summary>
    ''' With includeCoduriStructuri, the given codes are placed ahead of the sub-structure codes.
    ''' Without it, only the sub-structure codes are returned.
    ''' </summary>
    Private Function getCoduriSubStructuri(ByVal coduriStructuri As String, ByVal includeCoduriStructuri As Boolean) As String
        getCoduriSubStructuri = IIf(includeCoduriStructuri, coduriStructuri, "").ToString + UtilInv.getCoduriSubStructuri(coduriStructuri, includeCoduriStructuri, False, "")
    End Function

    ''' <summary>
    ''' Recalculates the position of every line in each estimate under the selected node, all in one
    ''' transaction.
    ''' </summary>
    Private Sub Handler_tsmiRecalcularePozitieInDeviz_Click()
        Dim conn As SqlConnection
        Dim Trans As SqlTransaction
        Dim cmd As SqlCommand
        Dim coduriSubDevize As String

        conn = New SqlConnection(dataBaseConnectionString)
        conn.Open()
        Trans = conn.BeginTransaction()

        Try

            cmd = New SqlCommand("", conn, Trans)
            cmd.CommandTimeout = conn.ConnectionTimeout

            coduriSubDevize = trvInvestitii.SelectedDataSourceNode.codNod.ToString
            ' The connection already has a pending local transaction, so this read must go through
            ' Trans as well.
            coduriSubDevize = UtilInv.getCoduriDeviz(coduriSubDevize, conn, Trans)

            ' Each code is converted to Long. An empty list fails that conversion, so the
            ' transaction is rolled back and the message below is not shown.
            For Each codDeviz As Long In coduriSubDevize.Split(",")
                utilEdDev.CalcularePozitieInSF_BazaDate(cmd, codDeviz, "")
            Next

            Trans.Commit()
        Finally
            Try
                Trans.Rollback()
            Catch
            End Try
            conn.Close()
        End Try

        MessageBox.Show("Pozitiile in deviz au fost recalculate")
    End Sub


    Private Sub RecalcularePozitieStructuraInParinte()
        If IsNothing(trvInvestitii.SelectedDataSourceNode.codNod) = False Then

            ' If Nivel equals NodInvestitie, or lies between it and 1000, only the selected node
            ' is recalculated. If it lies between 0 and NodInvestitie, the recalculation is
            ' general. Any other value recalculates nothing, but the grid is still refreshed
            ' below.
            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_TipNod.NodInvestitie Then
                'daca am selectat o investitie, se realizeaza recalcularea pe nodul selectat
                RecalcularePozitie(False, trvInvestitii.SelectedDataSourceNode.codNod)
            ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > enum_TipNod.NodInvestitie AndAlso _
                   trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 1000 Then
                'daca am selectat o structura, se realizeaza recalcularea pe nodul selectat
                RecalcularePozitie(False, trvInvestitii.SelectedDataSourceNode.codNod)
            ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > 0 AndAlso _
                   trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < enum_TipNod.NodInvestitie Then
                'daca am selectat un deviz sau un decont sau o lista, se realizeaza o recalculare generala
                RecalcularePozitie(True, trvInvestitii.SelectedDataSourceNode.codNod)
            End If
            FillGridStructura(True)

        End If
    End Sub

    ''' <summary>
    ''' When general is True, node code 0 is passed to CalculPozitiiNoi. Otherwise only the given
    ''' node is recalculated.
    ''' </summary>
    Private Sub RecalcularePozitie(ByVal general As Boolean, ByVal codNodSelectat As Long)
        Dim conn As SqlConnection
        Dim tranz As SqlTransaction

        conn = New SqlConnection(dataBaseConnectionString)
        conn.Open()
        tranz = conn.BeginTransaction

        Try
            If general Then
                CalculPozitiiNoi(conn, tranz, _tipFereastra, True, 0)
            Else
                CalculPozitiiNoi(conn, tranz, _tipFereastra, False, codNodSelectat)
            End If
            tranz.Commit()
        Catch ex As Exception
            Try
                tranz.Rollback()
                MessageBox.Show(ex.Message)
            Catch ex2 As Exception
            End Try
        Finally
            conn.Close()
        End Try
    End Sub


End Class
