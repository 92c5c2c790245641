' Turns text printouts of estimates into the investment, object and estimate tables of
' DsStructImport, and decides which printed lines are numbered articles. Each estimate is one
' dsImportDocLib in arrDevize, with one Fisier row per printed line. Each proceseazaDevize method
' clears those tables and lets getInvestitiiObiecte register every distinct investment and object
' name. It then scans each estimate's title block, looks those names up again, adds one Devize row
' and stamps every line with its codes. proceseazaHeader and proceseazaHeaderReteta move the
' shared column-position fields to match the printout's headings; eResursaDirecta sees the
' defaults until proceseazaHeader has run.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

#Region "Variable"

    Private _dtStructuraDecontare As DataTable = New DataTable("Structura")
    ''' <summary>
    ''' Per-estimate datasets in file order. getInvestitiiObiecte and both proceseazaDevize methods
    ''' walk this list, and the estimate code they assign is the 1-based position in it, so the
    ''' first dataset becomes estimate 1.
    ''' </summary>
    Private arrDevize As ArrayList = New ArrayList()

    ''' <summary>
    ''' The estimates the last offer printout was split into, one dsImportDocLib each, in file order.
    ''' frmImportWinDev reads its printouts through this form and takes them from here.
    ''' </summary>
    Friend ReadOnly Property DevizeCitite() As ArrayList
        Get
            Return arrDevize
        End Get
    End Property
    Private _raspunsErrImportDocLib As Boolean = False

    Private _matDinLista_confISDP As Boolean = True
    Private _aplicaMatMarunt_confISDP As Boolean = True
    Private _preluareDenumire_C6 As Boolean = True
    Private _preluarePU_C6 As Boolean = True

    Public _importAnulat As Boolean = False
    Private _dtResurseAdaugate As New dsImportDocLib.ResursaAdaugataDataTable

    ''' <summary>
    ''' Default column positions of an article line, as start index and length, used until
    ''' proceseazaHeader replaces them from a heading row. With these defaults the index number
    ''' occupies characters 8 to 10, and character 11 is the separator that eResursaDirecta expects
    ''' to be a space.
    ''' </summary>
    Private _index As New PozitieElement(0 + 8, 0 + 3)
    Private _simbol As New PozitieElement(3 + 8 + 1, 0 + 16)
    Private _um As New PozitieElement(29, 0 + 4)
    Private _cantitate As New PozitieElement(37, 0 + 12)
    Private _pu As New PozitieElement(50, 0 + 12)
    Private _material As New PozitieElement(63, 0 + 12)
    Private _manopera As New PozitieElement(76, 0 + 9)
    Private _utilaj As New PozitieElement(87, 0 + 12)
    Private _transport As New PozitieElement(99, 0 + 12)
    Private _total As New PozitieElement(112, 0 + 14)
    ''' <summary>
    ''' The description spans from the start of the index field to the end of the quantity field.
    ''' With the defaults that is start 8 and length 37 + 12 - 8 = 41. It must be computed after
    ''' _index and _cantitate because it reads both.
    ''' </summary>
    Private _denumire As New PozitieElement(_index.IndexInceput, _
                                            _cantitate.IndexInceput + _cantitate.Lungime - _index.IndexInceput)

    ''' <summary>
    ''' Recipe-line column positions have no initializer. Only proceseazaHeaderReteta sets them, and
    ''' only when some estimate contains a "Reteta normei:" line.
    ''' </summary>
    Private _simbolResReteta As PozitieElement
    Private _denumireResReteta As PozitieElement
    Private _puResReteta As PozitieElement
    Private _consumResReteta As PozitieElement
    Private _umResReteta As PozitieElement

    Private htblInvImportate As New Hashtable()

    'functionalitate care permite identificarea sfarsitului devizelor astfel incat pentru devizele relationate acestea sa includa si totalurile pozitiei anterioara
    Private _poz_SF_Anterior As Long = -1
    Private _codDevizAnterior As Long = -1

#End Region

#Region "Proprietari"

    Public Property raspunsErrImportDocLib() As Boolean
        Get
            Return Me._raspunsErrImportDocLib
        End Get
        Set(ByVal value As Boolean)
            Me._raspunsErrImportDocLib = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Marks a printed line as failed by putting the message into RowError and setting the Eroare
    ''' column inside one edit. Both proceseazaDevize methods pass the estimate's first line, so all
    ''' problems of one estimate are reported together on that line. A second call replaces the
    ''' earlier message rather than adding to it.
    ''' </summary>
    Private Sub seteazaEroare(ByRef row As dsImportDocLib.FisierRow, ByVal mesaj As String)
        row.RowError = mesaj
        row.BeginEdit()
        row.Item("Eroare") = True
        row.EndEdit()
    End Sub

    ''' <summary>
    ''' Keeps the structure code and import kind, then opens the matching tab page. An import kind
    ''' other than offers or payment statements leaves the tab chosen in the designer.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal tipImport As tipImportDoclib)
        InitializeComponent()

        Me._codStructura = codStructura
        Me._tipImport = tipImport

        Select Case Me._tipImport
            Case tipImportDoclib.oferte
                Me.tabImportDoclib.SelectedTab = Me.pagImportDevizeOferte
            Case tipImportDoclib.situatiiplata
                Me.tabImportDoclib.SelectedTab = Me.pagImportSituatiiPlata
        End Select
    End Sub

    ''' <summary>
    ''' Builds the Investitii and Obiecte tables from every "Obiectivul:" line in every estimate. A
    ''' name already present keeps its code; a new one gets the current maximum code plus one, or 1
    ''' on an empty table. Objects are deduplicated per investment but numbered across the whole
    ''' table, so with object codes 1 to 4 in use a new object gets 5 whatever investment it belongs
    ''' to.
    ''' </summary>
    Private Sub getInvestitiiObiecte(ByRef arrInv As ArrayList, ByRef arrOb As ArrayList)
        Dim investitieNoua As String
        Dim obiectNou As String

        Dim codInvestitieScris As Integer = 0
        Dim codObiectScris As Integer = 0

        For Each ds As dsImportDocLib In Me.arrDevize
            Dim randuriInv As DataRow()
            Dim rowFisier As dsImportDocLib.FisierRow
            Dim rowFisier2 As dsImportDocLib.FisierRow
            'preluare investitii din document
            randuriInv = ds.Fisier.Select("Linie LIKE '%Obiectivul:%'")
            For Each randInv As dsImportDocLib.FisierRow In randuriInv
                'daca investitia nu poate incapea pe o singura linie investitiile se concateneaza
                investitieNoua = randInv.Linie.Substring(40).Trim
                rowFisier2 = randInv
                Do
                    rowFisier2 = _
                        DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rowFisier2) + 1), dsImportDocLib.FisierRow)
                    If rowFisier2.Linie.IndexOf("Obiectul:") <> -1 Then
                        Exit Do
                    End If
                    If rowFisier2.Linie.Length <= 40 OrElse _
                       rowFisier2.Linie.Substring(40).Trim = "" Then
                        Exit Do
                    End If
                    investitieNoua &= " " & rowFisier2.Linie.Substring(40).Trim
                Loop
                'Verificare existenta investitie
                If (DsStructImport.Investitii.Select("Denumire='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(investitieNoua, True) & "'").Length = 0) Then
                    If (DsStructImport.Investitii.Select("codInvestitie=MAX(codInvestitie)").Length > 0) Then
                        ' Example: with investments coded 1 and 3, MAX gives 3 and the new
                        ' investment gets 4.
                        codInvestitieScris = GarneTo.Utilitare.Optim.getIntegerValue(DsStructImport.Investitii.Select("codInvestitie=MAX(codInvestitie)")(0).Item("codInvestitie")) + 1
                    Else
                        codInvestitieScris = 1
                    End If
                    Me.DsStructImport.Investitii.AddInvestitiiRow(codInvestitieScris, investitieNoua, False)
                Else
                    'lasam in vigoare codul investitiei existente
                    codInvestitieScris = GarneTo.Utilitare.Optim.getIntegerValue(DsStructImport.Investitii.Select("Denumire='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(investitieNoua, True) & "'")(0).Item("codInvestitie"))
                End If

                'determinare obiectul asociat
                rowFisier = _
                DirectCast(ds.Fisier.Select("Linie LIKE '%Obiectul:%' AND codLinie>" & _
                                            randInv.codLinie & _
                                            " AND codLinie<=" & (randInv.codLinie + 5))(0), _
                           dsImportDocLib.FisierRow)

                'daca obiectul nu poate incapea pe o singura linie obiectele se concateneaza
                obiectNou = rowFisier.Linie.Substring(40).Trim
                rowFisier2 = rowFisier
                Do
                    rowFisier2 = _
                        DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rowFisier2) + 1), dsImportDocLib.FisierRow)
                    ' Object continuation ends at the estimate heading, at a bill-of-quantities
                    ' heading, or at a line with nothing past column 40. These stop rules match
                    ' the title scan in the proceseazaDevize methods, which looks the concatenated
                    ' names up again by equality, so both must change together.
                    If rowFisier2.Linie.IndexOf("Deviz oferta") <> -1 OrElse _
                       rowFisier2.Linie.IndexOf("Lista cu cantitatile de lucrari") <> -1 OrElse _
                       rowFisier2.Linie.Length <= 40 OrElse _
                       rowFisier2.Linie.Substring(40).Trim = "" Then
                        Exit Do
                    End If
                    obiectNou &= " " & rowFisier2.Linie.Substring(40).Trim
                Loop
                If (DsStructImport.Obiecte.Select("Denumire='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(obiectNou, True) & "' AND codInvestitie=" & codInvestitieScris).Length = 0) Then
                    If (DsStructImport.Obiecte.Select("codObiect=MAX(codObiect)").Length > 0) Then
                        codObiectScris = GarneTo.Utilitare.Optim.getIntegerValue(DsStructImport.Obiecte.Select("codObiect=MAX(codObiect)")(0).Item("codObiect")) + 1
                    Else
                        codObiectScris = 1
                    End If
                    Me.DsStructImport.Obiecte.AddObiecteRow(codObiectScris, obiectNou, codInvestitieScris, False, False)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the structure for offer estimates. Clearing the tables first means the result
    ''' reflects only the current arrDevize. getInvestitiiObiecte runs before the loop because the
    ''' lookups below take the first matching row and need every scanned name to be registered
    ''' already.
    ''' </summary>
    Private Sub proceseazaDevizeOfertare()
        Dim arrInvestitii As New ArrayList()
        Dim arrObiecte As New ArrayList()

        Me.DsStructImport.Investitii.Rows.Clear()
        Me.DsStructImport.Obiecte.Rows.Clear()
        Me.DsStructImport.Devize.Rows.Clear()

        Me.getInvestitiiObiecte(arrInvestitii, arrObiecte)

        Dim codDevizulCurent As Integer = 0
        For Each ds As dsImportDocLib In Me.arrDevize
            Dim codInv As Integer = 0
            Dim codOb As Integer = 0
            Dim ok As Boolean

            Dim denDeviz As String
            Dim rowFisier As dsImportDocLib.FisierRow
            Dim rowFisier2 As dsImportDocLib.FisierRow

            'preluare obiectiv, obiect, infra
            denDeviz = ""
            codDevizulCurent += 1

            ' rowFisier is simply the estimate's first line, since IndexOf of row 0 is 0, and it
            ' later receives any error message. The title scan itself starts one line later, at
            ' row index 1.
            rowFisier = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(ds.Fisier.Rows(0))), dsImportDocLib.FisierRow)
            rowFisier2 = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rowFisier) + 1), dsImportDocLib.FisierRow)

            Dim denInvestCurent As String = ""
            Dim denObiectCurent As String = ""
            Dim proceseazaTitluri As String = ""

            ' Runs a state machine over the title block, where proceseazaTitluri says which name
            ' is being continued and a line that neither starts nor extends it ends it. The scan
            ' stops where "Deviz oferta" begins at character 19, taking the text from column 39 as
            ' the estimate name. If several "Obiectivul:" lines come before that, the last one
            ' wins.
            Do While True
                If rowFisier2.Linie.IndexOf("Obiectivul:") > -1 Then
                    denInvestCurent = rowFisier2.Linie.Substring(40).Trim
                    proceseazaTitluri = "investitie"
                ElseIf (rowFisier2.Linie.IndexOf("Obiectul:") = -1 AndAlso _
                        proceseazaTitluri = "investitie" AndAlso _
                        rowFisier2.Linie.Length > 40 AndAlso _
                        rowFisier2.Linie.Substring(40).Trim <> "") Then
                    denInvestCurent &= " " & rowFisier2.Linie.Substring(40).Trim
                ElseIf proceseazaTitluri = "investitie" Then
                    proceseazaTitluri = ""
                End If
                If rowFisier2.Linie.IndexOf("Obiectul:") > -1 Then
                    denObiectCurent = rowFisier2.Linie.Substring(40).Trim
                    proceseazaTitluri = "obiect"
                ElseIf (rowFisier2.Linie.IndexOf("Deviz oferta") = -1 AndAlso _
                        rowFisier2.Linie.IndexOf("Lista cu cantitatile de lucrari") = -1 AndAlso _
                        proceseazaTitluri = "obiect" AndAlso _
                        rowFisier2.Linie.Length > 40 AndAlso _
                        rowFisier2.Linie.Substring(40).Trim <> "") Then
                    denObiectCurent &= " " & rowFisier2.Linie.Substring(40).Trim
                ElseIf proceseazaTitluri = "obiect" Then
                    proceseazaTitluri = ""
                End If
                If (rowFisier2.Linie.IndexOf("Deviz oferta") = 19) Then
                    denDeviz = rowFisier2.Linie.Substring(39).Trim
                    proceseazaTitluri = "deviz"
                    Exit Do
                End If

                ' Stops at the last line when no estimate heading is found; denDeviz then stays
                ' empty and the lookups use whatever names were gathered.
                If ds.Fisier.Rows.Count <= ds.Fisier.Rows.IndexOf(rowFisier2) + 1 Then Exit Do
                rowFisier2 = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rowFisier2) + 1), dsImportDocLib.FisierRow)
            Loop

            'preluare cod investitie
            codInv = Optim.getIntegerValue(DsStructImport.Investitii.Select("Denumire='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(denInvestCurent, True) & "'")(0).Item("codInvestitie"))
            codOb = Optim.getIntegerValue(DsStructImport.Obiecte.Select("Denumire='" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(denObiectCurent, True) & "' AND codInvestitie=" & codInv)(0).Item("codObiect"))

            'adaugare devizul in structura
            Dim dRowDeviz As dsStructuraImportDocLib.DevizeRow
            ' Adds the estimate row with its code, name, object and investment; the remaining
            ' columns get fixed initial values. The content and footer boundaries are filled in by
            ' the line loop below.
            dRowDeviz = Me.DsStructImport.Devize.AddDevizeRow(codDevizulCurent, denDeviz, codOb, codInv, 0, 0, False, False, False, False, _
                                                              24, 0, 0, 0, 0, "", "", "", "")
            ok = False
            Dim totalTx_altech As Boolean = False
            Dim totalTx_profit As Boolean = False
            Dim totalTx_r1 As Boolean = False
            Dim totalObs As Boolean = False
            Dim totalAddCheltuieliProfit_alteCheltuieliDir As Boolean = False
            Dim totalAddCheltuieliProfit_profit As Boolean = False
            Dim totalAddCheltuieliProfit_cheltuieliIndirecte As Boolean = False

            ' Every line of the estimate is stamped with the three codes, whether or not it
            ' matches any marker.
            For Each fsR As dsImportDocLib.FisierRow In ds.Fisier
                fsR.BeginEdit()
                fsR.codDeviz = codDevizulCurent
                fsR.codInvestitie = codInv
                fsR.codObiect = codOb
                fsR.EndEdit()

                'obtinere informatii cap din fisier - Cod linie modificat
                If fsR.Linie.IndexOf("Sectiunea tehnica") > -1 Then
                    dRowDeviz.BeginEdit()
                    dRowDeviz.codLinieIncepContinut = fsR.codLinie + 1
                    dRowDeviz.EndEdit()
                End If

                ' The footer boundary is one line above the direct-cost totals line; for example,
                ' totals on codLinie 210 give codLinieIncepFooter 209.
                If fsR.Linie.IndexOf("Cheltuieli directe din articole:") > -1 Then
                    dRowDeviz.BeginEdit()
                    dRowDeviz.codLinieIncepFooter = fsR.codLinie - 1
                    dRowDeviz.EndEdit()
                End If

                ' Each flag turns True at the first line containing its text and then stays True,
                ' so the checks below only detect absence. "Profit" matches anywhere in a line,
                ' and "Regie intreprindere" also satisfies the indirect-cost check. ok becomes
                ' True as soon as the loop sees any line.
                If totalTx_altech = False AndAlso fsR.Linie.IndexOf("Obiectivul") > -1 Then totalTx_altech = True
                If totalTx_profit = False AndAlso fsR.Linie.IndexOf("Obiectul") > -1 Then totalTx_profit = True
                If totalTx_r1 = False AndAlso fsR.Linie.IndexOf("Deviz oferta") > -1 Then totalTx_r1 = True
                If totalObs = False AndAlso fsR.Linie.IndexOf("Obs:") > -1 Then totalObs = True
                If totalAddCheltuieliProfit_alteCheltuieliDir = False AndAlso fsR.Linie.IndexOf("Alte cheltuieli directe:") > -1 Then totalAddCheltuieliProfit_alteCheltuieliDir = True
                If totalAddCheltuieliProfit_profit = False AndAlso fsR.Linie.IndexOf("Profit") > -1 Then totalAddCheltuieliProfit_profit = True
                If totalAddCheltuieliProfit_cheltuieliIndirecte = False AndAlso fsR.Linie.IndexOf("Cheltuieli indirecte:") > -1 Then totalAddCheltuieliProfit_cheltuieliIndirecte = True
                If fsR.Linie.IndexOf("Regie intreprindere") > -1 Then totalAddCheltuieliProfit_cheltuieliIndirecte = True
                ok = True
            Next

            ' Every failed check adds one line to a single message. Observations are required only
            ' for the cuReteta file format.
            Dim eroareDeviz As String = ""
            If totalTx_altech = False Then eroareDeviz &= "Obiectivul nu apare sau apare de mai multe ori." & vbCrLf
            If totalTx_profit = False Then eroareDeviz &= "Obiectul nu apare sau apare de mai multe ori." & vbCrLf
            If totalTx_r1 = False Then eroareDeviz &= "Denumirea devizului nu apare sau apare de mai multe ori." & vbCrLf
            If totalObs = False AndAlso Me._tipFisierO60 = tipFisierO60.cuReteta Then eroareDeviz &= "Devizul nu contine Observatii" & vbCrLf
            If totalAddCheltuieliProfit_alteCheltuieliDir = False Then eroareDeviz &= "Alte cheltuieli directe nu apar sau apar de mai multe ori." & vbCrLf
            If totalAddCheltuieliProfit_profit = False Then eroareDeviz &= "Profit nu apare sau apare de mai multe ori." & vbCrLf
            If totalAddCheltuieliProfit_cheltuieliIndirecte = False Then eroareDeviz &= "Cheltuieli indirecte nu apar sau apar de mai multe ori." & vbCrLf
            If ok = False Then eroareDeviz &= "TVA nu apare sau apare de mai multe ori." & vbCrLf
            If eroareDeviz <> "" Then
                seteazaEroare(rowFisier, eroareDeviz)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Follows the same flow as proceseazaDevizeOfertare, for payment statements. Here the title
    ''' scan starts at the first line, a "Situatie de plata" line sets _numeSitPlata, and names are
    ''' escaped by doubling single quotes. The column-number line can also mark the content start,
    ''' any "Deviz " text satisfies the estimate-name check, and observations are always required.
    ''' </summary>
    Private Sub proceseazaDevizeSituatiiPlata()
        Dim arrInvestitii As New ArrayList()
        Dim arrObiecte As New ArrayList()

        Me.DsStructImport.Investitii.Rows.Clear()
        Me.DsStructImport.Obiecte.Rows.Clear()
        Me.DsStructImport.Devize.Rows.Clear()

        Me.getInvestitiiObiecte(arrInvestitii, arrObiecte)

        Dim codDevizulCurent As Integer = 0
        For Each ds As dsImportDocLib In Me.arrDevize
            Dim codInv As Integer = 0
            Dim codOb As Integer = 0
            Dim rowFisier As dsImportDocLib.FisierRow
            Dim rowFisier2 As dsImportDocLib.FisierRow
            Dim ok As Boolean

            Dim denDeviz As String

            'preluare obiectiv, obiect, infra
            denDeviz = ""

            rowFisier = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(ds.Fisier.Rows(0))), dsImportDocLib.FisierRow)
            ' rowFisier2 starts on the same first line as rowFisier, so a title on the very first
            ' line is also read.
            rowFisier2 = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rowFisier)), dsImportDocLib.FisierRow)

            codDevizulCurent += 1
            Dim denInvestCurent As String = ""
            Dim denObiectCurent As String = ""
            Dim proceseazaTitluri As String = ""

            Do While True
                If rowFisier2.Linie.IndexOf("Obiectivul:") > -1 Then
                    denInvestCurent = rowFisier2.Linie.Substring(40).Trim
                    proceseazaTitluri = "investitie"
                ElseIf (rowFisier2.Linie.IndexOf("Obiectul:") = -1 AndAlso _
                        proceseazaTitluri = "investitie" AndAlso _
                        rowFisier2.Linie.Length > 40 AndAlso _
                        rowFisier2.Linie.Substring(40).Trim <> "") Then
                    denInvestCurent &= " " & rowFisier2.Linie.Substring(40).Trim
                ElseIf proceseazaTitluri = "investitie" Then
                    proceseazaTitluri = ""
                End If
                If rowFisier2.Linie.IndexOf("Obiectul:") > -1 Then
                    denObiectCurent = rowFisier2.Linie.Substring(40).Trim
                    proceseazaTitluri = "obiect"
                ElseIf (rowFisier2.Linie.IndexOf("Deviz oferta") = -1 AndAlso _
                        rowFisier2.Linie.IndexOf("Lista cu cantitatile de lucrari") = -1 AndAlso _
                        proceseazaTitluri = "obiect" AndAlso _
                        rowFisier2.Linie.Length > 40 AndAlso _
                        rowFisier2.Linie.Substring(40).Trim <> "") Then
                    denObiectCurent &= " " & rowFisier2.Linie.Substring(40).Trim
                ElseIf proceseazaTitluri = "obiect" Then
                    proceseazaTitluri = ""
                End If
                ' The payment statement name is taken from column 19, and a later such line before
                ' the estimate heading overwrites it. _numeSitPlata is form-level, so after the
                ' loop it holds the value from the last estimate that had one.
                If rowFisier2.Linie.IndexOf("Situatie de plata") > -1 Then
                    Me._numeSitPlata = (rowFisier2.Linie.Substring(19).Trim)
                    proceseazaTitluri = "situatie_plata"
                End If
                If (rowFisier2.Linie.IndexOf("Deviz oferta") = 19) Then
                    denDeviz = rowFisier2.Linie.Substring(39).Trim
                    proceseazaTitluri = "deviz"
                    Exit Do
                End If

                If ds.Fisier.Rows.Count <= ds.Fisier.Rows.IndexOf(rowFisier2) + 1 Then Exit Do
                rowFisier2 = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(rowFisier2) + 1), dsImportDocLib.FisierRow)
            Loop

            'preluare cod investitie
            codInv = DirectCast(DsStructImport.Investitii.Select("Denumire='" & denInvestCurent.Replace("'", "''") & "'")(0), dsStructuraImportDocLib.InvestitiiRow).codInvestitie
            codOb = (DirectCast(DsStructImport.Obiecte.Select("Denumire='" & denObiectCurent.Replace("'", "''") & "' AND codInvestitie=" & codInv)(0), dsStructuraImportDocLib.ObiecteRow)).codObiect

            Dim obDr As dsStructuraImportDocLib.ObiecteRow
            obDr = DirectCast(DsStructImport.Obiecte.Select("Denumire='" & denObiectCurent.Replace("'", "''") & "' AND codInvestitie=" & codInv)(0), dsStructuraImportDocLib.ObiecteRow)
            If obDr.codInvestitie = 0 Then
                obDr.BeginEdit()
                obDr.codInvestitie = codInv
                obDr.EndEdit()
            End If

            'adaugare devizul in structura
            Dim dRowDeviz As dsStructuraImportDocLib.DevizeRow
            dRowDeviz = Me.DsStructImport.Devize.AddDevizeRow(codDevizulCurent, denDeviz, codOb, codInv, 0, 0, False, False, False, False, 24, 0, 0, 0, 0, "", "", "", "")

            ok = False
            Dim totalTx_altech As Boolean = False
            Dim totalTx_profit As Boolean = False
            Dim totalTx_r1 As Boolean = False
            Dim totalObs As Boolean = False
            Dim totalAddCheltuieliProfit_alteCheltuieliDir As Boolean = False
            Dim totalAddCheltuieliProfit_profit As Boolean = False
            Dim totalAddCheltuieliProfit_cheltuieliIndirecte As Boolean = False

            For Each fsR As dsImportDocLib.FisierRow In ds.Fisier
                fsR.BeginEdit()
                fsR.codDeviz = codDevizulCurent
                fsR.codInvestitie = codInv
                fsR.codObiect = codOb
                fsR.EndEdit()

                'obtinere informatii cap din fisier - cod linie modificat
                If fsR.Linie.IndexOf("0") = 8 AndAlso _
                    fsR.Linie.IndexOf("1") = 18 AndAlso _
                    fsR.Linie.IndexOf("2") = 32 Then

                    dRowDeviz.BeginEdit()
                    dRowDeviz.codLinieIncepContinut = fsR.codLinie
                    dRowDeviz.EndEdit()
                End If

                If fsR.Linie.IndexOf("Sectiunea tehnica") > -1 Then
                    dRowDeviz.BeginEdit()
                    dRowDeviz.codLinieIncepContinut = fsR.codLinie + 1
                    dRowDeviz.EndEdit()
                End If

                If fsR.Linie.IndexOf("Cheltuieli directe din articole:") > -1 Then
                    dRowDeviz.BeginEdit()
                    dRowDeviz.codLinieIncepFooter = fsR.codLinie - 1
                    dRowDeviz.EndEdit()
                End If

                If totalTx_altech = False AndAlso fsR.Linie.IndexOf("Obiectivul") > -1 Then totalTx_altech = True
                If totalTx_profit = False AndAlso fsR.Linie.IndexOf("Obiectul") > -1 Then totalTx_profit = True
                ' Any "Deviz " text counts here, not only "Deviz oferta".
                If totalTx_r1 = False AndAlso fsR.Linie.IndexOf("Deviz ") > -1 Then totalTx_r1 = True
                If totalObs = False AndAlso fsR.Linie.IndexOf("Obs:") > -1 Then totalObs = True
                If totalAddCheltuieliProfit_alteCheltuieliDir = False AndAlso fsR.Linie.IndexOf("Alte cheltuieli directe:") > -1 Then totalAddCheltuieliProfit_alteCheltuieliDir = True
                If totalAddCheltuieliProfit_profit = False AndAlso fsR.Linie.IndexOf("Profit") > -1 Then totalAddCheltuieliProfit_profit = True
                If totalAddCheltuieliProfit_cheltuieliIndirecte = False AndAlso fsR.Linie.IndexOf("Cheltuieli indirecte:") > -1 Then totalAddCheltuieliProfit_cheltuieliIndirecte = True
                If fsR.Linie.IndexOf("Regie intreprindere") > -1 Then totalAddCheltuieliProfit_cheltuieliIndirecte = True
                ok = True
            Next

            Dim eroareDeviz As String = ""
            If totalTx_altech = False Then eroareDeviz &= "Obiectivul nu apare sau apare de mai multe ori." & vbCrLf
            If totalTx_profit = False Then eroareDeviz &= "Obiectul nu apare sau apare de mai multe ori." & vbCrLf
            If totalTx_r1 = False Then eroareDeviz &= "Denumirea devizului nu apare sau apare de mai multe ori." & vbCrLf
            If totalObs = False Then eroareDeviz &= "Devizul nu contine Observatii" & vbCrLf
            If totalAddCheltuieliProfit_alteCheltuieliDir = False Then eroareDeviz &= "Alte cheltuieli directe nu apar sau apar de mai multe ori." & vbCrLf
            If totalAddCheltuieliProfit_profit = False Then eroareDeviz &= "Profit nu apare sau apare de mai multe ori." & vbCrLf
            If totalAddCheltuieliProfit_cheltuieliIndirecte = False Then eroareDeviz &= "Cheltuieli indirecte nu apar sau apar de mai multe ori." & vbCrLf
            If ok = False Then eroareDeviz &= "TVA nu apare sau apare de mai multe ori." & vbCrLf

            If eroareDeviz <> "" Then
                seteazaEroare(rowFisier, eroareDeviz)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Sets the article-line column fields from the heading row that follows the first "Obs:" line.
    ''' Only the first estimate with such a line is used; if none has one, the defaults stay. Each
    ''' start is the found heading word shifted left by a fixed amount, with a fixed length; a
    ''' missing word makes IndexOf return -1, so the start goes negative.
    ''' </summary>
    Private Sub proceseazaHeader(ByVal arrDevize As ArrayList)
        Dim ds As dsImportDocLib
        Dim rowFisier As dsImportDocLib.FisierRow
        Dim dRow As DataRow
        For Each ds In arrDevize
            If (ds.Fisier.Select("Linie LIKE '%Obs:%'").GetUpperBound(0) > -1) Then
                dRow = ds.Fisier.Select("Linie LIKE '%Obs:%'")(0)
                rowFisier = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(dRow) + 1), dsImportDocLib.FisierRow)

                'exemplu
                '               1         2         3         4         5         6         7         8         9        10        11        12        13        14        15        16        17        18        19
                '      1234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
                '     "Nr. Capitol                                                CANTITATEA    PU          MATERIAL    MANOPERA       UTILAJ      TRANSPORT         TVA            TOTAL"
                _index = New PozitieElement(rowFisier.Linie.IndexOf("Nr."), 3)
                _simbol = New PozitieElement(rowFisier.Linie.IndexOf("Capitol"), 16)
                _um = New PozitieElement(rowFisier.Linie.IndexOf("UM") - 2, 7)
                _cantitate = New PozitieElement(rowFisier.Linie.IndexOf("CANTITATEA"), 12)
                _pu = New PozitieElement(rowFisier.Linie.IndexOf("PU"), 12)
                ' The description is rebuilt only after both _index and _cantitate have been
                ' replaced. With "Nr." at 0 and "CANTITATEA" at 60 it starts at 0 with length 60 +
                ' 12 - 0 = 72.
                _denumire = New PozitieElement(_index.IndexInceput, _
                                            _cantitate.IndexInceput + _cantitate.Lungime - _index.IndexInceput)
                ' Example: if "MATERIAL" is found at index 70, _material starts at 67 with length
                ' 12.
                _material = New PozitieElement(rowFisier.Linie.IndexOf("MATERIAL") - 3, 12)
                _manopera = New PozitieElement(rowFisier.Linie.IndexOf("MANOPERA") - 3, 9)
                _utilaj = New PozitieElement(rowFisier.Linie.IndexOf("UTILAJ") - 6, 12)
                _transport = New PozitieElement(rowFisier.Linie.IndexOf("TRANSPORT") - 4, 12)
                _total = New PozitieElement(rowFisier.Linie.IndexOf("TOTAL") - 6, 14)

                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the recipe column fields from the first "Reteta normei:" line of each estimate that has
    ''' one. There is no early exit, so the last such estimate in the list decides the final values.
    ''' </summary>
    Private Sub proceseazaHeaderReteta(ByVal arrDevize As ArrayList)
        Dim ds As dsImportDocLib
        Dim rowFisier As dsImportDocLib.FisierRow
        For Each ds In arrDevize
            If (ds.Fisier.Select("Linie LIKE '%Reteta normei:%'").GetUpperBound(0) > -1) Then
                rowFisier = DirectCast(ds.Fisier.Select("Linie LIKE '%Reteta normei:%'")(0), dsImportDocLib.FisierRow)
                '         1         2         3         4         5         6         7         8         9        10        11        12        13        14        15        16        17        18        19        20        21        22        23        24        25        26        27        28        29
                ' 1234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890
                '"Reteta normei: si41+b1+pr28                                                                                         P.U. = 3.83   Consum =  0.00900  U.M. ore/m3 met"
                '"Reteta normei: cs89a+i15+cb50+cs262+cs106b+cs105                                                                                                                                             0         "
                _simbolResReteta = New PozitieElement(rowFisier.Linie.IndexOf("Reteta normei:"), 7)
                ' The description starts one character after the symbol field ends; with the label
                ' at 0 and symbol length 7 that is index 8, for 60 characters. A line without
                ' "P.U.", like the second sample, makes IndexOf return -1 and so gives a price
                ' start of -7.
                _denumireResReteta = New PozitieElement(_simbolResReteta.IndexInceput + _simbolResReteta.Lungime + 1, 60)
                _puResReteta = New PozitieElement(rowFisier.Linie.IndexOf("P.U.") - 6, 11)
                _consumResReteta = New PozitieElement(rowFisier.Linie.IndexOf("Consum") - 4, 10)
                _umResReteta = New PozitieElement(rowFisier.Linie.IndexOf("U.M.") - 1, 5)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Decides whether a printed line is a numbered article line. The line right after "Sectiunea
    ''' tehnica" is rejected first, then lines too short to hold the index field, then the
    ''' column-number line. The format rules below must then accept it. Any exception is shown in a
    ''' message box and the function falls through to Boolean's default, False.
    ''' </summary>
    Private Function eResursaDirecta(ByVal row As dsImportDocLib.FisierRow) As Boolean
        Try
            Dim ds As dsImportDocLib = DirectCast(row.Table.DataSet, dsImportDocLib)
            'test lista cu cantitati de lucrari
            If ds.Fisier.Rows.IndexOf(row) > 0 Then
                ' Only rows with a predecessor reach this test, so the first row of an estimate is
                ' never rejected by it.
                Dim rowAnterior = DirectCast(ds.Fisier.Rows(ds.Fisier.Rows.IndexOf(row) - 1), dsImportDocLib.FisierRow)
                If rowAnterior.Linie.IndexOf("Sectiunea tehnica") > -1 Then
                    Return False
                End If
            End If
            ' The minimum length test runs for every row.
            If row.Linie.Length <= (_index.IndexInceput + _index.Lungime) Then Return False
            '20080116
            'se va considera ca linia in care sunt '0', '1', '2' nu va fi continut
            If row.Linie.IndexOf("0") = 8 AndAlso _
                row.Linie.IndexOf("1") = 18 AndAlso _
                row.Linie.IndexOf("2") = 32 Then
                Return False
            End If

            'imi trebuie informatii referitoare la tipul de format pe care il are fisierul

            '1. Devize oferta
            If _tipImport = tipImportDoclib.oferte Then
                ' Priced formats need a space right after the index field, at least 75 characters
                ' once trailing spaces are trimmed, and a numeric index field. Price-less formats
                ' need only 46 characters. Example: a line with "123" at characters 8 to 10, a
                ' space at 11 and 60 significant characters passes only the price-less rule.
                If (Me._tipFisierO60 = tipFisierO60.cuReteta OrElse Me._tipFisierO60 = tipFisierO60.faraReteta) AndAlso _
                    row.Linie.Chars(_index.IndexInceput + _index.Lungime) = " "c AndAlso _
                    (row.Linie.TrimEnd.Length >= 75) AndAlso _
                    (IsNumeric(row.Linie.Substring(_index.IndexInceput, _index.Lungime))) Then
                ElseIf (Me._tipFisierO60 = tipFisierO60.cuRetetaFaraPreturi OrElse Me._tipFisierO60 = tipFisierO60.faraRetetaFaraPreturi) AndAlso _
                    row.Linie.Chars(_index.IndexInceput + _index.Lungime) = " "c AndAlso _
                    (row.Linie.TrimEnd.Length >= 46) AndAlso _
                    (IsNumeric(row.Linie.Substring(_index.IndexInceput, _index.Lungime))) Then
                    Return True
                Else
                    GoTo raport
                End If

                'cazul situatiilor de plata
            ElseIf _tipImport = tipImportDoclib.situatiiplata AndAlso row.Linie.Chars(_index.IndexInceput + _index.Lungime) = " "c AndAlso _
                (row.Linie.TrimEnd.Length >= 75) AndAlso _
                (IsNumeric(row.Linie.Substring(_index.IndexInceput, _index.Lungime))) Then
            Else
                GoTo raport
            End If
            ' The empty-bodied accepting branches fall through to here.
            Return True
raport:
            Return False

        Catch ex As Exception
            MessageBox.Show("Eroare: " & ex.ToString, "Atentie")
        End Try
    End Function

End Class
