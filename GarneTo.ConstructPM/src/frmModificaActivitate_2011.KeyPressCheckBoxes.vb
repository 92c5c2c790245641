' Event handlers for editing one activity or several at once. Key filters limit numeric boxes to
' digits and one comma. Checkboxes enable the field they govern. Duration fields convert between
' hours and days using the project's standard hours per day. The Back and Forward buttons walk
' parallel lists of activity IDs and Gantt grid cells, saving the current activity before loading
' the next one. A background worker also runs the save, reporting progress to the progress window
' on _frmAct, while the inchid, adaugare and cbOpen values decide whether the form may close.
Imports System.ComponentModel
Imports ICSharpCode.SharpZipLib.Zip
Imports GarneTo.PMClase
Imports PlexityHide

Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class frmModificaActivitate_2011
    Inherits System.Windows.Forms.Form

#Region "declaratii programator"



#End Region

    ''' <summary>
    ''' Converts txtDurata between units. Index 0 treats the text as hours and turns it into days by
    ''' dividing by numarOreStandard and rounding up; any other index multiplies days into hours.
    ''' With 8 standard hours, index 0 turns 20 into Ceiling(2.5) = 3, and index 1 turns 3 into 24
    ''' while ValDur stays 3. ValDur is therefore always in days when it reaches SetareDataSfarsit.
    ''' </summary>
    Private Sub cmbAleg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ValDur As Integer
        If Not act Is Nothing Then
            If cmbAleg.SelectedIndex = 0 Then
                ' The text takes part in arithmetic through implicit conversion, so empty or
                ' non-numeric text throws an InvalidCastException here.
                txtDurata.Text = (Math.Ceiling(txtDurata.Text / _ds.Proiect(0).numarOreStandard)).ToString
                ValDur = txtDurata.Text
            Else
                txtDurata.Text = (Math.Ceiling(txtDurata.Text * _ds.Proiect(0).numarOreStandard)).ToString
                ValDur = Math.Ceiling(txtDurata.Text / _ds.Proiect(0).numarOreStandard)
            End If
            dtpDataSfarsit.Value = act.SetareDataSfarsit(dtpDataInceput.Value, ValDur, True)
        Else
            ' With no single activity in act, each ID in _lstIdActivitati is loaded and its end
            ' date computed in turn; the picker ends up holding the value from the last activity
            ' in the list.
            For i As Integer = 0 To _lstIdActivitati.Count - 1
                Dim idAct As Long = _lstIdActivitati.Item(i)
                Dim auxAct As Activitate = Activitate.GetActivitate(idAct, True, _ds.Activitate, True, True)
                ' Here the duration is the text converted with CInt, without the hours-to-days
                ' step used in the branch above.
                dtpDataSfarsit.Value = auxAct.SetareDataSfarsit(dtpDataInceput.Value, CInt(txtDurata.Text), True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Allows control keys and digits. A comma is allowed only while the box holds none yet, so
    ''' typing a second comma into "12,5" is refused. Any other key shows the warning and is
    ''' discarded by setting e.Handled.
    ''' </summary>
    Private Sub txtEchipa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-single-comma rule, wired through Handles to the duration, worker-count and
    ''' quantity boxes.
    ''' </summary>
    Private Sub txtTotalManopera_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDurata.KeyPress, txtNumarMuncitoriNecesar.KeyPress, txtCantitate.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txtEchipa_KeyPress; it has no Handles clause.
    ''' </summary>
    Private Sub txtEchipe_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txtEchipa_KeyPress; it has no Handles clause.
    ''' </summary>
    Private Sub txtIndice_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txtEchipa_KeyPress; it has no Handles clause.
    ''' </summary>
    Private Sub txtEchipeI_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txtEchipa_KeyPress; it has no Handles clause.
    ''' </summary>
    Private Sub txtIndiceI_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Derives the duration from total labour hours divided by the worker count, rounded up. With
    ''' 100 hours and 3 workers the result is Ceiling(33.33) = 34 hours. Index 0 of cmbAleg then
    ''' shows Ceiling(34 / 8) = 5 days for an 8-hour day, while other indexes show 34.
    ''' </summary>
    Private Sub bGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDurata.Click
        If txtNumarMuncitoriNecesar.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti numarul muncitorilor din echipa.", "", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If txtTotalOreManoperaNecesare.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti totalul orelor de manopera necesare.", "", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        ' A zero worker count is refused before the division below. CInt also throws on text it
        ' cannot parse.
        If CInt(txtNumarMuncitoriNecesar.Text.Trim) = 0 Then
            MessageBox.Show("Numarul de muncitori nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        ' The division uses the TotalManopera and NumarMuncitoriNecesar properties, not the text
        ' boxes checked above. The string from DecimalToString is converted back to Decimal by the
        ' assignment.
        Dim nr As Decimal = PMClase.Utils.DecimalToString(Math.Ceiling(TotalManopera / NumarMuncitoriNecesar))

        If cmbAleg.SelectedIndex = 0 Then
            txtDurata.Text = (Math.Ceiling(nr / _ds.Proiect(0).numarOreStandard)).ToString
        Else
            txtDurata.Text = nr.ToString
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetNecesarManopera.Click
        recalculareManoperaNecesara()
    End Sub

    ''' <summary>
    ''' Counts the resources of act whose TipResursa is 2 and writes the count both to the activity
    ''' and to the form property. It needs act to be loaded.
    ''' </summary>
    Private Sub btnGetNumarMuncitoriNecesar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetNumarMuncitoriNecesar.Click
        Dim nr As Integer = 0
        For i As Integer = 0 To act.Resurse.Count - 1
            If act.Resurse(i).TipResursa = 2 Then
                nr = nr + 1
            End If
        Next
        ' An activity with no such resources still gets one worker, so later divisions by the
        ' worker count never see zero.
        If nr = 0 Then nr = 1
        act.NumarMuncitoriNecesari = nr
        Me.NumarMuncitoriNecesar = nr
    End Sub

    ''' <summary>
    ''' Each of these checkbox handlers enables only the control it names, so a field can be typed
    ''' into only while its box is ticked.
    ''' </summary>
    Private Sub cbDurata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDurata.CheckedChanged
        txtDurata.Enabled = cbDurata.Checked
    End Sub

    Private Sub cbProc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProc.CheckedChanged
        dudProcent.Enabled = cbProc.Checked
    End Sub

    Private Sub cbDI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI.CheckedChanged
        dtpDataInceput.Enabled = cbDI.Checked
    End Sub

    Private Sub cbDS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDS.CheckedChanged
        dtpDataSfarsit.Enabled = cbDS.Checked
    End Sub

    ''' <summary>
    ''' Having any DataError handler, even an empty one, keeps DataGridView from showing its default
    ''' error dialog for bad cell values.
    ''' </summary>
    Private Sub dgvCampuri_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvCampuri.DataError

    End Sub

    Private Sub cbMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMan.CheckedChanged
        txtTotalOreManoperaNecesare.Enabled = cbMan.Checked
    End Sub


    Private Sub cbMunc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMunc.CheckedChanged
        txtNumarMuncitoriNecesar.Enabled = cbMunc.Checked
    End Sub


    Private Sub cbCantitate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCantitate.CheckedChanged
        txtCantitate.Enabled = cbCantitate.Checked
    End Sub


    Private Sub cbUM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUM.CheckedChanged
        txtUM.Enabled = cbUM.Checked
    End Sub

#Region "Stringuri"
    ''' <summary>
    ''' Same digit-and-single-comma filter, for valTextBox.
    ''' </summary>
    Private Sub valTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valTextBox.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Declared WithEvents so tbCur_KeyPress can list it in a Handles clause. The same handler is
    ''' also attached at run time to the grid's editing control.
    ''' </summary>
    Private WithEvents tbCur As TextBox

    ''' <summary>
    ''' The grid reuses its editing control between cells, so the handler is removed first to avoid
    ''' stacking duplicate subscriptions. It is re-added only while rbtNumeric is checked, which
    ''' leaves non-numeric values free of the filter.
    ''' </summary>
    Private Sub dgvCampuri_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvCampuri.EditingControlShowing
        ' aici e varianta generala; daca iti convine ceva mai concret gasesti exemple - destule - si in MSDN
        ' dar e deja OverKill pentru exemplul asta!
        RemoveHandler dgvCampuri.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        If rbtNumeric.Checked = True Then
            AddHandler dgvCampuri.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        End If
    End Sub

    Private Sub tbCur_KeyPress(ByVal sender As System.Object, ByVal e As KeyPressEventArgs) Handles tbCur.KeyPress
        ' for textboxes it works the same way; problema reala si "demna" e la unele controale speciale...
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            ' The cast works for the grid's text editing control because
            ' DataGridViewTextBoxEditingControl derives from TextBox; an editing control of
            ' another type would throw here.
            If e.KeyChar <> "," OrElse DirectCast(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returning to the first tab reruns recalculariInitiale, so values changed on other tabs are
    ''' reflected there.
    ''' </summary>
    Private Sub tbcModificActivitate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcModificActivitate.SelectedIndexChanged
        If DirectCast(sender, TabControl).SelectedIndex = 0 Then
            recalculariInitiale()
        End If
    End Sub

    Private Sub btnInapoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInapoi.Click
        mutaInainteInapoi(False)
    End Sub

    Private Sub btnInainte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInainte.Click
        mutaInainteInapoi(True)
    End Sub

    ''' <summary>
    ''' listaID and listaCELULE are parallel lists: the same index gives an activity's ID and its
    ''' grid cell. The position moves first. The new row's visible cells are then selected and
    ''' scrolled into view. Salvare next saves the activity still held in act, which has not yet
    ''' been replaced, and only then is the new activity loaded and every panel refilled.
    ''' </summary>
    Private Sub mutaInainteInapoi(ByVal inainte As Boolean)
        Dim inc As Integer
        If inainte Then
            inc = 1
        Else
            inc = -1
        End If
        eUna = True
        pozitieCurenta = pozitieCurenta + inc
        ' Moving back from position 0 gives -1, which fails both tests, so the else branch enables
        ' Forward and disables Back while pozitieCurenta stays -1.
        If (inainte = True AndAlso pozitieCurenta < listaID.Count - 1) OrElse (pozitieCurenta >= 0) Then
            deplasat = True
            ' Forward is disabled on reaching the last index and Back on reaching index 0; with 3
            ' IDs, moving forward to index 2 disables Forward.
            btnInainte.Enabled = (Not (inainte AndAlso pozitieCurenta = listaID.Count - 1))
            btnInapoi.Enabled = (Not ((Not inainte) AndAlso pozitieCurenta = 0))
            _frmAct.Gantt1.Grid.GridStructure.ClearSelections()
            For j As Integer = 0 To _frmAct.Gantt1.Grid.GridStructure.Columns.Count - 1
                If Not _frmAct.Gantt1.Grid.GridStructure.Columns(j).Hide Then
                    DirectCast(listaCELULE.Item(pozitieCurenta), GTP.Cell).GridNode.GetCell(j).Selected = True
                End If
            Next
            _frmAct.Gantt1.Grid.MakeSureVisible(DirectCast(listaCELULE.Item(pozitieCurenta), GTP.Cell).GridNode)

            ' A synchronous save with no worker, so it finishes before act is reassigned below.
            Salvare(Nothing, False, Nothing)
            ' With inchid False, FormClosing cancels any close until something sets it again.
            inchid = False
            Update()

            ' The parent ID is cleared, so the loaded activity is treated by its own ID only.
            act = Activitate.GetActivitate(listaID.Item(pozitieCurenta), True, _ds.Activitate, True, True)
            _idActivitate = act.IDActivitate : _idParinte = Nothing
            celulaCurenta = DirectCast(listaCELULE.Item(pozitieCurenta), GTP.Cell)
            idActCurent = act.IDActivitate
            AfisezInformatiiActivitate()
            ' Custom field values are refilled for each of the three kinds: text, numeric and
            ' date.
            UmpleValoriCampuri("text")
            UmpleValoriCampuri("numeric")
            UmpleValoriCampuri("data")
            configurareDtpInceputSfarsit()
            formatareDataGridView()
            setLabelNumarOre()
        Else
            btnInainte.Enabled = (Not inainte)
            btnInapoi.Enabled = inainte
        End If
    End Sub

    Private Sub frmModificaActivitate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub frmModificaActivitate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close is refused while inchid is False, and also when cbOpen is ticked outside add
        ' mode (adaugare False).
        If inchid = False OrElse (cbOpen.Checked AndAlso adaugare = False) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub cbOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOpen.CheckedChanged

    End Sub

    Private Sub cbMultipla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMultipla.CheckedChanged
        tbNrAct.Enabled = cbMultipla.Checked
    End Sub


    ''' <summary>
    ''' Unlike the other filters, this one allows only digits and control keys, with no comma and no
    ''' warning.
    ''' </summary>
    Private Sub tbNrAct_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNrAct.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub cbMilestone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMilestone.CheckedChanged
        ' valid guards re-entry. Unticking the box below raises this event again, and with valid
        ' False that nested call only resets valid to True instead of reinserting the resources
        ' tab.
        If valid = True Then
            If cbMilestone.Checked Then
                ' An activity that already has resources cannot become a milestone, so the tick is
                ' undone.
                If act.Resurse.Count > 0 Then
                    MessageBox.Show("O activitate care contine resurse nu poate deveni punct intermediar!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    valid = False
                    cbMilestone.Checked = False
                Else
                    formatareDacaMilestone()
                    tbcModificActivitate.TabPages.Remove(tbpResurse)
                End If
            Else
                txtDurata.Enabled = True
                dudProcent.Enabled = True
                ' Unticking restores duration and percent editing and puts the resources tab back
                ' at index 2.
                tbcModificActivitate.TabPages.Insert(2, tbpResurse)
            End If
        Else
            valid = True
        End If
    End Sub

    Private Sub formatareDacaMilestone()
        txtDurata.Enabled = False
        dudProcent.Enabled = False
    End Sub

    Private Sub setLabelNumarOre()
        lblOreLucru.Text = "(O zi = " & _ds.Proiect(0).numarOreStandard & " ore lucratoare)"
    End Sub

    Private Sub configurareDtpInceputSfarsit()
        ' When tinContDIDS is "DI" the start date stays editable and the end date is locked; any
        ' other value locks the start date instead.
        If _ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
            dtpDataSfarsit.Enabled = False
        Else
            dtpDataInceput.Enabled = False
        End If
    End Sub

    Private Sub formatareDataGridView()
        Dim col As New DataGridViewCellStyle
        ' Both columns use "N" plus the configured decimal count; with 2 decimals, 1234.5 shows as
        ' 1,234.50 in a culture with those separators. The price column also gets a light grey
        ' background (224, 224, 224).
        col.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
        col.NullValue = Nothing
        col.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dtcPret.DefaultCellStyle = col

        Dim colCantResursa As New DataGridViewCellStyle
        colCantResursa.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
        colCantResursa.NullValue = Nothing
        dtcCantitateResursa.DefaultCellStyle = colCantResursa
    End Sub


    ''' <summary>
    ''' Plain holder with one field per form control, named after it. Dates, check states and the
    ''' combo index keep their own types, while the numeric entries are held as strings.
    ''' </summary>
    Private Class ParametriSalvare
        Public txtDenumireActivitate As String
        Public dudDurata,
        dudProcent As String
        Public dtpDataInceput,
        dtpDataSfarsit As Date
        Public txtEchipa As String
        Public txtTotalManopera As String
        Public cbMuncitori,
        cbProcent As Boolean
        Public txtNote As String
        Public cbDurata As Boolean
        Public cmbAleg As Integer
        Public cbDI,
        cbMan,
        cbDataFixa,
        cbCantitate As Boolean
        Public txtCantitate As String
        Public cbUM As Boolean
        Public txtUM As String
    End Class

    Private Sub bgwSalvare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSalvare.DoWork
        ' Runs the save on the worker thread, passing the worker, refacSimbol and the event
        ' arguments on to Salvare.
        Salvare(bgwSalvare, refacSimbol, e)
    End Sub

    Private Sub bgwSalvare_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSalvare.ProgressChanged
        ' BackgroundWorker raises ProgressChanged on the thread that started it, so the progress
        ' window's controls are updated there. The percentage must lie within the progress bar's
        ' Minimum and Maximum or setting Value throws.
        _frmAct.prog.pbProgres.Value = e.ProgressPercentage
        _frmAct.prog.lblMesaj.Text = _frmAct.mesajCurent
    End Sub

    ''' <summary>
    ''' Buttons and menus are re-enabled and the data recalculated before this form and the progress
    ''' window close. If the save failed, only the progress window closes and the error is shown.
    ''' </summary>
    Private Sub bgwSalvare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSalvare.RunWorkerCompleted
        ' Buttons and menus are re-enabled before the error check, so they come back whether or
        ' not the save succeeded.
        _frmAct.Principal.StareButoane(True)
        _frmAct.Principal.StareMeniuri(True)
        If e.Error IsNot Nothing Then
            _frmAct.prog.Close()
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        _frmAct.RecalculeazaDateObiecte(0)

        ' Close still passes through FormClosing, which can cancel it depending on inchid, cbOpen
        ' and adaugare; the progress window is closed either way.
        Close()
        _frmAct.prog.Close()
    End Sub

End Class
