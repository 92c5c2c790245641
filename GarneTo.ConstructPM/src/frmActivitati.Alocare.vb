' Drives the resource allocation strip under the Gantt chart, stored as daily worker counts in the
' original allocation table. fillCorespondenta builds CorespondentaAlocare, mapping each calendar
' day to a working-day index (ziua) that both allocation tables key on. getTabelAlocareCurent
' averages the original table into _dtAlocareCurent at the chosen resolution `res`.
' fillTabelGridAlocare turns that into a one-row table with one column per interval, and
' refreshGrid sizes matching grid columns under the chart. All three read the correspondence
' table, so fillCorespondenta must run first. Grid edits flow back through dtAlocare_ColumnChanged
' into both allocation tables, unless the shared `filling` flag is set.
Imports System.Data
Imports ICSharpCode.SharpZipLib.Zip
Imports search = Microsoft.Office.Interop
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports PlexityHide.GTP.NonLinearTime
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Color
Imports GarneTo.PMDatasets
Imports GarneTo.Utilitare

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds CorespondentaAlocare with one row per calendar day, from the earlier of the first
    ''' allocation date and the chart start to the later of the last allocation date and the day
    ''' before the chart stop. Both ends are widened to interval boundaries. Only working days
    ''' inside the activities' overall span get a ziua index, counted up from 0. For example,
    ''' starting on a Monday with weekends off, Monday to Friday get 0–4, Saturday and Sunday get
    ''' null, and the next Monday gets 5.
    ''' </summary>
    Private Sub fillCorespondenta()
        Dim dataRef As Double
        Dim dtCapatStanga As Date = Gantt1.DateScaler.StartTime.Date
        Dim dtCapatDreapta As Date = Gantt1.DateScaler.StopTime.Date.AddDays(-1)
        Dim stop1 As Date
        Dim start1 As Date

        ' Compute yields DBNull when no activity has a date, so the cast fails and today's date is
        ' used instead.
        Try
            start1 = CType(PmDataSet.Activitate.Compute("MIN(" & PmDataSet.Activitate.dataInceputColumn.ColumnName & ")", ""), Date)
        Catch ex As InvalidCastException
            start1 = Today
        End Try
        Try
            stop1 = CType(PmDataSet.Activitate.Compute("MAX(" & PmDataSet.Activitate.dataSfarsitColumn.ColumnName & ")", ""), Date)
        Catch ex As InvalidCastException
            stop1 = Today
        End Try

        Dim dataInceputRef As Date = Optim.getDateValue(_dtAlocareOriginal.Compute("MIN(" & _dtAlocareOriginal.dataColumn.ColumnName & ")", ""))
        Dim dataSfarsitRef As Date = Optim.getDateValue(_dtAlocareOriginal.Compute("MAX(" & _dtAlocareOriginal.dataColumn.ColumnName & ")", ""))
        If dataInceputRef > dtCapatStanga Then dataInceputRef = dtCapatStanga
        If dataSfarsitRef < dtCapatDreapta Then dataSfarsitRef = dtCapatDreapta
        ' Snaps the range outward to the start of its first interval and the boundary after its
        ' last, so every displayed interval is fully covered.
        dataInceputRef = getDataAferentaIncarcare(dataInceputRef, False)
        dataSfarsitRef = getDataAferentaIncarcare(dataSfarsitRef, True)

        PmDataSet.CorespondentaAlocare.Rows.Clear()

        Dim contor As Integer = 0
        dataRef = dataInceputRef.ToOADate

        ' OA dates count days as whole numbers, so a step of 1 visits each calendar day once.
        For d2 As Double = dataInceputRef.ToOADate To dataSfarsitRef.ToOADate
            Dim data As Date = Date.FromOADate(d2)
            ' Offset in calendar days from the first row, which is 0 for the first day.
            Dim contorData As Double = d2 - dataRef
            Dim rowCorespondenta As pmDataSet.CorespondentaAlocareRow = PmDataSet.CorespondentaAlocare.AddCorespondentaAlocareRow(99, contor, contorData, data)
            If data >= start1 AndAlso data <= stop1 AndAlso IsZiLucratoare(data) Then
                ' Re-dates the original allocation entry holding this working-day index, so it
                ' lines up with the recomputed calendar.
                Dim alocare As pmDataSet.AlocareRow = _dtAlocareOriginal.FindByidSalvareziua(99, contor)
                If Not IsNothing(alocare) Then
                    alocare.data = data
                End If
                contor += 1
            Else
                ' Weekends, holidays and days outside the activity span keep no index; refreshGrid
                ' shows such columns read-only.
                rowCorespondenta.SetziuaNull()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds _dtAlocareGrid as a single row with one Decimal column per interval visible on the
    ''' chart. Each column is named by the unitateaDinInterval value of the day that opens it. It is
    ''' filled from _dtAlocareCurent by ziua. The `filling` flag keeps the ColumnChanged handler
    ''' from treating this rebuild as user edits.
    ''' </summary>
    Private Sub fillTabelGridAlocare()
        Dim dtCapatSt As Date = Gantt1.DateScaler.StartTime
        Dim dtCapatDr As Date = Gantt1.DateScaler.StopTime
        Dim filter As String

        filling = True
        Dim dtAlocareGridRow As DataRow
        _dtAlocareGrid.Rows.Clear()
        _dtAlocareGrid.Columns.Clear()
        dtAlocareGridRow = _dtAlocareGrid.NewRow
        _dtAlocareGrid.Rows.Add(dtAlocareGridRow)

        filter = PmDataSet.CorespondentaAlocare.dataColumn.ColumnName & " >= '#" & dtCapatSt.ToShortDateString & "#' AND " _
            & PmDataSet.CorespondentaAlocare.dataColumn.ColumnName & " <= '#" & dtCapatDr.ToShortDateString & "#'"
        ' The day with index 0 is the first working day; with none, the grid is left with a single
        ' empty row and no columns.
        Dim rowsCaptatStanga() As DataRow = PmDataSet.CorespondentaAlocare.Select(PmDataSet.CorespondentaAlocare.ziuaColumn.ColumnName & " = " & 0)
        If rowsCaptatStanga.Length > 0 Then
            Dim dataCapatStanga As DateTime = CType(PmDataSet.CorespondentaAlocare.Select(PmDataSet.CorespondentaAlocare.ziuaColumn.ColumnName & " = " & 0)(0), pmDataSet.CorespondentaAlocareRow).data
            Dim row As pmDataSet.CorespondentaAlocareRow
            Dim dtCrt As Date
            Dim dataDeIncarcareStanga As Boolean = False
            Dim anulStanga As Boolean = False
            For Each row In PmDataSet.CorespondentaAlocare.Select(filter)
                Dim dataDeIncarcare As Boolean
                Dim primaOra As Boolean
                dtCrt = row.data
                primaOra = False
                ' The first working day always opens a column, even mid-interval.
                If Not anulStanga AndAlso dtCrt = dataCapatStanga Then
                    dataDeIncarcare = True
                    primaOra = True
                ElseIf dataDeIncarcareStanga Then
                    dataDeIncarcare = True
                    dataDeIncarcareStanga = False
                Else
                    Select Case res
                        Case TimeResolution.Luni
                            dataDeIncarcare = row.data.Day = 1
                        Case TimeResolution.Trimestre
                            dataDeIncarcare = row.data.Day = 1 And (row.data.Month = 1 Or row.data.Month = 4 Or row.data.Month = 7 Or row.data.Month = 10)
                        Case TimeResolution.Semestre
                            ' For Semestre, only 1 January opens a column.
                            dataDeIncarcare = row.data.Day = 1 And row.data.Month = 1
                        Case TimeResolution.Zile
                            dataDeIncarcare = True
                        Case Else
                            dataDeIncarcare = False
                    End Select
                End If

                ' In coarse resolutions a boundary on a non-working day is pushed forward one day
                ' at a time. For example, a month starting on Saturday the 1st opens its column on
                ' Monday the 3rd. Days before the first working day skip this shift.
                If dataDeIncarcare AndAlso dtCrt >= dataCapatStanga AndAlso res <> TimeResolution.Zile AndAlso Not IsZiLucratoare(row.data) Then
                    dataDeIncarcare = False
                    dataDeIncarcareStanga = True
                End If

                If dataDeIncarcare Then
                    Dim dcTempCol As DataColumn
                    Dim numeUnitateInterval As String
                    Dim alocare As pmDataSet.AlocareRow
                    ' A column may already exist for the start of the interval holding the first
                    ' working day. It is removed so that this interval keeps only the column
                    ' opened by the first working day.
                    If primaOra Then
                        numeUnitateInterval = CStr(CType(PmDataSet.CorespondentaAlocare.Select(PmDataSet.CorespondentaAlocare.dataColumn.ColumnName & _
                                    " = '#" & getDataAferentaIncarcare(row.data, False).ToShortDateString & "#'")(0), pmDataSet.CorespondentaAlocareRow).unitateaDinInterval)
                        If _dtAlocareGrid.Columns.Contains(numeUnitateInterval) Then
                            _dtAlocareGrid.Columns.Remove(numeUnitateInterval)
                        End If
                    End If
                    dcTempCol = _dtAlocareGrid.Columns.Add(row.unitateaDinInterval.ToString, Type.GetType("System.Decimal"))
                    If Not row.IsziuaNull Then
                        ' Only days with an index can hold an allocation; intervals with no
                        ' current entry stay DBNull.
                        alocare = _dtAlocareCurent.FindByidSalvareziua(99, row.ziua)
                        If Not IsNothing(alocare) Then
                            dtAlocareGridRow(row.unitateaDinInterval.ToString) = alocare.muncitori
                        End If
                    End If
                End If
            Next
        End If
        filling = False
    End Sub

    ''' <summary>
    ''' Recreates the grid columns from _dtAlocareGrid and aligns them pixel for pixel with the
    ''' chart's time scale. The row header spans the chart's task list, and the single row fills the
    ''' grid height.
    ''' </summary>
    Private Sub refreshGrid()
        Dim numarPixeliBonus As Double
        dgvAlocare.Columns.Clear()
        For Each dtColGrid As DataColumn In _dtAlocareGrid.Columns
            Dim dgvColGridText As New DataGridViewTextBoxColumn()
            ' A DataGridView caps the sum of all columns' FillWeight. With many interval columns
            ' at the default weight of 100 that cap would be exceeded, so each gets the smallest
            ' possible weight.
            dgvColGridText.FillWeight = Single.Epsilon
            dgvColGridText.DataPropertyName = dtColGrid.ColumnName
            ' The column name is a number, so this compares numerically with unitateaDinInterval
            ' to find the day that opened the column.
            Dim row As pmDataSet.CorespondentaAlocareRow = _
                CType(PmDataSet.CorespondentaAlocare.Select(PmDataSet.CorespondentaAlocare.unitateaDinIntervalColumn.ColumnName & " = " & _
                dtColGrid.ColumnName)(0), pmDataSet.CorespondentaAlocareRow)
            If row.IsziuaNull Then
                dgvColGridText.ReadOnly = True
                dgvColGridText.DefaultCellStyle.BackColor = Color.Gainsboro
            End If
            ' The day's date is kept on the column so widths can be computed from the interval it
            ' belongs to.
            dgvColGridText.Tag = row.data
            dgvAlocare.Columns.Add(dgvColGridText)
        Next
        dgvAlocare.AutoGenerateColumns = False
        dgvAlocare.DataSource = _dtAlocareGrid

        dgvAlocare.RowHeadersWidth = CInt(Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width - dgvAlocare.Left)
        dgvAlocare.Rows(0).Height = CInt(dgvAlocare.Height)
        numarPixeliBonus = 0
        ' Each width is the pixel distance between the interval's start and closing boundary. The
        ' rounding remainder carries into the next column so cumulative drift stays under one
        ' pixel. For example, three widths of 10.4 become 10, then 11 (10.8), then 10 (10.2), a
        ' total of 31 against an exact 31.2.
        For Each column As DataGridViewColumn In dgvAlocare.Columns
            Dim stPixel, drPixel As Double
            Dim widthAdjusted As Double
            stPixel = Gantt1.DateScaler.TimeToPixel_double(getDataAferentaIncarcare(CDate(column.Tag), False))
            drPixel = Gantt1.DateScaler.TimeToPixel_double(getDataAferentaIncarcare(CDate(column.Tag), True))
            widthAdjusted = drPixel - stPixel
            column.Width = CInt(Math.Round(widthAdjusted + numarPixeliBonus, 0, MidpointRounding.AwayFromZero))
            numarPixeliBonus = widthAdjusted + numarPixeliBonus - column.Width
        Next
    End Sub

    ''' <summary>
    ''' Writes a grid edit into both allocation tables. In _dtAlocareCurent, rows with the column's
    ''' ziua are updated, or deleted when the value is cleared, or one is added when none exists. In
    ''' _dtAlocareOriginal, every entry dated inside the column's interval is deleted. The entry is
    ''' replaced by a single one at the column's day when a value was given. For example, entering 5
    ''' in a month column replaces that month's daily entries with one entry of 5 on its first shown
    ''' day.
    ''' </summary>
    Private Sub dtAlocare_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtAlocareGrid.ColumnChanged
        If Not filling Then
            Dim row As pmDataSet.CorespondentaAlocareRow = _
                CType(PmDataSet.CorespondentaAlocare.Select(PmDataSet.CorespondentaAlocare.unitateaDinIntervalColumn.ColumnName & " = " & _
                e.Column.ColumnName)(0), pmDataSet.CorespondentaAlocareRow)
            Dim idSalvareZiua As Integer = row.ziua
            Dim rowsAlocareCurent As pmDataSet.AlocareRow() = _
                CType(_dtAlocareCurent.Select(_dtAlocareCurent.ziuaColumn.ColumnName & " = " & idSalvareZiua), pmDataSet.AlocareRow())
            If rowsAlocareCurent.Length > 0 Then
                For Each rowAlocareCurent As pmDataSet.AlocareRow In rowsAlocareCurent
                    If String.IsNullOrEmpty(e.ProposedValue.ToString) Then
                        rowAlocareCurent.Delete()
                    Else
                        rowAlocareCurent.muncitori = CDec(e.ProposedValue)
                    End If
                Next
            ElseIf Not String.IsNullOrEmpty(e.ProposedValue.ToString) Then
                _dtAlocareCurent.AddAlocareRow(99, idSalvareZiua, row.data, e.ProposedValue)
            End If

            Dim dataInceputRef As Date = getDataAferentaIncarcare(row.data, False)
            ' The interval's last day is the day before its closing boundary.
            Dim dataSfarsitRef As Date = getDataAferentaIncarcare(row.data, True).AddDays(-1)
            Dim filterRef As String = _dtAlocareOriginal.dataColumn.ColumnName & " >= '#" & dataInceputRef.ToShortDateString & "#' AND " _
                & _dtAlocareOriginal.dataColumn.ColumnName & " <= '#" & dataSfarsitRef.ToShortDateString & "#'"
            Dim rowsAlocareRef As pmDataSet.AlocareRow() = _
                CType(_dtAlocareOriginal.Select(filterRef), pmDataSet.AlocareRow())
            For Each rowAlocareRef As pmDataSet.AlocareRow In rowsAlocareRef
                rowAlocareRef.Delete()
            Next

            If Not String.IsNullOrEmpty(e.ProposedValue.ToString) Then
                _dtAlocareOriginal.AddAlocareRow(99, idSalvareZiua, row.data, e.ProposedValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts an empty cell or any value that converts to a non-negative decimal. On anything
    ''' else, Retry keeps the editor open, and Cancel reverts the cell to its previous value.
    ''' </summary>
    Private Sub dgvAlocare_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvAlocare.CellValidating
        If dgvAlocare.Columns(e.ColumnIndex).ReadOnly Then Exit Sub
        Try
            If Not String.IsNullOrEmpty(e.FormattedValue.ToString) Then
                Dim valoare As Decimal = Convert.ToDecimal(e.FormattedValue)
                If valoare < 0 Then Throw New ArgumentOutOfRangeException("valoare")
            End If
        Catch ex As Exception
            Dim rezultat As DialogResult
            rezultat = MessageBox.Show("Introduceti o valoare numerica intreaga pozitiva. Reincercati?", "Intrebare", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)
            If rezultat = Windows.Forms.DialogResult.Retry Then
                e.Cancel = True
            Else
                dgvAlocare.CancelEdit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keeps at least one of the three series checkboxes ticked. If the user clears the last one,
    ''' the other two are ticked again. blocatCheckedChanged keeps the handler runs raised by those
    ''' assignments from reloading the chart, so it reloads once, at the end of the outermost call.
    ''' </summary>
    Private Sub cbAlocatNecesar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNecesar.CheckedChanged, cbAlocat.CheckedChanged, cbDiferenta.CheckedChanged
        If Me.cbAlocat.Checked = False AndAlso Me.cbNecesar.Checked = False AndAlso Me.cbDiferenta.Checked = False Then
            blocatCheckedChanged = True
            If sender.Equals(Me.cbAlocat) Then
                Me.cbNecesar.Checked = True
                Me.cbDiferenta.Checked = True
            ElseIf sender.Equals(Me.cbNecesar) Then
                Me.cbAlocat.Checked = True
                Me.cbDiferenta.Checked = True
            ElseIf sender.Equals(Me.cbDiferenta) Then
                Me.cbAlocat.Checked = True
                Me.cbNecesar.Checked = True
            End If
            blocatCheckedChanged = False
        End If

        If blocatCheckedChanged = False Then
            ' The first argument is true only when a resource type is selected and GraficRealTime
            ' is set.
            ReincarcareChart(Me.cmbTipRes.SelectedIndex >= 0 AndAlso GraficRealTime, False, False)
        End If
    End Sub

    Private Sub dgvAlocare_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAlocare.CellValueChanged
        ' The flag is cleared while EditareSelectie runs, so cell changes it makes, which raise
        ' this event again, do not re-enter it.
        If dgvAlocare_CellValueChanged_Activ Then
            dgvAlocare_CellValueChanged_Activ = False
            utilControale.EditareSelectie(dgvAlocare, dgvAlocare.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, utilControale.NivelRaspandire.ToateColoanele)
            dgvAlocare_CellValueChanged_Activ = True
        End If
    End Sub

    ''' <summary>
    ''' Fills _dtAlocareCurent from _dtAlocareOriginal at the current resolution. For Luni,
    ''' Trimestre and Semestre, it walks the intervals covering the activity span and averages the
    ''' daily worker counts over each interval's working days. It adds a row only when the average
    ''' differs from the previous one. For any other resolution the original table is copied as is.
    ''' </summary>
    Private Sub getTabelAlocareCurent()
        If Not IsNothing(_dtAlocareCurent) Then
            _dtAlocareCurent.Clear()
        Else
            _dtAlocareCurent = New pmDataSet.AlocareDataTable
        End If

        Dim dataStartRef As Date
        ' alocareCurentaVeche starts at 0, so a leading run of zero averages adds no row.
        Dim sumaIncarcari As Decimal = 0, alocareCurentaNoua As Decimal, alocareCurentaVeche As Decimal = 0
        Dim numarZile As Integer = 0

        Select Case res
            Case TimeResolution.Luni, TimeResolution.Semestre, TimeResolution.Trimestre
                Dim dataStart As Date = Optim.getDateValue(PmDataSet.Activitate.Compute("MIN(" & PmDataSet.Activitate.dataInceputColumn.ColumnName & ")", ""))
                Dim dataStop As Date = Optim.getDateValue(PmDataSet.Activitate.Compute("MAX(" & PmDataSet.Activitate.dataSfarsitColumn.ColumnName & ")", ""))
                Dim contor As Integer = 0
                Dim dataStop1 As Date
                ' The first interval starts at the earliest activity date, which may fall
                ' mid-interval, so it is averaged only from that day.
                dataStartRef = dataStart
                Do
                    dataStop1 = getDataAferentaIncarcare(dataStartRef, True).AddDays(-1)
                    Dim dataStopInterval As Date
                    If dataStop > dataStop1 Then
                        dataStopInterval = dataStop1
                    Else
                        dataStopInterval = dataStop
                    End If

                    sumaIncarcari = 0
                    numarZile = 0
                    For d As Double = dataStartRef.ToOADate To dataStopInterval.ToOADate
                        Dim dataCrt As Date = Date.FromOADate(d)
                        If IsZiLucratoare(dataCrt) Then
                            Dim filter As String = _dtAlocareOriginal.dataColumn.ColumnName & " = '#" & dataCrt.ToShortDateString & "#'"
                            Dim rowuri As pmDataSet.AlocareRow() = _
                                CType(_dtAlocareOriginal.Select(filter), pmDataSet.AlocareRow())
                            If rowuri.Length > 0 Then
                                ' A day with no entry reuses the last value found, carried across
                                ' intervals, so each entry holds until the next one. Before any
                                ' entry is found it counts as 0.
                                alocareCurentaNoua = rowuri(0).muncitori
                            End If
                            sumaIncarcari += alocareCurentaNoua
                            numarZile += 1
                        End If
                    Next

                    Dim alocarePerUnitatea As Decimal
                    ' numarZile is zero only for an interval with no working days. The sum is then
                    ' also zero, so the average is 0 and no division by zero happens.
                    If sumaIncarcari = 0 AndAlso numarZile = 0 Then
                        alocarePerUnitatea = 0
                    Else
                        ' For example, 10 working days at 4 workers and 10 at 6 give an average of
                        ' 5.
                        alocarePerUnitatea = sumaIncarcari / numarZile
                    End If

                    If alocarePerUnitatea <> alocareCurentaVeche Then
                        _dtAlocareCurent.AddAlocareRow(99, contor, dataStartRef, alocarePerUnitatea)
                        alocareCurentaVeche = alocarePerUnitatea
                    End If

                    ' Accumulating working days keeps contor equal to the ziua index that
                    ' fillCorespondenta gives the interval's first working day.
                    contor += numarZile
                    ' The next interval starts at the boundary that follows this interval's last
                    ' day.
                    dataStartRef = getDataAferentaIncarcare(dataStop1.AddDays(1), False)
                    If dataStartRef > dataStop Then Exit Do
                Loop
            Case Else
                _dtAlocareCurent = CType(_dtAlocareOriginal.Copy, pmDataSet.AlocareDataTable)
        End Select
    End Sub

    Public Structure InfoAct
        Public id As Long
        Public lag As Integer
    End Structure

#Region "Comasare"
    ''' <summary>
    ''' Immutable pair of a load value and an allocation value.
    ''' </summary>
    Private Class PerecheIncarcare
        Public Sub New(ByVal incarcare As Decimal, ByVal alocare As Decimal)
            _incarcare = incarcare
            _alocare = alocare
        End Sub
        Private _incarcare As Decimal
        Public ReadOnly Property Incarcare() As Decimal
            Get
                Return _incarcare
            End Get
        End Property
        Private _alocare As Decimal
        Public ReadOnly Property Alocare() As Decimal
            Get
                Return _alocare
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Immutable load value tied to a date.
    ''' </summary>
    Private Class ParametriIncarcare
        Private _data As Date
        Private _incarcare As Decimal

        Public Sub New(ByVal data As Date, ByVal incarcare As Decimal)
            _data = data
            _incarcare = incarcare
        End Sub

        Public ReadOnly Property Data() As Date
            Get
                Return _data
            End Get
        End Property

        Public ReadOnly Property Incarcare() As Decimal
            Get
                Return _incarcare
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Date paired with a list of values. The list is kept as passed, so later changes by the
    ''' caller show through Valori.
    ''' </summary>
    Private Class ParametriIncarcare2
        Private _data As Date
        Private _valori As List(Of Decimal)

        Public Sub New(ByVal data As Date, ByVal valori As List(Of Decimal))
            _data = data
            _valori = valori
        End Sub

        Public ReadOnly Property Data() As Date
            Get
                Return _data
            End Get
        End Property

        Public ReadOnly Property Valori() As List(Of Decimal)
            Get
                Return _valori
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Parameter bundle of a list, an input box and a flag for summing quantities.
    ''' </summary>
    Private Class clsParametriComasare
        Public al As ArrayList
        Public ib As PMClase.InputBox
        Public insumareCantitati As Boolean
    End Class

#End Region


    ''' <summary>
    ''' Orders activity rows by indexInParent, with Nothing sorted before any row. Both arguments
    ''' must be ActivitateRow or Nothing, or the casts throw.
    ''' </summary>
    Private Class ComparaRanduri
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim row1 As pmDataSet.ActivitateRow = CType(x, pmDataSet.ActivitateRow)
            Dim row2 As pmDataSet.ActivitateRow = CType(y, pmDataSet.ActivitateRow)
            If row1 Is Nothing AndAlso row2 Is Nothing Then Return 0
            If row1 Is Nothing AndAlso row2 IsNot Nothing Then Return -1
            If row1 IsNot Nothing AndAlso row2 Is Nothing Then Return 1
            Return row1.indexInParent.CompareTo(row2.indexInParent)
        End Function
    End Class

    ''' <summary>
    ''' When an activity's duration in days changes, one end date is moved, chosen by the project's
    ''' tinContDIDS setting. "DI" keeps the start and recomputes the end, "DS" keeps the end and
    ''' recomputes the start, and any other value moves neither. durataOre becomes days times the
    ''' project's standard hours; for example, 3 days at 8 hours gives 24. Writing the date columns
    ''' raises this event again, but only the duration column is handled, so it does not recurse.
    ''' </summary>
    Private Sub _dtActivitati_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles _dtActivitati.ColumnChanged
        Dim name As String = e.Column.ColumnName
        Select Case name
            Case _dtActivitati.durataColumn.ColumnName
                ' The project row is read from Proiect.Rows(0), so at least one project row must
                ' exist.
                Dim idActivitate As Long = e.Row.Item(_dtActivitati.idActivitateColumn.ColumnName)
                Dim act As PMClase.Activitate = PMClase.Activitate.GetActivitate(idActivitate, True, PmDataSet.Activitate)
                Dim row As pmDataSet.ActivitateRow = CType(e.Row, pmDataSet.ActivitateRow)
                Select Case CType(PmDataSet.Proiect.Rows(0), pmDataSet.ProiectRow).tinContDIDS
                    Case "DI"
                        act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, CInt(e.ProposedValue), True)
                        row.dataSfarsit = act.DataSfarsit
                    Case "DS"
                        act.DataInceput = act.SetareDataInceput(act.DataSfarsit, CInt(e.ProposedValue))
                        row.dataInceput = act.DataInceput
                End Select
                row.durataOre = CInt(e.ProposedValue) * CType(PmDataSet.Proiect.Rows(0), pmDataSet.ProiectRow).numarOreStandard
        End Select
    End Sub

#Region "Designer Parts"

#End Region

End Class
