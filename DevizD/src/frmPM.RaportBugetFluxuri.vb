' Turns task totals into per-period load values, keeps the allocation grid in step with the
' Alocare tables, builds the budget and cash-flow reports, and prints the Gantt chart.
' calculareDrIncarcare adds one task's share into the Incarcare rows, stepping through dates with
' getDataIncarcareUrmatoare according to the form-level resolution res. The form-level dref is the
' loop cursor there and the "unset" marker in CalculareIntervalPrintare, so its value carries over
' between the two. Printing relies on BeginPrint saving the date scaler and grid width before
' changing them, and EndPrint putting them back. Option Compare Text makes string equality
' case-insensitive, including the ColumnName = "Vizibil" test.
Option Compare Text
#Region "Imports"
Imports System.Math

Imports PlexityHide.GTP.NonLinearTime
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale.clsFormatareControl
Imports PlexityHide.GTP
Imports System.Resources
Imports GarneTo.ConstructieUtilaje
Imports System.IO
Imports GarneTo.PMClase
Imports GarneTo.Diagnoza
Imports Microsoft.Office.Interop
Imports GarneTo.ConstructPM
Imports CarlosAg.ExcelXmlWriter

Imports GarneTo.DevizGeneral.Liste
Imports GarneTo.DataSourceComponents.DSDate
Imports Garneto.ReportTools
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Imports CarlosAg.ExcelXmlWriter.Workbook
Imports CarlosAg.ExcelXmlWriter.Style
Imports CarlosAg.ExcelXmlWriter.Styles
Imports CarlosAg.ExcelXmlWriter.Utility
Imports System.Windows.Forms.ToolStripTextBox
Imports System.ComponentModel
Imports GarneTo.Utilitare.SetariFormatare

Imports PlexityHide.GTP.enum_tip_linie_grila
Imports System.Data.OleDb


Imports System.IO.Path
Imports System.Drawing.Imaging
Imports frmImportExportNew2
#End Region

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form

#Region "Declarari variabile"

#End Region

    ''' <summary>
    ''' Adds one task's contribution into the Incarcare rows, one addition per working step between
    ''' Start and _Stop, with the mode chosen by the checked radio button. The task code must exist
    ''' in _dtTask, and an Incarcare row must exist for every date returned by
    ''' getDataAferentaIncarcare, because both lookups are used without a check.
    ''' </summary>
    Private Sub calculareDrIncarcare(ByVal codTask As String, ByVal tip As Integer)
        Dim foundTask As dsGantt.TaskRow = _dtTask.FindBycodTask(codTask)
        If rbtValoric.Checked Then
            '1. obtinere valoare resursa
            Dim valoareTotala As Decimal
            ' tip selects the task total: 1 materials, 2 labour, 3 equipment, 4 transport. Any
            ' other value shows a warning and uses 0, so the loop then adds nothing.
            Select Case tip
                Case 1
                    valoareTotala = foundTask.ValoareTotalaMateriale
                Case 2
                    valoareTotala = foundTask.ValoareTotalaManopera
                Case 3
                    valoareTotala = foundTask.ValoareTotalaUtilaje
                Case 4
                    valoareTotala = foundTask.ValoareTotalaTransport
                Case Else
                    MessageBox.Show("valoare necunoscuta pentru tip: " & tip, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    valoareTotala = 0

            End Select
            ' dref is a form field, not a local, so this loop overwrites the value
            ' CalculareIntervalPrintare later compares against. The loop test uses dref.Date
            ' against _Stop, so a stop at midnight excludes the stop day itself.
            dref = foundTask.Start
            While dref.Date < foundTask._Stop
                'fac atribuirea numai pentru zilele care au de lucru
                If _pr.isZiLucratoare(dref) Then
                    'pt resursa se fac atribuiri numai in zilele lucratoare ale proiectului
                    Dim realTime As DateTime = getDataAferentaIncarcare(dref.Date, False)
                    Dim foundIncarcare As dsGantt.IncarcareRow = DsGantt1.Incarcare.FindBydata(realTime)
                    ' For labour with user hours set, each working step adds value × standard
                    ' hours / user hours: 1000 × 8 / 40 = 200. Otherwise the value is spread per
                    ' day of duration: 1000 over DurataZile 5 also gives 200 per step.
                    If tip = 2 Then
                        'calcul valoare orara pt fiecare task in parte
                        If foundTask.OreManoperaUtilizator = 0 Then
                            foundIncarcare.incarcare += (valoareTotala / foundTask.DurataZile)
                        Else
                            foundIncarcare.incarcare += (valoareTotala * _pr.numarOreStandard) / (foundTask.OreManoperaUtilizator)
                        End If
                    Else
                        foundIncarcare.incarcare += (valoareTotala / foundTask.DurataZile)
                    End If
                    ' Steps by the report resolution, so with monthly resolution a task spanning
                    ' three months adds one share per month, not one per day.
                    dref = getDataIncarcareUrmatoare(dref)
                Else
                    ' Non-working days add nothing and only advance by one day, so the next
                    ' working day is found before the next period step.
                    dref = dref.AddDays(1)
                End If
            End While
        ElseIf rbtMuncitori.Checked Then
            dref = foundTask.Start
            While dref.Date < foundTask._Stop
                'fac atribuirea numai pentru zilele care au de lucru
                If _pr.isZiLucratoare(dref) Then
                    'pt resursa se fac atribuiri numai in zilele lucratoare ale proiectului
                    Dim realTime As DateTime = getDataAferentaIncarcare(dref.Date, False)
                    Dim foundIncarcare As dsGantt.IncarcareRow = DsGantt1.Incarcare.FindBydata(realTime)
                    Dim numarMuncitori As Integer = 0
                    numarMuncitori = foundTask.NumarMuncitoriUtilizator
                    ' Worker mode adds the task's user worker count unchanged to every period it
                    ' touches. The column is read through the untyped indexer and CDec.
                    foundIncarcare("incarcare") = CDec(foundIncarcare("incarcare")) + numarMuncitori
                    ' Unlike the other branches, stepping continues from the period date returned
                    ' by getDataAferentaIncarcare rather than from the raw day.
                    dref = realTime

                    dref = getDataIncarcareUrmatoare(dref)
                Else
                    dref = dref.AddDays(1)
                End If
            End While
        ElseIf rbtOre.Checked Then
            dref = foundTask.Start
            While dref.Date < foundTask._Stop
                'fac atribuirea numai pentru zilele care au de lucru
                If _pr.isZiLucratoare(dref) Then
                    'pt resursa se fac atribuiri numai in zilele lucratoare ale proiectului
                    Dim realTime As DateTime = getDataAferentaIncarcare(dref.Date, False)
                    Dim foundIncarcare As dsGantt.IncarcareRow = DsGantt1.Incarcare.FindBydata(realTime)
                    Dim durataResursa As Decimal = 0

                    Dim tipResSelectat As enum_TipResursaSelectat
                    If cmbTipRes.SelectedIndex = 1 Then
                        tipResSelectat = enum_TipResursaSelectat.MaterialeSelectat
                    ElseIf cmbTipRes.SelectedIndex = 2 Then
                        tipResSelectat = enum_TipResursaSelectat.ManopereSelectat
                    ElseIf cmbTipRes.SelectedIndex = 3 Then
                        tipResSelectat = enum_TipResursaSelectat.UtilajeSelectat
                    ElseIf cmbTipRes.SelectedIndex = 4 Then
                        tipResSelectat = enum_TipResursaSelectat.TransportSelectat
                    Else
                        tipResSelectat = enum_TipResursaSelectat.ToateResurseleSelectat
                    End If

                    ' durataResursa equals OreManoperaUtilizator. With zero hours the addition is
                    ' 0 / DurataZile = 0. Otherwise hours × standard / hours reduces to the
                    ' standard hours, e.g. 40 × 8 / 40 = 8 per working step.
                    durataResursa = foundTask.OreManoperaUtilizator
                    If foundTask.OreManoperaUtilizator = 0 Then
                        'numar muncitori nenul
                        foundIncarcare("incarcare") = CDec(foundIncarcare("incarcare")) + durataResursa / foundTask.DurataZile
                    Else
                        foundIncarcare("incarcare") = CDec(foundIncarcare("incarcare")) + (durataResursa * _pr.numarOreStandard) / (foundTask.OreManoperaUtilizator)
                    End If
                    dref = getDataIncarcareUrmatoare(dref)
                Else
                    dref = dref.AddDays(1)
                End If
            End While
        Else
            ' Remaining mode adds nothing. It divides the load already accumulated in each
            ' non-zero period by DurataZile, or by the user hours when those are set, and leaves
            ' zero periods untouched.
            dref = foundTask.Start
            While dref.Date < foundTask._Stop
                'fac atribuirea numai pentru zilele care au de lucru
                If _pr.isZiLucratoare(dref) Then
                    'pt resursa se fac atribuiri numai in zilele lucratoare ale proiectului
                    Dim realTime As DateTime = getDataAferentaIncarcare(dref.Date, False)
                    Dim foundIncarcare As dsGantt.IncarcareRow = DsGantt1.Incarcare.FindBydata(realTime)
                    Dim valoareResursa As Decimal = 0
                    valoareResursa = foundTask.NumarMuncitoriUtilizator
                    Dim dataStart As Date = foundTask.Start
                    Dim albastru As Integer = 0
                    If CDec(foundIncarcare("incarcare")) = 0 Then
                    Else
                        If foundTask.OreManoperaUtilizator = 0 Then
                            foundIncarcare("incarcare") = CDec(foundIncarcare("incarcare")) / foundTask.DurataZile
                        Else
                            foundIncarcare("incarcare") = CDec(foundIncarcare("incarcare")) / foundTask.OreManoperaUtilizator
                        End If
                    End If
                    dref = getDataIncarcareUrmatoare(dref)
                Else
                    dref = dref.AddDays(1)
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' Advances a date by one unit of the current resolution res: one month, three months, one
    ''' year, or one day for any other value. AddMonths clamps the day, so 31 January plus one month
    ''' becomes the last day of February.
    ''' </summary>
    Private Function getDataIncarcareUrmatoare(ByVal dataCurenta As Date) As Date
        Select Case res
            Case enum_TimeResolution.SunatLunar
                dataCurenta = dataCurenta.AddMonths(1)
            Case enum_TimeResolution.SunatTrim
                dataCurenta = dataCurenta.AddMonths(3)
            Case enum_TimeResolution.SunatAnualy
                dataCurenta = dataCurenta.AddYears(1)
            Case Else
                dataCurenta = dataCurenta.AddDays(1)
        End Select
        Return dataCurenta
    End Function

    ''' <summary>
    ''' Runs when a cell of the grid table changes. It maps the changed column to a day via
    ''' CorespondentaAlocare, then mirrors the value into _dtAlocareCurent and _dtAlocareOriginal.
    ''' It is skipped while the grid is being filled, and for the Vizibil column used for row
    ''' filtering.
    ''' </summary>
    Private Sub dtAlocare_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtAlocareGrid.ColumnChanged
        If Not (filling = True) AndAlso Not (e.Column.ColumnName = "Vizibil") Then 'sa intre numai la alocare nu la filtrarea grid-ului
            'prepare search string
            Dim tempEx As dsGantt.CorespondentaAlocareRow
            ' The column name is inserted unquoted as the compared value, so it must parse as a
            ' literal matching unitateaDinInterval. Taking (0) requires at least one matching row.
            tempEx = DsGantt1.CorespondentaAlocare.Select(DsGantt1.CorespondentaAlocare.unitateaDinIntervalColumn.ColumnName & " = " & e.Column.ColumnName)(0)
            Dim ziCurenta As Integer = tempEx.ziua
            Dim foundAlocareCurenta() As dsGantt.AlocareRow = _dtAlocareCurent.Select(_dtAlocareCurent.ziuaColumn.ColumnName & " = " & ziCurenta) 'trebuie sa caut in tabela copiere, cu valori copiate

            ' An empty value deletes every row of that day, and a non-empty one overwrites
            ' muncitori on each. When the day has no rows, only a non-empty value creates one, so
            ' clearing an empty day changes nothing.
            If foundAlocareCurenta.Length > 0 Then
                For Each gasit As dsGantt.AlocareRow In foundAlocareCurenta
                    If String.IsNullOrEmpty(e.ProposedValue.ToString) Then
                        gasit.Delete()
                    Else
                        gasit.muncitori = e.ProposedValue
                    End If
                Next
            Else
                'daca nu, adaug un row nou pt zilele care nu au valori
                If Not String.IsNullOrEmpty(e.ProposedValue.ToString) Then
                    _dtAlocareCurent.AddAlocareRow(ziCurenta, tempEx.data, e.ProposedValue)
                End If
            End If


            'pentru tabela Alocare                  'filtrare dupa data exacta' 'filtrare in interval pentru zilele care pot fi comasate'
            Dim sdataStartAlocarePtFiltru As DateTime = getDataAferentaIncarcare(tempEx.data, False) 'in acest loc se schimba datele
            ' AddDays(-1) turns the date returned for the True argument into an inclusive upper
            ' bound for the <= filter, so the filter covers every day merged into the edited
            ' period.
            Dim sdataStopAlocarePtFiltru As DateTime = getDataAferentaIncarcare(tempEx.data, True).AddDays(-1)
            Dim tempFilter As String = _dtAlocareOriginal.dataColumn.ColumnName & " >= '#" & sdataStartAlocarePtFiltru.ToShortDateString & "#' AND " & _dtAlocareOriginal.dataColumn.ColumnName & " <= '#" & sdataStopAlocarePtFiltru.ToShortDateString & "#'"
            ' Every original row in that interval is deleted below, so a single edited value
            ' replaces all the daily rows grouped under the period. The replacement row is dated
            ' tempEx.data.
            Dim foundAlocareOriginale() As dsGantt.AlocareRow = _dtAlocareOriginal.Select(tempFilter)

            'pentru tabela Alocare
            For Each gasit As dsGantt.AlocareRow In foundAlocareOriginale
                'caut si fac delete()
                gasit.Delete()
            Next
            'Actualizare calcule inverse pentru tabela Alocare
            If Not String.IsNullOrEmpty(e.ProposedValue.ToString) Then
                Dim newRow As DataRow = _dtAlocareOriginal.AddAlocareRow(ziCurenta, tempEx.data, e.ProposedValue)
                ' The new-row handler is called directly with the added row, so its processing
                ' runs for this row as part of the same edit.
                _dtAlocareOriginal_TableNewRow(_dtAlocareOriginal, New DataTableNewRowEventArgs(newRow))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only editable columns are checked. An empty value always passes, and any text
    ''' Convert.ToDecimal accepts passes as well. On failure, Retry keeps the cell in edit mode by
    ''' cancelling validation, while Cancel reverts the edit.
    ''' </summary>
    Private Sub dgvAlocare_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvAlocare.CellValidating
        If dgvAlocare.Columns(e.ColumnIndex).ReadOnly = False Then
            Try
                If Not String.IsNullOrEmpty(e.FormattedValue.ToString) Then
                    Dim nr As Decimal = Convert.ToDecimal(e.FormattedValue)
                End If
            Catch ex As Exception
                Dim rez As DialogResult = MessageBox.Show("Introduceti o valoare numerica intreaga pozitiva. Reincercati?", "Intrebare", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)
                If rez = Windows.Forms.DialogResult.Retry Then
                    e.Cancel = True
                Else
                    dgvAlocare.CancelEdit()
                End If
            End Try
        End If
    End Sub


#Region "Afisare muncitori"
    ''' <summary>
    ''' The allocated/required/difference filters only apply to worker counts, so they are enabled
    ''' only in that mode. Switching buttons raises this event for both the unchecked and the newly
    ''' checked button, so the grid is refilled twice per switch.
    ''' </summary>
    Private Sub rbt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtToate.CheckedChanged, rbtMuncitori.CheckedChanged, rbtOre.CheckedChanged, rbtValoric.CheckedChanged
        cbAlocat.Enabled = rbtMuncitori.Checked
        cbNecesar.Enabled = rbtMuncitori.Checked
        cbDiferenta.Enabled = rbtMuncitori.Checked
        fillTabelAlocareMuncitori(_dtAlocareGrid, False, True)
    End Sub

    Private Sub cbAlocatNecesar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNecesar.CheckedChanged, cbAlocat.CheckedChanged, cbDiferenta.CheckedChanged
        ' Keeps at least one of the three boxes checked: unchecking the last one re-checks the
        ' other two. blocatCheckedChanged makes the nested CheckedChanged events skip the refresh,
        ' so filtering, row height and formatting run once, from the outer call.
        If Not cbAlocat.Checked AndAlso Not cbNecesar.Checked AndAlso Not cbDiferenta.Checked Then
            blocatCheckedChanged = True
            If sender.Equals(cbAlocat) Then
                cbNecesar.Checked = True
                cbDiferenta.Checked = True
            ElseIf sender.Equals(cbNecesar) Then
                cbAlocat.Checked = True
                cbDiferenta.Checked = True
            ElseIf sender.Equals(cbDiferenta) Then
                cbAlocat.Checked = True
                cbNecesar.Checked = True
            End If
            blocatCheckedChanged = False
        End If

        If Not (blocatCheckedChanged) Then
            'caut randurile care sunt alocate si vizibile
            filtrareLiniiGrid(_dtAlocareGrid)
            setareInaltimeLiniiGrid()
            formatareCeluleGrid()
        End If

    End Sub

    Private Sub dgvAlocare_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAlocare.CellValueChanged
        ' The flag is cleared while EditareSelectie runs, so value changes it causes in other
        ' cells do not re-enter this handler and spread the value again.
        If dgvAlocare_CellValueChanged_Activ Then
            dgvAlocare_CellValueChanged_Activ = False
            utilControale.EditareSelectie(dgvAlocare, dgvAlocare.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, utilControale.NivelRaspandire.ToateLunile)
            dgvAlocare_CellValueChanged_Activ = True
        End If
    End Sub

    Private Sub cmbTipRes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipRes.SelectedIndexChanged
        ' Only labour (index 2) enables the chart-type group and the hours option. Every other
        ' type forces the value mode and disables the group. Setting rbtValoric.Checked can itself
        ' raise rbt_CheckedChanged and refill the grid before the refill below.
        Select Case cmbTipRes.SelectedIndex
            Case 0 'Toate resursele
                rbtValoric.Checked = True
                Me.grpTipGrafic.Enabled = False
            Case 1 'Materiale
                rbtValoric.Checked = True
                Me.grpTipGrafic.Enabled = False

            Case 2 'Manopera
                rbtOre.Text = "Ore"
                Me.grpTipGrafic.Enabled = True
                rbtOre.Enabled = True

            Case 3 'Utilaje
                rbtValoric.Checked = True
                Me.grpTipGrafic.Enabled = False

            Case 4 'Transport
                rbtValoric.Checked = True
                Me.grpTipGrafic.Enabled = False

        End Select
        fillTabelAlocareMuncitori(_dtAlocareGrid, False, True)
    End Sub

#End Region

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        setareInaltimeLiniiGrid()
    End Sub


    Private Sub tsmiSetariListareGantt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetariListareGantt.Click
        ' The chosen page settings are kept in _setatiImprimanta, and the Gantt print menu passes
        ' them to the preview.
        PageSetupDialog1 = New PageSetupDialog
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.ShowDialog()
        _setatiImprimanta = PageSetupDialog1.PageSettings

    End Sub

    Private Sub tsmiListareGantt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListareGantt.Click
        PrinteazaGraficGantt(_setatiImprimanta)

    End Sub

    Public Sub PrinteazaGraficGantt(ByVal setatiImprimanta As PageSettings)
        ' The preview drives PrintDocument1, so the BeginPrint and EndPrint handlers below run
        ' around each preview or print.
        Using _frmPrintPreview As New frmPrintPreview(PrintDocument1, setatiImprimanta)
            _frmPrintPreview.ShowDialog()
        End Using
    End Sub

    Private Sub tsmiGraficIncarcareResursa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGraficIncarcareResursa.Click
        MsgBox("sazicemcasetiparestegraficuldeincarcareresursa")
    End Sub

    Private Sub tsmiListaActivitati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListaActivitati.Click
        ' Task positions are recalculated before the report is built from DsGantt1.
        _dtTask.RecalcularePozitieReal()
        Dim raportari_Pm As GenerareRapoarte = New GenerareRapoarte(DsGantt1, _pr)
        Dim _rpt As frmReportViewer = frmReportViewer.GetInstance
        _rpt.addReport(Demo, raportari_Pm.GenerareRaportListaActivitati("Toate activitatile"), "Lista activitati", -1, "")
    End Sub

    Private Sub tsmiFluxuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFluxuri.Click
        generareRaportBugetFluxuri(frmPrincipal.enum_tipRaportBugetFluxuri.Fluxuri)
    End Sub

    Private Sub tsmiBuget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBuget.Click
        generareRaportBugetFluxuri(frmPrincipal.enum_tipRaportBugetFluxuri.Buget)
    End Sub

    ''' <summary>
    ''' Collects every distinct codParinte value, so the list holds each code that is the parent of
    ''' at least one task. It then rebuilds the Buget table from the task tree and hands it to the
    ''' report viewer as either the cash-flow or the budget report.
    ''' </summary>
    Private Sub generareRaportBugetFluxuri(ByVal tipRaport As frmPrincipal.enum_tipRaportBugetFluxuri)
        'determinare task-uri ce contin unul sau mai multe sub-taskuri (au rol de ,,faze")
        Dim dataRows() As DataRow = DsGantt1.Task.Select()
        Dim taskCuSubtask As New ArrayList
        For Each gsit As dsGantt.TaskRow In dataRows
            If Not taskCuSubtask.Contains(gsit.codParinte) Then 'folosesc codParinte pt ca codTask poate sa nu aiba valoare standard in raport
                taskCuSubtask.Add(gsit.codParinte)
            End If
        Next
        DsGantt1.Buget.Clear()
        ' Recursion starts from tasks whose codParinte is "-50000000", and Buget is cleared first
        ' so repeated report runs do not duplicate rows.
        AdaugaRowBugetActivitati((-50000000L).ToString, taskCuSubtask)
        Dim generare_rapoarte As GenerareRapoarte
        Dim _rpt As frmReportViewer
        generare_rapoarte = New GenerareRapoarte(DsGantt1, _pr)
        _rpt = frmReportViewer.GetInstance
        Select Case tipRaport
            Case frmPrincipal.enum_tipRaportBugetFluxuri.Fluxuri
                _rpt.addReport(Demo, generare_rapoarte.GenerareRaportFluxuri(), "Fluxuri de numerar", -1, "")
            Case frmPrincipal.enum_tipRaportBugetFluxuri.Buget
                _rpt.addReport(Demo, generare_rapoarte.GenerareRaportBuget(), "Buget", -1, "")
        End Select
    End Sub


    ''' <summary>
    ''' Marks a row "B" when its code appears in the parent list, that is when the task has
    ''' sub-tasks, and "R" otherwise. The Pozitie value arrives as s1 and is stored in the row, with
    ''' 0 in the following column.
    ''' </summary>
    Private Sub addRowBugetActivitati(ByVal codTask As String, ByVal simbol As String, ByVal Denumire As String, ByVal DataInceput As Date, ByVal DataSfarsit As Date, ByVal TotalMateriale As Decimal, ByVal TotalManopera As Decimal, ByVal TotalUtilaje As Decimal, ByVal TotalTransport As Decimal, ByVal TotalEchipamente As Decimal, ByVal Total As Decimal, ByVal s1 As Long, ByVal s2 As Long, ByVal codParinte As String, ByVal listaFonturi As ArrayList)
        Dim tiprand As String = String.Empty
        If listaFonturi.Contains(codTask) Then
            tiprand = "B" 'rand de Baza/normal
        Else
            tiprand = "R" 'rand REZUMAT
        End If
        DsGantt1.Buget.AddBugetRow(codTask, simbol, Denumire, DataInceput, DataSfarsit, TotalMateriale, TotalManopera, TotalUtilaje, TotalTransport, Total, s1, 0, codParinte, tiprand)
    End Sub


    Private Sub AdaugaRowBugetActivitati(ByVal codParinte As String, ByVal listaFonturi As ArrayList)
        Dim foundTask As dsGantt.TaskRow
        ' Children of the given parent are read sorted by Pozitie, and each is added before its
        ' own children. The Buget table therefore ends up in depth-first order: A, A1, A2, then B.
        Dim gasit() As dsGantt.TaskRow = _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = '" & codParinte & "'", _dtTask.PozitieColumn.ColumnName)
        For Each foundTask In gasit
            'va adauga randurile detaliate pentru taskurile cu sub-taskuri
            addRowBugetActivitati(foundTask.codTask, foundTask.Simbol, foundTask.Denumire, foundTask.Start, foundTask._Stop, foundTask.ValoareTotalaMateriale, foundTask.ValoareTotalaManopera, foundTask.ValoareTotalaUtilaje, foundTask.ValoareTotalaTransport, 0, foundTask.ValoareTotalaMateriale + foundTask.ValoareTotalaManopera + foundTask.ValoareTotalaUtilaje + foundTask.ValoareTotalaTransport, foundTask.Pozitie, 0, foundTask.codParinte, listaFonturi)
            AdaugaRowBugetActivitati(foundTask.codTask, listaFonturi)
        Next
    End Sub

    Private Sub tsmiC6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiC6.Click
        openRaport(6, "Lista de materiale")
    End Sub

    Private Sub tsmiC7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiC7.Click
        openRaport(7, "Lista de manopera")

    End Sub

    Private Sub tsmiC8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiC8.Click
        openRaport(8, "Lista de utilaje")
    End Sub

    Private Sub tsmiC9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiC9.Click
        openRaport(9, "Lista de transport")
    End Sub

    Private Sub openRaport(ByVal codFisier As Long, ByVal simbolRaport As String)
        ' Menus C6 to C9 pass file codes 6 to 9 and a title. The report opens for the investment
        ' held in _codInvestitieClona.
        frmInvestitii_2011.openRaport(_codInvestitieClona, codFisier, enum_TipFereastraInvestitii.InfoInvestitie, simbolRaport, Nothing, True)
    End Sub

    ''' <summary>
    ''' Fills a fresh DataTable with the current load data, writes it as an .xls under a GUID name
    ''' in the GALDEZO_Temp folder inside the temp path, and opens it with the program associated
    ''' with .xls. The wait cursor is reset in Finally even when the export throws, and the
    ''' exception still propagates.
    ''' </summary>
    Private Sub btnListareGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListareGrafic.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dt As New DataTable
        Try

            fillTabelAlocareMuncitori(dt, True, False)

            If Not System.IO.Directory.Exists(System.IO.Path.GetTempPath & "GALDEZO_Temp") Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath & "GALDEZO_Temp")
            End If
            Dim numeFisier As String

            Dim tipGrafic As String
            Dim tipRes As String
            Dim zecimale As Integer

            Select Case cmbTipRes.SelectedIndex
                Case 0
                    tipRes = "toate resursele"
                Case 1
                    tipRes = "materiale"
                Case 2
                    tipRes = "manopere"
                Case 3
                    tipRes = "utilaje"
                Case 4
                    tipRes = "transporturi"
                Case Else
                    tipRes = String.Empty
            End Select

            ' Select Case True takes the first checked option. When only rbtToate is checked, the
            ' title gets no chart label and the export uses 0 decimals.
            Select Case True
                Case rbtValoric.Checked
                    tipGrafic = "valoric (ron)"
                    zecimale = NumarZecimalePretTotal
                Case rbtOre.Checked
                    tipGrafic = "(ore)"
                    zecimale = NumarZecimaleCantitate
                Case rbtMuncitori.Checked
                    tipGrafic = "cantitativ (muncitori)"
                    zecimale = NumarZecimaleCantitate
                Case Else
                    tipGrafic = String.Empty
                    zecimale = 0
            End Select

            numeFisier = System.IO.Path.GetTempPath() & "GALDEZO_Temp\" & System.Guid.NewGuid.ToString & ".xls"
            frmImportExportNew2.R05_GraficIncarcarePM.Export(CType(_pr, ProiectPM), dt, numeFisier, res, 20, enum_ListaStandardTip.ResurseNecesare, "Raport incarcare total " & tipRes & " " & tipGrafic, zecimale)
            ' The file stays in the temp folder after it is opened.
            Process.Start(numeFisier)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Widens the print range discaler/dsscaler to the earliest Start and latest Stop of the root
    ''' nodes and their direct sub-nodes; deeper levels are not visited. A bound equal to dref
    ''' counts as unset and is replaced by the first date seen.
    ''' </summary>
    Private Sub CalculareIntervalPrintare()
        '*****calculare interval zile de afisat in tiparire
        Dim Value As Object
        Dim noduriRadacina As Int32 = 0
        Dim dataStart As DateTime
        Dim dataStop As DateTime
        Dim i As Integer

        For noduriRadacina = 0 To gantt1.Grid.RootNodes.Count - 1
            Value = gantt1.Grid.RootNodes(noduriRadacina).ListItemWhenDataBound
            ' Start and Stop are read from the node's bound list item through the property
            ' descriptors of its currency manager, using the task table's column names.
            dataStart = gantt1.Grid.RootNodes(noduriRadacina).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties().Find(_dtTask.StartColumn.ColumnName, True).GetValue(Value)
            dataStop = gantt1.Grid.RootNodes(noduriRadacina).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties().Find(_dtTask.StopColumn.ColumnName, True).GetValue(Value)

            If dataStart < _proprietatiTiparire.discaler Or _proprietatiTiparire.discaler = dref Then _proprietatiTiparire.discaler = dataStart
            If dataStop > _proprietatiTiparire.dsscaler Or _proprietatiTiparire.dsscaler = dref Then _proprietatiTiparire.dsscaler = dataStop

            For i = 0 To gantt1.Grid.RootNodes(noduriRadacina).SubNodes.Count - 1
                Value = gantt1.Grid.RootNodes(noduriRadacina).SubNodes(i).ListItemWhenDataBound
                dataStart = gantt1.Grid.RootNodes(noduriRadacina).SubNodes(i).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties().Find(_dtTask.StartColumn.ColumnName, True).GetValue(Value)
                dataStop = gantt1.Grid.RootNodes(noduriRadacina).SubNodes(i).OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties().Find(_dtTask.StopColumn.ColumnName, True).GetValue(Value)

                If dataStart < _proprietatiTiparire.discaler Or _proprietatiTiparire.discaler = dref Then _proprietatiTiparire.discaler = dataStart

                If dataStop > _proprietatiTiparire.dsscaler Or _proprietatiTiparire.dsscaler = dref Then _proprietatiTiparire.dsscaler = dataStop
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets the grid width to the sum of all column widths, so the printed grid shows every column
    ''' in full.
    ''' </summary>
    Private Sub SetareDimensiuneGrid()
        Dim _GridSpace As Int32 = 0
        Dim col As GridColumn
        For Each col In gantt1.Grid.Columns
            _GridSpace += col.Width
        Next
        gantt1.GridWidth = _GridSpace
    End Sub


    Private Sub SalvareDimensiuni()
        ' Saves the scaler range and grid width that LoadDimensiuni restores after printing.
        _proprietatiGantt.StartTime = gantt1.DateScaler.StartTime
        _proprietatiGantt.StopTime = gantt1.DateScaler.StopTime
        _proprietatiGantt.LatimeGrid = gantt1.GridWidth
    End Sub

    Private Sub LoadDimensiuni()
        gantt1.DateScaler.StartTime = _proprietatiGantt.StartTime
        gantt1.DateScaler.StopTime = _proprietatiGantt.StopTime
        gantt1.GridWidth = _proprietatiGantt.LatimeGrid
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The order matters: the current width must be saved before SetareDimensiuneGrid changes
        ' it, or EndPrint would restore the print width. PrintScaler holds the visible time span
        ' taken before PrintInit starts the chart's printing.
        CalculareIntervalPrintare()
        SalvareDimensiuni()
        SetareDimensiuneGrid()

        _proprietatiTiparire.PrimaPagina = True

        _proprietatiTiparire.Antet = True
        _proprietatiTiparire.PrintScaler = gantt1.DateScaler.StopTime.Subtract(gantt1.DateScaler.StartTime)
        _proprietatiTiparire.Printing = True
        gantt1.PrintInit(Nothing)
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' After the chart's print ends, the saved scaler range and grid width are put back and the
        ' Printing flag is cleared.
        gantt1.PrintEnd()
        gantt1.DateScaler.StartTime = _proprietatiGantt.StartTime
        gantt1.DateScaler.StopTime = _proprietatiGantt.StopTime
        LoadDimensiuni()
        _proprietatiTiparire.Printing = False
    End Sub

End Class
