' Imports equipment lists and technical sheets from fixed-width text reports into the SQL Server
' database, and the constructor does the whole job. Each report is read line by line into a
' staging DataTable. A small state machine then tags each line with a type, based on the previous
' line's type. Tagged lines are folded into Echipamente or FisaTehnica rows using column positions
' held in PozitieElement objects. Those rows are bulk-inserted into the temporary tables
' xxxEchipament and xxxFisaTehnica, where SQL updates assign codes, structures, partners and links
' before the data is copied into the catalog and the chosen structure; parsing must finish first,
' and the database phase runs in one transaction that is rolled back on any error.
Option Compare Text
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare
Imports DevizD.dsImportWinDev

''' <summary>
''' Holds the parse state that the reading phase hands to the database phase: the staging datasets,
''' running counters for list numbers and positions, and the column layouts found in the report
''' headers. Callers only construct it; apart from the nested PozitieElement there is no other
''' public member.
''' </summary>
Public Class clsImportEchipamenteFiseTehWinDev

#Region " Proprietati, Variabile, Tipuri de date "

    ''' <summary>
    ''' Expected to be an ArrayList. Index 0 is the equipment report path, 2 the technical-sheet
    ''' report path, 3 the codStructura of the target node and 4 the import mode as a
    ''' _tipImportFisiere value.
    ''' </summary>
    Private _param As Object
    ''' <summary>
    ''' Working dataset. While the equipment report is read, it is replaced at every new list.
    ''' Afterwards it is the last list's dataset, and it also collects the built Echipamente rows,
    ''' the sheet report lines and the FisaTehnica rows that are saved.
    ''' </summary>
    Private _dsImportWinDev As New dsImportWinDev
    ''' <summary>
    ''' One dsImportWinDev per list opened by a 'Formular F4' line, in file order. The tagging and
    ''' folding passes iterate it so each list is handled separately.
    ''' </summary>
    Private _arrListeEchipamente As New ArrayList
    ''' <summary>
    ''' Running list number written to each equipment row as codLista. It grows across all lists, so
    ''' together with _pozEchip it keeps the (codLista, Pozitie) primary key of xxxEchipament
    ''' unique.
    ''' </summary>
    Private _codLista As Integer = 0
    ''' <summary>
    ''' Position of an equipment inside its list. It is incremented for each built row and reset to
    ''' 0 when a list header with a different label appears.
    ''' </summary>
    Private _pozEchip As Integer = 0
    ''' <summary>
    ''' Running sheet number, incremented for each sheet name line and stored as Pozitie, which
    ''' later drives the numbering of codFisaTehnica.
    ''' </summary>
    Private _pozFisa As Integer = 0

    ''' <summary>
    ''' Column layouts of the equipment report. All of them are computed by proceseazaHeader from
    ''' the table header, and getInfoEchipament and the line classifier cut fixed-width slices with
    ''' them.
    ''' </summary>
    Private _tipListaEchip As PozitieElement
    Private _obiect As PozitieElement
    Private _simbolEchip As PozitieElement
    Private _denumireEchip As PozitieElement
    Private _umEchip As PozitieElement
    Private _cantitateEchip As PozitieElement
    Private _pretunitarEchip As PozitieElement
    Private _valoareEchip As PozitieElement
    Private _furnizorEchip As PozitieElement
    Private _fisatehnicaEchip As PozitieElement

    ''' <summary>
    ''' Import mode read from _param. It decides which files are parsed, which temporary tables are
    ''' filled and which inserts run.
    ''' </summary>
    Private _tipImport As _tipImportFisiere
    ''' <summary>
    ''' Report kind found from the label lines. For cumulatObiect and cumulatDeviz, the names taken
    ''' from the header labels are stored on each row and used for structure lookup and naming.
    ''' </summary>
    Private _tipFisEchip As _tipFisierEchipament

    'obiectAntet sau devizAntet pentru fiecare arrayList
    Private _denObiectAntet As String = ""
    ''' <summary>
    ''' Both names are overwritten only when a list contains the matching label line, so a list
    ''' without it keeps the name from the previous list.
    ''' </summary>
    Private _denDevizAntet As String = ""
    ''' <summary>
    ''' Fixed column layout of the technical-sheet tables, set in setareTipLinieFisierFiseTehnice.
    ''' </summary>
    Private _coloana1Fisa As PozitieElement
    Private _coloana2Fisa As PozitieElement
    Private _coloana3Fisa As PozitieElement

    ''' <summary>
    ''' The numeric values must match the integer stored at _param index 4, because MySetup casts
    ''' that element directly to this enum.
    ''' </summary>
    Public Enum _tipImportFisiere
        numaiEchipamente = 0
        ambele = 1
        numaiFisele = 2
    End Enum
    ''' <summary>
    ''' Chosen by getTipFisierEchipament: the default is cumulatInvestitie, a filled 'Obiectul: '
    ''' label gives cumulatObiect and a filled 'Categoria de lucrari: ' label gives cumulatDeviz.
    ''' </summary>
    Public Enum _tipFisierEchipament
        cumulatInvestitie = 1
        cumulatObiect = 2
        cumulatDeviz = 3
    End Enum

    ''' <summary>
    ''' States of the equipment line classifier. The values are stored in the TipLinie column and
    ''' later filtered by number in DataTable.Select, so changing a value affects both the tagging
    ''' and the filter.
    ''' </summary>
    Public Enum _tipLinieEchipament
        nedefinit = -1
        antet = 0
        capTabel_l1 = 1
        capTabel_l2 = 2
        capTabel_l3 = 3
        Obiect = 4
        tipListaEchip = 5
        echipament_inceput = 7
        echipament_continut = 8
        echipament_sfarsit = 9
        incheiere = 10
    End Enum
    ''' <summary>
    ''' States of the technical-sheet classifier. A sheet goes through header lines, a fixed
    ''' six-line table head, then five parameter blocks, each with content lines and one closing
    ''' line.
    ''' </summary>
    Public Enum _tipLinieFisaTehnica
        nedefinit = -1
        antet = 0
        antetnumefisa = 1
        antetnumeechipament = 2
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

#End Region ' Proprietati, Variabile, Tipuri de date 

#Region " Constructori "

    ''' <summary>
    ''' Performs the whole import during construction: parsing first, then the database phase. The
    ''' worker is used only for ReportProgress, which throws InvalidOperationException unless
    ''' WorkerReportsProgress is set on it.
    ''' </summary>
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal param As Object)
        _param = param
        MySetup(bgw)
    End Sub

#End Region ' Constructori 

#Region " Setup "

    Private Sub MySetup(ByRef bgw As System.ComponentModel.BackgroundWorker)
        ' Under Option Strict the boxed element is converted explicitly. A value outside 0 to 2
        ' passes the cast but matches no branch, so nothing is parsed and the database phase only
        ' drops the temporary tables and saves code 0.
        _tipImport = CType(CType(_param, ArrayList)(4), _tipImportFisiere)
        If _tipImport = _tipImportFisiere.numaiEchipamente OrElse _tipImport = _tipImportFisiere.ambele Then
            ' The equipment file must be parsed before the database phase, because
            ' importEchipamente_FiseTehnice reads the dataset rows that this fills.
            incarcaFisierEchipamenteInDataSet(CType(_param, ArrayList)(0).ToString)
        End If
        If _tipImport = _tipImportFisiere.numaiFisele OrElse _tipImport = _tipImportFisiere.ambele Then
            incarcaFisierFisetehniceInDataSet(CType(_param, ArrayList)(2).ToString)
        End If

        ' Runs after both parses, so the equipment and sheet rows are all in memory when the
        ' transaction starts.
        importEchipamente_FiseTehnice(bgw)
    End Sub

    ''' <summary>
    ''' The order matters. Lines must be read and split into lists, then the column positions found,
    ''' then every line tagged, and only then can tagged lines be folded into equipment rows.
    ''' </summary>
    Private Sub incarcaFisierEchipamenteInDataSet(ByVal caleFisier As String)
        citesteFisierEchipamenteWinDev(caleFisier)
        proceseazaHeader()
        setareTipLinieFisierEchipamente()
        preluareEchipamente()
    End Sub
    Private Sub citesteFisierEchipamenteWinDev(ByVal caleFisier As String)
        Dim reader As New System.IO.StreamReader(caleFisier)
        Dim s As String = ""
        _dsImportWinDev.FisierEchipamente.Clear()
        Dim count As Long = 0
        Dim nrListe As Integer = 0
        Dim adaugareDT As Boolean = False

        Do
            s = reader.ReadLine
            ' Drops blank lines, page breaks, dash rules, lines containing 'Sistem informatic
            ' proiectat', the column numbering row '5 = 3 X 4' and object totals. Only header,
            ' list and equipment lines therefore get positions.
            If s IsNot Nothing AndAlso s.Trim <> "" AndAlso s.IndexOf(vbFormFeed) = -1 AndAlso s.IndexOf("------------------------------------------") = -1 AndAlso s.IndexOf("Sistem informatic proiectat") = -1 AndAlso s.IndexOf("5 = 3 X 4") = -1 AndAlso s.IndexOf("TOTAL obie") = -1 Then
                ' The first 'Formular F4' line opens the first list and is kept as its first row,
                ' whatever else is on that line.
                If s.IndexOf("Formular F4") > -1 AndAlso nrListe = 0 Then
                    nrListe = nrListe + 1
                ElseIf s.IndexOf("Formular F4") > -1 AndAlso s.Replace("Formular F4", "").Trim.Length = 0 AndAlso nrListe > 0 Then
                    _arrListeEchipamente.Add(_dsImportWinDev)
                    _dsImportWinDev = New dsImportWinDev
                    nrListe = 1
                    adaugareDT = True
                    count = 0
                ElseIf s.IndexOf("Formular F4") > -1 AndAlso s.Replace("Formular F4", "").Trim.Length > 0 Then
                    Continue Do
                End If

                count = count + 1
                ' Each row is stored with a 1-based counter, the raw text and -1, which stays
                ' nedefinit until setareTipLinieFisierEchipamente tags the line.
                _dsImportWinDev.FisierEchipamente.AddFisierEchipamenteRow(CInt(count), s, -1)
                adaugareDT = False
            End If

        Loop Until s Is Nothing

        reader.Close()
        ' The flag is cleared after every stored row, so the list being built when the file ends
        ' is appended here.
        If Not adaugareDT Then _arrListeEchipamente.Add(_dsImportWinDev)
    End Sub
    ''' <summary>
    ''' Finds the first line containing ' ron ]' or ' lei ]' and treats the row right after it as
    ''' the table title. Columns are located from where 'Cod' and 'U/M' appear in that title, and
    ''' later columns are chained from U/M with fixed widths. Example: 'Cod' at 5 and 'U/M' at 90
    ''' give U/M at 85 (11 wide), quantity at 97, unit price at 112, value at 127, supplier at 141
    ''' (34 wide) and sheet at 176.
    ''' </summary>
    Private Sub proceseazaHeader()
        ' Only the rows of the dataset currently in _dsImportWinDev are searched, and the layout
        ' found there is applied to every list.
        For Each fisEch_row As dsImportWinDev.FisierEchipamenteRow In _dsImportWinDev.FisierEchipamente
            If fisEch_row.Linie.IndexOf(" ron ]") > -1 OrElse fisEch_row.Linie.IndexOf(" lei ]") > -1 Then
                Dim index As Integer = _dsImportWinDev.FisierEchipamente.Rows.IndexOf(fisEch_row)
                Dim fisEch_rowTitlu As dsImportWinDev.FisierEchipamenteRow = CType(_dsImportWinDev.FisierEchipamente.Rows(index + 1), dsImportWinDev.FisierEchipamenteRow)
                ' The object text is always read from column 30 on, regardless of the title line.
                _obiect = New PozitieElement(30, 70)
                _tipListaEchip = New PozitieElement(fisEch_rowTitlu.Linie.IndexOf("Cod"), 70)
                ' Symbol and name share the 'Cod' column start. On an equipment's first line that
                ' slice holds the symbol; on its continuation lines it holds name text.
                _simbolEchip = New PozitieElement(fisEch_rowTitlu.Linie.IndexOf("Cod"), 7)
                _denumireEchip = New PozitieElement(fisEch_rowTitlu.Linie.IndexOf("Cod"), 70)
                _umEchip = New PozitieElement(fisEch_rowTitlu.Linie.IndexOf("U/M") - 5, 11)
                _cantitateEchip = New PozitieElement(_umEchip.IndexInceput + _umEchip.Lungime + 1, 14)
                _pretunitarEchip = New PozitieElement(_cantitateEchip.IndexInceput + _cantitateEchip.Lungime + 1, 14)
                _valoareEchip = New PozitieElement(_pretunitarEchip.IndexInceput + _pretunitarEchip.Lungime + 1, 14)
                ' The supplier column starts right after the value column with no one-character
                ' gap, unlike the other chained columns.
                _furnizorEchip = New PozitieElement(_valoareEchip.IndexInceput + _valoareEchip.Lungime, 34)
                _fisatehnicaEchip = New PozitieElement(_furnizorEchip.IndexInceput + _furnizorEchip.Lungime + 1, 11)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Tags each stored line with a _tipLinieEchipament, feeding each line's result back in as the
    ''' previous state for the next line. The state restarts at nedefinit for every list.
    ''' </summary>
    Private Sub setareTipLinieFisierEchipamente()
        Dim tip As _tipLinieEchipament = _tipLinieEchipament.nedefinit
        Dim count As Long = -1
        Dim codLista As Long = -1
        ' _tipFisEchip is set again for each list, so the later steps see the kind found for the
        ' last list.
        For Each dsImportEch As dsImportWinDev In _arrListeEchipamente
            'determenare tip fisier cumulat -> obiect sau deviz ... orice linie cod de element + den obiect sau + den deviz
            _tipFisEchip = getTipFisierEchipament(dsImportEch.FisierEchipamente)

            tip = _tipLinieEchipament.nedefinit
            ' Rows are visited in insertion order, which equals Pozitie order, so the state
            ' machine sees lines as they appear in the file.
            For Each linieRow As DataRow In dsImportEch.FisierEchipamente.Rows
                Dim tipLinie As _tipLinieEchipament = getTipLinieEchipament(linieRow, tip)
                linieRow("TipLinie") = tipLinie
                tip = tipLinie
            Next
        Next
    End Sub
    ''' <summary>
    ''' Folds tagged lines into equipment rows. The lines of one equipment are buffered in arrLinii,
    ''' and the buffer becomes a row whenever an object line, list header or new equipment start
    ''' appears, and once more at the end of each list. Object lines set the current partner text
    ''' and list headers set the list label; both are copied onto the rows built after them.
    ''' </summary>
    Private Sub preluareEchipamente()
        Dim linie As String = ""
        Dim codListaEchip As String = ""
        Dim denListaEchip As String = ""
        Dim partener As String = ""
        Dim denEchip As String = ""
        Dim arrLinii As ArrayList = New ArrayList
        'obiectAntet sau devizAntet pentru fiecare arrayList
        For Each dsEch As dsImportWinDev In _arrListeEchipamente
            ' Header names are refreshed per list only for object and deviz reports; for
            ' investment reports they keep their earlier values.
            If _tipFisEchip = _tipFisierEchipament.cumulatObiect OrElse _tipFisEchip = _tipFisierEchipament.cumulatDeviz Then
                getDenumireObiectDevizAntet(dsEch.FisierEchipamente)
            End If

            ' Fetches only the four line kinds that carry data, sorted by Pozitie; header, closing
            ' and unknown lines are ignored.
            For Each linieRow As DataRow In dsEch.FisierEchipamente.Select("TipLinie=" & CType(_tipLinieEchipament.Obiect, Integer) & " OR TipLinie=" & CType(_tipLinieEchipament.tipListaEchip, Integer) & " OR TipLinie=" & CType(_tipLinieEchipament.echipament_inceput, Integer) & " OR TipLinie=" & CType(_tipLinieEchipament.echipament_continut, Integer), "Pozitie")
                Dim tipLinie As Integer = CType(linieRow("TipLinie"), Integer)
                If tipLinie = _tipLinieEchipament.Obiect Then
                    ' Flushing before the new partner is read makes the pending equipment keep the
                    ' partner of its own block.
                    If arrLinii.Count > 0 Then
                        Dim infoEch As dsImportWinDev.EchipamenteRow = getInfoEchipament(arrLinii, codListaEchip, partener, _denObiectAntet, _denDevizAntet)
                        _dsImportWinDev.Echipamente.AddEchipamenteRow(infoEch)
                        arrLinii = New ArrayList
                    End If
                    ' Everything from column 30 on is taken as the object text; a line shorter
                    ' than 30 characters makes Substring throw.
                    partener = linieRow("Linie").ToString.Substring(_obiect.IndexInceput).Trim
                ElseIf tipLinie = _tipLinieEchipament.tipListaEchip Then
                    ' Flushed before _codLista changes, so the buffered equipment keeps the
                    ' previous list number.
                    If arrLinii.Count > 0 Then
                        Dim infoEch As dsImportWinDev.EchipamenteRow = getInfoEchipament(arrLinii, codListaEchip, partener, _denObiectAntet, _denDevizAntet)
                        _dsImportWinDev.Echipamente.AddEchipamenteRow(infoEch)
                        arrLinii = New ArrayList
                    End If

                    _codLista = _codLista + 1
                    ' Example: with partner 'Cladire' and header text 'a) Utilaje' from the Cod
                    ' column, the label becomes 'Utilaje - Cladire'. Every 'a)', 'b)' and 'c)' in
                    ' the text is removed, not only the leading one.
                    codListaEchip = linieRow("Linie").ToString.Substring(_tipListaEchip.IndexInceput).Trim
                    codListaEchip = codListaEchip.Replace("a)", "").Replace("b)", "").Replace("c)", "").Trim
                    codListaEchip = codListaEchip & " - " & partener
                    ' Under Option Compare Text this inequality ignores case, so labels that
                    ' differ only in case keep the running position.
                    If denListaEchip <> codListaEchip Then
                        denListaEchip = codListaEchip
                        _pozEchip = 0
                    End If
                ElseIf tipLinie = _tipLinieEchipament.echipament_inceput Then
                    ' A new equipment start closes the previous equipment, and its own line then
                    ' opens the new buffer.
                    If arrLinii.Count > 0 Then
                        Dim infoEch As dsImportWinDev.EchipamenteRow = getInfoEchipament(arrLinii, codListaEchip, partener, _denObiectAntet, _denDevizAntet)
                        _dsImportWinDev.Echipamente.AddEchipamenteRow(infoEch)
                        arrLinii = New ArrayList
                    End If
                    linie = linieRow("Linie").ToString
                    arrLinii.Add(linie)
                ElseIf tipLinie = _tipLinieEchipament.echipament_continut Then
                    linie = linieRow("Linie").ToString
                    arrLinii.Add(linie)
                End If
            Next
            ' Flushes the last equipment of each list so that it is not carried into the next
            ' dataset's loop.
            If arrLinii.Count > 0 Then
                Dim infoEch As dsImportWinDev.EchipamenteRow = getInfoEchipament(arrLinii, codListaEchip, partener, _denObiectAntet, _denDevizAntet)
                _dsImportWinDev.Echipamente.AddEchipamenteRow(infoEch)
                arrLinii = New ArrayList
            End If
        Next
    End Sub
    ''' <summary>
    ''' Stores the name from 'Obiectul: ' lines (column 20 on) and from 'Categoria de lucrari: '
    ''' lines (column 32 on); the last matching line in the list wins. Such lines must be at least
    ''' that long or Substring throws.
    ''' </summary>
    Private Sub getDenumireObiectDevizAntet(ByVal dtListaEchip As dsImportWinDev.FisierEchipamenteDataTable)
        If _tipFisEchip = _tipFisierEchipament.cumulatObiect OrElse _tipFisEchip = _tipFisierEchipament.cumulatDeviz Then
            For Each linieRow As DataRow In dtListaEchip.Rows
                Dim linie As String = linieRow("Linie").ToString
                If linie.IndexOf("Obiectul: ") > -1 Then
                    _denObiectAntet = linie.Substring(20).Trim
                ElseIf linie.IndexOf("Categoria de lucrari: ") > -1 Then
                    _denDevizAntet = linie.Substring(32).Trim
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' A filled 'Categoria de lucrari: ' line returns cumulatDeviz at once. A filled 'Obiectul: '
    ''' line only sets cumulatObiect and the scan goes on. Labels with nothing after them are
    ''' ignored, and with no label the result is cumulatInvestitie.
    ''' </summary>
    Private Function getTipFisierEchipament(ByVal dtListaEchip As dsImportWinDev.FisierEchipamenteDataTable) As _tipFisierEchipament
        Dim tip As _tipFisierEchipament = _tipFisierEchipament.cumulatInvestitie
        For Each linieRow As DataRow In dtListaEchip.Rows
            Dim linie As String = linieRow("Linie").ToString
            If linie.IndexOf("Obiectul: ") > -1 Then
                If linie.Replace("Obiectul: ", "").Trim.Length > 0 Then
                    tip = _tipFisierEchipament.cumulatObiect
                End If
            ElseIf linie.IndexOf("Categoria de lucrari: ") > -1 Then
                If linie.Replace("Categoria de lucrari: ", "").Trim.Length > 0 Then
                    tip = _tipFisierEchipament.cumulatDeviz
                    Exit For
                End If
            End If
        Next
        Return tip
    End Function
    ''' <summary>
    ''' Decides a line's type from the previous line's type and the line text. Header states advance
    ''' on fixed markers. Data lines are recognised by counting decimal separators, because the
    ''' quantity, price and value columns are fixed-width numbers.
    ''' </summary>
    Private Function getTipLinieEchipament(ByVal linieRow As DataRow, ByVal tipLinieAnterior As _tipLinieEchipament) As _tipLinieEchipament
        Dim linie As String = linieRow("Linie").ToString
        Select Case tipLinieAnterior
            Case _tipLinieEchipament.nedefinit
                If linie.IndexOf("Formular F4") > -1 Then
                    Return _tipLinieEchipament.antet
                Else
                    Return _tipLinieEchipament.nedefinit
                End If
            Case _tipLinieEchipament.antet
                ' The header ends at the first line holding both 'Nr.' and 'Cod', the first row of
                ' the table head; the line after it is always taken as the second head row.
                If linie.IndexOf("Nr.") > -1 AndAlso linie.IndexOf("Cod") > -1 Then
                    Return _tipLinieEchipament.capTabel_l1
                Else
                    Return _tipLinieEchipament.antet
                End If
            Case _tipLinieEchipament.capTabel_l1
                Return _tipLinieEchipament.capTabel_l2
            Case _tipLinieEchipament.capTabel_l2
                ' 'Obiect ' at exactly column 13 marks an object line. A list header is recognised
                ' by ' a) ', ' b) ' or ' c) ' anywhere on the line.
                If linie.IndexOf("Obiect ") = 13 Then
                    Return _tipLinieEchipament.Obiect
                ElseIf linie.IndexOf(" a) ") > -1 OrElse linie.IndexOf(" b) ") > -1 OrElse linie.IndexOf(" c) ") > -1 Then
                    Return _tipLinieEchipament.tipListaEchip
                Else
                    Return _tipLinieEchipament.nedefinit
                End If
            Case _tipLinieEchipament.Obiect
                If linie.IndexOf(" a) ") > -1 OrElse linie.IndexOf(" b) ") > -1 OrElse linie.IndexOf(" c) ") > -1 Then
                    Return _tipLinieEchipament.tipListaEchip
                Else
                    Return _tipLinieEchipament.nedefinit
                End If
            Case _tipLinieEchipament.tipListaEchip
                ' A first equipment line needs at least four pieces when split on ',' or '.', with
                ' pieces 1 and 2 within 3 characters of each other in length. Example: quantity,
                ' price and value cells of equal width, each ending in ',00', split into pieces of
                ' equal length, since each piece runs from one decimal separator to the next.
                If (linie.Split(","c).Length >= 4 AndAlso Math.Abs(linie.Split(","c)(1).Length - linie.Split(","c)(2).Length) <= 3) OrElse (linie.Split("."c).Length >= 4 AndAlso Math.Abs(linie.Split("."c)(1).Length - linie.Split("."c)(2).Length) <= 3) Then
                    Return _tipLinieEchipament.echipament_inceput
                End If
            Case _tipLinieEchipament.echipament_inceput
                ' After a first line, the next line is a continuation when it has fewer than four
                ' pieces on both splits. It is also a continuation when its fourth piece begins
                ' left of the value column or right of the supplier column start.
                If (linie.Split(","c).Length < 4 AndAlso linie.Split("."c).Length < 4) OrElse ((linie.Split(","c).Length >= 4 AndAlso linie.IndexOf(linie.Split(","c)(3)) < _valoareEchip.IndexInceput) OrElse (linie.Split("."c).Length >= 4 AndAlso linie.IndexOf(linie.Split("."c)(3)) < _valoareEchip.IndexInceput)) OrElse ((linie.Split(","c).Length >= 4 AndAlso linie.IndexOf(linie.Split(","c)(3)) > _furnizorEchip.IndexInceput) OrElse (linie.Split("."c).Length >= 4 AndAlso linie.IndexOf(linie.Split("."c)(3)) > _furnizorEchip.IndexInceput)) Then
                    Return _tipLinieEchipament.echipament_continut
                End If
            Case _tipLinieEchipament.echipament_continut
                ' 'Total P:' anywhere but at the very start closes the list, and incheiere is then
                ' kept for every remaining line of that list.
                If linie.IndexOf("Total P:") > 0 Then
                    Return _tipLinieEchipament.incheiere
                ElseIf (linie.Split(","c).Length >= 4 AndAlso Math.Abs(linie.Split(","c)(1).Length - linie.Split(","c)(2).Length) <= 3) OrElse (linie.Split("."c).Length >= 4 AndAlso Math.Abs(linie.Split("."c)(1).Length - linie.Split("."c)(2).Length) <= 3) Then
                    Return _tipLinieEchipament.echipament_inceput
                ElseIf linie.IndexOf("Obiect ") = 13 Then
                    Return _tipLinieEchipament.Obiect
                ElseIf linie.IndexOf(" a) ") > -1 OrElse linie.IndexOf(" b) ") > -1 OrElse linie.IndexOf(" c) ") > -1 Then
                    Return _tipLinieEchipament.tipListaEchip
                ElseIf linie.Split(","c).Length >= 4 OrElse linie.Split("."c).Length >= 4 Then

                Else
                    ' Lines with fewer separators and no marker are treated as more text of the
                    ' current equipment.
                    Return _tipLinieEchipament.echipament_continut
                End If
            Case _tipLinieEchipament.incheiere
                Return _tipLinieEchipament.incheiere
            Case Else
                Return _tipLinieEchipament.nedefinit
        End Select
    End Function
    ''' <summary>
    ''' Builds one equipment row from its buffered lines. Symbol, unit, quantity, price and supplier
    ''' come from the first line. The name is joined from the Cod-column slices of the following
    ''' lines, and the sheet text from the sheet column of every line. The row is created but not
    ''' added; callers add it to _dsImportWinDev.Echipamente.
    ''' </summary>
    Private Function getInfoEchipament(ByVal arrLinii As ArrayList, ByVal tipListaEchip As String, ByVal denStructura As String, ByVal denObiectAntet As String, ByVal denDevizAntet As String) As dsImportWinDev.EchipamenteRow
        Dim linie As DataRow = _dsImportWinDev.Echipamente.NewRow
        Dim s As String = arrLinii.Item(0).ToString
        ' The counter moves before it is used, so positions inside a list start at 1.
        _pozEchip = _pozEchip + 1
        linie("codLista") = _codLista
        linie("Pozitie") = _pozEchip
        ' These fixed-length slices need the first line to reach at least the end of the unit
        ' price column, or Substring throws.
        Dim simbol As String = Optim.getStringValue(s.Substring(_simbolEchip.IndexInceput, _simbolEchip.Lungime).Trim)
        linie("Simbol") = simbol
        Dim um As String = Optim.getStringValue(s.Substring(_umEchip.IndexInceput, _umEchip.Lungime).Trim)
        ' An empty unit becomes 'BUC', and dots are then removed, so 'buc.' is stored as 'buc'.
        If um = "" Then um = "BUC"
        linie("UM") = um.Replace(".", "")
        linie("Cantitate") = Optim.getDecimalValue(Optim.FormatareNumarComplexa(s.Substring(_cantitateEchip.IndexInceput, _cantitateEchip.Lungime).Trim))
        linie("PretUnitar") = Optim.getDecimalValue(Optim.FormatareNumarComplexa(s.Substring(_pretunitarEchip.IndexInceput, _pretunitarEchip.Lungime).Trim))
        ' The value is recomputed rather than read from the value column: quantity 2 and unit
        ' price 150.50 give 301.00.
        linie("Valoare") = CType(linie("Cantitate"), Decimal) * CType(linie("PretUnitar"), Decimal)
        Dim furnizor As String = ""
        ' The supplier slice is cut only as far as the line reaches: the full width if the line is
        ' long enough, the tail if the line ends inside the column, otherwise nothing, which
        ' becomes 'Depozit'.
        If s.Length >= _furnizorEchip.IndexInceput + _furnizorEchip.Lungime Then
            furnizor = Optim.getStringValue(s.Substring(_furnizorEchip.IndexInceput, _furnizorEchip.Lungime).Trim)
        ElseIf s.Length >= _furnizorEchip.IndexInceput Then
            furnizor = Optim.getStringValue(s.Substring(_furnizorEchip.IndexInceput).Trim)
        End If
        If furnizor = "" Then furnizor = "Depozit"
        linie("Partener") = furnizor
        Dim denumire As String = ""
        Dim fisaTehnica As String = ""
        Dim contor As Integer = 0
        ' contor skips the first line for the name, because that line's Cod-column slice holds the
        ' symbol.
        For Each s2 As String In arrLinii
            contor = contor + 1
            If s2.Length >= _denumireEchip.IndexInceput + _denumireEchip.Lungime AndAlso contor > 1 Then
                denumire = denumire & " " & Optim.getStringValue(s2.Substring(_denumireEchip.IndexInceput, _denumireEchip.Lungime).Trim)
            ElseIf contor > 1 Then
                ' A continuation line shorter than the full name width contributes everything
                ' after the Cod column start.
                denumire = denumire & " " & Optim.getStringValue(s2.Substring(_denumireEchip.IndexInceput).Trim)
            End If
            ' Sheet text is collected from every buffered line, the first one included, and joined
            ' with spaces.
            If s2.Length >= _fisatehnicaEchip.IndexInceput Then
                fisaTehnica = fisaTehnica & " " & Optim.getStringValue(s2.Substring(_fisatehnicaEchip.IndexInceput).Trim)
            End If
        Next
        linie("Denumire") = denumire.Trim
        linie("FisaTehnica") = fisaTehnica.Trim
        linie("TipEchipament") = tipListaEchip
        linie("DenumireStructura") = denStructura
        linie("DenumireObiectAntet") = denObiectAntet
        linie("DenumireDevizAntet") = denDevizAntet
        Return CType(linie, dsImportWinDev.EchipamenteRow)
    End Function

    ''' <summary>
    ''' Follows the same read, tag and fold order as the equipment file, but the sheet file is
    ''' handled as a single block of lines in _dsImportWinDev.
    ''' </summary>
    Private Sub incarcaFisierFisetehniceInDataSet(ByVal caleFisier As String)
        citesteFisierFiseTehniceWinDev(caleFisier)
        setareTipLinieFisierFiseTehnice()
        preluareFiseTehnice()

    End Sub
    Private Sub citesteFisierFiseTehniceWinDev(ByVal caleFisier As String)
        Dim reader As New System.IO.StreamReader(caleFisier)
        Dim s As String = ""
        _dsImportWinDev.FisierFiseTehnice.Clear()
        Dim count As Long = 0
        Do
            s = reader.ReadLine
            ' Only blank lines and page breaks are dropped here; dash rules are kept because the
            ' classifier uses them as block markers.
            If s IsNot Nothing AndAlso s.Trim <> "" AndAlso s.IndexOf(vbFormFeed) = -1 Then
                count = count + 1
                _dsImportWinDev.FisierFiseTehnice.AddFisierFiseTehniceRow(CInt(count), s, -1)
            End If
        Loop Until s Is Nothing
        reader.Close()
    End Sub
    ''' <summary>
    ''' Sets the sheet column layout and tags every line, each line's type chaining from the
    ''' previous one.
    ''' </summary>
    Private Sub setareTipLinieFisierFiseTehnice()
        Dim tip As _tipLinieFisaTehnica = _tipLinieFisaTehnica.nedefinit
        Dim count As Long = -1
        Dim codLista As Long = -1

        ' Three fixed columns: 9 to 65 (57 wide), 67 to 130 (64 wide) and 132 to 150 (19 wide),
        ' each starting one character after the previous end to skip a separator. Parameter lines
        ' must therefore be at least 151 characters long for the slices taken in
        ' getInfoFisaTehnica.
        _coloana1Fisa = New PozitieElement(9, 57)
        _coloana2Fisa = New PozitieElement(_coloana1Fisa.IndexInceput + _coloana1Fisa.Lungime + 1, 64)
        _coloana3Fisa = New PozitieElement(_coloana2Fisa.IndexInceput + _coloana2Fisa.Lungime + 1, 19)

        For Each linieRow As DataRow In _dsImportWinDev.FisierFiseTehnice.Rows
            Dim tipLinie As _tipLinieFisaTehnica = getTipLinieFisaTehnica(linieRow, tip)
            linieRow("TipLinie") = tipLinie
            tip = tipLinie
        Next
    End Sub
    ''' <summary>
    ''' Pairs each sheet name line with the next closing line of block 5 and builds one FisaTehnica
    ''' row from the lines between them. If a sheet has no name line, the start position of the
    ''' previous sheet, or 0 before the first sheet, is used.
    ''' </summary>
    Private Sub preluareFiseTehnice()
        Dim codCol As Long = CType(CType(_param, ArrayList)(3).ToString, Long)
        Dim pozInceputFisa As Integer
        ' All tagged lines are fetched in Pozitie order, and the nedefinit lines between sheets
        ' are skipped.
        For Each linieRow As DataRow In _dsImportWinDev.FisierFiseTehnice.Select("TipLinie<>" & CType(_tipLinieFisaTehnica.nedefinit, String), "Pozitie")
            If CType(linieRow("TipLinie"), Integer) = _tipLinieFisaTehnica.antetnumefisa Then
                pozInceputFisa = CType(linieRow("Pozitie"), Integer)
            ElseIf CType(linieRow("TipLinie"), Integer) = _tipLinieFisaTehnica.param5_sfarsit Then
                Dim infoFiseTeh As dsImportWinDev.FisaTehnicaRow = getInfoFisaTehnica(pozInceputFisa, CType(linieRow("Pozitie"), Integer))
                _dsImportWinDev.FisaTehnica.AddFisaTehnicaRow(infoFiseTeh)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sheet line classifier. After 'FORMULAR F5', header lines are scanned for the sheet name, the
    ''' equipment name or the first table rule. Then come six table-head lines and five parameter
    ''' blocks: the first four end at a line starting with '  |-----|' and the fifth at a long dash
    ''' rule. After that the state returns to nedefinit until the next 'FORMULAR F5'.
    ''' </summary>
    Private Function getTipLinieFisaTehnica(ByVal linieRow As DataRow, ByVal tipLinieAnterior As _tipLinieFisaTehnica) As _tipLinieFisaTehnica
        Dim linie As String = linieRow("Linie").ToString
        Select Case tipLinieAnterior
            Case _tipLinieFisaTehnica.nedefinit
                If linie.IndexOf("FORMULAR F5") = -1 Then
                    Return _tipLinieFisaTehnica.nedefinit
                Else
                    Return _tipLinieFisaTehnica.antet
                End If
            Case _tipLinieFisaTehnica.antet
                If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                    Return _tipLinieFisaTehnica.capTabel_l1
                ElseIf linie.IndexOf("                                                        ") = 0 AndAlso linie.Substring(56, 1).Trim <> "" Then
                    Return _tipLinieFisaTehnica.antetnumefisa
                ElseIf linie.IndexOf("  Utilajul , Echipamentul tehnologic:") = 0 Then
                    Return _tipLinieFisaTehnica.antetnumeechipament
                Else
                    Return _tipLinieFisaTehnica.antet
                End If
            Case _tipLinieFisaTehnica.antetnumefisa
                ' The line after the sheet name is always taken as the equipment name line,
                ' whatever it holds.
                Return _tipLinieFisaTehnica.antetnumeechipament
            Case _tipLinieFisaTehnica.antetnumeechipament
                ' The line after the equipment name always starts the six-line table head, which
                ' leads into the first parameter block.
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
                ' A closing line is a single line; the line after it always opens the next block.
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
                If linie.IndexOf("------------------------------------------------------------------------------------------------------------------------------------------------------") > -1 Then
                    Return _tipLinieFisaTehnica.param5_sfarsit
                Else
                    Return _tipLinieFisaTehnica.param5_continut
                End If
            Case _tipLinieFisaTehnica.param5_sfarsit
                ' There is one final closing line per sheet, after which the classifier waits for
                ' the next header.
                Return _tipLinieFisaTehnica.nedefinit
            Case Else
                Return _tipLinieFisaTehnica.nedefinit
        End Select
    End Function
    ''' <summary>
    ''' Collects one sheet. The name line sets Pozitie and Denumire. Each block's content lines are
    ''' sliced into three columns and appended, and the block's closing line writes the three texts
    ''' into that block's fields, strips the block heading from the first column and clears the
    ''' buffers.
    ''' </summary>
    Private Function getInfoFisaTehnica(ByVal pozInceput As Integer, ByVal pozSfarsit As Integer) As dsImportWinDev.FisaTehnicaRow
        'Linii facute cu PozitieElement(Index, Lungime)
        Dim fiseTeh As DataRow = _dsImportWinDev.FisaTehnica.NewRow

        Dim denFisa As String = ""
        Dim param As String = ""
        Dim paramPr As String = ""
        Dim paramPro As String = ""
        ' The Pozitie range is inclusive at both ends, so the name line and the final closing line
        ' are both processed.
        For Each rowFL As DataRow In _dsImportWinDev.FisierFiseTehnice.Select("Pozitie>=" & pozInceput & " AND Pozitie<=" & pozSfarsit, "Pozitie")
            Select Case CType(rowFL("TipLinie"), _tipLinieFisaTehnica)
                Case _tipLinieFisaTehnica.antetnumefisa
                    denFisa = CType(rowFL("Linie").ToString.Trim, String)
                    ' _pozFisa grows across all sheets, so each sheet gets its own Pozitie;
                    ' setCodResursa_xxxFisaTehnica joins rows back on it after numbering.
                    _pozFisa = _pozFisa + 1
                    fiseTeh("Pozitie") = _pozFisa
                    fiseTeh("Denumire") = denFisa
                Case _tipLinieFisaTehnica.antetnumeechipament
                    denFisa = CType(rowFL("Linie").ToString.Trim, String)
                    denFisa = denFisa.Replace("Utilajul , Echipamentul tehnologic:", "").Trim
                    ' A leading number token is dropped, so '12 Pompa centrifuga' becomes 'Pompa
                    ' centrifuga'. This name is later compared by SQL equality with equipment
                    ' names.
                    If denFisa <> "" AndAlso denFisa.IndexOf(" ") > -1 AndAlso IsNumeric(denFisa.Substring(0, denFisa.IndexOf(" "))) Then denFisa = denFisa.Substring(denFisa.IndexOf(" ") + 1)
                    fiseTeh("DenumireEchipament") = denFisa
                Case _tipLinieFisaTehnica.param1_continut
                    ' Each slice is trimmed before it is appended, so text continued on the next
                    ' line is joined with no space between the parts.
                    param = param & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime), String)).Trim
                    paramPr = paramPr & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime), String)).Trim
                    paramPro = paramPro & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime), String)).Trim
                Case _tipLinieFisaTehnica.param1_sfarsit
                    fiseTeh("Parametrii") = CType(param.Replace("Parametrii tehnici si functionali", "").Trim, String)
                    fiseTeh("ParametriiPr") = paramPr.Trim
                    fiseTeh("ParametriiProducator") = paramPro.Trim
                    param = ""
                    paramPr = ""
                    paramPro = ""
                Case _tipLinieFisaTehnica.param2_continut
                    param = param & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime), String)).Trim
                    paramPr = paramPr & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime), String)).Trim
                    paramPro = paramPro & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime), String)).Trim
                Case _tipLinieFisaTehnica.param2_sfarsit
                    ' The block 2 heading spans two lines, so both heading parts are removed.
                    param = param.Replace("Specificatii de performanta si conditii privind", "").Trim
                    fiseTeh("Specificatii") = CType(param.Replace("siguranta in exploatare", "").Trim, String)
                    fiseTeh("SpecificatiiPr") = paramPr.Trim
                    fiseTeh("SpecificatiiProducator") = paramPro.Trim
                    param = ""
                    paramPr = ""
                    paramPro = ""
                Case _tipLinieFisaTehnica.param3_continut
                    param = param & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime), String)).Trim
                    paramPr = paramPr & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime), String)).Trim
                    paramPro = paramPro & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime), String)).Trim
                Case _tipLinieFisaTehnica.param3_sfarsit
                    ' Block 3 fills the ConditiiS fields and block 4 fills the ConditiiG fields.
                    fiseTeh("ConditiiS") = CType(param.Replace("Conditii privind conformitatea cu standarde relevante", "").Trim, String)
                    fiseTeh("ConditiiSPr") = paramPr.Trim
                    fiseTeh("ConditiiSProducator") = paramPro.Trim
                    param = ""
                    paramPr = ""
                    paramPro = ""
                Case _tipLinieFisaTehnica.param4_continut
                    param = param & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime), String)).Trim
                    paramPr = paramPr & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime), String)).Trim
                    paramPro = paramPro & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime), String)).Trim
                Case _tipLinieFisaTehnica.param4_sfarsit
                    fiseTeh("ConditiiG") = CType(param.Replace("Conditii de garantie si postgarantie", "").Trim, String)
                    fiseTeh("ConditiiGPr") = paramPr.Trim
                    fiseTeh("ConditiiGProducator") = paramPro.Trim
                    param = ""
                    paramPr = ""
                    paramPro = ""
                Case _tipLinieFisaTehnica.param5_continut
                    param = param & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana1Fisa.IndexInceput, _coloana1Fisa.Lungime), String)).Trim
                    paramPr = paramPr & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana2Fisa.IndexInceput, _coloana2Fisa.Lungime), String)).Trim
                    paramPro = paramPro & Optim.getStringValue(CType(rowFL("Linie").ToString.Substring(_coloana3Fisa.IndexInceput, _coloana3Fisa.Lungime), String)).Trim
                Case _tipLinieFisaTehnica.param5_sfarsit
                    fiseTeh("Alte") = CType(param.Replace("Alte conditii cu caracter tehnic", "").Trim, String)
                    fiseTeh("AltePr") = paramPr.Trim
                    fiseTeh("AlteProducator") = paramPro.Trim
                    param = ""
                    paramPr = ""
                    paramPro = ""
            End Select
        Next

        Return CType(fiseTeh, dsImportWinDev.FisaTehnicaRow)
    End Function
    ''' <summary>
    ''' Runs the database phase in one transaction on a new connection. Equipment rows are staged
    ''' and coded first, then sheets, whose numbering receives the last code from the equipment
    ''' step. Links, catalog inserts and structure inserts follow. The temporary tables are dropped
    ''' and the last code saved before commit; any exception rolls back every step, reports
    ''' 'Intrerupt...' and shows an error box.
    ''' </summary>
    Private Sub importEchipamente_FiseTehnice(ByRef bgw As System.ComponentModel.BackgroundWorker)
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand = cnn.CreateCommand
        cnn.Open()
        Dim tran As SqlTransaction = cnn.BeginTransaction

        Dim ultimulCodFisaTeh As Long = 0
        Try
            If _tipImport = _tipImportFisiere.numaiEchipamente OrElse _tipImport = _tipImportFisiere.ambele Then
                bgw.ReportProgress(1, New Class_Param_Progress(5, 1, "Transfer datele in tabela temporara..."))
                salvareEchipamenteInDB(cnn, tran, _param)
                bgw.ReportProgress(1, New Class_Param_Progress(5, 2, "Generare coduri pt Echipamentele noi..."))
                ' Returns the last code taken from the shared sequence in unique-code mode, and 0
                ' otherwise.
                ultimulCodFisaTeh = setCodResursa_xxxEchipament(cnn, tran)
            End If
            If _tipImport = _tipImportFisiere.numaiFisele OrElse _tipImport = _tipImportFisiere.ambele Then
                bgw.ReportProgress(1, New Class_Param_Progress(5, 1, "Transfer datele in tabela temporara..."))
                salvareFiseInDB(cnn, tran, _param)
                bgw.ReportProgress(1, New Class_Param_Progress(5, 2, "Generare coduri pt Echipamentele noi..."))
                ' Receives the equipment step's last code, so in unique-code mode the larger of
                ' the two is kept.
                ultimulCodFisaTeh = setCodResursa_xxxFisaTehnica(cnn, tran, ultimulCodFisaTeh)
            End If
            If _tipImport = _tipImportFisiere.ambele Then
                bgw.ReportProgress(1, New Class_Param_Progress(5, 3, "Asocierea intre Echipamentele si FiseTehnice..."))
                ' Runs only in mode ambele, because it joins both temporary tables.
                setLinkEchipamenteFisaTehnica(cnn, tran)
            End If

            bgw.ReportProgress(1, New Class_Param_Progress(5, 4, "Inserare date in surse..."))
            inserareDate_inSurse(cnn, tran, _param)

            bgw.ReportProgress(1, New Class_Param_Progress(5, 5, "Inserare date in obiectul selectat..."))
            inserareDate_inObiect(cnn, tran, _param)

            ' Drop failures are ignored, for example when the mode did not create that table.
            Try
                Dim sSQL As String = "DROP TABLE xxxEchipament"
                utilDB.executeNonQuery(sSQL, cnn, tran)
            Catch exc As Exception

            End Try
            Try
                Dim sSQL As String = "DROP TABLE xxxFisaTehnica"
                utilDB.executeNonQuery(sSQL, cnn, tran)
            Catch exc As Exception

            End Try

            ' Receives the last generated code: 0 in separate mode, or the highest reserved code
            ' in unique-code mode.
            clsGetCod.SalvareCod(ultimulCodFisaTeh)
            tran.Commit()
        Catch ex As Exception
            ' The rollback also undoes the creation and dropping of the temporary tables, since
            ' that DDL ran inside the transaction.
            tran.Rollback()
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Disposing closes the connection whether the import succeeded or failed.
            cnn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Recreates xxxEchipament and bulk-inserts every built equipment row. The code and structure
    ''' columns stay NULL here and are filled by setCodResursa_xxxEchipament.
    ''' </summary>
    Private Sub salvareEchipamenteInDB(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal param As Object)
        Dim cmd As SqlCommand = New SqlCommand
        cmd = cnn.CreateCommand
        cmd.Transaction = tran
        Dim sSQL As String = ""
        Try
            ' A leftover table from an earlier run is dropped; the error raised when none exists
            ' is swallowed.
            sSQL = "DROP TABLE xxxEchipament"
            utilDB.executeNonQuery(sSQL, cnn, tran)
        Catch exc As Exception

        End Try

        ' (codLista, Pozitie) is the primary key, so two built rows with the same pair make the
        ' insert fail and roll back the import. Later updates join rows back on this pair.
        sSQL = "CREATE TABLE [dbo].[xxxEchipament](" & vbNewLine _
                & vbTab & "[codEchipament] [bigint]  NULL," & vbNewLine _
                & vbTab & "[codStructura] [bigint] NULL," & vbNewLine _
                & vbTab & "[codLista] [bigint] NOT NULL," & vbNewLine _
                & vbTab & "[Pozitie] [bigint]  NOT NULL," & vbNewLine _
                & vbTab & "[ResursaNoua] [int]  NULL," & vbNewLine _
                & vbTab & "[Simbol] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[Denumire] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[UM] [varchar](250) NULL," & vbNewLine _
                & vbTab & "[Cantitate] [float] NULL," & vbNewLine _
                & " [codPretEchipament] [bigint] NULL, " & vbNewLine _
                & " [Data] [datetime] NULL," & vbNewLine _
                & vbTab & "[PretUnitar] [float] NULL," & vbNewLine _
                & vbTab & "[Valoare] [float] NULL," & vbNewLine _
                & vbTab & "[codPartener] [bigint]  NULL," & vbNewLine _
                & vbTab & "[Partener] [varchar](250) NULL," & vbNewLine _
                & vbTab & "[FisaTehnica] [varchar](250) NULL," & vbNewLine _
                & vbTab & "[codFisaTehnica] [bigint]  NULL" & vbNewLine _
                & " CONSTRAINT [PK_xxxEchipament] PRIMARY KEY CLUSTERED " & vbNewLine _
                & "(" & vbNewLine _
                & vbTab & "[codLista] ASC,[Pozitie] ASC" & vbNewLine _
                & ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbNewLine _
                & ") ON [PRIMARY]"
        utilDB.executeNonQuery(sSQL, cnn, tran)

        cmd.Parameters.Clear()
        ' Each parameter is bound to a DataTable column by its source column name, so the adapter
        ' reads the values row by row.
        cmd.Parameters.Add("@codLista", SqlDbType.BigInt, 0, "codLista")
        cmd.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
        cmd.Parameters.Add("@Simbol", SqlDbType.Text, 0, "Simbol")
        cmd.Parameters.Add("@Denumire", SqlDbType.Text, 0, "Denumire")
        cmd.Parameters.Add("@UM", SqlDbType.VarChar, 250, "UM")
        cmd.Parameters.Add("@Cantitate", SqlDbType.Float, 0, "Cantitate")
        cmd.Parameters.Add("@PretUnitar", SqlDbType.Float, 0, "PretUnitar")
        cmd.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cmd.Parameters.Add("@Partener", SqlDbType.VarChar, 250, "Partener")
        cmd.Parameters.Add("@FisaTehnica", SqlDbType.VarChar, 250, "FisaTehnica")

        cmd.CommandText = " INSERT INTO xxxEchipament (codLista,Pozitie,Simbol, Denumire, UM, Cantitate, PretUnitar, Valoare, Partener, FisaTehnica) " _
                & " VALUES (@codLista,@Pozitie,@Simbol,@Denumire,@UM,@Cantitate,@PretUnitar,@Valoare,@Partener,@FisaTehnica) "

        Dim da As New SqlDataAdapter(cmd)
        da.InsertCommand = cmd
        ' SetAdded works only on Unchanged rows, so the table is accepted first; every row is then
        ' sent as exactly one INSERT through da.Update.
        _dsImportWinDev.Echipamente.AcceptChanges()

        For Each daRow As DataRow In _dsImportWinDev.Echipamente.Rows
            daRow.SetAdded()
        Next
        da.Update(_dsImportWinDev.Echipamente)
    End Sub
    Private Function executeScalarCuParametru(ByVal sSQL As String, ByVal valoare As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Object
        Using cmdParam As SqlCommand = cnn.CreateCommand
            cmdParam.Transaction = tran
            cmdParam.CommandText = sSQL
            cmdParam.Parameters.AddWithValue("@valoare", valoare)
            Return cmdParam.ExecuteScalar
        End Using
    End Function
    ''' <summary>
    ''' Same as executeScalarCuParametru, but returns the number of affected rows.
    ''' </summary>
    Private Function executeNonQueryCuParametru(ByVal sSQL As String, ByVal valoare As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Integer
        Using cmdParam As SqlCommand = cnn.CreateCommand
            cmdParam.Transaction = tran
            cmdParam.CommandText = sSQL
            cmdParam.Parameters.AddWithValue("@valoare", valoare)
            Return cmdParam.ExecuteNonQuery
        End Using
    End Function
    ''' <summary>
    ''' Assigns codes in xxxEchipament and creates the list structures. Rows whose name matches an
    ''' existing equipment reuse its code. The rest get new equipment, price and partner codes,
    ''' numbered by row_number from a base. Returns the last code reserved in unique-code mode, and
    ''' 0 otherwise.
    ''' </summary>
    Private Function setCodResursa_xxxEchipament(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim sSQL As String = ""
        ' If several catalog rows share a name, SQL Server's UPDATE ... FROM takes one of them
        ' with no defined choice.
        sSQL = "UPDATE xxxEchipament SET codEchipament = E.codEchipament" & vbNewLine _
                & "FROM xxxEchipament x INNER JOIN Echipamente E ON x.Denumire=E.Denumire "
        utilDB.executeNonQuery(sSQL, cnn, tran)

        ' getCod minus one is the base, so adding a row_number that starts at 1 makes the first
        ' new code equal to getCod.
        Dim ultimulCod As Long = New clsGetCod("Echipamente", "codEchipament", cnn, tran).getCod - 1
        Dim ultimulCodComponenta As Long
        Dim ultimulCodPartener As Long
        Dim ultimulCodGenerat As Long

        ' Unique-code mode reserves consecutive ranges from one sequence. Example: base 1000, 3
        ' rows still without a code and 2 distinct suppliers give equipment 1001 to 1003, prices
        ' 1004 to 1006, suppliers 1007 to 1008, and 1008 is returned. The supplier range counts
        ' every distinct non-empty supplier, including ones that later match an existing partner.
        If clsGetCod.MergePeCodUnic = True Then
            ultimulCodComponenta = ultimulCod + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxEchipament " _
                                                                                        & " WHERE codEchipament IS NULL ", cnn, tran))
            ultimulCodPartener = ultimulCodComponenta + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxEchipament " _
                                                                                        & " WHERE codEchipament IS NULL ", cnn, tran))
            ultimulCodGenerat = ultimulCodPartener + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM (SELECT Partener FROM xxxEchipament" _
                                & " WHERE NOT Partener IS NULL AND LEN(Partener)>0 GROUP BY Partener) As y", cnn, tran))
        Else
            ' Separate mode takes a base for each table and returns nothing to save.
            ultimulCodComponenta = New clsGetCod("PretEchipament", "codPretEchipament", cnn, tran).getCod - 1
            ultimulCodPartener = New clsGetCod("Parteneri", "codPartener", cnn, tran).getCod - 1
            ultimulCodGenerat = 0
        End If

        Dim cod As String = ultimulCod.ToString
        Dim codComponentaPret As String = ultimulCodComponenta.ToString
        Dim codPartener As String = ultimulCodPartener.ToString

        ' _param index 3 is the codStructura of the node the import targets.
        Dim pozInceputFisa As Long = CType(CType(_param, ArrayList)(3), Long)
        Dim lastCodLista As Integer = -1
        Dim codLista As Integer = -1
        Dim tipEch As String = ""
        Dim denStructura As String = ""
        Dim denObiect As String = ""
        Dim denDeviz As String = ""
        Dim codStructuraEch As Long = -1
        Dim codStructuraNou As Long
        Dim tipStructuraId As enum_NivelStructuri = enum_NivelStructuri.Obiect_de_investitii
        Dim NivelStructuraInInvestitii As Long
        'Verificare daca poate fi pus pe subcapitol
        sSQL = "SELECT Nivel FROM Structura WHERE codStructura=" & pozInceputFisa
        NivelStructuraInInvestitii = Optim.getLongValue(utilDB.executeScalar(sSQL, cnn, tran))
        ' A target whose level is above object and up to subcapitol receives the lists directly;
        ' otherwise the lists go under a child of the target.
        If NivelStructuraInInvestitii > enum_NivelStructuri.Obiect_de_investitii AndAlso NivelStructuraInInvestitii <= enum_NivelStructuri.Subcapitol Then
            tipStructuraId = enum_NivelStructuri.Subcapitol
        End If
        ' Rows are visited sorted by codLista, so each list is handled once, on its first row.
        For Each daRow As DataRow In _dsImportWinDev.Echipamente.Select("", "codLista, TipEchipament")
            tipEch = daRow("TipEchipament").ToString
            codLista = Optim.getIntegerValue(daRow("codLista"))
            denStructura = daRow("DenumireStructura").ToString
            denObiect = daRow("DenumireObiectAntet").ToString
            denDeviz = daRow("DenumireDevizAntet").ToString
            ' In object mode the parent structure is looked up again for each new list.
            If tipStructuraId = enum_NivelStructuri.Obiect_de_investitii Then
                codStructuraEch = -1
            End If

            If codLista <> lastCodLista Then
                If tipStructuraId = enum_NivelStructuri.Obiect_de_investitii AndAlso codStructuraEch = -1 Then
                    'cat timp nu s-a ajuns la toate liniile din acelasi obiect nu se cauta obiectul, se pastreaza obiectul curent
                    If _tipFisEchip = _tipFisierEchipament.cumulatInvestitie Then
                        ' Investment reports search the children by the list's object text; object
                        ' and deviz reports search by the object name from the header. LIKE with
                        ' '%' on both sides matches a child whose name contains the text, and with
                        ' several matches ExecuteScalar gives the first row.
                        sSQL = " SELECT codStructura FROM Structura " _
                                & " WHERE codParinte=" & pozInceputFisa & " AND Nivel>" & enum_NivelStructuri.Obiect_de_investitii _
                                & " AND Nivel<=" & enum_NivelStructuri.Subcapitol _
                                & "   AND Denumire LIKE '%' + @valoare + '%'"
                        codStructuraEch = Optim.getLongValue(executeScalarCuParametru(sSQL, denStructura, cnn, tran), -1)
                    ElseIf _tipFisEchip = _tipFisierEchipament.cumulatObiect Then
                        sSQL = " SELECT codStructura FROM Structura " _
                                & " WHERE codParinte=" & pozInceputFisa & " AND Nivel>" & enum_NivelStructuri.Obiect_de_investitii _
                                & " AND Nivel<=" & enum_NivelStructuri.Subcapitol _
                                & "   AND Denumire LIKE '%' + @valoare + '%'"
                        codStructuraEch = Optim.getLongValue(executeScalarCuParametru(sSQL, denObiect, cnn, tran), -1)
                    ElseIf _tipFisEchip = _tipFisierEchipament.cumulatDeviz Then
                        sSQL = " SELECT codStructura FROM Structura " _
                                & " WHERE codParinte=" & pozInceputFisa & " AND Nivel>" & enum_NivelStructuri.Obiect_de_investitii _
                                & " AND Nivel<=" & enum_NivelStructuri.Subcapitol _
                                & "   AND Denumire LIKE '%' + @valoare + '%'"
                        codStructuraEch = Optim.getLongValue(executeScalarCuParametru(sSQL, denObiect, cnn, tran), -1)
                    End If

                    ' When no child matches, the first code from getCoduriObiecte is used if its
                    ' comma list is not empty. Otherwise a new structure named 'Liste echipamente
                    ' - ' plus the object name, or the list's object text, is created under the
                    ' target.
                    If codStructuraEch = -1 Then
                        'se adauga obiect nou...
                        Dim listCodObiecte As String = Utilitare.UtilInv.getCoduriObiecte(pozInceputFisa, cnn, tran)
                        If listCodObiecte.Trim.Length > 0 Then
                            codStructuraEch = Optim.getLongValue(listCodObiecte.Split(","c)(0))
                        Else
                            codStructuraEch = Utilitare.UtilInv.AddStructuraNoua(pozInceputFisa, enum_NivelStructuri.obSubcap_Categorie, "Liste echipamente - " & IIf(denObiect <> "", denObiect, denStructura).ToString, False, cnn, tran, 1, clsGetCod.MergePeCodUnic, Today)
                        End If
                    End If
                ElseIf tipStructuraId <> enum_NivelStructuri.Obiect_de_investitii OrElse codStructuraEch = -1 Then
                    If tipStructuraId = enum_NivelStructuri.Subcapitol Then
                        codStructuraEch = pozInceputFisa
                    End If
                End If
                'se adauga lista noua pe structura obiectului curent....
                codStructuraNou = Utilitare.UtilInv.addListaEchipamenteNouaCodStructura(codStructuraEch, tipEch, enum_tipuriColectii.coleEchipamente, cnn, tran, clsGetCod.MergePeCodUnic)

                ' Object and deviz reports append the deviz name, or the object name when that is
                ' empty, to the new list's name.
                If _tipFisEchip = _tipFisierEchipament.cumulatObiect OrElse _tipFisEchip = _tipFisierEchipament.cumulatDeviz Then
                    sSQL = "UPDATE Structura SET Denumire=Denumire + @valoare WHERE codStructura=" & codStructuraNou
                    executeNonQueryCuParametru(sSQL, IIf(denDeviz <> "", denDeviz, denObiect).ToString, cnn, tran)
                ElseIf _tipFisEchip = _tipFisierEchipament.cumulatInvestitie Then

                End If

                ' Every temporary row of the list gets the new structure code, not only the
                ' current row.
                sSQL = " UPDATE xxxEchipament SET codStructura = " & codStructuraNou.ToString _
                        & " WHERE codLista=" & daRow("codLista").ToString
                utilDB.executeNonQuery(sSQL, cnn, tran)
                lastCodLista = codLista
            End If

        Next

        ' New equipment codes: rows still without a code are numbered by (codLista, Pozitie) and
        ' flagged ResursaNoua=1. Example: base 1000 and unmatched rows (1,1), (1,3), (2,2) get
        ' 1001, 1002 and 1003. Two unmatched rows with the same name get separate codes.
        sSQL = "UPDATE xxxEchipament SET codEchipament = " & cod & " + y.IndexPoz, ResursaNoua=1 " & vbNewLine _
                & "FROM xxxEchipament x INNER JOIN " & vbNewLine _
                & " (SELECT codLista, Pozitie,row_number() over (order by codLista, Pozitie) As IndexPoz " _
                & " FROM xxxEchipament " _
                & " WHERE codEchipament IS NULL ) y " & vbNewLine _
                & " ON x.Pozitie=y.Pozitie AND x.codLista=y.codLista " & vbNewLine _
                & "WHERE x.codEchipament IS NULL ;"
        utilDB.executeNonQuery(sSQL, cnn, tran)

        ' Each new equipment gets one price code, in the same order.
        sSQL = "UPDATE xxxEchipament SET codPretEchipament = " & codComponentaPret & " + y.IndexPoz " & vbNewLine _
                & "FROM xxxEchipament x INNER JOIN " & vbNewLine _
                & " (SELECT codLista, Pozitie,row_number() over (order by codLista, Pozitie) As IndexPoz " _
                & " FROM xxxEchipament " _
                & " WHERE ResursaNoua=1 ) y " & vbNewLine _
                & " ON x.Pozitie=y.Pozitie AND x.codLista=y.codLista " & vbNewLine _
                & "WHERE x.ResursaNoua=1 ;"
        utilDB.executeNonQuery(sSQL, cnn, tran)

        ' Suppliers of new equipment reuse an existing partner code when the name matches exactly.
        sSQL = "UPDATE xxxEchipament SET codPartener = P.codPartener" & vbNewLine _
                & "FROM xxxEchipament x INNER JOIN Parteneri P ON x.Partener=P.Denumire WHERE x.ResursaNoua=1 AND NOT x.Partener IS NULL AND LEN(x.Partener)>0"
        utilDB.executeNonQuery(sSQL, cnn, tran)

        ' The remaining supplier names are numbered alphabetically, one code per distinct name,
        ' and every row with that name shares the code. Example: base 1006 with names 'Beta' and
        ' 'Alfa' gives 'Alfa' 1007 and 'Beta' 1008.
        sSQL = "UPDATE xxxEchipament SET codPartener = " & codPartener & " + y.IndexPoz " & vbNewLine _
                & "FROM xxxEchipament x INNER JOIN " & vbNewLine _
                & " (SELECT Partener, row_number() over (order by Partener) As IndexPoz " _
                & " FROM xxxEchipament   " _
                & " WHERE ResursaNoua=1 AND codPartener IS NULL AND NOT Partener IS NULL AND LEN(Partener)>0 GROUP BY Partener) y  " _
                & " ON x.Partener=y.Partener " & vbNewLine _
                & "WHERE x.ResursaNoua=1 AND x.codPartener IS NULL AND NOT x.Partener IS NULL AND LEN(x.Partener)>0 ;"
        utilDB.executeNonQuery(sSQL, cnn, tran)

        Return ultimulCodGenerat
    End Function
    ''' <summary>
    ''' Recreates xxxFisaTehnica and bulk-inserts the built sheets the same way as
    ''' salvareEchipamenteInDB; codColectie and codFisaTehnica stay NULL until they are numbered.
    ''' </summary>
    Private Sub salvareFiseInDB(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal param As Object)
        Dim cmd As SqlCommand = New SqlCommand
        cmd = cnn.CreateCommand
        cmd.Transaction = tran
        Dim sSQL As String = ""
        Try
            sSQL = "DROP TABLE xxxFisaTehnica"
            utilDB.executeNonQuery(sSQL, cnn, tran)
        Catch exc As Exception

        End Try

        sSQL = "CREATE TABLE [dbo].[xxxFisaTehnica](" & vbNewLine _
                & vbTab & "[codColectie] [bigint]  NULL," & vbNewLine _
                & vbTab & "[codFisaTehnica] [bigint]  NULL," & vbNewLine _
                & vbTab & "[Pozitie] [bigint]  NULL," & vbNewLine _
                & vbTab & "[Denumire] [varchar] (MAX) NOT NULL," & vbNewLine _
                & vbTab & "[DenumireEchipament] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[Parametrii] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ParametriiPr] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ParametriiProducator] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[Specificatii] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[SpecificatiiPr] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[SpecificatiiProducator] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ConditiiG] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ConditiiGPr] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ConditiiGProducator] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ConditiiS] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ConditiiSPr] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[ConditiiSProducator] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[Alte] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[AltePr] [varchar] (MAX) NULL," & vbNewLine _
                & vbTab & "[AlteProducator] [varchar] (MAX) NULL" & vbNewLine _
                & " ) ON [PRIMARY]"
        utilDB.executeNonQuery(sSQL, cnn, tran)
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
        cmd.Parameters.Add("@Denumire", SqlDbType.Text, 0, "Denumire")
        cmd.Parameters.Add("@DenumireEchipament", SqlDbType.Text, 0, "DenumireEchipament")
        cmd.Parameters.Add("@Parametrii", SqlDbType.Text, 0, "Parametrii")
        cmd.Parameters.Add("@ParametriiPr", SqlDbType.Text, 0, "ParametriiPr")
        cmd.Parameters.Add("@ParametriiProducator", SqlDbType.Text, 0, "ParametriiProducator")
        cmd.Parameters.Add("@Specificatii", SqlDbType.Text, 0, "Specificatii")
        cmd.Parameters.Add("@SpecificatiiPr", SqlDbType.Text, 0, "SpecificatiiPr")
        cmd.Parameters.Add("@SpecificatiiProducator", SqlDbType.Text, 0, "SpecificatiiProducator")
        cmd.Parameters.Add("@ConditiiG", SqlDbType.Text, 0, "ConditiiG")
        cmd.Parameters.Add("@ConditiiGPr", SqlDbType.Text, 0, "ConditiiGPr")
        cmd.Parameters.Add("@ConditiiGProducator", SqlDbType.Text, 0, "ConditiiGProducator")
        cmd.Parameters.Add("@ConditiiS", SqlDbType.Text, 0, "ConditiiS")
        cmd.Parameters.Add("@ConditiiSPr", SqlDbType.Text, 0, "ConditiiSPr")
        cmd.Parameters.Add("@ConditiiSProducator", SqlDbType.Text, 0, "ConditiiSProducator")
        cmd.Parameters.Add("@Alte", SqlDbType.Text, 0, "Alte")
        cmd.Parameters.Add("@AltePr", SqlDbType.Text, 0, "AltePr")
        cmd.Parameters.Add("@AlteProducator", SqlDbType.Text, 0, "AlteProducator")

        cmd.CommandText = " INSERT INTO xxxFisaTehnica (Pozitie,Denumire,DenumireEchipament, " _
                & "            Parametrii, ParametriiPr, ParametriiProducator, " _
                & "            Specificatii, SpecificatiiPr, SpecificatiiProducator, " _
                & "            ConditiiG,ConditiiGPr,ConditiiGProducator,            ConditiiS,ConditiiSPr,ConditiiSProducator, " _
                & "            Alte,AltePr,AlteProducator ) " _
                & " VALUES (@Pozitie,@Denumire,@DenumireEchipament, " _
                & "         @Parametrii,@ParametriiPr,@ParametriiProducator, " _
                & "        @Specificatii,@SpecificatiiPr,@SpecificatiiProducator, " _
                & "        @ConditiiG,@ConditiiGPr,@ConditiiGProducator, " _
                & "        @ConditiiS,@ConditiiSPr,@ConditiiSProducator, " _
                & "        @Alte,@AltePr,@AlteProducator)"

        Dim da As New SqlDataAdapter(cmd)
        da.InsertCommand = cmd
        ' As for equipment, the table is accepted and then every row is set to Added, so each
        ' sheet is inserted once.
        _dsImportWinDev.FisaTehnica.AcceptChanges()

        For Each daRow As DataRow In _dsImportWinDev.FisaTehnica.Rows
            daRow.SetAdded()
        Next
        da.Update(_dsImportWinDev.FisaTehnica)
    End Sub
    ''' <summary>
    ''' Creates a new sheet collection and numbers the staged sheets by Pozitie. The collection code
    ''' is getCod itself, not getCod minus one.
    ''' </summary>
    Private Function setCodResursa_xxxFisaTehnica(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal ultimulCod As Long) As Long
        Dim sSQL As String = ""
        'determinare cod fise
        Dim codColectie As Long = New clsGetCod("ColectiiFise", "codColectie", cnn, tran).getCod()
        Dim codFisaTehnica As Long
        If clsGetCod.MergePeCodUnic = True Then
            ' Example in unique-code mode: collection 2000 gives sheets 2002, 2003, ... With 4
            ' sheets the returned last code is 2005, unless the previous last code is higher. In
            ' separate mode the returned value is 0.
            codFisaTehnica = codColectie + 1
            ultimulCod = Math.Max(ultimulCod, codFisaTehnica + Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM xxxFisaTehnica" _
                                    & "  WHERE codFisaTehnica IS NULL ", cnn, tran)))
        Else
            codFisaTehnica = New clsGetCod("FisaTehnica", "codFisaTehnica", cnn, tran).getCod - 1
            ultimulCod = 0
        End If

        Dim cod As String = codColectie.ToString
        Dim codFise As String = codFisaTehnica.ToString

        ' The date text is placed inside a quoted SQL literal, so any apostrophe is stripped from
        ' it first.
        sSQL = "INSERT INTO ColectiiFise (codColectie,Denumire) VALUES (" & cod & ",'" _
                & "Fise import WinDev " & Optim.DataOraInString(Now).Replace("'", "") & "')"
        utilDB.executeNonQuery(sSQL, cnn, tran)

        ' Example in separate mode: base 499 and Pozitie 1, 2 and 3 give codes 500, 501 and 502,
        ' all in the new collection.
        sSQL = "UPDATE xxxFisaTehnica SET codFisaTehnica = " & codFise & " + y.IndexPoz, codColectie= " & cod & vbNewLine _
                & "FROM xxxFisaTehnica x INNER JOIN " & vbNewLine _
                & " (SELECT Pozitie, row_number() over (order by Pozitie) As IndexPoz " _
                & " FROM xxxFisaTehnica " _
                & " WHERE codFisaTehnica IS NULL ) y ON x.Pozitie=y.Pozitie " & vbNewLine _
                & "WHERE x.codFisaTehnica IS NULL ;"
        utilDB.executeNonQuery(sSQL, cnn, tran)
        Return ultimulCod
    End Function
    ''' <summary>
    ''' Links staged equipment to the staged sheet whose equipment name equals the equipment's name,
    ''' but only for equipment with text in its sheet column. When several sheets match, one of them
    ''' is taken.
    ''' </summary>
    Private Sub setLinkEchipamenteFisaTehnica(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim sSQL As String = ""
        sSQL = " UPDATE xxxEchipament SET codFisaTehnica = xF.codFisaTehnica" & vbNewLine _
                & " FROM xxxEchipament xE INNER JOIN xxxFisaTehnica xF ON xE.Denumire=xF.DenumireEchipament" & vbNewLine _
                & " WHERE NOT xE.FisaTehnica IS NULL AND LEN(xE.FisaTehnica)>0"
        utilDB.executeNonQuery(sSQL, cnn, tran)
    End Sub

    ''' <summary>
    ''' Copies staged data into the catalog tables; which inserts run depends on the mode.
    ''' </summary>
    Private Sub inserareDate_inSurse(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal param As Object)
        Dim sSQL As String = ""
        If _tipImport = _tipImportFisiere.numaiEchipamente OrElse _tipImport = _tipImportFisiere.ambele Then
            ' Creates partners for codes not yet in Parteneri, one row per code. Codes were given
            ' per distinct name, so MAX returns that name.
            sSQL = " INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate) " _
                    & " SELECT xE.codPartener, MAX(xE.Partener) As Denumire,'F' As Atribute, 'necunoscut' as Localitate " _
                    & " FROM xxxEchipament xE LEFT JOIN Parteneri P ON xE.codPartener=P.codPartener " _
                    & " WHERE P.codPartener IS NULL AND xE.ResursaNoua=1 AND NOT xE.codPartener IS NULL GROUP BY xE.codPartener"
            utilDB.executeNonQuery(sSQL, cnn, tran)

            ' Only ResursaNoua rows are inserted, so equipment matched by name is not duplicated;
            ' pretAlteChelt and pretManopera are set to 0 with currency 'lei'.
            sSQL = " INSERT INTO Echipamente (codEchipament,Simbol,Denumire,UM,pretAlteCheltMoneda,pretManoperaMoneda,pretAlteChelt,pretManopera,codPartener) " _
                    & " SELECT codEchipament,Simbol,Denumire,UM,'lei' As pretAlteCheltMoneda,'lei' As pretManoperaMoneda,0 As pretAlteChelt, 0 As pretManopera, codPartener " _
                    & " FROM xxxEchipament WHERE ResursaNoua=1"
            utilDB.executeNonQuery(sSQL, cnn, tran)

            ' Adds one price per new equipment, dated now, in lei, equal to the parsed unit price.
            sSQL = " INSERT INTO PretEchipament (codEchipament,codPretEchipament,Data,Moneda,Pret) " _
                        & " SELECT codEchipament, codPretEchipament, " & Optim.DataInString(Now) & " As Data, 'lei' As Moneda,PretUnitar As Pret " _
                        & " FROM xxxEchipament WHERE ResursaNoua=1"
            utilDB.executeNonQuery(sSQL, cnn, tran)

            ' Every new equipment is linked to group 1.
            sSQL = " INSERT INTO Link_Echipamente_GrupEchipamente (codGrupEchipamente,codEchipamente) " _
                    & " SELECT 1 As codGrupEchipamente,codEchipament As codEchipamente " _
                    & " FROM xxxEchipament WHERE ResursaNoua=1"
            utilDB.executeNonQuery(sSQL, cnn, tran)
        End If

        If _tipImport = _tipImportFisiere.numaiFisele OrElse _tipImport = _tipImportFisiere.ambele Then
            ' Every staged sheet becomes a catalog sheet.
            sSQL = " INSERT INTO FisaTehnica (codColectie, codFisaTehnica, Denumire, " _
                    & "            Parametrii, ParametriiPr, ParametriiProducator, " _
                    & "            Specificatii, SpecificatiiPr, SpecificatiiProducator, " _
                    & "            ConditiiG,ConditiiGPr,ConditiiGProducator,            ConditiiS,ConditiiSPr,ConditiiSProducator, " _
                    & "            Alte,AltePr,AlteProducator ) " _
                    & " SELECT codColectie, codFisaTehnica, Denumire, " _
                    & "            Parametrii, ParametriiPr, ParametriiProducator, " _
                    & "            Specificatii, SpecificatiiPr, SpecificatiiProducator, " _
                    & "            ConditiiG,ConditiiGPr,ConditiiGProducator,            ConditiiS,ConditiiSPr,ConditiiSProducator, " _
                    & "            Alte,AltePr,AlteProducator  " _
                    & " FROM xxxFisaTehnica "
            utilDB.executeNonQuery(sSQL, cnn, tran)
        End If

        If _tipImport = _tipImportFisiere.ambele Then
            ' Adds a link only for equipment that has no link yet and has received a sheet code.
            sSQL = " INSERT INTO Link_Echipamente_FisaTehnica (codEchipament,codFisaTehnica) " _
                    & " SELECT xE.codEchipament,xE.codFisaTehnica " _
                    & " FROM xxxEchipament xE LEFT JOIN Link_Echipamente_FisaTehnica L ON xE.codEchipament=L.codEchipament " _
                    & " WHERE L.codEchipament Is NULL AND NOT xE.codFisaTehnica Is NULL"
            utilDB.executeNonQuery(sSQL, cnn, tran)
        End If

    End Sub
    ''' <summary>
    ''' Places the staged equipment into the target structures. Equipment-only mode copies each
    ''' staged row together with its sheet text. Mode ambele also copies the sheet fields, joining
    ''' sheets by equipment name and grouping per (codEchipament, codStructura, Pozitie) so that
    ''' several matching sheets still give one row. Sheet-only mode inserts nothing here.
    ''' </summary>
    Private Sub inserareDate_inObiect(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal param As Object)
        Dim sSQL As String = ""
        If _tipImport = _tipImportFisiere.numaiEchipamente Then
            sSQL = " INSERT INTO Echipament (codEchipament,codStructura,Pozitie,Simbol,Denumire,UM,Cantitate,Pret,Moneda,DataPret,codPartener,DenumirePartener, " _
                    & "                         Piese,TipValoarePiese,Transport,TipValoareTransport,DenumireFisa)" _
                    & " SELECT E.codEchipament, E.codStructura,E.Pozitie,E.Simbol,E.Denumire,E.UM,E.Cantitate,E.PretUnitar As Pret,'lei' As Moneda," & Optim.DataInString(Now) & " As DataPret, " _
                    & "       E.codPartener As codPartener,E.Partener As DenumirePartener, " _
                    & "        0 As Piese,'lei' As TipValoarePiese,0 As Transport,'lei' As TipValoareTransport, FisaTehnica " _
                    & " FROM xxxEchipament E  "
            utilDB.executeNonQuery(sSQL, cnn, tran)
        ElseIf _tipImport = _tipImportFisiere.ambele Then
            sSQL = " INSERT INTO Echipament (codEchipament,codStructura,Pozitie,Simbol,Denumire,UM,Cantitate,Pret,Moneda,DataPret,codPartener,DenumirePartener, " _
                    & "           Piese,TipValoarePiese,Transport,TipValoareTransport,DenumireFisa, " _
                    & "            Parametrii, ParametriiPr, ParametriiProducator, " _
                    & "            Specificatii, SpecificatiiPr, SpecificatiiProducator, " _
                    & "            ConditiiG,ConditiiGPr,ConditiiGProducator,            ConditiiS,ConditiiSPr,ConditiiSProducator, " _
                    & "            Alte,AltePr,AlteProducator) " _
                    & " SELECT E.codEchipament, E.codStructura,E.Pozitie,MAX(E.Simbol) As Simbol,MAX(E.Denumire) As Denumire,MAX(E.UM) As UM,MAX(E.Cantitate) As Cantitate,MAX(E.PretUnitar) As Pret," _
                    & "        'lei' As Moneda," & Optim.DataInString(Now) & " As DataPret," _
                    & "        MAX(E.codPartener) As codPartener,MAX(E.Partener) As DenumirePartener," _
                    & "        0 As Piese,'lei' As TipValoarePiese,0 As Transport,'lei' As TipValoareTransport,MAX(F.Denumire) As DenumireFisa," _
                    & "             MAX(F.Parametrii) Parametrii, MAX(F.ParametriiPr) ParametriiPr, MAX(F.ParametriiProducator) ParametriiProducator, " _
                    & "            MAX(F.Specificatii) Specificatii, MAX(F.SpecificatiiPr) SpecificatiiPr, MAX(F.SpecificatiiProducator) SpecificatiiProducator, " _
                    & "            MAX(F.ConditiiG) ConditiiG,MAX(F.ConditiiGPr) ConditiiGPr,MAX(F.ConditiiGProducator) ConditiiGProducator, " _
                    & "           MAX(F.ConditiiS) ConditiiS,MAX(F.ConditiiSPr) ConditiiSPr,MAX(F.ConditiiSProducator) ConditiiSProducator, " _
                    & "            MAX(F.Alte) Alte,MAX(F.AltePr) AltePr,MAX(F.AlteProducator) AlteProducator " _
                    & "FROM xxxEchipament E LEFT JOIN xxxFisaTehnica F ON E.Denumire=F.DenumireEchipament " _
                    & "GROUP BY E.codEchipament, E.codStructura, E.Pozitie "
            Dim ret As Integer = utilDB.executeNonQuery(sSQL, cnn, tran)
        End If
    End Sub
#End Region ' Setup

    ''' <summary>
    ''' Describes one fixed-width column as a zero-based start index and a length, used with
    ''' String.Substring.
    ''' </summary>
    Public Class PozitieElement
        Private _indexInceput As Integer
        Public Property IndexInceput() As Integer
            Get
                Return _indexInceput
            End Get
            Set(ByVal Value As Integer)
                _indexInceput = Value
            End Set
        End Property
        Private _lungime As Integer
        Public Property Lungime() As Integer
            Get
                Return _lungime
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

End Class
