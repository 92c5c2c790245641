' Copies the option values chosen on this form into the shared SetariFormatare settings, and wires
' the form's buttons and grids to that work. btnOK and btnApply both call salvare, and only OK
' then closes the form. The color grid paints its three color cells from each bound row's
' integers. Moving to another row copies those colors onto the three background panels, and
' SetareProprietatiControale stores the panels' colors as the window and table backgrounds. Edits
' in either grid enable Apply, and other buttons start database code indexing, code checks and
' diagnosis configuration.
Imports Garneto.Utilitare
Imports System.Data.SqlClient
Partial Public Class frmOptiuniAplicatie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each control into its SetariFormatare member. Where a combo's SelectedIndex is stored,
    ''' the order of the combo's items decides the stored number.
    ''' </summary>
    Private Sub SetareProprietatiControale()

        SetariFormatare.Fereastra_Initiala = cmbFereastraInitiala.SelectedIndex

        ' Only index 1 turns warnings off. Any other index, including -1 when nothing is selected,
        ' stores False.
        SetariFormatare.Mesaje_de_avertizare_inactive = (cmbTipMesajeAvertizare.SelectedIndex = 1)

        SetariFormatare.CereConfirmareInchidereAplicatie = chkCereConfirmareInchidereAplicatie.Checked

        SetariFormatare.EliberareProgramInchidereAplicate_DePeLicentaServer = chkEliberareProgramDePeHasp_NET50.Checked

        SetariFormatare.CodResurse = chkCodResurse.Checked

        SetariFormatare.PermiteSimboluriAlfanumerice = cbPermiteSimboluriAlfanumerice.Checked

        ' When autosave is unchecked the stored minute count is 0, whatever the numeric box still
        ' shows.
        If chkSaveAutomatDeviz.Checked Then
            SetariFormatare.NrMinuteSaveAutomatDeviz = txtIntervalSaveDev.Value
        Else
            SetariFormatare.NrMinuteSaveAutomatDeviz = 0
        End If
        If chkTimpAdaugareExpert.Checked Then
            ' The box holds seconds and the setting holds milliseconds, so 5 becomes 5000.
            ' Unchecked stores 0.
            SetariFormatare.IntervalAdaugareExpertMilisecunde = txtDelayAdaugareExpert.Value * 1000
        Else
            SetariFormatare.IntervalAdaugareExpertMilisecunde = 0
        End If
        ' If the undo combo shows non-numeric text, index 0 stores -1 and any other index stores
        ' 0. Numeric text such as "20" is parsed to 20.
        If Not IsNumeric((cmbUndo.Text)) Then
            If cmbUndo.SelectedIndex = 0 Then
                SetariFormatare.NrPuncteUndoSalvate = -1
            Else
                SetariFormatare.NrPuncteUndoSalvate = 0
            End If
        Else
            SetariFormatare.NrPuncteUndoSalvate = Optim.getIntegerValue(cmbUndo.Text)
        End If

        SetariFormatare.AddArt_BufferPermanent = chkAddArt_BufferPermanent.Checked
        SetariFormatare.AddArt_Provenienta_Art_NC = chkAddArt_Provenienta_Art_NC.Checked

        ' The stored decimal count is the selected position itself, so choosing index 3 stores 3.
        SetariFormatare.NumarZecimaleCantitate = cmbZecCant.SelectedIndex
        SetariFormatare.NumarZecimalePretUnitar = cmbZecPU.SelectedIndex
        SetariFormatare.NumarZecimalePretTotal = cmbZecTotal.SelectedIndex
        SetariFormatare.NumarZecimaleCursEuro = cmbZecCurs.SelectedIndex

        SetariFormatare.StergereArticoleGenericeDinDeviz = cmbTipStergereAG.SelectedIndex

        SetariFormatare.CuloarePretNou = pretNouPanel.BackColor
        SetariFormatare.CuloarePretManual = pretManualPanel.BackColor
        SetariFormatare.CuloarePretBazaPret = pretBazaPretPanel.BackColor
        SetariFormatare.CuloarePretReferinta = pretReferintaPanel.BackColor
        SetariFormatare.CuloarePretOferta = pretOfertaPanel.BackColor
        SetariFormatare.CuloarePretImport = pretImportPanel.BackColor

        SetariFormatare.PretManual_Furnizor = cmbFurnizorResurse.Text
        SetariFormatare.PretManual_FurnizorEchipamente = cmbFurnizorEchipamente.Text
        SetariFormatare.PretManual_ModificareFurnizor = chkBifaParteneriResurse.Checked
        SetariFormatare.PretManual_ModificareFurnizorEchipamente = chkBifaParteneriEchipamente.Checked
        SetariFormatare.PretManual_ModificareDataPret = chkBifaDataResurse.Checked
        SetariFormatare.PretManual_ModificareDataPretEchipamente = chkBifaDataEchipamente.Checked
        SetariFormatare.PretManual_tipSetDataPret = cmbTipDataResurse.SelectedIndex
        SetariFormatare.PretManual_tipSetDataPretEchipamente = cmbTipDataEchipamente.SelectedIndex
        SetariFormatare.PretManual_DataPret = dtpDataResurse.Value
        SetariFormatare.PretManual_DataPretEchipamente = dtpDataEchipamente.Value

        SetariFormatare.Afiseaza_WBS = chkWBS.Checked

        SetariFormatare.FontTabele = txtExempluFormatariGrid.Font

        SetariFormatare.CuloareFundalFereastraAplicatie = pnlFundalAplicatieGeneral.BackColor
        SetariFormatare.CuloareFundalTabeleEditabil = pnlFundalAplicatieEditabil.BackColor
        SetariFormatare.CuloareFundalTabeleReadOnly = pnlFundalAplicatieReadOnly.BackColor

        SetariFormatare.InaltimeButonBara = cmbInaltimeButoane.Text
        SetariFormatare.AfiseazaTextButonBara = chkAfiseazaTextButoane.Checked

        SetariFormatare.numarZecimaleACAD = cmbZecimaleAcad.SelectedIndex
        SetariFormatare.insertUltimOperatorAcad = ckbInsertUltimOperator.Checked
        SetariFormatare.SelectAcadEntitateUnClick = ckbSelectEntitateLaClick.Checked
        SetariFormatare.tipFormatareACAD = cmbTipTextACAD.Text

    End Sub

    ''' <summary>
    ''' OK saves and closes the form, while Apply saves and leaves it open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        salvare()
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        salvare()
    End Sub

    ''' <summary>
    ''' Recolors the row before every paint, so the cells match the bound values after scrolling or
    ''' re-sorting.
    ''' </summary>
    Private Sub dgvSetariCuloare_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvSetariCuloare.RowPrePaint
        paintRow(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Fundal, Needitabil and Editabil are read as ARGB integers. For example, -1 gives opaque
    ''' white. Cells are found by column name, so the columns must keep those names.
    ''' </summary>
    Private Sub paintRow(ByVal i As Integer)
        Dim gvRow As DataGridViewRow = dgvSetariCuloare.Rows(i)
        ' The grid must be bound through a DataView over SetariCuloare rows, or this cast fails.
        Dim row As dsOptiuniAplicatie.SetariCuloareRow = CType(CType(gvRow.DataBoundItem, DataRowView).Row, dsOptiuniAplicatie.SetariCuloareRow)

        gvRow.Cells.Item(dgSetariCuloare_Aplicatie.Name).Style.BackColor = System.Drawing.Color.FromArgb(row.Fundal)
        gvRow.Cells.Item(dgSetariCuloare_Needitabil.Name).Style.BackColor = System.Drawing.Color.FromArgb(row.Needitabil)
        gvRow.Cells.Item(dgSetariCuloare_Editabil.Name).Style.BackColor = System.Drawing.Color.FromArgb(row.Editabil)

    End Sub

    Private Sub dgvSetariCuloare_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSetariCuloare.CurrentCellChanged
        ' CurrentRow can be Nothing while the grid rebinds. The stored index stops the panels from
        ' being reset when the current cell only moves within the same row.
        If dgvSetariCuloare.CurrentRow IsNot Nothing AndAlso _
            _valoareVecheCurrentRow <> dgvSetariCuloare.CurrentRow.Index Then

            ' The row is painted first so that the Style.BackColor values read below are set, even
            ' if the row has not been painted yet.
            paintRow(dgvSetariCuloare.CurrentRow.Index)

            pnlFundalAplicatieGeneral.BackColor = dgvSetariCuloare.CurrentRow.Cells.Item(dgSetariCuloare_Aplicatie.Name).Style.BackColor
            pnlFundalAplicatieReadOnly.BackColor = dgvSetariCuloare.CurrentRow.Cells.Item(dgSetariCuloare_Needitabil.Name).Style.BackColor
            pnlFundalAplicatieEditabil.BackColor = dgvSetariCuloare.CurrentRow.Cells.Item(dgSetariCuloare_Editabil.Name).Style.BackColor

            btnApply.Enabled = True
            ' Remembers the applied row so that the next change within this row is ignored.
            _valoareVecheCurrentRow = dgvSetariCuloare.CurrentRow.Index
        End If
    End Sub


    ''' <summary>
    ''' Runs IndexareCoduriHasp on a new connection inside one transaction, which is committed after
    ''' the call returns.
    ''' </summary>
    Private Sub btnTmpUpdateCoduri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTmpUpdateCoduri.Click
        Dim cn As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        Dim tr As SqlTransaction = cn.BeginTransaction
        updateDBClient.IndexareCoduriHasp(cn, tr, True)
        tr.Commit()
        cn.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        clsGetCod.getCodIntre50mil_100mil()
    End Sub

    Private Sub btnCheckCoerenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckCoerenta.Click
        clsGetCod.CheckDiferentaCoduri(False)
    End Sub

    Private Sub btnTmpConfigurareDiagnoza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTmpConfigurareDiagnoza.Click
        Garneto.Diagnoza.DiagnozaInvestitie.ConfigurareDiagnoza()
    End Sub

    Private Sub btnCalculAutomatInvestitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub dgvSelectieCalculAutomat_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSelectieCalculAutomat.CellContentClick
        ' RowIndex -1 is the header row. Only clicks in the CalculAutomat column toggle the flag.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = dgcolCalculAutomat_CalculAutomat.Index Then
            Dim row As dsDeviz.SelectareCalculAutomatRow = CType(CType(dgvSelectieCalculAutomat.Rows.Item(e.RowIndex).DataBoundItem, DataRowView).Row, dsDeviz.SelectareCalculAutomatRow)
            ' Flips the flag on the bound data row directly and enables Apply so the change can be
            ' saved.
            row.CalculAutomat = Not row.CalculAutomat
            btnApply.Enabled = True
        End If
    End Sub
End Class
