' Handles the payment-situation configuration grid: it checks typed values, remembers column
' widths and window geometry, and writes the user's decont attachments to the database on a
' background worker. The save button calls ConfigurareSP_salvare. The worker's DoWork takes a list
' of DevizeSituatiiPlataRow and applies every row inside one SQL transaction. ProgressChanged
' moves the progress bar or shows the error text, and RunWorkerCompleted stores the layout,
' recalculates or flags the situation and reselects a tree node. Other handlers open the attached
' decont or equipment editor after lock checks, and finalize or reopen an investment after
' diagnosis and password confirmation. Option Compare Text makes every = string comparison here
' case-insensitive, including the column-name and action-string checks.
Option Compare Text

Imports System.Windows.Forms
Imports GarneTo.Diagnoza
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports GarneTo.SubProduse
Imports GarneTo.Utilitare
Imports DevizD.dsMeniuInvestitii
Imports Word = Microsoft.Office.Interop.Word
Imports System.ComponentModel
Imports SetAplVolatile

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Configurare situatie plata"


#Region "Datagridview Configurare Situatii plata"

    ''' <summary>
    ''' Members carry explicit values, so reordering them keeps each numeric value; the enums below
    ''' number implicitly from 0 in declaration order, so inserting a member shifts every later
    ''' value.
    ''' </summary>
    Private Enum enum_TipStergereStructura
        CodAscuns = 0
        Recycle = 1
        Arhiva = 2
        Definitiv = 3
    End Enum
    Private Enum TipSporAdaugat
        SporVizibilDeviz
        SporPretArticole
        SporConsumArticole
        IndexareCantitateArticole
        IndexarePreturiResurse
        IndexareConsumuriResurse
    End Enum

    Private Enum enum_tipRecuperare
        TopNode
        Selectare
        ColectieBP
        Nu
    End Enum

    Private Enum tipColoanaPropagare
        ColoanaStructuraDeviz
        ColoanaLinkDeviz
    End Enum

#Region "COLOANE DEVIZ LA PRET DIN LIBRARIE"
    Private Enum enum_tipSporArticol
        Index
        Spor
    End Enum
#End Region



#Region "Salvare Vizibilitate Coloane Configurare Situatii Plata"

    ''' <summary>
    ''' Stores every grid column's width, then the form's size and top-left position, all under the
    ''' "\Configurare Situatii Plata" key path. RunWorkerCompleted calls it after each save.
    ''' </summary>
    Private Sub frmConfigurareSituatiePlata_salvareVizibilitateColoane()

        For Each coloana As DataGridViewColumn In dgvConfigurareSP.Columns
            frmConfigurareSituatiePlata_salvareVizibilitateColoana(coloana)
        Next

        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Situatii Plata", "Latime fereastra") = Me.Width
        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Situatii Plata", "Inaltime fereastra") = Me.Height

        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Situatii Plata", "Pozitie pornire X") = Me.Left
        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Situatii Plata", "Pozitie pornire Y") = Me.Top
    End Sub

    Private Sub frmConfigurareSituatiePlata_salvareVizibilitateColoana(ByRef coloana As DataGridViewColumn)
        ' The setting name is built from HeaderText, so two columns with the same header share one
        ' stored width, and renaming a header leaves its old width behind under the old name.
        clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Situatii Plata\Coloane", coloana.HeaderText + " latime") = coloana.Width
    End Sub

    Private Function frmConfigurareSituatiePlata_incarcaVizibilitateColoana(ByVal coloana As DataGridViewColumn, ByVal defaultWidth As Integer) As Integer
        ' Reads the width stored under the same HeaderText-based name that the save method writes,
        ' and passes defaultWidth to Optim.getIntegerValue together with the stored value.
        Return Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Situatii Plata\Coloane", coloana.HeaderText + " latime"), defaultWidth)
    End Function

#End Region

    'validare
    Private Sub Handler_dgvConfigurareSP_CellValidating(ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        ' Empty or blank input is always accepted. Only non-empty, non-numeric text in the
        ' Realizat or CursEuroDecont columns triggers the warning; every other column takes any
        ' text.
        If (e.FormattedValue.ToString.Trim.Length > 0) Then
            If Not (IsNumeric(e.FormattedValue)) Then
                Dim coloana As String = dgvConfigurareSP.Columns(e.ColumnIndex).Name
                If coloana = dgColConfigurareSP_Realizat.Name OrElse _
                        coloana = dgColConfigurareSP_CursEuroDecont.Name Then
                    Select Case GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.ValoareNumericaGresita.bifat, SetAplVolatile.ValoareNumericaGresita.rezultat, "NU ma mai avertiza in aceasta privinta", "Introducet o valoare numerica!", "Valoare nenumerica", MessageBoxButtons.RetryCancel)
                        Case Windows.Forms.DialogResult.Retry
                            ' Retry cancels validation, so focus stays in the cell until the user
                            ' types a number or chooses Cancel.
                            e.Cancel = True
                        Case Else
                            ' Any other answer drops the edit and restores the cell's previous
                            ' value instead of keeping the bad text.
                            dgvConfigurareSP.CancelEdit()
                    End Select
                End If
            End If
        End If
    End Sub

#Region "Backgroun Worker Configurare Situatii Plata"
    ''' <summary>
    ''' Runs on the worker thread, and e.Argument must be a List(Of DevizeSituatiiPlataRow). Every
    ''' row is written through one connection and one transaction, so a failure on any row leaves
    ''' none of the rows saved.
    ''' </summary>
    Private Sub Handler_bgwConfigurareSP_DoWork(ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim myconn As SqlClient.SqlConnection
        Dim myTrans As SqlClient.SqlTransaction

        Dim listaDevize As List(Of DevizeSituatiiPlataRow) = e.Argument

        myconn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        myconn.Open()
        ' The transaction is passed to every helper and query below so that all of them share the
        ' same commit or rollback.
        myTrans = myconn.BeginTransaction

        Try
            Dim codDecont As Long
            Dim codStructuraDecont As Long
            For Each devizDateSP As DevizeSituatiiPlataRow In listaDevize
                ' Rows marked as attached get a decont that is created or reused and then updated.
                ' Rows not attached but still linked to a decont are detached in the Else branch.
                If devizDateSP.AtasatDecont Then
                    If IsDBNull(devizDateSP.Item("codStructuraDecont")) Then
                        ' With no decont yet, Nivel chooses the creator: 1001 creates a deviz
                        ' decont and 1008 creates an equipment decont, both tied to
                        ' _ConfigurareSP_codSituatiePlata and _ConfigurareSP_dataSP.
                        Select Case devizDateSP.Nivel
                            Case 1001
                                codDecont = frmSituatiiPlata.AtasareCreareDecontDeviz(_ConfigurareSP_codSituatiePlata, devizDateSP.codStructura, myconn, myTrans, _ConfigurareSP_dataSP)
                            Case 1008
                                codDecont = frmSituatiiPlata.AtasareCreareDecontEchipament(_ConfigurareSP_codSituatiePlata, devizDateSP.codStructura, myconn, myTrans, _ConfigurareSP_dataSP)
                        End Select
                    Else
                        codDecont = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" + devizDateSP.Item("codStructuraDecont").ToString, myconn, myTrans))
                    End If

                    ' The decont's own Structura code is read back from codDecont because a newly
                    ' created decont has no codStructuraDecont in the row yet. Every update below
                    ' is keyed on this value.
                    codStructuraDecont = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Decont WHERE codDecont=" & codDecont, myconn, myTrans))

                    ' The recapitulation is rewritten only for Nivel 1001 rows whose
                    ' SchimbatRecapitulatiaDecont flag is set and whose recapitulation text is
                    ' present. Both the code and the name go to Structura before the decont link
                    ' is updated.
                    If Not devizDateSP.IsSchimbatRecapitulatiaDecontNull AndAlso devizDateSP.SchimbatRecapitulatiaDecont AndAlso Not devizDateSP.IsRecapitulatiaDecontNull AndAlso devizDateSP.Nivel = 1001 Then
                        utilDB.executeNonQuery("UPDATE Structura SET codRecapitulatie=" + devizDateSP.codRecapitulatieDecont.ToString + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                        utilDB.executeNonQuery("UPDATE Structura SET DenumireRecapitulatie='" + utilDB.OptimizareStrForSql(devizDateSP.RecapitulatiaDecont, True) + "' WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                        ConfigurareSP_AtasareRecapitulatieLaDecont(codDecont, Optim.getLongValue(devizDateSP.codRecapitulatieDecont), utilDB.OptimizareStrForSql(devizDateSP.RecapitulatiaDecont, True), myconn, myTrans)
                    End If

                    If Not devizDateSP.IsTVADecontNull Then
                        ' TVA, CursEuro and DataCurs are each written to both Structura and Decont
                        ' for the same codStructura, so the two tables stay in step. A null column
                        ' skips its pair of updates and leaves the stored values as they were.
                        utilDB.executeNonQuery("UPDATE Structura SET TVA=" + utilDB.VirgulaInPunctDec(devizDateSP.TVADecont) + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                        utilDB.executeNonQuery("UPDATE    Decont SET TVA=" + utilDB.VirgulaInPunctDec(devizDateSP.TVADecont) + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                    End If

                    If Not devizDateSP.IsCursEuroDecontNull Then
                        utilDB.executeNonQuery("UPDATE Structura SET Curseuro=" + utilDB.VirgulaInPunctDec(devizDateSP.CursEuroDecont) + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                        utilDB.executeNonQuery("UPDATE    Decont SET Curseuro=" + utilDB.VirgulaInPunctDec(devizDateSP.CursEuroDecont) + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                    End If

                    If Not devizDateSP.IsDataCursDecontNull Then
                        utilDB.executeNonQuery("UPDATE Structura SET DataCurs=" + Optim.DataInString(devizDateSP.DataCursDecont) + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                        utilDB.executeNonQuery("UPDATE    Decont SET DataCurs=" + Optim.DataInString(devizDateSP.DataCursDecont) + " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                    End If

                    If Not devizDateSP.IsTipActualizareNull AndAlso Not devizDateSP.IsTipDecontNull Then
                        ' TipDecont is written only when both TipActualizare and TipDecont are
                        ' present in the row.
                        utilDB.executeNonQuery("UPDATE    Decont SET TipDecont=" & devizDateSP.Item("TipDecont").ToString & " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)
                    End If

                    ' For TipDecont 1, the salary, energy and fuel prices go to Decont from the
                    ' *Decont columns and to Link_Decont_Deviz from the *Deviz columns. A null
                    ' source column goes through Optim.getDecimalValue before formatting.
                    If Not devizDateSP.IsTipDecontNull AndAlso devizDateSP.TipDecont = 1 Then
                        utilDB.executeNonQuery(" UPDATE    Decont SET   " & _
                                                                    "SalariuMediu=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("SalariuMediuDecont"))) & _
                                                                    ", PretEnergie=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("PretEnergieDecont"))) & _
                                                                    ", PretCarburant=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("PretCarburantDecont"))) & _
                                                                " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)


                        utilDB.executeNonQuery(" UPDATE    Link_Decont_Deviz SET   " & _
                                                                    "SalariuMediu=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("SalariuMediuDeviz"))) & _
                                                                    ", PretEnergie=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("PretEnergieDeviz"))) & _
                                                                    ", PretCarburant=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("PretCarburantDeviz"))) & _
                                                                " WHERE codDecont=" & codDecont, myconn, myTrans)
                    End If
                    ' For TipDecont 2, the index date and index values go to Decont, including the
                    ' energy and transport percentages. Link_Decont_Deviz receives the matching
                    ' *Deviz values without the percentages.
                    If Not devizDateSP.IsTipDecontNull AndAlso devizDateSP.TipDecont = 2 Then
                        utilDB.executeNonQuery(" UPDATE    Decont SET   " & _
                                                                    "DataIndiceTotal=" & Optim.DataInString(devizDateSP.Item("DataIndiceTotalDecont")) & _
                                                                    ", ValoareIndiceTotal=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ValoareIndiceTotalDecont"))) & _
                                                                    ", ValoareIndiceTotalEnergie=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ValoareIndiceTotalEnergieDecont"))) & _
                                                                    ", ValoareIndiceTotalCarburant=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ValoareIndiceTotalCarburantDecont"))) & _
                                                                    ", ProcentEnergieElectrica=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ProcentEnergieElectrica"))) & _
                                                                    ", ProcentTransport=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ProcentTransport"))) & _
                                                                " WHERE codStructura=" & codStructuraDecont, myconn, myTrans)

                        utilDB.executeNonQuery(" UPDATE    Link_Decont_Deviz SET   " & _
                                                                    "DataIndiceTotal=" & Optim.DataInString(devizDateSP.Item("DataIndiceTotalDeviz")) & _
                                                                    ", ValoareIndiceTotal=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ValoareIndiceTotalDeviz"))) & _
                                                                    ", ValoareIndiceTotalEnergie=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ValoareIndiceTotalEnergieDeviz"))) & _
                                                                    ", ValoareIndiceTotalCarburant=" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(devizDateSP.Item("ValoareIndiceTotalCarburantDeviz"))) & _
                                                                " WHERE codDecont=" & codDecont, myconn, myTrans)
                    End If

                    If Not devizDateSP.IsNecesarSetareCantitatiDecontateArticolNull AndAlso devizDateSP.NecesarSetareCantitatiDecontateArticol Then
                        ConfigurareSP_SetareCantitatiDecontate(codDecont, devizDateSP, myconn, myTrans)
                    End If
                Else
                    ' Detaching removes the payment-situation link and moves the decont's
                    ' Structura row under parent code -666. The decont record itself is not
                    ' deleted here.
                    If Not IsDBNull(devizDateSP.Item("codStructuraDecont")) Then
                        utilDB.executeNonQuery("DELETE FROM Link_SituatiiPlata_Decont WHERE codStructuraDecont=" + devizDateSP.Item("codStructuraDecont").ToString, myconn, myTrans)
                        utilDB.executeNonQuery("UPDATE Structura SET codParinte=" & -666 & " WHERE codStructura=" & devizDateSP.Item("codStructuraDecont").ToString, myconn, myTrans)
                    End If
                End If
                ' ReportProgress throws unless WorkerReportsProgress is True, so it is set right
                ' before each report.
                bgwConfigurareSP.WorkerReportsProgress = True
                ' The percentage uses the row's position before it is processed. With 4 rows it
                ' reports 0, 25, 50 and 75, so the bar never reaches 100 from here. With 3 rows,
                ' index 2 gives 66.67, which CInt rounds to 67.
                bgwConfigurareSP.ReportProgress(CInt((listaDevize.IndexOf(devizDateSP) * 100) / listaDevize.Count))
            Next
            myTrans.Commit()
        Catch ex As Exception
            bgwConfigurareSP.WorkerReportsProgress = True
            ' Any exception goes to the UI thread as progress -1 with the full exception text in
            ' UserState. No exception leaves DoWork, so RunWorkerCompleted still runs its normal
            ' path after a failed save.
            bgwConfigurareSP.ReportProgress(-1, "Eroare: " + vbCrLf + vbCrLf + ex.ToString)
        Finally
            Try
                ' Rollback runs in every case. After a successful Commit it throws and the empty
                ' Catch swallows that, so only an uncommitted transaction is actually undone.
                myTrans.Rollback()
            Catch
            End Try
            myconn.Close()
        End Try
    End Sub

    Private Sub Handler_bgwConfigurareSP_ProgressChanged(ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' -1 is the error marker set by DoWork. Every other value is a 0–99 percentage that fits
        ' the progress bar's default range.
        If e.ProgressPercentage = -1 Then
            MessageBox.Show(e.UserState.ToString, "eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            pbrConfigurareSP.Value = e.ProgressPercentage
        End If
    End Sub

    Private Sub Handler_bgwConfigurareSP_RunWorkerCompleted()
        pbrConfigurareSP.Visible = False
        ' The save button is disabled after every run, including a failed one.
        tsbtnConfigurareSP_Salvare.Enabled = False

        frmConfigurareSituatiePlata_salvareVizibilitateColoane()

        ' With automatic calculation on, the decont values are recalculated and the node gets
        ' image 26. Otherwise InvestitieCalculata is cleared in the database and the node gets
        ' image 27.
        If SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.CalculAutomatInvestitieActivat) Then
            recalculareValoareStructuraDecontat(False)
            trvInvestitii.getNod(_ConfigurareSP_codSituatiePlata).DataSource.ImageIndex = 26
            trvInvestitii.getNod(_ConfigurareSP_codSituatiePlata).DataSource.SelectedImageIndex = 26
        Else
            ' This update runs on its own connection, outside the worker's transaction, which has
            ' already ended by this point.
            Dim sqlQuery As String = "UPDATE Structura SET InvestitieCalculata=CAST(0 AS BIT) WHERE codStructura=" & _ConfigurareSP_codSituatiePlata

            utilDB.executeNonQuery(sqlQuery)
            trvInvestitii.getNod(_ConfigurareSP_codSituatiePlata).DataSource.ImageIndex = 27
            trvInvestitii.getNod(_ConfigurareSP_codSituatiePlata).DataSource.SelectedImageIndex = 27
        End If

        ' If a node was queued for selection after the save, the tree selects it. Otherwise the
        ' same payment situation is reinitialized so the grid shows the saved state.
        If _codNodDeSelectatDupaSalvareDecont <> 0 Then
            trvInvestitii.selectNod(_codNodDeSelectatDupaSalvareDecont, False)
        Else
            ItializareSituatiePlata(_ConfigurareSP_codSituatiePlata)
        End If

    End Sub
#End Region

    ''' <summary>
    ''' On any mouse button, a click on an unselected cell clears the selection and selects only
    ''' that cell, so the context menu acts on the clicked cell. A click inside an existing
    ''' selection keeps the selection. Users without the MeniuGridInvestitii right get no context
    ''' menu.
    ''' </summary>
    Private Sub Handler_dgvConfigurareSP_CellMouseDown(ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If clsDrepturiAplicatie.drepturiAplicatie.MeniuGridInvestitii Then
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                If Not dgvConfigurareSP.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected Then
                    For Each dc As DataGridViewCell In dgvConfigurareSP.SelectedCells
                        dc.Selected = False
                    Next
                    dgvConfigurareSP.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
                End If
            End If
            dgvConfigurareSP.ContextMenuStrip = cmsConfigurareSP_Optiuni
        Else
            dgvConfigurareSP.ContextMenuStrip = Nothing
        End If
    End Sub

    Private Sub Handler_dgvConfigurareSP_CurrentCellChanged()
        If Not dgvConfigurareSP.CurrentCell Is Nothing Then
            If dgvConfigurareSP.CurrentCell.RowIndex >= 0 Then
                ' The bound DataRowView is unwrapped to the typed row. The outer DirectCast
                ' repeats the same type.
                Dim dateRand As DevizeSituatiiPlataRow = DirectCast(DirectCast(DirectCast(dgvConfigurareSP.CurrentCell.OwningRow.DataBoundItem, DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow), dsMeniuInvestitii.DevizeSituatiiPlataRow)
                ' Nivel picks the structure whose reports are shown: an attached deviz or
                ' equipment row (1001/1008) uses its decont, level 100 uses the payment situation
                ' itself, and anything else uses 0.
                Select Case dateRand.Nivel
                    Case 1008, 1001
                        If dateRand.AtasatDecont AndAlso Not dateRand.IscodStructuraDecontNull Then
                            _codStructuraFillRapoarte = dateRand.codStructuraDecont
                        Else
                            _codStructuraFillRapoarte = 0
                        End If
                    Case 100
                        _codStructuraFillRapoarte = _ConfigurareSP_codSituatiePlata
                    Case Else
                        _codStructuraFillRapoarte = 0
                End Select

                ' Enabling the timer leaves the reports refresh to TimerFillGridRapoarte instead
                ' of running it on every cell change.
                TimerFillGridRapoarte.Enabled = True
            End If
        End If
    End Sub



    Private Sub Handler_tsbtnConfigurareSP_AutosizeColoane_Click()

        Dim latimeColoana As Integer
        For Each coloana As DataGridViewColumn In dgvConfigurareSP.Columns
            ' Each column is auto-sized to its content, then capped at two thirds of the grid
            ' width. With a 900-pixel grid, a column that auto-sizes to 750 is set to 600.
            dgvConfigurareSP.AutoResizeColumn(coloana.Index, DataGridViewAutoSizeColumnMode.AllCells)
            latimeColoana = coloana.Width
            If latimeColoana > CInt((dgvConfigurareSP.Width * 2) / 3) Then latimeColoana = CInt((dgvConfigurareSP.Width * 2) / 3)
            coloana.Width = latimeColoana
        Next
    End Sub

    Private Sub Handler_tsbtnConfigurareSP_Salvare_Click()
        ConfigurareSP_salvare()
    End Sub



    Private Sub Handler_ConfigurareSP_EditareAvansata_Click()
        ' SelectedRows holds only fully selected rows, so cells selected one by one open nothing.
        For Each dgvRand As DataGridViewRow In dgvConfigurareSP.SelectedRows
            Dim dateRand As DevizeSituatiiPlataRow = DirectCast(DirectCast(dgvRand.DataBoundItem, DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)

            If dateRand.AtasatDecont Then
                Select Case dateRand.Nivel
                    Case 1001
                        If dateRand.AtasatDecont Then
                            Dim codStructuraDecont As Long = Optim.getLongValue(dateRand.Item("codStructuraDecont"))
                            ' Deviz rows (1001) open the decont editor through DeschidereDecont,
                            ' which applies the lock checks first.
                            DeschidereDecont(codStructuraDecont, dateRand.DevizeOfertate.Trim)
                        End If
                    Case 1008
                        ' Equipment rows (1008) open the equipment attachment form for the row's
                        ' decont structure, as a child of the same MDI parent.
                        Dim frmAtasare As frmAtasareEchipamente = frmAtasareEchipamente.getInstance(Optim.getLongValue(dateRand.Item("codStructuraDecont")), _tipFereastra, False)
                        frmAtasare.MdiParent = Me.MdiParent
                        frmAtasare.Show()
                        frmAtasare.BringToFront()
                End Select
            End If
        Next
    End Sub


    ''' <summary>
    ''' Decides whether the decont opens editable, read-only or not at all, and locks it for the
    ''' current user when it opens editable. It then resolves codDecont from the structure code and
    ''' shows the editor.
    ''' </summary>
    Private Sub DeschidereDecont(ByVal codStructuraDecont As Long, ByVal Denumire As String)
        Dim codDecont As Long
        Dim frmDeviz As frmDeviz

        Dim modCitire As Boolean = False
        Select Case Utilizatori.DevizBlocat(codStructuraDecont)
            ' If the deviz is locked by another user, or locked while the current user is an
            ' admin, the user picks an action. Retry calls this method again from the start and
            ' returns, so the lock is re-evaluated each time.
            Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                Dim actiuneDeftuna As String = decizieActiuneDevizBlocat(codStructuraDecont, Denumire)
                Select Case True
                    Case actiuneDeftuna = Retry
                        DeschidereDecont(codStructuraDecont, Denumire)
                        Exit Sub
                    Case actiuneDeftuna = ContinueAndDeblock
                        ' Continuing with unlock takes the lock for the current user and opens the
                        ' editor editable.
                        Utilizatori.BlocareDeviz(codStructuraDecont.ToString)
                    Case actiuneDeftuna = ContinueReadOnly
                        modCitire = True
                    Case Else
                        Exit Sub
                End Select
            Case Else
                Dim observatii As String = String.Empty
                ' If the deviz is not locked by a user, a locked price base still forces a choice:
                ' Yes opens read-only and No cancels. Only when the price base is not locked is
                ' the deviz locked for the current user.
                If Structura.Blocata(Structura.AreBazaPretBlocata(codStructuraDecont, observatii)) Then
                    Select Case MessageBox.Show(Structura.msgDeschidereDecontDeschisBazaPret(observatii), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        Case Windows.Forms.DialogResult.Yes
                            modCitire = True
                        Case Windows.Forms.DialogResult.No
                            Exit Sub
                    End Select
                Else
                    Utilizatori.BlocareDeviz(codStructuraDecont.ToString)
                End If
        End Select


        codDecont = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructuraDecont))

        ' The editor instance comes from frmDeviz.getInstance with the decont code, the Decont
        ' editor type and the read-only flag chosen above.
        frmDeviz = frmDeviz.getInstance(codDecont, enum_TipEditor.Decont, modCitire)
        frmDeviz.MdiParent = Me.MdiParent
        frmDeviz.Show()
        frmDeviz.BringToFront()

    End Sub



    Private Sub Handler_tsmiSecuritate_SetareDrepturi_Click()
        Dim nodSelectat As DataSourceTreeNode = Me.trvInvestitii.SelectedDataSourceNode


        ' The rights dialog is modal, so the icon refresh below runs only after it closes, when
        ' the node's rights may have changed.
        Dim frmSetariUtilizatorInvestitie As New frmUtilizatoriInvestitie(nodSelectat.codNod, nodSelectat.Text)
        frmSetariUtilizatorInvestitie.ShowDialog()

        SeteazaIconInvestitie(nodSelectat)


    End Sub

    Private Sub Handler_tsmiSecuritate_FinalizareInvestitie_Click()
        ' Finalizing first runs the compensation diagnosis on the selected node and continues only
        ' if Analizare(True) returns True. Definalizing skips this check.
        diagnostician = New DiagnozaInvestitie(enum_DomeniuValidare.DiagnoseCompensari, trvInvestitii.GetCodNod)
        If diagnostician.Analizare(True) Then
            FinalizareDefinalizareStructura(True)
        End If
    End Sub

    Private Sub Handler_tsmiSecuritate_DefinalizareInvestitie_Click()

        FinalizareDefinalizareStructura(False)
    End Sub

    Private Sub FinalizareDefinalizareStructura(ByVal finalizare As Boolean)
        Dim codStructura As Long = trvInvestitii.GetCodNod
        ' Structures locked by another user or by GarneTo cannot change state. Every other case
        ' still needs the current user's password again.
        Select Case Utilizatori.StructuraBlocata(codStructura, False, String.Empty)
            Case Utilizatori.enum_RestrictieStructura.BlocatDeAltul, Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                MessageBox.Show("Drepturile dumneavoastra de acces nu va permit modificarea starii investitiei", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Else
                Dim CodAccesApp As Integer
                ' The stored user name is decrypted and the password is asked for again. Only a
                ' correct password changes the finalized state and reloads the current tree node.
                If frmLoginApp.checkUserPassword(Utilizatori.decriptare(CStr(Utilizatori.InfoUser("User"))), CodAccesApp) Then
                    Structura.SetFinalizat(codStructura, finalizare)
                    reincarcareNodCurentTree()
                End If
        End Select

    End Sub

#End Region
#End Region
End Class
