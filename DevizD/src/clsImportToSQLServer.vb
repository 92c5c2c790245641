' Prepares an Access database for import and imports its investment data from a temporary copy,
' reporting each stage to an optional BackgroundWorker. The constructor must run first: it checks
' the structure version and sets the flags that decide what is imported.
' ImportaInvestitiiInDBAccess then copies the database next to the application, runs corrections
' and table changes on the copy, and imports investments from it. Every stage start and end goes
' through RaporteazaProgres. That method also checks for cancellation, times each step and builds
' the text log in _RezultatImportPasCuPas, which is returned together with any exception.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Data.OleDb
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDBMSAccess

Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' Count of finished intermediate steps in the current stage; it is sent as the progress bar's
    ''' current value and reset to 0 whenever a stage ends.
    ''' </summary>
    Private i As Integer = 0
    ''' <summary>
    ''' Index of the progress bar being driven: 0 preparation, 1 sources import, 2 investments
    ''' import, 3 sources upload, 4 investments upload, 5 database update.
    ''' </summary>
    Private PasImport As Integer = 0
    ''' <summary>
    ''' Progress bar maximum for the investments import; the preparation stage also uses this value
    ''' as its maximum.
    ''' </summary>
    Private _numarPasi_ImportInvestitii As Integer = 100

    Private _numarPasi_ImportSurse As Integer = 100
    Private _numarPasi_UploadInvestitii As Integer = 110
    Private _numarPasi_UploadSurse As Integer = 230
    ''' <summary>
    ''' t1 is set when an intermediate step starts and t2 when it ends; t is their difference, and
    ''' totaltime sums t over all steps.
    ''' </summary>
    Private t1 As Date
    Private t2 As Date
    Private t As TimeSpan
    Private totaltime As TimeSpan
    Private _denumireDBServerNou As String

    Private _importCuValori As Boolean = True
    Private _sqls As String = ""
    Private _versiuneInitialaDupaImport As String = "000"
    Private _createStructureErrors As String
    Private _bgw As BackgroundWorker
    ''' <summary>
    ''' True only when the constructor passed its version check and was not asked for stock only; it
    ''' gates the investments import.
    ''' </summary>
    Private _Investitii As Boolean
    Private _Surse As Boolean
    Private _caleDB As String
    Private _cnndb As OleDbConnection
    Private _doarStock As Boolean
    Private _caleFolderSQLServer As String
    ''' <summary>
    ''' Step-by-step log, with one line per step and its duration; it is wrapped into the result
    ''' when the import throws.
    ''' </summary>
    Private _RezultatImportPasCuPas As String = ""
    Private _PrfLkTbMainInv As String = "_MainInvestitii_"
    Private _rezultatAccess As Object
    Private _Resursa As String
    Private _GrupResursa As String
    Private _Link_Deviz_GrupResursa As String
    Private _Link_GrupResursa_Resursa As String
    Private _GrupResursaParinti As String
    Private _Recapitulatie As String
    Private _Indici As String
    Private _Devize As String
    Private _Link_DevizArticol As String
    Private _Link_DevizMaterial As String
    Private _Link_DevizManopera As String
    Private _Link_DevizUtilaj As String
    Private _LINK_DevizPretMaterialOferta As String
    Private _LINK_DevizPretManopera As String
    Private _Link_DevizPretUtilaj As String
    Private _coloanaCantitate As String
    Private _decont As Boolean = False
    Private _PrfLkTbMainSurse As String = "_MainSurse_"
    ''' <summary>
    ''' Returns Cancelled as soon as cancellation is pending, before logging or reporting anything,
    ''' so callers must stop on that value; otherwise it returns Continuare once the stage is
    ''' handled.
    ''' </summary>
    Private Function RaporteazaProgres(ByVal mesaj As String, ByVal tipStadiu As tipRaporteazaProgres) As tipRaportareProgres
        ' BackgroundWorker.ReportProgress throws when WorkerReportsProgress is False, so the flag
        ' is forced on before any report below.
        If Not IsNothing(_bgw) Then _bgw.WorkerReportsProgress = True
        If Not _bgw Is Nothing Then
            If _bgw.CancellationPending Then Return tipRaportareProgres.Cancelled
        End If
        Select Case tipStadiu
            ' A step's start writes its message on a new log line and its end appends the duration
            ' to the same line. For example, a step lasting 1 min 5 s 250 ms logs
            ' ">>>durata:1:5.250"; hours are not shown.
            Case tipRaporteazaProgres.PasIntermediar_Inceput
                t1 = Now
                _RezultatImportPasCuPas = _RezultatImportPasCuPas & vbNewLine & mesaj
            Case tipRaporteazaProgres.PasIntermediar_Sfarsit
                ' The counter is raised before reporting, so the bar shows the number of steps
                ' already completed.
                i = i + 1
                t2 = Now
                t = t2.Subtract(t1)
                totaltime = totaltime.Add(t)
                Dim sTimp As String = "    " & mesaj & "  >>>durata:" & t.Minutes & ":" & t.Seconds & "." & t.Milliseconds
                _RezultatImportPasCuPas = _RezultatImportPasCuPas & sTimp
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", i))
            ' Each stage start sends three messages to bar PasImport: the stage start with its
            ' text, current value 0, and the stage maximum.
            Case tipRaporteazaProgres.Inceput_PregatireImport
                PasImport = 0
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "InceputSubProces", mesaj))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", 0))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareMaxima", _numarPasi_ImportInvestitii))
            ' Each stage end reports completion on the bar and clears the step counter, so the
            ' next stage counts from zero.
            Case tipRaporteazaProgres.Terminare_PregatireImport
                PasImport = 0
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "SfarsitSubProces", mesaj))
                i = 0

            Case tipRaporteazaProgres.Inceput_ImportSurse
                PasImport = 1
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "InceputSubProces", mesaj))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", 0))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareMaxima", _numarPasi_ImportSurse))
            Case tipRaporteazaProgres.Terminare_ImportSurse
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "SfarsitSubProces", mesaj))
                PasImport = 1
                i = 0


            Case tipRaporteazaProgres.Inceput_ImportInvestitii
                PasImport = 2
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "InceputSubProces", mesaj))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", 0))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareMaxima", _numarPasi_ImportInvestitii))
            Case tipRaporteazaProgres.Terminare_ImportInvestitii
                PasImport = 2
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "SfarsitSubProces", mesaj))
                i = 0


            Case tipRaporteazaProgres.Inceput_UploadSurse
                PasImport = 3
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "InceputSubProces", mesaj))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", 0))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareMaxima", _numarPasi_UploadSurse))
            Case tipRaporteazaProgres.Terminare_UploadSurse
                PasImport = 3
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "SfarsitSubProces", mesaj))
                i = 0

            Case tipRaporteazaProgres.Inceput_UploadInvestitii

                PasImport = 4
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "InceputSubProces", mesaj))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", 0))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareMaxima", _numarPasi_UploadInvestitii))
            Case tipRaporteazaProgres.Terminare_UploadInvestitii

                PasImport = 4
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "SfarsitSubProces", mesaj))
                i = 0


            ' The database update stage has a maximum of 1, so a single finished step fills its
            ' bar.
            Case tipRaporteazaProgres.Inceput_ActualizareBazaDate

                PasImport = 5
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "InceputSubProces", mesaj))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareActuala", 0))
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "ValoareMaxima", 1))
            Case tipRaporteazaProgres.Terminare_ActualizareBazaDate
                PasImport = 5
                If Not _bgw Is Nothing Then _bgw.ReportProgress(0, New clsPasteStructura.clsMultiProgressBarValue(PasImport, "SfarsitSubProces", mesaj))
                i = 0
        End Select
        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' When doarStock is False, the Versiune table's structure version must be numeric and at least
    ''' 100. For example, "100" passes, while "099" (99) fails. On failure poateFaceImport is set
    ''' False, a message is shown and the Sub exits before the flags below are set, so _Investitii
    ''' and _Surse stay False. When doarStock is True, poateFaceImport is never assigned and the
    ''' caller's value stands.
    ''' </summary>
    Public Sub New(ByVal caleDB As String, ByVal doarStock As Boolean, ByRef bgw As BackgroundWorker, ByVal caleFolderSQLServer As String, ByRef poateFaceImport As Boolean)
        _caleFolderSQLServer = caleFolderSQLServer
        _bgw = bgw
        _doarStock = doarStock
        _caleDB = caleDB
        If doarStock = False Then
            Dim sqlF As String = "SELECT FIRST(VersiuneStructura) AS V FROM Versiune"
            Dim sVersiune As String = ExecuteScalar(sqlF, caleDB).ToString
            If IsNumeric(sVersiune) AndAlso CInt(sVersiune) >= 100 Then
                poateFaceImport = True
            Else
                poateFaceImport = False

                ' The query variable is reused to hold the message text for the user.
                sqlF = "Importul functioneaza doar pe versiuni ulterioare 3.8.0(C100) de baza de data access." & vbNewLine &
                          "Daca baza de date este anterioara acestei versiuni updatati baza de date la ultima versiune sau o versiune ulteroara versiunii 3.8.0 (C100)" & vbNewLine &
                          "Daca baza de date are versiune ulterioara versiunii 3.8.0 contactati departamentul TEHNIC pentru a remedia nefunctionalitatea"
                System.Windows.Forms.MessageBox.Show(sqlF)
                Exit Sub
            End If
        End If

        _sqls = ""
        _importCuValori = True
        ' Investments are imported only for a full import; sources are always enabled once the
        ' constructor gets this far.
        _Investitii = Not doarStock
        _Surse = True

    End Sub


    ''' <summary>
    ''' Returns one of three results: Cancelled on cancellation; a String with the file name
    ''' produced by the investments import (empty when investments are skipped or ImportInvestitii
    ''' returns a non-string); or a rezultatimport holding the log and the exception. The
    ''' corrections run on a copy, so the original file at _caleDB is not changed by them.
    ''' </summary>
    Public Function ImportaInvestitiiInDBAccess() As Object
        Dim numeFisierDupaImport As String
        Try
            If tipRaportareProgres.Cancelled = RaporteazaProgres("", tipRaporteazaProgres.Inceput_PregatireImport) Then Return tipRaportareProgres.Cancelled
            ' Looks for the first free name _tempMainN.mdb. Existing files are deleted, and a file
            ' that cannot be deleted moves the search to N+1. For example, if _tempMain0 is locked
            ' and _tempMain1 can be deleted, the copy goes to _tempMain1.mdb.
            Dim caleDBauxiliar As String = Application.StartupPath & "\_tempMain"
            Dim parcurgere As Integer = 0
            While System.IO.File.Exists(caleDBauxiliar & parcurgere & ".mdb")
                Try

                    System.IO.File.Delete(caleDBauxiliar & parcurgere & ".mdb")
                Catch ex As Exception
                    parcurgere = parcurgere + 1
                End Try
            End While
            caleDBauxiliar = caleDBauxiliar & parcurgere & ".mdb"
            ' File.Copy does not overwrite, which is why the loop above makes sure the target name
            ' is free.
            File.Copy(_caleDB, caleDBauxiliar)


            ' The data corrections run on the copy before the table changes made for the import.
            CorectareInformatiiEronate(caleDBauxiliar)
            ModificTabelePreImport(caleDBauxiliar)

            If tipRaportareProgres.Cancelled = RaporteazaProgres("", tipRaporteazaProgres.Terminare_PregatireImport) Then Return tipRaportareProgres.Cancelled

            numeFisierDupaImport = String.Empty
            ' Both checks must hold: a full (non-stock) import and a constructor that passed the
            ' version check.
            If _doarStock = False AndAlso _Investitii Then

                If tipRaportareProgres.Cancelled = RaporteazaProgres("", tipRaporteazaProgres.Inceput_ImportInvestitii) Then Return tipRaportareProgres.Cancelled
                Dim ImportaInvestitii As Object = ImportInvestitii(caleDBauxiliar)
                If TypeOf ImportaInvestitii Is String Then numeFisierDupaImport = ImportaInvestitii.ToString
                ' Only when cancellation is detected after the import are the produced file and
                ' the temporary copy removed; deletion errors are ignored so that Cancelled is
                ' still returned.
                If tipRaportareProgres.Cancelled = RaporteazaProgres("", tipRaporteazaProgres.Terminare_ImportInvestitii) Then
                    Try
                        If System.IO.File.Exists(numeFisierDupaImport) Then
                            System.IO.File.Delete(numeFisierDupaImport)
                        End If
                        System.IO.File.Delete(caleDBauxiliar)
                    Catch
                    End Try
                    Return tipRaportareProgres.Cancelled
                End If
            End If
            Return numeFisierDupaImport
        Catch ex As Exception
            ' The accumulated log goes back to the caller with the exception, so it shows which
            ' steps finished before the failure.
            Return New rezultatimport(_RezultatImportPasCuPas, ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the constant 1000000 on every read and needs no instance.
    ''' </summary>
    Public Shared ReadOnly Property IncrementStructura As Integer
        Get
            Return 1000000
        End Get
    End Property
End Class
