' Moves selected Gantt activities down among their siblings, merges selected leaf activities on a
' background worker, prints the Gantt chart page by page, and sets the resource chart's options.
' Moving and merging both read the rows bound to the Gantt grid's selected cells. Moving swaps
' indexInParent values in currentDS.Activitate, while merging checks PmDataSet.Activitate and
' hands the work to bgwCom, whose events update and close the progress dialog. Printing needs
' BeginPrint to set primapagina, antet and printscaler before PrintPage runs, and EndPrint
' restores the scaler window and the grid header. The resource combos and radio buttons set each
' other's enabled state and then call ReincarcareChart.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Collections.Generic
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports PlexityHide.GTP


Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region "Variabile"

    'declaratii variabile pentru tiparire diagrama Gantt

    'aici avem o variabila shared care se mentine si dupa inchiderea formularului

#End Region

#Region "Clase - Metode"

    ''' <summary>
    ''' Moves each selected activity one place down within its parent by swapping its indexInParent
    ''' with the next sibling's. The selection is restored afterwards.
    ''' </summary>
    Public Sub MutaJos()

        ' maxIndexInParent is recomputed for each cell, because the selected cells may belong to
        ' different parents (codObiect).
        Dim maxIndexInParent, n, m As Integer
        maxIndexInParent = 0
        ' Collects the processed cells so the same cells can be selected again once the selection
        ' is cleared.
        Dim al As New ArrayList

        Dim cells As ArrayList = Gantt1.Grid.GridStructure.SelectedCells

        ' This is a bubble sort of the selected cells by ascending indexInParent, using
        ' cells.Count passes over adjacent pairs. Any exception while comparing a pair is
        ' swallowed, and that pair is left as it is.
        For m = 0 To cells.Count - 1

            For n = 0 To cells.Count - 2

                Try
                    Dim c As Cell = CType(cells(n), Cell)
                    Dim d, d2 As Object

                    d = c.Node.ListItemWhenDataBound

                    ' A cell with no bound row has no indexInParent, so it is taken out of the
                    ' list before comparing.
                    If d Is Nothing Then
                        cells.Remove(c)
                        Continue For
                    End If

                    Dim dr = CType(d, System.Data.DataRowView).Row
                    Dim criteriu As Integer = dr.Item("indexInParent")

                    Dim c2 As Cell = CType(cells(n + 1), Cell)

                    d2 = c2.Node.ListItemWhenDataBound

                    If d2 Is Nothing Then Continue For

                    Dim dr2 = CType(d2, System.Data.DataRowView).Row

                    Dim criteriu2 As Integer = dr2.Item("indexInParent")

                    If criteriu > criteriu2 Then
                        Dim tempcell As Object
                        tempcell = cells.Item(n)
                        cells.Item(n) = cells.Item(n + 1)
                        cells.Item(n + 1) = tempcell
                    End If
                Catch ex As Exception

                End Try
            Next
        Next

        'acum avem cells ordonat dupa indexInParent
        Dim celula As Cell

        ' The cells are walked from the highest indexInParent down. For selected siblings at 2 and
        ' 3 with a maximum of 5, row 3 first swaps with 4, then row 2 swaps with the row now at 3,
        ' so the block ends at 3 and 4 and keeps its order.
        For i As Integer = 0 To cells.Count - 1
            celula = CType(cells(cells.Count - 1 - i), Cell)
            al.Add(celula)

            If celula Is Nothing Then Continue For
            If celula.Node.ListItemWhenDataBound Is Nothing Then Continue For

            Dim r As DataRow = CType(celula.Node.ListItemWhenDataBound, DataRowView).Row
            Dim indexInParent As Integer = r.Item("indexInParent")
            Dim codObiect As Integer = CType(r.Item("codObiect"), Integer)

            ' Only rows with idSalvare 99 and the same parent are counted, which matches the
            ' filter used to find the next sibling below.
            maxIndexInParent = currentDS.Activitate.Compute("max(indexInParent)", "idSalvare=99 AND codObiect=" & codObiect.ToString())

            ' A row that is already last among its siblings cannot move down, so it is left in
            ' place.
            If indexInParent >= maxIndexInParent Then Continue For

            'acum avem rowul selectat
            Dim rUrm As DataRow = currentDS.Activitate.Select("indexInParent = " & (indexInParent + 1).ToString & " AND codObiect = " & codObiect.ToString & " AND idSalvare = " & CStr(99) & "")(0)
            ' The two rows swap indexInParent values, so the sibling indexes stay contiguous with
            ' no duplicates.
            Dim tempCriteriu As String = rUrm.Item("indexInParent")
            rUrm.Item("indexInParent") = r.Item("indexInParent")
            r.Item("indexInParent") = tempCriteriu

        Next

        ' IncarcaLinkuri runs after every swap has been made. The selection is then cleared and
        ' rebuilt from al.
        IncarcaLinkuri()

        Gantt1.Grid.GridStructure.ClearSelections()

        For i As Integer = 0 To al.Count - 1
            CType(al(i), Cell).Selected = True
        Next

    End Sub


    Public Sub tsbJos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbJos.Click
        MutaJos()
    End Sub


    ''' <summary>
    ''' Merges the selected activities into one after asking for the merged name. The merge itself
    ''' runs in bgwCom.
    ''' </summary>
    Public Sub Comasare()

        ' Holds the distinct idActivitate values, so a row selected through several cells is
        ' counted only once.
        Dim alin As New ArrayList

        For Each c As Cell In Me.Gantt1.Grid.GridStructure.SelectedCells
            Dim d As Object = c.Node.ListItemWhenDataBound
            If d IsNot Nothing Then
                Dim activ As PMDatasets.pmDataSet.ActivitateRow = CType(d, DataRowView).Row

                ' An activity that appears as some row's codObiect has children, so it is not on
                ' the last level. The whole merge is cancelled at the first such activity.
                If PmDataSet.Activitate.Select("codObiect=" & CStr(activ.Item("idActivitate"))).Length > 0 Then
                    MsgBox("Nu puteti selecta decat activitati de pe ultimul nivel!")
                    Exit Sub
                End If

                If Not alin.Contains(CInt(activ.Item("idActivitate"))) Then
                    alin.Add(CInt(activ.Item("idActivitate")))
                End If
            End If
        Next

        ' Duplicates are already removed here, so two cells on the same activity still fail this
        ' check.
        If alin.Count < 2 Then
            MsgBox("Selectati minim 2 activitati!")
            Exit Sub
        End If

        Dim ib As New InputBox("Comasare activitati", "Denumire activitate comasata", Nothing, "300", 190, False)
        ib.CheckBox1.Visible = True
        ib.CheckBox1.Text = "Doresc insumarea cantitatilor"
        ' The checkbox starts from the choice made in the previous merge, and optiuneInsumare is
        ' updated again below.
        ib.CheckBox1.Checked = optiuneInsumare

        If ib.ShowDialog = DialogResult.Cancel Then Exit Sub

        ' The main buttons and menus stay disabled until bgwCom_RunWorkerCompleted turns them back
        ' on, even when the worker fails.
        main.StareButoane(False)
        main.StareMeniuri(False)

        ' The name dialog, the activity ids and the summing choice are packed into one object,
        ' because RunWorkerAsync takes a single argument.
        Dim cp As New clsParametriComasare
        cp.al = alin
        cp.ib = ib
        cp.insumareCantitati = ib.CheckBox1.Checked
        optiuneInsumare = ib.CheckBox1.Checked

        prog = New frmProgres(bgwCom, False)
        prog.pbProgres.Value = 0
        ' The worker is started before the modal progress dialog is shown. ShowDialog blocks here
        ' until RunWorkerCompleted closes prog.
        bgwCom.RunWorkerAsync(cp)
        prog.ShowDialog()

    End Sub


    Private Sub bgwCom_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCom.DoWork
        Dim cp As clsParametriComasare = CType(e.Argument, clsParametriComasare)
        ComaseazaActivitati(bgwCom, cp.al, cp.ib, cp.insumareCantitati)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It shows the percent reported by the worker, and the message label
    ''' reads the shared field mesajCurent.
    ''' </summary>
    Private Sub bgwCom_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwCom.ProgressChanged
        prog.pbProgres.Value = e.ProgressPercentage
        prog.lblMesaj.Text = mesajCurent
    End Sub

    Private Sub bgwCom_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCom.RunWorkerCompleted
        main.StareButoane(True)
        main.StareMeniuri(True)
        prog.Close()
        ' An exception thrown inside ComaseazaActivitati arrives here as e.Error and is only shown
        ' as a message.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message)
    End Sub

    Public Sub tsbComaseaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbComaseaza.Click
        Comasare()
    End Sub

#End Region

#Region "Tiparire"

    ''' <summary>
    ''' Prints one page. Pages advance across time first, each one covering the next printscaler
    ''' span, and once dsscaler is reached the next page starts again from discaler.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim moreData As Boolean = False
        Dim tableRect As Rectangle
        Dim scalerVertex As Boolean

        ' With the header on, the table area starts 100 units lower. The bottom 22 units are
        ' always kept for the footer.
        If primapagina Then ' If this is on the first page, see if antet is requested
            If antet Then
                Dim trect = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top + 100, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
                tableRect = trect
            Else
                Dim trect = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
                tableRect = trect
            End If

            ' On the first page the grid column takes GridWidth of the width, so only that share
            ' of printscaler fits. For example, with width 1000, GridWidth 300 and printscaler 10
            ' days, the span is 10 × 700 / 1000 = 7 days after discaler.
            dfinalprint = discaler.Add(System.TimeSpan.FromTicks(Math.Floor((printscaler.Ticks * (tableRect.Width - Me.Gantt1.GridWidth)) / (tableRect.Width))))
            Me.Gantt1.DateScaler.TimeSpanSet(discaler.AddDays(-1), dfinalprint)
        Else
            If antet Then
                Dim trect = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top + 100, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
                tableRect = trect
            Else
                Dim trect = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
                tableRect = trect
            End If
            ' Later pages show the next full printscaler span, starting where the previous page
            ' ended.
            Me.Gantt1.DateScaler.TimeSpanSet(dfinalprint, dfinalprint.Add(printscaler))
            dfinalprint = dfinalprint.Add(printscaler)
        End If

        ' scalerVertex is True while the time range still has more left to print after this page.
        If dfinalprint >= dsscaler Then
            scalerVertex = False
        Else
            scalerVertex = True
        End If

        If antet Then
            Dim textRect As New Rectangle(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Right - e.MarginBounds.Left, 100)

            ' The header texts are drawn only on the first page of a pass. Later pages with antet
            ' still on draw just the empty header frame.
            If primapagina Then
                e.Graphics.DrawRectangle(System.Drawing.Pens.Gray, textRect)
                Using fntBold As New Font("Arial", 10, FontStyle.Bold), fnt As New Font("Arial", 10), fntTitlu As New Font("Arial", 14, FontStyle.Bold)
                e.Graphics.DrawString("AUTORITATEA CONTRACTANTA:", fntBold, Brushes.Black, e.MarginBounds.Left + 5, e.MarginBounds.Top + 10)
                e.Graphics.DrawString(currentDS.Proiect.Select()(0).Item("Beneficiar").ToString, fnt, Brushes.Black, e.MarginBounds.Left + 245, e.MarginBounds.Top + 10)
                e.Graphics.DrawString("EXECUTANTUL:", fntBold, Brushes.Black, e.MarginBounds.Left + 5, e.MarginBounds.Top + 30)
                e.Graphics.DrawString(currentDS.Proiect.Select()(0).Item("Contractant").ToString, fnt, Brushes.Black, e.MarginBounds.Left + 245, e.MarginBounds.Top + 30)
                e.Graphics.DrawString("OBIECTIVUL:", fntBold, Brushes.Black, e.MarginBounds.Left + 5, e.MarginBounds.Top + 50)
                e.Graphics.DrawString(currentDS.Proiect.Select()(0).Item("denumireProiect").ToString, fnt, Brushes.Black, e.MarginBounds.Left + 245, e.MarginBounds.Top + 50)
                ' The title is placed at about the middle of the margin width, with 110 allowed
                ' for the title text.
                Dim x As Integer = e.MarginBounds.Left + (e.MarginBounds.Right - e.MarginBounds.Left - 110) / 2
                e.Graphics.DrawString("Grafic Gantt", fntTitlu, Brushes.Black, x, e.MarginBounds.Top + 75)
                End Using
            Else
                e.Graphics.DrawRectangle(System.Drawing.Pens.Gray, textRect)
            End If
        End If

        ' The footer box is drawn on every page, 20 high, just above the bottom margin.
        Dim textRect2 As New Rectangle(e.MarginBounds.Left, e.MarginBounds.Bottom - 21, e.MarginBounds.Right - e.MarginBounds.Left, 20)
        e.Graphics.DrawRectangle(Pens.Gray, textRect2)
        Using fntSubsol As New Font("Arial", 7)
        e.Graphics.DrawString("Raport generat cu programul ISDP - Project Manager; Web-site: www.furnizor-software.example; E-mail: office@furnizor-software.example; Telefon: 0200.000000", fntSubsol, _
           Brushes.Black, textRect2.Left + 2, textRect2.Top + 2)
        End Using

        If primapagina Then
            e.Graphics.DrawLine(Pens.Gray, e.MarginBounds.Left, e.MarginBounds.Top + 100, e.MarginBounds.Left, e.MarginBounds.Bottom)
        End If

        Dim scalerHeight As Integer
        ' In a single-line If, both statements after the colon belong to the Else, so the grid
        ' header is turned off only when antet is False. EndPrint turns it back on.
        If antet Then scalerHeight = 50 Else scalerHeight = 0 : Me.Gantt1.Grid.HasHeader = False
        Me.Gantt1.PrintPage(e.Graphics, tableRect, Me.Gantt1.GridWidth + 1, scalerHeight, Not primapagina, moreData, scalerVertex)

        ' The background scale factor is stored separately for the first page of a pass and for
        ' the pages after it.
        If primapagina Then
            _printscaleFirstPage = Me.Gantt1.DateScaler.BackgroundScaleFactor
        Else
            _printscaleNextPage = Me.Gantt1.DateScaler.BackgroundScaleFactor
        End If

        ' When the time range is used up, the next page becomes a first page again but without the
        ' header, so the header appears only on the opening pass.
        If dfinalprint >= dsscaler Then
            primapagina = True
            antet = False
        Else
            primapagina = False
        End If

        If primapagina Then
            e.Graphics.DrawLine(Pens.Gray, e.MarginBounds.Right, e.MarginBounds.Top, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
        End If

        ' Whether another page follows depends only on moreData as reported by Gantt1.PrintPage.
        e.HasMorePages = moreData

    End Sub

    ''' <summary>
    ''' Sets up the print state that PrintPage depends on. CalculezIntervalPrintare runs before the
    ''' scaler times are saved and read.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        Me.CalculezIntervalPrintare()

        saveDateStart = Me.Gantt1.DateScaler.StartTime
        saveDateStop = Me.Gantt1.DateScaler.StopTime

        primapagina = True
        antet = True

        ' printscaler is the visible time span after CalculezIntervalPrintare, and PrintPage uses
        ' it as the span of one page.
        Me.printscaler = Me.Gantt1.DateScaler.StopTime.Subtract(Me.Gantt1.DateScaler.StartTime)

        Me.Gantt1.PrintInit(Nothing)

    End Sub

    ''' <summary>
    ''' Undoes the scaler window changes that PrintPage made, and turns the grid header back on.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Me.Gantt1.PrintEnd()
        Me.Gantt1.DateScaler.StartTime = saveDateStart
        Me.Gantt1.DateScaler.StopTime = saveDateStop
        Me.Gantt1.Grid.HasHeader = True
    End Sub

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        e.PageSettings.Landscape = _setari.GetOptiune("GGLandscape")
    End Sub


    Private Sub chkProiectii_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProiectii.CheckedChanged
        Me.Chart1.Series.Projections.Visible = Me.chkProiectii.Checked
    End Sub

    Private Sub chkValori_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkValori.CheckedChanged
        Me.Chart1.Series.Labels.Visible = Me.chkValori.Checked
    End Sub

    ''' <summary>
    ''' Each combo index sets the X axis major and minor units: 1/1, 7/1, 31/7 or 365/31. Any other
    ''' index leaves the axis unchanged.
    ''' </summary>
    Private Sub cmbScala_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScala.SelectedIndexChanged
        Select Case cmbScala.SelectedIndex
            Case 0
                Me.Chart1.XAxis.Scale.MajorUnit = 1
                Me.Chart1.XAxis.Scale.MinorUnit = 1
            Case 1
                Me.Chart1.XAxis.Scale.MajorUnit = 7
                Me.Chart1.XAxis.Scale.MinorUnit = 1
            Case 2
                Me.Chart1.XAxis.Scale.MajorUnit = 31
                Me.Chart1.XAxis.Scale.MinorUnit = 7
            Case 3
                Me.Chart1.XAxis.Scale.MajorUnit = 365
                Me.Chart1.XAxis.Scale.MinorUnit = 31
        End Select

    End Sub

#End Region

#Region "Resurse"

    ''' <summary>
    ''' Shared by all four chart-type radios. The three series checkboxes can be used only in the
    ''' Muncitori mode.
    ''' </summary>
    Private Sub rbt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtToate.CheckedChanged, rbtValoric.CheckedChanged, rbtOre.CheckedChanged, rbtMuncitori.CheckedChanged
        cbAlocat.Enabled = rbtMuncitori.Checked
        cbNecesar.Enabled = rbtMuncitori.Checked
        cbDiferenta.Enabled = rbtMuncitori.Checked
        ' The chart reloads automatically only when GraficRealTime is on and a resource type is
        ' selected.
        ReincarcareChart(cmbTipRes.SelectedIndex >= 0 AndAlso GraficRealTime, False, False)
    End Sub


    ''' <summary>
    ''' Unlike the automatic reloads, this call passes True as the second argument, and it reloads
    ''' whenever a resource type is selected.
    ''' </summary>
    Public Sub btnActualizeaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizeazaGrafic.Click
        ReincarcareChart(cmbTipRes.SelectedIndex >= 0, True, False)
    End Sub

    Private Sub cmbTipRes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index 0 forces the Valoric chart and locks the resource name and chart-type controls.
        If cmbTipRes.SelectedIndex = 0 Then
            Me.cmbDenRes.Enabled = False
            Me.rbtValoric.Checked = True
            Me.grpTipGrafic.Enabled = False
        Else
            ' This reads cmbDenRes.SelectedIndex from the list as it was before it is refilled
            ' below.
            If cmbTipRes.SelectedIndex = 1 AndAlso cmbDenRes.SelectedIndex > 0 Then
                rbtOre.Text = "Cantitativ"
            ElseIf cmbTipRes.SelectedIndex = 2 AndAlso cmbDenRes.SelectedIndex > 0 Then
                rbtOre.Text = "Ore"
            ElseIf cmbTipRes.SelectedIndex = 4 AndAlso cmbDenRes.SelectedIndex > 0 Then
                rbtOre.Text = "Cantitativ"
            Else
                rbtOre.Text = "Ore"
            End If

            Me.grpTipGrafic.Enabled = True
            Me.cmbDenRes.Enabled = True
            Me.rbtOre.Enabled = True

            'mai caut in dataset
            Dim rr As DataRow() = Me.PmDataSet.Resursa.Select("idSalvare = " & CStr(99) & " AND tip=" & CStr(cmbTipRes.SelectedIndex), "denumire")
            Dim combos As New List(Of ComboItem)

            ' The "Toate" entry has value 0 and always comes first, so index 0 in cmbDenRes means
            ' all resources.
            Dim ic0 As New ComboItem(0, "Toate", Nothing)
            combos.Add(ic0)

            For Each r As DataRow In rr
                ic0 = New ComboItem(r.Item("idResursa"), r.Item("denumire"), Nothing)
                combos.Add(ic0)
            Next

            Me.cmbDenRes.ValueMember = "ValueMember"
            Me.cmbDenRes.DisplayMember = "DisplayMember"
            Me.cmbDenRes.DataSource = combos

        End If
        ReincarcareChart(GraficRealTime AndAlso cmbTipRes.SelectedIndex >= 0, False, False)
    End Sub

    ''' <summary>
    ''' Sets which chart modes are allowed for the current resource type and name, then reloads the
    ''' chart when real-time charting is on.
    ''' </summary>
    Private Sub cmbDenRes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cmbTipRes.SelectedIndex = 1 AndAlso cmbDenRes.SelectedIndex > 0 Then
            rbtOre.Text = "Cantitativ"
        ElseIf cmbTipRes.SelectedIndex = 2 AndAlso cmbDenRes.SelectedIndex > 0 Then
            rbtOre.Text = "Ore"
        ElseIf cmbTipRes.SelectedIndex = 4 AndAlso cmbDenRes.SelectedIndex > 0 Then
            rbtOre.Text = "Cantitativ"
        Else
            rbtOre.Text = "Ore"
        End If

        ' With all resources chosen, types 1, 4 and 5 allow only the Valoric chart, and type 2
        ' switches to Muncitori. Any other type forces Valoric but leaves rbtOre as it is.
        If cmbDenRes.SelectedIndex = 0 Then
            If Me.cmbTipRes.SelectedIndex = 2 Then
                Me.rbtMuncitori.Checked = True
                Me.rbtMuncitori.Enabled = True
                Me.rbtOre.Enabled = True
            ElseIf Me.cmbTipRes.SelectedIndex = 1 Then
                Me.rbtOre.Enabled = False
                Me.rbtValoric.Checked = True
                Me.rbtMuncitori.Enabled = False

            ElseIf Me.cmbTipRes.SelectedIndex = 4 Then
                Me.rbtOre.Enabled = False
                Me.rbtValoric.Checked = True
                Me.rbtMuncitori.Enabled = False
            ElseIf Me.cmbTipRes.SelectedIndex = 5 Then
                Me.rbtOre.Enabled = False
                Me.rbtValoric.Checked = True
                Me.rbtMuncitori.Enabled = False
            Else
                Me.rbtValoric.Checked = True
                Me.rbtMuncitori.Enabled = False
            End If
        Else
            Me.rbtOre.Enabled = True
            ' When no radio is checked, rbtOre becomes the default for a single resource.
            If Not Me.rbtOre.Checked AndAlso Not Me.rbtMuncitori.Checked AndAlso Not Me.rbtValoric.Checked Then Me.rbtOre.Checked = True
            Me.rbtMuncitori.Enabled = True
            Me.grpTipGrafic.Enabled = True
            ' Muncitori stays available for a single resource only when the type is 2.
            If Me.cmbTipRes.SelectedIndex <> 2 Then

                Me.rbtMuncitori.Enabled = False
            End If
        End If

        ReincarcareChart(GraficRealTime AndAlso cmbTipRes.SelectedIndex >= 0, False, False)

    End Sub

#End Region

#Region "Declaratii controale"

#End Region

End Class
