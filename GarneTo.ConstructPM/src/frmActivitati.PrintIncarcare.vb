' Prints the load chart of the activities form page by page, and draws the load graph, a daily
' background grid and the layout of the chart panes. Printing runs in a fixed order: BeginPrint
' sets printscaler to the Gantt's visible time span and sets primapagina and antet. Each PrintPage
' call then sets Chart1's X axis to the next slice of dates, draws the header on the first page
' and the footer on every page, and renders Chart1 into the lower part of the margins. The
' dfinalprint field carries the end date of the slice just printed into the next call, and
' printing stops once it reaches dsscaler. PrintGraficIncarcare turns the Incarcare rows between
' two dates into a filled polygon with labels, and NumarZileLucratoare counts working days through
' IsZiLucratoare.
Option Strict On
Option Explicit On

Imports GarneTo.PMClase
Imports System.Drawing.Printing
Imports CristiPotlog.ChartControl
Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built like pdIncarcare_PrintPage but with no Handles clause, so it is not tied to the
    ''' document's PrintPage event here. It differs in cropping the printed image out of the chart
    ''' bitmap at xPrintare and yPrintare.
    ''' </summary>
    Private Sub pdIncarcare_PrintPage_veki(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim t As Rectangle
        Dim singlepaint As Bitmap
        Dim w, h, x, y As Integer

        If Me.primapagina Then
            If Me.antet Then
                t = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top + 100, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
            Else
                t = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
            End If
            Me.dfinalprint = Me.discaler.Add(TimeSpan.FromTicks(CType(Math.Floor(Me.printscaler.Ticks * (t.Width - Me.Gantt1.GridWidth) / t.Width), Long)))


            Me.Chart1.XAxis.Scale.ScaleFactor = CType(IIf(Me._printscaleFirstPage = -1, Me.Gantt1.DateScaler.BackgroundScaleFactor, Me._printscaleFirstPage * 0.961), Double)
            Me.Chart1.XAxis.Scale.MinimumScalePosition = Me.Gantt1.Splitter.SplitPosition + Me.Gantt1.Splitter.Width - 10
            Me.Chart1.XAxis.Scale.AutoScale = False
            Me.Chart1.XAxis.Scale.Minimum = Me.discaler.AddDays(-1)
            Me.Chart1.XAxis.Scale.Maximum = Me.dfinalprint
            Me.Chart1.XAxis.Scale.MajorUnit = 1
        Else
            Dim dprint As Date

            dprint = New Date(Me.dfinalprint.Year, Me.dfinalprint.Month, Me.dfinalprint.Day)

            dprint = dprint.AddDays(1)

            Me.Chart1.XAxis.Scale.ScaleFactor = CType(IIf(Me._printscaleNextPage = -1, Me.Gantt1.DateScaler.BackgroundScaleFactor, Me._printscaleNextPage * 0.961), Double)
            Me.Chart1.XAxis.Scale.MinimumScalePosition = 3
            Me.Chart1.XAxis.Scale.AutoScale = False
            Me.Chart1.XAxis.Scale.Minimum = Me.dfinalprint
            Me.Chart1.XAxis.Scale.Maximum = Me.dfinalprint.Add(Me.printscaler)

            Me.Chart1.XAxis.Scale.MajorUnit = 1
            Me.dfinalprint = Me.dfinalprint.Add(Me.printscaler)
        End If

        If Me.primapagina Then

            e.Graphics.DrawString("AUTORITATEA CONTRACTANTA: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, e.MarginBounds.X + 5, e.MarginBounds.Y + 5)
            e.Graphics.DrawString(Me.PmDataSet.Proiect.Select()(0)("Beneficiar").ToString, New Font("Arial", 10, FontStyle.Regular), Brushes.Black, e.MarginBounds.X + 230, e.MarginBounds.Y + 5)

            e.Graphics.DrawString("EXECUTANTUL: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, e.MarginBounds.X + 5, e.MarginBounds.Y + 25)
            e.Graphics.DrawString(Me.PmDataSet.Proiect.Select()(0)("Contractant").ToString, New Font("Arial", 10), Brushes.Black, e.MarginBounds.Left + 120, e.MarginBounds.Top + 25)

            e.Graphics.DrawString("OBIECTIVUL: ", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, e.MarginBounds.X + 5, e.MarginBounds.Y + 45)
            e.Graphics.DrawString(CStr(Me.PmDataSet.Proiect.Select()(0)("denumireProiect")), New Font("Arial", 10), Brushes.Black, e.MarginBounds.Left + 110, e.MarginBounds.Top + 45)
            e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + 65, e.MarginBounds.X + e.MarginBounds.Width, e.MarginBounds.Y + 65)

        End If
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + e.MarginBounds.Height - 18, e.MarginBounds.Width + e.MarginBounds.X, e.MarginBounds.Y + e.MarginBounds.Height - 18)

        e.Graphics.DrawString("Raport generat cu programul ISDP - Project Manager; Web-site: www.producator.example; E-mail: office@producator.example; Telefon: 0000.000000", New Font("Arial", 7, FontStyle.Bold), Brushes.Black, CType(e.MarginBounds.X + 5, Single), e.MarginBounds.Y + e.MarginBounds.Height - 15)

        singlepaint = New Bitmap(Me.Chart1.Width, Me.Chart1.Height)
        Me.Chart1.DrawToBitmap(singlepaint, New Rectangle(0, 0, e.MarginBounds.Width, e.MarginBounds.Height))
        w = e.MarginBounds.Width - 36
        h = singlepaint.Height

        x = e.MarginBounds.X
        y = e.MarginBounds.Y
        e.HasMorePages = True

        Dim b As Bitmap
        ' Crops a region as tall as the bitmap and 36 px narrower than the margins, starting at
        ' xPrintare and yPrintare; the region must fit inside the bitmap or Clone throws.
        b = singlepaint.Clone(New Rectangle(Me.xPrintare, Me.yPrintare, w, h), System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        e.Graphics.DrawImage(b, e.MarginBounds.X, e.MarginBounds.Y + e.MarginBounds.Height - 40 - b.Height)

        If Me.dfinalprint >= Me.dsscaler Then
            e.HasMorePages = False
        Else
            Me.primapagina = False
            'incrementeaza page increval
            Me.contorPdIncarcare += 1

            Me.dateScaler1.BackColor = SystemColors.Control
            Me.dateScaler1.ForeColor = SystemColors.ControlText
            Me.dateScaler1.Refresh()

        End If

    End Sub
    ''' <summary>
    ''' Runs once per printed page; the fields set in BeginPrint and in the previous call decide
    ''' which date slice this page shows.
    ''' </summary>
    Private Sub pdIncarcare_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdIncarcare.PrintPage
        Dim t As Rectangle
        Dim singlepaint As Bitmap
        Dim w, h, x, y As Integer

        If Me.primapagina Then
            If Me.antet Then
                ' Usable area on the first page: 100 px under the margin top are kept for the
                ' header when antet is set, and 22 px at the bottom are kept for the footer.
                t = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top + 100, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)

            Else
                t = Rectangle.FromLTRB(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Right, e.MarginBounds.Bottom - 22)
            End If
            ' The first page can't show the whole printscaler span because the Gantt grid columns
            ' take GridWidth, so the span is scaled by the remaining fraction of the width.
            ' Example: printscaler 30 days, t.Width 1000 and GridWidth 200 give 30 × 800 / 1000 =
            ' 24 days, so dfinalprint = discaler + 24 days.
            Me.dfinalprint = Me.discaler.Add(TimeSpan.FromTicks(CType(Math.Floor(Me.printscaler.Ticks * (t.Width - Me.Gantt1.GridWidth) / t.Width), Long)))

            ' A value of -1 in _printscaleFirstPage means the Gantt's own background scale factor
            ' is used; any other value is used at 0.961 of its size.
            Me.Chart1.XAxis.Scale.ScaleFactor = CType(IIf(Me._printscaleFirstPage = -1, Me.Gantt1.DateScaler.BackgroundScaleFactor, Me._printscaleFirstPage * 0.961), Double)
            ' Starts the axis just past the Gantt splitter, less 10 px, so the chart's time scale
            ' lines up with the grid columns printed on the first page.
            Me.Chart1.XAxis.Scale.MinimumScalePosition = Me.Gantt1.Splitter.SplitPosition + Me.Gantt1.Splitter.Width - 10
            Me.Chart1.XAxis.Scale.AutoScale = False
            ' The axis runs from one day before discaler to dfinalprint, with a major tick every
            ' unit.
            Me.Chart1.XAxis.Scale.Minimum = Me.discaler.AddDays(-1)
            Me.Chart1.XAxis.Scale.Maximum = Me.dfinalprint
            Me.Chart1.XAxis.Scale.MajorUnit = 1
        Else
            Dim dprint As Date

            dprint = New Date(Me.dfinalprint.Year, Me.dfinalprint.Month, Me.dfinalprint.Day)

            dprint = dprint.AddDays(1)

            ' Same -1 rule as on the first page, read from _printscaleNextPage.
            Me.Chart1.XAxis.Scale.ScaleFactor = CType(IIf(Me._printscaleNextPage = -1, Me.Gantt1.DateScaler.BackgroundScaleFactor, Me._printscaleNextPage * 0.961), Double)
            Me.Chart1.XAxis.Scale.MinimumScalePosition = 3
            Me.Chart1.XAxis.Scale.AutoScale = False
            ' Later pages have no grid columns, so each one shows a full printscaler span from
            ' where the previous page stopped. dfinalprint then moves forward by that span for the
            ' end test below.
            Me.Chart1.XAxis.Scale.Minimum = Me.dfinalprint
            Me.Chart1.XAxis.Scale.Maximum = Me.dfinalprint.Add(Me.printscaler)
            Me.Chart1.XAxis.Scale.MajorUnit = 1
            Me.dfinalprint = Me.dfinalprint.Add(Me.printscaler)

        End If

        ' The header is drawn only on the first page. All three values come from the first row of
        ' Proiect, so that table needs a row or the index throws.
        If Me.primapagina = True Then

            Using fntBold As New Font("Arial", 10, FontStyle.Bold), fnt As New Font("Arial", 10)
            e.Graphics.DrawString("AUTORITATEA CONTRACTANTA: ", fntBold, Brushes.Black, e.MarginBounds.X + 5, e.MarginBounds.Y + 5)
            e.Graphics.DrawString(Me.PmDataSet.Proiect.Select()(0)("Beneficiar").ToString, fnt, Brushes.Black, e.MarginBounds.X + 230, e.MarginBounds.Y + 5)

            e.Graphics.DrawString("EXECUTANTUL: ", fntBold, Brushes.Black, e.MarginBounds.X + 5, e.MarginBounds.Y + 25)
            e.Graphics.DrawString(Me.PmDataSet.Proiect.Select()(0)("Contractant").ToString, fnt, Brushes.Black, e.MarginBounds.Left + 120, e.MarginBounds.Top + 25)

            e.Graphics.DrawString("OBIECTIVUL: ", fntBold, Brushes.Black, e.MarginBounds.X + 5, e.MarginBounds.Y + 45)
            e.Graphics.DrawString(CStr(Me.PmDataSet.Proiect.Select()(0)("denumireProiect")), fnt, Brushes.Black, e.MarginBounds.Left + 110, e.MarginBounds.Top + 45)
            End Using
            e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + 65, e.MarginBounds.X + e.MarginBounds.Width, e.MarginBounds.Y + 65)

        End If
        ' Footer rule 18 px above the margin bottom, inside the 22 px kept free in t; the footer
        ' text sits 3 px below it.
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.X, e.MarginBounds.Y + e.MarginBounds.Height - 18, e.MarginBounds.Width + e.MarginBounds.X, e.MarginBounds.Y + e.MarginBounds.Height - 18)

        Using fntSubsol As New Font("Arial", 7, FontStyle.Bold)
        e.Graphics.DrawString("Raport generat cu programul ISDP - Project Manager; Web-site: www.producator.example; E-mail: office@producator.example; Telefon: 0000.000000", fntSubsol, Brushes.Black, CType(e.MarginBounds.X + 5, Single), e.MarginBounds.Y + e.MarginBounds.Height - 15)
        End Using

        'desenez chartu
        singlepaint = New Bitmap(e.MarginBounds.Width, Me.Chart1.Height)
        ' Renders the chart into a bitmap as wide as the margins and as tall as Chart1.
        Me.Chart1.DrawToBitmap(singlepaint, New Rectangle(0, 0, e.MarginBounds.Width, e.MarginBounds.Height))
        w = e.MarginBounds.Width - 36
        h = singlepaint.Height

        x = e.MarginBounds.X
        y = e.MarginBounds.Y
        e.HasMorePages = True

        Dim b As Bitmap
        b = singlepaint
        ' Bottom-aligns the image 40 px above the margin bottom so it clears the footer. The
        ' bitmap is disposed as soon as it is drawn.
        e.Graphics.DrawImage(b, e.MarginBounds.X, e.MarginBounds.Y + e.MarginBounds.Height - 40 - b.Height)
        singlepaint.Dispose()

        ' Printing ends once the slice just printed reaches dsscaler. Otherwise later calls take
        ' the next-page branch, and contorPdIncarcare counts each page that follows.
        If Me.dfinalprint >= Me.dsscaler Then
            e.HasMorePages = False
        Else
            Me.primapagina = False
            'incrementeaza page increval
            Me.contorPdIncarcare += 1

            Me.dateScaler1.BackColor = SystemColors.Control
            Me.dateScaler1.ForeColor = SystemColors.ControlText
            Me.dateScaler1.Refresh()

        End If

    End Sub
    ''' <summary>
    ''' Must leave primapagina True and printscaler set before the first page, since the first-page
    ''' branch of PrintPage reads both.
    ''' </summary>
    Private Sub pdIncarcare_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdIncarcare.BeginPrint
        Me.CalculezIntervalPrintare() 'calculez Me.dateScaler1.startime si stoptime, plus xPrintare si yPrintare

        Me.primapagina = True
        Me.antet = True

        ' Each page's date span is the span now visible in the Gantt: a view from the 1st to the
        ' 31st gives 30 days.
        Me.printscaler = Me.Gantt1.DateScaler.StopTime.Subtract(Me.Gantt1.DateScaler.StartTime)

    End Sub

    Private Sub pdIncarcare_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdIncarcare.EndPrint
    End Sub

    Private Sub pdIncarcare_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles pdIncarcare.QueryPageSettings
        ' Raised before each page, so every page takes its orientation from the GGLandscape
        ' option.
        e.PageSettings.Landscape = CBool(Me._setari.GetOptiune("GGLandscape"))

    End Sub

    ''' <summary>
    ''' Maps dates di to ds linearly onto r's width, and load from zero to 110% of the table maximum
    ''' onto r's height, then fills the resulting area.
    ''' </summary>
    Private Sub PrintGraficIncarcare(ByVal g As Graphics, ByVal r As Rectangle, ByVal di As Date, ByVal ds As Date)
        'Trebuie calculate doua highpoint-uri
        Dim ddataFinalPrecedentaPrint As Date
        Dim drDataInceputPrecedentaPrint As DataRow
        Dim drDataSfirsitPrecedentaPrint As DataRow
        Dim drFIncarcari() As DataRow
        Dim dData As Date
        Dim xx, x, y, toti As Integer
        Dim maxIncarcare As Decimal
        Dim lDashStyleGI As Pen
        Dim firstValNormala As Boolean
        Dim timeSpan As TimeSpan
        Dim arPtPol As ArrayList 'de pe chart pe axa mai o pereche de puncte pct fix fac un arraylist  pentru fill polygon
        Dim ptPol() As Point

        ' With no rows the maximum is DBNull and CDec throws. The 10% headroom keeps the peak
        ' below the top: a maximum of 50 becomes 55, so a load of 50 is drawn at 50/55 ≈ 91% of
        ' r.Height.
        maxIncarcare = CDec(Me.PmDataSet.Incarcare.Compute("MAX(incarcare)", "")) 'prop alocationului maxim calculat pentru toata incarceare
        maxIncarcare = maxIncarcare * 1.1D
        '1. desen chartu'nu are o afisare chiar pe mos
        timeSpan = ds.Subtract(di)
        arPtPol = New ArrayList
        ' The latest row at or before di sets the height of the left edge. At least one such row
        ' must exist, or CDate fails on DBNull.
        ddataFinalPrecedentaPrint = CDate(Me.PmDataSet.Incarcare.Compute("MAX(data)", "data<=#" & Utils.DateToString(di) & "#"))
        ' The earliest row at or after ds sets the height of the right edge; when no row lies that
        ' late, the table's last date is used.
        If IsDBNull(Me.PmDataSet.Incarcare.Compute("MIN(data)", "data>=#" & Utils.DateToString(ds) & "#")) Then dData = CDate(Me.PmDataSet.Incarcare.Compute("MAX(data)", "")) _
            Else dData = CDate(Me.PmDataSet.Incarcare.Compute("MIN(data)", "data>=#" & Utils.DateToString(ds) & "#"))

        'prima valoarea care nu va fi in afara intervalului de print 
        arPtPol.Add(New Point(r.Left, r.Bottom))
        ' Both lookups take the first row with exactly that date.
        drDataInceputPrecedentaPrint = Me.PmDataSet.Incarcare.Select("data=#" & Utils.DateToString(ddataFinalPrecedentaPrint) & "#")(0)
        drDataSfirsitPrecedentaPrint = Me.PmDataSet.Incarcare.Select("data=#" & Utils.DateToString(dData) & "#")(0)
        arPtPol.Add(New Point(r.Left, CInt(r.Bottom - CDec(drDataInceputPrecedentaPrint("incarcare")) / maxIncarcare * r.Height)))

        ' Each row inside [di, ds] adds a vertex at its proportional x. Example: with di and ds 10
        ' days apart and r.Width 500, a row 4 days after di lands at r.Left + 200. The span is a
        ' divisor, so di must come before ds.
        drFIncarcari = Me.PmDataSet.Incarcare.Select("data>=#" & Utils.DateToString(di) & "# and data<=#" & Utils.DateToString(ds) & "#")
        For Each drDataInceputPrecedentaPrint In drFIncarcari
            xx = CInt(r.Left + Math.Round(CDate(drDataInceputPrecedentaPrint("data")).Subtract(di).TotalMilliseconds / timeSpan.TotalMilliseconds * r.Width))
            arPtPol.Add(New Point(xx, CInt(r.Bottom - CDec(drDataInceputPrecedentaPrint("incarcare")) / maxIncarcare * r.Height)))
        Next
        ' Closing with the right edge value and a point on the baseline makes the fill reach
        ' r.Bottom on both sides.
        arPtPol.Add(New Point(r.Right, CInt(r.Bottom - CDec(drDataSfirsitPrecedentaPrint("incarcare")) / maxIncarcare * r.Height)))
        'ultima val normala cea mai mica si mai apropiata de intevalul de print
        arPtPol.Add(New Point(r.Right, r.Bottom))

        ReDim ptPol(arPtPol.Count - 1)
        For toti = 0 To arPtPol.Count - 1
            ptPol(toti) = CType(arPtPol(toti), Point)
        Next
        ' The fill colour is read as an ARGB integer from the CuloareFillGI option.
        Using brFillGI As New SolidBrush(Color.FromArgb(CInt(Me._setari.GetOptiune("CuloareFillGI"))))
            g.FillPolygon(brFillGI, ptPol)
        End Using

        ' Vertex 1 is the left edge at r.Left. When the first row falls exactly on di, vertex 2
        ' has the same x, so the drop lines start at 2 and the same vertical line is not drawn
        ' twice.
        If CType(ptPol(1), Point).X = CType(ptPol(2), Point).X Then
            toti = 2
        Else : toti = 1
        End If

        lDashStyleGI = New Pen(Color.Gray, 1)
        lDashStyleGI.DashStyle = Drawing2D.DashStyle.Dash

        ' Drops a dashed line to the baseline from each vertex, up to and including the right edge
        ' vertex, and stops before the closing baseline point.
        For toti = toti To arPtPol.Count - 2
            g.DrawLine(lDashStyleGI, CType(ptPol(toti), Point).X, CType(ptPol(toti), Point).Y, CType(ptPol(toti), Point).X, r.Bottom)
        Next
        lDashStyleGI.Dispose()
        Dim fontGI As New Font("Arial", 8, FontStyle.Regular)
        ' Date labels alternate between 12 px below the baseline and on the baseline, lower one
        ' first, so neighbouring dates are staggered. Value labels appear only when chkValori is
        ' checked, 15 px above each point.
        firstValNormala = False
        For Each drDataInceputPrecedentaPrint In drFIncarcari
            x = r.Left + CInt(Math.Round(CDate(drDataInceputPrecedentaPrint("data")).Subtract(di).TotalMilliseconds / timeSpan.TotalMilliseconds * r.Width))
            If firstValNormala Then y = r.Bottom Else y = r.Bottom + 12
            ' Only the first five characters of the formatted date are printed.
            g.DrawString(Utils.DateToString(CDate(drDataInceputPrecedentaPrint("data"))).Substring(0, 5), fontGI, Brushes.Black, x, y)
            If Me.chkValori.Checked Then g.DrawString(drDataInceputPrecedentaPrint("incarcare").ToString, fontGI, Brushes.Black, x, CType(r.Bottom - 15 - CDec(drDataInceputPrecedentaPrint("incarcare")) / maxIncarcare * r.Height, Single))
            firstValNormala = Not firstValNormala
        Next
        fontGI.Dispose()
        g.DrawLine(Pens.Gray, r.Left, r.Bottom, r.Right, r.Bottom)
    End Sub

    ''' <summary>
    ''' Paints a dotted vertical line at each midnight across the time item area. It starts at the
    ''' midnight of the start date, which lies left of the view when the start time is not midnight.
    ''' </summary>
    Private Sub Gantt1_OnTimeItemAreaPaintBackground(ByVal aOffscreenDraw As PlexityHide.GTP.OffscreenDraw, ByVal e As PlexityHide.GTP.OffscreenDrawArgs) Handles Gantt1.OnTimeItemAreaPaintBackground

        ' No grid is painted when the visible span is 300 days or more.
        If Gantt1.DateScaler.StopTime.Subtract(Gantt1.DateScaler.StartTime).Days >= 300 Then Exit Sub

        Dim act As Date = Gantt1.DateScaler.StartTime
        Dim actm As Date = New Date(act.Year, Gantt1.DateScaler.StartTime.Month, Gantt1.DateScaler.StartTime.Day, 0, 0, 0)

        Dim b As Drawing2D.HatchBrush
        Dim p As Pen
        b = New Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DottedGrid, Color.White, Color.WhiteSmoke)
        p = New Pen(b, 0.5F)
        While actm < Gantt1.DateScaler.StopTime
            e.G.DrawLine(p, Gantt1.DateScaler.TimeToPixel(actm), Gantt1.TimeItemArea.CalcTop, Gantt1.DateScaler.TimeToPixel(actm), Gantt1.TimeItemArea.CalcBottom)
            actm = actm.AddDays(1)
        End While
        p.Dispose()
        b.Dispose()

    End Sub

    ''' <summary>
    ''' Unchecked leaves 71 px for the lower pane of scIncarcare; checked moves the splitter to the
    ''' full height, which collapses that pane. The chart is then reloaded, with the first argument
    ''' true only when a resource type is selected.
    ''' </summary>
    Private Sub CheckBoxHide_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxHide.CheckedChanged
        If Me.CheckBoxHide.Checked = False Then Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height - 71 Else Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height
        Me.ReincarcareChart(Me.cmbTipRes.SelectedIndex >= 0, True, False)
    End Sub

    ''' <summary>
    ''' The first argument is true only in real-time mode with a resource type selected, and in that
    ''' case the resource type is then reset to its first entry.
    ''' </summary>
    Private Sub scGrafic_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scGrafic.SplitterMoved
        Me.ReincarcareChart(Me.GraficRealTime AndAlso Me.cmbTipRes.SelectedIndex >= 0, False, False)

        If Me.GraficRealTime AndAlso Me.cmbTipRes.SelectedIndex >= 0 Then Me.cmbTipRes.SelectedIndex = 0
        If Me.CheckBoxHide.Checked = False Then
            ' The guard keeps a pane shorter than 71 px from getting a negative splitter distance.
            If (Me.scIncarcare.Height - 71) > 0 Then Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height - 71
        Else
            Me.scIncarcare.SplitterDistance = Me.scIncarcare.Height
        End If

        ' Keeps the title 30 px above the chart's bottom after the resize, then repaints the
        ' Gantt.
        Me.Chart1.Title.PozY = Me.Chart1.Height - 30
        Me.Gantt1.Invalidate()

    End Sub

    ''' <summary>
    ''' Dates may come in either order; they are swapped so d1 is the earlier.
    ''' </summary>
    Private Function NumarZileLucratoare(ByVal d1 As Date, ByVal d2 As Date) As Integer
        If d1 > d2 Then
            Dim tem As Date = d1
            d1 = d2
            d2 = tem
        End If

        Dim nr As Integer = 0

        ' Checks each day from d1 up to but not including d2, then subtracts one. Example: Monday
        ' 00:00 to Thursday 00:00 with all working days checks three days and returns 2. At
        ' Thursday 12:00, Thursday is checked too, giving 3. Equal dates return -1.
        While d1 < d2
            If Me.IsZiLucratoare(d1) Then nr += 1
            d1 = d1.AddDays(1)
        End While
        Return nr - 1
    End Function

End Class
