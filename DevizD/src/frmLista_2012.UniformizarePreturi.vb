' Filters the resource price list and runs price uniformization over the Material, Manopera,
' Utilaj, Transport and Fraht tables. The toolbar click checks the list kind and read-only state,
' asks for options in a dialog, and marks the rows to process by setting Selectat in the five
' tables. It then packs the options and the tables into a ParametriUniformizare and starts
' bgwUniformizare. The shared routine Uniformizare_Preturi walks the marked rows table by table,
' calls one per-type routine for each row, and reports progress in five 20-point bands. The form
' stays disabled and the grids unbound from the start of the run until RunWorkerCompleted
' re-enables the form and calls FillGrid.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilListePreturi_2012

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Functii OBLIGATORII"
    ''' <summary>
    ''' Sets two independent filters, keyed "NumarResurse" and "CantitateCuSpor". NumarResurse&gt;1
    ''' keeps only resources counted more than once (a count of 2 is shown, 1 is hidden), while
    ''' &gt;0 keeps every row with at least one.
    ''' </summary>
    Private Sub seteazaFiltru()
        If tsbtnAfisareDuplicate.Checked = True Then
            Me.AplicaFiltru("NumarResurse", "NumarResurse>1")
        Else
            Me.AplicaFiltru("NumarResurse", "NumarResurse>0")
        End If

        ' When checked, the expression "1=1" is true for every row, so nothing is hidden.
        ' Otherwise the expression depends on the list kind, and every branch is stored under the
        ' key CantitateCuSpor, even one that tests other columns.
        If Me.tsbtnAfisareResurseCantitateZero.Checked = True Then
            'afiseaza resursele cu cantitate zero
            Me.AplicaFiltru("CantitateCuSpor", "1=1")
        Else
            'ascunde resursele cu cantitate zero
            Select Case _tipLista
                ' Each "<0 OR >0" pair is a nonzero test, so a row is kept if any of the five
                ' columns is nonzero. For example, Realizat=0 with TotalAdaugat=3 is kept, and a
                ' row with all five at 0 is hidden.
                Case enum_TipEditor.devizOfertaSheetStoc
                    'afisam toate liniile cu resurse cu cantitate zero daca
                    'exista cantitati introduse la linia respectiva
                    'pentru situatie de lucrari parcurgem doar liniile nestocate de aceea
                    'nu se pune conditie si la articole cu stoc
                    Me.AplicaFiltru("CantitateCuSpor", _
                                    "(RenuntatAnterior<0 OR RenuntatAnterior>0) OR " & _
                                    "(Renuntat<0 OR Renuntat>0) OR " & _
                                    "(RealizatAnterior<0 OR RealizatAnterior>0) OR " & _
                                    "(Realizat<0 OR Realizat>0) OR " & _
                                    "(TotalAdaugat<0 OR TotalAdaugat>0)")
                ' A price base's list (devizOfertaSheetConstr) always shows zero-quantity rows,
                ' whatever the toggle says.
                Case enum_TipEditor.devizOfertaSheetConstr
                    Me.AplicaFiltru("CantitateCuSpor", _
                                    "1=1")
                Case Else
                    ' For the remaining list kinds only CantitateCuSpor is tested, so a row with 0
                    ' is hidden and one with -2 is kept.
                    Me.AplicaFiltru("CantitateCuSpor", "CantitateCuSpor<0 OR CantitateCuSpor>0")

            End Select
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the five resource grids; the work is done in
    ''' Handler_dgvListaPreturiMateriale_SelectionChanged.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv_Material.SelectionChanged, dgv_Manopera.SelectionChanged, dgv_Utilaj.SelectionChanged, dgv_Transport.SelectionChanged, dgv_Fraht.SelectionChanged
        Handler_dgvListaPreturiMateriale_SelectionChanged()
    End Sub

    ''' <summary>
    ''' Each tick is handed to Handler_timCalculareSumare_Tick.
    ''' </summary>
    Private Sub timCalculareSumare_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timCalculareSumare.Tick
        Handler_timCalculareSumare_Tick()
    End Sub

#End Region

#Region "CM Stergere, Bloc, Prestari - Macara"
    ''' <summary>
    ''' Right-button handling for six grids, including dgv_Beneficiar, is passed to
    ''' utilControale.DataGridViewClicDreapta together with the grid that raised the event.
    ''' </summary>
    Private Sub dgv_Resursa_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv_Material.MouseDown, dgv_Manopera.MouseDown, dgv_Utilaj.MouseDown, dgv_Transport.MouseDown, dgv_Fraht.MouseDown, dgv_Beneficiar.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub
#End Region

#Region "Uniformizare preturi"

    ''' <summary>
    ''' Runs the checks, shows the options dialog, marks rows, packs the parameters and starts the
    ''' worker. It returns as soon as the worker is started, and the run finishes in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub tsbUniformizarePreturi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUniformizarePreturi.Click
        ' Only an estimate's or an offer's list (devizOfertaSheet, Deviz) passes; a settlement's
        ' and a price base's are refused.
        If _tipLista <> enum_TipEditor.devizOfertaSheet Then
            MessageBox.Show("Aceasta operatie este permisa doar pt resursele devizelor din oferta !", _
                            "Atentie", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A list opened read-only is refused before the dialog is shown.
        If _doarInCitire = True Then
            MessageBox.Show("Operatia de uniformizare nu poate avea loc, deoarece este deschisa in mod citire", _
                            "Atentie", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Exit Sub
        End If

        If _tipLista <> enum_TipEditor.devizOfertaSheet Then
            Exit Sub
        End If

        If _coduriDeviz.Split(","c).Length <= 0 Then Exit Sub

        Dim resetareSporPret As Boolean
        Dim setarePretCuSpor As Boolean

        ' These locals go to the dialog together with GetLocatieRegistriBazaPret and the base name
        ' of the current grid's table. After OK they are copied into param unchanged.
        Dim tipAplicare As frmTipUniformizarePreturi_2012.enum_TipAplicare
        Dim tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse
        Dim tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit
        Dim tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare

        'aici se defineste fereastra
        Dim result As Windows.Forms.DialogResult = _
            frmTipUniformizarePreturi_2012.Show(tipIdentificareResurse, tipPretDorit, tipUniformizare, _
                                                tipAplicare, GetLocatieRegistriBazaPret(_tipLista), NumeDeBaza(getTipGridCurent()), _
                                                resetareSporPret, setarePretCuSpor)

        ' On any other dialog result nothing changes: no row is marked and the propagation flags
        ' are not touched.
        If result = Windows.Forms.DialogResult.OK Then
            ' The five flags are false only while Selectat is being written below. They are set
            ' back to true before the worker starts, so the worker's price changes run with them
            ' on.
            _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare = False
            _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare = False
            _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare = False
            _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare = False
            _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare = False

            ' Every row of the five tables is unmarked first, so the worker later handles only the
            ' rows chosen by the mode below, also in a table whose grid a previous run left unbound.
            For Each row As DataRow In _dtMaterial.Select()
                Dim rMaterial As dsLista_2012.MaterialRow
                rMaterial = row
                rMaterial.Selectat = False
            Next
            For Each row As DataRow In _dtManopera.Select()
                Dim rManopera As dsLista_2012.ManoperaRow
                rManopera = row
                rManopera.Selectat = False
            Next
            For Each row As DataRow In _dtUtilaj.Select()
                Dim rUtilaj As dsLista_2012.UtilajRow
                rUtilaj = row
                rUtilaj.Selectat = False
            Next
            For Each row As DataRow In _dtTransport.Select()
                Dim rTransport As dsLista_2012.TransportRow
                rTransport = row
                rTransport.Selectat = False
            Next
            For Each row As DataRow In _dtFraht.Select()
                Dim rFraht As dsLista_2012.FrahtRow
                rFraht = row
                rFraht.Selectat = False
            Next

            ' Each mode decides which rows get Selectat=True, and the worker processes exactly
            ' those rows.
            Select Case tipAplicare
                Case frmTipUniformizarePreturi_2012.enum_TipAplicare.Selectie
                    ' Only rows selected in the grid on display are marked; each is reached
                    ' through its DataBoundItem's DataRowView. The other four tables keep all rows
                    ' unmarked.
                    For Each sel As DataGridViewRow In gridCurent.SelectedRows
                        Select Case getTipGridCurent()
                            Case tipTabel.LP_Material
                                Dim rMaterial As dsLista_2012.MaterialRow
                                rMaterial = CType(sel.DataBoundItem, DataRowView).Row
                                rMaterial.Selectat = True
                            Case tipTabel.LP_Manopera
                                Dim rManopera As dsLista_2012.ManoperaRow
                                rManopera = CType(sel.DataBoundItem, DataRowView).Row
                                rManopera.Selectat = True
                            Case tipTabel.LP_Utilaj
                                Dim rUtilaj As dsLista_2012.UtilajRow
                                rUtilaj = CType(sel.DataBoundItem, DataRowView).Row
                                rUtilaj.Selectat = True
                            Case tipTabel.LP_Transport
                                Dim rTransport As dsLista_2012.TransportRow
                                rTransport = CType(sel.DataBoundItem, DataRowView).Row
                                rTransport.Selectat = True
                            Case tipTabel.LP_Fraht
                                Dim rFraht As dsLista_2012.FrahtRow
                                rFraht = CType(sel.DataBoundItem, DataRowView).Row
                                rFraht.Selectat = True
                        End Select
                    Next
                ' DataTable.Select() with no filter returns every row of the table, whatever
                ' filter a view of it carries. So rows the grid currently hides (for example,
                ' single-count rows while duplicates are shown) are marked too.
                Case frmTipUniformizarePreturi_2012.enum_TipAplicare.TabelAfisat
                    Select Case getTipGridCurent()
                        Case tipTabel.LP_Material
                            For Each row As DataRow In _dtMaterial.Select()
                                Dim rMaterial As dsLista_2012.MaterialRow
                                rMaterial = row
                                rMaterial.Selectat = True
                            Next
                        Case tipTabel.LP_Manopera
                            For Each row As DataRow In _dtManopera.Select()
                                Dim rManopera As dsLista_2012.ManoperaRow
                                rManopera = row
                                rManopera.Selectat = True
                            Next
                        Case tipTabel.LP_Utilaj
                            For Each row As DataRow In _dtUtilaj.Select()
                                Dim rUtilaj As dsLista_2012.UtilajRow
                                rUtilaj = row
                                rUtilaj.Selectat = True
                            Next
                        Case tipTabel.LP_Transport
                            For Each row As DataRow In _dtTransport.Select()
                                Dim rTransport As dsLista_2012.TransportRow
                                rTransport = row
                                rTransport.Selectat = True
                            Next
                        Case tipTabel.LP_Fraht
                            For Each row As DataRow In _dtFraht.Select()
                                Dim rFraht As dsLista_2012.FrahtRow
                                rFraht = row
                                rFraht.Selectat = True
                            Next
                    End Select
                ' Each table is filled before its marking loop, so the marks land on the rows the
                ' table holds after filling. All five tables end up fully marked.
                Case frmTipUniformizarePreturi_2012.enum_TipAplicare.ToateResursele
                    FillMaterial()
                    For Each row As DataRow In _dtMaterial.Select()
                        Dim rMaterial As dsLista_2012.MaterialRow
                        rMaterial = row
                        rMaterial.Selectat = True
                    Next
                    FillManopera()
                    For Each row As DataRow In _dtManopera.Select()
                        Dim rManopera As dsLista_2012.ManoperaRow
                        rManopera = row
                        rManopera.Selectat = True
                    Next
                    FillUtilaj()
                    For Each row As DataRow In _dtUtilaj.Select()
                        Dim rUtilaj As dsLista_2012.UtilajRow
                        rUtilaj = row
                        rUtilaj.Selectat = True
                    Next
                    FillTransport()
                    For Each row As DataRow In _dtTransport.Select()
                        Dim rTransport As dsLista_2012.TransportRow
                        rTransport = row
                        rTransport.Selectat = True
                    Next
                    FillFraht()
                    For Each row As DataRow In _dtFraht.Select()
                        Dim rFraht As dsLista_2012.FrahtRow
                        rFraht = row
                        rFraht.Selectat = True
                    Next
            End Select

            _dtMaterial_ColumnChanging_PermitePropagareLaLiniiSimilare = True
            _dtManopera_ColumnChanging_PermitePropagareLaLiniiSimilare = True
            _dtUtilaj_ColumnChanging_PermitePropagareLaLiniiSimilare = True
            _dtTransport_ColumnChanging_PermitePropagareLaLiniiSimilare = True
            _dtFraht_ColumnChanging_PermitePropagareLaLiniiSimilare = True

            ' param carries everything Uniformizare_Preturi reads, so the shared routine touches
            ' no field of the form.
            Dim param As New ParametriUniformizare

            param.tipIdentificareResurse = tipIdentificareResurse
            param.tipPretDorit = tipPretDorit
            param.tipUniformizare = tipUniformizare
            param.tipAplicare = tipAplicare

            param.resetareSporPret = resetareSporPret
            param.setarePretCuSpor = setarePretCuSpor

            param.coduriDeviz = _coduriDeviz
            param.coduriDecont = _coduriDecont
            param.tipLista = _tipLista
            param.tipActualizare = _tipActualizare
            param.moneda = _moneda

            ' These are the same table objects the grids are bound to. The worker changes them
            ' directly, so the window is disabled and the grids unbound until it completes, when
            ' FillGrid binds and refills the grid shown (the others bind again when shown).
            param.dtMaterial = _dtMaterial
            param.dtManopera = _dtManopera
            param.dtUtilaj = _dtUtilaj
            param.dtTransport = _dtTransport
            param.dtFraht = _dtFraht

            ' _tipIdentificare holds masura for the whole run and is set back to resursa in
            ' RunWorkerCompleted.
            _tipIdentificare = tipIdentificareSalvare.masura

            ' With the form disabled the button cannot start a second run; RunWorkerAsync throws
            ' InvalidOperationException while the worker is busy.
            Me.Enabled = False
            dgv_Material.DataSource = Nothing
            dgv_Manopera.DataSource = Nothing
            dgv_Utilaj.DataSource = Nothing
            dgv_Transport.DataSource = Nothing
            dgv_Fraht.DataSource = Nothing

            ' The range 0 to 100 matches the five 20-point bands reported by Uniformizare_Preturi.
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100

            ' RunWorkerAsync returns at once; DoWork runs on a thread-pool thread with param as
            ' e.Argument.
            bgwUniformizare.RunWorkerAsync(param)

        End If
    End Sub

    ''' <summary>
    ''' The Try in Uniformizare_Preturi has only a Finally, so any exception leaves DoWork and
    ''' arrives as e.Error in RunWorkerCompleted.
    ''' </summary>
    Private Sub bgwUniformizare_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwUniformizare.DoWork
        Dim param As ParametriUniformizare = e.Argument
        Uniformizare_Preturi(param, bgwUniformizare)
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it, here the UI thread, so the bar
    ''' can be set directly. Values stay within 0 to 100.
    ''' </summary>
    Private Sub bgwUniformizare_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwUniformizare.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Hides the bar and reloads the grids whether the run finished or failed; a failed run's
    ''' error is shown.
    ''' </summary>
    Private Sub bgwUniformizare_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUniformizare.RunWorkerCompleted
        Me.Enabled = True
        ProgressBar1.Visible = False
        ' The grids are reloaded only once the run has ended; after a failure they show the prices
        ' changed before it, and the error says so.
        FillGrid()
        ' FillGrid has already run by this point, while _tipIdentificare still held masura.
        _tipIdentificare = tipIdentificareSalvare.resursa
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Processes the tables in a fixed order, Material, Manopera, Utilaj, Transport, Fraht, whose
    ''' bands start at 0, 20, 40, 60 and 80. Each per-type routine receives its whole table as well
    ''' as the current row.
    ''' </summary>
    Private Shared Sub Uniformizare_Preturi(ByRef param As ParametriUniformizare, _
                                            ByRef bgw As System.ComponentModel.BackgroundWorker)
        Try
            Dim oraStart As Date = Now

            Dim count As Integer
            Dim max As Integer

            ' A Boolean column name used as a filter expression selects the rows where it is True.
            ' max is counted with the same query, and the loop walks an array returned by Select,
            ' so a row the per-type routine changes does not alter the iteration. With no marked
            ' rows the loop is skipped, so max=0 is never divided by.
            max = param.dtMaterial.Select(param.dtMaterial.SelectatColumn.ColumnName).Length
            count = 0
            'material - 20%
            For Each mat As dsLista_2012.MaterialRow In param.dtMaterial.Select(param.dtMaterial.SelectatColumn.ColumnName)
                count += 1
                UniformizarePreturiMaterial(param.coduriDeviz, param.coduriDecont, _
                                            param.tipLista, param.tipActualizare, _
                                            param.dtMaterial, param.moneda, _
                                            mat, _
                                            param.tipIdentificareResurse, _
                                            param.tipPretDorit, param.tipUniformizare, _
                                            param.resetareSporPret, param.setarePretCuSpor)

                ' ReportProgress throws InvalidOperationException unless WorkerReportsProgress is
                ' True, so it is set before every call.
                bgw.WorkerReportsProgress = True
                ' "/" is floating division, so count*100/max/5 lies in (0, 20]. With max=3:
                ' count=1 gives 6.67, rounded by CInt to 7; count=3 gives 20. Adding the band
                ' offset, the last Fraht row reports exactly 100.
                bgw.ReportProgress(CInt(count * 100 / max / 5) + 0)
            Next

            max = param.dtManopera.Select(param.dtManopera.SelectatColumn.ColumnName).Length
            count = 0
            'manopera - 20%
            For Each man As dsLista_2012.ManoperaRow In param.dtManopera.Select(param.dtManopera.SelectatColumn.ColumnName)
                count += 1
                UniformizarePreturiManopera(param.coduriDeviz, param.coduriDecont, _
                                            param.tipLista, param.tipActualizare, _
                                            param.dtManopera, param.moneda, _
                                            man, _
                                            param.tipIdentificareResurse, _
                                            param.tipPretDorit, param.tipUniformizare, _
                                            param.resetareSporPret, param.setarePretCuSpor)


                bgw.WorkerReportsProgress = True
                ' Manopera fills 20 to 40. A table with no marked rows reports nothing, so the bar
                ' jumps straight to the next band.
                bgw.ReportProgress(CInt(count * 100 / max / 5) + 20)
            Next

            max = param.dtUtilaj.Select(param.dtUtilaj.SelectatColumn.ColumnName).Length
            count = 0
            'utilaj - 20%
            For Each uti As dsLista_2012.UtilajRow In param.dtUtilaj.Select(param.dtUtilaj.SelectatColumn.ColumnName)
                count += 1
                UniformizarePreturiUtilaj(param.coduriDeviz, param.coduriDecont, _
                                            param.tipLista, param.tipActualizare, _
                                            param.dtUtilaj, param.moneda, _
                                            uti, _
                                            param.tipIdentificareResurse, _
                                            param.tipPretDorit, param.tipUniformizare, _
                                            param.resetareSporPret, param.setarePretCuSpor)

                bgw.WorkerReportsProgress = True
                ' Utilaj fills 40 to 60.
                bgw.ReportProgress(CInt(count * 100 / max / 5) + 40)
            Next

            max = param.dtTransport.Select(param.dtTransport.SelectatColumn.ColumnName).Length
            count = 0
            'transport - 20%
            For Each tra As dsLista_2012.TransportRow In param.dtTransport.Select(param.dtTransport.SelectatColumn.ColumnName)
                count += 1
                UniformizarePreturiTransport(param.coduriDeviz, param.coduriDecont, _
                                             param.tipLista, param.tipActualizare, _
                                             param.dtTransport, param.moneda, _
                                             tra, _
                                             param.tipIdentificareResurse, _
                                             param.tipPretDorit, param.tipUniformizare, _
                                             param.resetareSporPret, param.setarePretCuSpor)

                bgw.WorkerReportsProgress = True
                ' Transport fills 60 to 80.
                bgw.ReportProgress(CInt(count * 100 / max / 5) + 60)
            Next

            max = param.dtFraht.Select(param.dtFraht.SelectatColumn.ColumnName).Length
            count = 0
            'fraht - 20%
            For Each Fra As dsLista_2012.FrahtRow In param.dtFraht.Select(param.dtFraht.SelectatColumn.ColumnName)
                count += 1
                UniformizarePreturiFraht(param.coduriDeviz, param.coduriDecont, _
                                            param.tipLista, param.tipActualizare, _
                                            param.dtFraht, param.moneda, _
                                            Fra, _
                                            param.tipIdentificareResurse, _
                                            param.tipPretDorit, param.tipUniformizare, _
                                            param.resetareSporPret, param.setarePretCuSpor)

                bgw.WorkerReportsProgress = True
                ' Fraht fills 80 to 100.
                bgw.ReportProgress(CInt(count * 100 / max / 5) + 80)
            Next

            Dim oraStop As Date = Now
            Dim durata As TimeSpan = oraStop.Subtract(oraStart)
        Finally
        End Try
    End Sub

#End Region

End Class
