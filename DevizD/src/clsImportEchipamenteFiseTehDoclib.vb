' Imports equipment lists and technical sheets from fixed-width text reports into the database,
' with all the work done inside the constructor. Each text file is read into a staging DataTable
' of numbered lines. A state machine then gives every line a type, based on the previous line's
' type. Typed lines are cut into columns through PozitieElement windows to build typed rows. The
' rows are bulk-inserted into the temporary SQL tables xxxEchipament and xxxFisaTehnica, given
' codes, linked by equipment name, and copied into the permanent tables. All of this runs in one
' transaction that is rolled back on any exception.
Option Compare Text

Imports System.IO
Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.enum_tipuriColectii
Imports GarneTo.Utilitare.clsGetCod
Imports GarneTo.ErrorReporting


''' <summary>
''' Everything is private and driven from the constructor, and parse state lives in fields, so one
''' instance performs one import; only PozitieElement and the enums are public.
''' </summary>
Public Class clsImportEchipamenteFiseTehDoclib

    ''' <summary>
    ''' Used as an ArrayList: item 0 is the equipment file path, item 2 the technical-sheet file
    ''' path, item 3 the structure code (also converted to a number in preluareFiseTehnice), and
    ''' item 4 the _tipImportFisiere value.
    ''' </summary>
    Private _param As Object
    ''' <summary>
    ''' In-memory staging: raw numbered lines go into FisierEchipamente and FisierFiseTehnice, and
    ''' parsed records into Echipamente and FisaTehnica, which are later pushed into the temporary
    ''' SQL tables.
    ''' </summary>
    Private _dsImportDocLib As New dsImportDocLib
    ''' <summary>
    ''' Running Pozitie counter for parsed equipment; getInfoEchipament increments it and
    ''' preluareEchipamente decrements it again for a discarded record, so kept rows are numbered 1,
    ''' 2, 3 with no repeats, as the Pozitie primary key of xxxEchipament requires.
    ''' </summary>
    Private _pozEchip As Integer = 0
    ''' <summary>
    ''' Running Pozitie counter for technical sheets, raised once per sheet-name line in
    ''' getInfoFisaTehnica.
    ''' </summary>
    Private _pozFisa As Integer = 0
    ''' <summary>
    ''' Equipment column windows (zero-based start and length for Substring). They are set once per
    ''' file in setareTipLinieFisierEchipamente and read by both the line classifier and
    ''' getInfoEchipament, so they must be assigned before either runs.
    ''' </summary>
    Private _nrcrtEchip As PozitieElement
    Private _simbolEchip As PozitieElement
    Private _denumireEchip As PozitieElement
    Private _umEchip As PozitieElement
    Private _cantitateEchip As PozitieElement
    Private _pretunitarEchip As PozitieElement
    Private _valoareEchip As PozitieElement
    Private _furnizorEchip As PozitieElement
    Private _fisatehnicaEchip As PozitieElement
    ''' <summary>
    ''' Chosen import mode; it decides which files MySetup parses and which SQL steps
    ''' importEchipamente_FiseTehnice runs.
    ''' </summary>
    Private _tipImport As _tipImportFisiere
    ''' <summary>
    ''' Three column windows of a sheet table row, whose contents go into the base, Pr and
    ''' Producator fields of each section; they are set before any sheet line is classified or
    ''' extracted.
    ''' </summary>
    Private _coloana1Fisa As PozitieElement
    Private _coloana2Fisa As PozitieElement
    Private _coloana3Fisa As PozitieElement

    ''' <summary>
    ''' Detected layout of the equipment report; it selects both the column offsets and the branch
    ''' of getTipLinieEchipament.
    ''' </summary>
    Private _tipFisierEchip As _tipFisEchip
    ''' <summary>
    ''' Index just after the pipe that opens the Nr. header cell; 3 stays in force when that cell is
    ''' not found, and only the tip1 offsets use it.
    ''' </summary>
    Private _pozitieNrCrtF4 As Integer = 3
    ''' <summary>
    ''' Text before the table border on each line; it is prefixed to the border patterns the
    ''' classifier looks for and keeps its two-space default if the header cell is not found.
    ''' </summary>
    Private _margineFormularF4 As String = "  "
    Private _tipFisierFisa As _tipFisFisa
    ''' <summary>
    ''' Counterparts of the F4 pair for the sheet report, found from the '| Nr. |' cell; only the
    ''' tip2 sheet layout reads them.
    ''' </summary>
    Private _pozitieNrCrtF5 As Integer = 3
    Private _margineFormularF5 As String = "  "

    ''' <summary>
    ''' Runs the whole import synchronously, so parsing and database work finish before New returns.
    ''' Database failures are caught and shown inside importEchipamente_FiseTehnice, while parsing
    ''' exceptions propagate to the caller.
    ''' </summary>
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal param As Object)
        _param = param
        MySetup(bgw)
    End Sub

    ''' <summary>
    ''' Both files are parsed completely before any connection is opened, so a malformed file throws
    ''' here without touching the database. Mode ambele parses both files; each of the other modes
    ''' parses one.
    ''' </summary>
    Private Sub MySetup(ByRef bgw As System.ComponentModel.BackgroundWorker)
        ' #1 Se extrage tipul de import : ambele, numai Echip  sau numai Fise
        _tipImport = CType(CType(_param, ArrayList)(4), _tipImportFisiere)
        ' In cazul in care trebuie incarcat fisierul cu Echipamente
        If _tipImport = _tipImportFisiere.numaiEchipamente OrElse _tipImport = _tipImportFisiere.ambele Then
            'Incarcare fisier cu liniile de Echipamente in tabela FisierEchipamente DB
            incarcaFisierEchipamenteInDataSet(CType(_param, ArrayList)(0).ToString)
        End If
        ' In cazul in care trebuie incarcat fisierul cu Fise
        If _tipImport = _tipImportFisiere.numaiFisele OrElse _tipImport = _tipImportFisiere.ambele Then
            'Incarcare fisier cu liniile de Fise tehnice in tabela FisierFiseTehnice DB
            incarcaFisierFisetehniceInDataSet(CType(_param, ArrayList)(2).ToString)
        End If

        ' Importul efectiv pentru Echipamente si Fise
        importEchipamente_FiseTehnice(bgw)
    End Sub

#Region "Import Echipamente - Citeste informatiile specifice Echipamente"
    ''' <summary>
    ''' The three stages must run in this order: lines must be stored before they can be typed, and
    ''' typed before records can be cut from them.
    ''' </summary>
    Private Sub incarcaFisierEchipamenteInDataSet(ByVal caleFisier As String)
        ' Citeste informatiile de echipamente din fisier si le stocheaza in dataset-ul _dsImportDocLib.FisierEchipamente
        citesteFisierEchipamenteDoclib(caleFisier)
        ' Seteaza tipul fiecarui rand de echipamente, daca linia este incepator sau sfarsit de definitie Echipamente, etc
        setareTipLinieFisierEchipamente()
        ' Preia datele de echipamente din fisierul de importat in datasetul _dsImportDocLib.Echipamente
        preluareEchipamente()
    End Sub

    ''' <summary>
    ''' Copies every kept line of the report into FisierEchipamente, numbered from 1 in reading
    ''' order, with TipLinie set to -1, the value of _tipLinieEchipament.nedefinit.
    ''' StreamReader(path) reads as UTF-8 unless a byte-order mark says otherwise.
    ''' </summary>
    Private Sub citesteFisierEchipamenteDoclib(ByVal caleFisier As String)
        Dim sr As StreamReader = New StreamReader(caleFisier)
        Dim pozitie As Long
        Dim line As String = ""

        'golesec tabela
        _dsImportDocLib.FisierEchipamente.Clear()
        pozitie = 0
        ' A line containing a form feed is dropped as a whole, not just the character.
        ' Whitespace-only lines are dropped too and use no position number. The last ReadLine
        ' returns Nothing, which the If skips before the loop ends.
        Do
            ' Read 1 line. 
            line = sr.ReadLine()
            ' Check for (1) Null reference, (2) Empty string, and (3) End of file character.
            If (line IsNot Nothing) AndAlso (line.Trim <> "") AndAlso (line.IndexOf(vbFormFeed) = -1) Then
                ' Insereaza linia in tabela temporara FisierEchipamente
                pozitie = pozitie + 1
                '2010-09-21. Acum linia se pastreaza exact in forma respectiva de citire
                _dsImportDocLib.FisierEchipamente.AddFisierEchipamenteRow(pozitie, line, -1)
            End If
        Loop Until line Is Nothing
        sr.Close()
    End Sub

    ''' <summary>
    ''' Each line's type depends only on its own text and on the type given to the line before, so
    ''' rows are visited in the order they were added, which is Pozitie order.
    ''' </summary>
    Private Sub setareTipLinieFisierEchipamente()
        ' Seteaza pentru fiecare linie tipul liniei (ex Obiect, linie_echipament_inceput, linie_echipament_continut etc)

        ' Se determina tipul formularului F4... Tip1 (6 coloane de cap tabel) sau Tip2 (forma simplificata four coloane de cap tabel)
        _tipFisierEchip = getTipFisEchipamente()

        Dim pozitieInceputEchipament As Long
        Dim pozitieSfarsitEchipament As Long
        Dim tipLinieAnterior As _tipLinieEchipament = _tipLinieEchipament.nedefinit
        pozitieInceputEchipament = -1
        pozitieSfarsitEchipament = -1

        ' In both branches each column starts one character past the previous column's end,
        ' skipping the separating pipe. Simbol and Denumire both start right after Nr.crt, so
        ' Simbol reads the first 8 characters of the name cell.
        If _tipFisierEchip = _tipFisEchip.tip1 Then
            ' Se determina pozitiile Echipamentelor in cazul unui fisier de Tip1 (6 coloane de cap tabel)
            _nrcrtEchip = New PozitieElement(_pozitieNrCrtF4, 7)
            ' Tip1 example with the default offset 3: Nr.crt 3–9, Simbol 11–18, Denumire 11–51, UM
            ' 53–60, Cantitate 62–72, Pret unitar 74–84, Valoare 86–100, Furnizor 102–119, Fisa
            ' tehnica 121–132. A start line shorter than 133 characters therefore makes Substring
            ' throw in getInfoEchipament.
            _simbolEchip = New PozitieElement(_nrcrtEchip.IndexInceput + _nrcrtEchip.Lungime + 1, 8)             'Cod
            _denumireEchip = New PozitieElement(_nrcrtEchip.IndexInceput + _nrcrtEchip.Lungime + 1, 41)             'Denumire Lucrare, Obiect, lista Materiale
            _umEchip = New PozitieElement(_denumireEchip.IndexInceput + _denumireEchip.Lungime + 1, 8)             'UM
            _cantitateEchip = New PozitieElement(_umEchip.IndexInceput + _umEchip.Lungime + 1, 11)             'Cantitate
            _pretunitarEchip = New PozitieElement(_cantitateEchip.IndexInceput + _cantitateEchip.Lungime + 1, 11)             'Pret unitar
            _valoareEchip = New PozitieElement(_pretunitarEchip.IndexInceput + _pretunitarEchip.Lungime + 1, 15)             'Valoare
            _furnizorEchip = New PozitieElement(_valoareEchip.IndexInceput + _valoareEchip.Lungime + 1, 18)             'Furnizor
            _fisatehnicaEchip = New PozitieElement(_furnizorEchip.IndexInceput + _furnizorEchip.Lungime + 1, 12)             'Fisa Tehnica
        Else
            ' Se determina pozitiile Echipamentelor in cazul unui fisier de Tip2 (4 coloane de cap tabel)
            _nrcrtEchip = New PozitieElement(1, 7)             'Nr.crt
            ' Tip2 fixes Nr.crt at 1, so _pozitieNrCrtF4 does not move these columns: Simbol 9–16,
            ' Denumire 9–49, UM 51–58, Cantitate 60–70, Pret 72–82, Valoare 84–98, Furnizor
            ' 100–117, Fisa tehnica 119–130.
            _simbolEchip = New PozitieElement(_nrcrtEchip.IndexInceput + _nrcrtEchip.Lungime + 1, 8)             'Cod
            _denumireEchip = New PozitieElement(_nrcrtEchip.IndexInceput + _nrcrtEchip.Lungime + 1, 41)             'Denumire Lucrare, Obiect, lista Materiale
            _umEchip = New PozitieElement(_denumireEchip.IndexInceput + _denumireEchip.Lungime + 1, 8)             'UM
            _cantitateEchip = New PozitieElement(_umEchip.IndexInceput + _umEchip.Lungime + 1, 11)             'Cantitate
            _pretunitarEchip = New PozitieElement(_cantitateEchip.IndexInceput + _cantitateEchip.Lungime + 1, 11)             'Pret unitar
            _valoareEchip = New PozitieElement(_pretunitarEchip.IndexInceput + _pretunitarEchip.Lungime + 1, 15)             'Valoare
            _furnizorEchip = New PozitieElement(_valoareEchip.IndexInceput + _valoareEchip.Lungime + 1, 18)             'Furnizor
            _fisatehnicaEchip = New PozitieElement(_furnizorEchip.IndexInceput + _furnizorEchip.Lungime + 1, 12)             'Fisa Tehnica
        End If

        Dim row As DataRow
        Dim tipLinie As _tipLinieEchipament
        ' Each line's type becomes the previous type for the next line and is stored as an
        ' integer, so the Select filters in preluareEchipamente can compare it.
        For Each row In _dsImportDocLib.FisierEchipamente.Rows
            ' Pentru fiecare linie se seteaza tipul liniei
            tipLinie = getTipLinieEchipament(row, tipLinieAnterior)
            row("TipLinie") = CInt(tipLinie)
            tipLinieAnterior = tipLinie
        Next
    End Sub

    ' La preluarea echipamemntelor in tabela FisierEchipamente
    '   se preiau si occurence urile cand nu avem Cant, Pret unitar, etc completate, acestea pot veni dupa aceea cand avem completate (de exemplu canon). Deci se sterge de acolo.
    '********************************************************
    Private Sub preluareEchipamente()
        ' Walks the start and end lines in position order and pairs each end line with the most
        ' recent start line. An end line seen before any start line produces nothing, because
        ' linieInceput is still empty.
        Dim linieInceput As String = ""
        Dim currentRow As DataRow
        Dim currentObiect As dsImportDocLib.EchipamenteRow
        Dim i As Integer

        ' Sorting by Pozitie keeps file order; the filter is built from the enum's integer values,
        ' which must match what setareTipLinieFisierEchipamente stored.
        Dim echipamenteRows() As DataRow = _
            _dsImportDocLib.FisierEchipamente.Select("TipLinie=" & CStr(_tipLinieEchipament.echipament_inceput) & " OR TipLinie=" & CStr(_tipLinieEchipament.echipament_sfarsit), "Pozitie")
        For i = 0 To echipamenteRows.Length - 1
            currentRow = echipamenteRows(i)
            If CInt(currentRow("TipLinie")) = _tipLinieEchipament.echipament_inceput Then
                linieInceput = currentRow("Linie").ToString
            ElseIf CInt(currentRow("TipLinie")) = _tipLinieEchipament.echipament_sfarsit AndAlso linieInceput.Trim <> "" Then
                currentObiect = getInfoEchipament(linieInceput, currentRow("Linie").ToString)
                ' A record is kept when either quantity or unit price is positive: quantity 0 with
                ' price 0 is dropped, quantity 0 with price 120 is kept.
                If currentObiect.Cantitate > 0 OrElse currentObiect.PretUnitar > 0 Then
                    _dsImportDocLib.Echipamente.AddEchipamenteRow(currentObiect)
                Else
                    ' Returns the Pozitie number that getInfoEchipament took, so the next kept
                    ' record reuses it: if records 1 and 2 are kept and 3 is dropped, the next
                    ' kept record is again 3.
                    _pozEchip -= 1
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Scans the raw lines twice. The first pass finds the Nr. header cell to derive the margin and
    ''' the Nr.crt offset. The second chooses tip2 if any line contains the Obiect / Lista de
    ''' Utilaje / Utilaj heading, and tip1 otherwise.
    ''' </summary>
    Private Function getTipFisEchipamente() As _tipFisEchip
        Dim fisierRow As DataRow

        ' Daca gasesc sintagma "| Nr. |" inseamna ca fisierul este necompactat si trebuie determinat pozitia sintagmei "Nr.  |" - practic acel 3 + marginea
        For Each fisierRow In _dsImportDocLib.FisierEchipamente.Rows
            If fisierRow("Linie").ToString.IndexOf("| Nr.   |") > -1 Then
                ' Adding 1 skips the opening pipe: for '  | Nr.   |' the match is at 2, giving
                ' offset 3 and margin '  ', the same as the defaults. The search needs exactly
                ' three spaces after Nr., and only the first matching line counts.
                _pozitieNrCrtF4 = fisierRow("Linie").ToString.IndexOf("| Nr.   |") + 1
                _margineFormularF4 = fisierRow("Linie").ToString.Substring(0, fisierRow("Linie").ToString.IndexOf("| Nr.   |"))
                Exit For
            End If
        Next
        ' Daca gasesc sintagma "Obiect / Lista de Utilaje / Utilaj" fisierul este de tip2
        For Each fisierRow In _dsImportDocLib.FisierEchipamente.Rows
            If fisierRow("Linie").ToString.IndexOf("Obiect / Lista de Utilaje / Utilaj") > -1 Then
                getTipFisEchipamente = _tipFisEchip.tip2
                Exit Function
            End If
        Next
        getTipFisEchipamente = _tipFisEchip.tip1

    End Function

    ''' <summary>
    ''' Returns a line type from the previous line's type and fixed patterns in the current line.
    ''' Tip1 knows a header, seven header-table lines and two-line equipment records; tip2 adds
    ''' object, list and separator states. A line that fits none of the expected patterns yields
    ''' nedefinit, from which only a heading or border brings the machine back.
    ''' </summary>
    Private Function getTipLinieEchipament(ByVal linieRow As DataRow, ByVal tipLinieAnterior As _tipLinieEchipament) As _tipLinieEchipament

        Dim linie As String = linieRow("Linie").ToString

        If _tipFisierEchip = _tipFisEchip.tip1 Then

            'Daca fisierul este tip1
            ' Pastrez aici sa lucreze asa cum lucrau initial componentele pentru editare la deviz general
            Select Case tipLinieAnterior
                ' Lines before the first FORMULAR F4 or FORMULAR C11 heading stay nedefinit. Once
                ' a record sequence falls back to nedefinit, only another such heading resumes
                ' parsing.
                Case _tipLinieEchipament.nedefinit
                    ' Este cazul startului fisierului
                    If linie.IndexOf("FORMULAR F4") = -1 AndAlso linie.IndexOf("FORMULAR C11") = -1 Then
                        Return _tipLinieEchipament.nedefinit 'fisierul neinceput
                    Else
                        Return _tipLinieEchipament.antet
                    End If
                Case _tipLinieEchipament.antet
                    If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                        'urmeaza capet tabel
                        ' Pozitia capului de tabel este prima prin care se trece deja
                        Return _tipLinieEchipament.capTabel_l1
                    Else
                        Return _tipLinieEchipament.antet
                    End If
                Case _tipLinieEchipament.capTabel_l1
                    Return _tipLinieEchipament.capTabel_l2
                Case _tipLinieEchipament.capTabel_l2
                    Return _tipLinieEchipament.capTabel_l3
                Case _tipLinieEchipament.capTabel_l3
                    Return _tipLinieEchipament.capTabel_l4
                Case _tipLinieEchipament.capTabel_l4
                    Return _tipLinieEchipament.capTabel_l5
                Case _tipLinieEchipament.capTabel_l5
                    Return _tipLinieEchipament.capTabel_l6
                Case _tipLinieEchipament.capTabel_l6
                    Return _tipLinieEchipament.capTabel_l7
                Case _tipLinieEchipament.capTabel_l7
                    ' The line after the seventh header line is a start line if its Nr.crt window
                    ' is not blank, and an end line otherwise; the line must be at least 10
                    ' characters long for this Substring.
                    If linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "" Then
                        Return _tipLinieEchipament.echipament_inceput
                    Else
                        Return _tipLinieEchipament.echipament_sfarsit
                    End If
                Case _tipLinieEchipament.echipament_inceput
                    ' NU pot vea done linii de echipament facand parte din acelasi item
                    ' (linia a doua incepe cu "|       |", eventual precedata de marginea formularului)
                    If (linie.IndexOf("|       |") = 0) OrElse (linie.IndexOf(_margineFormularF4 & "|       |") = 0) Then
                        Return _tipLinieEchipament.echipament_sfarsit
                    Else
                        Return _tipLinieEchipament.nedefinit
                    End If
                ' After an end line, the row separator (with or without the margin) closes the
                ' table. A new start needs a pipe at the margin and another one 8 characters
                ' later, just past the 7-character Nr.crt cell. Without a margin, the test also
                ' requires Nr.crt to be filled.
                Case _tipLinieEchipament.echipament_sfarsit
                    ' Linie din romsysv2, fara margine
                    If linie.IndexOf("|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 OrElse _
                    linie.IndexOf(_margineFormularF4 & "|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 Then
                        Return _tipLinieEchipament.incheiere
                    ElseIf (linie.IndexOf(_margineFormularF4 & "|") = 0 AndAlso linie.Substring(_margineFormularF4.Length + 8, 1) = "|") _
                    OrElse (linie.IndexOf("|") = 0 AndAlso linie.Substring(8, 1) = "|" AndAlso linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "") Then
                        Return _tipLinieEchipament.echipament_inceput
                    End If
                    Return _tipLinieEchipament.nedefinit
                ' incheiere is final in tip1: every later line, even another FORMULAR heading,
                ' stays incheiere, so nothing after the closing separator is imported.
                Case _tipLinieEchipament.incheiere
                    'doar linie de incheiere
                    Return _tipLinieEchipament.incheiere
                Case Else
                    Return _tipLinieEchipament.nedefinit
            End Select
        Else

            ' Daca fisierul este tip2
            Select Case tipLinieAnterior
                ' Unlike tip1, the starting state also reacts to the margin-prefixed dash border
                ' (incheiere) and to the row separator (liniedemarcatie). A page beginning with
                ' borders instead of a FORMULAR F4 heading can therefore lead back to equipment
                ' lines. Only FORMULAR F4, not C11, starts a header here.
                Case _tipLinieEchipament.nedefinit
                    ' Este cazul startului fisierului

                    If linie.IndexOf(_margineFormularF4 & "------------------------------------------------------------------------------------------------------------------------------------") = 0 Then
                        Return _tipLinieEchipament.incheiere
                    ElseIf linie.IndexOf(_margineFormularF4 & "|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 Then
                        Return _tipLinieEchipament.liniedemarcatie
                    ElseIf linie.IndexOf("FORMULAR F4") = -1 Then
                        Return _tipLinieEchipament.nedefinit 'fisierul neinceput
                    Else
                        Return _tipLinieEchipament.antet
                    End If
                Case _tipLinieEchipament.antet
                    If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                        'urmeaza capet tabel
                        ' Pozitia capului de tabel este prima prin care se trece deja
                        Return _tipLinieEchipament.capTabel_l1
                    Else
                        Return _tipLinieEchipament.antet
                    End If
                Case _tipLinieEchipament.capTabel_l1
                    Return _tipLinieEchipament.capTabel_l2
                Case _tipLinieEchipament.capTabel_l2
                    Return _tipLinieEchipament.capTabel_l3
                Case _tipLinieEchipament.capTabel_l3
                    Return _tipLinieEchipament.capTabel_l4
                Case _tipLinieEchipament.capTabel_l4
                    Return _tipLinieEchipament.capTabel_l5
                Case _tipLinieEchipament.capTabel_l5
                    Return _tipLinieEchipament.capTabel_l6
                Case _tipLinieEchipament.capTabel_l6
                    Return _tipLinieEchipament.capTabel_l7
                Case _tipLinieEchipament.capTabel_l7
                    ' Tip2 adds a third outcome: when Nr.crt is blank, a name cell containing
                    ' 'obiect:' marks an object line. The cell is lower-cased before the search,
                    ' so any capitalisation matches.
                    If linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "" Then
                        Return _tipLinieEchipament.echipament_inceput
                    ElseIf linie.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).ToLower.IndexOf("obiect:") > -1 Then
                        ' Daca nu e Echipament atunci poate fi obiect
                        Return _tipLinieEchipament.obiect
                    Else
                        Return _tipLinieEchipament.echipament_sfarsit
                    End If
                Case _tipLinieEchipament.echipament_inceput
                    ' NU pot vea done linii de echipament facand parte din acelasi item
                    ' (linia a doua incepe cu "|       |", eventual precedata de marginea formularului)
                    If (linie.IndexOf("|       |") = 0) OrElse (linie.IndexOf(_margineFormularF4 & "|       |") = 0) Then
                        Return _tipLinieEchipament.echipament_sfarsit
                    Else
                        Return _tipLinieEchipament.nedefinit
                    End If
                ' After an end line the checks run in this order: separator, object marker, list
                ' marker, then a new start with pipes at columns 0 and 8 and a filled Nr.crt. The
                ' name-window checks need the line to reach column 50.
                Case _tipLinieEchipament.echipament_sfarsit

                    ' Linie din romsysv2, fara margine
                    If linie.IndexOf("|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 OrElse _
                    linie.IndexOf(_margineFormularF4 & "|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 Then
                        Return _tipLinieEchipament.liniedemarcatie
                    ElseIf linie.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).ToLower.IndexOf("obiect:") > -1 Then
                        ' Daca nu mai e Echipament atunci poate fi Obiect
                        Return _tipLinieEchipament.obiect
                    ElseIf linie.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).ToLower.IndexOf("lista:") > -1 Then
                        ' Daca nu mai e Echipament sau Obiect atunci poate fi linie de Lista de Echipamente
                        Return _tipLinieEchipament.listaechip
                    ElseIf linie.IndexOf("|") = 0 AndAlso linie.Substring(8, 1) = "|" AndAlso linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "" Then
                        ' Daca nu e linie de demarcatie poate fi INCEP de Echipament
                        Return _tipLinieEchipament.echipament_inceput
                    End If
                    Return _tipLinieEchipament.nedefinit
                ' Object and list text may run over several rows with a blank Nr.crt cell, and
                ' those rows keep the state. Neither state yields records, because
                ' preluareEchipamente reads only start and end lines; the states just lead the
                ' machine to the next start.
                Case _tipLinieEchipament.obiect
                    'urmator poate fi alt obiect sau altceva
                    If (linie.IndexOf("|       |") = 0) OrElse (linie.IndexOf(_margineFormularF4 & "|       |") = 0) Then
                        Return _tipLinieEchipament.obiect
                    ElseIf linie.IndexOf(_margineFormularF4 & "|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 Then
                        Return _tipLinieEchipament.liniedemarcatie
                    ElseIf linie.IndexOf("|") = 0 AndAlso linie.Substring(8, 1) = "|" AndAlso linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "" Then
                        ' Daca nu mai e Obiect poate fi Echipament
                        Return _tipLinieEchipament.echipament_inceput
                    End If
                    Return _tipLinieEchipament.nedefinit
                Case _tipLinieEchipament.listaechip
                    'urmator poate fi alta lista sau altceva
                    If (linie.IndexOf("|       |") = 0) OrElse (linie.IndexOf(_margineFormularF4 & "|       |") = 0) Then
                        Return _tipLinieEchipament.listaechip
                    ElseIf linie.IndexOf(_margineFormularF4 & "|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 Then
                        Return _tipLinieEchipament.liniedemarcatie
                    ElseIf linie.IndexOf("|") = 0 AndAlso linie.Substring(8, 1) = "|" AndAlso linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "" Then
                        ' Daca nu mai e Lista poate fi Echipament
                        Return _tipLinieEchipament.echipament_inceput
                    End If
                    Return _tipLinieEchipament.nedefinit
                ' After a separator the next line may open an object, a list or an equipment
                ' start; a blank-Nr continuation row here gives nedefinit.
                Case _tipLinieEchipament.liniedemarcatie
                    ' In mod normal nu se ajunge in partea aceasta
                    ' De analizat ce e
                    If linie.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).ToLower.IndexOf("obiect:") > -1 Then
                        ' Daca nu e Echipament atunci poate fi obiect
                        Return _tipLinieEchipament.obiect
                    ElseIf linie.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).ToLower.IndexOf("lista:") > -1 Then
                        ' Daca nu e Echipament atunci poate fi Lista de Echipamente
                        Return _tipLinieEchipament.listaechip
                    ElseIf linie.IndexOf("|       |") = 0 OrElse linie.IndexOf(_margineFormularF4 & "|       |") = 0 Then
                        Return _tipLinieEchipament.nedefinit
                    ElseIf linie.IndexOf("|") = 0 AndAlso linie.Substring(8, 1) = "|" AndAlso linie.Substring(_nrcrtEchip.IndexInceput, _nrcrtEchip.Lungime).Trim() <> "" Then
                        Return _tipLinieEchipament.echipament_inceput
                    End If
                    Return _tipLinieEchipament.nedefinit
                ' After incheiere only a separator keeps the machine in the table; any other line
                ' returns it to nedefinit.
                Case _tipLinieEchipament.incheiere
                    If linie.IndexOf(_margineFormularF4 & "|-------|-----------------------------------------|--------|-----------|-----------|---------------|------------------|------------|") = 0 Then
                        Return _tipLinieEchipament.liniedemarcatie
                    Else
                        Return _tipLinieEchipament.nedefinit
                    End If
                Case Else
                    Return _tipLinieEchipament.nedefinit
            End Select

        End If


    End Function
    ''' <summary>
    ''' Builds one Echipamente row from a start/end pair; apart from the name, every field comes
    ''' from the start line. The row is created but not added, and the caller either adds it or
    ''' discards it.
    ''' </summary>
    Private Function getInfoEchipament(ByVal linieInceput As String, ByVal linieSfarsit As String) As dsImportDocLib.EchipamenteRow
        ' Pozitie
        ' Simbol
        ' Denumire
        ' UM
        ' Cantitate
        ' PretUnitar
        ' Valoare
        ' Partener
        ' FisaTehnica
        Dim denumire As String
        Dim furnizor As String
        Dim row As DataRow = _dsImportDocLib.Echipamente.NewRow


        ' Pozitie is taken before preluareEchipamente decides to keep or discard the record; that
        ' method undoes the increment for a dropped one.
        _pozEchip = _pozEchip + 1
        row("Pozitie") = _pozEchip
        Dim um As String
        If _tipFisierEchip = _tipFisEchip.tip1 Then
            ' Modificarea a fost determinata de faptul ca aparea o eroare, atunci cand avem intre cod si denumire text suplimentar de forma " - 3 linii"
            Dim simbolCurent As String = Utilitare.Optim.getStringValue(linieInceput.Substring(_simbolEchip.IndexInceput, _simbolEchip.Lungime).Trim())
            row("Simbol") = simbolCurent
        Else
            ' Modificarea a fost determinata de faptul ca aparea o eroare, atunci cand avem intre cod si denumire text suplimentar de forma " - 3 linii"
            Dim simbolCurent As String = Utilitare.Optim.getStringValue(linieInceput.Substring(_simbolEchip.IndexInceput, _simbolEchip.Lungime).Trim())
            row("Simbol") = simbolCurent
        End If


        ' Se extrage denumirea reala
        denumire = Trim(linieInceput.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).TrimStart() & linieSfarsit.Substring(_denumireEchip.IndexInceput + 1, _denumireEchip.Lungime - 1).TrimEnd())
        ' Daca cumva are cecival si aici eliminam codul
        If denumire <> "" _
        AndAlso denumire.IndexOf(" ") > -1 _
        AndAlso IsNumeric(denumire.Substring(0, denumire.IndexOf(" "))) Then
            ' The name is the start line's name cell without leading blanks, followed with no
            ' space by the end line's name cell minus its first character, without trailing
            ' blanks. A numeric first word is then dropped as a code: '1234 Pompa centrifuga'
            ' becomes 'Pompa centrifuga', and a single word is kept.
            denumire = denumire.Substring(denumire.IndexOf(" ") + 1)
        End If
        row("Denumire") = denumire

        um = Utilitare.Optim.getStringValue(linieInceput.Substring(_umEchip.IndexInceput, _umEchip.Lungime).Trim())
        ' An empty UM becomes BUC, so every record has a unit.
        If um = "" Then
            ' Atribui automat UM BUC daca nu avem
            um = "BUC"
        End If
        ' Dots are stripped after the default is applied, so 'buc.' is stored as 'buc'.
        row("UM") = um.Replace(".", "")
        row("Cantitate") = Utilitare.Optim.getDecimalValue(Utilitare.Optim.FormatareNumar(linieInceput.Substring(_cantitateEchip.IndexInceput, _cantitateEchip.Lungime).Trim()))
        row("PretUnitar") = Utilitare.Optim.getDecimalValue(Utilitare.Optim.FormatareNumar(linieInceput.Substring(_pretunitarEchip.IndexInceput, _pretunitarEchip.Lungime).Trim()))
        ' Valoare is computed as Cantitate × PretUnitar rather than read from the Valoare column:
        ' quantity 2 at price 150.50 gives 301.00.
        row("Valoare") = CDec(row("Cantitate")) * CDec(row("PretUnitar"))

        furnizor = Utilitare.Optim.getStringValue(linieInceput.Substring(_furnizorEchip.IndexInceput, _furnizorEchip.Lungime).Trim())
        ' An empty supplier becomes 'Depozit', so no record reaches partner coding with an empty
        ' name; setCodResursa_xxxEchipament then matches or numbers it.
        If furnizor = "" Then
            furnizor = "Depozit"
        End If
        row("Partener") = furnizor

        ' setLinkEchipamenteFisaTehnica only checks this text for being non-empty and links by
        ' name instead.
        row("FisaTehnica") = Utilitare.Optim.getStringValue(linieInceput.Substring(_fisatehnicaEchip.IndexInceput, _fisatehnicaEchip.Lungime).Trim())

        Return CType(row, dsImportDocLib.EchipamenteRow)
    End Function
#End Region

#Region "Import Fise Tehnice - Citeste informatiile specifice Fise Tehnice"
    ''' <summary>
    ''' Same read, type and extract order as the equipment side; each stage relies on the table
    ''' filled by the one before it.
    ''' </summary>
    Private Sub incarcaFisierFisetehniceInDataSet(ByVal caleFisier As String)
        ' Citeste informatiile de fise tehnice din fisier si le stocheaza in dataset-ul _dsImportDocLib.FisierFiseTehnice
        citesteFisierFiseTehniceDoclib(caleFisier)
        ' Seteaza tipul fiecarei linii din fisierul de fise tehnice
        setareTipLinieFisierFiseTehnice()
        ' Preia datele de fise tehnice din fisierul de importat in datasetul _dsImportDocLib.FisaTehnica
        preluareFiseTehnice()
    End Sub

    ''' <summary>
    ''' Same line filter as the equipment reader: blank lines and lines containing a form feed are
    ''' dropped, and kept lines are numbered from 1 with TipLinie -1 (nedefinit).
    ''' </summary>
    Private Sub citesteFisierFiseTehniceDoclib(ByVal caleFisier As String)
        Dim sr As StreamReader = New StreamReader(caleFisier)
        Dim pozitie As Long
        Dim line As String = ""

        'golesec tabela
        _dsImportDocLib.FisierFiseTehnice.Clear()
        pozitie = 0
        Do
            ' Read 1 line. 
            line = sr.ReadLine()
            ' Check for (1) Null reference, (2) Empty string, and (3) End of file character.
            If line IsNot Nothing AndAlso line.Trim <> "" AndAlso line.IndexOf(vbFormFeed) = -1 Then
                ' Insereaza linia in tabela temporara FisierFiseTehnice
                pozitie = pozitie + 1
                '2010-09-21. Acum linia se pastreaza exact in forma respectiva de citire
                _dsImportDocLib.FisierFiseTehnice.AddFisierFiseTehniceRow(pozitie, line, -1)
            End If
        Loop Until line Is Nothing
        sr.Close()
    End Sub

    ''' <summary>
    ''' Fixes the layout and column windows once, then types every line in Pozitie order using the
    ''' previous line's type.
    ''' </summary>
    Private Sub setareTipLinieFisierFiseTehnice()
        ' Seteaza pentru fiecare linie tipul liniei (ex antet, etc)
        _tipFisierFisa = getTipFisFiseTehnice()

        Dim pozitieInceputEchipament As Long
        Dim pozitieSfarsitEchipament As Long
        Dim tipLinieAnterior As _tipLinieFisaTehnica = _tipLinieFisaTehnica.nedefinit
        pozitieInceputEchipament = -1
        pozitieSfarsitEchipament = -1

        ' Se determina pozitiile coloanelor o singura data
        If _tipFisierFisa = _tipFisFisa.tip1 Then
            ' Se determina pozitiile Fise Tehniciilor in cazul unui fisier de Tip1 (descriere prima coloana urca pe linii)
            _coloana1Fisa = New PozitieElement(9, 57)
            ' Tip1 windows: description 9–65, Pr column 67–130, producer 132–150, so a section
            ' content line must be at least 151 characters long or Substring throws in
            ' getInfoFisaTehnica.
            _coloana2Fisa = New PozitieElement(_coloana1Fisa.IndexInceput + _coloana1Fisa.Lungime + 1, 64)
            _coloana3Fisa = New PozitieElement(_coloana2Fisa.IndexInceput + _coloana2Fisa.Lungime + 1, 19)
        ElseIf _tipFisierFisa = _tipFisFisa.tip2 Then
            ' Se determina pozitiile Fise Tehniciilor in cazul unui fisier de Tip2
            _coloana1Fisa = New PozitieElement(_pozitieNrCrtF5 + 6, 71)
            ' Tip2 windows with the default offset 3: description 9–79 and Pr column 81–151.
            _coloana2Fisa = New PozitieElement(_coloana1Fisa.IndexInceput + _coloana1Fisa.Lungime + 1, 71)
            ' The producer window starts at 81 + 71 − 1 = 151, the last character of the Pr
            ' window, and is one character long, so tip2 content lines need at least 152
            ' characters.
            _coloana3Fisa = New PozitieElement(_coloana2Fisa.IndexInceput + _coloana2Fisa.Lungime - 1, 1)
        End If

        Dim row As DataRow
        Dim tipLinie As _tipLinieFisaTehnica
        ' As on the equipment side, each type becomes the previous type for the next line and is
        ' stored as an integer.
        For Each row In _dsImportDocLib.FisierFiseTehnice.Rows
            ' Pentru fiecare linie se seteaza tipul liniei
            tipLinie = getTipLinieFisaTehnica(row, tipLinieAnterior)
            row("TipLinie") = CInt(tipLinie)
            tipLinieAnterior = tipLinie
        Next
    End Sub

    ''' <summary>
    ''' A sheet-name line marks where a sheet starts and a section-5 end line where it ends; all
    ''' lines in between, inclusive, go to getInfoFisaTehnica. If two name lines come before an end,
    ''' the later one is used.
    ''' </summary>
    Private Sub preluareFiseTehnice()
        Dim pozitieSfarsitEchipamantSiInceputFisa As Long = CLng(CType(_param, ArrayList)(3).ToString)
        Dim pozitieInceputFisa As Integer = 0
        Dim row As DataRow
        Dim fisaRow As dsImportDocLib.FisaTehnicaRow
        Dim i As Integer

        ' Only here are nedefinit lines filtered out; getInfoFisaTehnica re-reads the whole
        ' Pozitie range and ignores them itself.
        Dim fisaTehnicaRows() As DataRow = _dsImportDocLib.FisierFiseTehnice.Select("TipLinie<>" & CStr(_tipLinieFisaTehnica.nedefinit), "Pozitie")
        For i = 0 To fisaTehnicaRows.Length - 1
            row = fisaTehnicaRows(i)
            If CInt(row("TipLinie")) = _tipLinieFisaTehnica.antetnumefisa Then
                pozitieInceputFisa = CInt(row("Pozitie"))
            ElseIf CInt(row("TipLinie")) = _tipLinieFisaTehnica.param5_sfarsit Then
                ' If no name line has been seen yet, the start stays 0 and the sheet gets no
                ' Denumire or Pozitie; such a sheet cannot be stored, because Denumire is NOT NULL
                ' in xxxFisaTehnica.
                fisaRow = getInfoFisaTehnica(pozitieInceputFisa, CInt(row("Pozitie")))
                _dsImportDocLib.FisaTehnica.AddFisaTehnicaRow(fisaRow)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same two-pass scan as getTipFisEchipamente. The first '| Nr. |' cell (single spaces) sets
    ''' the F5 offset and margin. A 'Producator:' label starting within the first ten characters of
    ''' any line then selects tip2.
    ''' </summary>
    Private Function getTipFisFiseTehnice() As _tipFisFisa
        Dim fisierRow As DataRow

        ' se determina pozitia simbolului Nrcrt - specifica doar Doclib != garneto
        ' Daca gasesc sintagma "| Nr. |" inseamna ca fisierul este necompactat si trebuie determinat pozitia sintagmei "Nr. |"
        For Each fisierRow In _dsImportDocLib.FisierFiseTehnice.Rows
            If fisierRow("Linie").ToString.IndexOf("| Nr. |") > -1 Then
                _pozitieNrCrtF5 = fisierRow("Linie").ToString.IndexOf("| Nr. |") + 1
                _margineFormularF5 = fisierRow("Linie").ToString.Substring(0, fisierRow("Linie").ToString.IndexOf("| Nr. |"))
                Exit For
            End If
        Next
        ' Daca gasesc sintagma "Producator:" la inceputul liniei, inseamna ca fisa este de tip 2
        For Each fisierRow In _dsImportDocLib.FisierFiseTehnice.Rows
            If fisierRow("Linie").ToString.IndexOf("Producator:") > -1 AndAlso fisierRow("Linie").ToString.IndexOf("Producator:") < 10 Then
                getTipFisFiseTehnice = _tipFisFisa.tip2
                Exit Function
            End If
        Next
        getTipFisFiseTehnice = _tipFisFisa.tip1
    End Function

    ''' <summary>
    ''' Each sheet runs: FORMULAR F5 heading, header lines, sheet-name line, equipment-name line
    ''' (plus a producer line in tip2), six header-table lines, then five sections. Each of the
    ''' first four sections ends at a separator; the fifth ends at a long dash line. The state then
    ''' returns to nedefinit, so the next sheet must start with FORMULAR F5 again.
    ''' </summary>
    Private Function getTipLinieFisaTehnica(ByVal linieRow As DataRow, ByVal tipLinieAnterior As _tipLinieFisaTehnica) As _tipLinieFisaTehnica
        Dim linie As String = linieRow("Linie").ToString

        If _tipFisierFisa = _tipFisFisa.tip1 Then
            'Daca fisierul este tip1 - cotele de responsabilitate, etc
            Select Case tipLinieAnterior

                Case _tipLinieFisaTehnica.nedefinit
                    If linie.IndexOf("FORMULAR F5") = -1 Then
                        Return _tipLinieFisaTehnica.nedefinit 'fisierul neinceput
                    Else
                        Return _tipLinieFisaTehnica.antet
                    End If
                Case _tipLinieFisaTehnica.antet
                    If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                        'urmeaza capet tabel
                        Return _tipLinieFisaTehnica.capTabel_l1
                    ElseIf linie.IndexOf("                                                        ") = 0 AndAlso linie.Substring(56, 1).Trim() <> "" Then
                        'linie unde avem denumirea fisei tehnice - 2011-05-23 Aici am rezolvat problema ca mai putea sa repete continutul acestei linii , acum nu repete
                        Return _tipLinieFisaTehnica.antetnumefisa
                    ElseIf linie.IndexOf("  Utilajul , Echipamentul tehnologic:") = 0 Then
                        Return _tipLinieFisaTehnica.antetnumeechipament
                    Else
                        Return _tipLinieFisaTehnica.antet
                    End If
                ' The line right after the sheet name is taken as the equipment name without
                ' checking its text.
                Case _tipLinieFisaTehnica.antetnumefisa
                    'urmeaza echipamentul
                    Return _tipLinieFisaTehnica.antetnumeechipament
                Case _tipLinieFisaTehnica.antetnumeechipament
                    'urmeaza cap tabel
                    Return _tipLinieFisaTehnica.capTabel_l1
                Case _tipLinieFisaTehnica.capTabel_l1
                    Return _tipLinieFisaTehnica.capTabel_l2
                Case _tipLinieFisaTehnica.capTabel_l2
                    Return _tipLinieFisaTehnica.capTabel_l3
                Case _tipLinieFisaTehnica.capTabel_l3
                    Return _tipLinieFisaTehnica.capTabel_l4
                Case _tipLinieFisaTehnica.capTabel_l4
                    Return _tipLinieFisaTehnica.capTabel_l5
                Case _tipLinieFisaTehnica.capTabel_l5
                    Return _tipLinieFisaTehnica.capTabel_l6
                Case _tipLinieFisaTehnica.capTabel_l6
                    ' Header-table lines are counted, not matched: after six of them, the next
                    ' line is the first content line of section 1.
                    Return _tipLinieFisaTehnica.param1_continut

                Case _tipLinieFisaTehnica.param1_continut
                    ' Sections 1 to 4 end at a line starting with two spaces and '|-----|'; tip1
                    ' uses this fixed margin where tip2 uses the detected one. That line gets the
                    ' end type, and the line after it always starts the next section.
                    If linie.IndexOf("  |-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param1_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param1_continut
                    End If
                Case _tipLinieFisaTehnica.param1_sfarsit
                    Return _tipLinieFisaTehnica.param2_continut

                Case _tipLinieFisaTehnica.param2_continut
                    If linie.IndexOf("  |-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param2_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param2_continut
                    End If
                Case _tipLinieFisaTehnica.param2_sfarsit
                    Return _tipLinieFisaTehnica.param3_continut

                Case _tipLinieFisaTehnica.param3_continut
                    If linie.IndexOf("  |-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param3_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param3_continut
                    End If
                Case _tipLinieFisaTehnica.param3_sfarsit
                    Return _tipLinieFisaTehnica.param4_continut

                Case _tipLinieFisaTehnica.param4_continut
                    If linie.IndexOf("  |-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param4_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param4_continut
                    End If
                Case _tipLinieFisaTehnica.param4_sfarsit
                    Return _tipLinieFisaTehnica.param5_continut

                Case _tipLinieFisaTehnica.param5_continut
                    ' Section 5 ends at a longer dash line found anywhere in the line, not only at
                    ' its start.
                    If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                        Return _tipLinieFisaTehnica.param5_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param5_continut
                    End If
                ' After section 5 the machine resets, and lines up to the next FORMULAR F5 stay
                ' nedefinit and are skipped.
                Case _tipLinieFisaTehnica.param5_sfarsit
                    Return _tipLinieFisaTehnica.nedefinit
                Case Else
                    Return _tipLinieFisaTehnica.nedefinit
            End Select

        ElseIf _tipFisierFisa = _tipFisFisa.tip2 Then
            'Daca fisierul este tip2
            Select Case tipLinieAnterior
                Case _tipLinieFisaTehnica.nedefinit
                    If linie.IndexOf("FORMULAR F5") = -1 Then
                        Return _tipLinieFisaTehnica.nedefinit 'fisierul neinceput
                    Else
                        Return _tipLinieFisaTehnica.antet
                    End If
                ' The tip2 name test looks at everything from index 56 up to the second-to-last
                ' character, so the name need not start exactly at index 56.
                Case _tipLinieFisaTehnica.antet
                    If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                        'urmeaza capet tabel
                        Return _tipLinieFisaTehnica.capTabel_l1
                    ElseIf linie.IndexOf("                                                        ") = 0 _
                        AndAlso linie.Substring(56, linie.Length - 56 - 1).Trim() <> "" Then
                        'linie unde avem denumirea fisei tehnice
                        Return _tipLinieFisaTehnica.antetnumefisa
                    ElseIf linie.IndexOf("  Utilajul , Echipamentul tehnologic:") = 0 Then
                        Return _tipLinieFisaTehnica.antetnumeechipament
                    Else
                        Return _tipLinieFisaTehnica.antet
                    End If
                Case _tipLinieFisaTehnica.antetnumefisa
                    'urmeaza echipamentul              
                    Return _tipLinieFisaTehnica.antetnumeechipament
                ' Tip2 types an extra producer line after the equipment name; getInfoFisaTehnica
                ' has no case for it, so it is not read.
                Case _tipLinieFisaTehnica.antetnumeechipament
                    'urmeaza producatorul
                    Return _tipLinieFisaTehnica.antetnumeproducator
                Case _tipLinieFisaTehnica.antetnumeproducator
                    'urmeaza cap tabel
                    Return _tipLinieFisaTehnica.capTabel_l1
                Case _tipLinieFisaTehnica.capTabel_l1
                    Return _tipLinieFisaTehnica.capTabel_l2
                Case _tipLinieFisaTehnica.capTabel_l2
                    Return _tipLinieFisaTehnica.capTabel_l3
                Case _tipLinieFisaTehnica.capTabel_l3
                    Return _tipLinieFisaTehnica.capTabel_l4
                Case _tipLinieFisaTehnica.capTabel_l4
                    Return _tipLinieFisaTehnica.capTabel_l5
                Case _tipLinieFisaTehnica.capTabel_l5
                    Return _tipLinieFisaTehnica.capTabel_l6
                Case _tipLinieFisaTehnica.capTabel_l6
                    Return _tipLinieFisaTehnica.param1_continut

                Case _tipLinieFisaTehnica.param1_continut
                    ' Same section logic as tip1, except the separator must follow the margin
                    ' found by getTipFisFiseTehnice.
                    If linie.IndexOf(_margineFormularF5 & "|-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param1_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param1_continut
                    End If
                Case _tipLinieFisaTehnica.param1_sfarsit
                    Return _tipLinieFisaTehnica.param2_continut

                Case _tipLinieFisaTehnica.param2_continut
                    If linie.IndexOf(_margineFormularF5 & "|-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param2_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param2_continut
                    End If
                Case _tipLinieFisaTehnica.param2_sfarsit
                    Return _tipLinieFisaTehnica.param3_continut

                Case _tipLinieFisaTehnica.param3_continut
                    If linie.IndexOf(_margineFormularF5 & "|-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param3_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param3_continut
                    End If
                Case _tipLinieFisaTehnica.param3_sfarsit
                    Return _tipLinieFisaTehnica.param4_continut

                Case _tipLinieFisaTehnica.param4_continut
                    If linie.IndexOf(_margineFormularF5 & "|-----|") = 0 Then
                        Return _tipLinieFisaTehnica.param4_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param4_continut
                    End If
                Case _tipLinieFisaTehnica.param4_sfarsit
                    Return _tipLinieFisaTehnica.param5_continut

                Case _tipLinieFisaTehnica.param5_continut
                    If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                        Return _tipLinieFisaTehnica.param5_sfarsit
                    Else
                        Return _tipLinieFisaTehnica.param5_continut
                    End If
                Case _tipLinieFisaTehnica.param5_sfarsit
                    Return _tipLinieFisaTehnica.nedefinit
                Case Else
                    Return _tipLinieFisaTehnica.nedefinit
            End Select


        End If


    End Function

    ''' <summary>
    ''' Within each section, the three column windows of each content line are appended to param1,
    ''' param1Pr and param1Producator. On the section's end line these are written to that section's
    ''' fields, with the section title removed from the description, and then cleared for the next
    ''' section.
    ''' </summary>
    Private Function getInfoFisaTehnica(ByVal pozInceput As Integer, ByVal pozSfarsit As Integer) As dsImportDocLib.FisaTehnicaRow
        Dim denumire As String
        Dim fisaTehnicaRow As DataRow = _dsImportDocLib.FisaTehnica.NewRow

        denumire = ""
        Dim param1 As String = ""
        Dim param1Pr As String = ""
        Dim param1Producator As String = ""

        Dim row As DataRow
        ' Selecting by Pozitie range from the full table brings in nedefinit lines too, but they
        ' match no Case and are skipped.
        For Each row In _dsImportDocLib.FisierFiseTehnice.Select("Pozitie>=" & CStr(pozInceput) & " AND Pozitie<=" & CStr(pozSfarsit), "Pozitie")
            Select Case CType(CInt(row("TipLinie")), _tipLinieFisaTehnica)
                Case _tipLinieFisaTehnica.antetnumefisa
                    denumire = row("Linie").ToString.Trim
                    ' _pozFisa numbers sheets 1, 2, 3 in file order; it becomes Pozitie, which
                    ' orders code assignment in xxxFisaTehnica.
                    _pozFisa = _pozFisa + 1
                    fisaTehnicaRow("Pozitie") = _pozFisa
                    fisaTehnicaRow("Denumire") = denumire
                ' The label is removed and a leading numeric code is dropped as in
                ' getInfoEchipament, so this text can equal an equipment Denumire in the SQL name
                ' joins: 'Utilajul , Echipamentul tehnologic: 1234 Pompa' becomes 'Pompa'.
                Case _tipLinieFisaTehnica.antetnumeechipament
                    denumire = row("Linie").ToString.Trim
                    'ca sa se scoata prefixul "Utilajul , Echipamentul tehnologic:"
                    denumire = denumire.Replace("Utilajul , Echipamentul tehnologic:", "").Trim
                    ' Daca cumva are cecival si aici eliminam codul
                    If denumire <> "" _
                    AndAlso denumire.IndexOf(" ") > -1 _
                    AndAlso IsNumeric(denumire.Substring(0, denumire.IndexOf(" "))) Then
                        denumire = denumire.Substring(denumire.IndexOf(" ") + 1)
                    End If
                    fisaTehnicaRow("DenumireEchipament") = denumire
                Case _tipLinieFisaTehnica.param1_continut
                    ' Each cell is trimmed and appended with no separator, so words split across
                    ' lines run together: 'Debit maxim' followed by '10 mc/h' gives 'Debit maxim10
                    ' mc/h'.
                    param1 = param1 & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime)).Trim
                    param1Pr = param1Pr & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime)).Trim
                    param1Producator = param1Producator & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime)).Trim
                Case _tipLinieFisaTehnica.param1_sfarsit
                    ' Replace removes the section title only where the joined text contains it
                    ' exactly, spaces included.
                    fisaTehnicaRow("Parametrii") = param1.Replace("Parametrii tehnici si functionali", "").Trim
                    fisaTehnicaRow("ParametriiPr") = param1Pr.Trim
                    fisaTehnicaRow("ParametriiProducator") = param1Producator.Trim
                    param1 = ""
                    param1Pr = ""
                    param1Producator = ""

                Case _tipLinieFisaTehnica.param2_continut
                    param1 = param1 & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime)).Trim
                    param1Pr = param1Pr & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime)).Trim
                    param1Producator = param1Producator & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime)).Trim
                Case _tipLinieFisaTehnica.param2_sfarsit
                    ' Section 2's title is removed in two parts, plus a shorter form of the second
                    ' part, so a title spread over two lines is removed as well.
                    param1 = param1.Replace("Specificatii de performanta si conditii privind", "").Trim
                    param1 = param1.Replace("siguranta in exploatare", "").Trim
                    fisaTehnicaRow("Specificatii") = param1.Replace("siguranta in exploatar", "").Trim
                    fisaTehnicaRow("SpecificatiiPr") = param1Pr.Trim
                    fisaTehnicaRow("SpecificatiiProducator") = param1Producator.Trim
                    param1 = ""
                    param1Pr = ""
                    param1Producator = ""

                Case _tipLinieFisaTehnica.param3_continut
                    param1 = param1 & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime)).Trim
                    param1Pr = param1Pr & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime)).Trim
                    param1Producator = param1Producator & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime)).Trim
                Case _tipLinieFisaTehnica.param3_sfarsit
                    ' The section's position in the file, not its title, decides the target
                    ' fields: section 3 goes to ConditiiS and section 4 to ConditiiG.
                    fisaTehnicaRow("ConditiiS") = param1.Replace("Conditii privind conformitatea cu standarde relevante", "").Trim
                    fisaTehnicaRow("ConditiiSPr") = param1Pr.Trim
                    fisaTehnicaRow("ConditiiSProducator") = param1Producator.Trim
                    param1 = ""
                    param1Pr = ""
                    param1Producator = ""

                Case _tipLinieFisaTehnica.param4_continut
                    param1 = param1 & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime)).Trim
                    param1Pr = param1Pr & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime)).Trim
                    param1Producator = param1Producator & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime)).Trim
                Case _tipLinieFisaTehnica.param4_sfarsit
                    fisaTehnicaRow("ConditiiG") = param1.Replace("Conditii de garantie si postgarantie", "").Trim
                    fisaTehnicaRow("ConditiiGPr") = param1Pr.Trim
                    fisaTehnicaRow("ConditiiGProducator") = param1Producator.Trim
                    param1 = ""
                    param1Pr = ""
                    param1Producator = ""

                Case _tipLinieFisaTehnica.param5_continut
                    param1 = param1 & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime)).Trim
                    param1Pr = param1Pr & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime)).Trim
                    param1Producator = param1Producator & Utilitare.Optim.getStringValue(row("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime)).Trim
                Case _tipLinieFisaTehnica.param5_sfarsit
                    fisaTehnicaRow("Alte") = param1.Replace("Alte conditii cu caracter tehnic", "").Trim
                    fisaTehnicaRow("AltePr") = param1Pr.Trim
                    fisaTehnicaRow("AlteProducator") = param1Producator.Trim
                    param1 = ""
                    param1Pr = ""
                    param1Producator = ""
            End Select
        Next

        ' The row is returned unattached; preluareFiseTehnice adds it to FisaTehnica.
        Return CType(fisaTehnicaRow, dsImportDocLib.FisaTehnicaRow)
    End Function

#End Region

#Region "Export Echipamente & Fise Tehnice in DB"
    ''' <summary>
    ''' Runs all database steps on one connection and transaction in a fixed order: equipment
    ''' staging and codes, sheet staging and codes, linking, catalogue inserts, then inserts into
    ''' the selected structure. Any exception rolls everything back, shows an error and is not
    ''' rethrown.
    ''' </summary>
    Private Sub importEchipamente_FiseTehnice(ByRef bgw As System.ComponentModel.BackgroundWorker)
        Dim cmInsert As SqlCommand
        Dim cnn As New SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
        cmInsert = cnn.CreateCommand

        cnn.Open()
        ' ultimulCod carries the value returned by the equipment step into the sheet step and then
        ' to SalvareCod; it stays 0 if neither step changes it.
        Dim tran As SqlTransaction = cnn.BeginTransaction
        Dim ultimulCod As Long = 0
        Try
            ' ReportProgress throws InvalidOperationException unless the worker has
            ' WorkerReportsProgress set; here that exception would fall into the Catch and roll
            ' back.
            If _tipImport = _tipImportFisiere.numaiEchipamente OrElse _tipImport = _tipImportFisiere.ambele Then
                'Se salveaza liniile de Echipamente in tabela FisierEchipamente DB
                bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 1, "Transfer datele in tabela temporara..."))
                salvareEchipamenteInDB(cnn, tran, _param)
                bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 2, "Generare coduri pt Echipamentele noi..."))
                'Se pun coduri la Echipamente, daca e cazul
                ultimulCod = setCodResursa_xxxEchipament(cnn, tran)
            End If

            If _tipImport = _tipImportFisiere.numaiFisele OrElse _tipImport = _tipImportFisiere.ambele Then
                'Se salveaza liniile de Fise Tehnice in tabela FisierFiseTehnice DB
                bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 1, "Transfer datele in tabela temporara..."))
                salvareFiseInDB(cnn, tran, _param)
                bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 2, "Generare coduri pt Echipamentele noi..."))
                'Se pun coduri la Fise Tehnice, daca e cazul
                ultimulCod = setCodResursa_xxxFisaTehnica(cnn, tran, ultimulCod)
            End If

            ' Linking needs both temporary tables, so it runs only when both files were imported.
            If _tipImport = _tipImportFisiere.ambele Then
                'Se face asocierea dintre Echipamente si Fise
                bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 3, "Asocierea intre Echipamentele si FiseTehnice..."))
                setLinkEchipamenteFisaTehnica(cnn, tran)
            End If

            'Se insereaza datele in surse
            bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 4, "Inserare date in surse..."))
            ' Both insert steps run in every mode and check _tipImport themselves; for
            ' numaiFisele, inserareDate_inObiect writes nothing.
            inserareDate_inSurse(cnn, tran, _param)

            'Se insereaza datele in obiect
            bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(5, 5, "Inserare date in obiectul selectat..."))
            inserareDate_inObiect(cnn, tran, _param)

            Dim strSQL As String
            'Sterge tabela temporara Echipamente
            Try
                ' The temporary tables are dropped inside the same transaction, and errors from
                ' the DROP are ignored. Because CREATE TABLE also ran inside the transaction, a
                ' rollback removes the tables as well.
                strSQL = "DROP TABLE xxxEchipament"
                Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
            Catch
            End Try
            'Sterge tabela temporara FisaTehnica
            Try
                strSQL = "DROP TABLE xxxFisaTehnica"
                Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
            Catch
            End Try
            'Salveaza codul unic
            clsGetCod.SalvareCod(ultimulCod)

            ' The code counter is saved with the final ultimulCod just before the commit.
            tran.Commit()

        Catch ex As Exception
            ' The rollback undoes every insert and the temporary tables; the error is shown
            ' through MessageBoxEroare, and the method then returns normally.
            tran.Rollback()
            bgw.ReportProgress(1, New Utilitare.Class_Param_Progress(1, 1, "Intrerupt..."))
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Disposing closes the connection on both the success and the failure path.
            cnn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Recreates xxxEchipament and bulk-inserts every parsed equipment row through a
    ''' SqlDataAdapter. The DROP first removes a table left by an earlier failed run, and its error
    ''' when the table does not exist is ignored.
    ''' </summary>
    Private Sub salvareEchipamenteInDB(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                                  ByRef tran As System.Data.SqlClient.SqlTransaction, _
                                                  ByVal param As Object)
        Dim da As SqlDataAdapter
        Dim cm As New SqlCommand

        cm = cnn.CreateCommand
        cm.Transaction = tran

        'Se sterge tabela temporara Echipamente daca exista din alta eroare
        Dim strSQL As String = ""
        Try
            strSQL = "DROP TABLE xxxEchipament"
            Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
        Catch
        End Try

        'Se creeaza tabela temporara Echipamente
        strSQL = "CREATE TABLE [dbo].[xxxEchipament](" & vbCrLf & _
        vbTab & "[codEchipament] [bigint]  NULL," & vbCrLf & _
        vbTab & "[codStructura] [bigint] NULL," & vbCrLf & _
        vbTab & "[Pozitie] [bigint]  NOT NULL," & vbCrLf & _
        vbTab & "[ResursaNoua] [int]  NULL," & vbCrLf & _
        vbTab & "[Simbol] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[Denumire] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[UM] [varchar](250) NULL," & vbCrLf & _
        vbTab & "[Cantitate] [float] NULL," & vbCrLf & _
        " [codPretEchipament] [bigint] NULL, " & vbCrLf & _
        " [Data] [datetime] NULL," & vbCrLf & _
        vbTab & "[PretUnitar] [float] NULL," & vbCrLf & _
        vbTab & "[Valoare] [float] NULL," & vbCrLf & _
        vbTab & "[codPartener] [bigint]  NULL," & vbCrLf & _
        vbTab & "[Partener] [varchar](250) NULL," & vbCrLf & _
        vbTab & "[FisaTehnica] [varchar](250) NULL," & vbCrLf & _
        vbTab & "[codFisaTehnica] [bigint]  NULL" & vbCrLf & _
        " CONSTRAINT [PK_xxxEchipament] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "(" & vbCrLf & _
        vbTab & "[Pozitie] ASC" & vbCrLf & _
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
        ") ON [PRIMARY]"
        ' Pozitie is the clustered primary key, so repeated Pozitie values would make the insert
        ' fail. The code, price-code, partner, structure and sheet-code columns start NULL and are
        ' filled by later UPDATEs.
        Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)

        'Se salveaza in tabela temporara Echipamente
        cm.Parameters.Clear()
        ' Each parameter names its DataTable source column, so the adapter fills it from the row
        ' being inserted. Simbol and Denumire go as Text, while UM, Partener and FisaTehnica go as
        ' VarChar(250).
        cm.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
        cm.Parameters.Add("@Simbol", SqlDbType.Text, 0, "Simbol")
        cm.Parameters.Add("@Denumire", SqlDbType.Text, 0, "Denumire")
        cm.Parameters.Add("@UM", SqlDbType.VarChar, 250, "UM")
        cm.Parameters.Add("@Cantitate", SqlDbType.Float, 0, "Cantitate")
        cm.Parameters.Add("@PretUnitar", SqlDbType.Float, 0, "PretUnitar")
        cm.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cm.Parameters.Add("@Partener", SqlDbType.VarChar, 250, "Partener")
        cm.Parameters.Add("@FisaTehnica", SqlDbType.VarChar, 250, "FisaTehnica")

        cm.CommandText = " INSERT INTO xxxEchipament (Pozitie,Simbol, Denumire, UM, Cantitate, PretUnitar, " & _
                                           "Valoare, Partener, FisaTehnica)  VALUES (@Pozitie,@Simbol,@Denumire,@UM,@Cantitate," & _
                                           "@PretUnitar,@Valoare,@Partener,@FisaTehnica) "
        da = New SqlDataAdapter(cm)
        da.InsertCommand = cm

        'Se salveaza in tabela temporara Echipamente
        _dsImportDocLib.Echipamente.AcceptChanges()
        ' AcceptChanges followed by SetAdded puts every row in the Added state, so Update sends
        ' each row through InsertCommand exactly once, whatever its earlier state.
        Dim row As DataRow
        For Each row In _dsImportDocLib.Echipamente.Rows
            row.SetAdded()
        Next
        ' Only InsertCommand is set; with every row in the Added state, no update or delete
        ' command is used.
        da.Update(_dsImportDocLib.Echipamente)

    End Sub

    ''' <summary>
    ''' Gives every staged equipment a code, a price code if it is new, and a partner code, and sets
    ''' codStructura on all rows. With shared codes it returns the last code of the reserved range;
    ''' otherwise it returns 0.
    ''' </summary>
    Private Function setCodResursa_xxxEchipament(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                                    ByRef tran As System.Data.SqlClient.SqlTransaction) As Long
        Dim codEchipament As Long
        Dim codEchipamentStr As String
        Dim codPartener As Long
        Dim codPartenerStr As String
        Dim codPretZero As Long
        Dim codTempStr As String
        Dim codTemp As Long
        Dim codStructura As Long
        Dim strSQL As String = ""


        'Se actualizeaza la Echipamente care exista deja cu codul existent
        strSQL = "UPDATE xxxEchipament SET codEchipament = E.codEchipament" & vbCrLf & _
                "FROM xxxEchipament x INNER JOIN Echipamente E ON x.Denumire=E.Denumire "
        ' A record whose Denumire equals an existing Echipamente name reuses that code and is not
        ' treated as new; the others keep a NULL code until numbered below.
        utilDB.executeNonQuery(strSQL, cnn, tran)

        'Se aduce scZero ptr Echipamente
        codEchipament = (New Utilitare.clsGetCod("Echipamente", "codEchipament", cnn, tran)).getCod - 1

        ' codEchipament is one below the next free code, because ROW_NUMBER starts at 1: a next
        ' code of 1000 gives base 999, so new records get 1000, 1001 and so on.
        Dim scZero As Long
        ' With one shared counter the ranges are laid end to end. Example: base 999, three new
        ' records, two distinct partners. Equipment gets 1000–1002, price codes 1003–1005,
        ' partners 1006–1007, and 1007 is returned. The partner count includes names already in
        ' Parteneri, so the reserved range can exceed the codes actually used.
        If Utilitare.clsGetCod.MergePeCodUnic Then
            ' scZero --> codPretZero --> codPartenerZero Echipamente
            codPretZero = codEchipament + Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxEchipament " & " WHERE codEchipament IS NULL ", cnn, tran))
            codPartener = codPretZero + Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxEchipament " & " WHERE codEchipament IS NULL ", cnn, tran))
            scZero = codPartener + Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Partener FROM xxxEchipament WHERE NOT Partener IS NULL AND LEN(Partener)>0 GROUP BY Partener) As y", cnn, tran))
        Else
            'pret
            codPretZero = (New Utilitare.clsGetCod("PretEchipament", "codPretEchipament", cnn, tran)).getCod - 1
            'partener
            codPartener = (New Utilitare.clsGetCod("Parteneri", "codPartener", cnn, tran)).getCod - 1
            ' With separate counters, each range starts one below its own table's next code, and 0
            ' is returned.
            scZero = 0
        End If
        codEchipamentStr = codEchipament.ToString
        codTempStr = codPretZero.ToString
        codPartenerStr = codPartener.ToString

        'Se creeaza scol pentru import
        codStructura = CLng(CType(_param, ArrayList)(3))
        ' The code that UtilInv.addListaEchipamenteNouaCodStructura returns for the structure code
        ' from item 3 becomes codStructura of every staged row, existing equipment included.
        codTemp = UtilInv.addListaEchipamenteNouaCodStructura(codStructura, "Lista Echipamente import doclib", enum_tipuriColectii.LISTAECHIPAMENTE, cnn, tran, clsGetCod.MergePeCodUnic)
        'Se adauga codStructura
        strSQL = "UPDATE xxxEchipament SET codStructura = " & codTemp.ToString
        utilDB.executeNonQuery(strSQL, cnn, tran)
        'Se pune codul pentru Echipamente
        strSQL = "UPDATE xxxEchipament SET codEchipament = " & codEchipamentStr & " + y.IndexPoz, ResursaNoua=1 " & vbCrLf & _
                  "FROM xxxEchipament x INNER JOIN " & vbCrLf & _
        " (SELECT Pozitie,row_number() over (order by Pozitie) As IndexPoz  FROM xxxEchipament  WHERE codEchipament IS NULL ) y ON x.Pozitie=y.Pozitie " & vbCrLf & _
         "WHERE x.codEchipament IS NULL ;"
        ' Records still without a code are numbered in ascending Pozitie and flagged
        ' ResursaNoua=1; that flag drives the price, partner and catalogue inserts that follow.
        utilDB.executeNonQuery(strSQL, cnn, tran)

        'Se pune codul pt pret - daca avem cod unic, dupa el urmeaza cu 1 cod primul cod la care se concateneaza cu 1, 2,.. restul pozitiilor
        strSQL = "UPDATE xxxEchipament SET codPretEchipament = " & codTempStr & " + y.IndexPoz " & vbCrLf & _
         "FROM xxxEchipament x INNER JOIN " & vbCrLf & _
         " (SELECT Pozitie,row_number() over (order by Pozitie) As IndexPoz  FROM xxxEchipament  WHERE ResursaNoua=1 ) y ON x.Pozitie=y.Pozitie " & vbCrLf & _
          "WHERE x.ResursaNoua=1 ;"
        ' Only new records get price codes, numbered in Pozitie order from codPretZero + 1.
        utilDB.executeNonQuery(strSQL, cnn, tran)


        'Cod parteneri pt Echipamente
        'Se actualizeaza la Parteneri care exista deja cu codul existent
        strSQL = "UPDATE xxxEchipament SET codPartener = P.codPartener" & vbCrLf & _
                    "FROM xxxEchipament x INNER JOIN Parteneri P ON x.Partener=P.Denumire " & _
                    "WHERE x.ResursaNoua=1 AND NOT x.Partener IS NULL AND LEN(x.Partener)>0"
        ' Names are matched against Parteneri.Denumire, and only for new records; rows of existing
        ' equipment keep a NULL codPartener.
        utilDB.executeNonQuery(strSQL, cnn, tran)
        'Se pune codul pt Parteneri Echipamente
        strSQL = "UPDATE xxxEchipament SET codPartener = " & codPartenerStr & " + y.IndexPoz " & vbCrLf & _
                    "FROM xxxEchipament x INNER JOIN " & vbCrLf & _
                    " (SELECT Partener, row_number() over (order by Partener) As IndexPoz  FROM xxxEchipament  " & _
                        "  WHERE ResursaNoua=1 AND codPartener IS NULL AND NOT Partener IS NULL AND LEN(Partener)>0 GROUP BY Partener) y   ON x.Partener=y.Partener " & vbCrLf & _
                    "WHERE x.ResursaNoua=1 AND x.codPartener IS NULL AND NOT x.Partener IS NULL AND LEN(x.Partener)>0 ;"
        ' Unmatched names are numbered in alphabetical order, one code per distinct name, and rows
        ' with the same partner share it: 'Alfa' gets base + 1 and 'Beta' base + 2, however many
        ' rows each has.
        utilDB.executeNonQuery(strSQL, cnn, tran)

        Return scZero
    End Function

    ''' <summary>
    ''' Same staging pattern as salvareEchipamenteInDB, applied to xxxFisaTehnica; this table has no
    ''' primary key, and Denumire is NOT NULL.
    ''' </summary>
    Private Sub salvareFiseInDB(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                                  ByRef tran As System.Data.SqlClient.SqlTransaction, _
                                                  ByVal param As Object)
        Dim da As SqlDataAdapter
        Dim cm As New SqlCommand

        cm = cnn.CreateCommand
        cm.Transaction = tran

        'Se sterge tabela temporara FisaTehnica daca exista din alta eroare
        Dim strSQL As String = ""
        Try
            strSQL = "DROP TABLE xxxFisaTehnica"
            Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
        Catch
        End Try

        'Se creeaza tabela temporara FisaTehnica
        strSQL = "CREATE TABLE [dbo].[xxxFisaTehnica](" & vbCrLf & _
        vbTab & "[codColectie] [bigint]  NULL," & vbCrLf & _
        vbTab & "[codFisaTehnica] [bigint]  NULL," & vbCrLf & _
        vbTab & "[Pozitie] [bigint]  NULL," & vbCrLf & _
        vbTab & "[Denumire] [varchar] (MAX) NOT NULL," & vbCrLf & _
        vbTab & "[DenumireEchipament] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[Parametrii] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ParametriiPr] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ParametriiProducator] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[Specificatii] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[SpecificatiiPr] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[SpecificatiiProducator] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ConditiiG] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ConditiiGPr] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ConditiiGProducator] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ConditiiS] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ConditiiSPr] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[ConditiiSProducator] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[Alte] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[AltePr] [varchar] (MAX) NULL," & vbCrLf & _
        vbTab & "[AlteProducator] [varchar] (MAX) NULL" & vbCrLf & _
        " ) ON [PRIMARY]"
        Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)

        'Se salveaza in tabela temporara FisaTehnica
        cm.Parameters.Clear()
        ' All text fields are sent as Text, without a size, into the varchar(MAX) columns.
        cm.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
        cm.Parameters.Add("@Denumire", SqlDbType.Text, 0, "Denumire")
        cm.Parameters.Add("@DenumireEchipament", SqlDbType.Text, 0, "DenumireEchipament")
        cm.Parameters.Add("@Parametrii", SqlDbType.Text, 0, "Parametrii")
        cm.Parameters.Add("@ParametriiPr", SqlDbType.Text, 0, "ParametriiPr")
        cm.Parameters.Add("@ParametriiProducator", SqlDbType.Text, 0, "ParametriiProducator")
        cm.Parameters.Add("@Specificatii", SqlDbType.Text, 0, "Specificatii")
        cm.Parameters.Add("@SpecificatiiPr", SqlDbType.Text, 0, "SpecificatiiPr")
        cm.Parameters.Add("@SpecificatiiProducator", SqlDbType.Text, 0, "SpecificatiiProducator")
        cm.Parameters.Add("@ConditiiG", SqlDbType.Text, 0, "ConditiiG")
        cm.Parameters.Add("@ConditiiGPr", SqlDbType.Text, 0, "ConditiiGPr")
        cm.Parameters.Add("@ConditiiGProducator", SqlDbType.Text, 0, "ConditiiGProducator")
        cm.Parameters.Add("@ConditiiS", SqlDbType.Text, 0, "ConditiiS")
        cm.Parameters.Add("@ConditiiSPr", SqlDbType.Text, 0, "ConditiiSPr")
        cm.Parameters.Add("@ConditiiSProducator", SqlDbType.Text, 0, "ConditiiSProducator")
        cm.Parameters.Add("@Alte", SqlDbType.Text, 0, "Alte")
        cm.Parameters.Add("@AltePr", SqlDbType.Text, 0, "AltePr")
        cm.Parameters.Add("@AlteProducator", SqlDbType.Text, 0, "AlteProducator")

        cm.CommandText = " INSERT INTO xxxFisaTehnica (Pozitie,Denumire,DenumireEchipament," & _
            "             Parametrii, ParametriiPr, ParametriiProducator," & _
            "             Specificatii, SpecificatiiPr, SpecificatiiProducator," & _
            "             ConditiiG,ConditiiGPr,ConditiiGProducator," & _
            "            ConditiiS,ConditiiSPr,ConditiiSProducator," & _
            "             Alte,AltePr,AlteProducator " & _
            " )  VALUES (@Pozitie,@Denumire,@DenumireEchipament," & _
            "          @Parametrii,@ParametriiPr,@ParametriiProducator," & _
            "         @Specificatii,@SpecificatiiPr,@SpecificatiiProducator," & _
            "         @ConditiiG,@ConditiiGPr,@ConditiiGProducator," & _
            "         @ConditiiS,@ConditiiSPr,@ConditiiSProducator," & _
            "         @Alte,@AltePr,@AlteProducator)"
        da = New SqlDataAdapter(cm)
        da.InsertCommand = cm

        'Se salveaza in tabela temporara Fise tehnice
        _dsImportDocLib.FisaTehnica.AcceptChanges()
        ' As for equipment, every sheet row is forced to Added so Update inserts each one once.
        Dim row As DataRow
        For Each row In _dsImportDocLib.FisaTehnica.Rows
            row.SetAdded()
        Next
        da.Update(_dsImportDocLib.FisaTehnica)

    End Sub

    ''' <summary>
    ''' Inserts one new ColectiiFise collection per import, then gives every staged sheet that
    ''' collection's code and a sheet code numbered by Pozitie.
    ''' </summary>
    Private Function setCodResursa_xxxFisaTehnica(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                             ByRef tran As System.Data.SqlClient.SqlTransaction, _
                                             ByVal ultimulCod As Long) As Long
        Dim codColectie As Long
        Dim codColectieStr As String
        Dim codFisaTehnica As Long
        Dim codFisaTehnicaStr As String
        Dim strSQL As String = ""

        ' getCod is used here without subtracting 1, because the value is the collection's own
        ' code, not a base for ROW_NUMBER.
        codColectie = (New Utilitare.clsGetCod("ColectiiFise", "codColectie", cnn, tran)).getCod
        ' With shared codes the sheet base is the collection code + 1, so collection 600 gives
        ' sheets 602, 603... ultimulCod is raised to at least the last sheet code: two sheets
        ' return 603.
        If Utilitare.clsGetCod.MergePeCodUnic Then
            'primul cod adaugat e codUnic + 1, dupa el vin cu 1, 2,... pozitiile
            codFisaTehnica = codColectie + 1
            ultimulCod = Math.Max(ultimulCod, codFisaTehnica + Utilitare.Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxFisaTehnica " & _
                           " WHERE codFisaTehnica IS NULL ", cnn, tran)))
        Else
            'pe fise
            codFisaTehnica = (New Utilitare.clsGetCod("FisaTehnica", "codFisaTehnica", cnn, tran)).getCod - 1
            ' With separate counters, sheet codes start one below FisaTehnica's next code, and
            ' ultimulCod is reset to 0.
            ultimulCod = 0
        End If
        codColectieStr = codColectie.ToString
        codFisaTehnicaStr = codFisaTehnica.ToString

        'Se adauga colectia
        strSQL = "INSERT INTO ColectiiFise (codColectie,Denumire) VALUES (" & codColectieStr & _
                        ",'Fise import DocLib " & Utilitare.Optim.DataOraInString(Now).Replace("'", "") & "')"
        ' Apostrophes are removed from the timestamp before it goes into the quoted collection
        ' name, so the SQL literal stays closed.
        utilDB.executeNonQuery(strSQL, cnn, tran)
        'Se pune codul pt fise
        strSQL = "UPDATE xxxFisaTehnica SET codFisaTehnica = " & codFisaTehnicaStr & " + y.IndexPoz, codColectie= " & codColectieStr & vbCrLf & _
          "FROM xxxFisaTehnica x INNER JOIN " & vbCrLf & _
        " (SELECT Pozitie, row_number() over (order by Pozitie) As IndexPoz  FROM xxxFisaTehnica  WHERE codFisaTehnica IS NULL ) y ON x.Pozitie=y.Pozitie " & vbCrLf & _
        "WHERE x.codFisaTehnica IS NULL ;"
        ' Every row of xxxFisaTehnica still has a NULL code at this point, so all sheets get
        ' codFisaTehnica + 1, + 2, … in Pozitie order, plus the new collection's code.
        utilDB.executeNonQuery(strSQL, cnn, tran)

        Return ultimulCod

    End Function

    ''' <summary>
    ''' Links by exact equality between the equipment Denumire and the sheet's DenumireEchipament,
    ''' only for records whose Fisa tehnica cell was non-empty. When several sheets share that name,
    ''' the UPDATE takes a single one.
    ''' </summary>
    Private Sub setLinkEchipamenteFisaTehnica(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                                  ByRef tran As System.Data.SqlClient.SqlTransaction)
        Dim strSQL As String = ""
        strSQL = " UPDATE xxxEchipament SET codFisaTehnica = xF.codFisaTehnica" & vbCrLf & _
        " FROM xxxEchipament xE INNER JOIN xxxFisaTehnica xF ON xE.Denumire=xF.DenumireEchipament" & vbCrLf & _
        " WHERE NOT xE.FisaTehnica IS NULL AND LEN(xE.FisaTehnica)>0"
        utilDB.executeNonQuery(strSQL, cnn, tran)
    End Sub

    ''' <summary>
    ''' Writes staged data into the catalogue tables: new partners, new equipment with its price and
    ''' group link, all sheets, and equipment–sheet links.
    ''' </summary>
    Private Sub inserareDate_inSurse(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                     ByRef tran As System.Data.SqlClient.SqlTransaction, _
                                     ByVal param As Object)
        Dim strSQL As String = ""

        '*** Se verifica daca importul este de Echipamente sau contine si Fise
        If _tipImport = _tipImportFisiere.numaiEchipamente OrElse _tipImport = _tipImportFisiere.ambele Then
            'Se face insertia in tabela Parteneri
            strSQL = " INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate) " & _
                     " SELECT xE.codPartener, MAX(xE.Partener) As Denumire,'F' As Atribute, 'necunoscut' as Localitate" & _
                    "  FROM xxxEchipament xE LEFT JOIN Parteneri P ON xE.codPartener=P.codPartener " & _
                    " WHERE P.codPartener IS NULL AND xE.ResursaNoua=1 AND NOT xE.codPartener IS NULL" & _
                    " GROUP BY xE.codPartener"
            ' Adds partners only for codes not yet in Parteneri, one row per code; MAX just
            ' selects the name, which is the same on every row sharing a code.
            utilDB.executeNonQuery(strSQL, cnn, tran)
            'Se face insertia in tabela Echipamente
            strSQL = " INSERT INTO Echipamente (codEchipament,Simbol,Denumire,UM,pretAlteCheltMoneda,pretManoperaMoneda,pretAlteChelt,pretManopera,codPartener) " & _
                     " SELECT codEchipament, Simbol, Denumire,UM,'lei' As pretAlteCheltMoneda,'lei' As pretManoperaMoneda,0 As pretAlteChelt, 0 As pretManopera, codPartener " & _
                     " FROM xxxEchipament WHERE ResursaNoua=1"
            ' Only records flagged ResursaNoua=1 are inserted, with 'lei' currencies and zero
            ' pretAlteChelt and pretManopera.
            utilDB.executeNonQuery(strSQL, cnn, tran)
            'Se face insertia in tabela Pret Echipamente - doar la echipamentele noi se insereaza
            strSQL = " INSERT INTO PretEchipament (codEchipament,codPretEchipament,Data,Moneda,Pret) " & _
                     " SELECT codEchipament, codPretEchipament, " & Utilitare.Optim.DataInString(Now) & " As Data, 'lei' As Moneda,PretUnitar As Pret " & _
                     " FROM xxxEchipament WHERE ResursaNoua=1"
            ' DataInString's result is concatenated bare into the SELECT, so it must already be a
            ' complete SQL date expression.
            utilDB.executeNonQuery(strSQL, cnn, tran)
            'Se face insertia in tabela Link_Echipamente_GrupEchipamente
            strSQL = " INSERT INTO Link_Echipamente_GrupEchipamente (codGrupEchipamente,codEchipamente) " & _
                     " SELECT 1 As codGrupEchipamente,codEchipament As codEchipamente " & _
                     " FROM xxxEchipament WHERE ResursaNoua=1"
            ' Every new equipment is put into group code 1.
            utilDB.executeNonQuery(strSQL, cnn, tran)
        End If

        '*** Se verifica daca importul este de Fise sau contine si Echipamente
        If _tipImport = _tipImportFisiere.numaiFisele OrElse _tipImport = _tipImportFisiere.ambele Then
            'Se face insertia in tabela Fise tehnice
            strSQL = " INSERT INTO FisaTehnica (codColectie, codFisaTehnica, Denumire, " & _
            "            Parametrii, ParametriiPr, ParametriiProducator, " & _
            "            Specificatii, SpecificatiiPr, SpecificatiiProducator, " & _
            "            ConditiiG,ConditiiGPr,ConditiiGProducator," & _
            "            ConditiiS,ConditiiSPr,ConditiiSProducator, " & _
            "            Alte,AltePr,AlteProducator ) " & _
            " SELECT codColectie, codFisaTehnica, Denumire, " & _
            "            Parametrii, ParametriiPr, ParametriiProducator, " & _
            "            Specificatii, SpecificatiiPr, SpecificatiiProducator, " & _
            "            ConditiiG,ConditiiGPr,ConditiiGProducator," & _
            "            ConditiiS,ConditiiSPr,ConditiiSProducator, " & _
            "            Alte,AltePr,AlteProducator  " & _
            " FROM xxxFisaTehnica "
            ' All staged sheets are inserted with no lookup of existing sheets, so each import
            ' adds its sheets again under its own new collection.
            utilDB.executeNonQuery(strSQL, cnn, tran)
        End If

        If _tipImport = _tipImportFisiere.ambele Then
            'Se insereaza Link-urile dintre Fise Tehnice si Echipamente
            strSQL = " INSERT INTO Link_Echipamente_FisaTehnica (codEchipament,codFisaTehnica) " & _
            " SELECT xE.codEchipament,xE.codFisaTehnica " & _
            " FROM xxxEchipament xE LEFT JOIN Link_Echipamente_FisaTehnica L ON xE.codEchipament=L.codEchipament " & _
            " WHERE L.codEchipament Is NULL AND NOT xE.codFisaTehnica Is NULL"
            ' A link is added only for equipment that has a resolved sheet code and no row yet in
            ' Link_Echipamente_FisaTehnica.
            utilDB.executeNonQuery(strSQL, cnn, tran)
        End If

    End Sub

    ''' <summary>
    ''' Copies the imported records, existing and new equipment alike, into Echipament under the
    ''' staged codStructura, keeping each record's Pozitie.
    ''' </summary>
    Private Sub inserareDate_inObiect(ByRef cnn As System.Data.SqlClient.SqlConnection, _
                                      ByRef tran As System.Data.SqlClient.SqlTransaction, _
                                      ByVal param As Object)
        Dim strSQL As String = ""

        '*** Se verifica daca importul este de Echipamente sau contine si Fise
        If _tipImport = _tipImportFisiere.numaiEchipamente Then
            'Se face insertia in tabela Echipament
            strSQL = " INSERT INTO Echipament (codEchipament,codStructura,Pozitie,Simbol,Denumire,UM,Cantitate,Pret,Moneda,DataPret,codPartener,DenumirePartener, " & _
                     "                         Piese,TipValoarePiese,Transport,TipValoareTransport)" & _
                     " SELECT E.codEchipament, E.codStructura,E.Pozitie,E.Simbol,E.Denumire,E.UM,E.Cantitate,E.PretUnitar As Pret,'lei' As Moneda," & _
                            Utilitare.Optim.DataInString(Now) & " As DataPret," & _
                            "        E.codPartener As codPartener,E.Partener As DenumirePartener, " & _
                            "        0 As Piese,'lei' As TipValoarePiese,0 As Transport,'lei' As TipValoareTransport" & _
                     " FROM xxxEchipament E  "
            ' Equipment fields only: the price comes from the file, the price date is the import
            ' date, and piese and transport are zero.
            utilDB.executeNonQuery(strSQL, cnn, tran)
        ElseIf _tipImport = _tipImportFisiere.ambele Then
            'Se face insertia in tabela Echipament
            strSQL = " INSERT INTO Echipament (codEchipament,codStructura,Pozitie,Simbol,Denumire,UM,Cantitate,Pret,Moneda,DataPret,codPartener,DenumirePartener," & _
                     "            Piese,TipValoarePiese,Transport,TipValoareTransport,DenumireFisa," & _
            "             Parametrii, ParametriiPr, ParametriiProducator," & _
            "             Specificatii, SpecificatiiPr, SpecificatiiProducator," & _
            "             ConditiiG,ConditiiGPr,ConditiiGProducator," & _
            "            ConditiiS,ConditiiSPr,ConditiiSProducator," & _
            "             Alte,AltePr,AlteProducator)" & _
            "  SELECT E.codEchipament, E.codStructura,E.Pozitie,MAX(E.Simbol) As Simbol,MAX(E.Denumire) As Denumire,MAX(E.UM) As UM," & _
                    "MAX(E.Cantitate) As Cantitate,MAX(E.PretUnitar) As Pret," & _
                            "        'lei' As Moneda," & _
                            Utilitare.Optim.DataInString(Now) & " As DataPret," & _
                            "        MAX(E.codPartener) As codPartener,MAX(E.Partener) As DenumirePartener," & _
                            "        0 As Piese,'lei' As TipValoarePiese,0 As Transport,'lei' As TipValoareTransport," & _
                            "MAX(F.Denumire) As DenumireFisa," & _
            "             MAX(F.Parametrii) Parametrii, MAX(F.ParametriiPr) ParametriiPr, MAX(F.ParametriiProducator) ParametriiProducator," & _
            "             MAX(F.Specificatii) Specificatii, MAX(F.SpecificatiiPr) SpecificatiiPr, MAX(F.SpecificatiiProducator) SpecificatiiProducator," & _
            "             MAX(F.ConditiiG) ConditiiG,MAX(F.ConditiiGPr) ConditiiGPr,MAX(F.ConditiiGProducator) ConditiiGProducator," & _
            "            MAX(F.ConditiiS) ConditiiS,MAX(F.ConditiiSPr) ConditiiSPr,MAX(F.ConditiiSProducator) ConditiiSProducator," & _
            "             MAX(F.Alte) Alte,MAX(F.AltePr) AltePr,MAX(F.AlteProducator) AlteProducator" & _
                     " FROM xxxEchipament E LEFT JOIN xxxFisaTehnica F ON E.Denumire=F.DenumireEchipament" & _
                     " GROUP BY E.codEchipament, E.codStructura, E.Pozitie "
            ' The LEFT JOIN keeps equipment with no matching sheet, whose sheet fields stay NULL.
            ' Grouping by Pozitie, which is unique in xxxEchipament, gives one row per record. If
            ' several sheets share the equipment name, each MAX is taken per column, so fields can
            ' come from different sheets.
            Dim res As Integer = utilDB.executeNonQuery(strSQL, cnn, tran)
        End If

    End Sub


#End Region

#Region "Comun"
    ''' <summary>
    ''' Fixed-width column window: IndexInceput is the zero-based start passed to Substring and
    ''' Lungime the character count. The layout code chains windows as start + length + 1 to skip
    ''' one separator.
    ''' </summary>
    Public Class PozitieElement
        Private _indexInceput As Integer
        Private _lungime As Integer

        Public Property IndexInceput() As Integer
            Get
                IndexInceput = _indexInceput
            End Get
            Set(ByVal Value As Integer)
                _indexInceput = Value
            End Set
        End Property
        Public Property Lungime() As Integer
            Get
                Lungime = _lungime
            End Get
            Set(ByVal Value As Integer)
                _lungime = Value
            End Set
        End Property

        Public Sub New(ByVal incep As Integer, ByVal lung As Integer)
            _indexInceput = incep
            _lungime = lung
        End Sub
    End Class


    ''' <summary>
    ''' The integer values matter because item 4 of the parameter list is cast directly to this
    ''' enum.
    ''' </summary>
    Public Enum _tipImportFisiere
        numaiEchipamente = 0
        ambele = 1
        numaiFisele = 2
    End Enum

    ''' <summary>
    ''' Values are stored in the TipLinie column and used in Select filter strings; nedefinit must
    ''' stay -1, the value every row gets when it is read.
    ''' </summary>
    Public Enum _tipLinieEchipament
        nedefinit = -1
        antet = 0
        capTabel_l1 = 1
        capTabel_l2 = 2
        capTabel_l3 = 3
        capTabel_l4 = 4
        capTabel_l5 = 5
        capTabel_l6 = 6
        capTabel_l7 = 7
        ' Linie de demarcatie dintre antet si echipamente sau final de echipamente
        liniedemarcatie = 8
        'obiect 
        obiect = 9
        'listaechip 
        listaechip = 10
        ' Inceput echipament
        echipament_inceput = 11
        echipament_sfarsit = 12
        ' Inchidere tabel - uneori mai apare linie de jos
        incheiere = 13
    End Enum
    ''' <summary>
    ''' Stored as integers in TipLinie like the equipment types; preluareFiseTehnice filters out
    ''' nedefinit by its value -1.
    ''' </summary>
    Public Enum _tipLinieFisaTehnica
        nedefinit = -1
        antet = 0
        ' Linie unde avem denumirea fisei tehnice
        antetnumefisa = 1
        ' Linie unde avem denumirea echipamentului
        antetnumeechipament = 2
        ''' <summary>
        ''' Out of sequence at 21; line types are only ever compared for equality, so the gap has no
        ''' effect on classification.
        ''' </summary>
        antetnumeproducator = 21
        capTabel_l1 = 3
        capTabel_l2 = 4
        capTabel_l3 = 5
        capTabel_l4 = 6
        capTabel_l5 = 7
        capTabel_l6 = 8
        param1_continut = 9
        param1_sfarsit = 10
        param2_continut = 11
        param2_sfarsit = 12
        param3_continut = 13
        param3_sfarsit = 14
        param4_continut = 15
        param4_sfarsit = 16
        param5_continut = 17
        param5_sfarsit = 18
    End Enum

    ''' <summary>
    ''' Tip2 is the form containing the 'Obiect / Lista de Utilaje / Utilaj' heading, and tip1 is
    ''' any other form.
    ''' </summary>
    Public Enum _tipFisEchip
        tip1 = 1
        tip2 = 2
    End Enum
    ''' <summary>
    ''' Tip2 is chosen when a 'Producator:' label starts near the beginning of a line; it adds a
    ''' producer header line and changes the column windows.
    ''' </summary>
    Public Enum _tipFisFisa
        tip1 = 1
        tip2 = 2
    End Enum

#End Region

End Class
