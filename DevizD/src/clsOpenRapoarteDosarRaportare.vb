' Runs one of three batch jobs over the rows of a report-dossier table on a BackgroundWorker
' thread: it sends the marked reports to a printer, exports them to files in the formats picked on
' an export form, or works out each row's start page and page count. Start picks the job from the
' action type fixed in the constructor. Each job walks the rows, builds a Crystal report per row
' through utilsRapoarte, and posts progress back to the caller as actiuneProgressWindow payloads.
' The jobs share a running page counter, a total page count and an off-screen report viewer that
' afluNrPag uses to count pages. Each row is tried up to five times, 200 ms apart, before the job
' stops.
Option Compare Text

Imports CrystalDecisions.Windows.Forms

Imports GarneTo
Imports GarneTo.ErrorReporting
Imports GarneTo.Utilitare

Imports System.IO
''' <summary>
''' Holds the settings of one batch job. An instance is built for a single action type, and Start is
''' then called from the worker's DoWork with the dossier table. Progress goes out only through the
''' worker's ReportProgress, so the receiving side must handle actiuneProgressWindow payloads.
''' </summary>
Public Class clsOpenRapoarteDosarRaportare

#Region "Declarari,constructor"

    '   ok
    Private _ReportView As CrystalReportViewer

    ''' <summary>
    ''' Action chosen in the constructor; Start dispatches on it, so one instance only ever runs one
    ''' kind of job.
    ''' </summary>
    Private _tip As enum_actiuneDosarRaportare_TipRaportare

    '   ok
    Private _fereastraPrintDialog_Export As Object

    ''' <summary>
    ''' Copied once from utilDB when the object is built. A row opens a new SqlConnection on this
    ''' string each time it reads a structure level.
    ''' </summary>
    Private _dataBaseConnectionString As String

    ''' <summary>
    ''' Running page counter. CalculPagini writes it into each row's PaginaStart and then advances
    ''' it by that row's page count. The value set through paginaStartCurenta before Start is
    ''' therefore the first page of the dossier.
    ''' </summary>
    Private _paginaStartCurenta As Long

    ''' <summary>
    ''' Passed unchanged to utilsRapoarte.getRaport for every non-contents report.
    ''' </summary>
    Private _demo As Boolean

    ''' <summary>
    ''' When True, printing and export count the pages of a row whose NrPaginiRaport is zero. The
    ''' constructor always overwrites this default.
    ''' </summary>
    Private _calculNrPagAutomat As Boolean = True

    ''' <summary>
    ''' Handed to report generation during printing and export. Page calculation passes -1 instead.
    ''' </summary>
    Private _nrPaginiTotale As Integer

    ''' <summary>
    ''' Exposed read-only to the caller. Start uses its own doarSelectie argument, not this field.
    ''' </summary>
    Private _doarSelectie As Boolean

    Public WriteOnly Property nrPaginiTotale() As Integer
        Set(ByVal value As Integer)
            _nrPaginiTotale = value
        End Set
    End Property
    Public WriteOnly Property paginaStartCurenta() As Long
        Set(ByVal value As Long)
            _paginaStartCurenta = value
        End Set
    End Property

    Public ReadOnly Property DoarSelectie() As Boolean
        Get
            Return _doarSelectie
        End Get
    End Property

    ''' <summary>
    ''' prtDialog must be a PrintDialog for printing and a frmExportRaport for export. It is cast on
    ''' use, so a wrong type raises inside the job's Try and is reported there.
    ''' </summary>
    Public Sub New(ByVal tip As enum_actiuneDosarRaportare_TipRaportare, ByRef prtDialog As Object, ByVal demo As Boolean, ByVal calculNrPagAutomat As Boolean, ByVal doarSelectie As Boolean)
        Me._dataBaseConnectionString = Utilitare.utilDB.dataBaseConnectionString
        _tip = tip
        _fereastraPrintDialog_Export = prtDialog
        _demo = demo
        _calculNrPagAutomat = calculNrPagAutomat
        _doarSelectie = doarSelectie
    End Sub

#End Region

    ''' <summary>
    ''' Runs the job for the action type and returns when it finishes or is cancelled. doarSelectie
    ''' only matters for page calculation. Printing and export always take just the rows with
    ''' Tipareste=TRUE.
    ''' </summary>
    Public Sub Start(ByRef backW As System.ComponentModel.BackgroundWorker, _
                     ByRef dtDosarRaportare As dsDosarRaportare.dtDosarRaportareDataTable, _
                     ByVal doarSelectie As Boolean)
        Select Case _tip

            Case enum_actiuneDosarRaportare_TipRaportare.tiparire
                Tipareste(backW, dtDosarRaportare)

            Case enum_actiuneDosarRaportare_TipRaportare.calculNrPagini
                CalculPagini(backW, dtDosarRaportare, doarSelectie)

            Case enum_actiuneDosarRaportare_TipRaportare.exportDiverseFormate
                Exporta(backW, dtDosarRaportare)

        End Select
    End Sub

    ''' <summary>
    ''' Prints every row marked Tipareste, in the table's own row order, to the printer chosen in
    ''' the print dialog. A row error is retried. After the fifth failed try the error is rethrown
    ''' to the outer Catch, which shows one message and ends the whole print run.
    ''' </summary>
    Private Sub Tipareste(ByRef backW As System.ComponentModel.BackgroundWorker, ByRef dtDosarRaportare As dsDosarRaportare.dtDosarRaportareDataTable)
        Try


            Dim fereastraParametruiTiparire As PrintDialog
            fereastraParametruiTiparire = Me._fereastraPrintDialog_Export
            ' The printer settings are read once, before the loop, so every report in the run uses
            ' the same printer, copy count and collation.
            Dim NrCopii As Integer = fereastraParametruiTiparire.PrinterSettings.Copies
            Dim Collate As Boolean = fereastraParametruiTiparire.PrinterSettings.Collate
            Dim NumeImprimanta As String = fereastraParametruiTiparire.PrinterSettings.PrinterName
            Dim m, NumarCopiiLocal, NumarCopiiTiparireGlobal As Integer
            ' Collated copies are made by repeating the whole dossier; uncollated copies are asked
            ' of the printer per report. For example, with 3 copies and Collate on, local is 1 and
            ' the outer loop runs 3 times. With Collate off, local is 3 and the loop runs once.
            If Collate = True Then
                NumarCopiiLocal = 1
            Else
                NumarCopiiLocal = NrCopii
            End If
            ' Always a whole number, because NumarCopiiLocal is either 1 or NrCopii.
            NumarCopiiTiparireGlobal = NrCopii / NumarCopiiLocal
            For m = 1 To NumarCopiiTiparireGlobal
                Dim linie As dsDosarRaportare.dtDosarRaportareRow
                For Each linie In dtDosarRaportare.Select("Tipareste=TRUE")
                    ' Reset for each row, so every row gets its own five tries.
                    Dim tentativeTiparire As Integer = 0
' Target of the GoTo in the Catch below. The same row starts again from the top, including its
' progress messages.
RepetaTiparire:


                    Try
                        If backW.CancellationPending Then
                            Exit Sub
                        End If
                        ' Progress reporting is turned on here, so the caller need not set it
                        ' before starting the worker.
                        backW.WorkerReportsProgress = True
                        backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.creazaRaport, "Tiparire raport: " & linie.Denumire & " - " & linie.Descriere.Trim(), "", "", ""))
                        backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.p0_updateText, "Pagina initiala", linie.PaginaStart.ToString(), "Stadiu", "In tiparire"))
                        backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.p_updateProgress, "", "", "", ""))

                        ' Rows with file codes 5001 and 6001 are skipped without printing.
                        Select Case linie.codFisier
                            Case 5001
                                Continue For

                            Case 6001

                                Continue For
                        End Select

                        '                -------- citire nivel s
                        Dim sqlNivel As String = "SELECT Nivel from Structura WHERE codStructura = " & linie.codStructura
                        Dim cn As New SqlClient.SqlConnection(_dataBaseConnectionString)
                        Dim nivel As Long = Optim.getLongValue(utilDB.executeScalar(sqlNivel, cn))

                        Dim rez As utilsRapoarte.RezultatRaport

                        ' The contents page is built from the whole dossier table, so it can list
                        ' every row's start page. Other rows go through getRaport.
                        If linie.codFisier = enum_NivelFisier.Cuprins Then  ' daca este cuprins

                            Dim ur8001 As New utilsRapoarte(linie.PaginaStart, linie.codStructura, linie.codStructura, 50, False, "", _nrPaginiTotale, False, False)
                            rez = ur8001.getCuprins(dtDosarRaportare, Utilitare.UtilInv.getDenumireInvestitie(linie.codStructura, "Denumire"))
                        Else

                            Dim simbolRaport As String = ""

                            ' The report symbol is the text of Denumire before the first "-". For
                            ' example, "F3 - Lista" gives "F3". Without a dash, the row's
                            ' SimbolRap column is used.
                            If linie.Denumire.IndexOf("-") > -1 Then
                                simbolRaport = linie.Denumire.Substring(0, linie.Denumire.IndexOf("-")).Trim()
                            Else
                                simbolRaport = linie.SimbolRap
                            End If
                            rez = utilsRapoarte.getRaport(linie.PaginaStart, linie.codFisier, linie.codStructura, linie.codStructura, False, False, _demo, simbolRaport, _nrPaginiTotale, False, False)

                        End If

                        '            -------daca raportul este null continui
                        If IsNothing(rez) OrElse IsNothing(rez.Raport) Then
                            Continue For
                        End If
                        '--------------------completez nr pag daca nu-l avea --------------------------------------------

                        If Optim.getLongValue(linie.NrPaginiRaport) = 0 AndAlso _calculNrPagAutomat Then
                            Dim NrPag As Integer = afluNrPag(rez.Raport)
                            linie.NrPaginiRaport = NrPag.ToString()
                            _paginaStartCurenta = CLng(linie.PaginaStart) + CLng(linie.NrPaginiRaport)
                            rez.setPaginaStart = CLng(linie.PaginaStart) - 1
                        End If
                        Dim rndOpz As dsRapoarte.OptiuniRaportareRow = utilsRapoarte.getOptiuniRaportareNew(linie.codStructura, linie.codFisier)
                        ' Every report is printed on A4. Orientation is chosen by file code below.
                        rez.Raport.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                        Select Case linie.codFisier
                            ' These codes are always landscape. The next group follows the
                            ' orientation stored in the report options, and all others are
                            ' portrait.
                            Case 1, 2, 3, 11, 34, 36
                                rez.Raport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                            Case 4, 5, 6, 25, 26, 27, 28, 29, 33
                                ' Option Compare Text makes this comparison case-insensitive, so
                                ' "landscape" also matches.
                                If rndOpz.Orientare_Tip = "Landscape" Then
                                    rez.Raport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                                Else
                                    rez.Raport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                                End If

                            Case Else : rez.Raport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        End Select
                        ' Cancellation is checked again once the report exists, so it is disposed
                        ' before leaving.
                        If (backW.CancellationPending) Then rez.Raport.Dispose() : Exit Sub
                        ' Duplex is copied from the dialog only when the printer supports it. Each
                        ' System.Drawing.Printing.Duplex value maps to the Crystal value of the
                        ' same name.
                        If fereastraParametruiTiparire.PrinterSettings.CanDuplex = True Then
                            Select Case fereastraParametruiTiparire.PrinterSettings.Duplex
                                Case System.Drawing.Printing.Duplex.Default
                                    rez.Raport.PrintOptions.PrinterDuplex = CrystalDecisions.Shared.PrinterDuplex.Default
                                Case System.Drawing.Printing.Duplex.Horizontal
                                    rez.Raport.PrintOptions.PrinterDuplex = CrystalDecisions.Shared.PrinterDuplex.Horizontal
                                Case System.Drawing.Printing.Duplex.Simplex
                                    rez.Raport.PrintOptions.PrinterDuplex = CrystalDecisions.Shared.PrinterDuplex.Simplex
                                Case System.Drawing.Printing.Duplex.Vertical
                                    rez.Raport.PrintOptions.PrinterDuplex = CrystalDecisions.Shared.PrinterDuplex.Vertical
                            End Select
                        End If
                        rez.Raport.PrintOptions.PrinterName = NumeImprimanta
                        ' Start and end page 0 print the whole report. Copies and collation come
                        ' from the values worked out before the loop.
                        rez.Raport.PrintToPrinter(NumarCopiiLocal, Collate, 0, 0)

                        ' The report is disposed and a collection forced after each row, so
                        ' rendered reports do not pile up over a long dossier.
                        rez.Raport.Dispose()
                        System.GC.Collect(GC.GetGeneration(rez))
                        System.GC.Collect()
                        If backW.CancellationPending Then Exit Sub

                        ' These two messages clear the row's in-progress line and add a "sent to
                        ' printer" line.
                        backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.stergeInceput, "Tiparire raport: " & linie.Denumire & " - " & linie.Descriere.Trim(), "", "", ""))
                        backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.creazaRaport, linie.Denumire & " - " & linie.Descriere.Trim() & " >>> Trimis catre imprimanta", "", "", ""))

                        System.GC.Collect()
                    Catch ex As Exception
                        If tentativeTiparire >= 4 Then
                            Throw New Exception(ex.Message)
                        End If
                        Threading.Thread.Sleep(200)
                        tentativeTiparire += 1
                        GoTo RepetaTiparire
                    End Try
                Next

            Next
        Catch ex As Exception
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare Tiparire", "Procesul de tiparire al rapoartelor a fost intrerupt din cauza unei erori.", ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Exports every row marked Tipareste into a new folder named after the investment of the first
    ''' exported row, once per format ticked on the export form. Retries and the final error work
    ''' the same way as in printing.
    ''' </summary>
    Private Sub Exporta(ByRef backW As System.ComponentModel.BackgroundWorker, ByRef dtDosarRaportare As dsDosarRaportare.dtDosarRaportareDataTable)
        Try

            ' The page-number format has one zero per digit of the largest start page. For
            ' example, a largest start page of 120 gives "000", so page 7 is written as "007" and
            ' file names sort by page.
            Dim maxPagStart As Long = optim.getLongValue(dtDosarRaportare.Compute("MAX(PaginaStart)", ""))
            Dim i As Integer
            Dim formatNrPag As String = ""
            For i = 1 To maxPagStart.ToString().Length
                formatNrPag &= "0"
            Next
            Dim frm As frmExportRaport
            frm = Me._fereastraPrintDialog_Export
            Dim traseuInvestitieCrt As String = ""
            Dim linie As dsDosarRaportare.dtDosarRaportareRow
            For Each linie In dtDosarRaportare.Select("Tipareste=TRUE")
                ' The investment folder is set up once, for the first row that reaches this point.
                ' Every later row is exported under that same folder.
                If traseuInvestitieCrt = "" Then
                    traseuInvestitieCrt = frm.getCaleFisiereExportate
                    traseuInvestitieCrt &= "\" & scoateCaractereIlegaleDinDenumireRaport(Utilitare.UtilInv.getDenumireInvestitie(linie.codStructura, "Denumire"))


                    ' An existing folder is never reused. If "X" exists, "X[0]" is tried, then
                    ' "X[1]", and so on, until a free name is found.
                    Dim j As Integer = -1
                    Dim extJ As String = ""
                    While Directory.Exists(traseuInvestitieCrt & extJ)
                        j += 1
                        extJ = "[" & j.ToString() & "]"
                    End While
                    traseuInvestitieCrt &= extJ
                    Directory.CreateDirectory(traseuInvestitieCrt)
                End If


                ' Per-row try counter; see the label below for the retry path.
                Dim tentativeTiparire As Integer = 0
RepetaTiparire:

                Try


                    If backW.CancellationPending Then
                        Exit Sub
                    End If
                    backW.WorkerReportsProgress = True
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.creazaRaport, "Export raport: " & linie.Denumire & " - " & linie.Descriere.Trim(), "", "", ""))
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.p0_updateText, "Pagina initiala", linie.PaginaStart.ToString(), "Stadiu", "In exportare"))
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.p_updateProgress, "", "", "", ""))

                    Select Case linie.codFisier
                        Case 5001
                            Continue For

                        Case 6001

                            Continue For
                    End Select

                    '                -------- citire nivel
                    Dim sqlNivel As String = "SELECT Nivel from Structura WHERE codStructura = " & linie.codStructura
                    Dim cn As New SqlClient.SqlConnection(_dataBaseConnectionString)
                    Dim nivel As Long = Optim.getLongValue(utilDB.executeScalar(sqlNivel, cn))

                    Dim rez As utilsRapoarte.RezultatRaport

                    If linie.codFisier = enum_NivelFisier.Cuprins Then  ' daca este cuprins

                        ' Contents export passes -1 and True where printing passes the total page
                        ' count and False.
                        Dim ur8001 As New utilsRapoarte(linie.PaginaStart, linie.codStructura, linie.codStructura, 50, False, "", -1, True, False)
                        rez = ur8001.getCuprins(dtDosarRaportare, Utilitare.UtilInv.getDenumireInvestitie(linie.codStructura, "Denumire"))
                    Else

                        Dim simbolRaport As String = ""

                        If linie.Denumire.IndexOf("-") > -1 Then
                            simbolRaport = linie.Denumire.Substring(0, linie.Denumire.IndexOf("-")).Trim()
                        Else
                            simbolRaport = linie.SimbolRap
                        End If
                        rez = utilsRapoarte.getRaport(linie.PaginaStart, linie.codFisier, linie.codStructura, linie.codStructura, False, False, _demo, simbolRaport, _nrPaginiTotale, True, False)

                    End If

                    '            -------daca raportul este null continui
                    If IsNothing(rez) OrElse IsNothing(rez.Raport) Then
                        Continue For
                    End If

                    '--------------------completez nr pag daca nu-l avea --------------------------------------------
                    If Optim.getLongValue(linie.NrPaginiRaport) = 0 AndAlso _calculNrPagAutomat Then
                        Dim NrPag As Integer = afluNrPag(rez.Raport)
                        linie.NrPaginiRaport = NrPag.ToString()
                        _paginaStartCurenta = CLng(linie.PaginaStart) + CLng(linie.NrPaginiRaport)
                        rez.setPaginaStart = CLng(linie.PaginaStart) - 1
                    End If

                    If backW.CancellationPending Then rez.Raport.Dispose() : Exit Sub

                    ' Writes one file per selected format for this row before the report is
                    ' disposed.
                    ExportaRaport(rez, linie, frm, formatNrPag, traseuInvestitieCrt)

                    rez.Raport.Dispose()
                    System.GC.Collect(GC.GetGeneration(rez))
                    System.GC.Collect()
                    If backW.CancellationPending Then Exit Sub

                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.stergeInceput, "Export raport: " & linie.Denumire & " - " & linie.Descriere.Trim(), "", "", ""))
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.creazaRaport, linie.Denumire & " - " & linie.Descriere.Trim() & " >>> Fisier salvat", "", "", ""))

                    System.GC.Collect()
                Catch ex As Exception
                    If tentativeTiparire >= 4 Then
                        Throw New Exception(ex.Message)
                    End If
                    Threading.Thread.Sleep(200)
                    tentativeTiparire += 1
                    GoTo RepetaTiparire
                End Try
            Next
        Catch ex As Exception
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare EXPORT", "Procesul de tiparire al rapoartelor a fost intrerupt din cauza unei erori.", ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes the report once for each format returned by frm.getTipuriExport. Each file goes under
    ''' a per-format subfolder, optionally nested by the structure path of the row. The file name is
    ''' built from the row's position, optional zero-padded start page, symbol, description and
    ''' report name, as ticked on the form.
    ''' </summary>
    Private Sub ExportaRaport(ByRef crr As utilsRapoarte.RezultatRaport, ByRef linie As dsDosarRaportare.dtDosarRaportareRow, ByRef frm As frmExportRaport, ByVal FormatNrPaginaStart As String, ByVal caleFolderInvestitie As String)

        For Each tipExport As CrystalDecisions.Shared.ExportFormatType In frm.getTipuriExport()

            Dim exportExt As String = ""


            Dim numeFisier As String = ""
            ' Reset for every format, so each format adds only its own subfolder, e.g.
            ' "...\Investitie\PDF".
            Dim caleFolderFinal As String = caleFolderInvestitie
            Select Case tipExport
                Case CrystalDecisions.Shared.ExportFormatType.Excel
                    exportExt = "xls"
                    caleFolderFinal &= "\Excel"
                Case CrystalDecisions.Shared.ExportFormatType.ExcelRecord
                    exportExt = "xls"
                    caleFolderFinal &= "\Excel Record"
                Case CrystalDecisions.Shared.ExportFormatType.HTML32
                    exportExt = "htm"
                    caleFolderFinal &= "\HTML 3.2"
                Case CrystalDecisions.Shared.ExportFormatType.HTML40
                    exportExt = "htm"
                    caleFolderFinal &= "\HTML 4.0"
                Case CrystalDecisions.Shared.ExportFormatType.RichText
                    exportExt = "rtf"
                    caleFolderFinal &= "\Rich Text"
                Case CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    exportExt = "pdf"
                    caleFolderFinal &= "\PDF"
                Case CrystalDecisions.Shared.ExportFormatType.WordForWindows
                    exportExt = "doc"
                    caleFolderFinal &= "\Word"
            End Select
            ' Adds the chain of structure names below the investment level, e.g.
            ' "...\PDF\Obiect\Subobiect".
            If frm.creazaSubFoldereStructuraInvestitie Then
                caleFolderFinal = caleFolderFinal & "\" & getTraseu_Investitie_StructuraCurenta(linie.codStructura, "Denumire", False)
            End If

            ' The folder path is shortened to the length limit before it is created. The same
            ' shortening is applied again when the file path is built.
            Dim denumireFolder As String = ajustareLungimeMaximaFisierExporta(caleFolderFinal)

            If Not System.IO.Directory.Exists(denumireFolder) Then
                System.IO.Directory.CreateDirectory(denumireFolder)
            End If

            ' Every file name starts with the row's position, so files stay in dossier order.
            numeFisier &= linie.Pozitia & " - "

            'pagina
            If frm.chkIncludePaginaStart.Checked Then
                numeFisier &= "[" & Format(CDec(linie.PaginaStart), FormatNrPaginaStart) & "] - "
            End If


            'sr

            If frm.chkIncludeSimbolRaport.Checked AndAlso Not frm.chkIncludeDenumireRaport.Checked Then
                Dim simbolRaport As String = ""

                If linie.Denumire.IndexOf("-") > -1 Then
                    simbolRaport = linie.Denumire.Trim().Substring(0, linie.Denumire.IndexOf("-"))
                Else
                    simbolRaport = linie.Denumire.Trim()
                End If
                numeFisier &= scoateCaractereIlegaleDinDenumireRaport(simbolRaport.Trim)
            End If

            'denumire obiect
            If frm.chkIncludeDenumire.Checked Then
                numeFisier &= " - " & scoateCaractereIlegaleDinDenumireRaport(linie.Descriere.Trim())
            End If

            'dr
            If Not frm.chkIncludeSimbolRaport.Checked AndAlso frm.chkIncludeDenumireRaport.Checked Then
                Dim denumireRaport As String = ""

                If linie.Denumire.IndexOf("-") > -1 Then
                    denumireRaport = linie.Denumire.Trim().Substring(linie.Denumire.IndexOf("-") + 1)
                Else
                    denumireRaport = linie.Denumire.Trim()
                End If
                numeFisier &= " - " & scoateCaractereIlegaleDinDenumireRaport(denumireRaport.Trim)
            ElseIf frm.chkIncludeSimbolRaport.Checked AndAlso frm.chkIncludeDenumireRaport.Checked Then
                numeFisier &= " - " & scoateCaractereIlegaleDinDenumireRaport(linie.Denumire.Trim())
            End If


            Dim pathSalvare As String = ajustareLungimeMaximaFisierExporta(caleFolderFinal) & "\" & numeFisier & "." & exportExt
            ' An existing file is never overwritten. "name.pdf" becomes "name [0].pdf", then "name
            ' [1].pdf", and so on.
            Dim i As Integer = -1

            While File.Exists(pathSalvare)
                i += 1
                pathSalvare = ajustareLungimeMaximaFisierExporta(caleFolderFinal) & "\" & numeFisier & " [" & i & "]." & exportExt
            End While

            crr.Raport.ExportToDisk(tipExport, pathSalvare)
        Next
    End Sub


    ''' <summary>
    ''' Trims an export path to the length limits. A path over 259 characters that contains a dot,
    ''' with its last dot at index 255 or later, keeps its first 255 characters plus the text from
    ''' the last dot. For example, a 300-character path ending in ".pdf" becomes 259 characters. Any
    ''' other path that contains no dot and is over 247 characters is cut to 247.
    ''' </summary>
    Private Function ajustareLungimeMaximaFisierExporta(ByVal denumire As String) As String
        Dim denumireCorecta As String = denumire
        If denumire.Contains(".") AndAlso denumire.Length > 259 Then
            If denumireCorecta.LastIndexOf(".") >= 255 Then
                denumireCorecta = denumireCorecta.Substring(0, 255) & denumireCorecta.Substring(denumireCorecta.LastIndexOf("."))
            End If
        Else
            If denumire.Length > 247 Then
                denumireCorecta = denumireCorecta.Substring(0, 247)
            End If
        End If
        Return denumireCorecta
    End Function


    ''' <summary>
    ''' Names longer than this are cut to 25 characters plus "[...]", which makes 30. For example, a
    ''' 40-character description becomes its first 25 characters followed by "[...]".
    ''' </summary>
    Private Shared NrMaximCaractereFaraTrunchiere As Integer = 30
    ''' <summary>
    ''' Makes a text usable as one file or folder name. The length cap is applied first, and then
    ''' each of the nine characters Windows forbids in names is replaced by "_". Shared, so it can
    ''' be called without an instance.
    ''' </summary>
    Public Shared Function scoateCaractereIlegaleDinDenumireRaport(ByVal denumire As String) As String
        Dim denumireCorecta As String = denumire

        If denumireCorecta.Length > NrMaximCaractereFaraTrunchiere Then denumireCorecta = denumireCorecta.Substring(0, NrMaximCaractereFaraTrunchiere - 5) & "[...]"

        denumireCorecta = denumireCorecta.Replace("\", "_") '(0) 
        denumireCorecta = denumireCorecta.Replace("/", "_") '(1)
        denumireCorecta = denumireCorecta.Replace(":", "_") '(4)
        denumireCorecta = denumireCorecta.Replace("*", "_") '(3)
        denumireCorecta = denumireCorecta.Replace("?", "_") '(5)
        denumireCorecta = denumireCorecta.Replace("""", "_") '(6)
        denumireCorecta = denumireCorecta.Replace("<", "_") '(7)
        denumireCorecta = denumireCorecta.Replace(">", "_") '(8)
        denumireCorecta = denumireCorecta.Replace("|", "_") '(2)


        If denumireCorecta.Length > 247 Then
            denumireCorecta = denumireCorecta.Substring(0, 247)
        End If

        Return denumireCorecta
    End Function

    ''' <summary>
    ''' Builds the folder path of a structure by climbing codParinte links until the investment
    ''' level. Levels above the investment give "". With includeDenumireInvestitie False, a
    ''' structure two levels below an investment yields "Parent\Child", each part cleaned by
    ''' scoateCaractereIlegaleDinDenumireRaport. An unknown code gives "".
    ''' </summary>
    Private Function getTraseu_Investitie_StructuraCurenta(ByVal codStructura As Long, Optional ByVal coloana As String = "Denumire", Optional ByVal includeDenumireInvestitie As Boolean = True) As String

        ' Checks that the row exists before reading its level, so a missing code ends the climb
        ' with "" instead of a failed read.
        Dim nr As Long = optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM Structura WHERE codStructura=" & codStructura))

        If nr > 0 Then

            Dim nivel As Long = optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura))
            If nivel < enum_NivelStructuri.Investitie Then
                'inainte de nivelul investitie
                Return ""
            ElseIf nivel = enum_NivelStructuri.Investitie Then
                ''''nivel investitie
                If includeDenumireInvestitie Then
                    Return scoateCaractereIlegaleDinDenumireRaport(CStr(utilDB.executeScalar("SELECT " & coloana & " AS X FROM Structura WHERE codStructura=" & codStructura)))
                Else
                    Return ""
                End If
            Else
                Dim codParinte As Long = optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura))

                Dim Traseuparinte As String
                Traseuparinte = getTraseu_Investitie_StructuraCurenta(codParinte, coloana, includeDenumireInvestitie)

                ' A separator is added only when the parent gave a path, so the investment level
                ' adds no leading "\".
                If Traseuparinte.Length > 0 Then
                    Traseuparinte &= "\"
                End If

                Return Traseuparinte & scoateCaractereIlegaleDinDenumireRaport(CStr(utilDB.executeScalar("SELECT " & coloana & " AS X FROM Structura WHERE codStructura=" & codStructura)))
            End If

        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Computes each row's start page and page count, in Pozitia order, from the running counter.
    ''' Only rows included in the contents with a file code below 100, plus the contents page
    ''' itself, take part. With doarSelectie True, only rows marked Tipareste are counted. For
    ''' example, a counter of 1 and reports of 3 and 2 pages give start pages 1 and 4, and leave the
    ''' counter at 6.
    ''' </summary>
    Private Sub CalculPagini(ByRef backW As System.ComponentModel.BackgroundWorker, ByRef dtDosarRaportare As dsDosarRaportare.dtDosarRaportareDataTable, ByVal doarSelectie As Boolean)


        ' AND binds tighter than OR, so the contents row is always selected whatever its
        ' IncludeInCuprins value.
        Dim filtru As String = "(IncludeInCuprins=TRUE AND codFisier < 100 OR codFisier=" & enum_NivelFisier.Cuprins & ")"
        Dim sort As String = "Pozitia"
        Dim selectie As String = filtru
        Dim linii() As System.Data.DataRow = dtDosarRaportare.Select(selectie, sort)


        'incep stabilirea paginii start
        Dim linie As dsDosarRaportare.dtDosarRaportareRow
        For Each linie In linii
            If doarSelectie = False OrElse linie.Tipareste = True Then

                Dim tentativeTiparire As Integer = 0
RepetaTiparire:

                Try

                    If backW.CancellationPending Then
                        Exit Sub
                    End If
                    backW.WorkerReportsProgress = True
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.creazaRaport, "Calculare numar pagini raport: " & linie.Denumire & " - " & linie.Descriere.Trim(), "", "", ""))
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.p0_updateText, "Pagina initiala", linie.PaginaStart.ToString(), "Pagina finala", "Necalculat"))
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.p_updateProgress, "", "", "", ""))




                    '                -------- citire nivel
                    Dim sqlNivel As String = "SELECT Nivel from Structura where codStructura = " & linie.codStructura
                    Dim cn As New SqlClient.SqlConnection(_dataBaseConnectionString)
                    Dim nivel As Long = Optim.getLongValue(utilDB.executeScalar(sqlNivel, cn))
                    ' The start page is written before the report is built, so a contents report
                    ' rendered here sees its own start page.
                    linie.PaginaStart = _paginaStartCurenta.ToString()

                    Dim rez As utilsRapoarte.RezultatRaport = Nothing

                    If linie.codFisier = enum_NivelFisier.Cuprins Then  ' daca este cuprins

                        Dim ur8001 As New utilsRapoarte(linie.PaginaStart, linie.codStructura, linie.codStructura, 50, False, "", -1, False, False)
                        rez = ur8001.getCuprins(dtDosarRaportare, Utilitare.UtilInv.getDenumireInvestitie(linie.codStructura, "Denumire"))
                    ElseIf linie.codFisier = 52 Then
                        'are cel putin o pagina (ca nume) si nu are nici o pagina din interior
                    Else
                        Dim simbolRaport As String = ""

                        If linie.Denumire.IndexOf("-") > -1 Then
                            simbolRaport = linie.Denumire.Substring(0, linie.Denumire.IndexOf("-")).Trim()
                        Else
                            simbolRaport = linie.SimbolRap
                        End If
                        rez = utilsRapoarte.getRaport(linie.PaginaStart, linie.codFisier, linie.codStructura, linie.codStructura, True, False, _demo, simbolRaport, -1, False, False)

                    End If
                    If linie.codFisier <> 52 Then
                        '------------------------------------- daca raportul este null continui ---------------------

                        If IsNothing(rez.Raport) Then
                            ' An empty report drops the row from printing with 0 pages. Blank
                            ' pages, images and page-break separators are the exception: their
                            ' stored page count is kept, and the counter is not moved for them.
                            If linie.codFisier <> enum_NivelFisier.PaginaAlba AndAlso
                            linie.codFisier <> enum_NivelFisier.ImaginiDosarRaportare AndAlso
                            linie.codFisier <> enum_NivelFisier.SeparatorSaltInPagina Then 'TOTUS cu 0 pag si nu e tiparit
                                linie.NrPaginiRaport = "0"
                                linie.Tipareste = False
                            End If
                        Else
                            '--------------------completez nr pag daca nu-l avea --------------------------------------------
                            Dim NrPag As Integer = afluNrPag(rez.Raport)
                            linie.NrPaginiRaport = NrPag.ToString()
                            _paginaStartCurenta = CLng(linie.PaginaStart) + CLng(linie.NrPaginiRaport)
                            rez.Raport.Dispose()
                            System.GC.Collect(GC.GetGeneration(rez.Raport))
                            System.GC.Collect()
                        End If
                    Else
                        linie.NrPaginiRaport = "1"
                        _paginaStartCurenta = CLng(linie.PaginaStart) + CLng(linie.NrPaginiRaport)
                    End If
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.stergeInceput, "Calculare numar pagini raport: " & linie.Denumire & " - " & linie.Descriere.Trim(), "", "", ""))
                    backW.ReportProgress(1, New actiuneProgressWindow(linie, enum_actiuneDosarRaportare_ReportProgress.creazaRaport, linie.Denumire & " - " & linie.Descriere.Trim() & "  >>> Pagina de start: " & linie.PaginaStart & " >>> Numar Pagini: " & linie.NrPaginiRaport, "", "", ""))
                    System.GC.Collect()
                Catch ex As Exception
                    ' After the fifth failed try the error is shown to the user and page
                    ' calculation stops. Rows already done keep their values.
                    If tentativeTiparire >= 4 Then
                        GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare Calculare numar pagini", "Procesul de calculare numar pagini al rapoartelor a fost intrerupt din cauza unei erori.", ex)
                        Dim MyException As New msgErr(ex.ToString, "Eroare Calculare numar pagini")
                        MyException.ShowDialog()
                        Exit Sub
                    End If
                    Threading.Thread.Sleep(200)
                    tentativeTiparire += 1
                    GoTo RepetaTiparire
                End Try
            End If
        Next 'linie

    End Sub
    ''' <summary>
    ''' Counts a report's pages by loading it into the off-screen viewer, jumping to the last page
    ''' and reading that page's number. The viewer's source is then cleared, so the viewer no longer
    ''' points at the report, which the caller disposes.
    ''' </summary>
    Private Function afluNrPag(ByRef crr As CrystalDecisions.CrystalReports.Engine.ReportDocument) As Integer
        INITReportViewer()

        _ReportView.ReportSource = crr
        Dim p As Integer = _ReportView.GetCurrentPageNumber()
        _ReportView.ShowLastPage()
        Dim lVal As Integer = _ReportView.GetCurrentPageNumber()
        _ReportView.ReportSource = Nothing
        Return lVal

    End Function

    ''' <summary>
    ''' Creates the off-screen viewer on first use only. The same viewer then serves every page
    ''' count made by this instance.
    ''' </summary>
    Private Sub INITReportViewer()
        If ReferenceEquals(Me._ReportView, Nothing) = True Then
            Me._ReportView = New CrystalDecisions.Windows.Forms.CrystalReportViewer
            Me._ReportView.ActiveViewIndex = -1
            Me._ReportView.BackColor = System.Drawing.Color.Silver
            Me._ReportView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me._ReportView.DisplayBackgroundEdge = False
            Me._ReportView.DisplayGroupTree = False
            Me._ReportView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._ReportView.Location = New System.Drawing.Point(246, 280)
            Me._ReportView.Name = "ReportView"
            Me._ReportView.SelectionFormula = ""
            Me._ReportView.ShowGroupTreeButton = False
            Me._ReportView.Size = New System.Drawing.Size(641, 69)
            Me._ReportView.TabIndex = 2
            Me._ReportView.ViewTimeSelectionFormula = ""
        End If
    End Sub

    ''' <summary>
    ''' Payload sent through BackgroundWorker.ReportProgress. actiune tells the receiver what to do
    ''' with the row linieMod and the up to four texts.
    ''' </summary>
    Public Class actiuneProgressWindow
        Public actiune As enum_actiuneDosarRaportare_ReportProgress
        Public txt0 As String
        Public txt1 As String
        Public txt2 As String
        Public txt3 As String
        Public linieMod As dsDosarRaportare.dtDosarRaportareRow
        Public err_Print_Calcul As System.Exception
        Public Sub New(ByRef linie As dsDosarRaportare.dtDosarRaportareRow, ByVal actiune As enum_actiuneDosarRaportare_ReportProgress, ByVal text0 As String, ByVal text1 As String, ByVal text2 As String, ByVal text3 As String)
            Me.actiune = actiune
            Me.txt0 = text0
            Me.txt1 = text1
            Me.txt2 = text2
            Me.txt3 = text3
            Me.linieMod = linie
        End Sub
        ''' <summary>
        ''' Error form of the payload: it carries only the exception, with the action set to
        ''' printError_calcNrPag.
        ''' </summary>
        Public Sub New(ByRef ex As System.Exception)
            Me.actiune = enum_actiuneDosarRaportare_ReportProgress.printError_calcNrPag
            Me.err_Print_Calcul = ex
        End Sub
    End Class
End Class
