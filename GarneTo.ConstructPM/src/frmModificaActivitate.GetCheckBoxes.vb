' Backs the form that edits one activity of a project variant: it works out hours or days from
' labour inputs, turns fields on and off from their checkboxes, filters keys in numeric boxes, and
' steps through a list of activities. Each of the two calculators saves its last hours in a field,
' and its unit combo converts that field again without recalculating. Back and forward keep
' pozitieCurenta as the index into listaID and listaCELULE. Each step saves the current activity,
' selects and scrolls to the next one's Gantt row, and reloads every field from it. The inchid and
' valid flags control when the form may close and when the milestone checkbox reacts. A
' BackgroundWorker runs the final save, reports progress to the main window's progress form, and
' closes both windows when it ends.
Option Explicit On
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Imports PlexityHide.GTP

Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

    '===============================================================================================
    ' Use: Modificarea unei activitati din cadrul unei variante de proiect
    '===============================================================================================

#Region " cam elem formular "

#End Region

#Region " rez "
    ''' <summary>
    ''' Hours from the last run of the first calculator. It starts at 0 and is read again by
    ''' cmbAleg1_SelectedIndexChanged when the unit changes.
    ''' </summary>
    Private oreRezultat1 As Decimal
    ''' <summary>
    ''' Hours from the last run of the second calculator, read again by
    ''' cmbAleg2_SelectedIndexChanged.
    ''' </summary>
    Private oreRezultat As Decimal
    ''' <summary>
    ''' Needs both the team count and the efficiency index, non-empty and non-zero, before it
    ''' divides. It stores the rounded-up hours in oreRezultat1 and shows them as hours or days
    ''' according to cmbAleg1.
    ''' </summary>
    Private Sub bGet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bGet1.Click
        'verificari valabilitate
        If Me.txtEchipeI.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti numarul de echipe.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Me.txtIndiceI.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti valoarea indicelui de randament.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both values are divisors in the formula below, so zero is rejected here before any
        ' division.
        If CDbl(Me.txtEchipeI.Text.Trim) = 0 Then
            MessageBox.Show("Numarul de echipe nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf CDbl(Me.txtIndiceI.Text.Trim) = 0 Then
            MessageBox.Show("Valoarea indicelui de randament nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        totalman = CDec(Me.txtTotalManoperaI.Text.Trim)
        ' A worker count of 0 is treated as 1, so the divisor is never zero.
        If CInt(Me.txtEchipaI.Text.Trim) = 0 Then
            muncitori = 1
        Else
            muncitori = CInt(Me.txtEchipaI.Text.Trim)
        End If
        nrEchipe = CDec(Me.txtEchipeI.Text.Trim)
        indiceRandament = CDec(Me.txtIndiceI.Text.Trim)

        ' Hours are total labour divided by workers times teams times index, then rounded up. For
        ' example, 100 / (3 × 2 × 1.5) = 11.11, which becomes 12.
        Dim myVar1 As Decimal = CDec(Utils.DecimalToString(Decimal.Ceiling(totalman / (muncitori * nrEchipe * indiceRandament))))
        oreRezultat1 = myVar1

        ' Index 0 shows days: the hours divided by the project's standard hours per day, rounded
        ' up. At 8 hours a day, 12 hours shows as 2.
        If Me.cmbAleg1.SelectedIndex = 0 Then
            Me.tbRezultat1.Text = Math.Ceiling(myVar1 / CDec(ds.Proiect(0).numarOreStandard))
        Else
            Me.tbRezultat1.Text = myVar1.ToString
        End If
    End Sub
    ''' <summary>
    ''' This also handles bGet1, but its body runs only when the sender's name is "bGet". It checks
    ''' workers, total labour, teams and index for empty input before any conversion.
    ''' </summary>
    Private Sub bGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bGet.Click, bGet1.Click
        'verificari valabilitate
        If CType(sender, Button).Name.Equals("bGet") Then
            If Me.txtEchipa.Text.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti numarul muncitorilor din echipa.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Me.txtTotalManopera.Text.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti totalul orelor de manopera necesare.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Me.txtEchipe.Text.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti numarul de echipe.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Me.txtIndice.Text.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti valoarea indicelui de randament.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Unlike the first calculator, a worker count of 0 is refused here instead of being
            ' replaced by 1.
            If CInt(Me.txtEchipa.Text.Trim) = 0 Then
                MessageBox.Show("Numarul de muncitori nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CDbl(Me.txtEchipe.Text.Trim) = 0 Then
                MessageBox.Show("Numarul de echipe nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CDbl(Me.txtIndice.Text.Trim) = 0 Then
                MessageBox.Show("Valoarea indicelui de randament nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            totalman = CDec(Me.txtTotalManopera.Text.Trim)
            muncitori = CInt(Me.txtEchipa.Text.Trim)
            nrEchipe = CDec(Me.txtEchipe.Text.Trim)
            indiceRandament = CDec(Me.txtIndice.Text.Trim)

            ' This uses the same formula and rounding as the first calculator, and the result goes
            ' to oreRezultat for later unit switches.
            Dim myVar As Decimal = CDec(Utils.DecimalToString(Decimal.Ceiling(totalman / (muncitori * nrEchipe * indiceRandament))))
            oreRezultat = myVar

            If Me.cmbAleg2.SelectedIndex = 0 Then
                Me.tbRezultat.Text = Math.Ceiling(myVar / CDec(ds.Proiect(0).numarOreStandard))
            Else
                Me.tbRezultat.Text = myVar.ToString
            End If
        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        recalculareValori()
    End Sub
    ''' <summary>
    ''' This runs for cmbAleg as well as cmbAleg1. It does nothing until a result has been shown.
    ''' </summary>
    Private Sub cmbAleg1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAleg.SelectedIndexChanged, cmbAleg1.SelectedIndexChanged
        If Not Me.tbRezultat1.Text.Trim.Equals(String.Empty) Then
            If Me.cmbAleg1.SelectedIndex = 0 Then
                ' Switching to days converts the hours kept by the last calculation. Switching
                ' back shows those same hours.
                Me.tbRezultat1.Text = Math.Ceiling(oreRezultat1 / CDec(ds.Proiect(0).numarOreStandard))
            Else
                Me.tbRezultat1.Text = oreRezultat1.ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' This also runs on cmbAleg changes, so one change of that combo refreshes both results.
    ''' </summary>
    Private Sub cmbAleg2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAleg.SelectedIndexChanged, cmbAleg2.SelectedIndexChanged
        If Not Me.tbRezultat.Text.Trim.Equals(String.Empty) Then
            If Me.cmbAleg2.SelectedIndex = 0 Then
                ' Converts the hours kept by the last calculation to days, rounding up. At 8 hours
                ' a day, 41 hours becomes 6.
                Me.tbRezultat.Text = Math.Ceiling(oreRezultat / CDec(ds.Proiect(0).numarOreStandard))
            Else
                Me.tbRezultat.Text = oreRezultat.ToString
            End If
        End If
    End Sub
#End Region

#Region " selectii "
    ''' <summary>
    ''' Each checkbox handler here turns its paired input on or off, so a field can be edited only
    ''' while its box is checked.
    ''' </summary>
    Private Sub cbDurata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDurata.CheckedChanged
        Me.dudDurata.Enabled = cbDurata.Checked
    End Sub
    Private Sub cbProc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProc.CheckedChanged
        Me.dudProcent.Enabled = cbProc.Checked
    End Sub
    Private Sub cbDI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI.CheckedChanged
        Me.dtpDataInceput.Enabled = cbDI.Checked
    End Sub
    Private Sub cbDS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDS.CheckedChanged
        Me.dtpDataSfarsit.Enabled = cbDS.Checked
    End Sub
    ''' <summary>
    ''' Handling DataError stops the DataGridView from showing its default error dialog for values
    ''' it cannot convert.
    ''' </summary>
    Private Sub dgvCampuri_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvCampuri.DataError
        Exit Sub
    End Sub
    Private Sub cbDI2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2.CheckedChanged
        dtpDataInceputIII.Enabled = cbDI2.Checked
    End Sub
    Private Sub cbDI1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI1.CheckedChanged
        dtpDataInceputII.Enabled = cbDI1.Checked
    End Sub
    Private Sub cbEchipe1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEchipe1.CheckedChanged
        txtEchipeI.Enabled = cbEchipe1.Checked
    End Sub
    Private Sub cbEchipe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEchipe.CheckedChanged
        txtEchipe.Enabled = cbEchipe.Checked
    End Sub
    Private Sub cbI1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbI1.CheckedChanged
        txtIndiceI.Enabled = cbI1.Checked
    End Sub
    Private Sub cbI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbI.CheckedChanged
        txtIndice.Enabled = cbI.Checked
    End Sub
    Private Sub cbMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMan.CheckedChanged
        txtTotalManopera.Enabled = cbMan.Checked
    End Sub
    Private Sub cbMunc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMunc.CheckedChanged
        txtEchipa.Enabled = cbMunc.Checked
    End Sub
    Private Sub cbProc1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProc1.CheckedChanged
        Me.dudProcentII.Enabled = cbProc1.Checked
    End Sub
    Private Sub cbProc2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProc2.CheckedChanged
        Me.dudProcentIII.Enabled = cbProc2.Checked
    End Sub
    ''' <summary>
    ''' Control keys and digits pass. One comma is allowed as the decimal separator; any other
    ''' character, or a second comma, shows a warning and the key is discarded.
    ''' </summary>
    Private Sub valTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valTextBox.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse CType(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Handled = True
            End If
        End If
    End Sub
    Dim WithEvents tbCur As TextBox
    ''' <summary>
    ''' The grid can reuse its editing control, so the handler is removed first. That way it is
    ''' never attached twice, and it is left off when the numeric option is not selected.
    ''' </summary>
    Private Sub dgvCampuri_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvCampuri.EditingControlShowing
        RemoveHandler dgvCampuri.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        If rbtNumeric.Checked Then
            AddHandler dgvCampuri.EditingControl.KeyPress, AddressOf tbCur_KeyPress
        End If
    End Sub
    ''' <summary>
    ''' This applies the same filter as valTextBox_KeyPress: digits, control keys and at most one
    ''' comma.
    ''' </summary>
    Private Sub tbCur_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCur.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar <> "," OrElse CType(sender, TextBox).Text.Contains(",") Then
                MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Going back to the first tab runs the initial recalculations again.
    ''' </summary>
    Private Sub tbcModificActivitate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcModificActivitate.SelectedIndexChanged
        If CType(sender, TabControl).SelectedIndex = 0 Then recalculariInitiale()
    End Sub
    ''' <summary>
    ''' Moves to the previous activity in listaID. The Gantt row is selected, the current activity
    ''' is saved, and the form is refilled from the newly loaded one.
    ''' </summary>
    Private Sub btnInapoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInapoi.Click
        eUna = True

        ' pozitieCurenta is decremented before the bounds check. From 0 it becomes -1 and stays
        ' there, so the next forward press brings it back to 0.
        pozitieCurenta -= 1

        ' Reaching index 0 disables the back button, and forward is always enabled again.
        If pozitieCurenta >= 0 Then
            deplasat = True

            If pozitieCurenta = 0 Then
                btnInapoi.Enabled = False
            Else
                btnInapoi.Enabled = True
            End If
            btnInainte.Enabled = True

            princ.Gantt1.Grid.GridStructure.ClearSelections()

            Dim i As Integer = 0
            ' Every column's cell in the target row is selected, including hidden ones; the
            ' forward handler skips hidden columns.
            While i <= princ.Gantt1.Grid.GridStructure.Columns.Count - 1
                CType(listaCELULE(pozitieCurenta), Cell).GridNode.GetCell(i).Selected = True
                i += 1
            End While
            princ.Gantt1.Grid.MakeSureVisible(CType(listaCELULE(pozitieCurenta), Cell).GridNode)

            ' Salvare runs synchronously with no worker, before act and idAct are replaced by the
            ' next activity's values. inchid is then set to False, so the form stays open after
            ' the save.
            Salvare(Nothing, False, Nothing)
            Me.inchid = False
            princ.Gantt1.Grid.Update()
            act = Activitate.GetActivitate(listaID(pozitieCurenta), True, ds.Activitate, True, True, 99)
            Me.idAct = act.IDActivitate
            idParinte = 0
            celulaCurenta = listaCELULE(pozitieCurenta)
            idActCurent = act.IDActivitate
            If Not act Is Nothing Then
                Me.cmbTipCalcul.SelectedIndex = act.TipCalcul
            Else
                Me.cmbTipCalcul.SelectedIndex = 0
            End If

            AfisezInformatiiActivitate()
            UmpleValoriCampuri("text")
            UmpleValoriCampuri("numeric")
            UmpleValoriCampuri("data")
            arataAscundePanouri()

            ' When the project keeps the start date ("DI"), the end date picker is locked;
            ' otherwise the start date picker is locked.
            If Me.ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
                Me.dtpDataSfarsit.Enabled = False
            Else
                Me.dtpDataInceput.Enabled = False
            End If

            Dim cs1 As New DataGridViewCellStyle
            ' The format is "N" followed by the configured decimal count, so a setting of 2 gives
            ' "N2" and shows 1234.5 with two decimals. The price column also gets a grey
            ' background.
            cs1.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
            cs1.NullValue = Nothing
            cs1.BackColor = Color.FromArgb(224, 224, 224)
            dtcPret.DefaultCellStyle = cs1
            Dim cs2 As New DataGridViewCellStyle
            cs2.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
            cs2.NullValue = Nothing
            dtcCantitateResursa.DefaultCellStyle = cs2

            Me.Label8.Text = "(O zi = " & CStr(ds.Proiect(0).numarOreStandard) & " ore lucratoare)"
            Me.Label31.Text = Me.Label8.Text
            Me.Label33.Text = Me.Label8.Text
        Else
            ' Only the buttons are reset in this branch; pozitieCurenta keeps the out-of-range
            ' value -1.
            btnInainte.Enabled = True
            btnInapoi.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the back handler in the other direction, bounded by listaID.Count. The last
    ''' index disables the forward button.
    ''' </summary>
    Private Sub btnInainte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInainte.Click
        eUna = True

        pozitieCurenta += 1

        If pozitieCurenta < listaID.Count Then
            deplasat = True

            If pozitieCurenta = listaID.Count - 1 Then
                btnInainte.Enabled = False
            Else
                btnInainte.Enabled = True
            End If
            btnInapoi.Enabled = True

            princ.Gantt1.Grid.GridStructure.ClearSelections()

            Dim i As Integer = 0
            While i <= princ.Gantt1.Grid.GridStructure.Columns.Count - 1
                ' Only visible grid columns are selected for the new row.
                If princ.Gantt1.Grid.GridStructure.Columns(i).Hide = False Then
                    CType(listaCELULE(pozitieCurenta), Cell).GridNode.GetCell(i).Selected = True
                End If
                i += 1
            End While
            princ.Gantt1.Grid.MakeSureVisible(CType(listaCELULE(pozitieCurenta), Cell).GridNode)

            Salvare(Nothing, False, Nothing)
            Me.inchid = False
            princ.Gantt1.Grid.Update()
            act = Activitate.GetActivitate(listaID(pozitieCurenta), True, ds.Activitate, True, True, 99)
            Me.idAct = act.IDActivitate
            idParinte = 0
            celulaCurenta = listaCELULE(pozitieCurenta)
            idActCurent = act.IDActivitate
            If Not act Is Nothing Then
                Me.cmbTipCalcul.SelectedIndex = act.TipCalcul
            Else
                Me.cmbTipCalcul.SelectedIndex = 0
            End If

            AfisezInformatiiActivitate()
            UmpleValoriCampuri("text")
            UmpleValoriCampuri("numeric")
            UmpleValoriCampuri("data")
            arataAscundePanouri()

            If Me.ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
                Me.dtpDataSfarsit.Enabled = False
            Else
                Me.dtpDataInceput.Enabled = False
            End If

            Dim cs1 As New DataGridViewCellStyle
            cs1.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
            cs1.NullValue = Nothing
            cs1.BackColor = Color.FromArgb(224, 224, 224)
            dtcPret.DefaultCellStyle = cs1
            Dim cs2 As New DataGridViewCellStyle
            cs2.Format = "N" & frmPrincipal._setari.GetOptiune("numarZecimale")
            cs2.NullValue = Nothing
            dtcCantitateResursa.DefaultCellStyle = cs2

            Me.Label8.Text = "(O zi = " & CStr(ds.Proiect(0).numarOreStandard) & " ore lucratoare)"
            Me.Label31.Text = Me.Label8.Text
            Me.Label33.Text = Me.Label8.Text
        Else
            ' pozitieCurenta is left equal to listaID.Count, so the next back press returns to the
            ' last activity.
            btnInainte.Enabled = False
            btnInapoi.Enabled = True
        End If
    End Sub
    Private Sub frmModificaActivitate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub
    Private Sub frmModificaActivitate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing goes ahead only when inchid is True and either cbOpen is unchecked or the form
        ' is adding a new activity. Every other close attempt is cancelled.
        If Not Me.inchid OrElse (Me.cbOpen.Checked AndAlso Not adaugare) Then e.Cancel = True
    End Sub
    Private Sub cbOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOpen.CheckedChanged
    End Sub
    Private Sub cbMultipla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMultipla.CheckedChanged
        Me.tbNrAct.Enabled = cbMultipla.Checked
    End Sub
    Private Sub tbNrAct_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNrAct.KeyPress
        ' Only digits and control keys are accepted, with no comma and no message, since the count
        ' is a whole number.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The valid flag stops this handler from acting on the CheckedChanged event raised when it
    ''' unchecks the box itself.
    ''' </summary>
    Private Sub cbMilestone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMilestone.CheckedChanged
        If Me.valid Then
            If cbMilestone.Checked Then
                If Me.act.Resurse.Count > 0 Then
                    MessageBox.Show("O activitate care contine resurse nu poate deveni punct intermediar!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' valid is cleared before unchecking, so the event that follows goes to the
                    ' Else branch below, which only restores valid to True.
                    Me.valid = False
                    Me.cbMilestone.Checked = False
                Else
                    Me.cmbTipCalcul.Enabled = False
                    Me.dudDurata.Enabled = False
                    Me.dudProcent.Enabled = False
                    Me.tbcModificActivitate.TabPages.Remove(Me.tbpResurse)
                End If
            Else
                Me.cmbTipCalcul.Enabled = True
                Me.dudDurata.Enabled = True
                Me.dudProcent.Enabled = True
                ' Unchecking puts the resources tab back at index 2 and re-enables calculation
                ' type, duration and percent.
                Me.tbcModificActivitate.TabPages.Insert(2, Me.tbpResurse)
            End If
        Else
            Me.valid = True
        End If
    End Sub

#End Region

#Region " thread "
    ''' <summary>
    ''' This runs on the worker thread. It passes the worker and DoWork arguments to Salvare so it
    ''' can report progress, and passes refacSimbol along unchanged.
    ''' </summary>
    Private Sub bgwSalvare_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSalvare.DoWork
        Salvare(Me.bgwSalvare, Me.refacSimbol, e)
    End Sub
    Private Sub bgwSalvare_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSalvare.ProgressChanged
        ' ProgressChanged is raised on the UI thread, so the progress form's controls can be set
        ' here. The message comes from princ.mesajCurent.
        princ.prog.pbProgres.Value = e.ProgressPercentage
        princ.prog.lblMesaj.Text = princ.mesajCurent
    End Sub
    ''' <summary>
    ''' Buttons and menus are re-enabled and values are recalculated before this form and the
    ''' progress window close. If the save failed, only the progress window closes and the error
    ''' is shown.
    ''' </summary>
    Private Sub bgwSalvare_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSalvare.RunWorkerCompleted
        princ.Principal.StareButoane(True)
        princ.Principal.StareMeniuri(True)
        If e.Error IsNot Nothing Then
            princ.prog.Close()
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        princ.RecalculeazaDateObiecte(0)
        Me.Close()
        princ.prog.Close()
    End Sub
#End Region

End Class
