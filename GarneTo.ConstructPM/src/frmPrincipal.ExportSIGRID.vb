' Exports the activity plan of the active activities window to a new, visible Excel workbook and
' handles the menu commands that work on that window. Menu handlers take main.ActiveMdiChild as a
' frmActivitati and do nothing when no child is active. They hand work to that form: recurrence,
' paste, search and symbol rebuilding. The export runs generareExcel, generareSheet1, the title,
' the table header and then the data rows, in that order. The order matters because each step
' fills class fields (appXLS, wbXLS, shXLS, indexRowStartCapTabel) that the next step reads.
Imports System.Threading
Imports System.Globalization
Imports GarneTo.Utilitare
Imports GarneTo.PMClase
Imports GarneTo.UpdateVariantaPM
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports PlexityHide.GTP


Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "variabile"


#End Region

#Region "META Meniu"

    Public Sub RecurentaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_RecurentaToolStripMenuItem.Click
        Dim idAct As Long = 0

        Dim frmAct As frmActivitati = main.ActiveMdiChild
        If Not frmAct Is Nothing Then
            Dim actRec As AddActRec

            Dim dlgResult As DialogResult
            ' With a focused cell, the activity id is read from the bound list item through the
            ' CurrencyManager property descriptor, matched case-insensitively. That activity is
            ' passed to the dialog together with its position in its parent.
            If Not frmAct.celula Is Nothing Then
                Dim codObiect As Long
                Dim oGridRow As Object = frmAct.celula.Node.ListItemWhenDataBound
                Dim val As Object = frmAct.celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(oGridRow)
                codObiect = CInt(val)
                Dim act As Activitate = Activitate.GetActivitate(codObiect, True, frmAct.PmDataSet.Activitate)
                idAct = act.CodObiect
                actRec = New AddActRec(frmAct.PmDataSet, act.CodObiect, act.IndexInParent)

                dlgResult = actRec.ShowDialog
                ' The single object is recalculated only on OK and only when the loaded activity
                ' has a nonzero code.
                If act.CodObiect <> 0 Then
                    If dlgResult = DialogResult.OK Then
                        frmAct.RecalculeazaDateObiecte1(act.CodObiect)
                    End If
                End If
            Else
                ' With no focused cell, the dialog gets only the dataset, and recalculation starts
                ' from 0.
                actRec = New AddActRec(frmAct.PmDataSet)

                dlgResult = actRec.ShowDialog
                If dlgResult = DialogResult.OK Then
                    frmAct.RecalculeazaDateObiecte(0)
                End If
            End If
            ' idAct is still 0 when no cell was focused, so filtering is then called with 0.
            If dlgResult = DialogResult.OK Then
                frmAct.Filtrare(idAct)
            End If
        End If
    End Sub

    Public Sub tsmiPasteI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiPasteI.Click
        Dim frmAct As frmActivitati = main.ActiveMdiChild
        If Not frmAct Is Nothing Then
            frmAct.tsmPasteI_Click(sender, e)
        End If
    End Sub

    Public Sub tsbCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsbCautare.Click
        Dim frmAct As frmActivitati = main.ActiveMdiChild
        If Not frmAct Is Nothing Then
            ' The search form is kept in the class field cautare, so the rest of the class can
            ' reach it. The handler below keeps it in a local instead and leaves that field
            ' untouched.
            cautare = New frmCautare(frmAct)
            cautare.Show()
        End If
    End Sub

    Public Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_ToolStripMenuItem5.Click
        Dim frmAct As frmActivitati = main.ActiveMdiChild
        If Not frmAct Is Nothing Then
            Dim cautare As frmCautare
            cautare = New frmCautare(frmAct)
            cautare.Show()
        End If
    End Sub

#End Region

    Public Sub tsmiRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecalculare.Click
        Dim frmAct As frmActivitati = main.ActiveMdiChild
        If Not frmAct Is Nothing Then
            If Not frmAct.celula Is Nothing Then
                ' The activity id is taken from the grid node behind the row's time item, not from
                ' the cell directly. Focusing that item first keeps the chart selection on the row
                ' being rebuilt.
                Dim gridRow As GanttRow = Gantt.GanttRowFromGridNode(frmAct.celula.Node)
                ' Uses the first time item of the first layer; a row without one drawn is
                ' skipped.
                If gridRow.Layers.Count > 0 AndAlso gridRow.Layers(0).Count > 0 Then
                    frmAct.Gantt1.FocusedTimeItem = gridRow.Layers(0)(0)
                    Dim oGridRow As Object = gridRow.Layers(0)(0).GanttRow.GridNode.ListItemWhenDataBound
                    Dim val As Object = gridRow.Layers(0)(0).GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(oGridRow)
                    Dim codObiect As Long
                    codObiect = CInt(val)
                    Dim act As Activitate = Activitate.GetActivitate(codObiect, True, frmAct.currentDS.Activitate, False, True)
                    frmAct.RefaceSimbol(act.IDActivitate)
                End If
            End If
        End If
    End Sub

    Public Sub tsmiRecSimbT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecSimbT.Click
        Dim frmAct As frmActivitati = main.ActiveMdiChild
        If Not frmAct Is Nothing Then
            Dim celule As New ArrayList
            ' Only root nodes are collected, one first-column cell each; child rows are not added
            ' to the list.
            For Each gridNode As GridNode In frmAct.Gantt1.Grid.GridStructure.RootNodes
                celule.Add(gridNode.GetCell(0))
            Next
            frmAct.PornesteRefacereSimbol(celule)
        End If
    End Sub

    Public Sub tsmiRecover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpm_tsmiRecover.Click
        Dim frmRec As frmRecuperare = New frmRecuperare
        frmRec.ShowDialog()
    End Sub

#Region "variabile"

#End Region

#Region "Export in SIGRID"

    Private Sub ExportPlanificareInSIGRID()
        pregatireActivitati()
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmDet As New SqlCommand("", cn)
        ' The current culture is saved in oldCI and switched to en-US so that values sent to Excel
        ' use en-US formatting. Finally restores it even when an Excel call throws.
        oldCI = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            generareExcel()
            generareSheet1("SIGRID")
            afiseazaAntetSIGRID()
            ' The header goes two rows below indexRowStartCapTabel. Worked through: the title goes
            ' to row 2, indexRowStartCapTabel becomes 3, the header is written on row 5 and data
            ' starts on row 6.
            afiseazaCapTabelSIGRID(Me.indexColStartCapTabel, Me.indexRowStartCapTabel + 2)
            ' Gets the same start row as the header, because the data writer advances the row
            ' before writing each activity.
            afiseazaStructuraSIGRID(Me.indexColStartCapTabel, Me.indexRowStartCapTabel + 2)
        Finally
            Thread.CurrentThread.CurrentCulture = oldCI
        End Try
    End Sub

    Private Sub pregatireActivitati()

    End Sub

    ''' <summary>
    ''' Writes the bold 14-point title in column 3 of row 2 and sets indexRowStartCapTabel to the
    ''' row after it, 3. The export then offsets the header from that row.
    ''' </summary>
    Private Sub afiseazaAntetSIGRID()
        Dim colStart As Integer = 1
        Dim rowStart As Integer = 1
        ' titlu planificare
        shXLS.Cells(rowStart + 1, colStart + 2) = "Planificare"
        Dim rngXLS As Excel.Range
        rngXLS = shXLS.Range(shXLS.Cells(rowStart + 1, colStart + 2), shXLS.Cells(rowStart + 1, colStart + 2))
        rngXLS.Font.Bold = True
        rngXLS.Font.Size = 14
        rngXLS.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        rngXLS = Nothing
        rowStart += 1
        indexRowStartCapTabel = rowStart + 1
    End Sub

    ''' <summary>
    ''' Writes six header cells left to right: two WBS code columns, name, unit, start and end. Each
    ''' column's width is set once through row 1's EntireColumn. The whole header is then styled as
    ''' one range.
    ''' </summary>
    Private Sub afiseazaCapTabelSIGRID(ByVal colStart As Integer, ByVal rowStart As Integer)
        Dim indexColStart As Integer = colStart
        Dim indexRowStart As Integer = rowStart
        Dim rngXLS As Excel.Range

        colStart = colStart
        ' CR LF splits the header text into two lines inside the cell.
        shXLS.Cells(rowStart, colStart) = "WBS" & Chr(13) & Chr(10) & "structura"
        shXLS.Range(shXLS.Cells(1, colStart), shXLS.Cells(1, colStart)).EntireColumn.ColumnWidth = 9

        colStart += 1
        shXLS.Cells(rowStart, colStart) = "WBS" & Chr(13) & Chr(10) & "articol"
        shXLS.Range(shXLS.Cells(1, colStart), shXLS.Cells(1, colStart)).EntireColumn.ColumnWidth = 9

        colStart += 1
        shXLS.Cells(rowStart, colStart) = "Denumire"
        shXLS.Range(shXLS.Cells(1, colStart), shXLS.Cells(1, colStart)).EntireColumn.ColumnWidth = 40

        colStart += 1
        shXLS.Cells(rowStart, colStart) = "UM"
        shXLS.Range(shXLS.Cells(1, colStart), shXLS.Cells(1, colStart)).EntireColumn.ColumnWidth = 10

        colStart += 1
        shXLS.Cells(rowStart, colStart) = "DataInceput"
        shXLS.Range(shXLS.Cells(1, colStart), shXLS.Cells(1, colStart)).EntireColumn.ColumnWidth = 15

        colStart += 1
        shXLS.Cells(rowStart, colStart) = "DataSfarsit"
        shXLS.Range(shXLS.Cells(1, colStart), shXLS.Cells(1, colStart)).EntireColumn.ColumnWidth = 15

        rngXLS = shXLS.Range(shXLS.Cells(rowStart, indexColStart), shXLS.Cells(rowStart, colStart))
        rngXLS.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        ' ToOle converts the .NET color into the OLE color value Excel expects.
        rngXLS.Borders.Color = ColorTranslator.ToOle(Color.Black)
        rngXLS.Font.Bold = True
        rngXLS.Font.Size = 12
        rngXLS.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        rngXLS.VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
        rngXLS.Interior.ColorIndex = 13
        rngXLS.Font.Color = ColorTranslator.ToOle(Color.White)
        rngXLS = Nothing
    End Sub

    Private Sub afiseazaStructuraSIGRID(ByVal colStart As Integer, ByVal rowStart As Integer)
        Dim indexColStart As Integer = colStart
        Dim indexRowStart As Integer = rowStart
        Dim rngXLS As Excel.Range

        ' rowStart is passed ByRef, so after this call it holds the last data row. With no
        ' activities it stays on the header row, and the border ranges then cover only the header.
        afiseazaInformatiiStructuraSIGRID(colStart, rowStart)

        ' The two WBS code columns get their own bordered block, separate from the name, unit and
        ' date columns styled next.
        rngXLS = shXLS.Range(shXLS.Cells(indexRowStart, indexColStart), shXLS.Cells(rowStart, indexColStart + 1))
        rngXLS.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        rngXLS.Borders.Color = ColorTranslator.ToOle(Color.Black)
        rngXLS.HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
        rngXLS = Nothing

        rngXLS = shXLS.Range(shXLS.Cells(indexRowStart, indexColStart + 2), shXLS.Cells(rowStart, indexColStart + 5))
        rngXLS.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        rngXLS.Borders.Color = ColorTranslator.ToOle(Color.Black)
        rngXLS.HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
        rngXLS.WrapText = False
        rngXLS = Nothing
    End Sub

    ''' <summary>
    ''' Writes one row per activity, ordered by idActivitate, and moves rowStart past each row
    ''' before writing. A row whose id appears as codObiect on at least one other activity puts its
    ''' code in the first column and is set in bold. Every other row puts its code in the second
    ''' column and uses 9-point text.
    ''' </summary>
    Private Sub afiseazaInformatiiStructuraSIGRID(ByVal colStart As Integer, ByRef rowStart As Integer)
        Dim indexColStart As Integer = colStart
        Dim indexRowStart As Integer = rowStart
        Dim rngXLS As Excel.Range
        Dim dataSfSIGRID As Date
        Dim dataSfrsSIGRID As Long
        ' afisare index-e
        Dim drActivitate As DataRow
        Dim dataSISIGRID As Long
        Dim idAct As Long
        Dim incadrata As Boolean
        Dim dataInceput As Date

        ' An empty filter selects every row of the table; the second argument only sets the sort
        ' order.
        For Each drActivitate In CType(main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate.Select("", "idActivitate")

            rowStart += 1
            colStart = indexColStart
            idAct = Optim.getLongValue(drActivitate("idActivitate"))

            incadrata = False
            ' est overview? cod WBS gol
            If CType(main.ActiveMdiChild, frmActivitati).PmDataSet.Activitate.Select("codObiect=" & idAct).Length > 0 Then
                ' The leading apostrophe makes Excel store the code as text, so a code such as
                ' 1.10 is not turned into a number.
                shXLS.Cells(rowStart, colStart) = "'" & Optim.getStringValue(drActivitate("codWindoc"))
                incadrata = True
            Else
                shXLS.Cells(rowStart, colStart + 1) = "'" & Optim.getStringValue(drActivitate("codWindoc"))
            End If
            ' Skips over both WBS columns whichever of them was filled, so name, unit and dates
            ' always land in columns 3 to 6 relative to the start.
            colStart += 2
            shXLS.Cells(rowStart, colStart) = Optim.getStringValue(drActivitate("denumire"))
            colStart += 1
            shXLS.Cells(rowStart, colStart) = Optim.getStringValue(drActivitate("um"))

            dataInceput = Optim.getDateValue(drActivitate("dataInceput"))
            ' Builds an eight-digit yyyyMMdd integer: the year, then two-digit month and two-digit
            ' day, concatenated and parsed as Long. Dates then sort correctly as plain numbers.
            dataSISIGRID = CType(dataInceput.Year & Format(dataInceput, "MM") & Format(dataInceput, "dd"), Long)

            dataSfSIGRID = Optim.getDateValue(drActivitate("dataSfarsit"))
            dataSfrsSIGRID = CType(dataSfSIGRID.Year & Format(dataSfSIGRID, "MM") & Format(dataSfSIGRID, "dd"), Long)

            colStart += 1
            shXLS.Cells(rowStart, colStart) = dataSISIGRID
            colStart += 1
            shXLS.Cells(rowStart, colStart) = dataSfrsSIGRID

            If incadrata Then
                ' atentionare
                rngXLS = shXLS.Range(shXLS.Cells(rowStart, 1), shXLS.Cells(rowStart, 1))
                rngXLS.Font.Bold = True
                rngXLS = Nothing
                ' denumire
                rngXLS = shXLS.Range(shXLS.Cells(rowStart, indexColStart + 1), shXLS.Cells(rowStart, colStart))
                rngXLS.Font.Size = 11
                rngXLS.Font.Bold = True
                rngXLS = Nothing
            Else
                rngXLS = shXLS.Range(shXLS.Cells(rowStart, indexColStart), shXLS.Cells(rowStart, colStart))
                rngXLS.Font.Size = 9
                rngXLS = Nothing
            End If
        Next

    End Sub

    Private Sub generareExcel()
        appXLS = New Excel.ApplicationClass
        appXLS.Visible = True
        ' UserControl hands the Excel instance to the user, so it stays open after the export
        ' finishes.
        appXLS.UserControl = True
        wbXLS = appXLS.Workbooks.Add()
    End Sub

    Private Sub generareSheet1(ByVal numeSheet As String)
        ' Reuses the new workbook's active sheet instead of adding one, and gives every cell a
        ' default font that later per-row formatting overrides.
        shXLS = CType(wbXLS.ActiveSheet, Excel.Worksheet)
        shXLS.Name = numeSheet
        shXLS.Cells.Font.Name = "Arial Narrow"
        shXLS.Cells.Font.Size = 9
    End Sub

    ''' <summary>
    ''' The nesting level is the number of dot-separated parts of the code, and two spaces are
    ''' returned per level: 1.2.3 gives 6 spaces and an empty string gives 2. The source string
    ''' holds 53 spaces, so a code with more than 26 parts makes Substring throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Function getFormatareSpatiiNivel(ByVal wbs As String) As String
        Dim nivel As Integer = wbs.Split(".").Length
        Dim spatiiNivel As String = "                                                     "
        getFormatareSpatiiNivel = spatiiNivel.Substring(0, nivel * 2)
    End Function

#End Region

End Class
